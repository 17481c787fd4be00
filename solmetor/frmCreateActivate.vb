''' <summary>
''' Windows Forms window where clicking Cancel closes the form through Me.Close, with no other
''' processing first.
''' </summary>
Public Class frmCreateActivate
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

    End Sub
End Class
