' Sets up the main Kakuro window. Main starts the Windows Forms message loop on a new instance.
' The constructor fills the form's fields with message text, arrays, colours, fonts, brushes and
' pens, and only then calls InitializeComponent, so these objects already exist once that call
' begins. Dispose releases the timers and the drawing objects through DisposeAll, which skips any
' field that is still Nothing.
Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Application.Run shows the form and blocks until it closes, so the process ends when this
    ''' window does.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New frmKakuro())
    End Sub

    Public Sub New()
        ' Message and caption text for the trial and registration dialogs is set in code and
        ' assigned before the form is built.
        a0571 = "Exit"
        a0137fn = "Exit"
        a0573 = "Trial Over"
        a0575 = "Registration"
        a0576 = "Your trial of Kakuro is over. Please register to continue playing!"
        a0577 = "This is not a valid registration code. Registration of Norlarix Kakuro failed."
        a0578 = "Thank you for registering Norlarix Kakuro."
        a0584 = "Registered"
        a0592 = 1
        ' Visual Basic array bounds give the highest index, not the length, so New String(9) {}
        ' has 10 slots, indices 0 to 9; every array created here follows the same rule.
        a1017 = New String(9) {}
        a1018 = New Boolean(9) {}
        a1020 = New Integer(9) {}
        a1023 = 3
        a1024 = 2
        a1025 = New Boolean(12) {}
        a1026 = New Boolean(9) {}
        ' Three-dimensional byte array of 10 × 10 × 10 = 1000 elements, all starting at zero.
        a0979 = New Byte(9, 9, 9) {}
        a0980 = New Integer(9, 9) {}
        a0992 = New Integer(9) {}
        a0972Fixed = New SolidBrush(Color.White)
        a0995 = New Pen(Color.White)
        ' Only the arrays are created here; all 61 or 31 MenuItem slots hold Nothing until other
        ' code fills them.
        a1005 = New MenuItem(60) {}
        a1006 = New MenuItem(30) {}
        a1007 = New MenuItem(30) {}
        a1008 = New MenuItem(30) {}
        a0972NotFixed = New SolidBrush(Color.White)
        a0972FixedShadow = New SolidBrush(Color.White)
        stA = "a"
        KakuroBacklight = New Backlight()
        stU = "u"
        stEQ = "="
        stSP = " "
        stS = "s"
        stT = "t"
        ' FromArgb with three arguments gives an opaque colour; equal red, green and blue values
        ' of 170 make a mid grey.
        a0960 = New SolidBrush(Color.FromArgb(170, 170, 170))
        a0961 = New Font("Tahoma", 9.0F, FontStyle.Bold)
        a0962 = New SolidBrush(Color.Black)
        CurrentAssembly = System.Reflection.Assembly.GetExecutingAssembly()
        stE = "e"
        stH = "h"
        brushBoardBack = New SolidBrush(Color.White)
        a0966 = New Pen(Color.White)
        a0967 = New SolidBrush(Color.Gray)
        stF = "f"
        stG = "g"
        a0968 = New SolidBrush(Color.FromArgb(215, 0, 0))
        a0969 = New SolidBrush(Color.FromArgb(0, 215, 0))
        a0970 = New SolidBrush(Color.FromArgb(0, 215, 0))
        a0971 = New SolidBrush(Color.Black)
        a0972 = New SolidBrush(Color.Black)
        DarkUsera0972 = New SolidBrush(Color.FromArgb(100, 100, 100))
        a0974 = New Pen(Color.FromArgb(100, 100, 100))
        a0975 = New Pen(Color.FromArgb(100, 100, 100))
        stN = "n"
        stO = "o"
        stP = "p"
        stQ = "q"
        a0856 = New Pen(Color.Black)
        a0868 = 1
        a0869 = 1
        ' Each bitmap array has 10 × 7 = 70 slots, all Nothing at this point.
        a0874 = New Bitmap(9, 6) {}
        a0875 = New Bitmap(9, 6) {}
        a0391a0888elected = 1
        a0886 = New Byte(9, 9) {}
        a0887 = New Byte(9, 9, 9) {}
        stV = "v"
        a0891Kakuro = New Byte(9, 9) {}
        a0977 = New Integer(9, 9) {}
        a0976 = New Byte(9, 9) {}
        stJ = "j"
        stK = "k"
        stL = "l"
        a0944 = New Font("Times New Roman", 14.0F, FontStyle.Bold)
        a0855 = 8
        a0935 = 1
        a0936 = 1
        a0937 = 1
        ia0890 = 1
        stB = "b"
        stC = "c"
        stD = "d"
        a0907 = New Font("Times New Roman", 7.0F, FontStyle.Regular)
        a0907Bold = New Font("Times New Roman", 7.0F, FontStyle.Bold)
        a0909 = New Font("Times New Roman", 8.0F, FontStyle.Regular)
        a0909Bold = New Font("Times New Roman", 8.0F, FontStyle.Bold)
        a0911 = New Font("Times New Roman", 9.0F, FontStyle.Bold)
        a0912 = New Font("Times New Roman", 12.0F, FontStyle.Regular)
        a0914 = New Pen(Color.FromArgb(225, 0, 0))
        a0915 = New Pen(Color.FromArgb(255, 0, 255))
        a0916 = New Pen(Color.FromArgb(0, 0, 0))
        a0917 = New Pen(Color.FromArgb(225, 0, 0))
        a0918 = New Pen(Color.FromArgb(225, 0, 0))
        a0919 = New Pen(Color.FromArgb(225, 0, 0))
        a0920 = New Pen(Color.FromArgb(225, 0, 0))
        a0921 = 1
        a0922 = New Pen(Color.Blue)
        a0923 = New Pen(Color.DarkGreen)
        Lighta0922 = New Pen(Color.LightSteelBlue)
        stI = "i"
        stM = "m"
        stR = "r"
        a0852 = "C"
        a0853 = 7
        a0833 = New SolidBrush(Color.Yellow)
        a0834 = New SolidBrush(Color.Yellow)
        a0835 = New SolidBrush(Color.Black)
        a0836 = New SolidBrush(Color.LightGray)
        a0837 = New SolidBrush(Color.Gray)
        a0854 = 4
        a1054 = New Pen(Color.Gray)
        a0850 = "J"
        a0851 = 2
        MyErr = 0
        a0763 = 81
        a0848 = "W"
        a0847 = 9
        a0849 = "P"
        stW = "w"
        stX = "x"
        stY = "y"
        stZ = "z"
        a0846 = "Z"
        ' Both fields start explicitly as Nothing, so code that reads them must handle the unset
        ' case.
        a1395 = Nothing
        Display = Nothing
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The drawing objects and timers are released only when disposing is True, meaning an explicit
    ''' Dispose call rather than finalization. The base call comes last so the form's own teardown
    ''' runs after these objects are gone.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            DisposeAll(tmrHintPlayback, tmrClock, tmrCursorBlink, tmrSolved, tmrCellBlink)
            DisposeAll(a0972Fixed, a0972NotFixed, a0972FixedShadow, a0960, a0962, brushBoardBack, a0967, _
                a0968, a0969, a0970, a0971, a0972, DarkUsera0972, a0833, a0834, a0835, a0836, a0837)
            DisposeAll(a0995, a0966, a0974, a0975, a0856, a0914, a0915, a0916, a0917, a0918, _
                a0919, a0920, a0922, a0923, Lighta0922, a1054)
            DisposeAll(a0961, a0944, a0907, a0907Bold, a0909, a0909Bold, a0911, a0912)
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' ParamArray lets each call pass any number of fields. A Nothing entry is skipped instead of
    ''' raising NullReferenceException, so a field that was never assigned does not stop the rest
    ''' from being released.
    ''' </summary>
    Private Shared Sub DisposeAll(ByVal ParamArray items As IDisposable())
        For Each item As IDisposable In items
            If item IsNot Nothing Then item.Dispose()
        Next
    End Sub
End Class
End Namespace
