<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElementeReduzieren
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElementeReduzieren))
        Me.DoppelteLinienEntfernen = New System.Windows.Forms.CheckBox()
        Me.DoppelteBögenEntfernen = New System.Windows.Forms.CheckBox()
        Me.DoppelteKreiseEntfernen = New System.Windows.Forms.CheckBox()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.Tab2D = New System.Windows.Forms.TabPage()
        Me.LinienEntfernenKleinerWert = New System.Windows.Forms.NumericUpDown()
        Me.LinienEntfernenKleiner = New System.Windows.Forms.CheckBox()
        Me.Tab3D = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SolidsGröße = New System.Windows.Forms.NumericUpDown()
        Me.SolidsGrößeLöschen = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SolidsVolumen = New System.Windows.Forms.NumericUpDown()
        Me.SolidsVolumenLöschen = New System.Windows.Forms.CheckBox()
        Me.TabBlock = New System.Windows.Forms.TabPage()
        Me.BlockAuflösen = New System.Windows.Forms.RadioButton()
        Me.BlockLöschen = New System.Windows.Forms.RadioButton()
        Me.BlockText = New System.Windows.Forms.Label()
        Me.InfoLöschen = New System.Windows.Forms.Button()
        Me.Info = New System.Windows.Forms.ListBox()
        Me.OP2D = New System.Windows.Forms.Panel()
        Me.GenW = New System.Windows.Forms.NumericUpDown()
        Me.GenT = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.PB = New System.Windows.Forms.ToolStripProgressBar()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.Tab2D.SuspendLayout()
        CType(Me.LinienEntfernenKleinerWert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab3D.SuspendLayout()
        CType(Me.SolidsGröße, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SolidsVolumen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBlock.SuspendLayout()
        Me.OP2D.SuspendLayout()
        CType(Me.GenW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'DoppelteLinienEntfernen
        '
        Me.DoppelteLinienEntfernen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DoppelteLinienEntfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DoppelteLinienEntfernen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoppelteLinienEntfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoppelteLinienEntfernen.Location = New System.Drawing.Point(4, 7)
        Me.DoppelteLinienEntfernen.Margin = New System.Windows.Forms.Padding(1)
        Me.DoppelteLinienEntfernen.Name = "DoppelteLinienEntfernen"
        Me.DoppelteLinienEntfernen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.DoppelteLinienEntfernen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DoppelteLinienEntfernen.Size = New System.Drawing.Size(274, 20)
        Me.DoppelteLinienEntfernen.TabIndex = 25
        Me.DoppelteLinienEntfernen.TabStop = False
        Me.DoppelteLinienEntfernen.Text = "DoppelteLinienEntfernen"
        Me.DoppelteLinienEntfernen.UseVisualStyleBackColor = False
        '
        'DoppelteBögenEntfernen
        '
        Me.DoppelteBögenEntfernen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DoppelteBögenEntfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DoppelteBögenEntfernen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoppelteBögenEntfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoppelteBögenEntfernen.Location = New System.Drawing.Point(4, 59)
        Me.DoppelteBögenEntfernen.Margin = New System.Windows.Forms.Padding(1)
        Me.DoppelteBögenEntfernen.Name = "DoppelteBögenEntfernen"
        Me.DoppelteBögenEntfernen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.DoppelteBögenEntfernen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DoppelteBögenEntfernen.Size = New System.Drawing.Size(274, 20)
        Me.DoppelteBögenEntfernen.TabIndex = 26
        Me.DoppelteBögenEntfernen.TabStop = False
        Me.DoppelteBögenEntfernen.Text = "DoppelteBögenEntfernen"
        Me.DoppelteBögenEntfernen.UseVisualStyleBackColor = False
        '
        'DoppelteKreiseEntfernen
        '
        Me.DoppelteKreiseEntfernen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DoppelteKreiseEntfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DoppelteKreiseEntfernen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DoppelteKreiseEntfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DoppelteKreiseEntfernen.Location = New System.Drawing.Point(4, 85)
        Me.DoppelteKreiseEntfernen.Margin = New System.Windows.Forms.Padding(1)
        Me.DoppelteKreiseEntfernen.Name = "DoppelteKreiseEntfernen"
        Me.DoppelteKreiseEntfernen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.DoppelteKreiseEntfernen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DoppelteKreiseEntfernen.Size = New System.Drawing.Size(274, 20)
        Me.DoppelteKreiseEntfernen.TabIndex = 27
        Me.DoppelteKreiseEntfernen.TabStop = False
        Me.DoppelteKreiseEntfernen.Text = "DoppelteKreiseEntfernen"
        Me.DoppelteKreiseEntfernen.UseVisualStyleBackColor = False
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
        Me.SC1.Panel1.Controls.Add(Me.Tab)
        Me.SC1.Panel1.Padding = New System.Windows.Forms.Padding(5)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoLöschen)
        Me.SC1.Panel2.Controls.Add(Me.Info)
        Me.SC1.Panel2.Controls.Add(Me.OP2D)
        Me.SC1.Size = New System.Drawing.Size(845, 431)
        Me.SC1.SplitterDistance = 300
        Me.SC1.TabIndex = 32
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.Tab2D)
        Me.Tab.Controls.Add(Me.Tab3D)
        Me.Tab.Controls.Add(Me.TabBlock)
        Me.Tab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab.Location = New System.Drawing.Point(5, 5)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(290, 421)
        Me.Tab.TabIndex = 34
        '
        'Tab2D
        '
        Me.Tab2D.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Tab2D.Controls.Add(Me.DoppelteKreiseEntfernen)
        Me.Tab2D.Controls.Add(Me.DoppelteBögenEntfernen)
        Me.Tab2D.Controls.Add(Me.DoppelteLinienEntfernen)
        Me.Tab2D.Controls.Add(Me.LinienEntfernenKleinerWert)
        Me.Tab2D.Controls.Add(Me.LinienEntfernenKleiner)
        Me.Tab2D.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Tab2D.Location = New System.Drawing.Point(4, 22)
        Me.Tab2D.Name = "Tab2D"
        Me.Tab2D.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab2D.Size = New System.Drawing.Size(282, 395)
        Me.Tab2D.TabIndex = 0
        Me.Tab2D.Text = "Tab2D"
        '
        'LinienEntfernenKleinerWert
        '
        Me.LinienEntfernenKleinerWert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinienEntfernenKleinerWert.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LinienEntfernenKleinerWert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinienEntfernenKleinerWert.DecimalPlaces = 5
        Me.LinienEntfernenKleinerWert.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.LinienEntfernenKleinerWert.Location = New System.Drawing.Point(212, 35)
        Me.LinienEntfernenKleinerWert.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.LinienEntfernenKleinerWert.Name = "LinienEntfernenKleinerWert"
        Me.LinienEntfernenKleinerWert.Size = New System.Drawing.Size(65, 16)
        Me.LinienEntfernenKleinerWert.TabIndex = 30
        '
        'LinienEntfernenKleiner
        '
        Me.LinienEntfernenKleiner.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinienEntfernenKleiner.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LinienEntfernenKleiner.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinienEntfernenKleiner.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LinienEntfernenKleiner.Location = New System.Drawing.Point(4, 33)
        Me.LinienEntfernenKleiner.Margin = New System.Windows.Forms.Padding(1)
        Me.LinienEntfernenKleiner.Name = "LinienEntfernenKleiner"
        Me.LinienEntfernenKleiner.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LinienEntfernenKleiner.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LinienEntfernenKleiner.Size = New System.Drawing.Size(274, 20)
        Me.LinienEntfernenKleiner.TabIndex = 29
        Me.LinienEntfernenKleiner.TabStop = False
        Me.LinienEntfernenKleiner.Text = "LinienEntfernenKleiner"
        Me.LinienEntfernenKleiner.UseVisualStyleBackColor = False
        '
        'Tab3D
        '
        Me.Tab3D.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Tab3D.Controls.Add(Me.Label2)
        Me.Tab3D.Controls.Add(Me.SolidsGröße)
        Me.Tab3D.Controls.Add(Me.SolidsGrößeLöschen)
        Me.Tab3D.Controls.Add(Me.Label1)
        Me.Tab3D.Controls.Add(Me.SolidsVolumen)
        Me.Tab3D.Controls.Add(Me.SolidsVolumenLöschen)
        Me.Tab3D.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Tab3D.Location = New System.Drawing.Point(4, 22)
        Me.Tab3D.Name = "Tab3D"
        Me.Tab3D.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab3D.Size = New System.Drawing.Size(282, 111)
        Me.Tab3D.TabIndex = 1
        Me.Tab3D.Text = "Tab3D"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(253, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "mm"
        '
        'SolidsGröße
        '
        Me.SolidsGröße.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SolidsGröße.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SolidsGröße.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SolidsGröße.Location = New System.Drawing.Point(171, 79)
        Me.SolidsGröße.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.SolidsGröße.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SolidsGröße.Name = "SolidsGröße"
        Me.SolidsGröße.Size = New System.Drawing.Size(76, 16)
        Me.SolidsGröße.TabIndex = 37
        Me.SolidsGröße.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SolidsGröße.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'SolidsGrößeLöschen
        '
        Me.SolidsGrößeLöschen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SolidsGrößeLöschen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SolidsGrößeLöschen.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SolidsGrößeLöschen.Checked = True
        Me.SolidsGrößeLöschen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SolidsGrößeLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SolidsGrößeLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SolidsGrößeLöschen.Location = New System.Drawing.Point(4, 62)
        Me.SolidsGrößeLöschen.Margin = New System.Windows.Forms.Padding(1)
        Me.SolidsGrößeLöschen.Name = "SolidsGrößeLöschen"
        Me.SolidsGrößeLöschen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SolidsGrößeLöschen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SolidsGrößeLöschen.Size = New System.Drawing.Size(274, 35)
        Me.SolidsGrößeLöschen.TabIndex = 36
        Me.SolidsGrößeLöschen.TabStop = False
        Me.SolidsGrößeLöschen.Text = "SolidsGrößeLöschen"
        Me.SolidsGrößeLöschen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SolidsGrößeLöschen.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(250, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "mm³"
        '
        'SolidsVolumen
        '
        Me.SolidsVolumen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SolidsVolumen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SolidsVolumen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SolidsVolumen.Location = New System.Drawing.Point(171, 31)
        Me.SolidsVolumen.Maximum = New Decimal(New Integer() {100000000, 0, 0, 0})
        Me.SolidsVolumen.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SolidsVolumen.Name = "SolidsVolumen"
        Me.SolidsVolumen.Size = New System.Drawing.Size(76, 16)
        Me.SolidsVolumen.TabIndex = 32
        Me.SolidsVolumen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SolidsVolumen.Value = New Decimal(New Integer() {300000, 0, 0, 0})
        '
        'SolidsVolumenLöschen
        '
        Me.SolidsVolumenLöschen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SolidsVolumenLöschen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SolidsVolumenLöschen.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SolidsVolumenLöschen.Checked = True
        Me.SolidsVolumenLöschen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SolidsVolumenLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SolidsVolumenLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SolidsVolumenLöschen.Location = New System.Drawing.Point(4, 14)
        Me.SolidsVolumenLöschen.Margin = New System.Windows.Forms.Padding(1)
        Me.SolidsVolumenLöschen.Name = "SolidsVolumenLöschen"
        Me.SolidsVolumenLöschen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SolidsVolumenLöschen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SolidsVolumenLöschen.Size = New System.Drawing.Size(274, 35)
        Me.SolidsVolumenLöschen.TabIndex = 35
        Me.SolidsVolumenLöschen.TabStop = False
        Me.SolidsVolumenLöschen.Text = "SolidsVolumenLöschen"
        Me.SolidsVolumenLöschen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SolidsVolumenLöschen.UseVisualStyleBackColor = False
        '
        'TabBlock
        '
        Me.TabBlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabBlock.Controls.Add(Me.BlockAuflösen)
        Me.TabBlock.Controls.Add(Me.BlockLöschen)
        Me.TabBlock.Controls.Add(Me.BlockText)
        Me.TabBlock.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabBlock.Location = New System.Drawing.Point(4, 22)
        Me.TabBlock.Name = "TabBlock"
        Me.TabBlock.Padding = New System.Windows.Forms.Padding(3)
        Me.TabBlock.Size = New System.Drawing.Size(282, 111)
        Me.TabBlock.TabIndex = 2
        Me.TabBlock.Text = "TabBlock"
        '
        'BlockAuflösen
        '
        Me.BlockAuflösen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlockAuflösen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BlockAuflösen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BlockAuflösen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BlockAuflösen.FlatAppearance.BorderSize = 0
        Me.BlockAuflösen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BlockAuflösen.Location = New System.Drawing.Point(51, 58)
        Me.BlockAuflösen.Margin = New System.Windows.Forms.Padding(0)
        Me.BlockAuflösen.Name = "BlockAuflösen"
        Me.BlockAuflösen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BlockAuflösen.Size = New System.Drawing.Size(228, 17)
        Me.BlockAuflösen.TabIndex = 36
        Me.BlockAuflösen.Text = "BlockAuflösen"
        Me.BlockAuflösen.UseVisualStyleBackColor = False
        '
        'BlockLöschen
        '
        Me.BlockLöschen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlockLöschen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BlockLöschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BlockLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BlockLöschen.FlatAppearance.BorderSize = 0
        Me.BlockLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BlockLöschen.Location = New System.Drawing.Point(50, 33)
        Me.BlockLöschen.Margin = New System.Windows.Forms.Padding(0)
        Me.BlockLöschen.Name = "BlockLöschen"
        Me.BlockLöschen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BlockLöschen.Size = New System.Drawing.Size(228, 17)
        Me.BlockLöschen.TabIndex = 35
        Me.BlockLöschen.Text = "BlockLöschen"
        Me.BlockLöschen.UseVisualStyleBackColor = False
        '
        'BlockText
        '
        Me.BlockText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BlockText.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BlockText.Location = New System.Drawing.Point(4, 8)
        Me.BlockText.Name = "BlockText"
        Me.BlockText.Size = New System.Drawing.Size(274, 17)
        Me.BlockText.TabIndex = 34
        Me.BlockText.Text = "BlockText"
        '
        'InfoLöschen
        '
        Me.InfoLöschen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoLöschen.BackColor = System.Drawing.Color.White
        Me.InfoLöschen.BackgroundImage = My.Resources.Resources.mnuTsAus
        Me.InfoLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoLöschen.FlatAppearance.BorderSize = 0
        Me.InfoLöschen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Red
        Me.InfoLöschen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.InfoLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InfoLöschen.Location = New System.Drawing.Point(522, 0)
        Me.InfoLöschen.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoLöschen.Name = "InfoLöschen"
        Me.InfoLöschen.Size = New System.Drawing.Size(18, 18)
        Me.InfoLöschen.TabIndex = 78
        Me.InfoLöschen.UseVisualStyleBackColor = False
        '
        'Info
        '
        Me.Info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Info.Cursor = System.Windows.Forms.Cursors.Default
        Me.Info.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Info.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info.FormattingEnabled = True
        Me.Info.HorizontalScrollbar = True
        Me.Info.ItemHeight = 11
        Me.Info.Location = New System.Drawing.Point(0, 0)
        Me.Info.Margin = New System.Windows.Forms.Padding(0)
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(541, 397)
        Me.Info.TabIndex = 76
        '
        'OP2D
        '
        Me.OP2D.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.OP2D.Controls.Add(Me.GenW)
        Me.OP2D.Controls.Add(Me.GenT)
        Me.OP2D.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.OP2D.Location = New System.Drawing.Point(0, 397)
        Me.OP2D.Name = "OP2D"
        Me.OP2D.Size = New System.Drawing.Size(541, 34)
        Me.OP2D.TabIndex = 77
        '
        'GenW
        '
        Me.GenW.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GenW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GenW.Location = New System.Drawing.Point(467, 10)
        Me.GenW.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.GenW.Name = "GenW"
        Me.GenW.Size = New System.Drawing.Size(63, 16)
        Me.GenW.TabIndex = 0
        Me.GenW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GenT
        '
        Me.GenT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GenT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GenT.Location = New System.Drawing.Point(5, 7)
        Me.GenT.Name = "GenT"
        Me.GenT.Size = New System.Drawing.Size(529, 20)
        Me.GenT.TabIndex = 1
        Me.GenT.Text = "GenT"
        Me.GenT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTS
        '
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsOK, Me.PB, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin})
        Me.mnuTS.Location = New System.Drawing.Point(0, 431)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(845, 25)
        Me.mnuTS.Stretch = True
        Me.mnuTS.TabIndex = 76
        '
        'mnuTsErw
        '
        Me.mnuTsErw.AutoSize = False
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
        Me.mnuTsFix.AutoSize = False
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
        Me.mnuTsOK.Text = "OK"
        '
        'PB
        '
        Me.PB.AutoSize = False
        Me.PB.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(280, 15)
        Me.PB.Step = 1
        Me.PB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.AutoSize = False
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
        Me.mnuTsHilf.AutoSize = False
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
        Me.mnuTsMin.AutoSize = False
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
        '
        'TT
        '
        Me.TT.IsBalloon = True
        '
        'ElementeReduzieren
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(845, 456)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElementeReduzieren"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ElementeReduzieren"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Tab.ResumeLayout(False)
        Me.Tab2D.ResumeLayout(False)
        CType(Me.LinienEntfernenKleinerWert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab3D.ResumeLayout(False)
        Me.Tab3D.PerformLayout()
        CType(Me.SolidsGröße, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SolidsVolumen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBlock.ResumeLayout(False)
        Me.OP2D.ResumeLayout(False)
        CType(Me.GenW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents DoppelteLinienEntfernen As Windows.Forms.CheckBox
    Public WithEvents DoppelteBögenEntfernen As Windows.Forms.CheckBox
    Public WithEvents DoppelteKreiseEntfernen As Windows.Forms.CheckBox
    Public WithEvents mnuTS As Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As Windows.Forms.ToolStripButton
    Friend WithEvents PB As Windows.Forms.ToolStripProgressBar
    Friend WithEvents Info As Windows.Forms.ListBox
    Public WithEvents SC1 As Windows.Forms.SplitContainer
    Public WithEvents mnuTsOK As Windows.Forms.ToolStripButton
    Friend WithEvents GenW As Windows.Forms.NumericUpDown
    Friend WithEvents GenT As Windows.Forms.Label
    Friend WithEvents TT As Windows.Forms.ToolTip
    Friend WithEvents OP2D As System.Windows.Forms.Panel
    Public WithEvents LinienEntfernenKleiner As Windows.Forms.CheckBox
    Friend WithEvents LinienEntfernenKleinerWert As Windows.Forms.NumericUpDown
    Friend WithEvents SolidsVolumen As Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents Tab2D As System.Windows.Forms.TabPage
    Friend WithEvents Tab3D As System.Windows.Forms.TabPage
    Public WithEvents SolidsVolumenLöschen As Windows.Forms.CheckBox
    Friend WithEvents TabBlock As System.Windows.Forms.TabPage
    Friend WithEvents InfoLöschen As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SolidsGröße As Windows.Forms.NumericUpDown
    Public WithEvents SolidsGrößeLöschen As Windows.Forms.CheckBox
    Friend WithEvents BlockText As System.Windows.Forms.Label
    Public WithEvents BlockAuflösen As Windows.Forms.RadioButton
    Public WithEvents BlockLöschen As Windows.Forms.RadioButton
End Class
