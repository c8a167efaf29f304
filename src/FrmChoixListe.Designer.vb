<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmChoixListe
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmChoixListe))
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.C1FGSelection = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGListe = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.CmdMoins = New System.Windows.Forms.Button()
        Me.cmdPlus = New System.Windows.Forms.Button()
        CType(Me.C1FGSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(284, 352)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 3
        Me.CmdVA0.UseVisualStyleBackColor = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(420, 352)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 2
        Me.CmdVA1.UseVisualStyleBackColor = False
        '
        'C1FGSelection
        '
        Me.C1FGSelection.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGSelection.AllowEditing = False
        Me.C1FGSelection.AutoGenerateColumns = False
        Me.C1FGSelection.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGSelection.ColumnInfo = resources.GetString("C1FGSelection.ColumnInfo")
        Me.C1FGSelection.Location = New System.Drawing.Point(436, 12)
        Me.C1FGSelection.Name = "C1FGSelection"
        Me.C1FGSelection.Rows.Count = 1
        Me.C1FGSelection.Rows.DefaultSize = 19
        Me.C1FGSelection.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGSelection.Size = New System.Drawing.Size(316, 200)
        Me.C1FGSelection.TabIndex = 83
        '
        'C1FGListe
        '
        Me.C1FGListe.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGListe.AllowEditing = False
        Me.C1FGListe.AutoGenerateColumns = False
        Me.C1FGListe.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGListe.ColumnInfo = resources.GetString("C1FGListe.ColumnInfo")
        Me.C1FGListe.Location = New System.Drawing.Point(4, 12)
        Me.C1FGListe.Name = "C1FGListe"
        Me.C1FGListe.Rows.Count = 1
        Me.C1FGListe.Rows.DefaultSize = 19
        Me.C1FGListe.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGListe.Size = New System.Drawing.Size(352, 324)
        Me.C1FGListe.TabIndex = 84
        '
        'CmdMoins
        '
        Me.CmdMoins.Location = New System.Drawing.Point(364, 128)
        Me.CmdMoins.Name = "CmdMoins"
        Me.CmdMoins.Size = New System.Drawing.Size(36, 32)
        Me.CmdMoins.TabIndex = 85
        Me.CmdMoins.Text = "<--"
        Me.CmdMoins.UseVisualStyleBackColor = True
        '
        'cmdPlus
        '
        Me.cmdPlus.Location = New System.Drawing.Point(364, 48)
        Me.cmdPlus.Name = "cmdPlus"
        Me.cmdPlus.Size = New System.Drawing.Size(36, 32)
        Me.cmdPlus.TabIndex = 86
        Me.cmdPlus.Text = "-->"
        Me.cmdPlus.UseVisualStyleBackColor = True
        '
        'FrmChoixListe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 399)
        Me.Controls.Add(Me.cmdPlus)
        Me.Controls.Add(Me.CmdMoins)
        Me.Controls.Add(Me.C1FGListe)
        Me.Controls.Add(Me.C1FGSelection)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmChoixListe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChoixListe"
        CType(Me.C1FGSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CmdVA0 As Button
    Public WithEvents CmdVA1 As Button
    Friend WithEvents C1FGSelection As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGListe As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents CmdMoins As Button
    Friend WithEvents cmdPlus As Button
End Class
