''' <summary>
''' Collects an administrator password and passes it to the main form through
''' frmMainNew.GlobalForm.sPassword, which is set to an empty string on cancel, before the dialog
''' closes.
''' </summary>
Public Class frmAdmin

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The main window checks the typed password with csCompany.ActivateAdministration.
        frmMainNew.GlobalForm.sPassword = txtPassword.Text
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Clearing it stops a password stored by an earlier OK from being read again after Cancel.
        frmMainNew.GlobalForm.sPassword = ""
        Me.Close()
    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        ' Enter submits like Login.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Calls the OK handler directly, so Enter stores the text and closes the dialog.
            cmdOK_Click(sender, e)
        End If
    End Sub
End Class
