' Implements part of the Kakuro puzzle form. The pieces are digit-exclusion tables keyed by run
' length and sum, a scan that measures the run through a cell and totals its filled digits, a
' repaint of empty cells, keypad entry with a solved check, a rank string chosen from a points
' total, and menu handlers that start new puzzles. a0500 records the chosen cell in intKeypada0501
' and intKeypada0502 and its 3x3 box in a0957. a0499 and a0495 then write into that cell, through
' a0977 and a0886 in the standard grid or a0887 in the candidate grid, and call RedrawBoard. A
' standard entry goes through a0496 and a0497, and when every board position equals a0891Kakuro it
' reaches a0498, which locks the board. The level handlers put a size in a0574 and pass a category
' number to a0394.
Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    'Setting Form Printing

    Private Sub a0465(ByVal intCells As Integer, ByVal iSum As Integer)
        ' Sets a1004(d) to True for each digit d that no set of intCells distinct digits from 1 to
        ' 9 can contain while adding up to iSum. Entries are only ever set to True and never
        ' cleared, so the caller must reset a1004 first to get the result for one run alone;
        ' otherwise the flags add to those left by earlier calls. An intCells or iSum that matches
        ' no case leaves a1004 unchanged. Example: intCells 2 and iSum 10 allow 1+9, 2+8, 3+7 and
        ' 4+6, but 5 would need a second 5, so only a1004(5) is set.
        Select Case intCells

            Case 2

                Select Case iSum 'Row/Col Sum

                    ' Two cells summing to 3 can only be 1 and 2, so every digit from 3 to 9 is
                    ' flagged. Each later two-cell case works the same way, from the pairs of
                    ' different digits that reach the sum.
                    Case 3
                        a1004(3) = True
                        a1004(4) = True
                        a1004(5) = True
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 4
                        a1004(2) = True
                        a1004(4) = True
                        a1004(5) = True
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 5
                        a1004(5) = True
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 6
                        a1004(3) = True
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 7
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 8
                        a1004(4) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 9
                        a1004(9) = True
                    Case 10
                        a1004(5) = True
                    ' For 11, the digit 1 would need a partner of 10, so it is the only one
                    ' flagged, while 2+9 through 5+6 cover the rest.
                    Case 11
                        a1004(1) = True
                    Case 12
                        a1004(1) = True
                        a1004(2) = True
                        a1004(6) = True
                    Case 13
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                    ' 14 is reached only by 5+9 and 6+8, so 1 to 4 and 7 are flagged. 7 would need
                    ' a second 7.
                    Case 14
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                        a1004(7) = True
                    Case 15
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                        a1004(5) = True
                    Case 16
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                        a1004(5) = True
                        a1004(6) = True
                        a1004(8) = True
                    Case 17
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                        a1004(5) = True
                        a1004(6) = True
                        a1004(7) = True
                    ' Two different digits reach at most 9+8 = 17, so a sum of 18 flags nothing
                    ' and a1004 keeps whatever it already held.
                    Case 18
                End Select
                'End intCells=2

            Case 3

                ' With three cells, a low sum caps the largest digit and a high sum raises the
                ' smallest. Example: 23 can only be 6+8+9, so 1 to 5 and 7 are flagged. Sums from
                ' 12 to 18 have no case, so they flag nothing.
                Select Case iSum

                    Case 6
                        a1004(4) = True
                        a1004(5) = True
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 7
                        a1004(3) = True
                        a1004(5) = True
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 8
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 9
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 10
                        a1004(8) = True
                        a1004(9) = True
                    Case 11
                        a1004(9) = True
                    ' For 19, the digit 1 would leave 18 for two different digits, which is more
                    ' than 9+8, so only 1 is flagged.
                    Case 19
                        a1004(1) = True
                    Case 20
                        a1004(1) = True
                        a1004(2) = True
                    Case 21
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                    Case 22
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                    Case 23
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                        a1004(5) = True
                        a1004(7) = True
                    Case 24
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                        a1004(5) = True
                        a1004(6) = True
                End Select
                'End intCells=3

            Case 4

                ' Four cells: 10 is only 1+2+3+4, so 5 to 9 are flagged. 29 is only 5+7+8+9, so 1
                ' to 4 and 6 are flagged.
                Select Case iSum
                    Case 10
                        a1004(5) = True
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 11
                        a1004(4) = True
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 12
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 13
                        a1004(8) = True
                        a1004(9) = True
                    Case 14
                        a1004(9) = True
                    Case 26
                        a1004(1) = True
                    Case 27
                        a1004(1) = True
                        a1004(2) = True
                    Case 28
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                    Case 29
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                        a1004(6) = True
                    Case 30
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                        a1004(5) = True
                End Select
                'End intCells=4

            Case 5

                ' Five cells: 16 is only 1+2+3+4+6, so 5 and 7 to 9 are flagged. 34 is only
                ' 4+6+7+8+9, so 1, 2, 3 and 5 are flagged.
                Select Case iSum

                    Case 15
                        a1004(6) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 16
                        a1004(5) = True
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 17
                        a1004(8) = True
                        a1004(9) = True
                    Case 18
                        a1004(9) = True
                    Case 32
                        a1004(1) = True
                    Case 33
                        a1004(1) = True
                        a1004(2) = True
                    Case 34
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(5) = True
                    Case 35
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                        a1004(4) = True
                End Select
                'End intCells=5

            Case 6

                ' Six cells: 22 is only 1+2+3+4+5+7, so 6, 8 and 9 are flagged. 38 is only
                ' 3+5+6+7+8+9, so 1, 2 and 4 are flagged.
                Select Case iSum

                    Case 21
                        a1004(7) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 22
                        a1004(6) = True
                        a1004(8) = True
                        a1004(9) = True
                    Case 23
                        a1004(9) = True
                    Case 37
                        a1004(1) = True
                    Case 38
                        a1004(1) = True
                        a1004(2) = True
                        a1004(4) = True
                    Case 39
                        a1004(1) = True
                        a1004(2) = True
                        a1004(3) = True
                End Select
                'End intCells=6

            Case 7

                ' Seven cells: 29 is 1 to 6 plus 8, so 7 and 9 are flagged. 41 is 2 and 4 to 9, so
                ' 1 and 3 are flagged.
                Select Case iSum

                    Case 28
                        a1004(8) = True
                        a1004(9) = True
                    Case 29
                        a1004(7) = True
                        a1004(9) = True
                    Case 41
                        a1004(1) = True
                        a1004(3) = True
                    Case 42
                        a1004(1) = True
                        a1004(2) = True
                End Select
                'End intCells=7

            Case 8

                ' Eight cells hold every digit but one, and the missing digit is 45 minus iSum, so
                ' each case flags exactly that digit. Example: 40 leaves out 5.
                Select Case iSum

                    Case 36
                        a1004(9) = True
                    Case 37
                        a1004(8) = True
                    Case 38
                        a1004(7) = True
                    Case 39
                        a1004(6) = True
                    Case 40
                        a1004(5) = True
                    Case 41
                        a1004(4) = True
                    Case 42
                        a1004(3) = True
                    Case 43
                        a1004(2) = True
                    Case 44
                        a1004(1) = True
                End Select
                'End intCells=8

        End Select
    End Sub

    ''' <summary>
    ''' Holds the same table as a0465, case for case, but writes the flags into a1003 instead of
    ''' a1004. It follows the same rules: flags are only set, so the caller must clear a1003 first,
    ''' and unmatched cases change nothing. An edit to either table leaves the two disagreeing
    ''' unless it is repeated in the other.
    ''' </summary>
    Private Sub a0488(ByVal intCells As Integer, ByVal iSum As Integer)
        Select Case intCells

            Case 2

                Select Case iSum 'Row/Col Sum

                    Case 3
                        a1003(3) = True
                        a1003(4) = True
                        a1003(5) = True
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 4
                        a1003(2) = True
                        a1003(4) = True
                        a1003(5) = True
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 5
                        a1003(5) = True
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 6
                        a1003(3) = True
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 7
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 8
                        a1003(4) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 9
                        a1003(9) = True
                    Case 10
                        a1003(5) = True
                    Case 11
                        a1003(1) = True
                    Case 12
                        a1003(1) = True
                        a1003(2) = True
                        a1003(6) = True
                    Case 13
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                    Case 14
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                        a1003(7) = True
                    Case 15
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                        a1003(5) = True
                    Case 16
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                        a1003(5) = True
                        a1003(6) = True
                        a1003(8) = True
                    Case 17
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                        a1003(5) = True
                        a1003(6) = True
                        a1003(7) = True
                    ' As in a0465, a two-cell sum of 18 sets nothing in a1003.
                    Case 18
                End Select
                'End intCells=2

            Case 3

                Select Case iSum

                    Case 6
                        a1003(4) = True
                        a1003(5) = True
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 7
                        a1003(3) = True
                        a1003(5) = True
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 8
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 9
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 10
                        a1003(8) = True
                        a1003(9) = True
                    Case 11
                        a1003(9) = True
                    Case 19
                        a1003(1) = True
                    Case 20
                        a1003(1) = True
                        a1003(2) = True
                    Case 21
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                    Case 22
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                    Case 23
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                        a1003(5) = True
                        a1003(7) = True
                    Case 24
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                        a1003(5) = True
                        a1003(6) = True
                End Select
                'End intCells=3

            Case 4

                Select Case iSum
                    Case 10
                        a1003(5) = True
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 11
                        a1003(4) = True
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 12
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 13
                        a1003(8) = True
                        a1003(9) = True
                    Case 14
                        a1003(9) = True
                    Case 26
                        a1003(1) = True
                    Case 27
                        a1003(1) = True
                        a1003(2) = True
                    Case 28
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                    Case 29
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                        a1003(6) = True
                    Case 30
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                        a1003(5) = True
                End Select
                'End intCells=4

            Case 5

                Select Case iSum

                    Case 15
                        a1003(6) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 16
                        a1003(5) = True
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 17
                        a1003(8) = True
                        a1003(9) = True
                    Case 18
                        a1003(9) = True
                    Case 32
                        a1003(1) = True
                    Case 33
                        a1003(1) = True
                        a1003(2) = True
                    Case 34
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(5) = True
                    Case 35
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                        a1003(4) = True
                End Select
                'End intCells=5

            Case 6

                Select Case iSum

                    Case 21
                        a1003(7) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 22
                        a1003(6) = True
                        a1003(8) = True
                        a1003(9) = True
                    Case 23
                        a1003(9) = True
                    Case 37
                        a1003(1) = True
                    Case 38
                        a1003(1) = True
                        a1003(2) = True
                        a1003(4) = True
                    Case 39
                        a1003(1) = True
                        a1003(2) = True
                        a1003(3) = True
                End Select
                'End intCells=6

            Case 7

                Select Case iSum

                    Case 28
                        a1003(8) = True
                        a1003(9) = True
                    Case 29
                        a1003(7) = True
                        a1003(9) = True
                    Case 41
                        a1003(1) = True
                        a1003(3) = True
                    Case 42
                        a1003(1) = True
                        a1003(2) = True
                End Select
                'End intCells=7

            Case 8

                ' Eight cells: the one flagged digit is 45 minus iSum, here in a1003.
                Select Case iSum

                    Case 36
                        a1003(9) = True
                    Case 37
                        a1003(8) = True
                    Case 38
                        a1003(7) = True
                    Case 39
                        a1003(6) = True
                    Case 40
                        a1003(5) = True
                    Case 41
                        a1003(4) = True
                    Case 42
                        a1003(3) = True
                    Case 43
                        a1003(2) = True
                    Case 44
                        a1003(1) = True
                End Select
                'End intCells=8

        End Select
    End Sub

    ''' <summary>
    ''' Measures the run of cells that contains (x, y), moving along the second index of the board
    ''' arrays with x held fixed. A run is bounded by cells where a0976 is 1, or by the board edge.
    ''' It returns the number of cells in the run, blanks included. As a side effect it leaves the
    ''' count of filled cells in a1019 and the sum of their a0980 values in a1016. Example: with
    ''' a0976 equal to 1 at positions 2 and 6 and y = 4, the run is 3, 4 and 5, so the result is 3.
    ''' If a0980 holds 4 at 3 and 7 at 5, a1019 becomes 2 and a1016 becomes 11.
    ''' </summary>
    Private Function a0489(ByVal x As Integer, ByVal y As Integer) As Integer
        Dim intNrOfCells As Integer 'Array counter for items
        Dim iNextPosition As Integer
        Dim intCell As Integer
        Dim ipa As Integer

        ' The backward scan starts at y itself, so when (x, y) is already a block the run examined
        ' is the one after it. The scan has no lower limit of its own, so it relies on a0976
        ' holding 1 at or before y in column x.
        iNextPosition = y
        Do Until a0976(x, iNextPosition) = 1
            iNextPosition = iNextPosition - 1
        Loop
        ' Counting starts one past the block that was found, so the block itself never counts as a
        ' cell.
        ipa = iNextPosition + 1
        intNrOfCells = 0
        ' a1016 and a1019 are form fields. Both are reset here, so they describe only the run
        ' measured by the latest call.
        a1016 = 0
        a1019 = 0
        Do Until a0976(x, ipa) = 1
            intCell = a0980(x, ipa)
            ' A zero in a0980 counts as an empty cell. It still adds to intNrOfCells but adds
            ' nothing to a1019 or a1016.
            If intCell = 0 Then
            Else
                a1019 = a1019 + 1
                a1016 = a1016 + a0980(x, ipa)
            End If
            intNrOfCells = intNrOfCells + 1
            'Next Cell
            ipa = ipa + 1
            ' The check runs right after the increment, so a run reaching the edge stops at
            ' position 9 and a0976(x, 10) is never read.
            If ipa = 10 Then Exit Do
        Loop
        a0489 = intNrOfCells
    End Function

    ''' <summary>
    ''' Repaints the background of every cell that is neither a block (a0976 = 0) nor holding a
    ''' digit (a0977 = 0), then calls Possibilities and a0453 for it. cX and cY are form fields, so after
    ''' the loops both hold 10.
    ''' </summary>
    Private Sub a0491()
        For cX = 1 To 9
            For cY = 1 To 9
                If a0976(cX, cY) = 0 AndAlso a0977(cX, cY) = 0 Then
                    ' Landscape moves the fill one pixel further right and down. The size CellPitch - 1
                    ' leaves a one-pixel strip of each cell unfilled. Example: CellPitch = 30 and cX =
                    ' 2 give a left edge of 31, or 32 when Landscape is set.
                    If Display.Landscape Then
                        a0831.FillRectangle(brushBoardBack, (cX - 1) * CellPitch + 2, (cY - 1) * _
                        CellPitch + 2, CellPitch - 1, CellPitch - 1)
                    Else : a0831.FillRectangle(brushBoardBack, (cX - 1) * CellPitch + 1, (cY - 1) * _
                        CellPitch + 1, CellPitch - 1, CellPitch - 1)
                    End If
                    Possibilities(cX, cY)
                    a0453(cX, cY)
                End If
            Next cY
        Next cX
    End Sub

    ''' <summary>
    ''' Locks the board without solving it. Disabling picBoard stops it from taking further mouse
    ''' input.
    ''' </summary>
    Private Sub a0492() 'Cement
        picBoard.Enabled = False 'Lock down
        Kakuroa0839.a0780 = True
        a0226()
        a0567.a0684 = "1"
        a0225()
    End Sub

    'Calculate Highest Level Reached
    Private Function a0493(ByVal dblPoints As Double) As String
        ' Returns a rank line for a points total. strHighestRank has no declared type, and it is
        ' returned as it stands when no case matches. Every band tops out at 23999999 or less, so
        ' any total above that gets Nothing back.
        Dim strHighestRank
        ' Select Case takes the first range that contains dblPoints. Five lower bounds come from
        ' the fields a0857 to a0861, so those fields decide where the ninth to fifth bands begin.
        ' The bands from the fourth upward use fixed limits. Example: 10000000 falls in 8000000 To
        ' 11999999 and gets the fourth rank line.
        Select Case dblPoints
            Case 0 To 9999
                strHighestRank = "10th: Shodan. You're struggling !"
            ' The ninth band starts at a0857 rather than a fixed 10000. Whether a total just above
            ' 9999 gets a rank therefore depends on that field.
            Case a0857 To 79999
                strHighestRank = "9th: Nidan. Accept the challenge !"
            Case a0858 To 319999
                strHighestRank = "8th: Sandan. Welcome to the school of Kakuro."
            Case a0859 To 1279999
                strHighestRank = "7th: Yondan. You can see the light."
            Case a0860 To 3999999
                strHighestRank = "6th: Godan. Great things come to those who persevere."
            Case a0861 To 7999999
                strHighestRank = "5th: Rokudan. You have a gift for kakuro!"
            Case 8000000 To 11999999
                strHighestRank = "4th: Nanadan. The end is in sight my friend."
            Case 12000000 To 15999999
                strHighestRank = "3rd: Hachidan. Help others see the Kakuro challenge !"
            Case 16000000 To 19999999
                strHighestRank = "2nd: Kudan. You are truly gifted."
            Case 20000000 To 23999999
                strHighestRank = "1st: Judan - Kauro Master !"
        End Select
        Return strHighestRank


    End Function

    ''' <summary>
    ''' Clears the cell held in intKeypada0501 and intKeypada0502, which a0500 sets when a cell is
    ''' chosen. The ClickGrid sound plays only when a0023 is checked and Kakuroa0839.a0736 is also
    ''' set.
    ''' </summary>
    Private Sub a0495() 'Standard, Candidate
        'Candidate Grid or Standard grid?
        If a0023.Checked And Kakuroa0839.a0736 Then PlaySound.ClickGrid()

        ' Kakuroa0839.a0732 chooses the grid being edited. False clears the entered digit and True
        ' clears the candidate marks. Each branch first calls a0262 with the matching grid name
        ' and redraws the board last.
        If Kakuroa0839.a0732 = False Then
            a0262("", "STANDARD")
            ' The digit in a0977 and its companion entry in a0886 are both reset to 0, so the cell
            ' reads as empty in each array.
            a0977(intKeypada0501, intKeypada0502) = 0
            a0886(intKeypada0501, intKeypada0502) = 0
            RedrawBoard()
        Else 'Candidate Grid = Remove All
            a0262("", "CANDIDATE")
            ' Indexes 1 to 9 of the third dimension are the nine candidate marks of the cell. All
            ' nine are set to 0, so no mark survives, whichever were on.
            a0887(intKeypada0501, intKeypada0502, 1) = 0
            a0887(intKeypada0501, intKeypada0502, 2) = 0
            a0887(intKeypada0501, intKeypada0502, 3) = 0
            a0887(intKeypada0501, intKeypada0502, 4) = 0
            a0887(intKeypada0501, intKeypada0502, 5) = 0
            a0887(intKeypada0501, intKeypada0502, 6) = 0
            a0887(intKeypada0501, intKeypada0502, 7) = 0
            a0887(intKeypada0501, intKeypada0502, 8) = 0
            a0887(intKeypada0501, intKeypada0502, 9) = 0
            RedrawBoard()
        End If

    End Sub

    ''' <summary>
    ''' Cheap gate before the full solved check. Only when the cell just entered equals a0891Kakuro
    ''' at the same position does a0497 scan the whole board, so a wrong entry costs one comparison.
    ''' </summary>
    Private Sub a0496(ByVal ix As Integer, ByVal iy As Integer)
        If a0891Kakuro(ix, iy) = a0977(ix, iy) Then
            a0497()
        End If

    End Sub

    ''' <summary>
    ''' Reaches a0498 only if all 81 positions of a0977 equal a0891Kakuro, block positions included.
    ''' The first mismatch leaves through Exit Sub, so a0498 never runs for a board that differs
    ''' anywhere.
    ''' </summary>
    Private Sub a0497()
        Dim intCol As Integer
        Dim intRow As Integer
        For intCol = 1 To 9
            For intRow = 1 To 9
                If a0891Kakuro(intCol, intRow) <> a0977(intCol, intRow) Then Exit Sub
            Next intRow
        Next intCol
        a0498()
    End Sub

    ''' <summary>
    ''' Same lock-down steps as a0492, in the same order, plus the sound and starting tmrSolved.
    ''' </summary>
    Private Sub a0498()
        'Solved it
        If Kakuroa0839.a0793 Then PlaySound.SolvedIt()
        ' The lock-down runs only after the sound call, and the steps from here to a0225 repeat
        ' a0492 line for line.
        picBoard.Enabled = False 'Lock down
        Kakuroa0839.a0780 = True
        a0226()
        a0567.a0684 = "1"
        a0225()
        ' tmrSolved is started last, after the board is already locked.
        tmrSolved.Enabled = True
    End Sub

    'Keypad properties...........
    Private Sub a0499(ByVal iNum As Integer)
        'Candidate Grid or Standard grid?
        If a0023.Checked And Kakuroa0839.a0736 Then PlaySound.ClickGrid() 'Sound


        ' Enters iNum into the cell chosen through a0500. In the standard grid the digit goes into
        ' a0977 and a0391a0888elected goes into a0886 for the same cell. In the candidate grid
        ' iNum instead toggles that mark, so iNum must be a valid index for the third dimension of
        ' a0887, 1 to 9 as a0495 uses it.
        If Kakuroa0839.a0732 = False Then 'Standard Grid 
            a0262("", "STANDARD")
            a0977(intKeypada0501, intKeypada0502) = iNum
            a0886(intKeypada0501, intKeypada0502) = a0391a0888elected
            ' The redraw comes before the solved check. As a result the last digit is painted
            ' before a0498 can disable picBoard.
            RedrawBoard()
            'Pressure sensitive check key pad and entry
            a0496(intKeypada0501, intKeypada0502)
        Else 'Candidate Grid
            a0262("", "CANDIDATE")
            ' Toggle: a mark equal to 1 goes to 0, and any other value becomes 1, so pressing the
            ' same digit twice restores an unset mark.
            If a0887(intKeypada0501, intKeypada0502, iNum) = 1 Then
                a0887(intKeypada0501, intKeypada0502, iNum) = 0
            Else
                a0887(intKeypada0501, intKeypada0502, iNum) = 1
            End If
            RedrawBoard()
        End If
    End Sub

    ''' <summary>
    ''' Records (ix, iy) as the cell that a0499 and a0495 act on, and sets a0957 to the number of
    ''' the 3x3 box holding it. Boxes are numbered 1 to 9 across and then down, which equals 3 *
    ''' ((iy - 1) \ 3) + (ix - 1) \ 3 + 1. Example: ix 5 and iy 8 fall in the middle column band and
    ''' the bottom row band, giving 8. Coordinates outside 1 to 9 still update intKeypada0501 and
    ''' intKeypada0502, but leave a0957 at its previous value.
    ''' </summary>
    Private Sub a0500(ByVal ix As Integer, ByVal iy As Integer)

        intKeypada0501 = ix
        intKeypada0502 = iy
        ' iy picks the band of rows, which adds 0, 3 or 6, and ix picks the column band within it,
        ' which adds 1, 2 or 3.
        Select Case iy
            Case 1, 2, 3
                Select Case ix
                    Case 1, 2, 3
                        a0957 = 1
                    Case 4, 5, 6
                        a0957 = 2
                    Case 7, 8, 9
                        a0957 = 3
                End Select
            Case 4, 5, 6
                Select Case ix
                    Case 1, 2, 3
                        a0957 = 4
                    Case 4, 5, 6
                        a0957 = 5
                    Case 7, 8, 9
                        a0957 = 6
                End Select
            Case 7, 8, 9
                Select Case ix
                    Case 1, 2, 3
                        a0957 = 7
                    Case 4, 5, 6
                        a0957 = 8
                    ' Listing 7, 8 and 9 as separate cases gives the same result as the grouped
                    ' form used in the other bands. All three give box 9.
                    Case 7
                        a0957 = 9
                    Case 8
                        a0957 = 9
                    Case 9
                        a0957 = 9
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Starts a 3x3 puzzle in category 0 at once. Unlike most handlers in this file, it does not
    ''' check a0913 first.
    ''' </summary>
    Private Sub a0151_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0151.Click
        'New 3x3 easy custom
        a0574 = 3
        ' The size goes into a0574 before a0394 runs, and a0394 is given only the category number.
        ' The other handlers keep this same order.
        a0394(0)
    End Sub

    ''' <summary>
    ''' Like a0151, it has no a0913 check. It sets size 4 in category 0.
    ''' </summary>
    Private Sub a0152_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0152.Click
        'New 4x4 easy, medium custom
        a0574 = 4
        a0394(0)
    End Sub

    Private Sub a0153_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0153.Click

        ' When a0913 is False, Kakuroa0839.a0781 is set to True just while the modal MsgBox is
        ' open and is reset as soon as it closes. No puzzle is started on that path. The remaining
        ' handlers repeat this guard exactly.
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            'New level 5x5 medium custom
            a0574 = 5
            a0394(0)
        End If
    End Sub

    ''' <summary>
    ''' Category 0 at size 6, behind the a0913 guard.
    ''' </summary>
    Private Sub a0154_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0154.Click
        'New 6x6 custom
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 6
            a0394(0)
        End If
    End Sub

    ''' <summary>
    ''' Category 0 at size 7, behind the a0913 guard.
    ''' </summary>
    Private Sub a0155_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0155.Click
        'New 7x7 custom
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 7
            a0394(0)
        End If
    End Sub

    ''' <summary>
    ''' Category 0 at size 8, the largest size offered in that category.
    ''' </summary>
    Private Sub a0156_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0156.Click
        'New 8x8 custom
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 8
            a0394(0)
        End If
    End Sub

    ''' <summary>
    ''' The first handler for category 1. Sizes 3 to 8 follow, one per handler, all behind the a0913
    ''' guard.
    ''' </summary>
    Private Sub a0157_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0157.Click
        'New 3x3 sml standard
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 3
            a0394(1)
        End If
    End Sub

    ''' <summary>
    ''' Category 1 at size 4.
    ''' </summary>
    Private Sub a0158_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0158.Click
        'New 4x4 sml standard
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 4
            a0394(1)
        End If
    End Sub

    ''' <summary>
    ''' Category 1 at size 5.
    ''' </summary>
    Private Sub a0159_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0159.Click
        'New 5x5 sml standard
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 5
            a0394(1)
        End If
    End Sub

    ''' <summary>
    ''' Category 1 at size 6.
    ''' </summary>
    Private Sub a0160_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0160.Click
        'New 6x6 sml standard
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 6
            a0394(1)
        End If
    End Sub

    ''' <summary>
    ''' Category 1 at size 7.
    ''' </summary>
    Private Sub a0161_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0161.Click
        'New 7x7 medium standard
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 7
            a0394(1)
        End If
    End Sub

    ''' <summary>
    ''' Category 1 at size 8.
    ''' </summary>
    Private Sub a0162_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0162.Click
        'New 8x8 medium standard
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 8
            a0394(1)
        End If
    End Sub

    ''' <summary>
    ''' Category 2 starts at size 4 rather than 3. Sizes 4 to 8 are covered by a0163 through a0167.
    ''' </summary>
    Private Sub a0163_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0163.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            'New level 4x4 large standard
            a0574 = 4
            a0394(2)
        End If
    End Sub

    ''' <summary>
    ''' Category 2 at size 5.
    ''' </summary>
    Private Sub a0164_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0164.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            'New level 5x5  large standard
            a0574 = 5
            a0394(2)
        End If
    End Sub

    ''' <summary>
    ''' Category 2 at size 6.
    ''' </summary>
    Private Sub a0165_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0165.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            'New level 6x6  large standard
            a0574 = 6
            a0394(2)
        End If
    End Sub

    ''' <summary>
    ''' Category 2 at size 7.
    ''' </summary>
    Private Sub a0166_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0166.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            'New level 7x7  large standard
            a0574 = 7
            a0394(2)
        End If
    End Sub

    ''' <summary>
    ''' Category 2 at size 8.
    ''' </summary>
    Private Sub a0167_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0167.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            'New level 8x8  large standard
            a0574 = 8
            a0394(2)
        End If
    End Sub

    ''' <summary>
    ''' Category 3 at size 5, the smallest size offered for that category. a0104 and a0105 add sizes
    ''' 6 and 7.
    ''' </summary>
    Private Sub a0168_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0168.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            a0574 = 5
            a0394(3)
        End If
    End Sub

    ''' <summary>
    ''' Category 3 at size 6, with the same a0913 guard and a0781 handling.
    ''' </summary>
    Private Sub a0104_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0104.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            'New level 6x6 bonus extreme
            a0574 = 6
            a0394(3)
        End If
    End Sub

    ''' <summary>
    ''' Category 3 at size 7, the largest size offered for that category.
    ''' </summary>
    Private Sub a0105_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles a0105.Click
        If a0913 = False Then
            Kakuroa0839.a0781 = True
            MsgBox("Please register Kakuro to enable all features. This level is not available in the trial version of Norlarix Kakuro.", MsgBoxStyle.Information, "Levels")
            Kakuroa0839.a0781 = False
        Else
            'New level 7x7 bonus extreme
            a0574 = 7
            a0394(3)
        End If
    End Sub

End Class
End Namespace
