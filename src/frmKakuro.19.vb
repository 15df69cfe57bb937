' Keeps per-type highest, lowest and running-average figures for finished puzzles, and holds the
' candidate logic for the Kakuro grid. IterativePossibilities builds the excluded-digit array
' a1002 for one tile from the across and down clues, the filled totals and the digits already
' placed. a0453 then draws the digits that remain through a0454. a0461 repeats a0477 until no tile
' with a single candidate can remove that digit from the rest of its across and down words in the
' a0979 candidate table. Grid coordinates run 1 to 9, a0976 = 1 marks a block, and a0980 holds a
' placed digit or 0. Several fields (a0589, a1014, a1015, ixx, iyy) carry results from one call to
' the next.
Imports System.Drawing.Imaging

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Folds one finished result of kind typeCompleted (0 to 5) into that kind's stored maximum,
    ''' minimum and mean for both valueA and valueB, all held in a0567. The matching Kakuroa0839
    ''' counter must already include this result and be at least 1. Any other typeCompleted leaves
    ''' every local at 0 and matches no case below, so nothing is stored. The work runs between
    ''' calls to a0226 and a0225.
    ''' </summary>
    Private Sub a0439(ByVal typeCompleted As Integer, ByVal valueA As Double, ByVal valueB As Double)
        a0226()

        Dim sampleCount, maxA, minA, maxB, minB, avgA, avgB As Double

        ' Each case maps the kind to its own counter and six a0567 fields, and the field numbers
        ' follow no common order (case 4 keeps min B in a0614, and case 5 runs from a0616 to
        ' a0621). A change to one kind must use that case's own fields in both Select blocks.
        Select Case typeCompleted
            Case 0
                ' sampleCount is filled here, but the averaging below reads the Kakuroa0839
                ' counter directly.
                sampleCount = Kakuroa0839.a0783
                maxA = CDbl(a0567.a0659)
                minA = CDbl(a0567.a0658)
                maxB = CDbl(a0567.a0657)
                minB = CDbl(a0567.a0656)
                avgA = CDbl(a0567.a0654)
                avgB = CDbl(a0567.a0655)
            Case 1
                sampleCount = Kakuroa0839.a0784
                maxA = CDbl(a0567.a0599)
                minA = CDbl(a0567.a0598)
                maxB = CDbl(a0567.a0597)
                minB = CDbl(a0567.a0596)
                avgA = CDbl(a0567.a0660)
                avgB = CDbl(a0567.a0661)
            Case 2
                sampleCount = Kakuroa0839.a0785
                maxA = CDbl(a0567.a0605)
                minA = CDbl(a0567.a0604)
                maxB = CDbl(a0567.a0603)
                minB = CDbl(a0567.a0602)
                avgA = CDbl(a0567.a0600)
                avgB = CDbl(a0567.a0601)
            Case 3
                sampleCount = Kakuroa0839.a0786
                maxA = CDbl(a0567.a0611)
                minA = CDbl(a0567.a0610)
                maxB = CDbl(a0567.a0609)
                minB = CDbl(a0567.a0608)
                avgA = CDbl(a0567.a0606)
                avgB = CDbl(a0567.a0607)
            Case 4
                sampleCount = Kakuroa0839.a0787
                maxA = CDbl(a0567.a0624)
                minA = CDbl(a0567.a0623)
                maxB = CDbl(a0567.a0622)
                minB = CDbl(a0567.a0614)
                avgA = CDbl(a0567.a0612)
                avgB = CDbl(a0567.a0613)
            Case 5
                sampleCount = Kakuroa0839.a0788
                maxA = CDbl(a0567.a0616)
                minA = CDbl(a0567.a0617)
                maxB = CDbl(a0567.a0618)
                minB = CDbl(a0567.a0619)
                avgA = CDbl(a0567.a0620)
                avgB = CDbl(a0567.a0621)
        End Select


        ' Store Max / Min, readings
        Dim newAvgA, newAvgB As Double

        Select Case typeCompleted

            Case 0
                ' A new extreme is written back at once through CInt, which rounds to the nearest
                ' integer with halves going to even, so 12.5 is stored as 12.
                If valueB > maxB Then
                    maxB = valueB
                    a0567.a0657 = CInt(maxB)
                End If
                If valueB < minB Then
                    minB = valueB
                    a0567.a0656 = CInt(minB)
                End If
                If valueA > maxA Then
                    maxA = valueA
                    a0567.a0659 = CInt(maxA)
                End If
                If valueA < minA Then
                    minA = valueA
                    a0567.a0658 = CInt(minA)
                End If

                ' The old mean stands for n-1 earlier samples, so (avg*(n-1)+value)/n is the mean
                ' over n. Example: avg 10, n 3 and value 16 give (20+16)/3 = 12. With n = 1 the
                ' old mean is multiplied by 0 and the result is the value itself. The stored mean
                ' is rounded on every update, so the next update starts from the rounded figure.
                newAvgA = ((avgA * (Kakuroa0839.a0783 - 1)) + valueA) / Kakuroa0839.a0783
                newAvgB = ((avgB * (Kakuroa0839.a0783 - 1)) + valueB) / Kakuroa0839.a0783
                a0567.a0654 = CInt(newAvgA)
                a0567.a0655 = CInt(newAvgB)

            ' Cases 1 to 5 repeat case 0 with their own counter and a0567 fields.
            Case 1
                If valueB > maxB Then
                    maxB = valueB
                    a0567.a0597 = CInt(maxB)
                End If
                If valueB < minB Then
                    minB = valueB
                    a0567.a0596 = CInt(minB)
                End If
                If valueA > maxA Then
                    maxA = valueA
                    a0567.a0599 = CInt(maxA)
                End If
                If valueA < minA Then
                    minA = valueA
                    a0567.a0598 = CInt(minA)
                End If

                newAvgA = ((avgA * (Kakuroa0839.a0784 - 1)) + valueA) / Kakuroa0839.a0784
                newAvgB = ((avgB * (Kakuroa0839.a0784 - 1)) + valueB) / Kakuroa0839.a0784
                a0567.a0660 = CInt(newAvgA)
                a0567.a0661 = CInt(newAvgB)


            Case 2

                If valueB > maxB Then
                    maxB = valueB
                    a0567.a0603 = CInt(maxB)
                End If
                If valueB < minB Then
                    minB = valueB
                    a0567.a0602 = CInt(minB)
                End If
                If valueA > maxA Then
                    maxA = valueA
                    a0567.a0605 = CInt(maxA)
                End If
                If valueA < minA Then
                    minA = valueA
                    a0567.a0604 = CInt(minA)
                End If


                newAvgA = ((avgA * (Kakuroa0839.a0785 - 1)) + valueA) / Kakuroa0839.a0785
                newAvgB = ((avgB * (Kakuroa0839.a0785 - 1)) + valueB) / Kakuroa0839.a0785
                a0567.a0600 = CInt(newAvgA)
                a0567.a0601 = CInt(newAvgB)

            Case 3

                If valueB > maxB Then
                    maxB = valueB
                    a0567.a0609 = CInt(maxB)
                End If
                If valueB < minB Then
                    minB = valueB
                    a0567.a0608 = CInt(minB)
                End If
                If valueA > maxA Then
                    maxA = valueA
                    a0567.a0611 = CInt(maxA)
                End If
                If valueA < minA Then
                    minA = valueA
                    a0567.a0610 = CInt(minA)
                End If

                newAvgA = ((avgA * (Kakuroa0839.a0786 - 1)) + valueA) / Kakuroa0839.a0786
                newAvgB = ((avgB * (Kakuroa0839.a0786 - 1)) + valueB) / Kakuroa0839.a0786
                a0567.a0606 = CInt(newAvgA)
                a0567.a0607 = CInt(newAvgB)

            Case 4
                If valueB > maxB Then
                    maxB = valueB
                    a0567.a0622 = CInt(maxB)
                End If
                If valueB < minB Then
                    minB = valueB
                    a0567.a0614 = CInt(minB)
                End If
                If valueA > maxA Then
                    maxA = valueA
                    a0567.a0624 = CInt(maxA)
                End If
                If valueA < minA Then
                    minA = valueA
                    a0567.a0623 = CInt(minA)
                End If

                newAvgA = ((avgA * (Kakuroa0839.a0787 - 1)) + valueA) / Kakuroa0839.a0787
                newAvgB = ((avgB * (Kakuroa0839.a0787 - 1)) + valueB) / Kakuroa0839.a0787
                a0567.a0612 = CInt(newAvgA)
                a0567.a0613 = CInt(newAvgB)


            Case 5

                If valueB > maxB Then
                    maxB = valueB
                    a0567.a0618 = CInt(maxB)
                End If
                If valueB < minB Then
                    minB = valueB
                    a0567.a0619 = CInt(minB)
                End If
                If valueA > maxA Then
                    maxA = valueA
                    a0567.a0616 = CInt(maxA)
                End If
                If valueA < minA Then
                    minA = valueA
                    a0567.a0617 = CInt(minA)
                End If

                newAvgA = ((avgA * (Kakuroa0839.a0788 - 1)) + valueA) / Kakuroa0839.a0788
                newAvgB = ((avgB * (Kakuroa0839.a0788 - 1)) + valueB) / Kakuroa0839.a0788
                a0567.a0620 = CInt(newAvgA)
                a0567.a0621 = CInt(newAvgB)


        End Select


        a0225()

    End Sub

    ''' <summary>
    ''' Calls a0432 on every tile of the across and down words through (X, Y), walking out in four
    ''' directions until a block or the grid edge. The start tile is passed to a0432 once in each
    ''' walk, four times in all. If (X, Y) is itself a block, no call is made.
    ''' </summary>
    Private Sub a0452(ByVal X As Integer, ByVal Y As Integer)
        Dim xx As Integer = X
        Dim YY As Integer = Y

        ' walk forward along x until a block
        While a0976(xx, YY) <> 1
            a0432(xx, YY)
            xx = xx + 1
            ' The test comes after the call, so column 9 is still handled and the walk stops
            ' before column 10 would be read.
            If xx = 10 Then
                Exit While
            End If
        End While
        ' walk back along x until a block
        xx = X
        YY = Y
        While a0976(xx, YY) <> 1
            a0432(xx, YY)
            xx = xx - 1
            ' Column 1 is handled before the exit, so index 0 is never read. The two walks along y
            ' below bound the row the same way.
            If xx = 0 Then
                Exit While
            End If
        End While

        ' walk back along y until a block
        xx = X
        YY = Y
        While a0976(xx, YY) <> 1
            a0432(xx, YY)
            YY = YY - 1
            If YY = 0 Then
                Exit While
            End If
        End While

        ' walk forward along y until a block
        xx = X
        YY = Y
        While a0976(xx, YY) <> 1
            a0432(xx, YY)
            YY = YY + 1
            If YY = 10 Then
                Exit While
            End If
        End While

    End Sub

    ''' <summary>
    ''' Draws each digit still open in a1002 (False means possible) at its spot in tile (xx, YY).
    ''' a1002 must already hold this tile's result from IterativePossibilities.
    ''' </summary>
    Private Sub a0453(ByVal xx As Integer, ByVal YY As Integer)

        Dim offsetNear, offsetMid, offsetFar As Integer

        ' The offsets step by the glyph size plus one pixel: 5 px glyphs at 2, 8 and 14 when Landscape
        ' is set, and 7 px glyphs at 2, 10 and 18 otherwise. Example: in large mode digit 6 lands
        ' at (xx-1)*CellPitch+18, (YY-1)*CellPitch+10.
        If Display.Landscape = True Then
            offsetNear = 2 : offsetMid = 8 : offsetFar = 14
        Else
            offsetNear = 2 : offsetMid = 10 : offsetFar = 18
        End If

        ' candidate digits are laid out in the tile as
        ' 1 2 3
        ' 4 5 6 
        ' 7 8 9
        If a1002(1) = False Then a0454(1, a0831, (xx - 1) * CellPitch + offsetNear, (YY - 1) * CellPitch + offsetNear, "Black")
        If a1002(2) = False Then a0454(2, a0831, (xx - 1) * CellPitch + offsetMid, (YY - 1) * CellPitch + offsetNear, "Black")
        If a1002(3) = False Then a0454(3, a0831, (xx - 1) * CellPitch + offsetFar, (YY - 1) * CellPitch + offsetNear, "Black")

        If a1002(4) = False Then a0454(4, a0831, (xx - 1) * CellPitch + offsetNear, (YY - 1) * CellPitch + offsetMid, "Black")
        If a1002(5) = False Then a0454(5, a0831, (xx - 1) * CellPitch + offsetMid, (YY - 1) * CellPitch + offsetMid, "Black")
        If a1002(6) = False Then a0454(6, a0831, (xx - 1) * CellPitch + offsetFar, (YY - 1) * CellPitch + offsetMid, "Black")

        If a1002(7) = False Then a0454(7, a0831, (xx - 1) * CellPitch + offsetNear, (YY - 1) * CellPitch + offsetFar, "Black")
        If a1002(8) = False Then a0454(8, a0831, (xx - 1) * CellPitch + offsetMid, (YY - 1) * CellPitch + offsetFar, "Black")
        If a1002(9) = False Then a0454(9, a0831, (xx - 1) * CellPitch + offsetFar, (YY - 1) * CellPitch + offsetFar, "Black")

    End Sub

    ''' <summary>
    ''' Copies one glyph from a bitmap strip whose digits sit side by side. The stride is 6 with 5
    ''' px glyphs when Landscape is set and 8 with 7 px glyphs otherwise, so digit d starts at
    ''' (d-1)*stride. Example: digit 4 in the larger mode is read from x = 24 at 7 by 7 and drawn
    ''' unscaled at (Xpos, yPos).
    ''' </summary>
    Private Sub a0454(ByVal digit As Integer, ByVal target As Graphics, ByVal Xpos As Integer, ByVal yPos As Integer, ByVal colorName As String)

        ' Draw one candidate digit on a tile

        Dim sourceImage As Bitmap
        ' "Red" selects a0876; any other name, including a misspelt one, falls back to a0877.
        Select Case colorName
            Case "Red"
                sourceImage = a0876
            Case Else
                sourceImage = a0877
        End Select

        If Display.Landscape = True Then
            target.DrawImage(sourceImage, New Rectangle(Xpos, yPos, 5, 5), (digit - 1) * 6, 0, 5, 5, GraphicsUnit.Pixel, attr)
        Else
            target.DrawImage(sourceImage, New Rectangle(Xpos, yPos, 7, 7), (digit - 1) * 8, 0, 7, 7, GraphicsUnit.Pixel, attr)
        End If

    End Sub

    ''' <summary>
    ''' Draws the image a0874(imageIndex, 2) unscaled into tile (X, Y). It is 17 px square at an
    ''' inset of 2 when Landscape is set and 25 px square at an inset of 1 otherwise.
    ''' </summary>
    Private Sub a0459(ByVal X As Integer, ByVal Y As Integer, ByVal imageIndex As Integer)

        ' Draw a tile image

        ixx = (X - 1) * CellPitch
        iyy = (Y - 1) * CellPitch

        If Display.Landscape = True Then
            a0831.DrawImage(a0874(imageIndex, 2), New Rectangle(ixx + 2, iyy + 2, 17, 17), 0, 0, 17, 17, GraphicsUnit.Pixel, attr)
        Else
            a0831.DrawImage(a0874(imageIndex, 2), New Rectangle(ixx + 1, iyy + 1, 25, 25), 0, 0, 25, 25, GraphicsUnit.Pixel, attr)
        End If

    End Sub

    ''' <summary>
    ''' Runs a0477 until a pass removes nothing. The loop ends because a0477 only clears a0979
    ''' entries to 0 and returns True only when an entry changed, so every repeated pass lowers the
    ''' number of nonzero entries.
    ''' </summary>
    Private Sub a0461()
        Dim changed As Boolean = True
        While changed = True
            changed = a0477()
        End While

    End Sub

    ''' <summary>
    ''' Rebuilds a1002 for tile (X, Y), where True means the digit is ruled out and False means it
    ''' is still possible. a0453 reads the result afterwards.
    ''' </summary>
    Private Sub IterativePossibilities(ByVal X As Integer, ByVal Y As Integer)
        ' ReDim gives fresh arrays indexed 0 to 9 with every entry False, so nothing carries over
        ' from the previous tile. Index 0 is never used.
        ReDim a1002(9)
        ReDim a1003(9)
        ReDim a1004(9)

        Dim acrossSum, acrossLength, downSum, downLength As Integer

        ' a0485 must run before the across checks below, because it also resets and fills a1014
        ' (total of filled digits) and a1015 (count of filled tiles) for this across word.
        acrossSum = a0483(X, Y)
        acrossLength = a0485(X, Y)

        ' a0465 and a0488 receive each word's length and clue, and the loop below reads a1004 and
        ' a1003 after both have run.
        a0465(acrossLength, acrossSum)

        downSum = a0484(X, Y)
        downLength = a0489(X, Y)

        a0488(downLength, downSum)

        ' rebuild the a1002 array of possible numbers for this tile
        For a = 1 To 9
            ' Together the two tests amount to a1004(a) Or a1003(a), so a digit stays open only
            ' when both arrays leave it False.
            If a1004(a) <> a1003(a) Then a1002(a) = True
            If a1004(a) And a1003(a) Then a1002(a) = True
        Next

        Dim difflr As Integer
        ' remaining down sum excludes every digit above it
        difflr = downSum - a1016
        ' Example: down clue 17 with filled digits totalling 12 leaves 5, so digits 6 to 9 are
        ' ruled out. A remainder of 0 or below rules out every digit. A remainder of 9 or more
        ' rules out none, and so does anything above 1000, which no case matches.
        Select Case difflr
            Case Is < 0
                a1002(1) = True : a1002(2) = True : a1002(3) = True
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 0
                a1002(1) = True : a1002(2) = True : a1002(3) = True
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 1
                a1002(2) = True : a1002(3) = True
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 2
                a1002(3) = True
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 3
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 4
                a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 5
                a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 6
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 7
                a1002(8) = True : a1002(9) = True
            Case 8
                a1002(9) = True
            Case 9 To 1000
        End Select

        ' remaining across sum excludes every digit above it
        difflr = acrossSum - a1014
        ' The across word gets the same cut-off, using the filled total from a0485. Exclusions
        ' only add up here, so a digit ruled out by either word stays out.
        Select Case difflr
            Case Is < 0
                a1002(1) = True : a1002(2) = True : a1002(3) = True
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 0
                a1002(1) = True : a1002(2) = True : a1002(3) = True
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 1
                a1002(2) = True : a1002(3) = True
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 2
                a1002(3) = True
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 3
                a1002(4) = True : a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 4
                a1002(5) = True : a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 5
                a1002(6) = True
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 6
                a1002(7) = True : a1002(8) = True : a1002(9) = True
            Case 7
                a1002(8) = True : a1002(9) = True
            Case 8
                a1002(9) = True
            Case 9 To 1000
        End Select

        ' Look at word length in vertical
        difflr = downLength - a1019   ' if one cell is left, only the remaining sum fits
        ' With one empty cell left, only the remaining sum can go there, so every digit is ruled
        ' out and then that one is reopened if it lies in 1 to 9. Example: down clue 12 with two
        ' of three cells filled for a total of 8 leaves only 4 open. This can reopen a digit that
        ' the earlier checks had ruled out.
        If difflr = 1 Then
            a1002(1) = True : a1002(2) = True : a1002(3) = True : a1002(4) = True : a1002(5) = True : a1002(6) = True : a1002(7) = True : a1002(8) = True : a1002(9) = True

            If downSum - a1016 >= 1 And downSum - a1016 <= 9 Then
                a1002(downSum - a1016) = False
            End If
        End If
        ' Look at word length in horizontal
        difflr = acrossLength - a1015   ' if one cell is left, only the remaining sum fits
        ' This check runs after the down check and resets all nine digits again, so when both
        ' words have one empty cell, only the across remainder can stay open.
        If difflr = 1 Then
            a1002(1) = True : a1002(2) = True : a1002(3) = True : a1002(4) = True : a1002(5) = True : a1002(6) = True : a1002(7) = True : a1002(8) = True : a1002(9) = True
            If acrossSum - a1014 >= 1 And acrossSum - a1014 <= 9 Then a1002(acrossSum - a1014) = False
        End If

        ' Exclude digits already used in this row and column
        PossibilitiesAcross(X, Y)
        PossibilitiesDown(X, Y)

        ' a1004 and a1003 still hold the marks from a0465 and a0488 as well, so those digits are
        ' ruled out again here, after any reopening by the length checks.
        For a = 1 To 9
            If a1004(a) = True Or a1003(a) = True Then
                a1002(a) = True
            End If
        Next

    End Sub

    Private Function a0477() As Boolean
        ' For every tile with a single candidate, remove that candidate
        ' from the other tiles of its row and column.
        ' Returns True if anything was removed.
        Dim f1 As Integer
        Dim yy As Integer
        Dim xx As Integer
        Dim beenelim As Boolean
        For xx = 1 To 9
            For yy = 1 To 9

                ' a0481 leaves the lone candidate in the shared field a0589, and the four walks
                ' below read it. Nothing between this call and those walks changes a0589.
                f1 = a0481(xx, yy)
                If f1 = 1 Then

                    Dim eliminaterightx, eliminaterighty As Integer
                    eliminaterightx = xx + 1 : eliminaterighty = yy
                    ' forward along x
                    If eliminaterightx < 10 Then
                        Do While a0976(eliminaterightx, eliminaterighty) <> 1
                            ' Only entries that actually change set beenelim. A pass that finds
                            ' every entry already cleared therefore returns False, which ends
                            ' a0461. Tiles left with one candidate by this pass are handled later
                            ' in the same scan if they come after it, or otherwise in the next
                            ' pass.
                            If a0979(eliminaterightx, eliminaterighty, a0589) <> 0 Then
                                a0979(eliminaterightx, eliminaterighty, a0589) = 0
                                beenelim = True
                            End If
                            eliminaterightx = eliminaterightx + 1
                            If eliminaterightx = 10 Then Exit Do
                        Loop
                    End If

                    ' back along x
                    eliminaterightx = xx - 1 : eliminaterighty = yy
                    If eliminaterightx > 0 Then
                        Do While a0976(eliminaterightx, eliminaterighty) <> 1
                            If a0979(eliminaterightx, eliminaterighty, a0589) <> 0 Then
                                a0979(eliminaterightx, eliminaterighty, a0589) = 0
                                beenelim = True
                            End If
                            eliminaterightx = eliminaterightx - 1
                            If eliminaterightx = 0 Then Exit Do
                        Loop
                    End If

                    ' forward along y
                    eliminaterightx = xx : eliminaterighty = yy + 1
                    If eliminaterighty < 10 Then
                        Do While a0976(eliminaterightx, eliminaterighty) <> 1
                            If a0979(eliminaterightx, eliminaterighty, a0589) <> 0 Then
                                a0979(eliminaterightx, eliminaterighty, a0589) = 0
                                beenelim = True
                            End If
                            eliminaterighty = eliminaterighty + 1
                            If eliminaterighty = 10 Then Exit Do
                        Loop
                    End If

                    ' back along y
                    eliminaterightx = xx : eliminaterighty = yy - 1
                    If eliminaterighty > 0 Then
                        Do While a0976(eliminaterightx, eliminaterighty) <> 1
                            If a0979(eliminaterightx, eliminaterighty, a0589) <> 0 Then
                                a0979(eliminaterightx, eliminaterighty, a0589) = 0
                                beenelim = True
                            End If
                            eliminaterighty = eliminaterighty - 1
                            If eliminaterighty = 0 Then Exit Do
                        Loop
                    End If

                End If
            Next
        Next
        ' beenelim is a fresh local that starts as False on every call.
        a0477 = beenelim

    End Function

    ''' <summary>
    ''' Sets a1004(d) for each digit d placed in the across word through (X, Y), walking right and
    ''' then left from the neighbours until a block or the edge. a0980 values must be 0 (empty) or 1
    ''' to 9, since a1004 only has indexes 0 to 9. Marks are only added here, never cleared.
    ''' </summary>
    Private Sub PossibilitiesAcross(ByVal X As Integer, ByVal Y As Integer)
        ' mark digits already placed along x

        Dim greterthan10 As Integer

        greterthan10 = X + 1
        If greterthan10 < 10 Then
            Do While a0976(greterthan10, Y) <> 1
                If a0980(greterthan10, Y) > 0 Then
                    a1004(a0980(greterthan10, Y)) = True
                End If
                greterthan10 = greterthan10 + 1
                If greterthan10 = 10 Then Exit Do
            Loop
        End If

        greterthan10 = X - 1
        If greterthan10 >= 1 Then
            Do While a0976(greterthan10, Y) <> 1
                If a0980(greterthan10, Y) > 0 Then
                    a1004(a0980(greterthan10, Y)) = True
                End If
                greterthan10 = greterthan10 - 1
                If greterthan10 = 0 Then Exit Do
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Same walk as PossibilitiesAcross, along the column, marking a1003 instead.
    ''' </summary>
    Private Sub PossibilitiesDown(ByVal X As Integer, ByVal Y As Integer)
        ' mark digits already placed along y

        Dim greterthan10 As Integer
        greterthan10 = Y + 1
        If greterthan10 < 10 Then
            Do While a0976(X, greterthan10) <> 1 ' until a block
                If a0980(X, greterthan10) > 0 Then
                    a1003(a0980(X, greterthan10)) = True
                End If
                greterthan10 = greterthan10 + 1 ' move to the next square
                If greterthan10 = 10 Then Exit Do
            Loop
        End If

        greterthan10 = Y - 1
        If greterthan10 > 0 Then
            Do While a0976(X, greterthan10) <> 1
                If a0980(X, greterthan10) > 0 Then
                    a1003(a0980(X, greterthan10)) = True
                End If
                greterthan10 = greterthan10 - 1
                If greterthan10 = 0 Then Exit Do
            Loop
        End If

    End Sub

    ''' <summary>
    ''' Only entries exactly equal to 1 count. Example: entries of 1 at digits 3 and 7 give a result
    ''' of 2 with a0589 = 7. With no candidate the result is 0 and a0589 keeps its earlier value, so
    ''' callers check the count before reading a0589.
    ''' </summary>
    Private Function a0481(ByVal f As Integer, ByVal g As Integer) As Integer
        ' Returns the number of candidates in a tile and keeps the last one found in a0589

        Dim c As Integer

        a0481 = 0
        c = 1
        Do While c <> 10
            If a0979(f, g, c) = 1 Then
                a0589 = c
                a0481 = a0481 + 1
            End If
            c = c + 1
        Loop

    End Function

    ''' <summary>
    ''' Walks left to the nearest block (a0976 = 1) and returns its Across as the across sum. There
    ''' is no bound check, so a block must lie at or left of x; if (x, y) is itself a block, its own
    ''' value is returned.
    ''' </summary>
    Private Function a0483(ByVal x As Integer, ByVal y As Integer) As Integer
        Dim xxx As Integer

        xxx = x
        ' Find the clue tile of this across word
        Do While a0976(xxx, y) <> 1
            xxx = xxx - 1
        Loop
        a0483 = TotGrid(xxx, y).Across

    End Function

    ''' <summary>
    ''' Mirrors a0483 for the down word: it walks up to the nearest block and returns that block's
    ''' Down clue. A block must lie at or above y, and a block at (x, y) returns its own value.
    ''' </summary>
    Private Function a0484(ByVal x As Integer, ByVal y As Integer) As Integer
        Dim yyy As Integer

        ' Find the clue tile of this down word
        yyy = y
        Do While a0976(x, yyy) <> 1
            yyy = yyy - 1
        Loop
        a0484 = TotGrid(x, yyy).Down

    End Function

    ''' <summary>
    ''' Returns the across word's length as the number of tiles, filled or not, from just right of
    ''' its block to the next block or column 9. It leaves the count and total of the filled tiles
    ''' in a1015 and a1014. Example: block at column 2, next block at 7, and digits 5 and 2 in
    ''' columns 3 and 5 give a result of 4, a1015 = 2 and a1014 = 7. Like a0483, the leftward walk
    ''' has no bound check.
    ''' </summary>
    Private Function a0485(ByVal x As Integer, ByVal y As Integer) As Integer
        Dim count As Integer
        Dim position As Integer
        Dim xxx As Integer
        ' Find the clue tile of this across word
        xxx = x
        Do While a0976(xxx, y) <> 1
            xxx = xxx - 1
        Loop

        ' start searching from here
        position = xxx + 1
        count = 0
        ' Reset here because these fields outlive the call and IterativePossibilities reads them
        ' afterwards.
        a1014 = 0 : a1015 = 0
        Do While a0976(position, y) <> 1
            If a0980(position, y) = 0 Then

            Else
                ' count the filled tiles and their total
                a1015 = a1015 + 1
                a1014 = a1014 + a0980(position, y)
            End If
            count = count + 1
            position = position + 1
            If position = 10 Then Exit Do
        Loop
        ' word length
        a0485 = count

    End Function

End Class
End Namespace
