' Builds a new Kakuro puzzle and prepares the images and colors used to draw it. a0394 starts a
' game: it clears the hint arrays, picks random values, calls a0399 to lay out the board from the
' Base digit string, then redraws and records the score base and start time. a0399 fills a0977
' with digits and a0976 with block flags and rotates or mirrors both together. It then pushes the
' occupied area toward index 9 on each axis, copies the result into a0891Kakuro and calls GetTotal
' before clearing a0977. ImageLoad cuts digit tiles and strips from one sprite sheet, and a0390
' derives ten shades from one palette color.
Option Strict Off
Option Explicit On
Imports System.Drawing.Imaging
Namespace Kakuro
Partial Public Class frmKakuro
	Inherits System.Windows.Forms.Form

#Region " Drawing Images "
    ''' <summary>
    ''' Any exception while opening fileName, such as a missing or unreadable file, makes it use the
    ''' embedded default sheet instead.
    ''' </summary>
    Private Sub ImageLoad(ByVal fileName As String)
        Dim sheet As Bitmap
        sheet = Nothing
        Try
            sheet = New Bitmap(fileName)
        Catch ex As Exception
            ResourceStream = CurrentAssembly.GetManifestResourceStream("Kakuro.DefaultForeground.gif")
            sheet = New Bitmap(ResourceStream)
        End Try
        attr = New ImageAttributes
        ' The pixel at (1,1) is both bounds of the color key, so exactly that color becomes
        ' transparent wherever attr is used, and the sheet should hold background there.
        attr.SetColorKey(sheet.GetPixel(1, 1), sheet.GetPixel(1, 1))

        Dim column As Integer
        Dim gfx As Graphics
        ' Tiles sit on an 18-pixel pitch in landscape (17-pixel tile plus one separator pixel) and
        ' a 26-pixel pitch otherwise. Row b of the tile grid is digit b and column picks one of
        ' seven variants, so b = 3, column = 2 in landscape reads from (413, 343).
        If Display.Landscape = True Then
            For b = 1 To 9
                For column = 0 To 6
                    ' In landscape both arrays receive the same small 17x17 tiles.
                    a0874(b, column) = New Bitmap(17, 17) : gfx = Graphics.FromImage(a0874(b, column)) : gfx.DrawImage(sheet, New Rectangle(0, 0, 17, 17), New Rectangle(377 + column * 18, 307 + (b - 1) * 18, 17, 17), GraphicsUnit.Pixel) : gfx.Dispose()
                    a0875(b, column) = New Bitmap(17, 17) : gfx = Graphics.FromImage(a0875(b, column)) : gfx.DrawImage(sheet, New Rectangle(0, 0, 17, 17), New Rectangle(377 + column * 18, 307 + (b - 1) * 18, 17, 17), GraphicsUnit.Pixel) : gfx.Dispose()
                Next
            Next
            ' Two 53x5 strips cut from stacked rows of the sheet at y = 284 and y = 290.
            a0877 = New Bitmap(53, 5) : gfx = Graphics.FromImage(a0877) : gfx.DrawImage(sheet, New Rectangle(0, 0, 53, 5), New Rectangle(455, 284, 53, 5), GraphicsUnit.Pixel) : gfx.Dispose()
            a0876 = New Bitmap(53, 5) : gfx = Graphics.FromImage(a0876) : gfx.DrawImage(sheet, New Rectangle(0, 0, 53, 5), New Rectangle(455, 290, 53, 5), GraphicsUnit.Pixel) : gfx.Dispose()
        Else
            For b = 1 To 9
                For column = 0 To 6
                    ' Outside landscape a0874 gets large 25x25 tiles from the top of the sheet,
                    ' while a0875 still gets the small 17x17 ones, so a0875 is the same in both
                    ' layouts.
                    a0874(b, column) = New Bitmap(25, 25) : gfx = Graphics.FromImage(a0874(b, column)) : gfx.DrawImage(sheet, New Rectangle(0, 0, 25, 25), New Rectangle(377 + column * 26, 1 + (b - 1) * 26, 25, 25), GraphicsUnit.Pixel) : gfx.Dispose()
                    a0875(b, column) = New Bitmap(17, 17) : gfx = Graphics.FromImage(a0875(b, column)) : gfx.DrawImage(sheet, New Rectangle(0, 0, 17, 17), New Rectangle(377 + column * 18, 307 + (b - 1) * 18, 17, 17), GraphicsUnit.Pixel) : gfx.Dispose()
                Next
            Next
            ' Portrait strips are 71x7, both at x = 377 and stacked at y = 284 and y = 292.
            a0877 = New Bitmap(71, 7) : gfx = Graphics.FromImage(a0877) : gfx.DrawImage(sheet, New Rectangle(0, 0, 71, 7), New Rectangle(377, 284, 71, 7), GraphicsUnit.Pixel) : gfx.Dispose()
            a0876 = New Bitmap(71, 7) : gfx = Graphics.FromImage(a0876) : gfx.DrawImage(sheet, New Rectangle(0, 0, 71, 7), New Rectangle(377, 292, 71, 7), GraphicsUnit.Pixel) : gfx.Dispose()
        End If
        ' The sheet can be disposed here because each tile and strip was drawn into its own
        ' bitmap.
        sheet.Dispose()

    End Sub
