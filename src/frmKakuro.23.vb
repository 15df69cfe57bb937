' Menu handlers and helpers that give hints on a 9 by 9 Kakuro grid by comparing the player's
' values in a0977 with the solution in a0891Kakuro. Only cells where a0976 is 0 are checked, and a
' 1 in a0976 ends a clue's run. Each handler first refuses to act while a1055 or Kakuroa0839.a0780
' is set. The checks then edit the grid directly, while the wizards a0553 and a0541 fill the hint
' store a1029, counted by a1030, for tmrHintPlayback via a0552. a0544 instead picks one cell for
' tmrCellBlink via a0559, and every hint shown is recorded through a0533.
Namespace Kakuro
Partial Public Class frmKakuro : Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Menu Controls "

    ''' <summary>
    ''' Clears every value that is nonzero and differs from the solution in a cell where a0976 is 0,
    ''' then counts the action as a hint. Example: a0977(4, 6) = 7 with a0891Kakuro(4, 6) = 9 is
    ''' reset to 0, while a cell holding 0 or the right digit is left alone.
    ''' </summary>
    Private Sub a0067_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0067.Click

        Dim i As Integer
        Dim j As Integer
        Dim WithValues As Boolean

        ' Every handler here uses this guard. a1055 is tested before Kakuroa0839.a0780, so when
        ' both are set only the a0576 message appears. Kakuroa0839.a0781 is True only while the
        ' modal box is open and is lowered as soon as the box closes.
        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        ' This first pass only detects and changes nothing, so a0262 below still sees the wrong
        ' values in a0977. The clearing pass repeats the same three tests.
        For i = 1 To 9
            For j = 1 To 9
                If a0976(i, j) = 0 Then
                    If a0977(i, j) > 0 Then
                        If a0977(i, j) <> a0891Kakuro(i, j) Then
                            WithValues = True
                        End If
                    End If
                End If
            Next j
        Next i

        ' a0262 runs once, before any value is cleared, and only when at least one wrong value
        ' exists.
        If WithValues Then
            a0262("", "ALL")
        End If

        ' The second pass zeroes each cell that meets the same three tests. The searches here
        ' treat 0 in a0977 as an empty cell.
        If WithValues Then
            For i = 1 To 9
                For j = 1 To 9
                    If a0976(i, j) = 0 Then
                        If a0977(i, j) > 0 Then
                            If a0977(i, j) <> a0891Kakuro(i, j) Then
                                a0977(i, j) = 0
                            End If
                        End If
                    End If
                Next j
            Next i
        End If

        ' RedrawBoard and a0533 run only when something was cleared, so a check that finds nothing
        ' does not mark the game as helped.
        If WithValues Then
            RedrawBoard()
            a0533("Hint", 0)
        Else
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "No wrong values were found.", _
                    MsgBoxStyle.Exclamation, _
                    "Hint")
            Kakuroa0839.a0781 = False
        End If

        ' m_bIgnoreClick ends False whether or not anything was cleared.
        m_bIgnoreClick = False
    End Sub

    ''' <summary>
    ''' Marks correct values red: after the shared guard it passes "Red" to a0537, which stores code
    ''' 2 in a0886.
    ''' </summary>
    Private Sub a0068RED_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0068RED.Click

        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        a0537("Red")
    End Sub

    ''' <summary>
    ''' Same flow as the red handler; "Orange" becomes code 3 in a0886.
    ''' </summary>
    Private Sub a0068ORANGE_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0068ORANGE.Click

        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        a0537("Orange")
    End Sub

    ''' <summary>
    ''' Same flow as the red handler; "Yellow" becomes code 4 in a0886.
    ''' </summary>
    Private Sub a0068YELLOW_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0068YELLOW.Click

        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        a0537("Yellow")
    End Sub

    ''' <summary>
    ''' Same flow as the red handler; "Green" becomes code 5 in a0886.
    ''' </summary>
    Private Sub a0068GREEN_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0068GREEN.Click

        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        a0537("Green")
    End Sub

    ''' <summary>
    ''' Same flow as the red handler; "Blue" becomes code 6 in a0886.
    ''' </summary>
    Private Sub a0068BLUE_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0068BLUE.Click

        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        a0537("Blue")
    End Sub

    ''' <summary>
    ''' Sets the a0886 code of every cell whose value is nonzero and matches the solution, using 2
    ''' for Red up to 6 for Blue. Example: with "Green", a cell where a0977 and a0891Kakuro both
    ''' hold 5 gets a0886 = 5. Wrong or empty cells keep their code.
    ''' </summary>
    Private Sub a0537(ByVal colorName As Object)

        Dim i As Integer
        Dim j As Integer
        Dim found As Boolean

        For i = 1 To 9
            For j = 1 To 9
                If a0976(i, j) = 0 Then
                    If a0977(i, j) > 0 Then
                        If a0977(i, j) = a0891Kakuro(i, j) Then
                            ' colorName is an Object that is compared with strings. A name not
                            ' listed leaves a0886 unchanged but still sets found, so the board is
                            ' redrawn and a hint is counted.
                            Select Case colorName
                                Case "Red"
                                    a0886(i, j) = 2
                                Case "Orange"
                                    a0886(i, j) = 3
                                Case "Yellow"
                                    a0886(i, j) = 4
                                Case "Green"
                                    a0886(i, j) = 5
                                Case "Blue"
                                    a0886(i, j) = 6
                            End Select

                            found = True
                        End If
                    End If
                End If
            Next j
        Next i

        ' RedrawBoard runs only after all codes are set. a0533 counts a hint only when at least
        ' one matching cell exists.
        If found Then
            RedrawBoard()
            a0533("Hint", 0)
        Else
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "No correct values were found.", _
                    MsgBoxStyle.Exclamation, _
                    "Hint")
            Kakuroa0839.a0781 = False
        End If

        ' m_bIgnoreClick is lowered on both paths.
        m_bIgnoreClick = False
    End Sub

    ''' <summary>
    ''' Finds one cell for a hint through a0544 in its CELL mode after the shared guard. Because
    ''' a0533 runs first, the hint is counted even if the search ends without a cell.
    ''' </summary>
    Private Sub a0069_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0069.Click

        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        ' a0533 runs before the search. m_bIgnoreClick is raised only for the span of a0544 and is False
        ' again when the handler ends.
        a0533("Hint", 0)
        m_bIgnoreClick = True
        a0544("CELL")
        m_bIgnoreClick = False
    End Sub

    ''' <summary>
    ''' Same flow as a0069_Click, with a0544 given NUMBER. a0544 hands that string on to a1009.Type
    ''' through a0559.
    ''' </summary>
    Private Sub a0070_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0070.Click

        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        a0533("Hint", 0)
        m_bIgnoreClick = True
        a0544("NUMBER")
        m_bIgnoreClick = False
    End Sub

    ''' <summary>
    ''' Unique Combos, Unique Combos inc. Values and Naked Singles, guarded and counted as hints as
    ''' their siblings a0069 and a0070 are.
    ''' </summary>
    Private Sub a0071_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0071.Click, a0071IncValues.Click, a0073.Click

        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If

        ' a0533 counts the hint before the search starts, so a wizard that finds nothing still
        ' marks the game as helped.
        a0533("Hint", 0)
        m_bIgnoreClick = True
        ' The clicked item decides the search. a0073 runs the single-option wizard a0540, and the
        ' other two run a0538, with showValues True only for a0071IncValues. Both wizards lower
        ' m_bIgnoreClick on every path, so it is not cleared here.
        If sender Is a0073 Then
            a0540()
        Else
            a0538(sender Is a0071IncValues)
        End If
    End Sub

    ''' <summary>
    ''' Marks every entry cell whose value is nonzero and differs from the solution, the test
    ''' a0067 uses, with the a0543 marker. The grid itself is not changed.
    ''' </summary>
    Private Sub a0066_Click( _
                        ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles a0066.Click

        Dim i As Integer
        Dim j As Integer
        Dim found As Boolean

        If a1055 Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub

        ElseIf Kakuroa0839.a0780 Then
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "This Kakuro is over. Please create a new one.", _
                    MsgBoxStyle.Exclamation, _
                    "Kakuro")
            Kakuroa0839.a0781 = False
            Exit Sub
        End If
        ' RedrawBoard runs before any marker is drawn. a0543 draws the markers through a0831, and
        ' they are shown by assigning a0832 to picBoard and refreshing it.
        RedrawBoard()
        For i = 1 To 9
            For j = 1 To 9
                If a0976(i, j) = 0 And a0977(i, j) > 0 And a0977(i, j) <> a0891Kakuro(i, j) Then
                    ' "Red" selects the a1013 bitmap in a0543, and i and j are passed as the grid
                    ' indices cX and cY.
                    a0543(i, j, "Red")
                    found = True
                End If
            Next j
        Next i

        ' If no cell matches, picBoard is not reassigned and no hint is counted.
        If found Then
            picBoard.Image = a0832
            picBoard.Refresh()
            a0533("Hint", 0)
        Else
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "No wrong values were found.", _
                    MsgBoxStyle.Exclamation, _
                    "Hint")
            Kakuroa0839.a0781 = False
        End If

        m_bIgnoreClick = False
    End Sub

    ''' <summary>
    ''' Called after every hint: the game is marked as helped (a0772, stored as a0695), so tmrSolved
    ''' does not score it, and the status panel is redrawn.
    ''' </summary>
    Private Sub a0533(ByVal strType As String, ByVal intValue As Integer)
        Kakuroa0839.a0772 = True
        ' a0226 runs before a0695 is set and a0225 after it. DrawStatus comes last, so the panel
        ' is drawn after both a0772 and a0695 have changed.
        a0226()
        a0567.a0695 = "1"
        a0225()
        DrawStatus()
    End Sub

