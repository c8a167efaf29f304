<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAdministration
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmdModImp = New System.Windows.Forms.Button()
        Me.cmdUtilisateurs = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CmdModImp
        '
        Me.CmdModImp.Location = New System.Drawing.Point(180, 26)
        Me.CmdModImp.Name = "CmdModImp"
        Me.CmdModImp.Size = New System.Drawing.Size(156, 40)
        Me.CmdModImp.TabIndex = 16
        Me.CmdModImp.Text = "Modèles d'impressions"
        Me.CmdModImp.UseVisualStyleBackColor = True
        '
        'cmdUtilisateurs
        '
        Me.cmdUtilisateurs.Location = New System.Drawing.Point(12, 26)
        Me.cmdUtilisateurs.Name = "cmdUtilisateurs"
        Me.cmdUtilisateurs.Size = New System.Drawing.Size(156, 40)
        Me.cmdUtilisateurs.TabIndex = 15
        Me.cmdUtilisateurs.Text = "Utilisateurs"
        Me.cmdUtilisateurs.UseVisualStyleBackColor = True
        '
        'FrmAdministration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 91)
        Me.Controls.Add(Me.CmdModImp)
        Me.Controls.Add(Me.cmdUtilisateurs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmAdministration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramètres système iKaizen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdModImp As Button
    Friend WithEvents cmdUtilisateurs As Button
End Class
