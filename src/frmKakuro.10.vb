Imports System.IO

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Base folder for the skin images moved in CheckForOldData.
    ''' </summary>
    Dim LocalDataDirectory As String
    ''' <summary>
    ''' In-memory copy of the preferences. SaveKakuroReg writes it out field by field.
    ''' </summary>
    Dim KakuroReg As udtTypeKakuroReg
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

        Dim TempTime As String

        Try
            ' An existing folder is not an error, and any other failure is swallowed. The moves
            ' then fail on their own and are also swallowed.
            Directory.CreateDirectory(LocalDataDirectory + "/Skins")
        Catch exDirectory As Exception
        End Try


        ' All moves share one Try, so the first move that throws skips every move after it.
        ' File.Move throws when the source is missing or the target already exists, as happens on
        ' any run after the first.
        Try
            File.Move(LocalDataDirectory + "/BackgroundNewspaper.gif", LocalDataDirectory + "/Skins/BackgroundNewspaper.gif")
            File.Move(LocalDataDirectory + "/BackgroundPastel.gif", LocalDataDirectory + "/Skins/BackgroundPastel.gif")
            File.Move(LocalDataDirectory + "/BackgroundPlain.gif", LocalDataDirectory + "/Skins/BackgroundPlain.gif")
            File.Move(LocalDataDirectory + "/BackgroundShadesOfBlue.gif", LocalDataDirectory + "/Skins/BackgroundShadesOfBlue.gif")
            File.Move(LocalDataDirectory + "/BackgroundYellowSquares.gif", LocalDataDirectory + "/Skins/BackgroundYellowSquares.gif")
            File.Move(LocalDataDirectory + "/ForegroundNumbersArial.gif", LocalDataDirectory + "/Skins/ForegroundNumbersArial.gif")
            File.Move(LocalDataDirectory + "/ForegroundNumbersPlain.gif", LocalDataDirectory + "/Skins/ForegroundNumbersPlain.gif")
            File.Move(LocalDataDirectory + "/ForegroundNumbersShadow.gif", LocalDataDirectory + "/Skins/ForegroundNumbersShadow.gif")
            File.Move(LocalDataDirectory + "/ForegroundNumbersSketch.gif", LocalDataDirectory + "/Skins/ForegroundNumbersSketch.gif")
            File.Move(LocalDataDirectory + "/ForegroundNumbersTahoma.gif", LocalDataDirectory + "/Skins/ForegroundNumbersTahoma.gif")
            File.Move(LocalDataDirectory + "/ForegroundNumbersTubeOfPaint.gif", LocalDataDirectory + "/Skins/ForegroundNumbersTubeOfPaint.gif")
        Catch exMoveGraphic As Exception
        End Try

        ' This preferences file sits at a fixed absolute path, not under LocalDataDirectory. Its
        ' presence alone decides whether defaults are written.
        If (File.Exists("\Windows\wnset9.sys") = False) Then

            ' This is set whenever defaults are written, before the save is attempted.
            HasRegError = True

            'registration file is not present so set up prefs
            TempTime = ConvertTime(DateValue(Now))

            'kakuro pref
            With KakuroReg
                ' ColorA, ColorB and ColorC start empty but still take one blank line each in the
                ' file, so later values keep their positions.
                .ColorA = ""
                ' CurrentDate and InstallDate both get the same converted value on a fresh
                ' install.
                .CurrentDate = TempTime
                .InstallDate = TempTime
                .IsSoundOn = "False"
                ' Every value is kept as a string because the file is plain text with one value
                ' per line.
                .Ksm = "4"
                .Ksrtm = "5"
                .Ksrm = "6"
                .KsbrtKsrm = "7"
                .KsbrtKsr = "8"
                .KsbrtKsbr = "9"
                .KsbrtKsbrtm = "10"
                .KsCount = "1"
                .KsCountEasy = "0"
                .KsCountMedium = "1"
                .KsCountHard = "0"
                .KsSchedule = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .KsScheduleUpdate = "0"
                ' These name the default images, not any of the files moved into Skins above.
                .MainBackground = "DefaultBackground.gif"
                .MainReverse = "0"
                .MainReverseNumbers = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinFilters = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .Skins = "1"
                .EasyMedHard = "1"
                .SkinNewspaperSolveless = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinNewspaperSolved = "1"
                .SkinPastel = "0"
                .SkinShadesAndBlue = "0"
                .SkinNumSmall = "1"
                .SkinNumLarge = "1"
                .ForeFont = "DefaultForeground.gif"
                .IsRowOn = "1"
                .RowNumberOn = "0"
                .IsColumnOn = "1"
                .IsKsbrtKsr = "1"
                .IsKsbrtKsrm = "1"
                .IsKsbrtKsbr = "1"
                .IsKsbrtKsbrtm = "1"
                .IsKsm = "1"
                .IsKsrtm = "1"
                .IsKsrm = "1"
                .KsmPermission = "1"
                .KsrtmPermission = "1"
                .KsrmPermission = "1"
                .KsbrtKsrPermission = "1"
                .KsbrtKsrmPermission = "1"
                .KsbrtKsbrPermission = "1"
                .KsbrtKsbrtmPermission = "1"
                .SkinPlainGreen = "1"
                .SkinPlainRed = "1"
                .SkinPlainSilver = "1"
                .SkinNumberColorLarge1 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinNumberColorLarge2 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinNumberColorLarge3 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinNumberColorLarge4 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinNumberColorLarge5 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinNumberColorLarge6 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinNumberColorLarge7 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinNumberColorLarge8 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinNumberColorLarge9 = "000000000000000000000000000000000000000000000000000000000000000000000000000000000"
                .SkinPastelUse1 = "1"
                .SkinPastelUse2 = "1"
                .SkinPastelUse3 = "1"
                .SkinPastelUse4 = "1"
                .SkinPastelUse5 = "1"
                .SkinPastelUse6 = "1"
                .SkinPastelUse7 = "1"
                .SkinPastelUse8 = "1"
                .SkinNewspaperUse1 = "1"
                .SkinNewspaperUse2 = "1"
                .SkinNewspaperUse3 = "1"
                .SkinNewspaperUse4 = "0"
                .SkinNewspaperUse5 = "0"
                .SkinNewspaperUse6 = "0"
                .SkinNewspaperUse7 = "0"
                .SkinNewspaperUse8 = "0"
                .SkinNewspaperUse9 = "0"
                .OptionFlag1 = "1"
                .OptionFlag2 = "1"
                .OptionFlag3 = "1"
                .OptionFlag4 = "1"
                .OptionFlag5 = "1"
                .OptionFlag6 = "1"
                .OptionFlag7 = "1"
                .OptionFlag8 = "1"
                .OptionFlag9 = "1"
                .OptionFlag10 = "1"
                .OptionFlag11 = "1"
                .OptionFlag12 = "1"
                .OptionFlag13 = "1"
                .OptionFlag14 = "1"
                .OptionFlag15 = "1"
                .BackNewNum1 = "0"
                .BackNewNum2 = "0"
                .BackNewNum3 = "100000000"
                .BackNewNum4 = "0"
                .BackNewNum5 = "100000000"
                .BackNewNum6 = "0"
                .BackNewNum7 = "0"
                .BackNewNum8 = "0"
                .BackNewKSch1 = "100000000"
                .BackNewKSch2 = "0"
                .BackNewKSch3 = "100000000"
                .BackNewKSch4 = "0"
                .BackNewKSch5 = "0"
                .BackNewKSch6 = "0"
                .BackNewKSch7 = "100000000"
                .BackNewKSch8 = "0"
                .BackNewKSch9 = "100000000"
                .BackNewKSch10 = "0"
                .BackNewKSch11 = "0"
                .BackNewKSch12 = "0"
                .BackNewRow1 = "100000000"
                .BackNewRow2 = "0"
                .BackNewRow3 = "100000000"
                .BackNewRow4 = "0"
                .BackNewRow5 = "0"
                .BackNewRow6 = "0"
                .BackNewC1 = "100000000"
                .BackNewC2 = "0"
                .BackNewC3 = "0"
                .BackNewC4 = "100000000"
                .BackNewC5 = "0"
                .BackNewC6 = "100000000"
                .BackNewCP1 = "0"
                .BackNewCP2 = "0"
                .BackNewCP3 = "0"
                .BackNewCP4 = "100000000"
                .BackNewCP5 = "0"
                .BackNewCP6 = "0"
                .ColorB = ""
                .ColorC = ""
                .DebugMode = "no"
                .IsTimerOn = "0"
            End With

            ' Nothing reaches the file until this call; the With block only fills the in-memory
            ' KakuroReg.
            SaveKakuroReg()

        End If

    End Sub

    ''' <summary>
    ''' Rewrites the whole preferences file from KakuroReg, one WriteLine per field. No field names
    ''' are written, so the line order is the only thing that identifies each value. A new field
    ''' must keep that order stable, and the safest place is after the last line.
    ''' </summary>
    Private Sub SaveKakuroReg()

        Dim ts As StreamWriter

        Try
            ' A failed delete sets HasRegError but does not stop the save below, which still tries
            ' to create the file.
            File.Delete("\Windows\wnset9.sys")
        Catch exNoFile As Exception
            HasRegError = True
        End Try

        Try


            ' CreateText replaces any existing content, so the file ends up holding only what is
            ' written here.
            ts = File.CreateText("\Windows\wnset9.sys")
            ts.WriteLine(KakuroReg.ColorA)
            ts.WriteLine(KakuroReg.CurrentDate)
            ts.WriteLine(KakuroReg.InstallDate)
            ts.WriteLine(KakuroReg.IsSoundOn)
            ts.WriteLine(KakuroReg.Ksm)
            ts.WriteLine(KakuroReg.Ksrtm)
            ts.WriteLine(KakuroReg.Ksrm)
            ts.WriteLine(KakuroReg.KsbrtKsrm)
            ts.WriteLine(KakuroReg.KsbrtKsr)
            ts.WriteLine(KakuroReg.KsbrtKsbr)
            ts.WriteLine(KakuroReg.KsbrtKsbrtm)
            ts.WriteLine(KakuroReg.KsCount)
            ts.WriteLine(KakuroReg.KsCountEasy)
            ts.WriteLine(KakuroReg.KsCountMedium)
            ts.WriteLine(KakuroReg.KsCountHard)
            ts.WriteLine(KakuroReg.KsSchedule)
            ts.WriteLine(KakuroReg.KsScheduleUpdate)
            ts.WriteLine(KakuroReg.MainBackground)
            ts.WriteLine(KakuroReg.MainReverse)
            ts.WriteLine(KakuroReg.MainReverseNumbers)
            ts.WriteLine(KakuroReg.SkinFilters)
            ts.WriteLine(KakuroReg.Skins)
            ts.WriteLine(KakuroReg.EasyMedHard)
            ts.WriteLine(KakuroReg.SkinNewspaperSolveless)
            ts.WriteLine(KakuroReg.SkinNewspaperSolved)
            ts.WriteLine(KakuroReg.SkinPastel)
            ts.WriteLine(KakuroReg.SkinShadesAndBlue)
            ts.WriteLine(KakuroReg.SkinNumSmall)
            ts.WriteLine(KakuroReg.SkinNumLarge)
            ts.WriteLine(KakuroReg.ForeFont)
            ts.WriteLine(KakuroReg.IsRowOn)
            ts.WriteLine(KakuroReg.RowNumberOn)
            ts.WriteLine(KakuroReg.IsColumnOn)
            ts.WriteLine(KakuroReg.IsKsbrtKsr)
            ts.WriteLine(KakuroReg.IsKsbrtKsrm)
            ts.WriteLine(KakuroReg.IsKsbrtKsbr)
            ts.WriteLine(KakuroReg.IsKsbrtKsbrtm)
            ts.WriteLine(KakuroReg.IsKsm)
            ts.WriteLine(KakuroReg.IsKsrtm)
            ts.WriteLine(KakuroReg.IsKsrm)
            ts.WriteLine(KakuroReg.KsmPermission)
            ts.WriteLine(KakuroReg.KsrtmPermission)
            ts.WriteLine(KakuroReg.KsrmPermission)
            ts.WriteLine(KakuroReg.KsbrtKsrPermission)
            ts.WriteLine(KakuroReg.KsbrtKsrmPermission)
            ts.WriteLine(KakuroReg.KsbrtKsbrPermission)
            ts.WriteLine(KakuroReg.KsbrtKsbrtmPermission)
            ts.WriteLine(KakuroReg.SkinPlainGreen)
            ts.WriteLine(KakuroReg.SkinPlainRed)
            ts.WriteLine(KakuroReg.SkinPlainSilver)
            ts.WriteLine(KakuroReg.SkinNumberColorLarge1)
            ts.WriteLine(KakuroReg.SkinNumberColorLarge2)
            ts.WriteLine(KakuroReg.SkinNumberColorLarge3)
            ts.WriteLine(KakuroReg.SkinNumberColorLarge4)
            ts.WriteLine(KakuroReg.SkinNumberColorLarge5)
            ts.WriteLine(KakuroReg.SkinNumberColorLarge6)
            ts.WriteLine(KakuroReg.SkinNumberColorLarge7)
            ts.WriteLine(KakuroReg.SkinNumberColorLarge8)
            ts.WriteLine(KakuroReg.SkinNumberColorLarge9)
            ts.WriteLine(KakuroReg.SkinPastelUse1)
            ts.WriteLine(KakuroReg.SkinPastelUse2)
            ts.WriteLine(KakuroReg.SkinPastelUse3)
            ts.WriteLine(KakuroReg.SkinPastelUse4)
            ts.WriteLine(KakuroReg.SkinPastelUse5)
            ts.WriteLine(KakuroReg.SkinPastelUse6)
            ts.WriteLine(KakuroReg.SkinPastelUse7)
            ts.WriteLine(KakuroReg.SkinPastelUse8)
            ts.WriteLine(KakuroReg.SkinNewspaperUse1)
            ts.WriteLine(KakuroReg.SkinNewspaperUse2)
            ts.WriteLine(KakuroReg.SkinNewspaperUse3)
            ts.WriteLine(KakuroReg.SkinNewspaperUse4)
            ts.WriteLine(KakuroReg.SkinNewspaperUse5)
            ts.WriteLine(KakuroReg.SkinNewspaperUse6)
            ts.WriteLine(KakuroReg.SkinNewspaperUse7)
            ts.WriteLine(KakuroReg.SkinNewspaperUse8)
            ts.WriteLine(KakuroReg.SkinNewspaperUse9)
            ts.WriteLine(KakuroReg.OptionFlag1)
            ts.WriteLine(KakuroReg.OptionFlag2)
            ts.WriteLine(KakuroReg.OptionFlag3)
            ts.WriteLine(KakuroReg.OptionFlag4)
            ts.WriteLine(KakuroReg.OptionFlag5)
            ts.WriteLine(KakuroReg.OptionFlag6)
            ts.WriteLine(KakuroReg.OptionFlag7)
            ts.WriteLine(KakuroReg.OptionFlag8)
            ts.WriteLine(KakuroReg.OptionFlag9)
            ts.WriteLine(KakuroReg.OptionFlag10)
            ts.WriteLine(KakuroReg.OptionFlag11)
            ts.WriteLine(KakuroReg.OptionFlag12)
            ts.WriteLine(KakuroReg.OptionFlag13)
            ts.WriteLine(KakuroReg.OptionFlag14)
            ts.WriteLine(KakuroReg.OptionFlag15)
            ts.WriteLine(KakuroReg.BackNewNum1)
            ts.WriteLine(KakuroReg.BackNewNum2)
            ts.WriteLine(KakuroReg.BackNewNum3)
            ts.WriteLine(KakuroReg.BackNewNum4)
            ts.WriteLine(KakuroReg.BackNewNum5)
            ts.WriteLine(KakuroReg.BackNewNum6)
            ts.WriteLine(KakuroReg.BackNewNum7)
            ts.WriteLine(KakuroReg.BackNewNum8)
            ts.WriteLine(KakuroReg.BackNewKSch1)
            ts.WriteLine(KakuroReg.BackNewKSch2)
            ts.WriteLine(KakuroReg.BackNewKSch3)
            ts.WriteLine(KakuroReg.BackNewKSch4)
            ts.WriteLine(KakuroReg.BackNewKSch5)
            ts.WriteLine(KakuroReg.BackNewKSch6)
            ts.WriteLine(KakuroReg.BackNewKSch7)
            ts.WriteLine(KakuroReg.BackNewKSch8)
            ts.WriteLine(KakuroReg.BackNewKSch9)
            ts.WriteLine(KakuroReg.BackNewKSch10)
            ts.WriteLine(KakuroReg.BackNewKSch11)
            ts.WriteLine(KakuroReg.BackNewKSch12)
            ts.WriteLine(KakuroReg.BackNewRow1)
            ts.WriteLine(KakuroReg.BackNewRow2)
            ts.WriteLine(KakuroReg.BackNewRow3)
            ts.WriteLine(KakuroReg.BackNewRow4)
            ts.WriteLine(KakuroReg.BackNewRow5)
            ts.WriteLine(KakuroReg.BackNewRow6)
            ts.WriteLine(KakuroReg.BackNewC1)
            ts.WriteLine(KakuroReg.BackNewC2)
            ts.WriteLine(KakuroReg.BackNewC3)
            ts.WriteLine(KakuroReg.BackNewC4)
            ts.WriteLine(KakuroReg.BackNewC5)
            ts.WriteLine(KakuroReg.BackNewC6)
            ts.WriteLine(KakuroReg.BackNewCP1)
            ts.WriteLine(KakuroReg.BackNewCP2)
            ts.WriteLine(KakuroReg.BackNewCP3)
            ts.WriteLine(KakuroReg.BackNewCP4)
            ts.WriteLine(KakuroReg.BackNewCP5)
            ts.WriteLine(KakuroReg.BackNewCP6)
            ts.WriteLine(KakuroReg.ColorB)
            ts.WriteLine(KakuroReg.ColorC)
            ts.WriteLine(KakuroReg.DebugMode)
            ts.WriteLine(KakuroReg.IsTimerOn)
            ' Close flushes the buffered lines to the file. Before this point the file may be
            ' empty or partly written.
            ts.Close()
            ts = Nothing

        Catch exSave As Exception
            ' A save failure is only shown to the user and not rethrown, and it leaves HasRegError
            ' unchanged.
            MsgBox(exSave.Message)
        End Try

    End Sub

#End Region


End Class
End Namespace
