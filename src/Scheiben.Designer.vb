<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Scheiben
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents TT As System.Windows.Forms.ToolTip
	Friend WithEvents mnuBrowser As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents mnuText As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuTextUndBilder As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents mnuErweitern As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents mnuReduzieren As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ImagelistFürListe As System.Windows.Forms.ImageList
	Public WithEvents SC1 As System.Windows.Forms.SplitContainer
	Friend WithEvents L As System.Windows.Forms.TreeView
	Public WithEvents Text_1 As System.Windows.Forms.Label
    Public WithEvents L1 As System.Windows.Forms.ComboBox
    Friend WithEvents L2 As System.Windows.Forms.DataGridView
	Friend WithEvents InfoBild As System.Windows.Forms.PictureBox
	Public WithEvents mM As System.Windows.Forms.CheckBox
	Public WithEvents vZ As System.Windows.Forms.CheckBox
	Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
	Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
	Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
	Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
	Public WithEvents mBo As System.Windows.Forms.CheckBox
	Friend WithEvents Einfügen As System.Windows.Forms.Panel
	Public WithEvents aB2 As System.Windows.Forms.RadioButton
	Public WithEvents aB0 As System.Windows.Forms.RadioButton
	Public WithEvents aB1 As System.Windows.Forms.RadioButton

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Scheiben))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.TT = New System.Windows.Forms.ToolTip(Me.components)
		Me.mnuBrowser = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnuText = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuTextUndBilder = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuErweitern = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuReduzieren = New System.Windows.Forms.ToolStripMenuItem()
		Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
		Me.SC1 = New System.Windows.Forms.SplitContainer()
		Me.Einfügen = New System.Windows.Forms.Panel()
		Me.aB2 = New System.Windows.Forms.RadioButton()
		Me.aB0 = New System.Windows.Forms.RadioButton()
		Me.aB1 = New System.Windows.Forms.RadioButton()
		Me.mBo = New System.Windows.Forms.CheckBox()
		Me.L = New System.Windows.Forms.TreeView()
		Me.mM = New System.Windows.Forms.CheckBox()
		Me.vZ = New System.Windows.Forms.CheckBox()
		Me.L1 = New System.Windows.Forms.ComboBox()
		Me.Text_1 = New System.Windows.Forms.Label()
		Me.L2 = New System.Windows.Forms.DataGridView()
		Me.InfoBild = New System.Windows.Forms.PictureBox()
		Me.mnuTS = New System.Windows.Forms.ToolStrip()
		Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
		Me.mnuBrowser.SuspendLayout()
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SC1.Panel1.SuspendLayout()
		Me.SC1.Panel2.SuspendLayout()
		Me.SC1.SuspendLayout()
		Me.Einfügen.SuspendLayout()
		CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.mnuTS.SuspendLayout()
		Me.SuspendLayout()
		'
		'TT
		'
		Me.TT.IsBalloon = True
		Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
		Me.TT.ToolTipTitle = "Info"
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
		Me.ImagelistFürListe.Images.SetKeyName(0, "00_Scheiben_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(1, "01_Scheiben_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(2, "02_Scheiben_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(3, "03_Scheiben_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(4, "04_Scheiben_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(5, "05_Scheiben_3.gif")
		Me.ImagelistFürListe.Images.SetKeyName(6, "06_Scheiben_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(7, "07_Scheiben_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(8, "08_Scheiben_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(9, "09_Scheiben_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(10, "10_Scheiben_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(11, "11_Scheiben_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(12, "12_Scheiben_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(13, "13_Scheiben_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(14, "14_Scheiben_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(15, "15_Scheiben_4.gif")
		Me.ImagelistFürListe.Images.SetKeyName(16, "16_Scheiben_1.gif")
		Me.ImagelistFürListe.Images.SetKeyName(17, "17_Scheiben_2.gif")
		Me.ImagelistFürListe.Images.SetKeyName(18, "18_Scheiben_3.gif")
		Me.ImagelistFürListe.Images.SetKeyName(19, "19_Scheiben_4.gif")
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
		Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(240, 240, 240)
		Me.SC1.Panel1.Controls.Add(Me.Einfügen)
		Me.SC1.Panel1.Controls.Add(Me.mBo)
		Me.SC1.Panel1.Controls.Add(Me.L)
		Me.SC1.Panel1.Controls.Add(Me.mM)
		Me.SC1.Panel1.Controls.Add(Me.vZ)
		Me.SC1.Panel1.Controls.Add(Me.L1)
		Me.SC1.Panel1.Controls.Add(Me.Text_1)
		Me.SC1.Panel1MinSize = 0
		'
		'SC1.Panel2
		'
		Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
		Me.SC1.Panel2.Controls.Add(Me.L2)
		Me.SC1.Panel2.Controls.Add(Me.InfoBild)
		Me.SC1.Panel2MinSize = 0
		Me.SC1.Size = New System.Drawing.Size(514, 445)
		Me.SC1.SplitterDistance = 345
		Me.SC1.TabIndex = 48
		'
		'Einfügen
		'
		Me.Einfügen.Controls.Add(Me.aB2)
		Me.Einfügen.Controls.Add(Me.aB0)
		Me.Einfügen.Controls.Add(Me.aB1)
		Me.Einfügen.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Einfügen.Location = New System.Drawing.Point(0, 385)
		Me.Einfügen.Name = "Einfügen"
		Me.Einfügen.Size = New System.Drawing.Size(345, 60)
		Me.Einfügen.TabIndex = 80
		'
		'aB2
		'
		Me.aB2.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.aB2.BackColor = System.Drawing.Color.FromArgb(230, 230, 230)
		Me.aB2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.aB2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.aB2.FlatAppearance.BorderSize = 0
		Me.aB2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.aB2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.aB2.Location = New System.Drawing.Point(6, 41)
		Me.aB2.Margin = New System.Windows.Forms.Padding(0)
		Me.aB2.Name = "aB2"
		Me.aB2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.aB2.Size = New System.Drawing.Size(333, 17)
		Me.aB2.TabIndex = 79
		Me.aB2.Text = "aB2"
		Me.aB2.UseVisualStyleBackColor = False
		'
		'aB0
		'
		Me.aB0.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.aB0.BackColor = System.Drawing.Color.FromArgb(230, 230, 230)
		Me.aB0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.aB0.Cursor = System.Windows.Forms.Cursors.Hand
		Me.aB0.FlatAppearance.BorderSize = 0
		Me.aB0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.aB0.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.aB0.Location = New System.Drawing.Point(6, 0)
		Me.aB0.Margin = New System.Windows.Forms.Padding(0)
		Me.aB0.Name = "aB0"
		Me.aB0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.aB0.Size = New System.Drawing.Size(333, 17)
		Me.aB0.TabIndex = 77
		Me.aB0.Text = "aB0"
		Me.aB0.UseVisualStyleBackColor = False
		'
		'aB1
		'
		Me.aB1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.aB1.BackColor = System.Drawing.Color.FromArgb(230, 230, 230)
		Me.aB1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.aB1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.aB1.FlatAppearance.BorderSize = 0
		Me.aB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.aB1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.aB1.Location = New System.Drawing.Point(6, 20)
		Me.aB1.Margin = New System.Windows.Forms.Padding(0)
		Me.aB1.Name = "aB1"
		Me.aB1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.aB1.Size = New System.Drawing.Size(333, 17)
		Me.aB1.TabIndex = 78
		Me.aB1.Text = "aB1"
		Me.aB1.UseVisualStyleBackColor = False
		'
		'mBo
		'
		Me.mBo.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.mBo.BackColor = System.Drawing.Color.FromArgb(230, 230, 230)
		Me.mBo.Cursor = System.Windows.Forms.Cursors.Hand
		Me.mBo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.mBo.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.mBo.Location = New System.Drawing.Point(6, 364)
		Me.mBo.Name = "mBo"
		Me.mBo.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.mBo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.mBo.Size = New System.Drawing.Size(333, 17)
		Me.mBo.TabIndex = 47
		Me.mBo.TabStop = False
		Me.mBo.Text = "mBo"
		Me.mBo.UseVisualStyleBackColor = False
		'
		'L
		'
		Me.L.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.L.ContextMenuStrip = Me.mnuBrowser
		Me.L.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L.HideSelection = False
		Me.L.Indent = 15
		Me.L.ItemHeight = 40
		Me.L.LineColor = System.Drawing.Color.Silver
		Me.L.Location = New System.Drawing.Point(0, 0)
		Me.L.Margin = New System.Windows.Forms.Padding(0)
		Me.L.Name = "L"
		Me.L.Size = New System.Drawing.Size(345, 283)
		Me.L.StateImageList = Me.ImagelistFürListe
		Me.L.TabIndex = 46
		'
		'mM
		'
		Me.mM.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.mM.BackColor = System.Drawing.Color.FromArgb(230, 230, 230)
		Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
		Me.mM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.mM.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.mM.Location = New System.Drawing.Point(6, 322)
		Me.mM.Name = "mM"
		Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.mM.Size = New System.Drawing.Size(333, 17)
		Me.mM.TabIndex = 38
		Me.mM.TabStop = False
		Me.mM.Text = "mM"
		Me.mM.UseVisualStyleBackColor = False
		'
		'vZ
		'
		Me.vZ.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.vZ.BackColor = System.Drawing.Color.FromArgb(230, 230, 230)
		Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
		Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.vZ.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.vZ.Location = New System.Drawing.Point(6, 343)
		Me.vZ.Name = "vZ"
		Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.vZ.Size = New System.Drawing.Size(333, 17)
		Me.vZ.TabIndex = 39
		Me.vZ.TabStop = False
		Me.vZ.Text = "vZ"
		Me.vZ.UseVisualStyleBackColor = False
		'
		'L1
		'
		Me.L1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.L1.BackColor = System.Drawing.SystemColors.Window
		Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.L1.Location = New System.Drawing.Point(54, 299)
		Me.L1.MaxDropDownItems = 20
		Me.L1.Name = "L1"
		Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L1.Size = New System.Drawing.Size(283, 21)
		Me.L1.TabIndex = 29
		'
		'Text_1
		'
		Me.Text_1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
		Me.Text_1.BackColor = System.Drawing.Color.FromArgb(230, 230, 230)
		Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Text_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.Text_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Text_1.Location = New System.Drawing.Point(6, 299)
		Me.Text_1.Name = "Text_1"
		Me.Text_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.Text_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text_1.Size = New System.Drawing.Size(333, 21)
		Me.Text_1.TabIndex = 34
		Me.Text_1.Text = "L1"
		Me.Text_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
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
		Me.L2.Location = New System.Drawing.Point(0, 170)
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
		Me.L2.Size = New System.Drawing.Size(165, 275)
		Me.L2.TabIndex = 43
		'
		'InfoBild
		'
		Me.InfoBild.BackColor = System.Drawing.Color.White
		Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
		Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
		Me.InfoBild.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.InfoBild.Location = New System.Drawing.Point(0, 0)
		Me.InfoBild.Name = "InfoBild"
		Me.InfoBild.Size = New System.Drawing.Size(165, 170)
		Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.InfoBild.TabIndex = 37
		Me.InfoBild.TabStop = False
		'
		'mnuTS
		'
		Me.mnuTS.AutoSize = False
		Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
		Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
		Me.mnuTS.Location = New System.Drawing.Point(0, 445)
		Me.mnuTS.Name = "mnuTS"
		Me.mnuTS.Size = New System.Drawing.Size(514, 25)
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
		'
		'Scheiben
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
		Me.ClientSize = New System.Drawing.Size(514, 470)
		Me.Controls.Add(Me.SC1)
		Me.Controls.Add(Me.mnuTS)
		Me.HelpButton = True
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Scheiben"
		Me.Text = "Scheiben"
		Me.mnuBrowser.ResumeLayout(False)
		Me.SC1.Panel1.ResumeLayout(False)
		Me.SC1.Panel2.ResumeLayout(False)
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SC1.ResumeLayout(False)
		Me.Einfügen.ResumeLayout(False)
		CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
		Me.mnuTS.ResumeLayout(False)
		Me.mnuTS.PerformLayout()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
