<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Rahmen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Rahmen))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Op_1 = New System.Windows.Forms.CheckBox()
        Me.OP_2 = New System.Windows.Forms.CheckBox()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.SC2 = New System.Windows.Forms.SplitContainer()
        Me.Anzeige_0 = New System.Windows.Forms.PictureBox()
        Me.Anzeige_1 = New System.Windows.Forms.PictureBox()
        Me.Anzeige_2 = New System.Windows.Forms.PictureBox()
        Me.Hinweis = New System.Windows.Forms.Label()
        Me.L0 = New System.Windows.Forms.DataGridView()
        Me.L0_BEZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L0_DNA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L0_DPF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CM0 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CM0_ZeichnungÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.CM0_VerzeichnissÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CM0_ZeichnungLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.L1 = New System.Windows.Forms.DataGridView()
        Me.L1_BEZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_DNA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L1_DPF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CM1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CM1_ZeichnungÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.CM1_VerzeichnissÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CM1_ZeichnungLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.L2_BEZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L2_DNA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L2_DPF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CM2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CM2_ZeichnungÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.CM2_VerzeichnissÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CM2_ZeichnungLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatenEdit = New System.Windows.Forms.Button()
        Me.OP_aktuall = New System.Windows.Forms.Button()
        Me.OP_5 = New System.Windows.Forms.CheckBox()
        Me.PT = New System.Windows.Forms.ComboBox()
        Me.PS = New System.Windows.Forms.ComboBox()
        Me.PN = New System.Windows.Forms.ComboBox()
        Me.OP_4 = New System.Windows.Forms.CheckBox()
        Me.SkalierungButton = New System.Windows.Forms.Button()
        Me.PTT = New System.Windows.Forms.Label()
        Me.PST = New System.Windows.Forms.Label()
        Me.PNT = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAktu = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFehler = New System.Windows.Forms.ToolStripLabel()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsLayListe = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnuTSRahmenDeaktivieren = New System.Windows.Forms.ToolStripButton()
        Me.mnuTSRahmenAktivieren = New System.Windows.Forms.ToolStripButton()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC2.Panel1.SuspendLayout()
        Me.SC2.Panel2.SuspendLayout()
        Me.SC2.SuspendLayout()
        CType(Me.Anzeige_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Anzeige_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Anzeige_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CM0.SuspendLayout()
        CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CM1.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CM2.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Op_1
        '
        Me.Op_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Op_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Op_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Op_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Op_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Op_1.Location = New System.Drawing.Point(5, 177)
        Me.Op_1.Name = "Op_1"
        Me.Op_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Op_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Op_1.Size = New System.Drawing.Size(360, 20)
        Me.Op_1.TabIndex = 26
        Me.Op_1.TabStop = False
        Me.Op_1.Text = "OP_1"
        Me.Op_1.UseVisualStyleBackColor = False
        '
        'OP_2
        '
        Me.OP_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_2.Location = New System.Drawing.Point(5, 205)
        Me.OP_2.Name = "OP_2"
        Me.OP_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_2.Size = New System.Drawing.Size(360, 20)
        Me.OP_2.TabIndex = 33
        Me.OP_2.TabStop = False
        Me.OP_2.Text = "OP_2"
        Me.OP_2.UseVisualStyleBackColor = False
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.SC2)
        Me.SC1.Panel1.Controls.Add(Me.DatenEdit)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.OP_aktuall)
        Me.SC1.Panel2.Controls.Add(Me.OP_5)
        Me.SC1.Panel2.Controls.Add(Me.Op_1)
        Me.SC1.Panel2.Controls.Add(Me.PT)
        Me.SC1.Panel2.Controls.Add(Me.PS)
        Me.SC1.Panel2.Controls.Add(Me.PN)
        Me.SC1.Panel2.Controls.Add(Me.OP_4)
        Me.SC1.Panel2.Controls.Add(Me.SkalierungButton)
        Me.SC1.Panel2.Controls.Add(Me.OP_2)
        Me.SC1.Panel2.Controls.Add(Me.PTT)
        Me.SC1.Panel2.Controls.Add(Me.PST)
        Me.SC1.Panel2.Controls.Add(Me.PNT)
        Me.SC1.Size = New System.Drawing.Size(832, 462)
        Me.SC1.SplitterDistance = 458
        Me.SC1.TabIndex = 79
        '
        'SC2
        '
        Me.SC2.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC2.Location = New System.Drawing.Point(0, 0)
        Me.SC2.Name = "SC2"
        '
        'SC2.Panel1
        '
        Me.SC2.Panel1.Controls.Add(Me.Anzeige_0)
        Me.SC2.Panel1.Controls.Add(Me.Anzeige_1)
        Me.SC2.Panel1.Controls.Add(Me.Anzeige_2)
        Me.SC2.Panel1.Controls.Add(Me.Hinweis)
        '
        'SC2.Panel2
        '
        Me.SC2.Panel2.Controls.Add(Me.L0)
        Me.SC2.Panel2.Controls.Add(Me.L1)
        Me.SC2.Panel2.Controls.Add(Me.L2)
        Me.SC2.Size = New System.Drawing.Size(458, 431)
        Me.SC2.SplitterDistance = 152
        Me.SC2.TabIndex = 47
        '
        'Anzeige_0
        '
        Me.Anzeige_0.BackColor = System.Drawing.Color.Black
        Me.Anzeige_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Anzeige_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Anzeige_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Anzeige_0.ImageLocation = ""
        Me.Anzeige_0.Location = New System.Drawing.Point(0, 0)
        Me.Anzeige_0.Margin = New System.Windows.Forms.Padding(0)
        Me.Anzeige_0.Name = "Anzeige_0"
        Me.Anzeige_0.Size = New System.Drawing.Size(152, 303)
        Me.Anzeige_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Anzeige_0.TabIndex = 34
        Me.Anzeige_0.TabStop = False
        Me.Anzeige_0.Visible = False
        '
        'Anzeige_1
        '
        Me.Anzeige_1.BackColor = System.Drawing.Color.Black
        Me.Anzeige_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Anzeige_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Anzeige_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Anzeige_1.Location = New System.Drawing.Point(0, 303)
        Me.Anzeige_1.Margin = New System.Windows.Forms.Padding(6)
        Me.Anzeige_1.Name = "Anzeige_1"
        Me.Anzeige_1.Size = New System.Drawing.Size(152, 78)
        Me.Anzeige_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Anzeige_1.TabIndex = 35
        Me.Anzeige_1.TabStop = False
        Me.Anzeige_1.Visible = False
        '
        'Anzeige_2
        '
        Me.Anzeige_2.BackColor = System.Drawing.Color.Black
        Me.Anzeige_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Anzeige_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Anzeige_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Anzeige_2.Location = New System.Drawing.Point(0, 381)
        Me.Anzeige_2.Margin = New System.Windows.Forms.Padding(6)
        Me.Anzeige_2.Name = "Anzeige_2"
        Me.Anzeige_2.Size = New System.Drawing.Size(152, 50)
        Me.Anzeige_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Anzeige_2.TabIndex = 36
        Me.Anzeige_2.TabStop = False
        Me.Anzeige_2.Visible = False
        '
        'Hinweis
        '
        Me.Hinweis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Hinweis.BackColor = System.Drawing.Color.White
        Me.Hinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hinweis.Location = New System.Drawing.Point(3, 4)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Size = New System.Drawing.Size(146, 65)
        Me.Hinweis.TabIndex = 37
        Me.Hinweis.Text = "Hinweis"
        Me.Hinweis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L0
        '
        Me.L0.AllowUserToAddRows = False
        Me.L0.AllowUserToDeleteRows = False
        Me.L0.AllowUserToResizeColumns = False
        Me.L0.AllowUserToResizeRows = False
        Me.L0.BackgroundColor = System.Drawing.Color.White
        Me.L0.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.L0.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L0.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.L0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L0.ColumnHeadersVisible = False
        Me.L0.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L0_BEZ, Me.L0_DNA, Me.L0_DPF})
        Me.L0.ContextMenuStrip = Me.CM0
        Me.L0.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L0.DefaultCellStyle = DataGridViewCellStyle4
        Me.L0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L0.GridColor = System.Drawing.Color.White
        Me.L0.Location = New System.Drawing.Point(0, 0)
        Me.L0.MultiSelect = False
        Me.L0.Name = "L0"
        Me.L0.ReadOnly = True
        Me.L0.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.L0.RowHeadersVisible = False
        Me.L0.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.L0.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.L0.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L0.ShowCellErrors = False
        Me.L0.ShowCellToolTips = False
        Me.L0.ShowEditingIcon = False
        Me.L0.ShowRowErrors = False
        Me.L0.Size = New System.Drawing.Size(302, 303)
        Me.L0.TabIndex = 37
        Me.L0.TabStop = False
        '
        'L0_BEZ
        '
        Me.L0_BEZ.HeaderText = "L0_BEZ"
        Me.L0_BEZ.Name = "L0_BEZ"
        Me.L0_BEZ.ReadOnly = True
        Me.L0_BEZ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'L0_DNA
        '
        Me.L0_DNA.HeaderText = "L0_DNA"
        Me.L0_DNA.Name = "L0_DNA"
        Me.L0_DNA.ReadOnly = True
        Me.L0_DNA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.L0_DNA.Visible = False
        '
        'L0_DPF
        '
        Me.L0_DPF.HeaderText = "L0_DPF"
        Me.L0_DPF.Name = "L0_DPF"
        Me.L0_DPF.ReadOnly = True
        Me.L0_DPF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.L0_DPF.Visible = False
        '
        'CM0
        '
        Me.CM0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CM0_ZeichnungÖffnen, Me.CM0_VerzeichnissÖffnen, Me.ToolStripSeparator2, Me.CM0_ZeichnungLöschen})
        Me.CM0.Name = "CM1"
        Me.CM0.Size = New System.Drawing.Size(206, 76)
        '
        'CM0_ZeichnungÖffnen
        '
        Me.CM0_ZeichnungÖffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.CM0_ZeichnungÖffnen.Name = "CM0_ZeichnungÖffnen"
        Me.CM0_ZeichnungÖffnen.Size = New System.Drawing.Size(205, 22)
        Me.CM0_ZeichnungÖffnen.Text = "CM0_ZeichnungÖffnen"
        '
        'CM0_VerzeichnissÖffnen
        '
        Me.CM0_VerzeichnissÖffnen.Image = My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.CM0_VerzeichnissÖffnen.Name = "CM0_VerzeichnissÖffnen"
        Me.CM0_VerzeichnissÖffnen.Size = New System.Drawing.Size(205, 22)
        Me.CM0_VerzeichnissÖffnen.Text = "CM1_VerzeichnissÖffnen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(202, 6)
        '
        'CM0_ZeichnungLöschen
        '
        Me.CM0_ZeichnungLöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.CM0_ZeichnungLöschen.Name = "CM0_ZeichnungLöschen"
        Me.CM0_ZeichnungLöschen.Size = New System.Drawing.Size(205, 22)
        Me.CM0_ZeichnungLöschen.Text = "CM1_ZeichnungLöschen"
        '
        'L1
        '
        Me.L1.AllowUserToAddRows = False
        Me.L1.AllowUserToDeleteRows = False
        Me.L1.AllowUserToResizeColumns = False
        Me.L1.AllowUserToResizeRows = False
        Me.L1.BackgroundColor = System.Drawing.Color.White
        Me.L1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.L1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.L1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L1.ColumnHeadersVisible = False
        Me.L1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L1_BEZ, Me.L1_DNA, Me.L1_DPF})
        Me.L1.ContextMenuStrip = Me.CM1
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L1.DefaultCellStyle = DataGridViewCellStyle5
        Me.L1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L1.GridColor = System.Drawing.Color.White
        Me.L1.Location = New System.Drawing.Point(0, 303)
        Me.L1.Margin = New System.Windows.Forms.Padding(6)
        Me.L1.MultiSelect = False
        Me.L1.Name = "L1"
        Me.L1.ReadOnly = True
        Me.L1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.L1.RowHeadersVisible = False
        Me.L1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.L1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.L1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L1.ShowCellErrors = False
        Me.L1.ShowCellToolTips = False
        Me.L1.ShowEditingIcon = False
        Me.L1.ShowRowErrors = False
        Me.L1.Size = New System.Drawing.Size(302, 78)
        Me.L1.TabIndex = 45
        Me.L1.TabStop = False
        '
        'L1_BEZ
        '
        Me.L1_BEZ.HeaderText = "L1_BEZ"
        Me.L1_BEZ.Name = "L1_BEZ"
        Me.L1_BEZ.ReadOnly = True
        '
        'L1_DNA
        '
        Me.L1_DNA.HeaderText = "L1_DNA"
        Me.L1_DNA.Name = "L1_DNA"
        Me.L1_DNA.ReadOnly = True
        Me.L1_DNA.Visible = False
        '
        'L1_DPF
        '
        Me.L1_DPF.HeaderText = "L1_DPF"
        Me.L1_DPF.Name = "L1_DPF"
        Me.L1_DPF.ReadOnly = True
        Me.L1_DPF.Visible = False
        '
        'CM1
        '
        Me.CM1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CM1_ZeichnungÖffnen, Me.CM1_VerzeichnissÖffnen, Me.ToolStripSeparator1, Me.CM1_ZeichnungLöschen})
        Me.CM1.Name = "CM1"
        Me.CM1.Size = New System.Drawing.Size(206, 76)
        '
        'CM1_ZeichnungÖffnen
        '
        Me.CM1_ZeichnungÖffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.CM1_ZeichnungÖffnen.Name = "CM1_ZeichnungÖffnen"
        Me.CM1_ZeichnungÖffnen.Size = New System.Drawing.Size(205, 22)
        Me.CM1_ZeichnungÖffnen.Text = "CM1_ZeichnungÖffnen"
        '
        'CM1_VerzeichnissÖffnen
        '
        Me.CM1_VerzeichnissÖffnen.Image = My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.CM1_VerzeichnissÖffnen.Name = "CM1_VerzeichnissÖffnen"
        Me.CM1_VerzeichnissÖffnen.Size = New System.Drawing.Size(205, 22)
        Me.CM1_VerzeichnissÖffnen.Text = "CM1_VerzeichnissÖffnen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(202, 6)
        '
        'CM1_ZeichnungLöschen
        '
        Me.CM1_ZeichnungLöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.CM1_ZeichnungLöschen.Name = "CM1_ZeichnungLöschen"
        Me.CM1_ZeichnungLöschen.Size = New System.Drawing.Size(205, 22)
        Me.CM1_ZeichnungLöschen.Text = "CM1_ZeichnungLöschen"
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AllowUserToResizeColumns = False
        Me.L2.AllowUserToResizeRows = False
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L2.ColumnHeadersVisible = False
        Me.L2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L2_BEZ, Me.L2_DNA, Me.L2_DPF})
        Me.L2.ContextMenuStrip = Me.CM2
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L2.DefaultCellStyle = DataGridViewCellStyle6
        Me.L2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.L2.GridColor = System.Drawing.Color.White
        Me.L2.Location = New System.Drawing.Point(0, 381)
        Me.L2.Margin = New System.Windows.Forms.Padding(6)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.L2.RowHeadersVisible = False
        Me.L2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.L2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        Me.L2.Size = New System.Drawing.Size(302, 50)
        Me.L2.TabIndex = 46
        Me.L2.TabStop = False
        '
        'L2_BEZ
        '
        Me.L2_BEZ.HeaderText = "L2_BEZ"
        Me.L2_BEZ.Name = "L2_BEZ"
        Me.L2_BEZ.ReadOnly = True
        '
        'L2_DNA
        '
        Me.L2_DNA.HeaderText = "L2_DNA"
        Me.L2_DNA.Name = "L2_DNA"
        Me.L2_DNA.ReadOnly = True
        Me.L2_DNA.Visible = False
        '
        'L2_DPF
        '
        Me.L2_DPF.HeaderText = "L2_DPF"
        Me.L2_DPF.Name = "L2_DPF"
        Me.L2_DPF.ReadOnly = True
        Me.L2_DPF.Visible = False
        '
        'CM2
        '
        Me.CM2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CM2_ZeichnungÖffnen, Me.CM2_VerzeichnissÖffnen, Me.ToolStripSeparator3, Me.CM2_ZeichnungLöschen})
        Me.CM2.Name = "CM1"
        Me.CM2.Size = New System.Drawing.Size(206, 76)
        '
        'CM2_ZeichnungÖffnen
        '
        Me.CM2_ZeichnungÖffnen.Image = My.Resources.Resources.mnuTsOpen
        Me.CM2_ZeichnungÖffnen.Name = "CM2_ZeichnungÖffnen"
        Me.CM2_ZeichnungÖffnen.Size = New System.Drawing.Size(205, 22)
        Me.CM2_ZeichnungÖffnen.Text = "CM2_ZeichnungÖffnen"
        '
        'CM2_VerzeichnissÖffnen
        '
        Me.CM2_VerzeichnissÖffnen.Image = My.Resources.Resources.mnuTsVerzeichnisImExplorerÖffnen
        Me.CM2_VerzeichnissÖffnen.Name = "CM2_VerzeichnissÖffnen"
        Me.CM2_VerzeichnissÖffnen.Size = New System.Drawing.Size(205, 22)
        Me.CM2_VerzeichnissÖffnen.Text = "CM2_VerzeichnissÖffnen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(202, 6)
        '
        'CM2_ZeichnungLöschen
        '
        Me.CM2_ZeichnungLöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.CM2_ZeichnungLöschen.Name = "CM2_ZeichnungLöschen"
        Me.CM2_ZeichnungLöschen.Size = New System.Drawing.Size(205, 22)
        Me.CM2_ZeichnungLöschen.Text = "CM2_ZeichnungLöschen"
        '
        'DatenEdit
        '
        Me.DatenEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DatenEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.DatenEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DatenEdit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DatenEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DatenEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatenEdit.Image = My.Resources.Resources.mnuTsEditor
        Me.DatenEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DatenEdit.Location = New System.Drawing.Point(0, 431)
        Me.DatenEdit.Margin = New System.Windows.Forms.Padding(6)
        Me.DatenEdit.Name = "DatenEdit"
        Me.DatenEdit.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.DatenEdit.Size = New System.Drawing.Size(458, 31)
        Me.DatenEdit.TabIndex = 44
        Me.DatenEdit.Text = "DatenEdit"
        Me.DatenEdit.UseVisualStyleBackColor = False
        '
        'OP_aktuall
        '
        Me.OP_aktuall.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_aktuall.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_aktuall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_aktuall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_aktuall.Location = New System.Drawing.Point(5, 407)
        Me.OP_aktuall.Margin = New System.Windows.Forms.Padding(6)
        Me.OP_aktuall.Name = "OP_aktuall"
        Me.OP_aktuall.Size = New System.Drawing.Size(360, 39)
        Me.OP_aktuall.TabIndex = 70
        Me.OP_aktuall.Text = "OP_aktuall"
        Me.OP_aktuall.UseVisualStyleBackColor = False
        '
        'OP_5
        '
        Me.OP_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_5.Location = New System.Drawing.Point(24, 348)
        Me.OP_5.Name = "OP_5"
        Me.OP_5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_5.Size = New System.Drawing.Size(341, 20)
        Me.OP_5.TabIndex = 69
        Me.OP_5.TabStop = False
        Me.OP_5.Text = "OP_5"
        Me.OP_5.UseVisualStyleBackColor = False
        '
        'PT
        '
        Me.PT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PT.BackColor = System.Drawing.SystemColors.Window
        Me.PT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PT.Location = New System.Drawing.Point(78, 320)
        Me.PT.MaxDropDownItems = 20
        Me.PT.Name = "PT"
        Me.PT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PT.Size = New System.Drawing.Size(287, 21)
        Me.PT.TabIndex = 65
        '
        'PS
        '
        Me.PS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PS.BackColor = System.Drawing.SystemColors.Window
        Me.PS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PS.Location = New System.Drawing.Point(78, 291)
        Me.PS.MaxDropDownItems = 20
        Me.PS.Name = "PS"
        Me.PS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PS.Size = New System.Drawing.Size(287, 21)
        Me.PS.TabIndex = 64
        '
        'PN
        '
        Me.PN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PN.BackColor = System.Drawing.SystemColors.Window
        Me.PN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PN.DropDownWidth = 150
        Me.PN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PN.Location = New System.Drawing.Point(78, 262)
        Me.PN.MaxDropDownItems = 20
        Me.PN.Name = "PN"
        Me.PN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PN.Size = New System.Drawing.Size(287, 21)
        Me.PN.TabIndex = 63
        '
        'OP_4
        '
        Me.OP_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OP_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OP_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OP_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OP_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OP_4.Location = New System.Drawing.Point(5, 233)
        Me.OP_4.Name = "OP_4"
        Me.OP_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OP_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OP_4.Size = New System.Drawing.Size(360, 20)
        Me.OP_4.TabIndex = 62
        Me.OP_4.TabStop = False
        Me.OP_4.Text = "OP_4"
        Me.OP_4.UseVisualStyleBackColor = False
        '
        'SkalierungButton
        '
        Me.SkalierungButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SkalierungButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SkalierungButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SkalierungButton.FlatAppearance.BorderSize = 0
        Me.SkalierungButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SkalierungButton.Location = New System.Drawing.Point(5, 374)
        Me.SkalierungButton.Name = "SkalierungButton"
        Me.SkalierungButton.Size = New System.Drawing.Size(360, 24)
        Me.SkalierungButton.TabIndex = 43
        Me.SkalierungButton.UseVisualStyleBackColor = False
        '
        'PTT
        '
        Me.PTT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PTT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PTT.Location = New System.Drawing.Point(24, 319)
        Me.PTT.Name = "PTT"
        Me.PTT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.PTT.Size = New System.Drawing.Size(120, 21)
        Me.PTT.TabIndex = 68
        Me.PTT.Text = "PTT"
        Me.PTT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PST
        '
        Me.PST.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PST.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PST.Location = New System.Drawing.Point(24, 290)
        Me.PST.Name = "PST"
        Me.PST.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.PST.Size = New System.Drawing.Size(120, 21)
        Me.PST.TabIndex = 67
        Me.PST.Text = "PST"
        Me.PST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PNT
        '
        Me.PNT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PNT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PNT.Location = New System.Drawing.Point(24, 261)
        Me.PNT.Name = "PNT"
        Me.PNT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.PNT.Size = New System.Drawing.Size(120, 21)
        Me.PNT.TabIndex = 66
        Me.PNT.Text = "PNT"
        Me.PNT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAktu, Me.mnuTsFehler, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsLayListe, Me.mnuTSRahmenDeaktivieren, Me.mnuTSRahmenAktivieren})
        Me.mnuTS.Location = New System.Drawing.Point(0, 462)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(832, 25)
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
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAktu
        '
        Me.mnuTsAktu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAktu.Image = My.Resources.Resources.mnuTsAktuallisieren
        Me.mnuTsAktu.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAktu.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAktu.Name = "mnuTsAktu"
        Me.mnuTsAktu.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsFehler
        '
        Me.mnuTsFehler.ForeColor = System.Drawing.Color.Red
        Me.mnuTsFehler.Name = "mnuTsFehler"
        Me.mnuTsFehler.Size = New System.Drawing.Size(74, 22)
        Me.mnuTsFehler.Text = "mnuTsFehler"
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
        'mnuTsLayListe
        '
        Me.mnuTsLayListe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTsLayListe.Image = CType(resources.GetObject("mnuTsLayListe.Image"), System.Drawing.Image)
        Me.mnuTsLayListe.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTsLayListe.Name = "mnuTsLayListe"
        Me.mnuTsLayListe.Size = New System.Drawing.Size(97, 22)
        Me.mnuTsLayListe.Text = "mnuTsLayListe"
        '
        'mnuTSRahmenDeaktivieren
        '
        Me.mnuTSRahmenDeaktivieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTSRahmenDeaktivieren.Image = My.Resources.Resources.mnuTsRahmenDeAk
        Me.mnuTSRahmenDeaktivieren.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTSRahmenDeaktivieren.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.mnuTSRahmenDeaktivieren.Name = "mnuTSRahmenDeaktivieren"
        Me.mnuTSRahmenDeaktivieren.Size = New System.Drawing.Size(23, 22)
        Me.mnuTSRahmenDeaktivieren.Text = "mnuTSumbenennen"
        '
        'mnuTSRahmenAktivieren
        '
        Me.mnuTSRahmenAktivieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTSRahmenAktivieren.Image = My.Resources.Resources.mnuTsRahmenAk
        Me.mnuTSRahmenAktivieren.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTSRahmenAktivieren.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.mnuTSRahmenAktivieren.Name = "mnuTSRahmenAktivieren"
        Me.mnuTSRahmenAktivieren.Size = New System.Drawing.Size(23, 22)
        Me.mnuTSRahmenAktivieren.Text = "mnuTSumbenennen"
        '
        'Rahmen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(832, 487)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Rahmen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Rahmen"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.SC2.Panel1.ResumeLayout(False)
        Me.SC2.Panel2.ResumeLayout(False)
        CType(Me.SC2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC2.ResumeLayout(False)
        CType(Me.Anzeige_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Anzeige_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Anzeige_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CM0.ResumeLayout(False)
        CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CM1.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CM2.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public TT As System.Windows.Forms.ToolTip
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents Op_1 As System.Windows.Forms.CheckBox
    Public WithEvents OP_2 As System.Windows.Forms.CheckBox
    Friend WithEvents SkalierungButton As System.Windows.Forms.Button
    Public WithEvents OP_4 As System.Windows.Forms.CheckBox
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAktu As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsLayListe As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuTsFehler As System.Windows.Forms.ToolStripLabel
    Public WithEvents PS As System.Windows.Forms.ComboBox
    Public WithEvents PN As System.Windows.Forms.ComboBox
    Public WithEvents PT As System.Windows.Forms.ComboBox
    Friend WithEvents PTT As System.Windows.Forms.Label
    Friend WithEvents PST As System.Windows.Forms.Label
    Friend WithEvents PNT As System.Windows.Forms.Label
    Friend WithEvents Anzeige_0 As System.Windows.Forms.PictureBox
    Friend WithEvents Anzeige_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Anzeige_1 As System.Windows.Forms.PictureBox
    Public WithEvents OP_5 As System.Windows.Forms.CheckBox
    Friend WithEvents DatenEdit As System.Windows.Forms.Button
    Friend WithEvents L0 As System.Windows.Forms.DataGridView
    Friend WithEvents L2 As System.Windows.Forms.DataGridView
    Friend WithEvents L1 As System.Windows.Forms.DataGridView
    Friend WithEvents L2_BEZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L2_DNA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L2_DPF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_BEZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_DNA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L1_DPF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L0_BEZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L0_DNA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L0_DPF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OP_aktuall As System.Windows.Forms.Button
    Friend WithEvents CM2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CM2_ZeichnungÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM2_VerzeichnissÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CM2_ZeichnungLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CM1_ZeichnungÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM1_VerzeichnissÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CM1_ZeichnungLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM0 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CM0_ZeichnungÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CM0_VerzeichnissÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CM0_ZeichnungLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SC2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Hinweis As System.Windows.Forms.Label
    Friend WithEvents mnuTSRahmenDeaktivieren As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTSRahmenAktivieren As System.Windows.Forms.ToolStripButton
End Class
