''' <summary>
''' Prompts for activation: on load it hides the main form's shared instance, and it holds a company
''' identifier set by the caller. Create Account passes that identifier to an account dialog, OK
''' opens a separate activation dialog, and Cancel ends the application.
''' </summary>
Public Class frmActivate

    ''' <summary>
    ''' Holds 0 unless the caller sets CompanyID before the user clicks Create Account.
    ''' </summary>
    Private lCompanyID As Long
    Public WriteOnly Property CompanyID() As Long
        Set(ByVal value As Long)
            lCompanyID = value
        End Set
    End Property

    ''' <summary>
    ''' End stops the whole process, not just this form.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        End
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("https://www.vendor-site.example")
    End Sub

    Private Sub frmActivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        frmMainNew.GlobalForm.Hide()
    End Sub

    Private Sub cmdCreateAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreateAccount.Click
        Dim oCreateAccount As New frmCreateAccount
        oCreateAccount.CompanyID = lCompanyID
        ' Modal, so this handler waits until the account dialog closes.
        oCreateAccount.ShowDialog()
        oCreateAccount = Nothing
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim oActivate As New frmCreateActivate
        oActivate.ShowDialog()
        oActivate = Nothing
    End Sub
End Class
