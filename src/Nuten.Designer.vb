<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nuten
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form Designer generierter Code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()
    End Sub
    'Die Form überschreibt den Löschvorgang der Basisklasse und führt Bereinigungen durch.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
#End Region
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
	Public TT As System.Windows.Forms.ToolTip
	Public WithEvents mH As System.Windows.Forms.CheckBox
	Public WithEvents mB As System.Windows.Forms.CheckBox
	Public WithEvents Lw_1 As System.Windows.Forms.RadioButton
	Public WithEvents Lw_0 As System.Windows.Forms.RadioButton
	Public WithEvents vZ As System.Windows.Forms.CheckBox
	Public WithEvents mM As System.Windows.Forms.CheckBox
	Public WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl5 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl6 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl8 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl7 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl_A As System.Windows.Forms.ToolStrip
	Public WithEvents Wahl_B1 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl_B2 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl_B3 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl_B5 As System.Windows.Forms.ToolStripButton
	Public WithEvents Wahl_B As System.Windows.Forms.ToolStrip
	Public WithEvents Text_0 As System.Windows.Forms.Label
	'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
	'Sie kann mit dem Windows Form-Designer modifiziert werden.
	'Die Verwendung des Code-Editors kann sie jedoch verändern.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Nuten))
Me.TT = New System.Windows.Forms.ToolTip(Me.components)
Me.mH = New System.Windows.Forms.CheckBox()
Me.mB = New System.Windows.Forms.CheckBox()
Me.Lw_1 = New System.Windows.Forms.RadioButton()
Me.Lw_0 = New System.Windows.Forms.RadioButton()
Me.vZ = New System.Windows.Forms.CheckBox()
Me.mM = New System.Windows.Forms.CheckBox()
Me.Wahl_A = New System.Windows.Forms.ToolStrip()
Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
Me.Wahl8 = New System.Windows.Forms.ToolStripButton()
Me.Wahl_B = New System.Windows.Forms.ToolStrip()
Me.Wahl_B0 = New System.Windows.Forms.ToolStripButton()
Me.Wahl_B1 = New System.Windows.Forms.ToolStripButton()
Me.Wahl_B2 = New System.Windows.Forms.ToolStripButton()
Me.Wahl_B3 = New System.Windows.Forms.ToolStripButton()
Me.Wahl_B4 = New System.Windows.Forms.ToolStripButton()
Me.Wahl_B5 = New System.Windows.Forms.ToolStripButton()
Me.Text_0 = New System.Windows.Forms.Label()
Me.Eingabe_2 = New System.Windows.Forms.NumericUpDown()
Me.Eingabe_1 = New System.Windows.Forms.NumericUpDown()
Me.Eingabe_0 = New System.Windows.Forms.NumericUpDown()
Me.Messen_0 = New System.Windows.Forms.Button()
Me.Messen_1 = New System.Windows.Forms.Button()
Me.Messen_2 = New System.Windows.Forms.Button()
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
Me.Panel_N = New System.Windows.Forms.Panel()
Me.Messen_5 = New System.Windows.Forms.Button()
Me.Eingabe_5 = New System.Windows.Forms.NumericUpDown()
Me.Text_1 = New System.Windows.Forms.Label()
Me.Panel_B = New System.Windows.Forms.Panel()
Me.Panel_T = New System.Windows.Forms.Panel()
Me.Eingabe_4 = New System.Windows.Forms.NumericUpDown()
Me.Eingabe_3 = New System.Windows.Forms.NumericUpDown()
Me.tw_2 = New System.Windows.Forms.RadioButton()
Me.tw_1 = New System.Windows.Forms.RadioButton()
Me.tw_0 = New System.Windows.Forms.RadioButton()
Me.Panel_L = New System.Windows.Forms.Panel()
Me.SC2 = New System.Windows.Forms.SplitContainer()
Me.InfoBild = New System.Windows.Forms.PictureBox()
Me.L1 = New System.Windows.Forms.DataGridView()
Me.Panel1 = New System.Windows.Forms.Panel()
Me.DatenKopieren = New System.Windows.Forms.Button()
Me.L2 = New System.Windows.Forms.ComboBox()
Me.Text_2 = New System.Windows.Forms.Label()
Me.L3 = New System.Windows.Forms.ComboBox()
Me.Wahl_A.SuspendLayout()
Me.Wahl_B.SuspendLayout()
CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).BeginInit()
Me.mnuTS.SuspendLayout()
CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SC1.Panel1.SuspendLayout()
Me.SC1.Panel2.SuspendLayout()
Me.SC1.SuspendLayout()
Me.Einfügen.SuspendLayout()
Me.Panel_N.SuspendLayout()
CType(Me.Eingabe_5, System.ComponentModel.ISupportInitialize).BeginInit()
Me.Panel_B.SuspendLayout()
Me.Panel_T.SuspendLayout()
CType(Me.Eingabe_4, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Eingabe_3, System.ComponentModel.ISupportInitialize).BeginInit()
Me.Panel_L.SuspendLayout()
CType(Me.SC2, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SC2.Panel1.SuspendLayout()
Me.SC2.Panel2.SuspendLayout()
Me.SC2.SuspendLayout()
CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.Panel1.SuspendLayout()
Me.SuspendLayout()
'
'TT
'
Me.TT.IsBalloon = True
Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
Me.TT.ToolTipTitle = "info"
'
'mH
'
Me.mH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
Me.mH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.mH.Location = New System.Drawing.Point(6, 340)
Me.mH.Name = "mH"
Me.mH.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.mH.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.mH.Size = New System.Drawing.Size(247, 17)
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
Me.mB.Location = New System.Drawing.Point(6, 318)
Me.mB.Name = "mB"
Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.mB.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.mB.Size = New System.Drawing.Size(247, 17)
Me.mB.TabIndex = 14
Me.mB.TabStop = False
Me.mB.Text = "mB"
Me.mB.UseVisualStyleBackColor = False
'
'Lw_1
'
Me.Lw_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Lw_1.Cursor = System.Windows.Forms.Cursors.Hand
Me.Lw_1.Dock = System.Windows.Forms.DockStyle.Fill
Me.Lw_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.Lw_1.Location = New System.Drawing.Point(51, 0)
Me.Lw_1.Name = "Lw_1"
Me.Lw_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.Lw_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Lw_1.Size = New System.Drawing.Size(196, 16)
Me.Lw_1.TabIndex = 12
Me.Lw_1.Text = "L a"
Me.Lw_1.UseVisualStyleBackColor = False
'
'Lw_0
'
Me.Lw_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Lw_0.Cursor = System.Windows.Forms.Cursors.Hand
Me.Lw_0.Dock = System.Windows.Forms.DockStyle.Left
Me.Lw_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.Lw_0.Location = New System.Drawing.Point(0, 0)
Me.Lw_0.Name = "Lw_0"
Me.Lw_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.Lw_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Lw_0.Size = New System.Drawing.Size(51, 16)
Me.Lw_0.TabIndex = 13
Me.Lw_0.Text = "L m"
Me.Lw_0.UseVisualStyleBackColor = False
'
'vZ
'
Me.vZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.vZ.Location = New System.Drawing.Point(6, 296)
Me.vZ.Name = "vZ"
Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.vZ.Size = New System.Drawing.Size(247, 17)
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
Me.mM.Location = New System.Drawing.Point(6, 274)
Me.mM.Name = "mM"
Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.mM.Size = New System.Drawing.Size(247, 17)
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
Me.Wahl_A.ImageScalingSize = New System.Drawing.Size(60, 60)
Me.Wahl_A.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6, Me.Wahl7, Me.Wahl8})
Me.Wahl_A.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
Me.Wahl_A.Location = New System.Drawing.Point(0, 0)
Me.Wahl_A.Name = "Wahl_A"
Me.Wahl_A.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
Me.Wahl_A.Size = New System.Drawing.Size(259, 128)
Me.Wahl_A.TabIndex = 16
'
'Wahl1
'
Me.Wahl1.AutoSize = False
Me.Wahl1.DoubleClickEnabled = True
Me.Wahl1.Image = My.Resources.Resources.NUT_1
Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl1.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
Me.Wahl1.Name = "Wahl1"
Me.Wahl1.Size = New System.Drawing.Size(60, 60)
Me.Wahl1.Tag = "1"
Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl2
'
Me.Wahl2.AutoSize = False
Me.Wahl2.DoubleClickEnabled = True
Me.Wahl2.Image = My.Resources.Resources.NUT_2
Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl2.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
Me.Wahl2.Name = "Wahl2"
Me.Wahl2.Size = New System.Drawing.Size(60, 60)
Me.Wahl2.Tag = "2"
Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl3
'
Me.Wahl3.AutoSize = False
Me.Wahl3.DoubleClickEnabled = True
Me.Wahl3.Image = My.Resources.Resources.NUT_5
Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl3.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
Me.Wahl3.Name = "Wahl3"
Me.Wahl3.Size = New System.Drawing.Size(60, 60)
Me.Wahl3.Tag = "3"
Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl4
'
Me.Wahl4.AutoSize = False
Me.Wahl4.DoubleClickEnabled = True
Me.Wahl4.Image = My.Resources.Resources.NUT_6
Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl4.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
Me.Wahl4.Name = "Wahl4"
Me.Wahl4.Size = New System.Drawing.Size(60, 60)
Me.Wahl4.Tag = "4"
Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl5
'
Me.Wahl5.AutoSize = False
Me.Wahl5.DoubleClickEnabled = True
Me.Wahl5.Image = My.Resources.Resources.NUT_3
Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl5.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
Me.Wahl5.Name = "Wahl5"
Me.Wahl5.Size = New System.Drawing.Size(60, 60)
Me.Wahl5.Tag = "5"
Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl6
'
Me.Wahl6.AutoSize = False
Me.Wahl6.DoubleClickEnabled = True
Me.Wahl6.Image = My.Resources.Resources.NUT_4
Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl6.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
Me.Wahl6.Name = "Wahl6"
Me.Wahl6.Size = New System.Drawing.Size(60, 60)
Me.Wahl6.Tag = "6"
Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl7
'
Me.Wahl7.AutoSize = False
Me.Wahl7.DoubleClickEnabled = True
Me.Wahl7.Image = My.Resources.Resources.NUT_7
Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl7.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
Me.Wahl7.Name = "Wahl7"
Me.Wahl7.Size = New System.Drawing.Size(60, 60)
Me.Wahl7.Tag = "7"
Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl8
'
Me.Wahl8.AutoSize = False
Me.Wahl8.DoubleClickEnabled = True
Me.Wahl8.Image = My.Resources.Resources.NUT_8
Me.Wahl8.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl8.Margin = New System.Windows.Forms.Padding(3, 1, 1, 1)
Me.Wahl8.Name = "Wahl8"
Me.Wahl8.Size = New System.Drawing.Size(60, 60)
Me.Wahl8.Tag = "8"
Me.Wahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl_B
'
Me.Wahl_B.AutoSize = False
Me.Wahl_B.BackColor = System.Drawing.Color.White
Me.Wahl_B.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl_B0, Me.Wahl_B1, Me.Wahl_B2, Me.Wahl_B3, Me.Wahl_B4, Me.Wahl_B5})
Me.Wahl_B.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
Me.Wahl_B.Location = New System.Drawing.Point(0, 128)
Me.Wahl_B.Name = "Wahl_B"
Me.Wahl_B.Size = New System.Drawing.Size(259, 37)
Me.Wahl_B.TabIndex = 17
'
'Wahl_B0
'
Me.Wahl_B0.AutoSize = False
Me.Wahl_B0.Image = My.Resources.Resources.NUT_EP0
Me.Wahl_B0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
Me.Wahl_B0.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl_B0.Margin = New System.Windows.Forms.Padding(15, 1, 0, 2)
Me.Wahl_B0.Name = "Wahl_B0"
Me.Wahl_B0.Size = New System.Drawing.Size(33, 34)
Me.Wahl_B0.Tag = "0"
Me.Wahl_B0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl_B1
'
Me.Wahl_B1.AutoSize = False
Me.Wahl_B1.Image = My.Resources.Resources.NUT_EP1
Me.Wahl_B1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
Me.Wahl_B1.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl_B1.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
Me.Wahl_B1.Name = "Wahl_B1"
Me.Wahl_B1.Size = New System.Drawing.Size(33, 34)
Me.Wahl_B1.Tag = "1"
Me.Wahl_B1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl_B2
'
Me.Wahl_B2.AutoSize = False
Me.Wahl_B2.Image = My.Resources.Resources.NUT_EP2
Me.Wahl_B2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
Me.Wahl_B2.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl_B2.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
Me.Wahl_B2.Name = "Wahl_B2"
Me.Wahl_B2.Size = New System.Drawing.Size(33, 34)
Me.Wahl_B2.Tag = "2"
Me.Wahl_B2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl_B3
'
Me.Wahl_B3.AutoSize = False
Me.Wahl_B3.Image = My.Resources.Resources.NUT_EP3
Me.Wahl_B3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
Me.Wahl_B3.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl_B3.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
Me.Wahl_B3.Name = "Wahl_B3"
Me.Wahl_B3.Size = New System.Drawing.Size(33, 34)
Me.Wahl_B3.Tag = "3"
Me.Wahl_B3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl_B4
'
Me.Wahl_B4.AutoSize = False
Me.Wahl_B4.Image = My.Resources.Resources.NUT_EP4
Me.Wahl_B4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
Me.Wahl_B4.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl_B4.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
Me.Wahl_B4.Name = "Wahl_B4"
Me.Wahl_B4.Size = New System.Drawing.Size(33, 34)
Me.Wahl_B4.Tag = "4"
Me.Wahl_B4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Wahl_B5
'
Me.Wahl_B5.AutoSize = False
Me.Wahl_B5.Image = My.Resources.Resources.NUT_EP5
Me.Wahl_B5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
Me.Wahl_B5.ImageTransparentColor = System.Drawing.Color.White
Me.Wahl_B5.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
Me.Wahl_B5.Name = "Wahl_B5"
Me.Wahl_B5.Size = New System.Drawing.Size(33, 34)
Me.Wahl_B5.Tag = "5"
Me.Wahl_B5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
'
'Text_0
'
Me.Text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Text_0.Cursor = System.Windows.Forms.Cursors.Default
Me.Text_0.Dock = System.Windows.Forms.DockStyle.Fill
Me.Text_0.Location = New System.Drawing.Point(0, 0)
Me.Text_0.Name = "Text_0"
Me.Text_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.Text_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Text_0.Size = New System.Drawing.Size(247, 16)
Me.Text_0.TabIndex = 5
Me.Text_0.Text = "B"
Me.Text_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Eingabe_2
'
Me.Eingabe_2.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Eingabe_2.Cursor = System.Windows.Forms.Cursors.Hand
Me.Eingabe_2.DecimalPlaces = 1
Me.Eingabe_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Eingabe_2.Location = New System.Drawing.Point(142, 3)
Me.Eingabe_2.Margin = New System.Windows.Forms.Padding(0)
Me.Eingabe_2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
Me.Eingabe_2.Name = "Eingabe_2"
Me.Eingabe_2.Size = New System.Drawing.Size(65, 16)
Me.Eingabe_2.TabIndex = 34
Me.Eingabe_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.Eingabe_2.Value = New Decimal(New Integer() {1, 0, 0, 65536})
'
'Eingabe_1
'
Me.Eingabe_1.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Eingabe_1.Cursor = System.Windows.Forms.Cursors.Hand
Me.Eingabe_1.DecimalPlaces = 1
Me.Eingabe_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Eingabe_1.Location = New System.Drawing.Point(142, 0)
Me.Eingabe_1.Margin = New System.Windows.Forms.Padding(0)
Me.Eingabe_1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
Me.Eingabe_1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
Me.Eingabe_1.Name = "Eingabe_1"
Me.Eingabe_1.Size = New System.Drawing.Size(65, 16)
Me.Eingabe_1.TabIndex = 33
Me.Eingabe_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.Eingabe_1.Value = New Decimal(New Integer() {1, 0, 0, 65536})
'
'Eingabe_0
'
Me.Eingabe_0.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Eingabe_0.Cursor = System.Windows.Forms.Cursors.Hand
Me.Eingabe_0.DecimalPlaces = 1
Me.Eingabe_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Eingabe_0.Location = New System.Drawing.Point(142, 0)
Me.Eingabe_0.Margin = New System.Windows.Forms.Padding(0)
Me.Eingabe_0.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
Me.Eingabe_0.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
Me.Eingabe_0.Name = "Eingabe_0"
Me.Eingabe_0.Size = New System.Drawing.Size(65, 16)
Me.Eingabe_0.TabIndex = 32
Me.Eingabe_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.Eingabe_0.Value = New Decimal(New Integer() {1, 0, 0, 65536})
'
'Messen_0
'
Me.Messen_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Messen_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.Messen_0.Cursor = System.Windows.Forms.Cursors.Hand
Me.Messen_0.Dock = System.Windows.Forms.DockStyle.Right
Me.Messen_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.Messen_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Messen_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.Messen_0.Image = My.Resources.Resources.mnuTsHil
Me.Messen_0.Location = New System.Drawing.Point(231, 0)
Me.Messen_0.Margin = New System.Windows.Forms.Padding(0)
Me.Messen_0.Name = "Messen_0"
Me.Messen_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Messen_0.Size = New System.Drawing.Size(16, 16)
Me.Messen_0.TabIndex = 31
Me.Messen_0.TabStop = False
Me.Messen_0.UseVisualStyleBackColor = False
'
'Messen_1
'
Me.Messen_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Messen_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
Me.Messen_1.Cursor = System.Windows.Forms.Cursors.Hand
Me.Messen_1.Dock = System.Windows.Forms.DockStyle.Right
Me.Messen_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.Messen_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Messen_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Messen_1.Image = CType(resources.GetObject("Messen_1.Image"), System.Drawing.Image)
Me.Messen_1.Location = New System.Drawing.Point(231, 0)
Me.Messen_1.Margin = New System.Windows.Forms.Padding(0)
Me.Messen_1.Name = "Messen_1"
Me.Messen_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Messen_1.Size = New System.Drawing.Size(16, 16)
Me.Messen_1.TabIndex = 30
Me.Messen_1.TabStop = False
Me.Messen_1.UseVisualStyleBackColor = False
'
'Messen_2
'
Me.Messen_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Messen_2.Cursor = System.Windows.Forms.Cursors.Hand
Me.Messen_2.Dock = System.Windows.Forms.DockStyle.Right
Me.Messen_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.Messen_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Messen_2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Messen_2.Image = CType(resources.GetObject("Messen_2.Image"), System.Drawing.Image)
Me.Messen_2.Location = New System.Drawing.Point(231, 0)
Me.Messen_2.Margin = New System.Windows.Forms.Padding(0)
Me.Messen_2.Name = "Messen_2"
Me.Messen_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Messen_2.Size = New System.Drawing.Size(16, 16)
Me.Messen_2.TabIndex = 35
Me.Messen_2.TabStop = False
Me.Messen_2.UseVisualStyleBackColor = False
'
'mnuTS
'
Me.mnuTS.AutoSize = False
Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
Me.mnuTS.Location = New System.Drawing.Point(0, 421)
Me.mnuTS.Name = "mnuTS"
Me.mnuTS.Size = New System.Drawing.Size(592, 25)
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
Me.SC1.Panel1.Controls.Add(Me.Einfügen)
Me.SC1.Panel1.Controls.Add(Me.Panel_N)
Me.SC1.Panel1.Controls.Add(Me.Panel_B)
Me.SC1.Panel1.Controls.Add(Me.Panel_T)
Me.SC1.Panel1.Controls.Add(Me.Panel_L)
Me.SC1.Panel1.Controls.Add(Me.Wahl_B)
Me.SC1.Panel1.Controls.Add(Me.Wahl_A)
Me.SC1.Panel1.Controls.Add(Me.mH)
Me.SC1.Panel1.Controls.Add(Me.mB)
Me.SC1.Panel1.Controls.Add(Me.vZ)
Me.SC1.Panel1.Controls.Add(Me.mM)
'
'SC1.Panel2
'
Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.SC1.Panel2.Controls.Add(Me.SC2)
Me.SC1.Size = New System.Drawing.Size(592, 421)
Me.SC1.SplitterDistance = 259
Me.SC1.SplitterWidth = 5
Me.SC1.TabIndex = 79
'
'Einfügen
'
Me.Einfügen.Controls.Add(Me.aB2)
Me.Einfügen.Controls.Add(Me.aB0)
Me.Einfügen.Controls.Add(Me.aB1)
Me.Einfügen.Dock = System.Windows.Forms.DockStyle.Bottom
Me.Einfügen.Location = New System.Drawing.Point(0, 361)
Me.Einfügen.Name = "Einfügen"
Me.Einfügen.Size = New System.Drawing.Size(259, 60)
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
Me.aB2.Size = New System.Drawing.Size(247, 17)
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
Me.aB0.Size = New System.Drawing.Size(247, 17)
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
Me.aB1.Size = New System.Drawing.Size(247, 17)
Me.aB1.TabIndex = 78
Me.aB1.Text = "aB1"
Me.aB1.UseVisualStyleBackColor = False
'
'Panel_N
'
Me.Panel_N.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.Panel_N.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Panel_N.Controls.Add(Me.Messen_5)
Me.Panel_N.Controls.Add(Me.Eingabe_5)
Me.Panel_N.Controls.Add(Me.Text_1)
Me.Panel_N.Location = New System.Drawing.Point(6, 246)
Me.Panel_N.Name = "Panel_N"
Me.Panel_N.Size = New System.Drawing.Size(247, 16)
Me.Panel_N.TabIndex = 70
'
'Messen_5
'
Me.Messen_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Messen_5.Cursor = System.Windows.Forms.Cursors.Hand
Me.Messen_5.Dock = System.Windows.Forms.DockStyle.Right
Me.Messen_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.Messen_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Messen_5.ForeColor = System.Drawing.SystemColors.ControlText
Me.Messen_5.Image = CType(resources.GetObject("Messen_5.Image"), System.Drawing.Image)
Me.Messen_5.Location = New System.Drawing.Point(231, 0)
Me.Messen_5.Margin = New System.Windows.Forms.Padding(0)
Me.Messen_5.Name = "Messen_5"
Me.Messen_5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Messen_5.Size = New System.Drawing.Size(16, 16)
Me.Messen_5.TabIndex = 31
Me.Messen_5.TabStop = False
Me.Messen_5.UseVisualStyleBackColor = False
'
'Eingabe_5
'
Me.Eingabe_5.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Eingabe_5.Cursor = System.Windows.Forms.Cursors.Hand
Me.Eingabe_5.DecimalPlaces = 1
Me.Eingabe_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Eingabe_5.Location = New System.Drawing.Point(142, 0)
Me.Eingabe_5.Margin = New System.Windows.Forms.Padding(0)
Me.Eingabe_5.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
Me.Eingabe_5.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
Me.Eingabe_5.Name = "Eingabe_5"
Me.Eingabe_5.Size = New System.Drawing.Size(65, 16)
Me.Eingabe_5.TabIndex = 32
Me.Eingabe_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.Eingabe_5.Value = New Decimal(New Integer() {1, 0, 0, 65536})
'
'Text_1
'
Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
Me.Text_1.Dock = System.Windows.Forms.DockStyle.Fill
Me.Text_1.Location = New System.Drawing.Point(0, 0)
Me.Text_1.Name = "Text_1"
Me.Text_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.Text_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Text_1.Size = New System.Drawing.Size(247, 16)
Me.Text_1.TabIndex = 5
Me.Text_1.Text = "n"
Me.Text_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Panel_B
'
Me.Panel_B.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.Panel_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Panel_B.Controls.Add(Me.Messen_0)
Me.Panel_B.Controls.Add(Me.Eingabe_0)
Me.Panel_B.Controls.Add(Me.Text_0)
Me.Panel_B.Location = New System.Drawing.Point(6, 175)
Me.Panel_B.Name = "Panel_B"
Me.Panel_B.Size = New System.Drawing.Size(247, 16)
Me.Panel_B.TabIndex = 69
'
'Panel_T
'
Me.Panel_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.Panel_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Panel_T.Controls.Add(Me.Eingabe_4)
Me.Panel_T.Controls.Add(Me.Eingabe_3)
Me.Panel_T.Controls.Add(Me.Eingabe_2)
Me.Panel_T.Controls.Add(Me.Messen_2)
Me.Panel_T.Controls.Add(Me.tw_2)
Me.Panel_T.Controls.Add(Me.tw_1)
Me.Panel_T.Controls.Add(Me.tw_0)
Me.Panel_T.Location = New System.Drawing.Point(6, 223)
Me.Panel_T.Name = "Panel_T"
Me.Panel_T.Size = New System.Drawing.Size(247, 16)
Me.Panel_T.TabIndex = 68
'
'Eingabe_4
'
Me.Eingabe_4.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Eingabe_4.Cursor = System.Windows.Forms.Cursors.Hand
Me.Eingabe_4.DecimalPlaces = 1
Me.Eingabe_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Eingabe_4.Location = New System.Drawing.Point(142, 0)
Me.Eingabe_4.Margin = New System.Windows.Forms.Padding(0)
Me.Eingabe_4.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
Me.Eingabe_4.Name = "Eingabe_4"
Me.Eingabe_4.Size = New System.Drawing.Size(65, 16)
Me.Eingabe_4.TabIndex = 40
Me.Eingabe_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.Eingabe_4.Value = New Decimal(New Integer() {1, 0, 0, 65536})
'
'Eingabe_3
'
Me.Eingabe_3.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.Eingabe_3.Cursor = System.Windows.Forms.Cursors.Hand
Me.Eingabe_3.DecimalPlaces = 1
Me.Eingabe_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Eingabe_3.Location = New System.Drawing.Point(142, 3)
Me.Eingabe_3.Margin = New System.Windows.Forms.Padding(0)
Me.Eingabe_3.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
Me.Eingabe_3.Name = "Eingabe_3"
Me.Eingabe_3.Size = New System.Drawing.Size(65, 16)
Me.Eingabe_3.TabIndex = 38
Me.Eingabe_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
Me.Eingabe_3.Value = New Decimal(New Integer() {1, 0, 0, 65536})
'
'tw_2
'
Me.tw_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.tw_2.Cursor = System.Windows.Forms.Cursors.Hand
Me.tw_2.Dock = System.Windows.Forms.DockStyle.Fill
Me.tw_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.tw_2.Location = New System.Drawing.Point(80, 0)
Me.tw_2.Name = "tw_2"
Me.tw_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.tw_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.tw_2.Size = New System.Drawing.Size(167, 16)
Me.tw_2.TabIndex = 39
Me.tw_2.Text = "t2"
Me.tw_2.UseVisualStyleBackColor = False
'
'tw_1
'
Me.tw_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.tw_1.Cursor = System.Windows.Forms.Cursors.Hand
Me.tw_1.Dock = System.Windows.Forms.DockStyle.Left
Me.tw_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.tw_1.Location = New System.Drawing.Point(40, 0)
Me.tw_1.Name = "tw_1"
Me.tw_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.tw_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.tw_1.Size = New System.Drawing.Size(40, 16)
Me.tw_1.TabIndex = 36
Me.tw_1.Text = "t1"
Me.tw_1.UseVisualStyleBackColor = False
'
'tw_0
'
Me.tw_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.tw_0.Cursor = System.Windows.Forms.Cursors.Hand
Me.tw_0.Dock = System.Windows.Forms.DockStyle.Left
Me.tw_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.tw_0.Location = New System.Drawing.Point(0, 0)
Me.tw_0.Name = "tw_0"
Me.tw_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
Me.tw_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.tw_0.Size = New System.Drawing.Size(40, 16)
Me.tw_0.TabIndex = 37
Me.tw_0.Text = "T"
Me.tw_0.UseVisualStyleBackColor = False
'
'Panel_L
'
Me.Panel_L.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
Me.Panel_L.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Panel_L.Controls.Add(Me.Eingabe_1)
Me.Panel_L.Controls.Add(Me.Messen_1)
Me.Panel_L.Controls.Add(Me.Lw_1)
Me.Panel_L.Controls.Add(Me.Lw_0)
Me.Panel_L.Location = New System.Drawing.Point(6, 199)
Me.Panel_L.Name = "Panel_L"
Me.Panel_L.Size = New System.Drawing.Size(247, 16)
Me.Panel_L.TabIndex = 67
'
'SC2
'
Me.SC2.BackColor = System.Drawing.SystemColors.ControlDark
Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
Me.SC2.Location = New System.Drawing.Point(0, 0)
Me.SC2.Name = "SC2"
Me.SC2.Orientation = System.Windows.Forms.Orientation.Horizontal
'
'SC2.Panel1
'
Me.SC2.Panel1.Controls.Add(Me.InfoBild)
'
'SC2.Panel2
'
Me.SC2.Panel2.Controls.Add(Me.L1)
Me.SC2.Panel2.Controls.Add(Me.Panel1)
Me.SC2.Panel2.Controls.Add(Me.L3)
Me.SC2.Size = New System.Drawing.Size(328, 421)
Me.SC2.SplitterDistance = 205
Me.SC2.TabIndex = 38
'
'InfoBild
'
Me.InfoBild.BackColor = System.Drawing.Color.White
Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
Me.InfoBild.Location = New System.Drawing.Point(0, 0)
Me.InfoBild.Name = "InfoBild"
Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.InfoBild.Size = New System.Drawing.Size(328, 205)
Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
Me.InfoBild.TabIndex = 36
Me.InfoBild.TabStop = False
'
'L1
'
Me.L1.AllowUserToAddRows = False
Me.L1.AllowUserToDeleteRows = False
Me.L1.AllowUserToResizeColumns = False
Me.L1.AllowUserToResizeRows = False
Me.L1.BackgroundColor = System.Drawing.Color.White
Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
Me.L1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
Me.L1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
Me.L1.GridColor = System.Drawing.SystemColors.ControlLight
Me.L1.Location = New System.Drawing.Point(0, 21)
Me.L1.MultiSelect = False
Me.L1.Name = "L1"
Me.L1.RowHeadersVisible = False
Me.L1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
Me.L1.Size = New System.Drawing.Size(328, 166)
Me.L1.TabIndex = 37
'
'Panel1
'
Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
Me.Panel1.Controls.Add(Me.DatenKopieren)
Me.Panel1.Controls.Add(Me.L2)
Me.Panel1.Controls.Add(Me.Text_2)
Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
Me.Panel1.Location = New System.Drawing.Point(0, 187)
Me.Panel1.Name = "Panel1"
Me.Panel1.Size = New System.Drawing.Size(328, 25)
Me.Panel1.TabIndex = 69
'
'DatenKopieren
'
Me.DatenKopieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.DatenKopieren.Cursor = System.Windows.Forms.Cursors.Hand
Me.DatenKopieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.DatenKopieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.DatenKopieren.Location = New System.Drawing.Point(3, 1)
Me.DatenKopieren.Name = "DatenKopieren"
Me.DatenKopieren.Size = New System.Drawing.Size(50, 23)
Me.DatenKopieren.TabIndex = 68
Me.DatenKopieren.Text = "<=="
Me.DatenKopieren.UseVisualStyleBackColor = False
'
'L2
'
Me.L2.BackColor = System.Drawing.SystemColors.Window
Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
Me.L2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.L2.DropDownWidth = 30
Me.L2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.L2.Location = New System.Drawing.Point(195, 2)
Me.L2.MaxDropDownItems = 20
Me.L2.Name = "L2"
Me.L2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.L2.Size = New System.Drawing.Size(130, 21)
Me.L2.TabIndex = 67
'
'Text_2
'
Me.Text_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
Me.Text_2.Cursor = System.Windows.Forms.Cursors.Default
Me.Text_2.Dock = System.Windows.Forms.DockStyle.Right
Me.Text_2.Location = New System.Drawing.Point(155, 0)
Me.Text_2.Name = "Text_2"
Me.Text_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Text_2.Size = New System.Drawing.Size(173, 25)
Me.Text_2.TabIndex = 66
Me.Text_2.Text = "LL"
Me.Text_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'L3
'
Me.L3.BackColor = System.Drawing.SystemColors.Window
Me.L3.Cursor = System.Windows.Forms.Cursors.Hand
Me.L3.Dock = System.Windows.Forms.DockStyle.Top
Me.L3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.L3.DropDownWidth = 30
Me.L3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
Me.L3.Location = New System.Drawing.Point(0, 0)
Me.L3.MaxDropDownItems = 20
Me.L3.Name = "L3"
Me.L3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.L3.Size = New System.Drawing.Size(328, 21)
Me.L3.TabIndex = 68
'
'Nuten
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
Me.ClientSize = New System.Drawing.Size(592, 446)
Me.Controls.Add(Me.SC1)
Me.Controls.Add(Me.mnuTS)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.HelpButton = True
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "Nuten"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.Text = "Nuten"
Me.Wahl_A.ResumeLayout(False)
Me.Wahl_A.PerformLayout()
Me.Wahl_B.ResumeLayout(False)
Me.Wahl_B.PerformLayout()
CType(Me.Eingabe_2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Eingabe_1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Eingabe_0, System.ComponentModel.ISupportInitialize).EndInit()
Me.mnuTS.ResumeLayout(False)
Me.mnuTS.PerformLayout()
Me.SC1.Panel1.ResumeLayout(False)
Me.SC1.Panel2.ResumeLayout(False)
CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
Me.SC1.ResumeLayout(False)
Me.Einfügen.ResumeLayout(False)
Me.Panel_N.ResumeLayout(False)
CType(Me.Eingabe_5, System.ComponentModel.ISupportInitialize).EndInit()
Me.Panel_B.ResumeLayout(False)
Me.Panel_T.ResumeLayout(False)
CType(Me.Eingabe_4, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Eingabe_3, System.ComponentModel.ISupportInitialize).EndInit()
Me.Panel_L.ResumeLayout(False)
Me.SC2.Panel1.ResumeLayout(False)
Me.SC2.Panel2.ResumeLayout(False)
CType(Me.SC2, System.ComponentModel.ISupportInitialize).EndInit()
Me.SC2.ResumeLayout(False)
CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
Me.Panel1.ResumeLayout(False)
Me.ResumeLayout(False)

