<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditTimes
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
        Me.lblEmployee = New System.Windows.Forms.Label()
        Me.cboEmployee = New System.Windows.Forms.ComboBox()
        Me.lstTimes = New System.Windows.Forms.DataGridView()
        Me.colPlaceHolder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClockIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClockOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblClockIn = New System.Windows.Forms.Label()
        Me.dtClockIn = New System.Windows.Forms.DateTimePicker()
        Me.lblClockOut = New System.Windows.Forms.Label()
        Me.dtClockOut = New System.Windows.Forms.DateTimePicker()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.lstTimes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblEmployee)
        Me.Panel1.Controls.Add(Me.cboEmployee)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 48)
        Me.Panel1.TabIndex = 0
        '
        'lblEmployee
        '
        Me.lblEmployee.AutoSize = True
        Me.lblEmployee.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee.Location = New System.Drawing.Point(12, 16)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(76, 16)
        Me.lblEmployee.TabIndex = 0
        Me.lblEmployee.Text = "Employee"
        '
        'cboEmployee
        '
        Me.cboEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployee.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.Location = New System.Drawing.Point(110, 12)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(300, 24)
        Me.cboEmployee.TabIndex = 1
        '
        'lstTimes
        '
        Me.lstTimes.AllowUserToAddRows = False
        Me.lstTimes.AllowUserToDeleteRows = False
        Me.lstTimes.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.lstTimes.BackgroundColor = System.Drawing.Color.White
        Me.lstTimes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPlaceHolder, Me.colClockIn, Me.colClockOut})
        Me.lstTimes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTimes.Location = New System.Drawing.Point(0, 48)
        Me.lstTimes.MultiSelect = False
        Me.lstTimes.Name = "lstTimes"
        Me.lstTimes.ReadOnly = True
        Me.lstTimes.RowHeadersVisible = False
        Me.lstTimes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lstTimes.Size = New System.Drawing.Size(560, 262)
        Me.lstTimes.TabIndex = 2
        '
        'colPlaceHolder
        '
        Me.colPlaceHolder.DataPropertyName = "PlaceHolder"
        Me.colPlaceHolder.Name = "colPlaceHolder"
        Me.colPlaceHolder.Visible = False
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
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblClockIn)
        Me.Panel2.Controls.Add(Me.dtClockIn)
        Me.Panel2.Controls.Add(Me.lblClockOut)
        Me.Panel2.Controls.Add(Me.dtClockOut)
        Me.Panel2.Controls.Add(Me.cmdSave)
        Me.Panel2.Controls.Add(Me.cmdAdd)
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 310)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(560, 140)
        Me.Panel2.TabIndex = 3
        '
        'lblClockIn
        '
        Me.lblClockIn.AutoSize = True
        Me.lblClockIn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClockIn.Location = New System.Drawing.Point(12, 16)
        Me.lblClockIn.Name = "lblClockIn"
        Me.lblClockIn.Size = New System.Drawing.Size(66, 16)
        Me.lblClockIn.TabIndex = 0
        Me.lblClockIn.Text = "Clock In"
        '
        'dtClockIn
        '
        Me.dtClockIn.CustomFormat = "MM/dd/yyyy HH:mm:ss"
        Me.dtClockIn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtClockIn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtClockIn.Location = New System.Drawing.Point(110, 12)
        Me.dtClockIn.Name = "dtClockIn"
        Me.dtClockIn.Size = New System.Drawing.Size(200, 23)
        Me.dtClockIn.TabIndex = 1
        '
        'lblClockOut
        '
        Me.lblClockOut.AutoSize = True
        Me.lblClockOut.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClockOut.Location = New System.Drawing.Point(12, 48)
        Me.lblClockOut.Name = "lblClockOut"
        Me.lblClockOut.Size = New System.Drawing.Size(77, 16)
        Me.lblClockOut.TabIndex = 2
        Me.lblClockOut.Text = "Clock Out"
        '
        'dtClockOut
        '
        Me.dtClockOut.CustomFormat = "MM/dd/yyyy HH:mm:ss"
        Me.dtClockOut.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtClockOut.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtClockOut.Location = New System.Drawing.Point(110, 44)
        Me.dtClockOut.Name = "dtClockOut"
        Me.dtClockOut.ShowCheckBox = True
        Me.dtClockOut.Size = New System.Drawing.Size(200, 23)
        Me.dtClockOut.TabIndex = 3
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(12, 80)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(170, 49)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "Save Changes"
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(192, 80)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(170, 49)
        Me.cmdAdd.TabIndex = 5
        Me.cmdAdd.Text = "Add Time Entry"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(418, 80)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(130, 49)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Finished"
        '
        'frmEditTimes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(560, 450)
        Me.Controls.Add(Me.lstTimes)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEditTimes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit Employee Time"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.lstTimes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblEmployee As System.Windows.Forms.Label
    Friend WithEvents cboEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents lstTimes As System.Windows.Forms.DataGridView
    Friend WithEvents colPlaceHolder As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClockIn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClockOut As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblClockIn As System.Windows.Forms.Label
    Friend WithEvents dtClockIn As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblClockOut As System.Windows.Forms.Label
    Friend WithEvents dtClockOut As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button

End Class
