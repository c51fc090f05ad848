<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Freistich
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form-Designer generierter Code"

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Freistich))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.AZ3 = New System.Windows.Forms.Label()
        Me.AZ2 = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.TextHöhe = New System.Windows.Forms.ToolStrip()
        Me.TextHöhe1 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe2 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe3 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe4 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe5 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe6 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe7 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe8 = New System.Windows.Forms.ToolStripButton()
        Me.L1T = New System.Windows.Forms.Label()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl8 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.bis = New System.Windows.Forms.Label()
        Me.über = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FarbeAnpassen = New System.Windows.Forms.CheckBox()
        Me.SkalierungButton = New System.Windows.Forms.Button()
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
        Me.Einfügen.SuspendLayout()
        Me.TextHöhe.SuspendLayout()
        Me.Wahl.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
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
        Me.SC1.Panel1.Controls.Add(Me.Einfügen)
        Me.SC1.Panel1.Controls.Add(Me.AZ3)
        Me.SC1.Panel1.Controls.Add(Me.AZ2)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.TextHöhe)
        Me.SC1.Panel1.Controls.Add(Me.L1T)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.bis)
        Me.SC1.Panel1.Controls.Add(Me.über)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.Panel1)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(644, 367)
        Me.SC1.SplitterDistance = 345
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 81
        '
        'Einfügen
        '
        Me.Einfügen.Controls.Add(Me.aB2)
        Me.Einfügen.Controls.Add(Me.aB0)
        Me.Einfügen.Controls.Add(Me.aB1)
        Me.Einfügen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Einfügen.Location = New System.Drawing.Point(0, 307)
        Me.Einfügen.Name = "Einfügen"
        Me.Einfügen.Size = New System.Drawing.Size(345, 60)
        Me.Einfügen.TabIndex = 85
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
        Me.aB2.Size = New System.Drawing.Size(333, 17)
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
        Me.aB0.Size = New System.Drawing.Size(333, 17)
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
        Me.aB1.Size = New System.Drawing.Size(333, 17)
        Me.aB1.TabIndex = 78
        Me.aB1.Text = "aB1"
        Me.aB1.UseVisualStyleBackColor = False
        '
        'AZ3
        '
        Me.AZ3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AZ3.BackColor = System.Drawing.Color.White
        Me.AZ3.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZ3.Location = New System.Drawing.Point(140, 236)
        Me.AZ3.Name = "AZ3"
        Me.AZ3.Size = New System.Drawing.Size(196, 17)
        Me.AZ3.TabIndex = 83
        Me.AZ3.Text = "AZ3"
        Me.AZ3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AZ2
        '
        Me.AZ2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AZ2.BackColor = System.Drawing.Color.White
        Me.AZ2.Font = New System.Drawing.Font("Lucida Console", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZ2.Location = New System.Drawing.Point(71, 263)
        Me.AZ2.Name = "AZ2"
        Me.AZ2.Size = New System.Drawing.Size(265, 36)
        Me.AZ2.TabIndex = 27
        Me.AZ2.Text = "AZ2"
        Me.AZ2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L1
        '
        Me.L1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Location = New System.Drawing.Point(71, 234)
        Me.L1.MaxDropDownItems = 20
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(65, 21)
        Me.L1.TabIndex = 35
        '
        'TextHöhe
        '
        Me.TextHöhe.AutoSize = False
        Me.TextHöhe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextHöhe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextHöhe1, Me.TextHöhe2, Me.TextHöhe3, Me.TextHöhe4, Me.TextHöhe5, Me.TextHöhe6, Me.TextHöhe7, Me.TextHöhe8})
        Me.TextHöhe.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.TextHöhe.Location = New System.Drawing.Point(0, 124)
        Me.TextHöhe.Name = "TextHöhe"
        Me.TextHöhe.Padding = New System.Windows.Forms.Padding(0)
        Me.TextHöhe.Size = New System.Drawing.Size(345, 24)
        Me.TextHöhe.TabIndex = 28
        '
        'TextHöhe1
        '
        Me.TextHöhe1.AutoSize = False
        Me.TextHöhe1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe1.DoubleClickEnabled = True
        Me.TextHöhe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe1.Margin = New System.Windows.Forms.Padding(1)
        Me.TextHöhe1.Name = "TextHöhe1"
        Me.TextHöhe1.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe1.Tag = "1"
        Me.TextHöhe1.Text = "2,5"
        Me.TextHöhe1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe2
        '
        Me.TextHöhe2.AutoSize = False
        Me.TextHöhe2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe2.DoubleClickEnabled = True
        Me.TextHöhe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextHöhe2.Name = "TextHöhe2"
        Me.TextHöhe2.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe2.Tag = "2"
        Me.TextHöhe2.Text = "3,5"
        Me.TextHöhe2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe3
        '
        Me.TextHöhe3.AutoSize = False
        Me.TextHöhe3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe3.DoubleClickEnabled = True
        Me.TextHöhe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe3.Margin = New System.Windows.Forms.Padding(1)
        Me.TextHöhe3.Name = "TextHöhe3"
        Me.TextHöhe3.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe3.Tag = "3"
        Me.TextHöhe3.Text = "5"
        Me.TextHöhe3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe4
        '
        Me.TextHöhe4.AutoSize = False
        Me.TextHöhe4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe4.DoubleClickEnabled = True
        Me.TextHöhe4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe4.Margin = New System.Windows.Forms.Padding(1)
        Me.TextHöhe4.Name = "TextHöhe4"
        Me.TextHöhe4.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe4.Tag = "4"
        Me.TextHöhe4.Text = "7"
        Me.TextHöhe4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe5
        '
        Me.TextHöhe5.AutoSize = False
        Me.TextHöhe5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe5.DoubleClickEnabled = True
        Me.TextHöhe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe5.Margin = New System.Windows.Forms.Padding(1)
        Me.TextHöhe5.Name = "TextHöhe5"
        Me.TextHöhe5.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe5.Tag = "5"
        Me.TextHöhe5.Text = "10"
        Me.TextHöhe5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe6
        '
        Me.TextHöhe6.AutoSize = False
        Me.TextHöhe6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe6.DoubleClickEnabled = True
        Me.TextHöhe6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe6.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe6.Margin = New System.Windows.Forms.Padding(1)
        Me.TextHöhe6.Name = "TextHöhe6"
        Me.TextHöhe6.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe6.Tag = "6"
        Me.TextHöhe6.Text = "14"
        '
        'TextHöhe7
        '
        Me.TextHöhe7.AutoSize = False
        Me.TextHöhe7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe7.DoubleClickEnabled = True
        Me.TextHöhe7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe7.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe7.Margin = New System.Windows.Forms.Padding(1)
        Me.TextHöhe7.Name = "TextHöhe7"
        Me.TextHöhe7.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe7.Tag = "7"
        Me.TextHöhe7.Text = "20"
        '
        'TextHöhe8
        '
        Me.TextHöhe8.AutoSize = False
        Me.TextHöhe8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe8.DoubleClickEnabled = True
        Me.TextHöhe8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe8.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe8.Margin = New System.Windows.Forms.Padding(1)
        Me.TextHöhe8.Name = "TextHöhe8"
        Me.TextHöhe8.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe8.Tag = "8"
        Me.TextHöhe8.Text = "30"
        '
        'L1T
        '
        Me.L1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L1T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.L1T.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.L1T.Location = New System.Drawing.Point(6, 233)
        Me.L1T.Name = "L1T"
        Me.L1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1T.Size = New System.Drawing.Size(333, 23)
        Me.L1T.TabIndex = 36
        Me.L1T.Text = "L1T"
        Me.L1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.White
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(80, 55)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl5, Me.Wahl6, Me.Wahl7, Me.Wahl8, Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(345, 124)
        Me.Wahl.TabIndex = 79
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = Global.PellaTra.My.Resources.Resources.Freistich_05
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(80, 55)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = Global.PellaTra.My.Resources.Resources.Freistich_06
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(80, 55)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = Global.PellaTra.My.Resources.Resources.Freistich_07
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(80, 55)
        Me.Wahl7.Tag = "7"
        Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl8
        '
        Me.Wahl8.AutoSize = False
        Me.Wahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl8.DoubleClickEnabled = True
        Me.Wahl8.Image = Global.PellaTra.My.Resources.Resources.Freistich_08
        Me.Wahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl8.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl8.Name = "Wahl8"
        Me.Wahl8.Size = New System.Drawing.Size(80, 55)
        Me.Wahl8.Tag = "8"
        Me.Wahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = Global.PellaTra.My.Resources.Resources.Freistich_01
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(80, 55)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = Global.PellaTra.My.Resources.Resources.Freistich_02
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 55)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = Global.PellaTra.My.Resources.Resources.Freistich_03
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(80, 55)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = Global.PellaTra.My.Resources.Resources.Freistich_04
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(3)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(80, 55)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'bis
        '
        Me.bis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bis.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.bis.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bis.Location = New System.Drawing.Point(6, 278)
        Me.bis.Name = "bis"
        Me.bis.Size = New System.Drawing.Size(333, 25)
        Me.bis.TabIndex = 81
        Me.bis.Text = "bis"
        Me.bis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'über
        '
        Me.über.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.über.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.über.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.über.Location = New System.Drawing.Point(6, 260)
        Me.über.Name = "über"
        Me.über.Size = New System.Drawing.Size(333, 18)
        Me.über.TabIndex = 80
        Me.über.Text = "über"
        Me.über.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L2.DefaultCellStyle = DataGridViewCellStyle2
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.Location = New System.Drawing.Point(0, 157)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        Me.L2.Size = New System.Drawing.Size(294, 142)
        Me.L2.TabIndex = 48
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.FarbeAnpassen)
        Me.Panel1.Controls.Add(Me.SkalierungButton)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 299)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(294, 68)
        Me.Panel1.TabIndex = 50
        '
        'FarbeAnpassen
        '
        Me.FarbeAnpassen.AllowDrop = True
        Me.FarbeAnpassen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FarbeAnpassen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FarbeAnpassen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FarbeAnpassen.Location = New System.Drawing.Point(7, 9)
        Me.FarbeAnpassen.Margin = New System.Windows.Forms.Padding(0)
        Me.FarbeAnpassen.Name = "FarbeAnpassen"
        Me.FarbeAnpassen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FarbeAnpassen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FarbeAnpassen.Size = New System.Drawing.Size(280, 20)
        Me.FarbeAnpassen.TabIndex = 47
        Me.FarbeAnpassen.TabStop = False
        Me.FarbeAnpassen.Text = "FarbeAnpassen"
        Me.FarbeAnpassen.UseVisualStyleBackColor = False
        '
        'SkalierungButton
        '
        Me.SkalierungButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SkalierungButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SkalierungButton.FlatAppearance.BorderSize = 0
        Me.SkalierungButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SkalierungButton.Location = New System.Drawing.Point(7, 37)
        Me.SkalierungButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SkalierungButton.Name = "SkalierungButton"
        Me.SkalierungButton.Size = New System.Drawing.Size(280, 24)
        Me.SkalierungButton.TabIndex = 46
        Me.SkalierungButton.UseVisualStyleBackColor = False
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.Size = New System.Drawing.Size(294, 157)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 49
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
        Me.mnuTS.Size = New System.Drawing.Size(644, 25)
        Me.mnuTS.TabIndex = 80
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = Global.PellaTra.My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = Global.PellaTra.My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = Global.PellaTra.My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = Global.PellaTra.My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = Global.PellaTra.My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = Global.PellaTra.My.Resources.Resources.mnuTsOK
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
        'Freistich
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(644, 392)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Freistich"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Freistich"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Einfügen.ResumeLayout(False)
        Me.TextHöhe.ResumeLayout(False)
        Me.TextHöhe.PerformLayout()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Public WithEvents SC1 As SplitContainer
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents mnuTsOK As ToolStripButton
    Public WithEvents Wahl As ToolStrip
    Friend WithEvents Wahl1 As ToolStripButton
    Friend WithEvents Wahl2 As ToolStripButton
    Friend WithEvents Wahl3 As ToolStripButton
    Friend WithEvents Wahl4 As ToolStripButton
    Friend WithEvents Wahl5 As ToolStripButton
    Public WithEvents mnuTsErw As ToolStripButton
    Friend WithEvents TT As ToolTip
    Friend WithEvents Wahl6 As ToolStripButton
    Friend WithEvents Wahl7 As ToolStripButton
    Friend WithEvents AZ2 As Label
    Public WithEvents TextHöhe As ToolStrip
    Public WithEvents TextHöhe1 As ToolStripButton
    Public WithEvents TextHöhe2 As ToolStripButton
    Public WithEvents TextHöhe3 As ToolStripButton
    Public WithEvents TextHöhe4 As ToolStripButton
    Public WithEvents TextHöhe5 As ToolStripButton
    Friend WithEvents TextHöhe6 As ToolStripButton
    Friend WithEvents TextHöhe7 As ToolStripButton
    Friend WithEvents TextHöhe8 As ToolStripButton
    Friend WithEvents SkalierungButton As Button
    Public WithEvents FarbeAnpassen As CheckBox
    Public WithEvents L1 As ComboBox
    Public WithEvents L1T As Label
    Friend WithEvents L2 As DataGridView
    Friend WithEvents InfoBild As PictureBox
    Friend WithEvents Wahl8 As ToolStripButton
    Friend WithEvents bis As Label
    Friend WithEvents über As Label
    Friend WithEvents AZ3 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Einfügen As Panel
    Public WithEvents aB2 As RadioButton
    Public WithEvents aB0 As RadioButton
    Public WithEvents aB1 As RadioButton
End Class
