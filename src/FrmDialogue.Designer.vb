<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmDialogue
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents lblTexte As System.Windows.Forms.Label
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblTexte = New System.Windows.Forms.Label()
		Me.CmdVA0 = New System.Windows.Forms.Button()
		Me.CmdVA1 = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'lblTexte
		'
		Me.lblTexte.Location = New System.Drawing.Point(12, 12)
		Me.lblTexte.Name = "lblTexte"
		Me.lblTexte.Size = New System.Drawing.Size(360, 60)
		Me.lblTexte.TabIndex = 2
		Me.lblTexte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'CmdVA0
		'
		Me.CmdVA0.Location = New System.Drawing.Point(112, 80)
		Me.CmdVA0.Name = "CmdVA0"
		Me.CmdVA0.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA0.TabIndex = 0
		'
		'CmdVA1
		'
		Me.CmdVA1.Location = New System.Drawing.Point(216, 80)
		Me.CmdVA1.Name = "CmdVA1"
		Me.CmdVA1.Size = New System.Drawing.Size(57, 49)
		Me.CmdVA1.TabIndex = 1
		'
		'FrmDialogue
		'
		Me.AcceptButton = Me.CmdVA0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.CmdVA1
		Me.ClientSize = New System.Drawing.Size(384, 150)
		Me.ControlBox = False
		Me.Controls.Add(Me.lblTexte)
		Me.Controls.Add(Me.CmdVA0)
		Me.Controls.Add(Me.CmdVA1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Name = "FrmDialogue"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
