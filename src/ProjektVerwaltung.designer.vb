Partial Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProjektVerwaltung))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SC2 = New System.Windows.Forms.SplitContainer()
        Me.SC3 = New System.Windows.Forms.SplitContainer()
        Me.VorSchauBild = New System.Windows.Forms.PictureBox()
        Me.L0_Ts = New System.Windows.Forms.ToolStrip()
        Me.L0_Ts_NeuesProjekt = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_NeueProjektEbene = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.L0_Ts_Umbenennen = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.L0_Ts_ProjektPfadÄndern = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_ProjektPfadÖffnen = New System.Windows.Forms.ToolStripButton()
        Me.L0_Ts_Download = New System.Windows.Forms.ToolStripButton()
        Me.L0_TSC = New System.Windows.Forms.ToolStripContainer()
        Me.L0 = New System.Windows.Forms.TreeView()
        Me.L0Meldung = New System.Windows.Forms.Label()
        Me.L1_TSC = New System.Windows.Forms.ToolStripContainer()
        Me.L1 = New System.Windows.Forms.DataGridView()
        Me.L1_S = New System.Windows.Forms.DataGridViewImageColumn()
        Me.L1_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_DateiNamen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CMS_L1_Dateinamen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.L1_CMS_L1_Dateinamen_Über = New System.Windows.Forms.ToolStripTextBox()
        Me.L1_CMS_L1_Dateinamen_Text = New System.Windows.Forms.ToolStripComboBox()
        Me.L1_CMS_L1_Dateinamen_Button = New System.Windows.Forms.ToolStripMenuItem()
        Me.L1_CadBezeichnung1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CMS_L1_CadBezeichnung1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.L1_CMS_L1_CadBezeichnung1_Über = New System.Windows.Forms.ToolStripTextBox()
        Me.L1_CMS_L1_CadBezeichnung1_Text = New System.Windows.Forms.ToolStripComboBox()
        Me.L1_CMS_L1_CadBezeichnung1_Button = New System.Windows.Forms.ToolStripMenuItem()
        Me.L1_CadBezeichnung2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CMS_L1_CadBezeichnung2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.L1_CMS_L1_CadBezeichnung2_Über = New System.Windows.Forms.ToolStripTextBox()
        Me.L1_CMS_L1_CadBezeichnung2_Text = New System.Windows.Forms.ToolStripComboBox()
        Me.L1_CMS_L1_CadBezeichnung2_Button = New System.Windows.Forms.ToolStripMenuItem()
        Me.L1_CadZeichnungsNamen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CMS_L1_CadZeichnungsNamen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.L1_CMS_L1_CadZeichnungsNamen_Über = New System.Windows.Forms.ToolStripTextBox()
        Me.L1_CMS_L1_CadZeichnungsNamen_Text = New System.Windows.Forms.ToolStripComboBox()
        Me.L1_CMS_L1_CadZeichnungsNamen_Button = New System.Windows.Forms.ToolStripMenuItem()
        Me.L1_CadErstellerNamen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadErstellDatum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadWaermebehandlung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadOberflaeche = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadMassstab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadWerkstoff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_CadGewicht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_Bemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_Ts = New System.Windows.Forms.ToolStrip()
        Me.L1_Ts_Öffnen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Schließen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Umbenennen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Löschen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS1 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_DWT = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Kopieren = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_Anlegen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_BaugruppeAnlegen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS2 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_KonstruktionsElementHinzu = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_KonstruktionsElementAktualisieren = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS3 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_Einfügen = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_EinfügenMB = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS4 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_Edit = New System.Windows.Forms.ToolStripButton()
        Me.L1_Ts_TSS5 = New System.Windows.Forms.ToolStripSeparator()
        Me.L1_Ts_VorschauErstellen = New System.Windows.Forms.ToolStripButton()
        Me.L1Meldung = New System.Windows.Forms.Label()
        Me.L1_CMS_NurAktiveAnzeigen = New System.Windows.Forms.ToolStripMenuItem()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.SP1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SP2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L2_Ts = New System.Windows.Forms.ToolStrip()
        Me.L2_TsAlleEin = New System.Windows.Forms.ToolStripButton()
        Me.L2_TsAlleAus = New System.Windows.Forms.ToolStripButton()
        Me.L2_T = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OP_VerzeichnissEin = New System.Windows.Forms.CheckBox()
        Me.OP_BildEin = New System.Windows.Forms.CheckBox()
        Me.OP_Anzahl = New System.Windows.Forms.Label()
        Me.OP_Aktuallisieren = New System.Windows.Forms.Button()
        Me.OP_ZeichnungPfadÖffnen = New System.Windows.Forms.Button()
        Me.XDWGFADECTL_text = New System.Windows.Forms.Label()
        Me.XDWGFADECTL = New System.Windows.Forms.TrackBar()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsInfo = New System.Windows.Forms.ToolStripLabel()
        Me.PB = New System.Windows.Forms.ToolStripProgressBar()
        Me.DWL_VerzeichnisPrüfen = New System.IO.FileSystemWatcher()
        Me.DBL_VerzeichnisPrüfen = New System.IO.FileSystemWatcher()
        Me.DWL_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC2.Panel1.SuspendLayout()
        Me.SC2.Panel2.SuspendLayout()
        Me.SC2.SuspendLayout()
        CType(Me.SC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC3.Panel1.SuspendLayout()
        Me.SC3.Panel2.SuspendLayout()
        Me.SC3.SuspendLayout()
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.L0_Ts.SuspendLayout()
        Me.L0_TSC.ContentPanel.SuspendLayout()
        Me.L0_TSC.SuspendLayout()
        Me.L1_TSC.ContentPanel.SuspendLayout()
        Me.L1_TSC.TopToolStripPanel.SuspendLayout()
        Me.L1_TSC.SuspendLayout()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.L1_CMS_L1_Dateinamen.SuspendLayout()
        Me.L1_CMS_L1_CadBezeichnung1.SuspendLayout()
        Me.L1_CMS_L1_CadBezeichnung2.SuspendLayout()
        Me.L1_CMS_L1_CadZeichnungsNamen.SuspendLayout()
        Me.L1_Ts.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.L2_Ts.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.XDWGFADECTL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.DWL_VerzeichnisPrüfen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBL_VerzeichnisPrüfen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SC2
        '
        Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC2.Location = New System.Drawing.Point(0, 0)
        Me.SC2.Name = "SC2"
        '
        'SC2.Panel1
        '
        Me.SC2.Panel1.Controls.Add(Me.SC3)
        '
        'SC2.Panel2
        '
        Me.SC2.Panel2.BackColor = System.Drawing.Color.White
        Me.SC2.Panel2.Controls.Add(Me.L1_TSC)
        Me.SC2.Panel2.Controls.Add(Me.L1Meldung)
        Me.SC2.Size = New System.Drawing.Size(1007, 607)
        Me.SC2.SplitterDistance = 289
        Me.SC2.TabIndex = 53
        '
        'SC3
        '
        Me.SC3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC3.Location = New System.Drawing.Point(0, 0)
        Me.SC3.Name = "SC3"
        Me.SC3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SC3.Panel1
        '
        Me.SC3.Panel1.BackColor = System.Drawing.Color.White
        Me.SC3.Panel1.Controls.Add(Me.VorSchauBild)
        '
        'SC3.Panel2
        '
        Me.SC3.Panel2.Controls.Add(Me.L0_Ts)
        Me.SC3.Panel2.Controls.Add(Me.L0_TSC)
        Me.SC3.Panel2.Controls.Add(Me.L0Meldung)
        Me.SC3.Size = New System.Drawing.Size(289, 607)
        Me.SC3.SplitterDistance = 300
        Me.SC3.TabIndex = 79
        '
        'VorSchauBild
        '
        Me.VorSchauBild.BackColor = System.Drawing.Color.White
        Me.VorSchauBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VorSchauBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VorSchauBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VorSchauBild.Location = New System.Drawing.Point(0, 0)
        Me.VorSchauBild.Margin = New System.Windows.Forms.Padding(0)
        Me.VorSchauBild.Name = "VorSchauBild"
        Me.VorSchauBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VorSchauBild.Size = New System.Drawing.Size(289, 300)
        Me.VorSchauBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.VorSchauBild.TabIndex = 78
        Me.VorSchauBild.TabStop = False
        '
        'L0_Ts
        '
        Me.L0_Ts.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L0_Ts.Dock = System.Windows.Forms.DockStyle.None
        Me.L0_Ts.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.L0_Ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L0_Ts_NeuesProjekt, Me.L0_Ts_NeueProjektEbene, Me.ToolStripSeparator7, Me.L0_Ts_Umbenennen, Me.L0_Ts_Löschen, Me.ToolStripSeparator6, Me.L0_Ts_ProjektPfadÄndern, Me.L0_Ts_ProjektPfadÖffnen, Me.L0_Ts_Download})
        Me.L0_Ts.Location = New System.Drawing.Point(0, 2)
        Me.L0_Ts.Name = "L0_Ts"
        Me.L0_Ts.Padding = New System.Windows.Forms.Padding(0)
        Me.L0_Ts.Size = New System.Drawing.Size(328, 38)
        Me.L0_Ts.TabIndex = 78
        Me.L0_Ts.Text = "L0_Ts"
        '
        'L0_Ts_NeuesProjekt
        '
        Me.L0_Ts_NeuesProjekt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_NeuesProjekt.Image = Global.PellaTra.My.Resources.Resources.mnuTsNeuesProjekt
        Me.L0_Ts_NeuesProjekt.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_NeuesProjekt.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_NeuesProjekt.Name = "L0_Ts_NeuesProjekt"
        Me.L0_Ts_NeuesProjekt.Size = New System.Drawing.Size(34, 34)
        Me.L0_Ts_NeuesProjekt.Text = "L0_Ts_NeuesProjekt"
        '
        'L0_Ts_NeueProjektEbene
        '
        Me.L0_Ts_NeueProjektEbene.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_NeueProjektEbene.Image = Global.PellaTra.My.Resources.Resources.mnuTsNeueProjektEbene
        Me.L0_Ts_NeueProjektEbene.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_NeueProjektEbene.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_NeueProjektEbene.Name = "L0_Ts_NeueProjektEbene"
        Me.L0_Ts_NeueProjektEbene.Size = New System.Drawing.Size(34, 34)
        Me.L0_Ts_NeueProjektEbene.Text = "L0_Ts_NeueProjektEbene"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 34)
        '
        'L0_Ts_Umbenennen
        '
        Me.L0_Ts_Umbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_Umbenennen.Image = Global.PellaTra.My.Resources.Resources.mnuTsUmbenennen
        Me.L0_Ts_Umbenennen.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_Umbenennen.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_Umbenennen.Name = "L0_Ts_Umbenennen"
        Me.L0_Ts_Umbenennen.Size = New System.Drawing.Size(34, 34)
        Me.L0_Ts_Umbenennen.Text = "L0_Ts_Umbenennen"
        '
        'L0_Ts_Löschen
        '
        Me.L0_Ts_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_Löschen.Image = Global.PellaTra.My.Resources.Resources.mnuPV_loeschen
        Me.L0_Ts_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_Löschen.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_Löschen.Name = "L0_Ts_Löschen"
        Me.L0_Ts_Löschen.Size = New System.Drawing.Size(34, 34)
        Me.L0_Ts_Löschen.Text = "L0_Ts_Löschen"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 34)
        '
        'L0_Ts_ProjektPfadÄndern
        '
        Me.L0_Ts_ProjektPfadÄndern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_ProjektPfadÄndern.Image = Global.PellaTra.My.Resources.Resources.mnuTsPfadWechseln
        Me.L0_Ts_ProjektPfadÄndern.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_ProjektPfadÄndern.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_ProjektPfadÄndern.Name = "L0_Ts_ProjektPfadÄndern"
        Me.L0_Ts_ProjektPfadÄndern.Size = New System.Drawing.Size(34, 34)
        Me.L0_Ts_ProjektPfadÄndern.Text = "L0_Ts_ProjektPfadÄndern"
        '
        'L0_Ts_ProjektPfadÖffnen
        '
        Me.L0_Ts_ProjektPfadÖffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_ProjektPfadÖffnen.Image = Global.PellaTra.My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.L0_Ts_ProjektPfadÖffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_ProjektPfadÖffnen.Margin = New System.Windows.Forms.Padding(2)
        Me.L0_Ts_ProjektPfadÖffnen.Name = "L0_Ts_ProjektPfadÖffnen"
        Me.L0_Ts_ProjektPfadÖffnen.Size = New System.Drawing.Size(34, 34)
        Me.L0_Ts_ProjektPfadÖffnen.Text = "L0_Ts_ProjektPfadÖffnen"
        '
        'L0_Ts_Download
        '
        Me.L0_Ts_Download.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L0_Ts_Download.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L0_Ts_Download.Image = Global.PellaTra.My.Resources.Resources.mnuTsOnlBib
        Me.L0_Ts_Download.ImageTransparentColor = System.Drawing.Color.White
        Me.L0_Ts_Download.Name = "L0_Ts_Download"
        Me.L0_Ts_Download.Size = New System.Drawing.Size(34, 35)
        Me.L0_Ts_Download.Text = "L0_Ts_Download"
        '
        'L0_TSC
        '
        '
        'L0_TSC.ContentPanel
        '
        Me.L0_TSC.ContentPanel.Controls.Add(Me.L0)
        Me.L0_TSC.ContentPanel.Size = New System.Drawing.Size(289, 256)
        Me.L0_TSC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L0_TSC.Location = New System.Drawing.Point(0, 22)
        Me.L0_TSC.Name = "L0_TSC"
        Me.L0_TSC.Size = New System.Drawing.Size(289, 281)
        Me.L0_TSC.TabIndex = 79
        Me.L0_TSC.Text = "ToolStripContainer1"
        '
        'L0
        '
        Me.L0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L0.FullRowSelect = True
        Me.L0.HideSelection = False
        Me.L0.Indent = 5
        Me.L0.ItemHeight = 18
        Me.L0.LineColor = System.Drawing.Color.Silver
        Me.L0.Location = New System.Drawing.Point(0, 0)
        Me.L0.Margin = New System.Windows.Forms.Padding(0)
        Me.L0.Name = "L0"
        Me.L0.Size = New System.Drawing.Size(289, 256)
        Me.L0.TabIndex = 54
        '
        'L0Meldung
        '
        Me.L0Meldung.BackColor = System.Drawing.Color.White
        Me.L0Meldung.Dock = System.Windows.Forms.DockStyle.Top
        Me.L0Meldung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L0Meldung.ForeColor = System.Drawing.Color.Red
        Me.L0Meldung.Location = New System.Drawing.Point(0, 0)
        Me.L0Meldung.Name = "L0Meldung"
        Me.L0Meldung.Size = New System.Drawing.Size(289, 22)
        Me.L0Meldung.TabIndex = 77
        Me.L0Meldung.Text = "L0Meldung"
        Me.L0Meldung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L1_TSC
        '
        '
        'L1_TSC.ContentPanel
        '
        Me.L1_TSC.ContentPanel.Controls.Add(Me.L1)
        Me.L1_TSC.ContentPanel.Size = New System.Drawing.Size(714, 569)
        Me.L1_TSC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1_TSC.Location = New System.Drawing.Point(0, 0)
        Me.L1_TSC.Name = "L1_TSC"
        Me.L1_TSC.Size = New System.Drawing.Size(714, 607)
        Me.L1_TSC.TabIndex = 82
        Me.L1_TSC.Text = "ToolStripContainer1"
        '
        'L1_TSC.TopToolStripPanel
        '
        Me.L1_TSC.TopToolStripPanel.Controls.Add(Me.L1_Ts)
        Me.L1_TSC.TopToolStripPanel.Cursor = System.Windows.Forms.Cursors.Hand
        '
        'L1
        '
        Me.L1.AllowUserToAddRows = False
        Me.L1.AllowUserToDeleteRows = False
        Me.L1.AllowUserToOrderColumns = True
        Me.L1.AllowUserToResizeColumns = False
        Me.L1.AllowUserToResizeRows = False
        Me.L1.BackgroundColor = System.Drawing.Color.White
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L1_S, Me.L1_Index, Me.L1_DateiNamen, Me.L1_CadBezeichnung1, Me.L1_CadBezeichnung2, Me.L1_CadZeichnungsNamen, Me.L1_CadErstellerNamen, Me.L1_CadErstellDatum, Me.L1_CadWaermebehandlung, Me.L1_CadOberflaeche, Me.L1_CadMassstab, Me.L1_CadWerkstoff, Me.L1_CadGewicht, Me.L1_Bemerkung})
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.L1.GridColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L1.Location = New System.Drawing.Point(0, 0)
        Me.L1.Margin = New System.Windows.Forms.Padding(2)
        Me.L1.Name = "L1"
        Me.L1.ReadOnly = True
        Me.L1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L1.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.L1.RowHeadersVisible = False
        Me.L1.RowHeadersWidth = 45
        Me.L1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.L1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L1.ShowCellErrors = False
        Me.L1.ShowEditingIcon = False
        Me.L1.ShowRowErrors = False
        Me.L1.Size = New System.Drawing.Size(714, 569)
        Me.L1.TabIndex = 48
        '
        'L1_S
        '
        Me.L1_S.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.NullValue = Nothing
        Me.L1_S.DefaultCellStyle = DataGridViewCellStyle2
        Me.L1_S.FillWeight = 22.0!
        Me.L1_S.Frozen = True
        Me.L1_S.HeaderText = "L1_S"
        Me.L1_S.Image = Global.PellaTra.My.Resources.Resources.Liste_00_KeinUser
        Me.L1_S.MinimumWidth = 25
        Me.L1_S.Name = "L1_S"
        Me.L1_S.ReadOnly = True
        Me.L1_S.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L1_S.Width = 25
        '
        'L1_Index
        '
        Me.L1_Index.HeaderText = "L1_Index"
        Me.L1_Index.Name = "L1_Index"
        Me.L1_Index.ReadOnly = True
        Me.L1_Index.Visible = False
        '
        'L1_DateiNamen
        '
        Me.L1_DateiNamen.ContextMenuStrip = Me.L1_CMS_L1_Dateinamen
        Me.L1_DateiNamen.HeaderText = "L1_DateiNamen"
        Me.L1_DateiNamen.Name = "L1_DateiNamen"
        Me.L1_DateiNamen.ReadOnly = True
        Me.L1_DateiNamen.Width = 109
        '
        'L1_CMS_L1_Dateinamen
        '
        Me.L1_CMS_L1_Dateinamen.AutoSize = False
        Me.L1_CMS_L1_Dateinamen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L1_CMS_L1_Dateinamen_Über, Me.L1_CMS_L1_Dateinamen_Text, Me.L1_CMS_L1_Dateinamen_Button})
        Me.L1_CMS_L1_Dateinamen.Name = "L1_CMS_Header"
        Me.L1_CMS_L1_Dateinamen.ShowImageMargin = False
        Me.L1_CMS_L1_Dateinamen.Size = New System.Drawing.Size(220, 85)
        '
        'L1_CMS_L1_Dateinamen_Über
        '
        Me.L1_CMS_L1_Dateinamen_Über.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.L1_CMS_L1_Dateinamen_Über.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1_CMS_L1_Dateinamen_Über.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.L1_CMS_L1_Dateinamen_Über.Margin = New System.Windows.Forms.Padding(5)
        Me.L1_CMS_L1_Dateinamen_Über.Name = "L1_CMS_L1_Dateinamen_Über"
        Me.L1_CMS_L1_Dateinamen_Über.ReadOnly = True
        Me.L1_CMS_L1_Dateinamen_Über.Size = New System.Drawing.Size(200, 16)
        Me.L1_CMS_L1_Dateinamen_Über.Text = "L1_CMS_L1_Dateinamen_Über"
        Me.L1_CMS_L1_Dateinamen_Über.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L1_CMS_L1_Dateinamen_Text
        '
        Me.L1_CMS_L1_Dateinamen_Text.AutoSize = False
        Me.L1_CMS_L1_Dateinamen_Text.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1_CMS_L1_Dateinamen_Text.Name = "L1_CMS_L1_Dateinamen_Text"
        Me.L1_CMS_L1_Dateinamen_Text.Size = New System.Drawing.Size(200, 23)
        '
        'L1_CMS_L1_Dateinamen_Button
        '
        Me.L1_CMS_L1_Dateinamen_Button.AutoSize = False
        Me.L1_CMS_L1_Dateinamen_Button.BackColor = System.Drawing.Color.WhiteSmoke
        Me.L1_CMS_L1_Dateinamen_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L1_CMS_L1_Dateinamen_Button.Margin = New System.Windows.Forms.Padding(50, 0, 0, 0)
        Me.L1_CMS_L1_Dateinamen_Button.Name = "L1_CMS_L1_Dateinamen_Button"
        Me.L1_CMS_L1_Dateinamen_Button.Size = New System.Drawing.Size(100, 22)
        Me.L1_CMS_L1_Dateinamen_Button.Text = "L1_CMS_L1_Dateinamen_Button"
        '
        'L1_CadBezeichnung1
        '
        Me.L1_CadBezeichnung1.ContextMenuStrip = Me.L1_CMS_L1_CadBezeichnung1
        Me.L1_CadBezeichnung1.HeaderText = "L1_CadBezeichnung1"
        Me.L1_CadBezeichnung1.Name = "L1_CadBezeichnung1"
        Me.L1_CadBezeichnung1.ReadOnly = True
        Me.L1_CadBezeichnung1.Width = 137
        '
        'L1_CMS_L1_CadBezeichnung1
        '
        Me.L1_CMS_L1_CadBezeichnung1.AutoSize = False
        Me.L1_CMS_L1_CadBezeichnung1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L1_CMS_L1_CadBezeichnung1_Über, Me.L1_CMS_L1_CadBezeichnung1_Text, Me.L1_CMS_L1_CadBezeichnung1_Button})
        Me.L1_CMS_L1_CadBezeichnung1.Name = "L1_CMS_Header"
        Me.L1_CMS_L1_CadBezeichnung1.ShowImageMargin = False
        Me.L1_CMS_L1_CadBezeichnung1.Size = New System.Drawing.Size(220, 85)
        '
        'L1_CMS_L1_CadBezeichnung1_Über
        '
        Me.L1_CMS_L1_CadBezeichnung1_Über.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.L1_CMS_L1_CadBezeichnung1_Über.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1_CMS_L1_CadBezeichnung1_Über.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.L1_CMS_L1_CadBezeichnung1_Über.Margin = New System.Windows.Forms.Padding(5)
        Me.L1_CMS_L1_CadBezeichnung1_Über.Name = "L1_CMS_L1_CadBezeichnung1_Über"
        Me.L1_CMS_L1_CadBezeichnung1_Über.ReadOnly = True
        Me.L1_CMS_L1_CadBezeichnung1_Über.Size = New System.Drawing.Size(200, 16)
        Me.L1_CMS_L1_CadBezeichnung1_Über.Text = "L1_CMS_L1_CadBezeichnung1_Über"
        Me.L1_CMS_L1_CadBezeichnung1_Über.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L1_CMS_L1_CadBezeichnung1_Text
        '
        Me.L1_CMS_L1_CadBezeichnung1_Text.AutoSize = False
        Me.L1_CMS_L1_CadBezeichnung1_Text.Name = "L1_CMS_L1_CadBezeichnung1_Text"
        Me.L1_CMS_L1_CadBezeichnung1_Text.Size = New System.Drawing.Size(200, 23)
        Me.L1_CMS_L1_CadBezeichnung1_Text.Text = "L1_CMS_L1_CadBezeichnung1_Text"
        '
        'L1_CMS_L1_CadBezeichnung1_Button
        '
        Me.L1_CMS_L1_CadBezeichnung1_Button.AutoSize = False
        Me.L1_CMS_L1_CadBezeichnung1_Button.BackColor = System.Drawing.Color.WhiteSmoke
        Me.L1_CMS_L1_CadBezeichnung1_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L1_CMS_L1_CadBezeichnung1_Button.Margin = New System.Windows.Forms.Padding(50, 0, 0, 0)
        Me.L1_CMS_L1_CadBezeichnung1_Button.Name = "L1_CMS_L1_CadBezeichnung1_Button"
        Me.L1_CMS_L1_CadBezeichnung1_Button.Size = New System.Drawing.Size(100, 22)
        Me.L1_CMS_L1_CadBezeichnung1_Button.Text = "L1_CMS_L1_CadBezeichnung1_Button"
        '
        'L1_CadBezeichnung2
        '
        Me.L1_CadBezeichnung2.ContextMenuStrip = Me.L1_CMS_L1_CadBezeichnung2
        Me.L1_CadBezeichnung2.HeaderText = "L1_CadBezeichnung2"
        Me.L1_CadBezeichnung2.Name = "L1_CadBezeichnung2"
        Me.L1_CadBezeichnung2.ReadOnly = True
        Me.L1_CadBezeichnung2.Width = 137
        '
        'L1_CMS_L1_CadBezeichnung2
        '
        Me.L1_CMS_L1_CadBezeichnung2.AutoSize = False
        Me.L1_CMS_L1_CadBezeichnung2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.L1_CMS_L1_CadBezeichnung2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L1_CMS_L1_CadBezeichnung2_Über, Me.L1_CMS_L1_CadBezeichnung2_Text, Me.L1_CMS_L1_CadBezeichnung2_Button})
        Me.L1_CMS_L1_CadBezeichnung2.Name = "L1_CMS_Header"
        Me.L1_CMS_L1_CadBezeichnung2.ShowImageMargin = False
        Me.L1_CMS_L1_CadBezeichnung2.Size = New System.Drawing.Size(220, 85)
        '
        'L1_CMS_L1_CadBezeichnung2_Über
        '
        Me.L1_CMS_L1_CadBezeichnung2_Über.AutoSize = False
        Me.L1_CMS_L1_CadBezeichnung2_Über.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.L1_CMS_L1_CadBezeichnung2_Über.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1_CMS_L1_CadBezeichnung2_Über.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.L1_CMS_L1_CadBezeichnung2_Über.Margin = New System.Windows.Forms.Padding(5)
        Me.L1_CMS_L1_CadBezeichnung2_Über.Name = "L1_CMS_L1_CadBezeichnung2_Über"
        Me.L1_CMS_L1_CadBezeichnung2_Über.ReadOnly = True
        Me.L1_CMS_L1_CadBezeichnung2_Über.Size = New System.Drawing.Size(200, 16)
        Me.L1_CMS_L1_CadBezeichnung2_Über.Text = "L1_CMS_L1_CadBezeichnung2_Über"
        Me.L1_CMS_L1_CadBezeichnung2_Über.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L1_CMS_L1_CadBezeichnung2_Text
        '
        Me.L1_CMS_L1_CadBezeichnung2_Text.AutoSize = False
        Me.L1_CMS_L1_CadBezeichnung2_Text.Name = "L1_CMS_L1_CadBezeichnung2_Text"
        Me.L1_CMS_L1_CadBezeichnung2_Text.Size = New System.Drawing.Size(200, 23)
        Me.L1_CMS_L1_CadBezeichnung2_Text.Text = "S_L1_CadBezeichnung2_Text"
        '
        'L1_CMS_L1_CadBezeichnung2_Button
        '
        Me.L1_CMS_L1_CadBezeichnung2_Button.AutoSize = False
        Me.L1_CMS_L1_CadBezeichnung2_Button.BackColor = System.Drawing.Color.WhiteSmoke
        Me.L1_CMS_L1_CadBezeichnung2_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L1_CMS_L1_CadBezeichnung2_Button.Margin = New System.Windows.Forms.Padding(50, 0, 0, 0)
        Me.L1_CMS_L1_CadBezeichnung2_Button.Name = "L1_CMS_L1_CadBezeichnung2_Button"
        Me.L1_CMS_L1_CadBezeichnung2_Button.Size = New System.Drawing.Size(100, 22)
        Me.L1_CMS_L1_CadBezeichnung2_Button.Text = "L1_CMS_L1_CadBezeichnung2_Button"
        '
        'L1_CadZeichnungsNamen
        '
        Me.L1_CadZeichnungsNamen.ContextMenuStrip = Me.L1_CMS_L1_CadZeichnungsNamen
        Me.L1_CadZeichnungsNamen.HeaderText = "L1_CadZeichnungsNamen"
        Me.L1_CadZeichnungsNamen.Name = "L1_CadZeichnungsNamen"
        Me.L1_CadZeichnungsNamen.ReadOnly = True
        Me.L1_CadZeichnungsNamen.Width = 159
        '
        'L1_CMS_L1_CadZeichnungsNamen
        '
        Me.L1_CMS_L1_CadZeichnungsNamen.AutoSize = False
        Me.L1_CMS_L1_CadZeichnungsNamen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L1_CMS_L1_CadZeichnungsNamen_Über, Me.L1_CMS_L1_CadZeichnungsNamen_Text, Me.L1_CMS_L1_CadZeichnungsNamen_Button})
        Me.L1_CMS_L1_CadZeichnungsNamen.Name = "L1_CMS_Header"
        Me.L1_CMS_L1_CadZeichnungsNamen.ShowImageMargin = False
        Me.L1_CMS_L1_CadZeichnungsNamen.Size = New System.Drawing.Size(220, 85)
        '
        'L1_CMS_L1_CadZeichnungsNamen_Über
        '
        Me.L1_CMS_L1_CadZeichnungsNamen_Über.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.L1_CMS_L1_CadZeichnungsNamen_Über.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1_CMS_L1_CadZeichnungsNamen_Über.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.L1_CMS_L1_CadZeichnungsNamen_Über.Margin = New System.Windows.Forms.Padding(5)
        Me.L1_CMS_L1_CadZeichnungsNamen_Über.Name = "L1_CMS_L1_CadZeichnungsNamen_Über"
        Me.L1_CMS_L1_CadZeichnungsNamen_Über.ReadOnly = True
        Me.L1_CMS_L1_CadZeichnungsNamen_Über.Size = New System.Drawing.Size(200, 16)
        Me.L1_CMS_L1_CadZeichnungsNamen_Über.Text = "L1_CMS_L1_CadZeichnungsNamen_Über"
        Me.L1_CMS_L1_CadZeichnungsNamen_Über.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L1_CMS_L1_CadZeichnungsNamen_Text
        '
        Me.L1_CMS_L1_CadZeichnungsNamen_Text.AutoSize = False
        Me.L1_CMS_L1_CadZeichnungsNamen_Text.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1_CMS_L1_CadZeichnungsNamen_Text.Name = "L1_CMS_L1_CadZeichnungsNamen_Text"
        Me.L1_CMS_L1_CadZeichnungsNamen_Text.Size = New System.Drawing.Size(200, 23)
        Me.L1_CMS_L1_CadZeichnungsNamen_Text.Text = "L1_CMS_L1_CadZeichnungsNamen_Text"
        '
        'L1_CMS_L1_CadZeichnungsNamen_Button
        '
        Me.L1_CMS_L1_CadZeichnungsNamen_Button.AutoSize = False
        Me.L1_CMS_L1_CadZeichnungsNamen_Button.BackColor = System.Drawing.Color.WhiteSmoke
        Me.L1_CMS_L1_CadZeichnungsNamen_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L1_CMS_L1_CadZeichnungsNamen_Button.Margin = New System.Windows.Forms.Padding(50, 0, 0, 0)
        Me.L1_CMS_L1_CadZeichnungsNamen_Button.Name = "L1_CMS_L1_CadZeichnungsNamen_Button"
        Me.L1_CMS_L1_CadZeichnungsNamen_Button.Size = New System.Drawing.Size(100, 22)
        Me.L1_CMS_L1_CadZeichnungsNamen_Button.Text = "L1_CMS_L1_CadZeichnungsNamen_Button"
        '
        'L1_CadErstellerNamen
        '
        Me.L1_CadErstellerNamen.HeaderText = "L1_CadErstellerNamen"
        Me.L1_CadErstellerNamen.Name = "L1_CadErstellerNamen"
        Me.L1_CadErstellerNamen.ReadOnly = True
        Me.L1_CadErstellerNamen.Width = 140
        '
        'L1_CadErstellDatum
        '
        Me.L1_CadErstellDatum.HeaderText = "L1_CadErstellDatum"
        Me.L1_CadErstellDatum.Name = "L1_CadErstellDatum"
        Me.L1_CadErstellDatum.ReadOnly = True
        Me.L1_CadErstellDatum.Width = 128
        '
        'L1_CadWaermebehandlung
        '
        Me.L1_CadWaermebehandlung.HeaderText = "L1_CadWaermebehandlung"
        Me.L1_CadWaermebehandlung.Name = "L1_CadWaermebehandlung"
        Me.L1_CadWaermebehandlung.ReadOnly = True
        Me.L1_CadWaermebehandlung.Width = 165
        '
        'L1_CadOberflaeche
        '
        Me.L1_CadOberflaeche.HeaderText = "L1_CadOberflaeche"
        Me.L1_CadOberflaeche.Name = "L1_CadOberflaeche"
        Me.L1_CadOberflaeche.ReadOnly = True
        Me.L1_CadOberflaeche.Width = 127
        '
        'L1_CadMassstab
        '
        Me.L1_CadMassstab.HeaderText = "L1_CadMassstab"
        Me.L1_CadMassstab.Name = "L1_CadMassstab"
        Me.L1_CadMassstab.ReadOnly = True
        Me.L1_CadMassstab.Width = 114
        '
        'L1_CadWerkstoff
        '
        Me.L1_CadWerkstoff.HeaderText = "L1_CadWerkstoff"
        Me.L1_CadWerkstoff.Name = "L1_CadWerkstoff"
        Me.L1_CadWerkstoff.ReadOnly = True
        Me.L1_CadWerkstoff.Width = 115
        '
        'L1_CadGewicht
        '
        Me.L1_CadGewicht.HeaderText = "L1_CadGewicht"
        Me.L1_CadGewicht.Name = "L1_CadGewicht"
        Me.L1_CadGewicht.ReadOnly = True
        Me.L1_CadGewicht.Width = 108
        '
        'L1_Bemerkung
        '
        Me.L1_Bemerkung.HeaderText = "L1_Bemerkung"
        Me.L1_Bemerkung.Name = "L1_Bemerkung"
        Me.L1_Bemerkung.ReadOnly = True
        Me.L1_Bemerkung.Width = 104
        '
        'L1_Ts
        '
        Me.L1_Ts.AllowMerge = False
        Me.L1_Ts.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L1_Ts.Dock = System.Windows.Forms.DockStyle.None
        Me.L1_Ts.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.L1_Ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L1_Ts_Öffnen, Me.L1_Ts_Schließen, Me.L1_Ts_Umbenennen, Me.L1_Ts_Löschen, Me.L1_Ts_TSS1, Me.L1_Ts_DWT, Me.L1_Ts_Kopieren, Me.L1_Ts_Anlegen, Me.L1_Ts_BaugruppeAnlegen, Me.L1_Ts_TSS2, Me.L1_Ts_KonstruktionsElementHinzu, Me.L1_Ts_KonstruktionsElementAktualisieren, Me.L1_Ts_TSS3, Me.L1_Ts_Einfügen, Me.L1_Ts_EinfügenMB, Me.L1_Ts_TSS4, Me.L1_Ts_Edit, Me.L1_Ts_TSS5, Me.L1_Ts_VorschauErstellen})
        Me.L1_Ts.Location = New System.Drawing.Point(0, 0)
        Me.L1_Ts.Name = "L1_Ts"
        Me.L1_Ts.Padding = New System.Windows.Forms.Padding(0)
        Me.L1_Ts.Size = New System.Drawing.Size(714, 38)
        Me.L1_Ts.Stretch = True
        Me.L1_Ts.TabIndex = 79
        Me.L1_Ts.Text = "L1_Ts"
        '
        'L1_Ts_Öffnen
        '
        Me.L1_Ts_Öffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Öffnen.Image = Global.PellaTra.My.Resources.Resources.mnuPV_oeffnen
        Me.L1_Ts_Öffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Öffnen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Öffnen.Name = "L1_Ts_Öffnen"
        Me.L1_Ts_Öffnen.Size = New System.Drawing.Size(34, 34)
        '
        'L1_Ts_Schließen
        '
        Me.L1_Ts_Schließen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Schließen.Image = Global.PellaTra.My.Resources.Resources.mnuPV_schliessen
        Me.L1_Ts_Schließen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Schließen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Schließen.Name = "L1_Ts_Schließen"
        Me.L1_Ts_Schließen.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_Schließen.Text = "L1_Ts_Schließen"
        '
        'L1_Ts_Umbenennen
        '
        Me.L1_Ts_Umbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Umbenennen.Image = Global.PellaTra.My.Resources.Resources.mnuTsUmbenennen
        Me.L1_Ts_Umbenennen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Umbenennen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Umbenennen.Name = "L1_Ts_Umbenennen"
        Me.L1_Ts_Umbenennen.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_Umbenennen.Text = "L1_Ts_Umbenennen"
        '
        'L1_Ts_Löschen
        '
        Me.L1_Ts_Löschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Löschen.Image = Global.PellaTra.My.Resources.Resources.mnuPV_loeschen
        Me.L1_Ts_Löschen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Löschen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Löschen.Name = "L1_Ts_Löschen"
        Me.L1_Ts_Löschen.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_Löschen.Text = "L1_Ts_Löschen"
        '
        'L1_Ts_TSS1
        '
        Me.L1_Ts_TSS1.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS1.Name = "L1_Ts_TSS1"
        Me.L1_Ts_TSS1.Size = New System.Drawing.Size(6, 34)
        '
        'L1_Ts_DWT
        '
        Me.L1_Ts_DWT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_DWT.Image = Global.PellaTra.My.Resources.Resources.mnuPV_neu
        Me.L1_Ts_DWT.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_DWT.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_DWT.Name = "L1_Ts_DWT"
        Me.L1_Ts_DWT.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_DWT.Text = "L1_Ts_DWT"
        '
        'L1_Ts_Kopieren
        '
        Me.L1_Ts_Kopieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Kopieren.Image = Global.PellaTra.My.Resources.Resources.mnuPV_Kopieren
        Me.L1_Ts_Kopieren.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Kopieren.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Kopieren.Name = "L1_Ts_Kopieren"
        Me.L1_Ts_Kopieren.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_Kopieren.Text = "L1_Ts_Kopieren"
        '
        'L1_Ts_Anlegen
        '
        Me.L1_Ts_Anlegen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Anlegen.Image = Global.PellaTra.My.Resources.Resources.mnuPV_block
        Me.L1_Ts_Anlegen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Anlegen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Anlegen.Name = "L1_Ts_Anlegen"
        Me.L1_Ts_Anlegen.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_Anlegen.Text = "L1_Ts_Anlegen"
        '
        'L1_Ts_BaugruppeAnlegen
        '
        Me.L1_Ts_BaugruppeAnlegen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_BaugruppeAnlegen.Image = Global.PellaTra.My.Resources.Resources.mnuPV_gruppe
        Me.L1_Ts_BaugruppeAnlegen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_BaugruppeAnlegen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_BaugruppeAnlegen.Name = "L1_Ts_BaugruppeAnlegen"
        Me.L1_Ts_BaugruppeAnlegen.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_BaugruppeAnlegen.Text = "L1_Ts_BaugruppeAnlegen"
        '
        'L1_Ts_TSS2
        '
        Me.L1_Ts_TSS2.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS2.Name = "L1_Ts_TSS2"
        Me.L1_Ts_TSS2.Size = New System.Drawing.Size(6, 34)
        '
        'L1_Ts_KonstruktionsElementHinzu
        '
        Me.L1_Ts_KonstruktionsElementHinzu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_KonstruktionsElementHinzu.Image = Global.PellaTra.My.Resources.Resources.mnuPV_Kopieren2
        Me.L1_Ts_KonstruktionsElementHinzu.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_KonstruktionsElementHinzu.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_KonstruktionsElementHinzu.Name = "L1_Ts_KonstruktionsElementHinzu"
        Me.L1_Ts_KonstruktionsElementHinzu.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_KonstruktionsElementHinzu.Text = "L1_Ts_KonstruktionsElementHinzu"
        '
        'L1_Ts_KonstruktionsElementAktualisieren
        '
        Me.L1_Ts_KonstruktionsElementAktualisieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_KonstruktionsElementAktualisieren.Image = Global.PellaTra.My.Resources.Resources.mnuPV_aendern
        Me.L1_Ts_KonstruktionsElementAktualisieren.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_KonstruktionsElementAktualisieren.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_KonstruktionsElementAktualisieren.Name = "L1_Ts_KonstruktionsElementAktualisieren"
        Me.L1_Ts_KonstruktionsElementAktualisieren.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.L1_Ts_KonstruktionsElementAktualisieren.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_KonstruktionsElementAktualisieren.Text = "L1_Ts_KonstruktionsElementAktualisieren"
        '
        'L1_Ts_TSS3
        '
        Me.L1_Ts_TSS3.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS3.Name = "L1_Ts_TSS3"
        Me.L1_Ts_TSS3.Size = New System.Drawing.Size(6, 34)
        '
        'L1_Ts_Einfügen
        '
        Me.L1_Ts_Einfügen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Einfügen.Image = Global.PellaTra.My.Resources.Resources.mnuPV_einfügen_B
        Me.L1_Ts_Einfügen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Einfügen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Einfügen.Name = "L1_Ts_Einfügen"
        Me.L1_Ts_Einfügen.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_Einfügen.Text = "L1_Ts_Einfügen"
        '
        'L1_Ts_EinfügenMB
        '
        Me.L1_Ts_EinfügenMB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_EinfügenMB.Image = Global.PellaTra.My.Resources.Resources.mnuPV_einfügen_M
        Me.L1_Ts_EinfügenMB.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_EinfügenMB.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_EinfügenMB.Name = "L1_Ts_EinfügenMB"
        Me.L1_Ts_EinfügenMB.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_EinfügenMB.Text = "L1_Ts_EinfügenMB"
        '
        'L1_Ts_TSS4
        '
        Me.L1_Ts_TSS4.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS4.Name = "L1_Ts_TSS4"
        Me.L1_Ts_TSS4.Size = New System.Drawing.Size(6, 34)
        '
        'L1_Ts_Edit
        '
        Me.L1_Ts_Edit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_Edit.Image = Global.PellaTra.My.Resources.Resources.mnuTsEditor
        Me.L1_Ts_Edit.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_Edit.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_Edit.Name = "L1_Ts_Edit"
        Me.L1_Ts_Edit.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_Edit.Text = "L1_Ts_Edit"
        '
        'L1_Ts_TSS5
        '
        Me.L1_Ts_TSS5.Margin = New System.Windows.Forms.Padding(10, 2, 10, 2)
        Me.L1_Ts_TSS5.Name = "L1_Ts_TSS5"
        Me.L1_Ts_TSS5.Size = New System.Drawing.Size(6, 34)
        '
        'L1_Ts_VorschauErstellen
        '
        Me.L1_Ts_VorschauErstellen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.L1_Ts_VorschauErstellen.Image = Global.PellaTra.My.Resources.Resources.mnuTsVorschau
        Me.L1_Ts_VorschauErstellen.ImageTransparentColor = System.Drawing.Color.White
        Me.L1_Ts_VorschauErstellen.Margin = New System.Windows.Forms.Padding(2)
        Me.L1_Ts_VorschauErstellen.Name = "L1_Ts_VorschauErstellen"
        Me.L1_Ts_VorschauErstellen.Size = New System.Drawing.Size(34, 34)
        Me.L1_Ts_VorschauErstellen.Text = "L1_Ts_VorschauErstellen"
        '
        'L1Meldung
        '
        Me.L1Meldung.BackColor = System.Drawing.Color.White
        Me.L1Meldung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1Meldung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1Meldung.ForeColor = System.Drawing.Color.Red
        Me.L1Meldung.Location = New System.Drawing.Point(0, 0)
        Me.L1Meldung.Name = "L1Meldung"
        Me.L1Meldung.Size = New System.Drawing.Size(714, 607)
        Me.L1Meldung.TabIndex = 81
        Me.L1Meldung.Text = "L1Meldung"
        Me.L1Meldung.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L1_CMS_NurAktiveAnzeigen
        '
        Me.L1_CMS_NurAktiveAnzeigen.Name = "L1_CMS_NurAktiveAnzeigen"
        Me.L1_CMS_NurAktiveAnzeigen.Size = New System.Drawing.Size(223, 22)
        Me.L1_CMS_NurAktiveAnzeigen.Text = "L1_CMS_NurAktiveAnzeigen"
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
        Me.SC1.Panel1.Controls.Add(Me.SC2)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.L2_Ts)
        Me.SC1.Panel2.Controls.Add(Me.L2_T)
        Me.SC1.Panel2.Controls.Add(Me.Panel2)
        Me.SC1.Size = New System.Drawing.Size(1355, 607)
        Me.SC1.SplitterDistance = 1007
        Me.SC1.TabIndex = 62
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeColumns = False
        Me.L2.AllowUserToResizeRows = False
        Me.L2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersVisible = False
        Me.L2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1, Me.SP2, Me.SP3})
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.Location = New System.Drawing.Point(0, 14)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.Size = New System.Drawing.Size(344, 347)
        Me.L2.TabIndex = 62
        '
        'SP1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle3.NullValue = False
        Me.SP1.DefaultCellStyle = DataGridViewCellStyle3
        Me.SP1.FillWeight = 20.0!
        Me.SP1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP1.Frozen = True
        Me.SP1.HeaderText = "SP1"
        Me.SP1.Name = "SP1"
        Me.SP1.ReadOnly = True
        Me.SP1.Width = 5
        '
        'SP2
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.SP2.DefaultCellStyle = DataGridViewCellStyle4
        Me.SP2.HeaderText = "SP2"
        Me.SP2.Name = "SP2"
        Me.SP2.ReadOnly = True
        Me.SP2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SP2.Width = 5
        '
        'SP3
        '
        Me.SP3.HeaderText = "SP3"
        Me.SP3.Name = "SP3"
        Me.SP3.ReadOnly = True
        Me.SP3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SP3.Visible = False
        Me.SP3.Width = 5
        '
        'L2_Ts
        '
        Me.L2_Ts.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L2_Ts.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L2_Ts.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.L2_Ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.L2_TsAlleEin, Me.L2_TsAlleAus})
        Me.L2_Ts.Location = New System.Drawing.Point(0, 361)
        Me.L2_Ts.Name = "L2_Ts"
        Me.L2_Ts.Padding = New System.Windows.Forms.Padding(5)
        Me.L2_Ts.Size = New System.Drawing.Size(344, 35)
        Me.L2_Ts.TabIndex = 64
        Me.L2_Ts.Text = "ToolStrip1"
        '
        'L2_TsAlleEin
        '
        Me.L2_TsAlleEin.AutoSize = False
        Me.L2_TsAlleEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L2_TsAlleEin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L2_TsAlleEin.Image = CType(resources.GetObject("L2_TsAlleEin.Image"), System.Drawing.Image)
        Me.L2_TsAlleEin.ImageTransparentColor = System.Drawing.Color.White
        Me.L2_TsAlleEin.Margin = New System.Windows.Forms.Padding(13, 3, 3, 3)
        Me.L2_TsAlleEin.Name = "L2_TsAlleEin"
        Me.L2_TsAlleEin.Size = New System.Drawing.Size(100, 19)
        Me.L2_TsAlleEin.Text = "L2_TsAlleEin"
        '
        'L2_TsAlleAus
        '
        Me.L2_TsAlleAus.AutoSize = False
        Me.L2_TsAlleAus.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L2_TsAlleAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.L2_TsAlleAus.Image = CType(resources.GetObject("L2_TsAlleAus.Image"), System.Drawing.Image)
        Me.L2_TsAlleAus.ImageTransparentColor = System.Drawing.Color.White
        Me.L2_TsAlleAus.Margin = New System.Windows.Forms.Padding(15, 3, 3, 3)
        Me.L2_TsAlleAus.Name = "L2_TsAlleAus"
        Me.L2_TsAlleAus.Size = New System.Drawing.Size(100, 19)
        Me.L2_TsAlleAus.Text = "L2_TsAlleAus"
        '
        'L2_T
        '
        Me.L2_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L2_T.Dock = System.Windows.Forms.DockStyle.Top
        Me.L2_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2_T.Location = New System.Drawing.Point(0, 0)
        Me.L2_T.Name = "L2_T"
        Me.L2_T.Size = New System.Drawing.Size(344, 14)
        Me.L2_T.TabIndex = 6
        Me.L2_T.Text = "L2_T"
        Me.L2_T.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel2.Controls.Add(Me.OP_VerzeichnissEin)
        Me.Panel2.Controls.Add(Me.OP_BildEin)
        Me.Panel2.Controls.Add(Me.OP_Anzahl)
        Me.Panel2.Controls.Add(Me.OP_Aktuallisieren)
        Me.Panel2.Controls.Add(Me.OP_ZeichnungPfadÖffnen)
        Me.Panel2.Controls.Add(Me.XDWGFADECTL_text)
        Me.Panel2.Controls.Add(Me.XDWGFADECTL)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 396)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(344, 211)
        Me.Panel2.TabIndex = 82
        '
        'OP_VerzeichnissEin
        '
        Me.OP_VerzeichnissEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_VerzeichnissEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_VerzeichnissEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_VerzeichnissEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_VerzeichnissEin.Location = New System.Drawing.Point(12, 38)
        Me.OP_VerzeichnissEin.Margin = New System.Windows.Forms.Padding(1)
        Me.OP_VerzeichnissEin.Name = "OP_VerzeichnissEin"
        Me.OP_VerzeichnissEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_VerzeichnissEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_VerzeichnissEin.Size = New System.Drawing.Size(320, 16)
        Me.OP_VerzeichnissEin.TabIndex = 101
        Me.OP_VerzeichnissEin.TabStop = False
        Me.OP_VerzeichnissEin.Text = "OP_VerzeichnissEin"
        Me.OP_VerzeichnissEin.UseVisualStyleBackColor = False
        '
        'OP_BildEin
        '
        Me.OP_BildEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_BildEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_BildEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_BildEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_BildEin.Location = New System.Drawing.Point(12, 12)
        Me.OP_BildEin.Margin = New System.Windows.Forms.Padding(1)
        Me.OP_BildEin.Name = "OP_BildEin"
        Me.OP_BildEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_BildEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_BildEin.Size = New System.Drawing.Size(320, 16)
        Me.OP_BildEin.TabIndex = 100
        Me.OP_BildEin.TabStop = False
        Me.OP_BildEin.Text = "OP_BildEin"
        Me.OP_BildEin.UseVisualStyleBackColor = False
        '
        'OP_Anzahl
        '
        Me.OP_Anzahl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.OP_Anzahl.BackColor = System.Drawing.Color.White
        Me.OP_Anzahl.Cursor = System.Windows.Forms.Cursors.No
        Me.OP_Anzahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OP_Anzahl.Location = New System.Drawing.Point(12, 67)
        Me.OP_Anzahl.Name = "OP_Anzahl"
        Me.OP_Anzahl.Size = New System.Drawing.Size(74, 74)
        Me.OP_Anzahl.TabIndex = 101
        Me.OP_Anzahl.Text = "OP_Anzahl"
        Me.OP_Anzahl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OP_Aktuallisieren
        '
        Me.OP_Aktuallisieren.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_Aktuallisieren.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_Aktuallisieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_Aktuallisieren.Image = Global.PellaTra.My.Resources.Resources.mnuTsAktuallisieren
        Me.OP_Aktuallisieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_Aktuallisieren.Location = New System.Drawing.Point(91, 107)
        Me.OP_Aktuallisieren.Name = "OP_Aktuallisieren"
        Me.OP_Aktuallisieren.Size = New System.Drawing.Size(240, 34)
        Me.OP_Aktuallisieren.TabIndex = 100
        Me.OP_Aktuallisieren.Text = "OP_Aktuallisieren"
        Me.OP_Aktuallisieren.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OP_Aktuallisieren.UseVisualStyleBackColor = True
        '
        'OP_ZeichnungPfadÖffnen
        '
        Me.OP_ZeichnungPfadÖffnen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_ZeichnungPfadÖffnen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_ZeichnungPfadÖffnen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_ZeichnungPfadÖffnen.Image = Global.PellaTra.My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.OP_ZeichnungPfadÖffnen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OP_ZeichnungPfadÖffnen.Location = New System.Drawing.Point(92, 67)
        Me.OP_ZeichnungPfadÖffnen.Name = "OP_ZeichnungPfadÖffnen"
        Me.OP_ZeichnungPfadÖffnen.Size = New System.Drawing.Size(240, 34)
        Me.OP_ZeichnungPfadÖffnen.TabIndex = 99
        Me.OP_ZeichnungPfadÖffnen.Text = "OP_ZeichnungPfadÖffnen"
        Me.OP_ZeichnungPfadÖffnen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OP_ZeichnungPfadÖffnen.UseVisualStyleBackColor = True
        '
        'XDWGFADECTL_text
        '
        Me.XDWGFADECTL_text.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XDWGFADECTL_text.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.XDWGFADECTL_text.Location = New System.Drawing.Point(12, 153)
        Me.XDWGFADECTL_text.Name = "XDWGFADECTL_text"
        Me.XDWGFADECTL_text.Size = New System.Drawing.Size(320, 13)
        Me.XDWGFADECTL_text.TabIndex = 1
        Me.XDWGFADECTL_text.Text = "XDWGFADECTL_text"
        Me.XDWGFADECTL_text.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XDWGFADECTL
        '
        Me.XDWGFADECTL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XDWGFADECTL.AutoSize = False
        Me.XDWGFADECTL.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.XDWGFADECTL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XDWGFADECTL.Location = New System.Drawing.Point(11, 166)
        Me.XDWGFADECTL.Maximum = 90
        Me.XDWGFADECTL.Name = "XDWGFADECTL"
        Me.XDWGFADECTL.Size = New System.Drawing.Size(320, 32)
        Me.XDWGFADECTL.SmallChange = 10
        Me.XDWGFADECTL.TabIndex = 0
        Me.XDWGFADECTL.TickFrequency = 5
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTS
        '
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsMin, Me.mnuTsHilf, Me.mnuTsInfo, Me.PB})
        Me.mnuTS.Location = New System.Drawing.Point(0, 607)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(1355, 25)
        Me.mnuTS.Stretch = True
        Me.mnuTS.TabIndex = 76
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
        'mnuTsInfo
        '
        Me.mnuTsInfo.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.mnuTsInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTsInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTsInfo.ForeColor = System.Drawing.Color.Red
        Me.mnuTsInfo.Margin = New System.Windows.Forms.Padding(20, 1, 0, 2)
        Me.mnuTsInfo.Name = "mnuTsInfo"
        Me.mnuTsInfo.Size = New System.Drawing.Size(66, 22)
        Me.mnuTsInfo.Text = "mnuTsInfo"
        Me.mnuTsInfo.Visible = False
        '
        'PB
        '
        Me.PB.AutoSize = False
        Me.PB.Margin = New System.Windows.Forms.Padding(15, 2, 1, 1)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(100, 10)
        Me.PB.Step = 1
        Me.PB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB.Visible = False
        '
        'DWL_VerzeichnisPrüfen
        '
        Me.DWL_VerzeichnisPrüfen.EnableRaisingEvents = True
        Me.DWL_VerzeichnisPrüfen.Filter = "*.DWL2"
        Me.DWL_VerzeichnisPrüfen.NotifyFilter = CType((System.IO.NotifyFilters.FileName Or System.IO.NotifyFilters.LastWrite), System.IO.NotifyFilters)
        Me.DWL_VerzeichnisPrüfen.SynchronizingObject = Me
        '
        'DBL_VerzeichnisPrüfen
        '
        Me.DBL_VerzeichnisPrüfen.EnableRaisingEvents = True
        Me.DBL_VerzeichnisPrüfen.Filter = "*.DBL"
        Me.DBL_VerzeichnisPrüfen.NotifyFilter = CType((System.IO.NotifyFilters.FileName Or System.IO.NotifyFilters.LastWrite), System.IO.NotifyFilters)
        Me.DBL_VerzeichnisPrüfen.SynchronizingObject = Me
        '
        'DWL_Timer
        '
        Me.DWL_Timer.Interval = 1000
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.NullValue = Nothing
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewImageColumn1.FillWeight = 22.0!
        Me.DataGridViewImageColumn1.Frozen = True
        Me.DataGridViewImageColumn1.HeaderText = "L1_S"
        Me.DataGridViewImageColumn1.Image = Global.PellaTra.My.Resources.Resources.Liste_00_KeinUser
        Me.DataGridViewImageColumn1.MinimumWidth = 25
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewImageColumn1.Width = 25
        '
        'ProjektVerwaltung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(1355, 632)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProjektVerwaltung"
        Me.Text = "ProjektVerwaltung"
        Me.SC2.Panel1.ResumeLayout(False)
        Me.SC2.Panel2.ResumeLayout(False)
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC2.ResumeLayout(False)
        Me.SC3.Panel1.ResumeLayout(False)
        Me.SC3.Panel2.ResumeLayout(False)
        Me.SC3.Panel2.PerformLayout()
        CType(Me.SC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC3.ResumeLayout(False)
        CType(Me.VorSchauBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.L0_Ts.ResumeLayout(False)
        Me.L0_Ts.PerformLayout()
        Me.L0_TSC.ContentPanel.ResumeLayout(False)
        Me.L0_TSC.ResumeLayout(False)
        Me.L0_TSC.PerformLayout()
        Me.L1_TSC.ContentPanel.ResumeLayout(False)
        Me.L1_TSC.TopToolStripPanel.ResumeLayout(False)
        Me.L1_TSC.TopToolStripPanel.PerformLayout()
        Me.L1_TSC.ResumeLayout(False)
        Me.L1_TSC.PerformLayout()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.L1_CMS_L1_Dateinamen.ResumeLayout(False)
        Me.L1_CMS_L1_Dateinamen.PerformLayout()
        Me.L1_CMS_L1_CadBezeichnung1.ResumeLayout(False)
        Me.L1_CMS_L1_CadBezeichnung1.PerformLayout()
        Me.L1_CMS_L1_CadBezeichnung2.ResumeLayout(False)
        Me.L1_CMS_L1_CadBezeichnung2.PerformLayout()
        Me.L1_CMS_L1_CadZeichnungsNamen.ResumeLayout(False)
        Me.L1_CMS_L1_CadZeichnungsNamen.PerformLayout()
        Me.L1_Ts.ResumeLayout(False)
        Me.L1_Ts.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        Me.SC1.Panel2.PerformLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.L2_Ts.ResumeLayout(False)
        Me.L2_Ts.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.XDWGFADECTL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        CType(Me.DWL_VerzeichnisPrüfen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBL_VerzeichnisPrüfen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
