<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSuggestions
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			Static fTermineAppel As Boolean
            If Not fTermineAppel Then
                fTermineAppel = True
            End If
            If Not components Is Nothing Then
                components.Dispose()
            End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents FraLignes As System.Windows.Forms.GroupBox
	Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
	Public WithEvents LblDate0 As System.Windows.Forms.Label
	Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
	Public WithEvents _TlbCdes_Button1 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbCdes_Button2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbCdes_Button3 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbCdes_Button4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbCdes_Button5 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbCdes_Button6 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbCdes_Button9 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbCdes_Button10 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbCdes_Button11 As System.Windows.Forms.ToolStripButton
	Public WithEvents _TlbCdes_Button12 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents _TlbCdes_Button13 As System.Windows.Forms.ToolStripButton
	Public WithEvents TlbCdes As System.Windows.Forms.ToolStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSuggestions))
        Me.FraLignes = New System.Windows.Forms.GroupBox()
        Me.TxtProposition = New System.Windows.Forms.TextBox()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FraFiltres = New System.Windows.Forms.GroupBox()
        Me.TxtDate1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.C1Cbo_Emetteurs = New C1.Win.C1List.C1Combo()
        Me.TxtDate0 = New System.Windows.Forms.TextBox()
        Me.C1Cbo_Chef = New C1.Win.C1List.C1Combo()
        Me.LblDate0 = New System.Windows.Forms.Label()
        Me.TlbCdes = New System.Windows.Forms.ToolStrip()
        Me._TlbCdes_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button9 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button11 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button12 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button15 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGSuggest = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraLignes.SuspendLayout()
        Me.FraFiltres.SuspendLayout()
        CType(Me.C1Cbo_Emetteurs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Chef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbCdes.SuspendLayout()
        CType(Me.C1FGSuggest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraLignes
        '
        Me.FraLignes.BackColor = System.Drawing.SystemColors.Control
        Me.FraLignes.Controls.Add(Me.TxtProposition)
        Me.FraLignes.Controls.Add(Me.TxtDescription)
        Me.FraLignes.Controls.Add(Me.Label2)
        Me.FraLignes.Controls.Add(Me.Label1)
        Me.FraLignes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraLignes.Location = New System.Drawing.Point(4, 308)
        Me.FraLignes.Name = "FraLignes"
        Me.FraLignes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraLignes.Size = New System.Drawing.Size(745, 160)
        Me.FraLignes.TabIndex = 16
        Me.FraLignes.TabStop = False
        '
        'TxtProposition
        '
        Me.TxtProposition.AcceptsReturn = True
        Me.TxtProposition.BackColor = System.Drawing.SystemColors.Window
        Me.TxtProposition.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtProposition.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtProposition.Location = New System.Drawing.Point(116, 88)
        Me.TxtProposition.MaxLength = 0
        Me.TxtProposition.Multiline = True
        Me.TxtProposition.Name = "TxtProposition"
        Me.TxtProposition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtProposition.Size = New System.Drawing.Size(620, 68)
        Me.TxtProposition.TabIndex = 18
        '
        'TxtDescription
        '
        Me.TxtDescription.AcceptsReturn = True
        Me.TxtDescription.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDescription.Location = New System.Drawing.Point(116, 16)
        Me.TxtDescription.MaxLength = 0
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDescription.Size = New System.Drawing.Size(620, 68)
        Me.TxtDescription.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(97, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Solution proposée"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 32)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Description du problème"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraFiltres
        '
        Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
        Me.FraFiltres.Controls.Add(Me.TxtDate1)
        Me.FraFiltres.Controls.Add(Me.Label3)
        Me.FraFiltres.Controls.Add(Me.C1Cbo_Emetteurs)
        Me.FraFiltres.Controls.Add(Me.TxtDate0)
        Me.FraFiltres.Controls.Add(Me.C1Cbo_Chef)
        Me.FraFiltres.Controls.Add(Me.LblDate0)
        Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFiltres.Location = New System.Drawing.Point(0, 48)
        Me.FraFiltres.Name = "FraFiltres"
        Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFiltres.Size = New System.Drawing.Size(748, 40)
        Me.FraFiltres.TabIndex = 1
        Me.FraFiltres.TabStop = False
        '
        'TxtDate1
        '
        Me.TxtDate1.AcceptsReturn = True
        Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate1.Location = New System.Drawing.Point(236, 12)
        Me.TxtDate1.MaxLength = 0
        Me.TxtDate1.Name = "TxtDate1"
        Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate1.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate1.TabIndex = 13
        Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(160, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(68, 17)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Jusqu'au ..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1Cbo_Emetteurs
        '
        Me.C1Cbo_Emetteurs.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Emetteurs.Caption = ""
        Me.C1Cbo_Emetteurs.CaptionHeight = 17
        Me.C1Cbo_Emetteurs.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Emetteurs.ColumnCaptionHeight = 17
        Me.C1Cbo_Emetteurs.ColumnFooterHeight = 17
        Me.C1Cbo_Emetteurs.ContentHeight = 15
        Me.C1Cbo_Emetteurs.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Emetteurs.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Emetteurs.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Emetteurs.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Emetteurs.EditorHeight = 15
        Me.C1Cbo_Emetteurs.Images.Add(CType(resources.GetObject("C1Cbo_Emetteurs.Images"), System.Drawing.Image))
        Me.C1Cbo_Emetteurs.ItemHeight = 15
        Me.C1Cbo_Emetteurs.Location = New System.Drawing.Point(540, 12)
        Me.C1Cbo_Emetteurs.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Emetteurs.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Emetteurs.MaxLength = 32767
        Me.C1Cbo_Emetteurs.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Emetteurs.Name = "C1Cbo_Emetteurs"
        Me.C1Cbo_Emetteurs.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Emetteurs.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Emetteurs.Size = New System.Drawing.Size(202, 21)
        Me.C1Cbo_Emetteurs.TabIndex = 15
        Me.C1Cbo_Emetteurs.Text = "C1Combo1"
        Me.C1Cbo_Emetteurs.PropBag = resources.GetString("C1Cbo_Emetteurs.PropBag")
        '
        'TxtDate0
        '
        Me.TxtDate0.AcceptsReturn = True
        Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate0.Location = New System.Drawing.Point(80, 12)
        Me.TxtDate0.MaxLength = 0
        Me.TxtDate0.Name = "TxtDate0"
        Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate0.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate0.TabIndex = 12
        Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'C1Cbo_Chef
        '
        Me.C1Cbo_Chef.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Chef.Caption = ""
        Me.C1Cbo_Chef.CaptionHeight = 17
        Me.C1Cbo_Chef.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Chef.ColumnCaptionHeight = 17
        Me.C1Cbo_Chef.ColumnFooterHeight = 17
        Me.C1Cbo_Chef.ContentHeight = 15
        Me.C1Cbo_Chef.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Chef.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Chef.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Chef.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Chef.EditorHeight = 15
        Me.C1Cbo_Chef.Images.Add(CType(resources.GetObject("C1Cbo_Chef.Images"), System.Drawing.Image))
        Me.C1Cbo_Chef.ItemHeight = 15
        Me.C1Cbo_Chef.Location = New System.Drawing.Point(328, 12)
        Me.C1Cbo_Chef.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Chef.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Chef.MaxLength = 32767
        Me.C1Cbo_Chef.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Chef.Name = "C1Cbo_Chef"
        Me.C1Cbo_Chef.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Chef.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Chef.Size = New System.Drawing.Size(202, 21)
        Me.C1Cbo_Chef.TabIndex = 14
        Me.C1Cbo_Chef.Text = "C1Combo1"
        Me.C1Cbo_Chef.PropBag = resources.GetString("C1Cbo_Chef.PropBag")
        '
        'LblDate0
        '
        Me.LblDate0.BackColor = System.Drawing.Color.Transparent
        Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate0.Location = New System.Drawing.Point(4, 12)
        Me.LblDate0.Name = "LblDate0"
        Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate0.Size = New System.Drawing.Size(68, 17)
        Me.LblDate0.TabIndex = 14
        Me.LblDate0.Text = "Depuis le ..."
        Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbCdes
        '
        Me.TlbCdes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbCdes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbCdes_Button1, Me._TlbCdes_Button2, Me._TlbCdes_Button3, Me._TlbCdes_Button4, Me._TlbCdes_Button5, Me._TlbCdes_Button6, Me._TlbCdes_Button9, Me._TlbCdes_Button10, Me._TlbCdes_Button11, Me._TlbCdes_Button12, Me._TlbCdes_Button13, Me.ToolStripSeparator1, Me._TlbCdes_Button15})
        Me.TlbCdes.Location = New System.Drawing.Point(0, 0)
        Me.TlbCdes.Name = "TlbCdes"
        Me.TlbCdes.Size = New System.Drawing.Size(754, 25)
        Me.TlbCdes.TabIndex = 1
        '
        '_TlbCdes_Button1
        '
        Me._TlbCdes_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button1.Name = "_TlbCdes_Button1"
        Me._TlbCdes_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button2
        '
        Me._TlbCdes_Button2.Name = "_TlbCdes_Button2"
        Me._TlbCdes_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button3
        '
        Me._TlbCdes_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button3.Name = "_TlbCdes_Button3"
        Me._TlbCdes_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button4
        '
        Me._TlbCdes_Button4.Name = "_TlbCdes_Button4"
        Me._TlbCdes_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button5
        '
        Me._TlbCdes_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button5.Name = "_TlbCdes_Button5"
        Me._TlbCdes_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button6
        '
        Me._TlbCdes_Button6.Name = "_TlbCdes_Button6"
        Me._TlbCdes_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button9
        '
        Me._TlbCdes_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button9.Name = "_TlbCdes_Button9"
        Me._TlbCdes_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button10
        '
        Me._TlbCdes_Button10.Name = "_TlbCdes_Button10"
        Me._TlbCdes_Button10.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button11
        '
        Me._TlbCdes_Button11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbCdes_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button11.Name = "_TlbCdes_Button11"
        Me._TlbCdes_Button11.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button12
        '
        Me._TlbCdes_Button12.Name = "_TlbCdes_Button12"
        Me._TlbCdes_Button12.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button13
        '
        Me._TlbCdes_Button13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbCdes_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button13.Name = "_TlbCdes_Button13"
        Me._TlbCdes_Button13.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button15
        '
        Me._TlbCdes_Button15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbCdes_Button15.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button15.Name = "_TlbCdes_Button15"
        Me._TlbCdes_Button15.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'C1FGSuggest
        '
        Me.C1FGSuggest.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGSuggest.AllowEditing = False
        Me.C1FGSuggest.AutoGenerateColumns = False
        Me.C1FGSuggest.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGSuggest.ColumnInfo = resources.GetString("C1FGSuggest.ColumnInfo")
        Me.C1FGSuggest.Location = New System.Drawing.Point(4, 92)
        Me.C1FGSuggest.Name = "C1FGSuggest"
        Me.C1FGSuggest.Rows.Count = 1
        Me.C1FGSuggest.Rows.DefaultSize = 19
        Me.C1FGSuggest.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGSuggest.Size = New System.Drawing.Size(744, 220)
        Me.C1FGSuggest.TabIndex = 0
        '
        'FrmSuggestions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 472)
        Me.Controls.Add(Me.C1FGSuggest)
        Me.Controls.Add(Me.FraLignes)
        Me.Controls.Add(Me.FraFiltres)
        Me.Controls.Add(Me.TlbCdes)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmSuggestions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.FraLignes.ResumeLayout(False)
        Me.FraLignes.PerformLayout()
        Me.FraFiltres.ResumeLayout(False)
        Me.FraFiltres.PerformLayout()
        CType(Me.C1Cbo_Emetteurs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Chef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbCdes.ResumeLayout(False)
        Me.TlbCdes.PerformLayout()
        CType(Me.C1FGSuggest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Cbo_Chef As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Emetteurs As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGSuggest As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents TxtProposition As System.Windows.Forms.TextBox
    Public WithEvents TxtDescription As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TxtDate1 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents _TlbCdes_Button15 As System.Windows.Forms.ToolStripButton
#End Region
End Class
