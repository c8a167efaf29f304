<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModelesImp
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents TlbInterv As System.Windows.Forms.ToolStrip
	Public WithEvents _TlbInterv_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbInterv_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbInterv_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbInterv_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbInterv_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbInterv_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbInterv_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents FraModImp As System.Windows.Forms.GroupBox
	Public WithEvents CmdModImp As System.Windows.Forms.Button
	Public WithEvents TxtModImp1 As System.Windows.Forms.TextBox
	Public WithEvents TxtModImp0 As System.Windows.Forms.TextBox
	Public WithEvents RdbModImp1 As System.Windows.Forms.RadioButton
	Public WithEvents RdbModImp0 As System.Windows.Forms.RadioButton
	Public WithEvents LblModImp1 As System.Windows.Forms.Label
	Public WithEvents LblModImp0 As System.Windows.Forms.Label
	Public WithEvents TrvModImp As System.Windows.Forms.TreeView
	Public WithEvents ComDialogOpen As System.Windows.Forms.OpenFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.TlbInterv = New System.Windows.Forms.ToolStrip
		Me._TlbInterv_Button1 = New System.Windows.Forms.ToolStripButton
		Me._TlbInterv_Button2 = New System.Windows.Forms.ToolStripSeparator
		Me._TlbInterv_Button3 = New System.Windows.Forms.ToolStripButton
		Me._TlbInterv_Button4 = New System.Windows.Forms.ToolStripSeparator
		Me._TlbInterv_Button5 = New System.Windows.Forms.ToolStripButton
		Me._TlbInterv_Button6 = New System.Windows.Forms.ToolStripSeparator
		Me._TlbInterv_Button7 = New System.Windows.Forms.ToolStripButton
		Me.FraModImp = New System.Windows.Forms.GroupBox
		Me.CmdModImp = New System.Windows.Forms.Button
		Me.TxtModImp1 = New System.Windows.Forms.TextBox
		Me.TxtModImp0 = New System.Windows.Forms.TextBox
		Me.RdbModImp1 = New System.Windows.Forms.RadioButton
		Me.RdbModImp0 = New System.Windows.Forms.RadioButton
		Me.LblModImp1 = New System.Windows.Forms.Label
		Me.LblModImp0 = New System.Windows.Forms.Label
		Me.TrvModImp = New System.Windows.Forms.TreeView
		Me.ComDialogOpen = New System.Windows.Forms.OpenFileDialog
		Me.TlbInterv.SuspendLayout()
		Me.FraModImp.SuspendLayout()
		Me.SuspendLayout()
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(504, 256)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA0.TabIndex = 24
		Me.CmdVA0.UseVisualStyleBackColor = False
		Me.CmdVA0.Visible = False
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(584, 256)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
		Me.CmdVA1.TabIndex = 25
		Me.CmdVA1.UseVisualStyleBackColor = False
		Me.CmdVA1.Visible = False
		Me.TlbInterv.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlbInterv.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbInterv_Button1, Me._TlbInterv_Button2, Me._TlbInterv_Button3, Me._TlbInterv_Button4, Me._TlbInterv_Button5, Me._TlbInterv_Button6, Me._TlbInterv_Button7})
		Me.TlbInterv.Location = New System.Drawing.Point(0, 0)
		Me.TlbInterv.Name = "TlbInterv"
		Me.TlbInterv.Size = New System.Drawing.Size(776, 25)
		Me.TlbInterv.TabIndex = 26
		Me._TlbInterv_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbInterv_Button1.Name = "_TlbInterv_Button1"
		Me._TlbInterv_Button1.Size = New System.Drawing.Size(23, 22)
		Me._TlbInterv_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._TlbInterv_Button2.Name = "_TlbInterv_Button2"
		Me._TlbInterv_Button2.Size = New System.Drawing.Size(6, 25)
		Me._TlbInterv_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbInterv_Button3.Name = "_TlbInterv_Button3"
		Me._TlbInterv_Button3.Size = New System.Drawing.Size(23, 22)
		Me._TlbInterv_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._TlbInterv_Button4.Name = "_TlbInterv_Button4"
		Me._TlbInterv_Button4.Size = New System.Drawing.Size(6, 25)
		Me._TlbInterv_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbInterv_Button5.Name = "_TlbInterv_Button5"
		Me._TlbInterv_Button5.Size = New System.Drawing.Size(23, 22)
		Me._TlbInterv_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me._TlbInterv_Button6.Name = "_TlbInterv_Button6"
		Me._TlbInterv_Button6.Size = New System.Drawing.Size(6, 25)
		Me._TlbInterv_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
		Me._TlbInterv_Button7.Name = "_TlbInterv_Button7"
		Me._TlbInterv_Button7.Size = New System.Drawing.Size(23, 22)
		Me._TlbInterv_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.FraModImp.BackColor = System.Drawing.SystemColors.Control
		Me.FraModImp.Controls.Add(Me.CmdModImp)
		Me.FraModImp.Controls.Add(Me.TxtModImp1)
		Me.FraModImp.Controls.Add(Me.TxtModImp0)
		Me.FraModImp.Controls.Add(Me.RdbModImp1)
		Me.FraModImp.Controls.Add(Me.RdbModImp0)
		Me.FraModImp.Controls.Add(Me.LblModImp1)
		Me.FraModImp.Controls.Add(Me.LblModImp0)
		Me.FraModImp.Enabled = False
		Me.FraModImp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FraModImp.Location = New System.Drawing.Point(368, 48)
		Me.FraModImp.Name = "FraModImp"
		Me.FraModImp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FraModImp.Size = New System.Drawing.Size(401, 177)
		Me.FraModImp.TabIndex = 71
		Me.FraModImp.TabStop = False
		Me.CmdModImp.BackColor = System.Drawing.SystemColors.Control
		Me.CmdModImp.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdModImp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdModImp.Location = New System.Drawing.Point(104, 80)
		Me.CmdModImp.Name = "CmdModImp"
		Me.CmdModImp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdModImp.Size = New System.Drawing.Size(25, 20)
		Me.CmdModImp.TabIndex = 75
		Me.CmdModImp.Text = "..."
		Me.CmdModImp.UseVisualStyleBackColor = False
		Me.TxtModImp1.AcceptsReturn = True
		Me.TxtModImp1.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModImp1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModImp1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModImp1.Location = New System.Drawing.Point(104, 56)
		Me.TxtModImp1.MaxLength = 0
		Me.TxtModImp1.Name = "TxtModImp1"
		Me.TxtModImp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModImp1.Size = New System.Drawing.Size(289, 20)
		Me.TxtModImp1.TabIndex = 74
		Me.TxtModImp0.AcceptsReturn = True
		Me.TxtModImp0.BackColor = System.Drawing.SystemColors.Window
		Me.TxtModImp0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.TxtModImp0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.TxtModImp0.Location = New System.Drawing.Point(104, 24)
		Me.TxtModImp0.MaxLength = 0
		Me.TxtModImp0.Name = "TxtModImp0"
		Me.TxtModImp0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TxtModImp0.Size = New System.Drawing.Size(289, 20)
		Me.TxtModImp0.TabIndex = 73
		Me.RdbModImp1.BackColor = System.Drawing.SystemColors.Control
		Me.RdbModImp1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbModImp1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbModImp1.Location = New System.Drawing.Point(8, 136)
		Me.RdbModImp1.Name = "RdbModImp1"
		Me.RdbModImp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbModImp1.Size = New System.Drawing.Size(369, 33)
		Me.RdbModImp1.TabIndex = 77
		Me.RdbModImp1.TabStop = True
		Me.RdbModImp1.Text = "Imprimer plusieurs données"
		Me.RdbModImp1.UseVisualStyleBackColor = False
		Me.RdbModImp0.BackColor = System.Drawing.SystemColors.Control
		Me.RdbModImp0.Cursor = System.Windows.Forms.Cursors.Default
		Me.RdbModImp0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RdbModImp0.Location = New System.Drawing.Point(8, 104)
		Me.RdbModImp0.Name = "RdbModImp0"
		Me.RdbModImp0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RdbModImp0.Size = New System.Drawing.Size(369, 33)
		Me.RdbModImp0.TabIndex = 76
		Me.RdbModImp0.TabStop = True
		Me.RdbModImp0.Text = "Imprimer une donnée"
		Me.RdbModImp0.UseVisualStyleBackColor = False
		Me.LblModImp1.BackColor = System.Drawing.SystemColors.Control
		Me.LblModImp1.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModImp1.ForeColor = System.Drawing.Color.Blue
		Me.LblModImp1.Location = New System.Drawing.Point(8, 56)
		Me.LblModImp1.Name = "LblModImp1"
		Me.LblModImp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModImp1.Size = New System.Drawing.Size(89, 17)
		Me.LblModImp1.TabIndex = 72
		Me.LblModImp1.Text = "Fichier modèle"
		Me.LblModImp0.BackColor = System.Drawing.SystemColors.Control
		Me.LblModImp0.Cursor = System.Windows.Forms.Cursors.Default
		Me.LblModImp0.ForeColor = System.Drawing.Color.Blue
		Me.LblModImp0.Location = New System.Drawing.Point(8, 24)
		Me.LblModImp0.Name = "LblModImp0"
		Me.LblModImp0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LblModImp0.Size = New System.Drawing.Size(89, 17)
		Me.LblModImp0.TabIndex = 71
		Me.LblModImp0.Text = "Titre modèle"
		Me.TrvModImp.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.TrvModImp.Location = New System.Drawing.Point(4, 48)
		Me.TrvModImp.Name = "TrvModImp"
		Me.TrvModImp.Size = New System.Drawing.Size(353, 313)
		Me.TrvModImp.TabIndex = 72
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(776, 367)
		Me.Controls.Add(Me.TrvModImp)
		Me.Controls.Add(Me.FraModImp)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.TlbInterv)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "FrmModelesImp"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "ModelesImp"
		Me.TlbInterv.ResumeLayout(False)
		Me.TlbInterv.PerformLayout()
		Me.FraModImp.ResumeLayout(False)
		Me.FraModImp.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