#End Region

#Region " Private Control Drawing Variables "
#End Region

#Region " Playing "
#End Region

#Region " Consts "
#End Region

#Region " Private Form Variables "

    'Colors

    'Foreground Number Colors

#End Region

#Region " Set Foreground Colors "

    ''' <summary>
    ''' Sets a base RGB color from a palette index and derives ten progressively darker shades,
    ''' a0830 brightest through a0821 darkest. Indices n and n + 22 for n from 1 to 22 give the same
    ''' color and 0 gives gray; any other index leaves a1044, a1045 and a1046 as the previous call
    ''' left them.
    ''' </summary>
    Public Sub a0390(ByVal colorIndex As Integer)
        'Set Color Palette Indexes
        Dim shadeStep As Integer = 17
        Select Case colorIndex
            Case 0
                a1044 = 130 : a1045 = 130 : a1046 = 130
            Case 1, 23
                a1044 = 255 : a1045 = 0 : a1046 = 0
            Case 2, 24
                a1044 = 255 : a1045 = 130 : a1046 = 0
            Case 3, 25
                a1044 = 255 : a1045 = 255 : a1046 = 0
            Case 4, 26
                a1044 = 0 : a1045 = 227 : a1046 = 0
            Case 5, 27
                a1044 = 0 : a1045 = 162 : a1046 = 0
            Case 6, 28
                a1044 = 173 : a1045 = 166 : a1046 = 0
            Case 7, 29
                a1044 = 231 : a1045 = 227 : a1046 = 148
            Case 8, 30
                a1044 = 82 : a1045 = 105 : a1046 = 148
            Case 9, 31
                a1044 = 0 : a1045 = 255 : a1046 = 255
            Case 10, 32
                a1044 = 0 : a1045 = 105 : a1046 = 255
            Case 11, 33
                a1044 = 255 : a1045 = 0 : a1046 = 255
            Case 12, 34
                a1044 = 215 : a1045 = 0 : a1046 = 0
            Case 13, 35
                a1044 = 215 : a1045 = 90 : a1046 = 0
            Case 14, 36
                a1044 = 215 : a1045 = 215 : a1046 = 0
            Case 15, 37
                a1044 = 0 : a1045 = 187 : a1046 = 0
            Case 16, 38
                a1044 = 0 : a1045 = 122 : a1046 = 0
            Case 17, 39
                a1044 = 133 : a1045 = 126 : a1046 = 0
            Case 18, 40
                a1044 = 191 : a1045 = 187 : a1046 = 108
            Case 19, 41
                a1044 = 42 : a1045 = 65 : a1046 = 108
            Case 20, 42
                a1044 = 0 : a1045 = 215 : a1046 = 215
            Case 21, 43
                a1044 = 0 : a1045 = 65 : a1046 = 215
            Case 22, 44
                a1044 = 215 : a1045 = 0 : a1046 = 215
        End Select
        ' Each later step lowers a channel by 17 only if it stays at zero or above, so a channel
        ' below 17 never changes. For index 0 the gray runs 130, 113, 96, 79, 62, 45, 28, 11, then
        ' stays 11 for a0822 and a0821.
        a0830 = Color.FromArgb(a1044, a1045, a1046)
        If a1044 - shadeStep >= 0 Then a1044 = a1044 - shadeStep
        If a1045 - shadeStep >= 0 Then a1045 = a1045 - shadeStep
        If a1046 - shadeStep >= 0 Then a1046 = a1046 - shadeStep
        a0829 = Color.FromArgb(a1044, a1045, a1046)
        If a1044 - shadeStep >= 0 Then a1044 = a1044 - shadeStep
        If a1045 - shadeStep >= 0 Then a1045 = a1045 - shadeStep
        If a1046 - shadeStep >= 0 Then a1046 = a1046 - shadeStep
        a0828 = Color.FromArgb(a1044, a1045, a1046)
        If a1044 - shadeStep >= 0 Then a1044 = a1044 - shadeStep
        If a1045 - shadeStep >= 0 Then a1045 = a1045 - shadeStep
        If a1046 - shadeStep >= 0 Then a1046 = a1046 - shadeStep
        a0827 = Color.FromArgb(a1044, a1045, a1046)
        If a1044 - shadeStep >= 0 Then a1044 = a1044 - shadeStep
        If a1045 - shadeStep >= 0 Then a1045 = a1045 - shadeStep
        If a1046 - shadeStep >= 0 Then a1046 = a1046 - shadeStep
        a0826 = Color.FromArgb(a1044, a1045, a1046)
        If a1044 - shadeStep >= 0 Then a1044 = a1044 - shadeStep
        If a1045 - shadeStep >= 0 Then a1045 = a1045 - shadeStep
        If a1046 - shadeStep >= 0 Then a1046 = a1046 - shadeStep
        a0825 = Color.FromArgb(a1044, a1045, a1046)
        If a1044 - shadeStep >= 0 Then a1044 = a1044 - shadeStep
        If a1045 - shadeStep >= 0 Then a1045 = a1045 - shadeStep
        If a1046 - shadeStep >= 0 Then a1046 = a1046 - shadeStep
        a0824 = Color.FromArgb(a1044, a1045, a1046)
        If a1044 - shadeStep >= 0 Then a1044 = a1044 - shadeStep
        If a1045 - shadeStep >= 0 Then a1045 = a1045 - shadeStep
        If a1046 - shadeStep >= 0 Then a1046 = a1046 - shadeStep
        a0823 = Color.FromArgb(a1044, a1045, a1046)
        If a1044 - shadeStep >= 0 Then a1044 = a1044 - shadeStep
        If a1045 - shadeStep >= 0 Then a1045 = a1045 - shadeStep
        If a1046 - shadeStep >= 0 Then a1046 = a1046 - shadeStep
        a0822 = Color.FromArgb(a1044, a1045, a1046)
        If a1044 - shadeStep >= 0 Then a1044 = a1044 - shadeStep
        If a1045 - shadeStep >= 0 Then a1045 = a1045 - shadeStep
        If a1046 - shadeStep >= 0 Then a1046 = a1046 - shadeStep
        ' The channel fields are left at the darkest values, so reading them after this method
        ' gives the a0821 color, not the base color.
        a0821 = Color.FromArgb(a1044, a1045, a1046)
    End Sub
