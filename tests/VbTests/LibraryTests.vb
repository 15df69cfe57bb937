' Checks the puzzle library by setting the form's private fields through the reflection helpers
' and calling its generator directly, without using the menus. The theory runs each level and size
' pair from Sizes and generates four numbered puzzles per pair. For each puzzle it checks that
' white cells cover exactly size rows and columns, that every digit is 1 to 9, and that no run
' repeats a digit or has length one. The fact checks, for levels 0 and 1, that the last number
' inside a size band loads the same Base as the matching index taken with size 0.
Namespace Kakuro.Tests
    Public Class LibraryTests
        Inherits FormTest

        ''' <summary>Medium (2) 4x4 to 8x8, Hard (3) 5x5 to 8x8, Very Hard (4) 6x6 to 8x8.</summary>
        Public Shared Iterator Function Sizes() As IEnumerable(Of Object())
            ' Level 2 runs sizes 4 to 8, level 3 runs 5 to 8 and level 4 runs 6 to 8, which gives
            ' 5 + 4 + 3 = 12 cases.
            For level = 2 To 4
                For size = level + 2 To 8
                    Yield New Object() {level, size}
                Next
            Next
        End Function

        <Theory>
        <MemberData(NameOf(Sizes))>
        Public Sub EveryLayoutOfTheLevelIsAValidPuzzleOfItsSize(ByVal level As Integer, ByVal size As Integer)
            Dim form = FirstStart()
            SetField(form, "a0574", size)
            ' a0792 sits inside the structure field Kakuroa0839, so it goes through SetMember,
            ' which writes the changed structure back into the form.
            SetMember(form, "Kakuroa0839", "a0792", level)
            Dim layouts As New HashSet(Of String)
            ' Four puzzle numbers per case are turned into solution strings, so the final check
            ' needs at least two distinct layouts out of four.
            For number = 0 To 3
                SetField(form, "a0592", number)
                CallMethod(form, "a0399")
                Dim blocks = CType(GetField(form, "a0976"), Byte(,))
                Dim solution = CType(GetField(form, "a0891Kakuro"), Byte(,))
                Dim cols As New HashSet(Of Integer), rows As New HashSet(Of Integer)
                Dim layout = ""
                For y = 1 To 9
                    For x = 1 To 9
                        ' The layout string holds all 81 cells row by row, block cells included,
                        ' so any differing digit makes two puzzles count as different.
                        layout &= CStr(solution(x, y))
                        ' Every statement after Then belongs to the single-line If, so only white
                        ' cells add to the sets and have their range checked.
                        If blocks(x, y) = 0 Then cols.Add(x) : rows.Add(y) : Assert.InRange(solution(x, y), 1, 9)
                    Next
                Next
                ' The columns and rows that hold a white cell are counted wherever the puzzle sits
                ' on the 9x9 grid, so a 5x5 puzzle must touch exactly five of each.
                Assert.Equal(size, cols.Count)
                Assert.Equal(size, rows.Count)
                layouts.Add(layout)
                For x = 1 To 9
                    For y = 1 To 9
                        ' Each block cell starts an across run to its right and a down run below
                        ' it, and each run is read until a non-white cell or column or row 9.
                        If blocks(x, y) = 1 Then
                            Dim across As New List(Of Integer), down As New List(Of Integer)
                            Dim i = x + 1
                            While i <= 9 AndAlso blocks(i, y) = 0 : across.Add(solution(i, y)) : i += 1 : End While
                            i = y + 1
                            While i <= 9 AndAlso blocks(x, i) = 0 : down.Add(solution(x, i)) : i += 1 : End While
                            Assert.Equal(across.Count, across.Distinct().Count())
                            Assert.Equal(down.Count, down.Distinct().Count())
                            ' An empty run is allowed, but a single white cell between blocks is
                            ' not: a block at (3,y), a white cell at (4,y) and a block at (5,y)
                            ' give across.Count 1 and fail.
                            Assert.NotEqual(1, across.Count)
                            Assert.NotEqual(1, down.Count)
                        End If
                    Next
                Next
            Next
            Assert.True(layouts.Count >= 2)
        End Sub

        ''' <summary>Simple (0) and Easy (1): the highest puzzle number of each size, 3x3 to 8x8, gives the last puzzle of its band.</summary>
        <Fact>
        Public Sub EachSizeReachesTheLastPuzzleOfItsBand()
            Dim form = FirstStart()
            ' lastIndex is the running sum of bandWidth (250+250 = 500, 750+350 = 1100, 1450+750 =
            ' 2200). For size 6, puzzle 349 inside the band must equal index 1100 with size 0.
            Dim lastIndex = {250, 500, 750, 1100, 1450, 2200}
            Dim bandWidth = {250, 250, 250, 350, 350, 750}
            For level = 0 To 1
                SetMember(form, "Kakuroa0839", "a0792", level)
                For size = 3 To 8
                    SetField(form, "a0574", 0)
                    SetField(form, "a0592", lastIndex(size - 3))
                    CallMethod(form, "a0421")
                    ' Base is read as soon as a0421 returns, because the second call for the same
                    ' size overwrites it.
                    Dim expected = CStr(GetField(form, "Base"))
                    SetField(form, "a0574", size)
                    SetField(form, "a0592", bandWidth(size - 3) - 1)
                    CallMethod(form, "a0421")
                    Assert.Equal(expected, CStr(GetField(form, "Base")))
                Next
            Next
        End Sub
    End Class
End Namespace
