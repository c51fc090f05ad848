Partial Class Toleranzen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Toleranzen))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.WahlC = New System.Windows.Forms.ToolStrip()
        Me.WahlC1 = New System.Windows.Forms.ToolStripButton()
        Me.WahlC2 = New System.Windows.Forms.ToolStripButton()
        Me.WahlC3 = New System.Windows.Forms.ToolStripButton()
        Me.WahlC4 = New System.Windows.Forms.ToolStripButton()
        Me.WahlC5 = New System.Windows.Forms.ToolStripButton()
        Me.WahlC6 = New System.Windows.Forms.ToolStripButton()
        Me.WahlC7 = New System.Windows.Forms.ToolStripButton()
        Me.WahlC8 = New System.Windows.Forms.ToolStripButton()
        Me.mnuFarbeEingabe = New System.Windows.Forms.ToolStripComboBox()
        Me.EingabeText_3 = New System.Windows.Forms.Label()
        Me.L3 = New System.Windows.Forms.DataGridView()
        Me.SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Browser = New System.Windows.Forms.TreeView()
        Me.mnuBrowser = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuErweitern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReduzieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.Eingabe_0 = New System.Windows.Forms.ComboBox()
        Me.Eingabe_1 = New System.Windows.Forms.ComboBox()
        Me.Eingabe_2 = New System.Windows.Forms.ComboBox()
        Me.TolListeInDWG = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Liste_NK_5 = New System.Windows.Forms.RadioButton()
        Me.Liste_NK_4 = New System.Windows.Forms.RadioButton()
        Me.Liste_NK_3 = New System.Windows.Forms.RadioButton()
        Me.Liste_NK_2 = New System.Windows.Forms.RadioButton()
        Me.Liste_NK_1 = New System.Windows.Forms.RadioButton()
        Me.EingabeText_6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SHW_100 = New System.Windows.Forms.RadioButton()
        Me.SHW_70 = New System.Windows.Forms.RadioButton()
        Me.SHW_50 = New System.Windows.Forms.RadioButton()
        Me.SHW_35 = New System.Windows.Forms.RadioButton()
        Me.SHW_25 = New System.Windows.Forms.RadioButton()
        Me.LW2 = New System.Windows.Forms.RadioButton()
        Me.LW1 = New System.Windows.Forms.RadioButton()
        Me.EingabeText_4 = New System.Windows.Forms.Label()
        Me.EingabeText_5 = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTolListe = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsText = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Eingabe = New System.Windows.Forms.Panel()
        Me.Anzeige = New System.Windows.Forms.PictureBox()
        Me.Liste = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl8 = New System.Windows.Forms.ToolStripButton()
        Me.Tabelle = New System.Windows.Forms.Panel()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.ListenOP = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.nurIso = New System.Windows.Forms.CheckBox()
        Me.ZeichnungsOP = New System.Windows.Forms.GroupBox()
        Me.WahlC.SuspendLayout()
        CType(Me.L3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuBrowser.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Eingabe.SuspendLayout()
        CType(Me.Anzeige, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Liste.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Wahl.SuspendLayout()
        Me.Tabelle.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ListenOP.SuspendLayout()
        Me.ZeichnungsOP.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'WahlC
        '
        Me.WahlC.AutoSize = False
        Me.WahlC.BackColor = System.Drawing.Color.Transparent
        Me.WahlC.Dock = System.Windows.Forms.DockStyle.None
        Me.WahlC.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WahlC.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.WahlC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WahlC1, Me.WahlC2, Me.WahlC3, Me.WahlC4, Me.WahlC5, Me.WahlC6, Me.WahlC7, Me.WahlC8, Me.mnuFarbeEingabe})
        Me.WahlC.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.WahlC.Location = New System.Drawing.Point(33, 42)
        Me.WahlC.Name = "WahlC"
        Me.WahlC.Size = New System.Drawing.Size(268, 22)
        Me.WahlC.TabIndex = 44
        Me.WahlC.Text = "WahlC"
        '
        'WahlC1
        '
        Me.WahlC1.CheckOnClick = True
        Me.WahlC1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC1.Image = My.Resources.Resources.Layer_F1
        Me.WahlC1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC1.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC1.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlC1.Name = "WahlC1"
        Me.WahlC1.Size = New System.Drawing.Size(23, 20)
        Me.WahlC1.Text = "WahlC1"
        '
        'WahlC2
        '
        Me.WahlC2.CheckOnClick = True
        Me.WahlC2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC2.Image = My.Resources.Resources.Layer_F2
        Me.WahlC2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC2.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC2.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlC2.Name = "WahlC2"
        Me.WahlC2.Size = New System.Drawing.Size(23, 20)
        Me.WahlC2.Text = "WahlC2"
        '
        'WahlC3
        '
        Me.WahlC3.CheckOnClick = True
        Me.WahlC3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC3.Image = My.Resources.Resources.Layer_F3
        Me.WahlC3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC3.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC3.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlC3.Name = "WahlC3"
        Me.WahlC3.Size = New System.Drawing.Size(23, 20)
        Me.WahlC3.Text = "WahlC3"
        '
        'WahlC4
        '
        Me.WahlC4.CheckOnClick = True
        Me.WahlC4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC4.Image = My.Resources.Resources.Layer_F4
        Me.WahlC4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC4.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC4.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlC4.Name = "WahlC4"
        Me.WahlC4.Size = New System.Drawing.Size(23, 20)
        Me.WahlC4.Text = "WahlC4"
        '
        'WahlC5
        '
        Me.WahlC5.CheckOnClick = True
        Me.WahlC5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC5.Image = My.Resources.Resources.Layer_F5
        Me.WahlC5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC5.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC5.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlC5.Name = "WahlC5"
        Me.WahlC5.Size = New System.Drawing.Size(23, 20)
        Me.WahlC5.Text = "WahlC5"
        '
        'WahlC6
        '
        Me.WahlC6.CheckOnClick = True
        Me.WahlC6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC6.Image = My.Resources.Resources.Layer_F6
        Me.WahlC6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC6.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC6.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlC6.Name = "WahlC6"
        Me.WahlC6.Size = New System.Drawing.Size(23, 20)
        Me.WahlC6.Text = "WahlC6"
        '
        'WahlC7
        '
        Me.WahlC7.CheckOnClick = True
        Me.WahlC7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC7.Image = My.Resources.Resources.Layer_F7
        Me.WahlC7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC7.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC7.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlC7.Name = "WahlC7"
        Me.WahlC7.Size = New System.Drawing.Size(23, 20)
        Me.WahlC7.Text = "WahlC7"
        '
        'WahlC8
        '
        Me.WahlC8.CheckOnClick = True
        Me.WahlC8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WahlC8.Image = My.Resources.Resources.Layer_F8
        Me.WahlC8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WahlC8.ImageTransparentColor = System.Drawing.Color.White
        Me.WahlC8.Margin = New System.Windows.Forms.Padding(1)
        Me.WahlC8.Name = "WahlC8"
        Me.WahlC8.Size = New System.Drawing.Size(23, 20)
        Me.WahlC8.Text = "WahlC8"
        '
        'mnuFarbeEingabe
        '
        Me.mnuFarbeEingabe.AutoSize = False
        Me.mnuFarbeEingabe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuFarbeEingabe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mnuFarbeEingabe.MaxDropDownItems = 15
        Me.mnuFarbeEingabe.Name = "mnuFarbeEingabe"
        Me.mnuFarbeEingabe.Size = New System.Drawing.Size(65, 23)
        '
        'EingabeText_3
        '
        Me.EingabeText_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_3.Dock = System.Windows.Forms.DockStyle.Top
        Me.EingabeText_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EingabeText_3.Location = New System.Drawing.Point(20, 23)
        Me.EingabeText_3.Name = "EingabeText_3"
        Me.EingabeText_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_3.Size = New System.Drawing.Size(302, 50)
        Me.EingabeText_3.TabIndex = 43
        Me.EingabeText_3.Text = "EingabeText_3"
        '
        'L3
        '
        Me.L3.AllowUserToAddRows = False
        Me.L3.BackgroundColor = System.Drawing.Color.White
        Me.L3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L3.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.L3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1, Me.SP2, Me.SP3, Me.SP4})
        Me.L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L3.Location = New System.Drawing.Point(0, 0)
        Me.L3.Margin = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.L3.MultiSelect = False
        Me.L3.Name = "L3"
        Me.L3.RowHeadersVisible = False
        Me.L3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.L3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L3.Size = New System.Drawing.Size(288, 119)
        Me.L3.TabIndex = 46
        '
        'SP1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.NullValue = "-"
        Me.SP1.DefaultCellStyle = DataGridViewCellStyle1
        Me.SP1.Frozen = True
        Me.SP1.HeaderText = "SP1"
        Me.SP1.Name = "SP1"
        Me.SP1.Width = 55
        '
        'SP2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.SP2.DefaultCellStyle = DataGridViewCellStyle2
        Me.SP2.HeaderText = "SP2"
        Me.SP2.Name = "SP2"
        Me.SP2.Width = 40
        '
        'SP3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N5"
        DataGridViewCellStyle3.NullValue = "-"
        Me.SP3.DefaultCellStyle = DataGridViewCellStyle3
        Me.SP3.HeaderText = "SP3"
        Me.SP3.Name = "SP3"
        Me.SP3.Width = 88
        '
        'SP4
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N5"
        DataGridViewCellStyle4.NullValue = "-"
        Me.SP4.DefaultCellStyle = DataGridViewCellStyle4
        Me.SP4.HeaderText = "SP4"
        Me.SP4.Name = "SP4"
        Me.SP4.Width = 88
        '
        'Browser
        '
        Me.Browser.BackColor = System.Drawing.Color.White
        Me.Browser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Browser.ContextMenuStrip = Me.mnuBrowser
        Me.Browser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Browser.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Browser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Browser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Browser.HotTracking = True
        Me.Browser.Indent = 5
        Me.Browser.ItemHeight = 18
        Me.Browser.LineColor = System.Drawing.Color.Silver
        Me.Browser.Location = New System.Drawing.Point(0, 342)
        Me.Browser.Margin = New System.Windows.Forms.Padding(0)
        Me.Browser.Name = "Browser"
        Me.Browser.ShowNodeToolTips = True
        Me.Browser.Size = New System.Drawing.Size(288, 77)
        Me.Browser.TabIndex = 35
        '
        'mnuBrowser
        '
        Me.mnuBrowser.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuErweitern, Me.mnuReduzieren})
        Me.mnuBrowser.Name = "mnuBrowser"
        Me.mnuBrowser.Size = New System.Drawing.Size(158, 48)
        '
        'mnuErweitern
        '
        Me.mnuErweitern.Name = "mnuErweitern"
        Me.mnuErweitern.Size = New System.Drawing.Size(157, 22)
        Me.mnuErweitern.Text = "mnuErweitern"
        '
        'mnuReduzieren
        '
        Me.mnuReduzieren.Name = "mnuReduzieren"
        Me.mnuReduzieren.Size = New System.Drawing.Size(157, 22)
        Me.mnuReduzieren.Text = "mnuReduzieren"
        '
        'Eingabe_0
        '
        Me.Eingabe_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Eingabe_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_0.FormattingEnabled = True
        Me.Eingabe_0.Location = New System.Drawing.Point(128, 42)
        Me.Eingabe_0.MaxDropDownItems = 10
        Me.Eingabe_0.Name = "Eingabe_0"
        Me.Eingabe_0.Size = New System.Drawing.Size(118, 28)
        Me.Eingabe_0.Sorted = True
        Me.Eingabe_0.TabIndex = 27
        '
        'Eingabe_1
        '
        Me.Eingabe_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Eingabe_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_1.FormattingEnabled = True
        Me.Eingabe_1.Location = New System.Drawing.Point(128, 74)
        Me.Eingabe_1.MaxDropDownItems = 10
        Me.Eingabe_1.Name = "Eingabe_1"
        Me.Eingabe_1.Size = New System.Drawing.Size(118, 28)
        Me.Eingabe_1.Sorted = True
        Me.Eingabe_1.TabIndex = 26
        '
        'Eingabe_2
        '
        Me.Eingabe_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Eingabe_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Eingabe_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe_2.FormattingEnabled = True
        Me.Eingabe_2.Location = New System.Drawing.Point(128, 106)
        Me.Eingabe_2.MaxDropDownItems = 10
        Me.Eingabe_2.Name = "Eingabe_2"
        Me.Eingabe_2.Size = New System.Drawing.Size(118, 28)
        Me.Eingabe_2.Sorted = True
        Me.Eingabe_2.TabIndex = 25
        '
        'TolListeInDWG
        '
        Me.TolListeInDWG.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TolListeInDWG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TolListeInDWG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TolListeInDWG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TolListeInDWG.Location = New System.Drawing.Point(10, 10)
        Me.TolListeInDWG.Margin = New System.Windows.Forms.Padding(0)
        Me.TolListeInDWG.Name = "TolListeInDWG"
        Me.TolListeInDWG.Size = New System.Drawing.Size(268, 22)
        Me.TolListeInDWG.TabIndex = 47
        Me.TolListeInDWG.Text = "TolListeInDWG"
        Me.TolListeInDWG.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Liste_NK_5)
        Me.Panel2.Controls.Add(Me.Liste_NK_4)
        Me.Panel2.Controls.Add(Me.Liste_NK_3)
        Me.Panel2.Controls.Add(Me.Liste_NK_2)
        Me.Panel2.Controls.Add(Me.Liste_NK_1)
        Me.Panel2.Location = New System.Drawing.Point(32, 129)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(271, 22)
        Me.Panel2.TabIndex = 55
        '
        'Liste_NK_5
        '
        Me.Liste_NK_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Liste_NK_5.FlatAppearance.BorderSize = 0
        Me.Liste_NK_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_5.Location = New System.Drawing.Point(212, 0)
        Me.Liste_NK_5.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_5.Name = "Liste_NK_5"
        Me.Liste_NK_5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_5.Size = New System.Drawing.Size(59, 22)
        Me.Liste_NK_5.TabIndex = 53
        Me.Liste_NK_5.Text = "5"
        Me.Liste_NK_5.UseVisualStyleBackColor = False
        '
        'Liste_NK_4
        '
        Me.Liste_NK_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Liste_NK_4.FlatAppearance.BorderSize = 0
        Me.Liste_NK_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_4.Location = New System.Drawing.Point(159, 0)
        Me.Liste_NK_4.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_4.Name = "Liste_NK_4"
        Me.Liste_NK_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_4.Size = New System.Drawing.Size(53, 22)
        Me.Liste_NK_4.TabIndex = 52
        Me.Liste_NK_4.Text = "4"
        Me.Liste_NK_4.UseVisualStyleBackColor = False
        '
        'Liste_NK_3
        '
        Me.Liste_NK_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Liste_NK_3.FlatAppearance.BorderSize = 0
        Me.Liste_NK_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_3.Location = New System.Drawing.Point(106, 0)
        Me.Liste_NK_3.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_3.Name = "Liste_NK_3"
        Me.Liste_NK_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_3.Size = New System.Drawing.Size(53, 22)
        Me.Liste_NK_3.TabIndex = 50
        Me.Liste_NK_3.Text = "3"
        Me.Liste_NK_3.UseVisualStyleBackColor = False
        '
        'Liste_NK_2
        '
        Me.Liste_NK_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Liste_NK_2.FlatAppearance.BorderSize = 0
        Me.Liste_NK_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_2.Location = New System.Drawing.Point(53, 0)
        Me.Liste_NK_2.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_2.Name = "Liste_NK_2"
        Me.Liste_NK_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_2.Size = New System.Drawing.Size(53, 22)
        Me.Liste_NK_2.TabIndex = 49
        Me.Liste_NK_2.Text = "2"
        Me.Liste_NK_2.UseVisualStyleBackColor = False
        '
        'Liste_NK_1
        '
        Me.Liste_NK_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Liste_NK_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Liste_NK_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Liste_NK_1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Liste_NK_1.FlatAppearance.BorderSize = 0
        Me.Liste_NK_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Liste_NK_1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Liste_NK_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Liste_NK_1.Location = New System.Drawing.Point(0, 0)
        Me.Liste_NK_1.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste_NK_1.Name = "Liste_NK_1"
        Me.Liste_NK_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Liste_NK_1.Size = New System.Drawing.Size(53, 22)
        Me.Liste_NK_1.TabIndex = 48
        Me.Liste_NK_1.Text = "1"
        Me.Liste_NK_1.UseVisualStyleBackColor = False
        '
        'EingabeText_6
        '
        Me.EingabeText_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.EingabeText_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EingabeText_6.Location = New System.Drawing.Point(20, 109)
        Me.EingabeText_6.Margin = New System.Windows.Forms.Padding(0)
        Me.EingabeText_6.Name = "EingabeText_6"
        Me.EingabeText_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_6.Size = New System.Drawing.Size(302, 54)
        Me.EingabeText_6.TabIndex = 54
        Me.EingabeText_6.Text = "EingabeText_6"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SHW_100)
        Me.Panel1.Controls.Add(Me.SHW_70)
        Me.Panel1.Controls.Add(Me.SHW_50)
        Me.Panel1.Controls.Add(Me.SHW_35)
        Me.Panel1.Controls.Add(Me.SHW_25)
        Me.Panel1.Location = New System.Drawing.Point(33, 104)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(275, 22)
        Me.Panel1.TabIndex = 53
        '
        'SHW_100
        '
        Me.SHW_100.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_100.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_100.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SHW_100.FlatAppearance.BorderSize = 0
        Me.SHW_100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_100.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_100.Location = New System.Drawing.Point(212, 0)
        Me.SHW_100.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_100.Name = "SHW_100"
        Me.SHW_100.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_100.Size = New System.Drawing.Size(63, 22)
        Me.SHW_100.TabIndex = 53
        Me.SHW_100.Text = "10,0"
        Me.SHW_100.UseVisualStyleBackColor = False
        '
        'SHW_70
        '
        Me.SHW_70.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_70.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_70.Dock = System.Windows.Forms.DockStyle.Left
        Me.SHW_70.FlatAppearance.BorderSize = 0
        Me.SHW_70.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_70.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_70.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_70.Location = New System.Drawing.Point(159, 0)
        Me.SHW_70.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_70.Name = "SHW_70"
        Me.SHW_70.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_70.Size = New System.Drawing.Size(53, 22)
        Me.SHW_70.TabIndex = 52
        Me.SHW_70.Text = "7,0"
        Me.SHW_70.UseVisualStyleBackColor = False
        '
        'SHW_50
        '
        Me.SHW_50.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_50.Dock = System.Windows.Forms.DockStyle.Left
        Me.SHW_50.FlatAppearance.BorderSize = 0
        Me.SHW_50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_50.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_50.Location = New System.Drawing.Point(106, 0)
        Me.SHW_50.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_50.Name = "SHW_50"
        Me.SHW_50.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_50.Size = New System.Drawing.Size(53, 22)
        Me.SHW_50.TabIndex = 50
        Me.SHW_50.Text = "5,0"
        Me.SHW_50.UseVisualStyleBackColor = False
        '
        'SHW_35
        '
        Me.SHW_35.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_35.Dock = System.Windows.Forms.DockStyle.Left
        Me.SHW_35.FlatAppearance.BorderSize = 0
        Me.SHW_35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_35.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_35.Location = New System.Drawing.Point(53, 0)
        Me.SHW_35.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_35.Name = "SHW_35"
        Me.SHW_35.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_35.Size = New System.Drawing.Size(53, 22)
        Me.SHW_35.TabIndex = 49
        Me.SHW_35.Text = "3,5"
        Me.SHW_35.UseVisualStyleBackColor = False
        '
        'SHW_25
        '
        Me.SHW_25.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SHW_25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SHW_25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SHW_25.Dock = System.Windows.Forms.DockStyle.Left
        Me.SHW_25.FlatAppearance.BorderSize = 0
        Me.SHW_25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SHW_25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SHW_25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SHW_25.Location = New System.Drawing.Point(0, 0)
        Me.SHW_25.Margin = New System.Windows.Forms.Padding(0)
        Me.SHW_25.Name = "SHW_25"
        Me.SHW_25.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SHW_25.Size = New System.Drawing.Size(53, 22)
        Me.SHW_25.TabIndex = 48
        Me.SHW_25.Text = "2,5"
        Me.SHW_25.UseVisualStyleBackColor = False
        '
        'LW2
        '
        Me.LW2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LW2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LW2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LW2.Location = New System.Drawing.Point(36, 71)
        Me.LW2.Name = "LW2"
        Me.LW2.Size = New System.Drawing.Size(272, 17)
        Me.LW2.TabIndex = 47
        Me.LW2.Text = "LW2"
        Me.LW2.UseVisualStyleBackColor = False
        '
        'LW1
        '
        Me.LW1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LW1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.LW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LW1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LW1.Location = New System.Drawing.Point(36, 46)
        Me.LW1.Name = "LW1"
        Me.LW1.Size = New System.Drawing.Size(272, 17)
        Me.LW1.TabIndex = 46
        Me.LW1.Text = "LW1"
        Me.LW1.UseVisualStyleBackColor = False
        '
        'EingabeText_4
        '
        Me.EingabeText_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_4.Dock = System.Windows.Forms.DockStyle.Top
        Me.EingabeText_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EingabeText_4.Location = New System.Drawing.Point(20, 23)
        Me.EingabeText_4.Name = "EingabeText_4"
        Me.EingabeText_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_4.Size = New System.Drawing.Size(302, 76)
        Me.EingabeText_4.TabIndex = 45
        Me.EingabeText_4.Text = "EingabeText_4"
        '
        'EingabeText_5
        '
        Me.EingabeText_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.EingabeText_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.EingabeText_5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.EingabeText_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EingabeText_5.Location = New System.Drawing.Point(20, 82)
        Me.EingabeText_5.Name = "EingabeText_5"
        Me.EingabeText_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EingabeText_5.Size = New System.Drawing.Size(302, 55)
        Me.EingabeText_5.TabIndex = 51
        Me.EingabeText_5.Text = "EingabeText_5"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsOK, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTolListe, Me.mnuTsText})
        Me.mnuTS.Location = New System.Drawing.Point(0, 661)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(645, 25)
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
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsOK.Size = New System.Drawing.Size(23, 25)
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
        'mnuTolListe
        '
        Me.mnuTolListe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTolListe.Image = CType(resources.GetObject("mnuTolListe.Image"), System.Drawing.Image)
        Me.mnuTolListe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTolListe.Margin = New System.Windows.Forms.Padding(30, 1, 0, 2)
        Me.mnuTolListe.Name = "mnuTolListe"
        Me.mnuTolListe.Size = New System.Drawing.Size(23, 22)
        Me.mnuTolListe.Text = "mnuTolListe"
        '
        'mnuTsText
        '
        Me.mnuTsText.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuTsText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsText.Image = My.Resources.Resources.Stausleiste_17
        Me.mnuTsText.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsText.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.mnuTsText.Name = "mnuTsText"
        Me.mnuTsText.Size = New System.Drawing.Size(23, 22)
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
        Me.SC1.Panel1.Controls.Add(Me.Panel3)
        Me.SC1.Panel1.Controls.Add(Me.Eingabe)
        Me.SC1.Panel1.Controls.Add(Me.Browser)
        Me.SC1.Panel1.Controls.Add(Me.Liste)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.Tabelle)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.ListenOP)
        Me.SC1.Panel2.Controls.Add(Me.ZeichnungsOP)
        Me.SC1.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.SC1.Size = New System.Drawing.Size(645, 661)
        Me.SC1.SplitterDistance = 288
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 79
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 125)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(288, 4)
        Me.Panel3.TabIndex = 56
        '
        'Eingabe
        '
        Me.Eingabe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Eingabe.Controls.Add(Me.Eingabe_0)
        Me.Eingabe.Controls.Add(Me.Eingabe_2)
        Me.Eingabe.Controls.Add(Me.Eingabe_1)
        Me.Eingabe.Controls.Add(Me.Anzeige)
        Me.Eingabe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Eingabe.Location = New System.Drawing.Point(0, 135)
        Me.Eingabe.Name = "Eingabe"
        Me.Eingabe.Size = New System.Drawing.Size(288, 207)
        Me.Eingabe.TabIndex = 51
        '
        'Anzeige
        '
        Me.Anzeige.BackColor = System.Drawing.Color.Transparent
        Me.Anzeige.Image = My.Resources.Resources.TolA_1
        Me.Anzeige.Location = New System.Drawing.Point(31, 23)
        Me.Anzeige.Name = "Anzeige"
        Me.Anzeige.Size = New System.Drawing.Size(227, 161)
        Me.Anzeige.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Anzeige.TabIndex = 24
        Me.Anzeige.TabStop = False
        '
        'Liste
        '
        Me.Liste.Controls.Add(Me.L3)
        Me.Liste.Controls.Add(Me.Panel5)
        Me.Liste.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Liste.Location = New System.Drawing.Point(0, 419)
        Me.Liste.Margin = New System.Windows.Forms.Padding(0)
        Me.Liste.Name = "Liste"
        Me.Liste.Size = New System.Drawing.Size(288, 161)
        Me.Liste.TabIndex = 49
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.TolListeInDWG)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 119)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel5.Size = New System.Drawing.Size(288, 42)
        Me.Panel5.TabIndex = 48
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.White
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(52, 39)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6, Me.Wahl7, Me.Wahl8})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(3)
        Me.Wahl.Size = New System.Drawing.Size(288, 125)
        Me.Wahl.TabIndex = 48
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Tol_1
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(60, 52)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.Tol_2
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(60, 52)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.Tol_3
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(60, 52)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Tol_4
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(60, 52)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Tol_5
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(60, 52)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Resources.Tol_6
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(60, 52)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = My.Resources.Resources.Tol_7
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(60, 52)
        Me.Wahl7.Tag = "7"
        Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl8
        '
        Me.Wahl8.AutoSize = False
        Me.Wahl8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl8.DoubleClickEnabled = True
        Me.Wahl8.Image = My.Resources.Resources.Tol_8
        Me.Wahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl8.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl8.Name = "Wahl8"
        Me.Wahl8.Size = New System.Drawing.Size(60, 52)
        Me.Wahl8.Tag = "8"
        Me.Wahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tabelle
        '
        Me.Tabelle.Controls.Add(Me.L1)
        Me.Tabelle.Controls.Add(Me.L2)
        Me.Tabelle.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Tabelle.Location = New System.Drawing.Point(0, 580)
        Me.Tabelle.Name = "Tabelle"
        Me.Tabelle.Size = New System.Drawing.Size(288, 81)
        Me.Tabelle.TabIndex = 52
        '
        'L1
        '
        Me.L1.BackColor = System.Drawing.Color.White
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.FormattingEnabled = True
        Me.L1.Location = New System.Drawing.Point(0, 0)
        Me.L1.MaxDropDownItems = 20
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(52, 24)
        Me.L1.TabIndex = 2
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeColumns = False
        Me.L2.AllowUserToResizeRows = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.L2.ColumnHeadersHeight = 25
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L2.DefaultCellStyle = DataGridViewCellStyle10
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.GridColor = System.Drawing.Color.White
        Me.L2.Location = New System.Drawing.Point(0, 0)
        Me.L2.Margin = New System.Windows.Forms.Padding(0)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.Size = New System.Drawing.Size(288, 81)
        Me.L2.TabIndex = 1
        Me.L2.TabStop = False
        '
        'ListenOP
        '
        Me.ListenOP.Controls.Add(Me.LW2)
        Me.ListenOP.Controls.Add(Me.LW1)
        Me.ListenOP.Controls.Add(Me.Panel2)
        Me.ListenOP.Controls.Add(Me.EingabeText_4)
        Me.ListenOP.Controls.Add(Me.EingabeText_6)
        Me.ListenOP.Controls.Add(Me.Panel4)
        Me.ListenOP.Controls.Add(Me.nurIso)
        Me.ListenOP.Dock = System.Windows.Forms.DockStyle.Top
        Me.ListenOP.Location = New System.Drawing.Point(10, 157)
        Me.ListenOP.Name = "ListenOP"
        Me.ListenOP.Padding = New System.Windows.Forms.Padding(20, 10, 10, 10)
        Me.ListenOP.Size = New System.Drawing.Size(332, 201)
        Me.ListenOP.TabIndex = 62
        Me.ListenOP.TabStop = False
        Me.ListenOP.Text = "ListenOP"
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(20, 163)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(302, 11)
        Me.Panel4.TabIndex = 61
        '
        'nurIso
        '
        Me.nurIso.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.nurIso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.nurIso.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.nurIso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nurIso.Location = New System.Drawing.Point(20, 174)
        Me.nurIso.Margin = New System.Windows.Forms.Padding(0)
        Me.nurIso.Name = "nurIso"
        Me.nurIso.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.nurIso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nurIso.Size = New System.Drawing.Size(302, 17)
        Me.nurIso.TabIndex = 60
        Me.nurIso.TabStop = False
        Me.nurIso.Text = "nurIso"
        Me.nurIso.UseVisualStyleBackColor = False
        '
        'ZeichnungsOP
        '
        Me.ZeichnungsOP.Controls.Add(Me.WahlC)
        Me.ZeichnungsOP.Controls.Add(Me.Panel1)
        Me.ZeichnungsOP.Controls.Add(Me.EingabeText_3)
        Me.ZeichnungsOP.Controls.Add(Me.EingabeText_5)
        Me.ZeichnungsOP.Dock = System.Windows.Forms.DockStyle.Top
        Me.ZeichnungsOP.Location = New System.Drawing.Point(10, 10)
        Me.ZeichnungsOP.Margin = New System.Windows.Forms.Padding(5)
        Me.ZeichnungsOP.Name = "ZeichnungsOP"
        Me.ZeichnungsOP.Padding = New System.Windows.Forms.Padding(20, 10, 10, 10)
        Me.ZeichnungsOP.Size = New System.Drawing.Size(332, 147)
        Me.ZeichnungsOP.TabIndex = 61
        Me.ZeichnungsOP.TabStop = False
        Me.ZeichnungsOP.Text = "ZeichnungsOP"
        '
        'Toleranzen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(645, 686)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Toleranzen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Toleranzen"
        Me.WahlC.ResumeLayout(False)
        Me.WahlC.PerformLayout()
        CType(Me.L3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuBrowser.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Eingabe.ResumeLayout(False)
        CType(Me.Anzeige, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Liste.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        Me.Tabelle.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ListenOP.ResumeLayout(False)
        Me.ZeichnungsOP.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
