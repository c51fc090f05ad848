<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LSV
	Inherits System.Windows.Forms.Form

	'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()>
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
	Public TT As System.Windows.Forms.ToolTip
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LSV))
		Me.TT = New System.Windows.Forms.ToolTip(Me.components)
		Me.mnuTS = New System.Windows.Forms.ToolStrip()
		Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
		Me.mnuAktuallisieren = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsFehler = New System.Windows.Forms.ToolStripLabel()
		Me.mnuLS = New System.Windows.Forms.ToolStripButton()
		Me.SC1 = New System.Windows.Forms.SplitContainer()
		Me.alleLayerEntfernen = New System.Windows.Forms.Button()
		Me.gewählteElement = New System.Windows.Forms.Button()
		Me.LSW = New System.Windows.Forms.GroupBox()
		Me.L_Aus_B = New System.Windows.Forms.Button()
		Me.L_Ein_B = New System.Windows.Forms.Button()
		Me.ImEin = New System.Windows.Forms.CheckBox()
		Me.L_Neu_T = New System.Windows.Forms.Label()
		Me.L_Neu = New System.Windows.Forms.ListBox()
		Me.L_Um_T = New System.Windows.Forms.Label()
		Me.L_Aus_T = New System.Windows.Forms.Label()
		Me.L_Ein_T = New System.Windows.Forms.Label()
		Me.L_Setzen_T = New System.Windows.Forms.Label()
		Me.L_Um = New System.Windows.Forms.ListBox()
		Me.L_Aus = New System.Windows.Forms.ListBox()
		Me.L_Ein = New System.Windows.Forms.ListBox()
		Me.L_Setzen = New System.Windows.Forms.ListBox()
		Me.vonLayer = New System.Windows.Forms.Button()
		Me.OpListeEin = New System.Windows.Forms.DataGridView()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.OpAlleAus = New System.Windows.Forms.Button()
		Me.OpAlleEin = New System.Windows.Forms.Button()
		Me.OpHinweis = New System.Windows.Forms.TextBox()
		Me.SP1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
		Me.SP2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.SP3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.mnuTS.SuspendLayout()
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SC1.Panel1.SuspendLayout()
		Me.SC1.Panel2.SuspendLayout()
		Me.SC1.SuspendLayout()
		Me.LSW.SuspendLayout()
		CType(Me.OpListeEin, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'TT
		'
		Me.TT.IsBalloon = True
		Me.TT.ShowAlways = True
		'
		'mnuTS
		'
		Me.mnuTS.AutoSize = False
		Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
		Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsErw, Me.mnuTsFix, Me.mnuAktuallisieren, Me.mnuTsFehler, Me.mnuLS})
		Me.mnuTS.Location = New System.Drawing.Point(0, 293)
		Me.mnuTS.Name = "mnuTS"
		Me.mnuTS.Size = New System.Drawing.Size(674, 25)
		Me.mnuTS.TabIndex = 75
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
		'mnuAktuallisieren
		'
		Me.mnuAktuallisieren.CheckOnClick = True
		Me.mnuAktuallisieren.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.mnuAktuallisieren.Image = My.Resources.Resources.mnuTsAktuallisieren
		Me.mnuAktuallisieren.ImageTransparentColor = System.Drawing.Color.White
		Me.mnuAktuallisieren.Margin = New System.Windows.Forms.Padding(0)
		Me.mnuAktuallisieren.Name = "mnuAktuallisieren"
		Me.mnuAktuallisieren.Size = New System.Drawing.Size(23, 25)
		'
		'mnuTsFehler
		'
		Me.mnuTsFehler.ForeColor = System.Drawing.Color.Red
		Me.mnuTsFehler.Name = "mnuTsFehler"
		Me.mnuTsFehler.Size = New System.Drawing.Size(75, 22)
		Me.mnuTsFehler.Text = "mnuTsFehler"
		'
		'mnuLS
		'
		Me.mnuLS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.mnuLS.Image = My.Resources.Resources.mnuTsLay
		Me.mnuLS.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.mnuLS.Margin = New System.Windows.Forms.Padding(0)
		Me.mnuLS.Name = "mnuLS"
		Me.mnuLS.Size = New System.Drawing.Size(23, 25)
		Me.mnuLS.Text = "mnuLS"
		'
		'SC1
		'
		Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
		Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
		Me.SC1.IsSplitterFixed = True
		Me.SC1.Location = New System.Drawing.Point(0, 0)
		Me.SC1.Name = "SC1"
		'
		'SC1.Panel1
		'
		Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.SC1.Panel1.Controls.Add(Me.alleLayerEntfernen)
		Me.SC1.Panel1.Controls.Add(Me.gewählteElement)
		Me.SC1.Panel1.Controls.Add(Me.LSW)
		Me.SC1.Panel1.Controls.Add(Me.vonLayer)
		'
		'SC1.Panel2
		'
		Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.SC1.Panel2.Controls.Add(Me.OpListeEin)
		Me.SC1.Panel2.Controls.Add(Me.Panel1)
		Me.SC1.Panel2.Controls.Add(Me.OpHinweis)
		Me.SC1.Size = New System.Drawing.Size(674, 293)
		Me.SC1.SplitterDistance = 454
		Me.SC1.SplitterWidth = 5
		Me.SC1.TabIndex = 79
		'
		'alleLayerEntfernen
		'
		Me.alleLayerEntfernen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.alleLayerEntfernen.Cursor = System.Windows.Forms.Cursors.Hand
		Me.alleLayerEntfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.alleLayerEntfernen.Image = My.Resources.Resources.mnuPV_loeschen
		Me.alleLayerEntfernen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.alleLayerEntfernen.Location = New System.Drawing.Point(207, 225)
		Me.alleLayerEntfernen.Name = "alleLayerEntfernen"
		Me.alleLayerEntfernen.Size = New System.Drawing.Size(240, 26)
		Me.alleLayerEntfernen.TabIndex = 50
		Me.alleLayerEntfernen.Text = "alleLayerEntfernen"
		Me.alleLayerEntfernen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.alleLayerEntfernen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.alleLayerEntfernen.UseVisualStyleBackColor = True
		'
		'gewählteElement
		'
		Me.gewählteElement.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.gewählteElement.Cursor = System.Windows.Forms.Cursors.Hand
		Me.gewählteElement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.gewählteElement.Location = New System.Drawing.Point(8, 225)
		Me.gewählteElement.Name = "gewählteElement"
		Me.gewählteElement.Size = New System.Drawing.Size(191, 58)
		Me.gewählteElement.TabIndex = 49
		Me.gewählteElement.Text = "gewählteElement"
		Me.gewählteElement.UseVisualStyleBackColor = True
		'
		'LSW
		'
		Me.LSW.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.LSW.Controls.Add(Me.L_Aus_B)
		Me.LSW.Controls.Add(Me.L_Ein_B)
		Me.LSW.Controls.Add(Me.ImEin)
		Me.LSW.Controls.Add(Me.L_Neu_T)
		Me.LSW.Controls.Add(Me.L_Neu)
		Me.LSW.Controls.Add(Me.L_Um_T)
		Me.LSW.Controls.Add(Me.L_Aus_T)
		Me.LSW.Controls.Add(Me.L_Ein_T)
		Me.LSW.Controls.Add(Me.L_Setzen_T)
		Me.LSW.Controls.Add(Me.L_Um)
		Me.LSW.Controls.Add(Me.L_Aus)
		Me.LSW.Controls.Add(Me.L_Ein)
		Me.LSW.Controls.Add(Me.L_Setzen)
		Me.LSW.Location = New System.Drawing.Point(8, 6)
		Me.LSW.Name = "LSW"
		Me.LSW.Size = New System.Drawing.Size(439, 206)
		Me.LSW.TabIndex = 48
		Me.LSW.TabStop = False
		Me.LSW.Text = "LSW"
		'
		'L_Aus_B
		'
		Me.L_Aus_B.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.L_Aus_B.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L_Aus_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.L_Aus_B.Image = My.Resources.Resources.mnuTsLayAUS
		Me.L_Aus_B.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.L_Aus_B.Location = New System.Drawing.Point(269, 172)
		Me.L_Aus_B.Margin = New System.Windows.Forms.Padding(0)
		Me.L_Aus_B.Name = "L_Aus_B"
		Me.L_Aus_B.Size = New System.Drawing.Size(81, 26)
		Me.L_Aus_B.TabIndex = 58
		Me.L_Aus_B.Text = "L_Aus_B"
		Me.L_Aus_B.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.L_Aus_B.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.L_Aus_B.UseVisualStyleBackColor = True
		'
		'L_Ein_B
		'
		Me.L_Ein_B.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.L_Ein_B.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L_Ein_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.L_Ein_B.Image = My.Resources.Resources.mnuTsLayEIN
		Me.L_Ein_B.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.L_Ein_B.Location = New System.Drawing.Point(181, 172)
		Me.L_Ein_B.Margin = New System.Windows.Forms.Padding(0)
		Me.L_Ein_B.Name = "L_Ein_B"
		Me.L_Ein_B.Size = New System.Drawing.Size(81, 26)
		Me.L_Ein_B.TabIndex = 57
		Me.L_Ein_B.Text = "L_Ein_B"
		Me.L_Ein_B.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.L_Ein_B.UseVisualStyleBackColor = True
		'
		'ImEin
		'
		Me.ImEin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.ImEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.ImEin.Cursor = System.Windows.Forms.Cursors.Hand
		Me.ImEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ImEin.Location = New System.Drawing.Point(357, 172)
		Me.ImEin.Margin = New System.Windows.Forms.Padding(1)
		Me.ImEin.Name = "ImEin"
		Me.ImEin.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
		Me.ImEin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ImEin.Size = New System.Drawing.Size(81, 26)
		Me.ImEin.TabIndex = 56
		Me.ImEin.TabStop = False
		Me.ImEin.Text = "ImEin"
		Me.ImEin.UseVisualStyleBackColor = False
		'
		'L_Neu_T
		'
		Me.L_Neu_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.L_Neu_T.Cursor = System.Windows.Forms.Cursors.Default
		Me.L_Neu_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Neu_T.Location = New System.Drawing.Point(6, 21)
		Me.L_Neu_T.Name = "L_Neu_T"
		Me.L_Neu_T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L_Neu_T.Size = New System.Drawing.Size(80, 20)
		Me.L_Neu_T.TabIndex = 55
		Me.L_Neu_T.Text = "L_Neu_T"
		Me.L_Neu_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'L_Neu
		'
		Me.L_Neu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.L_Neu.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.L_Neu.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L_Neu.FormattingEnabled = True
		Me.L_Neu.Location = New System.Drawing.Point(5, 42)
		Me.L_Neu.Name = "L_Neu"
		Me.L_Neu.Size = New System.Drawing.Size(80, 156)
		Me.L_Neu.Sorted = True
		Me.L_Neu.TabIndex = 54
		'
		'L_Um_T
		'
		Me.L_Um_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.L_Um_T.Cursor = System.Windows.Forms.Cursors.Default
		Me.L_Um_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Um_T.Location = New System.Drawing.Point(358, 21)
		Me.L_Um_T.Name = "L_Um_T"
		Me.L_Um_T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L_Um_T.Size = New System.Drawing.Size(80, 20)
		Me.L_Um_T.TabIndex = 19
		Me.L_Um_T.Text = "L_Um_T"
		Me.L_Um_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'L_Aus_T
		'
		Me.L_Aus_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.L_Aus_T.Cursor = System.Windows.Forms.Cursors.Default
		Me.L_Aus_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Aus_T.Location = New System.Drawing.Point(270, 21)
		Me.L_Aus_T.Name = "L_Aus_T"
		Me.L_Aus_T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L_Aus_T.Size = New System.Drawing.Size(80, 20)
		Me.L_Aus_T.TabIndex = 18
		Me.L_Aus_T.Text = "L_Aus_T"
		Me.L_Aus_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'L_Ein_T
		'
		Me.L_Ein_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.L_Ein_T.Cursor = System.Windows.Forms.Cursors.Default
		Me.L_Ein_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Ein_T.Location = New System.Drawing.Point(182, 21)
		Me.L_Ein_T.Name = "L_Ein_T"
		Me.L_Ein_T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L_Ein_T.Size = New System.Drawing.Size(80, 20)
		Me.L_Ein_T.TabIndex = 17
		Me.L_Ein_T.Text = "L_Ein_T"
		Me.L_Ein_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'L_Setzen_T
		'
		Me.L_Setzen_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.L_Setzen_T.Cursor = System.Windows.Forms.Cursors.Default
		Me.L_Setzen_T.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.L_Setzen_T.Location = New System.Drawing.Point(94, 21)
		Me.L_Setzen_T.Name = "L_Setzen_T"
		Me.L_Setzen_T.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.L_Setzen_T.Size = New System.Drawing.Size(80, 20)
		Me.L_Setzen_T.TabIndex = 16
		Me.L_Setzen_T.Text = "L_Setzen_T"
		Me.L_Setzen_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'L_Um
		'
		Me.L_Um.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.L_Um.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.L_Um.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L_Um.FormattingEnabled = True
		Me.L_Um.Location = New System.Drawing.Point(357, 42)
		Me.L_Um.Name = "L_Um"
		Me.L_Um.Size = New System.Drawing.Size(80, 117)
		Me.L_Um.Sorted = True
		Me.L_Um.TabIndex = 3
		'
		'L_Aus
		'
		Me.L_Aus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.L_Aus.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.L_Aus.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L_Aus.FormattingEnabled = True
		Me.L_Aus.Location = New System.Drawing.Point(269, 42)
		Me.L_Aus.Name = "L_Aus"
		Me.L_Aus.Size = New System.Drawing.Size(80, 117)
		Me.L_Aus.Sorted = True
		Me.L_Aus.TabIndex = 2
		'
		'L_Ein
		'
		Me.L_Ein.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.L_Ein.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.L_Ein.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L_Ein.FormattingEnabled = True
		Me.L_Ein.Location = New System.Drawing.Point(181, 42)
		Me.L_Ein.Name = "L_Ein"
		Me.L_Ein.Size = New System.Drawing.Size(80, 117)
		Me.L_Ein.Sorted = True
		Me.L_Ein.TabIndex = 1
		'
		'L_Setzen
		'
		Me.L_Setzen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.L_Setzen.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.L_Setzen.Cursor = System.Windows.Forms.Cursors.Hand
		Me.L_Setzen.FormattingEnabled = True
		Me.L_Setzen.Location = New System.Drawing.Point(93, 42)
		Me.L_Setzen.Name = "L_Setzen"
		Me.L_Setzen.Size = New System.Drawing.Size(80, 156)
		Me.L_Setzen.Sorted = True
		Me.L_Setzen.TabIndex = 0
		'
		'vonLayer
		'
		Me.vonLayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.vonLayer.Cursor = System.Windows.Forms.Cursors.Hand
		Me.vonLayer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.vonLayer.Image = My.Resources.Resources.mnuTsLay
		Me.vonLayer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.vonLayer.Location = New System.Drawing.Point(207, 257)
		Me.vonLayer.Name = "vonLayer"
		Me.vonLayer.Size = New System.Drawing.Size(240, 26)
		Me.vonLayer.TabIndex = 47
		Me.vonLayer.Text = "vonLayer"
		Me.vonLayer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.vonLayer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.vonLayer.UseVisualStyleBackColor = True
		'
		'OpListeEin
		'
		Me.OpListeEin.AllowUserToAddRows = False
		Me.OpListeEin.AllowUserToDeleteRows = False
		Me.OpListeEin.AllowUserToResizeColumns = False
		Me.OpListeEin.AllowUserToResizeRows = False
		Me.OpListeEin.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
		Me.OpListeEin.BackgroundColor = System.Drawing.Color.White
		Me.OpListeEin.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.OpListeEin.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
		Me.OpListeEin.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.OpListeEin.ColumnHeadersVisible = False
		Me.OpListeEin.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1, Me.SP2, Me.SP3})
		Me.OpListeEin.Dock = System.Windows.Forms.DockStyle.Fill
		Me.OpListeEin.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
		Me.OpListeEin.GridColor = System.Drawing.Color.White
		Me.OpListeEin.Location = New System.Drawing.Point(0, 44)
		Me.OpListeEin.Margin = New System.Windows.Forms.Padding(0)
		Me.OpListeEin.Name = "OpListeEin"
		Me.OpListeEin.RowHeadersVisible = False
		Me.OpListeEin.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.OpListeEin.Size = New System.Drawing.Size(215, 181)
		Me.OpListeEin.TabIndex = 51
		Me.OpListeEin.TabStop = False
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.OpAlleAus)
		Me.Panel1.Controls.Add(Me.OpAlleEin)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(215, 44)
		Me.Panel1.TabIndex = 49
		'
		'OpAlleAus
		'
		Me.OpAlleAus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.OpAlleAus.Cursor = System.Windows.Forms.Cursors.Hand
		Me.OpAlleAus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpAlleAus.Image = My.Resources.Resources.mnuTsLayAUS
		Me.OpAlleAus.Location = New System.Drawing.Point(116, 9)
		Me.OpAlleAus.Margin = New System.Windows.Forms.Padding(0)
		Me.OpAlleAus.Name = "OpAlleAus"
		Me.OpAlleAus.Size = New System.Drawing.Size(90, 26)
		Me.OpAlleAus.TabIndex = 59
		Me.OpAlleAus.Text = "OpAlleAus"
		Me.OpAlleAus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.OpAlleAus.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.OpAlleAus.UseVisualStyleBackColor = True
		'
		'OpAlleEin
		'
		Me.OpAlleEin.Cursor = System.Windows.Forms.Cursors.Hand
		Me.OpAlleEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpAlleEin.Image = My.Resources.Resources.mnuTsLayEIN
		Me.OpAlleEin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.OpAlleEin.Location = New System.Drawing.Point(9, 9)
		Me.OpAlleEin.Margin = New System.Windows.Forms.Padding(0)
		Me.OpAlleEin.Name = "OpAlleEin"
		Me.OpAlleEin.Size = New System.Drawing.Size(90, 26)
		Me.OpAlleEin.TabIndex = 58
		Me.OpAlleEin.Text = "OpAlleEin"
		Me.OpAlleEin.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
		Me.OpAlleEin.UseVisualStyleBackColor = True
		'
		'OpHinweis
		'
		Me.OpHinweis.BackColor = System.Drawing.Color.White
		Me.OpHinweis.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.OpHinweis.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.OpHinweis.Location = New System.Drawing.Point(0, 225)
		Me.OpHinweis.Margin = New System.Windows.Forms.Padding(0)
		Me.OpHinweis.Multiline = True
		Me.OpHinweis.Name = "OpHinweis"
		Me.OpHinweis.ReadOnly = True
		Me.OpHinweis.Size = New System.Drawing.Size(215, 68)
		Me.OpHinweis.TabIndex = 50
		Me.OpHinweis.Text = "OpHinweis"
		Me.OpHinweis.WordWrap = False
		'
		'SP1
		'
		Me.SP1.HeaderText = "SP1"
		Me.SP1.Name = "SP1"
		Me.SP1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
		Me.SP1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
		Me.SP1.Width = 5
		'
		'SP2
		'
		Me.SP2.HeaderText = "SP2"
		Me.SP2.Name = "SP2"
		Me.SP2.ReadOnly = True
		Me.SP2.Width = 5
		'
		'SP3
		'
		Me.SP3.HeaderText = "SP3"
		Me.SP3.Name = "SP3"
		Me.SP3.Visible = False
		Me.SP3.Width = 5
		'
		'LSV
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(674, 318)
		Me.Controls.Add(Me.SC1)
		Me.Controls.Add(Me.mnuTS)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.HelpButton = True
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(150, 40)
		Me.Name = "LSV"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Layerverwaltung"
		Me.mnuTS.ResumeLayout(False)
		Me.mnuTS.PerformLayout()
		Me.SC1.Panel1.ResumeLayout(False)
		Me.SC1.Panel2.ResumeLayout(False)
		Me.SC1.Panel2.PerformLayout()
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SC1.ResumeLayout(False)
		Me.LSW.ResumeLayout(False)
		CType(Me.OpListeEin, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

	Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
	Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
	Public WithEvents SC1 As System.Windows.Forms.SplitContainer
	Public WithEvents mnuAktuallisieren As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsFehler As System.Windows.Forms.ToolStripLabel
	Friend WithEvents vonLayer As Button
	Friend WithEvents LSW As GroupBox
	Public WithEvents L_Um_T As Label
	Public WithEvents L_Aus_T As Label
	Public WithEvents L_Ein_T As Label
	Public WithEvents L_Setzen_T As Label
	Friend WithEvents L_Um As ListBox
	Friend WithEvents L_Aus As ListBox
	Friend WithEvents L_Ein As ListBox
	Friend WithEvents L_Setzen As ListBox
	Public WithEvents L_Neu_T As Label
	Friend WithEvents L_Neu As ListBox
	Friend WithEvents alleLayerEntfernen As Button
	Friend WithEvents gewählteElement As Button
	Friend WithEvents mnuLS As ToolStripButton
	Public WithEvents ImEin As CheckBox
	Friend WithEvents L_Aus_B As Button
	Friend WithEvents L_Ein_B As Button
	Public WithEvents mnuTsErw As ToolStripButton
	Friend WithEvents Panel1 As Panel
	Friend WithEvents OpAlleAus As Button
	Friend WithEvents OpAlleEin As Button
	Friend WithEvents OpHinweis As TextBox
	Friend WithEvents OpListeEin As DataGridView
	Friend WithEvents SP1 As DataGridViewCheckBoxColumn
	Friend WithEvents SP2 As DataGridViewTextBoxColumn
	Friend WithEvents SP3 As DataGridViewTextBoxColumn
End Class
