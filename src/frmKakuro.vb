' Declares the controls and form-wide state of a Windows Forms form in the Kakuro namespace. The
' controls are a main menu with many menu items, three timers, panels, labels, a text box, a combo
' box, a tree view and several picture boxes, and each is held in a WithEvents field so that any
' Handles clause on a method of the class binds to it. The class also holds bitmaps, brushes,
' pens, fonts, colours, strings, arrays and counters. These fields last as long as the form and
' are shared by every method in it, so a value one method leaves is the value the next one reads.
' Array fields stay Nothing until a ReDim gives them bounds. Two native functions are imported
' from coredll, the Windows CE core library.
Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents means a method of this class marked Handles a0118.Click is attached when the
    ''' field is assigned and detached when it is reassigned or set to Nothing. Friend lets other
    ''' types in the same assembly reach these fields.
    ''' </summary>
    Friend WithEvents a0118 As System.Windows.Forms.MenuItem
    Friend WithEvents a0119 As System.Windows.Forms.MenuItem
    Friend WithEvents a0120 As System.Windows.Forms.MenuItem
    Friend WithEvents a0121 As System.Windows.Forms.MenuItem
    Friend WithEvents a0122 As System.Windows.Forms.MenuItem
    Friend WithEvents a0123 As System.Windows.Forms.MenuItem
    Friend WithEvents a0124 As System.Windows.Forms.MenuItem
    Friend WithEvents a0125 As System.Windows.Forms.MenuItem
    Friend WithEvents a0000 As System.Windows.Forms.MenuItem
    Friend WithEvents a0126 As System.Windows.Forms.MenuItem
    Friend WithEvents a0001 As System.Windows.Forms.MenuItem
    Friend WithEvents a0127 As System.Windows.Forms.MenuItem
    Friend WithEvents a0002 As System.Windows.Forms.MenuItem
    Friend WithEvents a0003 As System.Windows.Forms.MenuItem
    Friend WithEvents a0004 As System.Windows.Forms.MenuItem
    Friend WithEvents a0128 As System.Windows.Forms.MenuItem
    Friend WithEvents a0005 As System.Windows.Forms.MenuItem
    Friend WithEvents a0129 As System.Windows.Forms.MenuItem
    Friend WithEvents a0130 As System.Windows.Forms.MenuItem
    Friend WithEvents a0006 As System.Windows.Forms.MenuItem
    Friend WithEvents a0131 As System.Windows.Forms.MenuItem
    Friend WithEvents a0007 As System.Windows.Forms.MenuItem
    Friend WithEvents a0132 As System.Windows.Forms.MenuItem
    Friend WithEvents a0133 As System.Windows.Forms.MenuItem
    Friend WithEvents a0134 As System.Windows.Forms.MenuItem
    Friend WithEvents a0008 As System.Windows.Forms.MenuItem
    Friend WithEvents a0009 As System.Windows.Forms.MenuItem
    Friend WithEvents a0010 As System.Windows.Forms.MenuItem
    Friend WithEvents a0011 As System.Windows.Forms.MenuItem
    Friend WithEvents a0012 As System.Windows.Forms.MenuItem
    Friend WithEvents a0084 As System.Windows.Forms.MenuItem
    Friend WithEvents a0010Main As System.Windows.Forms.MenuItem
    Friend WithEvents a0015 As System.Windows.Forms.MenuItem
    Friend WithEvents a0016 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread through the message loop, so its
    ''' handler can touch controls directly without Invoke, and a slow handler holds up painting and
    ''' input for as long as it runs.
    ''' </summary>
    Friend WithEvents tmrCursorBlink As System.Windows.Forms.Timer
    ''' <summary>
    ''' Each form timer fires only while Enabled is True, and it fires every Interval milliseconds.
    ''' </summary>
    Friend WithEvents tmrSolved As System.Windows.Forms.Timer
    Friend WithEvents a0085 As System.Windows.Forms.MenuItem
    Friend WithEvents tmrCellBlink As System.Windows.Forms.Timer
    Friend WithEvents a0022 As System.Windows.Forms.MenuItem
    Friend WithEvents a0086 As System.Windows.Forms.MenuItem
    Friend WithEvents a0024 As System.Windows.Forms.MenuItem
    Friend WithEvents a0087 As System.Windows.Forms.MenuItem
    Friend WithEvents a0025 As System.Windows.Forms.MenuItem
    Friend WithEvents a0026 As System.Windows.Forms.MenuItem
    Friend WithEvents a0088 As System.Windows.Forms.MenuItem
    Friend WithEvents a0089 As System.Windows.Forms.MenuItem
    Friend WithEvents a0090 As System.Windows.Forms.MenuItem
    Friend WithEvents a0027 As System.Windows.Forms.MenuItem
    Friend WithEvents a0091 As System.Windows.Forms.MenuItem
    Friend WithEvents a0092 As System.Windows.Forms.MenuItem
    Friend WithEvents a0093 As System.Windows.Forms.MenuItem
    Friend WithEvents a0028 As System.Windows.Forms.MenuItem
    Friend WithEvents a0094 As System.Windows.Forms.MenuItem
    Friend WithEvents a0095 As System.Windows.Forms.MenuItem
    Friend WithEvents a0029 As System.Windows.Forms.MenuItem
    Friend WithEvents a0030 As System.Windows.Forms.MenuItem
    Friend WithEvents a0031 As System.Windows.Forms.MenuItem
    Friend WithEvents a0032 As System.Windows.Forms.MenuItem
    Friend WithEvents a0033 As System.Windows.Forms.MenuItem
    Friend WithEvents a0034 As System.Windows.Forms.MenuItem
    Friend WithEvents a0035 As System.Windows.Forms.MenuItem
    Friend WithEvents a0036 As System.Windows.Forms.MenuItem
    Friend WithEvents a0037 As System.Windows.Forms.MenuItem
    Friend WithEvents a0038 As System.Windows.Forms.MenuItem
    Friend WithEvents a0039 As System.Windows.Forms.MenuItem
    Friend WithEvents a0040 As System.Windows.Forms.MenuItem
    Friend WithEvents a0041 As System.Windows.Forms.MenuItem
    Friend WithEvents a0042 As System.Windows.Forms.MenuItem
    Friend WithEvents a0038Stats As System.Windows.Forms.MenuItem
    Friend WithEvents a0044 As System.Windows.Forms.MenuItem
    Friend WithEvents a0045 As System.Windows.Forms.MenuItem
    Friend WithEvents a0046 As System.Windows.Forms.MenuItem
    Friend WithEvents a0047 As System.Windows.Forms.MenuItem
    Friend WithEvents a0048 As System.Windows.Forms.MenuItem
    Friend WithEvents a0049 As System.Windows.Forms.MenuItem
    Friend WithEvents a0050 As System.Windows.Forms.MenuItem
    Friend WithEvents a0051 As System.Windows.Forms.MenuItem
    Friend WithEvents a0052 As System.Windows.Forms.MenuItem
    Friend WithEvents a0053 As System.Windows.Forms.MenuItem
    Friend WithEvents a0054 As System.Windows.Forms.MenuItem
    Friend WithEvents a0055 As System.Windows.Forms.MenuItem
    Friend WithEvents a0203 As System.Windows.Forms.MenuItem
    Friend WithEvents a0204 As System.Windows.Forms.MenuItem
    Friend WithEvents a0205 As System.Windows.Forms.MenuItem
    Friend WithEvents a0207 As System.Windows.Forms.MenuItem
    Friend WithEvents a0208 As System.Windows.Forms.MenuItem
    Friend WithEvents a0209 As System.Windows.Forms.MenuItem
    Friend WithEvents a0210 As System.Windows.Forms.MenuItem
    Friend WithEvents a0211 As System.Windows.Forms.MenuItem
    Friend WithEvents a0212 As System.Windows.Forms.MenuItem
    Friend WithEvents a0213 As System.Windows.Forms.MenuItem
    Friend WithEvents a0214 As System.Windows.Forms.MenuItem
    Friend WithEvents a0215 As System.Windows.Forms.MenuItem
    Friend WithEvents a0169 As System.Windows.Forms.MenuItem
    Friend WithEvents a0170 As System.Windows.Forms.MenuItem
    Friend WithEvents a0171 As System.Windows.Forms.MenuItem
    Friend WithEvents a0172 As System.Windows.Forms.MenuItem
    Friend WithEvents a0173 As System.Windows.Forms.MenuItem
    Friend WithEvents a0096 As System.Windows.Forms.MenuItem
    Friend WithEvents a0097 As System.Windows.Forms.MenuItem
    Friend WithEvents a0174 As System.Windows.Forms.MenuItem
    Friend WithEvents a0098 As System.Windows.Forms.MenuItem
    Friend WithEvents a0175 As System.Windows.Forms.MenuItem
    Friend WithEvents a0099 As System.Windows.Forms.MenuItem
    Friend WithEvents a0176 As System.Windows.Forms.MenuItem
    Friend WithEvents a0100 As System.Windows.Forms.MenuItem
    Friend WithEvents a0101 As System.Windows.Forms.MenuItem
    Friend WithEvents a0177 As System.Windows.Forms.MenuItem
    Friend WithEvents a0178 As System.Windows.Forms.MenuItem
    Friend WithEvents a0179 As System.Windows.Forms.MenuItem
    Friend WithEvents a0180 As System.Windows.Forms.MenuItem
    Friend WithEvents a0181 As System.Windows.Forms.MenuItem
    Friend WithEvents a0056 As System.Windows.Forms.MenuItem
    Friend WithEvents a0182 As System.Windows.Forms.MenuItem
    Friend WithEvents a0183 As System.Windows.Forms.MenuItem
    Friend WithEvents a0184 As System.Windows.Forms.MenuItem
    Friend WithEvents a0185 As System.Windows.Forms.MenuItem
    Friend WithEvents a0186 As System.Windows.Forms.MenuItem
    Friend WithEvents a0187 As System.Windows.Forms.MenuItem
    Friend WithEvents a0188 As System.Windows.Forms.MenuItem
    Friend WithEvents a0189 As System.Windows.Forms.MenuItem
    Friend WithEvents a0190 As System.Windows.Forms.MenuItem
    Friend WithEvents a0057 As System.Windows.Forms.MenuItem
    Friend WithEvents a0191 As System.Windows.Forms.MenuItem
    Friend WithEvents a0058 As System.Windows.Forms.MenuItem
    Friend WithEvents a0059 As System.Windows.Forms.MenuItem
    Friend WithEvents a0060 As System.Windows.Forms.MenuItem
    Friend WithEvents a0192 As System.Windows.Forms.MenuItem
    Friend WithEvents a0061 As System.Windows.Forms.MenuItem
    Friend WithEvents a0062 As System.Windows.Forms.MenuItem
    Friend WithEvents a0063 As System.Windows.Forms.MenuItem
    Friend WithEvents a0193 As System.Windows.Forms.MenuItem
    Friend WithEvents a0064 As System.Windows.Forms.MenuItem
    Friend WithEvents a0065 As System.Windows.Forms.MenuItem
    Friend WithEvents a0066 As System.Windows.Forms.MenuItem
    Friend WithEvents a0194 As System.Windows.Forms.MenuItem
    Friend WithEvents a0067 As System.Windows.Forms.MenuItem
    Friend WithEvents a0068 As System.Windows.Forms.MenuItem
    Friend WithEvents a0069 As System.Windows.Forms.MenuItem
    Friend WithEvents a0195 As System.Windows.Forms.MenuItem
    Friend WithEvents a0070 As System.Windows.Forms.MenuItem
    Friend WithEvents a0071 As System.Windows.Forms.MenuItem
    Friend WithEvents a0071IncValues As System.Windows.Forms.MenuItem
    Friend WithEvents a0196 As System.Windows.Forms.MenuItem
    Friend WithEvents a0073 As System.Windows.Forms.MenuItem
    Friend WithEvents a0068RED As System.Windows.Forms.MenuItem
    Friend WithEvents a0068ORANGE As System.Windows.Forms.MenuItem
    Friend WithEvents a0197 As System.Windows.Forms.MenuItem
    Friend WithEvents a0068YELLOW As System.Windows.Forms.MenuItem
    Friend WithEvents a0068GREEN As System.Windows.Forms.MenuItem
    Friend WithEvents a0068BLUE As System.Windows.Forms.MenuItem
    Friend WithEvents a0198 As System.Windows.Forms.MenuItem
    Friend WithEvents a0080 As System.Windows.Forms.MenuItem
    Friend WithEvents a0079 As System.Windows.Forms.MenuItem
    Friend WithEvents a0199 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is selected, and SelectedIndexChanged fires when code sets
    ''' the index as well as when the user picks an item.
    ''' </summary>
    Friend WithEvents a0082 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A TreeView keeps its top-level nodes in Nodes and each node keeps its children in its own
    ''' Nodes collection; SelectedNode is Nothing until a node is chosen.
    ''' </summary>
    Friend WithEvents a0083 As System.Windows.Forms.TreeView
    Friend WithEvents a0117 As System.Windows.Forms.MenuItem
    Friend WithEvents a0200 As System.Windows.Forms.MenuItem
    Friend WithEvents a0112 As System.Windows.Forms.MenuItem
    Friend WithEvents a0111 As System.Windows.Forms.MenuItem
    Friend WithEvents a0110 As System.Windows.Forms.MenuItem
    Friend WithEvents a0201 As System.Windows.Forms.MenuItem
    Friend WithEvents a0113 As System.Windows.Forms.MenuItem
    Friend WithEvents a0109 As System.Windows.Forms.MenuItem
    Friend WithEvents Va0106 As System.Windows.Forms.MenuItem
    Friend WithEvents a0202 As System.Windows.Forms.MenuItem
    Friend WithEvents Va0105 As System.Windows.Forms.MenuItem
    Friend WithEvents a0106 As System.Windows.Forms.MenuItem
    Friend WithEvents a0105 As System.Windows.Forms.MenuItem
    Friend WithEvents a0135 As System.Windows.Forms.MenuItem
    Friend WithEvents a0104 As System.Windows.Forms.MenuItem
    Friend WithEvents a0103 As System.Windows.Forms.MenuItem
    Friend WithEvents a0102 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu is shown only once it is assigned to the form's Menu property; its top-level
    ''' items are those in its MenuItems collection, and each MenuItem nests submenus in its own
    ''' MenuItems.
    ''' </summary>
    Friend WithEvents a0136 As System.Windows.Forms.MainMenu
    Friend WithEvents a0168 As System.Windows.Forms.MenuItem
    Friend WithEvents a0153 As System.Windows.Forms.MenuItem
    Friend WithEvents a0116 As System.Windows.Forms.MenuItem
    Friend WithEvents a0167 As System.Windows.Forms.MenuItem
    Friend WithEvents a0166 As System.Windows.Forms.MenuItem
    Friend WithEvents a0138 As System.Windows.Forms.Panel
    Friend WithEvents a0165 As System.Windows.Forms.MenuItem
    Friend WithEvents a0114 As System.Windows.Forms.MenuItem
    Friend WithEvents a0164 As System.Windows.Forms.MenuItem
    Friend WithEvents a0139 As System.Windows.Forms.Label
    Friend WithEvents a0163 As System.Windows.Forms.MenuItem
    Friend WithEvents a0162 As System.Windows.Forms.MenuItem
    Friend WithEvents a0161 As System.Windows.Forms.MenuItem
    Friend WithEvents a0140 As System.Windows.Forms.Label
    Friend WithEvents a0155 As System.Windows.Forms.MenuItem
    Friend WithEvents a0156 As System.Windows.Forms.MenuItem
    Friend WithEvents a0152 As System.Windows.Forms.MenuItem
    Friend WithEvents a0141 As System.Windows.Forms.TextBox
    Friend WithEvents a0160 As System.Windows.Forms.MenuItem
    Friend WithEvents a0157 As System.Windows.Forms.MenuItem
    Friend WithEvents a0115 As System.Windows.Forms.MenuItem
    Friend WithEvents a0142 As System.Windows.Forms.Label
    Friend WithEvents a0151 As System.Windows.Forms.MenuItem
    Friend WithEvents a0158 As System.Windows.Forms.MenuItem
    Friend WithEvents a0150 As System.Windows.Forms.PictureBox
    Friend WithEvents a0143 As System.Windows.Forms.PictureBox
    Friend WithEvents a0149 As System.Windows.Forms.PictureBox
    Friend WithEvents a0148 As System.Windows.Forms.PictureBox
    Friend WithEvents a0159 As System.Windows.Forms.MenuItem
    Friend WithEvents picBoard As System.Windows.Forms.PictureBox
    Friend WithEvents a0147 As System.Windows.Forms.PictureBox
    Friend WithEvents StatusPanel As System.Windows.Forms.PictureBox
    Friend WithEvents a0145 As System.Windows.Forms.Panel
    Friend WithEvents a0154 As System.Windows.Forms.MenuItem