#End Region

    ' --------------------------------------------------------------- '
    ' Unique Combo Wizard. Searched for unique combos to place        '
    ' values in cells.                                                '
    ' --------------------------------------------------------------- '
    Private Sub a0538(ByVal showValues As Boolean)

        ' a0553 is called with collectAll True, so every unique run is recorded in a1029 before
        ' playback. m_bIgnoreClick is lowered before a0552 enables the timer.
        If a0553(True, showValues) Then
            m_bIgnoreClick = False
            a0552()
        Else
            ' On failure RedrawBoard still runs before the message.
            RedrawBoard()
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "No Unique Combos were found.", _
                    MsgBoxStyle.Exclamation, _
                    "Wizard")
            Kakuroa0839.a0781 = False
            m_bIgnoreClick = False
        End If

    End Sub

    ' --------------------------------------------------------------- '
    ' Naked Single Wizard. Searches for unused options open to cells. '
    ' If a cell has only one option left, place it.                   '
    ' --------------------------------------------------------------- '
    Private Sub a0540()

        ' Same pattern as a0538, fed by a0541 with collectAll True. a0552 starts playback only
        ' when at least one single-option cell was recorded.
        If a0541(True) Then
            m_bIgnoreClick = False
            a0552()
        Else
            RedrawBoard()
            Kakuroa0839.a0781 = True
            MsgBox( _
                    "No Naked Singles were found.", _
                    MsgBoxStyle.Exclamation, _
                    "Wizard")
            Kakuroa0839.a0781 = False
            m_bIgnoreClick = False
        End If

    End Sub

    ' --------------------------------------------------------------- '
    ' Naked Single. Searches for unused options open to cells. If a   '
    ' cell has only one option left, collect the info for hints.      '
    ' --------------------------------------------------------------- '
    Private Function a0541(ByVal collectAll As Boolean) As Boolean

        Dim i As Integer
        Dim j As Integer
        Dim iOptions As Integer
        Dim found As Boolean

        ' The count and the store are reset together: a1030 goes to 0 and a0554 reallocates a1029,
        ' so entries from an earlier search never mix with this one.
        a1030 = 0
        a0554()
        Cursor.Current = Cursors.WaitCursor

        For i = 1 To 9
            For j = 1 To 9
                ' Geta0481 is called for all 81 cells, including cells where a0976 is 1 or a value
                ' is already entered; only the count it returns decides. It rebuilds a1002 on each
                ' call.
                iOptions = Geta0481(i, j)

                ' Example: if Geta0481 finds exactly one digit marked, iOptions is 1 and the cell
                ' is recorded. With collectAll False, the first such cell returns True at once and
                ' nothing is stored.
                If iOptions = 1 Then
                    If Not collectAll Then
                        Cursor.Current = Cursors.Default
                        Return True
                    Else
                        ' a1030 is raised before use, so entries start at index 1 and index 0 of
                        ' a1029 stays empty. Each entry fills only the first cell slot, coloured
                        ' Green. a0745 is False and a0746 is left unset, the same pair a0553 uses
                        ' when showValues is False.
                        a1030 = a1030 + 1
                        a1029(a1030).a0740 = False
                        a1029(a1030).a0742 = True
                        a1029(a1030).a0744 = True
                        a1029(a1030).a0748 = i
                        a1029(a1030).a0749 = j
                        a1029(a1030).a0747 = "Green"
                        a1029(a1030).a0743 = False
                        a1029(a1030).a0745 = False
                        found = True
                    End If
                End If
            Next j
        Next i

        ' The cursor is restored on both exits, here and in the early return.
        Cursor.Current = Cursors.Default

        If found Then
            Return True
        Else
            Return False
        End If

    End Function

    ' --------------------------------------------------------------- '
    ' Draws a marker image over a cell.                               '
    ' --------------------------------------------------------------- '
    Private Sub a0543(ByVal cX As Integer, ByVal cY As Integer, ByVal colorName As String)

        Dim bmpCombo As Bitmap = Nothing

        ' Only Red and Purple choose a bitmap, and both choose a1013. Any other colorName leaves
        ' bmpCombo as Nothing, which Graphics.DrawImage rejects with an exception, so callers must
        ' pass one of those two names.
        Select Case colorName
            Case "Red"
                bmpCombo = a1013
            Case "Purple"
                bmpCombo = a1013
        End Select

        ' Example: cX = 3 with CellPitch = 28 puts the left edge of the 17-pixel marker at 2 * 28 + 2
        ' = 58, or the 25-pixel one at 57. Source and target sizes match, so the image is not
        ' scaled.
        If Display.Landscape = True Then
            a0831.DrawImage( _
                    bmpCombo, _
                    New Rectangle( _
                    (cX - 1) * CellPitch + 2, _
                    (cY - 1) * CellPitch + 2, _
                    17, 17), _
                    0, 0, 17, 17, _
                    GraphicsUnit.Pixel, _
                    attr)
        Else
            ' The portrait marker is 25 pixels with a 1-pixel inset. attr is applied to the drawn
            ' image in both layouts.
            a0831.DrawImage( _
                    bmpCombo, _
                    New Rectangle( _
                    (cX - 1) * CellPitch + 1, _
                    (cY - 1) * CellPitch + 1, _
                    25, 25), _
                    0, 0, 25, 25, _
                    GraphicsUnit.Pixel, _
                    attr)
        End If

    End Sub

    ''' <summary>
    ''' Picks one empty cell for a hint and passes its position and solution value to a0559.
    ''' Starting from a random cell, it first looks for a cell whose marked-digit count, built as in
    ''' Geta0481, is 0, then 1, and so on up to 9, and takes the first match.
    ''' </summary>
    Private Sub a0544(ByVal [Type] As String)

        Dim i As Integer
        Dim j As Integer
        Dim Optio As Integer
        Dim found As Boolean
        Dim iOptions As Integer
        Dim k As Integer
        Dim lngLoops As Integer
        Dim Hxx As Integer
        Dim Hyy As Integer
        Dim cellValue As String = Nothing

        Optio = 0
        ' ReDim gives a1002 indices 0 to 9, all False; only 1 to 9 are used.
        ReDim a1002(9)
        Cursor.Current = Cursors.WaitCursor
        ' Random starting cell. Rnd() is in [0, 1), so Rnd() * 8 + 1 lies in [1, 9) and CInt
        ' rounds it to a value from 1 through 9. Example: Rnd() = 0.95 gives 8.6, which rounds to
        ' 9.
        iOptions = CInt(Rnd() * 8 + 1)
        j = CInt(Rnd() * 8 + 1)

        If Not found Then
            ' a0436 is called once, before the scan, whereas Geta0481 calls it for every cell.
            a0436()

            ' The outer loop raises the target count Optio from 0 to 9. For each target, the inner
            ' loop walks 729 steps, nine full passes over the 81 cells. Because 729 is a multiple
            ' of 81, every target's walk starts at the same cell.
            While Optio <> 10 And (Not found)
                While lngLoops <> 729 And (Not found)
                    ' Only cells where a0976 is 0 and no value is entered are candidates.
                    If a0976(iOptions, j) = 0 Then
                        If a0977(iOptions, j) = 0 Then
                            For k = 1 To 9
                                a1002(k) = False
                            Next k

                            ' Same marking rule as Geta0481: a digit counts when its a0979 entry
                            ' is nonzero, or when it is the a0980 digit of an empty cell. Example:
                            ' a0979 nonzero at 2 and 5 with a0980 = 7 gives k = 3.
                            For k = 1 To 9
                                If a0979(iOptions, j, k) = 0 Then
                                    a1002(k) = True
                                End If
                            Next k

                            ' a0980 is used as an index into a1002, so it must hold 0 to 9.
                            If (a0980(iOptions, j) <> 0) And (a0977(iOptions, j) = 0) Then
                                a1002(a0980(iOptions, j)) = False
                            End If

                            k = 0

                            For i = 1 To 9
                                If a1002(i) = False Then
                                    k = k + 1
                                End If
                            Next i

                            ' The first candidate reached whose count equals the current target
                            ' wins, and its solution digit becomes the hint value. Exit While
                            ' leaves only the inner loop; the outer loop then ends because found
                            ' is now True.
                            If k = Optio Then
                                found = True
                                Hxx = iOptions
                                Hyy = j
                                cellValue = CStr(a0891Kakuro(iOptions, j))
                                Exit While
                            End If
                        End If
                    End If

                    ' The walk advances the first index fastest: after (9, j) comes (1, j + 1),
                    ' and after (9, 9) comes (1, 1).
                    iOptions = iOptions + 1

                    If iOptions = 10 Then
                        iOptions = 1
                        j = j + 1

                        If j = 10 Then
                            j = 1
                        End If
                    End If

                    lngLoops = lngLoops + 1
                End While

                Optio = Optio + 1
                lngLoops = 0
            End While
        End If

        ' If no cell matches any target, the method ends here without calling a0559, so nothing
        ' blinks.
        Cursor.Current = Cursors.Default
        m_bIgnoreClick = False

        If found Then
            Cursor.Current = Cursors.Default
            a0559([Type], Hxx, Hyy, cellValue)
        End If

    End Sub

    ' --------------------------------------------------------------- '
    ' Starts the timer that plays the collected hints.                '
    ' --------------------------------------------------------------- '
    Private Sub a0552()

        ' The interval and state are set before the timer is enabled, so the first tick sees a0570
        ' = "PLAY", a1031 = 0 and Kakuroa0839.a0773 True.
        tmrHintPlayback.Interval = 1
        a0570 = "PLAY"
        a1031 = 0
        Kakuroa0839.a0773 = True
        tmrHintPlayback.Enabled = True

    End Sub

    ' --------------------------------------------------------------- '
    ' Unique Combo. Reads through the arrays and finds all undis-     '
    ' -played combos. Collects the info for hints.                    '
    ' --------------------------------------------------------------- '
    Private Function a0553(ByVal collectAll As Boolean, ByVal showValues As Boolean) As Boolean

        Dim i As Integer
        Dim j As Integer
        Dim Total As Integer
        Dim col1 As Integer
        Dim row As Integer
        Dim col0 As Integer
        Dim found As Boolean

        ' Same reset as a0541: a1030 goes back to 0 and a1029 is reallocated.
        a1030 = 0
        a0554()
        Cursor.Current = Cursors.WaitCursor

        For i = 1 To 9
            For j = 1 To 9
                ' A nonzero Across clue at (i, j) covers the cells after it along the first index,
                ' (i + 1, j), (i + 2, j) and so on, up to the first cell where a0976 is 1 or up to
                ' index 9.
                If TotGrid(i, j).Across <> 0 Then
                    Total = TotGrid(i, j).Across
                    ' col0 counts the run. Example: a clue at i = 3, with a0976 equal to 0 at 4, 5
                    ' and 6 and 1 at 7, gives col0 = 3; reaching index 10 also stops the count.
                    ' Since the run starts after i, it never holds more than 8 cells, which is why
                    ' the slot Select below stops at 8.
                    row = i + 1
                    col0 = 0

                    While a0976(row, j) <> 1
                        col0 = col0 + 1
                        row = row + 1

                        If row = 10 Then
                            Exit While
                        End If
                    End While

                    ' a0557 returns True only for the length and sum pairs it lists, each of which
                    ' has a single digit set. It leaves that set, in ascending order, in a1020(1
                    ' to col0).
                    If a0557(col0, Total) = True Then
                        If Not collectAll Then
                            Cursor.Current = Cursors.Default
                            Return True
                        Else
                            ' A second walk over the same run records one a1029 entry for the
                            ' whole run. col1 chooses which of the eight cell slots, each with its
                            ' own field names, receives the next cell.
                            row = i + 1
                            a1030 = a1030 + 1
                            a1029(a1030).a0740 = False
                            col1 = 1

                            While a0976(row, j) <> 1
                                Select Case col1
                                    Case 1
                                        a1029(a1030).a0742 = True
                                        a1029(a1030).a0744 = False
                                        a1029(a1030).a0748 = row
                                        a1029(a1030).a0749 = j
                                        a1029(a1030).a0747 = "Blue"
                                        a1029(a1030).a0743 = False

                                        If showValues = True Then
                                            ' With showValues, the k-th cell of the run is given
                                            ' a1020(k), the k-th smallest digit of the set. The
                                            ' pairing follows position in the run, not
                                            ' a0891Kakuro.
                                            a1029(a1030).a0746 = a1020(1)
                                            a1029(a1030).a0745 = True
                                        Else
                                            a1029(a1030).a0745 = False
                                        End If
                                    Case 2
                                        a1029(a1030).a0750 = True
                                        a1029(a1030).a0755 = row
                                        a1029(a1030).a0756 = j
                                        a1029(a1030).a0754 = "Blue"
                                        a1029(a1030).a0751 = False

                                        If showValues = True Then
                                            a1029(a1030).a0753 = a1020(2)
                                            a1029(a1030).a0752 = True
                                        Else
                                            a1029(a1030).a0752 = False
                                        End If
                                    Case 3
                                        a1029(a1030).a0757 = True
                                        a1029(a1030).a0945 = row
                                        a1029(a1030).a0925 = j
                                        a1029(a1030).a0761 = "Blue"
                                        a1029(a1030).a0758 = False

                                        If showValues = True Then
                                            a1029(a1030).a0760 = a1020(3)
                                            a1029(a1030).a0759 = True
                                        Else
                                            a1029(a1030).a0759 = False
                                        End If
                                    Case 4
                                        a1029(a1030).a0926 = True
                                        a1029(a1030).a0931 = row
                                        a1029(a1030).a0932 = j
                                        a1029(a1030).a0930 = "Blue"
                                        a1029(a1030).a0927 = False

                                        If showValues = True Then
                                            a1029(a1030).a0929 = a1020(4)
                                            a1029(a1030).a0928 = True
                                        Else
                                            a1029(a1030).a0928 = False
                                        End If
                                    Case 5
                                        a1029(a1030).a0933 = True
                                        a1029(a1030).a0798 = row
                                        a1029(a1030).a0799 = j
                                        a1029(a1030).a0797 = "Blue"
                                        a1029(a1030).a0794 = False

                                        If showValues = True Then
                                            a1029(a1030).a0796 = a1020(5)
                                            a1029(a1030).a0795 = True
                                        Else
                                            a1029(a1030).a0795 = False
                                        End If
                                    Case 6
                                        a1029(a1030).a0800 = True
                                        a1029(a1030).a0805 = row
                                        a1029(a1030).a0806 = j
                                        a1029(a1030).a0804 = "Blue"
                                        a1029(a1030).a0801 = False

                                        If showValues = True Then
                                            a1029(a1030).a0803 = a1020(6)
                                            a1029(a1030).a0802 = True
                                        Else
                                            a1029(a1030).a0802 = False
                                        End If
                                    Case 7
                                        a1029(a1030).a0807 = True
                                        a1029(a1030).a0812 = row
                                        a1029(a1030).a0813 = j
                                        a1029(a1030).a0811 = "Blue"
                                        a1029(a1030).a0808 = False

                                        If showValues = True Then
                                            a1029(a1030).a0810 = a1020(7)
                                            a1029(a1030).a0809 = True
                                        Else
                                            a1029(a1030).a0809 = False
                                        End If
                                    Case 8
                                        a1029(a1030).a0814 = True
                                        a1029(a1030).a0819 = row
                                        a1029(a1030).a0820 = j
                                        a1029(a1030).a0818 = "Blue"
                                        a1029(a1030).a0815 = False

                                        If showValues = True Then
                                            a1029(a1030).a0817 = a1020(8)
                                            a1029(a1030).a0816 = True
                                        Else
                                            a1029(a1030).a0816 = False
                                        End If
                                End Select

                                ' row and col1 advance together. The index-10 check ends the walk
                                ' at the grid edge, as it ended the count.
                                col1 = col1 + 1
                                row = row + 1

                                If row = 10 Then
                                    Exit While
                                End If
                            End While

                            found = True
                        End If
                    End If
                End If

                ' Now we are going down
                If TotGrid(i, j).Down <> 0 Then
                    ' For a Down clue, the run walks the second index from j + 1 in column i, and
                    ' the recorded cells are (i, row) instead of (row, j). Otherwise this repeats
                    ' the Across branch, including a0557 and the slot filling.
                    Total = TotGrid(i, j).Down
                    row = j + 1
                    col0 = 0

                    While a0976(i, row) <> 1
                        col0 = col0 + 1
                        row = row + 1

                        If row = 10 Then
                            Exit While
                        End If
                    End While

                    If a0557(col0, Total) = True Then
                        If Not collectAll Then
                            Cursor.Current = Cursors.Default
                            Return True
                        Else
                            row = j + 1
                            a1030 = a1030 + 1
                            a1029(a1030).a0740 = False
                            col1 = 1

                            While a0976(i, row) <> 1
                                Select Case col1
                                    Case 1
                                        a1029(a1030).a0742 = True
                                        a1029(a1030).a0744 = False
                                        a1029(a1030).a0748 = i
                                        a1029(a1030).a0749 = row
                                        a1029(a1030).a0747 = "Blue"
                                        a1029(a1030).a0743 = False

                                        If showValues = True Then
                                            a1029(a1030).a0746 = a1020(1)
                                            a1029(a1030).a0745 = True
                                        Else
                                            a1029(a1030).a0745 = False
                                        End If
                                    Case 2
                                        a1029(a1030).a0750 = True
                                        a1029(a1030).a0755 = i
                                        a1029(a1030).a0756 = row
                                        a1029(a1030).a0754 = "Blue"
                                        a1029(a1030).a0751 = False

                                        If showValues = True Then
                                            a1029(a1030).a0753 = a1020(2)
                                            a1029(a1030).a0752 = True
                                        Else
                                            a1029(a1030).a0752 = False
                                        End If
                                    Case 3
                                        a1029(a1030).a0757 = True
                                        a1029(a1030).a0945 = i
                                        a1029(a1030).a0925 = row
                                        a1029(a1030).a0761 = "Blue"
                                        a1029(a1030).a0758 = False

                                        If showValues = True Then
                                            a1029(a1030).a0760 = a1020(3)
                                            a1029(a1030).a0759 = True
                                        Else
                                            a1029(a1030).a0759 = False
                                        End If
                                    Case 4
                                        a1029(a1030).a0926 = True
                                        a1029(a1030).a0931 = i
                                        a1029(a1030).a0932 = row
                                        a1029(a1030).a0930 = "Blue"
                                        a1029(a1030).a0927 = False

                                        If showValues = True Then
                                            a1029(a1030).a0929 = a1020(4)
                                            a1029(a1030).a0928 = True
                                        Else
                                            a1029(a1030).a0928 = False
                                        End If
                                    Case 5
                                        a1029(a1030).a0933 = True
                                        a1029(a1030).a0798 = i
                                        a1029(a1030).a0799 = row
                                        a1029(a1030).a0797 = "Blue"
                                        a1029(a1030).a0794 = False

                                        If showValues = True Then
                                            a1029(a1030).a0796 = a1020(5)
                                            a1029(a1030).a0795 = True
                                        Else
                                            a1029(a1030).a0795 = False
                                        End If
                                    Case 6
                                        a1029(a1030).a0800 = True
                                        a1029(a1030).a0805 = i
                                        a1029(a1030).a0806 = row
                                        a1029(a1030).a0804 = "Blue"
                                        a1029(a1030).a0801 = False

                                        If showValues = True Then
                                            a1029(a1030).a0803 = a1020(6)
                                            a1029(a1030).a0802 = True
                                        Else
                                            a1029(a1030).a0802 = False
                                        End If
                                    Case 7
                                        a1029(a1030).a0807 = True
                                        a1029(a1030).a0812 = i
                                        a1029(a1030).a0813 = row
                                        a1029(a1030).a0811 = "Blue"
                                        a1029(a1030).a0808 = False

                                        If showValues = True Then
                                            a1029(a1030).a0810 = a1020(7)
                                            a1029(a1030).a0809 = True
                                        Else
                                            a1029(a1030).a0809 = False
                                        End If
                                    Case 8
                                        a1029(a1030).a0814 = True
                                        a1029(a1030).a0819 = i
                                        a1029(a1030).a0820 = row
                                        a1029(a1030).a0818 = "Blue"
                                        a1029(a1030).a0815 = False

                                        If showValues = True Then
                                            a1029(a1030).a0817 = a1020(8)
                                            a1029(a1030).a0816 = True
                                        Else
                                            a1029(a1030).a0816 = False
                                        End If
                                End Select

                                col1 = col1 + 1
                                row = row + 1

                                If row = 10 Then
                                    Exit While
                                End If
                            End While

                            found = True
                        End If
                    End If
                End If
            Next j
        Next i

        Cursor.Current = Cursors.Default

        If found Then
            Return True
        Else
            Return False
        End If

    End Function

    ' --------------------------------------------------------------- '
    ' Allocates a fresh, empty store for the hints.                   '
    ' --------------------------------------------------------------- '
    Private Sub a0554()
        ' ReDim without Preserve gives indices 0 to 1000, with every field at its default, so
        ' fields a search does not set stay False, 0 or Nothing. Since a1030 starts at 1, at most
        ' 1000 entries fit.
        ReDim a1029(1000)
    End Sub

    ' --------------------------------------------------------------- '
    ' Collects the Naked Single info for Hints.                       '
    ' --------------------------------------------------------------- '
    Private Function Geta0481(ByVal X As Integer, ByVal Y As Integer) As Integer

        Dim i As Integer
        Dim iCount As Integer

        ' a0436 runs on each call, before a0979 and a0980 are read for (X, Y). ReDim then clears
        ' a1002 to False for indices 0 to 9.
        a0436()
        ReDim a1002(9)

        For i = 1 To 9
            If a0979(X, Y, i) = 0 Then
                a1002(i) = True
            End If
        Next i

        ' The a0980 digit is counted only when the cell has no value. Example: a0979 nonzero only
        ' at 6 with a0980 = 0 gives 1, so a0541 records the cell. a0980 = 3 with a0979(X, Y, 3) =
        ' 0 would make the count 2.
        If a0980(X, Y) <> 0 And a0977(X, Y) = 0 Then
            a1002(a0980(X, Y)) = False
        End If

        ' The result is the number of digits 1 to 9 left False, so it ranges from 0 to 9; index 0
        ' is not counted.
        For i = 1 To 9
            If a1002(i) = False Then
                iCount = iCount + 1
            End If
        Next i

        Return iCount

    End Function

    ''' <summary>
    ''' Looks up the single digit set for a run length and sum, filling a1020(1 to cellCount) in
    ''' ascending order. Only the two lowest and two highest sums for lengths 2 to 7 are listed.
    ''' Every other pair returns False and leaves a1020 as it was. Example: cellCount 3 with iSum 23
    ''' gives 6, 8, 9.
    ''' </summary>
    Private Function a0557(ByVal cellCount As Integer, ByVal iSum As Integer) As Boolean

        Dim found As Boolean = False

        Select Case cellCount
            Case 2
                Select Case iSum
                    Case 3
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                    Case 4
                        found = True
                        a1020(1) = 1
                        a1020(2) = 3
                    Case 16
                        found = True
                        a1020(1) = 7
                        a1020(2) = 9
                    Case 17
                        found = True
                        a1020(1) = 8
                        a1020(2) = 9
                End Select
            Case 3
                Select Case iSum
                    Case 6
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 3
                    Case 7
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 4
                    Case 23
                        found = True
                        a1020(1) = 6
                        a1020(2) = 8
                        a1020(3) = 9
                    Case 24
                        found = True
                        a1020(1) = 7
                        a1020(2) = 8
                        a1020(3) = 9
                End Select
            Case 4
                Select Case iSum
                    Case 10
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 3
                        a1020(4) = 4
                    Case 11
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 3
                        a1020(4) = 5
                    Case 29
                        found = True
                        a1020(1) = 5
                        a1020(2) = 7
                        a1020(3) = 8
                        a1020(4) = 9
                    Case 30
                        found = True
                        a1020(1) = 6
                        a1020(2) = 7
                        a1020(3) = 8
                        a1020(4) = 9
                End Select
            Case 5
                Select Case iSum
                    Case 15
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 3
                        a1020(4) = 4
                        a1020(5) = 5
                    Case 16
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 3
                        a1020(4) = 4
                        a1020(5) = 6
                    Case 34
                        found = True
                        a1020(1) = 4
                        a1020(2) = 6
                        a1020(3) = 7
                        a1020(4) = 8
                        a1020(5) = 9
                    Case 35
                        found = True
                        a1020(1) = 5
                        a1020(2) = 6
                        a1020(3) = 7
                        a1020(4) = 8
                        a1020(5) = 9
                End Select
            Case 6
                Select Case iSum
                    Case 21
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 3
                        a1020(4) = 4
                        a1020(5) = 5
                        a1020(6) = 6
                    Case 22
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 3
                        a1020(4) = 4
                        a1020(5) = 5
                        a1020(6) = 7
                    Case 38
                        found = True
                        a1020(1) = 3
                        a1020(2) = 5
                        a1020(3) = 6
                        a1020(4) = 7
                        a1020(5) = 8
                        a1020(6) = 9
                    Case 39
                        found = True
                        a1020(1) = 4
                        a1020(2) = 5
                        a1020(3) = 6
                        a1020(4) = 7
                        a1020(5) = 8
                        a1020(6) = 9
                End Select
            Case 7
                Select Case iSum
                    Case 28
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 3
                        a1020(4) = 4
                        a1020(5) = 5
                        a1020(6) = 6
                        a1020(7) = 7
                    Case 29
                        found = True
                        a1020(1) = 1
                        a1020(2) = 2
                        a1020(3) = 3
                        a1020(4) = 4
                        a1020(5) = 5
                        a1020(6) = 6
                        a1020(7) = 8
                    Case 41
                        found = True
                        a1020(1) = 2
                        a1020(2) = 4
                        a1020(3) = 5
                        a1020(4) = 6
                        a1020(5) = 7
                        a1020(6) = 8
                        a1020(7) = 9
                    Case 42
                        found = True
                        a1020(1) = 3
                        a1020(2) = 4
                        a1020(3) = 5
                        a1020(4) = 6
                        a1020(5) = 7
                        a1020(6) = 8
                        a1020(7) = 9
                End Select
            ' Lengths 8 and 9 have no entries, so found stays False for them, as it does for
            ' lengths 0 and 1.
            Case 8
            Case 9
        End Select

        Return found

    End Function

    ' --------------------------------------------------------------- '
    ' Type can only be Cell or Number.                                '
    ' --------------------------------------------------------------- '
    Private Sub a0559(ByVal [Type] As String, ByVal Hxx As Integer, ByVal Hyy As Integer, ByVal cellValue As String)

        ' Stores the hint type (CELL or NUMBER from a0544), the position and the solution digit in
        ' a1009 for tmrCellBlink, and raises m_bIgnoreClick. a0069_Click and a0070_Click lower it
        ' again once a0544 returns.
        m_bIgnoreClick = True
        a1009.Cell = cellValue
        a1009.Type = [Type]
        a1009.X = Hxx
        a1009.Y = Hyy
        ' picBoard is pointed at a0832 before the blink timer starts.
        picBoard.Image = a0832
        ' a0963 is reset before tmrCellBlink is enabled, so the first tick sees it at 0.
        a0963 = 0
        tmrCellBlink.Enabled = True

    End Sub

End Class
End Namespace
