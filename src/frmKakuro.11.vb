' Runs the start-up sequence of the Kakuro form. It shows an embedded splash image, picks random
' values and detects the date order of the current culture. It then loads settings, scores and
' display options, builds the game and removes the splash. On a new game it shows the rules and
' resets one stored setup string. Finally it starts the timers, builds and solves the grid, fills
' the display grid and places the cursor, all through the shared settings structure and form
' fields.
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

    Private Sub frmKakuro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Takes the directory part of the running assembly's code base string.
        strAppPath = Path.GetDirectoryName(GetExecutingAssembly.GetName.CodeBase.ToString())


        blnBusyWithMenuEvents = False

        flgAlternateBranding = False
        strAlternate = "www.handango.com"

        settings.FormLoading = True
        ' Stays True until the splash is disposed, so other code can tell that the form is still
        ' loading.
        blnInOnLoadProcess = True

        Randomize()
        ' Rnd is in [0,1) and CInt rounds, so R1 and C1 fall in 1 to 9 (0.01 gives 1.08, so 1;
        ' 0.95 gives 8.6, so 9). BS falls in 1 to 5 and SvCode in 1 to 30000.
        R1 = CInt((8 * Rnd()) + 1)
        C1 = CInt((8 * Rnd()) + 1)
        BS = CInt((4 * Rnd()) + 1)
        SvCode = CInt((29999 * Rnd()) + 1)
        blnStartingUp = True

        If StartUpOptions.UseUpperSplashPosition Then
            pbxSplashScreen.Left = (Screen.PrimaryScreen.Bounds.Width - pbxSplashScreen.Width) / 2
            ' Centres the splash horizontally and puts it a third or a quarter of the way down the
            ' spare height. For example, a screen height of 240 and a splash height of 120 give
            ' Top 40 or 30.
            pbxSplashScreen.Top = (Screen.PrimaryScreen.Bounds.Height - pbxSplashScreen.Height) / 3
        Else
            pbxSplashScreen.Left = (Screen.PrimaryScreen.Bounds.Width - pbxSplashScreen.Width) / 2
            pbxSplashScreen.Top = (Screen.PrimaryScreen.Bounds.Height - pbxSplashScreen.Height) / 4
        End If

        ' Reads the GIF embedded in the assembly under this manifest name.
        SplashScreenData = AppAssembly.GetManifestResourceStream("Kakuro.KakuroSplash.gif")
        pbxSplashScreen.Image = _
          New System.Drawing.Bitmap(SplashScreenData)
        pbxSplashScreen.Visible = True
        pbxSplashScreen.Refresh()

        ' Parses a fixed date string with the current culture. If the middle field comes back as
        ' the month, the culture writes day before month.
        If DateAndTime.Month(CDate("01/05/2001")) = 5 Then
            'Is Day Month Year format
            sDS = "UK"
        Else
            'Is US format Month Day Year
            sDS = "US"
        End If

        ' Settings must be loaded first, because the sound check and the set-up calls below read
        ' settings flags.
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

        Call InitialiseGame()
        Call LoadArray()

        'Turn off Splash Screen
        pbxSplashScreen.Visible = False
        ' The splash control is disposed here, so later code must not use pbxSplashScreen.
        pbxSplashScreen.Dispose()
        blnInOnLoadProcess = False

        If settings.PrintPP Then
            Sub_PrintPuzzle()
            pbxPaperPuzzle.Image = iPPImage
        End If

        settings.FormActivated = True


        If blnResetUserLevel Then
            ' Sets the level points to 3 and then applies them with a zero change.
            UserLevelPoints = 3
            UpdateUserLevel(0)
        End If

        Dim intC As Integer
        Dim intR As Integer
        Dim strGrid As String

        If settings.NewGame Then
            dblTIME = 0
            Call MaxDimensionsOfGrid()

            strGrid = ""
            strGrid = strGrid & "Complete the Kakuro with the numbers 1 to 9 without repeating a number in any Column or Row. The sum of the numbers going a1399 or down is shown " & _
                      "in the margin." & Chr(10) & vbCr
            strGrid = strGrid & "Every Kakuro has just One solution. This one is 'Simple' Learner level to get you started." & Chr(10) & vbCr
            strGrid = strGrid & "Good Luck!" & Chr(10) & vbCr

            ' The flag is True only while the modal rules box is open.
            settings.AnUpdateFromSetup = True
            MsgBox(strGrid, MsgBoxStyle.Information, "RULES OF THE GAME")
            settings.AnUpdateFromSetup = False
            dblTIME = 0

            ' The zone strings are read back first, so the save writes the other lines unchanged
            ' with only Line041 reset.
            ReadSetUpStringsFromZone()

            SetUpStrings.Line041 = "0"
            Call SaveSetUpStringsToZone()

        End If

        ' Records the start moment just before the timer begins ticking.
        TimeinSeconds = Now
        tmrTimer.Enabled = True


        ' Runs on every load, including after the new-game branch already called it.
        Call MaxDimensionsOfGrid()
        System.GC.Collect()
        Call MainGrid_StartInitialization()

        Call AddTextColumnHeaders()
        Call AddTextRowHeaders()

        ' The puzzle is solved before the display grid is filled, and blnStartingUp is cleared
        ' only afterwards.
        Call SolvePuzzle()

        Call SetUpMainDataGrid()

        blnStartingUp = False

        Call PlayMusic()

        Call DisplayStatistics()

        If Level() > 9 Then

        End If


        tmrKnight.Enabled = True

        intC = GetGridColumnDisplayStart()
        intR = GetGridRowDisplayStart()
        ' Clamps both starts to at least 2, so the cursor coordinates are at most 7. A start of 1
        ' becomes 2 and gives 7, while a start of 5 gives 4.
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
    ''' Adds the six complexity point fields of the settings into one total.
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
