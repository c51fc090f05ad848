<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bearbeitungstext
#Region "Vom Windows Form-Designer generierter Code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()
	End Sub
	'Das Formular überschreibt den Löschvorgang der Basisklasse und reinigt anschließend die Komponentenliste.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer
	Public TT As System.Windows.Forms.ToolTip
	Public WithEvents FarbeAnpassen As System.Windows.Forms.CheckBox
	Public WithEvents Art0 As System.Windows.Forms.ToolStripButton
	Public WithEvents Art3 As System.Windows.Forms.ToolStripButton
	Public WithEvents Art As System.Windows.Forms.ToolStrip
	Public WithEvents TextHöhe1 As System.Windows.Forms.ToolStripButton
	Public WithEvents TextHöhe2 As System.Windows.Forms.ToolStripButton
	Public WithEvents TextHöhe3 As System.Windows.Forms.ToolStripButton
	Public WithEvents TextHöhe4 As System.Windows.Forms.ToolStripButton
	Public WithEvents TextHöhe5 As System.Windows.Forms.ToolStripButton
	Public WithEvents TextHöhe As System.Windows.Forms.ToolStrip

	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
	'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bearbeitungstext))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.FarbeAnpassen = New System.Windows.Forms.CheckBox()
        Me.Art = New System.Windows.Forms.ToolStrip()
        Me.Art0 = New System.Windows.Forms.ToolStripButton()
        Me.Art1 = New System.Windows.Forms.ToolStripButton()
        Me.Art2 = New System.Windows.Forms.ToolStripButton()
        Me.Art3 = New System.Windows.Forms.ToolStripButton()
        Me.Art4 = New System.Windows.Forms.ToolStripButton()
        Me.Art5 = New System.Windows.Forms.ToolStripButton()
        Me.Art6 = New System.Windows.Forms.ToolStripButton()
        Me.Art7 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe = New System.Windows.Forms.ToolStrip()
        Me.TextHöhe1 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe2 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe3 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe4 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe5 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe6 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe7 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe8 = New System.Windows.Forms.ToolStripButton()
        Me.TextListe = New System.Windows.Forms.DataGridView()
        Me.S1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.S3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuListe = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuZeileEingabe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEingabeZeile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZeileEinfügen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuZeileLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnerÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.SkalierungButton = New System.Windows.Forms.Button()
        Me.Sp1ein = New System.Windows.Forms.CheckBox()
        Me.Sp2ein = New System.Windows.Forms.CheckBox()
        Me.SP3ein = New System.Windows.Forms.CheckBox()
        Me.mnuBild = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuHinSchwarz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHinWeiß = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Eingabe2 = New System.Windows.Forms.TextBox()
        Me.Eingabe1 = New System.Windows.Forms.TextBox()
        Me.Bild = New System.Windows.Forms.PictureBox()
        Me.Symbol = New System.Windows.Forms.ComboBox()
        Me.SymbolT = New System.Windows.Forms.Label()
        Me.Zahlerhöhen = New System.Windows.Forms.CheckBox()
        Me.Art.SuspendLayout()
        Me.TextHöhe.SuspendLayout()
        CType(Me.TextListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuListe.SuspendLayout()
        Me.mnuBild.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'FarbeAnpassen
        '
        Me.FarbeAnpassen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FarbeAnpassen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FarbeAnpassen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FarbeAnpassen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FarbeAnpassen.Location = New System.Drawing.Point(8, 83)
        Me.FarbeAnpassen.Margin = New System.Windows.Forms.Padding(0)
        Me.FarbeAnpassen.Name = "FarbeAnpassen"
        Me.FarbeAnpassen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FarbeAnpassen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FarbeAnpassen.Size = New System.Drawing.Size(284, 17)
        Me.FarbeAnpassen.TabIndex = 10
        Me.FarbeAnpassen.TabStop = False
        Me.FarbeAnpassen.Text = "FarbeAnpassen"
        Me.FarbeAnpassen.UseVisualStyleBackColor = False
        '
        'Art
        '
        Me.Art.AutoSize = False
        Me.Art.BackColor = System.Drawing.Color.White
        Me.Art.CanOverflow = False
        Me.Art.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Art.ImageScalingSize = New System.Drawing.Size(43, 30)
        Me.Art.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Art0, Me.Art1, Me.Art2, Me.Art3, Me.Art4, Me.Art5, Me.Art6, Me.Art7})
        Me.Art.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Art.Location = New System.Drawing.Point(0, 0)
        Me.Art.Name = "Art"
        Me.Art.Padding = New System.Windows.Forms.Padding(0)
        Me.Art.Size = New System.Drawing.Size(360, 31)
        Me.Art.TabIndex = 7
        '
        'Art0
        '
        Me.Art0.AutoSize = False
        Me.Art0.DoubleClickEnabled = True
        Me.Art0.Image = My.Resources.Resources.TEXT_00
        Me.Art0.ImageTransparentColor = System.Drawing.Color.White
        Me.Art0.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.Art0.Name = "Art0"
        Me.Art0.Size = New System.Drawing.Size(43, 25)
        Me.Art0.Tag = "0"
        '
        'Art1
        '
        Me.Art1.AutoSize = False
        Me.Art1.DoubleClickEnabled = True
        Me.Art1.Image = My.Resources.Resources.TEXT_01
        Me.Art1.ImageTransparentColor = System.Drawing.Color.White
        Me.Art1.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.Art1.Name = "Art1"
        Me.Art1.Size = New System.Drawing.Size(43, 25)
        Me.Art1.Tag = "1"
        '
        'Art2
        '
        Me.Art2.AutoSize = False
        Me.Art2.DoubleClickEnabled = True
        Me.Art2.Image = My.Resources.Resources.TEXT_02
        Me.Art2.ImageTransparentColor = System.Drawing.Color.White
        Me.Art2.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.Art2.Name = "Art2"
        Me.Art2.Size = New System.Drawing.Size(43, 25)
        Me.Art2.Tag = "2"
        '
        'Art3
        '
        Me.Art3.AutoSize = False
        Me.Art3.DoubleClickEnabled = True
        Me.Art3.Image = My.Resources.Resources.Text_03
        Me.Art3.ImageTransparentColor = System.Drawing.Color.White
        Me.Art3.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.Art3.Name = "Art3"
        Me.Art3.Size = New System.Drawing.Size(43, 25)
        Me.Art3.Tag = "3"
        '
        'Art4
        '
        Me.Art4.AutoSize = False
        Me.Art4.DoubleClickEnabled = True
        Me.Art4.Image = My.Resources.Resources.Text_04
        Me.Art4.ImageTransparentColor = System.Drawing.Color.White
        Me.Art4.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.Art4.Name = "Art4"
        Me.Art4.Size = New System.Drawing.Size(43, 25)
        Me.Art4.Tag = "4"
        '
        'Art5
        '
        Me.Art5.AutoSize = False
        Me.Art5.DoubleClickEnabled = True
        Me.Art5.Image = My.Resources.Resources.Text_05
        Me.Art5.ImageTransparentColor = System.Drawing.Color.White
        Me.Art5.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.Art5.Name = "Art5"
        Me.Art5.Size = New System.Drawing.Size(43, 25)
        Me.Art5.Tag = "5"
        '
        'Art6
        '
        Me.Art6.AutoSize = False
        Me.Art6.DoubleClickEnabled = True
        Me.Art6.Image = My.Resources.Resources.Text_06
        Me.Art6.ImageTransparentColor = System.Drawing.Color.White
        Me.Art6.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.Art6.Name = "Art6"
        Me.Art6.Size = New System.Drawing.Size(43, 25)
        Me.Art6.Tag = "6"
        '
        'Art7
        '
        Me.Art7.AutoSize = False
        Me.Art7.DoubleClickEnabled = True
        Me.Art7.Image = My.Resources.Resources.Text_07
        Me.Art7.ImageTransparentColor = System.Drawing.Color.White
        Me.Art7.Margin = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.Art7.Name = "Art7"
        Me.Art7.Size = New System.Drawing.Size(43, 25)
        Me.Art7.Tag = "7"
        '
        'TextHöhe
        '
        Me.TextHöhe.AutoSize = False
        Me.TextHöhe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextHöhe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TextHöhe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextHöhe1, Me.TextHöhe2, Me.TextHöhe3, Me.TextHöhe4, Me.TextHöhe5, Me.TextHöhe6, Me.TextHöhe7, Me.TextHöhe8})
        Me.TextHöhe.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.TextHöhe.Location = New System.Drawing.Point(0, 181)
        Me.TextHöhe.Name = "TextHöhe"
        Me.TextHöhe.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.TextHöhe.Size = New System.Drawing.Size(360, 29)
        Me.TextHöhe.TabIndex = 8
        '
        'TextHöhe1
        '
        Me.TextHöhe1.AutoSize = False
        Me.TextHöhe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe1.DoubleClickEnabled = True
        Me.TextHöhe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextHöhe1.Name = "TextHöhe1"
        Me.TextHöhe1.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe1.Tag = "1"
        Me.TextHöhe1.Text = "2,5"
        Me.TextHöhe1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe2
        '
        Me.TextHöhe2.AutoSize = False
        Me.TextHöhe2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe2.DoubleClickEnabled = True
        Me.TextHöhe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextHöhe2.Name = "TextHöhe2"
        Me.TextHöhe2.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe2.Tag = "2"
        Me.TextHöhe2.Text = "3,5"
        Me.TextHöhe2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe3
        '
        Me.TextHöhe3.AutoSize = False
        Me.TextHöhe3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe3.DoubleClickEnabled = True
        Me.TextHöhe3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextHöhe3.Name = "TextHöhe3"
        Me.TextHöhe3.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe3.Tag = "3"
        Me.TextHöhe3.Text = "5"
        Me.TextHöhe3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe4
        '
        Me.TextHöhe4.AutoSize = False
        Me.TextHöhe4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe4.DoubleClickEnabled = True
        Me.TextHöhe4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe4.Margin = New System.Windows.Forms.Padding(2)
        Me.TextHöhe4.Name = "TextHöhe4"
        Me.TextHöhe4.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe4.Tag = "4"
        Me.TextHöhe4.Text = "7"
        Me.TextHöhe4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe5
        '
        Me.TextHöhe5.AutoSize = False
        Me.TextHöhe5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe5.DoubleClickEnabled = True
        Me.TextHöhe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe5.Margin = New System.Windows.Forms.Padding(2)
        Me.TextHöhe5.Name = "TextHöhe5"
        Me.TextHöhe5.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe5.Tag = "5"
        Me.TextHöhe5.Text = "10"
        Me.TextHöhe5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe6
        '
        Me.TextHöhe6.AutoSize = False
        Me.TextHöhe6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe6.DoubleClickEnabled = True
        Me.TextHöhe6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe6.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe6.Margin = New System.Windows.Forms.Padding(2)
        Me.TextHöhe6.Name = "TextHöhe6"
        Me.TextHöhe6.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe6.Tag = "6"
        Me.TextHöhe6.Text = "14"
        '
        'TextHöhe7
        '
        Me.TextHöhe7.AutoSize = False
        Me.TextHöhe7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe7.DoubleClickEnabled = True
        Me.TextHöhe7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe7.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe7.Margin = New System.Windows.Forms.Padding(2)
        Me.TextHöhe7.Name = "TextHöhe7"
        Me.TextHöhe7.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe7.Tag = "7"
        Me.TextHöhe7.Text = "20"
        '
        'TextHöhe8
        '
        Me.TextHöhe8.AutoSize = False
        Me.TextHöhe8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe8.DoubleClickEnabled = True
        Me.TextHöhe8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe8.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe8.Margin = New System.Windows.Forms.Padding(2)
        Me.TextHöhe8.Name = "TextHöhe8"
        Me.TextHöhe8.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe8.Tag = "8"
        Me.TextHöhe8.Text = "30"
        '
        'TextListe
        '
        Me.TextListe.AllowUserToAddRows = False
        Me.TextListe.AllowUserToDeleteRows = False
        Me.TextListe.AllowUserToResizeColumns = False
        Me.TextListe.AllowUserToResizeRows = False
        Me.TextListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.TextListe.BackgroundColor = System.Drawing.Color.White
        Me.TextListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TextListe.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.TextListe.ColumnHeadersHeight = 25
        Me.TextListe.ColumnHeadersVisible = False
        Me.TextListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.S1, Me.S2, Me.S3})
        Me.TextListe.ContextMenuStrip = Me.mnuListe
        Me.TextListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextListe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextListe.GridColor = System.Drawing.Color.Gainsboro
        Me.TextListe.Location = New System.Drawing.Point(0, 210)
        Me.TextListe.Margin = New System.Windows.Forms.Padding(0)
        Me.TextListe.MultiSelect = False
        Me.TextListe.Name = "TextListe"
        Me.TextListe.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TextListe.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.TextListe.RowHeadersVisible = False
        Me.TextListe.RowHeadersWidth = 20
        Me.TextListe.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TextListe.RowTemplate.Height = 17
        Me.TextListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.TextListe.Size = New System.Drawing.Size(674, 281)
        Me.TextListe.TabIndex = 32
        '
        'S1
        '
        Me.S1.HeaderText = "S1"
        Me.S1.Name = "S1"
        Me.S1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.S1.Width = 5
        '
        'S2
        '
        Me.S2.HeaderText = "S2"
        Me.S2.Name = "S2"
        Me.S2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.S2.Width = 5
        '
        'S3
        '
        Me.S3.HeaderText = "S3"
        Me.S3.Name = "S3"
        Me.S3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.S3.Width = 5
        '
        'mnuListe
        '
        Me.mnuListe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuZeileEingabe, Me.ToolStripSeparator1, Me.mnuEingabeZeile, Me.mnuZeileEinfügen, Me.ToolStripSeparator2, Me.MnuZeileLöschen, Me.ToolStripSeparator3, Me.mnuÖffnen, Me.mnuOrdnerÖffnen})
        Me.mnuListe.Name = "mnuFL"
        Me.mnuListe.ShowImageMargin = False
        Me.mnuListe.ShowItemToolTips = False
        Me.mnuListe.Size = New System.Drawing.Size(149, 154)
        '
        'mnuZeileEingabe
        '
        Me.mnuZeileEingabe.Name = "mnuZeileEingabe"
        Me.mnuZeileEingabe.Size = New System.Drawing.Size(148, 22)
        Me.mnuZeileEingabe.Text = "mnuZeileEingabe"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(145, 6)
        '
        'mnuEingabeZeile
        '
        Me.mnuEingabeZeile.Name = "mnuEingabeZeile"
        Me.mnuEingabeZeile.Size = New System.Drawing.Size(148, 22)
        Me.mnuEingabeZeile.Text = "mnuEingabeZeile"
        '
        'mnuZeileEinfügen
        '
        Me.mnuZeileEinfügen.Name = "mnuZeileEinfügen"
        Me.mnuZeileEinfügen.Size = New System.Drawing.Size(148, 22)
        Me.mnuZeileEinfügen.Text = "mnuZeileEinfügen"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(145, 6)
        '
        'MnuZeileLöschen
        '
        Me.MnuZeileLöschen.Name = "MnuZeileLöschen"
        Me.MnuZeileLöschen.Size = New System.Drawing.Size(148, 22)
        Me.MnuZeileLöschen.Text = "mnuZeileLöschen"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(145, 6)
        '
        'mnuÖffnen
        '
        Me.mnuÖffnen.Name = "mnuÖffnen"
        Me.mnuÖffnen.Size = New System.Drawing.Size(148, 22)
        Me.mnuÖffnen.Text = "mnuÖffnen"
        '
        'mnuOrdnerÖffnen
        '
        Me.mnuOrdnerÖffnen.Name = "mnuOrdnerÖffnen"
        Me.mnuOrdnerÖffnen.Size = New System.Drawing.Size(148, 22)
        Me.mnuOrdnerÖffnen.Text = "mnuOrdnerÖffnen"
        '
        'SkalierungButton
        '
        Me.SkalierungButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SkalierungButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SkalierungButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SkalierungButton.FlatAppearance.BorderSize = 0
        Me.SkalierungButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SkalierungButton.Location = New System.Drawing.Point(8, 173)
        Me.SkalierungButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SkalierungButton.Name = "SkalierungButton"
        Me.SkalierungButton.Size = New System.Drawing.Size(284, 24)
        Me.SkalierungButton.TabIndex = 45
        Me.SkalierungButton.UseVisualStyleBackColor = False
        '
        'Sp1ein
        '
        Me.Sp1ein.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sp1ein.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sp1ein.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sp1ein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sp1ein.Location = New System.Drawing.Point(8, 8)
        Me.Sp1ein.Margin = New System.Windows.Forms.Padding(0)
        Me.Sp1ein.Name = "Sp1ein"
        Me.Sp1ein.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Sp1ein.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sp1ein.Size = New System.Drawing.Size(284, 17)
        Me.Sp1ein.TabIndex = 49
        Me.Sp1ein.TabStop = False
        Me.Sp1ein.Text = "Sp1ein"
        Me.Sp1ein.UseVisualStyleBackColor = False
        '
        'Sp2ein
        '
        Me.Sp2ein.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sp2ein.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sp2ein.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sp2ein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sp2ein.Location = New System.Drawing.Point(8, 33)
        Me.Sp2ein.Margin = New System.Windows.Forms.Padding(0)
        Me.Sp2ein.Name = "Sp2ein"
        Me.Sp2ein.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Sp2ein.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sp2ein.Size = New System.Drawing.Size(284, 17)
        Me.Sp2ein.TabIndex = 50
        Me.Sp2ein.TabStop = False
        Me.Sp2ein.Text = "Sp2ein"
        Me.Sp2ein.UseVisualStyleBackColor = False
        '
        'SP3ein
        '
        Me.SP3ein.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SP3ein.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SP3ein.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SP3ein.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SP3ein.Location = New System.Drawing.Point(8, 58)
        Me.SP3ein.Margin = New System.Windows.Forms.Padding(0)
        Me.SP3ein.Name = "SP3ein"
        Me.SP3ein.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SP3ein.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SP3ein.Size = New System.Drawing.Size(284, 17)
        Me.SP3ein.TabIndex = 51
        Me.SP3ein.TabStop = False
        Me.SP3ein.Text = "SP3ein"
        Me.SP3ein.UseVisualStyleBackColor = False
        '
        'mnuBild
        '
        Me.mnuBild.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHinSchwarz, Me.mnuHinWeiß})
        Me.mnuBild.Name = "mnuFL"
        Me.mnuBild.ShowImageMargin = False
        Me.mnuBild.ShowItemToolTips = False
        Me.mnuBild.Size = New System.Drawing.Size(137, 48)
        '
        'mnuHinSchwarz
        '
        Me.mnuHinSchwarz.Name = "mnuHinSchwarz"
        Me.mnuHinSchwarz.Size = New System.Drawing.Size(136, 22)
        Me.mnuHinSchwarz.Text = "mnuHinSchwarz"
        '
        'mnuHinWeiß
        '
        Me.mnuHinWeiß.Name = "mnuHinWeiß"
        Me.mnuHinWeiß.Size = New System.Drawing.Size(136, 22)
        Me.mnuHinWeiß.Text = "mnuHinWeiß"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Location = New System.Drawing.Point(0, 491)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(674, 25)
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
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Eingabe2)
        Me.SC1.Panel1.Controls.Add(Me.Eingabe1)
        Me.SC1.Panel1.Controls.Add(Me.Bild)
        Me.SC1.Panel1.Controls.Add(Me.Art)
        Me.SC1.Panel1.Controls.Add(Me.TextHöhe)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.Symbol)
        Me.SC1.Panel2.Controls.Add(Me.SymbolT)
        Me.SC1.Panel2.Controls.Add(Me.Zahlerhöhen)
        Me.SC1.Panel2.Controls.Add(Me.Sp1ein)
        Me.SC1.Panel2.Controls.Add(Me.FarbeAnpassen)
        Me.SC1.Panel2.Controls.Add(Me.SkalierungButton)
        Me.SC1.Panel2.Controls.Add(Me.Sp2ein)
        Me.SC1.Panel2.Controls.Add(Me.SP3ein)
        Me.SC1.Size = New System.Drawing.Size(674, 210)
        Me.SC1.SplitterDistance = 360
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 79
        '
        'Eingabe2
        '
        Me.Eingabe2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Eingabe2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe2.Location = New System.Drawing.Point(233, 72)
        Me.Eingabe2.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe2.MaxLength = 3
        Me.Eingabe2.Name = "Eingabe2"
        Me.Eingabe2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Eingabe2.Size = New System.Drawing.Size(68, 37)
        Me.Eingabe2.TabIndex = 60
        Me.Eingabe2.Text = "Eingabe2"
        Me.Eingabe2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Eingabe2.WordWrap = False
        '
        'Eingabe1
        '
        Me.Eingabe1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Eingabe1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Eingabe1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Eingabe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Eingabe1.Location = New System.Drawing.Point(131, 49)
        Me.Eingabe1.Margin = New System.Windows.Forms.Padding(0)
        Me.Eingabe1.Multiline = True
        Me.Eingabe1.Name = "Eingabe1"
        Me.Eingabe1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Eingabe1.Size = New System.Drawing.Size(215, 85)
        Me.Eingabe1.TabIndex = 59
        Me.Eingabe1.Text = "Eingabe1"
        Me.Eingabe1.WordWrap = False
        '
        'Bild
        '
        Me.Bild.BackColor = System.Drawing.Color.White
        Me.Bild.ContextMenuStrip = Me.mnuBild
        Me.Bild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bild.Location = New System.Drawing.Point(0, 31)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(360, 150)
        Me.Bild.TabIndex = 47
        Me.Bild.TabStop = False
        '
        'Symbol
        '
        Me.Symbol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Symbol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Symbol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Symbol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Symbol.FormattingEnabled = True
        Me.Symbol.Location = New System.Drawing.Point(77, 131)
        Me.Symbol.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.Symbol.Name = "Symbol"
        Me.Symbol.Size = New System.Drawing.Size(216, 21)
        Me.Symbol.TabIndex = 130
        Me.Symbol.TabStop = False
        '
        'SymbolT
        '
        Me.SymbolT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SymbolT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SymbolT.Cursor = System.Windows.Forms.Cursors.Default
        Me.SymbolT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SymbolT.Location = New System.Drawing.Point(9, 131)
        Me.SymbolT.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.SymbolT.Name = "SymbolT"
        Me.SymbolT.Padding = New System.Windows.Forms.Padding(3)
        Me.SymbolT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SymbolT.Size = New System.Drawing.Size(285, 21)
        Me.SymbolT.TabIndex = 129
        Me.SymbolT.Text = "SymbolT"
        '
        'Zahlerhöhen
        '
        Me.Zahlerhöhen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zahlerhöhen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Zahlerhöhen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Zahlerhöhen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Zahlerhöhen.Location = New System.Drawing.Point(8, 108)
        Me.Zahlerhöhen.Margin = New System.Windows.Forms.Padding(0)
        Me.Zahlerhöhen.Name = "Zahlerhöhen"
        Me.Zahlerhöhen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Zahlerhöhen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Zahlerhöhen.Size = New System.Drawing.Size(284, 17)
        Me.Zahlerhöhen.TabIndex = 52
        Me.Zahlerhöhen.TabStop = False
        Me.Zahlerhöhen.Text = "Zahlerhöhen"
        Me.Zahlerhöhen.UseVisualStyleBackColor = False
        '
        'Bearbeitungstext
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(674, 516)
        Me.Controls.Add(Me.TextListe)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bearbeitungstext"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Text"
        Me.Art.ResumeLayout(False)
        Me.Art.PerformLayout()
        Me.TextHöhe.ResumeLayout(False)
        Me.TextHöhe.PerformLayout()
        CType(Me.TextListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuListe.ResumeLayout(False)
        Me.mnuBild.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel1.PerformLayout()
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents TextListe As System.Windows.Forms.DataGridView
	Friend WithEvents SkalierungButton As System.Windows.Forms.Button
    Public WithEvents Art1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Bild As System.Windows.Forms.PictureBox
    Public WithEvents Sp1ein As System.Windows.Forms.CheckBox
    Public WithEvents Sp2ein As System.Windows.Forms.CheckBox
    Public WithEvents SP3ein As System.Windows.Forms.CheckBox
    Friend WithEvents mnuListe As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOrdnerÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuZeileEinfügen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuZeileLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBild As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuHinSchwarz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHinWeiß As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
	Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
	Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
	Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
	Friend WithEvents Eingabe1 As System.Windows.Forms.TextBox
	Public WithEvents Art5 As System.Windows.Forms.ToolStripButton
	Public WithEvents Art6 As System.Windows.Forms.ToolStripButton
	Public WithEvents Art4 As System.Windows.Forms.ToolStripButton
	Friend WithEvents S1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents S2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents S3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Public WithEvents Art2 As System.Windows.Forms.ToolStripButton
	Public WithEvents Art7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Eingabe2 As System.Windows.Forms.TextBox
    Public WithEvents Zahlerhöhen As System.Windows.Forms.CheckBox
    Friend WithEvents Symbol As System.Windows.Forms.ComboBox
    Public WithEvents SymbolT As System.Windows.Forms.Label
    Friend WithEvents mnuEingabeZeile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuZeileEingabe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
#End Region
End Class