#End Region
    ''' <summary>
    ''' Checks the number-style menu item whose text matches the saved ForegroundNumbers setting,
    ''' after dropping the 17-character prefix and the last four characters.
    ''' </summary>
    Private Sub SetNumberMenuCheck()
        Dim index As Integer
        Dim lenFG As Integer
        lenFG = Len(Kakuroa0839.ForegroundNumbers)
        If Mid(Kakuroa0839.ForegroundNumbers, 1, 17) = "ForegroundNumbers" Then
            Dim menuText As String
            ' Example: a 25-character value gives Mid(..., 18, 4), the four characters between the
            ' prefix and the final four.
            menuText = Mid(Kakuroa0839.ForegroundNumbers, 18, lenFG - 21)
            For index = 1 To 30
                ' Only the first match among items 1 to 30 is checked; no item is unchecked here,
                ' and with no match nothing changes.
                If a1006(index).Text = menuText Then a1006(index).Checked = True : Exit For
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same matching for the skin menu, without a prefix test: the first ten and last four
    ''' characters of Background are dropped, so a 24-character value gives Mid(..., 11, 10).
    ''' </summary>
    Private Sub SetSkinMenuCheck()
        Dim index As Integer
        Dim lenBG As Integer
        lenBG = Len(Kakuroa0839.Background)
        Dim menuText As String
        menuText = Mid(Kakuroa0839.Background, 11, lenBG - 14)
        For index = 1 To 30
            If a1007(index).Text = menuText Then a1007(index).Checked = True : Exit For
        Next
    End Sub

