<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEnteteSuggest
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
	Public WithEvents TxtSuggest4 As System.Windows.Forms.TextBox
    Public WithEvents TxtSuggest1 As System.Windows.Forms.TextBox
    Public WithEvents TxtSuggest0 As System.Windows.Forms.TextBox
    Public WithEvents TxtSuggest2 As System.Windows.Forms.TextBox
    Public WithEvents TxtSuggest5 As System.Windows.Forms.TextBox
    Public WithEvents lblSuggest3 As System.Windows.Forms.Label
    Public WithEvents lblSuggest4 As System.Windows.Forms.Label
    Public WithEvents lblSuggest5 As System.Windows.Forms.Label
    Public WithEvents lblSuggest1 As System.Windows.Forms.Label
    Public WithEvents lblSuggest0 As System.Windows.Forms.Label
    Public WithEvents lblSuggest2 As System.Windows.Forms.Label
	Public WithEvents FraSuggest As System.Windows.Forms.GroupBox
    Public WithEvents CmdVa1 As System.Windows.Forms.Button
    Public WithEvents CmdVa0 As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEnteteSuggest))
        Me.FraSuggest = New System.Windows.Forms.GroupBox()
        Me.TxtSuggest6 = New System.Windows.Forms.TextBox()
        Me.TxtSuggest3 = New System.Windows.Forms.TextBox()
        Me.lblSuggest6 = New System.Windows.Forms.Label()
        Me.C1Cbo_Em = New C1.Win.C1List.C1Combo()
        Me.TxtSuggest4 = New System.Windows.Forms.TextBox()
        Me.TxtSuggest1 = New System.Windows.Forms.TextBox()
        Me.TxtSuggest0 = New System.Windows.Forms.TextBox()
        Me.TxtSuggest2 = New System.Windows.Forms.TextBox()
        Me.TxtSuggest5 = New System.Windows.Forms.TextBox()
        Me.lblSuggest3 = New System.Windows.Forms.Label()
        Me.lblSuggest4 = New System.Windows.Forms.Label()
        Me.lblSuggest5 = New System.Windows.Forms.Label()
        Me.lblSuggest1 = New System.Windows.Forms.Label()
        Me.lblSuggest0 = New System.Windows.Forms.Label()
        Me.lblSuggest2 = New System.Windows.Forms.Label()
        Me.CmdVa1 = New System.Windows.Forms.Button()
        Me.CmdVa0 = New System.Windows.Forms.Button()
        Me.FraSuggest.SuspendLayout()
        CType(Me.C1Cbo_Em, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FraSuggest
        '
        Me.FraSuggest.BackColor = System.Drawing.SystemColors.Control
        Me.FraSuggest.Controls.Add(Me.TxtSuggest6)
        Me.FraSuggest.Controls.Add(Me.TxtSuggest3)
        Me.FraSuggest.Controls.Add(Me.lblSuggest6)
        Me.FraSuggest.Controls.Add(Me.C1Cbo_Em)
        Me.FraSuggest.Controls.Add(Me.TxtSuggest4)
        Me.FraSuggest.Controls.Add(Me.TxtSuggest1)
        Me.FraSuggest.Controls.Add(Me.TxtSuggest0)
        Me.FraSuggest.Controls.Add(Me.TxtSuggest2)
        Me.FraSuggest.Controls.Add(Me.TxtSuggest5)
        Me.FraSuggest.Controls.Add(Me.lblSuggest3)
        Me.FraSuggest.Controls.Add(Me.lblSuggest4)
        Me.FraSuggest.Controls.Add(Me.lblSuggest5)
        Me.FraSuggest.Controls.Add(Me.lblSuggest1)
        Me.FraSuggest.Controls.Add(Me.lblSuggest0)
        Me.FraSuggest.Controls.Add(Me.lblSuggest2)
        Me.FraSuggest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraSuggest.Location = New System.Drawing.Point(8, 0)
        Me.FraSuggest.Name = "FraSuggest"
        Me.FraSuggest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FraSuggest.Size = New System.Drawing.Size(625, 329)
        Me.FraSuggest.TabIndex = 0
        Me.FraSuggest.TabStop = False
        '
        'TxtSuggest6
        '
        Me.TxtSuggest6.AcceptsReturn = True
        Me.TxtSuggest6.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSuggest6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSuggest6.Enabled = False
        Me.TxtSuggest6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSuggest6.Location = New System.Drawing.Point(316, 44)
        Me.TxtSuggest6.MaxLength = 150
        Me.TxtSuggest6.Name = "TxtSuggest6"
        Me.TxtSuggest6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSuggest6.Size = New System.Drawing.Size(296, 20)
        Me.TxtSuggest6.TabIndex = 23
        '
        'TxtSuggest3
        '
        Me.TxtSuggest3.AcceptsReturn = True
        Me.TxtSuggest3.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSuggest3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSuggest3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSuggest3.Location = New System.Drawing.Point(112, 100)
        Me.TxtSuggest3.MaxLength = 120
        Me.TxtSuggest3.Name = "TxtSuggest3"
        Me.TxtSuggest3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSuggest3.Size = New System.Drawing.Size(500, 20)
        Me.TxtSuggest3.TabIndex = 3
        '
        'lblSuggest6
        '
        Me.lblSuggest6.BackColor = System.Drawing.Color.Transparent
        Me.lblSuggest6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSuggest6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSuggest6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSuggest6.Location = New System.Drawing.Point(8, 100)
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
        Me.C1Cbo_Em.Location = New System.Drawing.Point(112, 44)
        Me.C1Cbo_Em.MatchEntryTimeout = CType(2000, Long)
        Me.C1Cbo_Em.MaxDropDownItems = CType(5, Short)
        Me.C1Cbo_Em.MaxLength = 32767
        Me.C1Cbo_Em.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.C1Cbo_Em.Name = "C1Cbo_Em"
        Me.C1Cbo_Em.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.C1Cbo_Em.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1Cbo_Em.Size = New System.Drawing.Size(200, 21)
        Me.C1Cbo_Em.TabIndex = 1
        Me.C1Cbo_Em.Text = "C1Combo1"
        Me.C1Cbo_Em.PropBag = resources.GetString("C1Cbo_Em.PropBag")
        '
        'TxtSuggest4
        '
        Me.TxtSuggest4.AcceptsReturn = True
        Me.TxtSuggest4.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSuggest4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSuggest4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSuggest4.Location = New System.Drawing.Point(112, 124)
        Me.TxtSuggest4.MaxLength = 0
        Me.TxtSuggest4.Multiline = True
        Me.TxtSuggest4.Name = "TxtSuggest4"
        Me.TxtSuggest4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSuggest4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSuggest4.Size = New System.Drawing.Size(505, 96)
        Me.TxtSuggest4.TabIndex = 4
        '
        'TxtSuggest1
        '
        Me.TxtSuggest1.AcceptsReturn = True
        Me.TxtSuggest1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSuggest1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSuggest1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSuggest1.Location = New System.Drawing.Point(388, 16)
        Me.TxtSuggest1.MaxLength = 255
        Me.TxtSuggest1.Name = "TxtSuggest1"
        Me.TxtSuggest1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSuggest1.Size = New System.Drawing.Size(80, 20)
        Me.TxtSuggest1.TabIndex = 0
        '
        'TxtSuggest0
        '
        Me.TxtSuggest0.AcceptsReturn = True
        Me.TxtSuggest0.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSuggest0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSuggest0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSuggest0.Location = New System.Drawing.Point(112, 16)
        Me.TxtSuggest0.MaxLength = 30
        Me.TxtSuggest0.Name = "TxtSuggest0"
        Me.TxtSuggest0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSuggest0.Size = New System.Drawing.Size(112, 20)
        Me.TxtSuggest0.TabIndex = 1
        '
        'TxtSuggest2
        '
        Me.TxtSuggest2.AcceptsReturn = True
        Me.TxtSuggest2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSuggest2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSuggest2.Enabled = False
        Me.TxtSuggest2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSuggest2.Location = New System.Drawing.Point(112, 72)
        Me.TxtSuggest2.MaxLength = 150
        Me.TxtSuggest2.Name = "TxtSuggest2"
        Me.TxtSuggest2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSuggest2.Size = New System.Drawing.Size(500, 20)
        Me.TxtSuggest2.TabIndex = 2
        '
        'TxtSuggest5
        '
        Me.TxtSuggest5.AcceptsReturn = True
        Me.TxtSuggest5.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSuggest5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSuggest5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtSuggest5.Location = New System.Drawing.Point(112, 224)
        Me.TxtSuggest5.MaxLength = 0
        Me.TxtSuggest5.Multiline = True
        Me.TxtSuggest5.Name = "TxtSuggest5"
        Me.TxtSuggest5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSuggest5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSuggest5.Size = New System.Drawing.Size(505, 96)
        Me.TxtSuggest5.TabIndex = 5
        '
        'lblSuggest3
        '
        Me.lblSuggest3.BackColor = System.Drawing.Color.Transparent
        Me.lblSuggest3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSuggest3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSuggest3.ForeColor = System.Drawing.Color.Blue
        Me.lblSuggest3.Location = New System.Drawing.Point(8, 44)
        Me.lblSuggest3.Name = "lblSuggest3"
        Me.lblSuggest3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSuggest3.Size = New System.Drawing.Size(97, 17)
        Me.lblSuggest3.TabIndex = 21
        Me.lblSuggest3.Text = "Emetteur"
        Me.lblSuggest3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSuggest4
        '
        Me.lblSuggest4.BackColor = System.Drawing.Color.Transparent
        Me.lblSuggest4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSuggest4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSuggest4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSuggest4.Location = New System.Drawing.Point(8, 124)
        Me.lblSuggest4.Name = "lblSuggest4"
        Me.lblSuggest4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSuggest4.Size = New System.Drawing.Size(97, 32)
        Me.lblSuggest4.TabIndex = 18
        Me.lblSuggest4.Text = "Description du problème"
        Me.lblSuggest4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSuggest5
        '
        Me.lblSuggest5.BackColor = System.Drawing.Color.Transparent
        Me.lblSuggest5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSuggest5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSuggest5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSuggest5.Location = New System.Drawing.Point(8, 224)
        Me.lblSuggest5.Name = "lblSuggest5"
        Me.lblSuggest5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSuggest5.Size = New System.Drawing.Size(97, 17)
        Me.lblSuggest5.TabIndex = 16
        Me.lblSuggest5.Text = "Solution proposée"
        Me.lblSuggest5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSuggest1
        '
        Me.lblSuggest1.BackColor = System.Drawing.Color.Transparent
        Me.lblSuggest1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSuggest1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSuggest1.ForeColor = System.Drawing.Color.Blue
        Me.lblSuggest1.Location = New System.Drawing.Point(284, 16)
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
        Me.lblSuggest0.Location = New System.Drawing.Point(8, 16)
        Me.lblSuggest0.Name = "lblSuggest0"
        Me.lblSuggest0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSuggest0.Size = New System.Drawing.Size(97, 17)
        Me.lblSuggest0.TabIndex = 14
        Me.lblSuggest0.Text = "Numéro"
        Me.lblSuggest0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSuggest2
        '
        Me.lblSuggest2.BackColor = System.Drawing.Color.Transparent
        Me.lblSuggest2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSuggest2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSuggest2.ForeColor = System.Drawing.Color.Blue
        Me.lblSuggest2.Location = New System.Drawing.Point(8, 72)
        Me.lblSuggest2.Name = "lblSuggest2"
        Me.lblSuggest2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSuggest2.Size = New System.Drawing.Size(96, 17)
        Me.lblSuggest2.TabIndex = 13
        Me.lblSuggest2.Text = "Chef d'équipe"
        Me.lblSuggest2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CmdVa1
        '
        Me.CmdVa1.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa1.Location = New System.Drawing.Point(360, 336)
        Me.CmdVa1.Name = "CmdVa1"
        Me.CmdVa1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa1.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa1.TabIndex = 7
        Me.CmdVa1.UseVisualStyleBackColor = False
        '
        'CmdVa0
        '
        Me.CmdVa0.BackColor = System.Drawing.SystemColors.Control
        Me.CmdVa0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdVa0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdVa0.Location = New System.Drawing.Point(224, 336)
        Me.CmdVa0.Name = "CmdVa0"
        Me.CmdVa0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdVa0.Size = New System.Drawing.Size(49, 41)
        Me.CmdVa0.TabIndex = 6
        Me.CmdVa0.UseVisualStyleBackColor = False
        '
        'FrmEnteteSuggest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(639, 383)
        Me.ControlBox = False
        Me.Controls.Add(Me.FraSuggest)
        Me.Controls.Add(Me.CmdVa1)
        Me.Controls.Add(Me.CmdVa0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEnteteSuggest"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.FraSuggest.ResumeLayout(False)
        Me.FraSuggest.PerformLayout()
        CType(Me.C1Cbo_Em, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents C1Cbo_Em As C1.Win.C1List.C1Combo
    Public WithEvents TxtSuggest3 As System.Windows.Forms.TextBox
    Public WithEvents lblSuggest6 As System.Windows.Forms.Label
    Public WithEvents TxtSuggest6 As System.Windows.Forms.TextBox
#End Region
End Class
