<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Editor
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Editor))
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.rtbDoc = New PellaTra.RichTextBoxPrintCtrl()
        Me.CM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CmAllesWählen = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmKopieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmAusschneiden = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmEinfügen = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmS1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmBildEin = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmCADEin = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmS2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmSchrift = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmFarbe = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmFett = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmKursiv = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmUnterstreichen = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmDurchstreichen = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmS3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMAusrichtung = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmLinks = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmMitte = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmRechts = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmS5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmRück = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmWieder = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmS6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CmSuchen = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmErsetzen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsSpeichern = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsSpeichernAls = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsÖffnen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsDrucken = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsDruckenVor = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsDruckenHoch = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsDruckenQuer = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.mK = New System.Windows.Forms.CheckBox()
        Me.A4_Q_L = New System.Windows.Forms.GroupBox()
        Me.BildPfad_B_Q = New System.Windows.Forms.Button()
        Me.AQU = New System.Windows.Forms.NumericUpDown()
        Me.AQU_T = New System.Windows.Forms.Label()
        Me.AQO = New System.Windows.Forms.NumericUpDown()
        Me.AQO_T = New System.Windows.Forms.Label()
        Me.AQR = New System.Windows.Forms.NumericUpDown()
        Me.AQR_T = New System.Windows.Forms.Label()
        Me.AQL = New System.Windows.Forms.NumericUpDown()
        Me.AQL_T = New System.Windows.Forms.Label()
        Me.AZDZPSQ = New System.Windows.Forms.NumericUpDown()
        Me.AZDZPSQ_L = New System.Windows.Forms.Label()
        Me.mSF = New System.Windows.Forms.CheckBox()
        Me.A4_H_L = New System.Windows.Forms.GroupBox()
        Me.BildPfad_B_H = New System.Windows.Forms.Button()
        Me.AHU = New System.Windows.Forms.NumericUpDown()
        Me.AHU_T = New System.Windows.Forms.Label()
        Me.AHO = New System.Windows.Forms.NumericUpDown()
        Me.AHO_T = New System.Windows.Forms.Label()
        Me.AHR = New System.Windows.Forms.NumericUpDown()
        Me.AHR_T = New System.Windows.Forms.Label()
        Me.AHL = New System.Windows.Forms.NumericUpDown()
        Me.AHL_T = New System.Windows.Forms.Label()
        Me.AZDZPSH = New System.Windows.Forms.NumericUpDown()
        Me.AZDZPSH_L = New System.Windows.Forms.Label()
        Me.mB = New System.Windows.Forms.CheckBox()
        Me.mS = New System.Windows.Forms.CheckBox()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.CM.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.A4_Q_L.SuspendLayout()
        CType(Me.AQU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AQL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AZDZPSQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.A4_H_L.SuspendLayout()
        CType(Me.AHU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AHO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AHR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AHL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AZDZPSH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDocument1
        '
        '
        'rtbDoc
        '
        Me.rtbDoc.AcceptsTab = True
        Me.rtbDoc.AutoWordSelection = True
        Me.rtbDoc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbDoc.ContextMenuStrip = Me.CM
        Me.rtbDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbDoc.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbDoc.Location = New System.Drawing.Point(0, 0)
        Me.rtbDoc.Margin = New System.Windows.Forms.Padding(0)
        Me.rtbDoc.Name = "rtbDoc"
        Me.rtbDoc.Size = New System.Drawing.Size(503, 428)
        Me.rtbDoc.TabIndex = 2
        Me.rtbDoc.TabStop = False
        Me.rtbDoc.Text = ""
        Me.rtbDoc.WordWrap = False
        '
        'CM
        '
        Me.CM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmAllesWählen, Me.CmKopieren, Me.CmAusschneiden, Me.CmEinfügen, Me.CmS1, Me.CmBildEin, Me.CmCADEin, Me.CmS2, Me.CmSchrift, Me.CmFarbe, Me.CmFett, Me.CmKursiv, Me.CmUnterstreichen, Me.CmDurchstreichen, Me.CmS3, Me.CMAusrichtung, Me.CmS5, Me.CmRück, Me.CmWieder, Me.CmS6, Me.CmSuchen, Me.CmErsetzen})
        Me.CM.Name = "CM"
        Me.CM.ShowImageMargin = False
        Me.CM.ShowItemToolTips = False
        Me.CM.Size = New System.Drawing.Size(149, 408)
        '
        'CmAllesWählen
        '
        Me.CmAllesWählen.Name = "CmAllesWählen"
        Me.CmAllesWählen.Size = New System.Drawing.Size(148, 22)
        Me.CmAllesWählen.Text = "CmAllesWählen"
        '
        'CmKopieren
        '
        Me.CmKopieren.Name = "CmKopieren"
        Me.CmKopieren.Size = New System.Drawing.Size(148, 22)
        Me.CmKopieren.Text = "CmKopieren"
        '
        'CmAusschneiden
        '
        Me.CmAusschneiden.Name = "CmAusschneiden"
        Me.CmAusschneiden.Size = New System.Drawing.Size(148, 22)
        Me.CmAusschneiden.Text = "CmAusschneiden"
        '
        'CmEinfügen
        '
        Me.CmEinfügen.Name = "CmEinfügen"
        Me.CmEinfügen.Size = New System.Drawing.Size(148, 22)
        Me.CmEinfügen.Text = "CmEinfügen"
        '
        'CmS1
        '
        Me.CmS1.Name = "CmS1"
        Me.CmS1.Size = New System.Drawing.Size(145, 6)
        '
        'CmBildEin
        '
        Me.CmBildEin.Name = "CmBildEin"
        Me.CmBildEin.Size = New System.Drawing.Size(148, 22)
        Me.CmBildEin.Text = "CmBildEin"
        '
        'CmCADEin
        '
        Me.CmCADEin.Name = "CmCADEin"
        Me.CmCADEin.Size = New System.Drawing.Size(148, 22)
        Me.CmCADEin.Text = "CmCADEin"
        '
        'CmS2
        '
        Me.CmS2.Name = "CmS2"
        Me.CmS2.Size = New System.Drawing.Size(145, 6)
        '
        'CmSchrift
        '
        Me.CmSchrift.Name = "CmSchrift"
        Me.CmSchrift.Size = New System.Drawing.Size(148, 22)
        Me.CmSchrift.Text = "CmSchrift"
        '
        'CmFarbe
        '
        Me.CmFarbe.Name = "CmFarbe"
        Me.CmFarbe.Size = New System.Drawing.Size(148, 22)
        Me.CmFarbe.Text = "CmFarbe"
        '
        'CmFett
        '
        Me.CmFett.Name = "CmFett"
        Me.CmFett.Size = New System.Drawing.Size(148, 22)
        Me.CmFett.Text = "CmFett"
        '
        'CmKursiv
        '
        Me.CmKursiv.Name = "CmKursiv"
        Me.CmKursiv.Size = New System.Drawing.Size(148, 22)
        Me.CmKursiv.Text = "CmKursiv"
        '
        'CmUnterstreichen
        '
        Me.CmUnterstreichen.Name = "CmUnterstreichen"
        Me.CmUnterstreichen.Size = New System.Drawing.Size(148, 22)
        Me.CmUnterstreichen.Text = "CmUnterstreichen"
        '
        'CmDurchstreichen
        '
        Me.CmDurchstreichen.Name = "CmDurchstreichen"
        Me.CmDurchstreichen.Size = New System.Drawing.Size(148, 22)
        Me.CmDurchstreichen.Text = "CmDurchstreichen"
        '
        'CmS3
        '
        Me.CmS3.Name = "CmS3"
        Me.CmS3.Size = New System.Drawing.Size(145, 6)
        '
        'CMAusrichtung
        '
        Me.CMAusrichtung.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmLinks, Me.CmMitte, Me.CmRechts})
        Me.CMAusrichtung.Name = "CMAusrichtung"
        Me.CMAusrichtung.Size = New System.Drawing.Size(148, 22)
        Me.CMAusrichtung.Text = "CMAusrichtung"
        '
        'CmLinks
        '
        Me.CmLinks.Image = My.Resources.Resources.CM_AusR_Links
        Me.CmLinks.Name = "CmLinks"
        Me.CmLinks.Size = New System.Drawing.Size(128, 22)
        Me.CmLinks.Text = "CmLinks"
        '
        'CmMitte
        '
        Me.CmMitte.Image = My.Resources.Resources.CM_AusR_Zentriert
        Me.CmMitte.Name = "CmMitte"
        Me.CmMitte.Size = New System.Drawing.Size(128, 22)
        Me.CmMitte.Text = "CmMitte"
        '
        'CmRechts
        '
        Me.CmRechts.Image = My.Resources.Resources.CM_AusR_Rechts
        Me.CmRechts.Name = "CmRechts"
        Me.CmRechts.Size = New System.Drawing.Size(128, 22)
        Me.CmRechts.Text = "CmRechts"
        '
        'CmS5
        '
        Me.CmS5.Name = "CmS5"
        Me.CmS5.Size = New System.Drawing.Size(145, 6)
        '
        'CmRück
        '
        Me.CmRück.Name = "CmRück"
        Me.CmRück.Size = New System.Drawing.Size(148, 22)
        Me.CmRück.Text = "CmRück"
        '
        'CmWieder
        '
        Me.CmWieder.Name = "CmWieder"
        Me.CmWieder.Size = New System.Drawing.Size(148, 22)
        Me.CmWieder.Text = "CmWieder"
        '
        'CmS6
        '
        Me.CmS6.Name = "CmS6"
        Me.CmS6.Size = New System.Drawing.Size(145, 6)
        '
        'CmSuchen
        '
        Me.CmSuchen.Name = "CmSuchen"
        Me.CmSuchen.Size = New System.Drawing.Size(148, 22)
        Me.CmSuchen.Text = "CmSuchen"
        '
        'CmErsetzen
        '
        Me.CmErsetzen.Name = "CmErsetzen"
        Me.CmErsetzen.Size = New System.Drawing.Size(148, 22)
        Me.CmErsetzen.Text = "CmErsetzen"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsSpeichern, Me.mnuTsSpeichernAls, Me.mnuTsÖffnen, Me.mnuTsDrucken, Me.mnuTsDruckenVor, Me.mnuTsDruckenHoch, Me.mnuTsDruckenQuer})
        Me.mnuTS.Location = New System.Drawing.Point(0, 428)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.Size = New System.Drawing.Size(765, 24)
        Me.mnuTS.TabIndex = 76
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsSpeichern
        '
        Me.mnuTsSpeichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsSpeichern.Image = My.Resources.Resources.mnuTsSpeichern
        Me.mnuTsSpeichern.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsSpeichern.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.mnuTsSpeichern.Name = "mnuTsSpeichern"
        Me.mnuTsSpeichern.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsSpeichernAls
        '
        Me.mnuTsSpeichernAls.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsSpeichernAls.Image = My.Resources.Resources.mnuTsSichAls
        Me.mnuTsSpeichernAls.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsSpeichernAls.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsSpeichernAls.Name = "mnuTsSpeichernAls"
        Me.mnuTsSpeichernAls.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsÖffnen
        '
        Me.mnuTsÖffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsÖffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.mnuTsÖffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsÖffnen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsÖffnen.Name = "mnuTsÖffnen"
        Me.mnuTsÖffnen.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsDrucken
        '
        Me.mnuTsDrucken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsDrucken.Image = My.Resources.Resources.mnuTsDrucken
        Me.mnuTsDrucken.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsDrucken.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.mnuTsDrucken.Name = "mnuTsDrucken"
        Me.mnuTsDrucken.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsDruckenVor
        '
        Me.mnuTsDruckenVor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsDruckenVor.Image = CType(resources.GetObject("mnuTsDruckenVor.Image"), System.Drawing.Image)
        Me.mnuTsDruckenVor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsDruckenVor.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsDruckenVor.Name = "mnuTsDruckenVor"
        Me.mnuTsDruckenVor.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsDruckenHoch
        '
        Me.mnuTsDruckenHoch.CheckOnClick = True
        Me.mnuTsDruckenHoch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsDruckenHoch.Image = My.Resources.Resources.mnuTsDruckenHoch
        Me.mnuTsDruckenHoch.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsDruckenHoch.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsDruckenHoch.Name = "mnuTsDruckenHoch"
        Me.mnuTsDruckenHoch.Size = New System.Drawing.Size(23, 20)
        '
        'mnuTsDruckenQuer
        '
        Me.mnuTsDruckenQuer.CheckOnClick = True
        Me.mnuTsDruckenQuer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsDruckenQuer.Image = My.Resources.Resources.mnuTsDruckenQuer
        Me.mnuTsDruckenQuer.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsDruckenQuer.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsDruckenQuer.Name = "mnuTsDruckenQuer"
        Me.mnuTsDruckenQuer.Size = New System.Drawing.Size(23, 20)
        '
        'SC1
        '
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.Controls.Add(Me.rtbDoc)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.Controls.Add(Me.mK)
        Me.SC1.Panel2.Controls.Add(Me.A4_Q_L)
        Me.SC1.Panel2.Controls.Add(Me.mSF)
        Me.SC1.Panel2.Controls.Add(Me.A4_H_L)
        Me.SC1.Panel2.Controls.Add(Me.mB)
        Me.SC1.Panel2.Controls.Add(Me.mS)
        Me.SC1.Size = New System.Drawing.Size(765, 428)
        Me.SC1.SplitterDistance = 503
        Me.SC1.TabIndex = 77
        '
        'mK
        '
        Me.mK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mK.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mK.Location = New System.Drawing.Point(9, 360)
        Me.mK.Margin = New System.Windows.Forms.Padding(1)
        Me.mK.Name = "mK"
        Me.mK.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mK.Size = New System.Drawing.Size(241, 17)
        Me.mK.TabIndex = 28
        Me.mK.TabStop = False
        Me.mK.Text = "mK"
        Me.mK.UseVisualStyleBackColor = False
        '
        'A4_Q_L
        '
        Me.A4_Q_L.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.A4_Q_L.Controls.Add(Me.BildPfad_B_Q)
        Me.A4_Q_L.Controls.Add(Me.AQU)
        Me.A4_Q_L.Controls.Add(Me.AQU_T)
        Me.A4_Q_L.Controls.Add(Me.AQO)
        Me.A4_Q_L.Controls.Add(Me.AQO_T)
        Me.A4_Q_L.Controls.Add(Me.AQR)
        Me.A4_Q_L.Controls.Add(Me.AQR_T)
        Me.A4_Q_L.Controls.Add(Me.AQL)
        Me.A4_Q_L.Controls.Add(Me.AQL_T)
        Me.A4_Q_L.Controls.Add(Me.AZDZPSQ)
        Me.A4_Q_L.Controls.Add(Me.AZDZPSQ_L)
        Me.A4_Q_L.Location = New System.Drawing.Point(9, 183)
        Me.A4_Q_L.Name = "A4_Q_L"
        Me.A4_Q_L.Size = New System.Drawing.Size(241, 145)
        Me.A4_Q_L.TabIndex = 27
        Me.A4_Q_L.TabStop = False
        Me.A4_Q_L.Text = "A4_Q_L"
        '
        'BildPfad_B_Q
        '
        Me.BildPfad_B_Q.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BildPfad_B_Q.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BildPfad_B_Q.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BildPfad_B_Q.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BildPfad_B_Q.Location = New System.Drawing.Point(6, 117)
        Me.BildPfad_B_Q.Name = "BildPfad_B_Q"
        Me.BildPfad_B_Q.Size = New System.Drawing.Size(229, 23)
        Me.BildPfad_B_Q.TabIndex = 27
        Me.BildPfad_B_Q.Text = "BildPfad_B_Q"
        Me.BildPfad_B_Q.UseVisualStyleBackColor = False
        '
        'AQU
        '
        Me.AQU.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AQU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AQU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AQU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AQU.Location = New System.Drawing.Point(184, 92)
        Me.AQU.Margin = New System.Windows.Forms.Padding(0)
        Me.AQU.Name = "AQU"
        Me.AQU.Size = New System.Drawing.Size(51, 16)
        Me.AQU.TabIndex = 32
        Me.AQU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AQU.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AQU_T
        '
        Me.AQU_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AQU_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AQU_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.AQU_T.Location = New System.Drawing.Point(21, 92)
        Me.AQU_T.Name = "AQU_T"
        Me.AQU_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AQU_T.Size = New System.Drawing.Size(214, 16)
        Me.AQU_T.TabIndex = 31
        Me.AQU_T.Text = "AQU_T"
        Me.AQU_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AQO
        '
        Me.AQO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AQO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AQO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AQO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AQO.Location = New System.Drawing.Point(184, 73)
        Me.AQO.Margin = New System.Windows.Forms.Padding(0)
        Me.AQO.Name = "AQO"
        Me.AQO.Size = New System.Drawing.Size(51, 16)
        Me.AQO.TabIndex = 30
        Me.AQO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AQO.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AQO_T
        '
        Me.AQO_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AQO_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AQO_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.AQO_T.Location = New System.Drawing.Point(21, 73)
        Me.AQO_T.Name = "AQO_T"
        Me.AQO_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AQO_T.Size = New System.Drawing.Size(214, 16)
        Me.AQO_T.TabIndex = 29
        Me.AQO_T.Text = "AQO_T"
        Me.AQO_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AQR
        '
        Me.AQR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AQR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AQR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AQR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AQR.Location = New System.Drawing.Point(184, 54)
        Me.AQR.Margin = New System.Windows.Forms.Padding(0)
        Me.AQR.Name = "AQR"
        Me.AQR.Size = New System.Drawing.Size(51, 16)
        Me.AQR.TabIndex = 28
        Me.AQR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AQR.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AQR_T
        '
        Me.AQR_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AQR_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AQR_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.AQR_T.Location = New System.Drawing.Point(21, 54)
        Me.AQR_T.Name = "AQR_T"
        Me.AQR_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AQR_T.Size = New System.Drawing.Size(214, 16)
        Me.AQR_T.TabIndex = 27
        Me.AQR_T.Text = "AQR_T"
        Me.AQR_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AQL
        '
        Me.AQL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AQL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AQL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AQL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AQL.Location = New System.Drawing.Point(184, 35)
        Me.AQL.Margin = New System.Windows.Forms.Padding(0)
        Me.AQL.Name = "AQL"
        Me.AQL.Size = New System.Drawing.Size(51, 16)
        Me.AQL.TabIndex = 26
        Me.AQL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AQL.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AQL_T
        '
        Me.AQL_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AQL_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AQL_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.AQL_T.Location = New System.Drawing.Point(21, 35)
        Me.AQL_T.Name = "AQL_T"
        Me.AQL_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AQL_T.Size = New System.Drawing.Size(214, 16)
        Me.AQL_T.TabIndex = 25
        Me.AQL_T.Text = "AQL_T"
        Me.AQL_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AZDZPSQ
        '
        Me.AZDZPSQ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AZDZPSQ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AZDZPSQ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AZDZPSQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZDZPSQ.Location = New System.Drawing.Point(184, 16)
        Me.AZDZPSQ.Margin = New System.Windows.Forms.Padding(0)
        Me.AZDZPSQ.Name = "AZDZPSQ"
        Me.AZDZPSQ.Size = New System.Drawing.Size(51, 16)
        Me.AZDZPSQ.TabIndex = 23
        Me.AZDZPSQ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AZDZPSQ.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AZDZPSQ_L
        '
        Me.AZDZPSQ_L.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AZDZPSQ_L.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AZDZPSQ_L.Cursor = System.Windows.Forms.Cursors.Default
        Me.AZDZPSQ_L.Location = New System.Drawing.Point(21, 16)
        Me.AZDZPSQ_L.Name = "AZDZPSQ_L"
        Me.AZDZPSQ_L.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AZDZPSQ_L.Size = New System.Drawing.Size(214, 16)
        Me.AZDZPSQ_L.TabIndex = 22
        Me.AZDZPSQ_L.Text = "AZDZPSQ_L"
        Me.AZDZPSQ_L.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mSF
        '
        Me.mSF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mSF.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mSF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mSF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mSF.Location = New System.Drawing.Point(9, 336)
        Me.mSF.Margin = New System.Windows.Forms.Padding(1)
        Me.mSF.Name = "mSF"
        Me.mSF.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mSF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mSF.Size = New System.Drawing.Size(241, 17)
        Me.mSF.TabIndex = 26
        Me.mSF.TabStop = False
        Me.mSF.Text = "mSF"
        Me.mSF.UseVisualStyleBackColor = False
        '
        'A4_H_L
        '
        Me.A4_H_L.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.A4_H_L.Controls.Add(Me.BildPfad_B_H)
        Me.A4_H_L.Controls.Add(Me.AHU)
        Me.A4_H_L.Controls.Add(Me.AHU_T)
        Me.A4_H_L.Controls.Add(Me.AHO)
        Me.A4_H_L.Controls.Add(Me.AHO_T)
        Me.A4_H_L.Controls.Add(Me.AHR)
        Me.A4_H_L.Controls.Add(Me.AHR_T)
        Me.A4_H_L.Controls.Add(Me.AHL)
        Me.A4_H_L.Controls.Add(Me.AHL_T)
        Me.A4_H_L.Controls.Add(Me.AZDZPSH)
        Me.A4_H_L.Controls.Add(Me.AZDZPSH_L)
        Me.A4_H_L.Location = New System.Drawing.Point(9, 30)
        Me.A4_H_L.Name = "A4_H_L"
        Me.A4_H_L.Size = New System.Drawing.Size(241, 145)
        Me.A4_H_L.TabIndex = 25
        Me.A4_H_L.TabStop = False
        Me.A4_H_L.Text = "A4_H_L"
        '
        'BildPfad_B_H
        '
        Me.BildPfad_B_H.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BildPfad_B_H.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BildPfad_B_H.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BildPfad_B_H.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BildPfad_B_H.Location = New System.Drawing.Point(6, 117)
        Me.BildPfad_B_H.Name = "BildPfad_B_H"
        Me.BildPfad_B_H.Size = New System.Drawing.Size(229, 23)
        Me.BildPfad_B_H.TabIndex = 27
        Me.BildPfad_B_H.Text = "BildPfad_B_H"
        Me.BildPfad_B_H.UseVisualStyleBackColor = False
        '
        'AHU
        '
        Me.AHU.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AHU.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AHU.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AHU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AHU.Location = New System.Drawing.Point(184, 92)
        Me.AHU.Margin = New System.Windows.Forms.Padding(0)
        Me.AHU.Name = "AHU"
        Me.AHU.Size = New System.Drawing.Size(51, 16)
        Me.AHU.TabIndex = 32
        Me.AHU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AHU.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AHU_T
        '
        Me.AHU_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AHU_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AHU_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.AHU_T.Location = New System.Drawing.Point(21, 92)
        Me.AHU_T.Name = "AHU_T"
        Me.AHU_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AHU_T.Size = New System.Drawing.Size(214, 16)
        Me.AHU_T.TabIndex = 31
        Me.AHU_T.Text = "AHU_T"
        Me.AHU_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AHO
        '
        Me.AHO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AHO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AHO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AHO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AHO.Location = New System.Drawing.Point(184, 73)
        Me.AHO.Margin = New System.Windows.Forms.Padding(0)
        Me.AHO.Name = "AHO"
        Me.AHO.Size = New System.Drawing.Size(51, 16)
        Me.AHO.TabIndex = 30
        Me.AHO.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AHO.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AHO_T
        '
        Me.AHO_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AHO_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AHO_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.AHO_T.Location = New System.Drawing.Point(21, 73)
        Me.AHO_T.Name = "AHO_T"
        Me.AHO_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AHO_T.Size = New System.Drawing.Size(214, 16)
        Me.AHO_T.TabIndex = 29
        Me.AHO_T.Text = "AHO_T"
        Me.AHO_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AHR
        '
        Me.AHR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AHR.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AHR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AHR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AHR.Location = New System.Drawing.Point(184, 54)
        Me.AHR.Margin = New System.Windows.Forms.Padding(0)
        Me.AHR.Name = "AHR"
        Me.AHR.Size = New System.Drawing.Size(51, 16)
        Me.AHR.TabIndex = 28
        Me.AHR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AHR.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AHR_T
        '
        Me.AHR_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AHR_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AHR_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.AHR_T.Location = New System.Drawing.Point(21, 54)
        Me.AHR_T.Name = "AHR_T"
        Me.AHR_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AHR_T.Size = New System.Drawing.Size(214, 16)
        Me.AHR_T.TabIndex = 27
        Me.AHR_T.Text = "AHR_T"
        Me.AHR_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AHL
        '
        Me.AHL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AHL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AHL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AHL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AHL.Location = New System.Drawing.Point(184, 35)
        Me.AHL.Margin = New System.Windows.Forms.Padding(0)
        Me.AHL.Name = "AHL"
        Me.AHL.Size = New System.Drawing.Size(51, 16)
        Me.AHL.TabIndex = 26
        Me.AHL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AHL.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AHL_T
        '
        Me.AHL_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AHL_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AHL_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.AHL_T.Location = New System.Drawing.Point(21, 35)
        Me.AHL_T.Name = "AHL_T"
        Me.AHL_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AHL_T.Size = New System.Drawing.Size(214, 16)
        Me.AHL_T.TabIndex = 25
        Me.AHL_T.Text = "AHL_T"
        Me.AHL_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AZDZPSH
        '
        Me.AZDZPSH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AZDZPSH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AZDZPSH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AZDZPSH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZDZPSH.Location = New System.Drawing.Point(184, 16)
        Me.AZDZPSH.Margin = New System.Windows.Forms.Padding(0)
        Me.AZDZPSH.Name = "AZDZPSH"
        Me.AZDZPSH.Size = New System.Drawing.Size(51, 16)
        Me.AZDZPSH.TabIndex = 23
        Me.AZDZPSH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.AZDZPSH.Value = New Decimal(New Integer() {2, 0, 0, 131072})
        '
        'AZDZPSH_L
        '
        Me.AZDZPSH_L.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AZDZPSH_L.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AZDZPSH_L.Cursor = System.Windows.Forms.Cursors.Default
        Me.AZDZPSH_L.Location = New System.Drawing.Point(21, 16)
        Me.AZDZPSH_L.Name = "AZDZPSH_L"
        Me.AZDZPSH_L.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AZDZPSH_L.Size = New System.Drawing.Size(214, 16)
        Me.AZDZPSH_L.TabIndex = 22
        Me.AZDZPSH_L.Text = "AZDZPSH_L"
        Me.AZDZPSH_L.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mB
        '
        Me.mB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mB.Location = New System.Drawing.Point(30, 401)
        Me.mB.Margin = New System.Windows.Forms.Padding(1)
        Me.mB.Name = "mB"
        Me.mB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mB.Size = New System.Drawing.Size(220, 17)
        Me.mB.TabIndex = 23
        Me.mB.TabStop = False
        Me.mB.Text = "mB"
        Me.mB.UseVisualStyleBackColor = False
        '
        'mS
        '
        Me.mS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mS.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mS.Location = New System.Drawing.Point(30, 381)
        Me.mS.Margin = New System.Windows.Forms.Padding(1)
        Me.mS.Name = "mS"
        Me.mS.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mS.Size = New System.Drawing.Size(220, 17)
        Me.mS.TabIndex = 21
        Me.mS.TabStop = False
        Me.mS.Text = "mS"
        Me.mS.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 452)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Editor"
        Me.Text = "Editor"
        Me.CM.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.A4_Q_L.ResumeLayout(False)
        CType(Me.AQU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AQL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AZDZPSQ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.A4_H_L.ResumeLayout(False)
        CType(Me.AHU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AHO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AHR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AHL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AZDZPSH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents SC1 As SplitContainer
    Public WithEvents mnuTsDrucken As ToolStripButton
    Public WithEvents mnuTsSpeichernAls As ToolStripButton
    Public WithEvents mnuTsÖffnen As ToolStripButton
    Public WithEvents mS As CheckBox
    Friend WithEvents A4_H_L As GroupBox
    Public WithEvents mB As CheckBox
    Public WithEvents mSF As CheckBox
    Friend WithEvents AHU As NumericUpDown
    Public WithEvents AHU_T As Label
    Friend WithEvents AHO As NumericUpDown
    Public WithEvents AHO_T As Label
    Friend WithEvents AHR As NumericUpDown
    Public WithEvents AHR_T As Label
    Friend WithEvents AHL As NumericUpDown
    Public WithEvents AHL_T As Label
    Friend WithEvents AZDZPSH As NumericUpDown
    Public WithEvents AZDZPSH_L As Label
    Friend WithEvents A4_Q_L As GroupBox
    Friend WithEvents BildPfad_B_Q As Button
    Friend WithEvents AQU As NumericUpDown
    Public WithEvents AQU_T As Label
    Friend WithEvents AQO As NumericUpDown
    Public WithEvents AQO_T As Label
    Friend WithEvents AQR As NumericUpDown
    Public WithEvents AQR_T As Label
    Friend WithEvents AQL As NumericUpDown
    Public WithEvents AQL_T As Label
    Friend WithEvents AZDZPSQ As NumericUpDown
    Public WithEvents AZDZPSQ_L As Label
    Friend WithEvents BildPfad_B_H As Button
    Friend WithEvents TT As ToolTip
    Public WithEvents mnuTsDruckenHoch As ToolStripButton
    Public WithEvents mnuTsDruckenQuer As ToolStripButton
    Public WithEvents mnuTsDruckenVor As ToolStripButton
    Public WithEvents mnuTsSpeichern As ToolStripButton
    Public WithEvents mK As CheckBox
    Friend WithEvents CM As ContextMenuStrip
    Friend WithEvents CmAllesWählen As ToolStripMenuItem
    Friend WithEvents CmKopieren As ToolStripMenuItem
    Friend WithEvents CmAusschneiden As ToolStripMenuItem
    Friend WithEvents CmEinfügen As ToolStripMenuItem
    Friend WithEvents CmS1 As ToolStripSeparator
    Friend WithEvents CmSchrift As ToolStripMenuItem
    Friend WithEvents CmFarbe As ToolStripMenuItem
    Friend WithEvents CmFett As ToolStripMenuItem
    Friend WithEvents CmKursiv As ToolStripMenuItem
    Friend WithEvents CmUnterstreichen As ToolStripMenuItem
    Friend WithEvents CmS3 As ToolStripSeparator
    Friend WithEvents CMAusrichtung As ToolStripMenuItem
    Friend WithEvents CmLinks As ToolStripMenuItem
    Friend WithEvents CmMitte As ToolStripMenuItem
    Friend WithEvents CmRechts As ToolStripMenuItem
    Friend WithEvents CmS5 As ToolStripSeparator
    Friend WithEvents CmRück As ToolStripMenuItem
    Friend WithEvents CmWieder As ToolStripMenuItem
    Friend WithEvents CmS6 As ToolStripSeparator
    Friend WithEvents CmSuchen As ToolStripMenuItem
    Friend WithEvents CmErsetzen As ToolStripMenuItem
    Friend WithEvents CmS2 As ToolStripSeparator
    Friend WithEvents CmBildEin As ToolStripMenuItem
    Friend WithEvents CmCADEin As ToolStripMenuItem
    Friend WithEvents CmDurchstreichen As ToolStripMenuItem
    Public WithEvents rtbDoc As RichTextBoxPrintCtrl
End Class