#Region " Start Kakuro "
    ''' <summary>
    ''' Starts a new game at the given level, blocking repeated starts, and builds, draws and times
    ''' the new puzzle.
    ''' </summary>
    Private Sub a0394(ByVal level As Integer)
        a0250()
        ' When a1055 is set after a0250, a message is shown and no game starts; a0781 is raised
        ' only while the message box is open.
        If a1055 = True Then
            Kakuroa0839.a0781 = True
            MsgBox(a0576, MsgBoxStyle.Information, a0573)
            Kakuroa0839.a0781 = False
            Exit Sub
        End If
        GC.Collect()
        ' a0731 stays True for the whole of generation and is cleared only after the score base
        ' and timer are set.
        Kakuroa0839.a0731 = True
        a0260()
        ' m_bIgnoreClick blocks re-entry while generation runs. The normal path clears it only at the end.
        If m_bIgnoreClick = True Then Exit Sub
        m_bIgnoreClick = True
        Kakuroa0839.a0792 = level
        Kakuroa0839.a0772 = False
        a0226()
        ' Changes to a0567 are made between a0226 and a0225, and each group of them in this method
        ' keeps that order.
        a0567.a0695 = "0"
        a0567.a0681 = Kakuroa0839.a0792
        a0225()
        Cursor.Current = Cursors.WaitCursor
        ' Both hint arrays are cleared before the new layout is built so nothing from the previous
        ' puzzle remains.
        a0397()
        a0398()
        Randomize()
        ' CInt rounds to nearest, so Rnd() * 8 + 1 gives 1 to 9 with the end values about half as
        ' likely as the others. ia0890 likewise gives 1 to 5, exactly the cases a0399 handles, and
        ' a0592 gives 1 to 30000.
        a0936 = CInt(Rnd() * 8 + 1)
        a0937 = CInt(Rnd() * 8 + 1)
        ia0890 = CInt(Rnd() * 4 + 1)
        a0592 = CInt(Rnd() * 29999 + 1)
        ' a0399 must run after the random values are set because it reads ia0890 to pick the
        ' transform.
        a0399()
        RedrawBoard()
        Cursor.Current = Cursors.Default
        m_bIgnoreClick = False
        flga0891 = True
        ' Score base grows with the cube of level + 1 and the square of a0574. Example: level 1
        ' and a0574 = 2 give 8 * 4 * 10 + 500 = 820.
        a0879 = ((Kakuroa0839.a0792 + 1) ^ 3) * (a0574 ^ 2) * 10 + 500
        Kakuroa0839.a0789 = a0879
        a0226()
        a0567.a0667 = a0879
        a0567.a0692 = Kakuroa0839.a0789
        a0567.a0663 = "0"
        ' a0881 and dblTIME mark the start of the timed game.
        a0881 = Now
        dblTIME = 0
        Kakuroa0839.a0731 = False
        a0396()
        Kakuroa0839.a0780 = False
        a0567.a0684 = "0"
        a0225()
    End Sub
    ''' <summary>
    ''' Re-enables the board for input and clears a0780 together with the matching a0567.a0684 value
    ''' inside the a0226/a0225 bracket.
    ''' </summary>
    Private Sub a0396()
        picBoard.Enabled = True
        Kakuroa0839.a0780 = False
        a0226()
        a0567.a0684 = "0"
        a0225()
    End Sub
