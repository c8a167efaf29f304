<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProjets
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents FraLignes As System.Windows.Forms.GroupBox
    Public WithEvents TxtDate0 As System.Windows.Forms.TextBox
    Public WithEvents ChkEtat3 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat2 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat1 As System.Windows.Forms.CheckBox
    Public WithEvents ChkEtat0 As System.Windows.Forms.CheckBox
    Public WithEvents LblDate0 As System.Windows.Forms.Label
    Public WithEvents FraFiltres As System.Windows.Forms.GroupBox
    Public WithEvents _TlbCdes_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button8 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbCdes_Button12 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbCdes_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbCdes As System.Windows.Forms.ToolStrip
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmProjets))
        Me.FraLignes = New System.Windows.Forms.GroupBox()
        Me.TxtBdivC = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.C1FGEquipes = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGOutils = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.TxtBenefices = New System.Windows.Forms.TextBox()
        Me.TxtCouts = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtDateFerm = New System.Windows.Forms.TextBox()
        Me.TxtDateDeb = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtDescription = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.FraFiltres = New System.Windows.Forms.GroupBox()
        Me.TxtDate1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.C1Cbo_Pilote = New C1.Win.C1List.C1Combo()
        Me.C1Cbo_Pilier = New C1.Win.C1List.C1Combo()
        Me.TxtDate0 = New System.Windows.Forms.TextBox()
        Me.ChkEtat3 = New System.Windows.Forms.CheckBox()
        Me.C1Cbo_Type = New C1.Win.C1List.C1Combo()
        Me.ChkEtat2 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat1 = New System.Windows.Forms.CheckBox()
        Me.ChkEtat0 = New System.Windows.Forms.CheckBox()
        Me.LblDate0 = New System.Windows.Forms.Label()
        Me.TlbCdes = New System.Windows.Forms.ToolStrip()
        Me._TlbCdes_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button7 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button8 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button9 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button11 = New System.Windows.Forms.ToolStripButton()
        Me._TlbCdes_Button12 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbCdes_Button13 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGProjets = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraLignes.SuspendLayout()
        CType(Me.C1FGEquipes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGOutils, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraFiltres.SuspendLayout()
        CType(Me.C1Cbo_Pilote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Pilier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Type, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbCdes.SuspendLayout()
        CType(Me.C1FGProjets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraLignes
        '
        Me.FraLignes.BackColor = System.Drawing.SystemColors.Control
        Me.FraLignes.Controls.Add(Me.TxtBdivC)
        Me.FraLignes.Controls.Add(Me.Label7)
        Me.FraLignes.Controls.Add(Me.C1FGEquipes)
        Me.FraLignes.Controls.Add(Me.C1FGOutils)
        Me.FraLignes.Controls.Add(Me.TxtBenefices)
        Me.FraLignes.Controls.Add(Me.TxtCouts)
        Me.FraLignes.Controls.Add(Me.Label4)
        Me.FraLignes.Controls.Add(Me.Label5)
        Me.FraLignes.Controls.Add(Me.TxtDateFerm)
        Me.FraLignes.Controls.Add(Me.TxtDateDeb)
        Me.FraLignes.Controls.Add(Me.Label3)
        Me.FraLignes.Controls.Add(Me.TxtDescription)
        Me.FraLignes.Controls.Add(Me.Label2)
        Me.FraLignes.Controls.Add(Me.Label1)
        Me.FraLignes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraLignes.Location = New System.Drawing.Point(4, 316)
        Me.FraLignes.Name = "FraLignes"
        Me.FraLignes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraLignes.Size = New System.Drawing.Size(892, 192)
        Me.FraLignes.TabIndex = 16
        Me.FraLignes.TabStop = False
        '
        'TxtBdivC
        '
        Me.TxtBdivC.AcceptsReturn = True
        Me.TxtBdivC.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBdivC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtBdivC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtBdivC.Location = New System.Drawing.Point(408, 164)
        Me.TxtBdivC.MaxLength = 0
        Me.TxtBdivC.Name = "TxtBdivC"
        Me.TxtBdivC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtBdivC.Size = New System.Drawing.Size(96, 20)
        Me.TxtBdivC.TabIndex = 83
        Me.TxtBdivC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(408, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(97, 17)
        Me.Label7.TabIndex = 82
        Me.Label7.Text = "B/C"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1FGEquipes
        '
        Me.C1FGEquipes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGEquipes.AllowEditing = False
        Me.C1FGEquipes.AutoGenerateColumns = False
        Me.C1FGEquipes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGEquipes.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.Int16;TextAlign:GeneralCenter;"";}" & vbTab & "1{S" &
    "tyle:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab & "2{Style:""DataType:System.String;T" &
    "extAlign:LeftCenter;"";}" & vbTab
        Me.C1FGEquipes.Location = New System.Drawing.Point(520, 100)
        Me.C1FGEquipes.Name = "C1FGEquipes"
        Me.C1FGEquipes.Rows.Count = 1
        Me.C1FGEquipes.Rows.DefaultSize = 19
        Me.C1FGEquipes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGEquipes.Size = New System.Drawing.Size(364, 88)
        Me.C1FGEquipes.TabIndex = 81
        '
        'C1FGOutils
        '
        Me.C1FGOutils.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGOutils.AllowEditing = False
        Me.C1FGOutils.AutoGenerateColumns = False
        Me.C1FGOutils.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGOutils.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.Int16;TextAlign:GeneralCenter;"";}" & vbTab & "1{S" &
    "tyle:""DataType:System.String;TextAlign:LeftCenter;"";}" & vbTab & "2{Style:""DataType:System.String;T" &
    "extAlign:LeftCenter;"";}" & vbTab
        Me.C1FGOutils.Location = New System.Drawing.Point(520, 12)
        Me.C1FGOutils.Name = "C1FGOutils"
        Me.C1FGOutils.Rows.Count = 1
        Me.C1FGOutils.Rows.DefaultSize = 19
        Me.C1FGOutils.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGOutils.Size = New System.Drawing.Size(364, 84)
        Me.C1FGOutils.TabIndex = 80
        '
        'TxtBenefices
        '
        Me.TxtBenefices.AcceptsReturn = True
        Me.TxtBenefices.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBenefices.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtBenefices.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtBenefices.Location = New System.Drawing.Point(296, 164)
        Me.TxtBenefices.MaxLength = 0
        Me.TxtBenefices.Name = "TxtBenefices"
        Me.TxtBenefices.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtBenefices.Size = New System.Drawing.Size(84, 20)
        Me.TxtBenefices.TabIndex = 24
        Me.TxtBenefices.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCouts
        '
        Me.TxtCouts.AcceptsReturn = True
        Me.TxtCouts.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCouts.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCouts.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCouts.Location = New System.Drawing.Point(296, 140)
        Me.TxtCouts.MaxLength = 0
        Me.TxtCouts.Name = "TxtCouts"
        Me.TxtCouts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCouts.Size = New System.Drawing.Size(84, 20)
        Me.TxtCouts.TabIndex = 23
        Me.TxtCouts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(188, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(97, 17)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Bénéfices"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(188, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(97, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Coûts"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtDateFerm
        '
        Me.TxtDateFerm.AcceptsReturn = True
        Me.TxtDateFerm.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDateFerm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDateFerm.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDateFerm.Location = New System.Drawing.Point(112, 164)
        Me.TxtDateFerm.MaxLength = 0
        Me.TxtDateFerm.Name = "TxtDateFerm"
        Me.TxtDateFerm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDateFerm.Size = New System.Drawing.Size(65, 20)
        Me.TxtDateFerm.TabIndex = 20
        Me.TxtDateFerm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDateDeb
        '
        Me.TxtDateDeb.AcceptsReturn = True
        Me.TxtDateDeb.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDateDeb.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDateDeb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDateDeb.Location = New System.Drawing.Point(112, 140)
        Me.TxtDateDeb.MaxLength = 0
        Me.TxtDateDeb.Name = "TxtDateDeb"
        Me.TxtDateDeb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDateDeb.Size = New System.Drawing.Size(65, 20)
        Me.TxtDateDeb.TabIndex = 19
        Me.TxtDateDeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(8, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(97, 17)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Date de fermeture"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtDescription
        '
        Me.TxtDescription.AcceptsReturn = True
        Me.TxtDescription.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDescription.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDescription.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDescription.Location = New System.Drawing.Point(76, 16)
        Me.TxtDescription.MaxLength = 0
        Me.TxtDescription.Multiline = True
        Me.TxtDescription.Name = "TxtDescription"
        Me.TxtDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtDescription.Size = New System.Drawing.Size(436, 116)
        Me.TxtDescription.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(8, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(97, 17)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Date de début"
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
        Me.Label1.Size = New System.Drawing.Size(64, 32)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Solution proposée"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FraFiltres
        '
        Me.FraFiltres.BackColor = System.Drawing.SystemColors.Control
        Me.FraFiltres.Controls.Add(Me.TxtDate1)
        Me.FraFiltres.Controls.Add(Me.Label6)
        Me.FraFiltres.Controls.Add(Me.C1Cbo_Pilote)
        Me.FraFiltres.Controls.Add(Me.C1Cbo_Pilier)
        Me.FraFiltres.Controls.Add(Me.TxtDate0)
        Me.FraFiltres.Controls.Add(Me.ChkEtat3)
        Me.FraFiltres.Controls.Add(Me.C1Cbo_Type)
        Me.FraFiltres.Controls.Add(Me.ChkEtat2)
        Me.FraFiltres.Controls.Add(Me.ChkEtat1)
        Me.FraFiltres.Controls.Add(Me.ChkEtat0)
        Me.FraFiltres.Controls.Add(Me.LblDate0)
        Me.FraFiltres.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraFiltres.Location = New System.Drawing.Point(0, 48)
        Me.FraFiltres.Name = "FraFiltres"
        Me.FraFiltres.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraFiltres.Size = New System.Drawing.Size(784, 72)
        Me.FraFiltres.TabIndex = 1
        Me.FraFiltres.TabStop = False
        '
        'TxtDate1
        '
        Me.TxtDate1.AcceptsReturn = True
        Me.TxtDate1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate1.Location = New System.Drawing.Point(444, 12)
        Me.TxtDate1.MaxLength = 0
        Me.TxtDate1.Name = "TxtDate1"
        Me.TxtDate1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate1.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate1.TabIndex = 13
        Me.TxtDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(336, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(97, 17)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Jusqu'au ..."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'C1Cbo_Pilote
        '
        Me.C1Cbo_Pilote.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Pilote.Caption = ""
        Me.C1Cbo_Pilote.CaptionHeight = 17
        Me.C1Cbo_Pilote.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Pilote.ColumnCaptionHeight = 17
        Me.C1Cbo_Pilote.ColumnFooterHeight = 17
        Me.C1Cbo_Pilote.ContentHeight = 15
        Me.C1Cbo_Pilote.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Pilote.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Pilote.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Pilote.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Pilote.EditorHeight = 15
        Me.C1Cbo_Pilote.Images.Add(CType(resources.GetObject("C1Cbo_Pilote.Images"), System.Drawing.Image))
        Me.C1Cbo_Pilote.ItemHeight = 15
        Me.C1Cbo_Pilote.Location = New System.Drawing.Point(572, 40)
        Me.C1Cbo_Pilote.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Pilote.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Pilote.MaxLength = 32767
        Me.C1Cbo_Pilote.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Pilote.Name = "C1Cbo_Pilote"
        Me.C1Cbo_Pilote.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Pilote.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Pilote.Size = New System.Drawing.Size(202, 21)
        Me.C1Cbo_Pilote.TabIndex = 16
        Me.C1Cbo_Pilote.Text = "C1Combo1"
        Me.C1Cbo_Pilote.PropBag = resources.GetString("C1Cbo_Pilote.PropBag")
        '
        'C1Cbo_Pilier
        '
        Me.C1Cbo_Pilier.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Pilier.Caption = ""
        Me.C1Cbo_Pilier.CaptionHeight = 17
        Me.C1Cbo_Pilier.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Pilier.ColumnCaptionHeight = 17
        Me.C1Cbo_Pilier.ColumnFooterHeight = 17
        Me.C1Cbo_Pilier.ContentHeight = 15
        Me.C1Cbo_Pilier.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Pilier.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Pilier.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Pilier.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Pilier.EditorHeight = 15
        Me.C1Cbo_Pilier.Images.Add(CType(resources.GetObject("C1Cbo_Pilier.Images"), System.Drawing.Image))
        Me.C1Cbo_Pilier.ItemHeight = 15
        Me.C1Cbo_Pilier.Location = New System.Drawing.Point(360, 40)
        Me.C1Cbo_Pilier.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Pilier.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Pilier.MaxLength = 32767
        Me.C1Cbo_Pilier.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Pilier.Name = "C1Cbo_Pilier"
        Me.C1Cbo_Pilier.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Pilier.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Pilier.Size = New System.Drawing.Size(202, 21)
        Me.C1Cbo_Pilier.TabIndex = 15
        Me.C1Cbo_Pilier.Text = "C1Combo1"
        Me.C1Cbo_Pilier.PropBag = resources.GetString("C1Cbo_Pilier.PropBag")
        '
        'TxtDate0
        '
        Me.TxtDate0.AcceptsReturn = True
        Me.TxtDate0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDate0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate0.Location = New System.Drawing.Point(256, 12)
        Me.TxtDate0.MaxLength = 0
        Me.TxtDate0.Name = "TxtDate0"
        Me.TxtDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate0.Size = New System.Drawing.Size(65, 20)
        Me.TxtDate0.TabIndex = 12
        Me.TxtDate0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ChkEtat3
        '
        Me.ChkEtat3.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat3.Checked = True
        Me.ChkEtat3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat3.Location = New System.Drawing.Point(76, 32)
        Me.ChkEtat3.Name = "ChkEtat3"
        Me.ChkEtat3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat3.Size = New System.Drawing.Size(60, 25)
        Me.ChkEtat3.TabIndex = 7
        Me.ChkEtat3.Text = "Act"
        Me.ChkEtat3.UseVisualStyleBackColor = False
        '
        'C1Cbo_Type
        '
        Me.C1Cbo_Type.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Type.Caption = ""
        Me.C1Cbo_Type.CaptionHeight = 17
        Me.C1Cbo_Type.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Type.ColumnCaptionHeight = 17
        Me.C1Cbo_Type.ColumnFooterHeight = 17
        Me.C1Cbo_Type.ContentHeight = 15
        Me.C1Cbo_Type.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Type.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Type.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Type.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Type.EditorHeight = 15
        Me.C1Cbo_Type.Images.Add(CType(resources.GetObject("C1Cbo_Type.Images"), System.Drawing.Image))
        Me.C1Cbo_Type.ItemHeight = 15
        Me.C1Cbo_Type.Location = New System.Drawing.Point(148, 40)
        Me.C1Cbo_Type.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Type.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Type.MaxLength = 32767
        Me.C1Cbo_Type.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Type.Name = "C1Cbo_Type"
        Me.C1Cbo_Type.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Type.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Type.Size = New System.Drawing.Size(202, 21)
        Me.C1Cbo_Type.TabIndex = 14
        Me.C1Cbo_Type.Text = "C1Combo1"
        Me.C1Cbo_Type.PropBag = resources.GetString("C1Cbo_Type.PropBag")
        '
        'ChkEtat2
        '
        Me.ChkEtat2.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat2.Checked = True
        Me.ChkEtat2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat2.Location = New System.Drawing.Point(76, 8)
        Me.ChkEtat2.Name = "ChkEtat2"
        Me.ChkEtat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat2.Size = New System.Drawing.Size(60, 25)
        Me.ChkEtat2.TabIndex = 6
        Me.ChkEtat2.Text = "Check"
        Me.ChkEtat2.UseVisualStyleBackColor = False
        '
        'ChkEtat1
        '
        Me.ChkEtat1.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat1.Checked = True
        Me.ChkEtat1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat1.Location = New System.Drawing.Point(8, 32)
        Me.ChkEtat1.Name = "ChkEtat1"
        Me.ChkEtat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat1.Size = New System.Drawing.Size(64, 25)
        Me.ChkEtat1.TabIndex = 5
        Me.ChkEtat1.Text = "Do"
        Me.ChkEtat1.UseVisualStyleBackColor = False
        '
        'ChkEtat0
        '
        Me.ChkEtat0.BackColor = System.Drawing.SystemColors.Control
        Me.ChkEtat0.Checked = True
        Me.ChkEtat0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEtat0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkEtat0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkEtat0.Location = New System.Drawing.Point(8, 8)
        Me.ChkEtat0.Name = "ChkEtat0"
        Me.ChkEtat0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEtat0.Size = New System.Drawing.Size(64, 25)
        Me.ChkEtat0.TabIndex = 4
        Me.ChkEtat0.Text = "Plan"
        Me.ChkEtat0.UseVisualStyleBackColor = False
        '
        'LblDate0
        '
        Me.LblDate0.BackColor = System.Drawing.Color.Transparent
        Me.LblDate0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDate0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDate0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblDate0.Location = New System.Drawing.Point(148, 12)
        Me.LblDate0.Name = "LblDate0"
        Me.LblDate0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDate0.Size = New System.Drawing.Size(97, 17)
        Me.LblDate0.TabIndex = 14
        Me.LblDate0.Text = "Depuis le ..."
        Me.LblDate0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbCdes
        '
        Me.TlbCdes.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbCdes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbCdes_Button1, Me._TlbCdes_Button2, Me._TlbCdes_Button3, Me._TlbCdes_Button4, Me._TlbCdes_Button5, Me._TlbCdes_Button6, Me._TlbCdes_Button7, Me._TlbCdes_Button8, Me._TlbCdes_Button9, Me._TlbCdes_Button10, Me._TlbCdes_Button11, Me._TlbCdes_Button12, Me._TlbCdes_Button13})
        Me.TlbCdes.Location = New System.Drawing.Point(0, 0)
        Me.TlbCdes.Name = "TlbCdes"
        Me.TlbCdes.Size = New System.Drawing.Size(911, 25)
        Me.TlbCdes.TabIndex = 0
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
        '_TlbCdes_Button7
        '
        Me._TlbCdes_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button7.Name = "_TlbCdes_Button7"
        Me._TlbCdes_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbCdes_Button8
        '
        Me._TlbCdes_Button8.Name = "_TlbCdes_Button8"
        Me._TlbCdes_Button8.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbCdes_Button9
        '
        Me._TlbCdes_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button9.Name = "_TlbCdes_Button9"
        Me._TlbCdes_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me._TlbCdes_Button9.Visible = False
        '
        '_TlbCdes_Button10
        '
        Me._TlbCdes_Button10.Name = "_TlbCdes_Button10"
        Me._TlbCdes_Button10.Size = New System.Drawing.Size(6, 25)
        Me._TlbCdes_Button10.Visible = False
        '
        '_TlbCdes_Button11
        '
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
        Me._TlbCdes_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbCdes_Button13.Name = "_TlbCdes_Button13"
        Me._TlbCdes_Button13.Size = New System.Drawing.Size(23, 22)
        Me._TlbCdes_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGProjets
        '
        Me.C1FGProjets.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGProjets.AllowEditing = False
        Me.C1FGProjets.AutoGenerateColumns = False
        Me.C1FGProjets.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
        Me.C1FGProjets.ColumnInfo = resources.GetString("C1FGProjets.ColumnInfo")
        Me.C1FGProjets.Location = New System.Drawing.Point(4, 124)
        Me.C1FGProjets.Name = "C1FGProjets"
        Me.C1FGProjets.Rows.Count = 1
        Me.C1FGProjets.Rows.DefaultSize = 19
        Me.C1FGProjets.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGProjets.Size = New System.Drawing.Size(892, 188)
        Me.C1FGProjets.TabIndex = 41
        '
        'FrmProjets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(911, 514)
        Me.Controls.Add(Me.C1FGProjets)
        Me.Controls.Add(Me.FraLignes)
        Me.Controls.Add(Me.FraFiltres)
        Me.Controls.Add(Me.TlbCdes)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "FrmProjets"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.FraLignes.ResumeLayout(False)
        Me.FraLignes.PerformLayout()
        CType(Me.C1FGEquipes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGOutils, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraFiltres.ResumeLayout(False)
        Me.FraFiltres.PerformLayout()
        CType(Me.C1Cbo_Pilote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Pilier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Type, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbCdes.ResumeLayout(False)
        Me.TlbCdes.PerformLayout()
        CType(Me.C1FGProjets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents C1Cbo_Type As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Pilier As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGProjets As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents TxtDescription As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TxtBenefices As System.Windows.Forms.TextBox
    Public WithEvents TxtCouts As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents TxtDateFerm As System.Windows.Forms.TextBox
    Public WithEvents TxtDateDeb As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents C1Cbo_Pilote As C1.Win.C1List.C1Combo
    Friend WithEvents C1FGOutils As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGEquipes As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents TxtDate1 As TextBox
    Public WithEvents Label6 As Label
    Public WithEvents TxtBdivC As TextBox
    Public WithEvents Label7 As Label
#End Region
End Class
