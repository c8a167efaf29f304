<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmUtilisateurs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmUtilisateurs))
        Me.TlbUtil = New System.Windows.Forms.ToolStrip()
        Me._TlbInterv_Button1 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInterv_Button2 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button3 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInterv_Button4 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button5 = New System.Windows.Forms.ToolStripButton()
        Me._TlbInterv_Button6 = New System.Windows.Forms.ToolStripSeparator()
        Me._TlbInterv_Button7 = New System.Windows.Forms.ToolStripButton()
        Me.C1FGUtilisateurs = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.FraInterv0 = New System.Windows.Forms.GroupBox()
        Me.TxtNomChef = New System.Windows.Forms.TextBox()
        Me.C1Cbo_Em = New C1.Win.C1List.C1Combo()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CmdFI = New System.Windows.Forms.Button()
        Me.TxtUtil5 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ChkDr2 = New System.Windows.Forms.CheckBox()
        Me.ChkDr1 = New System.Windows.Forms.CheckBox()
        Me.ChkDr0 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtUtil4 = New System.Windows.Forms.TextBox()
        Me.TxtUtil3 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtUtil2 = New System.Windows.Forms.TextBox()
        Me.TxtUtil0 = New System.Windows.Forms.TextBox()
        Me.TxtUtil1 = New System.Windows.Forms.TextBox()
        Me.LblInterv2 = New System.Windows.Forms.Label()
        Me.LblInterv1 = New System.Windows.Forms.Label()
        Me.LblInterv0 = New System.Windows.Forms.Label()
        Me.CmdVA0 = New System.Windows.Forms.Button()
        Me.CmdVA1 = New System.Windows.Forms.Button()
        Me.TlbUtil.SuspendLayout()
        CType(Me.C1FGUtilisateurs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraInterv0.SuspendLayout()
        CType(Me.C1Cbo_Em, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlbUtil
        '
        Me.TlbUtil.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlbUtil.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._TlbInterv_Button1, Me._TlbInterv_Button2, Me._TlbInterv_Button3, Me._TlbInterv_Button4, Me._TlbInterv_Button5, Me._TlbInterv_Button6, Me._TlbInterv_Button7})
        Me.TlbUtil.Location = New System.Drawing.Point(0, 0)
        Me.TlbUtil.Name = "TlbUtil"
        Me.TlbUtil.Size = New System.Drawing.Size(807, 25)
        Me.TlbUtil.TabIndex = 8
        '
        '_TlbInterv_Button1
        '
        Me._TlbInterv_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button1.Name = "_TlbInterv_Button1"
        Me._TlbInterv_Button1.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInterv_Button2
        '
        Me._TlbInterv_Button2.Name = "_TlbInterv_Button2"
        Me._TlbInterv_Button2.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button3
        '
        Me._TlbInterv_Button3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button3.Name = "_TlbInterv_Button3"
        Me._TlbInterv_Button3.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInterv_Button4
        '
        Me._TlbInterv_Button4.Name = "_TlbInterv_Button4"
        Me._TlbInterv_Button4.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button5
        '
        Me._TlbInterv_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button5.Name = "_TlbInterv_Button5"
        Me._TlbInterv_Button5.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '_TlbInterv_Button6
        '
        Me._TlbInterv_Button6.Name = "_TlbInterv_Button6"
        Me._TlbInterv_Button6.Size = New System.Drawing.Size(6, 25)
        '
        '_TlbInterv_Button7
        '
        Me._TlbInterv_Button7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me._TlbInterv_Button7.Name = "_TlbInterv_Button7"
        Me._TlbInterv_Button7.Size = New System.Drawing.Size(23, 22)
        Me._TlbInterv_Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'C1FGUtilisateurs
        '
        Me.C1FGUtilisateurs.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.C1FGUtilisateurs.AllowEditing = False
        Me.C1FGUtilisateurs.AutoGenerateColumns = False
        Me.C1FGUtilisateurs.AutoSearch = C1.Win.C1FlexGrid.AutoSearchEnum.FromTop
        Me.C1FGUtilisateurs.ColumnInfo = "3,0,0,0,0,95,Columns:0{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "1{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Style:""DataType:System.String;TextAlign:LeftCenter;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.C1FGUtilisateurs.Location = New System.Drawing.Point(4, 44)
        Me.C1FGUtilisateurs.Name = "C1FGUtilisateurs"
        Me.C1FGUtilisateurs.Rows.Count = 1
        Me.C1FGUtilisateurs.Rows.DefaultSize = 19
        Me.C1FGUtilisateurs.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.C1FGUtilisateurs.Size = New System.Drawing.Size(312, 415)
        Me.C1FGUtilisateurs.TabIndex = 40
        '
        'FraInterv0
        '
        Me.FraInterv0.BackColor = System.Drawing.SystemColors.Control
        Me.FraInterv0.Controls.Add(Me.TxtNomChef)
        Me.FraInterv0.Controls.Add(Me.C1Cbo_Em)
        Me.FraInterv0.Controls.Add(Me.Label5)
        Me.FraInterv0.Controls.Add(Me.CmdFI)
        Me.FraInterv0.Controls.Add(Me.TxtUtil5)
        Me.FraInterv0.Controls.Add(Me.Label4)
        Me.FraInterv0.Controls.Add(Me.ChkDr2)
        Me.FraInterv0.Controls.Add(Me.ChkDr1)
        Me.FraInterv0.Controls.Add(Me.ChkDr0)
        Me.FraInterv0.Controls.Add(Me.Label3)
        Me.FraInterv0.Controls.Add(Me.TxtUtil4)
        Me.FraInterv0.Controls.Add(Me.TxtUtil3)
        Me.FraInterv0.Controls.Add(Me.Label2)
        Me.FraInterv0.Controls.Add(Me.Label1)
        Me.FraInterv0.Controls.Add(Me.TxtUtil2)
        Me.FraInterv0.Controls.Add(Me.TxtUtil0)
        Me.FraInterv0.Controls.Add(Me.TxtUtil1)
        Me.FraInterv0.Controls.Add(Me.LblInterv2)
        Me.FraInterv0.Controls.Add(Me.LblInterv1)
        Me.FraInterv0.Controls.Add(Me.LblInterv0)
        Me.FraInterv0.Enabled = False
        Me.FraInterv0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraInterv0.Location = New System.Drawing.Point(320, 44)
        Me.FraInterv0.Name = "FraInterv0"
        Me.FraInterv0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraInterv0.Size = New System.Drawing.Size(481, 336)
        Me.FraInterv0.TabIndex = 41
        Me.FraInterv0.TabStop = False
        '
        'TxtNomChef
        '
        Me.TxtNomChef.AcceptsReturn = True
        Me.TxtNomChef.BackColor = System.Drawing.SystemColors.Window
        Me.TxtNomChef.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNomChef.Enabled = False
        Me.TxtNomChef.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNomChef.Location = New System.Drawing.Point(112, 300)
        Me.TxtNomChef.MaxLength = 150
        Me.TxtNomChef.Name = "TxtNomChef"
        Me.TxtNomChef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNomChef.Size = New System.Drawing.Size(296, 20)
        Me.TxtNomChef.TabIndex = 37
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
        Me.C1Cbo_Em.Location = New System.Drawing.Point(112, 268)
        Me.C1Cbo_Em.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Em.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Em.MaxLength = 32767
        Me.C1Cbo_Em.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Em.Name = "C1Cbo_Em"
        Me.C1Cbo_Em.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Em.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Em.Size = New System.Drawing.Size(336, 21)
        Me.C1Cbo_Em.TabIndex = 36
        Me.C1Cbo_Em.Text = "C1Combo1"
        Me.C1Cbo_Em.PropBag = resources.GetString("C1Cbo_Em.PropBag")
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(8, 268)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(97, 17)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Chef d'équipe"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdFI
        '
        Me.CmdFI.BackColor = System.Drawing.SystemColors.Control
        Me.CmdFI.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFI.Location = New System.Drawing.Point(452, 236)
        Me.CmdFI.Name = "CmdFI"
        Me.CmdFI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdFI.Size = New System.Drawing.Size(24, 20)
        Me.CmdFI.TabIndex = 34
        Me.CmdFI.Text = "..."
        Me.CmdFI.UseVisualStyleBackColor = False
        '
        'TxtUtil5
        '
        Me.TxtUtil5.AcceptsReturn = True
        Me.TxtUtil5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUtil5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUtil5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtUtil5.Location = New System.Drawing.Point(112, 236)
        Me.TxtUtil5.MaxLength = 250
        Me.TxtUtil5.Name = "TxtUtil5"
        Me.TxtUtil5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUtil5.Size = New System.Drawing.Size(336, 20)
        Me.TxtUtil5.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(8, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(97, 17)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Répertoire"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ChkDr2
        '
        Me.ChkDr2.AutoSize = True
        Me.ChkDr2.Location = New System.Drawing.Point(120, 212)
        Me.ChkDr2.Name = "ChkDr2"
        Me.ChkDr2.Size = New System.Drawing.Size(58, 17)
        Me.ChkDr2.TabIndex = 31
        Me.ChkDr2.Text = "Projets"
        Me.ChkDr2.UseVisualStyleBackColor = True
        '
        'ChkDr1
        '
        Me.ChkDr1.AutoSize = True
        Me.ChkDr1.Location = New System.Drawing.Point(120, 188)
        Me.ChkDr1.Name = "ChkDr1"
        Me.ChkDr1.Size = New System.Drawing.Size(84, 17)
        Me.ChkDr1.TabIndex = 30
        Me.ChkDr1.Text = "Suggestions"
        Me.ChkDr1.UseVisualStyleBackColor = True
        '
        'ChkDr0
        '
        Me.ChkDr0.AutoSize = True
        Me.ChkDr0.Location = New System.Drawing.Point(120, 164)
        Me.ChkDr0.Name = "ChkDr0"
        Me.ChkDr0.Size = New System.Drawing.Size(79, 17)
        Me.ChkDr0.TabIndex = 29
        Me.ChkDr0.Text = "Paramètres"
        Me.ChkDr0.UseVisualStyleBackColor = True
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
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Droits"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtUtil4
        '
        Me.TxtUtil4.AcceptsReturn = True
        Me.TxtUtil4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUtil4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUtil4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtUtil4.Location = New System.Drawing.Point(112, 124)
        Me.TxtUtil4.MaxLength = 50
        Me.TxtUtil4.Name = "TxtUtil4"
        Me.TxtUtil4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUtil4.Size = New System.Drawing.Size(360, 20)
        Me.TxtUtil4.TabIndex = 27
        '
        'TxtUtil3
        '
        Me.TxtUtil3.AcceptsReturn = True
        Me.TxtUtil3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUtil3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUtil3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtUtil3.Location = New System.Drawing.Point(112, 96)
        Me.TxtUtil3.MaxLength = 20
        Me.TxtUtil3.Name = "TxtUtil3"
        Me.TxtUtil3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtUtil3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUtil3.Size = New System.Drawing.Size(232, 20)
        Me.TxtUtil3.TabIndex = 26
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(8, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(97, 17)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "email"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(8, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(97, 17)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Mot de passe"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TxtUtil2
        '
        Me.TxtUtil2.AcceptsReturn = True
        Me.TxtUtil2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUtil2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUtil2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtUtil2.Location = New System.Drawing.Point(112, 64)
        Me.TxtUtil2.MaxLength = 50
        Me.TxtUtil2.Name = "TxtUtil2"
        Me.TxtUtil2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUtil2.Size = New System.Drawing.Size(360, 20)
        Me.TxtUtil2.TabIndex = 5
        '
        'TxtUtil0
        '
        Me.TxtUtil0.AcceptsReturn = True
        Me.TxtUtil0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUtil0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUtil0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtUtil0.Location = New System.Drawing.Point(112, 16)
        Me.TxtUtil0.MaxLength = 30
        Me.TxtUtil0.Name = "TxtUtil0"
        Me.TxtUtil0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUtil0.Size = New System.Drawing.Size(264, 20)
        Me.TxtUtil0.TabIndex = 2
        '
        'TxtUtil1
        '
        Me.TxtUtil1.AcceptsReturn = True
        Me.TxtUtil1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtUtil1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUtil1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtUtil1.Location = New System.Drawing.Point(112, 40)
        Me.TxtUtil1.MaxLength = 50
        Me.TxtUtil1.Name = "TxtUtil1"
        Me.TxtUtil1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUtil1.Size = New System.Drawing.Size(360, 20)
        Me.TxtUtil1.TabIndex = 4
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
        Me.LblInterv0.Text = "Identifiant"
        Me.LblInterv0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVA0
        '
        Me.CmdVA0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA0.Location = New System.Drawing.Point(484, 404)
        Me.CmdVA0.Name = "CmdVA0"
        Me.CmdVA0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA0.TabIndex = 42
        Me.CmdVA0.UseVisualStyleBackColor = False
        Me.CmdVA0.Visible = False
        '
        'CmdVA1
        '
        Me.CmdVA1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVA1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVA1.Location = New System.Drawing.Point(564, 404)
        Me.CmdVA1.Name = "CmdVA1"
        Me.CmdVA1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVA1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVA1.TabIndex = 43
        Me.CmdVA1.UseVisualStyleBackColor = False
        Me.CmdVA1.Visible = False
        '
        'FrmUtilisateurs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 463)
        Me.Controls.Add(Me.CmdVA0)
        Me.Controls.Add(Me.CmdVA1)
        Me.Controls.Add(Me.FraInterv0)
        Me.Controls.Add(Me.C1FGUtilisateurs)
        Me.Controls.Add(Me.TlbUtil)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmUtilisateurs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilisateurs"
        Me.TlbUtil.ResumeLayout(False)
        Me.TlbUtil.PerformLayout()
        CType(Me.C1FGUtilisateurs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraInterv0.ResumeLayout(False)
        Me.FraInterv0.PerformLayout()
        CType(Me.C1Cbo_Em, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TlbUtil As System.Windows.Forms.ToolStrip
    Public WithEvents _TlbInterv_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbInterv_Button2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbInterv_Button3 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbInterv_Button4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbInterv_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents _TlbInterv_Button6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _TlbInterv_Button7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents C1FGUtilisateurs As C1.Win.C1FlexGrid.C1FlexGrid
    Public WithEvents FraInterv0 As System.Windows.Forms.GroupBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents TxtUtil4 As System.Windows.Forms.TextBox
    Public WithEvents TxtUtil3 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents TxtUtil2 As System.Windows.Forms.TextBox
    Public WithEvents TxtUtil0 As System.Windows.Forms.TextBox
    Public WithEvents TxtUtil1 As System.Windows.Forms.TextBox
    Public WithEvents LblInterv2 As System.Windows.Forms.Label
    Public WithEvents LblInterv1 As System.Windows.Forms.Label
    Public WithEvents LblInterv0 As System.Windows.Forms.Label
    Friend WithEvents ChkDr2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDr1 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDr0 As System.Windows.Forms.CheckBox
    Public WithEvents CmdVA0 As System.Windows.Forms.Button
    Public WithEvents CmdVA1 As System.Windows.Forms.Button
    Public WithEvents TxtUtil5 As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents CmdFI As System.Windows.Forms.Button
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents C1Cbo_Em As C1.Win.C1List.C1Combo
    Public WithEvents TxtNomChef As System.Windows.Forms.TextBox
End Class
