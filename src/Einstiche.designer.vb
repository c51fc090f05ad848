<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Einstiche
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Kann mit dem Windows Form-Designer modifiziert werden.
	'Veränderungen innerhalb des Codeeditors können das Form-Design verursachen.
	Private components As System.ComponentModel.IContainer
	Public TT As System.Windows.Forms.ToolTip
    Public WithEvents mH As System.Windows.Forms.CheckBox
    Public WithEvents mB As System.Windows.Forms.CheckBox
    Public WithEvents vZ As System.Windows.Forms.CheckBox
    Public WithEvents mM As System.Windows.Forms.CheckBox
    Public WithEvents Wahl472_1 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl472_2 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl472_3 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl472_4 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl471_1 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl471_2 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl471_3 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl471_4 As System.Windows.Forms.ToolStripButton
    Public WithEvents WahlA As System.Windows.Forms.ToolStrip
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents Wahl31 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl32 As System.Windows.Forms.ToolStripButton
    Public WithEvents WahlB As System.Windows.Forms.ToolStrip
    Public WithEvents Text_3 As System.Windows.Forms.Label
    Public WithEvents Text_2 As System.Windows.Forms.Label
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstiche))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.WahlA = New System.Windows.Forms.ToolStrip()
        Me.Wahl471_1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl471_2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl471_3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl471_4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl472_1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl472_2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl472_3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl472_4 = New System.Windows.Forms.ToolStripButton()
        Me.WahlB = New System.Windows.Forms.ToolStrip()
        Me.Wahl31 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl32 = New System.Windows.Forms.ToolStripButton()
        Me.Text_3 = New System.Windows.Forms.Label()
        Me.Text_2 = New System.Windows.Forms.Label()
        Me.Eingabe_2 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_2 = New System.Windows.Forms.Button()
        Me.Eingabe_3 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_3 = New System.Windows.Forms.Button()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Panel_Eingabe = New System.Windows.Forms.Panel()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.Messen_0 = New System.Windows.Forms.Button()
        Me.Eingabe_0 = New System.Windows.Forms.NumericUpDown()
        Me.Messen_1 = New System.Windows.Forms.Button()
        Me.Eingabe_1 = New System.Windows.Forms.NumericUpDown()
        Me.Text_0 = New System.Windows.Forms.Label()
        Me.Text_1 = New System.Windows.Forms.Label()
        Me.L0 = New System.Windows.Forms.DataGridView()
        Me.L0_d1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L0_d2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L0_m = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L0_n = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel472 = New System.Windows.Forms.Panel()
        Me.W_472_2 = New System.Windows.Forms.RadioButton()
        Me.W_472_1 = New System.Windows.Forms.RadioButton()
        Me.Panel471 = New System.Windows.Forms.Panel()
        Me.W_471_4 = New System.Windows.Forms.RadioButton()
        Me.W_471_3 = New System.Windows.Forms.RadioButton()
        Me.W_471_2 = New System.Windows.Forms.RadioButton()
        Me.W_471_1 = New System.Windows.Forms.RadioButton()
        Me.WahlA.SuspendLayout()
        Me.WahlB.SuspendLayout()
        CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eingabe_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Panel_Eingabe.SuspendLayout()
        Me.Einfügen.SuspendLayout()
        CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel472.SuspendLayout()
        Me.Panel471.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mH
        '
        Me.mH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mH.Location = New System.Drawing.Point(6, 143)
        Me.mH.Name = "mH"
        Me.mH.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mH.Size = New System.Drawing.Size(283, 16)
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
        Me.mB.Location = New System.Drawing.Point(6, 124)
        Me.mB.Name = "mB"
        Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mB.Size = New System.Drawing.Size(283, 16)
        Me.mB.TabIndex = 14
        Me.mB.TabStop = False
        Me.mB.Text = "mB"
        Me.mB.UseVisualStyleBackColor = False
        '
        'vZ
        '
        Me.vZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.Location = New System.Drawing.Point(6, 105)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vZ.Size = New System.Drawing.Size(283, 16)
        Me.vZ.TabIndex = 1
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
        Me.mM.Location = New System.Drawing.Point(6, 86)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mM.Size = New System.Drawing.Size(283, 16)
        Me.mM.TabIndex = 0
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'WahlA
        '
        Me.WahlA.AutoSize = False
        Me.WahlA.BackColor = System.Drawing.Color.White
        Me.WahlA.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WahlA.ImageScalingSize = New System.Drawing.Size(60, 60)
        Me.WahlA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl471_1, Me.Wahl471_2, Me.Wahl471_3, Me.Wahl471_4, Me.Wahl472_1, Me.Wahl472_2, Me.Wahl472_3, Me.Wahl472_4})
        Me.WahlA.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.WahlA.Location = New System.Drawing.Point(0, 0)
        Me.WahlA.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlA.Name = "WahlA"
        Me.WahlA.Size = New System.Drawing.Size(295, 145)
        Me.WahlA.TabIndex = 3
        '
        'Wahl471_1
        '
        Me.Wahl471_1.AutoSize = False
        Me.Wahl471_1.BackColor = System.Drawing.Color.Transparent
        Me.Wahl471_1.DoubleClickEnabled = True
        Me.Wahl471_1.Image = My.Resources.Resources.EINST05
        Me.Wahl471_1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl471_1.Margin = New System.Windows.Forms.Padding(4)
        Me.Wahl471_1.Name = "Wahl471_1"
        Me.Wahl471_1.Size = New System.Drawing.Size(65, 65)
        Me.Wahl471_1.Tag = "471_1"
        Me.Wahl471_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl471_2
        '
        Me.Wahl471_2.AutoSize = False
        Me.Wahl471_2.BackColor = System.Drawing.Color.Transparent
        Me.Wahl471_2.DoubleClickEnabled = True
        Me.Wahl471_2.Image = My.Resources.Resources.EINST06
        Me.Wahl471_2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl471_2.Margin = New System.Windows.Forms.Padding(4)
        Me.Wahl471_2.Name = "Wahl471_2"
        Me.Wahl471_2.Size = New System.Drawing.Size(65, 65)
        Me.Wahl471_2.Tag = "471_2"
        Me.Wahl471_2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl471_3
        '
        Me.Wahl471_3.AutoSize = False
        Me.Wahl471_3.BackColor = System.Drawing.Color.Transparent
        Me.Wahl471_3.DoubleClickEnabled = True
        Me.Wahl471_3.Image = My.Resources.Resources.EINST07
        Me.Wahl471_3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl471_3.Margin = New System.Windows.Forms.Padding(4)
        Me.Wahl471_3.Name = "Wahl471_3"
        Me.Wahl471_3.Size = New System.Drawing.Size(65, 65)
        Me.Wahl471_3.Tag = "471_3"
        Me.Wahl471_3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl471_4
        '
        Me.Wahl471_4.AutoSize = False
        Me.Wahl471_4.BackColor = System.Drawing.Color.Transparent
        Me.Wahl471_4.DoubleClickEnabled = True
        Me.Wahl471_4.Image = My.Resources.Resources.EINST08
        Me.Wahl471_4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl471_4.Margin = New System.Windows.Forms.Padding(4)
        Me.Wahl471_4.Name = "Wahl471_4"
        Me.Wahl471_4.Size = New System.Drawing.Size(65, 65)
        Me.Wahl471_4.Tag = "471_4"
        Me.Wahl471_4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl472_1
        '
        Me.Wahl472_1.AutoSize = False
        Me.Wahl472_1.BackColor = System.Drawing.Color.Transparent
        Me.Wahl472_1.DoubleClickEnabled = True
        Me.Wahl472_1.Image = My.Resources.Resources.EINST01
        Me.Wahl472_1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl472_1.Margin = New System.Windows.Forms.Padding(4)
        Me.Wahl472_1.Name = "Wahl472_1"
        Me.Wahl472_1.Size = New System.Drawing.Size(65, 65)
        Me.Wahl472_1.Tag = "472_1"
        Me.Wahl472_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl472_2
        '
        Me.Wahl472_2.AutoSize = False
        Me.Wahl472_2.BackColor = System.Drawing.Color.Transparent
        Me.Wahl472_2.DoubleClickEnabled = True
        Me.Wahl472_2.Image = My.Resources.Resources.EINST02
        Me.Wahl472_2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl472_2.Margin = New System.Windows.Forms.Padding(4)
        Me.Wahl472_2.Name = "Wahl472_2"
        Me.Wahl472_2.Size = New System.Drawing.Size(65, 65)
        Me.Wahl472_2.Tag = "472_2"
        Me.Wahl472_2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl472_3
        '
        Me.Wahl472_3.AutoSize = False
        Me.Wahl472_3.BackColor = System.Drawing.Color.Transparent
        Me.Wahl472_3.DoubleClickEnabled = True
        Me.Wahl472_3.Image = My.Resources.Resources.EINST03
        Me.Wahl472_3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl472_3.Margin = New System.Windows.Forms.Padding(4)
        Me.Wahl472_3.Name = "Wahl472_3"
        Me.Wahl472_3.Size = New System.Drawing.Size(65, 65)
        Me.Wahl472_3.Tag = "472_3"
        Me.Wahl472_3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl472_4
        '
        Me.Wahl472_4.AutoSize = False
        Me.Wahl472_4.BackColor = System.Drawing.Color.Transparent
        Me.Wahl472_4.DoubleClickEnabled = True
        Me.Wahl472_4.Image = My.Resources.Resources.EINST04
        Me.Wahl472_4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl472_4.Margin = New System.Windows.Forms.Padding(4)
        Me.Wahl472_4.Name = "Wahl472_4"
        Me.Wahl472_4.Size = New System.Drawing.Size(65, 65)
        Me.Wahl472_4.Tag = "472_4"
        Me.Wahl472_4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'WahlB
        '
        Me.WahlB.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WahlB.AutoSize = False
        Me.WahlB.BackColor = System.Drawing.Color.White
        Me.WahlB.Dock = System.Windows.Forms.DockStyle.None
        Me.WahlB.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WahlB.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.WahlB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl31, Me.Wahl32})
        Me.WahlB.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.WahlB.Location = New System.Drawing.Point(251, 10)
        Me.WahlB.Margin = New System.Windows.Forms.Padding(2)
        Me.WahlB.Name = "WahlB"
        Me.WahlB.Size = New System.Drawing.Size(38, 73)
        Me.WahlB.TabIndex = 12
        '
        'Wahl31
        '
        Me.Wahl31.AutoSize = False
        Me.Wahl31.BackColor = System.Drawing.Color.Transparent
        Me.Wahl31.Image = My.Resources.Resources.EINSTEP2
        Me.Wahl31.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Wahl31.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl31.Margin = New System.Windows.Forms.Padding(5, 4, 0, 0)
        Me.Wahl31.Name = "Wahl31"
        Me.Wahl31.Size = New System.Drawing.Size(30, 30)
        Me.Wahl31.Tag = "1"
        Me.Wahl31.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl32
        '
        Me.Wahl32.AutoSize = False
        Me.Wahl32.BackColor = System.Drawing.Color.Transparent
        Me.Wahl32.Image = My.Resources.Resources.EINSTEP3
        Me.Wahl32.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Wahl32.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl32.Margin = New System.Windows.Forms.Padding(5, 4, 0, 0)
        Me.Wahl32.Name = "Wahl32"
        Me.Wahl32.Size = New System.Drawing.Size(30, 30)
        Me.Wahl32.Tag = "2"
        Me.Wahl32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Text_3
        '
        Me.Text_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_3.Location = New System.Drawing.Point(6, 67)
        Me.Text_3.Name = "Text_3"
        Me.Text_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_3.Size = New System.Drawing.Size(219, 16)
        Me.Text_3.TabIndex = 11
        Me.Text_3.Text = "n"
        Me.Text_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Text_2
        '
        Me.Text_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_2.Location = New System.Drawing.Point(6, 48)
        Me.Text_2.Name = "Text_2"
        Me.Text_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_2.Size = New System.Drawing.Size(219, 16)
        Me.Text_2.TabIndex = 10
        Me.Text_2.Text = "m"
        Me.Text_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Eingabe_2
        '
        Me.Eingabe_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_2.DecimalPlaces = 3
        Me.Eingabe_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_2.Location = New System.Drawing.Point(97, 48)
        Me.Eingabe_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_2.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Eingabe_2.Name = "Eingabe_2"
        Me.Eingabe_2.Size = New System.Drawing.Size(114, 16)
        Me.Eingabe_2.TabIndex = 31
        Me.Eingabe_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Eingabe_2.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Messen_2
        '
        Me.Messen_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_2.BackgroundImage = CType(resources.GetObject("Messen_2.BackgroundImage"), System.Drawing.Image)
        Me.Messen_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messen_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_2.Location = New System.Drawing.Point(220, 48)
        Me.Messen_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_2.Name = "Messen_2"
        Me.Messen_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_2.Size = New System.Drawing.Size(16, 16)
        Me.Messen_2.TabIndex = 30
        Me.Messen_2.TabStop = False
        Me.Messen_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_2.UseVisualStyleBackColor = False
        '
        'Eingabe_3
        '
        Me.Eingabe_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_3.DecimalPlaces = 3
        Me.Eingabe_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_3.Location = New System.Drawing.Point(97, 67)
        Me.Eingabe_3.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_3.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_3.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Eingabe_3.Name = "Eingabe_3"
        Me.Eingabe_3.Size = New System.Drawing.Size(114, 16)
        Me.Eingabe_3.TabIndex = 33
        Me.Eingabe_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Eingabe_3.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Messen_3
        '
        Me.Messen_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_3.BackgroundImage = CType(resources.GetObject("Messen_3.BackgroundImage"), System.Drawing.Image)
        Me.Messen_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messen_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_3.Location = New System.Drawing.Point(220, 67)
        Me.Messen_3.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_3.Name = "Messen_3"
        Me.Messen_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_3.Size = New System.Drawing.Size(16, 16)
        Me.Messen_3.TabIndex = 32
        Me.Messen_3.TabStop = False
        Me.Messen_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_3.UseVisualStyleBackColor = False
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.ErrorImage = Nothing
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(439, 140)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 2
        Me.InfoBild.TabStop = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Location = New System.Drawing.Point(0, 367)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(739, 25)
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Panel_Eingabe)
        Me.SC1.Panel1.Controls.Add(Me.WahlA)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L0)
        Me.SC1.Panel2.Controls.Add(Me.Panel472)
        Me.SC1.Panel2.Controls.Add(Me.Panel471)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(739, 367)
        Me.SC1.SplitterDistance = 295
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 79
        '
        'Panel_Eingabe
        '
        Me.Panel_Eingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_Eingabe.Controls.Add(Me.mM)
        Me.Panel_Eingabe.Controls.Add(Me.WahlB)
        Me.Panel_Eingabe.Controls.Add(Me.Einfügen)
        Me.Panel_Eingabe.Controls.Add(Me.mH)
        Me.Panel_Eingabe.Controls.Add(Me.Eingabe_3)
        Me.Panel_Eingabe.Controls.Add(Me.mB)
        Me.Panel_Eingabe.Controls.Add(Me.Messen_0)
        Me.Panel_Eingabe.Controls.Add(Me.vZ)
        Me.Panel_Eingabe.Controls.Add(Me.Messen_3)
        Me.Panel_Eingabe.Controls.Add(Me.Eingabe_0)
        Me.Panel_Eingabe.Controls.Add(Me.Eingabe_2)
        Me.Panel_Eingabe.Controls.Add(Me.Messen_1)
        Me.Panel_Eingabe.Controls.Add(Me.Messen_2)
        Me.Panel_Eingabe.Controls.Add(Me.Eingabe_1)
        Me.Panel_Eingabe.Controls.Add(Me.Text_0)
        Me.Panel_Eingabe.Controls.Add(Me.Text_3)
        Me.Panel_Eingabe.Controls.Add(Me.Text_2)
        Me.Panel_Eingabe.Controls.Add(Me.Text_1)
        Me.Panel_Eingabe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Eingabe.Location = New System.Drawing.Point(0, 145)
        Me.Panel_Eingabe.Name = "Panel_Eingabe"
        Me.Panel_Eingabe.Size = New System.Drawing.Size(295, 222)
        Me.Panel_Eingabe.TabIndex = 69
        '
        'Einfügen
        '
        Me.Einfügen.Controls.Add(Me.aB2)
        Me.Einfügen.Controls.Add(Me.aB0)
        Me.Einfügen.Controls.Add(Me.aB1)
        Me.Einfügen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Einfügen.Location = New System.Drawing.Point(0, 162)
        Me.Einfügen.Name = "Einfügen"
        Me.Einfügen.Size = New System.Drawing.Size(295, 60)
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
        Me.aB2.Size = New System.Drawing.Size(283, 17)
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
        Me.aB0.Size = New System.Drawing.Size(283, 17)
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
        Me.aB1.Size = New System.Drawing.Size(283, 17)
        Me.aB1.TabIndex = 78
        Me.aB1.Text = "aB1"
        Me.aB1.UseVisualStyleBackColor = False
        '
        'Messen_0
        '
        Me.Messen_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_0.BackgroundImage = CType(resources.GetObject("Messen_0.BackgroundImage"), System.Drawing.Image)
        Me.Messen_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messen_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_0.Location = New System.Drawing.Point(220, 10)
        Me.Messen_0.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_0.Name = "Messen_0"
        Me.Messen_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_0.Size = New System.Drawing.Size(16, 16)
        Me.Messen_0.TabIndex = 25
        Me.Messen_0.TabStop = False
        Me.Messen_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_0.UseVisualStyleBackColor = False
        '
        'Eingabe_0
        '
        Me.Eingabe_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_0.DecimalPlaces = 3
        Me.Eingabe_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_0.Location = New System.Drawing.Point(97, 10)
        Me.Eingabe_0.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_0.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_0.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Eingabe_0.Name = "Eingabe_0"
        Me.Eingabe_0.Size = New System.Drawing.Size(114, 16)
        Me.Eingabe_0.TabIndex = 26
        Me.Eingabe_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Eingabe_0.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Messen_1
        '
        Me.Messen_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Messen_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Messen_1.BackgroundImage = CType(resources.GetObject("Messen_1.BackgroundImage"), System.Drawing.Image)
        Me.Messen_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Messen_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Messen_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Messen_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messen_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Messen_1.Location = New System.Drawing.Point(220, 29)
        Me.Messen_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Messen_1.Name = "Messen_1"
        Me.Messen_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Messen_1.Size = New System.Drawing.Size(16, 16)
        Me.Messen_1.TabIndex = 28
        Me.Messen_1.TabStop = False
        Me.Messen_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Messen_1.UseVisualStyleBackColor = False
        '
        'Eingabe_1
        '
        Me.Eingabe_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_1.DecimalPlaces = 3
        Me.Eingabe_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_1.Location = New System.Drawing.Point(97, 29)
        Me.Eingabe_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe_1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Eingabe_1.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Eingabe_1.Name = "Eingabe_1"
        Me.Eingabe_1.Size = New System.Drawing.Size(114, 16)
        Me.Eingabe_1.TabIndex = 29
        Me.Eingabe_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Eingabe_1.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'Text_0
        '
        Me.Text_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_0.Location = New System.Drawing.Point(6, 10)
        Me.Text_0.Name = "Text_0"
        Me.Text_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_0.Size = New System.Drawing.Size(219, 16)
        Me.Text_0.TabIndex = 6
        Me.Text_0.Text = "d1"
        Me.Text_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Text_1
        '
        Me.Text_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_1.Location = New System.Drawing.Point(6, 29)
        Me.Text_1.Name = "Text_1"
        Me.Text_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_1.Size = New System.Drawing.Size(219, 16)
        Me.Text_1.TabIndex = 8
        Me.Text_1.Text = "d2"
        Me.Text_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L0
        '
        Me.L0.AllowUserToAddRows = False
        Me.L0.AllowUserToDeleteRows = False
        Me.L0.AllowUserToResizeColumns = False
        Me.L0.AllowUserToResizeRows = False
        Me.L0.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L0.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.L0.BackgroundColor = System.Drawing.Color.White
        Me.L0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L0.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L0.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.L0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L0_d1, Me.L0_d2, Me.L0_m, Me.L0_n})
        Me.L0.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L0.DefaultCellStyle = DataGridViewCellStyle5
        Me.L0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L0.EnableHeadersVisualStyles = False
        Me.L0.Location = New System.Drawing.Point(0, 140)
        Me.L0.MultiSelect = False
        Me.L0.Name = "L0"
        Me.L0.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L0.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.L0.RowHeadersVisible = False
        Me.L0.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L0.ShowCellErrors = False
        Me.L0.ShowCellToolTips = False
        Me.L0.ShowEditingIcon = False
        Me.L0.ShowRowErrors = False
        Me.L0.Size = New System.Drawing.Size(439, 125)
        Me.L0.TabIndex = 44
        '
        'L0_d1
        '
        Me.L0_d1.HeaderText = "d1"
        Me.L0_d1.Name = "L0_d1"
        Me.L0_d1.ReadOnly = True
        Me.L0_d1.Width = 43
        '
        'L0_d2
        '
        Me.L0_d2.HeaderText = "d2"
        Me.L0_d2.Name = "L0_d2"
        Me.L0_d2.ReadOnly = True
        Me.L0_d2.Width = 43
        '
        'L0_m
        '
        Me.L0_m.HeaderText = "m"
        Me.L0_m.Name = "L0_m"
        Me.L0_m.ReadOnly = True
        Me.L0_m.Width = 39
        '
        'L0_n
        '
        Me.L0_n.HeaderText = "n"
        Me.L0_n.Name = "L0_n"
        Me.L0_n.ReadOnly = True
        Me.L0_n.Width = 37
        '
        'Panel472
        '
        Me.Panel472.Controls.Add(Me.W_472_2)
        Me.Panel472.Controls.Add(Me.W_472_1)
        Me.Panel472.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel472.Location = New System.Drawing.Point(0, 265)
        Me.Panel472.Name = "Panel472"
        Me.Panel472.Size = New System.Drawing.Size(439, 34)
        Me.Panel472.TabIndex = 46
        '
        'W_472_2
        '
        Me.W_472_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W_472_2.BackColor = System.Drawing.Color.Transparent
        Me.W_472_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.W_472_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W_472_2.FlatAppearance.BorderSize = 0
        Me.W_472_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W_472_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W_472_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.W_472_2.Location = New System.Drawing.Point(0, 17)
        Me.W_472_2.Margin = New System.Windows.Forms.Padding(1)
        Me.W_472_2.Name = "W_472_2"
        Me.W_472_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W_472_2.Size = New System.Drawing.Size(437, 17)
        Me.W_472_2.TabIndex = 68
        Me.W_472_2.Text = "W_472_2"
        Me.W_472_2.UseVisualStyleBackColor = False
        '
        'W_472_1
        '
        Me.W_472_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W_472_1.BackColor = System.Drawing.Color.Transparent
        Me.W_472_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.W_472_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W_472_1.FlatAppearance.BorderSize = 0
        Me.W_472_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W_472_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W_472_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.W_472_1.Location = New System.Drawing.Point(0, 0)
        Me.W_472_1.Margin = New System.Windows.Forms.Padding(1)
        Me.W_472_1.Name = "W_472_1"
        Me.W_472_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W_472_1.Size = New System.Drawing.Size(437, 17)
        Me.W_472_1.TabIndex = 67
        Me.W_472_1.Text = "W_472_1"
        Me.W_472_1.UseVisualStyleBackColor = False
        '
        'Panel471
        '
        Me.Panel471.Controls.Add(Me.W_471_4)
        Me.Panel471.Controls.Add(Me.W_471_3)
        Me.Panel471.Controls.Add(Me.W_471_2)
        Me.Panel471.Controls.Add(Me.W_471_1)
        Me.Panel471.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel471.Location = New System.Drawing.Point(0, 299)
        Me.Panel471.Name = "Panel471"
        Me.Panel471.Size = New System.Drawing.Size(439, 68)
        Me.Panel471.TabIndex = 45
        '
        'W_471_4
        '
        Me.W_471_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W_471_4.BackColor = System.Drawing.Color.Transparent
        Me.W_471_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.W_471_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W_471_4.FlatAppearance.BorderSize = 0
        Me.W_471_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W_471_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W_471_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.W_471_4.Location = New System.Drawing.Point(1, 50)
        Me.W_471_4.Margin = New System.Windows.Forms.Padding(1)
        Me.W_471_4.Name = "W_471_4"
        Me.W_471_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W_471_4.Size = New System.Drawing.Size(435, 17)
        Me.W_471_4.TabIndex = 68
        Me.W_471_4.Text = "W_471_4"
        Me.W_471_4.UseVisualStyleBackColor = False
        '
        'W_471_3
        '
        Me.W_471_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W_471_3.BackColor = System.Drawing.Color.Transparent
        Me.W_471_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.W_471_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W_471_3.FlatAppearance.BorderSize = 0
        Me.W_471_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W_471_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W_471_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.W_471_3.Location = New System.Drawing.Point(1, 33)
        Me.W_471_3.Margin = New System.Windows.Forms.Padding(1)
        Me.W_471_3.Name = "W_471_3"
        Me.W_471_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W_471_3.Size = New System.Drawing.Size(435, 17)
        Me.W_471_3.TabIndex = 67
        Me.W_471_3.Text = "W_471_3"
        Me.W_471_3.UseVisualStyleBackColor = False
        '
        'W_471_2
        '
        Me.W_471_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W_471_2.BackColor = System.Drawing.Color.Transparent
        Me.W_471_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.W_471_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W_471_2.FlatAppearance.BorderSize = 0
        Me.W_471_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W_471_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W_471_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.W_471_2.Location = New System.Drawing.Point(1, 16)
        Me.W_471_2.Margin = New System.Windows.Forms.Padding(1)
        Me.W_471_2.Name = "W_471_2"
        Me.W_471_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W_471_2.Size = New System.Drawing.Size(435, 17)
        Me.W_471_2.TabIndex = 66
        Me.W_471_2.Text = "W_471_2"
        Me.W_471_2.UseVisualStyleBackColor = False
        '
        'W_471_1
        '
        Me.W_471_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W_471_1.BackColor = System.Drawing.Color.Transparent
        Me.W_471_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.W_471_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W_471_1.FlatAppearance.BorderSize = 0
        Me.W_471_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W_471_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W_471_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.W_471_1.Location = New System.Drawing.Point(1, -1)
        Me.W_471_1.Margin = New System.Windows.Forms.Padding(1)
        Me.W_471_1.Name = "W_471_1"
        Me.W_471_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W_471_1.Size = New System.Drawing.Size(435, 17)
        Me.W_471_1.TabIndex = 65
        Me.W_471_1.Text = "W_471_1"
        Me.W_471_1.UseVisualStyleBackColor = False
        '
        'Einstiche
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(739, 392)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Einstiche"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Einstiche"
        Me.WahlA.ResumeLayout(False)
        Me.WahlA.PerformLayout()
        Me.WahlB.ResumeLayout(False)
        Me.WahlB.PerformLayout()
        CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Eingabe_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Panel_Eingabe.ResumeLayout(False)
        Me.Einfügen.ResumeLayout(False)
        CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel472.ResumeLayout(False)
        Me.Panel471.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Eingabe_2 As System.Windows.Forms.NumericUpDown
    Public WithEvents Messen_2 As System.Windows.Forms.Button
    Friend WithEvents Eingabe_3 As System.Windows.Forms.NumericUpDown
    Public WithEvents Messen_3 As System.Windows.Forms.Button
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents L0 As System.Windows.Forms.DataGridView
    Friend WithEvents L0_d1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L0_d2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L0_m As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L0_n As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel472 As System.Windows.Forms.Panel
    Friend WithEvents Panel471 As System.Windows.Forms.Panel
    Friend WithEvents W_471_4 As System.Windows.Forms.RadioButton
    Friend WithEvents W_471_3 As System.Windows.Forms.RadioButton
    Friend WithEvents W_471_2 As System.Windows.Forms.RadioButton
    Friend WithEvents W_471_1 As System.Windows.Forms.RadioButton
    Friend WithEvents W_472_2 As System.Windows.Forms.RadioButton
    Friend WithEvents W_472_1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel_Eingabe As System.Windows.Forms.Panel
    Friend WithEvents Einfügen As System.Windows.Forms.Panel
    Public WithEvents aB2 As System.Windows.Forms.RadioButton
    Public WithEvents aB0 As System.Windows.Forms.RadioButton
    Public WithEvents aB1 As System.Windows.Forms.RadioButton
    Public WithEvents Messen_0 As System.Windows.Forms.Button
    Friend WithEvents Eingabe_0 As System.Windows.Forms.NumericUpDown
    Public WithEvents Messen_1 As System.Windows.Forms.Button
    Friend WithEvents Eingabe_1 As System.Windows.Forms.NumericUpDown
    Public WithEvents Text_0 As System.Windows.Forms.Label
    Public WithEvents Text_1 As System.Windows.Forms.Label
#End Region
End Class
