<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrincipale_Kaizen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipale_Kaizen))
        Me.CmdQuitter = New System.Windows.Forms.Button()
        Me.FraParam = New System.Windows.Forms.GroupBox()
        Me.cmdAdmin = New System.Windows.Forms.Button()
        Me.cmdTypes = New System.Windows.Forms.Button()
        Me.cmdOutils = New System.Windows.Forms.Button()
        Me.cmdPostesM = New System.Windows.Forms.Button()
        Me.cmdSecteurs = New System.Windows.Forms.Button()
        Me.cmdPertes = New System.Windows.Forms.Button()
        Me.cmdSources = New System.Windows.Forms.Button()
        Me.CmdPiliers = New System.Windows.Forms.Button()
        Me.cmdPersonnel = New System.Windows.Forms.Button()
        Me.cmdServices = New System.Windows.Forms.Button()
        Me.cmdCategPro = New System.Windows.Forms.Button()
        Me.cmdSuggestions = New System.Windows.Forms.Button()
        Me.cmdProjets = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FraParam.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdQuitter
        '
        Me.CmdQuitter.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CmdQuitter.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdQuitter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdQuitter.Image = My.Resources.Resources.home32
        Me.CmdQuitter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CmdQuitter.Location = New System.Drawing.Point(434, 322)
        Me.CmdQuitter.Name = "CmdQuitter"
        Me.CmdQuitter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdQuitter.Size = New System.Drawing.Size(86, 63)
        Me.CmdQuitter.TabIndex = 2
        Me.CmdQuitter.Text = "Quitter"
        Me.CmdQuitter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdQuitter.UseVisualStyleBackColor = False
        '
        'FraParam
        '
        Me.FraParam.Controls.Add(Me.cmdAdmin)
        Me.FraParam.Controls.Add(Me.cmdTypes)
        Me.FraParam.Controls.Add(Me.cmdOutils)
        Me.FraParam.Controls.Add(Me.cmdPostesM)
        Me.FraParam.Controls.Add(Me.cmdSecteurs)
        Me.FraParam.Controls.Add(Me.cmdPertes)
        Me.FraParam.Controls.Add(Me.cmdSources)
        Me.FraParam.Controls.Add(Me.CmdPiliers)
        Me.FraParam.Controls.Add(Me.cmdPersonnel)
        Me.FraParam.Controls.Add(Me.cmdServices)
        Me.FraParam.Controls.Add(Me.cmdCategPro)
        Me.FraParam.Location = New System.Drawing.Point(4, 8)
        Me.FraParam.Name = "FraParam"
        Me.FraParam.Size = New System.Drawing.Size(348, 327)
        Me.FraParam.TabIndex = 36
        Me.FraParam.TabStop = False
        Me.FraParam.Text = "Paramètres de l'application"
        '
        'cmdAdmin
        '
        Me.cmdAdmin.Location = New System.Drawing.Point(12, 269)
        Me.cmdAdmin.Name = "cmdAdmin"
        Me.cmdAdmin.Size = New System.Drawing.Size(156, 40)
        Me.cmdAdmin.TabIndex = 13
        Me.cmdAdmin.Text = "Système"
        Me.cmdAdmin.UseVisualStyleBackColor = True
        '
        'cmdTypes
        '
        Me.cmdTypes.Location = New System.Drawing.Point(12, 212)
        Me.cmdTypes.Name = "cmdTypes"
        Me.cmdTypes.Size = New System.Drawing.Size(156, 40)
        Me.cmdTypes.TabIndex = 11
        Me.cmdTypes.Text = "Types"
        Me.cmdTypes.UseVisualStyleBackColor = True
        '
        'cmdOutils
        '
        Me.cmdOutils.Location = New System.Drawing.Point(180, 212)
        Me.cmdOutils.Name = "cmdOutils"
        Me.cmdOutils.Size = New System.Drawing.Size(156, 40)
        Me.cmdOutils.TabIndex = 12
        Me.cmdOutils.Text = "Outils"
        Me.cmdOutils.UseVisualStyleBackColor = True
        '
        'cmdPostesM
        '
        Me.cmdPostesM.Location = New System.Drawing.Point(180, 164)
        Me.cmdPostesM.Name = "cmdPostesM"
        Me.cmdPostesM.Size = New System.Drawing.Size(156, 40)
        Me.cmdPostesM.TabIndex = 10
        Me.cmdPostesM.Text = "Postes / Machines"
        Me.cmdPostesM.UseVisualStyleBackColor = True
        '
        'cmdSecteurs
        '
        Me.cmdSecteurs.Location = New System.Drawing.Point(12, 164)
        Me.cmdSecteurs.Name = "cmdSecteurs"
        Me.cmdSecteurs.Size = New System.Drawing.Size(156, 40)
        Me.cmdSecteurs.TabIndex = 9
        Me.cmdSecteurs.Text = "Secteurs"
        Me.cmdSecteurs.UseVisualStyleBackColor = True
        '
        'cmdPertes
        '
        Me.cmdPertes.Location = New System.Drawing.Point(180, 116)
        Me.cmdPertes.Name = "cmdPertes"
        Me.cmdPertes.Size = New System.Drawing.Size(156, 40)
        Me.cmdPertes.TabIndex = 8
        Me.cmdPertes.Text = "Pertes"
        Me.cmdPertes.UseVisualStyleBackColor = True
        '
        'cmdSources
        '
        Me.cmdSources.Location = New System.Drawing.Point(180, 68)
        Me.cmdSources.Name = "cmdSources"
        Me.cmdSources.Size = New System.Drawing.Size(156, 40)
        Me.cmdSources.TabIndex = 6
        Me.cmdSources.Text = "Sources"
        Me.cmdSources.UseVisualStyleBackColor = True
        '
        'CmdPiliers
        '
        Me.CmdPiliers.Location = New System.Drawing.Point(180, 20)
        Me.CmdPiliers.Name = "CmdPiliers"
        Me.CmdPiliers.Size = New System.Drawing.Size(156, 40)
        Me.CmdPiliers.TabIndex = 4
        Me.CmdPiliers.Text = "Piliers"
        Me.CmdPiliers.UseVisualStyleBackColor = True
        '
        'cmdPersonnel
        '
        Me.cmdPersonnel.Location = New System.Drawing.Point(12, 116)
        Me.cmdPersonnel.Name = "cmdPersonnel"
        Me.cmdPersonnel.Size = New System.Drawing.Size(156, 40)
        Me.cmdPersonnel.TabIndex = 7
        Me.cmdPersonnel.Text = "Personnels"
        Me.cmdPersonnel.UseVisualStyleBackColor = True
        '
        'cmdServices
        '
        Me.cmdServices.Location = New System.Drawing.Point(12, 68)
        Me.cmdServices.Name = "cmdServices"
        Me.cmdServices.Size = New System.Drawing.Size(156, 40)
        Me.cmdServices.TabIndex = 5
        Me.cmdServices.Text = "Services"
        Me.cmdServices.UseVisualStyleBackColor = True
        '
        'cmdCategPro
        '
        Me.cmdCategPro.Location = New System.Drawing.Point(12, 20)
        Me.cmdCategPro.Name = "cmdCategPro"
        Me.cmdCategPro.Size = New System.Drawing.Size(156, 40)
        Me.cmdCategPro.TabIndex = 3
        Me.cmdCategPro.Text = "Catégories Professionnelles"
        Me.cmdCategPro.UseVisualStyleBackColor = True
        '
        'cmdSuggestions
        '
        Me.cmdSuggestions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSuggestions.Image = CType(resources.GetObject("cmdSuggestions.Image"), System.Drawing.Image)
        Me.cmdSuggestions.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSuggestions.Location = New System.Drawing.Point(364, 16)
        Me.cmdSuggestions.Name = "cmdSuggestions"
        Me.cmdSuggestions.Size = New System.Drawing.Size(156, 76)
        Me.cmdSuggestions.TabIndex = 0
        Me.cmdSuggestions.Text = "Suggestions"
        Me.cmdSuggestions.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSuggestions.UseVisualStyleBackColor = True
        '
        'cmdProjets
        '
        Me.cmdProjets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProjets.Image = CType(resources.GetObject("cmdProjets.Image"), System.Drawing.Image)
        Me.cmdProjets.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdProjets.Location = New System.Drawing.Point(364, 116)
        Me.cmdProjets.Name = "cmdProjets"
        Me.cmdProjets.Size = New System.Drawing.Size(156, 76)
        Me.cmdProjets.TabIndex = 1
        Me.cmdProjets.Text = "Projets"
        Me.cmdProjets.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdProjets.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 341)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(136, 54)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'FrmPrincipale_Kaizen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 397)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdProjets)
        Me.Controls.Add(Me.cmdSuggestions)
        Me.Controls.Add(Me.FraParam)
        Me.Controls.Add(Me.CmdQuitter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrincipale_Kaizen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestion des suggestions et des projets Kaizen"
        Me.FraParam.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CmdQuitter As Button
    Friend WithEvents FraParam As GroupBox
    Friend WithEvents cmdSources As Button
    Friend WithEvents CmdPiliers As Button
    Friend WithEvents cmdPersonnel As Button
    Friend WithEvents cmdServices As Button
    Friend WithEvents cmdCategPro As Button
    Friend WithEvents cmdOutils As Button
    Friend WithEvents cmdPostesM As Button
    Friend WithEvents cmdSecteurs As Button
    Friend WithEvents cmdPertes As Button
    Friend WithEvents cmdSuggestions As Button
    Friend WithEvents cmdProjets As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents cmdTypes As Button
    Friend WithEvents cmdAdmin As Button
End Class
