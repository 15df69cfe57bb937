' Plays the game end to end through menu clicks, key events and message boxes, and every test
' starts a fresh form with FirstStart. The tests cover the first start, digit and candidate entry,
' saving and restoring across a restart, keeping settings, undo, the registration and trial
' checks, the clock and status panel, help, new games and solving a board. Before calling Start
' again, the restart tests either dispose the first form or click a0137, so the second form reads
' the settings file the first one wrote. Steps that open boxes go through Dialogs, which closes
' each box and returns its text for Contains checks.
Namespace Kakuro.Tests
    Public Class StartTests
        Inherits FormTest

        ''' <summary>
        ''' Reads a0977, the grid typed digits land in, again at each call.
        ''' </summary>
        Private Shared Function Cells(ByVal form As Form) As Integer(,)
            Return CType(GetField(form, "a0977"), Integer(,))
        End Function

        <Fact>
        Public Sub TheFirstStartBringsUpASimpleBoardThatTakesDigitsFromTheKeys()
            Dim form = FirstStart()
            ' A first start writes a settings file of exactly 133 lines, and a later test checks
            ' that a changed setting keeps that count.
            Assert.Equal(133, File.ReadAllLines(Settings).Length)
            Assert.Equal(3, CInt(GetField(form, "a0574")))
            Assert.Equal(0, CInt(Member(form, "Kakuroa0839", "a0792")))
            Dim solution = CType(GetField(form, "a0891Kakuro"), Byte(,))
            Dim blocks = CType(GetField(form, "a0976"), Byte(,))
            Dim white = 0
            For x = 1 To 9
                For y = 1 To 9
                    If blocks(x, y) = 0 Then white += 1 : Assert.InRange(solution(x, y), 1, 9)
                Next
            Next
            ' The default board has size 3, so it has at most nine white cells, and it must have
            ' at least five.
            Assert.InRange(white, 5, 9)

            ' FirstWhite scans column by column, so this is the topmost white cell in the leftmost
            ' column that has one.
            Dim cell = FirstWhite(form)
            ' MoveTo presses Left and Up eight times to reach (1,1) from any cell, then steps
            ' right x-1 times and down y-1 times.
            MoveTo(form, cell.X, cell.Y)
            Dim cursor = GetField(form, "CursorCell")
            Assert.Equal(cell.X, CInt(GetField(cursor, "X")))
            ' Type calls OnKeyPress directly, so no keyboard focus is needed.
            Type(form, "5"c)
            Assert.Equal(5, Cells(form)(cell.X, cell.Y))
            Type(form, "0"c)
            Assert.Equal(0, Cells(form)(cell.X, cell.Y))
            ' A letter key also enters a value: 'c' must leave 9 in the cell.
            Type(form, "c"c)
            Assert.Equal(9, Cells(form)(cell.X, cell.Y))
        End Sub

        <Fact>
        Public Sub EnterTogglesCandidateModeWhereADigitMarksACandidate()
            Dim form = FirstStart()
            Dim cell = FirstWhite(form)
            MoveTo(form, cell.X, cell.Y)
            ' After Enter, a digit toggles candidate 4 at index (x, y, 4) and leaves the cell's
            ' value at 0, and typing it again clears the mark.
            Press(form, Keys.Enter)
            Type(form, "4"c)
            Dim candidates = CType(GetField(form, "a0887"), Byte(,,))
            Assert.Equal(1, candidates(cell.X, cell.Y, 4))
            Assert.Equal(0, Cells(form)(cell.X, cell.Y))
            Type(form, "4"c)
            Assert.Equal(0, candidates(cell.X, cell.Y, 4))
        End Sub

        <Fact>
        Public Sub ExitSavesTheBoardAndTheNextStartRestoresIt()
            Dim form = FirstStart()
            Dim cell = FirstWhite(form)
            MoveTo(form, cell.X, cell.Y)
            Type(form, "7"c)
            ' Clone gives a separate copy, so the last check compares values with the restored
            ' solution.
            Dim solution = CType(GetField(form, "a0891Kakuro"), Byte(,)).Clone()
            Click(form, "a0137")
            Assert.Equal(New String("0"c, 81), Line(21).Replace("7", "0"))

            form = Start()
            Assert.Equal(7, Cells(form)(cell.X, cell.Y))
            ' Assert.Equal on two arrays compares them cell by cell.
            Assert.Equal(solution, GetField(form, "a0891Kakuro"))
        End Sub

        <Fact>
        Public Sub ASettingSurvivesARestartThroughTheRecord()
            Dim form = FirstStart()
            Assert.True(Item(form, "a0035").Checked)
            Click(form, "a0035")
            Assert.False(Item(form, "a0035").Checked)
            Assert.Equal("0", Line(28))
            Assert.Equal(133, File.ReadAllLines(Settings).Length)
            form.Dispose()

            form = Start()
            Assert.False(Item(form, "a0035").Checked)
            ' After the restart, both the menu tick and member a0729 of Kakuroa0839 must be False.
            Assert.False(CBool(Member(form, "Kakuroa0839", "a0729")))
        End Sub

        <Fact>
        Public Sub UndoTakesTheLastEntryBack()
            Dim form = FirstStart()
            Dim cell = FirstWhite(form)
            MoveTo(form, cell.X, cell.Y)
            Type(form, "2"c)
            Type(form, "6"c)
            ' Two entries in one cell are undone one at a time, 6 back to 2 and then 2 back to 0,
            ' and a third undo only shows a box.
            Click(form, "a0003")
            Assert.Equal(2, Cells(form)(cell.X, cell.Y))
            Click(form, "a0003")
            Assert.Equal(0, Cells(form)(cell.X, cell.Y))
            ' With one handler, Dialogs also asserts that exactly one modal box opened.
            Dim box = Dialogs(Sub() Click(form, "a0003"), AddressOf Ok)
            Assert.Contains("Nothing to undo.", box(0))
        End Sub

        <Fact>
        Public Sub AWrongRegistrationKeyIsRefused()
            Dim form = FirstStart()
            Click(form, "a0012")
            Dim serial = CType(GetField(form, "a0142"), Label).Text
            ' The serial is K, three non-space characters, then three groups of four joined by
            ' hyphens, and a0257 must return the same characters without the hyphens.
            Assert.Matches("^K\S{3}-\S{4}-\S{4}-\S{4}$", serial)
            Assert.Equal(serial.Replace("-", ""), CStr(CallMethod(form, "a0257")))
            CType(GetField(form, "a0141"), TextBox).Text = "KS1234567890"
            Dim box = Dialogs(Sub() Click(form, "a0137"), AddressOf Ok)
            Assert.Contains("not a valid registration code", box(0))
            Assert.False(CBool(GetField(form, "a0913")))
            Assert.True(Item(form, "a0012").Enabled)
            Assert.Equal("", Line(1))
        End Sub

        <Fact>
        Public Sub TheTrialRefusesDigitsAndLevelsOnceItsThreeDaysAreOver()
            Dim form = FirstStart()
            Assert.Equal("Register (3 Days Left)", Item(form, "a0012").Text)
            ' Even with days left, clicking a0161 in the trial opens a refusal box.
            Dim box = Dialogs(Sub() Click(form, "a0161"), AddressOf Ok)
            Assert.Contains("not available in the trial", box(0))

            ' A date four days back goes through a0227 and is stored as text in member a0670 of
            ' a0567. After a0250 runs, a1055 must be True and the item must show 0 days left.
            Dim past = CDbl(CallMethod(form, "a0227", CStr(DateValue(CStr(Now.AddDays(-4))))))
            SetMember(form, "a0567", "a0670", CStr(past))
            CallMethod(form, "a0250")
            Assert.True(CBool(GetField(form, "a1055")))
            Assert.Equal("Register (0 Days Left)", Item(form, "a0012").Text)
            Dim cell = FirstWhite(form)
            ' The cursor is set through its fields, not with MoveTo.
            SetField(form, "intKeypada0501", cell.X)
            SetField(form, "intKeypada0502", cell.Y)
            box = Dialogs(Sub() Type(form, "5"c), AddressOf Ok)
            Assert.Contains("trial of Kakuro is over", box(0))
            ' The refused digit leaves the cell empty.
            Assert.Equal(0, Cells(form)(cell.X, cell.Y))
        End Sub

        <Fact>
        Public Sub TheClockAddsPlayTimeAndTheStatusPanelShowsTimeAndScore()
            Dim form = FirstStart()
            Dim before = CDbl(GetField(form, "dblTIME"))
            Dim score = CDbl(GetField(form, "a0879"))
            ' Setting a0881 five seconds back makes one tick add between 5 and 6 seconds to
            ' dblTIME, leaving room for time spent in the call, and the tick takes exactly 1 off
            ' the score.
            SetField(form, "a0881", Now.AddSeconds(-5))
            CallMethod(form, "tmrClock_Tick", form, EventArgs.Empty)
            Assert.InRange(CDbl(GetField(form, "dblTIME")) - before, 5, 6)
            Assert.Equal(score - 1, CDbl(GetField(form, "a0879")))
            ' Assert.Same checks that the panel shows the bmpStatus object itself and not a copy.
            Assert.Same(GetField(form, "bmpStatus"), CType(GetField(form, "StatusPanel"), PictureBox).Image)

            ' The score and its badge are drawn below the time line, in the part of the image the panel shows.
            Dim panel = CType(GetField(form, "StatusPanel"), PictureBox)
            ' shown collects every pixel of the panel image from row 20 down, within the panel's
            ' width and height.
            Dim shown = Function()
                            Dim pixels As New List(Of Integer)
                            For x = 0 To panel.Width - 1
                                For y = 20 To panel.Height - 1
                                    pixels.Add(CType(panel.Image, Bitmap).GetPixel(x, y).ToArgb())
                                Next
                            Next
                            Return pixels
                        End Function
            Dim withScore = shown()
            ' Clicking a0036 must change some of those pixels.
            Click(form, "a0036")
            Assert.NotEqual(withScore, shown())

            ' 3725 seconds is 1 h 2 min 5 s: with a0840 set there are four fields, "00:01:02:05",
            ' and with it False there are three.
            Assert.Equal("00:01:02:05", CStr(CallMethod(form, "FormatTime", 3725.0)))
            SetMember(form, "Kakuroa0839", "a0840", False)
            Assert.Equal("01:02:05", CStr(CallMethod(form, "FormatTime", 3725.0)))
            SetField(form, "a0879", 1234.0)
            ' FormatScore pads to seven digits, so 1234 becomes 0001234.
            Assert.Equal("0001234", CStr(CallMethod(form, "FormatScore")))
        End Sub

        <Fact>
        Public Sub HelpOpensTheBundledPage()
            Dim form = FirstStart()
            Assert.True(File.Exists(CStr(GetField(form, "AppFolder")) & "/indexUK.htm"))
            Click(form, "a0010")
        End Sub
        <Fact>
        Public Sub ANewSimpleGameFromTheMenuHasTheChosenSize()
            Dim form = FirstStart()
            ' a0152 must start a size-4 game with white cells on exactly four rows and every entry
            ' at zero.
            Click(form, "a0152")
            Assert.Equal(4, CInt(GetField(form, "a0574")))
            Dim blocks = CType(GetField(form, "a0976"), Byte(,))
            Dim rows As New HashSet(Of Integer)
            For x = 1 To 9
                For y = 1 To 9
                    If blocks(x, y) = 0 Then rows.Add(y)
                Next
            Next
            Assert.Equal(4, rows.Count)
            Assert.Equal(0, Cells(form).Cast(Of Integer).Sum())
        End Sub

        <Fact>
        Public Sub SolvingTheBoardLocksItAndScoresIt()
            Dim form = FirstStart()
            Dim solution = CType(GetField(form, "a0891Kakuro"), Byte(,))
            Dim blocks = CType(GetField(form, "a0976"), Byte(,))
            Dim score = CDbl(GetField(form, "a0879"))
            For x = 1 To 9
                For y = 1 To 9
                    If blocks(x, y) = 0 Then
                        MoveTo(form, x, y)
                        ' CStr(...)(0) turns the digit into the key character typed for it.
                        Type(form, CStr(solution(x, y))(0))
                    End If
                Next
            Next
            ' Filling every white cell with its solution must set a0780, disable picBoard and
            ' start tmrSolved, whose tick is then called directly and opens one box.
            Assert.True(CBool(Member(form, "Kakuroa0839", "a0780")))
            Assert.False(CType(GetField(form, "picBoard"), PictureBox).Enabled)
            Assert.True(CType(GetField(form, "tmrSolved"), Timer).Enabled)
            Dim box = Dialogs(Sub() CallMethod(form, "tmrSolved_Tick", form, EventArgs.Empty), AddressOf Ok)
            Assert.Contains("Congratulations!", box(0))
            ' a0863 takes the score held just before solving.
            Assert.Equal(score, CDbl(GetField(form, "a0863")))
            Assert.Equal("1", Line(71))
            Assert.Equal("1", Line(26))
            ' Once the board is solved, a further digit is refused with a box.
            box = Dialogs(Sub() Type(form, "5"c), AddressOf Ok)
            Assert.Contains("This Kakuro is over", box(0))
        End Sub

    End Class
End Namespace
