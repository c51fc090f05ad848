Partial Class Wälzlager
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Wälzlager))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.L = New System.Windows.Forms.TreeView()
        Me.mnuBrowser = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTextUndBilder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuErweitern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReduzieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.KurzBez = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.Text_0 = New System.Windows.Forms.Label()
        Me.RiKuWahl = New System.Windows.Forms.Panel()
        Me.RiKuAusf_0 = New System.Windows.Forms.RadioButton()
        Me.RiKuAusf_1 = New System.Windows.Forms.RadioButton()
        Me.RiKuAusf_4 = New System.Windows.Forms.RadioButton()
        Me.RiKuAusf_2 = New System.Windows.Forms.RadioButton()
        Me.RiKuAusf_3 = New System.Windows.Forms.RadioButton()
        Me.Text_1 = New System.Windows.Forms.Label()
        Me.PanelEingabe = New System.Windows.Forms.Panel()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.SC2 = New System.Windows.Forms.SplitContainer()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AnzahlKugellager = New System.Windows.Forms.Label()
        Me.NurGanzeSpalte = New System.Windows.Forms.CheckBox()
        Me.Ein3Dteil = New System.Windows.Forms.CheckBox()
        Me.SuchEingabe = New System.Windows.Forms.TextBox()
        Me.FilterEin = New System.Windows.Forms.CheckBox()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.TimerEingabe = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.mnuBrowser.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.RiKuWahl.SuspendLayout()
        Me.PanelEingabe.SuspendLayout()
        Me.Einfügen.SuspendLayout()
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC2.Panel1.SuspendLayout()
        Me.SC2.Panel2.SuspendLayout()
        Me.SC2.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.Panel2)
        Me.SC1.Panel1.Controls.Add(Me.RiKuWahl)
        Me.SC1.Panel1.Controls.Add(Me.PanelEingabe)
        Me.SC1.Panel1.Controls.Add(Me.Einfügen)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.SC2)
        Me.SC1.Panel2.Controls.Add(Me.Panel1)
        Me.SC1.Size = New System.Drawing.Size(722, 434)
        Me.SC1.SplitterDistance = 399
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 40
        '
        'L
        '
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.ContextMenuStrip = Me.mnuBrowser
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L.HideSelection = False
        Me.L.Indent = 5
        Me.L.ItemHeight = 64
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Location = New System.Drawing.Point(0, 0)
        Me.L.Margin = New System.Windows.Forms.Padding(0)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(399, 289)
        Me.L.TabIndex = 34
        '
        'mnuBrowser
        '
        Me.mnuBrowser.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuText, Me.mnuTextUndBilder, Me.mnuSeparator1, Me.mnuErweitern, Me.mnuReduzieren})
        Me.mnuBrowser.Name = "mnuBrowser"
        Me.mnuBrowser.Size = New System.Drawing.Size(173, 98)
        '
        'mnuText
        '
        Me.mnuText.CheckOnClick = True
        Me.mnuText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuText.Name = "mnuText"
        Me.mnuText.Size = New System.Drawing.Size(172, 22)
        Me.mnuText.Text = "mnuText"
        '
        'mnuTextUndBilder
        '
        Me.mnuTextUndBilder.CheckOnClick = True
        Me.mnuTextUndBilder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTextUndBilder.Name = "mnuTextUndBilder"
        Me.mnuTextUndBilder.Size = New System.Drawing.Size(172, 22)
        Me.mnuTextUndBilder.Text = "mnuTextUndBilder"
        '
        'mnuSeparator1
        '
        Me.mnuSeparator1.Name = "mnuSeparator1"
        Me.mnuSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'mnuErweitern
        '
        Me.mnuErweitern.Name = "mnuErweitern"
        Me.mnuErweitern.Size = New System.Drawing.Size(172, 22)
        Me.mnuErweitern.Text = "mnuErweitern"
        '
        'mnuReduzieren
        '
        Me.mnuReduzieren.Name = "mnuReduzieren"
        Me.mnuReduzieren.Size = New System.Drawing.Size(172, 22)
        Me.mnuReduzieren.Text = "mnuReduzieren"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel2.Controls.Add(Me.KurzBez)
        Me.Panel2.Controls.Add(Me.L1)
        Me.Panel2.Controls.Add(Me.Text_0)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 289)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(399, 26)
        Me.Panel2.TabIndex = 76
        '
        'KurzBez
        '
        Me.KurzBez.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KurzBez.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.KurzBez.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KurzBez.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KurzBez.Location = New System.Drawing.Point(131, 2)
        Me.KurzBez.Name = "KurzBez"
        Me.KurzBez.Size = New System.Drawing.Size(262, 22)
        Me.KurzBez.TabIndex = 40
        Me.KurzBez.Text = "KurzBez"
        Me.KurzBez.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L1
        '
        Me.L1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.DropDownWidth = 150
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.Location = New System.Drawing.Point(34, 2)
        Me.L1.MaxDropDownItems = 30
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(91, 21)
        Me.L1.TabIndex = 8
        '
        'Text_0
        '
        Me.Text_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Text_0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Text_0.Location = New System.Drawing.Point(6, 2)
        Me.Text_0.Name = "Text_0"
        Me.Text_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_0.Size = New System.Drawing.Size(387, 22)
        Me.Text_0.TabIndex = 33
        Me.Text_0.Text = "L1"
        Me.Text_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RiKuWahl
        '
        Me.RiKuWahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.RiKuWahl.Controls.Add(Me.RiKuAusf_0)
        Me.RiKuWahl.Controls.Add(Me.RiKuAusf_1)
        Me.RiKuWahl.Controls.Add(Me.RiKuAusf_4)
        Me.RiKuWahl.Controls.Add(Me.RiKuAusf_2)
        Me.RiKuWahl.Controls.Add(Me.RiKuAusf_3)
        Me.RiKuWahl.Controls.Add(Me.Text_1)
        Me.RiKuWahl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RiKuWahl.Location = New System.Drawing.Point(0, 315)
        Me.RiKuWahl.Name = "RiKuWahl"
        Me.RiKuWahl.Size = New System.Drawing.Size(399, 19)
        Me.RiKuWahl.TabIndex = 41
        '
        'RiKuAusf_0
        '
        Me.RiKuAusf_0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_0.AutoSize = True
        Me.RiKuAusf_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_0.Location = New System.Drawing.Point(134, -1)
        Me.RiKuAusf_0.Name = "RiKuAusf_0"
        Me.RiKuAusf_0.Size = New System.Drawing.Size(58, 17)
        Me.RiKuAusf_0.TabIndex = 35
        Me.RiKuAusf_0.TabStop = True
        Me.RiKuAusf_0.Text = "without"
        Me.RiKuAusf_0.UseVisualStyleBackColor = False
        '
        'RiKuAusf_1
        '
        Me.RiKuAusf_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_1.AutoSize = True
        Me.RiKuAusf_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_1.Location = New System.Drawing.Point(192, -1)
        Me.RiKuAusf_1.Name = "RiKuAusf_1"
        Me.RiKuAusf_1.Size = New System.Drawing.Size(31, 17)
        Me.RiKuAusf_1.TabIndex = 36
        Me.RiKuAusf_1.TabStop = True
        Me.RiKuAusf_1.Text = "Z"
        Me.RiKuAusf_1.UseVisualStyleBackColor = False
        '
        'RiKuAusf_4
        '
        Me.RiKuAusf_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_4.AutoSize = True
        Me.RiKuAusf_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_4.Location = New System.Drawing.Point(299, -1)
        Me.RiKuAusf_4.Name = "RiKuAusf_4"
        Me.RiKuAusf_4.Size = New System.Drawing.Size(45, 17)
        Me.RiKuAusf_4.TabIndex = 39
        Me.RiKuAusf_4.TabStop = True
        Me.RiKuAusf_4.Text = "2RS"
        Me.RiKuAusf_4.UseVisualStyleBackColor = False
        '
        'RiKuAusf_2
        '
        Me.RiKuAusf_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_2.AutoSize = True
        Me.RiKuAusf_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_2.Location = New System.Drawing.Point(223, -1)
        Me.RiKuAusf_2.Name = "RiKuAusf_2"
        Me.RiKuAusf_2.Size = New System.Drawing.Size(37, 17)
        Me.RiKuAusf_2.TabIndex = 37
        Me.RiKuAusf_2.TabStop = True
        Me.RiKuAusf_2.Text = "2Z"
        Me.RiKuAusf_2.UseVisualStyleBackColor = False
        '
        'RiKuAusf_3
        '
        Me.RiKuAusf_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RiKuAusf_3.AutoSize = True
        Me.RiKuAusf_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.RiKuAusf_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiKuAusf_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RiKuAusf_3.Location = New System.Drawing.Point(260, -1)
        Me.RiKuAusf_3.Name = "RiKuAusf_3"
        Me.RiKuAusf_3.Size = New System.Drawing.Size(39, 17)
        Me.RiKuAusf_3.TabIndex = 38
        Me.RiKuAusf_3.TabStop = True
        Me.RiKuAusf_3.Text = "RS"
        Me.RiKuAusf_3.UseVisualStyleBackColor = False
        '
        'Text_1
        '
        Me.Text_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Text_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Text_1.Location = New System.Drawing.Point(6, 0)
        Me.Text_1.Name = "Text_1"
        Me.Text_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_1.Size = New System.Drawing.Size(387, 17)
        Me.Text_1.TabIndex = 40
        Me.Text_1.Text = "Text_1"
        Me.Text_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelEingabe
        '
        Me.PanelEingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelEingabe.Controls.Add(Me.mM)
        Me.PanelEingabe.Controls.Add(Me.vZ)
        Me.PanelEingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEingabe.Location = New System.Drawing.Point(0, 334)
        Me.PanelEingabe.Name = "PanelEingabe"
        Me.PanelEingabe.Size = New System.Drawing.Size(399, 40)
        Me.PanelEingabe.TabIndex = 42
        '
        'mM
        '
        Me.mM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.mM.Location = New System.Drawing.Point(6, 0)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mM.Size = New System.Drawing.Size(387, 17)
        Me.mM.TabIndex = 0
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'vZ
        '
        Me.vZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.vZ.Location = New System.Drawing.Point(6, 20)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vZ.Size = New System.Drawing.Size(387, 17)
        Me.vZ.TabIndex = 1
        Me.vZ.TabStop = False
        Me.vZ.Text = "vZ"
        Me.vZ.UseVisualStyleBackColor = False
        '
        'Einfügen
        '
        Me.Einfügen.Controls.Add(Me.aB2)
        Me.Einfügen.Controls.Add(Me.aB0)
        Me.Einfügen.Controls.Add(Me.aB1)
        Me.Einfügen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Einfügen.Location = New System.Drawing.Point(0, 374)
        Me.Einfügen.Name = "Einfügen"
        Me.Einfügen.Size = New System.Drawing.Size(399, 60)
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
        Me.aB2.Size = New System.Drawing.Size(387, 17)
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
        Me.aB0.Size = New System.Drawing.Size(387, 17)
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
        Me.aB1.Size = New System.Drawing.Size(387, 17)
        Me.aB1.TabIndex = 78
        Me.aB1.Text = "aB1"
        Me.aB1.UseVisualStyleBackColor = False
        '
        'SC2
        '
        Me.SC2.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC2.Location = New System.Drawing.Point(0, 0)
        Me.SC2.Name = "SC2"
        Me.SC2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SC2.Panel1
        '
        Me.SC2.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC2.Panel1.Controls.Add(Me.InfoBild)
        '
        'SC2.Panel2
        '
        Me.SC2.Panel2.Controls.Add(Me.L2)
        Me.SC2.Size = New System.Drawing.Size(318, 369)
        Me.SC2.SplitterDistance = 181
        Me.SC2.TabIndex = 97
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.Size = New System.Drawing.Size(318, 181)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 32
        Me.InfoBild.TabStop = False
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.Location = New System.Drawing.Point(0, 0)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        Me.L2.Size = New System.Drawing.Size(318, 184)
        Me.L2.TabIndex = 38
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.AnzahlKugellager)
        Me.Panel1.Controls.Add(Me.NurGanzeSpalte)
        Me.Panel1.Controls.Add(Me.Ein3Dteil)
        Me.Panel1.Controls.Add(Me.SuchEingabe)
        Me.Panel1.Controls.Add(Me.FilterEin)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 369)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 65)
        Me.Panel1.TabIndex = 96
        '
        'AnzahlKugellager
        '
        Me.AnzahlKugellager.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnzahlKugellager.BackColor = System.Drawing.Color.Transparent
        Me.AnzahlKugellager.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnzahlKugellager.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnzahlKugellager.Location = New System.Drawing.Point(265, 25)
        Me.AnzahlKugellager.Name = "AnzahlKugellager"
        Me.AnzahlKugellager.Size = New System.Drawing.Size(49, 15)
        Me.AnzahlKugellager.TabIndex = 95
        Me.AnzahlKugellager.Text = "?"
        Me.AnzahlKugellager.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NurGanzeSpalte
        '
        Me.NurGanzeSpalte.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NurGanzeSpalte.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NurGanzeSpalte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NurGanzeSpalte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NurGanzeSpalte.Location = New System.Drawing.Point(25, 25)
        Me.NurGanzeSpalte.Margin = New System.Windows.Forms.Padding(1)
        Me.NurGanzeSpalte.Name = "NurGanzeSpalte"
        Me.NurGanzeSpalte.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.NurGanzeSpalte.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NurGanzeSpalte.Size = New System.Drawing.Size(240, 17)
        Me.NurGanzeSpalte.TabIndex = 25
        Me.NurGanzeSpalte.TabStop = False
        Me.NurGanzeSpalte.Text = "NurGanzeSpalte"
        Me.NurGanzeSpalte.UseVisualStyleBackColor = False
        '
        'Ein3Dteil
        '
        Me.Ein3Dteil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ein3Dteil.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ein3Dteil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ein3Dteil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ein3Dteil.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Ein3Dteil.Location = New System.Drawing.Point(2, 44)
        Me.Ein3Dteil.Name = "Ein3Dteil"
        Me.Ein3Dteil.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ein3Dteil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ein3Dteil.Size = New System.Drawing.Size(313, 17)
        Me.Ein3Dteil.TabIndex = 40
        Me.Ein3Dteil.TabStop = False
        Me.Ein3Dteil.Text = "Ein3Dteil"
        Me.Ein3Dteil.UseVisualStyleBackColor = False
        '
        'SuchEingabe
        '
        Me.SuchEingabe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SuchEingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SuchEingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuchEingabe.Location = New System.Drawing.Point(114, 6)
        Me.SuchEingabe.Name = "SuchEingabe"
        Me.SuchEingabe.Size = New System.Drawing.Size(200, 17)
        Me.SuchEingabe.TabIndex = 0
        '
        'FilterEin
        '
        Me.FilterEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FilterEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FilterEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FilterEin.Location = New System.Drawing.Point(2, 6)
        Me.FilterEin.Margin = New System.Windows.Forms.Padding(1)
        Me.FilterEin.Name = "FilterEin"
        Me.FilterEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FilterEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FilterEin.Size = New System.Drawing.Size(382, 17)
        Me.FilterEin.TabIndex = 26
        Me.FilterEin.TabStop = False
        Me.FilterEin.Text = "FilterEin"
        Me.FilterEin.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "00_625_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "01_625_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "02_625_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "03_625_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "04_625_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "05_625_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "06_104_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "07_104_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "08_104_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "09_104_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "10_104_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "11_104_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "12_335_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "13_335_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(14, "14_335_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(15, "15_335_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(16, "16_335_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(17, "17_335_5.gif")
        Me.ImagelistFürListe.Images.SetKeyName(18, "18_335_6.gif")
        Me.ImagelistFürListe.Images.SetKeyName(19, "19_2795J_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(20, "20_2795J_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(21, "21_2795J_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(22, "22_2795J_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(23, "23_2795J_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(24, "24_2795V_0.gif")
        Me.ImagelistFürListe.Images.SetKeyName(25, "25_2795V_1.gif")
        Me.ImagelistFürListe.Images.SetKeyName(26, "26_2795V_2.gif")
        Me.ImagelistFürListe.Images.SetKeyName(27, "27_2795V_3.gif")
        Me.ImagelistFürListe.Images.SetKeyName(28, "28_2795V_4.gif")
        Me.ImagelistFürListe.Images.SetKeyName(29, "28_2795V_5.gif")
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Location = New System.Drawing.Point(0, 434)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(722, 25)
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
        'TimerEingabe
        '
        Me.TimerEingabe.Interval = 1000
        '
        'Wälzlager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(722, 459)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Wälzlager"
        Me.Text = "Wälzlager"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.mnuBrowser.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.RiKuWahl.ResumeLayout(False)
        Me.RiKuWahl.PerformLayout()
        Me.PanelEingabe.ResumeLayout(False)
        Me.Einfügen.ResumeLayout(False)
        Me.SC2.Panel1.ResumeLayout(False)
        Me.SC2.Panel2.ResumeLayout(False)
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC2.ResumeLayout(False)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