#End Region


#Region " Project Compile Directives "

    ''' <summary>
    ''' A Const is replaced by its value at compile time, and being Private it cannot be read
    ''' outside this class.
    ''' </summary>
    Private Const a0569 As Integer = 30000

#End Region


#Region " Windows Application code "

#Region " Global/Modular variables "
    Private a0574 As Integer
    Private a0570 As String

    Private flgAlternateBranding As Boolean

    Private strAlternate As String

    Private SelH1 As System.Drawing.Bitmap, SelH2 As Bitmap
    Private SelV1 As Bitmap, SelV2 As Bitmap
    Private SelMemoH1 As Bitmap, SelMemoH2 As Bitmap
    Private SelMemoV1 As Bitmap, SelMemoV2 As Bitmap

    ''' <summary>
    ''' A Dim at class level declares a Private field, so this field and the other Dim fields below
    ''' have the same scope and lifetime as the ones marked Private.
    ''' </summary>
    Dim a0575 As String
    Private a0577 As String, a0578 As String

    ''' <summary>
    ''' Declared As Long, these codes equal the System.Windows.Forms.Keys values for the same keys
    ''' (Enter 13, Left 37, Up 38, Right 39, Down 40), so comparing a KeyEventArgs.KeyCode with one
    ''' widens the enum to Long and matches.
    ''' </summary>
    Private Const a0579 As Long = 13        ' Enter
    Private Const a0580 As Long = 38        ' Up Arrow
    Private Const a0581 As Long = 39        ' Right Arrow
    Private Const a0582 As Long = 37        ' Left Arrow
    Private Const a0583 As Long = 40        ' Down Arrow

    Private a0584 As String
    Private a0585 As Boolean

    Private CursorCell As sele

    Private a0588 As Boolean

    Private a0589 As Integer
    Private a0590 As Integer
    Private a0591 As Boolean

    Private a0592 As Integer
    Private a1014 As Integer
    Private a1015 As Integer
    Private a1016 As Integer

    ''' <summary>
    ''' An array declared with empty parentheses is Nothing until a ReDim sets its bounds, so
    ''' indexing it or reading Length before then throws NullReferenceException, and a later ReDim
    ''' without Preserve discards every element.
    ''' </summary>
    Private a1017() As String
    Private a1018() As Boolean

    Private a1019 As Integer

    Private flgE As Boolean

    ''' <summary>
    ''' A Const is implicitly Shared, so being Public it can be read from other types as
    ''' frmKakuro.a1398 without a form instance.
    ''' </summary>
    Public Const a1398 As Double = 0.01745

    Private a1020() As Integer

    Private a1023 As Integer
    Private a1024 As Integer

    Private a1025() As Boolean
    Private a1026() As Boolean

    ''' <summary>
    ''' ReDim can change the bounds of this two-dimensional array but not its rank, and ReDim
    ''' Preserve can change only the last dimension.
    ''' </summary>
    Private a1027(,) As Integer

    Private a1071 As Scratch

    Private a1029() As a1397

    Dim a1030 As Integer
    Dim a1031 As Integer

    Private a1032 As Integer
    Private a1033 As Integer

    Private a1034 As Boolean
    Private a1035 As Boolean
    Private a1036 As Integer
    Private a1037 As Boolean

    ''' <summary>
    ''' Byte elements hold only 0 to 255, so with VB's default integer overflow checking, storing a
    ''' larger or negative value throws OverflowException.
    ''' </summary>
    Private a0979(,,) As Byte
    Private a0980(,) As Integer
    Private a0981 As Boolean

    ''' <summary>
    ''' A VB Collection indexes from 1, not 0, and its optional string keys must be unique, so
    ''' adding a duplicate key throws ArgumentException; the field stays Nothing until a New
    ''' Collection is assigned.
    ''' </summary>
    Private a0982 As Collection

    Private a0983 As String
    Dim flgLandscapeWarningGivenForCurrentDisplay As Boolean

    Private a0985 As Boolean
    Private a0986 As Bitmap
    Private KakuroOuterBorder As Bitmap
    Private a1395SquareBackgroundOrange As Bitmap
    Private a0989 As Bitmap, a0990 As Bitmap, a0991 As Bitmap
    Private a1013 As Bitmap
    Private a0992() As Integer
    ''' <summary>
    ''' GDI+ brushes, pens, fonts and bitmaps held in fields wrap native handles that stay allocated
    ''' until Dispose is called or the finalizer runs, so replacing one without disposing the old
    ''' one leaves its handle to the finalizer.
    ''' </summary>
    Private a0972Fixed As SolidBrush
    Private a0994 As Integer
    Private a0995 As Pen
    Private a0996 As Boolean
    Private a0997 As Color
    ''' <summary>
    ''' ImageAttributes is the object taken by the Graphics.DrawImage overloads that remap colours
    ''' or set a transparent colour key; held in a field, one instance keeps its settings between
    ''' draws.
    ''' </summary>
    Dim ia0891KeypadLeft As Integer, attr As System.Drawing.Imaging.ImageAttributes
    Dim a1000 As Integer, ia0891KeypadTop As Integer
    Private a1002() As Boolean
    Private a1003() As Boolean
    Private a1004() As Boolean
    Private a1005() As MenuItem
    Private a1006() As MenuItem
    Private a1007() As MenuItem
    Private a1008() As MenuItem

    Private a1010 As Integer

    Private a0972NotFixed As System.Drawing.SolidBrush
    Private a0972FixedShadow As System.Drawing.SolidBrush
    Dim stA As String
    Private KakuroBacklight As Backlight

    Private a0956 As Boolean
    Private a0957 As Integer
    Private stU As String
    Private a0958 As Boolean
    Private stEQ As String
    Private stSP As String
    Private stS As String
    Private stT As String
    Private a0960 As SolidBrush
    Private a0961 As Font
    Private a0962 As System.Drawing.SolidBrush
    Dim a0963 As Integer

    Private CurrentAssembly As System.Reflection.Assembly
    ''' <summary>
    ''' A Stream held in a field stays open, together with whatever it reads from, until it is
    ''' closed or disposed, and its Position carries over from one use to the next.
    ''' </summary>
    Private ResourceStream As System.IO.Stream
    Private stE As String
    Private stH As String

    Private a0966 As System.Drawing.Pen
    Private a0967 As System.Drawing.SolidBrush
    Private stF As String
    Private stG As String
    Private a0968 As System.Drawing.SolidBrush
    Private a0969 As System.Drawing.SolidBrush, a0970 As System.Drawing.SolidBrush
    Private a0971 As System.Drawing.SolidBrush, a0972 As System.Drawing.SolidBrush
    Private DarkUsera0972 As System.Drawing.SolidBrush

    Private a0974 As System.Drawing.Pen, a0975 As System.Drawing.Pen

    Private stN As String, stO As String, stP As String, stQ As String
    Private a0856 As Pen

    ''' <summary>
    ''' The five limits rise strictly (10000, 80000, 320000, 1280000, 4000000), with step factors of
    ''' 8, 4, 4 and 3.125; as Doubles they compare with Double values without conversion.
    ''' </summary>
    Private Const a0857 As Double = 10000
    Private Const a0858 As Double = 80000
    Private Const a0859 As Double = 320000
    Private Const a0860 As Double = 1280000
    Private Const a0861 As Double = 4000000

    Private a0862 As Double
    Private dblTIME As Double
    Private strGameScore As String

    Private cX As Integer, cY As Integer
    Private a0863 As Double
    Private S1 As Integer, S2 As Integer

    Private a0864 As Integer
    Private a0865 As Integer
    Private a0866 As Integer
    Private a0867 As Integer
    Private a0868 As Integer
    Private a0869 As Integer

    Private a0870 As System.Drawing.Bitmap, a0871 As Bitmap, iA As Integer, iB As Integer
    Private Yang As Bitmap, Shields As Bitmap
    ''' <summary>
    ''' After a ReDim, every element of these Bitmap arrays is Nothing until a Bitmap is assigned to
    ''' it, so drawing an unassigned element throws.
    ''' </summary>
    Dim a0874(,) As System.Drawing.Bitmap, a0875(,) As System.Drawing.Bitmap
    Dim a0877 As Bitmap, a0876 As Bitmap
    Private a0878 As Double, a0879 As Double

    ''' <summary>
    ''' Date fields default to Date.MinValue until they are assigned.
    ''' </summary>
    Dim a0880 As Date, a0881 As Date, a0882 As Date

    Dim a0391a0888elected As Integer
    Dim a0886(,) As Byte
    Dim a0887(,,) As Byte

    Dim stV As String

    Private a0891Kakuro(,) As Byte

    Private a0977(,) As Integer
    Private dispD As String
    Private dispH As String
    Private dispM As String
    Private dispS As String
    Dim b As Integer
    Dim stJ As String, stK As String, stL As String

    Dim GX As Integer, GY As Integer, ixx As Integer, iyy As Integer
    Dim a0943 As String, a0944 As Font

    Private flga0891 As Boolean
    Private a0947 As Double
    Private a0948 As Integer
    Private a0949 As Integer

    Dim a0950 As Integer, a0951 As Integer, a0952 As Integer, a0953 As Integer

    Dim gStatus As Graphics, bmpStatus As Bitmap
    Private a1009 As Hig
    ''' <summary>
    ''' Undo and a0904 share an element type. Assigning one array variable to the other makes both
    ''' refer to one array, while Clone or Array.Copy copies its elements.
    ''' </summary>
    Private Undo() As Und
    Private a0904() As Und
    Private a0905 As Double
    Private a0855 As Integer
    Private i1 As Integer, i2 As Integer, i4 As Integer, i6 As Integer
    ''' <summary>
    ''' Because a0940 is declared As Object, member calls on it are resolved at run time, which
    ''' compiles only with Option Strict Off.
    ''' </summary>
    Private a0934 As Double, a0935 As Integer, a0936 As Integer, a0937 As Integer, ia0890 As Integer, a0939 As Boolean, a0940 As Object, AppFolder As String, a0942() As String
    Private stB As String, stC As String, stD As String
    Private a0907Bold As Font
    Private a0909Bold As Font
    Private a0911 As Font, a0912 As Font
    Private a0913 As Boolean
    Private a0914 As Pen, a0915 As Pen, a0916 As System.Drawing.Pen, a0917 As System.Drawing.Pen
    Private a0918 As System.Drawing.Pen
    Private a0919 As System.Drawing.Pen, a0920 As System.Drawing.Pen
    Private a0921 As Integer
    Private a0922 As Pen, a0923 As Pen, Lighta0922 As Pen
    ''' <summary>
    ''' Color is a structure, so these fields start as Color.Empty with IsEmpty True, and assigning
    ''' one copies the value rather than sharing it.
    ''' </summary>
    Private a0830 As Color
    Private a0829 As Color
    Private stI As String, stM As String
    Private stR As String
    Private a0828 As Color
    Private a0827 As Color
    Private a0826 As System.Drawing.Color
    Private a0825 As System.Drawing.Color
    Private a0824 As System.Drawing.Color
    Private a0823 As Color
    Private a0822 As Color
    Private a0821 As Color

    Private a0852 As String
    Private a1044 As Integer
    Private a1045 As Integer
    Private a1046 As Integer
    Private a1047 As Bitmap, a1048 As Bitmap, bmpBoard As Bitmap
    Private a1051 As Bitmap
    Private a1052 As Bitmap
    Private a1053 As Graphics, a0831 As Graphics, a0832 As Bitmap, a0853 As Integer
    Private a0833 As System.Drawing.SolidBrush, a0834 As SolidBrush, a0835 As System.Drawing.SolidBrush, a0836 As SolidBrush
    Private a0837 As System.Drawing.SolidBrush, a0854 As Integer
    Private a1054 As System.Drawing.Pen
    Private a1057 As Integer

    ' Language Declarations
    Dim Li() As String
    Dim La0942() As String
    Dim Lf() As String
    Dim msg As String
    Dim a0850 As String
    Dim Entries As String
    Dim a1060 As String
    Dim a1061 As Integer
    Dim a1062 As Boolean
    Dim a1063 As Boolean
    ''' <summary>
    ''' A class-level Const with no access modifier is Private.
    ''' </summary>
    Const a1064 As Integer = 50
    Dim Level As Integer

    ''' <summary>
    ''' As fields rather than locals, these counters keep their values between calls and are visible
    ''' to every method of the form.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    Dim k As Integer
    Dim intY As Integer
    Dim intD As Integer, intH As Integer, intM As Integer, intS As Integer
    Dim y As Integer, p As Integer, q As Integer, a0851 As Integer

    Dim MyErr As Integer, a1039 As Integer
    Dim flag(,) As Integer
    Dim a0762 As Integer
    Dim a0763 As Integer
    Dim a0764() As String
    Dim a0765() As String
    Dim a0766() As String
    Dim Counter() As Integer
    Dim a0768 As Integer
    ''' <summary>
    ''' After a ReDim, each element of these String arrays is Nothing: Len returns 0 for one, but
    ''' calling a member such as Length on it throws NullReferenceException.
    ''' </summary>
    Dim sv(,,) As String
    Dim sLi(,) As String, sLa0942(,) As String, sLf(,) As String
    ''' <summary>
    ''' The digits are in ascending order, so digit n sits at 1-based position n for Mid and at
    ''' index n - 1 for Chars or Substring; for example, Mid(DDD, 4, 1) gives "4".
    ''' </summary>
    Const DDD As String = "123456789"   ' These are the digits 1-9
    Dim a0848 As String
    Dim m As String
    Dim sDS As String
    Dim Base As String
    Dim a0847 As Integer
    ''' <summary>
    ''' In VB.NET a single As clause applies to every name before it, so a0769, a0770 and a0771 are
    ''' all Double and start at 0.
    ''' </summary>
    Dim a0769, a0770, a0771 As Double

    Private a0849 As String

    Private m_bHintAnimation As Boolean
    Private stW As String, stX As String, stY As String, stZ As String
    Private a0846 As String
    Private a0838 As Boolean
    Private a1395 As High
    Private a0567 As a0568

    ''' <summary>
    ''' Binds to the CreateProcess export of Coredll. The pointer parameters are IntPtr, so a caller
    ''' with nothing to pass gives IntPtr.Zero, and the Int32 result is nonzero when the process
    ''' starts and zero when it fails.
    ''' </summary>
    Declare Function CreateProcess Lib "Coredll" Alias _
        "CreateProcess" (ByVal pszImageName As String, _
        ByVal pszCmdLine As String, ByVal psaProcess As IntPtr, _
        ByVal psaThread As IntPtr, ByVal fInheritHandles As _
        Boolean, ByVal fdwCreate As Int32, ByVal pvEnvironment _
        As IntPtr, ByVal pszCurDir As IntPtr, ByVal psa0949Info _
        As IntPtr, ByVal pProcInfo As IntPtr) As Int32

    ''' <summary>
    ''' Calls the Windows CE kernel's KernelIoControl with a control code. The Byte array receives
    ''' at most nOutBufSize bytes, so that size must not exceed the array's length, and
    ''' lpBytesReturned comes back holding the count written. Being Shared it needs no form
    ''' instance, and a nonzero result means success.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("coredll.dll", EntryPoint:="KernelIoControl")> _
    Public Shared Function KernelIoControl(ByVal dwIoControlCode As Integer, _
        ByVal lpInBuf As IntPtr, ByVal nInBufSize As Integer, _
        ByVal buf() As Byte, ByVal nOutBufSize As Integer, _
        ByRef lpBytesReturned As Integer) As Integer
    End Function

#End Region

#End Region

End Class
End Namespace
