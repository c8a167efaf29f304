<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class FrmMessage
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
	Public WithEvents CmdOK As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblTexte = New System.Windows.Forms.Label()
		Me.CmdOK = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'lblTexte
		'
		Me.lblTexte.Location = New System.Drawing.Point(12, 12)
		Me.lblTexte.Name = "lblTexte"
		Me.lblTexte.Size = New System.Drawing.Size(360, 60)
		Me.lblTexte.TabIndex = 1
		Me.lblTexte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'CmdOK
		'
		Me.CmdOK.Cursor = System.Windows.Forms.Cursors.Hand
		Me.CmdOK.Location = New System.Drawing.Point(152, 80)
		Me.CmdOK.Name = "CmdOK"
		Me.CmdOK.Size = New System.Drawing.Size(80, 28)
		Me.CmdOK.TabIndex = 0
		Me.CmdOK.Text = "OK"
		'
		'FrmMessage
		'
		Me.AcceptButton = Me.CmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.CmdOK
		Me.ClientSize = New System.Drawing.Size(384, 126)
		Me.ControlBox = False
		Me.Controls.Add(Me.lblTexte)
		Me.Controls.Add(Me.CmdOK)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Name = "FrmMessage"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
	End Sub
#End Region
End Class
