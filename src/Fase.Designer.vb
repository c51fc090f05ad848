<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Fase
	Inherits System.Windows.Forms.Form

	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fase))
		Me.SC1 = New System.Windows.Forms.SplitContainer()
		Me.PanelAbstand1 = New System.Windows.Forms.Panel()
		Me.A1M = New System.Windows.Forms.Button()
		Me.A1 = New System.Windows.Forms.NumericUpDown()
		Me.A1T = New System.Windows.Forms.Label()
		Me.Wahl = New System.Windows.Forms.ToolStrip()
		Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
		Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
		Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
		Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
		Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
		Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
		Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
		Me.PanelAbstand2 = New System.Windows.Forms.Panel()
		Me.A2 = New System.Windows.Forms.NumericUpDown()
		Me.A2M = New System.Windows.Forms.Button()
		Me.A2T = New System.Windows.Forms.Label()
		Me.PanelAbWahl = New System.Windows.Forms.Panel()
		Me.AbWahl3 = New System.Windows.Forms.RadioButton()
		Me.AbWahl1 = New System.Windows.Forms.RadioButton()
		Me.AbWahl2 = New System.Windows.Forms.RadioButton()
		Me.PanelWinkel = New System.Windows.Forms.Panel()
		Me.LgM = New System.Windows.Forms.Button()
		Me.Wi = New System.Windows.Forms.NumericUpDown()
		Me.Lg = New System.Windows.Forms.NumericUpDown()
		Me.WiT = New System.Windows.Forms.Label()
		Me.LgT = New System.Windows.Forms.Label()
		Me.PanelOptionen = New System.Windows.Forms.Panel()
		Me.mMW = New System.Windows.Forms.CheckBox()
		Me.InfoBild = New System.Windows.Forms.PictureBox()
		Me.mnuTS = New System.Windows.Forms.ToolStrip()
		Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
		Me.TT = New System.Windows.Forms.ToolTip(Me.components)
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SC1.Panel1.SuspendLayout()
		Me.SC1.Panel2.SuspendLayout()
		Me.SC1.SuspendLayout()
		Me.PanelAbstand1.SuspendLayout()
		CType(Me.A1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Wahl.SuspendLayout()
		Me.PanelAbstand2.SuspendLayout()
		CType(Me.A2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelAbWahl.SuspendLayout()
		Me.PanelWinkel.SuspendLayout()
		CType(Me.Wi, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Lg, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelOptionen.SuspendLayout()
		CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.mnuTS.SuspendLayout()
		Me.SuspendLayout()
		'
		'SC1
		'
		Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
		Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
		Me.SC1.IsSplitterFixed = true
		Me.SC1.Location = New System.Drawing.Point(0, 0)
		Me.SC1.Name = "SC1"
		'
		'SC1.Panel1
		'
		Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
		Me.SC1.Panel1.Controls.Add(Me.PanelAbstand1)
		Me.SC1.Panel1.Controls.Add(Me.Wahl)
		Me.SC1.Panel1.Controls.Add(Me.PanelAbstand2)
		Me.SC1.Panel1.Controls.Add(Me.PanelAbWahl)
		Me.SC1.Panel1.Controls.Add(Me.PanelWinkel)
		Me.SC1.Panel1.Controls.Add(Me.PanelOptionen)
		'
		'SC1.Panel2
		'
		Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
		Me.SC1.Panel2.Controls.Add(Me.InfoBild)
		Me.SC1.Size = New System.Drawing.Size(370, 399)
		Me.SC1.SplitterDistance = 175
		Me.SC1.SplitterWidth = 5
		Me.SC1.TabIndex = 81
		'
		'PanelAbstand1
		'
		Me.PanelAbstand1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
		Me.PanelAbstand1.Controls.Add(Me.A1M)
		Me.PanelAbstand1.Controls.Add(Me.A1)
		Me.PanelAbstand1.Controls.Add(Me.A1T)
		Me.PanelAbstand1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.PanelAbstand1.Location = New System.Drawing.Point(0, 285)
		Me.PanelAbstand1.Name = "PanelAbstand1"
		Me.PanelAbstand1.Size = New System.Drawing.Size(175, 19)
		Me.PanelAbstand1.TabIndex = 86
		'
		'A1M
		'
		Me.A1M.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.A1M.BackColor = System.Drawing.SystemColors.Control
		Me.A1M.BackgroundImage = CType(resources.GetObject("A1M.BackgroundImage"),System.Drawing.Image)
		Me.A1M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.A1M.Cursor = System.Windows.Forms.Cursors.Hand
		Me.A1M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.A1M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.A1M.ForeColor = System.Drawing.SystemColors.ControlText
		Me.A1M.Location = New System.Drawing.Point(154, 0)
		Me.A1M.Margin = New System.Windows.Forms.Padding(0)
		Me.A1M.Name = "A1M"
		Me.A1M.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.A1M.Size = New System.Drawing.Size(16, 16)
		Me.A1M.TabIndex = 68
		Me.A1M.TabStop = false
		Me.A1M.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.A1M.UseVisualStyleBackColor = false
		'
		'A1
		'
		Me.A1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.A1.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.A1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.A1.DecimalPlaces = 3
		Me.A1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.A1.Location = New System.Drawing.Point(66, 0)
		Me.A1.Margin = New System.Windows.Forms.Padding(0)
		Me.A1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.A1.Name = "A1"
		Me.A1.Size = New System.Drawing.Size(79, 16)
		Me.A1.TabIndex = 67
		Me.A1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'A1T
		'
		Me.A1T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.A1T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
		Me.A1T.Cursor = System.Windows.Forms.Cursors.Default
		Me.A1T.Location = New System.Drawing.Point(6, 0)
		Me.A1T.Name = "A1T"
		Me.A1T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.A1T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.A1T.Size = New System.Drawing.Size(163, 16)
		Me.A1T.TabIndex = 66
		Me.A1T.Text = "A1"
		Me.A1T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Wahl
		'
		Me.Wahl.AutoSize = false
		Me.Wahl.BackColor = System.Drawing.Color.White
		Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
		Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.Wahl.ImageScalingSize = New System.Drawing.Size(80, 60)
		Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6, Me.Wahl7})
		Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
		Me.Wahl.Location = New System.Drawing.Point(0, 0)
		Me.Wahl.Name = "Wahl"
		Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
		Me.Wahl.Size = New System.Drawing.Size(175, 264)
		Me.Wahl.TabIndex = 81
		'
		'Wahl1
		'
		Me.Wahl1.AutoSize = false
		Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Wahl1.DoubleClickEnabled = true
		Me.Wahl1.Image = My.Resources.Resources.Fase01
		Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
		Me.Wahl1.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
		Me.Wahl1.Name = "Wahl1"
		Me.Wahl1.Size = New System.Drawing.Size(80, 60)
		Me.Wahl1.Tag = "1"
		Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'Wahl2
		'
		Me.Wahl2.AutoSize = false
		Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Wahl2.DoubleClickEnabled = true
		Me.Wahl2.Image = My.Resources.Resources.Fase02
		Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
		Me.Wahl2.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
		Me.Wahl2.Name = "Wahl2"
		Me.Wahl2.Size = New System.Drawing.Size(80, 60)
		Me.Wahl2.Tag = "2"
		Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'Wahl3
		'
		Me.Wahl3.AutoSize = false
		Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Wahl3.DoubleClickEnabled = true
		Me.Wahl3.Image = My.Resources.Resources.Fase03
		Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
		Me.Wahl3.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
		Me.Wahl3.Name = "Wahl3"
		Me.Wahl3.Size = New System.Drawing.Size(80, 60)
		Me.Wahl3.Tag = "3"
		Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'Wahl4
		'
		Me.Wahl4.AutoSize = false
		Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Wahl4.DoubleClickEnabled = true
		Me.Wahl4.Image = My.Resources.Resources.Fase04
		Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
		Me.Wahl4.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
		Me.Wahl4.Name = "Wahl4"
		Me.Wahl4.Size = New System.Drawing.Size(80, 60)
		Me.Wahl4.Tag = "4"
		Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'Wahl5
		'
		Me.Wahl5.AutoSize = false
		Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Wahl5.DoubleClickEnabled = true
		Me.Wahl5.Image = My.Resources.Resources.Fase05
		Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
		Me.Wahl5.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
		Me.Wahl5.Name = "Wahl5"
		Me.Wahl5.Size = New System.Drawing.Size(80, 60)
		Me.Wahl5.Tag = "5"
		Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'Wahl6
		'
		Me.Wahl6.AutoSize = false
		Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Wahl6.DoubleClickEnabled = true
		Me.Wahl6.Image = My.Resources.Resources.Fase06
		Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
		Me.Wahl6.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
		Me.Wahl6.Name = "Wahl6"
		Me.Wahl6.Size = New System.Drawing.Size(80, 60)
		Me.Wahl6.Tag = "6"
		Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'Wahl7
		'
		Me.Wahl7.AutoSize = false
		Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.Wahl7.DoubleClickEnabled = true
		Me.Wahl7.Image = My.Resources.Resources.Fase07
		Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
		Me.Wahl7.Margin = New System.Windows.Forms.Padding(4, 4, 1, 1)
		Me.Wahl7.Name = "Wahl7"
		Me.Wahl7.Size = New System.Drawing.Size(80, 60)
		Me.Wahl7.Tag = "7"
		Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'PanelAbstand2
		'
		Me.PanelAbstand2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
		Me.PanelAbstand2.Controls.Add(Me.A2)
		Me.PanelAbstand2.Controls.Add(Me.A2M)
		Me.PanelAbstand2.Controls.Add(Me.A2T)
		Me.PanelAbstand2.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.PanelAbstand2.Location = New System.Drawing.Point(0, 304)
		Me.PanelAbstand2.Name = "PanelAbstand2"
		Me.PanelAbstand2.Size = New System.Drawing.Size(175, 19)
		Me.PanelAbstand2.TabIndex = 83
		'
		'A2
		'
		Me.A2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.A2.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.A2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.A2.DecimalPlaces = 3
		Me.A2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.A2.Location = New System.Drawing.Point(66, 0)
		Me.A2.Margin = New System.Windows.Forms.Padding(0)
		Me.A2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.A2.Name = "A2"
		Me.A2.Size = New System.Drawing.Size(79, 16)
		Me.A2.TabIndex = 70
		Me.A2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'A2M
		'
		Me.A2M.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.A2M.BackColor = System.Drawing.SystemColors.Control
		Me.A2M.BackgroundImage = CType(resources.GetObject("A2M.BackgroundImage"),System.Drawing.Image)
		Me.A2M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.A2M.Cursor = System.Windows.Forms.Cursors.Hand
		Me.A2M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.A2M.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.A2M.ForeColor = System.Drawing.SystemColors.ControlText
		Me.A2M.Location = New System.Drawing.Point(154, 0)
		Me.A2M.Margin = New System.Windows.Forms.Padding(0)
		Me.A2M.Name = "A2M"
		Me.A2M.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.A2M.Size = New System.Drawing.Size(16, 16)
		Me.A2M.TabIndex = 71
		Me.A2M.TabStop = false
		Me.A2M.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.A2M.UseVisualStyleBackColor = false
		'
		'A2T
		'
		Me.A2T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.A2T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
		Me.A2T.Cursor = System.Windows.Forms.Cursors.Default
		Me.A2T.Location = New System.Drawing.Point(6, 0)
		Me.A2T.Name = "A2T"
		Me.A2T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.A2T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.A2T.Size = New System.Drawing.Size(163, 16)
		Me.A2T.TabIndex = 69
		Me.A2T.Text = "A2"
		Me.A2T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PanelAbWahl
		'
		Me.PanelAbWahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
		Me.PanelAbWahl.Controls.Add(Me.AbWahl3)
		Me.PanelAbWahl.Controls.Add(Me.AbWahl1)
		Me.PanelAbWahl.Controls.Add(Me.AbWahl2)
		Me.PanelAbWahl.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.PanelAbWahl.Location = New System.Drawing.Point(0, 323)
		Me.PanelAbWahl.Name = "PanelAbWahl"
		Me.PanelAbWahl.Size = New System.Drawing.Size(175, 19)
		Me.PanelAbWahl.TabIndex = 85
		'
		'AbWahl3
		'
		Me.AbWahl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.AbWahl3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
		Me.AbWahl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.AbWahl3.Cursor = System.Windows.Forms.Cursors.Hand
		Me.AbWahl3.FlatAppearance.BorderSize = 0
		Me.AbWahl3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.AbWahl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.AbWahl3.Location = New System.Drawing.Point(118, 0)
		Me.AbWahl3.Margin = New System.Windows.Forms.Padding(0)
		Me.AbWahl3.Name = "AbWahl3"
		Me.AbWahl3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.AbWahl3.Size = New System.Drawing.Size(48, 16)
		Me.AbWahl3.TabIndex = 89
		Me.AbWahl3.Text = "AbWahl3"
		Me.AbWahl3.UseVisualStyleBackColor = false
		'
		'AbWahl1
		'
		Me.AbWahl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.AbWahl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
		Me.AbWahl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.AbWahl1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.AbWahl1.FlatAppearance.BorderSize = 0
		Me.AbWahl1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.AbWahl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.AbWahl1.Location = New System.Drawing.Point(6, 0)
		Me.AbWahl1.Margin = New System.Windows.Forms.Padding(0)
		Me.AbWahl1.Name = "AbWahl1"
		Me.AbWahl1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.AbWahl1.Size = New System.Drawing.Size(48, 16)
		Me.AbWahl1.TabIndex = 87
		Me.AbWahl1.Text = "AbWahl1"
		Me.AbWahl1.UseVisualStyleBackColor = false
		'
		'AbWahl2
		'
		Me.AbWahl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.AbWahl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
		Me.AbWahl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.AbWahl2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.AbWahl2.FlatAppearance.BorderSize = 0
		Me.AbWahl2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.AbWahl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.AbWahl2.Location = New System.Drawing.Point(62, 0)
		Me.AbWahl2.Margin = New System.Windows.Forms.Padding(0)
		Me.AbWahl2.Name = "AbWahl2"
		Me.AbWahl2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.AbWahl2.Size = New System.Drawing.Size(48, 16)
		Me.AbWahl2.TabIndex = 88
		Me.AbWahl2.Text = "AbWahl2"
		Me.AbWahl2.UseVisualStyleBackColor = false
		'
		'PanelWinkel
		'
		Me.PanelWinkel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
		Me.PanelWinkel.Controls.Add(Me.LgM)
		Me.PanelWinkel.Controls.Add(Me.Wi)
		Me.PanelWinkel.Controls.Add(Me.Lg)
		Me.PanelWinkel.Controls.Add(Me.WiT)
		Me.PanelWinkel.Controls.Add(Me.LgT)
		Me.PanelWinkel.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.PanelWinkel.Location = New System.Drawing.Point(0, 342)
		Me.PanelWinkel.Name = "PanelWinkel"
		Me.PanelWinkel.Size = New System.Drawing.Size(175, 38)
		Me.PanelWinkel.TabIndex = 82
		'
		'LgM
		'
		Me.LgM.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.LgM.BackColor = System.Drawing.SystemColors.Control
		Me.LgM.BackgroundImage = CType(resources.GetObject("LgM.BackgroundImage"),System.Drawing.Image)
		Me.LgM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.LgM.Cursor = System.Windows.Forms.Cursors.Hand
		Me.LgM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.LgM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.LgM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LgM.Location = New System.Drawing.Point(154, 0)
		Me.LgM.Margin = New System.Windows.Forms.Padding(0)
		Me.LgM.Name = "LgM"
		Me.LgM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LgM.Size = New System.Drawing.Size(16, 16)
		Me.LgM.TabIndex = 74
		Me.LgM.TabStop = false
		Me.LgM.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LgM.UseVisualStyleBackColor = false
		'
		'Wi
		'
		Me.Wi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.Wi.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Wi.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Wi.DecimalPlaces = 3
		Me.Wi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Wi.Location = New System.Drawing.Point(66, 19)
		Me.Wi.Margin = New System.Windows.Forms.Padding(0)
		Me.Wi.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.Wi.Name = "Wi"
		Me.Wi.Size = New System.Drawing.Size(79, 16)
		Me.Wi.TabIndex = 76
		Me.Wi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Lg
		'
		Me.Lg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Lg.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Lg.DecimalPlaces = 3
		Me.Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Lg.Location = New System.Drawing.Point(66, 0)
		Me.Lg.Margin = New System.Windows.Forms.Padding(0)
		Me.Lg.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
		Me.Lg.Name = "Lg"
		Me.Lg.Size = New System.Drawing.Size(79, 16)
		Me.Lg.TabIndex = 73
		Me.Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'WiT
		'
		Me.WiT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.WiT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
		Me.WiT.Cursor = System.Windows.Forms.Cursors.Default
		Me.WiT.Location = New System.Drawing.Point(6, 19)
		Me.WiT.Name = "WiT"
		Me.WiT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.WiT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WiT.Size = New System.Drawing.Size(163, 16)
		Me.WiT.TabIndex = 75
		Me.WiT.Text = "W"
		Me.WiT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LgT
		'
		Me.LgT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.LgT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
		Me.LgT.Cursor = System.Windows.Forms.Cursors.Default
		Me.LgT.Location = New System.Drawing.Point(6, 0)
		Me.LgT.Name = "LgT"
		Me.LgT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.LgT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LgT.Size = New System.Drawing.Size(163, 16)
		Me.LgT.TabIndex = 72
		Me.LgT.Text = "LgT"
		Me.LgT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PanelOptionen
		'
		Me.PanelOptionen.BackColor = System.Drawing.Color.FromArgb(CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
		Me.PanelOptionen.Controls.Add(Me.mMW)
		Me.PanelOptionen.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.PanelOptionen.Location = New System.Drawing.Point(0, 380)
		Me.PanelOptionen.Name = "PanelOptionen"
		Me.PanelOptionen.Size = New System.Drawing.Size(175, 19)
		Me.PanelOptionen.TabIndex = 84
		'
		'mMW
		'
		Me.mMW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.mMW.BackColor = System.Drawing.Color.FromArgb(CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer), CType(CType(230,Byte),Integer))
		Me.mMW.Cursor = System.Windows.Forms.Cursors.Hand
		Me.mMW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.mMW.Location = New System.Drawing.Point(6, 0)
		Me.mMW.Margin = New System.Windows.Forms.Padding(0)
		Me.mMW.Name = "mMW"
		Me.mMW.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
		Me.mMW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.mMW.Size = New System.Drawing.Size(163, 16)
		Me.mMW.TabIndex = 84
		Me.mMW.TabStop = false
		Me.mMW.Text = "mMW"
		Me.mMW.UseVisualStyleBackColor = false
		'
		'InfoBild
		'
		Me.InfoBild.BackColor = System.Drawing.Color.White
		Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
		Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
		Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
		Me.InfoBild.Location = New System.Drawing.Point(0, 0)
		Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
		Me.InfoBild.Name = "InfoBild"
		Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InfoBild.Size = New System.Drawing.Size(190, 399)
		Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.InfoBild.TabIndex = 18
		Me.InfoBild.TabStop = false
		'
		'mnuTS
		'
		Me.mnuTS.AutoSize = false
		Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
		Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
		Me.mnuTS.Location = New System.Drawing.Point(0, 399)
		Me.mnuTS.Name = "mnuTS"
		Me.mnuTS.Size = New System.Drawing.Size(370, 25)
		Me.mnuTS.TabIndex = 80
		'
		'mnuTsErw
		'
		Me.mnuTsErw.CheckOnClick = true
		Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
		Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
		Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0)
		Me.mnuTsErw.Name = "mnuTsErw"
		Me.mnuTsErw.Size = New System.Drawing.Size(23, 25)
		'
		'mnuTsFix
		'
		Me.mnuTsFix.CheckOnClick = true
		Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
		Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
		Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
		Me.mnuTsFix.Name = "mnuTsFix"
		Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
		'
		'mnuTsAus
		'
		Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
		Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
		Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
		Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
		Me.mnuTsAus.Name = "mnuTsAus"
		Me.mnuTsAus.Size = New System.Drawing.Size(23, 25)
		'
		'mnuTsHilf
		'
		Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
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
		Me.mnuTsOK.Text = "OK"
		'
		'TT
		'
		Me.TT.IsBalloon = true
		Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
		Me.TT.ToolTipTitle = "Info"
		'
		'Fase
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(370, 424)
		Me.Controls.Add(Me.SC1)
		Me.Controls.Add(Me.mnuTS)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.HelpButton = true
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "Fase"
		Me.Text = "Fase"
		Me.SC1.Panel1.ResumeLayout(false)
		Me.SC1.Panel2.ResumeLayout(false)
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit
		Me.SC1.ResumeLayout(false)
		Me.PanelAbstand1.ResumeLayout(false)
		CType(Me.A1, System.ComponentModel.ISupportInitialize).EndInit
		Me.Wahl.ResumeLayout(false)
		Me.Wahl.PerformLayout
		Me.PanelAbstand2.ResumeLayout(false)
		CType(Me.A2, System.ComponentModel.ISupportInitialize).EndInit
		Me.PanelAbWahl.ResumeLayout(false)
		Me.PanelWinkel.ResumeLayout(false)
		CType(Me.Wi, System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.Lg, System.ComponentModel.ISupportInitialize).EndInit
		Me.PanelOptionen.ResumeLayout(false)
		CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit
		Me.mnuTS.ResumeLayout(false)
		Me.mnuTS.PerformLayout
		Me.ResumeLayout(false)

	End Sub

	Public WithEvents SC1 As System.Windows.Forms.SplitContainer
	Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
	Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
	Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wi As System.Windows.Forms.NumericUpDown
	Public WithEvents WiT As System.Windows.Forms.Label
	Friend WithEvents Lg As System.Windows.Forms.NumericUpDown
	Public WithEvents LgM As System.Windows.Forms.Button
	Public WithEvents LgT As System.Windows.Forms.Label
	Friend WithEvents A2 As System.Windows.Forms.NumericUpDown
	Public WithEvents A2M As System.Windows.Forms.Button
	Public WithEvents A2T As System.Windows.Forms.Label
	Friend WithEvents A1 As System.Windows.Forms.NumericUpDown
	Public WithEvents A1M As System.Windows.Forms.Button
	Public WithEvents A1T As System.Windows.Forms.Label
	Public WithEvents Wahl As System.Windows.Forms.ToolStrip
	Friend WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl5 As System.Windows.Forms.ToolStripButton
	Public WithEvents mMW As System.Windows.Forms.CheckBox
	Friend WithEvents PanelAbstand2 As System.Windows.Forms.Panel
	Friend WithEvents PanelWinkel As System.Windows.Forms.Panel
	Friend WithEvents PanelOptionen As System.Windows.Forms.Panel
	Friend WithEvents Wahl6 As System.Windows.Forms.ToolStripButton
	Friend WithEvents Wahl7 As System.Windows.Forms.ToolStripButton
	Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
	Public WithEvents InfoBild As System.Windows.Forms.PictureBox
	Friend WithEvents TT As System.Windows.Forms.ToolTip
	Public WithEvents AbWahl3 As System.Windows.Forms.RadioButton
	Public WithEvents AbWahl2 As System.Windows.Forms.RadioButton
	Public WithEvents AbWahl1 As System.Windows.Forms.RadioButton
	Friend WithEvents PanelAbWahl As System.Windows.Forms.Panel
	Friend WithEvents PanelAbstand1 As System.Windows.Forms.Panel
End Class
