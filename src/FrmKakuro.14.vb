' Formats elapsed time, paints the status strip, saves and restores the 9x9 grid, and builds
' picture-based menus for the Kakuro form. a1069 flattens the per-cell arrays into digit strings
' on a0567 and a1068 parses them back, so both must keep the same cell order and the
' one-digit-per-cell rule. a1394 scans the Skins folder, fills three banks of 30 menu items and
' attaches one click handler to each position. The foreground and skin handlers pass that position
' on to SetForegroundNumbers or SetSkinsNoDraw. Every handler shown shares the m_bHintAnimation
' and m_bIgnoreClick guards, and a1394 must run before any of them can fire, since it creates the
' items they check.
Option Strict Off
Option Explicit On 
imports system.drawing
imports system.io
imports system.data
imports system.threading
imports system.windows.forms
imports system.reflection
imports system.resources

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    'new media player

#Region "Dim for Kakuro"

#End Region

#Region "Common Functions"

    ''' <summary>
    ''' Formats a count of seconds as DD:HH:MM:SS or HH:MM:SS. Fix truncates, so fractions of a
    ''' second are dropped. It overwrites the shared counter fields on every call.
    ''' </summary>
    Private Function FormatTime(ByVal dblTime As Double) As String
        ' So collects the finished string. The int* and disp* parts it is built from are not
        ' declared here, so their values outlive the call.
        Dim So As String

        ' a0878 holds the seconds not yet assigned to a unit and shrinks at each step. For 3725
        ' seconds: years 0, days 0, hours 1 leaving 125, minutes 2 leaving 5, seconds 5, so the
        ' result is 01:02:05 or 00:01:02:05.
        a0878 = dblTime
        ' Whole 365-day years are removed first, so the day field wraps: 400 days shows as 35. The
        ' year count is never displayed.
        intY = Fix(a0878 / (86400 * 365))
        a0878 = a0878 - (intY * (86400 * 365))

        ' Days are taken only from what is left after whole years, so this count is always below
        ' 365.
        intD = Fix(a0878 / (86400))      '1 day = 86400 seconds
        a0878 = a0878 - (intD * 86400)

        intH = Fix(a0878 / (3600))      'hours
        a0878 = a0878 - (intH * 3600)

        intM = Fix(a0878 / (60))        'minutes
        a0878 = a0878 - (intM * 60)      'ajust time to remove minutes

        ' What remains is below 60, so for non-negative input this is 0 to 59.
        intS = Fix(a0878)

        ' Each part is padded to two digits. A day count of 100 or more prints all its digits.
        If intD < 10 Then
            dispD = "0" & intD
        Else
            dispD = CStr(intD)
        End If

        If intH < 10 Then
            dispH = "0" & intH
        Else
            dispH = CStr(intH)
        End If

        If intM < 10 Then
            dispM = "0" & intM
        Else
            dispM = CStr(intM)
        End If

        If intS < 10 Then
            dispS = "0" & intS
        Else
            dispS = CStr(intS)
        End If

        ' With the flag off, only hours, minutes and seconds are shown and the days are dropped.
        ' For example, 90061 seconds shows as 01:01:01 rather than 01:01:01:01.
        If Kakuroa0839.a0840 Then
            So = dispD & ":" & dispH & ":" & dispM & ":" & dispS
        Else
            So = dispH & ":" & dispM & ":" & dispS
        End If

        Return So
    End Function

    ''' <summary>
    ''' Repaints the status strip. The embedded GIF is drawn first as the backdrop and the result
    ''' text is drawn over it. StatusPanel.Image is set last, after both drawing steps.
    ''' </summary>
    Private Sub initMediaPanel()
        Dim A As System.Reflection.Assembly
        Dim fileStream As System.IO.Stream
        Dim image1 As System.Drawing.Bitmap

        ' The executing assembly is the one that carries the embedded image read below.
        A = System.Reflection.Assembly.GetExecutingAssembly
        Try

            'Load an image into the picture box
            fileStream = A.GetManifestResourceStream("Kakuro.MediaQVGA.gif")
            image1 = New System.Drawing.Bitmap(fileStream)
            ' The image is drawn at the top-left corner, under the text drawn next.
            gStatus.DrawImage(image1, 0, 0)
            ' Both are released right after drawing, because DrawImage has already put the pixels
            ' onto the gStatus surface.
            image1.Dispose()
            fileStream.Dispose()


            'Play and Pause
            Select Case a0570
                Case "PLAY"
                    'PLAY *******************************************************

                Case "PAUSE"
                    'PAUSE ******************************************************

            End Select

            ' The result text is placed at (4, 4) or (113, 1) depending on Display.Landscape.
            If Display.Landscape Then
                ' The text reads "Result 3/10" when a1031 is 3 and a1030 is 10. a0912 and a0837
                ' fill the Font and Brush arguments that Graphics.DrawString takes.
                gStatus.DrawString("Result " & a1031 & "/" & a1030, a0912, a0837, 4, 4)
            Else
                gStatus.DrawString("Result " & a1031 & "/" & a1030, a0912, a0837, 113, 1)
            End If

            ' This is assigned after drawing so the panel picks up the finished image.
            StatusPanel.Image = bmpStatus

        Catch e As Exception
            ' A failure in loading, drawing or assigning shows this one message and is not
            ' rethrown, so the caller carries on. Drawing already done through gStatus stays as it
            ' is.
            MsgBox("Error: Display Media Panel")
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Forwards straight to a1068 with nothing added.
    ''' </summary>
    Private Sub a1067()
        a1068()
    End Sub

    ''' <summary>
    ''' Restores the grid from a0567. Four 9x9 layers plus nine candidate layers are rebuilt from
    ''' the digit strings that a1069 writes, and three scalar settings are read alongside them.
    ''' Every cell from 1 to 9 in both directions is overwritten.
    ''' </summary>
    Private Sub a1068()

        Dim strImageText As String
        Dim strBackGround As String
        Dim strForeGround As String
        ' Index 0 is left unused so that index n matches candidate n.
        Dim strCandidate(9) As String
        Dim strMark As String

        Dim intCol As Integer
        Dim intRow As Integer
        Dim intN As Integer

        ' Any failure while reading the settings is swallowed. The settings after the failing line
        ' keep their earlier values.
        Try

            ' a0226 runs before the fields of a0567 are read, just as it runs before they are
            ' written in the save below.
            a0226()

            ' The foreground, image-text and background strings come from separate fields, and the
            ' loop below parses all of them with the same position formula.
            strForeGround = a0567.a0595
            strImageText = a0567.a0679
            strBackGround = a0567.a0682

            ' Each candidate string feeds one layer: strCandidate(n) later fills a0887(col, row,
            ' n).
            strCandidate(1) = a0567.a0711
            strCandidate(2) = a0567.a0712
            strCandidate(3) = a0567.a0713
            strCandidate(4) = a0567.a0714
            strCandidate(5) = a0567.a0715
            strCandidate(6) = a0567.a0716
            strCandidate(7) = a0567.a0717
            strCandidate(8) = a0567.a0718
            strCandidate(9) = a0567.a0719

            ' A non-numeric value makes CInt throw into the empty Catch. strMark then stays
            ' unassigned for this call.
            Kakuroa0839.a0792 = CInt(a0567.a0681)
            strMark = a0567.a0666

            ' Only the value 1 turns this on; any other number turns it off. A non-number throws
            ' into the empty Catch, skipping the rest of the settings.
            If CInt(a0567.a0683) = 1 Then      'Background/Foreground toggle
                flga0891 = True     'Background display
            Else
                flga0891 = False    'Foreground display
            End If


            'Cursor
            If CInt(a0567.a0695) = 1 Then
                Kakuroa0839.a0772 = True
            Else
                Kakuroa0839.a0772 = False
            End If

        Catch ex As Exception

        End Try

        ' This loop is outside the Try. A string shorter than 81 characters, or one holding a
        ' non-digit, makes CInt throw to the caller.
        For intCol = 1 To 9
            ' Each position is computed from col and row, so the nesting order here does not
            ' change which character a cell reads.
            For intRow = 1 To 9

                ' Each string holds one digit per cell in row-major order, so cell (col, row) is
                ' at position col + (row - 1) * 9. Column 3 of row 2 is character 12, and the last
                ' cell is character 81.
                a0977(intCol, intRow) = CInt(Mid(strImageText, intCol + (intRow - 1) * 9, 1))
                a0976(intCol, intRow) = CInt(Mid(strForeGround, intCol + (intRow - 1) * 9, 1))
                a0891Kakuro(intCol, intRow) = CInt(Mid(strBackGround, intCol + (intRow - 1) * 9, 1))
                a0886(intCol, intRow) = CInt(Mid(strMark, intCol + (intRow - 1) * 9, 1))

                ' Candidate n of a cell comes from string n at the same position, so each
                ' candidate layer is its own 81-character string.
                For intN = 1 To 9
                    a0887(intCol, intRow, intN) = CInt(Mid(strCandidate(intN), intCol + (intRow - 1) * 9, 1))
                Next
            Next
        Next

    End Sub

    ''' <summary>
    ''' Writes the grid back to a0567 as digit strings, as the inverse of a1068, and also stores
    ''' a0792 and three flags. Each string grows by one character per cell, so after the full pass
    ''' it is 81 characters long when every value is a single digit.
    ''' </summary>
    Private Sub a1069()

        Dim intCol As Integer
        Dim intRow As Integer
        Dim intN As Integer

        Dim strMark As String
        Dim strBackGround As String
        Dim strForeGround As String
        ' As in the load, index 0 is left unused so that strCandidate(n) matches candidate n.
        Dim strCandidate(9) As String
        Dim strImageText As String

        ' Rows are the outer loop so the strings come out row-major, matching the position formula
        ' used when loading. Swapping the loops would transpose the grid on the next load.
        For intRow = 1 To 9
            For intCol = 1 To 9

                ' Every cell must hold 0 to 9 so it writes exactly one character. A two-digit
                ' value would shift every later cell by one position. The strings start as
                ' Nothing, which concatenation treats as empty.
                strImageText += CStr(a0977(intCol, intRow))
                strBackGround += CStr(a0891Kakuro(intCol, intRow))
                strMark += CStr(a0886(intCol, intRow))
                strForeGround += CStr(a0976(intCol, intRow))

                For intN = 1 To 9
                    ' This appends just as the += lines above do; every candidate string grows by
                    ' one character per cell.
                    strCandidate(intN) = strCandidate(intN) & CStr(a0887(intCol, intRow, intN))
                Next

            Next
        Next

        ' The save order is a0226, then every field, then a0225. The load uses a0226 alone.
        a0226()

        ' The fields are paired with the strings exactly as a1068 reads them: a0595 foreground,
        ' a0679 image text, a0682 background, a0711 to a0719 candidates 1 to 9, and a0666 marks.
        ' Swapping any pair would load one layer into another.
        a0567.a0595 = strForeGround
        a0567.a0679 = strImageText
        a0567.a0682 = strBackGround     'Sums

        a0567.a0711 = strCandidate(1)
        a0567.a0712 = strCandidate(2)
        a0567.a0713 = strCandidate(3)
        a0567.a0714 = strCandidate(4)
        a0567.a0715 = strCandidate(5)
        a0567.a0716 = strCandidate(6)
        a0567.a0717 = strCandidate(7)
        a0567.a0718 = strCandidate(8)
        a0567.a0719 = strCandidate(9)

        a0567.a0666 = strMark
        ' The value is written as text so that CInt in a1068 reads the same number back; for
        ' example, 3 is stored as "3".
        a0567.a0681 = CStr(Kakuroa0839.a0792)

        ' Flags are written as "1" or "0" to match the "= 1" test used when loading.
        If flga0891 Then
            a0567.a0683 = "1"
        Else
            a0567.a0683 = "0"
        End If

        'Advance level1
        If Kakuroa0839.a0780 Then
            a0567.a0684 = "1"
        Else
            a0567.a0684 = "0"
        End If

        'Cursor
        If Kakuroa0839.a0772 Then
            a0567.a0695 = "1"
        Else
            a0567.a0695 = "0"
        End If

        ' a0225 runs only after every field above has been assigned.
        a0225()

    End Sub

    ''' <summary>
    ''' Builds three menus from the Skins folder. a0031 gets one item per ForegroundNumbers*.gif
    ''' file, a0030 gets one per Background*.gif file, and a0022 gets one for each name found in
    ''' both lists. Each item's handler is chosen by its position. For the first two menus, a click
    ''' therefore passes that position to SetForegroundNumbers or SetSkinsNoDraw.
    ''' </summary>
    Private Sub a1394()
        Dim intI As Integer
        Dim i As Integer
        Dim int As Integer
        Dim intCounterLanguage As Integer
        Dim intCounterSkin As Integer
        Dim intCounterSkinType As Integer


        Dim strImageName As String
        Dim intContentLength As Integer
        '************this is to add the menu items at the top level programmatically**************

        For intI = 1 To 30
            ' All 30 items of each bank are created up front whether or not files fill them. Only
            ' the items given a caption are later added to a menu, so each bank has room for 30
            ' entries.
            a1006(intI) = New MenuItem
            a1007(intI) = New MenuItem
            a1008(intI) = New MenuItem
        Next

        ' A missing Skins folder makes GetFiles throw, and nothing here catches it. An empty
        ' folder gives a zero-length array and no menu items.
        Dim df As New DirectoryInfo(AppFolder & "/Skins")
        Dim files As FileInfo() = df.GetFiles()
        ' For an empty folder, UBound is -1, so the bounds 0 To -1 give an empty array and both
        ' scan loops below do nothing.
        Dim filecontent(0 To UBound(files)) As String
        Dim fi As FileInfo

        ' i starts at 0, its default, so names fill filecontent from index 0 in the order GetFiles
        ' returns them.
        For Each fi In files
            filecontent(i) = fi.Name
            i = i + 1
        Next

        ' Sorting fixes the menu order, and the menu position is the number passed to SetForegroundNumbers and
        ' SetSkinsNoDraw. Adding a file can therefore shift the number that existing entries pass.
        System.Array.Sort(filecontent)

        intCounterLanguage = 0
        intCounterSkin = 0
        intCounterSkinType = 0

        ' i is reused here as the scan index; the loop above had left it at the file count.
        For i = 0 To UBound(filecontent)
            intContentLength = Len(filecontent(i))

            ' Mid returns fewer characters for a shorter name, so a name under 17 characters fails
            ' this test instead of throwing.
            If Mid(filecontent(i), 1, 17) = "ForegroundNumbers" Then
                If LCase(Mid(filecontent(i), intContentLength - 3, 4)) = ".gif" Then
                    intCounterLanguage += 1
                    ' Strips the 17-character prefix and the 4-character extension.
                    ' "ForegroundNumbersXyz.gif" has length 24, so Mid starts at 18 and takes 3
                    ' characters, giving "Xyz". The prefix test is case-sensitive; the extension
                    ' test is not.
                    strImageName = Mid(filecontent(i), 18, intContentLength - 21)
                    ' This caption is also what the skin-type pass compares, so it must equal a
                    ' Background caption exactly to produce a combined entry.
                    a1006(intCounterLanguage).Text = strImageName
                End If
            End If
        Next

        For i = 0 To UBound(filecontent)
            intContentLength = Len(filecontent(i))

            If Mid(filecontent(i), 1, 10) = "Background" Then
                ' The template image shares the prefix but is excluded by its exact name, so it
                ' never becomes a skin entry.
                If filecontent(i) <> "BackgroundTemplate.gif" Then
                    If LCase(Mid(filecontent(i), intContentLength - 3, 4)) = ".gif" Then
                        intCounterSkin += 1
                        ' Same split with the 10-character prefix. "BackgroundXyz.gif" has length
                        ' 17, giving Mid(..., 11, 3) = "Xyz". A file named just "Background.gif"
                        ' gives an empty caption.
                        strImageName = Mid(filecontent(i), 11, intContentLength - 14)
                        ' Captions land in sorted order, so a1007(n) holds the n-th qualifying
                        ' Background file.
                        a1007(intCounterSkin).Text = strImageName
                    End If
                End If
            End If
        Next


        ''**** MAIN MENU SKIN PANEL *************************************************
        If intCounterLanguage = 0 Then

        Else
            ' This loop runs only when at least one foreground image was found; a count of zero
            ' leaves a0031 unchanged.
            For intI = 1 To intCounterLanguage
                ' Items are added in counter order, which is sorted name order, so menu position n
                ' holds the n-th matching file and gets handler n.
                Me.a0031.MenuItems.Add(a1006(intI))
                Select Case intI
                    ' Item n always gets the handler that passes n, so each Case number and its
                    ' handler must stay in step.
                    Case 1 : AddHandler a1006(intI).Click, AddressOf a0466
                    Case 2 : AddHandler a1006(intI).Click, AddressOf a0467
                    Case 3 : AddHandler a1006(intI).Click, AddressOf a0468
                    Case 4 : AddHandler a1006(intI).Click, AddressOf a0288
                    Case 5 : AddHandler a1006(intI).Click, AddressOf a0289
                    Case 6 : AddHandler a1006(intI).Click, AddressOf a0290
                    Case 7 : AddHandler a1006(intI).Click, AddressOf a0291
                    Case 8 : AddHandler a1006(intI).Click, AddressOf a0292
                    Case 9 : AddHandler a1006(intI).Click, AddressOf a0293
                    Case 10 : AddHandler a1006(intI).Click, AddressOf a0294
                    Case 11 : AddHandler a1006(intI).Click, AddressOf a0295
                    Case 12 : AddHandler a1006(intI).Click, AddressOf a0296
                    Case 13 : AddHandler a1006(intI).Click, AddressOf a0297
                    Case 14 : AddHandler a1006(intI).Click, AddressOf a0298
                    Case 15 : AddHandler a1006(intI).Click, AddressOf a0299
                    Case 16 : AddHandler a1006(intI).Click, AddressOf a0300
                    Case 17 : AddHandler a1006(intI).Click, AddressOf a0301
                    Case 18 : AddHandler a1006(intI).Click, AddressOf a0302
                    Case 19 : AddHandler a1006(intI).Click, AddressOf a0303
                    Case 20 : AddHandler a1006(intI).Click, AddressOf a0304
                    Case 21 : AddHandler a1006(intI).Click, AddressOf a0305
                    Case 22 : AddHandler a1006(intI).Click, AddressOf a0306
                    Case 23 : AddHandler a1006(intI).Click, AddressOf a0307
                    Case 24 : AddHandler a1006(intI).Click, AddressOf a0308
                    Case 25 : AddHandler a1006(intI).Click, AddressOf a0309
                    Case 26 : AddHandler a1006(intI).Click, AddressOf a0310
                    Case 27 : AddHandler a1006(intI).Click, AddressOf a0311
                    Case 28 : AddHandler a1006(intI).Click, AddressOf a0312
                    Case 29 : AddHandler a1006(intI).Click, AddressOf a0313
                    Case 30 : AddHandler a1006(intI).Click, AddressOf a0314
                End Select
            Next
        End If

        ' With no Background images, nothing is added to a0030 and the skin-type pass below finds
        ' nothing to pair.
        If intCounterSkin = 0 Then

        Else
            For intI = 1 To intCounterSkin
                ' The skin bank follows the same rule as the foreground bank: position n is wired
                ' to the handler for item n.
                Me.a0030.MenuItems.Add(a1007(intI))
                Select Case intI
                    Case 1 : AddHandler a1007(intI).Click, AddressOf a0469
                    Case 2 : AddHandler a1007(intI).Click, AddressOf a0470
                    Case 3 : AddHandler a1007(intI).Click, AddressOf a0471
                    Case 4 : AddHandler a1007(intI).Click, AddressOf a0315
                    Case 5 : AddHandler a1007(intI).Click, AddressOf a0316
                    Case 6 : AddHandler a1007(intI).Click, AddressOf a0317
                    Case 7 : AddHandler a1007(intI).Click, AddressOf a0318
                    Case 8 : AddHandler a1007(intI).Click, AddressOf a0319
                    Case 9 : AddHandler a1007(intI).Click, AddressOf a0320
                    Case 10 : AddHandler a1007(intI).Click, AddressOf a0321
                    Case 11 : AddHandler a1007(intI).Click, AddressOf a0322
                    Case 12 : AddHandler a1007(intI).Click, AddressOf a0323
                    Case 13 : AddHandler a1007(intI).Click, AddressOf a0324
                    Case 14 : AddHandler a1007(intI).Click, AddressOf a0325
                    Case 15 : AddHandler a1007(intI).Click, AddressOf a0326
                    Case 16 : AddHandler a1007(intI).Click, AddressOf a0327
                    Case 17 : AddHandler a1007(intI).Click, AddressOf a0328
                    Case 18 : AddHandler a1007(intI).Click, AddressOf a0329
                    Case 19 : AddHandler a1007(intI).Click, AddressOf a0330
                    Case 20 : AddHandler a1007(intI).Click, AddressOf a0331
                    Case 21 : AddHandler a1007(intI).Click, AddressOf a0332
                    Case 22 : AddHandler a1007(intI).Click, AddressOf a0333
                    Case 23 : AddHandler a1007(intI).Click, AddressOf a0334
                    Case 24 : AddHandler a1007(intI).Click, AddressOf a0335
                    Case 25 : AddHandler a1007(intI).Click, AddressOf a0336
                    Case 26 : AddHandler a1007(intI).Click, AddressOf a0337
                    Case 27 : AddHandler a1007(intI).Click, AddressOf a0338
                    Case 28 : AddHandler a1007(intI).Click, AddressOf a0339
                    Case 29 : AddHandler a1007(intI).Click, AddressOf a0340
                    Case 30 : AddHandler a1007(intI).Click, AddressOf a0341
                End Select
            Next
        End If

        Dim blnMatchStatus As Boolean


        ''v2 - addition to the item menu panel 11/June/2008
        For intI = 1 To intCounterLanguage

            ' Every foreground caption is compared with every skin caption. With foreground names
            ' Blue and Red and skin names Green and Red, only Red matches, so it becomes skin-type
            ' item 1 with handler a0472.
            For int = 1 To intCounterSkin

                ' Only names that exist both as a ForegroundNumbers image and as a Background
                ' image get a skin-type item. The comparison is case-sensitive. The item number is
                ' the order of matching, not the position in either menu.
                If a1007(int).Text = a1006(intI).Text Then    'add to the top menu
                    ' intCounterSkinType counts matches only, so it can be smaller than either of
                    ' the other two counts.
                    intCounterSkinType += 1
                    a1008(intCounterSkinType).Text = a1007(int).Text
                    ' Items are added under a0022 as soon as each match is found, so this menu
                    ' follows the sorted foreground order.
                    Me.a0022.MenuItems.Add(a1008(intCounterSkinType))
                    blnMatchStatus = True


                    'add to the top menu, skin type submenu 

                    'v2 - item menu panel 11/june/2008
                    Select Case intCounterSkinType
                        Case 1 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0472
                        Case 2 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0473
                        Case 3 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0474

                        Case 4 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0342
                        Case 5 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0343
                        Case 6 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0344
                        Case 7 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0345
                        Case 8 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0346
                        Case 9 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0347
                        Case 10 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0348
                        Case 11 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0349
                        Case 12 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0350
                        Case 13 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0351
                        Case 14 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0352
                        Case 15 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0353
                        Case 16 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0354
                        Case 17 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0355
                        Case 18 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0356
                        Case 19 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0357
                        Case 20 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0358
                        Case 21 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0359
                        Case 22 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0360
                        Case 23 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0361
                        Case 24 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0362
                        Case 25 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0363
                        Case 26 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0364
                        Case 27 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0365
                        Case 28 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0366
                        Case 29 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0367
                        Case 30 : AddHandler a1008(intCounterSkinType).Click, AddressOf a0368
                    End Select

                End If
            Next
        Next
    End Sub

#Region "Constructor or Class----------------------------------------------------------"

    Private Sub a0466(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While either flag is True, every handler in this region returns without acting. If m_bIgnoreClick
        ' is left True after the change, these menus stop responding.
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        ' Clicking the entry that is already checked does nothing.
        If a1006(1).Checked = True Then Exit Sub
        ' Set before the call so a second click during the call is ignored.
        m_bIgnoreClick = True

        ' The number is the item's position in a1006, which is the position of its file in the
        ' sorted ForegroundNumbers list.
        SetForegroundNumbers(1)

    End Sub
    ''' <summary>
    ''' This handler takes the same steps as a0466 for foreground item 2. Each handler through a0314
    ''' differs only in the item it checks and the number it passes.
    ''' </summary>
    Private Sub a0467(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(2).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(2)

    End Sub
    Private Sub a0468(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(3).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(3)

    End Sub
    ''' <summary>
    ''' The handler names jump from a0468 to a0288 here, but the item number keeps counting: this
    ''' one is item 4.
    ''' </summary>
    Private Sub a0288(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(4).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(4)

    End Sub
    Private Sub a0289(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(5).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(5)

    End Sub
    Private Sub a0290(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(6).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(6)

    End Sub
    Private Sub a0291(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(7).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(7)

    End Sub
    Private Sub a0292(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(8).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(8)

    End Sub
    Private Sub a0293(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(9).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(9)

    End Sub
    Private Sub a0294(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(10).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(10)

    End Sub
    Private Sub a0295(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(11).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(11)

    End Sub
    Private Sub a0296(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(12).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(12)

    End Sub
    Private Sub a0297(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(13).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(13)

    End Sub
    Private Sub a0298(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(14).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(14)

    End Sub
    Private Sub a0299(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(15).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(15)

    End Sub
    Private Sub a0300(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(16).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(16)

    End Sub
    Private Sub a0301(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(17).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(17)

    End Sub
    Private Sub a0302(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(18).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(18)

    End Sub
    Private Sub a0303(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(19).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(19)

    End Sub
    Private Sub a0304(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(20).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(20)

    End Sub
    Private Sub a0305(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(21).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(21)

    End Sub
    Private Sub a0306(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(22).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(22)

    End Sub
    Private Sub a0307(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(23).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(23)

    End Sub
    Private Sub a0308(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(24).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(24)

    End Sub
    Private Sub a0309(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(25).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(25)

    End Sub
    Private Sub a0310(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(26).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(26)

    End Sub
    Private Sub a0311(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(27).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(27)

    End Sub
    Private Sub a0312(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(28).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(28)

    End Sub
    Private Sub a0313(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(29).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(29)

    End Sub
    ''' <summary>
    ''' Item 30 is the highest position that a1394 wires in the foreground menu.
    ''' </summary>
    Private Sub a0314(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1006(30).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetForegroundNumbers(30)

    End Sub


    ''' <summary>
    ''' Each skin handler calls SetSkinsNoDraw with its item number, then GetTotal and RedrawBoard in that order.
    ''' </summary>
    Private Sub a0469(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(1).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        ' The foreground handlers stop after SetForegroundNumbers. These go on to call GetTotal
        ' and RedrawBoard in the same click.
        SetSkinsNoDraw(1)


        GetTotal()
        RedrawBoard()

    End Sub
    Private Sub a0470(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        ' The checked test reads a1007, not a1006, so the skin choice and the foreground choice
        ' are tracked in separate banks.
        If a1007(2).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(2)

        GetTotal()
        RedrawBoard()

    End Sub
    Private Sub a0471(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(3).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(3)

        GetTotal()
        RedrawBoard()

    End Sub
    ''' <summary>
    ''' The names jump from a0471 to a0315, but this is skin item 4.
    ''' </summary>
    Private Sub a0315(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(4).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(4)


        GetTotal()
        RedrawBoard()

    End Sub
    Private Sub a0316(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(5).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(5)

        GetTotal()
        RedrawBoard()
    End Sub
    Private Sub a0317(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(6).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(6)

        GetTotal()
        RedrawBoard()
    End Sub
    Private Sub a0318(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(7).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(7)

        GetTotal()
        RedrawBoard()
    End Sub
    Private Sub a0319(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(8).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(8)


        GetTotal()
        RedrawBoard()
    End Sub
    Private Sub a0320(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(9).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(9)


        GetTotal()
        RedrawBoard()
    End Sub
    Private Sub a0321(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(10).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(10)

        GetTotal()
        RedrawBoard()
    End Sub
    Private Sub a0322(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(11).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(11)

        GetTotal()
        RedrawBoard()
    End Sub
    Private Sub a0323(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(12).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(12)

        GetTotal()
        RedrawBoard()
    End Sub
    Private Sub a0324(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(13).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(13)

        GetTotal()
        RedrawBoard()
    End Sub
    ''' <summary>
    ''' Skin item 14 is the last skin handler in this region; its number again matches its position
    ''' in a1007.
    ''' </summary>
    Private Sub a0325(ByVal sender As Object, ByVal e As System.EventArgs)
        If m_bHintAnimation = True Or m_bIgnoreClick = True Then Exit Sub

        If a1007(14).Checked = True Then Exit Sub
        m_bIgnoreClick = True

        SetSkinsNoDraw(14)

        GetTotal()
        RedrawBoard()
    End Sub


#End Region


End Class
End Namespace
