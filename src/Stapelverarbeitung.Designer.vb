<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Stapelverarbeitung
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Stapelverarbeitung))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.mnuVerzeichnis = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuVerzeichnisStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerzeichnisDateiÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerzeichnisS1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVerzeichnisWählen = New System.Windows.Forms.ToolStripMenuItem()
        Me.VerzeichnisS2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVerzeichnisÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVerzeichnisNamen = New System.Windows.Forms.ToolStripMenuItem()
        Me.Editor = New System.Windows.Forms.TextBox()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsStart = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsStop = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.PB1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.InfoListe = New System.Windows.Forms.ListBox()
        Me.mnuInfoText = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuInfoTextLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.SC2 = New System.Windows.Forms.SplitContainer()
        Me.SC4 = New System.Windows.Forms.SplitContainer()
        Me.VerzeichnisListe = New System.Windows.Forms.DataGridView()
        Me.VerSP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VerSP2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateiListe = New System.Windows.Forms.DataGridView()
        Me.SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuDatei = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDateiNeu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateiUmbenennen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateiKopieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDateiLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDatei1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDateiVerzeichnisÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.SC3 = New System.Windows.Forms.SplitContainer()
        Me.mnuED = New System.Windows.Forms.ToolStrip()
        Me.mnuEDmarkText = New System.Windows.Forms.ToolStripButton()
        Me.mnuEDmarkZeile = New System.Windows.Forms.ToolStripButton()
        Me.EditorÜberschrift = New System.Windows.Forms.Label()
        Me.BefehlsListe = New System.Windows.Forms.DataGridView()
        Me.BLBZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BLBS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuBefehlsliste = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuBefehlslisteTextInEditor = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoListeÜberschrift = New System.Windows.Forms.Label()
        Me.InfoPanel1 = New System.Windows.Forms.Panel()
        Me.ÜberschriftenEin = New System.Windows.Forms.CheckBox()
        Me.BefehlsSpalteAus = New System.Windows.Forms.CheckBox()
        Me.BefehlsListeEin = New System.Windows.Forms.CheckBox()
        Me.DateiFW = New System.IO.FileSystemWatcher()
        Me.VerzeichnisFWdwg = New System.IO.FileSystemWatcher()
        Me.VerzeichnisFWdxf = New System.IO.FileSystemWatcher()
        Me.TimerVer = New System.Windows.Forms.Timer(Me.components)
        Me.mnuVerzeichnis.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.mnuInfoText.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC2.Panel1.SuspendLayout()
        Me.SC2.Panel2.SuspendLayout()
        Me.SC2.SuspendLayout()
        CType(Me.SC4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC4.Panel1.SuspendLayout()
        Me.SC4.Panel2.SuspendLayout()
        Me.SC4.SuspendLayout()
        CType(Me.VerzeichnisListe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateiListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuDatei.SuspendLayout()
        CType(Me.SC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC3.Panel1.SuspendLayout()
        Me.SC3.Panel2.SuspendLayout()
        Me.SC3.SuspendLayout()
        Me.mnuED.SuspendLayout()
        CType(Me.BefehlsListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuBefehlsliste.SuspendLayout()
        Me.InfoPanel1.SuspendLayout()
        CType(Me.DateiFW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VerzeichnisFWdwg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VerzeichnisFWdxf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuVerzeichnis
        '
        Me.mnuVerzeichnis.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVerzeichnisStart, Me.mnuVerzeichnisDateiÖffnen, Me.VerzeichnisS1, Me.mnuVerzeichnisWählen, Me.VerzeichnisS2, Me.mnuVerzeichnisÖffnen, Me.mnuVerzeichnisNamen})
        Me.mnuVerzeichnis.Name = "ContextMenuStrip1"
        Me.mnuVerzeichnis.ShowImageMargin = False
        Me.mnuVerzeichnis.Size = New System.Drawing.Size(197, 126)
        '
        'mnuVerzeichnisStart
        '
        Me.mnuVerzeichnisStart.Name = "mnuVerzeichnisStart"
        Me.mnuVerzeichnisStart.Size = New System.Drawing.Size(196, 22)
        Me.mnuVerzeichnisStart.Text = "mnuVerzeichnisStart"
        '
        'mnuVerzeichnisDateiÖffnen
        '
        Me.mnuVerzeichnisDateiÖffnen.Name = "mnuVerzeichnisDateiÖffnen"
        Me.mnuVerzeichnisDateiÖffnen.Size = New System.Drawing.Size(196, 22)
        Me.mnuVerzeichnisDateiÖffnen.Text = "mnuVerzeichnisDateiÖffnen"
        '
        'VerzeichnisS1
        '
        Me.VerzeichnisS1.Name = "VerzeichnisS1"
        Me.VerzeichnisS1.Size = New System.Drawing.Size(193, 6)
        '
        'mnuVerzeichnisWählen
        '
        Me.mnuVerzeichnisWählen.Name = "mnuVerzeichnisWählen"
        Me.mnuVerzeichnisWählen.Size = New System.Drawing.Size(196, 22)
        Me.mnuVerzeichnisWählen.Text = "VerzeichnisWählen"
        '
        'VerzeichnisS2
        '
        Me.VerzeichnisS2.Name = "VerzeichnisS2"
        Me.VerzeichnisS2.Size = New System.Drawing.Size(193, 6)
        '
        'mnuVerzeichnisÖffnen
        '
        Me.mnuVerzeichnisÖffnen.Name = "mnuVerzeichnisÖffnen"
        Me.mnuVerzeichnisÖffnen.Size = New System.Drawing.Size(196, 22)
        Me.mnuVerzeichnisÖffnen.Text = "VerzeichnisÖffnen"
        '
        'mnuVerzeichnisNamen
        '
        Me.mnuVerzeichnisNamen.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuVerzeichnisNamen.Name = "mnuVerzeichnisNamen"
        Me.mnuVerzeichnisNamen.Size = New System.Drawing.Size(196, 22)
        Me.mnuVerzeichnisNamen.Text = "VerzeichnisNamen"
        '
        'Editor
        '
        Me.Editor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Editor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Editor.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Editor.Location = New System.Drawing.Point(0, 25)
        Me.Editor.Margin = New System.Windows.Forms.Padding(0)
        Me.Editor.Multiline = True
        Me.Editor.Name = "Editor"
        Me.Editor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Editor.Size = New System.Drawing.Size(267, 88)
        Me.Editor.TabIndex = 43
        Me.Editor.WordWrap = False
        '
        'mnuTS
        '
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsStart, Me.mnuTsStop, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.PB1})
        Me.mnuTS.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.mnuTS.Location = New System.Drawing.Point(0, 444)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(768, 25)
        Me.mnuTS.TabIndex = 74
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
        'mnuTsStart
        '
        Me.mnuTsStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTsStart.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTsStart.Image = CType(resources.GetObject("mnuTsStart.Image"), System.Drawing.Image)
        Me.mnuTsStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTsStart.Name = "mnuTsStart"
        Me.mnuTsStart.Size = New System.Drawing.Size(39, 22)
        Me.mnuTsStart.Text = "Start"
        '
        'mnuTsStop
        '
        Me.mnuTsStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTsStop.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTsStop.ForeColor = System.Drawing.Color.Red
        Me.mnuTsStop.Image = CType(resources.GetObject("mnuTsStop.Image"), System.Drawing.Image)
        Me.mnuTsStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTsStop.Name = "mnuTsStop"
        Me.mnuTsStop.Size = New System.Drawing.Size(37, 22)
        Me.mnuTsStop.Text = "Stop"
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
        'PB1
        '
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(200, 22)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.Visible = False
        '
        'InfoListe
        '
        Me.InfoListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoListe.ContextMenuStrip = Me.mnuInfoText
        Me.InfoListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoListe.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoListe.HorizontalScrollbar = True
        Me.InfoListe.ItemHeight = 11
        Me.InfoListe.Location = New System.Drawing.Point(0, 23)
        Me.InfoListe.Name = "InfoListe"
        Me.InfoListe.Size = New System.Drawing.Size(281, 346)
        Me.InfoListe.TabIndex = 75
        '
        'mnuInfoText
        '
        Me.mnuInfoText.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInfoTextLöschen})
        Me.mnuInfoText.Name = "ContextMenuStrip1"
        Me.mnuInfoText.ShowImageMargin = False
        Me.mnuInfoText.Size = New System.Drawing.Size(91, 26)
        '
        'mnuInfoTextLöschen
        '
        Me.mnuInfoTextLöschen.Name = "mnuInfoTextLöschen"
        Me.mnuInfoTextLöschen.Size = New System.Drawing.Size(90, 22)
        Me.mnuInfoTextLöschen.Text = "löschen"
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.SC2)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoListe)
        Me.SC1.Panel2.Controls.Add(Me.InfoListeÜberschrift)
        Me.SC1.Panel2.Controls.Add(Me.InfoPanel1)
        Me.SC1.Size = New System.Drawing.Size(768, 444)
        Me.SC1.SplitterDistance = 482
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 79
        '
        'SC2
        '
        Me.SC2.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC2.Location = New System.Drawing.Point(0, 0)
        Me.SC2.Name = "SC2"
        Me.SC2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SC2.Panel1
        '
        Me.SC2.Panel1.BackColor = System.Drawing.Color.White
        Me.SC2.Panel1.Controls.Add(Me.SC4)
        '
        'SC2.Panel2
        '
        Me.SC2.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC2.Panel2.Controls.Add(Me.SC3)
        Me.SC2.Size = New System.Drawing.Size(482, 444)
        Me.SC2.SplitterDistance = 298
        Me.SC2.TabIndex = 77
        '
        'SC4
        '
        Me.SC4.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC4.Location = New System.Drawing.Point(0, 0)
        Me.SC4.Name = "SC4"
        '
        'SC4.Panel1
        '
        Me.SC4.Panel1.Controls.Add(Me.VerzeichnisListe)
        '
        'SC4.Panel2
        '
        Me.SC4.Panel2.Controls.Add(Me.DateiListe)
        Me.SC4.Size = New System.Drawing.Size(482, 298)
        Me.SC4.SplitterDistance = 271
        Me.SC4.TabIndex = 36
        '
        'VerzeichnisListe
        '
        Me.VerzeichnisListe.AllowUserToAddRows = False
        Me.VerzeichnisListe.AllowUserToDeleteRows = False
        Me.VerzeichnisListe.AllowUserToResizeColumns = False
        Me.VerzeichnisListe.AllowUserToResizeRows = False
        Me.VerzeichnisListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.VerzeichnisListe.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.VerzeichnisListe.BackgroundColor = System.Drawing.Color.White
        Me.VerzeichnisListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VerzeichnisListe.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.VerzeichnisListe.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.VerzeichnisListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.VerzeichnisListe.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.VerzeichnisListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.VerzeichnisListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.VerSP1, Me.VerSP2})
        Me.VerzeichnisListe.ContextMenuStrip = Me.mnuVerzeichnis
        Me.VerzeichnisListe.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.VerzeichnisListe.DefaultCellStyle = DataGridViewCellStyle2
        Me.VerzeichnisListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VerzeichnisListe.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.VerzeichnisListe.GridColor = System.Drawing.Color.LightGray
        Me.VerzeichnisListe.Location = New System.Drawing.Point(0, 0)
        Me.VerzeichnisListe.Name = "VerzeichnisListe"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.VerzeichnisListe.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.VerzeichnisListe.RowHeadersVisible = False
        Me.VerzeichnisListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.VerzeichnisListe.ShowCellErrors = False
        Me.VerzeichnisListe.ShowEditingIcon = False
        Me.VerzeichnisListe.ShowRowErrors = False
        Me.VerzeichnisListe.Size = New System.Drawing.Size(271, 298)
        Me.VerzeichnisListe.TabIndex = 46
        '
        'VerSP1
        '
        Me.VerSP1.HeaderText = "VerSP1"
        Me.VerSP1.Name = "VerSP1"
        Me.VerSP1.Width = 68
        '
        'VerSP2
        '
        Me.VerSP2.HeaderText = "VerSP2"
        Me.VerSP2.Name = "VerSP2"
        Me.VerSP2.Visible = False
        Me.VerSP2.Width = 68
        '
        'DateiListe
        '
        Me.DateiListe.AllowUserToAddRows = False
        Me.DateiListe.AllowUserToDeleteRows = False
        Me.DateiListe.AllowUserToOrderColumns = True
        Me.DateiListe.AllowUserToResizeColumns = False
        Me.DateiListe.AllowUserToResizeRows = False
        Me.DateiListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DateiListe.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DateiListe.BackgroundColor = System.Drawing.Color.White
        Me.DateiListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DateiListe.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DateiListe.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DateiListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DateiListe.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DateiListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DateiListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1, Me.SP2})
        Me.DateiListe.ContextMenuStrip = Me.mnuDatei
        Me.DateiListe.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DateiListe.DefaultCellStyle = DataGridViewCellStyle5
        Me.DateiListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateiListe.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DateiListe.GridColor = System.Drawing.SystemColors.Control
        Me.DateiListe.Location = New System.Drawing.Point(0, 0)
        Me.DateiListe.MultiSelect = False
        Me.DateiListe.Name = "DateiListe"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DateiListe.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DateiListe.RowHeadersVisible = False
        Me.DateiListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DateiListe.ShowCellErrors = False
        Me.DateiListe.ShowEditingIcon = False
        Me.DateiListe.ShowRowErrors = False
        Me.DateiListe.Size = New System.Drawing.Size(207, 298)
        Me.DateiListe.TabIndex = 79
        '
        'SP1
        '
        Me.SP1.HeaderText = "SP1"
        Me.SP1.Name = "SP1"
        Me.SP1.Width = 52
        '
        'SP2
        '
        Me.SP2.HeaderText = "SP2"
        Me.SP2.Name = "SP2"
        Me.SP2.Visible = False
        Me.SP2.Width = 52
        '
        'mnuDatei
        '
        Me.mnuDatei.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDateiNeu, Me.mnuDateiUmbenennen, Me.mnuDateiKopieren, Me.mnuDateiLöschen, Me.mnuDatei1, Me.mnuDateiVerzeichnisÖffnen})
        Me.mnuDatei.Name = "ContextMenuStrip1"
        Me.mnuDatei.ShowImageMargin = False
        Me.mnuDatei.Size = New System.Drawing.Size(146, 120)
        '
        'mnuDateiNeu
        '
        Me.mnuDateiNeu.Name = "mnuDateiNeu"
        Me.mnuDateiNeu.Size = New System.Drawing.Size(145, 22)
        Me.mnuDateiNeu.Text = "neu"
        '
        'mnuDateiUmbenennen
        '
        Me.mnuDateiUmbenennen.Name = "mnuDateiUmbenennen"
        Me.mnuDateiUmbenennen.Size = New System.Drawing.Size(145, 22)
        Me.mnuDateiUmbenennen.Text = "umbennenen"
        '
        'mnuDateiKopieren
        '
        Me.mnuDateiKopieren.Name = "mnuDateiKopieren"
        Me.mnuDateiKopieren.Size = New System.Drawing.Size(145, 22)
        Me.mnuDateiKopieren.Text = "kopieren"
        '
        'mnuDateiLöschen
        '
        Me.mnuDateiLöschen.Name = "mnuDateiLöschen"
        Me.mnuDateiLöschen.Size = New System.Drawing.Size(145, 22)
        Me.mnuDateiLöschen.Text = "löschen"
        '
        'mnuDatei1
        '
        Me.mnuDatei1.Name = "mnuDatei1"
        Me.mnuDatei1.Size = New System.Drawing.Size(142, 6)
        '
        'mnuDateiVerzeichnisÖffnen
        '
        Me.mnuDateiVerzeichnisÖffnen.Name = "mnuDateiVerzeichnisÖffnen"
        Me.mnuDateiVerzeichnisÖffnen.Size = New System.Drawing.Size(145, 22)
        Me.mnuDateiVerzeichnisÖffnen.Text = "Verzeichnis öffnen"
        '
        'SC3
        '
        Me.SC3.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC3.Location = New System.Drawing.Point(0, 0)
        Me.SC3.Name = "SC3"
        '
        'SC3.Panel1
        '
        Me.SC3.Panel1.Controls.Add(Me.Editor)
        Me.SC3.Panel1.Controls.Add(Me.mnuED)
        Me.SC3.Panel1.Controls.Add(Me.EditorÜberschrift)
        '
        'SC3.Panel2
        '
        Me.SC3.Panel2.Controls.Add(Me.BefehlsListe)
        Me.SC3.Size = New System.Drawing.Size(482, 142)
        Me.SC3.SplitterDistance = 267
        Me.SC3.TabIndex = 79
        '
        'mnuED
        '
        Me.mnuED.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuED.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuED.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuED.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEDmarkText, Me.mnuEDmarkZeile})
        Me.mnuED.Location = New System.Drawing.Point(0, 113)
        Me.mnuED.Name = "mnuED"
        Me.mnuED.Size = New System.Drawing.Size(267, 29)
        Me.mnuED.Stretch = True
        Me.mnuED.TabIndex = 46
        '
        'mnuEDmarkText
        '
        Me.mnuEDmarkText.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mnuEDmarkText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuEDmarkText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuEDmarkText.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuEDmarkText.Name = "mnuEDmarkText"
        Me.mnuEDmarkText.Size = New System.Drawing.Size(98, 19)
        Me.mnuEDmarkText.Text = "mnuEDmarkText"
        '
        'mnuEDmarkZeile
        '
        Me.mnuEDmarkZeile.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mnuEDmarkZeile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuEDmarkZeile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuEDmarkZeile.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuEDmarkZeile.Name = "mnuEDmarkZeile"
        Me.mnuEDmarkZeile.Size = New System.Drawing.Size(102, 19)
        Me.mnuEDmarkZeile.Text = "mnuEDmarkZeile"
        '
        'EditorÜberschrift
        '
        Me.EditorÜberschrift.BackColor = System.Drawing.SystemColors.Control
        Me.EditorÜberschrift.Dock = System.Windows.Forms.DockStyle.Top
        Me.EditorÜberschrift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.EditorÜberschrift.Location = New System.Drawing.Point(0, 0)
        Me.EditorÜberschrift.Name = "EditorÜberschrift"
        Me.EditorÜberschrift.Size = New System.Drawing.Size(267, 25)
        Me.EditorÜberschrift.TabIndex = 44
        Me.EditorÜberschrift.Text = "EditorÜberschrift"
        Me.EditorÜberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BefehlsListe
        '
        Me.BefehlsListe.AllowUserToAddRows = False
        Me.BefehlsListe.AllowUserToDeleteRows = False
        Me.BefehlsListe.AllowUserToResizeColumns = False
        Me.BefehlsListe.AllowUserToResizeRows = False
        Me.BefehlsListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.BefehlsListe.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.BefehlsListe.BackgroundColor = System.Drawing.Color.White
        Me.BefehlsListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BefehlsListe.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.BefehlsListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BefehlsListe.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.BefehlsListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.BefehlsListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BLBZ, Me.BLBS})
        Me.BefehlsListe.ContextMenuStrip = Me.mnuBefehlsliste
        Me.BefehlsListe.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BefehlsListe.DefaultCellStyle = DataGridViewCellStyle8
        Me.BefehlsListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BefehlsListe.Location = New System.Drawing.Point(0, 0)
        Me.BefehlsListe.MultiSelect = False
        Me.BefehlsListe.Name = "BefehlsListe"
        Me.BefehlsListe.ReadOnly = True
        Me.BefehlsListe.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BefehlsListe.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.BefehlsListe.RowHeadersVisible = False
        Me.BefehlsListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.BefehlsListe.Size = New System.Drawing.Size(211, 142)
        Me.BefehlsListe.TabIndex = 0
        '
        'BLBZ
        '
        Me.BLBZ.HeaderText = "BLBZ"
        Me.BLBZ.Name = "BLBZ"
        Me.BLBZ.ReadOnly = True
        Me.BLBZ.Width = 59
        '
        'BLBS
        '
        Me.BLBS.HeaderText = "BLBS"
        Me.BLBS.Name = "BLBS"
        Me.BLBS.ReadOnly = True
        Me.BLBS.Width = 59
        '
        'mnuBefehlsliste
        '
        Me.mnuBefehlsliste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBefehlslisteTextInEditor})
        Me.mnuBefehlsliste.Name = "ContextMenuStrip1"
        Me.mnuBefehlsliste.ShowImageMargin = False
        Me.mnuBefehlsliste.Size = New System.Drawing.Size(196, 26)
        '
        'mnuBefehlslisteTextInEditor
        '
        Me.mnuBefehlslisteTextInEditor.Name = "mnuBefehlslisteTextInEditor"
        Me.mnuBefehlslisteTextInEditor.Size = New System.Drawing.Size(195, 22)
        Me.mnuBefehlslisteTextInEditor.Text = "mnuBefehlslisteTextInEditor"
        '
        'InfoListeÜberschrift
        '
        Me.InfoListeÜberschrift.BackColor = System.Drawing.SystemColors.Control
        Me.InfoListeÜberschrift.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoListeÜberschrift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoListeÜberschrift.Location = New System.Drawing.Point(0, 0)
        Me.InfoListeÜberschrift.Name = "InfoListeÜberschrift"
        Me.InfoListeÜberschrift.Size = New System.Drawing.Size(281, 23)
        Me.InfoListeÜberschrift.TabIndex = 79
        Me.InfoListeÜberschrift.Text = "InfoListeÜberschrift"
        Me.InfoListeÜberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InfoPanel1
        '
        Me.InfoPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.InfoPanel1.Controls.Add(Me.ÜberschriftenEin)
        Me.InfoPanel1.Controls.Add(Me.BefehlsSpalteAus)
        Me.InfoPanel1.Controls.Add(Me.BefehlsListeEin)
        Me.InfoPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.InfoPanel1.Location = New System.Drawing.Point(0, 369)
        Me.InfoPanel1.Name = "InfoPanel1"
        Me.InfoPanel1.Size = New System.Drawing.Size(281, 75)
        Me.InfoPanel1.TabIndex = 78
        '
        'ÜberschriftenEin
        '
        Me.ÜberschriftenEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ÜberschriftenEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ÜberschriftenEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ÜberschriftenEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ÜberschriftenEin.Location = New System.Drawing.Point(10, 12)
        Me.ÜberschriftenEin.Margin = New System.Windows.Forms.Padding(1)
        Me.ÜberschriftenEin.Name = "ÜberschriftenEin"
        Me.ÜberschriftenEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ÜberschriftenEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ÜberschriftenEin.Size = New System.Drawing.Size(261, 17)
        Me.ÜberschriftenEin.TabIndex = 78
        Me.ÜberschriftenEin.TabStop = False
        Me.ÜberschriftenEin.Text = "ÜberschriftenEin"
        Me.ÜberschriftenEin.UseVisualStyleBackColor = False
        '
        'BefehlsSpalteAus
        '
        Me.BefehlsSpalteAus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BefehlsSpalteAus.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BefehlsSpalteAus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BefehlsSpalteAus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BefehlsSpalteAus.Location = New System.Drawing.Point(32, 50)
        Me.BefehlsSpalteAus.Margin = New System.Windows.Forms.Padding(1)
        Me.BefehlsSpalteAus.Name = "BefehlsSpalteAus"
        Me.BefehlsSpalteAus.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BefehlsSpalteAus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BefehlsSpalteAus.Size = New System.Drawing.Size(239, 17)
        Me.BefehlsSpalteAus.TabIndex = 77
        Me.BefehlsSpalteAus.TabStop = False
        Me.BefehlsSpalteAus.Text = "BefehlsSpalteAus"
        Me.BefehlsSpalteAus.UseVisualStyleBackColor = False
        '
        'BefehlsListeEin
        '
        Me.BefehlsListeEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BefehlsListeEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BefehlsListeEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BefehlsListeEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BefehlsListeEin.Location = New System.Drawing.Point(10, 31)
        Me.BefehlsListeEin.Margin = New System.Windows.Forms.Padding(1)
        Me.BefehlsListeEin.Name = "BefehlsListeEin"
        Me.BefehlsListeEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BefehlsListeEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BefehlsListeEin.Size = New System.Drawing.Size(261, 17)
        Me.BefehlsListeEin.TabIndex = 76
        Me.BefehlsListeEin.TabStop = False
        Me.BefehlsListeEin.Text = "BefehlsListeEin"
        Me.BefehlsListeEin.UseVisualStyleBackColor = False
        '
        'DateiFW
        '
        Me.DateiFW.EnableRaisingEvents = True
        Me.DateiFW.Filter = "*.SVP"
        Me.DateiFW.NotifyFilter = System.IO.NotifyFilters.FileName
        Me.DateiFW.SynchronizingObject = Me
        '
        'VerzeichnisFWdwg
        '
        Me.VerzeichnisFWdwg.EnableRaisingEvents = True
        Me.VerzeichnisFWdwg.Filter = "*.DWG"
        Me.VerzeichnisFWdwg.NotifyFilter = System.IO.NotifyFilters.FileName
        Me.VerzeichnisFWdwg.SynchronizingObject = Me
        '
        'VerzeichnisFWdxf
        '
        Me.VerzeichnisFWdxf.EnableRaisingEvents = True
        Me.VerzeichnisFWdxf.Filter = "*.DXF"
        Me.VerzeichnisFWdxf.NotifyFilter = System.IO.NotifyFilters.FileName
        Me.VerzeichnisFWdxf.SynchronizingObject = Me
        '
        'TimerVer
        '
        '
        'Stapelverarbeitung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(768, 469)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 350)
        Me.Name = "Stapelverarbeitung"
        Me.Text = "Stapelverarbeitung"
        Me.mnuVerzeichnis.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.mnuInfoText.ResumeLayout(False)
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.SC2.Panel1.ResumeLayout(False)
        Me.SC2.Panel2.ResumeLayout(False)
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC2.ResumeLayout(False)
        Me.SC4.Panel1.ResumeLayout(False)
        Me.SC4.Panel2.ResumeLayout(False)
        CType(Me.SC4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC4.ResumeLayout(False)
        CType(Me.VerzeichnisListe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateiListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuDatei.ResumeLayout(False)
        Me.SC3.Panel1.ResumeLayout(False)
        Me.SC3.Panel1.PerformLayout()
        Me.SC3.Panel2.ResumeLayout(False)
        CType(Me.SC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC3.ResumeLayout(False)
        Me.mnuED.ResumeLayout(False)
        Me.mnuED.PerformLayout()
        CType(Me.BefehlsListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuBefehlsliste.ResumeLayout(False)
        Me.InfoPanel1.ResumeLayout(False)
        CType(Me.DateiFW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VerzeichnisFWdwg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VerzeichnisFWdxf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Editor As TextBox
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents InfoListe As ListBox
    Friend WithEvents TT As ToolTip
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents SC2 As SplitContainer
    Friend WithEvents PB1 As ToolStripProgressBar
    Friend WithEvents mnuVerzeichnis As ContextMenuStrip
    Friend WithEvents mnuVerzeichnisWählen As ToolStripMenuItem
    Friend WithEvents mnuVerzeichnisÖffnen As ToolStripMenuItem
    Friend WithEvents SC3 As SplitContainer
    Friend WithEvents mnuTsStart As ToolStripButton
    Friend WithEvents mnuTsStop As ToolStripButton
    Friend WithEvents mnuDatei As ContextMenuStrip
    Friend WithEvents mnuDateiNeu As ToolStripMenuItem
    Friend WithEvents mnuDateiUmbenennen As ToolStripMenuItem
    Friend WithEvents mnuDateiLöschen As ToolStripMenuItem
    Friend WithEvents DateiFW As System.IO.FileSystemWatcher
    Friend WithEvents VerzeichnisFWdwg As System.IO.FileSystemWatcher
    Friend WithEvents SC4 As SplitContainer
    Friend WithEvents BefehlsListe As DataGridView
    Friend WithEvents VerzeichnisS1 As ToolStripSeparator
    Friend WithEvents mnuVerzeichnisNamen As ToolStripMenuItem
    Public WithEvents BefehlsSpalteAus As CheckBox
    Public WithEvents BefehlsListeEin As CheckBox
    Friend WithEvents DateiListe As DataGridView
    Friend WithEvents mnuDateiKopieren As ToolStripMenuItem
    Friend WithEvents mnuDatei1 As ToolStripSeparator
    Friend WithEvents mnuDateiVerzeichnisÖffnen As ToolStripMenuItem
    Friend WithEvents VerzeichnisListe As DataGridView
    Friend WithEvents SP1 As DataGridViewTextBoxColumn
    Friend WithEvents SP2 As DataGridViewTextBoxColumn
    Friend WithEvents mnuInfoText As ContextMenuStrip
    Friend WithEvents mnuInfoTextLöschen As ToolStripMenuItem
    Friend WithEvents InfoPanel1 As Panel
    Friend WithEvents BLBZ As DataGridViewTextBoxColumn
    Friend WithEvents BLBS As DataGridViewTextBoxColumn
    Friend WithEvents VerSP1 As DataGridViewTextBoxColumn
    Friend WithEvents VerSP2 As DataGridViewTextBoxColumn
    Friend WithEvents VerzeichnisFWdxf As IO.FileSystemWatcher
    Friend WithEvents mnuVerzeichnisStart As ToolStripMenuItem
    Friend WithEvents mnuVerzeichnisDateiÖffnen As ToolStripMenuItem
    Friend WithEvents VerzeichnisS2 As ToolStripSeparator
    Public WithEvents ÜberschriftenEin As CheckBox
    Friend WithEvents EditorÜberschrift As Label
    Friend WithEvents TimerVer As Timer
    Friend WithEvents mnuED As ToolStrip
    Friend WithEvents mnuEDmarkText As ToolStripButton
    Friend WithEvents mnuEDmarkZeile As ToolStripButton
    Friend WithEvents mnuBefehlsliste As ContextMenuStrip
    Friend WithEvents mnuBefehlslisteTextInEditor As ToolStripMenuItem
    Friend WithEvents InfoListeÜberschrift As Label
End Class
