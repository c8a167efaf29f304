<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEnteteProjet
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call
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
	Public WithEvents TxtProj3 As System.Windows.Forms.TextBox
	Public WithEvents TxtProj1 As System.Windows.Forms.TextBox
	Public WithEvents TxtProj0 As System.Windows.Forms.TextBox
	Public WithEvents lblSuggest3 As System.Windows.Forms.Label
	Public WithEvents lblSuggest4 As System.Windows.Forms.Label
	Public WithEvents lblSuggest1 As System.Windows.Forms.Label
	Public WithEvents lblSuggest0 As System.Windows.Forms.Label
	Public WithEvents CmdVa1 As System.Windows.Forms.Button
	Public WithEvents CmdVa0 As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEnteteProjet))
    Me.TxtInitiateur = New System.Windows.Forms.TextBox()
    Me.TxtProj2 = New System.Windows.Forms.TextBox()
    Me.lblSuggest6 = New System.Windows.Forms.Label()
    Me.C1Cbo_Em = New C1.Win.C1List.C1Combo()
    Me.TxtProj3 = New System.Windows.Forms.TextBox()
    Me.TxtProj1 = New System.Windows.Forms.TextBox()
    Me.TxtProj0 = New System.Windows.Forms.TextBox()
    Me.lblSuggest3 = New System.Windows.Forms.Label()
    Me.lblSuggest4 = New System.Windows.Forms.Label()
    Me.lblSuggest1 = New System.Windows.Forms.Label()
    Me.lblSuggest0 = New System.Windows.Forms.Label()
    Me.CmdVa1 = New System.Windows.Forms.Button()
    Me.CmdVa0 = New System.Windows.Forms.Button()
    Me.C1Cbo_Pilote = New C1.Win.C1List.C1Combo()
    Me.C1Cbo_Pilier = New C1.Win.C1List.C1Combo()
    Me.C1Cbo_Type = New C1.Win.C1List.C1Combo()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.TxtPilote = New System.Windows.Forms.TextBox()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.C1Cbo_Service = New C1.Win.C1List.C1Combo()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.C1Cbo_Source = New C1.Win.C1List.C1Combo()
    Me.C1Cbo_Poste = New C1.Win.C1List.C1Combo()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.C1Cbo_Secteur = New C1.Win.C1List.C1Combo()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.C1Cbo_Perte = New C1.Win.C1List.C1Combo()
    Me.RdbPDCA0 = New System.Windows.Forms.RadioButton()
    Me.RdbPDCA1 = New System.Windows.Forms.RadioButton()
    Me.RdbPDCA2 = New System.Windows.Forms.RadioButton()
    Me.RdbPDCA3 = New System.Windows.Forms.RadioButton()
    Me.C1FGEquipes = New C1.Win.C1FlexGrid.C1FlexGrid()
    Me.C1FGOutils = New C1.Win.C1FlexGrid.C1FlexGrid()
    Me.TxtBenefices = New System.Windows.Forms.TextBox()
    Me.TxtCouts = New System.Windows.Forms.TextBox()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.TxtDateFerm = New System.Windows.Forms.TextBox()
    Me.TxtDateDeb = New System.Windows.Forms.TextBox()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.C1Cbo_Suggestion = New C1.Win.C1List.C1Combo()
    Me.Label13 = New System.Windows.Forms.Label()
    Me.Label14 = New System.Windows.Forms.Label()
    CType(Me.C1Cbo_Em, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1Cbo_Pilote, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1Cbo_Pilier, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1Cbo_Type, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1Cbo_Service, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1Cbo_Source, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1Cbo_Poste, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1Cbo_Secteur, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1Cbo_Perte, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1FGEquipes, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1FGOutils, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.C1Cbo_Suggestion, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'TxtInitiateur
    '
    Me.TxtInitiateur.AcceptsReturn = True
    Me.TxtInitiateur.BackColor = System.Drawing.SystemColors.Window
    Me.TxtInitiateur.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtInitiateur.Enabled = False
    Me.TxtInitiateur.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtInitiateur.Location = New System.Drawing.Point(320, 36)
    Me.TxtInitiateur.MaxLength = 150
    Me.TxtInitiateur.Name = "TxtInitiateur"
    Me.TxtInitiateur.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtInitiateur.Size = New System.Drawing.Size(296, 20)
    Me.TxtInitiateur.TabIndex = 23
    '
    'TxtProj2
    '
    Me.TxtProj2.AcceptsReturn = True
    Me.TxtProj2.BackColor = System.Drawing.SystemColors.Window
    Me.TxtProj2.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtProj2.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtProj2.Location = New System.Drawing.Point(112, 176)
    Me.TxtProj2.MaxLength = 120
    Me.TxtProj2.Name = "TxtProj2"
    Me.TxtProj2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtProj2.Size = New System.Drawing.Size(508, 20)
    Me.TxtProj2.TabIndex = 3
    '
    'lblSuggest6
    '
    Me.lblSuggest6.BackColor = System.Drawing.Color.Transparent
    Me.lblSuggest6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblSuggest6.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblSuggest6.ForeColor = System.Drawing.SystemColors.WindowText
    Me.lblSuggest6.Location = New System.Drawing.Point(8, 176)
    Me.lblSuggest6.Name = "lblSuggest6"
    Me.lblSuggest6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblSuggest6.Size = New System.Drawing.Size(97, 17)
    Me.lblSuggest6.TabIndex = 22
    Me.lblSuggest6.Text = "Titre"
    Me.lblSuggest6.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'C1Cbo_Em
    '
    Me.C1Cbo_Em.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
    Me.C1Cbo_Em.Caption = ""
    Me.C1Cbo_Em.CaptionHeight = 17
    Me.C1Cbo_Em.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.C1Cbo_Em.ColumnCaptionHeight = 17
    Me.C1Cbo_Em.ColumnFooterHeight = 17
    Me.C1Cbo_Em.ContentHeight = 15
    Me.C1Cbo_Em.DeadAreaBackColor = System.Drawing.Color.Empty
    Me.C1Cbo_Em.EditorBackColor = System.Drawing.SystemColors.Window
    Me.C1Cbo_Em.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.C1Cbo_Em.EditorForeColor = System.Drawing.SystemColors.WindowText
    Me.C1Cbo_Em.EditorHeight = 15
    Me.C1Cbo_Em.Images.Add(CType(resources.GetObject("C1Cbo_Em.Images"), System.Drawing.Image))
    Me.C1Cbo_Em.ItemHeight = 15
    Me.C1Cbo_Em.Location = New System.Drawing.Point(112, 36)
    Me.C1Cbo_Em.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Em.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Em.MaxLength = 32767
    Me.C1Cbo_Em.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Em.Name = "C1Cbo_Em"
    Me.C1Cbo_Em.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Em.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Em.Size = New System.Drawing.Size(204, 21)
    Me.C1Cbo_Em.TabIndex = 1
    Me.C1Cbo_Em.Text = "C1Combo1"
    Me.C1Cbo_Em.PropBag = resources.GetString("C1Cbo_Em.PropBag")
    '
    'TxtProj3
    '
    Me.TxtProj3.AcceptsReturn = True
    Me.TxtProj3.BackColor = System.Drawing.SystemColors.Window
    Me.TxtProj3.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtProj3.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtProj3.Location = New System.Drawing.Point(112, 200)
    Me.TxtProj3.MaxLength = 0
    Me.TxtProj3.Multiline = True
    Me.TxtProj3.Name = "TxtProj3"
    Me.TxtProj3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtProj3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.TxtProj3.Size = New System.Drawing.Size(505, 152)
    Me.TxtProj3.TabIndex = 4
    '
    'TxtProj1
    '
    Me.TxtProj1.AcceptsReturn = True
    Me.TxtProj1.BackColor = System.Drawing.SystemColors.Window
    Me.TxtProj1.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtProj1.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtProj1.Location = New System.Drawing.Point(376, 8)
    Me.TxtProj1.MaxLength = 255
    Me.TxtProj1.Name = "TxtProj1"
    Me.TxtProj1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtProj1.Size = New System.Drawing.Size(92, 20)
    Me.TxtProj1.TabIndex = 0
    '
    'TxtProj0
    '
    Me.TxtProj0.AcceptsReturn = True
    Me.TxtProj0.BackColor = System.Drawing.SystemColors.Window
    Me.TxtProj0.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtProj0.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtProj0.Location = New System.Drawing.Point(112, 8)
    Me.TxtProj0.MaxLength = 30
    Me.TxtProj0.Name = "TxtProj0"
    Me.TxtProj0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtProj0.Size = New System.Drawing.Size(148, 20)
    Me.TxtProj0.TabIndex = 1
    '
    'lblSuggest3
    '
    Me.lblSuggest3.BackColor = System.Drawing.Color.Transparent
    Me.lblSuggest3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblSuggest3.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblSuggest3.ForeColor = System.Drawing.Color.Blue
    Me.lblSuggest3.Location = New System.Drawing.Point(8, 36)
    Me.lblSuggest3.Name = "lblSuggest3"
    Me.lblSuggest3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblSuggest3.Size = New System.Drawing.Size(97, 17)
    Me.lblSuggest3.TabIndex = 21
    Me.lblSuggest3.Text = "Initiateur"
    Me.lblSuggest3.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lblSuggest4
    '
    Me.lblSuggest4.BackColor = System.Drawing.Color.Transparent
    Me.lblSuggest4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblSuggest4.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblSuggest4.ForeColor = System.Drawing.SystemColors.WindowText
    Me.lblSuggest4.Location = New System.Drawing.Point(8, 200)
    Me.lblSuggest4.Name = "lblSuggest4"
    Me.lblSuggest4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblSuggest4.Size = New System.Drawing.Size(96, 16)
    Me.lblSuggest4.TabIndex = 18
    Me.lblSuggest4.Text = "Solution proposée"
    Me.lblSuggest4.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lblSuggest1
    '
    Me.lblSuggest1.BackColor = System.Drawing.Color.Transparent
    Me.lblSuggest1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblSuggest1.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblSuggest1.ForeColor = System.Drawing.Color.Blue
    Me.lblSuggest1.Location = New System.Drawing.Point(272, 8)
    Me.lblSuggest1.Name = "lblSuggest1"
    Me.lblSuggest1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblSuggest1.Size = New System.Drawing.Size(97, 17)
    Me.lblSuggest1.TabIndex = 15
    Me.lblSuggest1.Text = "Date de création"
    Me.lblSuggest1.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'lblSuggest0
    '
    Me.lblSuggest0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.lblSuggest0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.lblSuggest0.Cursor = System.Windows.Forms.Cursors.Default
    Me.lblSuggest0.ForeColor = System.Drawing.Color.Blue
    Me.lblSuggest0.Location = New System.Drawing.Point(8, 8)
    Me.lblSuggest0.Name = "lblSuggest0"
    Me.lblSuggest0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.lblSuggest0.Size = New System.Drawing.Size(97, 17)
    Me.lblSuggest0.TabIndex = 14
    Me.lblSuggest0.Text = "Numéro"
    Me.lblSuggest0.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'CmdVa1
    '
    Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
    Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
    Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CmdVa1.Location = New System.Drawing.Point(520, 440)
    Me.CmdVa1.Name = "CmdVa1"
    Me.CmdVa1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.CmdVa1.Size = New System.Drawing.Size(49, 45)
    Me.CmdVa1.TabIndex = 7
    Me.CmdVa1.UseVisualStyleBackColor = False
    '
    'CmdVa0
    '
    Me.CmdVa0.BackColor = System.Drawing.SystemColors.Control
    Me.CmdVa0.Cursor = System.Windows.Forms.Cursors.Default
    Me.CmdVa0.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CmdVa0.Location = New System.Drawing.Point(384, 440)
    Me.CmdVa0.Name = "CmdVa0"
    Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.CmdVa0.Size = New System.Drawing.Size(49, 45)
    Me.CmdVa0.TabIndex = 6
    Me.CmdVa0.UseVisualStyleBackColor = False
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
    Me.C1Cbo_Pilote.Location = New System.Drawing.Point(112, 360)
    Me.C1Cbo_Pilote.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Pilote.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Pilote.MaxLength = 32767
    Me.C1Cbo_Pilote.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Pilote.Name = "C1Cbo_Pilote"
    Me.C1Cbo_Pilote.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Pilote.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Pilote.Size = New System.Drawing.Size(204, 21)
    Me.C1Cbo_Pilote.TabIndex = 32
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
    Me.C1Cbo_Pilier.Location = New System.Drawing.Point(112, 64)
    Me.C1Cbo_Pilier.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Pilier.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Pilier.MaxLength = 32767
    Me.C1Cbo_Pilier.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Pilier.Name = "C1Cbo_Pilier"
    Me.C1Cbo_Pilier.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Pilier.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Pilier.Size = New System.Drawing.Size(204, 21)
    Me.C1Cbo_Pilier.TabIndex = 31
    Me.C1Cbo_Pilier.Text = "C1Combo1"
    Me.C1Cbo_Pilier.PropBag = resources.GetString("C1Cbo_Pilier.PropBag")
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
    Me.C1Cbo_Type.Location = New System.Drawing.Point(584, 8)
    Me.C1Cbo_Type.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Type.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Type.MaxLength = 32767
    Me.C1Cbo_Type.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Type.Name = "C1Cbo_Type"
    Me.C1Cbo_Type.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Type.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Type.Size = New System.Drawing.Size(148, 21)
    Me.C1Cbo_Type.TabIndex = 30
    Me.C1Cbo_Type.Text = "C1Combo1"
    Me.C1Cbo_Type.PropBag = resources.GetString("C1Cbo_Type.PropBag")
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label1.ForeColor = System.Drawing.Color.Blue
    Me.Label1.Location = New System.Drawing.Point(480, 8)
    Me.Label1.Name = "Label1"
    Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label1.Size = New System.Drawing.Size(97, 17)
    Me.Label1.TabIndex = 33
    Me.Label1.Text = "Type"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label2
    '
    Me.Label2.BackColor = System.Drawing.Color.Transparent
    Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label2.ForeColor = System.Drawing.Color.Blue
    Me.Label2.Location = New System.Drawing.Point(8, 64)
    Me.Label2.Name = "Label2"
    Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label2.Size = New System.Drawing.Size(97, 17)
    Me.Label2.TabIndex = 34
    Me.Label2.Text = "Pilier"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'TxtPilote
    '
    Me.TxtPilote.AcceptsReturn = True
    Me.TxtPilote.BackColor = System.Drawing.SystemColors.Window
    Me.TxtPilote.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtPilote.Enabled = False
    Me.TxtPilote.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtPilote.Location = New System.Drawing.Point(320, 360)
    Me.TxtPilote.MaxLength = 150
    Me.TxtPilote.Name = "TxtPilote"
    Me.TxtPilote.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtPilote.Size = New System.Drawing.Size(296, 20)
    Me.TxtPilote.TabIndex = 35
    '
    'Label3
    '
    Me.Label3.BackColor = System.Drawing.Color.Transparent
    Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label3.ForeColor = System.Drawing.Color.Blue
    Me.Label3.Location = New System.Drawing.Point(8, 360)
    Me.Label3.Name = "Label3"
    Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label3.Size = New System.Drawing.Size(97, 17)
    Me.Label3.TabIndex = 36
    Me.Label3.Text = "Pilote"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label4
    '
    Me.Label4.BackColor = System.Drawing.Color.Transparent
    Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label4.ForeColor = System.Drawing.Color.Blue
    Me.Label4.Location = New System.Drawing.Point(628, 36)
    Me.Label4.Name = "Label4"
    Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label4.Size = New System.Drawing.Size(97, 17)
    Me.Label4.TabIndex = 37
    Me.Label4.Text = "Service"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'C1Cbo_Service
    '
    Me.C1Cbo_Service.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
    Me.C1Cbo_Service.Caption = ""
    Me.C1Cbo_Service.CaptionHeight = 17
    Me.C1Cbo_Service.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.C1Cbo_Service.ColumnCaptionHeight = 17
    Me.C1Cbo_Service.ColumnFooterHeight = 17
    Me.C1Cbo_Service.ContentHeight = 15
    Me.C1Cbo_Service.DeadAreaBackColor = System.Drawing.Color.Empty
    Me.C1Cbo_Service.EditorBackColor = System.Drawing.SystemColors.Window
    Me.C1Cbo_Service.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.C1Cbo_Service.EditorForeColor = System.Drawing.SystemColors.WindowText
    Me.C1Cbo_Service.EditorHeight = 15
    Me.C1Cbo_Service.Images.Add(CType(resources.GetObject("C1Cbo_Service.Images"), System.Drawing.Image))
    Me.C1Cbo_Service.ItemHeight = 15
    Me.C1Cbo_Service.Location = New System.Drawing.Point(732, 36)
    Me.C1Cbo_Service.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Service.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Service.MaxLength = 32767
    Me.C1Cbo_Service.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Service.Name = "C1Cbo_Service"
    Me.C1Cbo_Service.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Service.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Service.Size = New System.Drawing.Size(204, 21)
    Me.C1Cbo_Service.TabIndex = 38
    Me.C1Cbo_Service.Text = "C1Combo1"
    Me.C1Cbo_Service.PropBag = resources.GetString("C1Cbo_Service.PropBag")
    '
    'Label5
    '
    Me.Label5.BackColor = System.Drawing.Color.Transparent
    Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label5.ForeColor = System.Drawing.Color.Blue
    Me.Label5.Location = New System.Drawing.Point(324, 68)
    Me.Label5.Name = "Label5"
    Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label5.Size = New System.Drawing.Size(97, 17)
    Me.Label5.TabIndex = 39
    Me.Label5.Text = "Source"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'C1Cbo_Source
    '
    Me.C1Cbo_Source.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
    Me.C1Cbo_Source.Caption = ""
    Me.C1Cbo_Source.CaptionHeight = 17
    Me.C1Cbo_Source.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.C1Cbo_Source.ColumnCaptionHeight = 17
    Me.C1Cbo_Source.ColumnFooterHeight = 17
    Me.C1Cbo_Source.ContentHeight = 15
    Me.C1Cbo_Source.DeadAreaBackColor = System.Drawing.Color.Empty
    Me.C1Cbo_Source.EditorBackColor = System.Drawing.SystemColors.Window
    Me.C1Cbo_Source.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.C1Cbo_Source.EditorForeColor = System.Drawing.SystemColors.WindowText
    Me.C1Cbo_Source.EditorHeight = 15
    Me.C1Cbo_Source.Images.Add(CType(resources.GetObject("C1Cbo_Source.Images"), System.Drawing.Image))
    Me.C1Cbo_Source.ItemHeight = 15
    Me.C1Cbo_Source.Location = New System.Drawing.Point(424, 68)
    Me.C1Cbo_Source.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Source.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Source.MaxLength = 32767
    Me.C1Cbo_Source.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Source.Name = "C1Cbo_Source"
    Me.C1Cbo_Source.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Source.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Source.Size = New System.Drawing.Size(204, 21)
    Me.C1Cbo_Source.TabIndex = 40
    Me.C1Cbo_Source.Text = "C1Combo1"
    Me.C1Cbo_Source.PropBag = resources.GetString("C1Cbo_Source.PropBag")
    '
    'C1Cbo_Poste
    '
    Me.C1Cbo_Poste.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
    Me.C1Cbo_Poste.Caption = ""
    Me.C1Cbo_Poste.CaptionHeight = 17
    Me.C1Cbo_Poste.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.C1Cbo_Poste.ColumnCaptionHeight = 17
    Me.C1Cbo_Poste.ColumnFooterHeight = 17
    Me.C1Cbo_Poste.ContentHeight = 15
    Me.C1Cbo_Poste.DeadAreaBackColor = System.Drawing.Color.Empty
    Me.C1Cbo_Poste.EditorBackColor = System.Drawing.SystemColors.Window
    Me.C1Cbo_Poste.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.C1Cbo_Poste.EditorForeColor = System.Drawing.SystemColors.WindowText
    Me.C1Cbo_Poste.EditorHeight = 15
    Me.C1Cbo_Poste.Images.Add(CType(resources.GetObject("C1Cbo_Poste.Images"), System.Drawing.Image))
    Me.C1Cbo_Poste.ItemHeight = 15
    Me.C1Cbo_Poste.Location = New System.Drawing.Point(424, 96)
    Me.C1Cbo_Poste.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Poste.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Poste.MaxLength = 32767
    Me.C1Cbo_Poste.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Poste.Name = "C1Cbo_Poste"
    Me.C1Cbo_Poste.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Poste.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Poste.Size = New System.Drawing.Size(204, 21)
    Me.C1Cbo_Poste.TabIndex = 44
    Me.C1Cbo_Poste.Text = "C1Combo1"
    Me.C1Cbo_Poste.PropBag = resources.GetString("C1Cbo_Poste.PropBag")
    '
    'Label6
    '
    Me.Label6.BackColor = System.Drawing.Color.Transparent
    Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label6.ForeColor = System.Drawing.Color.Blue
    Me.Label6.Location = New System.Drawing.Point(324, 96)
    Me.Label6.Name = "Label6"
    Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label6.Size = New System.Drawing.Size(97, 17)
    Me.Label6.TabIndex = 43
    Me.Label6.Text = "Poste / Machine"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label7
    '
    Me.Label7.BackColor = System.Drawing.Color.Transparent
    Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label7.ForeColor = System.Drawing.Color.Blue
    Me.Label7.Location = New System.Drawing.Point(8, 96)
    Me.Label7.Name = "Label7"
    Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label7.Size = New System.Drawing.Size(97, 17)
    Me.Label7.TabIndex = 42
    Me.Label7.Text = "Secteur"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'C1Cbo_Secteur
    '
    Me.C1Cbo_Secteur.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
    Me.C1Cbo_Secteur.Caption = ""
    Me.C1Cbo_Secteur.CaptionHeight = 17
    Me.C1Cbo_Secteur.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.C1Cbo_Secteur.ColumnCaptionHeight = 17
    Me.C1Cbo_Secteur.ColumnFooterHeight = 17
    Me.C1Cbo_Secteur.ContentHeight = 15
    Me.C1Cbo_Secteur.DeadAreaBackColor = System.Drawing.Color.Empty
    Me.C1Cbo_Secteur.EditorBackColor = System.Drawing.SystemColors.Window
    Me.C1Cbo_Secteur.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.C1Cbo_Secteur.EditorForeColor = System.Drawing.SystemColors.WindowText
    Me.C1Cbo_Secteur.EditorHeight = 15
    Me.C1Cbo_Secteur.Images.Add(CType(resources.GetObject("C1Cbo_Secteur.Images"), System.Drawing.Image))
    Me.C1Cbo_Secteur.ItemHeight = 15
    Me.C1Cbo_Secteur.Location = New System.Drawing.Point(112, 96)
    Me.C1Cbo_Secteur.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Secteur.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Secteur.MaxLength = 32767
    Me.C1Cbo_Secteur.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Secteur.Name = "C1Cbo_Secteur"
    Me.C1Cbo_Secteur.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Secteur.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Secteur.Size = New System.Drawing.Size(204, 21)
    Me.C1Cbo_Secteur.TabIndex = 41
    Me.C1Cbo_Secteur.Text = "C1Combo1"
    Me.C1Cbo_Secteur.PropBag = resources.GetString("C1Cbo_Secteur.PropBag")
    '
    'Label8
    '
    Me.Label8.BackColor = System.Drawing.Color.Transparent
    Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label8.ForeColor = System.Drawing.Color.Blue
    Me.Label8.Location = New System.Drawing.Point(8, 124)
    Me.Label8.Name = "Label8"
    Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label8.Size = New System.Drawing.Size(97, 17)
    Me.Label8.TabIndex = 46
    Me.Label8.Text = "Perte attaquée"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'C1Cbo_Perte
    '
    Me.C1Cbo_Perte.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
    Me.C1Cbo_Perte.Caption = ""
    Me.C1Cbo_Perte.CaptionHeight = 17
    Me.C1Cbo_Perte.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.C1Cbo_Perte.ColumnCaptionHeight = 17
    Me.C1Cbo_Perte.ColumnFooterHeight = 17
    Me.C1Cbo_Perte.ContentHeight = 15
    Me.C1Cbo_Perte.DeadAreaBackColor = System.Drawing.Color.Empty
    Me.C1Cbo_Perte.EditorBackColor = System.Drawing.SystemColors.Window
    Me.C1Cbo_Perte.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.C1Cbo_Perte.EditorForeColor = System.Drawing.SystemColors.WindowText
    Me.C1Cbo_Perte.EditorHeight = 15
    Me.C1Cbo_Perte.Images.Add(CType(resources.GetObject("C1Cbo_Perte.Images"), System.Drawing.Image))
    Me.C1Cbo_Perte.ItemHeight = 15
    Me.C1Cbo_Perte.Location = New System.Drawing.Point(112, 124)
    Me.C1Cbo_Perte.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Perte.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Perte.MaxLength = 32767
    Me.C1Cbo_Perte.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Perte.Name = "C1Cbo_Perte"
    Me.C1Cbo_Perte.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Perte.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Perte.Size = New System.Drawing.Size(204, 21)
    Me.C1Cbo_Perte.TabIndex = 45
    Me.C1Cbo_Perte.Text = "C1Combo1"
    Me.C1Cbo_Perte.PropBag = resources.GetString("C1Cbo_Perte.PropBag")
    '
    'RdbPDCA0
    '
    Me.RdbPDCA0.AutoSize = True
    Me.RdbPDCA0.Checked = True
    Me.RdbPDCA0.Location = New System.Drawing.Point(112, 152)
    Me.RdbPDCA0.Name = "RdbPDCA0"
    Me.RdbPDCA0.Size = New System.Drawing.Size(46, 17)
    Me.RdbPDCA0.TabIndex = 47
    Me.RdbPDCA0.TabStop = True
    Me.RdbPDCA0.Text = "Plan"
    Me.RdbPDCA0.UseVisualStyleBackColor = True
    '
    'RdbPDCA1
    '
    Me.RdbPDCA1.AutoSize = True
    Me.RdbPDCA1.Location = New System.Drawing.Point(196, 152)
    Me.RdbPDCA1.Name = "RdbPDCA1"
    Me.RdbPDCA1.Size = New System.Drawing.Size(39, 17)
    Me.RdbPDCA1.TabIndex = 48
    Me.RdbPDCA1.TabStop = True
    Me.RdbPDCA1.Text = "Do"
    Me.RdbPDCA1.UseVisualStyleBackColor = True
    '
    'RdbPDCA2
    '
    Me.RdbPDCA2.AutoSize = True
    Me.RdbPDCA2.Location = New System.Drawing.Point(276, 152)
    Me.RdbPDCA2.Name = "RdbPDCA2"
    Me.RdbPDCA2.Size = New System.Drawing.Size(56, 17)
    Me.RdbPDCA2.TabIndex = 49
    Me.RdbPDCA2.TabStop = True
    Me.RdbPDCA2.Text = "Check"
    Me.RdbPDCA2.UseVisualStyleBackColor = True
    '
    'RdbPDCA3
    '
    Me.RdbPDCA3.AutoSize = True
    Me.RdbPDCA3.Location = New System.Drawing.Point(344, 152)
    Me.RdbPDCA3.Name = "RdbPDCA3"
    Me.RdbPDCA3.Size = New System.Drawing.Size(41, 17)
    Me.RdbPDCA3.TabIndex = 50
    Me.RdbPDCA3.TabStop = True
    Me.RdbPDCA3.Text = "Act"
    Me.RdbPDCA3.UseVisualStyleBackColor = True
    '
    'C1FGEquipes
    '
    Me.C1FGEquipes.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
    Me.C1FGEquipes.AllowEditing = False
    Me.C1FGEquipes.AutoGenerateColumns = False
    Me.C1FGEquipes.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
    Me.C1FGEquipes.ColumnInfo = resources.GetString("C1FGEquipes.ColumnInfo")
    Me.C1FGEquipes.Location = New System.Drawing.Point(624, 328)
    Me.C1FGEquipes.Name = "C1FGEquipes"
    Me.C1FGEquipes.Rows.Count = 1
    Me.C1FGEquipes.Rows.DefaultSize = 19
    Me.C1FGEquipes.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
    Me.C1FGEquipes.Size = New System.Drawing.Size(316, 128)
    Me.C1FGEquipes.TabIndex = 83
    '
    'C1FGOutils
    '
    Me.C1FGOutils.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
    Me.C1FGOutils.AllowEditing = False
    Me.C1FGOutils.AutoGenerateColumns = False
    Me.C1FGOutils.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromCursor
    Me.C1FGOutils.ColumnInfo = resources.GetString("C1FGOutils.ColumnInfo")
    Me.C1FGOutils.Location = New System.Drawing.Point(624, 176)
    Me.C1FGOutils.Name = "C1FGOutils"
    Me.C1FGOutils.Rows.Count = 1
    Me.C1FGOutils.Rows.DefaultSize = 19
    Me.C1FGOutils.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
    Me.C1FGOutils.Size = New System.Drawing.Size(316, 124)
    Me.C1FGOutils.TabIndex = 82
    '
    'TxtBenefices
    '
    Me.TxtBenefices.AcceptsReturn = True
    Me.TxtBenefices.BackColor = System.Drawing.SystemColors.Window
    Me.TxtBenefices.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtBenefices.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtBenefices.Location = New System.Drawing.Point(320, 416)
    Me.TxtBenefices.MaxLength = 0
    Me.TxtBenefices.Name = "TxtBenefices"
    Me.TxtBenefices.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtBenefices.Size = New System.Drawing.Size(84, 20)
    Me.TxtBenefices.TabIndex = 91
    Me.TxtBenefices.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'TxtCouts
    '
    Me.TxtCouts.AcceptsReturn = True
    Me.TxtCouts.BackColor = System.Drawing.SystemColors.Window
    Me.TxtCouts.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtCouts.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtCouts.Location = New System.Drawing.Point(116, 416)
    Me.TxtCouts.MaxLength = 0
    Me.TxtCouts.Name = "TxtCouts"
    Me.TxtCouts.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtCouts.Size = New System.Drawing.Size(84, 20)
    Me.TxtCouts.TabIndex = 90
    Me.TxtCouts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label9
    '
    Me.Label9.BackColor = System.Drawing.Color.Transparent
    Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label9.Location = New System.Drawing.Point(212, 416)
    Me.Label9.Name = "Label9"
    Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label9.Size = New System.Drawing.Size(97, 17)
    Me.Label9.TabIndex = 89
    Me.Label9.Text = "Bénéfices"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label10
    '
    Me.Label10.BackColor = System.Drawing.Color.Transparent
    Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label10.Location = New System.Drawing.Point(8, 416)
    Me.Label10.Name = "Label10"
    Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label10.Size = New System.Drawing.Size(97, 17)
    Me.Label10.TabIndex = 88
    Me.Label10.Text = "Coûts"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'TxtDateFerm
    '
    Me.TxtDateFerm.AcceptsReturn = True
    Me.TxtDateFerm.BackColor = System.Drawing.SystemColors.Window
    Me.TxtDateFerm.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtDateFerm.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtDateFerm.Location = New System.Drawing.Point(320, 392)
    Me.TxtDateFerm.MaxLength = 0
    Me.TxtDateFerm.Name = "TxtDateFerm"
    Me.TxtDateFerm.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtDateFerm.Size = New System.Drawing.Size(65, 20)
    Me.TxtDateFerm.TabIndex = 87
    Me.TxtDateFerm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'TxtDateDeb
    '
    Me.TxtDateDeb.AcceptsReturn = True
    Me.TxtDateDeb.BackColor = System.Drawing.SystemColors.Window
    Me.TxtDateDeb.Cursor = System.Windows.Forms.Cursors.IBeam
    Me.TxtDateDeb.ForeColor = System.Drawing.SystemColors.WindowText
    Me.TxtDateDeb.Location = New System.Drawing.Point(116, 392)
    Me.TxtDateDeb.MaxLength = 0
    Me.TxtDateDeb.Name = "TxtDateDeb"
    Me.TxtDateDeb.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.TxtDateDeb.Size = New System.Drawing.Size(65, 20)
    Me.TxtDateDeb.TabIndex = 86
    Me.TxtDateDeb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'Label11
    '
    Me.Label11.BackColor = System.Drawing.Color.Transparent
    Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label11.Location = New System.Drawing.Point(212, 392)
    Me.Label11.Name = "Label11"
    Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label11.Size = New System.Drawing.Size(97, 17)
    Me.Label11.TabIndex = 85
    Me.Label11.Text = "Date de fermeture"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label12
    '
    Me.Label12.BackColor = System.Drawing.Color.Transparent
    Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label12.Location = New System.Drawing.Point(8, 392)
    Me.Label12.Name = "Label12"
    Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label12.Size = New System.Drawing.Size(97, 17)
    Me.Label12.TabIndex = 84
    Me.Label12.Text = "Date de début"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'C1Cbo_Suggestion
    '
    Me.C1Cbo_Suggestion.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
    Me.C1Cbo_Suggestion.Caption = ""
    Me.C1Cbo_Suggestion.CaptionHeight = 17
    Me.C1Cbo_Suggestion.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
    Me.C1Cbo_Suggestion.ColumnCaptionHeight = 17
    Me.C1Cbo_Suggestion.ColumnFooterHeight = 17
    Me.C1Cbo_Suggestion.ContentHeight = 15
    Me.C1Cbo_Suggestion.DeadAreaBackColor = System.Drawing.Color.Empty
    Me.C1Cbo_Suggestion.EditorBackColor = System.Drawing.SystemColors.Window
    Me.C1Cbo_Suggestion.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.C1Cbo_Suggestion.EditorForeColor = System.Drawing.SystemColors.WindowText
    Me.C1Cbo_Suggestion.EditorHeight = 15
    Me.C1Cbo_Suggestion.Images.Add(CType(resources.GetObject("C1Cbo_Suggestion.Images"), System.Drawing.Image))
    Me.C1Cbo_Suggestion.ItemHeight = 15
    Me.C1Cbo_Suggestion.Location = New System.Drawing.Point(640, 68)
    Me.C1Cbo_Suggestion.MatchEntryTimeout = CType(2000, Long)
    Me.C1Cbo_Suggestion.MaxDropDownItems = CType(5, Short)
    Me.C1Cbo_Suggestion.MaxLength = 32767
    Me.C1Cbo_Suggestion.MouseCursor = System.Windows.Forms.Cursors.Default
    Me.C1Cbo_Suggestion.Name = "C1Cbo_Suggestion"
    Me.C1Cbo_Suggestion.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
    Me.C1Cbo_Suggestion.RowSubDividerColor = System.Drawing.Color.DarkGray
    Me.C1Cbo_Suggestion.Size = New System.Drawing.Size(296, 21)
    Me.C1Cbo_Suggestion.TabIndex = 92
    Me.C1Cbo_Suggestion.Text = "C1Combo1"
    Me.C1Cbo_Suggestion.Visible = False
    Me.C1Cbo_Suggestion.PropBag = resources.GetString("C1Cbo_Suggestion.PropBag")
    '
    'Label13
    '
    Me.Label13.BackColor = System.Drawing.Color.Transparent
    Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label13.Location = New System.Drawing.Point(624, 156)
    Me.Label13.Name = "Label13"
    Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label13.Size = New System.Drawing.Size(312, 17)
    Me.Label13.TabIndex = 93
    Me.Label13.Text = "Outils"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label14
    '
    Me.Label14.BackColor = System.Drawing.Color.Transparent
    Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
    Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label14.Location = New System.Drawing.Point(624, 308)
    Me.Label14.Name = "Label14"
    Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.Label14.Size = New System.Drawing.Size(312, 17)
    Me.Label14.TabIndex = 94
    Me.Label14.Text = "Equipes"
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'FrmEnteteProjet
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.ClientSize = New System.Drawing.Size(946, 489)
    Me.ControlBox = False
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.Label13)
    Me.Controls.Add(Me.C1Cbo_Suggestion)
    Me.Controls.Add(Me.TxtBenefices)
    Me.Controls.Add(Me.TxtCouts)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.TxtDateFerm)
    Me.Controls.Add(Me.TxtDateDeb)
    Me.Controls.Add(Me.Label11)
    Me.Controls.Add(Me.Label12)
    Me.Controls.Add(Me.C1FGEquipes)
    Me.Controls.Add(Me.C1FGOutils)
    Me.Controls.Add(Me.RdbPDCA3)
    Me.Controls.Add(Me.RdbPDCA2)
    Me.Controls.Add(Me.RdbPDCA1)
    Me.Controls.Add(Me.RdbPDCA0)
    Me.Controls.Add(Me.Label8)
    Me.Controls.Add(Me.C1Cbo_Perte)
    Me.Controls.Add(Me.C1Cbo_Poste)
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.C1Cbo_Secteur)
    Me.Controls.Add(Me.C1Cbo_Source)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.C1Cbo_Service)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.TxtPilote)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.C1Cbo_Pilote)
    Me.Controls.Add(Me.C1Cbo_Pilier)
    Me.Controls.Add(Me.CmdVa1)
    Me.Controls.Add(Me.C1Cbo_Type)
    Me.Controls.Add(Me.CmdVa0)
    Me.Controls.Add(Me.TxtInitiateur)
    Me.Controls.Add(Me.TxtProj3)
    Me.Controls.Add(Me.C1Cbo_Em)
    Me.Controls.Add(Me.TxtProj2)
    Me.Controls.Add(Me.TxtProj1)
    Me.Controls.Add(Me.TxtProj0)
    Me.Controls.Add(Me.lblSuggest6)
    Me.Controls.Add(Me.lblSuggest3)
    Me.Controls.Add(Me.lblSuggest1)
    Me.Controls.Add(Me.lblSuggest4)
    Me.Controls.Add(Me.lblSuggest0)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Location = New System.Drawing.Point(1, 1)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "FrmEnteteProjet"
    Me.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    CType(Me.C1Cbo_Em, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1Cbo_Pilote, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1Cbo_Pilier, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1Cbo_Type, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1Cbo_Service, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1Cbo_Source, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1Cbo_Poste, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1Cbo_Secteur, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1Cbo_Perte, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1FGEquipes, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1FGOutils, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.C1Cbo_Suggestion, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

	End Sub
	Friend WithEvents C1Cbo_Em As C1.Win.C1List.C1Combo
	Public WithEvents TxtProj2 As System.Windows.Forms.TextBox
	Public WithEvents lblSuggest6 As System.Windows.Forms.Label
	Public WithEvents TxtInitiateur As System.Windows.Forms.TextBox
	Friend WithEvents C1Cbo_Pilote As C1.Win.C1List.C1Combo
	Friend WithEvents C1Cbo_Pilier As C1.Win.C1List.C1Combo
	Friend WithEvents C1Cbo_Type As C1.Win.C1List.C1Combo
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents TxtPilote As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents C1Cbo_Service As C1.Win.C1List.C1Combo
	Public WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents C1Cbo_Source As C1.Win.C1List.C1Combo
	Friend WithEvents C1Cbo_Poste As C1.Win.C1List.C1Combo
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents C1Cbo_Secteur As C1.Win.C1List.C1Combo
	Public WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents C1Cbo_Perte As C1.Win.C1List.C1Combo
	Friend WithEvents RdbPDCA0 As System.Windows.Forms.RadioButton
	Friend WithEvents RdbPDCA1 As System.Windows.Forms.RadioButton
	Friend WithEvents RdbPDCA2 As System.Windows.Forms.RadioButton
	Friend WithEvents RdbPDCA3 As System.Windows.Forms.RadioButton
	Friend WithEvents C1FGEquipes As C1.Win.C1FlexGrid.C1FlexGrid
	Friend WithEvents C1FGOutils As C1.Win.C1FlexGrid.C1FlexGrid
	Public WithEvents TxtBenefices As System.Windows.Forms.TextBox
	Public WithEvents TxtCouts As System.Windows.Forms.TextBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents TxtDateFerm As System.Windows.Forms.TextBox
	Public WithEvents TxtDateDeb As System.Windows.Forms.TextBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents C1Cbo_Suggestion As C1.Win.C1List.C1Combo
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
#End Region 
End Class
