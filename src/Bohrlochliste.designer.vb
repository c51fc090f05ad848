Partial Class Bohrlochliste
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim TreeNode100 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("POS")
        Dim TreeNode101 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("D")
        Dim TreeNode102 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("T")
        Dim TreeNode103 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("X")
        Dim TreeNode104 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Y")
        Dim TreeNode105 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Z")
        Dim TreeNode106 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LG")
        Dim TreeNode107 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LS")
        Dim TreeNode108 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("SW")
        Dim TreeNode109 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("ART")
        Dim TreeNode110 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("BEM")
        Dim TreeNode111 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LO_1", New System.Windows.Forms.TreeNode() {TreeNode100, TreeNode101, TreeNode102, TreeNode103, TreeNode104, TreeNode105, TreeNode106, TreeNode107, TreeNode108, TreeNode109, TreeNode110})
        Dim TreeNode112 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("XYZ")
        Dim TreeNode113 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bem")
        Dim TreeNode114 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Nnull")
        Dim TreeNode115 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LO_2", New System.Windows.Forms.TreeNode() {TreeNode112, TreeNode113, TreeNode114})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bohrlochliste))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.Tab1 = New System.Windows.Forms.TabPage()
        Me.L = New System.Windows.Forms.DataGridView()
        Me.L_POS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_D = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_T = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_X = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_Y = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_Z = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_LG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_LS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_SW = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_ART = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_BEM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_Sort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tab2 = New System.Windows.Forms.TabPage()
        Me.CNC = New System.Windows.Forms.RichTextBox()
        Me.Hinweis = New System.Windows.Forms.Label()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.SortPanel = New System.Windows.Forms.GroupBox()
        Me.SoW1 = New System.Windows.Forms.RadioButton()
        Me.SoW2 = New System.Windows.Forms.RadioButton()
        Me.CncPanel = New System.Windows.Forms.GroupBox()
        Me.CncB3 = New System.Windows.Forms.TextBox()
        Me.CncOpEn = New System.Windows.Forms.TextBox()
        Me.CncB2 = New System.Windows.Forms.TextBox()
        Me.CncB1 = New System.Windows.Forms.TextBox()
        Me.CncOpAn = New System.Windows.Forms.TextBox()
        Me.SortZusatzPanel = New System.Windows.Forms.GroupBox()
        Me.SRW4 = New System.Windows.Forms.RadioButton()
        Me.SRW0 = New System.Windows.Forms.RadioButton()
        Me.SRW3 = New System.Windows.Forms.RadioButton()
        Me.SRW1 = New System.Windows.Forms.RadioButton()
        Me.SRW2 = New System.Windows.Forms.RadioButton()
        Me.AWa = New System.Windows.Forms.CheckBox()
        Me.NK = New System.Windows.Forms.NumericUpDown()
        Me.NKT = New System.Windows.Forms.Label()
        Me.LO = New System.Windows.Forms.TreeView()
        Me.mP = New System.Windows.Forms.CheckBox()
        Me.mV = New System.Windows.Forms.CheckBox()
        Me.TimerObenUnten = New System.Windows.Forms.Timer(Me.components)
        Me.mnuTsFehler = New System.Windows.Forms.ToolStripLabel()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAktu = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsNullpunkt = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsStartpunkt = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsNachUnten = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsNachOben = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsLöschen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAkNurEinst = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsSpeichern = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsDrucken = New System.Windows.Forms.ToolStripButton()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.Tab1.SuspendLayout()
        CType(Me.L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab2.SuspendLayout()
        Me.SortPanel.SuspendLayout()
        Me.CncPanel.SuspendLayout()
        Me.SortZusatzPanel.SuspendLayout()
        CType(Me.NK, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Tab)
        Me.SC1.Panel1.Controls.Add(Me.Hinweis)
        Me.SC1.Panel1.Controls.Add(Me.PB1)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.SortPanel)
        Me.SC1.Panel2.Controls.Add(Me.CncPanel)
        Me.SC1.Panel2.Controls.Add(Me.SortZusatzPanel)
        Me.SC1.Panel2.Controls.Add(Me.AWa)
        Me.SC1.Panel2.Controls.Add(Me.NK)
        Me.SC1.Panel2.Controls.Add(Me.NKT)
        Me.SC1.Panel2.Controls.Add(Me.LO)
        Me.SC1.Panel2.Controls.Add(Me.mP)
        Me.SC1.Panel2.Controls.Add(Me.mV)
        Me.SC1.Size = New System.Drawing.Size(803, 551)
        Me.SC1.SplitterDistance = 495
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 76
        '
        'Tab
        '
        Me.Tab.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.Tab.Controls.Add(Me.Tab1)
        Me.Tab.Controls.Add(Me.Tab2)
        Me.Tab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab.Location = New System.Drawing.Point(0, 0)
        Me.Tab.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab.Name = "Tab"
        Me.Tab.Padding = New System.Drawing.Point(0, 0)
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(495, 520)
        Me.Tab.TabIndex = 2
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.L)
        Me.Tab1.Location = New System.Drawing.Point(4, 4)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab1.Size = New System.Drawing.Size(487, 494)
        Me.Tab1.TabIndex = 0
        Me.Tab1.Text = "Tab1"
        Me.Tab1.UseVisualStyleBackColor = True
        '
        'L
        '
        Me.L.AllowUserToAddRows = False
        Me.L.AllowUserToDeleteRows = False
        Me.L.AllowUserToOrderColumns = True
        Me.L.AllowUserToResizeColumns = False
        Me.L.AllowUserToResizeRows = False
        Me.L.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.L.BackgroundColor = System.Drawing.Color.White
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.L.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L_POS, Me.L_D, Me.L_T, Me.L_X, Me.L_Y, Me.L_Z, Me.L_LG, Me.L_LS, Me.L_SW, Me.L_ART, Me.L_BEM, Me.L_Sort})
        Me.L.Cursor = System.Windows.Forms.Cursors.Default
        Me.L.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.L.GridColor = System.Drawing.Color.Silver
        Me.L.Location = New System.Drawing.Point(3, 3)
        Me.L.MultiSelect = False
        Me.L.Name = "L"
        Me.L.ReadOnly = True
        Me.L.RowHeadersVisible = False
        Me.L.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L.Size = New System.Drawing.Size(481, 488)
        Me.L.TabIndex = 0
        '
        'L_POS
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.L_POS.DefaultCellStyle = DataGridViewCellStyle31
        Me.L_POS.HeaderText = "L_POS"
        Me.L_POS.Name = "L_POS"
        Me.L_POS.ReadOnly = True
        Me.L_POS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_POS.Width = 47
        '
        'L_D
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.L_D.DefaultCellStyle = DataGridViewCellStyle32
        Me.L_D.HeaderText = "L_D"
        Me.L_D.Name = "L_D"
        Me.L_D.ReadOnly = True
        Me.L_D.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_D.Width = 33
        '
        'L_T
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.L_T.DefaultCellStyle = DataGridViewCellStyle33
        Me.L_T.HeaderText = "L_T"
        Me.L_T.Name = "L_T"
        Me.L_T.ReadOnly = True
        Me.L_T.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_T.Width = 32
        '
        'L_X
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.L_X.DefaultCellStyle = DataGridViewCellStyle34
        Me.L_X.HeaderText = "L_X"
        Me.L_X.Name = "L_X"
        Me.L_X.ReadOnly = True
        Me.L_X.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_X.Width = 32
        '
        'L_Y
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.L_Y.DefaultCellStyle = DataGridViewCellStyle35
        Me.L_Y.HeaderText = "L_Y"
        Me.L_Y.Name = "L_Y"
        Me.L_Y.ReadOnly = True
        Me.L_Y.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_Y.Width = 32
        '
        'L_Z
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.L_Z.DefaultCellStyle = DataGridViewCellStyle36
        Me.L_Z.HeaderText = "L_Z"
        Me.L_Z.Name = "L_Z"
        Me.L_Z.ReadOnly = True
        Me.L_Z.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_Z.Width = 32
        '
        'L_LG
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.L_LG.DefaultCellStyle = DataGridViewCellStyle37
        Me.L_LG.HeaderText = "L_LG"
        Me.L_LG.Name = "L_LG"
        Me.L_LG.ReadOnly = True
        Me.L_LG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_LG.Width = 39
        '
        'L_LS
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.L_LS.DefaultCellStyle = DataGridViewCellStyle38
        Me.L_LS.HeaderText = "L_LS"
        Me.L_LS.Name = "L_LS"
        Me.L_LS.ReadOnly = True
        Me.L_LS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_LS.Width = 38
        '
        'L_SW
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.L_SW.DefaultCellStyle = DataGridViewCellStyle39
        Me.L_SW.HeaderText = "L_SW"
        Me.L_SW.Name = "L_SW"
        Me.L_SW.ReadOnly = True
        Me.L_SW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_SW.Width = 43
        '
        'L_ART
        '
        Me.L_ART.HeaderText = "L_ART"
        Me.L_ART.Name = "L_ART"
        Me.L_ART.ReadOnly = True
        Me.L_ART.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_ART.Width = 47
        '
        'L_BEM
        '
        Me.L_BEM.HeaderText = "L_BEM"
        Me.L_BEM.Name = "L_BEM"
        Me.L_BEM.ReadOnly = True
        Me.L_BEM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_BEM.Width = 48
        '
        'L_Sort
        '
        Me.L_Sort.HeaderText = "L_Sort"
        Me.L_Sort.Name = "L_Sort"
        Me.L_Sort.ReadOnly = True
        Me.L_Sort.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_Sort.Visible = False
        Me.L_Sort.Width = 44
        '
        'Tab2
        '
        Me.Tab2.Controls.Add(Me.CNC)
        Me.Tab2.Location = New System.Drawing.Point(4, 4)
        Me.Tab2.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab2.Size = New System.Drawing.Size(487, 494)
        Me.Tab2.TabIndex = 1
        Me.Tab2.Text = "Tab2"
        Me.Tab2.UseVisualStyleBackColor = True
        '
        'CNC
        '
        Me.CNC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CNC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CNC.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CNC.Location = New System.Drawing.Point(3, 3)
        Me.CNC.Margin = New System.Windows.Forms.Padding(5)
        Me.CNC.Name = "CNC"
        Me.CNC.ShowSelectionMargin = True
        Me.CNC.Size = New System.Drawing.Size(481, 488)
        Me.CNC.TabIndex = 1
        Me.CNC.Text = ""
        Me.CNC.WordWrap = False
        '
        'Hinweis
        '
        Me.Hinweis.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Hinweis.Location = New System.Drawing.Point(0, 520)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Size = New System.Drawing.Size(495, 15)
        Me.Hinweis.TabIndex = 1
        Me.Hinweis.Text = "Hinweis"
        '
        'PB1
        '
        Me.PB1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB1.Location = New System.Drawing.Point(0, 535)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(495, 16)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.TabIndex = 77
        Me.PB1.Visible = False
        '
        'SortPanel
        '
        Me.SortPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SortPanel.Controls.Add(Me.SoW1)
        Me.SortPanel.Controls.Add(Me.SoW2)
        Me.SortPanel.Location = New System.Drawing.Point(7, 303)
        Me.SortPanel.Name = "SortPanel"
        Me.SortPanel.Size = New System.Drawing.Size(277, 63)
        Me.SortPanel.TabIndex = 47
        Me.SortPanel.TabStop = False
        Me.SortPanel.Text = "SortPanel"
        '
        'SoW1
        '
        Me.SoW1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SoW1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SoW1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SoW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoW1.FlatAppearance.BorderSize = 0
        Me.SoW1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SoW1.Location = New System.Drawing.Point(10, 19)
        Me.SoW1.Margin = New System.Windows.Forms.Padding(0)
        Me.SoW1.Name = "SoW1"
        Me.SoW1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SoW1.Size = New System.Drawing.Size(262, 17)
        Me.SoW1.TabIndex = 16
        Me.SoW1.Text = "SoW1"
        Me.SoW1.UseVisualStyleBackColor = False
        '
        'SoW2
        '
        Me.SoW2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SoW2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SoW2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SoW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoW2.FlatAppearance.BorderSize = 0
        Me.SoW2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SoW2.Location = New System.Drawing.Point(10, 40)
        Me.SoW2.Margin = New System.Windows.Forms.Padding(0)
        Me.SoW2.Name = "SoW2"
        Me.SoW2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SoW2.Size = New System.Drawing.Size(262, 17)
        Me.SoW2.TabIndex = 15
        Me.SoW2.Text = "SoW2"
        Me.SoW2.UseVisualStyleBackColor = False
        '
        'CncPanel
        '
        Me.CncPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CncPanel.Controls.Add(Me.CncB3)
        Me.CncPanel.Controls.Add(Me.CncOpEn)
        Me.CncPanel.Controls.Add(Me.CncB2)
        Me.CncPanel.Controls.Add(Me.CncB1)
        Me.CncPanel.Controls.Add(Me.CncOpAn)
        Me.CncPanel.Location = New System.Drawing.Point(7, 219)
        Me.CncPanel.Name = "CncPanel"
        Me.CncPanel.Size = New System.Drawing.Size(277, 82)
        Me.CncPanel.TabIndex = 46
        Me.CncPanel.TabStop = False
        Me.CncPanel.Text = "CncPanel"
        '
        'CncB3
        '
        Me.CncB3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CncB3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CncB3.Location = New System.Drawing.Point(6, 49)
        Me.CncB3.Name = "CncB3"
        Me.CncB3.Size = New System.Drawing.Size(262, 13)
        Me.CncB3.TabIndex = 46
        Me.CncB3.Text = "T..."
        '
        'CncOpEn
        '
        Me.CncOpEn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CncOpEn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CncOpEn.Location = New System.Drawing.Point(6, 64)
        Me.CncOpEn.Name = "CncOpEn"
        Me.CncOpEn.Size = New System.Drawing.Size(262, 13)
        Me.CncOpEn.TabIndex = 45
        Me.CncOpEn.Text = "M30"
        '
        'CncB2
        '
        Me.CncB2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CncB2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CncB2.Location = New System.Drawing.Point(56, 34)
        Me.CncB2.Name = "CncB2"
        Me.CncB2.Size = New System.Drawing.Size(33, 13)
        Me.CncB2.TabIndex = 44
        Me.CncB2.Text = "G84"
        '
        'CncB1
        '
        Me.CncB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CncB1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CncB1.Location = New System.Drawing.Point(6, 34)
        Me.CncB1.Name = "CncB1"
        Me.CncB1.Size = New System.Drawing.Size(33, 13)
        Me.CncB1.TabIndex = 43
        Me.CncB1.Text = "G81"
        '
        'CncOpAn
        '
        Me.CncOpAn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CncOpAn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CncOpAn.Location = New System.Drawing.Point(6, 19)
        Me.CncOpAn.Name = "CncOpAn"
        Me.CncOpAn.Size = New System.Drawing.Size(262, 13)
        Me.CncOpAn.TabIndex = 42
        Me.CncOpAn.Text = "G90..."
        '
        'SortZusatzPanel
        '
        Me.SortZusatzPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SortZusatzPanel.Controls.Add(Me.SRW4)
        Me.SortZusatzPanel.Controls.Add(Me.SRW0)
        Me.SortZusatzPanel.Controls.Add(Me.SRW3)
        Me.SortZusatzPanel.Controls.Add(Me.SRW1)
        Me.SortZusatzPanel.Controls.Add(Me.SRW2)
        Me.SortZusatzPanel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SortZusatzPanel.Location = New System.Drawing.Point(7, 372)
        Me.SortZusatzPanel.Name = "SortZusatzPanel"
        Me.SortZusatzPanel.Size = New System.Drawing.Size(277, 81)
        Me.SortZusatzPanel.TabIndex = 40
        Me.SortZusatzPanel.TabStop = False
        Me.SortZusatzPanel.Text = "SortZusatzPanel"
        '
        'SRW4
        '
        Me.SRW4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SRW4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SRW4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SRW4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRW4.FlatAppearance.BorderSize = 0
        Me.SRW4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SRW4.Location = New System.Drawing.Point(142, 60)
        Me.SRW4.Margin = New System.Windows.Forms.Padding(0)
        Me.SRW4.Name = "SRW4"
        Me.SRW4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SRW4.Size = New System.Drawing.Size(130, 17)
        Me.SRW4.TabIndex = 36
        Me.SRW4.Text = "SRW4"
        Me.SRW4.UseVisualStyleBackColor = False
        '
        'SRW0
        '
        Me.SRW0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SRW0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SRW0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SRW0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRW0.FlatAppearance.BorderSize = 0
        Me.SRW0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SRW0.Location = New System.Drawing.Point(8, 18)
        Me.SRW0.Margin = New System.Windows.Forms.Padding(0)
        Me.SRW0.Name = "SRW0"
        Me.SRW0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SRW0.Size = New System.Drawing.Size(264, 17)
        Me.SRW0.TabIndex = 37
        Me.SRW0.Text = "SRW0"
        Me.SRW0.UseVisualStyleBackColor = False
        '
        'SRW3
        '
        Me.SRW3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SRW3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SRW3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SRW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRW3.FlatAppearance.BorderSize = 0
        Me.SRW3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SRW3.Location = New System.Drawing.Point(142, 39)
        Me.SRW3.Margin = New System.Windows.Forms.Padding(0)
        Me.SRW3.Name = "SRW3"
        Me.SRW3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SRW3.Size = New System.Drawing.Size(130, 17)
        Me.SRW3.TabIndex = 22
        Me.SRW3.Text = "SRW3"
        Me.SRW3.UseVisualStyleBackColor = False
        '
        'SRW1
        '
        Me.SRW1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SRW1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SRW1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SRW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRW1.FlatAppearance.BorderSize = 0
        Me.SRW1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SRW1.Location = New System.Drawing.Point(8, 39)
        Me.SRW1.Margin = New System.Windows.Forms.Padding(0)
        Me.SRW1.Name = "SRW1"
        Me.SRW1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SRW1.Size = New System.Drawing.Size(130, 17)
        Me.SRW1.TabIndex = 18
        Me.SRW1.Text = "SRW1"
        Me.SRW1.UseVisualStyleBackColor = False
        '
        'SRW2
        '
        Me.SRW2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SRW2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SRW2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SRW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SRW2.FlatAppearance.BorderSize = 0
        Me.SRW2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SRW2.Location = New System.Drawing.Point(8, 60)
        Me.SRW2.Margin = New System.Windows.Forms.Padding(0)
        Me.SRW2.Name = "SRW2"
        Me.SRW2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SRW2.Size = New System.Drawing.Size(130, 17)
        Me.SRW2.TabIndex = 21
        Me.SRW2.Text = "SRW2"
        Me.SRW2.UseVisualStyleBackColor = False
        '
        'AWa
        '
        Me.AWa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AWa.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AWa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AWa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AWa.Location = New System.Drawing.Point(9, 482)
        Me.AWa.Margin = New System.Windows.Forms.Padding(1)
        Me.AWa.Name = "AWa"
        Me.AWa.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AWa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AWa.Size = New System.Drawing.Size(272, 17)
        Me.AWa.TabIndex = 35
        Me.AWa.TabStop = False
        Me.AWa.Text = "AWa"
        Me.AWa.UseVisualStyleBackColor = False
        '
        'NK
        '
        Me.NK.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.NK.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NK.Location = New System.Drawing.Point(236, 460)
        Me.NK.Margin = New System.Windows.Forms.Padding(0)
        Me.NK.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NK.Name = "NK"
        Me.NK.Size = New System.Drawing.Size(43, 16)
        Me.NK.TabIndex = 34
        Me.NK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'NKT
        '
        Me.NKT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NKT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NKT.Cursor = System.Windows.Forms.Cursors.Default
        Me.NKT.Location = New System.Drawing.Point(9, 458)
        Me.NKT.Name = "NKT"
        Me.NKT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.NKT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NKT.Size = New System.Drawing.Size(272, 20)
        Me.NKT.TabIndex = 33
        Me.NKT.Text = "NKT"
        Me.NKT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LO
        '
        Me.LO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LO.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LO.CheckBoxes = True
        Me.LO.FullRowSelect = True
        Me.LO.HideSelection = False
        Me.LO.Location = New System.Drawing.Point(8, 10)
        Me.LO.Name = "LO"
        TreeNode100.Name = "POS"
        TreeNode100.Text = "POS"
        TreeNode101.Checked = True
        TreeNode101.Name = "D"
        TreeNode101.Text = "D"
        TreeNode102.Name = "T"
        TreeNode102.Text = "T"
        TreeNode103.Checked = True
        TreeNode103.Name = "X"
        TreeNode103.Text = "X"
        TreeNode104.Name = "Y"
        TreeNode104.Text = "Y"
        TreeNode105.Name = "Z"
        TreeNode105.Text = "Z"
        TreeNode106.Name = "LG"
        TreeNode106.Text = "LG"
        TreeNode107.Name = "LS"
        TreeNode107.Text = "LS"
        TreeNode108.Name = "SW"
        TreeNode108.Text = "SW"
        TreeNode109.Name = "ART"
        TreeNode109.Text = "ART"
        TreeNode110.Name = "BEM"
        TreeNode110.Text = "BEM"
        TreeNode111.Name = "LO_1"
        TreeNode111.Text = "LO_1"
        TreeNode112.Name = "XYZ"
        TreeNode112.Text = "XYZ"
        TreeNode113.Name = "Bem"
        TreeNode113.Text = "Bem"
        TreeNode114.Name = "Nnull"
        TreeNode114.Text = "Nnull"
        TreeNode115.Name = "LO_2"
        TreeNode115.Text = "LO_2"
        Me.LO.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode111, TreeNode115})
        Me.LO.Size = New System.Drawing.Size(276, 203)
        Me.LO.TabIndex = 24
        '
        'mP
        '
        Me.mP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mP.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mP.Location = New System.Drawing.Point(9, 503)
        Me.mP.Margin = New System.Windows.Forms.Padding(1)
        Me.mP.Name = "mP"
        Me.mP.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mP.Size = New System.Drawing.Size(272, 17)
        Me.mP.TabIndex = 20
        Me.mP.TabStop = False
        Me.mP.Text = "mP"
        Me.mP.UseVisualStyleBackColor = False
        '
        'mV
        '
        Me.mV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mV.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mV.Location = New System.Drawing.Point(9, 524)
        Me.mV.Margin = New System.Windows.Forms.Padding(1)
        Me.mV.Name = "mV"
        Me.mV.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mV.Size = New System.Drawing.Size(272, 17)
        Me.mV.TabIndex = 19
        Me.mV.TabStop = False
        Me.mV.Text = "mV"
        Me.mV.UseVisualStyleBackColor = False
        '
        'TimerObenUnten
        '
        Me.TimerObenUnten.Interval = 500
        '
        'mnuTsFehler
        '
        Me.mnuTsFehler.ForeColor = System.Drawing.Color.Red
        Me.mnuTsFehler.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFehler.Name = "mnuTsFehler"
        Me.mnuTsFehler.Size = New System.Drawing.Size(76, 25)
        Me.mnuTsFehler.Text = "mnuTsFehler"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsAktu, Me.mnuTsFehler, Me.mnuTsNullpunkt, Me.mnuTsStartpunkt, Me.mnuTsNachUnten, Me.mnuTsNachOben, Me.mnuTsLöschen, Me.mnuTsAkNurEinst, Me.mnuTsOK, Me.mnuTsSpeichern, Me.mnuTsDrucken})
        Me.mnuTS.Location = New System.Drawing.Point(0, 551)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuTS.Size = New System.Drawing.Size(803, 25)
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
        'mnuTsAktu
        '
        Me.mnuTsAktu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAktu.Image = My.Resources.Resources.mnuTsAktuallisieren
        Me.mnuTsAktu.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAktu.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAktu.Name = "mnuTsAktu"
        Me.mnuTsAktu.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsNullpunkt
        '
        Me.mnuTsNullpunkt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsNullpunkt.Image = My.Resources.Resources.mnuTsNullp
        Me.mnuTsNullpunkt.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsNullpunkt.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.mnuTsNullpunkt.Name = "mnuTsNullpunkt"
        Me.mnuTsNullpunkt.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsStartpunkt
        '
        Me.mnuTsStartpunkt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsStartpunkt.Image = My.Resources.Resources.mnuTsStartp
        Me.mnuTsStartpunkt.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsStartpunkt.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsStartpunkt.Name = "mnuTsStartpunkt"
        Me.mnuTsStartpunkt.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsNachUnten
        '
        Me.mnuTsNachUnten.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsNachUnten.Image = CType(resources.GetObject("mnuTsNachUnten.Image"), System.Drawing.Image)
        Me.mnuTsNachUnten.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsNachUnten.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.mnuTsNachUnten.Name = "mnuTsNachUnten"
        Me.mnuTsNachUnten.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsNachOben
        '
        Me.mnuTsNachOben.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsNachOben.Image = My.Resources.Resources.mnuTsPfeilNachOben
        Me.mnuTsNachOben.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsNachOben.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsNachOben.Name = "mnuTsNachOben"
        Me.mnuTsNachOben.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsLöschen
        '
        Me.mnuTsLöschen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsLöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.mnuTsLöschen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuTsLöschen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsLöschen.Name = "mnuTsLöschen"
        Me.mnuTsLöschen.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAkNurEinst
        '
        Me.mnuTsAkNurEinst.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAkNurEinst.Image = My.Resources.Resources.mnuTsAktuallisieren
        Me.mnuTsAkNurEinst.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAkNurEinst.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAkNurEinst.Name = "mnuTsAkNurEinst"
        Me.mnuTsAkNurEinst.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = My.Resources.Resources.mnuTsStkEinfügen
        Me.mnuTsOK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsOK.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsSpeichern
        '
        Me.mnuTsSpeichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsSpeichern.Image = My.Resources.Resources.mnuTsSpeichern
        Me.mnuTsSpeichern.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsSpeichern.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsSpeichern.Name = "mnuTsSpeichern"
        Me.mnuTsSpeichern.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsDrucken
        '
        Me.mnuTsDrucken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsDrucken.Image = My.Resources.Resources.mnuTsDrucken
        Me.mnuTsDrucken.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsDrucken.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsDrucken.Name = "mnuTsDrucken"
        Me.mnuTsDrucken.Size = New System.Drawing.Size(23, 25)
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
        'Bohrlochliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(803, 576)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bohrlochliste"
        Me.Text = "Bohrlochliste"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Tab.ResumeLayout(False)
        Me.Tab1.ResumeLayout(False)
        CType(Me.L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab2.ResumeLayout(False)
        Me.SortPanel.ResumeLayout(False)
        Me.CncPanel.ResumeLayout(False)
        Me.CncPanel.PerformLayout()
        Me.SortZusatzPanel.ResumeLayout(False)
        CType(Me.NK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
