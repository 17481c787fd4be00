' Startup form whose first timer tick shows the main form, then stops the timer and hides itself.
Partial Friend Class frmStartUp
	Inherits DevExpress.XtraEditors.XtraForm

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		My.Forms.frmMainNew.Show()
		' Disabling the timer keeps later ticks from showing the main form again.
		Timer1.Enabled = False
		Me.Visible = False
	End Sub

End Class
