Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Imports System.io
Imports System

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    Private Sub O_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Clicks are dropped while a hint animation runs or while an earlier selection is still
        ' being applied.
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        ' Clicking the entry that is already ticked changes nothing.
        If Not O(15).Checked = True Then

            ' Set before the change. SetSkinsNoDraw clears it once the menus are updated.
            m_bIgnoreClick = True


            SetSkinsNoDraw(15)
            ' The totals and board are redrawn after the background change, so GraphicalHints uses
            ' the new bmpBoardBackground and KakuroOuterBorder.
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(16).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(16)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(17).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(17)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(18).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(18)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(19).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(19)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(20).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(20)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(21).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(21)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(22).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(22)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(23).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(23)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(24).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(24)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(25).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(25)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(26).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(26)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(27).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(27)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(28).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(28)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(29).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(29)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub

    Private Sub O_30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If Not O(30).Checked = True Then

            m_bIgnoreClick = True


            SetSkinsNoDraw(30)
            GetTotal()
            Call SetINIFile()

        End If
    End Sub


    Private Sub A_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same guard as the O handlers: no clicks during a hint animation or while a selection is
        ' being applied.
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(1).Checked = False Then

            ' Set before the change. SetSkins clears it at its end.
            m_bIgnoreClick = True
            SetSkins(1)
            ' Runs after SetSkins so the board is redrawn with the borders just cut from the new
            ' sheet.
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(2).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(2)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(3).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(3)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(4).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(4)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(5).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(5)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(6).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(6)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(7).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(7)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(8).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(8)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(9).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(9)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(10).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(10)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(11).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(11)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(12).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(12)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(13).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(13)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(14).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(14)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(15).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(15)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(16).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(16)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(17).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(17)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(18).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(18)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(19).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(19)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(20).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(20)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(21).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(21)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(22).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(22)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(23).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(23)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(24).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(24)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(25).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(25)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(26).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(26)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(27).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(27)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(28).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(28)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(29).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(29)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub A_30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If A(30).Checked = False Then

            m_bIgnoreClick = True
            SetSkins(30)
            GetTotal()
            SetINIFile()

        End If
    End Sub

    Private Sub SetForegroundNumbers(ByVal iNum As Integer)
        ' The file name is built from the B menu text. For example, text "Blue" gives
        ' "ForegroundNumbersBlue.gif".
        Dim strPic As String = "ForegroundNumbers" & B(iNum).Text & ".gif"
        ImageLoad(g_strSkinFolderName & "/Skins/" & strPic)
        SCSet()
        objSave.ForegroundNumbers = strPic
        SCSave()
        IniSettings.ForegroundNumbers = strPic
        SetINIFile()
        ' The numbers menu is cleared before B(iNum) is ticked. A is cleared before
        ' SetPicMenuCheck re-ticks a matching set.
        ChecksOff_Numbers()
        B(iNum).Checked = True
        m_bIgnoreClick = False
        SetSkinMenu()
        ChecksOff_Skins()
        SetPicMenuCheck()
    End Sub

    ''' <summary>
    ''' Applies a whole set. Background and foreground both come from the name on one A entry.
    ''' </summary>
    Private Sub SetSkins(ByVal iNum As Integer)
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Dim strBackground As String
        Dim strPic As String

        strBackground = "Background" & A(iNum).Text & ".gif"

        SCSet()
        objSave.Background = strBackground
        SCSave()

        strPic = "ForegroundNumbers" & A(iNum).Text & ".gif"

        ' When the set has no numbers image, its pictures image is used as the foreground. The INI
        ' and the menu checks then see a "ForegroundPictures" name.
        If Not File.Exists(g_strSkinFolderName & "/Skins/" & strPic) Then
            strPic = "ForegroundPictures" & A(iNum).Text & ".gif"
            SCSet()
            objSave.ForegroundNumbers = strPic
            SCSave()
        Else
            SCSet()
            objSave.ForegroundNumbers = strPic
            SCSave()
        End If

        ' All three menus are cleared before A(iNum) is ticked, so at that point only A(iNum) is
        ' checked.
        ChecksOff_Pics()
        ChecksOff_Numbers()
        ChecksOff_Skins()

        IniSettings.ForegroundNumbers = strPic
        IniSettings.Background = strBackground

        ' Both file names are already stored in objSave and IniSettings before the images load.
        Call BitmapBackground(g_strSkinFolderName & "/Skins/" & strBackground)
        Call ImageLoad(g_strSkinFolderName & "/Skins/" & strPic)
        SetINIFile()

        A(iNum).Checked = True
        SetSkinMenuCheck()
        SetNumberMenuCheck()

        Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Cleared last. From the moment a click is accepted until this line, the flag blocks every
        ' handler here.
        m_bIgnoreClick = False
    End Sub
    'Use sparingly
    Private Sub SetSkinsNoDraw(ByVal iNum As Integer)
        Dim strBackground As String

        strBackground = "Background" & O(iNum).Text & ".gif"
        IniSettings.Background = strBackground

        SCSet()
        objSave.Background = strBackground
        SCSave()


        Call BitmapBackground(g_strSkinFolderName & "/Skins/" & strBackground)
        SetINIFile()

        ' The pictures menu is cleared and O(iNum) is ticked. A is cleared afterwards, and
        ' SetPicMenuCheck then re-ticks the matching A entry, so ChecksOff_Skins must stay before
        ' it.
        ChecksOff_Pics()
        O(iNum).Checked = True
        m_bIgnoreClick = False
        SetSkinMenu()
        ChecksOff_Skins()
        SetPicMenuCheck()
    End Sub

    Private Sub ChecksOff_Numbers()
        Dim I As Integer
        ' Errors are swallowed per item, so an index with no menu item is skipped and the rest are
        ' still cleared.
        For I = 1 To 30
            Try
                B(I).Checked = False
            Catch ex As Exception
            End Try
        Next

    End Sub
    Private Sub ChecksOff_Skins()
        Dim I As Integer
        For I = 1 To 30
            Try
                A(I).Checked = False
            Catch ex As Exception
            End Try
        Next
    End Sub
    'Only Checks Off The Pictures
    Private Sub ChecksOff_Pics()
        Dim I As Integer
        For I = 1 To 30
            Try
                O(I).Checked = False
            Catch ex As Exception
            End Try
        Next
    End Sub
    Private Sub GetTotal()
        ResetDownAcross()
        ' Across and Down write separate fields and read only BBit and CellValues, so their order
        ' does not matter. Both must run after the reset and before the redraw.
        SetAcrossTot()
        SetDownTot()
        GraphicalHints()
    End Sub
    Private Sub ResetDownAcross()
        ' ReDim without Preserve clears every total, so a block that no longer starts a run keeps
        ' no old clue. Indices run 0 to 9, and only 1 to 9 are filled.
        ReDim TotGrid(9, 9)
    End Sub

    Private Sub SetDownTot()
        Dim iPos, iTotal As Integer
        Dim x, y As Integer

        For x = 1 To 9
            For y = 1 To 9
                ' A cell with BBit 1 is a block, and it gets a Down clue only when the cell below
                ' it is open (0). The y < 9 test keeps y + 1 inside rows 1 to 9, and AndAlso stops
                ' BBit(x, 10) being read.
                If BBit(x, y) = 1 AndAlso y < 9 AndAlso BBit(x, y + 1) = 0 Then
                    iTotal = 0
                    iPos = y + 1
                    ' Sums the open cells downward until the next block or the board edge.
                    ' Example: a block at row 3, cells 4 to 6 holding 1, 2 and 4, and a block at
                    ' row 7 give Down = 7.
                    Do While BBit(x, iPos) <> 1
                        iTotal = iTotal + CellValues(x, iPos)
                        iPos = iPos + 1
                        ' The exit check comes after the increment and before the next loop test,
                        ' so BBit(x, 10) is never read.
                        If iPos = 10 Then Exit Do
                    Loop
                    TotGrid(x, y).Down = iTotal
                End If
            Next
        Next
    End Sub

    Private Sub SetAcrossTot()
        Dim iPos, iTotal As Integer
        Dim x, y As Integer

        For x = 1 To 9
            For y = 1 To 9
                ' Same rule as SetDownTot, with x as the column. The clue goes in a block whose
                ' right neighbour is open, and x < 9 keeps x + 1 on the board.
                If BBit(x, y) = 1 AndAlso x < 9 AndAlso BBit(x + 1, y) = 0 Then
                    iTotal = 0
                    iPos = x + 1
                    Do While BBit(iPos, y) <> 1
                        iTotal = iTotal + CellValues(iPos, y)
                        iPos = iPos + 1
                        If iPos = 10 Then Exit Do
                    Loop
                    TotGrid(x, y).Across = iTotal
                End If
            Next
        Next
    End Sub

    Private Sub GraphicalHints()
        ' The board background is repainted first, so borders from the previous layout are covered
        ' before the new ones go on.
        gBoard.DrawImage(bmpBoardBackground, 0, 0)
        Dim x, y As Integer

        For x = 1 To 9
            For y = 1 To 9
                If BBit(x, y) = 1 Then
                    ' On the small board each border is drawn one pixel right and down. With x = 1
                    ' the border starts at 0 on the large board and at 1 on the small one.
                    If g_Display.SmallBoard = True Then
                        gBoard.DrawImage(KakuroOuterBorder, (x - 1) * BoardSize + 1, (y - 1) * BoardSize + 1)
                    Else
                        gBoard.DrawImage(KakuroOuterBorder, (x - 1) * BoardSize, (y - 1) * BoardSize)
                    End If

                End If
            Next
        Next
        DrawBoard()
    End Sub

    'New Color Menu Picture Checks----------------------------------------
    Private Sub SetPicMenuCheck()
        Dim I As Integer
        Dim intLen As Integer
        intLen = Len(IniSettings.Background) 'Determine The Total Length Of Background.gif
        ' This local B hides the form's B menu array for the rest of the method, so the menu loop
        ' below has to go through Me.A.
        Dim B As String 'Extract B Which Is The Name Of The Menu Item To Be Checked Off.
        ' "Background" is 10 characters and ".gif" is 4, so the name starts at character 11 and is
        ' 14 shorter than the file name. For example, "BackgroundBlue.gif" has 18 characters and
        ' gives Mid(, 11, 4) = "Blue".
        B = Mid(IniSettings.Background, 11, intLen - 14) 'Extract B
        intLen = Len(IniSettings.ForegroundNumbers)
        Dim C As String
        ' "ForegroundNumbers" is 17 characters, so the name starts at 18 and is 21 shorter than
        ' the file name. "ForegroundPictures" below is one longer, giving 19 and 22.
        If Mid(IniSettings.ForegroundNumbers, 1, 17) = "ForegroundNumbers" Then
            C = Mid(IniSettings.ForegroundNumbers, 18, intLen - 21)
        End If
        If Mid(IniSettings.ForegroundNumbers, 1, 18) = "ForegroundPictures" Then
            C = Mid(IniSettings.ForegroundNumbers, 19, intLen - 22)
        End If
        ' An A entry is ticked only when background and foreground carry the same set name. For a
        ' mixed choice this method ticks nothing.
        If C = B Then
            For I = 1 To 30
                If Me.A(I).Text = B Then
                    Me.A(I).Checked = True
                    Exit For
                End If
            Next I
        End If
    End Sub

    Private Sub BitmapBackground(ByVal strFile As String)
        Dim bmpSource As Bitmap
        Dim g As Graphics

        Try
            bmpSource = New Bitmap(strFile)
        Catch ex As Exception
            ResourceStream = CurrentAssembly.GetManifestResourceStream("Kakuro.DefaultBackground.gif")
            bmpSource = New Bitmap(ResourceStream)
        End Try

        If g_Display.SmallBoard Then
            bmpBoardBackground = New Bitmap(167, 167)
            g = Graphics.FromImage(bmpBoardBackground)
            ' Small-board parts sit lower on the sheet: the board at (490, 247) instead of (490,
            ' 0), and the cell tiles at y 520 instead of 491.
            g.DrawImage(bmpSource, New Rectangle(0, 0, 167, 167), New Rectangle(490, 247, 167, 167), GraphicsUnit.Pixel)
            SquareBackground = New Bitmap(17, 17)
            g = Graphics.FromImage(SquareBackground)
            ' Cell tiles are 86 pixels apart across the sheet: 56, 142, 228, 314, 400, 486, 572,
            ' 658. Each border is 2 pixels larger than a cell (19 against 17, 27 against 25) and
            ' starts one pixel up and left, at 399, 571 and 657.
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(56, 520, 17, 17), GraphicsUnit.Pixel)
            SquareBackgroundOrange = New Bitmap(17, 17)
            g = Graphics.FromImage(SquareBackgroundOrange)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(142, 520, 17, 17), GraphicsUnit.Pixel)
            SquareBackgroundA = New Bitmap(17, 17)
            g = Graphics.FromImage(SquareBackgroundA)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(228, 520, 17, 17), GraphicsUnit.Pixel)
            SquareBackgroundB = New Bitmap(17, 17)
            g = Graphics.FromImage(SquareBackgroundB)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(314, 520, 17, 17), GraphicsUnit.Pixel)
            SquareBorderA = New Bitmap(19, 19)
            g = Graphics.FromImage(SquareBorderA)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 19, 19), New Rectangle(399, 519, 19, 19), GraphicsUnit.Pixel)
            SquareBackgroundC = New Bitmap(17, 17)
            g = Graphics.FromImage(SquareBackgroundC)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 17, 17), New Rectangle(486, 520, 17, 17), GraphicsUnit.Pixel)
            KakuroOuterBorder = New Bitmap(19, 19)
            g = Graphics.FromImage(KakuroOuterBorder)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 19, 19), New Rectangle(571, 519, 19, 19), GraphicsUnit.Pixel)
            SquareBorderB = New Bitmap(19, 19)
            g = Graphics.FromImage(SquareBorderB)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 19, 19), New Rectangle(657, 519, 19, 19), GraphicsUnit.Pixel)
        Else
            bmpBoardBackground = New Bitmap(237, 237)
            g = Graphics.FromImage(bmpBoardBackground)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 237, 237), New Rectangle(490, 0, 237, 237), GraphicsUnit.Pixel)
            SquareBackground = New Bitmap(25, 25)
            g = Graphics.FromImage(SquareBackground)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(56, 491, 25, 25), GraphicsUnit.Pixel)
            SquareBackgroundOrange = New Bitmap(25, 25)
            g = Graphics.FromImage(SquareBackgroundOrange)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(142, 491, 25, 25), GraphicsUnit.Pixel)
            SquareBackgroundA = New Bitmap(25, 25)
            g = Graphics.FromImage(SquareBackgroundA)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(228, 491, 25, 25), GraphicsUnit.Pixel)
            SquareBackgroundB = New Bitmap(25, 25)
            g = Graphics.FromImage(SquareBackgroundB)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(314, 491, 25, 25), GraphicsUnit.Pixel)
            SquareBorderA = New Bitmap(27, 27)
            g = Graphics.FromImage(SquareBorderA)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 27, 27), New Rectangle(399, 490, 27, 27), GraphicsUnit.Pixel)
            SquareBackgroundC = New Bitmap(25, 25)
            g = Graphics.FromImage(SquareBackgroundC)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 25, 25), New Rectangle(486, 491, 25, 25), GraphicsUnit.Pixel)
            KakuroOuterBorder = New Bitmap(27, 27)
            g = Graphics.FromImage(KakuroOuterBorder)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 27, 27), New Rectangle(571, 490, 27, 27), GraphicsUnit.Pixel)
            SquareBorderB = New Bitmap(27, 27)
            g = Graphics.FromImage(SquareBorderB)
            g.DrawImage(bmpSource, New Rectangle(0, 0, 27, 27), New Rectangle(657, 490, 27, 27), GraphicsUnit.Pixel)
        End If

        ' The icons and Shields are cut from the same place for both board sizes.
        SmallIconA = New Bitmap(16, 16)
        g = Graphics.FromImage(SmallIconA)
        g.DrawImage(bmpSource, New Rectangle(0, 0, 16, 16), New Rectangle(190, 587, 16, 16), GraphicsUnit.Pixel)
        SmallIconB = New Bitmap(16, 16)
        g = Graphics.FromImage(SmallIconB)
        g.DrawImage(bmpSource, New Rectangle(0, 0, 16, 16), New Rectangle(228, 587, 16, 16), GraphicsUnit.Pixel)
        Yang = New Bitmap(14, 14)
        g = Graphics.FromImage(Yang)
        g.DrawImage(bmpSource, New Rectangle(0, 0, 14, 14), New Rectangle(153, 588, 14, 14), GraphicsUnit.Pixel)
        Shields = New Bitmap(73, 14)
        g = Graphics.FromImage(Shields)
        g.DrawImage(bmpSource, New Rectangle(0, 0, 73, 14), New Rectangle(1, 588, 73, 14), GraphicsUnit.Pixel)

        ' The four color brushes take their colors between the two ReadSkinColors calls, and
        ' brushFixed only after the second.
        ReadSkinColors(0)
        brushColor4.Color = SkinColor4
        brushColor3.Color = SkinColor3
        brushColor2.Color = SkinColor2
        brushColor1.Color = SkinColor1
        ' brushNotFixed uses the same color as brushColor3.
        brushNotFixed.Color = SkinColor3
        ReadSkinColors(10)
        brushFixed.Color = SkinColorFixed
        brushFixedShadow.Color = Color.White

        gBoard = Graphics.FromImage(bmpBoard)
        ' The board bitmap is filled to 240 by 240 before the background goes on. The large
        ' background is 237 wide, which leaves a 3 pixel strip of brushBoardBack. The small one is
        ' 167, which leaves 73.
        gBoard.FillRectangle(brushBoardBack, 0, 0, 240, 240)
        gBoard.DrawImage(bmpBoardBackground, 0, 0)
    End Sub

End Class
End Namespace
