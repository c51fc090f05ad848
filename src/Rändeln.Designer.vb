<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rändeln
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl As System.Windows.Forms.ToolStrip
    Friend WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl5 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents Wahl6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl7 As System.Windows.Forms.ToolStripButton
    Public WithEvents SchraffurTextErstellen As System.Windows.Forms.RadioButton
    Public WithEvents TextErstellen As System.Windows.Forms.RadioButton
    Public WithEvents SchraffurErstellen As System.Windows.Forms.RadioButton
    Friend WithEvents LT As System.Windows.Forms.ComboBox
    Friend WithEvents LTT As System.Windows.Forms.Label
    Friend WithEvents AZ2 As System.Windows.Forms.Label
    Friend WithEvents AZ1 As System.Windows.Forms.Label
    Friend WithEvents d2 As System.Windows.Forms.NumericUpDown
    Public WithEvents d2T As System.Windows.Forms.Label
    Friend WithEvents d1 As System.Windows.Forms.NumericUpDown
    Public WithEvents d1T As System.Windows.Forms.Label
    Friend WithEvents AZ3 As System.Windows.Forms.Label
    Public WithEvents TextHöhe As System.Windows.Forms.ToolStrip
    Public WithEvents TextHöhe1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe2 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe4 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SkalierungButton As System.Windows.Forms.Button
    Public WithEvents FarbeAnpassen As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rändeln))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.TextHöhe = New System.Windows.Forms.ToolStrip()
        Me.TextHöhe1 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe2 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe3 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe4 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe5 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe6 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe7 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe8 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
        Me.AZ2 = New System.Windows.Forms.Label()
        Me.LT = New System.Windows.Forms.ComboBox()
        Me.SchraffurTextErstellen = New System.Windows.Forms.RadioButton()
        Me.TextErstellen = New System.Windows.Forms.RadioButton()
        Me.SchraffurErstellen = New System.Windows.Forms.RadioButton()
        Me.LTT = New System.Windows.Forms.Label()
        Me.FarbeAnpassen = New System.Windows.Forms.CheckBox()
        Me.SkalierungButton = New System.Windows.Forms.Button()
        Me.AZ3 = New System.Windows.Forms.Label()
        Me.AZ1 = New System.Windows.Forms.Label()
        Me.d2 = New System.Windows.Forms.NumericUpDown()
        Me.d2T = New System.Windows.Forms.Label()
        Me.d1 = New System.Windows.Forms.NumericUpDown()
        Me.d1T = New System.Windows.Forms.Label()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.TextHöhe.SuspendLayout()
        Me.Wahl.SuspendLayout()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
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
        Me.SC1.Panel1.Controls.Add(Me.TextHöhe)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.AZ2)
        Me.SC1.Panel1.Controls.Add(Me.LT)
        Me.SC1.Panel1.Controls.Add(Me.SchraffurTextErstellen)
        Me.SC1.Panel1.Controls.Add(Me.TextErstellen)
        Me.SC1.Panel1.Controls.Add(Me.SchraffurErstellen)
        Me.SC1.Panel1.Controls.Add(Me.LTT)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.FarbeAnpassen)
        Me.SC1.Panel2.Controls.Add(Me.SkalierungButton)
        Me.SC1.Panel2.Controls.Add(Me.AZ3)
        Me.SC1.Panel2.Controls.Add(Me.AZ1)
        Me.SC1.Panel2.Controls.Add(Me.d2)
        Me.SC1.Panel2.Controls.Add(Me.d2T)
        Me.SC1.Panel2.Controls.Add(Me.d1)
        Me.SC1.Panel2.Controls.Add(Me.d1T)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(602, 398)
        Me.SC1.SplitterDistance = 385
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 81
        '
        'TextHöhe
        '
        Me.TextHöhe.AutoSize = False
        Me.TextHöhe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextHöhe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextHöhe1, Me.TextHöhe2, Me.TextHöhe3, Me.TextHöhe4, Me.TextHöhe5, Me.TextHöhe6, Me.TextHöhe7, Me.TextHöhe8})
        Me.TextHöhe.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.TextHöhe.Location = New System.Drawing.Point(0, 210)
        Me.TextHöhe.Name = "TextHöhe"
        Me.TextHöhe.Padding = New System.Windows.Forms.Padding(0)
        Me.TextHöhe.Size = New System.Drawing.Size(385, 24)
        Me.TextHöhe.TabIndex = 28
        '
        'TextHöhe1
        '
        Me.TextHöhe1.AutoSize = False
        Me.TextHöhe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe1.DoubleClickEnabled = True
        Me.TextHöhe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe1.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.TextHöhe1.Name = "TextHöhe1"
        Me.TextHöhe1.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe1.Tag = "1"
        Me.TextHöhe1.Text = "2,5"
        Me.TextHöhe1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe2
        '
        Me.TextHöhe2.AutoSize = False
        Me.TextHöhe2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe2.DoubleClickEnabled = True
        Me.TextHöhe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe2.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.TextHöhe2.Name = "TextHöhe2"
        Me.TextHöhe2.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe2.Tag = "2"
        Me.TextHöhe2.Text = "3,5"
        Me.TextHöhe2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe3
        '
        Me.TextHöhe3.AutoSize = False
        Me.TextHöhe3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe3.DoubleClickEnabled = True
        Me.TextHöhe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe3.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.TextHöhe3.Name = "TextHöhe3"
        Me.TextHöhe3.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe3.Tag = "3"
        Me.TextHöhe3.Text = "5"
        Me.TextHöhe3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe4
        '
        Me.TextHöhe4.AutoSize = False
        Me.TextHöhe4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe4.DoubleClickEnabled = True
        Me.TextHöhe4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe4.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.TextHöhe4.Name = "TextHöhe4"
        Me.TextHöhe4.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe4.Tag = "4"
        Me.TextHöhe4.Text = "7"
        Me.TextHöhe4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe5
        '
        Me.TextHöhe5.AutoSize = False
        Me.TextHöhe5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe5.DoubleClickEnabled = True
        Me.TextHöhe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe5.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.TextHöhe5.Name = "TextHöhe5"
        Me.TextHöhe5.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe5.Tag = "5"
        Me.TextHöhe5.Text = "10"
        Me.TextHöhe5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe6
        '
        Me.TextHöhe6.AutoSize = False
        Me.TextHöhe6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe6.DoubleClickEnabled = True
        Me.TextHöhe6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe6.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe6.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.TextHöhe6.Name = "TextHöhe6"
        Me.TextHöhe6.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe6.Tag = "6"
        Me.TextHöhe6.Text = "14"
        '
        'TextHöhe7
        '
        Me.TextHöhe7.AutoSize = False
        Me.TextHöhe7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe7.DoubleClickEnabled = True
        Me.TextHöhe7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe7.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe7.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.TextHöhe7.Name = "TextHöhe7"
        Me.TextHöhe7.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe7.Tag = "7"
        Me.TextHöhe7.Text = "20"
        '
        'TextHöhe8
        '
        Me.TextHöhe8.AutoSize = False
        Me.TextHöhe8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe8.DoubleClickEnabled = True
        Me.TextHöhe8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe8.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe8.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.TextHöhe8.Name = "TextHöhe8"
        Me.TextHöhe8.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe8.Tag = "8"
        Me.TextHöhe8.Text = "30"
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.White
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(95, 95)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6, Me.Wahl7})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(385, 210)
        Me.Wahl.TabIndex = 79
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Rändeln_01
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(25, 5, 0, 0)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(95, 95)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Rändeln_02
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(25, 5, 0, 0)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(95, 95)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Rändeln_03
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(25, 5, 0, 0)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(95, 95)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Rändeln_04
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(95, 95)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Rändeln_05
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(1, 5, 0, 0)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(95, 95)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Rändeln_06
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(1, 5, 0, 0)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(95, 95)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = My.Resources.Rändeln_07
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(1, 5, 0, 0)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(95, 95)
        Me.Wahl7.Tag = "7"
        Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AZ2
        '
        Me.AZ2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AZ2.BackColor = System.Drawing.Color.White
        Me.AZ2.Font = New System.Drawing.Font("Lucida Console", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZ2.Location = New System.Drawing.Point(190, 367)
        Me.AZ2.Name = "AZ2"
        Me.AZ2.Size = New System.Drawing.Size(182, 23)
        Me.AZ2.TabIndex = 27
        Me.AZ2.Text = "AZ2"
        Me.AZ2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LT
        '
        Me.LT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LT.FormattingEnabled = True
        Me.LT.Location = New System.Drawing.Point(270, 323)
        Me.LT.Name = "LT"
        Me.LT.Size = New System.Drawing.Size(102, 21)
        Me.LT.TabIndex = 25
        '
        'SchraffurTextErstellen
        '
        Me.SchraffurTextErstellen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SchraffurTextErstellen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SchraffurTextErstellen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SchraffurTextErstellen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SchraffurTextErstellen.FlatAppearance.BorderSize = 0
        Me.SchraffurTextErstellen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SchraffurTextErstellen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchraffurTextErstellen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SchraffurTextErstellen.Location = New System.Drawing.Point(9, 373)
        Me.SchraffurTextErstellen.Margin = New System.Windows.Forms.Padding(0)
        Me.SchraffurTextErstellen.Name = "SchraffurTextErstellen"
        Me.SchraffurTextErstellen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SchraffurTextErstellen.Size = New System.Drawing.Size(167, 17)
        Me.SchraffurTextErstellen.TabIndex = 24
        Me.SchraffurTextErstellen.TabStop = True
        Me.SchraffurTextErstellen.Text = "SchraffurTextErstellen"
        Me.SchraffurTextErstellen.UseVisualStyleBackColor = False
        '
        'TextErstellen
        '
        Me.TextErstellen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextErstellen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextErstellen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TextErstellen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextErstellen.FlatAppearance.BorderSize = 0
        Me.TextErstellen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TextErstellen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextErstellen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextErstellen.Location = New System.Drawing.Point(9, 323)
        Me.TextErstellen.Margin = New System.Windows.Forms.Padding(0)
        Me.TextErstellen.Name = "TextErstellen"
        Me.TextErstellen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TextErstellen.Size = New System.Drawing.Size(167, 17)
        Me.TextErstellen.TabIndex = 23
        Me.TextErstellen.TabStop = True
        Me.TextErstellen.Text = "TextErstellen"
        Me.TextErstellen.UseVisualStyleBackColor = False
        '
        'SchraffurErstellen
        '
        Me.SchraffurErstellen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SchraffurErstellen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SchraffurErstellen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SchraffurErstellen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SchraffurErstellen.FlatAppearance.BorderSize = 0
        Me.SchraffurErstellen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SchraffurErstellen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchraffurErstellen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SchraffurErstellen.Location = New System.Drawing.Point(9, 348)
        Me.SchraffurErstellen.Margin = New System.Windows.Forms.Padding(0)
        Me.SchraffurErstellen.Name = "SchraffurErstellen"
        Me.SchraffurErstellen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SchraffurErstellen.Size = New System.Drawing.Size(167, 17)
        Me.SchraffurErstellen.TabIndex = 22
        Me.SchraffurErstellen.TabStop = True
        Me.SchraffurErstellen.Text = "SchraffurErstellen"
        Me.SchraffurErstellen.UseVisualStyleBackColor = False
        '
        'LTT
        '
        Me.LTT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LTT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LTT.Location = New System.Drawing.Point(190, 323)
        Me.LTT.Name = "LTT"
        Me.LTT.Size = New System.Drawing.Size(182, 21)
        Me.LTT.TabIndex = 26
        Me.LTT.Text = "LTT"
        Me.LTT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FarbeAnpassen
        '
        Me.FarbeAnpassen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FarbeAnpassen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FarbeAnpassen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FarbeAnpassen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FarbeAnpassen.Location = New System.Drawing.Point(5, 290)
        Me.FarbeAnpassen.Margin = New System.Windows.Forms.Padding(0)
        Me.FarbeAnpassen.Name = "FarbeAnpassen"
        Me.FarbeAnpassen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FarbeAnpassen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FarbeAnpassen.Size = New System.Drawing.Size(201, 20)
        Me.FarbeAnpassen.TabIndex = 47
        Me.FarbeAnpassen.TabStop = False
        Me.FarbeAnpassen.Text = "FarbeAnpassen"
        Me.FarbeAnpassen.UseVisualStyleBackColor = False
        '
        'SkalierungButton
        '
        Me.SkalierungButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SkalierungButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SkalierungButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SkalierungButton.FlatAppearance.BorderSize = 0
        Me.SkalierungButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SkalierungButton.Location = New System.Drawing.Point(4, 369)
        Me.SkalierungButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SkalierungButton.Name = "SkalierungButton"
        Me.SkalierungButton.Size = New System.Drawing.Size(203, 24)
        Me.SkalierungButton.TabIndex = 46
        Me.SkalierungButton.UseVisualStyleBackColor = False
        '
        'AZ3
        '
        Me.AZ3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AZ3.BackColor = System.Drawing.Color.White
        Me.AZ3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AZ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZ3.Location = New System.Drawing.Point(0, 240)
        Me.AZ3.Name = "AZ3"
        Me.AZ3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AZ3.Size = New System.Drawing.Size(211, 38)
        Me.AZ3.TabIndex = 33
        Me.AZ3.Text = "AZ3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a"
        Me.AZ3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AZ1
        '
        Me.AZ1.BackColor = System.Drawing.Color.White
        Me.AZ1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AZ1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AZ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZ1.Location = New System.Drawing.Point(0, 0)
        Me.AZ1.Name = "AZ1"
        Me.AZ1.Size = New System.Drawing.Size(212, 15)
        Me.AZ1.TabIndex = 28
        Me.AZ1.Text = "AZ1"
        Me.AZ1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'd2
        '
        Me.d2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.d2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.d2.DecimalPlaces = 3
        Me.d2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d2.Location = New System.Drawing.Point(86, 344)
        Me.d2.Margin = New System.Windows.Forms.Padding(0)
        Me.d2.Maximum = New Decimal(New Integer() {99990, 0, 0, 0})
        Me.d2.Minimum = New Decimal(New Integer() {9, 0, 0, Integer.MinValue})
        Me.d2.Name = "d2"
        Me.d2.Size = New System.Drawing.Size(117, 16)
        Me.d2.TabIndex = 32
        Me.d2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.d2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'd2T
        '
        Me.d2T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.d2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.d2T.Location = New System.Drawing.Point(5, 342)
        Me.d2T.Name = "d2T"
        Me.d2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.d2T.Size = New System.Drawing.Size(201, 20)
        Me.d2T.TabIndex = 31
        Me.d2T.Text = "d2"
        Me.d2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'd1
        '
        Me.d1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.d1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.d1.DecimalPlaces = 3
        Me.d1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d1.Location = New System.Drawing.Point(86, 319)
        Me.d1.Margin = New System.Windows.Forms.Padding(0)
        Me.d1.Maximum = New Decimal(New Integer() {99990, 0, 0, 0})
        Me.d1.Minimum = New Decimal(New Integer() {9, 0, 0, Integer.MinValue})
        Me.d1.Name = "d1"
        Me.d1.Size = New System.Drawing.Size(117, 16)
        Me.d1.TabIndex = 30
        Me.d1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.d1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'd1T
        '
        Me.d1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.d1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.d1T.Location = New System.Drawing.Point(5, 317)
        Me.d1T.Name = "d1T"
        Me.d1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.d1T.Size = New System.Drawing.Size(201, 20)
        Me.d1T.TabIndex = 29
        Me.d1T.Text = "d1"
        Me.d1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoBild
        '
        Me.InfoBild.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 15)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(211, 225)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 18
        Me.InfoBild.TabStop = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Location = New System.Drawing.Point(0, 398)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(602, 25)
        Me.mnuTS.TabIndex = 80
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = My.Resources.mnuTsOK
        Me.mnuTsOK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsOK.Size = New System.Drawing.Size(23, 25)
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Rändeln
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 423)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Rändeln"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Rändeln"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.TextHöhe.ResumeLayout(False)
        Me.TextHöhe.PerformLayout()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.d1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
