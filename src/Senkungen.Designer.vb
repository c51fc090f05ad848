Partial Class Senkungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Senkungen))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.L1T = New System.Windows.Forms.Label()
        Me.LgT = New System.Windows.Forms.Label()
        Me.LgM = New System.Windows.Forms.Button()
        Me.Lg = New System.Windows.Forms.NumericUpDown()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.L = New System.Windows.Forms.TreeView()
        Me.mnuBrowser = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTextUndBilder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuErweitern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReduzieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel_Eingabe = New System.Windows.Forms.Panel()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.d2 = New System.Windows.Forms.NumericUpDown()
        Me.d2M = New System.Windows.Forms.Button()
        Me.d2T = New System.Windows.Forms.Label()
        Me.t1 = New System.Windows.Forms.NumericUpDown()
        Me.t1M = New System.Windows.Forms.Button()
        Me.t1T = New System.Windows.Forms.Label()
        Me.SC2 = New System.Windows.Forms.SplitContainer()
        Me.InfoText = New System.Windows.Forms.ListBox()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.REIHE_3 = New System.Windows.Forms.RadioButton()
        Me.REIHE_2 = New System.Windows.Forms.RadioButton()
        Me.REIHE_1 = New System.Windows.Forms.RadioButton()
        Me.REIHE_0 = New System.Windows.Forms.RadioButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.mnuBrowser.SuspendLayout()
        Me.Panel_Eingabe.SuspendLayout()
        Me.Einfügen.SuspendLayout()
        CType(Me.d2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC2.Panel1.SuspendLayout()
        Me.SC2.Panel2.SuspendLayout()
        Me.SC2.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'L1
        '
        Me.L1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Items.AddRange(New Object() {"L1"})
        Me.L1.Location = New System.Drawing.Point(41, 12)
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(293, 21)
        Me.L1.TabIndex = 15
        '
        'mH
        '
        Me.mH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mH.Location = New System.Drawing.Point(6, 166)
        Me.mH.Name = "mH"
        Me.mH.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mH.Size = New System.Drawing.Size(328, 16)
        Me.mH.TabIndex = 12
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
        Me.mB.Location = New System.Drawing.Point(6, 147)
        Me.mB.Name = "mB"
        Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mB.Size = New System.Drawing.Size(328, 16)
        Me.mB.TabIndex = 11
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
        Me.vZ.Location = New System.Drawing.Point(6, 128)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vZ.Size = New System.Drawing.Size(328, 16)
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
        Me.mM.Location = New System.Drawing.Point(6, 109)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mM.Size = New System.Drawing.Size(328, 16)
        Me.mM.TabIndex = 0
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.ErrorImage = Nothing
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.InitialImage = Nothing
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(347, 163)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 7
        Me.InfoBild.TabStop = False
        '
        'L1T
        '
        Me.L1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L1T.Location = New System.Drawing.Point(6, 12)
        Me.L1T.Name = "L1T"
        Me.L1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1T.Size = New System.Drawing.Size(328, 21)
        Me.L1T.TabIndex = 16
        Me.L1T.Text = "L1"
        Me.L1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LgT
        '
        Me.LgT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LgT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LgT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LgT.Location = New System.Drawing.Point(6, 41)
        Me.LgT.Name = "LgT"
        Me.LgT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LgT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LgT.Size = New System.Drawing.Size(328, 16)
        Me.LgT.TabIndex = 14
        Me.LgT.Text = "Lg"
        Me.LgT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LgM
        '
        Me.LgM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LgM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LgM.BackgroundImage = CType(resources.GetObject("LgM.BackgroundImage"), System.Drawing.Image)
        Me.LgM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.LgM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LgM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LgM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LgM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LgM.Location = New System.Drawing.Point(318, 39)
        Me.LgM.Margin = New System.Windows.Forms.Padding(0)
        Me.LgM.Name = "LgM"
        Me.LgM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LgM.Size = New System.Drawing.Size(16, 16)
        Me.LgM.TabIndex = 26
        Me.LgM.TabStop = False
        Me.LgM.UseVisualStyleBackColor = False
        '
        'Lg
        '
        Me.Lg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg.DecimalPlaces = 3
        Me.Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg.Location = New System.Drawing.Point(41, 41)
        Me.Lg.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.Lg.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.Lg.Name = "Lg"
        Me.Lg.Size = New System.Drawing.Size(264, 16)
        Me.Lg.TabIndex = 27
        Me.Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lg.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Location = New System.Drawing.Point(0, 491)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(692, 25)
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
        Me.SC1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.Panel_Eingabe)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.White
        Me.SC1.Panel2.Controls.Add(Me.SC2)
        Me.SC1.Panel2.Controls.Add(Me.Panel3)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(692, 491)
        Me.SC1.SplitterDistance = 340
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 79
        '
        'L
        '
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.ContextMenuStrip = Me.mnuBrowser
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L.HideSelection = False
        Me.L.Indent = 5
        Me.L.ItemHeight = 40
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Location = New System.Drawing.Point(0, 0)
        Me.L.Margin = New System.Windows.Forms.Padding(0)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(340, 243)
        Me.L.StateImageList = Me.ImagelistFürListe
        Me.L.TabIndex = 70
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
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "00Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "01Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "02Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "03Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "04Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "05Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "06Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "07Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "08Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "09Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "10Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "11Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "12Senkungen.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "13Senkungen.gif")
        '
        'Panel_Eingabe
        '
        Me.Panel_Eingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel_Eingabe.Controls.Add(Me.Einfügen)
        Me.Panel_Eingabe.Controls.Add(Me.d2)
        Me.Panel_Eingabe.Controls.Add(Me.d2M)
        Me.Panel_Eingabe.Controls.Add(Me.d2T)
        Me.Panel_Eingabe.Controls.Add(Me.t1)
        Me.Panel_Eingabe.Controls.Add(Me.t1M)
        Me.Panel_Eingabe.Controls.Add(Me.t1T)
        Me.Panel_Eingabe.Controls.Add(Me.L1)
        Me.Panel_Eingabe.Controls.Add(Me.Lg)
        Me.Panel_Eingabe.Controls.Add(Me.vZ)
        Me.Panel_Eingabe.Controls.Add(Me.LgM)
        Me.Panel_Eingabe.Controls.Add(Me.mB)
        Me.Panel_Eingabe.Controls.Add(Me.L1T)
        Me.Panel_Eingabe.Controls.Add(Me.LgT)
        Me.Panel_Eingabe.Controls.Add(Me.mH)
        Me.Panel_Eingabe.Controls.Add(Me.mM)
        Me.Panel_Eingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Eingabe.Location = New System.Drawing.Point(0, 243)
        Me.Panel_Eingabe.Name = "Panel_Eingabe"
        Me.Panel_Eingabe.Size = New System.Drawing.Size(340, 248)
        Me.Panel_Eingabe.TabIndex = 69
        '
        'Einfügen
        '
        Me.Einfügen.Controls.Add(Me.aB2)
        Me.Einfügen.Controls.Add(Me.aB0)
        Me.Einfügen.Controls.Add(Me.aB1)
        Me.Einfügen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Einfügen.Location = New System.Drawing.Point(0, 188)
        Me.Einfügen.Name = "Einfügen"
        Me.Einfügen.Size = New System.Drawing.Size(340, 60)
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
        Me.aB2.Size = New System.Drawing.Size(328, 17)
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
        Me.aB0.Location = New System.Drawing.Point(6, -2)
        Me.aB0.Margin = New System.Windows.Forms.Padding(0)
        Me.aB0.Name = "aB0"
        Me.aB0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.aB0.Size = New System.Drawing.Size(328, 17)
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
        Me.aB1.Location = New System.Drawing.Point(6, 18)
        Me.aB1.Margin = New System.Windows.Forms.Padding(0)
        Me.aB1.Name = "aB1"
        Me.aB1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.aB1.Size = New System.Drawing.Size(328, 17)
        Me.aB1.TabIndex = 78
        Me.aB1.Text = "aB1"
        Me.aB1.UseVisualStyleBackColor = False
        '
        'd2
        '
        Me.d2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.d2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.d2.DecimalPlaces = 3
        Me.d2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d2.Location = New System.Drawing.Point(41, 64)
        Me.d2.Margin = New System.Windows.Forms.Padding(0)
        Me.d2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.d2.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.d2.Name = "d2"
        Me.d2.Size = New System.Drawing.Size(264, 16)
        Me.d2.TabIndex = 72
        Me.d2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.d2.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        'd2M
        '
        Me.d2M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d2M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.d2M.BackgroundImage = CType(resources.GetObject("d2M.BackgroundImage"), System.Drawing.Image)
        Me.d2M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.d2M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.d2M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.d2M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d2M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.d2M.Location = New System.Drawing.Point(318, 64)
        Me.d2M.Margin = New System.Windows.Forms.Padding(0)
        Me.d2M.Name = "d2M"
        Me.d2M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.d2M.Size = New System.Drawing.Size(16, 16)
        Me.d2M.TabIndex = 71
        Me.d2M.TabStop = False
        Me.d2M.UseVisualStyleBackColor = False
        '
        'd2T
        '
        Me.d2T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.d2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.d2T.Cursor = System.Windows.Forms.Cursors.Default
        Me.d2T.Location = New System.Drawing.Point(6, 64)
        Me.d2T.Name = "d2T"
        Me.d2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.d2T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.d2T.Size = New System.Drawing.Size(328, 16)
        Me.d2T.TabIndex = 70
        Me.d2T.Text = "d2"
        Me.d2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't1
        '
        Me.t1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.t1.DecimalPlaces = 3
        Me.t1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1.Location = New System.Drawing.Point(41, 87)
        Me.t1.Margin = New System.Windows.Forms.Padding(0)
        Me.t1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.t1.Minimum = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(264, 16)
        Me.t1.TabIndex = 69
        Me.t1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.t1.Value = New Decimal(New Integer() {1, 0, 0, 196608})
        '
        't1M
        '
        Me.t1M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.t1M.BackgroundImage = CType(resources.GetObject("t1M.BackgroundImage"), System.Drawing.Image)
        Me.t1M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.t1M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.t1M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.t1M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t1M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.t1M.Location = New System.Drawing.Point(318, 85)
        Me.t1M.Margin = New System.Windows.Forms.Padding(0)
        Me.t1M.Name = "t1M"
        Me.t1M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.t1M.Size = New System.Drawing.Size(16, 16)
        Me.t1M.TabIndex = 68
        Me.t1M.TabStop = False
        Me.t1M.UseVisualStyleBackColor = False
        '
        't1T
        '
        Me.t1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.t1T.Cursor = System.Windows.Forms.Cursors.Default
        Me.t1T.Location = New System.Drawing.Point(6, 87)
        Me.t1T.Name = "t1T"
        Me.t1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.t1T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.t1T.Size = New System.Drawing.Size(328, 16)
        Me.t1T.TabIndex = 67
        Me.t1T.Text = "t1"
        Me.t1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SC2
        '
        Me.SC2.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC2.Location = New System.Drawing.Point(0, 163)
        Me.SC2.Margin = New System.Windows.Forms.Padding(0)
        Me.SC2.Name = "SC2"
        Me.SC2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SC2.Panel1
        '
        Me.SC2.Panel1.BackColor = System.Drawing.Color.White
        Me.SC2.Panel1.Controls.Add(Me.InfoText)
        '
        'SC2.Panel2
        '
        Me.SC2.Panel2.BackColor = System.Drawing.Color.White
        Me.SC2.Panel2.Controls.Add(Me.L2)
        Me.SC2.Size = New System.Drawing.Size(347, 298)
        Me.SC2.SplitterDistance = 127
        Me.SC2.SplitterWidth = 5
        Me.SC2.TabIndex = 72
        '
        'InfoText
        '
        Me.InfoText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoText.FormattingEnabled = True
        Me.InfoText.HorizontalScrollbar = True
        Me.InfoText.Location = New System.Drawing.Point(0, 0)
        Me.InfoText.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoText.Name = "InfoText"
        Me.InfoText.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.InfoText.Size = New System.Drawing.Size(347, 127)
        Me.InfoText.TabIndex = 45
        Me.InfoText.UseTabStops = False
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
        Me.L2.Location = New System.Drawing.Point(0, 0)
        Me.L2.Margin = New System.Windows.Forms.Padding(0)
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
        Me.L2.Size = New System.Drawing.Size(347, 166)
        Me.L2.TabIndex = 44
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel3.Controls.Add(Me.REIHE_3)
        Me.Panel3.Controls.Add(Me.REIHE_2)
        Me.Panel3.Controls.Add(Me.REIHE_1)
        Me.Panel3.Controls.Add(Me.REIHE_0)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 461)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(347, 30)
        Me.Panel3.TabIndex = 71
        '
        'REIHE_3
        '
        Me.REIHE_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.REIHE_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.REIHE_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REIHE_3.FlatAppearance.BorderSize = 0
        Me.REIHE_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.REIHE_3.Location = New System.Drawing.Point(182, 6)
        Me.REIHE_3.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_3.Name = "REIHE_3"
        Me.REIHE_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_3.Size = New System.Drawing.Size(55, 18)
        Me.REIHE_3.TabIndex = 72
        Me.REIHE_3.Text = "REIHE_4"
        Me.REIHE_3.UseVisualStyleBackColor = False
        '
        'REIHE_2
        '
        Me.REIHE_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.REIHE_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.REIHE_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.REIHE_2.FlatAppearance.BorderSize = 0
        Me.REIHE_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.REIHE_2.Location = New System.Drawing.Point(124, 6)
        Me.REIHE_2.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_2.Name = "REIHE_2"
        Me.REIHE_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_2.Size = New System.Drawing.Size(55, 18)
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
        Me.REIHE_1.Location = New System.Drawing.Point(66, 6)
        Me.REIHE_1.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_1.Name = "REIHE_1"
        Me.REIHE_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_1.Size = New System.Drawing.Size(55, 18)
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
        Me.REIHE_0.Location = New System.Drawing.Point(8, 6)
        Me.REIHE_0.Margin = New System.Windows.Forms.Padding(0)
        Me.REIHE_0.Name = "REIHE_0"
        Me.REIHE_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.REIHE_0.Size = New System.Drawing.Size(55, 18)
        Me.REIHE_0.TabIndex = 69
        Me.REIHE_0.Text = "REIHE_F"
        Me.REIHE_0.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Senkungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(692, 516)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Senkungen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Senkungen"
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.mnuBrowser.ResumeLayout(False)
        Me.Panel_Eingabe.ResumeLayout(False)
        Me.Einfügen.ResumeLayout(False)
        CType(Me.d2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC2.Panel1.ResumeLayout(False)
        Me.SC2.Panel2.ResumeLayout(False)
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC2.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
