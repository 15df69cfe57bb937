' Prepares the program's files at startup, then saves and loads its preferences as a plain text
' file with one value per line. CheckForOldData moves skin images from AppFolder into a Skins
' subfolder. When the preferences file is missing, it fills a0567 with defaults and calls a0225 to
' write them. a0225 writes the fields of a0567 in a fixed order and a0226 reads them back in the
' same order, so a field's line position is the only link between the two lists. a0227 turns a
' date into seconds since the start of 2000, and CheckForOldData stores that number as text.
' CheckForOldData and a0225 swallow or display their file errors, while a0226 has no Try, so its
' open or read failures reach its caller.
Imports System.IO

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True when defaults are written or when deleting the old preferences file fails. It is
    ''' never reset here.
    ''' </summary>
    Dim HasRegError As Boolean

#Region "SpecialInstalation"

    ''' <summary>
    ''' Runs at startup. It creates the Skins folder first because the moves below need it to exist.
    ''' It writes default preferences only when the preferences file is absent, so existing settings
    ''' are never overwritten here.
    ''' </summary>
    Private Sub CheckForOldData()

        ' Holds the Double from a0227 as text, because every a0567 field written below is a
        ' string. A whole number such as 172800 becomes the text "172800".
        Dim TempTime As String

        ' If the Skins call throws, the next CreateDirectory is skipped too, because both share
        ' this Try.
        Try
            ' An existing folder is not an error, and any other failure is swallowed. The moves
            ' then fail on their own and are also swallowed.
            Directory.CreateDirectory(AppFolder + "/Skins")
            ' A leading backslash with no drive letter is resolved against the root of the current
            ' drive. This folder has to exist before a0225 can create the preferences file inside
            ' it.
            Directory.CreateDirectory("\Windows")
        Catch exDirectory As Exception
        End Try


        ' All moves share one Try, so the first move that throws skips every move after it.
        ' File.Move throws when the source is missing or the target already exists, as happens on
        ' any run after the first.
        Try
            ' The moves run in this fixed order. A missing BackgroundNewspaper.gif alone is enough
            ' to leave all ten later images where they are, because the first exception jumps
            ' straight to the Catch.
            File.Move(AppFolder + "/BackgroundNewspaper.gif", AppFolder + "/Skins/BackgroundNewspaper.gif")
            File.Move(AppFolder + "/BackgroundPastel.gif", AppFolder + "/Skins/BackgroundPastel.gif")
            File.Move(AppFolder + "/BackgroundPlain.gif", AppFolder + "/Skins/BackgroundPlain.gif")
            File.Move(AppFolder + "/BackgroundShadesOfBlue.gif", AppFolder + "/Skins/BackgroundShadesOfBlue.gif")
            File.Move(AppFolder + "/BackgroundYellowSquares.gif", AppFolder + "/Skins/BackgroundYellowSquares.gif")
            File.Move(AppFolder + "/ForegroundNumbersArial.gif", AppFolder + "/Skins/ForegroundNumbersArial.gif")
            File.Move(AppFolder + "/ForegroundNumbersPlain.gif", AppFolder + "/Skins/ForegroundNumbersPlain.gif")
            File.Move(AppFolder + "/ForegroundNumbersShadow.gif", AppFolder + "/Skins/ForegroundNumbersShadow.gif")
            File.Move(AppFolder + "/ForegroundNumbersSketch.gif", AppFolder + "/Skins/ForegroundNumbersSketch.gif")
            File.Move(AppFolder + "/ForegroundNumbersTahoma.gif", AppFolder + "/Skins/ForegroundNumbersTahoma.gif")
            ' After a successful first run, every source here is already gone, so the sequence
            ' stops at the first move.
            File.Move(AppFolder + "/ForegroundNumbersTubeOfPaint.gif", AppFolder + "/Skins/ForegroundNumbersTubeOfPaint.gif")
        Catch exMoveGraphic As Exception
        End Try

        ' This preferences file sits at a fixed absolute path, not under AppFolder. Its
        ' presence alone decides whether defaults are written.
        If (File.Exists("\Windows\wnset9.sys") = False) Then

            ' This is set whenever defaults are written, before the save is attempted.
            HasRegError = True

            'registration file is not present so set up prefs
            TempTime = a0227(DateValue(Now))

            'kakuro pref
            With a0567
                ' ColorA, ColorB and ColorC start empty but still take one blank line each in the
                ' file, so later values keep their positions.
                .a0668 = ""
                ' CurrentDate and InstallDate both get the same converted value on a fresh
                ' install.
                .a0669 = TempTime
                ' On a fresh install, TempTime is days since 2000 times 86400. For example, the
                ' tenth of January 2000 gives 9 * 86400 = 777600, stored as "777600".
                .a0670 = TempTime
                ' Booleans are stored as the words "False" and "True" rather than as numbers, so
                ' any reader of this field has to compare or convert the text.
                .a0671 = "False"
                ' Every value is kept as a string because the file is plain text with one value
                ' per line.
                .a0672 = "4"
                .a0673 = "5"
                .a0674 = "6"
                .a0675 = "7"
                .a0676 = "8"
                .a0677 = "9"
                .a0678 = "10"
                ' These six fields come before a0593 in both the save and the load lists, even
                ' though their numbers are lower than the fields above. File position follows list
                ' order, not field number.
                .a0662 = "1"
                .a0663 = "0"
                .a0664 = "1"
                .a0665 = "0"
                ' Long runs of zeros like this one are stored as a single line of text and
                ' round-trip unchanged, provided they contain no line break.
                .a0666 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0667 = "0"
                ' These name the default images, not any of the files moved into Skins above.
                .a0593 = "DefaultBackground.gif"
                ' The fields from here to a0719 keep the same order in the With block, in a0225
                ' and in a0226. A field added only here is held in memory but never saved.
                .a0594 = "0"
                .a0595 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0679 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0680 = "1"
                .a0681 = "1"
                .a0682 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0683 = "1"
                .a0684 = "0"
                .a0685 = "0"
                .a0686 = "1"
                .a0687 = "1"
                .a0688 = "DefaultForeground.gif"
                .a0689 = "1"
                .a0690 = "0"
                .a0691 = "1"
                .a0692 = "1"
                .a0693 = "1"
                .a0694 = "1"
                .a0695 = "1"
                .a0696 = "1"
                .a0697 = "1"
                .a0698 = "1"
                .a0699 = "1"
                .a0700 = "1"
                .a0701 = "1"
                .a0702 = "1"
                .a0703 = "1"
                ' The list jumps from a0703 to a0706, and the save and load lists follow the same
                ' jump. A number that appears in none of the lists has no line in the file.
                .a0706 = "1"
                .a0707 = "1"
                .a0708 = "1"
                .a0709 = "1"
                .a0710 = "1"
                .a0711 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0712 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0713 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0714 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0715 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0716 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0717 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0718 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .a0719 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                ' The run of "1" values from a0720 to a0727 is written as eight consecutive file
                ' lines directly after the zero-filled block.
                .a0720 = "1"
                .a0721 = "1"
                .a0722 = "1"
                .a0723 = "1"
                .a0724 = "1"
                .a0725 = "1"
                .a0726 = "1"
                .a0727 = "1"
                ' The fields from a0630 to a0661 are saved after a0727, so they occupy later lines
                ' than fields with higher numbers.
                .a0630 = "1"
                .a0631 = "1"
                .a0632 = "1"
                .a0633 = "0"
                .a0634 = "0"
                .a0635 = "0"
                .a0636 = "0"
                .a0637 = "0"
                .a0638 = "0"
                .a0639 = "1"
                .a0640 = "1"
                .a0641 = "1"
                .a0642 = "1"
                .a0643 = "1"
                .a0644 = "1"
                .a0645 = "1"
                .a0646 = "1"
                .a0647 = "1"
                .a0648 = "1"
                .a0649 = "1"
                .a0650 = "1"
                .a0651 = "1"
                .a0652 = "1"
                .a0653 = "1"
                .a0654 = "0"
                .a0655 = "0"
                ' From here to a0625, the values mostly repeat the pattern "100000000", "0",
                ' "100000000", "0", "0", "0". The break at a0614 to a0616 and at a0623 to a0625 is
                ' three values long.
                .a0656 = "100000000"
                .a0657 = "0"
                .a0658 = "100000000"
                .a0659 = "0"
                .a0660 = "0"
                .a0661 = "0"
                ' a0596 follows a0661 in the file, continuing the same alternating values.
                ' Renumbering or reordering these fields moves their lines.
                .a0596 = "100000000"
                .a0597 = "0"
                .a0598 = "100000000"
                .a0599 = "0"
                .a0600 = "0"
                .a0601 = "0"
                .a0602 = "100000000"
                .a0603 = "0"
                .a0604 = "100000000"
                .a0605 = "0"
                .a0606 = "0"
                .a0607 = "0"
                .a0608 = "100000000"
                .a0609 = "0"
                .a0610 = "100000000"
                .a0611 = "0"
                .a0612 = "0"
                .a0613 = "0"
                .a0614 = "100000000"
                .a0615 = "0"
                .a0616 = "0"
                .a0617 = "100000000"
                .a0618 = "0"
                .a0619 = "100000000"
                .a0620 = "0"
                .a0621 = "0"
                .a0622 = "0"
                .a0623 = "100000000"
                .a0624 = "0"
                .a0625 = "0"
                ' An empty string is written as an empty line, and ReadLine gives back an empty
                ' string for it. Empty fields therefore round-trip as empty, unlike lines missing
                ' from the end of the file.
                .a0626 = ""
                .a0627 = ""
                .a0628 = "no"
                .a0629 = "0"
            End With

            ' Nothing reaches the file until this call; the With block only fills the in-memory
            ' a0567.
            a0225()

        End If

    End Sub

    ''' <summary>
    ''' Rewrites the whole preferences file from a0567, one WriteLine per field. No field names
    ''' are written, so the line order is the only thing that identifies each value. A new field
    ''' must keep that order stable, and the safest place is after the last line.
    ''' </summary>
    Private Sub a0225()

        ' Not wrapped in a Using block. The file is released only by the explicit Close after the
        ' last write.
        Dim ts As StreamWriter

        ' Delete does not throw for a file that is already absent, so HasRegError is set here only
        ' for other failures, such as a missing folder or denied access.
        Try
            ' A failed delete sets HasRegError but does not stop the save below, which still tries
            ' to create the file.
            File.Delete("\Windows\wnset9.sys")
        Catch exNoFile As Exception
            ' Because the delete has its own Try, the failure is recorded and the save below is
            ' still attempted.
            HasRegError = True
        End Try

        ' Every write shares this Try, so an error during any WriteLine skips all later writes and
        ' the Close.
        Try


            ' CreateText replaces any existing content, so the file ends up holding only what is
            ' written here.
            ts = File.CreateText("\Windows\wnset9.sys")
            ts.WriteLine(a0567.a0668)
            ts.WriteLine(a0567.a0669)
            ts.WriteLine(a0567.a0670)
            ts.WriteLine(a0567.a0671)
            ts.WriteLine(a0567.a0672)
            ts.WriteLine(a0567.a0673)
            ts.WriteLine(a0567.a0674)
            ts.WriteLine(a0567.a0675)
            ts.WriteLine(a0567.a0676)
            ts.WriteLine(a0567.a0677)
            ts.WriteLine(a0567.a0678)
            ts.WriteLine(a0567.a0662)
            ts.WriteLine(a0567.a0663)
            ts.WriteLine(a0567.a0664)
            ts.WriteLine(a0567.a0665)
            ts.WriteLine(a0567.a0666)
            ts.WriteLine(a0567.a0667)
            ts.WriteLine(a0567.a0593)
            ts.WriteLine(a0567.a0594)
            ts.WriteLine(a0567.a0595)
            ts.WriteLine(a0567.a0679)
            ts.WriteLine(a0567.a0680)
            ts.WriteLine(a0567.a0681)
            ts.WriteLine(a0567.a0682)
            ts.WriteLine(a0567.a0683)
            ts.WriteLine(a0567.a0684)
            ts.WriteLine(a0567.a0685)
            ts.WriteLine(a0567.a0686)
            ts.WriteLine(a0567.a0687)
            ts.WriteLine(a0567.a0688)
            ts.WriteLine(a0567.a0689)
            ts.WriteLine(a0567.a0690)
            ts.WriteLine(a0567.a0691)
            ts.WriteLine(a0567.a0692)
            ts.WriteLine(a0567.a0693)
            ts.WriteLine(a0567.a0694)
            ts.WriteLine(a0567.a0695)
            ts.WriteLine(a0567.a0696)
            ts.WriteLine(a0567.a0697)
            ts.WriteLine(a0567.a0698)
            ts.WriteLine(a0567.a0699)
            ts.WriteLine(a0567.a0700)
            ts.WriteLine(a0567.a0701)
            ts.WriteLine(a0567.a0702)
            ts.WriteLine(a0567.a0703)
            ts.WriteLine(a0567.a0706)
            ts.WriteLine(a0567.a0707)
            ts.WriteLine(a0567.a0708)
            ts.WriteLine(a0567.a0709)
            ts.WriteLine(a0567.a0710)
            ts.WriteLine(a0567.a0711)
            ts.WriteLine(a0567.a0712)
            ts.WriteLine(a0567.a0713)
            ts.WriteLine(a0567.a0714)
            ts.WriteLine(a0567.a0715)
            ts.WriteLine(a0567.a0716)
            ts.WriteLine(a0567.a0717)
            ts.WriteLine(a0567.a0718)
            ts.WriteLine(a0567.a0719)
            ts.WriteLine(a0567.a0720)
            ts.WriteLine(a0567.a0721)
            ts.WriteLine(a0567.a0722)
            ts.WriteLine(a0567.a0723)
            ts.WriteLine(a0567.a0724)
            ts.WriteLine(a0567.a0725)
            ts.WriteLine(a0567.a0726)
            ts.WriteLine(a0567.a0727)
            ts.WriteLine(a0567.a0630)
            ts.WriteLine(a0567.a0631)
            ts.WriteLine(a0567.a0632)
            ts.WriteLine(a0567.a0633)
            ts.WriteLine(a0567.a0634)
            ts.WriteLine(a0567.a0635)
            ts.WriteLine(a0567.a0636)
            ts.WriteLine(a0567.a0637)
            ts.WriteLine(a0567.a0638)
            ts.WriteLine(a0567.a0639)
            ts.WriteLine(a0567.a0640)
            ts.WriteLine(a0567.a0641)
            ts.WriteLine(a0567.a0642)
            ts.WriteLine(a0567.a0643)
            ts.WriteLine(a0567.a0644)
            ts.WriteLine(a0567.a0645)
            ts.WriteLine(a0567.a0646)
            ts.WriteLine(a0567.a0647)
            ts.WriteLine(a0567.a0648)
            ts.WriteLine(a0567.a0649)
            ts.WriteLine(a0567.a0650)
            ts.WriteLine(a0567.a0651)
            ts.WriteLine(a0567.a0652)
            ts.WriteLine(a0567.a0653)
            ts.WriteLine(a0567.a0654)
            ts.WriteLine(a0567.a0655)
            ts.WriteLine(a0567.a0656)
            ts.WriteLine(a0567.a0657)
            ts.WriteLine(a0567.a0658)
            ts.WriteLine(a0567.a0659)
            ts.WriteLine(a0567.a0660)
            ts.WriteLine(a0567.a0661)
            ts.WriteLine(a0567.a0596)
            ts.WriteLine(a0567.a0597)
            ts.WriteLine(a0567.a0598)
            ts.WriteLine(a0567.a0599)
            ts.WriteLine(a0567.a0600)
            ts.WriteLine(a0567.a0601)
            ts.WriteLine(a0567.a0602)
            ts.WriteLine(a0567.a0603)
            ts.WriteLine(a0567.a0604)
            ts.WriteLine(a0567.a0605)
            ts.WriteLine(a0567.a0606)
            ts.WriteLine(a0567.a0607)
            ts.WriteLine(a0567.a0608)
            ts.WriteLine(a0567.a0609)
            ts.WriteLine(a0567.a0610)
            ts.WriteLine(a0567.a0611)
            ts.WriteLine(a0567.a0612)
            ts.WriteLine(a0567.a0613)
            ts.WriteLine(a0567.a0614)
            ts.WriteLine(a0567.a0615)
            ts.WriteLine(a0567.a0616)
            ts.WriteLine(a0567.a0617)
            ts.WriteLine(a0567.a0618)
            ts.WriteLine(a0567.a0619)
            ts.WriteLine(a0567.a0620)
            ts.WriteLine(a0567.a0621)
            ts.WriteLine(a0567.a0622)
            ts.WriteLine(a0567.a0623)
            ts.WriteLine(a0567.a0624)
            ts.WriteLine(a0567.a0625)
            ts.WriteLine(a0567.a0626)
            ts.WriteLine(a0567.a0627)
            ts.WriteLine(a0567.a0628)
            ' A value containing a line break would add a line to the file, and every field after
            ' it would be read back one position late.
            ts.WriteLine(a0567.a0629)
            ' Close flushes the buffered lines to the file. Before this point the file may be
            ' empty or partly written.
            ts.Close()
            ' Clearing the local variable has no effect on the file, which Close has already
            ' released.
            ts = Nothing

        Catch exSave As Exception
            ' A save failure is only shown to the user and not rethrown, and it leaves HasRegError
            ' unchanged.
            MsgBox(exSave.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads a0567 from the preferences file, mirroring the save order in a0225. If the file is
    ''' absent, a0567 keeps whatever values it already had. With no Try, an error from opening or
    ''' reading the file propagates to the caller and leaves a0567 partly updated.
    ''' </summary>
    Private Sub a0226()
        ' This is the same fixed path that a0225 writes and CheckForOldData checks.
        If File.Exists("\Windows\wnset9.sys") Then
            ' ReadLine returns a String, which is boxed into this Object and converted back with
            ' CStr on each assignment.
            Dim objLine As Object
            ' Exactly 133 reads are made in file order; inserting or removing a line in the file
            ' shifts every later field by one. ReadLine returns Nothing once the end of the file
            ' is reached, so the fields after the last line of a short file get no text from it.
            Dim srSetUp As StreamReader = File.OpenText("\Windows\wnset9.sys")
            objLine = srSetUp.ReadLine()
            a0567.a0668 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0669 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0670 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0671 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0672 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0673 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0674 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0675 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0676 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0677 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0678 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0662 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0663 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0664 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0665 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0666 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0667 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0593 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0594 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0595 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0679 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0680 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0681 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0682 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0683 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0684 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0685 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0686 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0687 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0688 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0689 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0690 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0691 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0692 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0693 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0694 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0695 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0696 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0697 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0698 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0699 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0700 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0701 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0702 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0703 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0706 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0707 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0708 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0709 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0710 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0711 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0712 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0713 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0714 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0715 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0716 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0717 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0718 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0719 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0720 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0721 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0722 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0723 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0724 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0725 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0726 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0727 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0630 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0631 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0632 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0633 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0634 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0635 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0636 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0637 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0638 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0639 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0640 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0641 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0642 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0643 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0644 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0645 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0646 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0647 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0648 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0649 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0650 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0651 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0652 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0653 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0654 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0655 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0656 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0657 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0658 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0659 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0660 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0661 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0596 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0597 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0598 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0599 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0600 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0601 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0602 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0603 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0604 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0605 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0606 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0607 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0608 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0609 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0610 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0611 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0612 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0613 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0614 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0615 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0616 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0617 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0618 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0619 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0620 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0621 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0622 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0623 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0624 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0625 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0626 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0627 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0628 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            a0567.a0629 = CStr(objLine)
            ' If an exception is raised before this Close, the reader stays open until it is
            ' collected.
            srSetUp.Close()
            ' Only the local reference is cleared. The values already copied into a0567 stay in
            ' place.
            srSetUp = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns the seconds elapsed from midnight on 1 January 2000 to strDate. For example,
    ''' "01/02/2000 06:00:00" read as 2 January gives 1 day * 86400 + 6 * 3600 = 108000. Dates
    ''' before 2000 give a negative result.
    ''' </summary>
    Private Function a0227(ByVal strDate As String) As Double
        ' This Double accumulates the result. Whole days and the time of day are added to it in
        ' separate steps.
        Dim dblSeconds As Double
        Dim lngHour, lngMinute, lngSecond As Long
        ' Each component parses strDate again with CDate. Text that cannot be read as a date
        ' throws here, before any arithmetic.
        Dim lngYear As Long = Year(CDate(strDate))
        Dim lngMonth As Long = Month(CDate(strDate))
        Dim lngDay As Long = DateAndTime.Day(CDate(strDate))
        ' CheckForOldData passes DateValue(Now), which carries no time of day, so hour, minute and
        ' second are 0 on that path. The result is then exactly the day count times 86400.
        lngHour = Hour(CDate(strDate))
        lngMinute = Minute(CDate(strDate))
        lngSecond = Second(CDate(strDate))
        ' DateDiff by Day counts only whole calendar days, so the time of day of strDate is added
        ' separately below. The base date reads the same in day-first and month-first formats, but
        ' strDate itself is parsed with the current culture.
        Dim dblDays As Double = DateDiff(DateInterval.Day, CDate("01/01/2000"), CDate(strDate), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        ' Each day contributes 86400 seconds. For example, 2 days gives 172800.
        dblSeconds = dblDays * 24 * 60 * 60
        ' These are Long products, so 23 hours gives 82800 without any overflow risk. They are
        ' then added to the Double.
        dblSeconds += lngHour * 60 * 60
        dblSeconds += lngMinute * 60
        dblSeconds += lngSecond
        ' Returned as a Double, so a date far from 2000 still fits. CheckForOldData converts this
        ' value to text when it assigns it to TempTime.
        a0227 = dblSeconds
    End Function

#End Region


End Class
End Namespace
