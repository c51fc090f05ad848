<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TaEm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TaEm))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.TTI = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuText = New System.Windows.Forms.ToolStripLabel()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTSVorlageListe = New System.Windows.Forms.ToolStripComboBox()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.B = New System.Windows.Forms.PictureBox()
        Me.mnuListeMenü = New System.Windows.Forms.ToolStrip()
        Me.MnuÖffnen = New System.Windows.Forms.ToolStripButton()
        Me.WMFöffnen = New System.Windows.Forms.ToolStripButton()
        Me.DwgÖffnen = New System.Windows.Forms.ToolStripButton()
        Me.mnuLöschen = New System.Windows.Forms.ToolStripButton()
        Me.mnuHilfe = New System.Windows.Forms.ToolStripButton()
        Me.mnuDownload = New System.Windows.Forms.ToolStripButton()
        Me.mnuPfad = New System.Windows.Forms.ToolStripButton()
        Me.mnuListe = New System.Windows.Forms.DataGridView()
        Me.SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tooltipwahl = New System.Windows.Forms.Panel()
        Me.TooltipWahl3 = New System.Windows.Forms.RadioButton()
        Me.BildmarkierungEin = New System.Windows.Forms.CheckBox()
        Me.TooltipWahl2 = New System.Windows.Forms.RadioButton()
        Me.TooltipWahl0 = New System.Windows.Forms.RadioButton()
        Me.HinterGrundFarbe = New System.Windows.Forms.TrackBar()
        Me.TooltipWahl1 = New System.Windows.Forms.RadioButton()
        Me.HinterGrundFarbeT = New System.Windows.Forms.Label()
        Me.mnuPmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.B, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuListeMenü.SuspendLayout()
        CType(Me.mnuListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tooltipwahl.SuspendLayout()
        CType(Me.HinterGrundFarbe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ShowAlways = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.UseAnimation = False
        Me.TT.UseFading = False
        '
        'TTI
        '
        Me.TTI.IsBalloon = True
        Me.TTI.ShowAlways = True
        Me.TTI.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TTI.ToolTipTitle = "Info"
        Me.TTI.UseAnimation = False
        Me.TTI.UseFading = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuText, Me.mnuTsMin, Me.mnuTSVorlageListe})
        Me.mnuTS.Location = New System.Drawing.Point(0, 573)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(890, 25)
        Me.mnuTS.Stretch = True
        Me.mnuTS.TabIndex = 3
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Padding = New System.Windows.Forms.Padding(1)
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 23)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Padding = New System.Windows.Forms.Padding(1)
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 23)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Padding = New System.Windows.Forms.Padding(1)
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 23)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Padding = New System.Windows.Forms.Padding(1)
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 23)
        '
        'mnuText
        '
        Me.mnuText.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.mnuText.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuText.Name = "mnuText"
        Me.mnuText.Padding = New System.Windows.Forms.Padding(1)
        Me.mnuText.Size = New System.Drawing.Size(59, 23)
        Me.mnuText.Text = "mnuText"
        Me.mnuText.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(1)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Padding = New System.Windows.Forms.Padding(1)
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 23)
        '
        'mnuTSVorlageListe
        '
        Me.mnuTSVorlageListe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTSVorlageListe.AutoSize = False
        Me.mnuTSVorlageListe.AutoToolTip = True
        Me.mnuTSVorlageListe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mnuTSVorlageListe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mnuTSVorlageListe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.mnuTSVorlageListe.ForeColor = System.Drawing.SystemColors.Highlight
        Me.mnuTSVorlageListe.MaxDropDownItems = 6
        Me.mnuTSVorlageListe.MaxLength = 30
        Me.mnuTSVorlageListe.Name = "mnuTSVorlageListe"
        Me.mnuTSVorlageListe.Size = New System.Drawing.Size(300, 23)
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Margin = New System.Windows.Forms.Padding(0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.B)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.mnuListeMenü)
        Me.SC1.Panel2.Controls.Add(Me.mnuListe)
        Me.SC1.Panel2.Controls.Add(Me.Tooltipwahl)
        Me.SC1.Size = New System.Drawing.Size(890, 573)
        Me.SC1.SplitterDistance = 344
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 80
        '
        'B
        '
        Me.B.BackColor = System.Drawing.Color.Silver
        Me.B.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B.Cursor = System.Windows.Forms.Cursors.Default
        Me.B.Dock = System.Windows.Forms.DockStyle.Fill
        Me.B.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B.Location = New System.Drawing.Point(0, 0)
        Me.B.Margin = New System.Windows.Forms.Padding(0)
        Me.B.Name = "B"
        Me.B.Size = New System.Drawing.Size(344, 573)
        Me.B.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.B.TabIndex = 1
        Me.B.TabStop = False
        '
        'mnuListeMenü
        '
        Me.mnuListeMenü.AutoSize = False
        Me.mnuListeMenü.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuListeMenü.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuListeMenü.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuListeMenü.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuListeMenü.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mnuListeMenü.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuÖffnen, Me.WMFöffnen, Me.DwgÖffnen, Me.mnuLöschen, Me.mnuHilfe, Me.mnuDownload, Me.mnuPfad})
        Me.mnuListeMenü.Location = New System.Drawing.Point(0, 367)
        Me.mnuListeMenü.Name = "mnuListeMenü"
        Me.mnuListeMenü.Size = New System.Drawing.Size(541, 40)
        Me.mnuListeMenü.Stretch = True
        Me.mnuListeMenü.TabIndex = 128
        '
        'MnuÖffnen
        '
        Me.MnuÖffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MnuÖffnen.Image = My.Resources.mnuTsEditor
        Me.MnuÖffnen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MnuÖffnen.Margin = New System.Windows.Forms.Padding(5, 5, 2, 5)
        Me.MnuÖffnen.Name = "MnuÖffnen"
        Me.MnuÖffnen.Size = New System.Drawing.Size(28, 30)
        Me.MnuÖffnen.Text = "MnuÖffnen"
        '
        'WMFöffnen
        '
        Me.WMFöffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.WMFöffnen.Image = My.Resources.mnuTsPaint
        Me.WMFöffnen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.WMFöffnen.Margin = New System.Windows.Forms.Padding(2, 5, 2, 5)
        Me.WMFöffnen.Name = "WMFöffnen"
        Me.WMFöffnen.Size = New System.Drawing.Size(28, 30)
        Me.WMFöffnen.Text = "WMFöffnen"
        '
        'DwgÖffnen
        '
        Me.DwgÖffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DwgÖffnen.Image = My.Resources.mnuTsDwg
        Me.DwgÖffnen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DwgÖffnen.Margin = New System.Windows.Forms.Padding(2, 5, 5, 5)
        Me.DwgÖffnen.Name = "DwgÖffnen"
        Me.DwgÖffnen.Size = New System.Drawing.Size(28, 30)
        Me.DwgÖffnen.Text = "DwgÖffnen"
        '
        'mnuLöschen
        '
        Me.mnuLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuLöschen.Image = My.Resources.mnuPV_loeschen
        Me.mnuLöschen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuLöschen.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuLöschen.Name = "mnuLöschen"
        Me.mnuLöschen.Size = New System.Drawing.Size(28, 30)
        Me.mnuLöschen.Text = "mnuLöschen"
        '
        'mnuHilfe
        '
        Me.mnuHilfe.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuHilfe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuHilfe.Image = My.Resources.mnuTsHi24l
        Me.mnuHilfe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuHilfe.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuHilfe.Name = "mnuHilfe"
        Me.mnuHilfe.Size = New System.Drawing.Size(28, 30)
        Me.mnuHilfe.Text = "mnuHilfe"
        '
        'mnuDownload
        '
        Me.mnuDownload.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuDownload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuDownload.Image = My.Resources.mnuTsOnlBib
        Me.mnuDownload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuDownload.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuDownload.Name = "mnuDownload"
        Me.mnuDownload.Size = New System.Drawing.Size(28, 30)
        Me.mnuDownload.Text = "mnuDownload"
        '
        'mnuPfad
        '
        Me.mnuPfad.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuPfad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuPfad.Image = My.Resources.mnuTsOpen
        Me.mnuPfad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuPfad.Margin = New System.Windows.Forms.Padding(5)
        Me.mnuPfad.Name = "mnuPfad"
        Me.mnuPfad.Size = New System.Drawing.Size(28, 30)
        Me.mnuPfad.Text = "mnuPfad"
        '
        'mnuListe
        '
        Me.mnuListe.AllowUserToAddRows = False
        Me.mnuListe.AllowUserToDeleteRows = False
        Me.mnuListe.AllowUserToResizeColumns = False
        Me.mnuListe.AllowUserToResizeRows = False
        Me.mnuListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.mnuListe.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.mnuListe.BackgroundColor = System.Drawing.SystemColors.Window
        Me.mnuListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mnuListe.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.mnuListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.mnuListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.mnuListe.ColumnHeadersVisible = False
        Me.mnuListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1})
        Me.mnuListe.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.mnuListe.DefaultCellStyle = DataGridViewCellStyle1
        Me.mnuListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mnuListe.GridColor = System.Drawing.SystemColors.Window
        Me.mnuListe.Location = New System.Drawing.Point(0, 0)
        Me.mnuListe.MultiSelect = False
        Me.mnuListe.Name = "mnuListe"
        Me.mnuListe.ReadOnly = True
        Me.mnuListe.RowHeadersVisible = False
        Me.mnuListe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.mnuListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.mnuListe.Size = New System.Drawing.Size(541, 407)
        Me.mnuListe.TabIndex = 127
        '
        'SP1
        '
        Me.SP1.HeaderText = "SP1"
        Me.SP1.Name = "SP1"
        Me.SP1.ReadOnly = True
        Me.SP1.ToolTipText = "fdgdfgfdg"
        Me.SP1.Width = 5
        '
        'Tooltipwahl
        '
        Me.Tooltipwahl.BackColor = System.Drawing.Color.Transparent
        Me.Tooltipwahl.Controls.Add(Me.TooltipWahl3)
        Me.Tooltipwahl.Controls.Add(Me.BildmarkierungEin)
        Me.Tooltipwahl.Controls.Add(Me.TooltipWahl2)
        Me.Tooltipwahl.Controls.Add(Me.TooltipWahl0)
        Me.Tooltipwahl.Controls.Add(Me.HinterGrundFarbe)
        Me.Tooltipwahl.Controls.Add(Me.TooltipWahl1)
        Me.Tooltipwahl.Controls.Add(Me.HinterGrundFarbeT)
        Me.Tooltipwahl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Tooltipwahl.Location = New System.Drawing.Point(0, 407)
        Me.Tooltipwahl.Name = "Tooltipwahl"
        Me.Tooltipwahl.Size = New System.Drawing.Size(541, 166)
        Me.Tooltipwahl.TabIndex = 126
        '
        'TooltipWahl3
        '
        Me.TooltipWahl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TooltipWahl3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TooltipWahl3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TooltipWahl3.FlatAppearance.BorderSize = 0
        Me.TooltipWahl3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TooltipWahl3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TooltipWahl3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TooltipWahl3.Location = New System.Drawing.Point(9, 74)
        Me.TooltipWahl3.Margin = New System.Windows.Forms.Padding(5)
        Me.TooltipWahl3.Name = "TooltipWahl3"
        Me.TooltipWahl3.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TooltipWahl3.Size = New System.Drawing.Size(522, 17)
        Me.TooltipWahl3.TabIndex = 124
        Me.TooltipWahl3.Tag = "3"
        Me.TooltipWahl3.Text = "TooltipWahl3"
        Me.TooltipWahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TooltipWahl3.UseMnemonic = False
        Me.TooltipWahl3.UseVisualStyleBackColor = False
        '
        'BildmarkierungEin
        '
        Me.BildmarkierungEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BildmarkierungEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BildmarkierungEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BildmarkierungEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BildmarkierungEin.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BildmarkierungEin.Location = New System.Drawing.Point(9, 8)
        Me.BildmarkierungEin.Margin = New System.Windows.Forms.Padding(5)
        Me.BildmarkierungEin.Name = "BildmarkierungEin"
        Me.BildmarkierungEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BildmarkierungEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BildmarkierungEin.Size = New System.Drawing.Size(522, 17)
        Me.BildmarkierungEin.TabIndex = 65
        Me.BildmarkierungEin.TabStop = False
        Me.BildmarkierungEin.Text = "BildmarkierungEin"
        Me.BildmarkierungEin.UseVisualStyleBackColor = False
        '
        'TooltipWahl2
        '
        Me.TooltipWahl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TooltipWahl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TooltipWahl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TooltipWahl2.FlatAppearance.BorderSize = 0
        Me.TooltipWahl2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TooltipWahl2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TooltipWahl2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TooltipWahl2.Location = New System.Drawing.Point(9, 30)
        Me.TooltipWahl2.Margin = New System.Windows.Forms.Padding(5)
        Me.TooltipWahl2.Name = "TooltipWahl2"
        Me.TooltipWahl2.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TooltipWahl2.Size = New System.Drawing.Size(522, 17)
        Me.TooltipWahl2.TabIndex = 69
        Me.TooltipWahl2.Tag = "2"
        Me.TooltipWahl2.Text = "TooltipWahl2"
        Me.TooltipWahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TooltipWahl2.UseMnemonic = False
        Me.TooltipWahl2.UseVisualStyleBackColor = False
        '
        'TooltipWahl0
        '
        Me.TooltipWahl0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TooltipWahl0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TooltipWahl0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TooltipWahl0.FlatAppearance.BorderSize = 0
        Me.TooltipWahl0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TooltipWahl0.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TooltipWahl0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TooltipWahl0.Location = New System.Drawing.Point(9, 52)
        Me.TooltipWahl0.Margin = New System.Windows.Forms.Padding(5)
        Me.TooltipWahl0.Name = "TooltipWahl0"
        Me.TooltipWahl0.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TooltipWahl0.Size = New System.Drawing.Size(522, 17)
        Me.TooltipWahl0.TabIndex = 59
        Me.TooltipWahl0.Tag = "0"
        Me.TooltipWahl0.Text = "TooltipWahl0"
        Me.TooltipWahl0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TooltipWahl0.UseMnemonic = False
        Me.TooltipWahl0.UseVisualStyleBackColor = False
        '
        'HinterGrundFarbe
        '
        Me.HinterGrundFarbe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HinterGrundFarbe.AutoSize = False
        Me.HinterGrundFarbe.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HinterGrundFarbe.LargeChange = 1
        Me.HinterGrundFarbe.Location = New System.Drawing.Point(9, 130)
        Me.HinterGrundFarbe.Margin = New System.Windows.Forms.Padding(0)
        Me.HinterGrundFarbe.Maximum = 255
        Me.HinterGrundFarbe.Name = "HinterGrundFarbe"
        Me.HinterGrundFarbe.Size = New System.Drawing.Size(522, 25)
        Me.HinterGrundFarbe.TabIndex = 17
        Me.HinterGrundFarbe.Value = 200
        '
        'TooltipWahl1
        '
        Me.TooltipWahl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TooltipWahl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TooltipWahl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TooltipWahl1.FlatAppearance.BorderSize = 0
        Me.TooltipWahl1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TooltipWahl1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TooltipWahl1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TooltipWahl1.Location = New System.Drawing.Point(9, 96)
        Me.TooltipWahl1.Margin = New System.Windows.Forms.Padding(5)
        Me.TooltipWahl1.Name = "TooltipWahl1"
        Me.TooltipWahl1.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TooltipWahl1.Size = New System.Drawing.Size(522, 17)
        Me.TooltipWahl1.TabIndex = 58
        Me.TooltipWahl1.Tag = "1"
        Me.TooltipWahl1.Text = "TooltipWahl1"
        Me.TooltipWahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.TooltipWahl1.UseMnemonic = False
        Me.TooltipWahl1.UseVisualStyleBackColor = False
        '
        'HinterGrundFarbeT
        '
        Me.HinterGrundFarbeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HinterGrundFarbeT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HinterGrundFarbeT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HinterGrundFarbeT.Location = New System.Drawing.Point(9, 118)
        Me.HinterGrundFarbeT.Name = "HinterGrundFarbeT"
        Me.HinterGrundFarbeT.Padding = New System.Windows.Forms.Padding(1)
        Me.HinterGrundFarbeT.Size = New System.Drawing.Size(522, 44)
        Me.HinterGrundFarbeT.TabIndex = 123
        Me.HinterGrundFarbeT.Text = "HinterGrundFarbeT"
        '
        'mnuPmenu
        '
        Me.mnuPmenu.AllowMerge = False
        Me.mnuPmenu.AutoClose = False
        Me.mnuPmenu.DropShadowEnabled = False
        Me.mnuPmenu.Name = "mnu"
        Me.mnuPmenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.mnuPmenu.ShowItemToolTips = False
        Me.mnuPmenu.Size = New System.Drawing.Size(61, 4)
        '
        'TaEm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ClientSize = New System.Drawing.Size(890, 598)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(350, 200)
        Me.Name = "TaEm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MoTb"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.B, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuListeMenü.ResumeLayout(False)
        Me.mnuListeMenü.PerformLayout()
        CType(Me.mnuListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tooltipwahl.ResumeLayout(False)
        CType(Me.HinterGrundFarbe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents TT As ToolTip
    Friend WithEvents mnuEinstellungen As ToolStripMenuItem
    Public WithEvents TTI As ToolTip
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents mnuText As ToolStripLabel
    Public WithEvents B As PictureBox
    Friend WithEvents mnuTSVorlageListe As ToolStripComboBox
    Public WithEvents mnuPmenu As ContextMenuStrip
    Friend WithEvents TooltipWahl2 As RadioButton
    Public WithEvents BildmarkierungEin As CheckBox
    Friend WithEvents TooltipWahl0 As RadioButton
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents ColorDialog2 As ColorDialog
    Friend WithEvents Tooltipwahl As Panel
    Friend WithEvents HinterGrundFarbe As TrackBar
    Friend WithEvents HinterGrundFarbeT As Label
    Friend WithEvents TooltipWahl3 As RadioButton
    Public WithEvents TooltipWahl1 As RadioButton
    Friend WithEvents SP1 As DataGridViewTextBoxColumn
    Public WithEvents mnuListe As DataGridView
    Public WithEvents mnuListeMenü As ToolStrip
    Friend WithEvents MnuÖffnen As ToolStripButton
    Friend WithEvents WMFöffnen As ToolStripButton
    Friend WithEvents mnuLöschen As ToolStripButton
    Friend WithEvents mnuHilfe As ToolStripButton
    Friend WithEvents mnuDownload As ToolStripButton
    Friend WithEvents mnuPfad As ToolStripButton
    Friend WithEvents DwgÖffnen As ToolStripButton
End Class
