<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmIntervenants
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Public WithEvents ChkPresent As System.Windows.Forms.CheckBox
    Public WithEvents TxtInterv2 As System.Windows.Forms.TextBox
    Public WithEvents TxtInterv0 As System.Windows.Forms.TextBox
    Public WithEvents TxtInterv1 As System.Windows.Forms.TextBox
    Public WithEvents LblInterv3 As System.Windows.Forms.Label
    Public WithEvents LblInterv2 As System.Windows.Forms.Label
    Public WithEvents LblInterv1 As System.Windows.Forms.Label
    Public WithEvents LblInterv0 As System.Windows.Forms.Label
    Public WithEvents FraInterv0 As System.Windows.Forms.GroupBox
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents _TlbInterv_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbInterv_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbInterv_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents sep3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbInterv_Button7 As System.Windows.Forms.ToolStripButton
    Public WithEvents TlbInterv As System.Windows.Forms.ToolStrip
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmIntervenants))
        Me.FraInterv0 = New System.Windows.Forms.GroupBox()
        Me.TxtEmail = New System.Windows.Forms.TextBox()
        Me.LblInterv6 = New System.Windows.Forms.Label()
        Me.TxtNomChef = New System.Windows.Forms.TextBox()
        Me.C1Cbo_Service = New C1.Win.C1List.C1Combo()
        Me.C1Cbo_Chef = New C1.Win.C1List.C1Combo()
        Me.C1Cbo_Categ = New C1.Win.C1List.C1Combo()
        Me.chkPilote = New System.Windows.Forms.CheckBox()
        Me.chkChef = New System.Windows.Forms.CheckBox()
        Me.RdbFemme = New System.Windows.Forms.RadioButton()
        Me.RdbHomme = New System.Windows.Forms.RadioButton()
        Me.LblInterv5 = New System.Windows.Forms.Label()
        Me.LblInterv4 = New System.Windows.Forms.Label()
        Me.ChkPresent = New System.Windows.Forms.CheckBox()
        Me.TxtInterv2 = New System.Windows.Forms.TextBox()
        Me.TxtInterv0 = New System.Windows.Forms.TextBox()
        Me.TxtInterv1 = New System.Windows.Forms.TextBox()
        Me.LblInterv3 = New System.Windows.Forms.Label()
        Me.LblInterv2 = New System.Windows.Forms.Label()
        Me.LblInterv1 = New System.Windows.Forms.Label()
        Me.LblInterv0 = New System.Windows.Forms.Label()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.TlbInterv = New System.Windows.Forms.ToolStrip()
        Me._TlbInterv_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button3 = New System.Windows.Forms.ToolStripButton()
        Me.sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.sep3 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button7 = New System.Windows.Forms.ToolStripButton()
        Me.sep4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button9 = New System.Windows.Forms.ToolStripButton()
        Me.TabCInterv = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.C1FGSorties = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.C1FGInterv = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraInterv0.SuspendLayout()
        CType(Me.C1Cbo_Service, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Chef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Cbo_Categ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlbInterv.SuspendLayout()
        Me.TabCInterv.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.C1FGSorties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1FGInterv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraInterv0
        '
        Me.FraInterv0.BackColor = System.Drawing.SystemColors.Control
        Me.FraInterv0.Controls.Add(Me.TxtEmail)
        Me.FraInterv0.Controls.Add(Me.LblInterv6)
        Me.FraInterv0.Controls.Add(Me.TxtNomChef)
        Me.FraInterv0.Controls.Add(Me.C1Cbo_Service)
        Me.FraInterv0.Controls.Add(Me.C1Cbo_Chef)
        Me.FraInterv0.Controls.Add(Me.C1Cbo_Categ)
        Me.FraInterv0.Controls.Add(Me.chkPilote)
        Me.FraInterv0.Controls.Add(Me.chkChef)
        Me.FraInterv0.Controls.Add(Me.RdbFemme)
        Me.FraInterv0.Controls.Add(Me.RdbHomme)
        Me.FraInterv0.Controls.Add(Me.LblInterv5)
        Me.FraInterv0.Controls.Add(Me.LblInterv4)
        Me.FraInterv0.Controls.Add(Me.ChkPresent)
        Me.FraInterv0.Controls.Add(Me.TxtInterv2)
        Me.FraInterv0.Controls.Add(Me.TxtInterv0)
        Me.FraInterv0.Controls.Add(Me.TxtInterv1)
        Me.FraInterv0.Controls.Add(Me.LblInterv3)
        Me.FraInterv0.Controls.Add(Me.LblInterv2)
        Me.FraInterv0.Controls.Add(Me.LblInterv1)
        Me.FraInterv0.Controls.Add(Me.LblInterv0)
        Me.FraInterv0.Enabled = False
        Me.FraInterv0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraInterv0.Location = New System.Drawing.Point(0, 0)
        Me.FraInterv0.Name = "FraInterv0"
        Me.FraInterv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraInterv0.Size = New System.Drawing.Size(481, 327)
        Me.FraInterv0.TabIndex = 8
        Me.FraInterv0.TabStop = False
        '
        'TxtEmail
        '
        Me.TxtEmail.AcceptsReturn = True
        Me.TxtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.TxtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtEmail.Location = New System.Drawing.Point(112, 292)
        Me.TxtEmail.MaxLength = 50
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtEmail.Size = New System.Drawing.Size(360, 20)
        Me.TxtEmail.TabIndex = 24
        '
        'LblInterv6
        '
        Me.LblInterv6.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblInterv6.Location = New System.Drawing.Point(4, 294)
        Me.LblInterv6.Name = "LblInterv6"
        Me.LblInterv6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv6.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv6.TabIndex = 28
        Me.LblInterv6.Text = "email"
        Me.LblInterv6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtNomChef
        '
        Me.TxtNomChef.AcceptsReturn = True
        Me.TxtNomChef.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNomChef.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNomChef.Enabled = False
        Me.TxtNomChef.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNomChef.Location = New System.Drawing.Point(112, 260)
        Me.TxtNomChef.MaxLength = 150
        Me.TxtNomChef.Name = "TxtNomChef"
        Me.TxtNomChef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNomChef.Size = New System.Drawing.Size(296, 20)
        Me.TxtNomChef.TabIndex = 24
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
        Me.C1Cbo_Service.Location = New System.Drawing.Point(112, 200)
        Me.C1Cbo_Service.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Service.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Service.MaxLength = 32767
        Me.C1Cbo_Service.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Service.Name = "C1Cbo_Service"
        Me.C1Cbo_Service.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Service.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Service.Size = New System.Drawing.Size(240, 21)
        Me.C1Cbo_Service.TabIndex = 22
        Me.C1Cbo_Service.Text = "C1Combo1"
        Me.C1Cbo_Service.PropBag = resources.GetString("C1Cbo_Service.PropBag")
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
        Me.C1Cbo_Chef.Location = New System.Drawing.Point(112, 232)
        Me.C1Cbo_Chef.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Chef.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Chef.MaxLength = 32767
        Me.C1Cbo_Chef.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Chef.Name = "C1Cbo_Chef"
        Me.C1Cbo_Chef.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Chef.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Chef.Size = New System.Drawing.Size(240, 21)
        Me.C1Cbo_Chef.TabIndex = 23
        Me.C1Cbo_Chef.Text = "C1Combo1"
        Me.C1Cbo_Chef.PropBag = resources.GetString("C1Cbo_Chef.PropBag")
        '
        'C1Cbo_Categ
        '
        Me.C1Cbo_Categ.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.C1Cbo_Categ.Caption = ""
        Me.C1Cbo_Categ.CaptionHeight = 17
        Me.C1Cbo_Categ.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.C1Cbo_Categ.ColumnCaptionHeight = 17
        Me.C1Cbo_Categ.ColumnFooterHeight = 17
        Me.C1Cbo_Categ.ContentHeight = 15
        Me.C1Cbo_Categ.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.C1Cbo_Categ.EditorBackColor = System.Drawing.SystemColors.Window
        Me.C1Cbo_Categ.EditorFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1Cbo_Categ.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.C1Cbo_Categ.EditorHeight = 15
        Me.C1Cbo_Categ.Images.Add(CType(resources.GetObject("C1Cbo_Categ.Images"), System.Drawing.Image))
        Me.C1Cbo_Categ.ItemHeight = 15
        Me.C1Cbo_Categ.Location = New System.Drawing.Point(112, 168)
        Me.C1Cbo_Categ.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Categ.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Categ.MaxLength = 32767
        Me.C1Cbo_Categ.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Categ.Name = "C1Cbo_Categ"
        Me.C1Cbo_Categ.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Categ.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Categ.Size = New System.Drawing.Size(240, 21)
        Me.C1Cbo_Categ.TabIndex = 21
        Me.C1Cbo_Categ.Text = "C1Combo1"
        Me.C1Cbo_Categ.PropBag = resources.GetString("C1Cbo_Categ.PropBag")
        '
        'chkPilote
        '
        Me.chkPilote.BackColor = System.Drawing.SystemColors.Control
        Me.chkPilote.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPilote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPilote.Location = New System.Drawing.Point(196, 132)
        Me.chkPilote.Name = "chkPilote"
        Me.chkPilote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPilote.Size = New System.Drawing.Size(161, 17)
        Me.chkPilote.TabIndex = 20
        Me.chkPilote.Text = "Peut piloter"
        Me.chkPilote.UseVisualStyleBackColor = False
        '
        'chkChef
        '
        Me.chkChef.BackColor = System.Drawing.SystemColors.Control
        Me.chkChef.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkChef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkChef.Location = New System.Drawing.Point(12, 132)
        Me.chkChef.Name = "chkChef"
        Me.chkChef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkChef.Size = New System.Drawing.Size(161, 17)
        Me.chkChef.TabIndex = 19
        Me.chkChef.Text = "Chef d'équipe"
        Me.chkChef.UseVisualStyleBackColor = False
        '
        'RdbFemme
        '
        Me.RdbFemme.AutoSize = True
        Me.RdbFemme.Location = New System.Drawing.Point(108, 100)
        Me.RdbFemme.Name = "RdbFemme"
        Me.RdbFemme.Size = New System.Drawing.Size(59, 17)
        Me.RdbFemme.TabIndex = 18
        Me.RdbFemme.Text = "Femme"
        Me.RdbFemme.UseVisualStyleBackColor = True
        '
        'RdbHomme
        '
        Me.RdbHomme.AutoSize = True
        Me.RdbHomme.Checked = True
        Me.RdbHomme.Location = New System.Drawing.Point(12, 100)
        Me.RdbHomme.Name = "RdbHomme"
        Me.RdbHomme.Size = New System.Drawing.Size(61, 17)
        Me.RdbHomme.TabIndex = 17
        Me.RdbHomme.TabStop = True
        Me.RdbHomme.Text = "Homme"
        Me.RdbHomme.UseVisualStyleBackColor = True
        '
        'LblInterv5
        '
        Me.LblInterv5.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv5.ForeColor = System.Drawing.Color.Blue
        Me.LblInterv5.Location = New System.Drawing.Point(4, 200)
        Me.LblInterv5.Name = "LblInterv5"
        Me.LblInterv5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv5.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv5.TabIndex = 15
        Me.LblInterv5.Text = "Service"
        Me.LblInterv5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInterv4
        '
        Me.LblInterv4.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblInterv4.Location = New System.Drawing.Point(4, 232)
        Me.LblInterv4.Name = "LblInterv4"
        Me.LblInterv4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv4.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv4.TabIndex = 14
        Me.LblInterv4.Text = "Chef d'équipe"
        Me.LblInterv4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChkPresent
        '
        Me.ChkPresent.BackColor = System.Drawing.SystemColors.Control
        Me.ChkPresent.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkPresent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkPresent.Location = New System.Drawing.Point(304, 16)
        Me.ChkPresent.Name = "ChkPresent"
        Me.ChkPresent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkPresent.Size = New System.Drawing.Size(161, 17)
        Me.ChkPresent.TabIndex = 3
        Me.ChkPresent.Text = "Présent actuellement"
        Me.ChkPresent.UseVisualStyleBackColor = False
        '
        'TxtInterv2
        '
        Me.TxtInterv2.AcceptsReturn = True
        Me.TxtInterv2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv2.Location = New System.Drawing.Point(112, 64)
        Me.TxtInterv2.MaxLength = 50
        Me.TxtInterv2.Name = "TxtInterv2"
        Me.TxtInterv2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv2.Size = New System.Drawing.Size(360, 20)
        Me.TxtInterv2.TabIndex = 5
        '
        'TxtInterv0
        '
        Me.TxtInterv0.AcceptsReturn = True
        Me.TxtInterv0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv0.Location = New System.Drawing.Point(112, 16)
        Me.TxtInterv0.MaxLength = 20
        Me.TxtInterv0.Name = "TxtInterv0"
        Me.TxtInterv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv0.Size = New System.Drawing.Size(177, 20)
        Me.TxtInterv0.TabIndex = 2
        '
        'TxtInterv1
        '
        Me.TxtInterv1.AcceptsReturn = True
        Me.TxtInterv1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtInterv1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInterv1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtInterv1.Location = New System.Drawing.Point(112, 40)
        Me.TxtInterv1.MaxLength = 50
        Me.TxtInterv1.Name = "TxtInterv1"
        Me.TxtInterv1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInterv1.Size = New System.Drawing.Size(360, 20)
        Me.TxtInterv1.TabIndex = 4
        '
        'LblInterv3
        '
        Me.LblInterv3.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv3.ForeColor = System.Drawing.Color.Blue
        Me.LblInterv3.Location = New System.Drawing.Point(4, 168)
        Me.LblInterv3.Name = "LblInterv3"
        Me.LblInterv3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv3.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv3.TabIndex = 13
        Me.LblInterv3.Text = "Catégorie"
        Me.LblInterv3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInterv2
        '
        Me.LblInterv2.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblInterv2.Location = New System.Drawing.Point(8, 64)
        Me.LblInterv2.Name = "LblInterv2"
        Me.LblInterv2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv2.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv2.TabIndex = 12
        Me.LblInterv2.Text = "Prenom"
        Me.LblInterv2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInterv1
        '
        Me.LblInterv1.BackColor = System.Drawing.Color.Transparent
        Me.LblInterv1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv1.ForeColor = System.Drawing.Color.Blue
        Me.LblInterv1.Location = New System.Drawing.Point(8, 40)
        Me.LblInterv1.Name = "LblInterv1"
        Me.LblInterv1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv1.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv1.TabIndex = 11
        Me.LblInterv1.Text = "Nom"
        Me.LblInterv1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblInterv0
        '
        Me.LblInterv0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblInterv0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInterv0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblInterv0.ForeColor = System.Drawing.Color.Blue
        Me.LblInterv0.Location = New System.Drawing.Point(8, 16)
        Me.LblInterv0.Name = "LblInterv0"
        Me.LblInterv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblInterv0.Size = New System.Drawing.Size(97, 17)
        Me.LblInterv0.TabIndex = 9
        Me.LblInterv0.Text = "Matricule"
        Me.LblInterv0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(523, 409)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 0
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(603, 409)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 1
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'TlbInterv
        '
        Me.TlbInterv.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbInterv.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbInterv_Button1, Me.sep1, Me._TlbInterv_Button3, Me.sep2, Me._TlbInterv_Button5, Me.sep3, Me._TlbInterv_Button7, Me.sep4, Me._TlbInterv_Button9})
        Me.TlbInterv.Location = New System.Drawing.Point(0, 0)
        Me.TlbInterv.Name = "TlbInterv"
        Me.TlbInterv.Size = New System.Drawing.Size(838, 25)
        Me.TlbInterv.TabIndex = 7
        '
        '_TlbInterv_Button1
        '
        Me._TlbInterv_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button1.Name = "_TlbInterv_Button1"
        Me._TlbInterv_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        Me.sep1.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button3
        '
        Me._TlbInterv_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button3.Name = "_TlbInterv_Button3"
        Me._TlbInterv_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep2
        '
        Me.sep2.Name = "sep2"
        Me.sep2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button5
        '
        Me._TlbInterv_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button5.Name = "_TlbInterv_Button5"
        Me._TlbInterv_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep3
        '
        Me.sep3.Name = "sep3"
        Me.sep3.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button7
        '
        Me._TlbInterv_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button7.Name = "_TlbInterv_Button7"
        Me._TlbInterv_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'sep4
        '
        Me.sep4.Name = "sep4"
        Me.sep4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button9
        '
        Me._TlbInterv_Button9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me._TlbInterv_Button9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me._TlbInterv_Button9.Name = "_TlbInterv_Button9"
        Me._TlbInterv_Button9.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button9.Text = "ToolStripButton1"
        '
        'TabCInterv
        '
        Me.TabCInterv.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabCInterv.Controls.Add(Me.TabPage1)
        Me.TabCInterv.Controls.Add(Me.TabPage2)
        Me.TabCInterv.Location = New System.Drawing.Point(337, 40)
        Me.TabCInterv.Name = "TabCInterv"
        Me.TabCInterv.SelectedIndex = 0
        Me.TabCInterv.Size = New System.Drawing.Size(489, 353)
        Me.TabCInterv.TabIndex = 17
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FraInterv0)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(481, 327)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Identité"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.C1FGSorties)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(481, 327)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Suggestions"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'C1FGSorties
        '
        Me.C1FGSorties.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGSorties.AllowEditing = False
        Me.C1FGSorties.AutoGenerateColumns = False
        Me.C1FGSorties.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGSorties.ColumnInfo = resources.GetString("C1FGSorties.ColumnInfo")
        Me.C1FGSorties.Location = New System.Drawing.Point(0, 0)
        Me.C1FGSorties.Name = "C1FGSorties"
        Me.C1FGSorties.Rows.Count = 1
        Me.C1FGSorties.Rows.DefaultSize = 19
        Me.C1FGSorties.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGSorties.Size = New System.Drawing.Size(480, 327)
        Me.C1FGSorties.TabIndex = 40
        '
        'C1FGInterv
        '
        Me.C1FGInterv.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGInterv.AllowEditing = False
        Me.C1FGInterv.AutoGenerateColumns = False
        Me.C1FGInterv.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGInterv.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{" &
    "Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGInterv.Location = New System.Drawing.Point(4, 40)
        Me.C1FGInterv.Name = "C1FGInterv"
        Me.C1FGInterv.Rows.Count = 1
        Me.C1FGInterv.Rows.DefaultSize = 19
        Me.C1FGInterv.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGInterv.Size = New System.Drawing.Size(327, 419)
        Me.C1FGInterv.TabIndex = 39
        '
        'FrmIntervenants
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(838, 462)
        Me.ControlBox = False
        Me.Controls.Add(Me.C1FGInterv)
        Me.Controls.Add(Me.TabCInterv)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.TlbInterv)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(8, 8)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmIntervenants"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraInterv0.ResumeLayout(False)
        Me.FraInterv0.PerformLayout()
        CType(Me.C1Cbo_Service, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Chef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Cbo_Categ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlbInterv.ResumeLayout(False)
        Me.TlbInterv.PerformLayout()
        Me.TabCInterv.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.C1FGSorties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FGInterv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabCInterv As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Public WithEvents LblInterv5 As Label
    Public WithEvents LblInterv4 As Label
    Friend WithEvents C1FGInterv As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1FGSorties As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents chkPilote As CheckBox
    Public WithEvents chkChef As CheckBox
    Friend WithEvents RdbFemme As RadioButton
    Friend WithEvents RdbHomme As RadioButton
    Friend WithEvents C1Cbo_Service As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Chef As C1.Win.C1List.C1Combo
    Friend WithEvents C1Cbo_Categ As C1.Win.C1List.C1Combo
    Public WithEvents TxtNomChef As TextBox
    Friend WithEvents sep4 As ToolStripSeparator
    Friend WithEvents _TlbInterv_Button9 As ToolStripButton
    Public WithEvents TxtEmail As TextBox
    Public WithEvents LblInterv6 As Label
End Class
