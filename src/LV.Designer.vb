<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LV
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(Disposing)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LV))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog()
        Me.L = New System.Windows.Forms.DataGridView()
        Me.L_NR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_NA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_FA1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_FA2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_FA3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_LS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_LB10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_LB07 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_LB05 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_LB35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_LB25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_DR = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.L_TR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.L_BE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuAktuallisieren = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFehler = New System.Windows.Forms.ToolStripLabel()
        Me.mnuLSV = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.vonLayer = New System.Windows.Forms.Button()
        Me.LG_1 = New System.Windows.Forms.RadioButton()
        Me.LG_2 = New System.Windows.Forms.RadioButton()
        Me.LG_3 = New System.Windows.Forms.RadioButton()
        Me.LG_4 = New System.Windows.Forms.RadioButton()
        Me.LG_0 = New System.Windows.Forms.RadioButton()
        Me.W = New System.Windows.Forms.ToolStrip()
        Me.W1 = New System.Windows.Forms.ToolStripButton()
        Me.W2 = New System.Windows.Forms.ToolStripButton()
        Me.W3 = New System.Windows.Forms.ToolStripButton()
        Me.mnuL = New System.Windows.Forms.ToolStrip()
        Me.mnuLsichern = New System.Windows.Forms.ToolStripButton()
        Me.mnuLreset = New System.Windows.Forms.ToolStripButton()
        Me.mnuLöffnen = New System.Windows.Forms.ToolStripButton()
        Me.mnuLErstellen = New System.Windows.Forms.ToolStripButton()
        Me.mnuLfarbe = New System.Windows.Forms.ToolStripSplitButton()
        Me.mnuLfarbe1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe250 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe251 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe252 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe253 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe254 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLfarbe255 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLtyp = New System.Windows.Forms.ToolStripSplitButton()
        Me.mnuLbreite = New System.Windows.Forms.ToolStripSplitButton()
        Me.mnuLbreite009 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLbreite013 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLbreite018 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLbreite025 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLbreite035 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLbreite050 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLbreite070 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLbreite100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLbreite140 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLbreite200 = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.W.SuspendLayout()
        Me.mnuL.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'L
        '
        Me.L.AllowUserToAddRows = False
        Me.L.AllowUserToDeleteRows = False
        Me.L.AllowUserToResizeRows = False
        Me.L.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.L.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.L.ColumnHeadersHeight = 40
        Me.L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.L_NR, Me.L_NA, Me.L_FA1, Me.L_FA2, Me.L_FA3, Me.L_LS, Me.L_LB10, Me.L_LB07, Me.L_LB05, Me.L_LB35, Me.L_LB25, Me.L_DR, Me.L_TR, Me.L_BE})
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.L.GridColor = System.Drawing.SystemColors.ControlLight
        Me.L.Location = New System.Drawing.Point(0, 0)
        Me.L.MultiSelect = False
        Me.L.Name = "L"
        Me.L.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.L.RowHeadersVisible = False
        Me.L.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.L.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L.ShowCellErrors = False
        Me.L.ShowCellToolTips = False
        Me.L.ShowEditingIcon = False
        Me.L.ShowRowErrors = False
        Me.L.Size = New System.Drawing.Size(596, 319)
        Me.L.TabIndex = 23
        Me.L.TabStop = False
        '
        'L_NR
        '
        Me.L_NR.Frozen = True
        Me.L_NR.HeaderText = "L_NR"
        Me.L_NR.Name = "L_NR"
        Me.L_NR.ReadOnly = True
        Me.L_NR.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L_NR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_NR.Width = 41
        '
        'L_NA
        '
        Me.L_NA.HeaderText = "L_NA"
        Me.L_NA.Name = "L_NA"
        Me.L_NA.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L_NA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_NA.Width = 40
        '
        'L_FA1
        '
        Me.L_FA1.HeaderText = "L_FA1"
        Me.L_FA1.Name = "L_FA1"
        Me.L_FA1.ReadOnly = True
        Me.L_FA1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L_FA1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_FA1.Width = 44
        '
        'L_FA2
        '
        Me.L_FA2.HeaderText = "L_FA2"
        Me.L_FA2.Name = "L_FA2"
        Me.L_FA2.ReadOnly = True
        Me.L_FA2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_FA2.Width = 44
        '
        'L_FA3
        '
        Me.L_FA3.HeaderText = "L_FA3"
        Me.L_FA3.Name = "L_FA3"
        Me.L_FA3.ReadOnly = True
        Me.L_FA3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_FA3.Width = 44
        '
        'L_LS
        '
        Me.L_LS.HeaderText = "L_LS"
        Me.L_LS.Name = "L_LS"
        Me.L_LS.ReadOnly = True
        Me.L_LS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_LS.Width = 38
        '
        'L_LB10
        '
        Me.L_LB10.HeaderText = "L_LB10"
        Me.L_LB10.Name = "L_LB10"
        Me.L_LB10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_LB10.Width = 50
        '
        'L_LB07
        '
        Me.L_LB07.HeaderText = "L_LB07"
        Me.L_LB07.Name = "L_LB07"
        Me.L_LB07.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_LB07.Width = 50
        '
        'L_LB05
        '
        Me.L_LB05.HeaderText = "L_LB05"
        Me.L_LB05.Name = "L_LB05"
        Me.L_LB05.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_LB05.Width = 50
        '
        'L_LB35
        '
        Me.L_LB35.HeaderText = "L_LB35"
        Me.L_LB35.Name = "L_LB35"
        Me.L_LB35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_LB35.Width = 50
        '
        'L_LB25
        '
        Me.L_LB25.HeaderText = "L_LB25"
        Me.L_LB25.Name = "L_LB25"
        Me.L_LB25.ReadOnly = True
        Me.L_LB25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_LB25.Width = 50
        '
        'L_DR
        '
        Me.L_DR.HeaderText = "L_DR"
        Me.L_DR.Name = "L_DR"
        Me.L_DR.Width = 41
        '
        'L_TR
        '
        Me.L_TR.HeaderText = "L_TR"
        Me.L_TR.Name = "L_TR"
        Me.L_TR.ReadOnly = True
        Me.L_TR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_TR.Width = 40
        '
        'L_BE
        '
        Me.L_BE.HeaderText = "L_BE"
        Me.L_BE.Name = "L_BE"
        Me.L_BE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.L_BE.Width = 39
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuAktuallisieren, Me.mnuTsFehler, Me.mnuLSV})
        Me.mnuTS.Location = New System.Drawing.Point(0, 344)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(911, 25)
        Me.mnuTS.TabIndex = 75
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
        'mnuAktuallisieren
        '
        Me.mnuAktuallisieren.CheckOnClick = True
        Me.mnuAktuallisieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuAktuallisieren.Image = Global.PellaTra.My.Resources.Resources.mnuTsAktuallisieren
        Me.mnuAktuallisieren.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuAktuallisieren.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuAktuallisieren.Name = "mnuAktuallisieren"
        Me.mnuAktuallisieren.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsFehler
        '
        Me.mnuTsFehler.ForeColor = System.Drawing.Color.Red
        Me.mnuTsFehler.Name = "mnuTsFehler"
        Me.mnuTsFehler.Size = New System.Drawing.Size(74, 22)
        Me.mnuTsFehler.Text = "mnuTsFehler"
        '
        'mnuLSV
        '
        Me.mnuLSV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuLSV.Image = Global.PellaTra.My.Resources.Resources.mnuTsLayS
        Me.mnuLSV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuLSV.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuLSV.Name = "mnuLSV"
        Me.mnuLSV.Size = New System.Drawing.Size(23, 25)
        Me.mnuLSV.Text = "mnuLSV"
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
        Me.SC1.Panel1.Controls.Add(Me.vonLayer)
        Me.SC1.Panel1.Controls.Add(Me.LG_1)
        Me.SC1.Panel1.Controls.Add(Me.LG_2)
        Me.SC1.Panel1.Controls.Add(Me.LG_3)
        Me.SC1.Panel1.Controls.Add(Me.LG_4)
        Me.SC1.Panel1.Controls.Add(Me.LG_0)
        Me.SC1.Panel1.Controls.Add(Me.W)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L)
        Me.SC1.Panel2.Controls.Add(Me.mnuL)
        Me.SC1.Size = New System.Drawing.Size(911, 344)
        Me.SC1.SplitterDistance = 310
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 79
        '
        'vonLayer
        '
        Me.vonLayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vonLayer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vonLayer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vonLayer.Location = New System.Drawing.Point(6, 312)
        Me.vonLayer.Name = "vonLayer"
        Me.vonLayer.Size = New System.Drawing.Size(298, 26)
        Me.vonLayer.TabIndex = 47
        Me.vonLayer.Text = "vonLayer"
        Me.vonLayer.UseVisualStyleBackColor = True
        '
        'LG_1
        '
        Me.LG_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LG_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LG_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LG_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LG_1.Location = New System.Drawing.Point(6, 172)
        Me.LG_1.Name = "LG_1"
        Me.LG_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LG_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LG_1.Size = New System.Drawing.Size(298, 16)
        Me.LG_1.TabIndex = 46
        Me.LG_1.Text = "LG_1"
        Me.LG_1.UseVisualStyleBackColor = False
        '
        'LG_2
        '
        Me.LG_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LG_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LG_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LG_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LG_2.Location = New System.Drawing.Point(6, 196)
        Me.LG_2.Name = "LG_2"
        Me.LG_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LG_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LG_2.Size = New System.Drawing.Size(298, 16)
        Me.LG_2.TabIndex = 45
        Me.LG_2.Text = "LG_2"
        Me.LG_2.UseVisualStyleBackColor = False
        '
        'LG_3
        '
        Me.LG_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LG_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LG_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LG_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LG_3.Location = New System.Drawing.Point(6, 220)
        Me.LG_3.Name = "LG_3"
        Me.LG_3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LG_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LG_3.Size = New System.Drawing.Size(298, 16)
        Me.LG_3.TabIndex = 44
        Me.LG_3.Text = "LG_3"
        Me.LG_3.UseVisualStyleBackColor = False
        '
        'LG_4
        '
        Me.LG_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LG_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LG_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LG_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LG_4.Location = New System.Drawing.Point(6, 244)
        Me.LG_4.Name = "LG_4"
        Me.LG_4.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LG_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LG_4.Size = New System.Drawing.Size(298, 16)
        Me.LG_4.TabIndex = 43
        Me.LG_4.Text = "LG_4"
        Me.LG_4.UseVisualStyleBackColor = False
        '
        'LG_0
        '
        Me.LG_0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LG_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LG_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LG_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LG_0.Location = New System.Drawing.Point(6, 148)
        Me.LG_0.Name = "LG_0"
        Me.LG_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LG_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LG_0.Size = New System.Drawing.Size(298, 16)
        Me.LG_0.TabIndex = 42
        Me.LG_0.Text = "LG_0"
        Me.LG_0.UseVisualStyleBackColor = False
        '
        'W
        '
        Me.W.AutoSize = False
        Me.W.BackColor = System.Drawing.Color.White
        Me.W.GripMargin = New System.Windows.Forms.Padding(0)
        Me.W.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.W.ImageScalingSize = New System.Drawing.Size(80, 120)
        Me.W.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.W1, Me.W2, Me.W3})
        Me.W.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.W.Location = New System.Drawing.Point(0, 0)
        Me.W.Name = "W"
        Me.W.Padding = New System.Windows.Forms.Padding(0)
        Me.W.Size = New System.Drawing.Size(310, 140)
        Me.W.TabIndex = 25
        '
        'W1
        '
        Me.W1.AutoSize = False
        Me.W1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W1.DoubleClickEnabled = True
        Me.W1.Image = Global.PellaTra.My.Resources.Resources.LayerW01
        Me.W1.ImageTransparentColor = System.Drawing.Color.White
        Me.W1.Margin = New System.Windows.Forms.Padding(5)
        Me.W1.Name = "W1"
        Me.W1.Size = New System.Drawing.Size(90, 130)
        Me.W1.Tag = "1"
        Me.W1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'W2
        '
        Me.W2.AutoSize = False
        Me.W2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W2.DoubleClickEnabled = True
        Me.W2.Image = Global.PellaTra.My.Resources.Resources.LayerW02
        Me.W2.ImageTransparentColor = System.Drawing.Color.White
        Me.W2.Margin = New System.Windows.Forms.Padding(5)
        Me.W2.Name = "W2"
        Me.W2.Size = New System.Drawing.Size(90, 130)
        Me.W2.Tag = "2"
        Me.W2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'W3
        '
        Me.W3.AutoSize = False
        Me.W3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.W3.DoubleClickEnabled = True
        Me.W3.Image = Global.PellaTra.My.Resources.Resources.LayerW03
        Me.W3.ImageTransparentColor = System.Drawing.Color.White
        Me.W3.Margin = New System.Windows.Forms.Padding(5)
        Me.W3.Name = "W3"
        Me.W3.Size = New System.Drawing.Size(90, 130)
        Me.W3.Tag = "3"
        Me.W3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mnuL
        '
        Me.mnuL.AutoSize = False
        Me.mnuL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuL.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuL.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLsichern, Me.mnuLreset, Me.mnuLöffnen, Me.mnuLErstellen, Me.mnuLfarbe, Me.mnuLtyp, Me.mnuLbreite})
        Me.mnuL.Location = New System.Drawing.Point(0, 319)
        Me.mnuL.Name = "mnuL"
        Me.mnuL.Size = New System.Drawing.Size(596, 25)
        Me.mnuL.TabIndex = 76
        '
        'mnuLsichern
        '
        Me.mnuLsichern.CheckOnClick = True
        Me.mnuLsichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuLsichern.Image = Global.PellaTra.My.Resources.Resources.mnuTsSpeichern
        Me.mnuLsichern.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuLsichern.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuLsichern.Name = "mnuLsichern"
        Me.mnuLsichern.Size = New System.Drawing.Size(23, 25)
        '
        'mnuLreset
        '
        Me.mnuLreset.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuLreset.CheckOnClick = True
        Me.mnuLreset.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuLreset.Image = Global.PellaTra.My.Resources.Resources.mnuTsReset
        Me.mnuLreset.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuLreset.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuLreset.Name = "mnuLreset"
        Me.mnuLreset.Size = New System.Drawing.Size(23, 25)
        '
        'mnuLöffnen
        '
        Me.mnuLöffnen.CheckOnClick = True
        Me.mnuLöffnen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuLöffnen.Image = Global.PellaTra.My.Resources.Resources.mnuTsOpen
        Me.mnuLöffnen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuLöffnen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuLöffnen.Name = "mnuLöffnen"
        Me.mnuLöffnen.Size = New System.Drawing.Size(23, 25)
        '
        'mnuLErstellen
        '
        Me.mnuLErstellen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuLErstellen.Image = Global.PellaTra.My.Resources.Resources.mnuTsLay
        Me.mnuLErstellen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuLErstellen.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.mnuLErstellen.Name = "mnuLErstellen"
        Me.mnuLErstellen.Size = New System.Drawing.Size(23, 22)
        Me.mnuLErstellen.Text = "mnuLErstellen"
        '
        'mnuLfarbe
        '
        Me.mnuLfarbe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuLfarbe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLfarbe1, Me.mnuLfarbe2, Me.mnuLfarbe3, Me.mnuLfarbe4, Me.mnuLfarbe5, Me.mnuLfarbe6, Me.mnuLfarbe7, Me.mnuLfarbe8, Me.mnuLfarbe9, Me.mnuLfarbe250, Me.mnuLfarbe251, Me.mnuLfarbe252, Me.mnuLfarbe253, Me.mnuLfarbe254, Me.mnuLfarbe255})
        Me.mnuLfarbe.Image = Global.PellaTra.My.Resources.Resources.Layer_F1
        Me.mnuLfarbe.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuLfarbe.Margin = New System.Windows.Forms.Padding(30, 1, 0, 2)
        Me.mnuLfarbe.Name = "mnuLfarbe"
        Me.mnuLfarbe.Size = New System.Drawing.Size(32, 22)
        Me.mnuLfarbe.Tag = "1"
        Me.mnuLfarbe.Text = "1"
        '
        'mnuLfarbe1
        '
        Me.mnuLfarbe1.Image = Global.PellaTra.My.Resources.Resources.Layer_F1
        Me.mnuLfarbe1.Name = "mnuLfarbe1"
        Me.mnuLfarbe1.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe1.Tag = "1"
        Me.mnuLfarbe1.Text = "1"
        '
        'mnuLfarbe2
        '
        Me.mnuLfarbe2.Image = Global.PellaTra.My.Resources.Resources.Layer_F2
        Me.mnuLfarbe2.Name = "mnuLfarbe2"
        Me.mnuLfarbe2.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe2.Tag = "2"
        Me.mnuLfarbe2.Text = "2"
        '
        'mnuLfarbe3
        '
        Me.mnuLfarbe3.Image = Global.PellaTra.My.Resources.Resources.Layer_F3
        Me.mnuLfarbe3.Name = "mnuLfarbe3"
        Me.mnuLfarbe3.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe3.Tag = "3"
        Me.mnuLfarbe3.Text = "3"
        '
        'mnuLfarbe4
        '
        Me.mnuLfarbe4.Image = Global.PellaTra.My.Resources.Resources.Layer_F4
        Me.mnuLfarbe4.Name = "mnuLfarbe4"
        Me.mnuLfarbe4.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe4.Tag = "4"
        Me.mnuLfarbe4.Text = "4"
        '
        'mnuLfarbe5
        '
        Me.mnuLfarbe5.Image = Global.PellaTra.My.Resources.Resources.Layer_F5
        Me.mnuLfarbe5.Name = "mnuLfarbe5"
        Me.mnuLfarbe5.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe5.Tag = "5"
        Me.mnuLfarbe5.Text = "5"
        '
        'mnuLfarbe6
        '
        Me.mnuLfarbe6.Image = Global.PellaTra.My.Resources.Resources.Layer_F6
        Me.mnuLfarbe6.Name = "mnuLfarbe6"
        Me.mnuLfarbe6.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe6.Tag = "6"
        Me.mnuLfarbe6.Text = "6"
        '
        'mnuLfarbe7
        '
        Me.mnuLfarbe7.Image = Global.PellaTra.My.Resources.Resources.Layer_F7
        Me.mnuLfarbe7.Name = "mnuLfarbe7"
        Me.mnuLfarbe7.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe7.Tag = "7"
        Me.mnuLfarbe7.Text = "7"
        '
        'mnuLfarbe8
        '
        Me.mnuLfarbe8.Image = Global.PellaTra.My.Resources.Resources.Layer_F8
        Me.mnuLfarbe8.Name = "mnuLfarbe8"
        Me.mnuLfarbe8.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe8.Tag = "8"
        Me.mnuLfarbe8.Text = "8"
        '
        'mnuLfarbe9
        '
        Me.mnuLfarbe9.Image = Global.PellaTra.My.Resources.Resources.Layer_F9
        Me.mnuLfarbe9.Name = "mnuLfarbe9"
        Me.mnuLfarbe9.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe9.Tag = "9"
        Me.mnuLfarbe9.Text = "9"
        '
        'mnuLfarbe250
        '
        Me.mnuLfarbe250.Image = Global.PellaTra.My.Resources.Resources.Layer_F250
        Me.mnuLfarbe250.Name = "mnuLfarbe250"
        Me.mnuLfarbe250.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe250.Tag = "250"
        Me.mnuLfarbe250.Text = "250"
        '
        'mnuLfarbe251
        '
        Me.mnuLfarbe251.Image = Global.PellaTra.My.Resources.Resources.Layer_F251
        Me.mnuLfarbe251.Name = "mnuLfarbe251"
        Me.mnuLfarbe251.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe251.Tag = "251"
        Me.mnuLfarbe251.Text = "251"
        '
        'mnuLfarbe252
        '
        Me.mnuLfarbe252.Image = Global.PellaTra.My.Resources.Resources.Layer_F252
        Me.mnuLfarbe252.Name = "mnuLfarbe252"
        Me.mnuLfarbe252.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe252.Tag = "252"
        Me.mnuLfarbe252.Text = "252"
        '
        'mnuLfarbe253
        '
        Me.mnuLfarbe253.Image = Global.PellaTra.My.Resources.Resources.Layer_F253
        Me.mnuLfarbe253.Name = "mnuLfarbe253"
        Me.mnuLfarbe253.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe253.Tag = "253"
        Me.mnuLfarbe253.Text = "253"
        '
        'mnuLfarbe254
        '
        Me.mnuLfarbe254.Image = Global.PellaTra.My.Resources.Resources.Layer_F254
        Me.mnuLfarbe254.Name = "mnuLfarbe254"
        Me.mnuLfarbe254.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe254.Tag = "254"
        Me.mnuLfarbe254.Text = "254"
        '
        'mnuLfarbe255
        '
        Me.mnuLfarbe255.Image = Global.PellaTra.My.Resources.Resources.Layer_F255
        Me.mnuLfarbe255.Name = "mnuLfarbe255"
        Me.mnuLfarbe255.Size = New System.Drawing.Size(92, 22)
        Me.mnuLfarbe255.Tag = "255"
        Me.mnuLfarbe255.Text = "255"
        '
        'mnuLtyp
        '
        Me.mnuLtyp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLtyp.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuLtyp.Name = "mnuLtyp"
        Me.mnuLtyp.Size = New System.Drawing.Size(98, 22)
        Me.mnuLtyp.Text = "CONTINUOUS"
        '
        'mnuLbreite
        '
        Me.mnuLbreite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuLbreite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite.DoubleClickEnabled = True
        Me.mnuLbreite.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLbreite009, Me.mnuLbreite013, Me.mnuLbreite018, Me.mnuLbreite025, Me.mnuLbreite035, Me.mnuLbreite050, Me.mnuLbreite070, Me.mnuLbreite100, Me.mnuLbreite140, Me.mnuLbreite200})
        Me.mnuLbreite.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuLbreite.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuLbreite.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.mnuLbreite.Name = "mnuLbreite"
        Me.mnuLbreite.Size = New System.Drawing.Size(44, 22)
        Me.mnuLbreite.Tag = "0.35"
        Me.mnuLbreite.Text = "0,35"
        '
        'mnuLbreite009
        '
        Me.mnuLbreite009.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite009.Name = "mnuLbreite009"
        Me.mnuLbreite009.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite009.Tag = "0.09"
        Me.mnuLbreite009.Text = "0,09"
        '
        'mnuLbreite013
        '
        Me.mnuLbreite013.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite013.Name = "mnuLbreite013"
        Me.mnuLbreite013.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite013.Tag = "0.13"
        Me.mnuLbreite013.Text = "0,13"
        '
        'mnuLbreite018
        '
        Me.mnuLbreite018.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite018.Name = "mnuLbreite018"
        Me.mnuLbreite018.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite018.Tag = "0.18"
        Me.mnuLbreite018.Text = "0,18"
        '
        'mnuLbreite025
        '
        Me.mnuLbreite025.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite025.Name = "mnuLbreite025"
        Me.mnuLbreite025.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite025.Tag = "0.25"
        Me.mnuLbreite025.Text = "0,25"
        '
        'mnuLbreite035
        '
        Me.mnuLbreite035.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite035.Name = "mnuLbreite035"
        Me.mnuLbreite035.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite035.Tag = "0.35"
        Me.mnuLbreite035.Text = "0,35"
        '
        'mnuLbreite050
        '
        Me.mnuLbreite050.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite050.Name = "mnuLbreite050"
        Me.mnuLbreite050.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite050.Tag = "0.5"
        Me.mnuLbreite050.Text = "0,50"
        '
        'mnuLbreite070
        '
        Me.mnuLbreite070.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite070.Name = "mnuLbreite070"
        Me.mnuLbreite070.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite070.Tag = "0.7"
        Me.mnuLbreite070.Text = "0,70"
        '
        'mnuLbreite100
        '
        Me.mnuLbreite100.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite100.Name = "mnuLbreite100"
        Me.mnuLbreite100.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite100.Tag = "1"
        Me.mnuLbreite100.Text = "1,00"
        '
        'mnuLbreite140
        '
        Me.mnuLbreite140.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite140.Name = "mnuLbreite140"
        Me.mnuLbreite140.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite140.Tag = "1.4"
        Me.mnuLbreite140.Text = "1,40"
        '
        'mnuLbreite200
        '
        Me.mnuLbreite200.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuLbreite200.Name = "mnuLbreite200"
        Me.mnuLbreite200.Size = New System.Drawing.Size(95, 22)
        Me.mnuLbreite200.Tag = "2"
        Me.mnuLbreite200.Text = "2,00"
        '
        'LV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(911, 369)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(150, 40)
        Me.Name = "LV"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Layerverwaltung"
        CType(Me.L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.W.ResumeLayout(False)
        Me.W.PerformLayout()
        Me.mnuL.ResumeLayout(False)
        Me.mnuL.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public TT As System.Windows.Forms.ToolTip
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents L As System.Windows.Forms.DataGridView
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents W As System.Windows.Forms.ToolStrip
    Friend WithEvents W1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents W3 As System.Windows.Forms.ToolStripButton
    Public WithEvents LG_1 As System.Windows.Forms.RadioButton
    Public WithEvents LG_2 As System.Windows.Forms.RadioButton
    Public WithEvents LG_3 As System.Windows.Forms.RadioButton
    Public WithEvents LG_4 As System.Windows.Forms.RadioButton
    Public WithEvents LG_0 As System.Windows.Forms.RadioButton
    Public WithEvents mnuAktuallisieren As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuL As System.Windows.Forms.ToolStrip
    Public WithEvents mnuLsichern As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuLreset As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuLöffnen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsFehler As System.Windows.Forms.ToolStripLabel
    Friend WithEvents mnuLfarbe As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents mnuLfarbe1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe250 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe251 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe252 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe253 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe254 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLfarbe255 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents mnuLbreite009 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite013 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite018 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite025 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite035 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite050 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite070 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite140 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLbreite200 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLErstellen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuLtyp As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents vonLayer As System.Windows.Forms.Button
    Friend WithEvents L_NR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_NA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_FA1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_FA2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_FA3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_LS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_LB10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_LB07 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_LB05 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_LB35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_LB25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_DR As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents L_TR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents L_BE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mnuLSV As ToolStripButton
End Class
