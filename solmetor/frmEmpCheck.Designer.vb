<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmpCheck
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblPeriod = New System.Windows.Forms.Label()
        Me.lstHours = New System.Windows.Forms.DataGridView()
        Me.colClockIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClockOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.lstHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblName)
        Me.Panel1.Controls.Add(Me.lblPeriod)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 56)
        Me.Panel1.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(12, 6)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(0, 19)
        Me.lblName.TabIndex = 0
        '
        'lblPeriod
        '
        Me.lblPeriod.AutoSize = True
        Me.lblPeriod.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriod.Location = New System.Drawing.Point(12, 32)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(0, 16)
        Me.lblPeriod.TabIndex = 1
        '
        'lstHours
        '
        Me.lstHours.AllowUserToAddRows = False
        Me.lstHours.AllowUserToDeleteRows = False
        Me.lstHours.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lstHours.BackgroundColor = System.Drawing.Color.White
        Me.lstHours.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colClockIn, Me.colClockOut, Me.colHours})
        Me.lstHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstHours.Location = New System.Drawing.Point(0, 56)
        Me.lstHours.MultiSelect = False
        Me.lstHours.Name = "lstHours"
        Me.lstHours.ReadOnly = True
        Me.lstHours.RowHeadersVisible = False
        Me.lstHours.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lstHours.Size = New System.Drawing.Size(520, 290)
        Me.lstHours.TabIndex = 2
        '
        'colClockIn
        '
        Me.colClockIn.DataPropertyName = "Clockin"
        Me.colClockIn.DefaultCellStyle.Format = "ddd MM/dd/yyyy hh:mm tt"
        Me.colClockIn.HeaderText = "Clock In"
        Me.colClockIn.Name = "colClockIn"
        '
        'colClockOut
        '
        Me.colClockOut.DataPropertyName = "ClockOut"
        Me.colClockOut.DefaultCellStyle.Format = "ddd MM/dd/yyyy hh:mm tt"
        Me.colClockOut.HeaderText = "Clock Out"
        Me.colClockOut.Name = "colClockOut"
        '
        'colHours
        '
        Me.colHours.DataPropertyName = "Hours"
        Me.colHours.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colHours.DefaultCellStyle.Format = "0.00"
        Me.colHours.FillWeight = 40.0!
        Me.colHours.HeaderText = "Hours"
        Me.colHours.Name = "colHours"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 346)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(520, 64)
        Me.Panel2.TabIndex = 3
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(12, 22)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(0, 19)
        Me.lblTotal.TabIndex = 0
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(378, 8)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(130, 49)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Finished"
        '
        'frmEmpCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(520, 410)
        Me.Controls.Add(Me.lstHours)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEmpCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Check Hours"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.lstHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents lstHours As System.Windows.Forms.DataGridView
    Friend WithEvents colClockIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClockOut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button

End Class
