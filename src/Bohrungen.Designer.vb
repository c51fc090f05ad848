<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bohrungen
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
	Public WithEvents InfoBild As System.Windows.Forms.PictureBox
	Public WithEvents mH As System.Windows.Forms.CheckBox
	Public WithEvents mB As System.Windows.Forms.CheckBox
	Public WithEvents Ls1T As System.Windows.Forms.RadioButton
	Public WithEvents Lg1T As System.Windows.Forms.RadioButton
	Public WithEvents vZ As System.Windows.Forms.CheckBox
	Public WithEvents mM As System.Windows.Forms.CheckBox
	Public WithEvents Wahl As System.Windows.Forms.ToolStrip
	Public WithEvents D1T As System.Windows.Forms.Label
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bohrungen))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.Ls1T = New System.Windows.Forms.RadioButton()
        Me.Lg1T = New System.Windows.Forms.RadioButton()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl9 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl8 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl10 = New System.Windows.Forms.ToolStripButton()
        Me.D1T = New System.Windows.Forms.Label()
        Me.D1 = New System.Windows.Forms.NumericUpDown()
        Me.Lg1 = New System.Windows.Forms.NumericUpDown()
        Me.D2 = New System.Windows.Forms.NumericUpDown()
        Me.D2T = New System.Windows.Forms.Label()
        Me.Ls1 = New System.Windows.Forms.NumericUpDown()
        Me.Lg2 = New System.Windows.Forms.NumericUpDown()
        Me.Sw1T = New System.Windows.Forms.Label()
        Me.Sw1 = New System.Windows.Forms.ComboBox()
        Me.Sw2 = New System.Windows.Forms.ComboBox()
        Me.Sw2T = New System.Windows.Forms.Label()
        Me.D1M = New System.Windows.Forms.Button()
        Me.Lg1M = New System.Windows.Forms.Button()
        Me.Ls1M = New System.Windows.Forms.Button()
        Me.Lg2M = New System.Windows.Forms.Button()
        Me.D2M = New System.Windows.Forms.Button()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.Ls2M = New System.Windows.Forms.Button()
        Me.Ls2 = New System.Windows.Forms.NumericUpDown()
        Me.Ls2T = New System.Windows.Forms.RadioButton()
        Me.Lg2T = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.T2 = New System.Windows.Forms.ComboBox()
        Me.T2T = New System.Windows.Forms.Label()
        Me.T1 = New System.Windows.Forms.ComboBox()
        Me.T1T = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.REIHE_2 = New System.Windows.Forms.RadioButton()
        Me.REIHE_1 = New System.Windows.Forms.RadioButton()
        Me.REIHE_0 = New System.Windows.Forms.RadioButton()
        Me.DatenKopieren = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Wahl.SuspendLayout()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ls1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ls2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Einfügen.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'mH
        '
        Me.mH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mH.Location = New System.Drawing.Point(6, 349)
        Me.mH.Margin = New System.Windows.Forms.Padding(1)
        Me.mH.Name = "mH"
        Me.mH.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mH.Size = New System.Drawing.Size(318, 16)
        Me.mH.TabIndex = 16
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
        Me.mB.Location = New System.Drawing.Point(6, 330)
        Me.mB.Margin = New System.Windows.Forms.Padding(1)
        Me.mB.Name = "mB"
        Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mB.Size = New System.Drawing.Size(318, 16)
        Me.mB.TabIndex = 15
        Me.mB.TabStop = False
        Me.mB.Text = "mB"
        Me.mB.UseVisualStyleBackColor = False
        '
        'Ls1T
        '
        Me.Ls1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ls1T.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Ls1T.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ls1T.FlatAppearance.BorderSize = 0
        Me.Ls1T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ls1T.Location = New System.Drawing.Point(0, 37)
        Me.Ls1T.Margin = New System.Windows.Forms.Padding(0)
        Me.Ls1T.Name = "Ls1T"
        Me.Ls1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ls1T.Size = New System.Drawing.Size(156, 17)
        Me.Ls1T.TabIndex = 13
        Me.Ls1T.Text = "Ls1"
        Me.Ls1T.UseVisualStyleBackColor = False
        '
        'Lg1T
        '
        Me.Lg1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lg1T.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Lg1T.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg1T.FlatAppearance.BorderSize = 0
        Me.Lg1T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lg1T.Location = New System.Drawing.Point(0, 5)
        Me.Lg1T.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg1T.Name = "Lg1T"
        Me.Lg1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Lg1T.Size = New System.Drawing.Size(156, 17)
        Me.Lg1T.TabIndex = 14
        Me.Lg1T.Text = "Lg1"
        Me.Lg1T.UseVisualStyleBackColor = False
        '
        'vZ
        '
        Me.vZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.Location = New System.Drawing.Point(6, 311)
        Me.vZ.Margin = New System.Windows.Forms.Padding(1)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vZ.Size = New System.Drawing.Size(318, 16)
        Me.vZ.TabIndex = 5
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
        Me.mM.Location = New System.Drawing.Point(6, 292)
        Me.mM.Margin = New System.Windows.Forms.Padding(1)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mM.Size = New System.Drawing.Size(318, 16)
        Me.mM.TabIndex = 4
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.White
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(60, 60)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl4, Me.Wahl5, Me.Wahl6, Me.Wahl3, Me.Wahl9, Me.Wahl8, Me.Wahl7, Me.Wahl10})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(330, 131)
        Me.Wahl.TabIndex = 3
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Bohrung1
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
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
        Me.Wahl2.Image = My.Resources.Resources.Bohrung2
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(60, 60)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Bohrung4
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(60, 60)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Bohrung5
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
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
        Me.Wahl6.Image = My.Resources.Resources.Bohrung6
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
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
        Me.Wahl3.Image = My.Resources.Resources.Bohrung3
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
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
        Me.Wahl9.Image = My.Resources.Resources.Bohrung3
        Me.Wahl9.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl9.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
        Me.Wahl9.Name = "Wahl9"
        Me.Wahl9.Size = New System.Drawing.Size(60, 60)
        Me.Wahl9.Tag = "9"
        Me.Wahl9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl8
        '
        Me.Wahl8.AutoSize = False
        Me.Wahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl8.DoubleClickEnabled = True
        Me.Wahl8.Image = My.Resources.Resources.Bohrung8
        Me.Wahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl8.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
        Me.Wahl8.Name = "Wahl8"
        Me.Wahl8.Size = New System.Drawing.Size(60, 60)
        Me.Wahl8.Tag = "8"
        Me.Wahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.BackColor = System.Drawing.Color.Transparent
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = My.Resources.Resources.Bohrung7
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(60, 60)
        Me.Wahl7.Tag = "7"
        Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl10
        '
        Me.Wahl10.AutoSize = False
        Me.Wahl10.BackColor = System.Drawing.Color.Transparent
        Me.Wahl10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl10.DoubleClickEnabled = True
        Me.Wahl10.Image = My.Resources.Resources.Bohrung7
        Me.Wahl10.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl10.Margin = New System.Windows.Forms.Padding(4, 1, 1, 1)
        Me.Wahl10.Name = "Wahl10"
        Me.Wahl10.Size = New System.Drawing.Size(60, 60)
        Me.Wahl10.Tag = "10"
        Me.Wahl10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'D1T
        '
        Me.D1T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.D1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.D1T.Location = New System.Drawing.Point(6, 142)
        Me.D1T.Name = "D1T"
        Me.D1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D1T.Size = New System.Drawing.Size(156, 16)
        Me.D1T.TabIndex = 6
        Me.D1T.Text = "D1"
        Me.D1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'D1
        '
        Me.D1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.D1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.D1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D1.DecimalPlaces = 2
        Me.D1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1.Location = New System.Drawing.Point(61, 142)
        Me.D1.Margin = New System.Windows.Forms.Padding(0)
        Me.D1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.D1.Minimum = New Decimal(New Integer() {2, 0, 0, 131072})
        Me.D1.Name = "D1"
        Me.D1.Size = New System.Drawing.Size(72, 16)
        Me.D1.TabIndex = 21
        Me.D1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.D1.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'Lg1
        '
        Me.Lg1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg1.DecimalPlaces = 2
        Me.Lg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg1.Location = New System.Drawing.Point(55, 5)
        Me.Lg1.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Lg1.Name = "Lg1"
        Me.Lg1.Size = New System.Drawing.Size(72, 16)
        Me.Lg1.TabIndex = 22
        Me.Lg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lg1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'D2
        '
        Me.D2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.D2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.D2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D2.DecimalPlaces = 2
        Me.D2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2.Location = New System.Drawing.Point(221, 141)
        Me.D2.Margin = New System.Windows.Forms.Padding(0)
        Me.D2.Maximum = New Decimal(New Integer() {9998, 0, 0, 0})
        Me.D2.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.D2.Name = "D2"
        Me.D2.Size = New System.Drawing.Size(74, 16)
        Me.D2.TabIndex = 38
        Me.D2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.D2.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'D2T
        '
        Me.D2T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.D2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.D2T.Location = New System.Drawing.Point(168, 141)
        Me.D2T.Name = "D2T"
        Me.D2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D2T.Size = New System.Drawing.Size(156, 16)
        Me.D2T.TabIndex = 36
        Me.D2T.Text = "D2"
        Me.D2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ls1
        '
        Me.Ls1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Ls1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ls1.DecimalPlaces = 2
        Me.Ls1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ls1.Location = New System.Drawing.Point(55, 38)
        Me.Ls1.Margin = New System.Windows.Forms.Padding(0)
        Me.Ls1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Ls1.Name = "Ls1"
        Me.Ls1.Size = New System.Drawing.Size(72, 16)
        Me.Ls1.TabIndex = 40
        Me.Ls1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Ls1.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'Lg2
        '
        Me.Lg2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg2.DecimalPlaces = 2
        Me.Lg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg2.Location = New System.Drawing.Point(53, 4)
        Me.Lg2.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Lg2.Name = "Lg2"
        Me.Lg2.Size = New System.Drawing.Size(74, 16)
        Me.Lg2.TabIndex = 43
        Me.Lg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lg2.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Sw1T
        '
        Me.Sw1T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Sw1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sw1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sw1T.Location = New System.Drawing.Point(6, 266)
        Me.Sw1T.Name = "Sw1T"
        Me.Sw1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sw1T.Size = New System.Drawing.Size(156, 21)
        Me.Sw1T.TabIndex = 34
        Me.Sw1T.Text = "Sw1"
        Me.Sw1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Sw1
        '
        Me.Sw1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Sw1.BackColor = System.Drawing.SystemColors.Window
        Me.Sw1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sw1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sw1.DropDownWidth = 250
        Me.Sw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sw1.Location = New System.Drawing.Point(35, 265)
        Me.Sw1.MaxDropDownItems = 20
        Me.Sw1.Name = "Sw1"
        Me.Sw1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sw1.Size = New System.Drawing.Size(125, 21)
        Me.Sw1.TabIndex = 35
        '
        'Sw2
        '
        Me.Sw2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sw2.BackColor = System.Drawing.SystemColors.Window
        Me.Sw2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sw2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sw2.DropDownWidth = 250
        Me.Sw2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sw2.Location = New System.Drawing.Point(196, 265)
        Me.Sw2.MaxDropDownItems = 20
        Me.Sw2.Name = "Sw2"
        Me.Sw2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sw2.Size = New System.Drawing.Size(125, 21)
        Me.Sw2.TabIndex = 45
        '
        'Sw2T
        '
        Me.Sw2T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sw2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sw2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sw2T.Location = New System.Drawing.Point(168, 266)
        Me.Sw2T.Name = "Sw2T"
        Me.Sw2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sw2T.Size = New System.Drawing.Size(156, 21)
        Me.Sw2T.TabIndex = 44
        Me.Sw2T.Text = "Sw2"
        Me.Sw2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'D1M
        '
        Me.D1M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.D1M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D1M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.D1M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D1M.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.D1M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D1M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D1M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.D1M.Image = CType(resources.GetObject("D1M.Image"), System.Drawing.Image)
        Me.D1M.Location = New System.Drawing.Point(142, 140)
        Me.D1M.Margin = New System.Windows.Forms.Padding(0)
        Me.D1M.Name = "D1M"
        Me.D1M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D1M.Size = New System.Drawing.Size(17, 20)
        Me.D1M.TabIndex = 47
        Me.D1M.TabStop = False
        Me.D1M.UseVisualStyleBackColor = False
        '
        'Lg1M
        '
        Me.Lg1M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lg1M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Lg1M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg1M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lg1M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg1M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lg1M.Image = CType(resources.GetObject("Lg1M.Image"), System.Drawing.Image)
        Me.Lg1M.Location = New System.Drawing.Point(136, 3)
        Me.Lg1M.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg1M.Name = "Lg1M"
        Me.Lg1M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lg1M.Size = New System.Drawing.Size(17, 20)
        Me.Lg1M.TabIndex = 49
        Me.Lg1M.TabStop = False
        Me.Lg1M.UseVisualStyleBackColor = False
        '
        'Ls1M
        '
        Me.Ls1M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ls1M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Ls1M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ls1M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ls1M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ls1M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ls1M.Image = CType(resources.GetObject("Ls1M.Image"), System.Drawing.Image)
        Me.Ls1M.Location = New System.Drawing.Point(136, 35)
        Me.Ls1M.Margin = New System.Windows.Forms.Padding(0)
        Me.Ls1M.Name = "Ls1M"
        Me.Ls1M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ls1M.Size = New System.Drawing.Size(17, 20)
        Me.Ls1M.TabIndex = 50
        Me.Ls1M.TabStop = False
        Me.Ls1M.UseVisualStyleBackColor = False
        '
        'Lg2M
        '
        Me.Lg2M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lg2M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Lg2M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg2M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lg2M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg2M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lg2M.Image = CType(resources.GetObject("Lg2M.Image"), System.Drawing.Image)
        Me.Lg2M.Location = New System.Drawing.Point(136, 3)
        Me.Lg2M.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg2M.Name = "Lg2M"
        Me.Lg2M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lg2M.Size = New System.Drawing.Size(17, 20)
        Me.Lg2M.TabIndex = 52
        Me.Lg2M.TabStop = False
        Me.Lg2M.UseVisualStyleBackColor = False
        '
        'D2M
        '
        Me.D2M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.D2M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.D2M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.D2M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.D2M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D2M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.D2M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.D2M.Image = CType(resources.GetObject("D2M.Image"), System.Drawing.Image)
        Me.D2M.Location = New System.Drawing.Point(304, 139)
        Me.D2M.Margin = New System.Windows.Forms.Padding(0)
        Me.D2M.Name = "D2M"
        Me.D2M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.D2M.Size = New System.Drawing.Size(17, 20)
        Me.D2M.TabIndex = 51
        Me.D2M.TabStop = False
        Me.D2M.UseVisualStyleBackColor = False
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(295, 208)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 17
        Me.InfoBild.TabStop = False
        '
        'Ls2M
        '
        Me.Ls2M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ls2M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Ls2M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ls2M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ls2M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ls2M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ls2M.Image = CType(resources.GetObject("Ls2M.Image"), System.Drawing.Image)
        Me.Ls2M.Location = New System.Drawing.Point(136, 35)
        Me.Ls2M.Margin = New System.Windows.Forms.Padding(0)
        Me.Ls2M.Name = "Ls2M"
        Me.Ls2M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ls2M.Size = New System.Drawing.Size(17, 20)
        Me.Ls2M.TabIndex = 55
        Me.Ls2M.TabStop = False
        Me.Ls2M.UseVisualStyleBackColor = False
        '
        'Ls2
        '
        Me.Ls2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Ls2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ls2.DecimalPlaces = 2
        Me.Ls2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ls2.Location = New System.Drawing.Point(53, 38)
        Me.Ls2.Margin = New System.Windows.Forms.Padding(0)
        Me.Ls2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Ls2.Name = "Ls2"
        Me.Ls2.Size = New System.Drawing.Size(74, 16)
        Me.Ls2.TabIndex = 54
        Me.Ls2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Ls2.Value = New Decimal(New Integer() {2, 0, 0, 65536})
        '
        'Ls2T
        '
        Me.Ls2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ls2T.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Ls2T.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ls2T.FlatAppearance.BorderSize = 0
        Me.Ls2T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ls2T.Location = New System.Drawing.Point(1, 37)
        Me.Ls2T.Margin = New System.Windows.Forms.Padding(0)
        Me.Ls2T.Name = "Ls2T"
        Me.Ls2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ls2T.Size = New System.Drawing.Size(156, 17)
        Me.Ls2T.TabIndex = 53
        Me.Ls2T.Text = "Ls2"
        Me.Ls2T.UseVisualStyleBackColor = False
        '
        'Lg2T
        '
        Me.Lg2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lg2T.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Lg2T.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg2T.FlatAppearance.BorderSize = 0
        Me.Lg2T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lg2T.Location = New System.Drawing.Point(1, 4)
        Me.Lg2T.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg2T.Name = "Lg2T"
        Me.Lg2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Lg2T.Size = New System.Drawing.Size(156, 17)
        Me.Lg2T.TabIndex = 56
        Me.Lg2T.Text = "Lg2"
        Me.Lg2T.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Lg1)
        Me.Panel1.Controls.Add(Me.Ls1)
        Me.Panel1.Controls.Add(Me.Lg1M)
        Me.Panel1.Controls.Add(Me.Ls1M)
        Me.Panel1.Controls.Add(Me.Lg1T)
        Me.Panel1.Controls.Add(Me.Ls1T)
        Me.Panel1.Location = New System.Drawing.Point(6, 197)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(156, 60)
        Me.Panel1.TabIndex = 57
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Lg2)
        Me.Panel2.Controls.Add(Me.Ls2M)
        Me.Panel2.Controls.Add(Me.Lg2M)
        Me.Panel2.Controls.Add(Me.Ls2)
        Me.Panel2.Controls.Add(Me.Ls2T)
        Me.Panel2.Controls.Add(Me.Lg2T)
        Me.Panel2.Location = New System.Drawing.Point(168, 197)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(156, 60)
        Me.Panel2.TabIndex = 58
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsOK, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin})
        Me.mnuTS.Location = New System.Drawing.Point(0, 428)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(630, 25)
        Me.mnuTS.TabIndex = 74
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
        Me.SC1.Panel1.Controls.Add(Me.Einfügen)
        Me.SC1.Panel1.Controls.Add(Me.T2)
        Me.SC1.Panel1.Controls.Add(Me.T2T)
        Me.SC1.Panel1.Controls.Add(Me.T1)
        Me.SC1.Panel1.Controls.Add(Me.T1T)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.Panel2)
        Me.SC1.Panel1.Controls.Add(Me.mM)
        Me.SC1.Panel1.Controls.Add(Me.Panel1)
        Me.SC1.Panel1.Controls.Add(Me.vZ)
        Me.SC1.Panel1.Controls.Add(Me.D2M)
        Me.SC1.Panel1.Controls.Add(Me.mB)
        Me.SC1.Panel1.Controls.Add(Me.D1M)
        Me.SC1.Panel1.Controls.Add(Me.mH)
        Me.SC1.Panel1.Controls.Add(Me.Sw2)
        Me.SC1.Panel1.Controls.Add(Me.D1)
        Me.SC1.Panel1.Controls.Add(Me.Sw2T)
        Me.SC1.Panel1.Controls.Add(Me.D2)
        Me.SC1.Panel1.Controls.Add(Me.Sw1)
        Me.SC1.Panel1.Controls.Add(Me.D2T)
        Me.SC1.Panel1.Controls.Add(Me.D1T)
        Me.SC1.Panel1.Controls.Add(Me.Sw1T)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.Panel3)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(630, 428)
        Me.SC1.SplitterDistance = 330
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 75
        '
        'Einfügen
        '
        Me.Einfügen.Controls.Add(Me.aB2)
        Me.Einfügen.Controls.Add(Me.aB0)
        Me.Einfügen.Controls.Add(Me.aB1)
        Me.Einfügen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Einfügen.Location = New System.Drawing.Point(0, 368)
        Me.Einfügen.Name = "Einfügen"
        Me.Einfügen.Size = New System.Drawing.Size(330, 60)
        Me.Einfügen.TabIndex = 79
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
        Me.aB2.Size = New System.Drawing.Size(318, 17)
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
        Me.aB0.Size = New System.Drawing.Size(318, 17)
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
        Me.aB1.Size = New System.Drawing.Size(318, 17)
        Me.aB1.TabIndex = 78
        Me.aB1.Text = "aB1"
        Me.aB1.UseVisualStyleBackColor = False
        '
        'T2
        '
        Me.T2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2.BackColor = System.Drawing.SystemColors.Window
        Me.T2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.T2.DropDownWidth = 50
        Me.T2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T2.Location = New System.Drawing.Point(251, 167)
        Me.T2.MaxDropDownItems = 20
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(70, 21)
        Me.T2.TabIndex = 65
        '
        'T2T
        '
        Me.T2T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.T2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.T2T.Location = New System.Drawing.Point(168, 167)
        Me.T2T.Name = "T2T"
        Me.T2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2T.Size = New System.Drawing.Size(156, 21)
        Me.T2T.TabIndex = 64
        Me.T2T.Text = "T2T"
        Me.T2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'T1
        '
        Me.T1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.T1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.T1.DropDownWidth = 50
        Me.T1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.T1.Location = New System.Drawing.Point(89, 166)
        Me.T1.MaxDropDownItems = 20
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(70, 21)
        Me.T1.TabIndex = 63
        '
        'T1T
        '
        Me.T1T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.T1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.T1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.T1T.Location = New System.Drawing.Point(6, 166)
        Me.T1T.Name = "T1T"
        Me.T1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1T.Size = New System.Drawing.Size(156, 21)
        Me.T1T.TabIndex = 62
        Me.T1T.Text = "T1T"
        Me.T1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeColumns = False
        Me.L2.AllowUserToResizeRows = False
        Me.L2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L2.DefaultCellStyle = DataGridViewCellStyle5
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.Location = New System.Drawing.Point(0, 208)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        Me.L2.Size = New System.Drawing.Size(295, 190)
        Me.L2.TabIndex = 45
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel3.Controls.Add(Me.REIHE_2)
        Me.Panel3.Controls.Add(Me.REIHE_1)
        Me.Panel3.Controls.Add(Me.REIHE_0)
        Me.Panel3.Controls.Add(Me.DatenKopieren)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 398)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(295, 30)
        Me.Panel3.TabIndex = 70
        '
        'REIHE_2
        '
        Me.REIHE_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.REIHE_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.REIHE_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REIHE_2.FlatAppearance.BorderSize = 0
        Me.REIHE_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.REIHE_2.Location = New System.Drawing.Point(121, 6)
        Me.REIHE_2.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_2.Name = "REIHE_2"
        Me.REIHE_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_2.Size = New System.Drawing.Size(35, 18)
        Me.REIHE_2.TabIndex = 71
        Me.REIHE_2.Text = "REIHE_2"
        Me.REIHE_2.UseVisualStyleBackColor = False
        '
        'REIHE_1
        '
        Me.REIHE_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.REIHE_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.REIHE_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REIHE_1.FlatAppearance.BorderSize = 0
        Me.REIHE_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.REIHE_1.Location = New System.Drawing.Point(84, 6)
        Me.REIHE_1.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_1.Name = "REIHE_1"
        Me.REIHE_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_1.Size = New System.Drawing.Size(35, 18)
        Me.REIHE_1.TabIndex = 70
        Me.REIHE_1.Text = "REIHE_1"
        Me.REIHE_1.UseVisualStyleBackColor = False
        '
        'REIHE_0
        '
        Me.REIHE_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.REIHE_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.REIHE_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REIHE_0.FlatAppearance.BorderSize = 0
        Me.REIHE_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.REIHE_0.Location = New System.Drawing.Point(47, 6)
        Me.REIHE_0.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_0.Name = "REIHE_0"
        Me.REIHE_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_0.Size = New System.Drawing.Size(35, 18)
        Me.REIHE_0.TabIndex = 69
        Me.REIHE_0.Text = "REIHE_F"
        Me.REIHE_0.UseVisualStyleBackColor = False
        '
        'DatenKopieren
        '
        Me.DatenKopieren.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DatenKopieren.FlatAppearance.BorderSize = 0
        Me.DatenKopieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DatenKopieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatenKopieren.Location = New System.Drawing.Point(5, 4)
        Me.DatenKopieren.Name = "DatenKopieren"
        Me.DatenKopieren.Size = New System.Drawing.Size(40, 23)
        Me.DatenKopieren.TabIndex = 68
        Me.DatenKopieren.Text = "<=="
        Me.DatenKopieren.UseVisualStyleBackColor = True
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Bohrungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(630, 453)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bohrungen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Bohrungen"
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ls1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ls2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Einfügen.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
	Friend WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents D1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Lg1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Wahl5 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl6 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents D2 As System.Windows.Forms.NumericUpDown
    Public WithEvents D2T As System.Windows.Forms.Label
    Friend WithEvents Ls1 As System.Windows.Forms.NumericUpDown
	Friend WithEvents Lg2 As System.Windows.Forms.NumericUpDown
	Public WithEvents Sw1T As System.Windows.Forms.Label
    Public WithEvents Sw1 As System.Windows.Forms.ComboBox
    Public WithEvents Sw2 As System.Windows.Forms.ComboBox
    Public WithEvents Sw2T As System.Windows.Forms.Label
    Public WithEvents D1M As System.Windows.Forms.Button
    Public WithEvents Lg1M As System.Windows.Forms.Button
    Public WithEvents Ls1M As System.Windows.Forms.Button
    Public WithEvents Lg2M As System.Windows.Forms.Button
    Public WithEvents D2M As System.Windows.Forms.Button
    Public WithEvents Ls2M As System.Windows.Forms.Button
    Friend WithEvents Ls2 As System.Windows.Forms.NumericUpDown
    Public WithEvents Ls2T As System.Windows.Forms.RadioButton
    Public WithEvents Lg2T As System.Windows.Forms.RadioButton
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Public WithEvents T2 As System.Windows.Forms.ComboBox
    Public WithEvents T2T As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.ComboBox
    Public WithEvents T1T As System.Windows.Forms.Label
    Friend WithEvents Wahl9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents L2 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents REIHE_0 As System.Windows.Forms.RadioButton
    Friend WithEvents DatenKopieren As System.Windows.Forms.Button
    Public WithEvents REIHE_2 As System.Windows.Forms.RadioButton
    Public WithEvents REIHE_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Einfügen As System.Windows.Forms.Panel
    Public WithEvents aB2 As System.Windows.Forms.RadioButton
    Public WithEvents aB0 As System.Windows.Forms.RadioButton
    Public WithEvents aB1 As System.Windows.Forms.RadioButton
    Public WithEvents TT As System.Windows.Forms.ToolTip
End Class
