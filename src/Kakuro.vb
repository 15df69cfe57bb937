Option Strict Off
Option Explicit On 
Namespace Kakuro
Partial Public Class frmKakuro
	Inherits System.Windows.Forms.Form
    Structure Hig
        Dim X As Integer
        Dim Y As Integer
        Dim Cell As String
        Dim Type As String
    End Structure
    Structure High
        Dim HXX As Integer
        Dim HYY As Integer
        Dim a1396 As System.Drawing.Font
    End Structure
    Structure Scratch
        Dim a0994 As Integer '1 to 676 numbers withouts letters
        Dim a1010 As Integer 'letter value
        Dim a1021 As Integer 'footprint number
        Dim a1022 As Integer 'footprint letter
        Dim a1070 As Boolean 'arrow direction
    End Structure
    Structure Und
        Dim uType As String
        Dim a0888 As String
        Dim Cells As String
        Dim a0890 As String
        Dim Fixed As String
        Dim a0891 As String
        Dim Score As Double
        Dim a0893 As String
        Dim a0894 As String
        Dim a0895 As String
        Dim a0896 As String
        Dim a0897 As String
        Dim a0898 As String
        Dim a0899 As String
        Dim a0900 As String
        Dim a0901 As String
        Dim a0902 As Boolean
        Dim a0903 As Integer
    End Structure
        Structure a0839
            Dim a0840 As Boolean 'pause press
            Dim a0841 As Boolean 'exit pressed, exiting
            Dim a0842 As Boolean 'go ahead showing mes always
            Dim a0843 As Integer 'picture was edited
            Dim ForegroundNumbers As String ' file name of the digit sheet in Skins
            Dim Background As String ' file name of the background sheet in Skins
            Dim a0772 As Boolean 'timer submenu checked
            Dim a0773 As Boolean 'if the timer is clicked and that is the first click...to save current time......need because we change language and the current time must be this new time
            Dim a0774 As Boolean 'kakuro name is imported from file and then + 2 to current folder
            Dim a0775 As Boolean 'for global variable to know when change is made from quick digit list
            Dim a0776 As Boolean 'when test with a0112_timer1 = true
            Dim a0777 As Boolean 'when test with a0112_timer1 = False
            Dim a0778 As Boolean 'goes false when everything is erased
            Dim a0779 As Boolean 'goes false when everything is erased
            Dim a0780 As Boolean 'for cheat menuitem
            Dim a0781 As Boolean 'y quick number selector
            Dim a0782 As Boolean 'when click timer
            Dim a0783 As Double 'for timer
            Dim a0784 As Double
            Dim a0785 As Double
            Dim a0786 As Double
            Dim a0787 As Double
            Dim a0788 As Double
            Dim a0789 As Double
            Dim DisableStatusPanelExceptForTimerButton As Boolean
            Dim a0791 As Boolean
            Dim a0792 As Integer
            Dim a0793 As Boolean 'if picture was modified
            Dim a0248 As Boolean
            Dim a0729 As Boolean
            Dim a0730 As Boolean
            Dim a0731 As Boolean
            Dim a0732 As Boolean
            Dim a0733 As Boolean 'hint tool was used
            Dim a0734 As Boolean ' test done already
            Dim a0735 As Boolean
            Dim a0736 As Boolean
            Dim a0737 As Boolean
            Dim a0738 As Boolean
            Dim a0739 As Boolean
            Dim FormActivated As Boolean
        End Structure
        Structure a1397
            Dim a0740 As Boolean 'currently error
            Dim a0741 As Boolean 'error fixed current test round
            Dim a0742 As Boolean 'same error as previous one fixed current test round
            Dim a0743 As Boolean 'wrong entries under formed area
            Dim a0744 As Boolean 'a0083 has entries under the formed area
            Dim a0745 As Boolean 'a0083 hitting the wrong entry 0 or 1 time only under formed area
            Dim a0746 As Integer 'a0083 will hit correctly the real entry under the formed area, this is the real value
            Dim a0747 As String 'this is type like this type for 21_XX_20_11
            Dim a0748 As Integer
            Dim a0749 As Integer
            Dim a0750 As Boolean
            Dim a0751 As Boolean
            Dim a0752 As Boolean
            Dim a0753 As Integer
            Dim a0754 As String
            Dim a0755 As Integer
            Dim a0756 As Integer
            Dim a0757 As Boolean
            Dim a0758 As Boolean
            Dim a0759 As Boolean
            Dim a0760 As Integer
            Dim a0761 As String
            Dim a0945 As Integer
            Dim a0925 As Integer
            Dim a0926 As Boolean
            Dim a0927 As Boolean
            Dim a0928 As Boolean
            Dim a0929 As Integer
            Dim a0930 As String
            Dim a0931 As Integer
            Dim a0932 As Integer
            Dim a0933 As Boolean 'go ahead for error to be erased if deleting numbers that cycle back to the correct one
            Dim a0794 As Boolean 'currently error
            Dim a0795 As Boolean 'error fixed current test round
            Dim a0796 As Integer 'a0083 will hit correctly the real entry under the formed area, this is the real value
            Dim a0797 As String 'this is type like this type for 21_XX_20_11
            Dim a0798 As Integer
            Dim a0799 As Integer
            Dim a0800 As Boolean
            Dim a0801 As Boolean
            Dim a0802 As Boolean
            Dim a0803 As Integer
            Dim a0804 As String
            Dim a0805 As Integer
            Dim a0806 As Integer
            Dim a0807 As Boolean
            Dim a0808 As Boolean
            Dim a0809 As Boolean
            Dim a0810 As Integer
            Dim a0811 As String
            Dim a0812 As Integer
            Dim a0813 As Integer
            Dim a0814 As Boolean
            Dim a0815 As Boolean
            Dim a0816 As Boolean
            Dim a0817 As Integer
            Dim a0818 As String
            Dim a0819 As Integer
            Dim a0820 As Integer
        End Structure
        Structure sele
            Dim X As Integer
            Dim Y As Integer
        End Structure
        Structure a0568
            Dim a0668 As String
            Dim a0669 As String
            Dim a0670 As String
            Dim a0671 As String
            Dim a0672 As String
            Dim a0673 As String
            Dim a0674 As String
            Dim a0675 As String
            Dim a0676 As String
            Dim a0677 As String
            Dim a0678 As String
            Dim a0662 As String
            Dim a0663 As String
            Dim a0664 As String
            Dim a0665 As String
            Dim a0666 As String
            Dim a0667 As String
            Dim a0593 As String
            Dim a0594 As String
            Dim a0595 As String
            Dim a0679 As String
            Dim a0680 As String
            Dim a0681 As String
            Dim a0682 As String
            Dim a0683 As String
            Dim a0684 As String
            Dim a0685 As String
            Dim a0686 As String
            Dim a0687 As String
            Dim a0688 As String
            Dim a0689 As String
            Dim a0690 As String
            Dim a0691 As String
            Dim a0692 As String
            Dim a0693 As String
            Dim a0694 As String
            Dim a0695 As String
            Dim a0696 As String
            Dim a0697 As String
            Dim a0698 As String
            Dim a0699 As String
            Dim a0700 As String
            Dim a0701 As String
            Dim a0702 As String
            Dim a0703 As String
            Dim a0706 As String
            Dim a0707 As String
            Dim a0708 As String
            Dim a0709 As String
            Dim a0710 As String
            Dim a0711 As String
            Dim a0712 As String
            Dim a0713 As String
            Dim a0714 As String
            Dim a0715 As String
            Dim a0716 As String
            Dim a0717 As String
            Dim a0718 As String
            Dim a0719 As String
            Dim a0720 As String
            Dim a0721 As String
            Dim a0722 As String
            Dim a0723 As String
            Dim a0724 As String
            Dim a0725 As String
            Dim a0726 As String
            Dim a0727 As String
            Dim a0630 As String
            Dim a0631 As String
            Dim a0632 As String
            Dim a0633 As String
            Dim a0634 As String
            Dim a0635 As String
            Dim a0636 As String
            Dim a0637 As String
            Dim a0638 As String
            Dim a0639 As String
            Dim a0640 As String
            Dim a0641 As String
            Dim a0642 As String
            Dim a0643 As String
            Dim a0644 As String
            Dim a0645 As String
            Dim a0646 As String
            Dim a0647 As String
            Dim a0648 As String
            Dim a0649 As String
            Dim a0650 As String
            Dim a0651 As String
            Dim a0652 As String
            Dim a0653 As String
            Dim a0654 As String
            Dim a0655 As String
            Dim a0656 As String
            Dim a0657 As String
            Dim a0658 As String
            Dim a0659 As String
            Dim a0660 As String
            Dim a0661 As String
            Dim a0596 As String
            Dim a0597 As String
            Dim a0598 As String
            Dim a0599 As String
            Dim a0600 As String
            Dim a0601 As String
            Dim a0602 As String
            Dim a0603 As String
            Dim a0604 As String
            Dim a0605 As String
            Dim a0606 As String
            Dim a0607 As String
            Dim a0608 As String
            Dim a0609 As String
            Dim a0610 As String
            Dim a0611 As String
            Dim a0612 As String
            Dim a0613 As String
            Dim a0614 As String
            Dim a0615 As String
            Dim a0616 As String
            Dim a0617 As String
            Dim a0618 As String
            Dim a0619 As String
            Dim a0620 As String
            Dim a0621 As String
            Dim a0622 As String
            Dim a0623 As String
            Dim a0624 As String
            Dim a0625 As String
            Dim a0626 As String
            Dim a0627 As String
            Dim a0628 As String
            Dim a0629 As String
        End Structure
        Structure DisplayMode
            Dim Portrait As Boolean
            Dim Landscape As Boolean
        End Structure
        ''' <summary>
        ''' Holds one cell's two clue sums. Across is drawn for the run to the right and Down for the
        ''' run below.
        ''' </summary>
        Structure Tot
            Dim Across As Integer
            Dim Down As Integer
        End Structure
    Dim a0571 As String
    Dim a0137fn As String
    Dim a0573 As String
    Dim a0576 As String
    ''' <summary>
    ''' Clue sums indexed by (col, row), read for 1 to 9 by DrawBoard.
    ''' </summary>
    Dim TotGrid(,) As Tot
    Dim a0987 As System.Drawing.Bitmap
    Dim a0959 As Boolean
    Dim a0964 As System.Drawing.SizeF
    Dim brushBoardBack As System.Drawing.SolidBrush
    Dim intKeypada0501 As Integer
    Dim intKeypada0502 As Integer
    ''' <summary>
    ''' Cell marks indexed by (col, row), read for 1 to 9. A cell marked 1 has its sums drawn by
    ''' DrawBoard and takes no digit in KeyPress.
    ''' </summary>
    Dim a0976(,) As Byte
        Dim a As Integer
        Dim s As Integer
        Dim m_bIgnoreClick As Boolean
        Dim a0907 As System.Drawing.Font
        Dim a0909 As System.Drawing.Font
        Dim gBoard As System.Drawing.Graphics
        Dim a1055 As Boolean
        Dim CellPitch As Integer
        Dim f As Integer
        Dim c As String
        Dim x As Integer
        Dim w As String
        Dim z As String

    Dim Kakuroa0839 As a0839
    Dim Display As DisplayMode

    Friend WithEvents tmrHintPlayback As System.Windows.Forms.Timer
    Friend WithEvents tmrClock As System.Windows.Forms.Timer
    Friend WithEvents a0023 As System.Windows.Forms.MenuItem
    Friend WithEvents a0206 As System.Windows.Forms.MenuItem
    Friend WithEvents a0137 As System.Windows.Forms.MenuItem
    Friend WithEvents a0081 As System.Windows.Forms.TextBox

    Private Sub a0560()
        Dim combos As String
        ' Every line names a sum that only one set of distinct digits 1 to 9 can make in that many
        ' cells. For each count the two lowest and two highest sums qualify. In 2 cells: 3 = 1+2
        ' and 4 = 1+3, 16 = 7+9 and 17 = 8+9.
        combos = "3 in 2 = {1,2}" & vbNewLine
        combos = combos & "4 in 2 = {1,3}" & vbNewLine
        combos = combos & "16 in 2 = {7,9}" & vbNewLine
        combos = combos & "17 in 2 = {8,9}" & vbNewLine
        combos = combos & " " & vbNewLine
        combos = combos & "6 in 3 = {1,2,3}" & vbNewLine
        combos = combos & "7 in 3 = {1,2,4}" & vbNewLine
        combos = combos & "23 in 3 = {6,8,9}" & vbNewLine
        combos = combos & "24 in 3 = {7,8,9}" & vbNewLine
        combos = combos & " " & vbNewLine
        combos = combos & "10 in 4 = {1,2,3,4}" & vbNewLine
        combos = combos & "11 in 4 = {1,2,3,5}" & vbNewLine
        combos = combos & "29 in 4 = {5,7,8,9}" & vbNewLine
        combos = combos & "30 in 4 = {6,7,8,9}" & vbNewLine
        combos = combos & " " & vbNewLine
        combos = combos & "15 in 5 = {1,2,3,4,5}" & vbNewLine
        combos = combos & "16 in 5 = {1,2,3,4,6}" & vbNewLine
        combos = combos & "34 in 5 = {4,6,7,8,9}" & vbNewLine
        combos = combos & "35 in 5 = {5,6,7,8,9}" & vbNewLine
        combos = combos & " " & vbNewLine
        combos = combos & "21 in 6 = {1,2,3,4,5,6}" & vbNewLine
        combos = combos & "22 in 6 = {1,2,3,4,5,7}" & vbNewLine
        combos = combos & "38 in 6 = {3,5,6,7,8,9}" & vbNewLine
        combos = combos & "39 in 6 = {4,5,6,7,8,9}" & vbNewLine
        combos = combos & " " & vbNewLine
        combos = combos & "28 in 7 = {1,2,3,4,5,6,7}" & vbNewLine
        combos = combos & "29 in 7 = {1,2,3,4,5,6,8}" & vbNewLine
        combos = combos & "41 in 7 = {2,4,5,6,7,8,9}" & vbNewLine
        combos = combos & "42 in 7 = {3,4,5,6,7,8,9}" & vbNewLine
        combos = combos & " " & vbNewLine
        ' With eight cells only one digit d is left out of 1 to 9, so each sum 45 - d has exactly
        ' one set. Leaving out 9 gives 36, and leaving out 1 gives 44, so all nine sums are
        ' listed.
        combos = combos & "36 in 8 = {1,2,3,4,5,6,7,8}" & vbNewLine
        combos = combos & "37 in 8 = {1,2,3,4,5,6,7,9}" & vbNewLine
        combos = combos & "38 in 8 = {1,2,3,4,5,6,8,9}" & vbNewLine
        combos = combos & "39 in 8 = {1,2,3,4,5,7,8,9}" & vbNewLine
        combos = combos & "40 in 8 = {1,2,3,4,6,7,8,9}" & vbNewLine
        combos = combos & "41 in 8 = {1,2,3,5,6,7,8,9}" & vbNewLine
        combos = combos & "42 in 8 = {1,2,4,5,6,7,8,9}" & vbNewLine
        combos = combos & "43 in 8 = {1,3,4,5,6,7,8,9}" & vbNewLine
        combos = combos & "44 in 8 = {2,3,4,5,6,7,8,9}" & vbNewLine
        a0081.Text = combos
        ' Display.Landscape picks one of two fixed sizes: 320 by 240 when True, 260 by 285 otherwise. A
        ' Left and Top of -1 place the box one pixel past the form's top-left edge.
        If Display.Landscape = True Then
            a0081.Left = -1
            a0081.Top = -1
            a0081.Width = 320
            a0081.Height = 240
        Else
            a0081.Left = -1
            a0081.Top = -1
            a0081.Width = 260
            a0081.Height = 285
        End If
    End Sub

    Private Sub a0137_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0137.Click
        Dim action As String
        action = a0137fn
        ' Cases are tried in order and a0571 is compared first. If a0571 held "a0423" or
        ' "ComboList", that text would exit the application instead of reaching its own case.
        Select Case action
        Case a0571
            ' a0959 is set before a0422 and Application.Exit, so both run with it already True.
            a0959 = True
            a0422()
            Application.Exit()
        Case "a0423"
            ' The click sound plays only when a0023 is checked and Kakuroa0839.a0736 is True.
            ' a0423 runs either way.
            If (a0023.Checked = True) And (Kakuroa0839.a0736 = True) Then PlaySound.ClickItem()
            a0423()
        Case "ComboList"
            HideComboList()
        End Select
    End Sub

    Private Sub frmKakuro_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Every key press, ignored ones included, stops tmrHintPlayback and starts tmrClock.
        m_bIgnoreClick = False
        tmrHintPlayback.Enabled = False
        tmrClock.Enabled = True
        ' Keys are ignored when the selected cell is marked 1 in a0976. That is the same mark
        ' DrawBoard uses for cells that carry clue sums. The timer switch above still happens for
        ' ignored keys. intKeypada0501 and intKeypada0502 must lie within a0976's bounds, or this
        ' line throws.
        If a0976(intKeypada0501, intKeypada0502) = 1 Then m_bIgnoreClick = False : Exit Sub
        Select Case e.KeyChar
            ' "0" and "?" go to a0495 instead of a0499. Any key not listed here does nothing
            ' beyond the timer switch at the top.
            Case "0"c, "?"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                ' The order of the checks decides which message wins. a1055 is tested before
                ' a0780, so when both are True only the a0576 message shows, and no digit is
                ' entered in either case. 64 is the information icon and 48 the exclamation icon.
                If a1055 = True Then
                    ' a0781 is True only while the modal box is open.
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    ' a0773 is cleared before RedrawBoard runs, so RedrawBoard is called once, on the first
                    ' accepted key after the flag was set.
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0495()
                End If
            ' Each digit also has a letter, so it can be typed without a number row. W E R give 1
            ' 2 3, S D F give 4 5 6, and Z X C give 7 8 9, three rows of three like a keypad.
            ' KeyChar matching is case sensitive, so both cases are listed.
            Case "1"c, "W"c, "w"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0499(1)
                End If
            Case "2"c, "E"c, "e"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0499(2)
                End If
            Case "3"c, "R"c, "r"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0499(3)
                End If
            Case "4"c, "S"c, "s"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0499(4)
                End If
            Case "5"c, "D"c, "d"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0499(5)
                End If
            Case "6"c, "F"c, "f"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0499(6)
                End If
            Case "7"c, "Z"c, "z"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0499(7)
                End If
            Case "8"c, "X"c, "x"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0499(8)
                End If
            Case "9"c, "C"c, "c"c
                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, 64, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 = True Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", 48 + 0, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 = True Then Kakuroa0839.a0773 = False : RedrawBoard()
                    a0499(9)
                End If
        End Select
    End Sub

    Private Sub DrawBoard()
        ' Walks columns and rows 1 to 9, so a0976 and TotGrid must allow index 9 in both dimensions.
        ' Index 0 is never read here. Neighbors are read only when col < 9 or row < 9, so the last
        ' column and row never look past index 9.
        Dim col As Integer
        Dim row As Integer
        col = 1
        While (col <= 9)
            row = 1
            While row <= 9
                ' A cell marked 1 whose right neighbor is 0 gets the a0987 image. When its lower
                ' neighbor is also 0, the block below draws the same image again at the same
                ' point.
                If (a0976(col, row) = 1) Then
                    If (col < 9) Then
                        If (a0976(col + 1, row) = 0) Then
                            If Display.Landscape = True Then
                                ' The image goes at the cell's top-left corner. With CellPitch = 25
                                ' and col = 3, x = 50, or 51 when Display.Landscape is True.
                                gBoard.DrawImage(a0987, ((col - 1) * CellPitch) + 1, ((row - 1) * CellPitch) + 1)
                            Else
                                gBoard.DrawImage(a0987, (col - 1) * CellPitch, (row - 1) * CellPitch)
                            End If
                        End If
                    End If
                End If
                If (a0976(col, row) = 1) Then
                    If (row < 9) Then
                        If (a0976(col, row + 1) = 0) Then
                            If Display.Landscape = True Then
                                gBoard.DrawImage(a0987, ((col - 1) * CellPitch) + 1, ((row - 1) * CellPitch) + 1)
                            Else
                                gBoard.DrawImage(a0987, (col - 1) * CellPitch, (row - 1) * CellPitch)
                            End If
                        End If
                    End If
                End If
                ' Sums are drawn after the images so they land on top; moving these blocks above
                ' the image blocks would hide the numbers. Across is the sum for the run to the
                ' right. It is drawn whenever that neighbor is 0, even when the sum itself is 0.
                If (a0976(col, row) = 1) Then
                    If (col < 9) Then
                        If (a0976(col + 1, row) = 0) Then
                            If Display.Landscape = True Then
                                a0964 = gBoard.MeasureString(CStr(TotGrid(col, row).Across), a0907)
                                ' The text is centered in the cell, then moved 6 pixels right and
                                ' aligned to the top. With CellPitch = 24, a text width of 10 and col
                                ' = 1, x = 0 + 6 + 7 = 13.
                                gBoard.DrawString(CStr(TotGrid(col, row).Across), a0907, _
                                brushBoardBack, (col - 1) * CellPitch + 6 + (CellPitch - a0964.Width) / 2, _
                                (row - 1) * CellPitch + 0)
                            Else
                                a0964 = gBoard.MeasureString(CStr(TotGrid(col, row).Across), a0909)
                                gBoard.DrawString(CStr(TotGrid(col, row).Across), a0909, _
                                brushBoardBack, (col - 1) * CellPitch + 6 + (CellPitch - a0964.Width) / 2, _
                                (row - 1) * CellPitch)
                            End If
                        End If
                    End If
                End If
                ' The Down sum is for the run below. It sits left of and lower than the across
                ' sum: -2 and +7 pixels with a0907, -5 and +12 with a0909.
                If ((a0976(col, row) = 1)) Then
                    If (row < 9) Then
                        If (a0976(col, row + 1) = 0) Then
                            If Display.Landscape = True Then
                                a0964 = gBoard.MeasureString(CStr(TotGrid(col, row).Down), a0907)
                                gBoard.DrawString(CStr(TotGrid(col, row).Down), a0907, _
                                brushBoardBack, (col - 1) * CellPitch - 2 + (CellPitch - a0964.Width) / 2, _
                                (row - 1) * CellPitch + 7)
                            Else
                                a0964 = gBoard.MeasureString(CStr(TotGrid(col, row).Down), a0909)
                                gBoard.DrawString(CStr(TotGrid(col, row).Down), a0909, _
                                brushBoardBack, (col - 1) * CellPitch - 5 + (CellPitch - a0964.Width) / 2, _
                                (row - 1) * CellPitch + 12)
                            End If
                        End If
                    End If
                End If
                row = row + 1
            End While
            col = col + 1
        End While
    End Sub

    ''' <summary>
    ''' Opening or clicking this menu stops tmrHintPlayback, starts tmrClock and calls RedrawBoard every time, without
    ''' the a0773 check that KeyPress applies.
    ''' </summary>
    Private Sub a0206_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0206.Popup
        tmrHintPlayback.Enabled = False
        tmrClock.Enabled = True
        RedrawBoard()
    End Sub

    Private Sub a0206_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0206.Click
        tmrHintPlayback.Enabled = False
        tmrClock.Enabled = True
        RedrawBoard()
    End Sub

    Private Sub a0079_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0079.Click
        If a0023.Checked = True Then
            PlaySound.MenuPop()
        End If
        ' Toggles the list. While it is shown, a0137 reads "OK" and its click reaches
        ' HideComboList through a0137fn, and a0206 is disabled. A second a0079 click also hides
        ' it.
        If a0081.Visible = False Then
            a0081.Enabled = True
            a0081.Visible = True
            a0081.BringToFront()
            a0137.Text = "OK"
            a0137fn = "ComboList"
            a0206.Enabled = False
        Else
            HideComboList()
        End If
        m_bIgnoreClick = False
    End Sub

    ''' <summary>
    ''' Undoes everything a0079_Click set when showing the list. Focus goes back to the form so its
    ''' KeyPress handler receives digit keys again.
    ''' </summary>
    Private Sub HideComboList()
        a0081.Visible = False
        a0081.Enabled = False
        a0137.Text = "Exit"
        ' "Exit" is not a literal case in a0137_Click. A click reaches the exit branch only if
        ' a0571 holds the same text; otherwise the click matches no case and does nothing.
        a0137fn = "Exit"
        a0206.Enabled = True
        Me.Enabled = True
        Me.Focus()
    End Sub
End Class

''' <summary>
''' Keeps the "BKL1:" backlight device at full power through the Windows CE power manager until
''' Release is called.
''' </summary>
Public Class Backlight
    ''' <summary>
    ''' D0 is full power and D4 is off. Only D0 is used here.
    ''' </summary>
    Private Enum PowerState As Integer
        PwrDeviceUnspecified = (-1)
        D0 = 0
        D1 = 1
        D2 = 2
        D3 = 3
        D4 = 4
        PwrDeviceMaximum = 5
    End Enum

    Private Declare Function SetPowerRequirement Lib "coredll.dll" (ByVal pvDevice As String, _
                 ByVal DeviceState As PowerState, ByVal DeviceFlags As Integer, _
                 ByVal pvSystemState As IntPtr, ByVal StateFlags As Integer) As IntPtr
    Private Declare Function ReleasePowerRequirement Lib "coredll.dll" (ByVal handle As IntPtr) As Integer
    Private handle As IntPtr

    Public Sub Activate()
        ' Flag 1 tells SetPowerRequirement that pvDevice is a device name. The returned handle is
        ' zero on failure, which Release treats as nothing to release.
        handle = SetPowerRequirement("BKL1:", PowerState.D0, 1, IntPtr.Zero, 0)
    End Sub

    Public Sub Release()
        ' The handle is zeroed after release, so calling Release twice, or before Activate, does
        ' nothing.
        If handle.ToInt32() <> 0 Then
            Dim result As Integer = ReleasePowerRequirement(handle)
            handle = IntPtr.Zero
        End If
    End Sub
End Class
End Namespace
