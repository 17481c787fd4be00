''' <summary>
''' Helpers shared by the main windows.
''' </summary>
Module modTools

    Private WithEvents niTray As NotifyIcon
    Private frmTray As Form

    ''' <summary>
    ''' Puts the program's icon in the notification area; double-clicking it brings the window back.
    ''' </summary>
    Public Sub AddIconToTray(ByVal frm As Form)
        If niTray Is Nothing Then niTray = New NotifyIcon()
        frmTray = frm
        niTray.Icon = frm.Icon
        niTray.Visible = True
    End Sub

    Private Sub niTray_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles niTray.DoubleClick
        frmTray.Show()
        frmTray.WindowState = FormWindowState.Normal
    End Sub
End Module
