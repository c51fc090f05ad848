Partial Class Polylinie
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Polylinie))
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.PanelWahl1 = New System.Windows.Forms.Panel()
        Me.W1_Z = New System.Windows.Forms.NumericUpDown()
        Me.W1_ZM = New System.Windows.Forms.Button()
        Me.W1_ZT = New System.Windows.Forms.Label()
        Me.PanelWahl2 = New System.Windows.Forms.Panel()
        Me.W2_Z = New System.Windows.Forms.NumericUpDown()
        Me.W2_ZM = New System.Windows.Forms.Button()
        Me.W2_ZT = New System.Windows.Forms.Label()
        Me.W2_Lmax = New System.Windows.Forms.NumericUpDown()
        Me.W2_LmaxM = New System.Windows.Forms.Button()
        Me.W2_BinLT = New System.Windows.Forms.CheckBox()
        Me.PanelWahl3 = New System.Windows.Forms.Panel()
        Me.W3_mSL = New System.Windows.Forms.NumericUpDown()
        Me.W3_InP1 = New System.Windows.Forms.RadioButton()
        Me.W3_mAwM = New System.Windows.Forms.Button()
        Me.W3_InP2 = New System.Windows.Forms.RadioButton()
        Me.W3_mSLM = New System.Windows.Forms.Button()
        Me.W3_mAw = New System.Windows.Forms.NumericUpDown()
        Me.W3_InP3 = New System.Windows.Forms.RadioButton()
        Me.W3_mAwT = New System.Windows.Forms.Label()
        Me.W3_mSLT = New System.Windows.Forms.Label()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.PanelWahl4 = New System.Windows.Forms.Panel()
        Me.W4_Tol = New System.Windows.Forms.NumericUpDown()
        Me.W4_TolM = New System.Windows.Forms.Button()
        Me.W4_TolT = New System.Windows.Forms.CheckBox()
        Me.PanelWahl5 = New System.Windows.Forms.Panel()
        Me.W5_NKN = New System.Windows.Forms.CheckBox()
        Me.W5_GKE = New System.Windows.Forms.CheckBox()
        Me.W5_ListeAnzeigen = New System.Windows.Forms.Button()
        Me.W5_Nullpunkt = New System.Windows.Forms.Button()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.PanelWahl1.SuspendLayout()
        CType(Me.W1_Z, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWahl2.SuspendLayout()
        CType(Me.W2_Z, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.W2_Lmax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWahl3.SuspendLayout()
        CType(Me.W3_mSL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.W3_mAw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Wahl.SuspendLayout()
        Me.PanelWahl4.SuspendLayout()
        CType(Me.W4_Tol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWahl5.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Location = New System.Drawing.Point(0, 617)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(445, 25)
        Me.mnuTS.TabIndex = 80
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
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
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
        Me.SC1.Panel1.Controls.Add(Me.PanelWahl1)
        Me.SC1.Panel1.Controls.Add(Me.PanelWahl2)
        Me.SC1.Panel1.Controls.Add(Me.PanelWahl3)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.PanelWahl4)
        Me.SC1.Panel1.Controls.Add(Me.PanelWahl5)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(445, 617)
        Me.SC1.SplitterDistance = 230
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 81
        '
        'PanelWahl1
        '
        Me.PanelWahl1.Controls.Add(Me.W1_Z)
        Me.PanelWahl1.Controls.Add(Me.W1_ZM)
        Me.PanelWahl1.Controls.Add(Me.W1_ZT)
        Me.PanelWahl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelWahl1.Location = New System.Drawing.Point(0, 241)
        Me.PanelWahl1.Name = "PanelWahl1"
        Me.PanelWahl1.Size = New System.Drawing.Size(230, 32)
        Me.PanelWahl1.TabIndex = 97
        '
        'W1_Z
        '
        Me.W1_Z.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W1_Z.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.W1_Z.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W1_Z.DecimalPlaces = 3
        Me.W1_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W1_Z.Location = New System.Drawing.Point(114, 9)
        Me.W1_Z.Margin = New System.Windows.Forms.Padding(0)
        Me.W1_Z.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.W1_Z.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.W1_Z.Name = "W1_Z"
        Me.W1_Z.Size = New System.Drawing.Size(86, 16)
        Me.W1_Z.TabIndex = 95
        Me.W1_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W1_ZM
        '
        Me.W1_ZM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W1_ZM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W1_ZM.BackgroundImage = CType(resources.GetObject("W1_ZM.BackgroundImage"), System.Drawing.Image)
        Me.W1_ZM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.W1_ZM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W1_ZM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W1_ZM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W1_ZM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.W1_ZM.Location = New System.Drawing.Point(208, 9)
        Me.W1_ZM.Margin = New System.Windows.Forms.Padding(0)
        Me.W1_ZM.Name = "W1_ZM"
        Me.W1_ZM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W1_ZM.Size = New System.Drawing.Size(16, 17)
        Me.W1_ZM.TabIndex = 94
        Me.W1_ZM.TabStop = False
        Me.W1_ZM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.W1_ZM.UseVisualStyleBackColor = False
        '
        'W1_ZT
        '
        Me.W1_ZT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W1_ZT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W1_ZT.Cursor = System.Windows.Forms.Cursors.Default
        Me.W1_ZT.Location = New System.Drawing.Point(6, 9)
        Me.W1_ZT.Name = "W1_ZT"
        Me.W1_ZT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W1_ZT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W1_ZT.Size = New System.Drawing.Size(218, 16)
        Me.W1_ZT.TabIndex = 96
        Me.W1_ZT.Text = "W1_ZT"
        Me.W1_ZT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelWahl2
        '
        Me.PanelWahl2.Controls.Add(Me.W2_Z)
        Me.PanelWahl2.Controls.Add(Me.W2_ZM)
        Me.PanelWahl2.Controls.Add(Me.W2_ZT)
        Me.PanelWahl2.Controls.Add(Me.W2_Lmax)
        Me.PanelWahl2.Controls.Add(Me.W2_LmaxM)
        Me.PanelWahl2.Controls.Add(Me.W2_BinLT)
        Me.PanelWahl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelWahl2.Location = New System.Drawing.Point(0, 273)
        Me.PanelWahl2.Name = "PanelWahl2"
        Me.PanelWahl2.Size = New System.Drawing.Size(230, 61)
        Me.PanelWahl2.TabIndex = 95
        '
        'W2_Z
        '
        Me.W2_Z.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W2_Z.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.W2_Z.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W2_Z.DecimalPlaces = 3
        Me.W2_Z.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W2_Z.Location = New System.Drawing.Point(115, 9)
        Me.W2_Z.Margin = New System.Windows.Forms.Padding(0)
        Me.W2_Z.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.W2_Z.Minimum = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.W2_Z.Name = "W2_Z"
        Me.W2_Z.Size = New System.Drawing.Size(86, 16)
        Me.W2_Z.TabIndex = 100
        Me.W2_Z.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W2_ZM
        '
        Me.W2_ZM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W2_ZM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W2_ZM.BackgroundImage = CType(resources.GetObject("W2_ZM.BackgroundImage"), System.Drawing.Image)
        Me.W2_ZM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.W2_ZM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W2_ZM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W2_ZM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W2_ZM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.W2_ZM.Location = New System.Drawing.Point(208, 9)
        Me.W2_ZM.Margin = New System.Windows.Forms.Padding(0)
        Me.W2_ZM.Name = "W2_ZM"
        Me.W2_ZM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W2_ZM.Size = New System.Drawing.Size(16, 17)
        Me.W2_ZM.TabIndex = 99
        Me.W2_ZM.TabStop = False
        Me.W2_ZM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.W2_ZM.UseVisualStyleBackColor = False
        '
        'W2_ZT
        '
        Me.W2_ZT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W2_ZT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W2_ZT.Cursor = System.Windows.Forms.Cursors.Default
        Me.W2_ZT.Location = New System.Drawing.Point(6, 9)
        Me.W2_ZT.Name = "W2_ZT"
        Me.W2_ZT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W2_ZT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W2_ZT.Size = New System.Drawing.Size(218, 16)
        Me.W2_ZT.TabIndex = 101
        Me.W2_ZT.Text = "W2_ZT"
        Me.W2_ZT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'W2_Lmax
        '
        Me.W2_Lmax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W2_Lmax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.W2_Lmax.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W2_Lmax.DecimalPlaces = 3
        Me.W2_Lmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W2_Lmax.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.W2_Lmax.Location = New System.Drawing.Point(115, 37)
        Me.W2_Lmax.Margin = New System.Windows.Forms.Padding(0)
        Me.W2_Lmax.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.W2_Lmax.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.W2_Lmax.Name = "W2_Lmax"
        Me.W2_Lmax.Size = New System.Drawing.Size(86, 16)
        Me.W2_Lmax.TabIndex = 98
        Me.W2_Lmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.W2_Lmax.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'W2_LmaxM
        '
        Me.W2_LmaxM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W2_LmaxM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W2_LmaxM.BackgroundImage = CType(resources.GetObject("W2_LmaxM.BackgroundImage"), System.Drawing.Image)
        Me.W2_LmaxM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.W2_LmaxM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W2_LmaxM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W2_LmaxM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W2_LmaxM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.W2_LmaxM.Location = New System.Drawing.Point(208, 36)
        Me.W2_LmaxM.Margin = New System.Windows.Forms.Padding(0)
        Me.W2_LmaxM.Name = "W2_LmaxM"
        Me.W2_LmaxM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W2_LmaxM.Size = New System.Drawing.Size(16, 17)
        Me.W2_LmaxM.TabIndex = 97
        Me.W2_LmaxM.TabStop = False
        Me.W2_LmaxM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.W2_LmaxM.UseVisualStyleBackColor = False
        '
        'W2_BinLT
        '
        Me.W2_BinLT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W2_BinLT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W2_BinLT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W2_BinLT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W2_BinLT.Location = New System.Drawing.Point(6, 37)
        Me.W2_BinLT.Margin = New System.Windows.Forms.Padding(1)
        Me.W2_BinLT.Name = "W2_BinLT"
        Me.W2_BinLT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W2_BinLT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W2_BinLT.Size = New System.Drawing.Size(218, 16)
        Me.W2_BinLT.TabIndex = 90
        Me.W2_BinLT.TabStop = False
        Me.W2_BinLT.Text = "W2_BinL"
        Me.W2_BinLT.UseVisualStyleBackColor = False
        '
        'PanelWahl3
        '
        Me.PanelWahl3.Controls.Add(Me.W3_mSL)
        Me.PanelWahl3.Controls.Add(Me.W3_InP1)
        Me.PanelWahl3.Controls.Add(Me.W3_mAwM)
        Me.PanelWahl3.Controls.Add(Me.W3_InP2)
        Me.PanelWahl3.Controls.Add(Me.W3_mSLM)
        Me.PanelWahl3.Controls.Add(Me.W3_mAw)
        Me.PanelWahl3.Controls.Add(Me.W3_InP3)
        Me.PanelWahl3.Controls.Add(Me.W3_mAwT)
        Me.PanelWahl3.Controls.Add(Me.W3_mSLT)
        Me.PanelWahl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelWahl3.Location = New System.Drawing.Point(0, 334)
        Me.PanelWahl3.Name = "PanelWahl3"
        Me.PanelWahl3.Size = New System.Drawing.Size(230, 124)
        Me.PanelWahl3.TabIndex = 94
        '
        'W3_mSL
        '
        Me.W3_mSL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3_mSL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.W3_mSL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W3_mSL.DecimalPlaces = 1
        Me.W3_mSL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W3_mSL.Location = New System.Drawing.Point(136, 74)
        Me.W3_mSL.Margin = New System.Windows.Forms.Padding(0)
        Me.W3_mSL.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.W3_mSL.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.W3_mSL.Name = "W3_mSL"
        Me.W3_mSL.Size = New System.Drawing.Size(64, 16)
        Me.W3_mSL.TabIndex = 83
        Me.W3_mSL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.W3_mSL.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'W3_InP1
        '
        Me.W3_InP1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3_InP1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W3_InP1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.W3_InP1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W3_InP1.FlatAppearance.BorderSize = 0
        Me.W3_InP1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W3_InP1.Location = New System.Drawing.Point(6, 6)
        Me.W3_InP1.Margin = New System.Windows.Forms.Padding(0)
        Me.W3_InP1.Name = "W3_InP1"
        Me.W3_InP1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W3_InP1.Size = New System.Drawing.Size(218, 16)
        Me.W3_InP1.TabIndex = 86
        Me.W3_InP1.Text = "W3_InP1"
        Me.W3_InP1.UseVisualStyleBackColor = False
        '
        'W3_mAwM
        '
        Me.W3_mAwM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3_mAwM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W3_mAwM.BackgroundImage = CType(resources.GetObject("W3_mAwM.BackgroundImage"), System.Drawing.Image)
        Me.W3_mAwM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.W3_mAwM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W3_mAwM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W3_mAwM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W3_mAwM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.W3_mAwM.Location = New System.Drawing.Point(208, 99)
        Me.W3_mAwM.Margin = New System.Windows.Forms.Padding(0)
        Me.W3_mAwM.Name = "W3_mAwM"
        Me.W3_mAwM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W3_mAwM.Size = New System.Drawing.Size(16, 17)
        Me.W3_mAwM.TabIndex = 93
        Me.W3_mAwM.TabStop = False
        Me.W3_mAwM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.W3_mAwM.UseVisualStyleBackColor = False
        '
        'W3_InP2
        '
        Me.W3_InP2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3_InP2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W3_InP2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.W3_InP2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W3_InP2.FlatAppearance.BorderSize = 0
        Me.W3_InP2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W3_InP2.Location = New System.Drawing.Point(6, 27)
        Me.W3_InP2.Margin = New System.Windows.Forms.Padding(0)
        Me.W3_InP2.Name = "W3_InP2"
        Me.W3_InP2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W3_InP2.Size = New System.Drawing.Size(218, 16)
        Me.W3_InP2.TabIndex = 85
        Me.W3_InP2.Text = "W3_InP2"
        Me.W3_InP2.UseVisualStyleBackColor = False
        '
        'W3_mSLM
        '
        Me.W3_mSLM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3_mSLM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W3_mSLM.BackgroundImage = CType(resources.GetObject("W3_mSLM.BackgroundImage"), System.Drawing.Image)
        Me.W3_mSLM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.W3_mSLM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W3_mSLM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W3_mSLM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W3_mSLM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.W3_mSLM.Location = New System.Drawing.Point(208, 74)
        Me.W3_mSLM.Margin = New System.Windows.Forms.Padding(0)
        Me.W3_mSLM.Name = "W3_mSLM"
        Me.W3_mSLM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W3_mSLM.Size = New System.Drawing.Size(16, 17)
        Me.W3_mSLM.TabIndex = 92
        Me.W3_mSLM.TabStop = False
        Me.W3_mSLM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.W3_mSLM.UseVisualStyleBackColor = False
        '
        'W3_mAw
        '
        Me.W3_mAw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3_mAw.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.W3_mAw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W3_mAw.DecimalPlaces = 3
        Me.W3_mAw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W3_mAw.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.W3_mAw.Location = New System.Drawing.Point(136, 100)
        Me.W3_mAw.Margin = New System.Windows.Forms.Padding(0)
        Me.W3_mAw.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.W3_mAw.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.W3_mAw.Name = "W3_mAw"
        Me.W3_mAw.Size = New System.Drawing.Size(64, 16)
        Me.W3_mAw.TabIndex = 89
        Me.W3_mAw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.W3_mAw.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'W3_InP3
        '
        Me.W3_InP3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3_InP3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W3_InP3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.W3_InP3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W3_InP3.FlatAppearance.BorderSize = 0
        Me.W3_InP3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W3_InP3.Location = New System.Drawing.Point(6, 48)
        Me.W3_InP3.Margin = New System.Windows.Forms.Padding(0)
        Me.W3_InP3.Name = "W3_InP3"
        Me.W3_InP3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W3_InP3.Size = New System.Drawing.Size(218, 16)
        Me.W3_InP3.TabIndex = 90
        Me.W3_InP3.Text = "W3_InP3"
        Me.W3_InP3.UseVisualStyleBackColor = False
        '
        'W3_mAwT
        '
        Me.W3_mAwT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3_mAwT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W3_mAwT.Cursor = System.Windows.Forms.Cursors.Default
        Me.W3_mAwT.Location = New System.Drawing.Point(6, 99)
        Me.W3_mAwT.Name = "W3_mAwT"
        Me.W3_mAwT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W3_mAwT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W3_mAwT.Size = New System.Drawing.Size(218, 16)
        Me.W3_mAwT.TabIndex = 88
        Me.W3_mAwT.Text = "W3_mAwT"
        Me.W3_mAwT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'W3_mSLT
        '
        Me.W3_mSLT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W3_mSLT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W3_mSLT.Cursor = System.Windows.Forms.Cursors.Default
        Me.W3_mSLT.Location = New System.Drawing.Point(6, 74)
        Me.W3_mSLT.Name = "W3_mSLT"
        Me.W3_mSLT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W3_mSLT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W3_mSLT.Size = New System.Drawing.Size(218, 16)
        Me.W3_mSLT.TabIndex = 82
        Me.W3_mSLT.Text = "W3_mSLT"
        Me.W3_mSLT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.White
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(105, 50)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(230, 172)
        Me.Wahl.TabIndex = 91
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Poly01
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(105, 50)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.Poly02
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(105, 50)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.Poly03
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(105, 50)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Poly04
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(105, 50)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Poly05
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(105, 50)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Resources.Poly06
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(105, 50)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PanelWahl4
        '
        Me.PanelWahl4.Controls.Add(Me.W4_Tol)
        Me.PanelWahl4.Controls.Add(Me.W4_TolM)
        Me.PanelWahl4.Controls.Add(Me.W4_TolT)
        Me.PanelWahl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelWahl4.Location = New System.Drawing.Point(0, 458)
        Me.PanelWahl4.Name = "PanelWahl4"
        Me.PanelWahl4.Size = New System.Drawing.Size(230, 34)
        Me.PanelWahl4.TabIndex = 96
        '
        'W4_Tol
        '
        Me.W4_Tol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W4_Tol.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.W4_Tol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W4_Tol.DecimalPlaces = 3
        Me.W4_Tol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W4_Tol.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.W4_Tol.Location = New System.Drawing.Point(114, 9)
        Me.W4_Tol.Margin = New System.Windows.Forms.Padding(0)
        Me.W4_Tol.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.W4_Tol.Name = "W4_Tol"
        Me.W4_Tol.Size = New System.Drawing.Size(86, 16)
        Me.W4_Tol.TabIndex = 95
        Me.W4_Tol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'W4_TolM
        '
        Me.W4_TolM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W4_TolM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W4_TolM.BackgroundImage = CType(resources.GetObject("W4_TolM.BackgroundImage"), System.Drawing.Image)
        Me.W4_TolM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.W4_TolM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W4_TolM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W4_TolM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.W4_TolM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.W4_TolM.Location = New System.Drawing.Point(208, 10)
        Me.W4_TolM.Margin = New System.Windows.Forms.Padding(0)
        Me.W4_TolM.Name = "W4_TolM"
        Me.W4_TolM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W4_TolM.Size = New System.Drawing.Size(16, 17)
        Me.W4_TolM.TabIndex = 94
        Me.W4_TolM.TabStop = False
        Me.W4_TolM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.W4_TolM.UseVisualStyleBackColor = False
        '
        'W4_TolT
        '
        Me.W4_TolT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W4_TolT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W4_TolT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W4_TolT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W4_TolT.Location = New System.Drawing.Point(6, 9)
        Me.W4_TolT.Margin = New System.Windows.Forms.Padding(1)
        Me.W4_TolT.Name = "W4_TolT"
        Me.W4_TolT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W4_TolT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W4_TolT.Size = New System.Drawing.Size(218, 16)
        Me.W4_TolT.TabIndex = 90
        Me.W4_TolT.TabStop = False
        Me.W4_TolT.Text = "W4_Tol"
        Me.W4_TolT.UseVisualStyleBackColor = False
        '
        'PanelWahl5
        '
        Me.PanelWahl5.Controls.Add(Me.W5_NKN)
        Me.PanelWahl5.Controls.Add(Me.W5_GKE)
        Me.PanelWahl5.Controls.Add(Me.W5_ListeAnzeigen)
        Me.PanelWahl5.Controls.Add(Me.W5_Nullpunkt)
        Me.PanelWahl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelWahl5.Location = New System.Drawing.Point(0, 492)
        Me.PanelWahl5.Name = "PanelWahl5"
        Me.PanelWahl5.Size = New System.Drawing.Size(230, 125)
        Me.PanelWahl5.TabIndex = 96
        '
        'W5_NKN
        '
        Me.W5_NKN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W5_NKN.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W5_NKN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W5_NKN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W5_NKN.Location = New System.Drawing.Point(6, 43)
        Me.W5_NKN.Margin = New System.Windows.Forms.Padding(1)
        Me.W5_NKN.Name = "W5_NKN"
        Me.W5_NKN.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W5_NKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W5_NKN.Size = New System.Drawing.Size(218, 16)
        Me.W5_NKN.TabIndex = 105
        Me.W5_NKN.TabStop = False
        Me.W5_NKN.Text = "W5_NKN"
        Me.W5_NKN.UseVisualStyleBackColor = False
        '
        'W5_GKE
        '
        Me.W5_GKE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W5_GKE.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W5_GKE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W5_GKE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W5_GKE.Location = New System.Drawing.Point(6, 5)
        Me.W5_GKE.Margin = New System.Windows.Forms.Padding(1)
        Me.W5_GKE.Name = "W5_GKE"
        Me.W5_GKE.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W5_GKE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.W5_GKE.Size = New System.Drawing.Size(218, 30)
        Me.W5_GKE.TabIndex = 104
        Me.W5_GKE.TabStop = False
        Me.W5_GKE.Text = "W5_GKE"
        Me.W5_GKE.UseVisualStyleBackColor = False
        '
        'W5_ListeAnzeigen
        '
        Me.W5_ListeAnzeigen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W5_ListeAnzeigen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W5_ListeAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W5_ListeAnzeigen.Image = My.Resources.Resources.mnuTsEditor
        Me.W5_ListeAnzeigen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.W5_ListeAnzeigen.Location = New System.Drawing.Point(6, 67)
        Me.W5_ListeAnzeigen.Name = "W5_ListeAnzeigen"
        Me.W5_ListeAnzeigen.Size = New System.Drawing.Size(218, 22)
        Me.W5_ListeAnzeigen.TabIndex = 103
        Me.W5_ListeAnzeigen.Text = "W5_ListeAnzeigen"
        Me.W5_ListeAnzeigen.UseVisualStyleBackColor = True
        '
        'W5_Nullpunkt
        '
        Me.W5_Nullpunkt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W5_Nullpunkt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W5_Nullpunkt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W5_Nullpunkt.Image = My.Resources.Resources.mnuTsNullp
        Me.W5_Nullpunkt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.W5_Nullpunkt.Location = New System.Drawing.Point(6, 95)
        Me.W5_Nullpunkt.Name = "W5_Nullpunkt"
        Me.W5_Nullpunkt.Size = New System.Drawing.Size(218, 22)
        Me.W5_Nullpunkt.TabIndex = 101
        Me.W5_Nullpunkt.Text = "W5_Nullpunkt"
        Me.W5_Nullpunkt.UseVisualStyleBackColor = True
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(210, 617)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 96
        Me.InfoBild.TabStop = False
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Polylinie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 642)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Polylinie"
        Me.Text = "Splinebearbeitung"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.PanelWahl1.ResumeLayout(False)
        CType(Me.W1_Z, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWahl2.ResumeLayout(False)
        CType(Me.W2_Z, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.W2_Lmax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWahl3.ResumeLayout(False)
        CType(Me.W3_mSL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.W3_mAw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        Me.PanelWahl4.ResumeLayout(False)
        CType(Me.W4_Tol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWahl5.ResumeLayout(False)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
