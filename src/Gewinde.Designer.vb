<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Gewinde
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
	Public TT As System.Windows.Forms.ToolTip
	Public WithEvents GlM As System.Windows.Forms.Button
    Public WithEvents LgM As System.Windows.Forms.Button
    Public WithEvents G As System.Windows.Forms.ComboBox
	Public WithEvents mH As System.Windows.Forms.CheckBox
    Public WithEvents mB As System.Windows.Forms.CheckBox
    Public WithEvents LsT As System.Windows.Forms.RadioButton
	Public WithEvents LgT As System.Windows.Forms.RadioButton
    Public WithEvents vZ As System.Windows.Forms.CheckBox
    Public WithEvents mM As System.Windows.Forms.CheckBox
    Public WithEvents Wahl_A As System.Windows.Forms.ToolStrip
	Public WithEvents GT As System.Windows.Forms.Label
	Public WithEvents SwT As System.Windows.Forms.Label
	Public WithEvents GLT As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Gewinde))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.GlM = New System.Windows.Forms.Button()
        Me.LgM = New System.Windows.Forms.Button()
        Me.G = New System.Windows.Forms.ComboBox()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.LsT = New System.Windows.Forms.RadioButton()
        Me.LgT = New System.Windows.Forms.RadioButton()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.Wahl_A = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl9 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl8 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.GT = New System.Windows.Forms.Label()
        Me.SwT = New System.Windows.Forms.Label()
        Me.GLT = New System.Windows.Forms.Label()
        Me.Lg = New System.Windows.Forms.NumericUpDown()
        Me.GL = New System.Windows.Forms.NumericUpDown()
        Me.Lsw = New System.Windows.Forms.ComboBox()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.L1_G = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_MutterAußen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_BolzenAußen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_MutterKern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_BolzenKern = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_W = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_a = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ls = New System.Windows.Forms.NumericUpDown()
        Me.LsM = New System.Windows.Forms.Button()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.GeWa = New System.Windows.Forms.ListBox()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.GWL = New System.Windows.Forms.ToolStrip()
        Me.GWL_0 = New System.Windows.Forms.ToolStripButton()
        Me.GWL_1 = New System.Windows.Forms.ToolStripButton()
        Me.GWL_2 = New System.Windows.Forms.ToolStripButton()
        Me.GWL_3 = New System.Windows.Forms.ToolStripButton()
        Me.GWL_4 = New System.Windows.Forms.ToolStripButton()
        Me.GWL_5 = New System.Windows.Forms.ToolStripButton()
        Me.GWL_6 = New System.Windows.Forms.ToolStripButton()
        Me.GWL_7 = New System.Windows.Forms.ToolStripButton()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.Wahl_A.SuspendLayout()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Einfügen.SuspendLayout()
        Me.GWL.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'GlM
        '
        Me.GlM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GlM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GlM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GlM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GlM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GlM.Image = CType(resources.GetObject("GlM.Image"), System.Drawing.Image)
        Me.GlM.Location = New System.Drawing.Point(227, 379)
        Me.GlM.Margin = New System.Windows.Forms.Padding(0)
        Me.GlM.Name = "GlM"
        Me.GlM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GlM.Size = New System.Drawing.Size(16, 16)
        Me.GlM.TabIndex = 25
        Me.GlM.TabStop = False
        Me.GlM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.GlM.UseVisualStyleBackColor = False
        '
        'LgM
        '
        Me.LgM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LgM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LgM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LgM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LgM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LgM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LgM.Image = CType(resources.GetObject("LgM.Image"), System.Drawing.Image)
        Me.LgM.Location = New System.Drawing.Point(227, 403)
        Me.LgM.Margin = New System.Windows.Forms.Padding(0)
        Me.LgM.Name = "LgM"
        Me.LgM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LgM.Size = New System.Drawing.Size(16, 16)
        Me.LgM.TabIndex = 24
        Me.LgM.TabStop = False
        Me.LgM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LgM.UseVisualStyleBackColor = False
        '
        'G
        '
        Me.G.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.G.BackColor = System.Drawing.SystemColors.Window
        Me.G.Cursor = System.Windows.Forms.Cursors.Hand
        Me.G.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.G.DropDownWidth = 148
        Me.G.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.G.Location = New System.Drawing.Point(93, 350)
        Me.G.MaxDropDownItems = 20
        Me.G.Name = "G"
        Me.G.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.G.Size = New System.Drawing.Size(153, 21)
        Me.G.TabIndex = 18
        '
        'mH
        '
        Me.mH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mH.Location = New System.Drawing.Point(6, 533)
        Me.mH.Name = "mH"
        Me.mH.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mH.Size = New System.Drawing.Size(239, 16)
        Me.mH.TabIndex = 15
        Me.mH.TabStop = False
        Me.mH.Text = "mH"
        Me.mH.UseVisualStyleBackColor = False
        '
        'mB
        '
        Me.mB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mB.Location = New System.Drawing.Point(6, 513)
        Me.mB.Name = "mB"
        Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mB.Size = New System.Drawing.Size(239, 16)
        Me.mB.TabIndex = 14
        Me.mB.TabStop = False
        Me.mB.Text = "mB"
        Me.mB.UseVisualStyleBackColor = False
        '
        'LsT
        '
        Me.LsT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LsT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LsT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LsT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LsT.Location = New System.Drawing.Point(6, 427)
        Me.LsT.Name = "LsT"
        Me.LsT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LsT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LsT.Size = New System.Drawing.Size(239, 16)
        Me.LsT.TabIndex = 12
        Me.LsT.Text = "Ls"
        Me.LsT.UseVisualStyleBackColor = False
        '
        'LgT
        '
        Me.LgT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LgT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LgT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LgT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LgT.Location = New System.Drawing.Point(6, 402)
        Me.LgT.Name = "LgT"
        Me.LgT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LgT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LgT.Size = New System.Drawing.Size(239, 16)
        Me.LgT.TabIndex = 13
        Me.LgT.Text = "Lg"
        Me.LgT.UseVisualStyleBackColor = False
        '
        'vZ
        '
        Me.vZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.Location = New System.Drawing.Point(6, 495)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vZ.Size = New System.Drawing.Size(239, 16)
        Me.vZ.TabIndex = 4
        Me.vZ.TabStop = False
        Me.vZ.Text = "vZ"
        Me.vZ.UseVisualStyleBackColor = False
        '
        'mM
        '
        Me.mM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mM.Location = New System.Drawing.Point(6, 476)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mM.Size = New System.Drawing.Size(239, 16)
        Me.mM.TabIndex = 3
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'Wahl_A
        '
        Me.Wahl_A.AutoSize = False
        Me.Wahl_A.BackColor = System.Drawing.Color.White
        Me.Wahl_A.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl_A.ImageScalingSize = New System.Drawing.Size(55, 55)
        Me.Wahl_A.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl5, Me.Wahl6, Me.Wahl3, Me.Wahl9, Me.Wahl7, Me.Wahl8, Me.Wahl4})
        Me.Wahl_A.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl_A.Location = New System.Drawing.Point(0, 0)
        Me.Wahl_A.Name = "Wahl_A"
        Me.Wahl_A.Size = New System.Drawing.Size(253, 188)
        Me.Wahl_A.TabIndex = 17
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.BackColor = System.Drawing.Color.Transparent
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Gewinde1
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(60, 60)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.Gewinde2
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(60, 60)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Gewinde5
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(60, 60)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Resources.Gewinde6
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(60, 60)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.Gewinde3
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(60, 60)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl9
        '
        Me.Wahl9.AutoSize = False
        Me.Wahl9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl9.DoubleClickEnabled = True
        Me.Wahl9.Image = My.Resources.Resources.Gewinde3
        Me.Wahl9.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl9.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl9.Name = "Wahl9"
        Me.Wahl9.Size = New System.Drawing.Size(60, 60)
        Me.Wahl9.Tag = "9"
        Me.Wahl9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = My.Resources.Resources.Gewinde7
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(60, 60)
        Me.Wahl7.Tag = "7"
        Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl8
        '
        Me.Wahl8.AutoSize = False
        Me.Wahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl8.DoubleClickEnabled = True
        Me.Wahl8.Image = My.Resources.Resources.Gewinde8
        Me.Wahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl8.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl8.Name = "Wahl8"
        Me.Wahl8.Size = New System.Drawing.Size(60, 60)
        Me.Wahl8.Tag = "8"
        Me.Wahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Gewinde4
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(60, 60)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GT
        '
        Me.GT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GT.Cursor = System.Windows.Forms.Cursors.Default
        Me.GT.Location = New System.Drawing.Point(6, 350)
        Me.GT.Name = "GT"
        Me.GT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GT.Size = New System.Drawing.Size(239, 21)
        Me.GT.TabIndex = 20
        Me.GT.Text = "G"
        Me.GT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SwT
        '
        Me.SwT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SwT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SwT.Cursor = System.Windows.Forms.Cursors.Default
        Me.SwT.Location = New System.Drawing.Point(6, 450)
        Me.SwT.Name = "SwT"
        Me.SwT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SwT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SwT.Size = New System.Drawing.Size(239, 21)
        Me.SwT.TabIndex = 6
        Me.SwT.Text = "Sw"
        Me.SwT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GLT
        '
        Me.GLT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GLT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GLT.Cursor = System.Windows.Forms.Cursors.Default
        Me.GLT.Location = New System.Drawing.Point(6, 378)
        Me.GLT.Name = "GLT"
        Me.GLT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GLT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GLT.Size = New System.Drawing.Size(239, 16)
        Me.GLT.TabIndex = 5
        Me.GLT.Text = "GL"
        Me.GLT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lg
        '
        Me.Lg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg.DecimalPlaces = 2
        Me.Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg.Location = New System.Drawing.Point(93, 402)
        Me.Lg.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Lg.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Lg.Name = "Lg"
        Me.Lg.Size = New System.Drawing.Size(116, 16)
        Me.Lg.TabIndex = 28
        Me.Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lg.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GL
        '
        Me.GL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GL.DecimalPlaces = 2
        Me.GL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GL.Location = New System.Drawing.Point(93, 378)
        Me.GL.Margin = New System.Windows.Forms.Padding(0)
        Me.GL.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.GL.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.GL.Name = "GL"
        Me.GL.Size = New System.Drawing.Size(116, 16)
        Me.GL.TabIndex = 27
        Me.GL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.GL.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Lsw
        '
        Me.Lsw.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lsw.BackColor = System.Drawing.Color.White
        Me.Lsw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lsw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Lsw.DropDownWidth = 250
        Me.Lsw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lsw.Location = New System.Drawing.Point(93, 450)
        Me.Lsw.MaxDropDownItems = 20
        Me.Lsw.Name = "Lsw"
        Me.Lsw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lsw.Size = New System.Drawing.Size(153, 21)
        Me.Lsw.TabIndex = 33
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L1_G, Me.L1_MutterAußen, Me.L1_BolzenAußen, Me.L1_MutterKern, Me.L1_BolzenKern, Me.L1_P, Me.L1_W, Me.L1_a})
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.Location = New System.Drawing.Point(0, 218)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        Me.L2.Size = New System.Drawing.Size(236, 345)
        Me.L2.TabIndex = 50
        '
        'L1_G
        '
        DataGridViewCellStyle1.NullValue = Nothing
        Me.L1_G.DefaultCellStyle = DataGridViewCellStyle1
        Me.L1_G.HeaderText = "G"
        Me.L1_G.Name = "L1_G"
        Me.L1_G.ReadOnly = True
        Me.L1_G.Width = 39
        '
        'L1_MutterAußen
        '
        DataGridViewCellStyle2.NullValue = Nothing
        Me.L1_MutterAußen.DefaultCellStyle = DataGridViewCellStyle2
        Me.L1_MutterAußen.HeaderText = "d"
        Me.L1_MutterAußen.Name = "L1_MutterAußen"
        Me.L1_MutterAußen.ReadOnly = True
        Me.L1_MutterAußen.Width = 37
        '
        'L1_BolzenAußen
        '
        DataGridViewCellStyle3.NullValue = Nothing
        Me.L1_BolzenAußen.DefaultCellStyle = DataGridViewCellStyle3
        Me.L1_BolzenAußen.HeaderText = "d3"
        Me.L1_BolzenAußen.Name = "L1_BolzenAußen"
        Me.L1_BolzenAußen.ReadOnly = True
        Me.L1_BolzenAußen.Width = 43
        '
        'L1_MutterKern
        '
        DataGridViewCellStyle4.NullValue = Nothing
        Me.L1_MutterKern.DefaultCellStyle = DataGridViewCellStyle4
        Me.L1_MutterKern.HeaderText = "d1"
        Me.L1_MutterKern.Name = "L1_MutterKern"
        Me.L1_MutterKern.ReadOnly = True
        Me.L1_MutterKern.Width = 43
        '
        'L1_BolzenKern
        '
        DataGridViewCellStyle5.NullValue = Nothing
        Me.L1_BolzenKern.DefaultCellStyle = DataGridViewCellStyle5
        Me.L1_BolzenKern.HeaderText = "d4"
        Me.L1_BolzenKern.Name = "L1_BolzenKern"
        Me.L1_BolzenKern.ReadOnly = True
        Me.L1_BolzenKern.Width = 43
        '
        'L1_P
        '
        DataGridViewCellStyle6.NullValue = Nothing
        Me.L1_P.DefaultCellStyle = DataGridViewCellStyle6
        Me.L1_P.HeaderText = "P"
        Me.L1_P.Name = "L1_P"
        Me.L1_P.ReadOnly = True
        Me.L1_P.Width = 38
        '
        'L1_W
        '
        Me.L1_W.HeaderText = "W"
        Me.L1_W.Name = "L1_W"
        Me.L1_W.ReadOnly = True
        Me.L1_W.Width = 42
        '
        'L1_a
        '
        DataGridViewCellStyle7.NullValue = "0"
        Me.L1_a.DefaultCellStyle = DataGridViewCellStyle7
        Me.L1_a.HeaderText = "a ≈"
        Me.L1_a.Name = "L1_a"
        Me.L1_a.ReadOnly = True
        Me.L1_a.Width = 46
        '
        'Ls
        '
        Me.Ls.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ls.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Ls.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ls.DecimalPlaces = 2
        Me.Ls.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ls.Location = New System.Drawing.Point(93, 427)
        Me.Ls.Margin = New System.Windows.Forms.Padding(0)
        Me.Ls.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Ls.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Ls.Name = "Ls"
        Me.Ls.Size = New System.Drawing.Size(116, 16)
        Me.Ls.TabIndex = 52
        Me.Ls.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Ls.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LsM
        '
        Me.LsM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LsM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LsM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LsM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LsM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LsM.Image = CType(resources.GetObject("LsM.Image"), System.Drawing.Image)
        Me.LsM.Location = New System.Drawing.Point(227, 427)
        Me.LsM.Margin = New System.Windows.Forms.Padding(0)
        Me.LsM.Name = "LsM"
        Me.LsM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LsM.Size = New System.Drawing.Size(16, 16)
        Me.LsM.TabIndex = 51
        Me.LsM.TabStop = False
        Me.LsM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LsM.UseVisualStyleBackColor = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Location = New System.Drawing.Point(0, 591)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(494, 25)
        Me.mnuTS.TabIndex = 75
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsOK.Size = New System.Drawing.Size(23, 25)
        Me.mnuTsOK.Text = "OK"
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.GeWa)
        Me.SC1.Panel1.Controls.Add(Me.Einfügen)
        Me.SC1.Panel1.Controls.Add(Me.Wahl_A)
        Me.SC1.Panel1.Controls.Add(Me.Ls)
        Me.SC1.Panel1.Controls.Add(Me.LsM)
        Me.SC1.Panel1.Controls.Add(Me.mM)
        Me.SC1.Panel1.Controls.Add(Me.vZ)
        Me.SC1.Panel1.Controls.Add(Me.Lsw)
        Me.SC1.Panel1.Controls.Add(Me.mB)
        Me.SC1.Panel1.Controls.Add(Me.mH)
        Me.SC1.Panel1.Controls.Add(Me.Lg)
        Me.SC1.Panel1.Controls.Add(Me.G)
        Me.SC1.Panel1.Controls.Add(Me.GL)
        Me.SC1.Panel1.Controls.Add(Me.LgM)
        Me.SC1.Panel1.Controls.Add(Me.GlM)
        Me.SC1.Panel1.Controls.Add(Me.GLT)
        Me.SC1.Panel1.Controls.Add(Me.SwT)
        Me.SC1.Panel1.Controls.Add(Me.GT)
        Me.SC1.Panel1.Controls.Add(Me.LgT)
        Me.SC1.Panel1.Controls.Add(Me.LsT)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.GWL)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(494, 591)
        Me.SC1.SplitterDistance = 253
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 78
        '
        'GeWa
        '
        Me.GeWa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GeWa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GeWa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GeWa.FormattingEnabled = True
        Me.GeWa.Location = New System.Drawing.Point(0, 189)
        Me.GeWa.Name = "GeWa"
        Me.GeWa.Size = New System.Drawing.Size(253, 143)
        Me.GeWa.TabIndex = 82
        '
        'Einfügen
        '
        Me.Einfügen.Controls.Add(Me.aB2)
        Me.Einfügen.Controls.Add(Me.aB0)
        Me.Einfügen.Controls.Add(Me.aB1)
        Me.Einfügen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Einfügen.Location = New System.Drawing.Point(0, 531)
        Me.Einfügen.Name = "Einfügen"
        Me.Einfügen.Size = New System.Drawing.Size(253, 60)
        Me.Einfügen.TabIndex = 80
        '
        'aB2
        '
        Me.aB2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aB2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.aB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aB2.FlatAppearance.BorderSize = 0
        Me.aB2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.aB2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.aB2.Location = New System.Drawing.Point(6, 41)
        Me.aB2.Margin = New System.Windows.Forms.Padding(0)
        Me.aB2.Name = "aB2"
        Me.aB2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.aB2.Size = New System.Drawing.Size(239, 16)
        Me.aB2.TabIndex = 79
        Me.aB2.Text = "aB2"
        Me.aB2.UseVisualStyleBackColor = False
        '
        'aB0
        '
        Me.aB0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aB0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aB0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.aB0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aB0.FlatAppearance.BorderSize = 0
        Me.aB0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.aB0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.aB0.Location = New System.Drawing.Point(6, 0)
        Me.aB0.Margin = New System.Windows.Forms.Padding(0)
        Me.aB0.Name = "aB0"
        Me.aB0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.aB0.Size = New System.Drawing.Size(239, 16)
        Me.aB0.TabIndex = 77
        Me.aB0.Text = "aB0"
        Me.aB0.UseVisualStyleBackColor = False
        '
        'aB1
        '
        Me.aB1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aB1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.aB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aB1.FlatAppearance.BorderSize = 0
        Me.aB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.aB1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.aB1.Location = New System.Drawing.Point(6, 20)
        Me.aB1.Margin = New System.Windows.Forms.Padding(0)
        Me.aB1.Name = "aB1"
        Me.aB1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.aB1.Size = New System.Drawing.Size(239, 16)
        Me.aB1.TabIndex = 78
        Me.aB1.Text = "aB1"
        Me.aB1.UseVisualStyleBackColor = False
        '
        'GWL
        '
        Me.GWL.AutoSize = False
        Me.GWL.BackColor = System.Drawing.Color.White
        Me.GWL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GWL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GWL.GripMargin = New System.Windows.Forms.Padding(0)
        Me.GWL.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.GWL.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.GWL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GWL_0, Me.GWL_1, Me.GWL_2, Me.GWL_3, Me.GWL_4, Me.GWL_5, Me.GWL_6, Me.GWL_7})
        Me.GWL.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.GWL.Location = New System.Drawing.Point(0, 563)
        Me.GWL.Name = "GWL"
        Me.GWL.Padding = New System.Windows.Forms.Padding(0)
        Me.GWL.Size = New System.Drawing.Size(236, 28)
        Me.GWL.TabIndex = 77
        '
        'GWL_0
        '
        Me.GWL_0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GWL_0.Image = My.Resources.Resources.Gewinde_00
        Me.GWL_0.ImageTransparentColor = System.Drawing.Color.White
        Me.GWL_0.Margin = New System.Windows.Forms.Padding(0)
        Me.GWL_0.Name = "GWL_0"
        Me.GWL_0.Size = New System.Drawing.Size(28, 28)
        Me.GWL_0.Tag = "0"
        '
        'GWL_1
        '
        Me.GWL_1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GWL_1.Image = My.Resources.Resources.Gewinde_01
        Me.GWL_1.ImageTransparentColor = System.Drawing.Color.White
        Me.GWL_1.Margin = New System.Windows.Forms.Padding(0)
        Me.GWL_1.Name = "GWL_1"
        Me.GWL_1.Size = New System.Drawing.Size(28, 28)
        Me.GWL_1.Tag = "1"
        '
        'GWL_2
        '
        Me.GWL_2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GWL_2.Image = My.Resources.Resources.Gewinde_02
        Me.GWL_2.ImageTransparentColor = System.Drawing.Color.White
        Me.GWL_2.Margin = New System.Windows.Forms.Padding(0)
        Me.GWL_2.Name = "GWL_2"
        Me.GWL_2.Size = New System.Drawing.Size(28, 28)
        Me.GWL_2.Tag = "2"
        '
        'GWL_3
        '
        Me.GWL_3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GWL_3.Image = My.Resources.Resources.Gewinde_03
        Me.GWL_3.ImageTransparentColor = System.Drawing.Color.White
        Me.GWL_3.Margin = New System.Windows.Forms.Padding(0)
        Me.GWL_3.Name = "GWL_3"
        Me.GWL_3.Size = New System.Drawing.Size(28, 28)
        Me.GWL_3.Tag = "3"
        '
        'GWL_4
        '
        Me.GWL_4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GWL_4.Image = My.Resources.Resources.Gewinde_04
        Me.GWL_4.ImageTransparentColor = System.Drawing.Color.White
        Me.GWL_4.Margin = New System.Windows.Forms.Padding(0)
        Me.GWL_4.Name = "GWL_4"
        Me.GWL_4.Size = New System.Drawing.Size(28, 28)
        Me.GWL_4.Tag = "4"
        '
        'GWL_5
        '
        Me.GWL_5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GWL_5.Image = My.Resources.Resources.Gewinde_05
        Me.GWL_5.ImageTransparentColor = System.Drawing.Color.White
        Me.GWL_5.Margin = New System.Windows.Forms.Padding(0)
        Me.GWL_5.Name = "GWL_5"
        Me.GWL_5.Size = New System.Drawing.Size(28, 28)
        Me.GWL_5.Tag = "5"
        '
        'GWL_6
        '
        Me.GWL_6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GWL_6.Image = My.Resources.Resources.Gewinde_06
        Me.GWL_6.ImageTransparentColor = System.Drawing.Color.White
        Me.GWL_6.Margin = New System.Windows.Forms.Padding(0)
        Me.GWL_6.Name = "GWL_6"
        Me.GWL_6.Size = New System.Drawing.Size(28, 28)
        Me.GWL_6.Tag = "6"
        '
        'GWL_7
        '
        Me.GWL_7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GWL_7.Image = My.Resources.Resources.Gewinde_07
        Me.GWL_7.ImageTransparentColor = System.Drawing.Color.White
        Me.GWL_7.Margin = New System.Windows.Forms.Padding(0)
        Me.GWL_7.Name = "GWL_7"
        Me.GWL_7.Size = New System.Drawing.Size(28, 28)
        Me.GWL_7.Tag = "7"
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(236, 218)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 30
        Me.InfoBild.TabStop = False
        '
        'Gewinde
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(494, 616)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Gewinde"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Gewinde"
        Me.Wahl_A.ResumeLayout(False)
        Me.Wahl_A.PerformLayout()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Einfügen.ResumeLayout(False)
        Me.GWL.ResumeLayout(False)
        Me.GWL.PerformLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents Lg As System.Windows.Forms.NumericUpDown
	Friend WithEvents GL As System.Windows.Forms.NumericUpDown
    Friend WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl8 As System.Windows.Forms.ToolStripButton
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents Lsw As System.Windows.Forms.ComboBox
	Friend WithEvents L2 As System.Windows.Forms.DataGridView
	Friend WithEvents Ls As System.Windows.Forms.NumericUpDown
    Public WithEvents LsM As System.Windows.Forms.Button
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GWL As System.Windows.Forms.ToolStrip
    Friend WithEvents GWL_0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GWL_1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GWL_2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GWL_3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GWL_4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GWL_5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GWL_6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GWL_7 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Einfügen As System.Windows.Forms.Panel
    Public WithEvents aB2 As System.Windows.Forms.RadioButton
    Public WithEvents aB0 As System.Windows.Forms.RadioButton
    Public WithEvents aB1 As System.Windows.Forms.RadioButton
    Friend WithEvents GeWa As System.Windows.Forms.ListBox
    Friend WithEvents L1_G As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_MutterAußen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_BolzenAußen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_MutterKern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_BolzenKern As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_P As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_W As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_a As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
