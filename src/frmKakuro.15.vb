' Handles the skin menus and recomputes the board's clue totals after a skin change. The handlers
' for a1007 items 15 to 30 change only the background through SetSkinsNoDraw. The handlers for
' a1008 items 1 to 30 change the background and foreground together through SetSkins. Each handler
' then runs GetTotal, which rebuilds TotGrid from a0976 and a0891Kakuro and repaints the block
' tiles, and then RedrawBoard. BitmapBackground cuts the board and tile bitmaps out of one skin
' sheet and rebuilds gBoard. A handler sets m_bIgnoreClick before it starts, and the Set routines
' clear it once the menu ticks are rebuilt.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.io
Imports System

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a1007 item 15. The handlers from here to a0341 share this body for items 15 to 30,
    ''' and each passes its own index to SetSkinsNoDraw.
    ''' </summary>
    Private Sub a0326(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clicks are dropped while a hint animation runs or while an earlier skin change is still
        ' being applied.
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        ' Clicking the item that is already ticked does nothing, so choosing the current
        ' background again causes no reload or redraw.
        If Not a1007(15).Checked = True Then

            ' The flag stays set until SetSkinsNoDraw has ticked the new item, so until then the
            ' handlers in this group and the a1008 group return at their guard.
            m_bIgnoreClick = True


            SetSkinsNoDraw(15)
            ' The totals and board are redrawn after the background change, so GraphicalHints uses
            ' the new board background and a0987.
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0327(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(16).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(16)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0328(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(17).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(17)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0329(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(18).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(18)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0330(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(19).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(19)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0331(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(20).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(20)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0332(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(21).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(21)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0333(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(22).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(22)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0334(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(23).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(23)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0335(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(24).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(24)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0336(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(25).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(25)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0337(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(26).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(26)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0338(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(27).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(27)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0339(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(28).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(28)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0340(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(29).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(29)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    ''' <summary>
    ''' Last handler of the a1007 group. Index 30 is also the upper bound of the ChecksOff loops, so
    ''' a higher index would never be unticked by them.
    ''' </summary>
    Private Sub a0341(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not a1007(30).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(30)
            GetTotal()
            RedrawBoard()

        End If
    End Sub


    ''' <summary>
    ''' Handles a1008 item 1. This handler, a0473, a0474 and a0342 to a0368 share this body for
    ''' items 1 to 30. Unlike the a1007 group, these handlers call SetSkins, which swaps the
    ''' foreground image along with the background.
    ''' </summary>
    Private Sub a0472(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        ' Only an unticked item starts a change, so clicking the current skin again does nothing.
        If a1008(1).Checked = False Then

            ' SetSkins clears this flag only in its last step, after the cursor is restored, so
            ' clicks stay blocked for the whole reload.
            m_bIgnoreClick = True
            SetSkins(1)
            ' GetTotal runs after SetSkins because GraphicalHints paints with the a1047 and a0987
            ' bitmaps that BitmapBackground has just rebuilt from the new sheet.
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0473(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(2).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(2)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0474(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(3).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(3)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0342(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(4).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(4)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0343(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(5).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(5)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0344(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(6).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(6)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0345(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(7).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(7)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0346(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(8).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(8)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0347(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(9).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(9)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0348(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(10).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(10)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0349(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(11).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(11)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0350(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(12).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(12)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0351(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(13).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(13)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0352(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(14).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(14)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0353(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(15).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(15)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0354(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(16).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(16)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0355(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(17).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(17)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0356(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(18).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(18)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0357(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(19).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(19)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0358(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(20).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(20)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0359(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(21).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(21)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0360(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(22).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(22)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0361(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(23).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(23)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0362(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(24).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(24)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0363(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(25).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(25)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0364(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(26).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(26)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0365(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(27).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(27)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0366(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(28).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(28)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    Private Sub a0367(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(29).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(29)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    ''' <summary>
    ''' Last handler of the a1008 group, for index 30, the top of the range that ChecksOff_Skins and
    ''' SetPicMenuCheck scan.
    ''' </summary>
    Private Sub a0368(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1008(30).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(30)
            GetTotal()
            RedrawBoard()

        End If
    End Sub

    ''' <summary>
    ''' Swaps only the foreground numbers image and leaves the background alone. The file name is
    ''' built from the a1006 item text. For example, item text "Blue" loads
    ''' AppFolder/Skins/ForegroundNumbersBlue.gif.
    ''' </summary>
    Private Sub SetForegroundNumbers(ByVal iNum As Integer)
        Dim strPic As String = "ForegroundNumbers" & a1006(iNum).Text & ".gif"
        ImageLoad(AppFolder & "/Skins/" & strPic)
        a0226()
        ' The same name goes into a0567.a0688 and into Kakuroa0839.ForegroundNumbers.
        ' SetPicMenuCheck later reads the second one to decide whether an a1008 skin entry should
        ' be ticked.
        a0567.a0688 = strPic
        a0225()
        Kakuroa0839.ForegroundNumbers = strPic
        a0225()
        ' The numbers menu is cleared before a1006(iNum) is ticked. A is cleared before
        ' SetPicMenuCheck re-ticks a matching set.
        ChecksOff_Numbers()
        a1006(iNum).Checked = True
        ' The flag is cleared only after the new tick is placed, which re-opens the guard used by
        ' the skin handlers.
        m_bIgnoreClick = False
        ChecksOff_Skins()
        SetPicMenuCheck()
        ' The Number Styles handlers do not redraw, so the board is redrawn here.
        RedrawBoard()
    End Sub

    ''' <summary>
    ''' Applies a full skin from a1008(iNum). The background is "Background" plus the item text plus
    ''' ".gif". The foreground is the ForegroundNumbers file with that text if it exists under
    ''' AppFolder/Skins, and the ForegroundPictures file otherwise. Both names are stored in a0567
    ''' and Kakuroa0839, both images are loaded, and then the menu ticks are rebuilt. Callers set
    ''' m_bIgnoreClick beforehand, and this routine clears it as its last step.
    ''' </summary>
    Private Sub SetSkins(ByVal iNum As Integer)
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim strBackground As String
        Dim strPic As String

        strBackground = "Background" & a1008(iNum).Text & ".gif"

        a0226()
        a0567.a0593 = strBackground
        a0225()

        ' Example: item text "Blue" tries ForegroundNumbersBlue.gif first. If that file is absent,
        ' the name becomes ForegroundPicturesBlue.gif.
        strPic = "ForegroundNumbers" & a1008(iNum).Text & ".gif"

        If Not File.Exists(AppFolder & "/Skins/" & strPic) Then
            strPic = "ForegroundPictures" & a1008(iNum).Text & ".gif"
            a0226()
            a0567.a0688 = strPic
            a0225()
        Else
            a0226()
            a0567.a0688 = strPic
            a0225()
        End If

        ' All three menus are cleared before a1008(iNum) is ticked, so at that point only a1008(iNum) is
        ' checked.
        ChecksOff_Pics()
        ChecksOff_Numbers()
        ChecksOff_Skins()

        ' Both names carry the same item text. Any later SetPicMenuCheck therefore finds B equal
        ' to C and re-ticks this same a1008 entry.
        Kakuroa0839.ForegroundNumbers = strPic
        Kakuroa0839.Background = strBackground

        ' Both file names are already stored in a0567 and Kakuroa0839 before the images load.
        Call BitmapBackground(AppFolder & "/Skins/" & strBackground)
        Call ImageLoad(AppFolder & "/Skins/" & strPic)
        a0225()

        ' Because all three menus were cleared just above, a1008(iNum) is the only skin tick when
        ' SetSkinMenuCheck and SetNumberMenuCheck run. Their ticks come after the clears, so the
        ' clears do not wipe them.
        a1008(iNum).Checked = True
        SetSkinMenuCheck()
        SetNumberMenuCheck()

        ' The cursor is restored and the click flag is released only after every image and tick is
        ' in place.
        Cursor.Current = System.Windows.Forms.Cursors.Default
        m_bIgnoreClick = False
    End Sub
    'Use sparingly
    Private Sub SetSkinsNoDraw(ByVal iNum As Integer)
        ' Changes only the background, taken from a1007(iNum). The foreground names are left as
        ' they are. SetPicMenuCheck therefore ticks an a1008 entry only when the new background's
        ' name part equals the current foreground's. This routine does not call RedrawBoard, but
        ' BitmapBackground does repaint bmpBoard with the new a1047. The callers finish with
        ' GetTotal and RedrawBoard.
        Dim strBackground As String

        strBackground = "Background" & a1007(iNum).Text & ".gif"
        ' Kakuroa0839.Background must hold the new name before SetPicMenuCheck reads it at the
        ' end.
        Kakuroa0839.Background = strBackground

        a0226()
        a0567.a0593 = strBackground
        a0225()


        Call BitmapBackground(AppFolder & "/Skins/" & strBackground)
        a0225()

        ' The pictures menu is cleared and a1007(iNum) is ticked. A is cleared afterwards, and
        ' SetPicMenuCheck then re-ticks the matching A entry, so ChecksOff_Skins must stay before
        ' it.
        ChecksOff_Pics()
        a1007(iNum).Checked = True
        m_bIgnoreClick = False
        ChecksOff_Skins()
        SetPicMenuCheck()
    End Sub

    ''' <summary>
    ''' Unticks a1006 items 1 to 30. Each index has its own Try, so an exception on one index, such
    ''' as an index outside the array or an empty slot, is swallowed and the loop goes on to the
    ''' next.
    ''' </summary>
    Private Sub ChecksOff_Numbers()
        Dim I As Integer
        For I = 1 To 30
            Try
                a1006(I).Checked = False
            Catch ex As Exception
            End Try
        Next

    End Sub
    ''' <summary>
    ''' Same pattern for the a1008 skin entries. It must run before SetPicMenuCheck or SetSkins
    ''' places a tick, or that tick would be wiped.
    ''' </summary>
    Private Sub ChecksOff_Skins()
        Dim I As Integer
        For I = 1 To 30
            Try
                a1008(I).Checked = False
            Catch ex As Exception
            End Try
        Next
    End Sub
    'Only Checks Off The Pictures
    Private Sub ChecksOff_Pics()
        ' Same pattern for the a1007 background entries, indices 1 to 30.
        Dim I As Integer
        For I = 1 To 30
            Try
                a1007(I).Checked = False
            Catch ex As Exception
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Recomputes every clue total from a0976 (the block layout) and a0891Kakuro (the cell values)
    ''' into TotGrid, then repaints the block tiles.
    ''' </summary>
    Private Sub GetTotal()
        ' The reset must come first so that totals from an earlier layout cannot survive.
        ResetDownAcross()
        ' Across and Down write separate fields and read only a0976 and a0891Kakuro, so their order
        ' does not matter. Both must run after the reset and before the redraw.
        SetAcrossTot()
        SetDownTot()
        GraphicalHints()
    End Sub
    Private Sub ResetDownAcross()
        ' ReDim without Preserve creates a fresh array with indices 0 to 9 in both dimensions and
        ' discards all earlier totals. Only indices 1 to 9 are filled, and a block that starts no
        ' run keeps its element's default value.
        ReDim TotGrid(9, 9)
    End Sub

    ''' <summary>
    ''' Stores, for each block that starts a vertical run, the sum of the cell values below it.
    ''' Example: column x has a0976 values 1,0,0,0,1 in rows 1 to 5 and a0891Kakuro values 3,5,1 in
    ''' rows 2 to 4. The block at row 1 gets Down = 3 + 5 + 1 = 9, because the walk stops at the
    ''' block in row 5.
    ''' </summary>
    Private Sub SetDownTot()
        Dim iPos, iTotal As Integer
        Dim x, y As Integer

        For x = 1 To 9
            For y = 1 To 9
                ' A cell with a0976 1 is a block, and it gets a Down clue only when the cell below
                ' it is open (0). The y < 9 test keeps y + 1 inside rows 1 to 9, and AndAlso stops
                ' a0976(x, 10) being read.
                If a0976(x, y) = 1 AndAlso y < 9 AndAlso a0976(x, y + 1) = 0 Then
                    iTotal = 0
                    iPos = y + 1
                    ' The walk continues over any a0976 value other than 1, while the start test
                    ' needs the next cell to be exactly 0.
                    Do While a0976(x, iPos) <> 1
                        iTotal = iTotal + a0891Kakuro(x, iPos)
                        iPos = iPos + 1
                        ' The exit check comes after the increment and before the next loop test,
                        ' so a0976(x, 10) is never read.
                        If iPos = 10 Then Exit Do
                    Loop
                    ' The total is stored on the block cell (x, y) itself, not on the first cell
                    ' of the run.
                    TotGrid(x, y).Down = iTotal
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Horizontal counterpart of SetDownTot, summing to the right along row y. Example: row y has
    ''' a0976 values 1,0,0 in columns 7 to 9 and cell values 4 and 2 in columns 8 and 9. The block
    ''' at column 7 gets Across = 6, and the walk ends when iPos reaches 10.
    ''' </summary>
    Private Sub SetAcrossTot()
        Dim iPos, iTotal As Integer
        Dim x, y As Integer

        For x = 1 To 9
            For y = 1 To 9
                ' The x < 9 test plays the role of y < 9 in SetDownTot. A block in column 9 has no
                ' cell to its right and gets no Across total.
                If a0976(x, y) = 1 AndAlso x < 9 AndAlso a0976(x + 1, y) = 0 Then
                    iTotal = 0
                    iPos = x + 1
                    Do While a0976(iPos, y) <> 1
                        iTotal = iTotal + a0891Kakuro(iPos, y)
                        iPos = iPos + 1
                        ' This exit follows the increment, so a0976(10, y) is never read when a
                        ' run reaches column 9.
                        If iPos = 10 Then Exit Do
                    Loop
                    ' The total is written to the block cell that starts the run.
                    TotGrid(x, y).Across = iTotal
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Repaints the board: the background first, then a block tile on every a0976 cell equal to 1,
    ''' then DrawBoard on top.
    ''' </summary>
    Private Sub GraphicalHints()
        ' Drawing the whole board background first covers the previous tiles. A cell that has
        ' stopped being a block therefore does not keep its old tile.
        gBoard.DrawImage(a1047, 0, 0)
        Dim x, y As Integer

        For x = 1 To 9
            For y = 1 To 9
                If a0976(x, y) = 1 Then
                    ' Placement example for cell (3, 2): in portrait the tile goes at (2 *
                    ' CellPitch, CellPitch), and in landscape each coordinate is 1 pixel larger.
                    If Display.Landscape = True Then
                        gBoard.DrawImage(a0987, (x - 1) * CellPitch + 1, (y - 1) * CellPitch + 1)
                    Else
                        gBoard.DrawImage(a0987, (x - 1) * CellPitch, (y - 1) * CellPitch)
                    End If

                End If
            Next
        Next
        ' DrawBoard runs last, so whatever it paints lies over the block tiles.
        DrawBoard()
    End Sub

    'New Color Menu Picture Checks----------------------------------------
    Private Sub SetPicMenuCheck()
        ' Ticks the a1008 skin entry whose text matches the name part shared by the current
        ' background and foreground. Nothing is ticked if the two name parts differ.
        Dim I As Integer
        Dim intLen As Integer
        intLen = Len(Kakuroa0839.Background) 'Determine The Total Length Of Background.gif
        Dim B As String 'Extract B Which Is The Name Of The Menu Item To Be Checked Off.
        ' Start position 11 skips the 10-character "Background", and the length drops that prefix
        ' plus ".gif". For example, "BackgroundBlue.gif" has length 18, giving Mid(..., 11, 4) =
        ' "Blue". A name shorter than 14 characters gives a negative length, which Mid rejects
        ' with an exception.
        B = Mid(Kakuroa0839.Background, 11, intLen - 14) 'Extract B
        intLen = Len(Kakuroa0839.ForegroundNumbers)
        Dim C As String
        If Mid(Kakuroa0839.ForegroundNumbers, 1, 17) = "ForegroundNumbers" Then
            ' "ForegroundNumbers" has 17 characters. For example, "ForegroundNumbersBlue.gif" has
            ' length 25, so Mid(..., 18, 4) = "Blue".
            C = Mid(Kakuroa0839.ForegroundNumbers, 18, intLen - 21)
        End If
        ' The first 17 characters of "ForegroundPictures" are not "ForegroundNumbers", so at most
        ' one of the two branches assigns C.
        If Mid(Kakuroa0839.ForegroundNumbers, 1, 18) = "ForegroundPictures" Then
            C = Mid(Kakuroa0839.ForegroundNumbers, 19, intLen - 22)
        End If
        ' Only the first a1008 entry with matching text is ticked, because the loop exits there.
        ' Other ticks are not cleared here, so callers run ChecksOff_Skins beforehand.
        If C = B Then
            For I = 1 To 30
                If Me.a1008(I).Text = B Then
                    Me.a1008(I).Checked = True
                    Exit For
                End If
            Next I
        End If
    End Sub

    ''' <summary>
    ''' Loads a skin sheet and cuts fixed rectangles out of it: the board background a1047, the cell
    ''' tiles, and four small images. It then rebuilds gBoard on bmpBoard with the new background.
    ''' </summary>
    Private Sub BitmapBackground(ByVal strFile As String)
        Dim bmpSource As Bitmap
        Dim g As Graphics

        ' Any failure to load the file, such as a missing or unreadable sheet, falls back to the
        ' background embedded in the assembly.
        Try
            bmpSource = New Bitmap(strFile)
        Catch ex As Exception
            ' The fallback sits outside the Try, so an exception raised while loading the embedded
            ' resource reaches the caller.
            ResourceStream = CurrentAssembly.GetManifestResourceStream("Kakuro.DefaultBackground.gif")
            bmpSource = New Bitmap(ResourceStream)
        End Try

        ' Landscape uses a 167-pixel board with 17-pixel tiles and two 19-pixel tiles. Portrait
        ' uses a 237-pixel board with 25-pixel tiles and two 27-pixel tiles. Both boards are cut
        ' from column x = 490 of the sheet.
        If Display.Landscape Then
            a1047 = New Bitmap(167, 167)
            g = Graphics.FromImage(a1047)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 167, 167), New Rectangle(490, 247, 167, 167), GraphicsUnit.Pixel)
            g.Dispose()
            a0986 = New Bitmap(17, 17)
            g = Graphics.FromImage(a0986)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(56, 520, 17, 17), GraphicsUnit.Pixel)
            g.Dispose()
            a1395SquareBackgroundOrange = New Bitmap(17, 17)
            g = Graphics.FromImage(a1395SquareBackgroundOrange)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(142, 520, 17, 17), GraphicsUnit.Pixel)
            g.Dispose()
            a0989 = New Bitmap(17, 17)
            g = Graphics.FromImage(a0989)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(228, 520, 17, 17), GraphicsUnit.Pixel)
            g.Dispose()
            a0990 = New Bitmap(17, 17)
            g = Graphics.FromImage(a0990)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(314, 520, 17, 17), GraphicsUnit.Pixel)
            g.Dispose()
            ' The larger tiles a0991 and a0987 are 2 pixels wider and start 1 pixel left of and
            ' above the 86-pixel tile grid. For example, x = 399 instead of 400 and y = 519
            ' instead of 520, so they frame a 17-pixel cell with a 1-pixel border.
            a0991 = New Bitmap(19, 19)
            g = Graphics.FromImage(a0991)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 19, 19), New Rectangle(399, 519, 19, 19), GraphicsUnit.Pixel)
            g.Dispose()
            a1013 = New Bitmap(17, 17)
            g = Graphics.FromImage(a1013)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(486, 520, 17, 17), GraphicsUnit.Pixel)
            g.Dispose()
            a0987 = New Bitmap(19, 19)
            g = Graphics.FromImage(a0987)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 19, 19), New Rectangle(571, 519, 19, 19), GraphicsUnit.Pixel)
            g.Dispose()
        Else
            a1047 = New Bitmap(237, 237)
            g = Graphics.FromImage(a1047)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 237, 237), New Rectangle(490, 0, 237, 237), GraphicsUnit.Pixel)
            g.Dispose()
            a0986 = New Bitmap(25, 25)
            g = Graphics.FromImage(a0986)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(56, 491, 25, 25), GraphicsUnit.Pixel)
            g.Dispose()
            a1395SquareBackgroundOrange = New Bitmap(25, 25)
            g = Graphics.FromImage(a1395SquareBackgroundOrange)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(142, 491, 25, 25), GraphicsUnit.Pixel)
            g.Dispose()
            a0989 = New Bitmap(25, 25)
            g = Graphics.FromImage(a0989)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(228, 491, 25, 25), GraphicsUnit.Pixel)
            g.Dispose()
            a0990 = New Bitmap(25, 25)
            g = Graphics.FromImage(a0990)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(314, 491, 25, 25), GraphicsUnit.Pixel)
            g.Dispose()
            ' In portrait the same 1-pixel shift applies: 27 pixels at y = 490 against 25 pixels
            ' at y = 491.
            a0991 = New Bitmap(27, 27)
            g = Graphics.FromImage(a0991)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 27, 27), New Rectangle(399, 490, 27, 27), GraphicsUnit.Pixel)
            g.Dispose()
            a1013 = New Bitmap(25, 25)
            g = Graphics.FromImage(a1013)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(486, 491, 25, 25), GraphicsUnit.Pixel)
            g.Dispose()
            a0987 = New Bitmap(27, 27)
            g = Graphics.FromImage(a0987)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 27, 27), New Rectangle(571, 490, 27, 27), GraphicsUnit.Pixel)
            g.Dispose()
        End If

        ' The images from here on are cut at the same place and size in both orientations.
        a0870 = New Bitmap(16, 16)
        g = Graphics.FromImage(a0870)
        g.DrawImage(bmpSource, New Rectangle(0, 0, 16, 16), New Rectangle(190, 587, 16, 16), GraphicsUnit.Pixel)
        g.Dispose()
        a0871 = New Bitmap(16, 16)
        g = Graphics.FromImage(a0871)
        g.DrawImage(bmpSource, New Rectangle(0, 0, 16, 16), New Rectangle(228, 587, 16, 16), GraphicsUnit.Pixel)
        g.Dispose()
        Yang = New Bitmap(14, 14)
        g = Graphics.FromImage(Yang)
        g.DrawImage(bmpSource, New Rectangle(0, 0, 14, 14), New Rectangle(153, 588, 14, 14), GraphicsUnit.Pixel)
        g.Dispose()
        Shields = New Bitmap(73, 14)
        g = Graphics.FromImage(Shields)
        g.DrawImage(bmpSource, New Rectangle(0, 0, 73, 14), New Rectangle(1, 588, 73, 14), GraphicsUnit.Pixel)
        g.Dispose()
        ' Each crop was drawn into its own new bitmap, so the sheet can be disposed once all cuts
        ' are made.
        bmpSource.Dispose()
        a0972FixedShadow.Color = Color.White

        ' The previous Graphics is disposed before a new one is created on bmpBoard.
        If gBoard IsNot Nothing Then gBoard.Dispose()
        gBoard = Graphics.FromImage(bmpBoard)
        ' The fill covers 240 by 240 pixels before a1047 is drawn at the origin. The portrait
        ' board of 237 pixels leaves a 3-pixel strip of brushBoardBack at the right and bottom,
        ' and the landscape board of 167 pixels leaves 73 pixels.
        gBoard.FillRectangle(brushBoardBack, 0, 0, 240, 240)
        gBoard.DrawImage(a1047, 0, 0)
    End Sub

End Class
End Namespace
