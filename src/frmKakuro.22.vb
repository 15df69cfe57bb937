' Menu handlers for the Kakuro form: statistics popups, level selection, option toggles,
' information boxes, and the commands that clear or recolour the number grid. Every settings
' change follows one order: a0226 is called, a field of a0567 is set to text, then a0225 is
' called. Every message box is wrapped by setting Kakuroa0839.a0781 to True before it opens and
' back to False after it closes. Grid commands first pass the a1055 and a0780 gates and may ask
' for confirmation when a0842 is set. They then change the 9 by 9 arrays a0976, a0977, a0886 or
' a0887 and call RedrawBoard.
Option Strict Off
Option Explicit On
Namespace Kakuro
Partial Public Class frmKakuro
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Shows the very hard level statistics in one message box. The game count comes from
    ''' Kakuroa0839.a0787, and the six values come from a0567 fields. Each a0567 value goes through
    ''' CDbl, so a field that is not numeric text raises an InvalidCastException before any box
    ''' appears.
    ''' </summary>
    Private Sub a0519()
		Dim varPrevGameTime As Double
		Dim varBestTIme As Double
		Dim varAverageTime As Double
		Dim varGamesPlayed As Double
		Dim varAverageScore As Double
		Dim varBestScore As Double
		Dim varWorstScore As Double
		
		' a0226 runs before any a0567 field is read, the same order the setting handlers use
		' before they write a field.
		a0226()
		
		varGamesPlayed = Kakuroa0839.a0787
		varPrevGameTime = CDbl(a0567.a0624)
		varBestTIme = CDbl(a0567.a0623)
		varBestScore = CDbl(a0567.a0622)
		varWorstScore = CDbl(a0567.a0614)
		varAverageTime = CDbl(a0567.a0612)
		varAverageScore = CDbl(a0567.a0613)
		
		
		Dim varMessage As String
		varMessage = ""
		' With no games played, only a two-line notice is shown. The routine leaves before
		' building the score and time lines, so none of the other values are displayed.
		If varGamesPlayed = 0 Then
			' Each line ends with Chr(10) followed by Chr(13). MsgBox style 64 shows the
			' information icon with an OK button.
			varMessage = varMessage & "Advanced Stats: V. Hard Level" & Chr(10) & Chr(13)
			varMessage = varMessage & "None Available. You have yet to complete a Kakuro at this level!" & Chr(10) & Chr(13)
			Kakuroa0839.a0781 = True
			MsgBox(varMessage, 64, "Advanced Statistics")
			Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
		' Blank lines split the report into a count group, a score group and a time group. Scores
		' pass through CStr and times through FormatTime; for example, a count of 3 shows as
		' "Games Played: 3".
		varMessage = varMessage & "Advanced Stats: V. Hard Level" & Chr(10) & Chr(13)
		varMessage = varMessage & "" & Chr(10) & Chr(13)
		varMessage = varMessage & "Games Played: " & CStr(varGamesPlayed) & Chr(10) & Chr(13)
		varMessage = varMessage & "" & Chr(10) & Chr(13)
		varMessage = varMessage & "Best Score: " & CStr(varBestScore) & Chr(10) & Chr(13)
		varMessage = varMessage & "Worst Score: " & CStr(varWorstScore) & Chr(10) & Chr(13)
		varMessage = varMessage & "Average Score: " & CStr(varAverageScore) & Chr(10) & Chr(13)
		varMessage = varMessage & "" & Chr(10) & Chr(13)
		varMessage = varMessage & "Fastest Time: " & FormatTime(varBestTIme) & Chr(10) & Chr(13)
		' The Slowest Time line is filled from varPrevGameTime, which was read from a0624.
		varMessage = varMessage & "Slowest Time: " & FormatTime(varPrevGameTime) & Chr(10) & Chr(13)
		varMessage = varMessage & "Average Time: " & FormatTime(varAverageTime) & Chr(10) & Chr(13)
		
		' a0781 is raised only while the modal box is open and is dropped as soon as MsgBox
		' returns.
		Kakuroa0839.a0781 = True
		MsgBox(varMessage, 64, "Advanced Statistics")
		Kakuroa0839.a0781 = False
		
	End Sub
	
    ''' <summary>
    ''' Builds the same report as the very hard routine, for the master level. The count comes from
    ''' Kakuroa0839.a0788 and the values from a0616 to a0621, so a layout change has to be made in
    ''' both routines.
    ''' </summary>
    Private Sub a0520()
		Dim varPrevGameTime As Double
		Dim varBestTIme As Double
		Dim varAverageTime As Double
		Dim varGamesPlayed As Double
		Dim varAverageScore As Double
		Dim varBestScore As Double
		Dim varWorstScore As Double
		
		a0226()
		
		varGamesPlayed = Kakuroa0839.a0788
		' The a0567 fields here run in sequence from a0616 to a0621, a different order than in the
		' very hard routine. Match each label to its field when editing.
		varPrevGameTime = CDbl(a0567.a0616)
		varBestTIme = CDbl(a0567.a0617)
		varBestScore = CDbl(a0567.a0618)
		varWorstScore = CDbl(a0567.a0619)
		varAverageTime = CDbl(a0567.a0620)
		varAverageScore = CDbl(a0567.a0621)
		
		Dim varMessage As String
		varMessage = ""
		If varGamesPlayed = 0 Then
			varMessage = varMessage & "Advanced Stats: Master Level" & Chr(10) & Chr(13)
			varMessage = varMessage & "None Available. You have yet to complete a Kakuro at this level!" & Chr(10) & Chr(13)
			Kakuroa0839.a0781 = True
			MsgBox(varMessage, 64, "Advanced Statistics")
			Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
		varMessage = varMessage & "Advanced Stats: Master Level" & Chr(10) & Chr(13)
		varMessage = varMessage & "" & Chr(10) & Chr(13)
		varMessage = varMessage & "Games Played: " & CStr(varGamesPlayed) & Chr(10) & Chr(13)
		varMessage = varMessage & "" & Chr(10) & Chr(13)
		varMessage = varMessage & "Best Score: " & CStr(varBestScore) & Chr(10) & Chr(13)
		varMessage = varMessage & "Worst Score: " & CStr(varWorstScore) & Chr(10) & Chr(13)
		varMessage = varMessage & "Average Score: " & CStr(varAverageScore) & Chr(10) & Chr(13)
		varMessage = varMessage & "" & Chr(10) & Chr(13)
		varMessage = varMessage & "Fastest Time: " & FormatTime(varBestTIme) & Chr(10) & Chr(13)
		varMessage = varMessage & "Slowest Time: " & FormatTime(varPrevGameTime) & Chr(10) & Chr(13)
		varMessage = varMessage & "Average Time: " & FormatTime(varAverageTime) & Chr(10) & Chr(13)
		
		Kakuroa0839.a0781 = True
		MsgBox(varMessage, 64, "Advanced Statistics")
		Kakuroa0839.a0781 = False
		
	End Sub
	
    ''' <summary>
    ''' Syncs the six level check marks with a0391a0888elected. All six are cleared first, then the
    ''' one at position 1 to 6 is checked. Any other value, such as 0 or 7, leaves none checked.
    ''' </summary>
    Private Sub a0521()
		
        a0209.Checked = False
        a0210.Checked = False
        a0211.Checked = False
        a0212.Checked = False
        a0213.Checked = False
        a0214.Checked = False
		
		Select Case a0391a0888elected
			Case 1
                a0209.Checked = True
			Case 2
                a0210.Checked = True
			Case 3
                a0211.Checked = True
			Case 4
                a0212.Checked = True
			Case 5
                a0213.Checked = True
			Case 6
                a0214.Checked = True
		End Select
	End Sub
	
    ''' <summary>
    ''' Level 1 menu item. Clicking a level that is already checked does nothing, so it plays no
    ''' sound and writes nothing. Otherwise the selection is set before a0521 runs, because a0521
    ''' reads it to place the check mark.
    ''' </summary>
    Private Sub a0209_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0209.Click
        If a0209.Checked Then Exit Sub

        If Kakuroa0839.a0793 Then PlaySound.MenuPop()

		' The level is stored twice: as an integer in a0391a0888elected and as text in a0664,
		' written between a0226 and a0225. The handlers for levels 2 to 6 differ only in this
		' number.
		a0391a0888elected = 1
		
		a0226()
		a0567.a0664 = "1"
		a0225()
		
		a0521()
		
	End Sub
	
    ''' <summary>
    ''' Same steps as level 1, with 2 stored as both the integer and the text "2".
    ''' </summary>
    Private Sub a0210_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0210.Click
        If a0210.Checked Then Exit Sub
        If Kakuroa0839.a0793 Then PlaySound.MenuPop()
		
		a0391a0888elected = 2
		
		a0226()
		a0567.a0664 = "2"
		a0225()
		
		a0521()
	End Sub
	
    Private Sub a0211_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0211.Click
        If a0211.Checked Then Exit Sub
        If Kakuroa0839.a0793 Then PlaySound.MenuPop()
		
		a0391a0888elected = 3
		
		a0226()
		a0567.a0664 = "3"
		a0225()
		
		a0521()
	End Sub

    Private Sub a0212_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0212.Click
        If a0212.Checked Then Exit Sub
        If Kakuroa0839.a0793 Then PlaySound.MenuPop()
		
		a0391a0888elected = 4
		
		a0226()
		a0567.a0664 = "4"
		a0225()
		
		a0521()
	End Sub
	
    Private Sub a0213_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0213.Click
        If a0213.Checked Then Exit Sub
        If Kakuroa0839.a0793 Then PlaySound.MenuPop()
		
		a0391a0888elected = 5
		
		a0226()
		a0567.a0664 = "5"
		a0225()
		
		a0521()
	End Sub
	
    Private Sub a0214_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0214.Click
        If a0214.Checked Then Exit Sub
        If Kakuroa0839.a0793 Then PlaySound.MenuPop()
		
		a0391a0888elected = 6
		
		a0226()
		a0567.a0664 = "6"
		a0225()
		
		a0521()
	End Sub
	
    ''' <summary>
    ''' Here the menu check mark decides the direction, not a0793, and both are then set to match.
    ''' a0793 is the flag the level handlers test before PlaySound.MenuPop, so switching this off
    ''' silences the sound on level changes.
    ''' </summary>
    Private Sub a0023_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0023.Click
        ' While m_bHintAnimation is True the click is ignored. The check mark, flag and stored value all stay
        ' as they were.
        If m_bHintAnimation Then Exit Sub

        If a0023.Checked Then
            a0023.Checked = False
			Kakuroa0839.a0793 = False
			Call a0226()
			a0567.a0662 = "0"
			a0225()
		Else
            a0023.Checked = True
			Kakuroa0839.a0793 = True
			Call a0226()
			a0567.a0662 = "1"
			a0225()
		End If
	End Sub
	
    ''' <summary>
    ''' Unlike a0023, this toggle reads Kakuroa0839.a0733 to choose the direction and then sets the
    ''' check mark to match. If the two ever disagree, the flag wins. It is not blocked by
    ''' m_bHintAnimation, and it stores "1" for on and "0" for off in a0721.
    ''' </summary>
    Private Sub a0026_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0026.Click
        If Kakuroa0839.a0733 Then
            Kakuroa0839.a0733 = False
            a0026.Checked = False
            a0226()
            a0567.a0721 = "0"
            a0225()
        Else
            Kakuroa0839.a0733 = True
            a0026.Checked = True
            a0226()
            a0567.a0721 = "1"
            a0225()
        End If

    End Sub
	
    ''' <summary>
    ''' Flag-driven toggle like a0026, using flag a0734 and field a0722, and also not blocked during
    ''' the hint animation.
    ''' </summary>
    Private Sub a0027_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0027.Click
        If Kakuroa0839.a0734 Then
            Kakuroa0839.a0734 = False
            a0027.Checked = False
			Call a0226()
			a0567.a0722 = "0"
			a0225()
		Else
            Kakuroa0839.a0734 = True
            a0027.Checked = True
			Call a0226()
			a0567.a0722 = "1"
			a0225()
		End If
	End Sub
	
    ''' <summary>
    ''' Flag-driven toggle like a0026, pairing flag a0736 with field a0725.
    ''' </summary>
    Private Sub a0028_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0028.Click
        If Kakuroa0839.a0736 Then
            Kakuroa0839.a0736 = False
            a0028.Checked = False
			Call a0226()
			a0567.a0725 = "0"
			a0225()
		Else
            Kakuroa0839.a0736 = True
            a0028.Checked = True
			Call a0226()
			a0567.a0725 = "1"
			a0225()
		End If
	End Sub
	
    ''' <summary>
    ''' Flag-driven toggle like a0026, pairing flag a0738 with field a0727.
    ''' </summary>
    Private Sub a0029_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0029.Click
        If Kakuroa0839.a0738 Then
            Kakuroa0839.a0738 = False
            a0029.Checked = False
			Call a0226()
			a0567.a0727 = "0"
			a0225()
		Else
            Kakuroa0839.a0738 = True
            a0029.Checked = True
			Call a0226()
			a0567.a0727 = "1"
			a0225()
		End If
	End Sub
	
    ''' <summary>
    ''' Besides storing "0" or "1" in a0629, this toggle calls KakuroBacklight.Release when
    ''' switching off and KakuroBacklight.Activate when switching on, before the setting is written.
    ''' </summary>
    Private Sub a0039_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0039.Click
        If m_bHintAnimation Then Exit Sub

        If a0039.Checked Then
            a0039.Checked = False
            Call KakuroBacklight.Release()
			Call a0226()
			a0567.a0629 = "0"
			a0225()
		Else
            a0039.Checked = True
            Call KakuroBacklight.Activate()
			Call a0226()
			a0567.a0629 = "1"
			a0225()
		End If
	End Sub
	
    ''' <summary>
    ''' The check mark decides the direction, and a0782 and a0691 change together. The click is
    ''' ignored during the hint animation.
    ''' </summary>
    Private Sub a0034_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0034.Click
        If m_bHintAnimation Then Exit Sub
        If a0034.Checked Then
            a0034.Checked = False
            Kakuroa0839.a0782 = False
			Call a0226()
			a0567.a0691 = "0"
			a0225()
		Else
            a0034.Checked = True
            Kakuroa0839.a0782 = True
			Call a0226()
			a0567.a0691 = "1"
			a0225()
		End If
	End Sub
	
    ''' <summary>
    ''' Ignored during the hint animation, unlike a0036 below, which otherwise follows the same
    ''' steps for a0730 and a0687.
    ''' </summary>
    Private Sub a0035_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0035.Click
        If m_bHintAnimation Then Exit Sub

        If a0035.Checked Then
            a0035.Checked = False
            Kakuroa0839.a0729 = False
			Call a0226()
			a0567.a0686 = "0"
			a0225()
		Else
            a0035.Checked = True
            Kakuroa0839.a0729 = True
			Call a0226()
			a0567.a0686 = "1"
			a0225()
		End If
		
		' DrawStatus runs after either branch, once the new a0686 value has been stored.
		Call DrawStatus()
	End Sub
	
    ''' <summary>
    ''' Flag-driven toggle for a0730, stored in a0687. It is not blocked by m_bHintAnimation.
    ''' </summary>
    Private Sub a0036_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0036.Click
        If Kakuroa0839.a0730 Then
            Kakuroa0839.a0730 = False
            a0036.Checked = False
			Call a0226()
			a0567.a0687 = "0"
			a0225()
		Else
            Kakuroa0839.a0730 = True
            a0036.Checked = True
			Call a0226()
			a0567.a0687 = "1"
			a0225()
		End If
		
		' DrawStatus runs after either branch, once a0687 has been stored.
		Call DrawStatus()
	End Sub
	
    Private Sub a0037_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0037.Click
        If m_bHintAnimation Then Exit Sub

        ' This toggle is skipped while m_bHintAnimation is True. Otherwise the a0840 flag decides the
        ' direction, and a0646 stores the result as "0" or "1".
        If Kakuroa0839.a0840 Then
            Kakuroa0839.a0840 = False
            a0037.Checked = False
			Call a0226()
			a0567.a0646 = "0"
			a0225()
		Else
            Kakuroa0839.a0840 = True
            a0037.Checked = True
			Call a0226()
			a0567.a0646 = "1"
			a0225()
		End If
	End Sub
	
    ''' <summary>
    ''' About box. Its second line is strAlternate when flgAlternateBranding is set, and a fixed web
    ''' address line otherwise.
    ''' </summary>
    Private Sub a0015_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0015.Click
        Dim strMsg As String
        strMsg = ""
        strMsg = strMsg & "Pinecrest Smartphone Kakuro V1.07" & Chr(10) & Chr(13)
        If flgAlternateBranding Then
            strMsg = strMsg & strAlternate & Chr(10) & Chr(13)
        Else
            strMsg = strMsg & "www.pinecrestgames.example" & Chr(10) & Chr(13)
        End If

        Kakuroa0839.a0781 = True
        MsgBox(strMsg, 64, "About")
        Kakuroa0839.a0781 = False
	End Sub
	
    ''' <summary>
    ''' Credits box made of three fixed lines. strMsg is not assigned before the first
    ''' concatenation, and VB treats a Nothing string as empty there, so the text starts with the
    ''' first line.
    ''' </summary>
    Private Sub a0016_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0016.Click
        Dim strMsg As String
        strMsg = strMsg & "Jordan Blake" & Chr(10) & Chr(13)
        strMsg = strMsg & "Sam Carter" & Chr(10) & Chr(13)
        strMsg = strMsg & "Pinecrest (C) 2006" & Chr(10) & Chr(13)
        Kakuroa0839.a0781 = True
        MsgBox(strMsg, 64, "Credits")
        Kakuroa0839.a0781 = False
	End Sub
	
    Private Sub a0010_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0010.Click
        Dim strURLFile As String
        ' The help page is a file in AppFolder. It opens in a separate iexplore process
        ' started with default flags and no handles.
        strURLFile = AppFolder & "\indexUK.htm"
        CreateProcess("iexplore", strURLFile, System.IntPtr.Zero, System.IntPtr.Zero, False, 0, System.IntPtr.Zero, System.IntPtr.Zero, System.IntPtr.Zero, System.IntPtr.Zero)
	End Sub
	
    ''' <summary>
    ''' Shows a fixed list of four titles followed by a closing line.
    ''' </summary>
    Private Sub a0008_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0008.Click
        Dim strMsg As String
        strMsg = ""
        strMsg = strMsg & "SuDoku" & Chr(10) & Chr(13)
        strMsg = strMsg & "My Last Cigarette" & Chr(10) & Chr(13)
        strMsg = strMsg & "Munch Man" & Chr(10) & Chr(13)
        strMsg = strMsg & "Casino" & Chr(10) & Chr(13)
        strMsg = strMsg & "and many more ..." & Chr(10) & Chr(13)
        Kakuroa0839.a0781 = True
        MsgBox(strMsg, 64, "Other Great Titles")
        Kakuroa0839.a0781 = False
	End Sub
	
    ''' <summary>
    ''' Opens the a0138 panel at the form's top-left corner, in front of other controls, and shows
    ''' and enables a0141. Both a0142 and a0141 are centred.
    ''' </summary>
    Private Sub a0012_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0012.Click
        a0142.TextAlign = System.Drawing.ContentAlignment.TopCenter
        a0141.Visible = True
        a0141.Enabled = True
        a0141.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		' a0257 is called four times, and Mid is 1-based, so characters 1–4, 5–8, 9–12 and 13–16
		' are joined with hyphens. For example, "ABCDEFGHIJKLMNOP" becomes "ABCD-EFGH-IJKL-MNOP".
		' A shorter result leaves the later groups short or empty, and characters after the
		' sixteenth are dropped.
		a0142.Text = Mid(a0257(),1,4) + "-" + Mid(a0257(),5,4) + "-" + Mid(a0257(),9,4) + "-" + Mid(a0257(),13,4)
        a0138.Left = 0
        a0138.Top = 0
        a0138.Visible = True
        a0138.BringToFront()

        a0137.Text = "OK"
        a0137fn = "a0423"
    End Sub
	
    ''' <summary>
    ''' Clear All Numbers uses three gates in order. If a1055 is set, a0576 is shown under title
    ''' a0573 and the routine stops. If a0780 is set, a game-over warning appears and nothing
    ''' changes. If a0842 is set, the player must confirm. Only after these does a0523 clear the
    ''' grid.
    ''' </summary>
    Private Sub a0170_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0170.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0842 Then
            Dim Ans As Integer
            Kakuroa0839.a0781 = True
            ' Style 36 shows Yes/No buttons with the question icon. MsgBox returns 7 for No, which
            ' cancels; Yes lets the clear go ahead.
            Ans = MsgBox("Are you sure you want to clear the Kakuro grid of ALL Number Entries ?", 36, "Clear ALL Numbers")
            Kakuroa0839.a0781 = False
            If Ans = 7 Then Exit Sub
        End If

        Call a0523()
	End Sub
	
    ''' <summary>
    ''' Clear candidates uses the same two gates as a0170 but asks for no confirmation, even when
    ''' a0842 is set, before a0524 runs.
    ''' </summary>
    Private Sub a0171_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0171.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        Call a0524()
	End Sub
	
    ''' <summary>
    ''' Clear by colour: gated like a0171, with no confirmation, and a0525 forwards colour code 1.
    ''' The five handlers below do the same for codes 2 to 6, through a0526 to a0530.
    ''' </summary>
    Private Sub a0174_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0174.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        Call a0525()
	End Sub
	
	Private Sub a0175_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0175.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        Call a0526()
	End Sub

	Private Sub a0176_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0176.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        Call a0527()
	End Sub
	
	Private Sub a0177_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0177.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        Call a0528()
	End Sub
	
	Private Sub a0178_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0178.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        Call a0529()
	End Sub
	
	Private Sub a0179_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0179.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        Call a0530()
	End Sub
	
	''' <summary>
	''' Clear All 1s runs the gates, then asks for confirmation, then calls a0531(1). The handlers
	''' for 2 to 7 follow the same steps with their own digit.
	''' </summary>
	Private Sub a0181_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0181.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0842 Then
            Dim Ans As Integer
            Kakuroa0839.a0781 = True
            Ans = MsgBox("Are you sure you want to clear the Kakuro grid of ALL Number 1s ?", 36, "Clear '1' Numbers")
            Kakuroa0839.a0781 = False
            If Ans = 7 Then Exit Sub
        End If

        Call a0531(1)
	End Sub
	
	Private Sub a0182_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0182.Click
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, 64, a0573)
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro")
            Kakuroa0839.a0781 = False
			Exit Sub
		End If
		
        If Kakuroa0839.a0842 Then
            Dim Ans As Integer
            Kakuroa0839.a0781 = True
            Ans = MsgBox("Are you sure you want to clear the Kakuro grid of ALL Number 2s ?", 36, "Clear '2' Numbers")
            Kakuroa0839.a0781 = False
            If Ans = 7 Then Exit Sub
        End If

        Call a0531(2)
	End Sub
	
	Private Sub a0183_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0183.Click
        ' In a single-line If, every statement after Then joined by colons runs only when the
        ' condition holds. So Exit Sub here does not fire when a1055 is False, and these lines
        ' behave like the block form above.
        If a1055 Then Kakuroa0839.a0781 = True : MsgBox(a0576, 64, a0573) : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0780 Then Kakuroa0839.a0781 = True : MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro") : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0842 Then
            Dim Ans As Integer
            Kakuroa0839.a0781 = True
            Ans = MsgBox("Are you sure you want to clear the Kakuro grid of ALL Number 3s ?", 36, "Clear '3' Numbers")
            Kakuroa0839.a0781 = False
            If Ans = 7 Then Exit Sub
        End If
        Call a0531(3)
	End Sub

	Private Sub a0184_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0184.Click
        If a1055 Then Kakuroa0839.a0781 = True : MsgBox(a0576, 64, a0573) : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0780 Then Kakuroa0839.a0781 = True : MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro") : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0842 Then
            Dim Ans As Integer
            Kakuroa0839.a0781 = True
            Ans = MsgBox("Are you sure you want to clear the Kakuro grid of ALL Number 4s ?", 36, "Clear '4' Numbers")
            Kakuroa0839.a0781 = False
            If Ans = 7 Then Exit Sub
        End If
        Call a0531(4)
	End Sub

	Private Sub a0185_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0185.Click
        If a1055 Then Kakuroa0839.a0781 = True : MsgBox(a0576, 64, a0573) : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0780 Then Kakuroa0839.a0781 = True : MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro") : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0842 Then
            Dim Ans As Integer
            Kakuroa0839.a0781 = True
            Ans = MsgBox("Are you sure you want to clear the Kakuro grid of ALL Number 5s ?", 36, "Clear '5' Numbers")
            Kakuroa0839.a0781 = False
            If Ans = 7 Then Exit Sub
        End If
        Call a0531(5)
	End Sub

	Private Sub a0186_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0186.Click
        If a1055 Then Kakuroa0839.a0781 = True : MsgBox(a0576, 64, a0573) : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0780 Then Kakuroa0839.a0781 = True : MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro") : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0842 Then
            Dim Ans As Integer
            Kakuroa0839.a0781 = True
            Ans = MsgBox("Are you sure you want to clear the Kakuro grid of ALL Number 6s ?", 36, "Clear '6' Numbers")
            Kakuroa0839.a0781 = False
            If Ans = 7 Then Exit Sub
        End If
        Call a0531(6)
	End Sub

    Private Sub a0187_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0187.Click
        If a1055 Then Kakuroa0839.a0781 = True : MsgBox(a0576, 64, a0573) : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0780 Then Kakuroa0839.a0781 = True : MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro") : Kakuroa0839.a0781 = False : Exit Sub

        If Kakuroa0839.a0842 Then
            Dim Ans As Integer
            Kakuroa0839.a0781 = True
            Ans = MsgBox("Are you sure you want to clear the Kakuro grid of ALL Number 7s ?", 36, "Clear '7' Numbers")
            Kakuroa0839.a0781 = False
            If Ans = 7 Then Exit Sub
        End If

        Call a0531(7)
    End Sub
    ''' <summary>
    ''' Clear All 8s and Clear All 9s, as their siblings above: item n of a0180 clears every n.
    ''' </summary>
    Private Sub a0188_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0188.Click, a0189.Click
        ' The digit comes from the clicked item's position in its parent menu, not from which
        ' handler name matched. The item at Index 7 gives n = 8 and calls a0531(8), so moving
        ' either item changes the digit it clears.
        Dim n As Integer = CType(eventSender, MenuItem).Index + 1
        If a1055 Then Kakuroa0839.a0781 = True : MsgBox(a0576, 64, a0573) : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0780 Then Kakuroa0839.a0781 = True : MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro") : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0842 Then
            Dim Ans As Integer
            Kakuroa0839.a0781 = True
            ' The prompt is built from n; for n = 9 it reads "...ALL Number 9s ?" under the title
            ' "Clear '9' Numbers".
            Ans = MsgBox("Are you sure you want to clear the Kakuro grid of ALL Number " & n & "s ?", 36, "Clear '" & n & "' Numbers")
            Kakuroa0839.a0781 = False
            If Ans = 7 Then Exit Sub
        End If
        Call a0531(n)
    End Sub

    ''' <summary>
    ''' Change Number Color: each submenu of a0201 is a digit (All Number 1s to 9s) and its items
    ''' are the colour codes of a0886 in menu order (1 Gray, 2 Red, 3 Orange, 4 Yellow, 5 Green,
    ''' 6 Blue). Every entered number of that digit takes the colour.
    ''' </summary>
    Private Sub a0201Colour_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _
        a0134.Click, _
        a0084.Click, _
        a0085.Click, _
        a0086.Click, _
        a0087.Click, _
        a0088.Click, _
        a0089.Click, _
        a0090.Click, _
        a0091.Click, _
        a0092.Click, _
        a0093.Click, _
        a0122.Click, _
        a0117.Click, _
        a0118.Click, _
        a0119.Click, _
        a0120.Click, _
        a0121.Click, _
        a0116.Click, _
        a0110.Click, _
        a0111.Click, _
        a0112.Click, _
        a0113.Click, _
        a0114.Click, _
        a0115.Click, _
        a0130.Click, _
        a0131.Click, _
        a0132.Click, _
        a0133.Click, _
        a0129.Click, _
        a0128.Click, _
        a0123.Click, _
        a0124.Click, _
        a0125.Click, _
        a0126.Click, _
        a0127.Click, _
        a0109.Click, _
        a0061.Click, _
        a0060.Click, _
        a0062.Click, _
        a0063.Click, _
        a0064.Click, _
        a0065.Click, _
        a0096.Click, _
        a0095.Click, _
        a0094.Click, _
        a0097.Click, _
        a0059.Click, _
        a0058.Click, _
        a0098.Click, _
        a0099.Click, _
        a0100.Click, _
        a0101.Click, _
        a0056.Click, _
        a0057.Click
        ' Same two gates as the other grid commands. There is no confirmation, whatever a0842
        ' holds.
        If a1055 Then Kakuroa0839.a0781 = True : MsgBox(a0576, 64, a0573) : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0780 Then Kakuroa0839.a0781 = True : MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro") : Kakuroa0839.a0781 = False : Exit Sub
        Dim item As MenuItem = CType(eventSender, MenuItem)
        ' Both numbers come from menu positions: the submenu's Index gives the digit and the
        ' item's Index gives the colour code. For example, the third item (Index 2) under the
        ' fourth submenu (Index 3) gives every entered 4 colour code 3. Reordering submenus or
        ' items changes this mapping.
        Dim digit As Integer = CType(item.Parent, MenuItem).Index + 1
        Dim d, f As Integer
        For d = 1 To 9
            For f = 1 To 9
                ' Only non-block cells (a0976 = 0) that hold the digit change colour, and their
                ' a0977 value stays. Other cells keep their current code. Unlike the clear
                ' commands, no a0262 call is made before this change.
                If a0976(d, f) = 0 And a0977(d, f) = digit Then a0886(d, f) = item.Index + 1
            Next
        Next
        RedrawBoard()
        ' m_bIgnoreClick is set to False after the redraw, on every path that gets past the gates.
        m_bIgnoreClick = False
    End Sub

    ''' <summary>
    ''' Clear Candidates by Value: item n of a0191 removes candidate n from every cell.
    ''' </summary>
    Private Sub a0191Value_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles a0192.Click, a0193.Click, a0194.Click, a0195.Click, a0196.Click, a0197.Click, a0198.Click, a0199.Click, a0200.Click
        If a1055 Then Kakuroa0839.a0781 = True : MsgBox(a0576, 64, a0573) : Kakuroa0839.a0781 = False : Exit Sub
        If Kakuroa0839.a0780 Then Kakuroa0839.a0781 = True : MsgBox("This Kakuro is over. Please create a new one.", 48, "Kakuro") : Kakuroa0839.a0781 = False : Exit Sub
        ' n is the clicked item's Index + 1, so the first item removes candidate 1 and the ninth
        ' removes candidate 9.
        Dim n As Integer = CType(eventSender, MenuItem).Index + 1
        Dim d, f As Integer
        ' a0262 is called with "CANDIDATE" before any candidate is removed, while the number
        ' commands pass "STANDARD".
        a0262("", "CANDIDATE")
        For d = 1 To 9
            For f = 1 To 9
                ' The third index of a0887 is the candidate digit. It is set to 0 in all 81 cells,
                ' blocks included, with no test of a0976.
                a0887(d, f, n) = 0
            Next
        Next
        RedrawBoard()
    End Sub

    ''' <summary>
    ''' Clears every entered number; blocks (a0976 = 1) are left alone.
    ''' </summary>
    Private Sub a0523()
        ' Both grid dimensions run from 1 to 9 in every loop in this file.
        Dim d, f As Integer
        a0262("", "STANDARD")
        For d = 1 To 9
            For f = 1 To 9
                ' The colour code in a0886 is reset together with the value, so a cleared cell
                ' keeps no colour code.
                If a0976(d, f) = 0 Then a0977(d, f) = 0 : a0886(d, f) = 0
            Next
        Next
        RedrawBoard()
    End Sub

    ''' <summary>
    ''' Clears candidates: a0262 gets "CANDIDATE" first, then a0398 runs and the board is redrawn.
    ''' </summary>
    Private Sub a0524()
        a0262("", "CANDIDATE")
        a0398()
        RedrawBoard()
    End Sub

    ' Clear Numbers by Color: the colour codes of a0886 are 1 Dark Gray, 2 Red, 3 Orange,
    ' 4 Yellow, 5 Green and 6 Blue.
    Private Sub a0525()
        a0531ByColour(1)
    End Sub

    Private Sub a0526()
        a0531ByColour(2)
    End Sub

    Private Sub a0527()
        a0531ByColour(3)
    End Sub

    Private Sub a0528()
        a0531ByColour(4)
    End Sub

    Private Sub a0529()
        a0531ByColour(5)
    End Sub

    Private Sub a0530()
        a0531ByColour(6)
    End Sub

    ''' <summary>
    ''' Clears entered numbers whose colour code matches. For example, colour 2 resets every
    ''' non-block cell with a value above 0 and a0886 = 2, setting both to 0. Cells holding 0 are
    ''' skipped even when they still carry that colour code.
    ''' </summary>
    Private Sub a0531ByColour(ByVal colour As Integer)
        Dim d, f As Integer
        a0262("", "STANDARD")
        For d = 1 To 9
            For f = 1 To 9
                If a0976(d, f) = 0 And a0977(d, f) > 0 And a0886(d, f) = colour Then a0977(d, f) = 0 : a0886(d, f) = 0
            Next
        Next
        RedrawBoard()
    End Sub

    ''' <summary>
    ''' Clears every entered n.
    ''' </summary>
    Private Sub a0531(ByVal n As Integer)
        Dim d, f As Integer
        a0262("", "STANDARD")
        For d = 1 To 9
            For f = 1 To 9
                If a0976(d, f) = 0 And a0977(d, f) = n Then a0977(d, f) = 0 : a0886(d, f) = 0
            Next
        Next
        RedrawBoard()
    End Sub
 End Class
End Namespace
