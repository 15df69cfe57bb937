' Paints coloured cell backgrounds on the board bitmap, handles a solved board by updating the
' score and the per-level counts, plays back a recorded hint step by step, and works out the
' candidate digits for one cell. tmrHintPlayback_Tick moves the step index a1031 through a1029.
' For each enabled cell slot in that step it calls the colour painters, then Possibilities
' followed by a0453, then a0459. Possibilities rebuilds the whole candidate grid a0979 through
' a0436, which seeds it from a0977 and a0887 and runs ten rounds of a0437, a0461 and a0438. a1002
' is shared scratch: IterativePossibilities fills it for a0437, and Possibilities refills it for
' the requested cell after a0436 finishes.
Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws over 1-based cell (cX, cY), each cell CellPitch pixels wide. With CellPitch = 40, cell (3, 2)
    ''' lands at (81, 41) when Display.Landscape is False and at (82, 42) when it is True.
    ''' </summary>
    Private Sub a0429(ByVal cX As Integer, ByVal cY As Integer)
        Try
            If Display.Landscape = False Then
                a0831.DrawImage(a0986, ((cX - 1) * CellPitch) + 1, (cY - 1) * CellPitch + 1)
            Else
                a0831.DrawImage(a0986, ((cX - 1) * CellPitch) + 2, (cY - 1) * CellPitch + 2)
            End If
        Catch myErrorHandler As Exception
            ' A failed draw is not rethrown, for example when the bitmap is Nothing and DrawImage
            ' throws; the message box is shown and the caller carries on with its next step.
            MsgBox("Error: a1395 Cell Red")
        End Try
    End Sub

    ''' <summary>
    ''' Draws a0991 over cell (cX, cY). With CellPitch = 40, cell (3, 2) lands at (80, 40) when
    ''' Display.Landscape is False and at (82, 42) when it is True.
    ''' </summary>
    Private Sub a0430(ByVal cX As Integer, ByVal cY As Integer)
        Try
            If Display.Landscape = False Then
                ' With Display.Landscape False this places the bitmap at the exact cell corner, with no
                ' 1-pixel offset.
                a0831.DrawImage(a0991, ((cX - 1) * CellPitch), ((cY - 1) * CellPitch))
            Else
                a0831.DrawImage(a0991, ((cX - 1) * CellPitch) + 2, (cY - 1) * CellPitch + 2)
            End If
        Catch myErrorHandler As Exception
            MsgBox("Error: a1395 Cell Blue")
        End Try
    End Sub

    ''' <summary>
    ''' Draws a0990 over cell (cX, cY) with the same offsets as a0429: with CellPitch = 40, cell (3,
    ''' 2) lands at (81, 41) in portrait and at (82, 42) in landscape.
    ''' </summary>
    Private Sub a0431(ByVal cX As Integer, ByVal cY As Integer)
        Try
            If Display.Landscape = False Then
                a0831.DrawImage(a0990, (((cX - 1) * CellPitch)) + 1, (cY - 1) * CellPitch + 1)
            Else
                a0831.DrawImage(a0990, ((cX - 1) * CellPitch) + 2, (cY - 1) * CellPitch + 2)
            End If
        Catch myErrorHandler As Exception
            MsgBox("Error: a1395 Cell Green")
        End Try
    End Sub

    ''' <summary>
    ''' Draws a1395SquareBackgroundOrange over cell (cX, cY) with the same offsets as a0429 and
    ''' a0431.
    ''' </summary>
    Private Sub a0432(ByVal cX As Integer, ByVal cY As Integer)
        Try
            If Display.Landscape = False Then
                a0831.DrawImage(a1395SquareBackgroundOrange, ((cX - 1) * CellPitch) + 1, (cY - 1) * CellPitch + 1)
            Else
                a0831.DrawImage(a1395SquareBackgroundOrange, ((cX - 1) * CellPitch) + 2, (cY - 1) * CellPitch + 2)
            End If
        Catch myErrorHandler As Exception
            MsgBox("Error: a1395 Cell Orange")
        End Try
    End Sub

    ''' <summary>
    ''' Reports a solved board. The rated path runs only when flga0891 is True and Kakuroa0839.a0772
    ''' is False; every other case only shows a message. Both paths set Kakuroa0839.a0731 True,
    ''' clear flga0891, restart tmrClock and end with a0260 and a0492.
    ''' </summary>
    Private Sub tmrSolved_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSolved.Tick

        ' The timer turns itself off first, because a modal message box below keeps processing
        ' messages and a still-enabled timer could tick again into this handler.
        tmrSolved.Enabled = False


        ' Example: with a0879 = 25 and a0863 = 100, dblScoreGain is 25 and a0863 becomes 125.
        If flga0891 = True And Kakuroa0839.a0772 = False Then
            Dim strMessage As String
            tmrClock.Enabled = False
            Dim dblScoreGain As Double
            dblScoreGain = CDbl(a0879)
            a0863 = a0863 + dblScoreGain
            Kakuroa0839.a0731 = True


            ' a0792 picks which of the six counters a0783 to a0788 goes up and which level is
            ' passed to a0439. A value outside 0 to 5 changes no counter, but the message below is
            ' still shown. Each write to a0567 sits between a0226 and a0225, the order every write
            ' in this method keeps.
            Select Case Kakuroa0839.a0792
                Case 0
                    Kakuroa0839.a0783 = Kakuroa0839.a0783 + 1
                    a0226()
                    a0567.a0633 = Kakuroa0839.a0783
                    a0225()
                    a0439(0, dblTIME, dblScoreGain)
                Case 1
                    Kakuroa0839.a0784 = Kakuroa0839.a0784 + 1
                    a0226()
                    a0567.a0634 = Kakuroa0839.a0784
                    a0225()
                    a0439(1, dblTIME, dblScoreGain)
                Case 2
                    Kakuroa0839.a0785 = Kakuroa0839.a0785 + 1
                    a0226()
                    ' Cases 2 and 3 store the count through CStr, while the other cases assign the
                    ' number directly.
                    a0567.a0635 = CStr(Kakuroa0839.a0785)
                    a0225()
                    a0439(2, dblTIME, dblScoreGain)
                Case 3
                    Kakuroa0839.a0786 = Kakuroa0839.a0786 + 1
                    a0226()
                    a0567.a0636 = CStr(Kakuroa0839.a0786)
                    a0225()
                    a0439(3, dblTIME, dblScoreGain)
                Case 4
                    Kakuroa0839.a0787 = Kakuroa0839.a0787 + 1
                    a0226()
                    a0567.a0637 = Kakuroa0839.a0787
                    a0225()
                    a0439(4, dblTIME, dblScoreGain)
                Case 5
                    Kakuroa0839.a0788 = Kakuroa0839.a0788 + 1
                    a0226()
                    a0567.a0638 = Kakuroa0839.a0788
                    a0225()
                    a0439(5, dblTIME, dblScoreGain)

            End Select


            ' strMessage is never assigned before this line; & treats Nothing as an empty string,
            ' so the text starts with the greeting.
            strMessage = strMessage & "Congratulations!" & vbLf & vbCr
            strMessage = strMessage & "Your score has increased by " & dblScoreGain & vbLf & vbCr
            strMessage = strMessage & "Your score is now " & a0863 & vbLf & vbCr
            strMessage = strMessage & "Rating: " & a0493(a0863) & vbLf & vbCr
            strMessage = strMessage & "You have completed: " & vbLf & vbCr
            strMessage = strMessage & Kakuroa0839.a0783 & " Simple Kakuro(s)" & vbLf & vbCr
            strMessage = strMessage & Kakuroa0839.a0784 & " Easy Kakuro(s)" & vbLf & vbCr
            strMessage = strMessage & Kakuroa0839.a0785 & " Medium Kakuro(s)" & vbLf & vbCr
            strMessage = strMessage & Kakuroa0839.a0786 & " Hard Kakuro(s)" & vbLf & vbCr
            strMessage = strMessage & Kakuroa0839.a0787 & " V.Hard Kakuro(s)" & vbLf & vbCr
            strMessage = strMessage & Kakuroa0839.a0788 & " Master Kakuro(s)" & vbLf & vbCr
            ' a0781 is True only while the modal box is open and is set back to False once it
            ' closes, the same pattern used around every message box here.
            Kakuroa0839.a0781 = True
            MsgBox(strMessage, MsgBoxStyle.Information, "Kakuro Completed")
            Kakuroa0839.a0781 = False
            ' a0879 is cleared only after being added to a0863, so a0667 below stores 0 next to
            ' the new total in a0594.
            a0879 = 0
            flga0891 = False
            a0226()
            a0567.a0594 = a0863
            a0567.a0667 = a0879
            a0225()
            tmrClock.Enabled = True


        Else
            ' Reached when flga0891 is False, or when it is True but Kakuroa0839.a0772 is True.
            ' The second case gets the hint message. Neither changes the score or any counter.
            tmrClock.Enabled = False
            If flga0891 = False Then
                Kakuroa0839.a0781 = True
                MsgBox("You solved it! However only the inbuilt Kakuros affect your rating.")
                Kakuroa0839.a0781 = False
            Else
                Kakuroa0839.a0781 = True
                MsgBox("You solved it! Try solving without using hints to improve your rating.")
                Kakuroa0839.a0781 = False
            End If
            flga0891 = False
            Kakuroa0839.a0731 = True
            tmrClock.Enabled = True
        End If

        ' Both paths reach this point with flga0891 cleared and tmrClock running again.
        a0260()
        a0492()

    End Sub

    ''' <summary>
    ''' Shows one step of the recording a1029 per tick. It advances or holds the 1-based index a1031
    ''' according to a0570, repaints the board, then overlays the cells highlighted in that step.
    ''' </summary>
    Private Sub tmrHintPlayback_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrHintPlayback.Tick


        ' With more than one step, tmrClock is kept off while the animation runs.
        If a1030 > 1 Then
            tmrClock.Enabled = False
        End If

        Select Case a0570
            Case "PLAY"
                ' With a1030 = 3 the index runs 1, 2, 3 and then wraps back to 1, so playback
                ' loops until a0570 changes. "PAUSE", or any other value, leaves a1031 as it is
                ' and redraws the same step.
                a1031 = a1031 + 1
                If a1031 = a1030 + 1 Then
                    a1031 = 1

                End If

            Case "PAUSE"

        End Select


        ' RedrawBoard runs before every overlay below, so the colour and number calls paint on top
        ' of it.
        RedrawBoard()

        If a1029(a1031).a0740 Then
            a0491()
        End If

        DrawStatus()


        ' A step holds eight cell slots. Each slot has an enable flag, a colour name, cell
        ' coordinates, a flag that asks for candidates to be recomputed, and a flag plus value
        ' passed to a0459.
        If a1029(a1031).a0742 Then
            ' Only this first slot has the extra a0744 check, which calls a0452 before the
            ' background colour is painted.
            If a1029(a1031).a0744 Then
                a0452(a1029(a1031).a0748, a1029(a1031).a0749)
            End If
            ' Colour names are matched exactly as written; any other name, or a different letter
            ' case, paints no background for the slot.
            Select Case a1029(a1031).a0747
                Case "Blue"
                    a0430(a1029(a1031).a0748, a1029(a1031).a0749) 'Call subroutine that draws the cell background colour.
                Case "Orange"
                    a0432(a1029(a1031).a0748, a1029(a1031).a0749)
                Case "Yellow"
                    a0428(a1029(a1031).a0748, a1029(a1031).a0749)
                Case "Green"
                    a0431(a1029(a1031).a0748, a1029(a1031).a0749)
            End Select

            ' Possibilities refills a1002 for this cell just before a0453 is called with the same
            ' coordinates, so the two calls must stay in this order.
            If a1029(a1031).a0743 Then
                Possibilities(a1029(a1031).a0748, a1029(a1031).a0749) 'Call Possibilities subroutine to recalculate the possibilities.
                a0453(a1029(a1031).a0748, a1029(a1031).a0749)
            End If

            If a1029(a1031).a0745 Then
                a0459(a1029(a1031).a0748, a1029(a1031).a0749, a1029(a1031).a0746)
            End If
        End If

        ' The remaining seven slots repeat the same pattern with their own fields, without the
        ' a0452 step.
        If a1029(a1031).a0750 Then
            Select Case a1029(a1031).a0754
                Case "Blue"
                    a0430(a1029(a1031).a0755, a1029(a1031).a0756) 'Call subroutine that draws the cell background colour.
                Case "Orange"
                    a0432(a1029(a1031).a0755, a1029(a1031).a0756)
                Case "Yellow"
                    a0428(a1029(a1031).a0755, a1029(a1031).a0756)
                Case "Green"
                    a0431(a1029(a1031).a0755, a1029(a1031).a0756)
            End Select

            If a1029(a1031).a0751 Then
                Possibilities(a1029(a1031).a0755, a1029(a1031).a0756) 'Call Possibilities subroutine to recalculate the possibilities.
                a0453(a1029(a1031).a0755, a1029(a1031).a0756)
            End If
            If a1029(a1031).a0752 Then
                a0459(a1029(a1031).a0755, a1029(a1031).a0756, a1029(a1031).a0753)
            End If
        End If

        If a1029(a1031).a0757 Then
            Select Case a1029(a1031).a0761
                Case "Blue"
                    a0430(a1029(a1031).a0945, a1029(a1031).a0925) 'Call subroutine that draws the cell background colour.
                Case "Orange"
                    a0432(a1029(a1031).a0945, a1029(a1031).a0925)
                Case "Yellow"
                    a0428(a1029(a1031).a0945, a1029(a1031).a0925)
                Case "Green"
                    a0431(a1029(a1031).a0945, a1029(a1031).a0925)
            End Select

            If a1029(a1031).a0758 Then
                Possibilities(a1029(a1031).a0945, a1029(a1031).a0925) 'Call Possibilities subroutine to recalculate the possibilities.
                a0453(a1029(a1031).a0945, a1029(a1031).a0925)
            End If
            If a1029(a1031).a0759 Then
                a0459(a1029(a1031).a0945, a1029(a1031).a0925, a1029(a1031).a0760)
            End If
        End If


        If a1029(a1031).a0926 Then
            Select Case a1029(a1031).a0930
                Case "Blue"
                    a0430(a1029(a1031).a0931, a1029(a1031).a0932) 'Call subroutine that draws the cell background colour.
                Case "Orange"
                    a0432(a1029(a1031).a0931, a1029(a1031).a0932)
                Case "Yellow"
                    a0428(a1029(a1031).a0931, a1029(a1031).a0932)
                Case "Green"
                    a0431(a1029(a1031).a0931, a1029(a1031).a0932)
            End Select

            If a1029(a1031).a0927 Then
                Possibilities(a1029(a1031).a0931, a1029(a1031).a0932) 'Call Possibilities subroutine to recalculate the possibilities.
                a0453(a1029(a1031).a0931, a1029(a1031).a0932)
            End If
            If a1029(a1031).a0928 Then
                a0459(a1029(a1031).a0931, a1029(a1031).a0932, a1029(a1031).a0929)
            End If
        End If

        If a1029(a1031).a0933 Then
            Select Case a1029(a1031).a0797
                Case "Blue"
                    a0430(a1029(a1031).a0798, a1029(a1031).a0799) 'Call subroutine that draws the cell background colour.
                Case "Orange"
                    a0432(a1029(a1031).a0798, a1029(a1031).a0799)
                Case "Yellow"
                    a0428(a1029(a1031).a0798, a1029(a1031).a0799)
                Case "Green"
                    a0431(a1029(a1031).a0798, a1029(a1031).a0799)
            End Select

            If a1029(a1031).a0794 Then
                Possibilities(a1029(a1031).a0798, a1029(a1031).a0799) 'Call Possibilities subroutine to recalculate the possibilities.
                a0453(a1029(a1031).a0798, a1029(a1031).a0799)
            End If
            If a1029(a1031).a0795 Then
                a0459(a1029(a1031).a0798, a1029(a1031).a0799, a1029(a1031).a0796)
            End If
        End If
        If a1029(a1031).a0800 Then
            Select Case a1029(a1031).a0804
                Case "Blue"
                    a0430(a1029(a1031).a0805, a1029(a1031).a0806) 'Call subroutine that draws the cell background colour.
                Case "Orange"
                    a0432(a1029(a1031).a0805, a1029(a1031).a0806)
                Case "Yellow"
                    a0428(a1029(a1031).a0805, a1029(a1031).a0806)
                Case "Green"
                    a0431(a1029(a1031).a0805, a1029(a1031).a0806)
            End Select

            If a1029(a1031).a0801 Then
                Possibilities(a1029(a1031).a0805, a1029(a1031).a0806) 'Call Possibilities subroutine to recalculate the possibilities.
                a0453(a1029(a1031).a0805, a1029(a1031).a0806)
            End If
            If a1029(a1031).a0802 Then
                a0459(a1029(a1031).a0805, a1029(a1031).a0806, a1029(a1031).a0803)
            End If
        End If

        If a1029(a1031).a0807 Then
            Select Case a1029(a1031).a0811
                Case "Blue"
                    a0430(a1029(a1031).a0812, a1029(a1031).a0813) 'Call subroutine that draws the cell background colour.
                Case "Orange"
                    a0432(a1029(a1031).a0812, a1029(a1031).a0813)
                Case "Yellow"
                    a0428(a1029(a1031).a0812, a1029(a1031).a0813)
                Case "Green"
                    a0431(a1029(a1031).a0812, a1029(a1031).a0813)
            End Select

            If a1029(a1031).a0808 Then
                Possibilities(a1029(a1031).a0812, a1029(a1031).a0813) 'Call Possibilities subroutine to recalculate the possibilities.
                a0453(a1029(a1031).a0812, a1029(a1031).a0813)
            End If
            If a1029(a1031).a0809 Then
                a0459(a1029(a1031).a0812, a1029(a1031).a0813, a1029(a1031).a0810)
            End If
        End If
        If a1029(a1031).a0814 Then
            Select Case a1029(a1031).a0818
                Case "Blue"
                    a0430(a1029(a1031).a0819, a1029(a1031).a0820) 'Call subroutine that draws the cell background colour.
                Case "Orange"
                    a0432(a1029(a1031).a0819, a1029(a1031).a0820)
                Case "Yellow"
                    a0428(a1029(a1031).a0819, a1029(a1031).a0820)
                Case "Green"
                    a0431(a1029(a1031).a0819, a1029(a1031).a0820)
            End Select

            If a1029(a1031).a0815 Then
                Possibilities(a1029(a1031).a0819, a1029(a1031).a0820) 'Call Possibilities subroutine to recalculate the possibilities.
                a0453(a1029(a1031).a0819, a1029(a1031).a0820)
            End If
            If a1029(a1031).a0816 Then
                a0459(a1029(a1031).a0819, a1029(a1031).a0820, a1029(a1031).a0817)
            End If
        End If

        ' The overlays reach the screen only here, when a0832 is assigned to picBoard and the
        ' control is refreshed.
        picBoard.Image = a0832
        picBoard.Refresh()
        ' The interval is set to 1500 ms on every tick, so steps after the first appear 1.5
        ' seconds apart whatever interval the timer started with.
        tmrHintPlayback.Interval = 1500
    End Sub


    ''' <summary>
    ''' Fills a1002(1 to 9) with True for each digit still allowed in cell (X, Y). Every call first
    ''' rebuilds the whole grid through a0436, so the result comes from a0977 and a0887 and not from
    ''' earlier candidate state.
    ''' </summary>
    Private Sub Possibilities(ByVal X As Integer, ByVal Y As Integer)

        a0436()
        ' The ReDim must follow a0436, because the passes inside it overwrite a1002. It gives ten
        ' fresh False entries, indices 0 to 9, and index 0 is never set.
        ReDim a1002(9)
        Dim c As Integer
        For c = 1 To 9

            ' In a0979 a 0 marks a digit as still allowed and a 1 marks it as ruled out, the same
            ' convention a0437 writes.
            If a0979(X, Y, c) = 0 Then
                a1002(c) = True
            End If

        Next


        ' A cell holding a value that is not set in a0977 has that digit removed from its own
        ' candidates. For example, with a0980(X, Y) = 7 and a0977(X, Y) = 0, a1002(7) becomes
        ' False.
        If Not a0980(X, Y) = 0 And a0977(X, Y) = 0 Then
            a1002(a0980(X, Y)) = False
        End If


    End Sub

    ''' <summary>
    ''' Resets the working grids from a0977 and a0887 over indices 1 to 9 in each dimension, then
    ''' narrows the candidates in a fixed number of rounds.
    ''' </summary>
    Private Sub a0436()
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim e As Integer

        For a = 1 To 9
            For b = 1 To 9
                a0980(a, b) = a0977(a, b)
                For c = 1 To 9
                    a0979(a, b, c) = a0887(a, b, c)
                Next
            Next
        Next
        ' Exactly ten rounds always run, whether or not a round changed anything. a0438 runs last
        ' in each round, so a value it places is seen by the next round's a0437, which skips cells
        ' whose a0980 is set.
        For e = 1 To 10
            a0437()
            a0461()
            a0438()
        Next

    End Sub

    ''' <summary>
    ''' Rewrites all nine a0979 flags of each open cell from the a1002 result, replacing whatever
    ''' a0436 copied in from a0887.
    ''' </summary>
    Private Sub a0437()

        Dim a As Integer
        Dim b As Integer
        Dim c As Integer

        For a = 1 To 9
            For b = 1 To 9
                ' Only cells with a0976 = 0 and no value yet are recomputed. a1002 is read right
                ' after IterativePossibilities.
                If a0976(a, b) = 0 AndAlso a0980(a, b) = 0 Then
                    IterativePossibilities(a, b)
                    For c = 1 To 9
                        ' A False entry in a1002 is written as 1 (ruled out) and a True entry as 0
                        ' (allowed).
                        If a1002(c) = False Then
                            a0979(a, b, c) = 1
                        Else
                            a0979(a, b, c) = 0
                        End If
                    Next
                End If
            Next
        Next

    End Sub


    ''' <summary>
    ''' For every cell where a0481 returns 1, places a0589 as the cell's value in a0980 and clears
    ''' all nine of its a0979 flags.
    ''' </summary>
    Private Sub a0438()

        Dim a As Integer
        Dim b As Integer
        For a = 1 To 9
            For b = 1 To 9

                If a0481(a, b) = 1 Then
                    ' a0589 is read right after a0481 returns 1 for this cell, so the value placed
                    ' is whatever a0589 holds at that moment.
                    a0980(a, b) = a0589
                    a0979(a, b, 1) = 0
                    a0979(a, b, 2) = 0
                    a0979(a, b, 3) = 0
                    a0979(a, b, 4) = 0
                    a0979(a, b, 5) = 0
                    a0979(a, b, 6) = 0
                    a0979(a, b, 7) = 0
                    a0979(a, b, 8) = 0
                    a0979(a, b, 9) = 0
                End If
            Next
        Next
    End Sub

End Class
End Namespace
