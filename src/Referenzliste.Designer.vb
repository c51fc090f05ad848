<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Referenzliste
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
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Referenzliste))
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.ProListeTeileSprachAbh = New System.Windows.Forms.CheckBox()
		Me.NormW5 = New System.Windows.Forms.RadioButton()
		Me.NormW0 = New System.Windows.Forms.RadioButton()
		Me.NormW4 = New System.Windows.Forms.RadioButton()
		Me.NormW3 = New System.Windows.Forms.RadioButton()
		Me.NormW2 = New System.Windows.Forms.RadioButton()
		Me.NormW1 = New System.Windows.Forms.RadioButton()
		Me.ProListeTeileEin = New System.Windows.Forms.CheckBox()
		Me.ProListeTeile = New System.Windows.Forms.DataGridView()
		Me.ProTeileNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ProBezeichnung1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ProBezeichnung2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ProNorm0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ProNorm1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ProNorm2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ProNorm3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ProNorm4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ProNorm5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.mnuProListeTeile = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnuProTeileCopy = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuProListePasswort = New System.Windows.Forms.ToolStripMenuItem()
		Me.Panel4 = New System.Windows.Forms.Panel()
		Me.KuListeTeileEin = New System.Windows.Forms.CheckBox()
		Me.KuListeTeile = New System.Windows.Forms.DataGridView()
		Me.KuTeileNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuTeileMaß = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuMitMaß = New System.Windows.Forms.DataGridViewCheckBoxColumn()
		Me.KuZeichnungsNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuBezeichnung1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuBezeichnung2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuStückzahl = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuLänge = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuBreite = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuHöhe = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuLängenEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuGewicht = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuGewichtsEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuPreisStück = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuPreisStückEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuPreisLGF = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuPreisLGFEinheit = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.KuBemerkung = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.mnuKuListeTeile = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.mnuKuListeTeileSuchen = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuKuListeTeileZuordnen = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuKuListeTeileSpaltenAlleEin = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuKuListeTeileSpaltenStandard = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuKuListeTeileSpaltenZuordnenEin = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuKuListeTeileSpaltenLöschen = New System.Windows.Forms.ToolStripMenuItem()
		Me.SC1 = New System.Windows.Forms.SplitContainer()
		Me.mnuTS = New System.Windows.Forms.ToolStrip()
		Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
		Me.mnuTsPosStkEig = New System.Windows.Forms.ToolStripButton()
		Me.KuListeSuchBox = New System.Windows.Forms.GroupBox()
		Me.KuListeSuchGZV = New System.Windows.Forms.CheckBox()
		Me.KuListeSuchWeiter = New System.Windows.Forms.Button()
		Me.KuListeSuchAbbruch = New System.Windows.Forms.Button()
		Me.KuListeSuchEingabe = New System.Windows.Forms.TextBox()
		Me.ProListePasswortBox = New System.Windows.Forms.GroupBox()
		Me.ProListePasswortAbbruch = New System.Windows.Forms.Button()
		Me.ProListePasswortEingabe = New System.Windows.Forms.TextBox()
		Me.TT = New System.Windows.Forms.ToolTip(Me.components)
		Me.Panel3.SuspendLayout()
		CType(Me.ProListeTeile, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.mnuProListeTeile.SuspendLayout()
		Me.Panel4.SuspendLayout()
		CType(Me.KuListeTeile, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.mnuKuListeTeile.SuspendLayout()
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SC1.Panel1.SuspendLayout()
		Me.SC1.Panel2.SuspendLayout()
		Me.SC1.SuspendLayout()
		Me.mnuTS.SuspendLayout()
		Me.KuListeSuchBox.SuspendLayout()
		Me.ProListePasswortBox.SuspendLayout()
		Me.SuspendLayout()
		'
		'Panel3
		'
		Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.Panel3.Controls.Add(Me.ProListeTeileSprachAbh)
		Me.Panel3.Controls.Add(Me.NormW5)
		Me.Panel3.Controls.Add(Me.NormW0)
		Me.Panel3.Controls.Add(Me.NormW4)
		Me.Panel3.Controls.Add(Me.NormW3)
		Me.Panel3.Controls.Add(Me.NormW2)
		Me.Panel3.Controls.Add(Me.NormW1)
		Me.Panel3.Controls.Add(Me.ProListeTeileEin)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel3.Location = New System.Drawing.Point(5, 5)
		Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(532, 55)
		Me.Panel3.TabIndex = 90
		'
		'ProListeTeileSprachAbh
		'
		Me.ProListeTeileSprachAbh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ProListeTeileSprachAbh.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.ProListeTeileSprachAbh.Cursor = System.Windows.Forms.Cursors.Hand
		Me.ProListeTeileSprachAbh.FlatAppearance.BorderSize = 0
		Me.ProListeTeileSprachAbh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ProListeTeileSprachAbh.Location = New System.Drawing.Point(361, 28)
		Me.ProListeTeileSprachAbh.Margin = New System.Windows.Forms.Padding(1)
		Me.ProListeTeileSprachAbh.Name = "ProListeTeileSprachAbh"
		Me.ProListeTeileSprachAbh.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
		Me.ProListeTeileSprachAbh.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ProListeTeileSprachAbh.Size = New System.Drawing.Size(170, 20)
		Me.ProListeTeileSprachAbh.TabIndex = 96
		Me.ProListeTeileSprachAbh.TabStop = False
		Me.ProListeTeileSprachAbh.Text = "ProListeTeileSprachAbh"
		Me.ProListeTeileSprachAbh.UseVisualStyleBackColor = False
		'
		'NormW5
		'
		Me.NormW5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.NormW5.Cursor = System.Windows.Forms.Cursors.Hand
		Me.NormW5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.NormW5.Location = New System.Drawing.Point(302, 28)
		Me.NormW5.Margin = New System.Windows.Forms.Padding(0)
		Me.NormW5.Name = "NormW5"
		Me.NormW5.Size = New System.Drawing.Size(45, 20)
		Me.NormW5.TabIndex = 95
		Me.NormW5.TabStop = True
		Me.NormW5.Text = "NormW5"
		Me.NormW5.UseVisualStyleBackColor = False
		'
		'NormW0
		'
		Me.NormW0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.NormW0.Cursor = System.Windows.Forms.Cursors.Hand
		Me.NormW0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.NormW0.Location = New System.Drawing.Point(1, 28)
		Me.NormW0.Margin = New System.Windows.Forms.Padding(0)
		Me.NormW0.Name = "NormW0"
		Me.NormW0.Size = New System.Drawing.Size(82, 20)
		Me.NormW0.TabIndex = 94
		Me.NormW0.TabStop = True
		Me.NormW0.Text = "NormW0"
		Me.NormW0.UseVisualStyleBackColor = False
		'
		'NormW4
		'
		Me.NormW4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.NormW4.Cursor = System.Windows.Forms.Cursors.Hand
		Me.NormW4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.NormW4.Location = New System.Drawing.Point(237, 28)
		Me.NormW4.Margin = New System.Windows.Forms.Padding(0)
		Me.NormW4.Name = "NormW4"
		Me.NormW4.Size = New System.Drawing.Size(60, 20)
		Me.NormW4.TabIndex = 93
		Me.NormW4.TabStop = True
		Me.NormW4.Text = "NormW4"
		Me.NormW4.UseVisualStyleBackColor = False
		'
		'NormW3
		'
		Me.NormW3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.NormW3.Cursor = System.Windows.Forms.Cursors.Hand
		Me.NormW3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.NormW3.Location = New System.Drawing.Point(187, 28)
		Me.NormW3.Margin = New System.Windows.Forms.Padding(0)
		Me.NormW3.Name = "NormW3"
		Me.NormW3.Size = New System.Drawing.Size(45, 20)
		Me.NormW3.TabIndex = 92
		Me.NormW3.TabStop = True
		Me.NormW3.Text = "NormW3"
		Me.NormW3.UseVisualStyleBackColor = False
		'
		'NormW2
		'
		Me.NormW2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.NormW2.Cursor = System.Windows.Forms.Cursors.Hand
		Me.NormW2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.NormW2.Location = New System.Drawing.Point(137, 28)
		Me.NormW2.Margin = New System.Windows.Forms.Padding(0)
		Me.NormW2.Name = "NormW2"
		Me.NormW2.Size = New System.Drawing.Size(45, 20)
		Me.NormW2.TabIndex = 91
		Me.NormW2.TabStop = True
		Me.NormW2.Text = "NormW2"
		Me.NormW2.UseVisualStyleBackColor = False
		'
		'NormW1
		'
		Me.NormW1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.NormW1.Cursor = System.Windows.Forms.Cursors.Hand
		Me.NormW1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.NormW1.Location = New System.Drawing.Point(87, 28)
		Me.NormW1.Margin = New System.Windows.Forms.Padding(0)
		Me.NormW1.Name = "NormW1"
		Me.NormW1.Size = New System.Drawing.Size(45, 20)
		Me.NormW1.TabIndex = 90
		Me.NormW1.TabStop = True
		Me.NormW1.Text = "NormW1"
		Me.NormW1.UseVisualStyleBackColor = False
		'
		'ProListeTeileEin
		'
		Me.ProListeTeileEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.ProListeTeileEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.ProListeTeileEin.Cursor = System.Windows.Forms.Cursors.Hand
		Me.ProListeTeileEin.FlatAppearance.BorderSize = 0
		Me.ProListeTeileEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ProListeTeileEin.Location = New System.Drawing.Point(1, 1)
		Me.ProListeTeileEin.Margin = New System.Windows.Forms.Padding(1)
		Me.ProListeTeileEin.Name = "ProListeTeileEin"
		Me.ProListeTeileEin.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
		Me.ProListeTeileEin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ProListeTeileEin.Size = New System.Drawing.Size(531, 18)
		Me.ProListeTeileEin.TabIndex = 89
		Me.ProListeTeileEin.TabStop = False
		Me.ProListeTeileEin.Text = "ProListeTeileEin"
		Me.ProListeTeileEin.UseVisualStyleBackColor = False
		'
		'ProListeTeile
		'
		Me.ProListeTeile.BackgroundColor = System.Drawing.Color.White
		Me.ProListeTeile.BorderStyle = System.Windows.Forms.BorderStyle.None
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
		DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.ProListeTeile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
		Me.ProListeTeile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.ProListeTeile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProTeileNr, Me.ProBezeichnung1, Me.ProBezeichnung2, Me.ProNorm0, Me.ProNorm1, Me.ProNorm2, Me.ProNorm3, Me.ProNorm4, Me.ProNorm5})
		Me.ProListeTeile.ContextMenuStrip = Me.mnuProListeTeile
		Me.ProListeTeile.Cursor = System.Windows.Forms.Cursors.Hand
		Me.ProListeTeile.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ProListeTeile.Location = New System.Drawing.Point(5, 60)
		Me.ProListeTeile.Margin = New System.Windows.Forms.Padding(0)
		Me.ProListeTeile.MultiSelect = False
		Me.ProListeTeile.Name = "ProListeTeile"
		Me.ProListeTeile.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.ProListeTeile.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
		Me.ProListeTeile.RowHeadersWidth = 25
		Me.ProListeTeile.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		Me.ProListeTeile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.ProListeTeile.Size = New System.Drawing.Size(532, 334)
		Me.ProListeTeile.TabIndex = 5
		'
		'ProTeileNr
		'
		Me.ProTeileNr.Frozen = True
		Me.ProTeileNr.HeaderText = "ProTeileNr"
		Me.ProTeileNr.Name = "ProTeileNr"
		Me.ProTeileNr.Width = 82
		'
		'ProBezeichnung1
		'
		Me.ProBezeichnung1.HeaderText = "ProBezeichnung1"
		Me.ProBezeichnung1.Name = "ProBezeichnung1"
		Me.ProBezeichnung1.Width = 116
		'
		'ProBezeichnung2
		'
		Me.ProBezeichnung2.HeaderText = "ProBezeichnung2"
		Me.ProBezeichnung2.Name = "ProBezeichnung2"
		Me.ProBezeichnung2.Width = 116
		'
		'ProNorm0
		'
		Me.ProNorm0.HeaderText = "ProNorm0"
		Me.ProNorm0.Name = "ProNorm0"
		Me.ProNorm0.Width = 79
		'
		'ProNorm1
		'
		Me.ProNorm1.HeaderText = "ProNorm1"
		Me.ProNorm1.Name = "ProNorm1"
		Me.ProNorm1.Width = 79
		'
		'ProNorm2
		'
		Me.ProNorm2.HeaderText = "ProNorm2"
		Me.ProNorm2.Name = "ProNorm2"
		Me.ProNorm2.Width = 79
		'
		'ProNorm3
		'
		Me.ProNorm3.HeaderText = "ProNorm3"
		Me.ProNorm3.Name = "ProNorm3"
		Me.ProNorm3.Width = 79
		'
		'ProNorm4
		'
		Me.ProNorm4.HeaderText = "ProNorm4"
		Me.ProNorm4.Name = "ProNorm4"
		Me.ProNorm4.Width = 79
		'
		'ProNorm5
		'
		Me.ProNorm5.HeaderText = "ProNorm5"
		Me.ProNorm5.Name = "ProNorm5"
		Me.ProNorm5.Width = 79
		'
		'mnuProListeTeile
		'
		Me.mnuProListeTeile.DropShadowEnabled = False
		Me.mnuProListeTeile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProTeileCopy, Me.ToolStripSeparator2, Me.mnuProListePasswort})
		Me.mnuProListeTeile.Name = "mnuListeTeile"
		Me.mnuProListeTeile.ShowImageMargin = False
		Me.mnuProListeTeile.ShowItemToolTips = False
		Me.mnuProListeTeile.Size = New System.Drawing.Size(164, 54)
		'
		'mnuProTeileCopy
		'
		Me.mnuProTeileCopy.Name = "mnuProTeileCopy"
		Me.mnuProTeileCopy.Size = New System.Drawing.Size(163, 22)
		Me.mnuProTeileCopy.Text = "mnuProTeileCopy"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(160, 6)
		'
		'mnuProListePasswort
		'
		Me.mnuProListePasswort.Name = "mnuProListePasswort"
		Me.mnuProListePasswort.Size = New System.Drawing.Size(163, 22)
		Me.mnuProListePasswort.Text = "mnuProListePasswort"
		'
		'Panel4
		'
		Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.Panel4.Controls.Add(Me.KuListeTeileEin)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel4.Location = New System.Drawing.Point(5, 5)
		Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(590, 28)
		Me.Panel4.TabIndex = 89
		'
		'KuListeTeileEin
		'
		Me.KuListeTeileEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.KuListeTeileEin.Cursor = System.Windows.Forms.Cursors.Hand
		Me.KuListeTeileEin.Dock = System.Windows.Forms.DockStyle.Top
		Me.KuListeTeileEin.FlatAppearance.BorderSize = 0
		Me.KuListeTeileEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.KuListeTeileEin.Location = New System.Drawing.Point(0, 0)
		Me.KuListeTeileEin.Margin = New System.Windows.Forms.Padding(0)
		Me.KuListeTeileEin.Name = "KuListeTeileEin"
		Me.KuListeTeileEin.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
		Me.KuListeTeileEin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.KuListeTeileEin.Size = New System.Drawing.Size(590, 19)
		Me.KuListeTeileEin.TabIndex = 88
		Me.KuListeTeileEin.TabStop = False
		Me.KuListeTeileEin.Text = "KuListeTeileEin"
		Me.KuListeTeileEin.UseVisualStyleBackColor = False
		'
		'KuListeTeile
		'
		Me.KuListeTeile.AllowUserToOrderColumns = True
		Me.KuListeTeile.BackgroundColor = System.Drawing.Color.White
		Me.KuListeTeile.BorderStyle = System.Windows.Forms.BorderStyle.None
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
		DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.KuListeTeile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
		Me.KuListeTeile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Me.KuListeTeile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KuTeileNr, Me.KuTeileMaß, Me.KuMitMaß, Me.KuZeichnungsNr, Me.KuBezeichnung1, Me.KuBezeichnung2, Me.KuStückzahl, Me.KuLänge, Me.KuBreite, Me.KuHöhe, Me.KuLängenEinheit, Me.KuGewicht, Me.KuGewichtsEinheit, Me.KuPreisStück, Me.KuPreisStückEinheit, Me.KuPreisLGF, Me.KuPreisLGFEinheit, Me.KuBemerkung})
		Me.KuListeTeile.ContextMenuStrip = Me.mnuKuListeTeile
		Me.KuListeTeile.Cursor = System.Windows.Forms.Cursors.Hand
		Me.KuListeTeile.Dock = System.Windows.Forms.DockStyle.Fill
		Me.KuListeTeile.Location = New System.Drawing.Point(5, 33)
		Me.KuListeTeile.Margin = New System.Windows.Forms.Padding(10)
		Me.KuListeTeile.MultiSelect = False
		Me.KuListeTeile.Name = "KuListeTeile"
		Me.KuListeTeile.RowHeadersWidth = 25
		Me.KuListeTeile.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		Me.KuListeTeile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.KuListeTeile.Size = New System.Drawing.Size(590, 361)
		Me.KuListeTeile.TabIndex = 91
		'
		'KuTeileNr
		'
		Me.KuTeileNr.Frozen = True
		Me.KuTeileNr.HeaderText = "KuTeileNr"
		Me.KuTeileNr.MaxInputLength = 50
		Me.KuTeileNr.Name = "KuTeileNr"
		Me.KuTeileNr.Width = 79
		'
		'KuTeileMaß
		'
		Me.KuTeileMaß.HeaderText = "KuTeileMaß"
		Me.KuTeileMaß.MaxInputLength = 50
		Me.KuTeileMaß.Name = "KuTeileMaß"
		Me.KuTeileMaß.Width = 89
		'
		'KuMitMaß
		'
		Me.KuMitMaß.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.KuMitMaß.HeaderText = "KuMitMaß"
		Me.KuMitMaß.Name = "KuMitMaß"
		Me.KuMitMaß.Width = 61
		'
		'KuZeichnungsNr
		'
		Me.KuZeichnungsNr.HeaderText = "KuZeichnungsNr"
		Me.KuZeichnungsNr.MaxInputLength = 50
		Me.KuZeichnungsNr.Name = "KuZeichnungsNr"
		Me.KuZeichnungsNr.Width = 112
		'
		'KuBezeichnung1
		'
		Me.KuBezeichnung1.HeaderText = "KuBezeichnung1"
		Me.KuBezeichnung1.MaxInputLength = 50
		Me.KuBezeichnung1.Name = "KuBezeichnung1"
		Me.KuBezeichnung1.Width = 113
		'
		'KuBezeichnung2
		'
		Me.KuBezeichnung2.HeaderText = "KuBezeichnung2"
		Me.KuBezeichnung2.MaxInputLength = 50
		Me.KuBezeichnung2.Name = "KuBezeichnung2"
		Me.KuBezeichnung2.Width = 113
		'
		'KuStückzahl
		'
		Me.KuStückzahl.HeaderText = "KuStückzahl"
		Me.KuStückzahl.MaxInputLength = 5
		Me.KuStückzahl.Name = "KuStückzahl"
		Me.KuStückzahl.Width = 92
		'
		'KuLänge
		'
		Me.KuLänge.HeaderText = "KuLänge"
		Me.KuLänge.MaxInputLength = 10
		Me.KuLänge.Name = "KuLänge"
		Me.KuLänge.Width = 75
		'
		'KuBreite
		'
		Me.KuBreite.HeaderText = "KuBreite"
		Me.KuBreite.MaxInputLength = 10
		Me.KuBreite.Name = "KuBreite"
		Me.KuBreite.Width = 72
		'
		'KuHöhe
		'
		Me.KuHöhe.HeaderText = "KuHöhe"
		Me.KuHöhe.MaxInputLength = 10
		Me.KuHöhe.Name = "KuHöhe"
		Me.KuHöhe.Width = 71
		'
		'KuLängenEinheit
		'
		Me.KuLängenEinheit.HeaderText = "KuLängenEinheit"
		Me.KuLängenEinheit.MaxInputLength = 10
		Me.KuLängenEinheit.Name = "KuLängenEinheit"
		Me.KuLängenEinheit.Width = 113
		'
		'KuGewicht
		'
		Me.KuGewicht.HeaderText = "KuGewicht"
		Me.KuGewicht.MaxInputLength = 10
		Me.KuGewicht.Name = "KuGewicht"
		Me.KuGewicht.Width = 84
		'
		'KuGewichtsEinheit
		'
		Me.KuGewichtsEinheit.HeaderText = "KuGewichtsEinheit"
		Me.KuGewichtsEinheit.MaxInputLength = 10
		Me.KuGewichtsEinheit.Name = "KuGewichtsEinheit"
		Me.KuGewichtsEinheit.Width = 121
		'
		'KuPreisStück
		'
		Me.KuPreisStück.HeaderText = "KuPreisStück"
		Me.KuPreisStück.MaxInputLength = 10
		Me.KuPreisStück.Name = "KuPreisStück"
		Me.KuPreisStück.Width = 96
		'
		'KuPreisStückEinheit
		'
		Me.KuPreisStückEinheit.HeaderText = "KuPreisStückEinheit"
		Me.KuPreisStückEinheit.MaxInputLength = 10
		Me.KuPreisStückEinheit.Name = "KuPreisStückEinheit"
		Me.KuPreisStückEinheit.Width = 128
		'
		'KuPreisLGF
		'
		Me.KuPreisLGF.HeaderText = "KuPreisLGF"
		Me.KuPreisLGF.MaxInputLength = 10
		Me.KuPreisLGF.Name = "KuPreisLGF"
		Me.KuPreisLGF.Width = 88
		'
		'KuPreisLGFEinheit
		'
		Me.KuPreisLGFEinheit.HeaderText = "KuPreisLGFEinheit"
		Me.KuPreisLGFEinheit.MaxInputLength = 10
		Me.KuPreisLGFEinheit.Name = "KuPreisLGFEinheit"
		Me.KuPreisLGFEinheit.Width = 120
		'
		'KuBemerkung
		'
		Me.KuBemerkung.HeaderText = "KuBemerkung"
		Me.KuBemerkung.MaxInputLength = 500
		Me.KuBemerkung.Name = "KuBemerkung"
		Me.KuBemerkung.Width = 99
		'
		'mnuKuListeTeile
		'
		Me.mnuKuListeTeile.DropShadowEnabled = False
		Me.mnuKuListeTeile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKuListeTeileSuchen, Me.ToolStripSeparator3, Me.mnuKuListeTeileZuordnen, Me.ToolStripSeparator1, Me.mnuKuListeTeileSpaltenAlleEin, Me.mnuKuListeTeileSpaltenStandard, Me.mnuKuListeTeileSpaltenZuordnenEin, Me.ToolStripSeparator4, Me.mnuKuListeTeileSpaltenLöschen})
		Me.mnuKuListeTeile.Name = "mnuListeTeile"
		Me.mnuKuListeTeile.ShowImageMargin = False
		Me.mnuKuListeTeile.ShowItemToolTips = False
		Me.mnuKuListeTeile.Size = New System.Drawing.Size(244, 154)
		'
		'mnuKuListeTeileSuchen
		'
		Me.mnuKuListeTeileSuchen.Name = "mnuKuListeTeileSuchen"
		Me.mnuKuListeTeileSuchen.Size = New System.Drawing.Size(243, 22)
		Me.mnuKuListeTeileSuchen.Text = "mnuKuListeTeileSuchen"
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(240, 6)
		'
		'mnuKuListeTeileZuordnen
		'
		Me.mnuKuListeTeileZuordnen.Name = "mnuKuListeTeileZuordnen"
		Me.mnuKuListeTeileZuordnen.Size = New System.Drawing.Size(243, 22)
		Me.mnuKuListeTeileZuordnen.Text = "mnuKuListeTeileZuordnen"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(240, 6)
		'
		'mnuKuListeTeileSpaltenAlleEin
		'
		Me.mnuKuListeTeileSpaltenAlleEin.Name = "mnuKuListeTeileSpaltenAlleEin"
		Me.mnuKuListeTeileSpaltenAlleEin.Size = New System.Drawing.Size(243, 22)
		Me.mnuKuListeTeileSpaltenAlleEin.Text = "mnuKuListeTeileSpaltenAlleEin"
		'
		'mnuKuListeTeileSpaltenStandard
		'
		Me.mnuKuListeTeileSpaltenStandard.Name = "mnuKuListeTeileSpaltenStandard"
		Me.mnuKuListeTeileSpaltenStandard.Size = New System.Drawing.Size(243, 22)
		Me.mnuKuListeTeileSpaltenStandard.Text = "mnuKuListeTeileSpaltenStandard"
		'
		'mnuKuListeTeileSpaltenZuordnenEin
		'
		Me.mnuKuListeTeileSpaltenZuordnenEin.Name = "mnuKuListeTeileSpaltenZuordnenEin"
		Me.mnuKuListeTeileSpaltenZuordnenEin.Size = New System.Drawing.Size(243, 22)
		Me.mnuKuListeTeileSpaltenZuordnenEin.Text = "mnuKuListeTeileSpaltenZuordnenEin"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(240, 6)
		'
		'mnuKuListeTeileSpaltenLöschen
		'
		Me.mnuKuListeTeileSpaltenLöschen.Name = "mnuKuListeTeileSpaltenLöschen"
		Me.mnuKuListeTeileSpaltenLöschen.Size = New System.Drawing.Size(243, 22)
		Me.mnuKuListeTeileSpaltenLöschen.Text = "mnuKuListeTeileSpaltenLöschen"
		'
		'SC1
		'
		Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
		Me.SC1.Location = New System.Drawing.Point(0, 0)
		Me.SC1.Name = "SC1"
		'
		'SC1.Panel1
		'
		Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.SC1.Panel1.Controls.Add(Me.KuListeTeile)
		Me.SC1.Panel1.Controls.Add(Me.Panel4)
		Me.SC1.Panel1.Margin = New System.Windows.Forms.Padding(10)
		Me.SC1.Panel1.Padding = New System.Windows.Forms.Padding(5)
		'
		'SC1.Panel2
		'
		Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.SC1.Panel2.Controls.Add(Me.ProListeTeile)
		Me.SC1.Panel2.Controls.Add(Me.Panel3)
		Me.SC1.Panel2.Padding = New System.Windows.Forms.Padding(5)
		Me.SC1.Size = New System.Drawing.Size(1147, 399)
		Me.SC1.SplitterDistance = 600
		Me.SC1.SplitterWidth = 5
		Me.SC1.TabIndex = 6
		'
		'mnuTS
		'
		Me.mnuTS.AutoSize = False
		Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
		Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK, Me.mnuTsPosStkEig})
		Me.mnuTS.Location = New System.Drawing.Point(0, 399)
		Me.mnuTS.Name = "mnuTS"
		Me.mnuTS.Size = New System.Drawing.Size(1147, 25)
		Me.mnuTS.TabIndex = 91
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
		Me.mnuTsOK.Text = "OK"
		'
		'mnuTsPosStkEig
		'
		Me.mnuTsPosStkEig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.mnuTsPosStkEig.Image = My.Resources.Resources.mnuTsPosStkEig
		Me.mnuTsPosStkEig.ImageTransparentColor = System.Drawing.Color.White
		Me.mnuTsPosStkEig.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
		Me.mnuTsPosStkEig.Name = "mnuTsPosStkEig"
		Me.mnuTsPosStkEig.Size = New System.Drawing.Size(23, 25)
		'
		'KuListeSuchBox
		'
		Me.KuListeSuchBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.KuListeSuchBox.Controls.Add(Me.KuListeSuchGZV)
		Me.KuListeSuchBox.Controls.Add(Me.KuListeSuchWeiter)
		Me.KuListeSuchBox.Controls.Add(Me.KuListeSuchAbbruch)
		Me.KuListeSuchBox.Controls.Add(Me.KuListeSuchEingabe)
		Me.KuListeSuchBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.KuListeSuchBox.Location = New System.Drawing.Point(575, 66)
		Me.KuListeSuchBox.Name = "KuListeSuchBox"
		Me.KuListeSuchBox.Size = New System.Drawing.Size(276, 70)
		Me.KuListeSuchBox.TabIndex = 93
		Me.KuListeSuchBox.TabStop = False
		Me.KuListeSuchBox.Text = "KuListeSuchBox"
		Me.KuListeSuchBox.Visible = False
		'
		'KuListeSuchGZV
		'
		Me.KuListeSuchGZV.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
		Me.KuListeSuchGZV.Cursor = System.Windows.Forms.Cursors.Hand
		Me.KuListeSuchGZV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.KuListeSuchGZV.Location = New System.Drawing.Point(18, 40)
		Me.KuListeSuchGZV.Margin = New System.Windows.Forms.Padding(1)
		Me.KuListeSuchGZV.Name = "KuListeSuchGZV"
		Me.KuListeSuchGZV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.KuListeSuchGZV.Size = New System.Drawing.Size(179, 23)
		Me.KuListeSuchGZV.TabIndex = 25
		Me.KuListeSuchGZV.TabStop = False
		Me.KuListeSuchGZV.Text = "KuListeSuchGZV"
		Me.KuListeSuchGZV.UseVisualStyleBackColor = False
		'
		'KuListeSuchWeiter
		'
		Me.KuListeSuchWeiter.Cursor = System.Windows.Forms.Cursors.Hand
		Me.KuListeSuchWeiter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.KuListeSuchWeiter.Image = CType(resources.GetObject("KuListeSuchWeiter.Image"), System.Drawing.Image)
		Me.KuListeSuchWeiter.Location = New System.Drawing.Point(221, 42)
		Me.KuListeSuchWeiter.Name = "KuListeSuchWeiter"
		Me.KuListeSuchWeiter.Size = New System.Drawing.Size(41, 18)
		Me.KuListeSuchWeiter.TabIndex = 2
		Me.KuListeSuchWeiter.UseVisualStyleBackColor = True
		'
		'KuListeSuchAbbruch
		'
		Me.KuListeSuchAbbruch.Cursor = System.Windows.Forms.Cursors.Hand
		Me.KuListeSuchAbbruch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.KuListeSuchAbbruch.Image = My.Resources.Resources.mnuExit
		Me.KuListeSuchAbbruch.Location = New System.Drawing.Point(221, 16)
		Me.KuListeSuchAbbruch.Name = "KuListeSuchAbbruch"
		Me.KuListeSuchAbbruch.Size = New System.Drawing.Size(41, 18)
		Me.KuListeSuchAbbruch.TabIndex = 1
		Me.KuListeSuchAbbruch.UseVisualStyleBackColor = True
		'
		'KuListeSuchEingabe
		'
		Me.KuListeSuchEingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.KuListeSuchEingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.KuListeSuchEingabe.Location = New System.Drawing.Point(18, 18)
		Me.KuListeSuchEingabe.Name = "KuListeSuchEingabe"
		Me.KuListeSuchEingabe.Size = New System.Drawing.Size(179, 15)
		Me.KuListeSuchEingabe.TabIndex = 0
		'
		'ProListePasswortBox
		'
		Me.ProListePasswortBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
		Me.ProListePasswortBox.Controls.Add(Me.ProListePasswortAbbruch)
		Me.ProListePasswortBox.Controls.Add(Me.ProListePasswortEingabe)
		Me.ProListePasswortBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ProListePasswortBox.Location = New System.Drawing.Point(575, 202)
		Me.ProListePasswortBox.Name = "ProListePasswortBox"
		Me.ProListePasswortBox.Size = New System.Drawing.Size(276, 47)
		Me.ProListePasswortBox.TabIndex = 92
		Me.ProListePasswortBox.TabStop = False
		Me.ProListePasswortBox.Text = "ProListePasswortBox"
		Me.ProListePasswortBox.Visible = False
		'
		'ProListePasswortAbbruch
		'
		Me.ProListePasswortAbbruch.Cursor = System.Windows.Forms.Cursors.Hand
		Me.ProListePasswortAbbruch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.ProListePasswortAbbruch.Image = My.Resources.Resources.mnuExit
		Me.ProListePasswortAbbruch.Location = New System.Drawing.Point(221, 16)
		Me.ProListePasswortAbbruch.Name = "ProListePasswortAbbruch"
		Me.ProListePasswortAbbruch.Size = New System.Drawing.Size(41, 18)
		Me.ProListePasswortAbbruch.TabIndex = 1
		Me.ProListePasswortAbbruch.UseVisualStyleBackColor = True
		'
		'ProListePasswortEingabe
		'
		Me.ProListePasswortEingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.ProListePasswortEingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ProListePasswortEingabe.Location = New System.Drawing.Point(18, 18)
		Me.ProListePasswortEingabe.Name = "ProListePasswortEingabe"
		Me.ProListePasswortEingabe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.ProListePasswortEingabe.Size = New System.Drawing.Size(179, 15)
		Me.ProListePasswortEingabe.TabIndex = 0
		Me.ProListePasswortEingabe.UseSystemPasswordChar = True
		'
		'TT
		'
		Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
		Me.TT.ToolTipTitle = "Info"
		'
		'Referenzliste
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Gray
		Me.ClientSize = New System.Drawing.Size(1147, 424)
		Me.Controls.Add(Me.ProListePasswortBox)
		Me.Controls.Add(Me.KuListeSuchBox)
		Me.Controls.Add(Me.SC1)
		Me.Controls.Add(Me.mnuTS)
		Me.HelpButton = True
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Referenzliste"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Referenzlisten"
		Me.Panel3.ResumeLayout(False)
		CType(Me.ProListeTeile, System.ComponentModel.ISupportInitialize).EndInit()
		Me.mnuProListeTeile.ResumeLayout(False)
		Me.Panel4.ResumeLayout(False)
		CType(Me.KuListeTeile, System.ComponentModel.ISupportInitialize).EndInit()
		Me.mnuKuListeTeile.ResumeLayout(False)
		Me.SC1.Panel1.ResumeLayout(False)
		Me.SC1.Panel2.ResumeLayout(False)
		CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SC1.ResumeLayout(False)
		Me.mnuTS.ResumeLayout(False)
		Me.mnuTS.PerformLayout()
		Me.KuListeSuchBox.ResumeLayout(False)
		Me.KuListeSuchBox.PerformLayout()
		Me.ProListePasswortBox.ResumeLayout(False)
		Me.ProListePasswortBox.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Panel3 As Panel
    Friend WithEvents NormW5 As RadioButton
    Friend WithEvents NormW0 As RadioButton
    Friend WithEvents NormW4 As RadioButton
    Friend WithEvents NormW3 As RadioButton
    Friend WithEvents NormW2 As RadioButton
    Friend WithEvents NormW1 As RadioButton
	Public WithEvents ProListeTeileEin As CheckBox
	Friend WithEvents ProListeTeile As DataGridView
	Friend WithEvents Panel4 As Panel
	Public WithEvents KuListeTeileEin As CheckBox
	Friend WithEvents KuListeTeile As DataGridView
    Friend WithEvents mnuProListeTeile As ContextMenuStrip
    Friend WithEvents mnuProTeileCopy As ToolStripMenuItem
	Public WithEvents SC1 As SplitContainer
	Friend WithEvents mnuKuListeTeile As ContextMenuStrip
    Friend WithEvents mnuKuListeTeileSpaltenAlleEin As ToolStripMenuItem
	Friend WithEvents mnuKuListeTeileZuordnen As ToolStripMenuItem
	Friend WithEvents mnuProListePasswort As ToolStripMenuItem
	Friend WithEvents mnuKuListeTeileSpaltenStandard As ToolStripMenuItem
	Friend WithEvents ProListePasswortBox As GroupBox
	Friend WithEvents ProListePasswortEingabe As TextBox
	Friend WithEvents ProListePasswortAbbruch As Button
	Friend WithEvents KuListeSuchBox As GroupBox
	Friend WithEvents KuListeSuchAbbruch As Button
	Friend WithEvents KuListeSuchEingabe As TextBox
	Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
	Friend WithEvents mnuKuListeTeileSuchen As ToolStripMenuItem
	Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
	Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
	Public WithEvents ProListeTeileSprachAbh As CheckBox
	Friend WithEvents KuListeSuchWeiter As Button
    Public WithEvents KuListeSuchGZV As CheckBox
    Friend WithEvents mnuKuListeTeileSpaltenZuordnenEin As ToolStripMenuItem
    Friend WithEvents KuTeileNr As DataGridViewTextBoxColumn
    Friend WithEvents KuTeileMaß As DataGridViewTextBoxColumn
    Friend WithEvents KuMitMaß As DataGridViewCheckBoxColumn
    Friend WithEvents KuZeichnungsNr As DataGridViewTextBoxColumn
    Friend WithEvents KuBezeichnung1 As DataGridViewTextBoxColumn
    Friend WithEvents KuBezeichnung2 As DataGridViewTextBoxColumn
    Friend WithEvents KuStückzahl As DataGridViewTextBoxColumn
    Friend WithEvents KuLänge As DataGridViewTextBoxColumn
    Friend WithEvents KuBreite As DataGridViewTextBoxColumn
    Friend WithEvents KuHöhe As DataGridViewTextBoxColumn
    Friend WithEvents KuLängenEinheit As DataGridViewTextBoxColumn
    Friend WithEvents KuGewicht As DataGridViewTextBoxColumn
    Friend WithEvents KuGewichtsEinheit As DataGridViewTextBoxColumn
    Friend WithEvents KuPreisStück As DataGridViewTextBoxColumn
    Friend WithEvents KuPreisStückEinheit As DataGridViewTextBoxColumn
    Friend WithEvents KuPreisLGF As DataGridViewTextBoxColumn
    Friend WithEvents KuPreisLGFEinheit As DataGridViewTextBoxColumn
    Friend WithEvents KuBemerkung As DataGridViewTextBoxColumn
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents ProTeileNr As DataGridViewTextBoxColumn
    Friend WithEvents ProBezeichnung1 As DataGridViewTextBoxColumn
    Friend WithEvents ProBezeichnung2 As DataGridViewTextBoxColumn
    Friend WithEvents ProNorm0 As DataGridViewTextBoxColumn
    Friend WithEvents ProNorm1 As DataGridViewTextBoxColumn
    Friend WithEvents ProNorm2 As DataGridViewTextBoxColumn
    Friend WithEvents ProNorm3 As DataGridViewTextBoxColumn
    Friend WithEvents ProNorm4 As DataGridViewTextBoxColumn
    Friend WithEvents ProNorm5 As DataGridViewTextBoxColumn
    Public WithEvents mnuTsOK As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents mnuKuListeTeileSpaltenLöschen As ToolStripMenuItem
    Public WithEvents mnuTsPosStkEig As ToolStripButton
    Friend WithEvents TT As ToolTip
End Class
