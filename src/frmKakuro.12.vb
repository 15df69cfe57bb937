' Sets up and draws a 9 by 9 Kakuro board, and shows the registration status on the form. a0242
' loads the selection overlay bitmaps from embedded resources for the current orientation, lays
' out the form's controls, and creates the board bitmaps. It must run before RedrawBoard, which
' first resets the a0832 bitmap through the shared Graphics a0831 and then draws each cell onto
' it. a0247 and a0248 share the ixx and iyy fields, which hold a cell's pixel origin. a0250
' compares a serial value with a0257 and sets the registration button's text and state.
Option Strict Off
Option Explicit On

Imports System
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.ControlChars

Namespace Kakuro
Partial Public Class frmKakuro
	Inherits System.Windows.Forms.Form

#Region "Variables and Constants"

#End Region

#Region "Grid"
	''' <summary>
	''' Embedded resources are chosen by orientation, and both branches load the same eight
	''' overlays. A missing resource name makes GetManifestResourceStream return Nothing, the Bitmap
	''' constructor then throws, and the Catch block shows the message and exits the application.
	''' </summary>
	Private Sub a0242()
		Try
			Dim myAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
			Dim myStream As IO.Stream
			If Display.Landscape = True Then
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelH1Landscape.gif")
				SelH1 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelH2Landscape.gif")
				SelH2 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelV1Landscape.gif")
				SelV1 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelV2Landscape.gif")
				SelV2 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelMemoH1Landscape.gif")
				SelMemoH1 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelMemoH2Landscape.gif")
				SelMemoH2 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelMemoV1Landscape.gif")
				SelMemoV1 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelMemoV2Landscape.gif")
				SelMemoV2 = New Bitmap(myStream)
			Else
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelH1.gif")
				SelH1 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelH2.gif")
				SelH2 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelV1.gif")
				SelV1 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelV2.gif")
				SelV2 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelMemoH1.gif")
				SelMemoH1 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelMemoH2.gif")
				SelMemoH2 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelMemoV1.gif")
				SelMemoV1 = New Bitmap(myStream)
				myStream = myAssembly.GetManifestResourceStream("Kakuro.SelMemoV2.gif")
				SelMemoV2 = New Bitmap(myStream)
			End If

			' The four selection pictures start with the V1 or H1 image and are parked at
			' 1000,1000, far outside the 240 pixel board, so they stay hidden until something
			' moves them.
			a0147.Image = SelV1
			a0150.Image = SelV1
			a0149.Image = SelH1
			a0148.Image = SelH1
			a0147.Left = 1000 : a0147.Top = 1000 : a0149.Left = 1000 : a0149.Top = 1000
			a0150.Left = 1000 : a0150.Top = 1000 : a0148.Left = 1000 : a0148.Top = 1000
			' Landscape cells use 19 pixel bars, and portrait cells use 29. Only landscape also
			' forces each bar's thin side to 1 pixel.
			If Display.Landscape = True Then
				a0147.Height = 19 : a0150.Height = 19 : a0149.Width = 19 : a0148.Width = 19
				a0147.Width = 1 : a0150.Width = 1 : a0149.Height = 1 : a0148.Height = 1
			Else
				a0147.Height = 29 : a0150.Height = 29 : a0149.Width = 29 : a0148.Width = 29
			End If
			' define an empty bitmap for the edit image and a background bitmap for the no-edit image
			a0832 = New Bitmap(240, 240) : bmpBoard = New Bitmap(240, 240)
			' define a bitmap for the notification image
			bmpStatus = New Bitmap(240, 125)
			If Display.Landscape = True Then
				a0145.Left = 188 : a0145.Top = 10 : a0145.Width = 125 : a0145.Height = 125
			Else
				' the access panel occupies the area below the grid
				a0145.Left = 2 : a0145.Top = 242 : a0145.Width = 240 : a0145.Height = 32
			End If
			' The two layouts use the same child widths and heights. Each child moves 35 pixels
			' left in portrait, for example 55 becomes 20 and 73 becomes 38, while the tops change
			' to fit the taller 240 by 304 panel.
			If Display.Landscape = True Then
				a0138.Width = 320 : a0138.Height = 240
				a0140.Left = 55 : a0140.Top = 6 : a0140.Width = 198 : a0140.Height = 66
				a0142.Left = 43 : a0142.Top = 79 : a0142.Width = 226 : a0142.Height = 30
				a0139.Left = 51 : a0139.Top = 118 : a0139.Width = 204 : a0139.Height = 36
				a0141.Left = 73 : a0141.Top = 161 : a0141.Width = 164 : a0141.Height = 22
			Else
				a0138.Width = 240 : a0138.Height = 304
				a0140.Left = 20 : a0140.Top = 12 : a0140.Width = 198 : a0140.Height = 66
				a0142.Left = 8 : a0142.Top = 86 : a0142.Width = 226 : a0142.Height = 30
				a0139.Left = 16 : a0139.Top = 130 : a0139.Width = 204 : a0139.Height = 36
				a0141.Left = 38 : a0141.Top = 187 : a0141.Width = 164 : a0141.Height = 22
			End If
			If Display.Landscape = True Then
				StatusPanel.Width = 125 : StatusPanel.Height = 125
			Else
				' notification images are 240 * 32
				StatusPanel.Width = 240 : StatusPanel.Height = 32
			End If
		Catch ex As Exception
			' a0781 is set only while the error message box is open.
			Kakuroa0839.a0781 = True
			MsgBox("Error: Initialise Kakuro Images: " & ex.Message)
			Kakuroa0839.a0781 = False
			Application.Exit()
		End Try
		If flgAlternateBranding = True Then a0140.Text = strAlternate
	End Sub

	''' <summary>
	''' The order matters: a0246 recreates a0831 and erases a0832, and only then can a0247 draw the
	''' cells onto it.
	''' </summary>
	Private Sub RedrawBoard()
		a0246()
		a0247()
	End Sub

	''' <summary>
	''' The previous Graphics is disposed before a new one is taken, so repeated redraws do not pile
	''' up handles. Filling and redrawing bmpBoard wipes every cell drawn by the last pass.
	''' </summary>
	Private Sub a0246()
		' initialise graphics object for background raster and fill with rectangle
		' draw external grid to background bitmap
		If a0831 IsNot Nothing Then a0831.Dispose()
		a0831 = Graphics.FromImage(a0832)
		a0831.FillRectangle(brushBoardBack, 0, 0, 240, 240)
		' The fill goes first so that any transparent parts of bmpBoard show the brushBoardBack colour.
		a0831.DrawImage(bmpBoard, 0, 0)
	End Sub

	''' <summary>
	''' During a hint animation this returns at once, so a0832 stays background-only and
	''' picBoard.Image is not reassigned. Cells are indexed 1 to 9 on both axes.
	''' </summary>
	Private Sub a0247()
		' draw internal cells and top numbers

		If m_bHintAnimation = True Then Exit Sub

		For cX = 1 To 9
			For cY = 1 To 9
				' A value of 0 in a0977 means the cell shows small marks. Any other value selects
				' a centre image from a0874, indexed by that value and the cell's shade a0886.
				Select Case a0977(cX, cY)
					Case 0
						' background
						a0248(cX, cY)
					Case Else
						' sets centre bitmaps
						ixx = (cX - 1) * CellPitch
						iyy = (cY - 1) * CellPitch
						a0249(cX, cY)
						If Display.Landscape = True Then
							' Landscape copies a 17 pixel image inset by 2 pixels, and portrait
							' copies a 25 pixel image inset by 1 pixel.
							a0831.DrawImage(a0874(a0977(cX, cY), a0886(cX, cY)), New Rectangle(ixx + 2, iyy + 2, 17, 17), 0, 0, 17, 17, GraphicsUnit.Pixel, attr)
						Else
							a0831.DrawImage(a0874(a0977(cX, cY), a0886(cX, cY)), New Rectangle(ixx + 1, iyy + 1, 25, 25), 0, 0, 25, 25, GraphicsUnit.Pixel, attr)
						End If
				End Select
			Next cY
		Next cX
		picBoard.Image = a0832
	End Sub

	''' <summary>
	''' Each of flags 1 to 9 in a0887 that equals 1 draws one mark, in a 3 by 3 arrangement read row
	''' by row. The source x in the strip a0877 is (n-1)*6 in landscape and (n-1)*8 in portrait. For
	''' example, portrait flag 5 copies from x 32 to ixx+10, iyy+10. The parameters are untyped, so
	''' they arrive as Object under Option Strict Off.
	''' </summary>
	Private Sub a0248(ByVal xx, _
	ByVal yy)
		' draw top numbers
		ixx = (xx - 1) * CellPitch
		iyy = (yy - 1) * CellPitch
		' do black background of grid reference - for both No-Edit & Edit bitmaps
		a0835.Color = System.Drawing.Color.Black
		If Display.Landscape = True Then
			If a0887(xx, yy, 1) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 2, iyy + 2, 5, 5), 0, 0, 5, 5, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 2) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 8, iyy + 2, 5, 5), 6, 0, 5, 5, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 3) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 14, iyy + 2, 5, 5), 12, 0, 5, 5, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 4) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 2, iyy + 8, 5, 5), 18, 0, 5, 5, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 5) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 8, iyy + 8, 5, 5), 24, 0, 5, 5, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 6) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 14, iyy + 8, 5, 5), 30, 0, 5, 5, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 7) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 2, iyy + 14, 5, 5), 36, 0, 5, 5, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 8) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 8, iyy + 14, 5, 5), 42, 0, 5, 5, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 9) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 14, iyy + 14, 5, 5), 48, 0, 5, 5, GraphicsUnit.Pixel, attr)
		Else
			If a0887(xx, yy, 1) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 2, iyy + 2, 7, 7), 0, 0, 7, 7, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 2) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 10, iyy + 2, 7, 7), 8, 0, 7, 7, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 3) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 18, iyy + 2, 7, 7), 16, 0, 7, 7, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 4) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 2, iyy + 10, 7, 7), 24, 0, 7, 7, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 5) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 10, iyy + 10, 7, 7), 32, 0, 7, 7, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 6) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 18, iyy + 10, 7, 7), 40, 0, 7, 7, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 7) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 2, iyy + 18, 7, 7), 48, 0, 7, 7, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 8) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 10, iyy + 18, 7, 7), 56, 0, 7, 7, GraphicsUnit.Pixel, attr)
			If a0887(xx, yy, 9) = 1 Then a0831.DrawImage(a0877, New Rectangle(ixx + 18, iyy + 18, 7, 7), 64, 0, 7, 7, GraphicsUnit.Pixel, attr)
		End If
	End Sub

	''' <summary>
	''' Shade codes 0 to 6 set a0972 and a0856 to the same colour. Any other code leaves both
	''' brushes as they were.
	''' </summary>
	Private Sub a0249(ByVal xx As Integer, _
	ByVal yy As Integer)
		' grid cell shade/colour
		Select Case a0886(xx, yy)
			Case 0
				' write black
				a0972.Color = a0971.Color
				a0856.Color = a0971.Color
			Case 1
				' write in-use
				a0972.Color = DarkUsera0972.Color
				a0856.Color = DarkUsera0972.Color
			Case 2
				' red
				a0972.Color = System.Drawing.Color.Red
				a0856.Color = System.Drawing.Color.Red
			Case 3
				' orange
				a0972.Color = System.Drawing.Color.Orange
				a0856.Color = System.Drawing.Color.Orange
			Case 4
				' yellow
				a0972.Color = System.Drawing.Color.Yellow
				a0856.Color = System.Drawing.Color.Yellow
			Case 5
				' green
				a0972.Color = System.Drawing.Color.Green
				a0856.Color = System.Drawing.Color.Green
			Case 6
				' blue
				a0972.Color = System.Drawing.Color.Blue
				a0856.Color = System.Drawing.Color.Blue
		End Select
	End Sub
#End Region

#Region "Registration"
	Private Sub a0250()
		Dim Registration As String = a0567.a0670
		Dim Ser As String = a0567.a0668
		Dim flg As String
		' flg holds the text "True" or "False" rather than a Boolean. It is "True" only when the
		' stored serial a0668 equals the result of a0257.
		If Ser = a0257() Then flg = "True" Else flg = "False"
		' a0838 being True is enough on its own to mark the form registered.
		If flg = "True" Or a0838 = True Then
			' we have registration
			a0913 = True
			a0012.Text = "Registered"
			a0012.Enabled = False
		Else
			' DateValue drops the time of day from Now before the value goes through a0227. The
			' result is compared, as Double, with the stored value a0670.
			Dim str As String = CStr(a0227(CStr(DateValue(CStr(Now())))))
			' The difference is divided by 86400. Assigning the Double to an Integer rounds it, so
			' 172800 gives 2 and 216000 (2.5) rounds to even, also 2.
			Dim daysleft As Integer = ((CDbl(str) - CDbl(Registration)) / 86400)
			' daysleft is clamped to 0 to 3, and any negative value becomes 3. A value of 2 shows
			' "Register (1 Days Left)", while 3 or any negative value shows 0 and sets a1055.
			If daysleft > 3 Then daysleft = 3
			If daysleft < 0 Then daysleft = 3
			a0012.Text = "Register (" & (3 - daysleft) & " Days Left)"
			If daysleft = 3 Then a1055 = True
		End If
	End Sub
#End Region

End Class
End Namespace