End Sub
	Friend WithEvents Eingabe_2 As System.Windows.Forms.NumericUpDown
	Friend WithEvents Eingabe_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Eingabe_0 As System.Windows.Forms.NumericUpDown
    Public WithEvents Messen_0 As System.Windows.Forms.Button
    Public WithEvents Messen_1 As System.Windows.Forms.Button
    Public WithEvents Messen_2 As System.Windows.Forms.Button
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
	Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
	Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
	Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
	Public WithEvents SC1 As System.Windows.Forms.SplitContainer
	Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents L1 As System.Windows.Forms.DataGridView
    Friend WithEvents SC2 As System.Windows.Forms.SplitContainer
    Public WithEvents L2 As System.Windows.Forms.ComboBox
    Public WithEvents Text_2 As System.Windows.Forms.Label
    Public WithEvents L3 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel_B As System.Windows.Forms.Panel
    Friend WithEvents Panel_T As System.Windows.Forms.Panel
    Friend WithEvents Panel_L As System.Windows.Forms.Panel
    Friend WithEvents Eingabe_3 As System.Windows.Forms.NumericUpDown
    Public WithEvents tw_1 As RadioButton
    Public WithEvents tw_0 As RadioButton
    Friend WithEvents DatenKopieren As Button
    Public WithEvents tw_2 As RadioButton
    Friend WithEvents Eingabe_4 As NumericUpDown
    Friend WithEvents Panel_N As Panel
    Public WithEvents Messen_5 As Button
    Friend WithEvents Eingabe_5 As NumericUpDown
    Public WithEvents Text_1 As Label
    Public WithEvents Wahl_B4 As ToolStripButton
    Public WithEvents Wahl_B0 As ToolStripButton
    Friend WithEvents Einfügen As Panel
    Public WithEvents aB2 As RadioButton
    Public WithEvents aB0 As RadioButton
    Public WithEvents aB1 As RadioButton
End Class
