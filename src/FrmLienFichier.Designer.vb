<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmLienFichier
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents CmdFI As System.Windows.Forms.Button
	Public WithEvents TxtFI1 As System.Windows.Forms.TextBox
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public ComDFIOpen As System.Windows.Forms.OpenFileDialog
	Public WithEvents LblFi1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.CmdFI = New System.Windows.Forms.Button()
		Me.TxtFI1 = New System.Windows.Forms.TextBox()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.ComDFIOpen = New System.Windows.Forms.OpenFileDialog()
		Me.LblFi1 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'CmdFI
		'
		Me.CmdFI.BackColor = System.Drawing.SystemColors.Control
		Me.CmdFI.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdFI.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdFI.Location = New System.Drawing.Point(472, 40)
		Me.CmdFI.Name = "CmdFI"
		Me.CmdFI.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdFI.Size = New System.Drawing.Size(24, 20)
		Me.CmdFI.TabIndex = 6
		Me.CmdFI.Text = "..."
		Me.CmdFI.UseVisualStyleBackColor = False
		'
		'TxtFI1
		'
		Me.TxtFI1.AcceptsReturn = True
		Me.TxtFI1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtFI1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtFI1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtFI1.Location = New System.Drawing.Point(8, 40)
		Me.TxtFI1.MaxLength = 255
		Me.TxtFI1.Name = "TxtFI1"
		Me.TxtFI1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtFI1.Size = New System.Drawing.Size(457, 20)
		Me.TxtFI1.TabIndex = 5
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(160, 72)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 1
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(296, 72)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 0
		Me.CmdVA1.UseVisualStyleBackColor = False
		'
		'ComDFIOpen
		'
		Me.ComDFIOpen.CheckFileExists = False
		'
		'LblFi1
		'
		Me.LblFi1.BackColor = System.Drawing.Color.Transparent
		Me.LblFi1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblFi1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblFi1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblFi1.Location = New System.Drawing.Point(8, 12)
		Me.LblFi1.Name = "LblFi1"
		Me.LblFi1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblFi1.Size = New System.Drawing.Size(244, 17)
		Me.LblFi1.TabIndex = 3
		Me.LblFi1.Text = "Label1"
		'
		'FrmLienFichier
		'
		Me.AcceptButton = Me.CmdVA0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CmdVA1
		Me.ClientSize = New System.Drawing.Size(504, 119)
		Me.ControlBox = False
		Me.Controls.Add(Me.CmdFI)
		Me.Controls.Add(Me.TxtFI1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.LblFi1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(1, 1)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmLienFichier"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
