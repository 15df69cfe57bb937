Imports System.IO
Imports System.Io.Path
Imports System.Reflection.Assembly
Imports System.Threading
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.VBMath
Imports System.Runtime.InteropServices

Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    Dim UserLevelPoints As Integer

#Region " Form CursorPosition Variables "
    Dim Cur As sele
#End Region

#Region " Splash Screen Variables "
    Dim SvCode As Integer
    Dim AppAssembly As System.Reflection.Assembly
    Dim SplashScreenData As IO.Stream
#End Region

    Dim TimeinSeconds As DateTime
    Dim rcode As Integer
    Dim blnInOnLoadProcess As Boolean
    Dim R1 As Integer
    Dim C1 As Integer
    Dim BS As Integer
    Dim blnResetUserLevel As Boolean
    Dim strAppPath As String
    Dim iPPImage As System.Drawing.Bitmap
    Dim intStep As Integer
    Dim blnStartingUp As Boolean
    Dim blnBusyWithMenuEvents As Boolean
    Dim settings As GameSettings
    Dim StartUpOptions As StartUpOptionsData
    Dim SetUpStrings As SetUpStringData

    Friend WithEvents tmrTimer As System.Windows.Forms.Timer
    Friend WithEvents tmrKnight As System.Windows.Forms.Timer
    Friend WithEvents pbxSplashScreen As System.Windows.Forms.PictureBox
    Friend WithEvents pbxPaperPuzzle As System.Windows.Forms.PictureBox

    Private Sub ReadSetUpStringsFromZone()
        If File.Exists("\Windows\wnset9.sys") Then
            Dim objLine As Object
            ' Exactly 133 reads are made in file order; inserting or removing a line in the file
            ' shifts every later field by one. ReadLine returns Nothing once the end of the file
            ' is reached, so the fields after the last line of a short file get no text from it.
            Dim srSetUp As StreamReader = File.OpenText("\Windows\wnset9.sys")
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line001 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line002 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line003 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line004 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line005 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line006 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line007 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line008 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line009 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line010 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line011 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line012 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line013 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line014 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line015 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line016 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line017 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line018 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line019 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line020 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line021 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line022 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line023 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line024 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line025 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line026 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line027 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line028 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line029 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line030 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line031 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line032 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line033 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line034 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line035 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line036 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line037 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line038 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line039 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line040 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line041 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line042 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line043 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line044 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line045 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line046 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line047 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line048 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line049 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line050 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line051 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line052 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line053 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line054 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line055 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line056 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line057 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line058 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line059 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line060 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line061 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line062 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line063 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line064 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line065 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line066 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line067 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line068 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line069 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line070 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line071 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line072 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line073 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line074 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line075 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line076 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line077 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line078 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line079 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line080 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line081 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line082 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line083 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line084 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line085 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line086 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line087 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line088 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line089 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line090 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line091 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line092 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line093 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line094 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line095 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line096 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line097 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line098 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line099 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line100 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line101 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line102 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line103 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line104 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line105 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line106 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line107 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line108 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line109 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line110 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line111 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line112 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line113 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line114 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line115 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line116 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line117 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line118 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line119 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line120 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line121 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line122 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line123 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line124 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line125 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line126 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line127 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line128 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line129 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line130 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line131 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line132 = CStr(objLine)
            objLine = srSetUp.ReadLine()
            SetUpStrings.Line133 = CStr(objLine)
            srSetUp.Close()
            srSetUp = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns the seconds elapsed from midnight on 1 January 2000 to strDate. For example,
    ''' "01/02/2000 06:00:00" read as 2 January gives 1 day * 86400 + 6 * 3600 = 108000. Dates
    ''' before 2000 give a negative result.
    ''' </summary>
    Private Function DateToSeconds(ByVal strDate As String) As Double
        Dim dblSeconds As Double
        Dim lngHour, lngMinute, lngSecond As Long
        Dim lngYear As Long = Year(CDate(strDate))
        Dim lngMonth As Long = Month(CDate(strDate))
        Dim lngDay As Long = DateAndTime.Day(CDate(strDate))
        lngHour = Hour(CDate(strDate))
        lngMinute = Minute(CDate(strDate))
        lngSecond = Second(CDate(strDate))
        ' DateDiff by Day counts only whole calendar days, so the time of day of strDate is added
        ' separately below. The base date reads the same in day-first and month-first formats, but
        ' strDate itself is parsed with the current culture.
        Dim dblDays As Double = DateDiff(DateInterval.Day, CDate("01/01/2000"), CDate(strDate), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
        dblSeconds = dblDays * 24 * 60 * 60
        dblSeconds += lngHour * 60 * 60
        dblSeconds += lngMinute * 60
        dblSeconds += lngSecond
        DateToSeconds = dblSeconds
    End Function

    Private Sub frmKakuro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        strAppPath = Path.GetDirectoryName(GetExecutingAssembly.GetName.CodeBase.ToString())


        blnBusyWithMenuEvents = False

        flgAlternateBranding = False
        strAlternate = "www.handango.com"

        ' Both loading flags are set before any settings are read. blnInOnLoadProcess is cleared
        ' only after the splash has been removed.
        settings.FormLoading = True
        blnInOnLoadProcess = True

        ' Randomize seeds from the system timer, so each run gets different values. CInt rounds to
        ' the nearest whole number, so R1 and C1 fall in 1 to 9 (Rnd 0.95 gives 8.6, which becomes
        ' 9), BS in 1 to 5, and SvCode in 1 to 30000.
        Randomize()
        R1 = CInt((8 * Rnd()) + 1)
        C1 = CInt((8 * Rnd()) + 1)
        BS = CInt((4 * Rnd()) + 1)
        SvCode = CInt((29999 * Rnd()) + 1)
        blnStartingUp = True

        ' The splash is always centred across the screen. Only its height differs: it sits a third
        ' or a quarter of the way down the free space. For example, a 320-pixel screen and an
        ' 80-pixel image leave 240 pixels, giving Top 80 or 60.
        If StartUpOptions.UseUpperSplashPosition Then
            pbxSplashScreen.Left = (Screen.PrimaryScreen.Bounds.Width - pbxSplashScreen.Width) / 2
            pbxSplashScreen.Top = (Screen.PrimaryScreen.Bounds.Height - pbxSplashScreen.Height) / 3
        Else
            pbxSplashScreen.Left = (Screen.PrimaryScreen.Bounds.Width - pbxSplashScreen.Width) / 2
            pbxSplashScreen.Top = (Screen.PrimaryScreen.Bounds.Height - pbxSplashScreen.Height) / 4
        End If

        ' The resource name is the assembly's root namespace followed by the file name. If the
        ' name does not match, GetManifestResourceStream returns Nothing and the Bitmap
        ' constructor throws.
        SplashScreenData = AppAssembly.GetManifestResourceStream("Kakuro.KakuroSplash.gif")
        pbxSplashScreen.Image = _
          New System.Drawing.Bitmap(SplashScreenData)
        pbxSplashScreen.Visible = True
        ' Load runs without returning to the message loop, so without this Refresh the splash
        ' would not be painted until Load had finished.
        pbxSplashScreen.Refresh()

        ' CDate parses with the current culture, so this fixed string tells the two date orders
        ' apart. A day-first culture reads it as 1 May (month 5), and a month-first culture reads
        ' it as 5 January.
        If DateAndTime.Month(CDate("01/05/2001")) = 5 Then
            'Is Day Month Year format
            sDS = "UK"
        Else
            'Is US format Month Day Year
            sDS = "US"
        End If

        ' The settings have to be loaded first, because the sound check and CheckAutoOptions below
        ' read values from them.
        Call LoadGameSettings()
        Call LoadHighScores()
        Call LoadDisplayOptions()
        Call CheckAutoOptions()

        'Check whether to play Wind up Sound
        If settings.SoundEffect And settings.Music Then
            'Play wind up sound
            PlaySound.Startup()
        End If

        Call LoadBkGdColors()

        ' InitialiseGame and LoadArray run while the splash is still showing, which covers the
        ' startup delay.
        Call InitialiseGame()
        Call LoadArray()

        'Turn off Splash Screen
        pbxSplashScreen.Visible = False
        ' After Dispose the splash control cannot be shown again, so nothing later may use
        ' pbxSplashScreen.
        pbxSplashScreen.Dispose()
        blnInOnLoadProcess = False

        If settings.PrintPP Then
            Sub_PrintPuzzle()
            pbxPaperPuzzle.Image = iPPImage
        End If

        settings.FormActivated = True


        ' Resets the level to its starting value of 3 points, then refreshes the level through
        ' UpdateUserLevel.
        If blnResetUserLevel Then
            UserLevelPoints = 3
            UpdateUserLevel(0)
        End If

        Dim intC As Integer
        Dim intR As Integer
        Dim strGrid As String

        ' First-play branch. It shows the rules and then rewrites the setup file.
        If settings.NewGame Then
            dblTIME = 0
            Call MaxDimensionsOfGrid()

            strGrid = ""
            strGrid = strGrid & "Complete the Kakuro with the numbers 1 to 9 without repeating a number in any Column or Row. The sum of the numbers going a1399 or down is shown " & _
                      "in the margin." & Chr(10) & vbCr
            strGrid = strGrid & "Every Kakuro has just One solution. This one is 'Simple' Learner level to get you started." & Chr(10) & vbCr
            strGrid = strGrid & "Good Luck!" & Chr(10) & vbCr

            ' AnUpdateFromSetup is True only while the modal rules box is open.
            settings.AnUpdateFromSetup = True
            MsgBox(strGrid, MsgBoxStyle.Information, "RULES OF THE GAME")
            settings.AnUpdateFromSetup = False
            dblTIME = 0

            ' The file is read before it is saved so that the other 132 lines are written back as
            ' they were, with only Line041 changed.
            ReadSetUpStringsFromZone()

            SetUpStrings.Line041 = "0"
            Call SaveSetUpStringsToZone()

        End If

        ' The timer starts only after the rules box has closed, so time spent reading the rules is
        ' not counted in dblTIME.
        TimeinSeconds = Now
        tmrTimer.Enabled = True


        ' blnStartingUp stays True until the grid has been built, its headers added, the puzzle
        ' solved and the display grid set up.
        Call MaxDimensionsOfGrid()
        System.GC.Collect()
        Call MainGrid_StartInitialization()

        Call AddTextColumnHeaders()
        Call AddTextRowHeaders()

        Call SolvePuzzle()

        Call SetUpMainDataGrid()

        blnStartingUp = False

        Call PlayMusic()

        Call DisplayStatistics()

        If Level() > 9 Then

        End If


        tmrKnight.Enabled = True

        ' The display start is raised to at least 2, so the cursor position 9 minus start is at
        ' most 7. For example, a start of 4 gives 5, and a start of 0 or 1 gives 7.
        intC = GetGridColumnDisplayStart()
        intR = GetGridRowDisplayStart()
        If intC < 2 Then intC = 2
        If intR < 2 Then intR = 2

        Cur.X = 9 - intC
        Cur.Y = 9 - intR
        SetCursor(Cur.X, Cur.Y)

        If flgAlternateBranding = True Then
            Me.Text = strAlternate
        End If

    End Sub

    ''' <summary>
    ''' Sums all six complexity point fields from settings into one level figure, starting from 0.
    ''' </summary>
    Private Function Level() As Double
        Level = 0
        Level += settings.GameComplexityPoints + settings.GameGridComplexityPoints + settings.GrowingSudokuComplexityPoints + _
                 settings.InverseKakuroComplexityPoints + settings.KakuroComplexityPoints + settings.SudokuComplexityPoints
    End Function

    Private Sub CheckAutoOptions()
        If Not settings.AutoCheck And Not settings.AutoComplete Then

        End If
    End Sub

End Class
End Namespace
