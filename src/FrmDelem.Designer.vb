Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDElem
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
	Public WithEvents CmdVA1 As System.Windows.Forms.Button
	Public WithEvents CmdVA0 As System.Windows.Forms.Button
	Public WithEvents _TlbDElem_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbDElem_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbDElem_Button7 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbDElem As System.Windows.Forms.ToolStrip
	Public WithEvents TxtDElem1 As System.Windows.Forms.TextBox
	Public WithEvents TxtDElem0 As System.Windows.Forms.TextBox
	Public WithEvents LblDElem0 As System.Windows.Forms.Label
	Public WithEvents LblDElem1 As System.Windows.Forms.Label
	Public WithEvents FraDelem As System.Windows.Forms.GroupBox
	Friend WithEvents C1FGDelem As C1.Win.C1FlexGrid.C1FlexGrid
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  Ne la modifiez
    'pas à l'aide de l'éditeur de code.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.TlbDElem = New System.Windows.Forms.ToolStrip()
        Me._TlbDElem_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbDElem_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbDElem_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbDElem_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbDElem_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbDElem_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbDElem_Button7 = New System.Windows.Forms.ToolStripButton()
        Me.FraDelem = New System.Windows.Forms.GroupBox()
        Me.TxtDElem1 = New System.Windows.Forms.TextBox()
        Me.TxtDElem0 = New System.Windows.Forms.TextBox()
        Me.LblDElem0 = New System.Windows.Forms.Label()
        Me.LblDElem1 = New System.Windows.Forms.Label()
        Me.C1FGDelem = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TlbDElem.SuspendLayout()
        Me.FraDelem.SuspendLayout()
        CType(Me.C1FGDelem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(640, 156)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 3
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(560, 156)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 2
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'TlbDElem
        '
        Me.TlbDElem.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbDElem.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbDElem_Button1, Me._TlbDElem_Button2, Me._TlbDElem_Button3, Me._TlbDElem_Button4, Me._TlbDElem_Button5, Me._TlbDElem_Button6, Me._TlbDElem_Button7})
        Me.TlbDElem.Location = New System.Drawing.Point(0, 0)
        Me.TlbDElem.Name = "TlbDElem"
        Me.TlbDElem.Size = New System.Drawing.Size(904, 25)
        Me.TlbDElem.TabIndex = 0
        '
        '_TlbDElem_Button1
        '
        Me._TlbDElem_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbDElem_Button1.Name = "_TlbDElem_Button1"
        Me._TlbDElem_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbDElem_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbDElem_Button2
        '
        Me._TlbDElem_Button2.Name = "_TlbDElem_Button2"
        Me._TlbDElem_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbDElem_Button3
        '
        Me._TlbDElem_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbDElem_Button3.Name = "_TlbDElem_Button3"
        Me._TlbDElem_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbDElem_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbDElem_Button4
        '
        Me._TlbDElem_Button4.Name = "_TlbDElem_Button4"
        Me._TlbDElem_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbDElem_Button5
        '
        Me._TlbDElem_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbDElem_Button5.Name = "_TlbDElem_Button5"
        Me._TlbDElem_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbDElem_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbDElem_Button6
        '
        Me._TlbDElem_Button6.Name = "_TlbDElem_Button6"
        Me._TlbDElem_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbDElem_Button7
        '
        Me._TlbDElem_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbDElem_Button7.Name = "_TlbDElem_Button7"
        Me._TlbDElem_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbDElem_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'FraDelem
        '
        Me.FraDelem.BackColor = System.Drawing.SystemColors.Control
        Me.FraDelem.Controls.Add(Me.TxtDElem1)
        Me.FraDelem.Controls.Add(Me.TxtDElem0)
        Me.FraDelem.Controls.Add(Me.LblDElem0)
        Me.FraDelem.Controls.Add(Me.LblDElem1)
        Me.FraDelem.Enabled = False
        Me.FraDelem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraDelem.Location = New System.Drawing.Point(376, 56)
        Me.FraDelem.Name = "FraDelem"
        Me.FraDelem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraDelem.Size = New System.Drawing.Size(524, 81)
        Me.FraDelem.TabIndex = 44
        Me.FraDelem.TabStop = False
        '
        'TxtDElem1
        '
        Me.TxtDElem1.AcceptsReturn = True
        Me.TxtDElem1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDElem1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDElem1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDElem1.Location = New System.Drawing.Point(112, 48)
        Me.TxtDElem1.MaxLength = 120
        Me.TxtDElem1.Name = "TxtDElem1"
        Me.TxtDElem1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDElem1.Size = New System.Drawing.Size(400, 20)
        Me.TxtDElem1.TabIndex = 46
        '
        'TxtDElem0
        '
        Me.TxtDElem0.AcceptsReturn = True
        Me.TxtDElem0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDElem0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDElem0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDElem0.Location = New System.Drawing.Point(112, 16)
        Me.TxtDElem0.MaxLength = 30
        Me.TxtDElem0.Name = "TxtDElem0"
        Me.TxtDElem0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDElem0.Size = New System.Drawing.Size(272, 20)
        Me.TxtDElem0.TabIndex = 45
        '
        'LblDElem0
        '
        Me.LblDElem0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblDElem0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDElem0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDElem0.ForeColor = System.Drawing.Color.Blue
        Me.LblDElem0.Location = New System.Drawing.Point(8, 16)
        Me.LblDElem0.Name = "LblDElem0"
        Me.LblDElem0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDElem0.Size = New System.Drawing.Size(97, 17)
        Me.LblDElem0.TabIndex = 48
        Me.LblDElem0.Text = "Identifiant"
        Me.LblDElem0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblDElem1
        '
        Me.LblDElem1.BackColor = System.Drawing.Color.Transparent
        Me.LblDElem1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDElem1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDElem1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDElem1.Location = New System.Drawing.Point(8, 48)
        Me.LblDElem1.Name = "LblDElem1"
        Me.LblDElem1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDElem1.Size = New System.Drawing.Size(97, 17)
        Me.LblDElem1.TabIndex = 47
        Me.LblDElem1.Text = "Libellé"
        Me.LblDElem1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGDelem
        '
        Me.C1FGDelem.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGDelem.AllowEditing = False
        Me.C1FGDelem.AutoGenerateColumns = False
        Me.C1FGDelem.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGDelem.ColumnInfo = "2,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab &
    "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab
        Me.C1FGDelem.Location = New System.Drawing.Point(4, 56)
        Me.C1FGDelem.Name = "C1FGDelem"
        Me.C1FGDelem.Rows.Count = 1
        Me.C1FGDelem.Rows.DefaultSize = 19
        Me.C1FGDelem.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGDelem.Size = New System.Drawing.Size(348, 464)
        Me.C1FGDelem.TabIndex = 79
        '
        'FrmDElem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(904, 528)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGDelem)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.TlbDElem)
        Me.Controls.Add(Me.FraDelem)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDElem"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TlbDElem.ResumeLayout(False)
        Me.TlbDElem.PerformLayout()
        Me.FraDelem.ResumeLayout(False)
        Me.FraDelem.PerformLayout()
        CType(Me.C1FGDelem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