#End Region

#Region " Formatting Initial Kakuro "
    ''' <summary>
    ''' Clears a0886 over the 9x9 board, indexes 1 to 9.
    ''' </summary>
    Private Sub a0397()
        Dim d, f As Integer
        For d = 1 To 9
            For f = 1 To 9
                a0886(d, f) = 0 'Set to 0 - no squares have hints.
            Next
        Next
    End Sub

    ''' <summary>
    ''' Clears the 9x9x9 array a0887 over indexes 1 to 9 in each dimension.
    ''' </summary>
    Private Sub a0398()
        Dim d, f, h As Integer
        For f = 1 To 9
            For d = 1 To 9
                For h = 1 To 9
                    a0887(f, d, h) = 0
                Next
            Next
        Next
    End Sub
#End Region

#Region " Formatting Generated Kakuro "
    Private Sub a0399()
        'Formatting The Kakuro Matrix And Solving It
        'First - Convert the predetermined grayed out area
        'into the Kakuro Format
        a0421()

        Dim d, f As Integer
        Dim digit As String
        For d = 1 To 9
            For f = 1 To 9
                ' Base is read with d changing fastest: cell (d, f) is character d + (f - 1) * 9,
                ' so (2, 3) is character 20. Base needs at least 81 characters, each a digit, or
                ' CInt fails.
                digit = Mid(Base, d + (f - 1) * 9, 1)
                'Should get 0-9
                If digit <> "0" Then
                    ' A nonzero digit gives an open cell (a0976 = 0) holding that value; a 0 gives
                    ' a block (a0976 = 1) with value 0.
                    a0977(d, f) = CInt(digit)
                    a0976(d, f) = 0
                Else
                    a0977(d, f) = 0
                    a0976(d, f) = 1
                End If
            Next
        Next

        'Variables
        Dim firstRow, colCount, shiftRight, shiftLeft, firstCol, rowCount, transform As Integer

        'Rotate / Reflect
        transform = ia0890
        ' Two clockwise quarter turns and two counter-clockwise ones give the same half turn, so
        ' cases 1, 3 and 5 all produce one layout and only cases 2 and 4 differ from it.
        Select Case ia0890
            Case 1
                'Rotate 180
                a0409(False) : a0409(False)
            Case 2
                'mirror image (flavor 1)
                a0410(False)
            Case 3
                'Rotate 180
                a0411(False) : a0411(False)
            Case 4
                'mirror image (flavor 2)
                a0412(False)
            Case 5
                'rotate 90 X 2
                a0409(False) : a0409(False)
        End Select
        'Find blockline from which to start
        rowCount = a0416()
        colCount = a0418()
        firstRow = a0414()
        firstCol = a0415()
        'Set maximum shift
        shiftLeft = 10 - (firstCol + colCount)
        ' When the occupied rows are contiguous, firstRow + rowCount - 1 is the last one, so
        ' shiftRight is the empty space after the pattern. Example: rows 2 to 6 give 10 - (2 + 5)
        ' = 3, moving them to rows 5 to 9. Values outside 1 to 7, including 10 from an all-zero
        ' grid, cause no shift.
        shiftRight = 10 - (firstRow + rowCount)
        Select Case shiftRight
            Case 1
                a0406()
            Case 2
                a0406() : a0406()
            Case 3
                a0406() : a0406() : a0406()
            Case 4
                a0406() : a0406() : a0406() : a0406()
            Case 5
                a0406() : a0406() : a0406() : a0406() : a0406()
            Case 6
                a0406() : a0406() : a0406() : a0406() : a0406() : a0406()
            Case 7
                a0406() : a0406() : a0406() : a0406() : a0406() : a0406() : a0406()
        End Select
        'Shift Left
        Select Case shiftLeft
            ' shiftLeft is worked out the same way along the second index, and a0408 moves content
            ' toward larger second indexes, so the pattern ends against index 9 there too.
            Case 1
                a0408()
            Case 2
                a0408() : a0408()
            Case 3
                a0408() : a0408() : a0408()
            Case 4
                a0408() : a0408() : a0408() : a0408()
            Case 5
                a0408() : a0408() : a0408() : a0408() : a0408()
            Case 6
                a0408() : a0408() : a0408() : a0408() : a0408() : a0408()
            Case 7
                a0408() : a0408() : a0408() : a0408() : a0408() : a0408() : a0408()
        End Select


        ' a0891Kakuro keeps the final digit layout, while a0976 keeps the matching block flags.
        For d = 1 To 9
            For f = 1 To 9
                a0891Kakuro(d, f) = a0977(d, f)
            Next
        Next


        ' GetTotal runs while a0977 still holds the transformed layout. a0977 is zeroed right after,
        ' so later code must read a0891Kakuro instead.
        GetTotal()

        For d = 1 To 9
            For f = 1 To 9
                a0977(d, f) = 0
            Next
        Next
    End Sub
