Namespace Kakuro
Partial Public Class frmKakuro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The start: settings first (written with defaults on the first run), then images, skins and
    ''' the registration state, then the saved board, or a first Simple 3x3 game when none is saved.
    ''' </summary>
    Private Sub frmKakuro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckForOldData()
        a0226()
        a0261()
        a0242()
        a1394()
        ImageLoad(AppFolder & "/Skins/" & Kakuroa0839.ForegroundNumbers)
        BitmapBackground(AppFolder & "/Skins/" & Kakuroa0839.Background)
        SetNumberMenuCheck()
        SetSkinMenuCheck()
        SetPicMenuCheck()
        a0250()

        a1067()
        If a0567.a0595 = New String("0"c, 81) Then
            a0574 = 3
            a0394(0)
        End If

        a0260()
        GetTotal()
        RedrawBoard()
        DrawStatus()
        a0560()

        CursorCell.X = 1
        CursorCell.Y = 1
        a0500(CursorCell.X, CursorCell.Y)
        a0426()
        a0881 = Now
        tmrClock.Enabled = True
        tmrCursorBlink.Enabled = True
        If Kakuroa0839.a0780 Then picBoard.Enabled = False

        'Check whether to play Wind up Sound
        If a0023.Checked And Kakuroa0839.a0733 Then
            'Play wind up sound
            PlaySound.Startup()
        End If

        Kakuroa0839.FormActivated = True
    End Sub

    Private Sub frmKakuro_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Kakuroa0839.FormActivated = True
    End Sub

    Private Sub frmKakuro_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Kakuroa0839.FormActivated = False
    End Sub

End Class
End Namespace
