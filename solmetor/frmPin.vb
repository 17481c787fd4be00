' Collects a PIN and passes it back through the shared sPin field on frmMainNew.GlobalForm, which
' is set before the form closes; Cancel clears it.
Option Strict Off
Option Explicit On

Friend Class frmPin
	Inherits DevExpress.XtraBars.Ribbon.RibbonForm
	

	Private Sub cmdCancel_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		' Reset the shared PIN so a value left from an earlier entry isn't passed back.
		frmMainNew.GlobalForm.sPin = ""
		Me.Close()

	End Sub
  
	Private Sub txtPin_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtPIN.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		
		' Pressing Enter submits the PIN the same way the OK button does.
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			frmMainNew.GlobalForm.sPin = txtPIN.Text
			Me.Close()
		End If
	End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        frmMainNew.GlobalForm.sPin = txtPIN.Text
        Me.Close()
    End Sub

    Private Sub frmPin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Put focus in the PIN box so typing can start at once.
        txtPIN.Select()
    End Sub
End Class
