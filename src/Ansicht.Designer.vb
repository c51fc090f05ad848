Partial Class Ansicht
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ansicht))
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.PB1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.TabAnsicht = New System.Windows.Forms.TabPage()
        Me.AnsichtAnordungA = New System.Windows.Forms.RadioButton()
        Me.AnsichtMasstab = New System.Windows.Forms.ComboBox()
        Me.AnsichtAnordungE = New System.Windows.Forms.RadioButton()
        Me.AnsichtIsom3D = New System.Windows.Forms.CheckBox()
        Me.AnsichtMasstabT = New System.Windows.Forms.Label()
        Me.AnsichtZusätzlich = New System.Windows.Forms.Button()
        Me.AnsichtVonUnten = New System.Windows.Forms.Button()
        Me.AnsichtVonOben = New System.Windows.Forms.Button()
        Me.AnsichtVonVorne = New System.Windows.Forms.Button()
        Me.AnsichtVonHinten = New System.Windows.Forms.Button()
        Me.AnsichtVonRechts = New System.Windows.Forms.Button()
        Me.AnsichtVonLinks = New System.Windows.Forms.Button()
        Me.AnsichtWahl = New System.Windows.Forms.ToolStrip()
        Me.CMenuAuswahl = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMalleAus = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMStandard = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMalleSchnittEin = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnsichtWahl1 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl2 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl3 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl4 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl5 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl6 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl7 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl8 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl9 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl10 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl11 = New System.Windows.Forms.ToolStripButton()
        Me.AnsichtWahl12 = New System.Windows.Forms.ToolStripButton()
        Me.TabSchnitt = New System.Windows.Forms.TabPage()
        Me.SchnittWahl = New System.Windows.Forms.ToolStrip()
        Me.SchnittWahl1 = New System.Windows.Forms.ToolStripButton()
        Me.SchnittWahl2 = New System.Windows.Forms.ToolStripButton()
        Me.SchnittWahl3 = New System.Windows.Forms.ToolStripButton()
        Me.SchnittWahl4 = New System.Windows.Forms.ToolStripButton()
        Me.SchnittStil = New System.Windows.Forms.Button()
        Me.SchnittMasstab = New System.Windows.Forms.ComboBox()
        Me.SchnittMasstabT = New System.Windows.Forms.Label()
        Me.TabDetail = New System.Windows.Forms.TabPage()
        Me.DetailRadiusM = New System.Windows.Forms.Button()
        Me.DetailRadius = New System.Windows.Forms.NumericUpDown()
        Me.DetailRadiusT = New System.Windows.Forms.Label()
        Me.DetailWahl = New System.Windows.Forms.ToolStrip()
        Me.DetailWahl1 = New System.Windows.Forms.ToolStripButton()
        Me.DetailWahl2 = New System.Windows.Forms.ToolStripButton()
        Me.DetailMasstab = New System.Windows.Forms.ComboBox()
        Me.DetailMasstabT = New System.Windows.Forms.Label()
        Me.DetailStil = New System.Windows.Forms.Button()
        Me.OptionenAUTOVP = New System.Windows.Forms.CheckBox()
        Me.OptionenMasstab = New System.Windows.Forms.ComboBox()
        Me.OptionenScale = New System.Windows.Forms.Button()
        Me.OptionenMasstabT = New System.Windows.Forms.Label()
        Me.OptionenIn3D = New System.Windows.Forms.Button()
        Me.SichtbarTangential = New System.Windows.Forms.CheckBox()
        Me.OptionenIn2D = New System.Windows.Forms.Button()
        Me.ViewAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.AFenster = New System.Windows.Forms.CheckBox()
        Me.VerdeckTangential = New System.Windows.Forms.CheckBox()
        Me.OptionenUpdate = New System.Windows.Forms.Button()
        Me.OptionenUrsprung = New System.Windows.Forms.Button()
        Me.VerdecktKanten = New System.Windows.Forms.CheckBox()
        Me.OptionenExport = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.miniToolStrip = New System.Windows.Forms.ToolStrip()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabAnsicht.SuspendLayout()
        Me.AnsichtWahl.SuspendLayout()
        Me.CMenuAuswahl.SuspendLayout()
        Me.TabSchnitt.SuspendLayout()
        Me.SchnittWahl.SuspendLayout()
        Me.TabDetail.SuspendLayout()
        CType(Me.DetailRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailWahl.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK, Me.PB1})
        Me.mnuTS.Location = New System.Drawing.Point(0, 473)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(656, 25)
        Me.mnuTS.TabIndex = 81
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
        'PB1
        '
        Me.PB1.Margin = New System.Windows.Forms.Padding(1, 5, 1, 5)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(150, 15)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.Visible = False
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
        Me.SC1.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SC1.Panel1.Controls.Add(Me.Tab)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.OptionenAUTOVP)
        Me.SC1.Panel2.Controls.Add(Me.OptionenMasstab)
        Me.SC1.Panel2.Controls.Add(Me.OptionenScale)
        Me.SC1.Panel2.Controls.Add(Me.OptionenMasstabT)
        Me.SC1.Panel2.Controls.Add(Me.OptionenIn3D)
        Me.SC1.Panel2.Controls.Add(Me.SichtbarTangential)
        Me.SC1.Panel2.Controls.Add(Me.OptionenIn2D)
        Me.SC1.Panel2.Controls.Add(Me.ViewAutoUpdate)
        Me.SC1.Panel2.Controls.Add(Me.AFenster)
        Me.SC1.Panel2.Controls.Add(Me.VerdeckTangential)
        Me.SC1.Panel2.Controls.Add(Me.OptionenUpdate)
        Me.SC1.Panel2.Controls.Add(Me.OptionenUrsprung)
        Me.SC1.Panel2.Controls.Add(Me.VerdecktKanten)
        Me.SC1.Panel2.Controls.Add(Me.OptionenExport)
        Me.SC1.Size = New System.Drawing.Size(656, 473)
        Me.SC1.SplitterDistance = 410
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 82
        '
        'Tab
        '
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.Tab.Controls.Add(Me.TabAnsicht)
        Me.Tab.Controls.Add(Me.TabSchnitt)
        Me.Tab.Controls.Add(Me.TabDetail)
        Me.Tab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab.HotTrack = True
        Me.Tab.ItemSize = New System.Drawing.Size(125, 35)
        Me.Tab.Location = New System.Drawing.Point(0, 0)
        Me.Tab.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab.Name = "Tab"
        Me.Tab.Padding = New System.Drawing.Point(8, 8)
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(410, 473)
        Me.Tab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab.TabIndex = 164
        '
        'TabAnsicht
        '
        Me.TabAnsicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabAnsicht.Controls.Add(Me.AnsichtAnordungA)
        Me.TabAnsicht.Controls.Add(Me.AnsichtMasstab)
        Me.TabAnsicht.Controls.Add(Me.AnsichtAnordungE)
        Me.TabAnsicht.Controls.Add(Me.AnsichtIsom3D)
        Me.TabAnsicht.Controls.Add(Me.AnsichtMasstabT)
        Me.TabAnsicht.Controls.Add(Me.AnsichtZusätzlich)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonUnten)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonOben)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonVorne)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonHinten)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonRechts)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonLinks)
        Me.TabAnsicht.Controls.Add(Me.AnsichtWahl)
        Me.TabAnsicht.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabAnsicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabAnsicht.Location = New System.Drawing.Point(4, 39)
        Me.TabAnsicht.Name = "TabAnsicht"
        Me.TabAnsicht.Padding = New System.Windows.Forms.Padding(10)
        Me.TabAnsicht.Size = New System.Drawing.Size(402, 430)
        Me.TabAnsicht.TabIndex = 0
        Me.TabAnsicht.Text = "TabAnsicht"
        '
        'AnsichtAnordungA
        '
        Me.AnsichtAnordungA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtAnordungA.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtAnordungA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AnsichtAnordungA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtAnordungA.FlatAppearance.BorderSize = 0
        Me.AnsichtAnordungA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtAnordungA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtAnordungA.Location = New System.Drawing.Point(9, 346)
        Me.AnsichtAnordungA.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtAnordungA.Name = "AnsichtAnordungA"
        Me.AnsichtAnordungA.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AnsichtAnordungA.Size = New System.Drawing.Size(382, 21)
        Me.AnsichtAnordungA.TabIndex = 41
        Me.AnsichtAnordungA.Text = "AnsichtAnordungA"
        Me.AnsichtAnordungA.UseVisualStyleBackColor = False
        '
        'AnsichtMasstab
        '
        Me.AnsichtMasstab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtMasstab.BackColor = System.Drawing.SystemColors.Window
        Me.AnsichtMasstab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtMasstab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AnsichtMasstab.DropDownWidth = 1
        Me.AnsichtMasstab.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtMasstab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtMasstab.Location = New System.Drawing.Point(290, 296)
        Me.AnsichtMasstab.MaxDropDownItems = 10
        Me.AnsichtMasstab.Name = "AnsichtMasstab"
        Me.AnsichtMasstab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtMasstab.Size = New System.Drawing.Size(101, 21)
        Me.AnsichtMasstab.TabIndex = 38
        '
        'AnsichtAnordungE
        '
        Me.AnsichtAnordungE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtAnordungE.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtAnordungE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AnsichtAnordungE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtAnordungE.FlatAppearance.BorderSize = 0
        Me.AnsichtAnordungE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtAnordungE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtAnordungE.Location = New System.Drawing.Point(9, 321)
        Me.AnsichtAnordungE.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtAnordungE.Name = "AnsichtAnordungE"
        Me.AnsichtAnordungE.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AnsichtAnordungE.Size = New System.Drawing.Size(382, 21)
        Me.AnsichtAnordungE.TabIndex = 40
        Me.AnsichtAnordungE.Text = "AnsichtAnordungE"
        Me.AnsichtAnordungE.UseVisualStyleBackColor = False
        '
        'AnsichtIsom3D
        '
        Me.AnsichtIsom3D.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtIsom3D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtIsom3D.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtIsom3D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtIsom3D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtIsom3D.Location = New System.Drawing.Point(9, 371)
        Me.AnsichtIsom3D.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtIsom3D.Name = "AnsichtIsom3D"
        Me.AnsichtIsom3D.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AnsichtIsom3D.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtIsom3D.Size = New System.Drawing.Size(382, 21)
        Me.AnsichtIsom3D.TabIndex = 150
        Me.AnsichtIsom3D.TabStop = False
        Me.AnsichtIsom3D.Text = "AnsichtIsom3D"
        Me.AnsichtIsom3D.UseVisualStyleBackColor = False
        '
        'AnsichtMasstabT
        '
        Me.AnsichtMasstabT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtMasstabT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtMasstabT.Cursor = System.Windows.Forms.Cursors.Default
        Me.AnsichtMasstabT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtMasstabT.Location = New System.Drawing.Point(8, 296)
        Me.AnsichtMasstabT.Margin = New System.Windows.Forms.Padding(3)
        Me.AnsichtMasstabT.Name = "AnsichtMasstabT"
        Me.AnsichtMasstabT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.AnsichtMasstabT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtMasstabT.Size = New System.Drawing.Size(384, 21)
        Me.AnsichtMasstabT.TabIndex = 37
        Me.AnsichtMasstabT.Text = "AnsichtMasstabT"
        Me.AnsichtMasstabT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AnsichtZusätzlich
        '
        Me.AnsichtZusätzlich.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtZusätzlich.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtZusätzlich.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtZusätzlich.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtZusätzlich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtZusätzlich.Location = New System.Drawing.Point(9, 396)
        Me.AnsichtZusätzlich.Name = "AnsichtZusätzlich"
        Me.AnsichtZusätzlich.Size = New System.Drawing.Size(383, 21)
        Me.AnsichtZusätzlich.TabIndex = 156
        Me.AnsichtZusätzlich.TabStop = False
        Me.AnsichtZusätzlich.Text = "AnsichtZusätzlich"
        Me.AnsichtZusätzlich.UseVisualStyleBackColor = False
        '
        'AnsichtVonUnten
        '
        Me.AnsichtVonUnten.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonUnten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonUnten.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonUnten.FlatAppearance.BorderSize = 0
        Me.AnsichtVonUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonUnten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonUnten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonUnten.Location = New System.Drawing.Point(84, 188)
        Me.AnsichtVonUnten.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonUnten.Name = "AnsichtVonUnten"
        Me.AnsichtVonUnten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonUnten.Size = New System.Drawing.Size(25, 25)
        Me.AnsichtVonUnten.TabIndex = 148
        Me.AnsichtVonUnten.Text = "↑"
        Me.AnsichtVonUnten.UseVisualStyleBackColor = False
        '
        'AnsichtVonOben
        '
        Me.AnsichtVonOben.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonOben.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonOben.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonOben.FlatAppearance.BorderSize = 0
        Me.AnsichtVonOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonOben.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonOben.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonOben.Location = New System.Drawing.Point(84, 92)
        Me.AnsichtVonOben.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonOben.Name = "AnsichtVonOben"
        Me.AnsichtVonOben.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonOben.Size = New System.Drawing.Size(25, 25)
        Me.AnsichtVonOben.TabIndex = 147
        Me.AnsichtVonOben.Text = "↓"
        Me.AnsichtVonOben.UseVisualStyleBackColor = False
        '
        'AnsichtVonVorne
        '
        Me.AnsichtVonVorne.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonVorne.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonVorne.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonVorne.FlatAppearance.BorderSize = 0
        Me.AnsichtVonVorne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonVorne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonVorne.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonVorne.Location = New System.Drawing.Point(141, 188)
        Me.AnsichtVonVorne.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonVorne.Name = "AnsichtVonVorne"
        Me.AnsichtVonVorne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonVorne.Size = New System.Drawing.Size(25, 25)
        Me.AnsichtVonVorne.TabIndex = 33
        Me.AnsichtVonVorne.Text = "↑"
        Me.AnsichtVonVorne.UseVisualStyleBackColor = False
        '
        'AnsichtVonHinten
        '
        Me.AnsichtVonHinten.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonHinten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonHinten.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonHinten.FlatAppearance.BorderSize = 0
        Me.AnsichtVonHinten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonHinten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonHinten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonHinten.Location = New System.Drawing.Point(141, 92)
        Me.AnsichtVonHinten.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonHinten.Name = "AnsichtVonHinten"
        Me.AnsichtVonHinten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonHinten.Size = New System.Drawing.Size(25, 25)
        Me.AnsichtVonHinten.TabIndex = 19
        Me.AnsichtVonHinten.Text = "↓"
        Me.AnsichtVonHinten.UseVisualStyleBackColor = False
        '
        'AnsichtVonRechts
        '
        Me.AnsichtVonRechts.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonRechts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonRechts.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonRechts.FlatAppearance.BorderSize = 0
        Me.AnsichtVonRechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonRechts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonRechts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonRechts.Location = New System.Drawing.Point(201, 139)
        Me.AnsichtVonRechts.Margin = New System.Windows.Forms.Padding(2)
        Me.AnsichtVonRechts.Name = "AnsichtVonRechts"
        Me.AnsichtVonRechts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonRechts.Size = New System.Drawing.Size(25, 25)
        Me.AnsichtVonRechts.TabIndex = 32
        Me.AnsichtVonRechts.Text = "←"
        Me.AnsichtVonRechts.UseVisualStyleBackColor = False
        '
        'AnsichtVonLinks
        '
        Me.AnsichtVonLinks.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonLinks.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonLinks.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonLinks.FlatAppearance.BorderSize = 0
        Me.AnsichtVonLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonLinks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonLinks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonLinks.Location = New System.Drawing.Point(84, 139)
        Me.AnsichtVonLinks.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonLinks.Name = "AnsichtVonLinks"
        Me.AnsichtVonLinks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonLinks.Size = New System.Drawing.Size(25, 25)
        Me.AnsichtVonLinks.TabIndex = 34
        Me.AnsichtVonLinks.Text = "→"
        Me.AnsichtVonLinks.UseVisualStyleBackColor = False
        '
        'AnsichtWahl
        '
        Me.AnsichtWahl.AutoSize = False
        Me.AnsichtWahl.BackColor = System.Drawing.Color.White
        Me.AnsichtWahl.ContextMenuStrip = Me.CMenuAuswahl
        Me.AnsichtWahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.AnsichtWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.AnsichtWahl.ImageScalingSize = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnsichtWahl1, Me.AnsichtWahl2, Me.AnsichtWahl3, Me.AnsichtWahl4, Me.AnsichtWahl5, Me.AnsichtWahl6, Me.AnsichtWahl7, Me.AnsichtWahl8, Me.AnsichtWahl9, Me.AnsichtWahl10, Me.AnsichtWahl11, Me.AnsichtWahl12})
        Me.AnsichtWahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.AnsichtWahl.Location = New System.Drawing.Point(10, 10)
        Me.AnsichtWahl.Name = "AnsichtWahl"
        Me.AnsichtWahl.Padding = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl.Size = New System.Drawing.Size(382, 283)
        Me.AnsichtWahl.TabIndex = 46
        '
        'CMenuAuswahl
        '
        Me.CMenuAuswahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMalleAus, Me.CMStandard, Me.CMalleSchnittEin})
        Me.CMenuAuswahl.Name = "CMenuAuswahl"
        Me.CMenuAuswahl.ShowImageMargin = False
        Me.CMenuAuswahl.Size = New System.Drawing.Size(140, 70)
        Me.CMenuAuswahl.Text = "CMenuAuswahl"
        '
        'CMalleAus
        '
        Me.CMalleAus.Name = "CMalleAus"
        Me.CMalleAus.Size = New System.Drawing.Size(139, 22)
        Me.CMalleAus.Text = "CMalleAus"
        '
        'CMStandard
        '
        Me.CMStandard.Name = "CMStandard"
        Me.CMStandard.Size = New System.Drawing.Size(139, 22)
        Me.CMStandard.Text = "CMStandard"
        '
        'CMalleSchnittEin
        '
        Me.CMalleSchnittEin.Name = "CMalleSchnittEin"
        Me.CMalleSchnittEin.Size = New System.Drawing.Size(139, 22)
        Me.CMalleSchnittEin.Text = "CMalleSchnittEin"
        '
        'AnsichtWahl1
        '
        Me.AnsichtWahl1.AutoSize = False
        Me.AnsichtWahl1.CheckOnClick = True
        Me.AnsichtWahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl1.DoubleClickEnabled = True
        Me.AnsichtWahl1.Image = My.Resources.Resources.AnsichtWahl_OL
        Me.AnsichtWahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl1.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl1.Name = "AnsichtWahl1"
        Me.AnsichtWahl1.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl1.Tag = "1"
        Me.AnsichtWahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl2
        '
        Me.AnsichtWahl2.AutoSize = False
        Me.AnsichtWahl2.CheckOnClick = True
        Me.AnsichtWahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl2.DoubleClickEnabled = True
        Me.AnsichtWahl2.Image = My.Resources.Resources.AnsichtWahl_OM
        Me.AnsichtWahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl2.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl2.Name = "AnsichtWahl2"
        Me.AnsichtWahl2.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl2.Tag = "2"
        Me.AnsichtWahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl3
        '
        Me.AnsichtWahl3.AutoSize = False
        Me.AnsichtWahl3.CheckOnClick = True
        Me.AnsichtWahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl3.DoubleClickEnabled = True
        Me.AnsichtWahl3.Image = My.Resources.Resources.AnsichtWahl_OR
        Me.AnsichtWahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl3.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl3.Name = "AnsichtWahl3"
        Me.AnsichtWahl3.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl3.Tag = "3"
        Me.AnsichtWahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl4
        '
        Me.AnsichtWahl4.AutoSize = False
        Me.AnsichtWahl4.CheckOnClick = True
        Me.AnsichtWahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl4.DoubleClickEnabled = True
        Me.AnsichtWahl4.Enabled = False
        Me.AnsichtWahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl4.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl4.Name = "AnsichtWahl4"
        Me.AnsichtWahl4.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl4.Tag = "4"
        Me.AnsichtWahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl5
        '
        Me.AnsichtWahl5.AutoSize = False
        Me.AnsichtWahl5.CheckOnClick = True
        Me.AnsichtWahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl5.DoubleClickEnabled = True
        Me.AnsichtWahl5.Image = My.Resources.Resources.AnsichtWahl_ML
        Me.AnsichtWahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl5.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl5.Name = "AnsichtWahl5"
        Me.AnsichtWahl5.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl5.Tag = "5"
        Me.AnsichtWahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl6
        '
        Me.AnsichtWahl6.AutoSize = False
        Me.AnsichtWahl6.CheckOnClick = True
        Me.AnsichtWahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl6.DoubleClickEnabled = True
        Me.AnsichtWahl6.Enabled = False
        Me.AnsichtWahl6.Image = My.Resources.Resources.AnsichtWahl_MM
        Me.AnsichtWahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl6.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl6.Name = "AnsichtWahl6"
        Me.AnsichtWahl6.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl6.Tag = "6"
        Me.AnsichtWahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl7
        '
        Me.AnsichtWahl7.AutoSize = False
        Me.AnsichtWahl7.CheckOnClick = True
        Me.AnsichtWahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl7.DoubleClickEnabled = True
        Me.AnsichtWahl7.Image = My.Resources.Resources.AnsichtWahl_MR
        Me.AnsichtWahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl7.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl7.Name = "AnsichtWahl7"
        Me.AnsichtWahl7.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl7.Tag = "7"
        Me.AnsichtWahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl8
        '
        Me.AnsichtWahl8.AutoSize = False
        Me.AnsichtWahl8.CheckOnClick = True
        Me.AnsichtWahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl8.DoubleClickEnabled = True
        Me.AnsichtWahl8.Image = My.Resources.Resources.AnsichtWahl_MRR
        Me.AnsichtWahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl8.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl8.Name = "AnsichtWahl8"
        Me.AnsichtWahl8.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl8.Tag = "8"
        Me.AnsichtWahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl9
        '
        Me.AnsichtWahl9.AutoSize = False
        Me.AnsichtWahl9.CheckOnClick = True
        Me.AnsichtWahl9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl9.DoubleClickEnabled = True
        Me.AnsichtWahl9.Image = My.Resources.Resources.AnsichtWahl_UR
        Me.AnsichtWahl9.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl9.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl9.Name = "AnsichtWahl9"
        Me.AnsichtWahl9.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl9.Tag = "9"
        Me.AnsichtWahl9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl10
        '
        Me.AnsichtWahl10.AutoSize = False
        Me.AnsichtWahl10.CheckOnClick = True
        Me.AnsichtWahl10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl10.DoubleClickEnabled = True
        Me.AnsichtWahl10.Image = My.Resources.Resources.AnsichtWahl_UM
        Me.AnsichtWahl10.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl10.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl10.Name = "AnsichtWahl10"
        Me.AnsichtWahl10.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl10.Tag = "10"
        Me.AnsichtWahl10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl11
        '
        Me.AnsichtWahl11.AutoSize = False
        Me.AnsichtWahl11.CheckOnClick = True
        Me.AnsichtWahl11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl11.DoubleClickEnabled = True
        Me.AnsichtWahl11.Image = My.Resources.Resources.AnsichtWahl_UL
        Me.AnsichtWahl11.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl11.Margin = New System.Windows.Forms.Padding(1)
        Me.AnsichtWahl11.Name = "AnsichtWahl11"
        Me.AnsichtWahl11.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl11.Tag = "11"
        Me.AnsichtWahl11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl12
        '
        Me.AnsichtWahl12.AutoSize = False
        Me.AnsichtWahl12.CheckOnClick = True
        Me.AnsichtWahl12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl12.DoubleClickEnabled = True
        Me.AnsichtWahl12.Enabled = False
        Me.AnsichtWahl12.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl12.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.AnsichtWahl12.Name = "AnsichtWahl12"
        Me.AnsichtWahl12.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl12.Tag = "12"
        Me.AnsichtWahl12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabSchnitt
        '
        Me.TabSchnitt.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabSchnitt.Controls.Add(Me.SchnittWahl)
        Me.TabSchnitt.Controls.Add(Me.SchnittStil)
        Me.TabSchnitt.Controls.Add(Me.SchnittMasstab)
        Me.TabSchnitt.Controls.Add(Me.SchnittMasstabT)
        Me.TabSchnitt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabSchnitt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabSchnitt.Location = New System.Drawing.Point(4, 39)
        Me.TabSchnitt.Name = "TabSchnitt"
        Me.TabSchnitt.Padding = New System.Windows.Forms.Padding(10)
        Me.TabSchnitt.Size = New System.Drawing.Size(402, 430)
        Me.TabSchnitt.TabIndex = 1
        Me.TabSchnitt.Text = "TabSchnitt"
        '
        'SchnittWahl
        '
        Me.SchnittWahl.AutoSize = False
        Me.SchnittWahl.BackColor = System.Drawing.Color.White
        Me.SchnittWahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.SchnittWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.SchnittWahl.ImageScalingSize = New System.Drawing.Size(95, 107)
        Me.SchnittWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SchnittWahl1, Me.SchnittWahl2, Me.SchnittWahl3, Me.SchnittWahl4})
        Me.SchnittWahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.SchnittWahl.Location = New System.Drawing.Point(10, 10)
        Me.SchnittWahl.Name = "SchnittWahl"
        Me.SchnittWahl.Padding = New System.Windows.Forms.Padding(0)
        Me.SchnittWahl.Size = New System.Drawing.Size(382, 108)
        Me.SchnittWahl.TabIndex = 166
        '
        'SchnittWahl1
        '
        Me.SchnittWahl1.AutoSize = False
        Me.SchnittWahl1.CheckOnClick = True
        Me.SchnittWahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SchnittWahl1.DoubleClickEnabled = True
        Me.SchnittWahl1.Image = My.Resources.Resources.Ansicht_Schnitt_01
        Me.SchnittWahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.SchnittWahl1.Margin = New System.Windows.Forms.Padding(0)
        Me.SchnittWahl1.Name = "SchnittWahl1"
        Me.SchnittWahl1.Size = New System.Drawing.Size(95, 107)
        Me.SchnittWahl1.Tag = "1"
        Me.SchnittWahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SchnittWahl2
        '
        Me.SchnittWahl2.AutoSize = False
        Me.SchnittWahl2.CheckOnClick = True
        Me.SchnittWahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SchnittWahl2.DoubleClickEnabled = True
        Me.SchnittWahl2.Image = My.Resources.Resources.Ansicht_Schnitt_02
        Me.SchnittWahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.SchnittWahl2.Margin = New System.Windows.Forms.Padding(0)
        Me.SchnittWahl2.Name = "SchnittWahl2"
        Me.SchnittWahl2.Size = New System.Drawing.Size(95, 107)
        Me.SchnittWahl2.Tag = "2"
        Me.SchnittWahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SchnittWahl3
        '
        Me.SchnittWahl3.AutoSize = False
        Me.SchnittWahl3.CheckOnClick = True
        Me.SchnittWahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SchnittWahl3.DoubleClickEnabled = True
        Me.SchnittWahl3.Image = My.Resources.Resources.Ansicht_Schnitt_03
        Me.SchnittWahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.SchnittWahl3.Margin = New System.Windows.Forms.Padding(0)
        Me.SchnittWahl3.Name = "SchnittWahl3"
        Me.SchnittWahl3.Size = New System.Drawing.Size(95, 107)
        Me.SchnittWahl3.Tag = "3"
        Me.SchnittWahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SchnittWahl4
        '
        Me.SchnittWahl4.AutoSize = False
        Me.SchnittWahl4.CheckOnClick = True
        Me.SchnittWahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SchnittWahl4.DoubleClickEnabled = True
        Me.SchnittWahl4.Image = My.Resources.Resources.Ansicht_Schnitt_04
        Me.SchnittWahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.SchnittWahl4.Margin = New System.Windows.Forms.Padding(0)
        Me.SchnittWahl4.Name = "SchnittWahl4"
        Me.SchnittWahl4.Size = New System.Drawing.Size(95, 107)
        Me.SchnittWahl4.Tag = "4"
        Me.SchnittWahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SchnittStil
        '
        Me.SchnittStil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SchnittStil.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SchnittStil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SchnittStil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SchnittStil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchnittStil.Location = New System.Drawing.Point(10, 175)
        Me.SchnittStil.Name = "SchnittStil"
        Me.SchnittStil.Size = New System.Drawing.Size(382, 23)
        Me.SchnittStil.TabIndex = 153
        Me.SchnittStil.TabStop = False
        Me.SchnittStil.Text = "SchnittStil"
        Me.SchnittStil.UseVisualStyleBackColor = False
        '
        'SchnittMasstab
        '
        Me.SchnittMasstab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SchnittMasstab.BackColor = System.Drawing.SystemColors.Window
        Me.SchnittMasstab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SchnittMasstab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SchnittMasstab.DropDownWidth = 1
        Me.SchnittMasstab.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SchnittMasstab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchnittMasstab.Location = New System.Drawing.Point(267, 144)
        Me.SchnittMasstab.MaxDropDownItems = 10
        Me.SchnittMasstab.Name = "SchnittMasstab"
        Me.SchnittMasstab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SchnittMasstab.Size = New System.Drawing.Size(125, 21)
        Me.SchnittMasstab.TabIndex = 165
        '
        'SchnittMasstabT
        '
        Me.SchnittMasstabT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SchnittMasstabT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SchnittMasstabT.Cursor = System.Windows.Forms.Cursors.Default
        Me.SchnittMasstabT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchnittMasstabT.Location = New System.Drawing.Point(10, 144)
        Me.SchnittMasstabT.Margin = New System.Windows.Forms.Padding(3)
        Me.SchnittMasstabT.Name = "SchnittMasstabT"
        Me.SchnittMasstabT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.SchnittMasstabT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SchnittMasstabT.Size = New System.Drawing.Size(382, 23)
        Me.SchnittMasstabT.TabIndex = 164
        Me.SchnittMasstabT.Text = "SchnittMasstabT"
        Me.SchnittMasstabT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabDetail
        '
        Me.TabDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabDetail.Controls.Add(Me.DetailRadiusM)
        Me.TabDetail.Controls.Add(Me.DetailRadius)
        Me.TabDetail.Controls.Add(Me.DetailRadiusT)
        Me.TabDetail.Controls.Add(Me.DetailWahl)
        Me.TabDetail.Controls.Add(Me.DetailMasstab)
        Me.TabDetail.Controls.Add(Me.DetailMasstabT)
        Me.TabDetail.Controls.Add(Me.DetailStil)
        Me.TabDetail.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabDetail.Location = New System.Drawing.Point(4, 39)
        Me.TabDetail.Name = "TabDetail"
        Me.TabDetail.Padding = New System.Windows.Forms.Padding(10)
        Me.TabDetail.Size = New System.Drawing.Size(402, 430)
        Me.TabDetail.TabIndex = 2
        Me.TabDetail.Text = "TabDetail"
        '
        'DetailRadiusM
        '
        Me.DetailRadiusM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailRadiusM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DetailRadiusM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DetailRadiusM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DetailRadiusM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DetailRadiusM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailRadiusM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DetailRadiusM.Image = CType(resources.GetObject("DetailRadiusM.Image"), System.Drawing.Image)
        Me.DetailRadiusM.Location = New System.Drawing.Point(375, 209)
        Me.DetailRadiusM.Margin = New System.Windows.Forms.Padding(0)
        Me.DetailRadiusM.Name = "DetailRadiusM"
        Me.DetailRadiusM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DetailRadiusM.Size = New System.Drawing.Size(17, 20)
        Me.DetailRadiusM.TabIndex = 171
        Me.DetailRadiusM.TabStop = False
        Me.DetailRadiusM.UseVisualStyleBackColor = False
        '
        'DetailRadius
        '
        Me.DetailRadius.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DetailRadius.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailRadius.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.DetailRadius.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailRadius.Location = New System.Drawing.Point(267, 210)
        Me.DetailRadius.Margin = New System.Windows.Forms.Padding(0)
        Me.DetailRadius.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.DetailRadius.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.DetailRadius.Name = "DetailRadius"
        Me.DetailRadius.Size = New System.Drawing.Size(91, 18)
        Me.DetailRadius.TabIndex = 170
        Me.DetailRadius.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DetailRadius.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'DetailRadiusT
        '
        Me.DetailRadiusT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailRadiusT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DetailRadiusT.Cursor = System.Windows.Forms.Cursors.Default
        Me.DetailRadiusT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailRadiusT.Location = New System.Drawing.Point(10, 207)
        Me.DetailRadiusT.Margin = New System.Windows.Forms.Padding(3)
        Me.DetailRadiusT.Name = "DetailRadiusT"
        Me.DetailRadiusT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.DetailRadiusT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DetailRadiusT.Size = New System.Drawing.Size(382, 23)
        Me.DetailRadiusT.TabIndex = 169
        Me.DetailRadiusT.Text = "DetailRadiusT"
        Me.DetailRadiusT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DetailWahl
        '
        Me.DetailWahl.AutoSize = False
        Me.DetailWahl.BackColor = System.Drawing.Color.White
        Me.DetailWahl.ContextMenuStrip = Me.CMenuAuswahl
        Me.DetailWahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.DetailWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.DetailWahl.ImageScalingSize = New System.Drawing.Size(95, 107)
        Me.DetailWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetailWahl1, Me.DetailWahl2})
        Me.DetailWahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.DetailWahl.Location = New System.Drawing.Point(10, 10)
        Me.DetailWahl.Name = "DetailWahl"
        Me.DetailWahl.Padding = New System.Windows.Forms.Padding(0)
        Me.DetailWahl.Size = New System.Drawing.Size(382, 108)
        Me.DetailWahl.TabIndex = 168
        '
        'DetailWahl1
        '
        Me.DetailWahl1.AutoSize = False
        Me.DetailWahl1.CheckOnClick = True
        Me.DetailWahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DetailWahl1.DoubleClickEnabled = True
        Me.DetailWahl1.Image = My.Resources.Resources.Ansicht_Einzelheit_01
        Me.DetailWahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.DetailWahl1.Margin = New System.Windows.Forms.Padding(90, 1, 1, 1)
        Me.DetailWahl1.Name = "DetailWahl1"
        Me.DetailWahl1.Size = New System.Drawing.Size(95, 107)
        Me.DetailWahl1.Tag = "1"
        Me.DetailWahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DetailWahl2
        '
        Me.DetailWahl2.AutoSize = False
        Me.DetailWahl2.CheckOnClick = True
        Me.DetailWahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DetailWahl2.DoubleClickEnabled = True
        Me.DetailWahl2.Image = My.Resources.Resources.Ansicht_Einzelheit_02
        Me.DetailWahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.DetailWahl2.Margin = New System.Windows.Forms.Padding(20, 1, 1, 1)
        Me.DetailWahl2.Name = "DetailWahl2"
        Me.DetailWahl2.Size = New System.Drawing.Size(95, 107)
        Me.DetailWahl2.Tag = "2"
        Me.DetailWahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DetailMasstab
        '
        Me.DetailMasstab.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailMasstab.BackColor = System.Drawing.SystemColors.Window
        Me.DetailMasstab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DetailMasstab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DetailMasstab.DropDownWidth = 1
        Me.DetailMasstab.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DetailMasstab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailMasstab.Location = New System.Drawing.Point(267, 144)
        Me.DetailMasstab.MaxDropDownItems = 10
        Me.DetailMasstab.Name = "DetailMasstab"
        Me.DetailMasstab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DetailMasstab.Size = New System.Drawing.Size(125, 21)
        Me.DetailMasstab.TabIndex = 167
        '
        'DetailMasstabT
        '
        Me.DetailMasstabT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailMasstabT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DetailMasstabT.Cursor = System.Windows.Forms.Cursors.Default
        Me.DetailMasstabT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailMasstabT.Location = New System.Drawing.Point(10, 144)
        Me.DetailMasstabT.Margin = New System.Windows.Forms.Padding(3)
        Me.DetailMasstabT.Name = "DetailMasstabT"
        Me.DetailMasstabT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.DetailMasstabT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DetailMasstabT.Size = New System.Drawing.Size(382, 23)
        Me.DetailMasstabT.TabIndex = 166
        Me.DetailMasstabT.Text = "DetailMasstabT"
        Me.DetailMasstabT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DetailStil
        '
        Me.DetailStil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailStil.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DetailStil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DetailStil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DetailStil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailStil.Location = New System.Drawing.Point(10, 174)
        Me.DetailStil.Name = "DetailStil"
        Me.DetailStil.Size = New System.Drawing.Size(382, 23)
        Me.DetailStil.TabIndex = 151
        Me.DetailStil.TabStop = False
        Me.DetailStil.Text = "DetailStil"
        Me.DetailStil.UseVisualStyleBackColor = False
        '
        'OptionenAUTOVP
        '
        Me.OptionenAUTOVP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenAUTOVP.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenAUTOVP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenAUTOVP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenAUTOVP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenAUTOVP.Location = New System.Drawing.Point(17, 441)
        Me.OptionenAUTOVP.Margin = New System.Windows.Forms.Padding(1)
        Me.OptionenAUTOVP.Name = "OptionenAUTOVP"
        Me.OptionenAUTOVP.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OptionenAUTOVP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionenAUTOVP.Size = New System.Drawing.Size(204, 17)
        Me.OptionenAUTOVP.TabIndex = 169
        Me.OptionenAUTOVP.TabStop = False
        Me.OptionenAUTOVP.Text = "OptionenAUTOVP"
        Me.OptionenAUTOVP.UseVisualStyleBackColor = False
        '
        'OptionenMasstab
        '
        Me.OptionenMasstab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenMasstab.BackColor = System.Drawing.SystemColors.Window
        Me.OptionenMasstab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenMasstab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OptionenMasstab.DropDownWidth = 1
        Me.OptionenMasstab.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenMasstab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenMasstab.Location = New System.Drawing.Point(122, 13)
        Me.OptionenMasstab.MaxDropDownItems = 10
        Me.OptionenMasstab.Name = "OptionenMasstab"
        Me.OptionenMasstab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionenMasstab.Size = New System.Drawing.Size(100, 23)
        Me.OptionenMasstab.TabIndex = 167
        '
        'OptionenScale
        '
        Me.OptionenScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenScale.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenScale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenScale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenScale.Location = New System.Drawing.Point(18, 42)
        Me.OptionenScale.Name = "OptionenScale"
        Me.OptionenScale.Size = New System.Drawing.Size(204, 23)
        Me.OptionenScale.TabIndex = 158
        Me.OptionenScale.TabStop = False
        Me.OptionenScale.Text = "OptionenScale"
        Me.OptionenScale.UseVisualStyleBackColor = False
        '
        'OptionenMasstabT
        '
        Me.OptionenMasstabT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenMasstabT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenMasstabT.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionenMasstabT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenMasstabT.Location = New System.Drawing.Point(15, 12)
        Me.OptionenMasstabT.Margin = New System.Windows.Forms.Padding(3)
        Me.OptionenMasstabT.Name = "OptionenMasstabT"
        Me.OptionenMasstabT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.OptionenMasstabT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionenMasstabT.Size = New System.Drawing.Size(207, 23)
        Me.OptionenMasstabT.TabIndex = 166
        Me.OptionenMasstabT.Text = "OptionenMasstabT"
        Me.OptionenMasstabT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OptionenIn3D
        '
        Me.OptionenIn3D.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenIn3D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenIn3D.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenIn3D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenIn3D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenIn3D.Location = New System.Drawing.Point(18, 221)
        Me.OptionenIn3D.Name = "OptionenIn3D"
        Me.OptionenIn3D.Size = New System.Drawing.Size(204, 23)
        Me.OptionenIn3D.TabIndex = 163
        Me.OptionenIn3D.TabStop = False
        Me.OptionenIn3D.Text = "OptionenIn3D"
        Me.OptionenIn3D.UseVisualStyleBackColor = False
        '
        'SichtbarTangential
        '
        Me.SichtbarTangential.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SichtbarTangential.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SichtbarTangential.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SichtbarTangential.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SichtbarTangential.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SichtbarTangential.Location = New System.Drawing.Point(17, 372)
        Me.SichtbarTangential.Margin = New System.Windows.Forms.Padding(1)
        Me.SichtbarTangential.Name = "SichtbarTangential"
        Me.SichtbarTangential.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SichtbarTangential.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SichtbarTangential.Size = New System.Drawing.Size(204, 17)
        Me.SichtbarTangential.TabIndex = 155
        Me.SichtbarTangential.TabStop = False
        Me.SichtbarTangential.Text = "SichtbarTangential"
        Me.SichtbarTangential.UseVisualStyleBackColor = False
        '
        'OptionenIn2D
        '
        Me.OptionenIn2D.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenIn2D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenIn2D.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenIn2D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenIn2D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenIn2D.Location = New System.Drawing.Point(18, 192)
        Me.OptionenIn2D.Name = "OptionenIn2D"
        Me.OptionenIn2D.Size = New System.Drawing.Size(204, 23)
        Me.OptionenIn2D.TabIndex = 162
        Me.OptionenIn2D.TabStop = False
        Me.OptionenIn2D.Text = "OptionenIn2D"
        Me.OptionenIn2D.UseVisualStyleBackColor = False
        '
        'ViewAutoUpdate
        '
        Me.ViewAutoUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewAutoUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ViewAutoUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ViewAutoUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ViewAutoUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewAutoUpdate.Location = New System.Drawing.Point(17, 418)
        Me.ViewAutoUpdate.Margin = New System.Windows.Forms.Padding(1)
        Me.ViewAutoUpdate.Name = "ViewAutoUpdate"
        Me.ViewAutoUpdate.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ViewAutoUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewAutoUpdate.Size = New System.Drawing.Size(204, 17)
        Me.ViewAutoUpdate.TabIndex = 43
        Me.ViewAutoUpdate.TabStop = False
        Me.ViewAutoUpdate.Text = "ViewAutoUpdate"
        Me.ViewAutoUpdate.UseVisualStyleBackColor = False
        '
        'AFenster
        '
        Me.AFenster.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AFenster.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AFenster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AFenster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AFenster.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AFenster.Location = New System.Drawing.Point(17, 326)
        Me.AFenster.Margin = New System.Windows.Forms.Padding(1)
        Me.AFenster.Name = "AFenster"
        Me.AFenster.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AFenster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AFenster.Size = New System.Drawing.Size(204, 17)
        Me.AFenster.TabIndex = 42
        Me.AFenster.TabStop = False
        Me.AFenster.Text = "AFenster"
        Me.AFenster.UseVisualStyleBackColor = False
        '
        'VerdeckTangential
        '
        Me.VerdeckTangential.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VerdeckTangential.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VerdeckTangential.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VerdeckTangential.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VerdeckTangential.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerdeckTangential.Location = New System.Drawing.Point(17, 395)
        Me.VerdeckTangential.Margin = New System.Windows.Forms.Padding(1)
        Me.VerdeckTangential.Name = "VerdeckTangential"
        Me.VerdeckTangential.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VerdeckTangential.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VerdeckTangential.Size = New System.Drawing.Size(204, 17)
        Me.VerdeckTangential.TabIndex = 149
        Me.VerdeckTangential.TabStop = False
        Me.VerdeckTangential.Text = "VerdeckTangential"
        Me.VerdeckTangential.UseVisualStyleBackColor = False
        '
        'OptionenUpdate
        '
        Me.OptionenUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenUpdate.Location = New System.Drawing.Point(18, 146)
        Me.OptionenUpdate.Name = "OptionenUpdate"
        Me.OptionenUpdate.Size = New System.Drawing.Size(204, 23)
        Me.OptionenUpdate.TabIndex = 154
        Me.OptionenUpdate.TabStop = False
        Me.OptionenUpdate.Text = "OptionenUpdate"
        Me.OptionenUpdate.UseVisualStyleBackColor = False
        '
        'OptionenUrsprung
        '
        Me.OptionenUrsprung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenUrsprung.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenUrsprung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenUrsprung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenUrsprung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenUrsprung.Image = My.Resources.Resources.AnsichtExplode
        Me.OptionenUrsprung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OptionenUrsprung.Location = New System.Drawing.Point(18, 117)
        Me.OptionenUrsprung.Name = "OptionenUrsprung"
        Me.OptionenUrsprung.Size = New System.Drawing.Size(204, 23)
        Me.OptionenUrsprung.TabIndex = 161
        Me.OptionenUrsprung.TabStop = False
        Me.OptionenUrsprung.Text = "OptionenUrsprung"
        Me.OptionenUrsprung.UseVisualStyleBackColor = False
        '
        'VerdecktKanten
        '
        Me.VerdecktKanten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VerdecktKanten.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VerdecktKanten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VerdecktKanten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VerdecktKanten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerdecktKanten.Location = New System.Drawing.Point(17, 349)
        Me.VerdecktKanten.Margin = New System.Windows.Forms.Padding(1)
        Me.VerdecktKanten.Name = "VerdecktKanten"
        Me.VerdecktKanten.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VerdecktKanten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VerdecktKanten.Size = New System.Drawing.Size(204, 17)
        Me.VerdecktKanten.TabIndex = 31
        Me.VerdecktKanten.TabStop = False
        Me.VerdecktKanten.Text = "VerdecktKanten"
        Me.VerdecktKanten.UseVisualStyleBackColor = False
        '
        'OptionenExport
        '
        Me.OptionenExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenExport.Location = New System.Drawing.Point(18, 88)
        Me.OptionenExport.Name = "OptionenExport"
        Me.OptionenExport.Size = New System.Drawing.Size(204, 23)
        Me.OptionenExport.TabIndex = 157
        Me.OptionenExport.TabStop = False
        Me.OptionenExport.Text = "OptionenExport"
        Me.OptionenExport.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'miniToolStrip
        '
        Me.miniToolStrip.AutoSize = False
        Me.miniToolStrip.BackColor = System.Drawing.Color.White
        Me.miniToolStrip.CanOverflow = False
        Me.miniToolStrip.ContextMenuStrip = Me.CMenuAuswahl
        Me.miniToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.miniToolStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.miniToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.miniToolStrip.ImageScalingSize = New System.Drawing.Size(90, 90)
        Me.miniToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.miniToolStrip.Location = New System.Drawing.Point(0, 276)
        Me.miniToolStrip.Name = "miniToolStrip"
        Me.miniToolStrip.Padding = New System.Windows.Forms.Padding(0)
        Me.miniToolStrip.Size = New System.Drawing.Size(411, 277)
        Me.miniToolStrip.TabIndex = 46
        '
        'Ansicht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 498)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ansicht"
        Me.Text = "Ansicht"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Tab.ResumeLayout(False)
        Me.TabAnsicht.ResumeLayout(False)
        Me.AnsichtWahl.ResumeLayout(False)
        Me.AnsichtWahl.PerformLayout()
        Me.CMenuAuswahl.ResumeLayout(False)
        Me.TabSchnitt.ResumeLayout(False)
        Me.SchnittWahl.ResumeLayout(False)
        Me.SchnittWahl.PerformLayout()
        Me.TabDetail.ResumeLayout(False)
        CType(Me.DetailRadius, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailWahl.ResumeLayout(False)
        Me.DetailWahl.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
