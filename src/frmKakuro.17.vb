' Handlers and helpers for the Kakuro form: the form expands a compact puzzle string into a digit
' string, saves progress, checks a registration entry, and runs the game timers and keyboard
' cursor. tmrClock_Tick picks new random values (including a0592, which a0421 reads as its source
' number) and adds to the elapsed time in dblTIME. Key presses move CursorCell across a 9 × 9
' grid, and a0426 places the four cursor bars from it, using the layout that frmKakuro_Resize
' chose. Drawing goes through the a0831 graphics onto the a0832 buffer, which is then assigned to
' picBoard. Kakuroa0839.a0781 is set True for as long as most message boxes are open.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.IO
Imports System.IO.IsolatedStorage
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills Base with a digit string taken from one of six generators, chosen by Kakuroa0839.a0792
    ''' (0 to 5), and expands its shorthand symbols. Any other a0792 value matches no case, so Base
    ''' keeps whatever it held before.
    ''' </summary>
    Private Sub a0421()
        ' a0592 is refreshed at random by tmrClock_Tick (1 to 30000), so the source number depends
        ' on when this runs.
        a0590 = a0592
        Select Case Kakuroa0839.a0792
            Case 0
                Base = a0216(a0590)
            Case 1
                Base = a0218(a0590)
            Case 2
                Base = a0219(a0590)
            Case 3
                Base = a0220(a0590)
            Case 4
                Base = a0221(a0590)
            Case 5
                Base = a0222(a0590)
        End Select

        ' VB Replace compares case-sensitively here, so lowercase and uppercase letters are
        ' separate tokens. No replacement output holds a letter or punctuation symbol, so these
        ' steps can't produce a token for a later step; only the final "-" step depends on coming
        ' last.
        Base = Replace(Base, "z", "48")
        Base = Replace(Base, "y", "47")
        Base = Replace(Base, "x", "46")
        Base = Replace(Base, "w", "42")
        Base = Replace(Base, "v", "41")
        Base = Replace(Base, "u", "39")
        Base = Replace(Base, "t", "38")
        Base = Replace(Base, "s", "37")
        Base = Replace(Base, "r", "36")
        Base = Replace(Base, "q", "35")
        Base = Replace(Base, "p", "31")
        Base = Replace(Base, "o", "29")
        Base = Replace(Base, "n", "28")
        Base = Replace(Base, "m", "27")
        Base = Replace(Base, "l", "26")
        Base = Replace(Base, "k", "25")
        Base = Replace(Base, "j", "24")
        Base = Replace(Base, "i", "19")
        Base = Replace(Base, "h", "18")
        Base = Replace(Base, ",", "34")
        Base = Replace(Base, "?", "23")
        Base = Replace(Base, "<", "12")
        Base = Replace(Base, ">", "-9")
        Base = Replace(Base, ";", "-8")
        Base = Replace(Base, ":", "-7")
        Base = Replace(Base, "d", "-6")
        Base = Replace(Base, "c", "-5")
        Base = Replace(Base, "b", "-4")
        Base = Replace(Base, "a", "-3")
        Base = Replace(Base, "=", "-2")
        Base = Replace(Base, "+", "-1")
        ' These symbols expand to a digit followed by a "-" marker, which the last step turns into
        ' a zero.
        Base = Replace(Base, "g", "9-")
        Base = Replace(Base, "f", "8-")
        Base = Replace(Base, "*", "7-")
        Base = Replace(Base, "&", "6-")
        Base = Replace(Base, "e", "5-")
        Base = Replace(Base, "%", "4-")
        Base = Replace(Base, "$", "3-")
        Base = Replace(Base, "#", "2-")
        Base = Replace(Base, "!", "1-")
        ' Uppercase letters and "@" expand to runs of "-" markers: from 28 for "Z" down to 10 for
        ' "H", then 3 for "A" and 2 for "@".
        Base = Replace(Base, "Z", "----------------------------")
        Base = Replace(Base, "Y", "---------------------------")
        Base = Replace(Base, "X", "--------------------------")
        Base = Replace(Base, "W", "-------------------------")
        Base = Replace(Base, "V", "------------------------")
        Base = Replace(Base, "U", "-----------------------")
        Base = Replace(Base, "T", "----------------------")
        Base = Replace(Base, "S", "---------------------")
        Base = Replace(Base, "R", "--------------------")
        Base = Replace(Base, "Q", "-------------------")
        Base = Replace(Base, "P", "------------------")
        Base = Replace(Base, "O", "-----------------")
        Base = Replace(Base, "N", "----------------")
        Base = Replace(Base, "M", "---------------")
        Base = Replace(Base, "L", "--------------")
        Base = Replace(Base, "K", "-------------")
        Base = Replace(Base, "J", "------------")
        Base = Replace(Base, "I", "-----------")
        Base = Replace(Base, "H", "----------")
        Base = Replace(Base, "G", "---------")
        Base = Replace(Base, "F", "--------")
        Base = Replace(Base, "E", "-------")
        Base = Replace(Base, "D", "------")
        Base = Replace(Base, "C", "-----")
        Base = Replace(Base, "B", "----")
        Base = Replace(Base, "A", "---")
        Base = Replace(Base, "@", "--")
        ' Must stay last: it turns every "-" into "0", including those produced above. Example:
        ' "A!" becomes "A1-", then "---1-", then "00010".
        Base = Replace(Base, "-", "0")
    End Sub
    ''' <summary>
    ''' Stops sound and all game timers, runs a1069, then stores the elapsed time, a0879 and a0863
    ''' into a0567 and saves. a0226 runs before a0567's fields are written and a0225 after, the same
    ''' order a0423 uses.
    ''' </summary>
    Private Sub a0422()

        If a0023.Checked And Kakuroa0839.a0734 Then
            PlaySound.Close()
        End If

        tmrClock.Enabled = False
        tmrCellBlink.Enabled = False
        tmrSolved.Enabled = False
        tmrHintPlayback.Enabled = False

        Cursor.Current = Cursors.WaitCursor

        a1069()

        Try
            a0226()

            a0567.a0690 = dblTIME
            a0567.a0667 = a0879
            a0567.a0594 = a0863

            ' Save
            a0225()

            ' Any exception is caught and reported, so the wait cursor below is always reset.
            GC.Collect()
        Catch ex As Exception
            ' a0781 is raised only while the modal message box is open, the same pattern used
            ' around the other message boxes here.
            Kakuroa0839.a0781 = True
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Kakuro")
            Kakuroa0839.a0781 = False
        End Try

        Cursor.Current = Cursors.Default

    End Sub
    ''' <summary>
    ''' Compares the text typed into a0141 with a serial built from the string a0257 returns. A
    ''' match sets a0913, clears a1055, stores the code in a0567.a0668 and saves. Either way, the
    ''' entry controls are hidden and the form is re-enabled.
    ''' </summary>
    Private Sub a0423()

        Dim strSerial As String
        Dim strCode As String


        strCode = a0257()
        ' The serial is "KS" followed by single characters and pieces taken from the code, with
        ' some four-digit slices reduced modulo 133, 197, 118 and 1036. CInt needs positions 4 to
        ' 14 of the code to be digits; otherwise it throws, and this method has no handler.
        strSerial = "KS" + Mid(strCode, 12, 2) + CStr(CInt(Mid(strCode, 10, 4)) Mod 133) + Mid(strCode, 6, 1) + CStr(CInt(Mid(strCode, 6, 4)) Mod 197) + Mid(strCode, 8, 1) + CStr(CInt(Mid(strCode, 4, 4)) Mod 118) + Mid(strCode, 3, 1) + CStr(CInt(Mid(strCode, 11, 4)) Mod 1036)

        ' The comparison ignores case and trailing spaces, but not leading spaces.
        If RTrim(LCase(a0141.Text)) = RTrim(LCase(strSerial)) Then
            ' Clearing a1055 lifts the block that every key handler checks before moving the
            ' cursor.
            a0913 = True
            a1055 = False

            a0226()
            a0567.a0668 = a0257()
            ' Save
            a0225()
            a0206.Enabled = True

            a0012.Text = a0584

            Kakuroa0839.a0781 = True
            MsgBox(a0578, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, a0575)
            Kakuroa0839.a0781 = False

            a0012.Enabled = False
        Else
            Kakuroa0839.a0781 = True
            MsgBox(a0577, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, a0575)
            Kakuroa0839.a0781 = False
        End If

        ' Runs on both outcomes, so a failed entry also closes the entry box and needs a new
        ' attempt.
        a0138.Visible = False
        a0141.Visible = False
        a0141.Enabled = False

        a0137.Text = a0571
        a0137fn = a0571

        Me.Enabled = True
        Me.Focus()

    End Sub
    ''' <summary>
    ''' Runs the game clock. Elapsed seconds are added only while the form is active and neither
    ''' Kakuroa0839.a0731 nor a0780 is set.
    ''' </summary>
    Private Sub tmrClock_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrClock.Tick
        ' Returning here also skips updating a0881 and redrawing the status.
        If a0958 Then
            Exit Sub
        End If
        ' a0956 flips on each tick, so new random values are drawn on every second tick. CInt(1 +
        ' Rnd() * 8) yields 1 to 9, and the formula used for ia0890 yields 1 to 5.
        If Not a0956 Then
            a0936 = CInt(1 + Rnd() * 8)
            a0937 = CInt(1 + Rnd() * 8)
            ia0890 = CInt(1 + Rnd() * 4)
            a0592 = CInt(1 + Rnd() * 29999)
            a0956 = True
        Else
            a0956 = False
        End If
        a0880 = Now

        If Not Kakuroa0839.a0731 And Kakuroa0839.FormActivated And Not Kakuroa0839.a0780 Then
            ' DateDiff counts whole seconds between the previous tick (a0881) and now.
            dblTIME = dblTIME + DateDiff(DateInterval.Second, a0881, a0880)

            ' a0879 counts down by one per counted tick and stops at zero.
            If a0879 > 0 Then
                a0879 = a0879 - 1
            End If
        End If
        ' a0881 moves forward even when time isn't counted, so paused periods are never added
        ' later.
        a0881 = a0880

        DrawStatus()
    End Sub

    ''' <summary>
    ''' Picks the layout from the primary screen's shape; a square screen counts as landscape. The
    ''' landscape board is 9 × 18 + 5 = 167 pixels wide, and the portrait board is 9 × 26 + 3 = 237.
    ''' </summary>
    Private Sub frmKakuro_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        AppFolder = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        If Screen.PrimaryScreen.Bounds.Width > Screen.PrimaryScreen.Bounds.Height Then
            Display.Landscape = True
            Display.Portrait = False
        ElseIf Screen.PrimaryScreen.Bounds.Width < Screen.PrimaryScreen.Bounds.Height Then
            Display.Landscape = False
            Display.Portrait = True
        ElseIf Screen.PrimaryScreen.Bounds.Width = Screen.PrimaryScreen.Bounds.Height Then
            Display.Landscape = True
            Display.Portrait = False
        End If

        If Display.Landscape = True Then

            CellPitch = 18

            picBoard.Width = 167
            picBoard.Height = 167
            picBoard.Left = 9
            picBoard.Top = 9

        Else
            CellPitch = 26

            picBoard.Width = 237
            picBoard.Height = 237
            picBoard.Left = 1
            picBoard.Top = 1

        End If

    End Sub

    ''' <summary>
    ''' CursorCell is 1-based (1..9). The vertical bars sit on the cell's left edge and one pitch to the
    ''' right, and the horizontal bars on its top edge and one pitch down. Example, landscape with X
    ''' = 3: Left = 10 + 2 × 18 = 46.
    ''' </summary>
    Private Sub a0426()
        If Display.Landscape = True Then
            ' The pitches 18 and 26 are written out here instead of read from CellPitch, so they
            ' must match the values frmKakuro_Resize sets.
            a0147.Left = 10 + (CursorCell.X - 1) * 18
            a0147.Top = 10 + (CursorCell.Y - 1) * 18
            a0149.Left = 10 + (CursorCell.X - 1) * 18
            a0149.Top = 10 + (CursorCell.Y - 1) * 18
            a0150.Left = 28 + (CursorCell.X - 1) * 18
            a0150.Top = 10 + (CursorCell.Y - 1) * 18
            a0148.Left = 10 + (CursorCell.X - 1) * 18
            a0148.Top = 28 + (CursorCell.Y - 1) * 18
        Else
            ' In portrait the far bars sit 27 pixels out, one more than the 26 pitch, and the near
            ' bars sit at offset 0 rather than 10.
            a0147.Left = 0 + (CursorCell.X - 1) * 26
            a0147.Top = 0 + (CursorCell.Y - 1) * 26
            a0149.Left = 0 + (CursorCell.X - 1) * 26
            a0149.Top = 0 + (CursorCell.Y - 1) * 26
            a0150.Left = 27 + (CursorCell.X - 1) * 26
            a0150.Top = 0 + (CursorCell.Y - 1) * 26
            a0148.Left = 0 + (CursorCell.X - 1) * 26
            a0148.Top = 27 + (CursorCell.Y - 1) * 26
        End If

    End Sub

    ''' <summary>
    ''' Alternates the cursor bars between frame 1 and frame 2 images on each tick, using a0585 as
    ''' the phase. Kakuroa0832, which Return toggles, selects the memo image set instead of the
    ''' normal one.
    ''' </summary>
    Private Sub tmrCursorBlink_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrCursorBlink.Tick
        If Not a0585 Then
            If Not Kakuroa0839.a0732 Then
                a0147.Image = SelV1
                a0150.Image = SelV1
                a0149.Image = SelH1
                a0148.Image = SelH1
            Else
                a0147.Image = SelMemoV1
                a0150.Image = SelMemoV1
                a0149.Image = SelMemoH1
                a0148.Image = SelMemoH1
            End If
            a0585 = True
        Else
            If Not Kakuroa0839.a0732 Then
                a0147.Image = SelV2
                a0150.Image = SelV2
                a0149.Image = SelH2
                a0148.Image = SelH2
            Else
                a0147.Image = SelMemoV2
                a0150.Image = SelMemoV2
                a0149.Image = SelMemoH2
                a0148.Image = SelMemoH2
            End If
            a0585 = False
        End If
        ' Reposition
        a0426()
    End Sub

    ''' <summary>
    ''' All five keys share the same guard. While a1055 is set, a0576 is shown; once
    ''' Kakuroa0839.a0780 is set, the game-over message is shown; only otherwise does the cursor
    ''' act.
    ''' </summary>
    Private Sub frmKakuro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Every key press restarts tmrClock and stops tmrHintPlayback.
        tmrHintPlayback.Enabled = False
        tmrClock.Enabled = True
        Select Case e.KeyCode

            ' Return plays PressDown instead of ClickGrid. It calls a0500 on the current cell and
            ' toggles Kakuroa0839.a0732 without moving the cursor.
            Case 13 ' Return
                If a0023.Checked And Kakuroa0839.a0736 Then
                    PlaySound.PressDown()
                End If

                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    ' A pending RedrawBoard call runs once, before the cursor moves.
                    If Kakuroa0839.a0773 Then
                        Kakuroa0839.a0773 = False
                        RedrawBoard()
                    End If

                    a0500(CursorCell.X, CursorCell.Y)
                    If Kakuroa0839.a0732 Then
                        Kakuroa0839.a0732 = False
                    Else

                        Kakuroa0839.a0732 = True

                    End If
                End If

            Case 38 ' Up arrow
                If a0023.Checked And Kakuroa0839.a0736 Then
                    PlaySound.ClickGrid()
                End If

                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 Then
                        Kakuroa0839.a0773 = False
                        RedrawBoard()
                    End If
                    ' The arrow keys clamp CursorCell to 1..9 on each axis. A press at an edge
                    ' still calls a0500 and a0426 for the unchanged cell.
                    If CursorCell.Y > 1 Then
                        CursorCell.Y = CursorCell.Y - 1
                    End If

                    a0500(CursorCell.X, CursorCell.Y)

                    ' Reposition
                    a0426()
                End If

            Case 40 ' Down arrow
                If a0023.Checked And Kakuroa0839.a0736 Then
                    PlaySound.ClickGrid()
                End If

                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 Then
                        Kakuroa0839.a0773 = False
                        RedrawBoard()
                    End If
                    If CursorCell.Y < 9 Then
                        CursorCell.Y = CursorCell.Y + 1
                    End If

                    a0500(CursorCell.X, CursorCell.Y)

                    ' Reposition
                    a0426()
                End If
            Case 37 ' Left arrow
                If a0023.Checked And Kakuroa0839.a0736 Then
                    PlaySound.ClickGrid()
                End If

                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 Then
                        Kakuroa0839.a0773 = False
                        RedrawBoard()
                    End If
                    If CursorCell.X > 1 Then
                        CursorCell.X = CursorCell.X - 1
                    End If

                    a0500(CursorCell.X, CursorCell.Y)

                    ' Reposition
                    a0426()
                End If
            Case 39 ' Right arrow
                If a0023.Checked And Kakuroa0839.a0736 Then
                    PlaySound.ClickGrid()
                End If

                tmrHintPlayback.Enabled = False
                tmrClock.Enabled = True
                If a1055 Then
                    Kakuroa0839.a0781 = True
                    MsgBox(a0576, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, a0573)
                    Kakuroa0839.a0781 = False
                ElseIf Kakuroa0839.a0780 Then
                    Kakuroa0839.a0781 = True
                    MsgBox("This Kakuro is over. Please create a new one.", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Kakuro")
                    Kakuroa0839.a0781 = False
                Else
                    If Kakuroa0839.a0773 Then
                        Kakuroa0839.a0773 = False
                        RedrawBoard()
                    End If
                    If CursorCell.X < 9 Then
                        CursorCell.X = CursorCell.X + 1
                    End If

                    a0500(CursorCell.X, CursorCell.Y)

                    ' Reposition
                    a0426()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Blinks the cell held in a1009 by drawing into the a0831 buffer and pushing a0832 to picBoard
    ''' on each tick. m_bIgnoreClick stays True until the last step.
    ''' </summary>
    Private Sub tmrCellBlink_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrCellBlink.Tick
        a0964 = a0831.MeasureString(CStr(a1009.Cell), a0944)
        m_bIgnoreClick = True
        ' a0963 steps 0..6: even values draw the cell, odd values blank it, and 6 stops the timer.
        ' That gives three blinks before RedrawBoard redraws.
        Select Case a0963
            Case 0, 2, 4 ' Show
                ' NUMBER cells are cleared and redrawn from a0874 inside the cell border: 17 × 17
                ' at offset 2 in landscape, 25 × 25 at offset 1 in portrait.
                If a1009.Type = "NUMBER" Then
                    If Display.Landscape = True Then
                        a0831.FillRectangle(brushBoardBack, (a1009.X - 1) * CellPitch + 2, (a1009.Y - 1) * CellPitch + 2, 17, 17)
                        a0831.DrawImage(a0874(CInt(a1009.Cell), 0), New Rectangle((a1009.X - 1) * CellPitch + 2, (a1009.Y - 1) * CellPitch + 2, 17, 17), 0, 0, 17, 17, GraphicsUnit.Pixel, attr)
                    Else
                        a0831.FillRectangle(brushBoardBack, (a1009.X - 1) * CellPitch + 1, (a1009.Y - 1) * CellPitch + 1, 25, 25)
                        a0831.DrawImage(a0874(CInt(a1009.Cell), 0), New Rectangle((a1009.X - 1) * CellPitch + 1, (a1009.Y - 1) * CellPitch + 1, 25, 25), 0, 0, 25, 25, GraphicsUnit.Pixel, attr)
                    End If
                Else
                    a0431(a1009.X, a1009.Y)
                End If
                picBoard.Image = a0832
                ' Draw the buffer's contents to the screen.
                picBoard.Update()
            Case 1, 3, 5 ' Hide
                If a1009.Type = "NUMBER" Then
                    If Display.Landscape = True Then
                        a0831.FillRectangle(brushBoardBack, (a1009.X - 1) * CellPitch + 2, (a1009.Y - 1) * CellPitch + 2, 17, 17)
                    Else
                        a0831.FillRectangle(brushBoardBack, (a1009.X - 1) * CellPitch + 1, (a1009.Y - 1) * CellPitch + 1, 25, 25)
                    End If
                Else
                    ' Hides the blinking cell by repainting its original colour instead
                    a0428(a1009.X, a1009.Y)
                End If
                picBoard.Image = a0832
                ' Draw the buffer's contents to the screen.
                picBoard.Update()
            ' After this step a0963 is 7, where no case matches. It must be set back to 0 before
            ' tmrCellBlink is enabled again, or m_bIgnoreClick would stay True.
            Case 6
                ' Stop the blink timer
                tmrCellBlink.Enabled = False
                m_bIgnoreClick = False
                RedrawBoard()
        End Select

        a0963 = a0963 + 1

    End Sub

    ''' <summary>
    ''' Draws the a0989 image at the cell's top-left corner inside its border, with the same offsets
    ''' (2 in landscape, 1 in portrait) that tmrCellBlink_Tick uses. cX and cY are 1-based.
    ''' </summary>
    Private Sub a0428(ByVal cX As Integer, ByVal cY As Integer)

        Try
            If Display.Landscape = True Then
                a0831.DrawImage(a0989, (cX - 1) * CellPitch + 2, (cY - 1) * CellPitch + 2)
            Else
                a0831.DrawImage(a0989, (cX - 1) * CellPitch + 1, (cY - 1) * CellPitch + 1)
            End If
        Catch
            ' Any drawing exception is reported in a message box and not rethrown, so the blink
            ' sequence goes on.
            MsgBox("Error: a1395 Cell Orange")
        End Try

    End Sub
End Class
End Namespace
