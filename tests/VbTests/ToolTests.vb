' Tests the tools menu on a fresh form for each test, since xUnit makes a new ToolTests per test
' and the field initializers call FirstStart each time. The fields keep the form's own arrays, so
' Enter writes digits and colours straight into its state without key presses. The asserts then
' read back what each menu click changed. The constructor lists the white cells column by column,
' in the same order FirstWhite uses.
Namespace Kakuro.Tests
    Public Class ToolTests
        Inherits FormTest

        ''' <summary>
        ''' Field initializers run in declaration order before the constructor body, so form is set
        ''' before the array fields read from it.
        ''' </summary>
        Private ReadOnly form As frmKakuro = FirstStart()
        Private ReadOnly cells As Integer(,) = CType(GetField(form, "a0977"), Integer(,))
        Private ReadOnly colours As Byte(,) = CType(GetField(form, "a0886"), Byte(,))
        Private ReadOnly candidates As Byte(,,) = CType(GetField(form, "a0887"), Byte(,,))
        Private ReadOnly solution As Byte(,) = CType(GetField(form, "a0891Kakuro"), Byte(,))
        Private ReadOnly white As List(Of Point) = New List(Of Point)

        Public Sub New()
            Dim blocks = CType(GetField(form, "a0976"), Byte(,))
            For x = 1 To 9
                For y = 1 To 9
                    If blocks(x, y) = 0 Then white.Add(New Point(x, y))
                Next
            Next
        End Sub

        Private Function ColourOf(ByVal cell As Point) As Integer
            Return colours(cell.X, cell.Y)
        End Function

        ''' <summary>
        ''' Writes the digit and its colour straight into the form's arrays, with colour 1 as the
        ''' default.
        ''' </summary>
        Private Sub Enter(ByVal cell As Point, ByVal digit As Integer, Optional ByVal colour As Byte = 1)
            cells(cell.X, cell.Y) = digit
            colours(cell.X, cell.Y) = colour
        End Sub

        <Fact>
        Public Sub ChangeNumberColourColoursEveryEnteredNumberOfThatDigit()
            ' white(0) and white(2) get 5 and white(1) gets 3. The a0007 caption must name digit
            ' 5, a0131 gives colour 2 to both 5s only, and a0130 sets them back to 1.
            Enter(white(0), 5) : Enter(white(1), 3) : Enter(white(2), 5)
            Assert.Equal("All Number 5s", Item(form, "a0007").Text)
            Assert.Equal("Red", Item(form, "a0131").Text)
            Click(form, "a0131")
            Assert.Equal(2, ColourOf(white(0)))
            Assert.Equal(2, ColourOf(white(2)))
            Assert.Equal(1, ColourOf(white(1)))
            Assert.Equal("Gray", Item(form, "a0130").Text)
            Click(form, "a0130")
            Assert.Equal(1, ColourOf(white(0)))
        End Sub

        <Fact>
        Public Sub ClearAllEightsClearsOnlyTheEightsAndUndoBringsThemBack()
            ' a0188 clears only the 8 and a0189 then clears the 9. Two undos take back both clears
            ' in reverse order, so the 8 returns last.
            Enter(white(0), 8) : Enter(white(1), 9)
            Click(form, "a0188")
            Assert.Equal(0, cells(white(0).X, white(0).Y))
            Assert.Equal(9, cells(white(1).X, white(1).Y))
            Click(form, "a0189")
            Assert.Equal(0, cells(white(1).X, white(1).Y))
            Click(form, "a0003")
            Click(form, "a0003")
            Assert.Equal(8, cells(white(0).X, white(0).Y))
        End Sub

        <Fact>
        Public Sub ClearCandidateThreeRemovesItFromEveryCell()
            ' Candidate 3 is marked in two cells and candidate 4 in one. a0194 clears only the 3s,
            ' and a0171 then clears the 4 too.
            candidates(white(0).X, white(0).Y, 3) = 1
            candidates(white(1).X, white(1).Y, 3) = 1
            candidates(white(1).X, white(1).Y, 4) = 1
            Assert.Equal("Clear All 3s", Item(form, "a0194").Text)
            Click(form, "a0194")
            Assert.Equal(0, CInt(candidates(white(0).X, white(0).Y, 3)))
            Assert.Equal(0, CInt(candidates(white(1).X, white(1).Y, 3)))
            Assert.Equal(1, CInt(candidates(white(1).X, white(1).Y, 4)))
            Click(form, "a0171")
            Assert.Equal(0, CInt(candidates(white(1).X, white(1).Y, 4)))
        End Sub

        <Fact>
        Public Sub ClearByColourClearsOnlyThatColourAndClearAllClearsEveryNumber()
            ' The colours are 2, 1 and 6. a0175 clears colour 2 only and resets that colour to 0,
            ' a0174 clears colour 1, and a0170 clears the rest.
            Enter(white(0), 5, 2) : Enter(white(1), 6, 1) : Enter(white(2), 7, 6)
            Click(form, "a0175")
            Assert.Equal(0, cells(white(0).X, white(0).Y))
            Assert.Equal(0, ColourOf(white(0)))
            Assert.Equal(6, cells(white(1).X, white(1).Y))
            Click(form, "a0174")
            Assert.Equal(0, cells(white(1).X, white(1).Y))
            Assert.Equal(7, cells(white(2).X, white(2).Y))
            Click(form, "a0170")
            Assert.Equal(0, cells(white(2).X, white(2).Y))
        End Sub

        <Fact>
        Public Sub UniqueCombosAndNakedSinglesPlayTheirHintsAndMarkTheGameHelped()
            ' With every cell but one filled in, that cell has one option left.
            For Each cell In white.Skip(1)
                Enter(cell, solution(cell.X, cell.Y))
            Next
            Click(form, "a0073")
            Assert.True(CType(GetField(form, "tmrHintPlayback"), Timer).Enabled)
            Assert.True(CInt(GetField(form, "a1030")) > 0)
            Assert.True(CBool(Member(form, "Kakuroa0839", "a0772")))
            Assert.Equal("1", Line(37))

            ' Typing '0' stops the playback. The board and a1030 are then reset to zero, so the
            ' a0071 hint can be seen raising a1030 again.
            Type(form, "0"c)
            Assert.False(CType(GetField(form, "tmrHintPlayback"), Timer).Enabled)
            For Each cell In white
                Enter(cell, 0)
            Next
            SetField(form, "a1030", 0)
            Click(form, "a0071")
            Assert.True(CType(GetField(form, "tmrHintPlayback"), Timer).Enabled)
            Assert.True(CInt(GetField(form, "a1030")) > 0)
        End Sub

        <Fact>
        Public Sub IndicateWrongValuesMarksAWrongEntryAndNoRightOne()
            ' A plain red marker bitmap replaces a1013, so a marked cell can be told apart by
            ' colour.
            Dim marker As New Bitmap(25, 25)
            Graphics.FromImage(marker).Clear(Color.Red)
            SetField(form, "a1013", marker)
            Dim wrong = white(0), right = white(1)
            ' solution Mod 9 + 1 is always a different digit from 1 to 9: 9 becomes 1 and 4
            ' becomes 5.
            Enter(wrong, solution(wrong.X, wrong.Y) Mod 9 + 1)
            Enter(right, solution(right.X, right.Y))
            Click(form, "a0066")
            Dim board = CType(GetField(form, "a0832"), Bitmap)
            Dim pitch = CInt(GetField(form, "CellPitch"))
            ' centre samples 8 pixels in from each cell's top-left corner at (x-1)*pitch; with a
            ' pitch of 30, cell (2,3) is sampled at (38, 68).
            Dim centre = Function(c As Point) board.GetPixel((c.X - 1) * pitch + 8, (c.Y - 1) * pitch + 8).ToArgb()
            Assert.Equal(Color.Red.ToArgb(), centre(wrong))
            Assert.NotEqual(Color.Red.ToArgb(), centre(right))
            ' Marking a wrong entry leaves its digit in place.
            Assert.Equal(solution(wrong.X, wrong.Y) Mod 9 + 1, cells(wrong.X, wrong.Y))

            Enter(wrong, 0)
            ' With the wrong entry cleared, only the correct one remains, so the check reports by
            ' a box instead.
            Dim box = Dialogs(Sub() Click(form, "a0066"), AddressOf Ok)
            Assert.Contains("No wrong values were found.", box(0))
        End Sub

        <Fact>
        Public Sub SuggestACellStartsItsPlayback()
            ' a0069 must start tmrCellBlink and set a1009 to a CELL hint whose X and Y point at a
            ' white cell.
            Click(form, "a0069")
            Assert.True(CType(GetField(form, "tmrCellBlink"), Timer).Enabled)
            Dim hint = GetField(form, "a1009")
            Assert.Equal("CELL", CStr(GetField(hint, "Type")))
            Assert.Contains(New Point(CInt(GetField(hint, "X")), CInt(GetField(hint, "Y"))), white)
        End Sub
    End Class
End Namespace
