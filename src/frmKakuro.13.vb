Option Explicit On
Imports System
Imports System.Resources
Imports System.Text
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Blind
Imports System.Security.Permissions
Imports Microsoft.Win32

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads a device identifier through KernelIoControl and folds it into a 16-character key of
    ''' the form "K" followed by 15 digits.
    ''' </summary>
    Private Function GetDeviceID()
        'Function to return the device unique id
        Const BufSize As Integer = 256
        Dim ReturnedBytes As Integer = 0
        Dim pDeviceID As Integer
        ' VB array bounds are inclusive, so this holds 257 bytes (0 to 256), while only BufSize
        ' (256) is passed as the output length.
        Dim OutBuff(BufSize) As Byte
        OutBuff(0) = 0
        OutBuff(1) = 1
        ' Loads the struct.
        Dim q As Integer
        Dim dwDeviceId As String
        Dim dwPresetIDOffset As Integer
        Dim dwSize As Integer
        Dim sb As System.Text.StringBuilder
        Dim ret As Integer
        Try
            ' If this call throws, the message is shown and parsing still goes on over whatever
            ' the buffer holds, including the two preset bytes.
            ret = KernelIoControl(CInt(&H1010054), IntPtr.Zero, 0, OutBuff, BufSize, ReturnedBytes)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        ' The returned structure is read as little-endian 32-bit fields; the value at offset 4 is
        ' itself used as an offset into OutBuff.
        pDeviceID = BitConverter.ToInt32(OutBuff, 4)

        ' Read DEVICE_ID.dwPresetIDOffset and dwSize
        dwPresetIDOffset = BitConverter.ToInt32(OutBuff, 12)

        dwSize = BitConverter.ToInt32(OutBuff, 16)

        ' The device identifier is a simple Byte buffer.
        ' Convert it to a readable string.
        sb = New System.Text.StringBuilder()

        ' Formats the first 10 bytes at pDeviceID as one 8-digit and three 4-digit uppercase hex
        ' groups; negative Int16 values still give exactly 4 digits.
        sb.Append(String.Format("{0:X8}-{1:X4}-{2:X4}-{3:X4}-", BitConverter.ToInt32(OutBuff, pDeviceID), BitConverter.ToInt16(OutBuff, pDeviceID + 4), _
             BitConverter.ToInt16(OutBuff, pDeviceID + 6), BitConverter.ToInt16(OutBuff, pDeviceID + 8)))

        ' Converts as many bytes as were returned by the function

        For q = dwPresetIDOffset To dwPresetIDOffset + dwSize - 1
            sb.Append(String.Format("{0:X2}", OutBuff(q)))
        Next q

        ' "X" formats produce only 0-9 and uppercase A-F, so of the substitutions below only the
        ' uppercase A to F lines can change this string.
        dwDeviceId = sb.ToString()
        dwDeviceId = Replace(dwDeviceId, "-", "")
        ' Zeros are removed before the letter substitutions, and no substitution produces "0", so
        ' the result never contains a zero.
        dwDeviceId = Replace(dwDeviceId, "0", "")
        dwDeviceId = Replace(dwDeviceId, "A", "1")
        dwDeviceId = Replace(dwDeviceId, "a", "3")

        dwDeviceId = Replace(dwDeviceId, "B", "7")
        dwDeviceId = Replace(dwDeviceId, "b", "2")
        dwDeviceId = Replace(dwDeviceId, "C", "9")
        dwDeviceId = Replace(dwDeviceId, "c", "8")
        dwDeviceId = Replace(dwDeviceId, "D", "4")
        dwDeviceId = Replace(dwDeviceId, "d", "2")
        dwDeviceId = Replace(dwDeviceId, "E", "6")
        dwDeviceId = Replace(dwDeviceId, "e", "9")
        dwDeviceId = Replace(dwDeviceId, "F", "3")
        dwDeviceId = Replace(dwDeviceId, "f", "7")
        dwDeviceId = Replace(dwDeviceId, "G", "2")
        dwDeviceId = Replace(dwDeviceId, "g", "8")
        dwDeviceId = Replace(dwDeviceId, "H", "4")
        dwDeviceId = Replace(dwDeviceId, "h", "2")
        dwDeviceId = Replace(dwDeviceId, "I", "9")
        dwDeviceId = Replace(dwDeviceId, "i", "3")
        dwDeviceId = Replace(dwDeviceId, "J", "6")
        dwDeviceId = Replace(dwDeviceId, "j", "2")
        dwDeviceId = Replace(dwDeviceId, "K", "1")
        dwDeviceId = Replace(dwDeviceId, "k", "7")
        dwDeviceId = Replace(dwDeviceId, "L", "4")
        dwDeviceId = Replace(dwDeviceId, "l", "6")
        dwDeviceId = Replace(dwDeviceId, "M", "8")
        dwDeviceId = Replace(dwDeviceId, "m", "7")
        dwDeviceId = Replace(dwDeviceId, "N", "3")
        dwDeviceId = Replace(dwDeviceId, "n", "1")
        dwDeviceId = Replace(dwDeviceId, "O", "5")
        dwDeviceId = Replace(dwDeviceId, "o", "9")
        dwDeviceId = Replace(dwDeviceId, "P", "4")
        dwDeviceId = Replace(dwDeviceId, "p", "2")
        dwDeviceId = Replace(dwDeviceId, "Q", "6")
        dwDeviceId = Replace(dwDeviceId, "q", "7")
        dwDeviceId = Replace(dwDeviceId, "R", "1")
        dwDeviceId = Replace(dwDeviceId, "r", "1")
        dwDeviceId = Replace(dwDeviceId, "S", "8")
        dwDeviceId = Replace(dwDeviceId, "s", "7")
        dwDeviceId = Replace(dwDeviceId, "T", "4")
        dwDeviceId = Replace(dwDeviceId, "t", "8")
        dwDeviceId = Replace(dwDeviceId, "U", "9")
        dwDeviceId = Replace(dwDeviceId, "u", "1")
        dwDeviceId = Replace(dwDeviceId, "V", "8")
        dwDeviceId = Replace(dwDeviceId, "v", "3")
        dwDeviceId = Replace(dwDeviceId, "W", "2")
        dwDeviceId = Replace(dwDeviceId, "w", "4")
        dwDeviceId = Replace(dwDeviceId, "X", "2")
        dwDeviceId = Replace(dwDeviceId, "x", "2")
        dwDeviceId = Replace(dwDeviceId, "Y", "8")
        dwDeviceId = Replace(dwDeviceId, "y", "5")
        dwDeviceId = Replace(dwDeviceId, "Z", "1")
        dwDeviceId = Replace(dwDeviceId, "z", "1")

        dwDeviceId = Replace(dwDeviceId, ",", "9")
        dwDeviceId = Replace(dwDeviceId, ";", "7")
        dwDeviceId = Replace(dwDeviceId, ":", "8")


        ' The fixed digit tail makes the string at least 16 characters even when nothing survives
        ' the substitutions. For example, "1A3" becomes "113", and the key is "K113" followed by
        ' the first 12 tail digits.
        dwDeviceId = "K" + dwDeviceId + "6294638205766945395638214352"
        dwDeviceId = Mid(dwDeviceId, 1, 16)
        Return dwDeviceId
    End Function

    ''' <summary>
    ''' Slots 0 to 3000 are cleared and slot 0 becomes a full snapshot, so the oldest entry always
    ''' holds the whole board.
    ''' </summary>
    Private Sub ResetUndoHistory()
        ReDim Undo(3000)
        intUndoCount = 0
        AddUndoHistory("", "ALL")

    End Sub

    ''' <summary>
    ''' Each "1" flag turns an option and its menu check on; any other value turns it off.
    ''' </summary>
    Private Sub ApplyUserSettings()
        ' Runs outside the Try, so a failure while loading is not caught here.
        LoadUserData()
        Try

            ' Application.Exit does not stop this method, so the remaining settings are still
            ' applied after it.
            If userData.GameStatus = ("over") Then
                miGameNew.Enabled = False
                miGameUndo.Enabled = False
                miGameSave.Enabled = False
                Application.Exit()
            End If

            Dim strbBoardBack
            strbBoardBack = userData.BoardBack
            ' Skin names are resolved under the Skins folder of strAppPath.
            LoadBoardBack(strAppPath & "/Skins/" & strbBoardBack)
            KakuroOptions.BoardBack = strbBoardBack

            strbBoardBack = userData.CellBack
            LoadCellBack(strAppPath & "/Skins/" & strbBoardBack)
            KakuroOptions.CellBack = strbBoardBack

            If userData.DisplayHints = "1" Then
                miDisplayHints.Checked = True
                KakuroOptions.DisplayHints = True
            Else
                miDisplayHints.Checked = False
                KakuroOptions.DisplayHints = False
            End If

            If userData.Registration = "E" Then
                Application.Exit()
            End If

            If userData.AutoCheck = "1" Then
                KakuroOptions.AutoCheck = True
            Else
                KakuroOptions.AutoCheck = False
            End If

            If userData.ShowTime = "1" Then
                KakuroOptions.ShowTime = True
                miShowTime.Checked = True
            Else
                KakuroOptions.ShowTime = False
                miShowTime.Checked = False
            End If

            If userData.ShowScore = "1" Then
                miShowScore.Checked = True
                KakuroOptions.ShowScore = True
            Else
                miShowScore.Checked = False
                KakuroOptions.ShowScore = False
            End If

            ' A non-numeric stored value makes CType throw, which skips every later setting and
            ' ends in the message below.
            KakuroOptions.MaxScore = CType(userData.MaxScore, Double)
            If userData.ShowHours = "1" Then
                miShowHours.Checked = True
                KakuroOptions.ShowHours = True
            Else
                miShowHours.Checked = False
                KakuroOptions.ShowHours = False
            End If

            If userData.ShowGoals = "1" Then
                miShowGoals.Checked = True
                KakuroOptions.ShowGoals = True
            Else
                miShowGoals.Checked = False
                KakuroOptions.ShowGoals = False
            End If

            If userData.PlaySounds = "1" Then
                KakuroOptions.PlaySounds = True
            Else
                KakuroOptions.PlaySounds = False
            End If
            KakuroOptions.Goal1 = CType(userData.Goal1, Double)
            KakuroOptions.Goal2 = CType(userData.Goal2, Double)
            KakuroOptions.Goal3 = CType(userData.Goal3, Double)
            KakuroOptions.Goal4 = CType(userData.Goal4, Double)
            KakuroOptions.Goal5 = CType(userData.Goal5, Double)
            KakuroOptions.Goal6 = CType(userData.Goal6, Double)
            dblTIME = CType(userData.GameTime, Double)
            dblGameScore = CType(userData.GameScore, Double)
            dblGoalPoints = CType(userData.GoalPoints, Double)
            dblPlayTime = CType(userData.PlayTime, Double)
            If userData.ShowHours1 = "1" Then
                miShowHours1.Checked = True
                KakuroOptions.ShowHours1 = True
            Else
                miShowHours1.Checked = False
                KakuroOptions.ShowHours1 = False
            End If
            If userData.ShowHours2 = "1" Then
                miShowHours2.Checked = True
                KakuroOptions.ShowHours2 = True
            Else
                miShowHours2.Checked = False
                KakuroOptions.ShowHours2 = False
            End If
            If userData.ShowHours3 = "1" Then
                miShowHours3.Checked = True
                KakuroOptions.ShowHours3 = True
            Else
                miShowHours3.Checked = False
                KakuroOptions.ShowHours3 = False
            End If
            If userData.ShowHours4 = "1" Then
                miShowHours4.Checked = True
                KakuroOptions.ShowHours4 = True
            Else
                miShowHours4.Checked = False
                KakuroOptions.ShowHours4 = False
            End If
            If userData.ShowGoals = "1" Then
                KakuroOptions.ShowGoals = True
                miShowGoals.Checked = True
            Else
                KakuroOptions.ShowGoals = False
                miShowGoals.Checked = False
            End If
            intNumberSelected = CType(userData.NumberSelected, Integer)

            If CType(userData.HighlightCells, Integer) = 1 Then
                KakuroOptions.HighlightCells = True
            Else
                KakuroOptions.HighlightCells = False
            End If

            If CType(userData.MarkCells, Integer) = 1 Then
                flgMarked = True
            Else
                flgMarked = False
            End If

            KakuroOptions.Difficulty = CType(userData.Difficulty, Integer)

            If userData.BackLight = "1" Then
                miBackLight.Checked = True
                Call KakuroBacklight.Activate()
            Else
                miBackLight.Checked = False
                Call KakuroBacklight.Release()
            End If
        Catch ex As Exception
            MsgBox("a0261 Error 1:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a snapshot into slot intUndoCount and advances the count. The board is flattened row
    ''' by row over 9 by 9 cells, so each field concatenates 81 values.
    ''' </summary>
    Private Sub AddUndoHistory(ByVal strMove As String, ByVal strUndoType As String)
        ' Stays True while the snapshot is being built.
        blnUndoBusy = True
        Dim Cells As String
        Dim Fixed As String
        Dim strMarked As String
        Dim strEntries As String

        Dim a, b, c As Integer
        Dim Temp(9) As String
        ' The type is recorded even for an unknown type, although no data is stored and the count
        ' does not advance for it.
        Undo(intUndoCount).uType = strUndoType
        Select Case strUndoType
            Case "ALL"
                For a = 1 To 9
                    For b = 1 To 9
                        Cells &= CellValues(a, b)
                        strEntries &= UserEntries(a, b)
                        strMarked &= MarkedKakuro(a, b)
                        Fixed &= FixedCells(a, b)
                        Temp(1) &= Candidates(a, b, 1)
                        Temp(2) &= Candidates(a, b, 2)
                        Temp(3) &= Candidates(a, b, 3)
                        Temp(4) &= Candidates(a, b, 4)
                        Temp(5) &= Candidates(a, b, 5)
                        Temp(6) &= Candidates(a, b, 6)
                        Temp(7) &= Candidates(a, b, 7)
                        Temp(8) &= Candidates(a, b, 8)
                        Temp(9) &= Candidates(a, b, 9)
                    Next b
                Next a
                Undo(intUndoCount).Candidate1 = Temp(1)
                Undo(intUndoCount).Candidate2 = Temp(2)
                Undo(intUndoCount).Candidate3 = Temp(3)
                Undo(intUndoCount).Candidate4 = Temp(4)
                Undo(intUndoCount).Candidate5 = Temp(5)
                Undo(intUndoCount).Candidate6 = Temp(6)
                Undo(intUndoCount).Candidate7 = Temp(7)
                Undo(intUndoCount).Candidate8 = Temp(8)
                Undo(intUndoCount).Candidate9 = Temp(9)
                Undo(intUndoCount).Move = strMove
                Undo(intUndoCount).Cells = Cells
                Undo(intUndoCount).Fixed = Fixed
                Undo(intUndoCount).Entries = strEntries
                Undo(intUndoCount).Marked = strMarked
                intUndoCount += 1
            ' Only Cells and Entries are written; the candidate, fixed and marked fields of this
            ' slot keep whatever they held before.
            Case "STANDARD"
                For a = 1 To 9
                    For b = 1 To 9
                        Cells &= CellValues(a, b)
                        strEntries &= UserEntries(a, b)
                    Next b
                Next a
                Undo(intUndoCount).Move = strMove
                Undo(intUndoCount).Cells = Cells
                Undo(intUndoCount).Entries = strEntries
                intUndoCount += 1
            ' Only candidates are stored. Temp(c) gathers candidate c of all 81 cells, so each
            ' Candidate field is one string per digit.
            Case "CANDIDATE"
                For a = 1 To 9
                    For b = 1 To 9
                        For c = 1 To 9
                            Temp(c) &= Candidates(a, b, c)
                        Next c
                    Next b
                Next a
                Undo(intUndoCount).Candidate1 = Temp(1)
                Undo(intUndoCount).Candidate2 = Temp(2)
                Undo(intUndoCount).Candidate3 = Temp(3)
                Undo(intUndoCount).Candidate4 = Temp(4)
                Undo(intUndoCount).Candidate5 = Temp(5)
                Undo(intUndoCount).Candidate6 = Temp(6)
                Undo(intUndoCount).Candidate7 = Temp(7)
                Undo(intUndoCount).Candidate8 = Temp(8)
                Undo(intUndoCount).Candidate9 = Temp(9)
                Undo(intUndoCount).Move = strMove
                intUndoCount += 1
            Case Else
                MsgBox("Error:UndoHistory")
        End Select
        ' The count has already advanced, so this clears the flag on the next free slot rather
        ' than on the entry just written.
        Undo(intUndoCount).Redone = False
        blnUndoBusy = False
    End Sub

    ''' <summary>
    ''' When saving is disabled, time and score are always shown. Otherwise a status mode of 1 or
    ''' less shows them, and higher modes show a message.
    ''' </summary>
    Private Sub DrawStatus()
        ClearStatus()
        If miGameSave.Enabled = True Then
            If intStatusMode <= 1 Then
                Call DrawTimeAndScore()
            Else
                Call DrawStatusMessage()
            End If
        Else
            DrawTimeAndScore()
        End If
    End Sub

    Private Sub ClearStatus()
        grStatus = System.Drawing.Graphics.FromImage(bmpStatus)
        ' Clears the whole 240 by 125 strip before anything is redrawn.
        grStatus.FillRectangle(brBackground, 0, 0, 240, 125)
        grStatus.DrawImage(bmpStatus, 0, 0)
    End Sub

    ''' <summary>
    ''' Nothing is drawn, and picStatus is not refreshed, unless hours or goals are shown.
    ''' </summary>
    Private Sub DrawTimeAndScore()
        If KakuroOptions.ShowHours = True Or KakuroOptions.ShowGoals = True Then
            If KakuroOptions.ShowHours = True Then
                If MainForm.blnPortrait = True Then
                    grStatus.DrawString(CType(FormatTime(dblTIME), String), fntStatus, brTime, 25, 0)
                    If KakuroOptions.TimerRunning = True Then
                        grStatus.DrawImage(imgClockOn, 4, 4)
                    Else
                        grStatus.DrawImage(imgClockOff, 4, 4)
                    End If
                Else
                    grStatus.DrawString(CType(FormatTime(dblTIME), String), fntStatus, brTime, 25, 0)

                    If KakuroOptions.TimerRunning = True Then
                        grStatus.DrawImage(imgClockOn, 2, 2)
                    Else
                        grStatus.DrawImage(imgClockOff, 2, 2)
                    End If

                End If
            End If
            If KakuroOptions.ShowGoals = True Then
                If MainForm.blnPortrait = True Then
                    grStatus.DrawImage(Yang, 4, 29)
                    ' Thresholds are tested from highest to lowest, so the first match wins. The
                    ' badge is a 12 by 14 cell in the Shields strip at x = 12 times the level, so
                    ' points between dblShield2 and dblShield3 take the cell at x 24. Negative
                    ' points draw no badge.
                    Select Case dblGoalPoints
                        Case Is >= dblShield5
                            grStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(60, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= dblShield4
                            grStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(48, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= dblShield3
                            grStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(36, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= dblShield2
                            grStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(24, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= dblShield1
                            grStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(12, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= 0
                            grStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(0, 0, 12, 14), GraphicsUnit.Pixel)
                    End Select
                Else
                    grStatus.DrawImage(Yang, 122, 4)
                    Select Case dblGoalPoints
                        Case Is >= dblShield5
                            grStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(60, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= dblShield4
                            grStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(48, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= dblShield3
                            grStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(36, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= dblShield2
                            grStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(24, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= dblShield1
                            grStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(12, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= 0
                            grStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(0, 0, 12, 14), GraphicsUnit.Pixel)
                    End Select
                End If
                ' This is a Double division, so a MaxScore of zero gives Infinity or NaN instead
                ' of throwing. Those values match no colour case below.
                dblScoreRatio = dblGameScore / KakuroOptions.MaxScore
                If KakuroOptions.ShowScore = True Then
                    If dblScoreRatio = 0 Then
                        brScore.Color = Color.Red
                    Else
                        ' A ratio that falls between ranges, such as 0.245, or is above 1 matches
                        ' no case and keeps the brush colour from the previous draw.
                        Select Case dblScoreRatio
                            Case 0 To 0.24
                                brScore.Color = Color.Red
                            Case 0.25 To 0.49
                                brScore.Color = Color.Orange
                            Case 0.5 To 0.74
                                brScore.Color = Color.LightGreen
                            Case 0.75 To 1
                                brScore.Color = Color.DarkGray
                        End Select
                    End If
                Else
                    brScore.Color = Color.DarkGray
                End If
                If MainForm.blnPortrait = True Then
                    grStatus.DrawString(FormatScore(), fntStatus, brScore, 25, 24)
                Else
                    grStatus.DrawString(FormatScore(), fntStatus, brScore, 147, 0)
                End If
            End If
            Me.picStatus.Image = bmpStatus
        End If
    End Sub

    ''' <summary>
    ''' Left-pads the score with zeros to 7 characters; for example, 1234 becomes "0001234". The
    ''' string uses the current culture, so 12.5 becomes "00012.5". Strings longer than 7 characters
    ''' are returned unchanged.
    ''' </summary>
    Private Function FormatScore() As String
        strGameScore = CType(dblGameScore, String)
        intScoreLength = Len(strGameScore)
        Select Case intScoreLength
            Case 1
                strGameScore = "000000" & strGameScore
            Case 2
                strGameScore = "00000" & strGameScore
            Case 3
                strGameScore = "0000" & strGameScore
            Case 4
                strGameScore = "000" & strGameScore
            Case 5
                strGameScore = "00" & strGameScore
            Case 6
                strGameScore = "0" & strGameScore
            Case 7
                strGameScore = strGameScore
        End Select
        Return strGameScore
    End Function


End Class
End Namespace
