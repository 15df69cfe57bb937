' Checks the skin menus: number styles, backgrounds and presets. Each click must tick its item and
' write a file name into a numbered line of the settings file. The restart tests call Start rather
' than FirstStart, so the new form reads the stored choice back. The last test builds a known
' block of four white cells by hand and checks the clue totals GetTotal puts into TotGrid.
Namespace Kakuro.Tests
    Public Class SkinTests
        Inherits FormTest

        ''' <summary>
        ''' Reads a MenuItem array held in a form field, named by the field's name.
        ''' </summary>
        Private Shared Function Items(ByVal form As Form, ByVal menu As String) As MenuItem()
            Return CType(GetField(form, menu), MenuItem())
        End Function

        Private Shared Function Pick(ByVal form As Form, ByVal menu As String, ByVal text As String) As MenuItem
            ' Nothing entries are skipped before Text is read. First throws
            ' InvalidOperationException when no item has the text, so a renamed entry fails here.
            Return Items(form, menu).First(Function(m) m IsNot Nothing AndAlso m.Text = text)
        End Function

        <Fact>
        Public Sub ANumberStyleChosenFromItsMenuIsTickedStoredAndKeptAfterARestart()
            Dim form = FirstStart()
            ' The a0031 submenu must list exactly Pastel then Plain, in that order, because
            ' Assert.Equal compares the sequences item by item.
            Assert.Equal({"Pastel", "Plain"}, Item(form, "a0031").MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
            Pick(form, "a1006", "Plain").PerformClick()
            Assert.True(Pick(form, "a1006", "Plain").Checked)
            Assert.False(Pick(form, "a1006", "Pastel").Checked)
            ' The settings file is read at once, so the choice must already be on disk before the
            ' form is closed.
            Assert.Equal("ForegroundNumbersPlain.gif", Line(30))
            ' The flag must be back to False once the click has been handled.
            Assert.False(CBool(GetField(form, "m_bIgnoreClick")))
            form.Dispose()

            form = Start()
            Assert.True(Pick(form, "a1006", "Plain").Checked)
            ' Member reads ForegroundNumbers from the structure field Kakuroa0839, so this checks
            ' the loaded value and not just the tick.
            Assert.Equal("ForegroundNumbersPlain.gif", CStr(Member(form, "Kakuroa0839", "ForegroundNumbers")))
        End Sub

        <Fact>
        Public Sub ABackgroundChosenFromItsMenuIsTickedStoredAndKeptAfterARestart()
            Dim form = FirstStart()
            ' The bitmap is fetched before the click, so the pixel check sees the redraw only if
            ' the click draws into this same Bitmap object.
            Dim board = CType(GetField(form, "bmpBoard"), Bitmap)
            Pick(form, "a1007", "Pastel").PerformClick()
            Assert.True(Pick(form, "a1007", "Pastel").Checked)
            Assert.Equal("BackgroundPastel.gif", Line(18))
            ' The Pastel sheet is a plain #483040; the board bitmap is redrawn from it.
            Assert.Equal(Color.FromArgb(&H48, &H30, &H40).ToArgb(), board.GetPixel(5, 5).ToArgb())
            form.Dispose()

            form = Start()
            Assert.True(Pick(form, "a1007", "Pastel").Checked)
            ' Only one background stays ticked after the restart.
            Assert.False(Pick(form, "a1007", "Plain").Checked)
        End Sub

        <Fact>
        Public Sub APresetSetsBackgroundAndNumbersTogether()
            Dim form = FirstStart()
            Assert.Equal({"Pastel", "Plain"}, Item(form, "a0022").MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
            Pick(form, "a1008", "Plain").PerformClick()
            Assert.Equal("BackgroundPlain.gif", Line(18))
            Assert.Equal("ForegroundNumbersPlain.gif", Line(30))
            Assert.True(Pick(form, "a1008", "Plain").Checked)
            Assert.True(Pick(form, "a1007", "Plain").Checked)
            Assert.True(Pick(form, "a1006", "Plain").Checked)

            ' A background of another name leaves no preset ticked.
            Pick(form, "a1007", "Pastel").PerformClick()
            ' The background is now Pastel and the numbers are still Plain, which matches neither
            ' preset, so both preset items are unticked.
            Assert.False(Pick(form, "a1008", "Plain").Checked)
            Assert.False(Pick(form, "a1008", "Pastel").Checked)
        End Sub

        <Fact>
        Public Sub TheClueTotalsOfAKnownLayout()
            Dim form = FirstStart()
            Dim blocks = CType(GetField(form, "a0976"), Byte(,))
            Dim solution = CType(GetField(form, "a0891Kakuro"), Byte(,))
            ' Rows 8 and 9, columns 8 and 9 white: 1 2 / 3 4.
            For x = 1 To 9
                For y = 1 To 9
                    ' Every cell first becomes a block holding 0, so only the four cells set below
                    ' can add to any total.
                    blocks(x, y) = 1
                    solution(x, y) = 0
                Next
            Next
            ' Each row is column, row, digit.
            Dim values = {{8, 8, 1}, {9, 8, 2}, {8, 9, 3}, {9, 9, 4}}
            For k = 0 To 3
                blocks(values(k, 0), values(k, 1)) = 0
                solution(values(k, 0), values(k, 1)) = CByte(values(k, 2))
            Next
            CallMethod(form, "GetTotal")
            Dim totals = CType(GetField(form, "TotGrid"), Array)
            ' total reads the named field, Across or Down, of the TotGrid element at (x, y); the
            ' grid is taken as a plain Array so that GetValue can index it.
            Dim total = Function(x As Integer, y As Integer, name As String) CInt(GetField(totals.GetValue(x, y), name))
            ' Block (7,8) heads the across run (8,8),(9,8), so 1+2 = 3, and (7,9) gives 3+4 = 7.
            ' For the down runs, (8,7) gives 1+3 = 4 and (9,7) gives 2+4 = 6.
            Assert.Equal(3, total(7, 8, "Across"))
            Assert.Equal(7, total(7, 9, "Across"))
            Assert.Equal(4, total(8, 7, "Down"))
            Assert.Equal(6, total(9, 7, "Down"))
            ' (7,7) has no white cell to its right, so its across total is 0, and the white cell
            ' (8,8) carries no down total.
            Assert.Equal(0, total(7, 7, "Across"))
            Assert.Equal(0, total(8, 8, "Down"))
        End Sub
    End Class
End Namespace