#End Region

#Region " Shifting Left / Right Procedures "
    ''' <summary>
    ''' Moves every value and block flag one step toward a larger first index. Row 1 is filled from
    ''' index 0 of the copies, which is 0 in kakuro2 and 1 in kakuro2_block, so it becomes an empty
    ''' block; row 9's old content is dropped.
    ''' </summary>
    Private Sub a0406()
        'shift right
        Dim kakuro2(9, 9) As Integer, kakuro2_block(10, 10) As Integer
        Dim i, J As Integer
        ' The block copy is prefilled with 1 so any index outside 1 to 9 reads as a block.
        For i = 0 To 10
            For J = 0 To 10
                kakuro2_block(i, J) = 1 'Set block array to 1 (block)
            Next
        Next

        For i = 1 To 9
            For J = 1 To 9
                kakuro2(i, J) = a0977(i, J)
                kakuro2_block(i, J) = a0976(i, J)
            Next
        Next
        For i = 1 To 9
            For J = 1 To 9
                a0977(i, J) = kakuro2(i - 1, J)
                a0976(i, J) = kakuro2_block(i - 1, J)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Same as a0406 along the second index: (i, J) takes (i, J - 1), column 1 becomes an empty
    ''' block and column 9's content is dropped.
    ''' </summary>
    Private Sub a0408()
        'shift Left
        Dim kakuro2(9, 9) As Integer, kakuro2_block(10, 10) As Integer
        Dim i, J As Integer
        For i = 0 To 10
            For J = 0 To 10
                kakuro2_block(i, J) = 1 'Set block array to 1 (block)
            Next
        Next

        For i = 1 To 9
            For J = 1 To 9
                kakuro2(i, J) = a0977(i, J)
                kakuro2_block(i, J) = a0976(i, J)
            Next
        Next
        For i = 1 To 9
            For J = 1 To 9
                a0977(i, J) = kakuro2(i, J - 1)
                a0976(i, J) = kakuro2_block(i, J - 1)
            Next
        Next
    End Sub
#End Region

#Region " Rotate Clockwise / Counter Clockwise / Mirror - Images Procedures "
    ''' <summary>
    ''' Gives both grids a quarter turn with new (i, k) = old (k, 10 - i): new (1, 1) comes from old
    ''' (1, 9) and new (9, 1) from old (1, 1). Copies are taken first so no write reads an already
    ''' overwritten cell.
    ''' </summary>
    Private Sub a0409(ByVal flag As Boolean)
        Dim k As Integer
        'rotate clockwise
        Dim kakuro2(9, 9) As Integer, kakuro2_block(9, 9) As Integer
        Dim i, J As Integer
        For i = 1 To 9
            For J = 1 To 9
                kakuro2(i, J) = a0977(i, J)
                kakuro2_block(i, J) = a0976(i, J)
            Next
        Next
        For k = 1 To 9
            For i = 1 To 9
                a0977(i, k) = kakuro2(k, 10 - i)
                a0976(i, k) = kakuro2_block(k, 10 - i)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reverses the first index of both grids: old (i, J) moves to (10 - i, J), so rows 1 and 9
    ''' swap and row 5 stays.
    ''' </summary>
    Private Sub a0410(ByVal flag As Boolean)
        'Mirror Image in Y Axis
        Dim kakuro2(9, 9) As Integer, kakuro2_block(9, 9) As Integer
        Dim i, J As Integer
        For i = 1 To 9
            For J = 1 To 9
                kakuro2(10 - i, J) = a0977(i, J)
                kakuro2_block(10 - i, J) = a0976(i, J)
            Next
        Next
        For i = 1 To 9
            For J = 1 To 9
                a0977(i, J) = kakuro2(i, J)
                a0976(i, J) = kakuro2_block(i, J)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Quarter turn opposite to a0409, new (k, i) = old (10 - i, k), so new (1, 1) comes from old
    ''' (9, 1); applying it after a0409 restores the grid.
    ''' </summary>
    Private Sub a0411(ByVal flag As Boolean)
        'rotate counter clockwise
        Dim i, J, k As Integer
        Dim kakuro2(9, 9) As Integer, kakuro2_block(9, 9) As Integer
        For i = 1 To 9
            For J = 1 To 9
                kakuro2(i, J) = a0977(i, J)
                kakuro2_block(i, J) = a0976(i, J)
            Next
        Next
        For k = 1 To 9
            For i = 1 To 9
                a0977(k, i) = kakuro2(10 - i, k)
                a0976(k, i) = kakuro2_block(10 - i, k)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reverses the second index of both grids: old (i, J) moves to (i, 10 - J).
    ''' </summary>
    Private Sub a0412(ByVal flag As Boolean)
        'Mirror Image in X Axis
        Dim i, J As Integer
        Dim kakuro2(9, 9) As Integer, kakuro2_block(9, 9) As Integer
        For i = 1 To 9
            For J = 1 To 9
                kakuro2(i, 10 - J) = a0977(i, J)
                kakuro2_block(i, 10 - J) = a0976(i, J)
            Next
        Next
        For i = 1 To 9
            For J = 1 To 9
                a0977(i, J) = kakuro2(i, J)
                a0976(i, J) = kakuro2_block(i, J)
            Next
        Next
    End Sub
#End Region

#Region " Finding Starting Rows And Columns Function "
    ''' <summary>
    ''' Returns the smallest first index holding a nonzero value in a0977, or 0 when the grid is all
    ''' zero since the result is then never set. Block flags in a0976 are not read.
    ''' </summary>
    Private Function a0414() As Integer
        Dim i, J As Integer
        For i = 1 To 9
            For J = 1 To 9
                If a0977(i, J) <> 0 Then a0414 = i : Exit Function
            Next
        Next
    End Function

    ''' <summary>
    ''' Same search along the second index, returning 0 for an all-zero grid.
    ''' </summary>
    Private Function a0415() As Integer
        Dim i, J As Integer
        For J = 1 To 9
            For i = 1 To 9
                If a0977(i, J) <> 0 Then a0415 = J : Exit Function
            Next
        Next
    End Function


    ''' <summary>
    ''' Counts first-index rows holding at least one nonzero value; gaps are not counted, so this
    ''' equals the span of the pattern only when its rows are contiguous.
    ''' </summary>
    Private Function a0416() As Integer
        Dim i, J As Integer
        Dim found As Boolean

        Dim count As Integer = 0
        For i = 1 To 9
            found = False
            For J = 1 To 9
                If a0977(i, J) <> 0 Then found = True
            Next
            If found = True Then count = count + 1
        Next
        a0416 = count
    End Function

    ''' <summary>
    ''' Same count along the second index, with the same caveat about gaps.
    ''' </summary>
    Private Function a0418() As Integer
        Dim i, J As Integer
        Dim found As Boolean

        Dim count As Integer = 0
        For J = 1 To 9
            found = False
            For i = 1 To 9
                If a0977(i, J) <> 0 Then found = True
            Next
            If found = True Then count = count + 1
        Next
        a0418 = count
    End Function
#End Region
End Class
End Namespace
