<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMdP
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents TxtMdP1 As System.Windows.Forms.TextBox
	Public WithEvents TxtMdP0 As System.Windows.Forms.TextBox
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents LblMdP1 As System.Windows.Forms.Label
	Public WithEvents LblMdP0 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMdP))
		Me.TxtMdP1 = New System.Windows.Forms.TextBox()
		Me.TxtMdP0 = New System.Windows.Forms.TextBox()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.LblMdP1 = New System.Windows.Forms.Label()
		Me.LblMdP0 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		Me.TxtMdP1.AcceptsReturn = True
		Me.TxtMdP1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMdP1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMdP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMdP1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.TxtMdP1.Location = New System.Drawing.Point(168, 32)
		Me.TxtMdP1.MaxLength = 0
		Me.TxtMdP1.Name = "TxtMdP1"
		Me.TxtMdP1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.TxtMdP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMdP1.Size = New System.Drawing.Size(121, 20)
		Me.TxtMdP1.TabIndex = 1
		Me.TxtMdP0.AcceptsReturn = True
		Me.TxtMdP0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtMdP0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtMdP0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtMdP0.Location = New System.Drawing.Point(168, 8)
		Me.TxtMdP0.MaxLength = 0
		Me.TxtMdP0.Name = "TxtMdP0"
		Me.TxtMdP0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtMdP0.Size = New System.Drawing.Size(121, 20)
		Me.TxtMdP0.TabIndex = 0
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(192, 72)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA1.TabIndex = 3
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(72, 72)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA0.TabIndex = 2
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.LblMdP1.BackColor = System.Drawing.SystemColors.Menu
		Me.LblMdP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMdP1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMdP1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblMdP1.Location = New System.Drawing.Point(32, 32)
		Me.LblMdP1.Name = "LblMdP1"
		Me.LblMdP1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMdP1.Size = New System.Drawing.Size(121, 17)
		Me.LblMdP1.TabIndex = 5
		Me.LblMdP1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LblMdP0.BackColor = System.Drawing.SystemColors.Menu
		Me.LblMdP0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.LblMdP0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblMdP0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LblMdP0.Location = New System.Drawing.Point(32, 8)
		Me.LblMdP0.Name = "LblMdP0"
		Me.LblMdP0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblMdP0.Size = New System.Drawing.Size(121, 17)
		Me.LblMdP0.TabIndex = 4
		Me.LblMdP0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AcceptButton = Me.CmdVA0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CmdVA1
		Me.ClientSize = New System.Drawing.Size(316, 128)
		Me.ControlBox = False
		Me.Controls.Add(Me.TxtMdP1)
		Me.Controls.Add(Me.TxtMdP0)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.LblMdP1)
		Me.Controls.Add(Me.LblMdP0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(166, 171)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMdP"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Projet Kaizen"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
