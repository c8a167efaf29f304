<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FrmGererSuggestion
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.CmdVA1 = New System.Windows.Forms.Button
		Me.CmdVA0 = New System.Windows.Forms.Button
		Me.RdbChoix1 = New System.Windows.Forms.RadioButton
		Me.RdbChoix2 = New System.Windows.Forms.RadioButton
		Me.RdbChoix3 = New System.Windows.Forms.RadioButton
		Me.SuspendLayout()
		'
		'CmdVA1
		'
		Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA1.Location = New System.Drawing.Point(320, 200)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA1.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA1.TabIndex = 5
		Me.CmdVA1.UseVisualStyleBackColor = False
		'
		'CmdVA0
		'
		Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
		Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdVA0.Location = New System.Drawing.Point(192, 200)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdVA0.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA0.TabIndex = 4
		Me.CmdVA0.UseVisualStyleBackColor = False
		'
		'RdbChoix1
		'
		Me.RdbChoix1.AutoSize = True
		Me.RdbChoix1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.RdbChoix1.Location = New System.Drawing.Point(112, 24)
		Me.RdbChoix1.Name = "RdbChoix1"
		Me.RdbChoix1.Size = New System.Drawing.Size(90, 17)
		Me.RdbChoix1.TabIndex = 6
		Me.RdbChoix1.TabStop = True
		Me.RdbChoix1.Text = "RadioButton1"
		Me.RdbChoix1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.RdbChoix1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.RdbChoix1.UseVisualStyleBackColor = True
		'
		'RdbChoix2
		'
		Me.RdbChoix2.AutoSize = True
		Me.RdbChoix2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.RdbChoix2.Location = New System.Drawing.Point(112, 76)
		Me.RdbChoix2.Name = "RdbChoix2"
		Me.RdbChoix2.Size = New System.Drawing.Size(90, 17)
		Me.RdbChoix2.TabIndex = 7
		Me.RdbChoix2.TabStop = True
		Me.RdbChoix2.Text = "RadioButton1"
		Me.RdbChoix2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.RdbChoix2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.RdbChoix2.UseVisualStyleBackColor = True
		'
		'RdbChoix3
		'
		Me.RdbChoix3.AutoSize = True
		Me.RdbChoix3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.RdbChoix3.Location = New System.Drawing.Point(112, 128)
		Me.RdbChoix3.Name = "RdbChoix3"
		Me.RdbChoix3.Size = New System.Drawing.Size(90, 17)
		Me.RdbChoix3.TabIndex = 8
		Me.RdbChoix3.TabStop = True
		Me.RdbChoix3.Text = "RadioButton1"
		Me.RdbChoix3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.RdbChoix3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.RdbChoix3.UseVisualStyleBackColor = True
		'
		'FrmGererSuggestion
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(574, 266)
		Me.ControlBox = False
		Me.Controls.Add(Me.RdbChoix3)
		Me.Controls.Add(Me.RdbChoix2)
		Me.Controls.Add(Me.RdbChoix1)
		Me.Controls.Add(Me.CmdVA1)
		Me.Controls.Add(Me.CmdVA0)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FrmGererSuggestion"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "GererSuggestion"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Friend WithEvents RdbChoix1 As System.Windows.Forms.RadioButton
	Friend WithEvents RdbChoix2 As System.Windows.Forms.RadioButton
	Friend WithEvents RdbChoix3 As System.Windows.Forms.RadioButton
End Class
