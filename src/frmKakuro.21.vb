' Handles a group of main-form menu clicks: level choices, undo, and the score and statistics
' views. Each level item checks a0913, then either shows the trial notice or sets a0574 and calls
' a0394. The undo click is filtered through m_bIgnoreClick and a0780, then hands off to a0503,
' which steps a0952 back, decodes the digit strings stored in Undo(a0952) into the board arrays
' and redraws while a0958 is held True. The statistics views read completed counts from
' Kakuroa0839 and stored strings from a0567 after calling a0226, and the reset writes starting
' values into the same fields before calling a0225. Every message box except the error box in
' a0503 is bracketed by setting Kakuroa0839.a0781 True and then False.
Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

#Region "Level Menu Event Handlers"
    ''' <summary>
    ''' When a0913 is False, only the notice is shown and no level state changes. Otherwise a0574 is
    ''' set before a0394 is called. Across this region the pairs are (8, 3) here, (6, 4), (7, 4),
    ''' (8, 4) and (8, 5), so three handlers share the a0394 argument 4 and differ only in a0574.
    ''' </summary>
    Private Sub a0106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0106.Click
        If a0913 = False Then
            ' Kakuroa0839.a0781 is raised only for the life of the modal box and lowered as soon
            ' as MsgBox returns.
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 8
            a0394(3)
        End If
    End Sub

    ''' <summary>
    ''' Same gate as a0106_Click; a registered click stores 6 in a0574 and calls a0394 with 4.
    ''' </summary>
    Private Sub a0102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0102.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 6
            a0394(4)
        End If
    End Sub

    ''' <summary>
    ''' Same gate; a registered click stores 7 in a0574 and calls a0394 with 4.
    ''' </summary>
    Private Sub Va0105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Va0105.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 7
            a0394(4)
        End If
    End Sub

    ''' <summary>
    ''' Same gate; a registered click stores 8 in a0574 and calls a0394 with 4.
    ''' </summary>
    Private Sub Va0106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Va0106.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 8
            a0394(4)
        End If
    End Sub

    ''' <summary>
    ''' Same gate; a registered click stores 8 in a0574 and calls a0394 with 5.
    ''' </summary>
    Private Sub a0103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0103.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 8
            a0394(5)
        End If
    End Sub

#End Region

#Region "Solve and Undo Event Handlers"

    Private Sub a0003_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0003.Click
        ' Hint playback is stopped and the clock re-enabled before any check, so both hold even
        ' when the click is swallowed or the puzzle is already over.
        tmrHintPlayback.Enabled = False
        tmrClock.Enabled = True
        ' A click that arrives while m_bIgnoreClick is True only clears it. Otherwise m_bIgnoreClick is held True
        ' while the undo runs and always ends False.
        If m_bIgnoreClick = True Then
            m_bIgnoreClick = False
        Else
            m_bIgnoreClick = True
            ' A finished puzzle (a0780 True) gets a notice and no undo. m_bIgnoreClick is cleared
            ' inside this branch because it skips the reset at the end of the other branch.
            If Kakuroa0839.a0780 = True Then
                Kakuroa0839.a0781 = True
                MsgBox("This Kakuro is over. Please create a new one.", MsgBoxStyle.Exclamation, "Kakuro")
                Kakuroa0839.a0781 = False
                m_bIgnoreClick = False
            Else
                ' RedrawBoard runs before the undo as well as inside a0503 after it.
                RedrawBoard()
                a0503(True) ' True here to enable sound
                m_bIgnoreClick = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps a0952 back by one and restores the snapshot now at Undo(a0952). For example, with
    ''' a0952 = 3 the entry Undo(2) is applied and a0952 is left at 2. At 1 or below nothing is
    ''' restored, and the method returns before a0958 is touched or the board is redrawn.
    ''' enableSound gates only the sound; the restore runs either way.
    ''' </summary>
    Private Sub a0503(ByVal enableSound As Boolean)
        ' This function undoes the last user action.
        If a0952 > 1 Then
            ' All three conditions must be True for the sound to play; the menu check a0023 and
            ' the shared flag a0738 both have to allow it.
            If a0023.Checked = True And Kakuroa0839.a0738 = True And enableSound = True Then
                PlaySound.Undo()
            End If
            ' The counter is decremented before Undo is indexed, so a0952 always names the entry
            ' being restored, not the one after it.
            a0952 -= 1
        Else
            Kakuroa0839.a0781 = True
            MsgBox("Nothing to undo.", MsgBoxStyle.Exclamation, "Undo")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        ' a0958 stays True for the whole restore, including the RedrawBoard call below, and is only
        ' cleared after it returns.
        a0958 = True
        ' Each snapshot string holds 81 single digits, one per cell, row after row. Cell (im, j)
        ' is at position j + (im - 1) * 9, so row 2, column 3 reads character 12. CInt of each
        ' one-character substring gives a value from 0 to 9.
        With Undo(a0952)
            Dim u As String = .uType
            Dim im As Integer
            Dim j As Integer

            ' uType decides how much is restored. ALL writes a0977, a0886, a0891Kakuro, a0976 and
            ' all nine a0887 layers; STANDARD writes only a0977 and a0886; CANDIDATE writes only
            ' the nine a0887 layers. Arrays the type does not cover keep their current contents.
            Select Case u
                Case "ALL"

                    For im = 1 To 9
                        For j = 1 To 9

                            a0977(im, j) = CInt(Mid(.Cells, j + (im - 1) * 9, 1))
                            a0886(im, j) = CInt(Mid(.a0888, j + (im - 1) * 9, 1))
                            a0891Kakuro(im, j) = CInt(Mid(.a0891, j + (im - 1) * 9, 1))
                            a0976(im, j) = CInt(Mid(.Fixed, j + (im - 1) * 9, 1))

                            ' Layer k of a0887 comes from its own string field, from a0893 for
                            ' layer 1 through a0901 for layer 9.
                            a0887(im, j, 1) = CInt(Mid(.a0893, j + (im - 1) * 9, 1))
                            a0887(im, j, 2) = CInt(Mid(.a0894, j + (im - 1) * 9, 1))
                            a0887(im, j, 3) = CInt(Mid(.a0895, j + (im - 1) * 9, 1))
                            a0887(im, j, 4) = CInt(Mid(.a0896, j + (im - 1) * 9, 1))
                            a0887(im, j, 5) = CInt(Mid(.a0897, j + (im - 1) * 9, 1))
                            a0887(im, j, 6) = CInt(Mid(.a0898, j + (im - 1) * 9, 1))
                            a0887(im, j, 7) = CInt(Mid(.a0899, j + (im - 1) * 9, 1))
                            a0887(im, j, 8) = CInt(Mid(.a0900, j + (im - 1) * 9, 1))
                            a0887(im, j, 9) = CInt(Mid(.a0901, j + (im - 1) * 9, 1))

                        Next
                    Next

                Case "STANDARD"

                    For im = 1 To 9
                        For j = 1 To 9

                            a0977(im, j) = CInt(Mid(.Cells, j + (im - 1) * 9, 1))
                            a0886(im, j) = CInt(Mid(.a0888, j + (im - 1) * 9, 1))

                        Next
                    Next

                Case "CANDIDATE"
                    For im = 1 To 9
                        For j = 1 To 9

                            a0887(im, j, 1) = CInt(Mid(.a0893, j + (im - 1) * 9, 1))
                            a0887(im, j, 2) = CInt(Mid(.a0894, j + (im - 1) * 9, 1))
                            a0887(im, j, 3) = CInt(Mid(.a0895, j + (im - 1) * 9, 1))
                            a0887(im, j, 4) = CInt(Mid(.a0896, j + (im - 1) * 9, 1))
                            a0887(im, j, 5) = CInt(Mid(.a0897, j + (im - 1) * 9, 1))
                            a0887(im, j, 6) = CInt(Mid(.a0898, j + (im - 1) * 9, 1))
                            a0887(im, j, 7) = CInt(Mid(.a0899, j + (im - 1) * 9, 1))
                            a0887(im, j, 8) = CInt(Mid(.a0900, j + (im - 1) * 9, 1))
                            a0887(im, j, 9) = CInt(Mid(.a0901, j + (im - 1) * 9, 1))

                        Next
                    Next

                ' An unknown type restores nothing but still falls through to the redraw and the
                ' clearing of a0958 below.
                Case Else
                    MsgBox("ERROR a0503")
            End Select
        End With

        RedrawBoard()
        a0958 = False

    End Sub
#End Region

#Region "Scoring and Stats Event Handlers"
    Private Sub a0041_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0041.Click
        ' The same order is used before every score or rating box: tmrHintPlayback off, tmrClock on, then RedrawBoard
        ' before the message is shown.
        tmrHintPlayback.Enabled = False
        tmrClock.Enabled = True
        RedrawBoard()
        a0505()
    End Sub

    ''' <summary>
    ''' Same sequence as a0041_Click, but it ends with the rating box instead of the score box.
    ''' </summary>
    Private Sub a0042_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0042.Click
        tmrHintPlayback.Enabled = False
        tmrClock.Enabled = True
        RedrawBoard()
        a0506()
    End Sub


    Private Sub a0505()
        ' Displays the current score.
        Dim msg As String
        ' msg starts as Nothing, and VB's & treats that as an empty string, so the first append
        ' works. Each line ends in vbLf followed by vbCr. The score is a0863, and the six counts
        ' are Kakuroa0839.a0783 through a0788, in order from Simple to Master.
        msg = msg & "Score: " & a0863
        msg = msg & vbLf & vbCr
        msg = msg & "You have completed: " & vbLf & vbCr
        msg = msg & Kakuroa0839.a0783 & " Simple Kakuro(s)" & vbLf & vbCr
        msg = msg & Kakuroa0839.a0784 & " Easy Kakuro(s)" & vbLf & vbCr
        msg = msg & Kakuroa0839.a0785 & " Medium Kakuro(s)" & vbLf & vbCr
        msg = msg & Kakuroa0839.a0786 & " Hard Kakuro(s)" & vbLf & vbCr
        msg = msg & Kakuroa0839.a0787 & " V. Hard Kakuro(s)" & vbLf & vbCr
        msg = msg & Kakuroa0839.a0788 & " Master Kakuro(s)" & vbLf & vbCr
        msg = msg & vbLf & vbCr
        Kakuroa0839.a0781 = True
        MsgBox(msg, MsgBoxStyle.Information, "Score")
        Kakuroa0839.a0781 = False
    End Sub

    Private Sub a0506()
        ' Displays the current rating.
        Dim msg As String
        msg = msg & "Rating: "
        ' The rating text is whatever a0493 returns for the current score a0863, so it changes
        ' only when a0863 does.
        msg = msg & a0493(a0863) & vbLf & vbCr
        Kakuroa0839.a0781 = True
        MsgBox(msg, MsgBoxStyle.Information, "Rating")
        Kakuroa0839.a0781 = False
    End Sub

    Private Sub a0044_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0044.Click
        a0507() ' Displays the Advanced Stats for the Simple Level.
    End Sub

    Private Sub a0045_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0045.Click
        a0516() ' Displays the Advanced Stats for the Easy Level.
    End Sub

    Private Sub a0046_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0046.Click
        a0517() ' Displays the Advanced Stats for the Medium Level.
    End Sub

    Private Sub a0047_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0047.Click
        a0518() ' Displays the Advanced Stats for the Hard Level.
    End Sub

    Private Sub a0048_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0048.Click
        a0519()
    End Sub

    Private Sub a0049_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0049.Click
        a0520()
    End Sub

    Private Sub a0051_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a0051.Click
        ' Resets all the gameplay statistics (scoring and times). 
        Kakuroa0839.a0781 = True
        Dim MyAnswer As Integer
        MyAnswer = MsgBox("Are you sure you want to reset all the gameplay statistics ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Reset Stats")
        Kakuroa0839.a0781 = False
        ' Answering No leaves every statistic untouched; only Yes reaches the writes below.
        If MyAnswer = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The wait cursor covers the whole reset and is set back to the default only after a0225
        ' returns.
        Cursor.Current = Cursors.WaitCursor
        ' The stats views call a0226 before reading a0567. The reset also calls it before writing,
        ' and a0225 follows once every field has been set.
        a0226()
        ' Leave 8 zeros ahead of the lowest possible time in seconds. For example:
        ' If lowest possible time is 1 second, enter: "100000000"

        ' Reset Simple
        a0567.a0654 = "0"
        a0567.a0655 = "0"
        ' Worst score and fastest time take the high starting value, while best score, slowest
        ' time and the averages take "0". In the Simple view, a0656 is read as worst score, a0657
        ' as best score, a0658 as fastest time and a0659 as slowest time.
        a0567.a0656 = "100000000"
        a0567.a0657 = "0"
        a0567.a0658 = "100000000"
        a0567.a0659 = "0"
        ' a0660 and a0661 are the fields the Easy view reads as its average time and average
        ' score, so they are zeroed here in the Simple block.
        a0567.a0660 = "0"
        a0567.a0661 = "0"

        ' Reset Easy
        a0567.a0596 = "100000000"
        a0567.a0597 = "0"
        a0567.a0598 = "100000000"
        a0567.a0599 = "0"
        ' Likewise, a0600 and a0601 are the fields the Medium view reads as its averages; the Hard
        ' view's averages, a0606 and a0607, are zeroed in the Medium block below.
        a0567.a0600 = "0"
        a0567.a0601 = "0"

        ' Reset Medium
        a0567.a0602 = "100000000"
        a0567.a0603 = "0"
        a0567.a0604 = "100000000"
        a0567.a0605 = "0"
        a0567.a0606 = "0"
        a0567.a0607 = "0"

        ' Reset Hard
        a0567.a0608 = "100000000"
        a0567.a0609 = "0"
        a0567.a0610 = "100000000"
        a0567.a0611 = "0"
        a0567.a0612 = "0"
        a0567.a0613 = "0"

        ' Reset Very Hard
        a0567.a0614 = "100000000"
        a0567.a0622 = "0"
        a0567.a0623 = "100000000"
        a0567.a0624 = "0"
        a0567.a0620 = "0"
        a0567.a0621 = "0"

        ' Reset Master
        a0567.a0619 = "100000000"
        a0567.a0618 = "0"
        a0567.a0617 = "100000000"
        a0567.a0616 = "0"

        ' Reset completed counts

        ' Reset Simple
        Kakuroa0839.a0783 = 0
        a0567.a0633 = "0"

        ' Reset Easy
        Kakuroa0839.a0784 = 0
        a0567.a0634 = "0"

        ' Reset Medium
        Kakuroa0839.a0785 = 0
        a0567.a0635 = "0"

        ' Reset Hard
        Kakuroa0839.a0786 = 0
        a0567.a0636 = "0"

        ' Reset Very Hard
        Kakuroa0839.a0787 = 0
        a0567.a0637 = "0"

        ' Reset Master
        Kakuroa0839.a0788 = 0
        a0567.a0638 = "0"

        a0225()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads the Simple figures and shows either a notice or the full report. CDbl requires each
    ''' a0567 field to hold a numeric string.
    ''' </summary>
    Private Sub a0507()
        ' Display Advanced Stats for the Simple Level.
        a0226()
        Dim played As Double
        played = Kakuroa0839.a0783 ' Number of simple kakuros solved (calculated elsewhere).
        Dim slowestTime As Double
        slowestTime = CDbl(a0567.a0659) ' Slowest time.
        Dim fastestTime As Double
        fastestTime = CDbl(a0567.a0658) ' Fastest time.
        Dim bestScore As Double
        bestScore = CDbl(a0567.a0657) ' Best score.
        Dim worstScore As Double
        worstScore = CDbl(a0567.a0656) ' Worst score.
        Dim averageTime As Double
        averageTime = CDbl(a0567.a0654) ' Average time.
        Dim averageScore As Double
        averageScore = CDbl(a0567.a0655) ' Average score.
        Dim msg As String ' Intermediate variable.
        msg = ""
        ' played is the completed count from Kakuroa0839.a0783. At 0 only the notice is shown, so
        ' starting values left by the reset, such as "100000000" for fastest time, are never
        ' displayed.
        If played = 0 Then
            ' No Simple Kakuros have been played, warn the user.
            msg = msg & "Advanced Stats: Simple Level" & vbLf & vbCr
            msg = msg & "None Available. You have yet to complete a Kakuro at this level!" & vbLf & vbCr
            Kakuroa0839.a0781 = True
            MsgBox(msg, MsgBoxStyle.Information, "Advanced Statistics")
            Kakuroa0839.a0781 = False
        Else
            ' Build the message.
            msg = msg & "Advanced Stats: Simple Level" & vbLf & vbCr
            msg = msg & "" & vbLf & vbCr
            ' Games Played shows the completed count. Scores are printed as raw Doubles, while
            ' times go through FormatTime.
            msg = msg & "Games Played: " & played & vbLf & vbCr

            msg = msg & "" & vbLf & vbCr
            msg = msg & "Best Score: " & bestScore & vbLf & vbCr
            msg = msg & "Worst Score: " & worstScore & vbLf & vbCr
            msg = msg & "Average Score: " & averageScore & vbLf & vbCr

            msg = msg & "" & vbLf & vbCr
            ' FormatTime formats the stored time for display; the raw values are passed in unchanged.
            msg = msg & "Fastest Time: " & FormatTime(CDbl(fastestTime)) & vbLf & vbCr
            msg = msg & "Slowest Time: " & FormatTime(CDbl(slowestTime)) & vbLf & vbCr
            msg = msg & "Average Time: " & FormatTime(CDbl(averageTime)) & vbLf & vbCr
            Kakuroa0839.a0781 = True
            MsgBox(msg, MsgBoxStyle.Information, "Advanced Statistics")
            Kakuroa0839.a0781 = False
        End If
    End Sub

    ''' <summary>
    ''' Same layout as a0507, using the Easy fields: a0596 worst score, a0597 best score, a0598
    ''' fastest time, a0599 slowest time, with a0660 and a0661 for the averages.
    ''' </summary>
    Private Sub a0516()
        ' Display Advanced Stats for the Easy Level.
        a0226()
        Dim played As Double
        played = Kakuroa0839.a0784  ' Number of easy kakuros solved (calculated elsewhere).
        Dim slowestTime As Double
        slowestTime = CDbl(a0567.a0599)  ' Slowest time.
        Dim fastestTime As Double
        fastestTime = CDbl(a0567.a0598)  ' Fastest time.
        Dim bestScore As Double
        bestScore = CDbl(a0567.a0597)  ' Best score.
        Dim worstScore As Double
        worstScore = CDbl(a0567.a0596)  ' Worst score.
        Dim averageTime As Double
        averageTime = CDbl(a0567.a0660)  ' Average time.
        Dim averageScore As Double
        averageScore = CDbl(a0567.a0661)  ' Average score.
        Dim msg As String  ' Intermediate variable.
        msg = ""
        ' The zero test uses the Easy completed count a0784, not any of the stored a0567 strings.
        If played = 0 Then
            ' No Easy Kakuros have been played, warn the user.
            msg = msg & "Advanced Stats: Easy Level" & vbLf & vbCr
            msg = msg & "None Available. You have yet to complete a Kakuro at this level!" & vbLf & vbCr
            Kakuroa0839.a0781 = True
            MsgBox(msg, MsgBoxStyle.Information, "Advanced Statistics")
            Kakuroa0839.a0781 = False
        Else
            ' Build the message.
            msg = msg & "Advanced Stats: Easy Level" & vbLf & vbCr
            msg = msg & "" & vbLf & vbCr
            msg = msg & "Games Played: " & played & vbLf & vbCr

            msg = msg & "" & vbLf & vbCr
            msg = msg & "Best Score: " & bestScore & vbLf & vbCr
            msg = msg & "Worst Score: " & worstScore & vbLf & vbCr
            msg = msg & "Average Score: " & averageScore & vbLf & vbCr

            msg = msg & "" & vbLf & vbCr
            msg = msg & "Fastest Time: " & FormatTime(CDbl(fastestTime)) & vbLf & vbCr
            msg = msg & "Slowest Time: " & FormatTime(CDbl(slowestTime)) & vbLf & vbCr
            msg = msg & "Average Time: " & FormatTime(CDbl(averageTime)) & vbLf & vbCr
            Kakuroa0839.a0781 = True
            MsgBox(msg, MsgBoxStyle.Information, "Advanced Statistics")
            Kakuroa0839.a0781 = False
        End If
    End Sub

    ''' <summary>
    ''' Same layout, using the Medium fields a0602 to a0605 with averages from a0600 and a0601. Its
    ''' empty-case heading reads "Adv. Stats", while the full report uses "Advanced Stats".
    ''' </summary>
    Private Sub a0517()
        ' Display Advanced Stats for the Medium Level.
        a0226()
        Dim played As Double
        played = Kakuroa0839.a0785  ' Number of medium kakuros solved.
        Dim slowestTime As Double
        slowestTime = CDbl(a0567.a0605)  ' Slowest time.
        Dim fastestTime As Double
        fastestTime = CDbl(a0567.a0604)  ' Fastest time.
        Dim bestScore As Double
        bestScore = CDbl(a0567.a0603)  ' Best score.
        Dim worstScore As Double
        worstScore = CDbl(a0567.a0602)  ' Worst score.
        Dim averageTime As Double
        averageTime = CDbl(a0567.a0600)  ' Average time.
        Dim averageScore As Double
        averageScore = CDbl(a0567.a0601)  ' Average score.
        Dim msg As String  ' Intermediate variable.
        msg = ""
        ' The zero test uses the Medium completed count a0785.
        If played = 0 Then
            ' No Medium Kakuros have been played, warn the user.
            msg = msg & "Adv. Stats: Medium Level" & vbLf & vbCr
            msg = msg & "None Available. You have yet to complete a Kakuro at this level!" & vbLf & vbCr
            Kakuroa0839.a0781 = True
            MsgBox(msg, MsgBoxStyle.Information, "Advanced Statistics")
            Kakuroa0839.a0781 = False
        Else
            ' Build the message.
            msg = msg & "Advanced Stats: Medium Level" & vbLf & vbCr
            msg = msg & "" & vbLf & vbCr
            msg = msg & "Games Played: " & played & vbLf & vbCr

            msg = msg & "" & vbLf & vbCr
            msg = msg & "Best Score: " & bestScore & vbLf & vbCr
            msg = msg & "Worst Score: " & worstScore & vbLf & vbCr
            msg = msg & "Average Score: " & averageScore & vbLf & vbCr

            msg = msg & "" & vbLf & vbCr
            msg = msg & "Fastest Time: " & FormatTime(CDbl(fastestTime)) & vbLf & vbCr
            msg = msg & "Slowest Time: " & FormatTime(CDbl(slowestTime)) & vbLf & vbCr
            msg = msg & "Average Time: " & FormatTime(CDbl(averageTime)) & vbLf & vbCr
            Kakuroa0839.a0781 = True
            MsgBox(msg, MsgBoxStyle.Information, "Advanced Statistics")
            Kakuroa0839.a0781 = False
        End If
    End Sub

    ''' <summary>
    ''' Same layout, using the Hard fields a0608 to a0611 with averages from a0606 and a0607.
    ''' </summary>
    Private Sub a0518()
        ' Display Advanced Stats for the Hard Level.
        a0226()
        Dim played As Double
        played = Kakuroa0839.a0786  ' Number of hard kakuros solved.
        Dim slowestTime As Double
        slowestTime = CDbl(a0567.a0611)  ' Slowest time.
        Dim fastestTime As Double
        fastestTime = CDbl(a0567.a0610)  ' Fastest time.
        Dim bestScore As Double
        bestScore = CDbl(a0567.a0609)  ' Best score.
        Dim worstScore As Double
        worstScore = CDbl(a0567.a0608)  ' Worst score.
        Dim averageTime As Double
        averageTime = CDbl(a0567.a0606)  ' Average time.
        Dim averageScore As Double
        averageScore = CDbl(a0567.a0607)  ' Average score.
        Dim msg As String  ' Intermediate variable.
        msg = ""
        ' The zero test uses the Hard completed count a0786; any other value, including a negative
        ' one, builds the full report.
        If played = 0 Then
            ' No Hard Kakuros have been played, warn the user.
            msg = msg & "Advanced Stats: Hard Level" & vbLf & vbCr
            msg = msg & "None Available. You have yet to complete a Kakuro at this level!" & vbLf & vbCr
            Kakuroa0839.a0781 = True
            MsgBox(msg, MsgBoxStyle.Information, "Advanced Statistics")
            Kakuroa0839.a0781 = False
        Else
            ' Build the message.
            msg = msg & "Advanced Stats: Hard Level" & vbLf & vbCr
            msg = msg & "" & vbLf & vbCr
            msg = msg & "Games Played: " & played & vbLf & vbCr

            msg = msg & "" & vbLf & vbCr
            msg = msg & "Best Score: " & bestScore & vbLf & vbCr
            msg = msg & "Worst Score: " & worstScore & vbLf & vbCr
            msg = msg & "Average Score: " & averageScore & vbLf & vbCr

            msg = msg & "" & vbLf & vbCr
            msg = msg & "Fastest Time: " & FormatTime(CDbl(fastestTime)) & vbLf & vbCr
            msg = msg & "Slowest Time: " & FormatTime(CDbl(slowestTime)) & vbLf & vbCr
            msg = msg & "Average Time: " & FormatTime(CDbl(averageTime)) & vbLf & vbCr
            Kakuroa0839.a0781 = True
            MsgBox(msg, MsgBoxStyle.Information, "Advanced Statistics")
            Kakuroa0839.a0781 = False
        End If
    End Sub

#End Region

End Class
End Namespace
