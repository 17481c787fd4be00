Public Class frmNetSetup

    ''' <summary>
    ''' The main window, whose employee list is reloaded from the chosen database after a save. The
    ''' older frmMain leaves it unset.
    ''' </summary>
    Public fMain As frmMainNew

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmNetSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oRegistry As New csRegistration

        txtLocation.Text = oRegistry.GetFileLocation()
    End Sub

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If dlgOpen.ShowDialog() = DialogResult.OK Then
            txtLocation.Text = dlgOpen.FileName
        End If
    End Sub

    ''' <summary>
    ''' Saves the bare path: csGlobal adds "Data Source = " itself, and falls back to the local
    ''' database when the file does not exist or its name lacks "vdb3".
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim oRegistry As New csRegistration

        oRegistry.SetLocation(txtLocation.Text)
        If Not fMain Is Nothing Then
            fMain.FillIt()
        End If
        Me.Close()
    End Sub
End Class
