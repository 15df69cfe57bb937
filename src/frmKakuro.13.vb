' Builds a 16-character identifier from a kernel I/O control buffer, restores stored settings onto
' menu items and the shared Kakuroa0839 flags and values, keeps an undo history of board
' snapshots, and draws the time and score status panel. a0261 loads dblTIME, a0879 and a0863, and
' DrawTimeAndScore later reads them for the clock, the score text and the badge. a0260 must run
' before a0262 because it allocates Undo and zeroes the a0952 count, which every snapshot writes
' at and then advances. ClearStatus must precede DrawTimeAndScore because it creates the gStatus
' Graphics that all status drawing uses.
Option Explicit On
Imports System
Imports System.Resources
Imports System.Text
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.Win32

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads an Int32 offset and two Int32 header values from fixed byte positions in OutBuff,
    ''' formats the bytes they point to as hex, and reduces the hex to digits. It then prefixes "K",
    ''' pads with a fixed digit run and cuts to 16 characters, so the result is always 16 characters
    ''' long.
    ''' </summary>
    Private Function a0257() As String
        'Function to return the device unique id
        Const BufSize As Integer = 256
        Dim ReturnedBytes As Integer = 0
        Dim pDeviceID As Integer
        ' OutBuff(BufSize) declares indexes 0 to 256, which is 257 bytes, while only BufSize is
        ' passed to the call as the buffer size.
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
            ' The return value ret is never read, and an exception only shows its text, so parsing
            ' below always goes ahead on whatever the buffer holds.
            ret = KernelIoControl(CInt(&H1010054), IntPtr.Zero, 0, OutBuff, BufSize, ReturnedBytes)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        ' pDeviceID is a byte offset within OutBuff, not an address. For a value of 20, the reads
        ' below take the Int32 at bytes 20 to 23 and the Int16 values at 24, 26 and 28.
        pDeviceID = BitConverter.ToInt32(OutBuff, 4)

        ' Read DEVICE_ID.dwPresetIDOffset and dwSize
        dwPresetIDOffset = BitConverter.ToInt32(OutBuff, 12)

        dwSize = BitConverter.ToInt32(OutBuff, 16)

        ' The device identifier is a simple Byte buffer.
        ' Convert it to a readable string.
        sb = New System.Text.StringBuilder()

        ' Produces 8, 4, 4 and 4 hex digits separated by dashes. The dashes are removed further
        ' down.
        sb.Append(String.Format("{0:X8}-{1:X4}-{2:X4}-{3:X4}-", BitConverter.ToInt32(OutBuff, pDeviceID), BitConverter.ToInt16(OutBuff, pDeviceID + 4), _
             BitConverter.ToInt16(OutBuff, pDeviceID + 6), BitConverter.ToInt16(OutBuff, pDeviceID + 8)))

        ' Converts as many bytes as were returned by the function

        For q = dwPresetIDOffset To dwPresetIDOffset + dwSize - 1
            ' Each byte in the preset range becomes exactly two uppercase hex digits, so dwSize
            ' bytes add 2 times dwSize characters.
            sb.Append(String.Format("{0:X2}", OutBuff(q)))
        Next q

        dwDeviceId = sb.ToString()
        ' Removing dashes and then zeros shortens the string, so the 16-character cut at the end
        ' reaches further into the data. For example, "1A2B0" becomes "1A2B".
        dwDeviceId = Replace(dwDeviceId, "-", "")
        dwDeviceId = Replace(dwDeviceId, "0", "")
        ' Each Replace emits a digit and no later call replaces digits, so the order of these
        ' calls does not change the result. Continuing the example, "1A2B" becomes "1127".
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

        ' The same substitution is applied to three punctuation characters.
        dwDeviceId = Replace(dwDeviceId, ",", "9")
        dwDeviceId = Replace(dwDeviceId, ";", "7")
        dwDeviceId = Replace(dwDeviceId, ":", "8")


        ' The appended digit run has 28 characters, so even an empty string reaches 16 characters
        ' after the "K" prefix. The run only shows in the result when fewer than 15 characters
        ' survived the steps above.
        dwDeviceId = "K" + dwDeviceId + "6294638205766945395638214352"
        dwDeviceId = Mid(dwDeviceId, 1, 16)
        Return dwDeviceId
    End Function

    ''' <summary>
    ''' ReDim without Preserve discards all earlier history and creates slots 0 to 3000. Recording a
    ''' full "ALL" snapshot then fills slot 0 and leaves a0952 at 1.
    ''' </summary>
    Private Sub a0260()
        ReDim Undo(3000)
        a0952 = 0
        a0262("", "ALL")

    End Sub

    ''' <summary>
    ''' Any setting other than "1", including an empty string, clears both the menu check and the
    ''' matching flag. a0629 switches the backlight through Activate or Release instead of setting a
    ''' flag.
    ''' </summary>
    Private Sub a0261()
        Try
            If a0567.a0662 = "1" Then
                a0023.Checked = True
                Kakuroa0839.a0793 = True
            Else
                a0023.Checked = False
                Kakuroa0839.a0793 = False
            End If
            If a0567.a0721 = "1" Then
                a0026.Checked = True
                Kakuroa0839.a0733 = True
            Else
                a0026.Checked = False
                Kakuroa0839.a0733 = False
            End If
            If a0567.a0722 = "1" Then
                a0027.Checked = True
                Kakuroa0839.a0734 = True
            Else
                a0027.Checked = False
                Kakuroa0839.a0734 = False
            End If
            If a0567.a0725 = "1" Then
                a0028.Checked = True
                Kakuroa0839.a0736 = True
            Else
                a0028.Checked = False
                Kakuroa0839.a0736 = False
            End If
            If a0567.a0727 = "1" Then
                a0029.Checked = True
                Kakuroa0839.a0738 = True
            Else
                a0029.Checked = False
                Kakuroa0839.a0738 = False
            End If
            If a0567.a0691 = "1" Then
                a0034.Checked = True
                Kakuroa0839.a0782 = True
            Else
                a0034.Checked = False
                Kakuroa0839.a0782 = False
            End If
            If a0567.a0686 = "1" Then
                a0035.Checked = True
                Kakuroa0839.a0729 = True
            Else
                a0035.Checked = False
                Kakuroa0839.a0729 = False
            End If
            If a0567.a0687 = "1" Then
                a0036.Checked = True
                Kakuroa0839.a0730 = True
            Else
                a0036.Checked = False
                Kakuroa0839.a0730 = False
            End If
            If a0567.a0646 = "1" Then
                a0037.Checked = True
                Kakuroa0839.a0840 = True
            Else
                a0037.Checked = False
                Kakuroa0839.a0840 = False
            End If
            If a0567.a0629 = "1" Then
                a0039.Checked = True
                Call KakuroBacklight.Activate()
            Else
                a0039.Checked = False
                Call KakuroBacklight.Release()
            End If
            If a0567.a0684 = "1" Then
                ' This setting sets a flag only and has no menu item to update.
                Kakuroa0839.a0780 = True
            Else
                Kakuroa0839.a0780 = False
            End If

            ' CType throws on a non-numeric string. The Catch then shows the message, and every
            ' assignment after the failing one is skipped, while those before it stay applied.
            a0391a0888elected = CType(a0567.a0664, Integer)
            a0521()
            Kakuroa0839.a0783 = CType(a0567.a0633, Double)
            Kakuroa0839.a0784 = CType(a0567.a0634, Double)
            Kakuroa0839.a0785 = CType(a0567.a0635, Double)
            Kakuroa0839.a0786 = CType(a0567.a0636, Double)
            Kakuroa0839.a0787 = CType(a0567.a0637, Double)
            Kakuroa0839.a0788 = CType(a0567.a0638, Double)
            ' dblTIME, a0879 and a0863 feed DrawTimeAndScore as the clock, the score text with its
            ' colour ratio, and the badge level.
            dblTIME = CType(a0567.a0690, Double)
            a0879 = CType(a0567.a0667, Double)
            a0863 = CType(a0567.a0594, Double)
            Kakuroa0839.a0789 = CType(a0567.a0692, Double)
            Kakuroa0839.ForegroundNumbers = a0567.a0688
            Kakuroa0839.Background = a0567.a0593
        Catch ex As Exception
            MsgBox("a0261 Error 1:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a snapshot into slot a0952 and advances the count. The board is flattened row
    ''' by row over 9 by 9 cells, so each field concatenates 81 values.
    ''' </summary>
    Private Sub a0262(ByVal strMove As String, ByVal strUndoType As String)
        ' a0958 is raised for the whole snapshot and lowered at the end, including after the
        ' unknown-type message. It is not lowered if an exception escapes.
        a0958 = True
        ' The string accumulators start as Nothing, and VB concatenation treats Nothing as empty,
        ' so the first append needs no initialisation.
        Dim Cells As String
        Dim Fixed As String
        Dim strMarked As String
        Dim strEntries As String

        Dim a, b, c As Integer
        ' Indexes 1 to 9 are used, one string per candidate digit. Temp(c) collects candidate c of
        ' every cell in row-major order, so cell (2,1) contributes the tenth value.
        Dim Temp(9) As String
        ' The type is stored before the Select, so it is written even when the type is unknown and
        ' the slot is not counted.
        Undo(a0952).uType = strUndoType
        Select Case strUndoType
            Case "ALL"
                For a = 1 To 9
                    For b = 1 To 9
                        Cells &= a0977(a, b)
                        strEntries &= a0886(a, b)
                        strMarked &= a0891Kakuro(a, b)
                        Fixed &= a0976(a, b)
                        Temp(1) &= a0887(a, b, 1)
                        Temp(2) &= a0887(a, b, 2)
                        Temp(3) &= a0887(a, b, 3)
                        Temp(4) &= a0887(a, b, 4)
                        Temp(5) &= a0887(a, b, 5)
                        Temp(6) &= a0887(a, b, 6)
                        Temp(7) &= a0887(a, b, 7)
                        Temp(8) &= a0887(a, b, 8)
                        Temp(9) &= a0887(a, b, 9)
                    Next b
                Next a
                Undo(a0952).a0893 = Temp(1)
                Undo(a0952).a0894 = Temp(2)
                Undo(a0952).a0895 = Temp(3)
                Undo(a0952).a0896 = Temp(4)
                Undo(a0952).a0897 = Temp(5)
                Undo(a0952).a0898 = Temp(6)
                Undo(a0952).a0899 = Temp(7)
                Undo(a0952).a0900 = Temp(8)
                Undo(a0952).a0901 = Temp(9)
                Undo(a0952).a0890 = strMove
                Undo(a0952).Cells = Cells
                Undo(a0952).Fixed = Fixed
                Undo(a0952).a0888 = strEntries
                Undo(a0952).a0891 = strMarked
                a0952 += 1
            ' Only the move, cells and entries are written here. The candidate, fixed and marked
            ' fields of this slot keep whatever that slot held before.
            Case "STANDARD"
                For a = 1 To 9
                    For b = 1 To 9
                        Cells &= a0977(a, b)
                        strEntries &= a0886(a, b)
                    Next b
                Next a
                Undo(a0952).a0890 = strMove
                Undo(a0952).Cells = Cells
                Undo(a0952).a0888 = strEntries
                a0952 += 1
            ' Only the nine candidate strings and the move are written. Cells and entries in this
            ' slot are left as they were.
            Case "CANDIDATE"
                For a = 1 To 9
                    For b = 1 To 9
                        For c = 1 To 9
                            Temp(c) &= a0887(a, b, c)
                        Next c
                    Next b
                Next a
                Undo(a0952).a0893 = Temp(1)
                Undo(a0952).a0894 = Temp(2)
                Undo(a0952).a0895 = Temp(3)
                Undo(a0952).a0896 = Temp(4)
                Undo(a0952).a0897 = Temp(5)
                Undo(a0952).a0898 = Temp(6)
                Undo(a0952).a0899 = Temp(7)
                Undo(a0952).a0900 = Temp(8)
                Undo(a0952).a0901 = Temp(9)
                Undo(a0952).a0890 = strMove
                a0952 += 1
            ' No slot is counted, so a0952 stays the same and the next snapshot overwrites this
            ' slot.
            Case Else
                MsgBox("Error:UndoHistory")
        End Select
        ' Because a0952 was already advanced, this clears a0902 on the slot after the one just
        ' written. When that snapshot filled slot 3000, this line indexes 3001, which is past the
        ' bound set by a0260, and throws.
        Undo(a0952).a0902 = False
        a0958 = False
    End Sub

    ''' <summary>
    ''' While hints play back (tmrHintPlayback running), the media panel is shown; otherwise time and score.
    ''' </summary>
    Private Sub DrawStatus()
        ' ClearStatus runs first because it recreates gStatus, which both branches draw on.
        ClearStatus()
        If tmrHintPlayback.Enabled = True Then
            Call initMediaPanel()
        Else
            DrawTimeAndScore()
        End If
    End Sub

    Private Sub ClearStatus()
        ' The previous Graphics is disposed before a new one is made for the same bitmap, so
        ' redrawing does not accumulate Graphics objects.
        If gStatus IsNot Nothing Then gStatus.Dispose()
        gStatus = System.Drawing.Graphics.FromImage(bmpStatus)
        ' The whole 240 by 125 panel is filled with a0960, erasing the earlier time and score.
        gStatus.FillRectangle(a0960, 0, 0, 240, 125)
        gStatus.DrawImage(bmpStatus, 0, 0)
    End Sub

    ''' <summary>
    ''' Draws nothing, and leaves StatusPanel.Image untouched, unless a0729 or a0730 is on. The time
    ''' is drawn at (25,0) in both orientations, and its icon is a0870 or a0871 depending on a0731.
    ''' </summary>
    Private Sub DrawTimeAndScore()
        Dim dblScoreRatio As Double
        If Kakuroa0839.a0729 = True Or Kakuroa0839.a0730 = True Then
            If Kakuroa0839.a0729 = True Then
                If Display.Landscape = True Then
                    gStatus.DrawString(CType(FormatTime(dblTIME), String), a0961, a0962, 25, 0)
                    If Kakuroa0839.a0731 = False Then
                        gStatus.DrawImage(a0870, 4, 4)
                    Else
                        gStatus.DrawImage(a0871, 4, 4)
                    End If
                Else
                    gStatus.DrawString(CType(FormatTime(dblTIME), String), a0961, a0962, 25, 0)

                    If Kakuroa0839.a0731 = False Then
                        gStatus.DrawImage(a0870, 2, 2)
                    Else
                        gStatus.DrawImage(a0871, 2, 2)
                    End If

                End If
            End If
            If Kakuroa0839.a0730 = True Then
                If Display.Landscape = True Then
                    gStatus.DrawImage(Yang, 4, 29)
                    ' Thresholds are tested from highest to lowest, so the first match wins. The
                    ' badge is a 12 by 14 cell in the Shields strip at x = 12 times the level, so
                    ' points between a0858 and a0859 take the cell at x 24. Negative
                    ' points draw no badge.
                    Select Case a0863
                        Case Is >= a0861
                            gStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(60, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= a0860
                            gStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(48, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= a0859
                            gStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(36, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= a0858
                            gStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(24, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= a0857
                            gStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(12, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= 0
                            gStatus.DrawImage(Shields, New Rectangle(95, 29, 12, 14), New Rectangle(0, 0, 12, 14), GraphicsUnit.Pixel)
                    End Select
                Else
                    ' Portrait uses the same thresholds and badge cells as the landscape branch,
                    ' but draws the badge at (221,4) instead of (95,29).
                    gStatus.DrawImage(Yang, 122, 4)
                    Select Case a0863
                        Case Is >= a0861
                            gStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(60, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= a0860
                            gStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(48, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= a0859
                            gStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(36, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= a0858
                            gStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(24, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= a0857
                            gStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(12, 0, 12, 14), GraphicsUnit.Pixel)
                        Case Is >= 0
                            gStatus.DrawImage(Shields, New Rectangle(221, 4, 12, 14), New Rectangle(0, 0, 12, 14), GraphicsUnit.Pixel)
                    End Select
                End If
                ' Example: a0879 of 300 and a0789 of 1000 give 0.3, which selects Orange. A ratio
                ' that falls between the ranges, such as 0.245, or above 1, matches no case and
                ' keeps the previous colour. If a0789 is 0, the division yields Infinity or NaN,
                ' which also matches no case.
                dblScoreRatio = a0879 / Kakuroa0839.a0789
                If Kakuroa0839.a0782 = True Then
                    If dblScoreRatio = 0 Then
                        a0834.Color = Color.Red
                    Else
                        Select Case dblScoreRatio
                            Case 0 To 0.24
                                a0834.Color = Color.Red
                            Case 0.25 To 0.49
                                a0834.Color = Color.Orange
                            Case 0.5 To 0.74
                                a0834.Color = Color.LightGreen
                            Case 0.75 To 1
                                a0834.Color = Color.DarkGray
                        End Select
                    End If
                Else
                    ' With a0782 off, the score is always dark gray, whatever the ratio.
                    a0834.Color = Color.DarkGray
                End If
                If Display.Landscape = True Then
                    ' The score sits under the time in landscape and to the right of the badge in
                    ' portrait.
                    gStatus.DrawString(FormatScore(), a0961, a0834, 25, 24)
                Else
                    gStatus.DrawString(FormatScore(), a0961, a0834, 147, 0)
                End If
            End If
            ' The panel picks up the bitmap only after all drawing is done, and only when at least
            ' one of the two flags is on.
            Me.StatusPanel.Image = bmpStatus
        End If
    End Sub

    ''' <summary>
    ''' Left-pads the text form of a0879 with zeros to seven characters and also stores it in
    ''' strGameScore. For example, 4250 becomes "0004250". Text longer than seven characters is
    ''' returned unchanged. Text with a decimal point is padded by character count, so "12.5"
    ''' becomes "00012.5".
    ''' </summary>
    Private Function FormatScore() As String
        Dim intScoreLength As Integer
        strGameScore = CType(a0879, String)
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
