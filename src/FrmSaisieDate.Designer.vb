<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaisieDate
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()>  Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>  Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			Static fTerminateCalled As Boolean
			If Not fTerminateCalled Then
				fTerminateCalled = True
			End If
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents LblBarre As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.LblBarre = New System.Windows.Forms.Label
Me.CmdAN = New System.Windows.Forms.Button
Me.cmdVA = New System.Windows.Forms.Button
Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
Me.SuspendLayout()
'
'LblBarre
'
Me.LblBarre.BackColor = System.Drawing.SystemColors.Control
Me.LblBarre.Cursor = System.Windows.Forms.Cursors.Default
Me.LblBarre.ForeColor = System.Drawing.SystemColors.ControlText
Me.LblBarre.Location = New System.Drawing.Point(200, 15)
Me.LblBarre.Name = "LblBarre"
Me.LblBarre.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LblBarre.Size = New System.Drawing.Size(25, 17)
Me.LblBarre.TabIndex = 3
Me.LblBarre.Text = "/"
Me.LblBarre.TextAlign = System.Drawing.ContentAlignment.TopCenter
'
'CmdAN
'
Me.CmdAN.BackColor = System.Drawing.SystemColors.Control
Me.CmdAN.ForeColor = System.Drawing.SystemColors.ControlText
Me.CmdAN.Location = New System.Drawing.Point(356, 90)
Me.CmdAN.Name = "CmdAN"
Me.CmdAN.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.CmdAN.Size = New System.Drawing.Size(52, 44)
Me.CmdAN.TabIndex = 7
Me.CmdAN.UseVisualStyleBackColor = False
'
'cmdVA
'
Me.cmdVA.BackColor = System.Drawing.SystemColors.Control
Me.cmdVA.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdVA.Location = New System.Drawing.Point(287, 90)
Me.cmdVA.Name = "cmdVA"
Me.cmdVA.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdVA.Size = New System.Drawing.Size(52, 44)
Me.cmdVA.TabIndex = 6
Me.cmdVA.UseVisualStyleBackColor = False
'
'DateTimePicker1
'
Me.DateTimePicker1.CalendarMonthBackground = System.Drawing.Color.White
Me.DateTimePicker1.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
Me.DateTimePicker1.Location = New System.Drawing.Point(12, 12)
Me.DateTimePicker1.Name = "DateTimePicker1"
Me.DateTimePicker1.Size = New System.Drawing.Size(180, 20)
Me.DateTimePicker1.TabIndex = 8
'
'DateTimePicker2
'
Me.DateTimePicker2.CalendarMonthBackground = System.Drawing.Color.White
Me.DateTimePicker2.CalendarTitleBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
Me.DateTimePicker2.CalendarTitleForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
Me.DateTimePicker2.Location = New System.Drawing.Point(231, 12)
Me.DateTimePicker2.Name = "DateTimePicker2"
Me.DateTimePicker2.Size = New System.Drawing.Size(180, 20)
Me.DateTimePicker2.TabIndex = 9
'
'DateTimePicker3
'
Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Time
Me.DateTimePicker3.Location = New System.Drawing.Point(12, 56)
Me.DateTimePicker3.Name = "DateTimePicker3"
Me.DateTimePicker3.ShowUpDown = True
Me.DateTimePicker3.Size = New System.Drawing.Size(80, 20)
Me.DateTimePicker3.TabIndex = 10
Me.DateTimePicker3.Visible = False
'
'FrmSaisieDate
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(415, 142)
Me.ControlBox = False
Me.Controls.Add(Me.DateTimePicker3)
Me.Controls.Add(Me.DateTimePicker2)
Me.Controls.Add(Me.DateTimePicker1)
Me.Controls.Add(Me.CmdAN)
Me.Controls.Add(Me.cmdVA)
Me.Controls.Add(Me.LblBarre)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.ForeColor = System.Drawing.Color.White
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
Me.Location = New System.Drawing.Point(4, 4)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "FrmSaisieDate"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.ResumeLayout(False)

End Sub
    Public WithEvents CmdAN As System.Windows.Forms.Button
    Public WithEvents cmdVA As System.Windows.Forms.Button
	Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
	Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
	Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
#End Region 
End Class
