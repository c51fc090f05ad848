Partial Class Pos
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pos))
        Me.E_13 = New System.Windows.Forms.ComboBox()
        Me.E_14 = New System.Windows.Forms.NumericUpDown()
        Me.ET_14 = New System.Windows.Forms.Label()
        Me.E_12 = New System.Windows.Forms.NumericUpDown()
        Me.ET_12 = New System.Windows.Forms.Label()
        Me.PosPlusAutomatisch = New System.Windows.Forms.CheckBox()
        Me.E_11 = New System.Windows.Forms.ComboBox()
        Me.E_9 = New System.Windows.Forms.ComboBox()
        Me.E_10 = New System.Windows.Forms.NumericUpDown()
        Me.E_7 = New System.Windows.Forms.NumericUpDown()
        Me.E_8 = New System.Windows.Forms.NumericUpDown()
        Me.E_6 = New System.Windows.Forms.NumericUpDown()
        Me.E_5 = New System.Windows.Forms.NumericUpDown()
        Me.ET_10 = New System.Windows.Forms.Label()
        Me.ET_7 = New System.Windows.Forms.Label()
        Me.ET_8 = New System.Windows.Forms.Label()
        Me.ET_6 = New System.Windows.Forms.Label()
        Me.ET_16 = New System.Windows.Forms.Label()
        Me.ET_5 = New System.Windows.Forms.Label()
        Me.E_4 = New System.Windows.Forms.TextBox()
        Me.ET_4 = New System.Windows.Forms.Label()
        Me.E_3 = New System.Windows.Forms.TextBox()
        Me.ET_3 = New System.Windows.Forms.Label()
        Me.E_2 = New System.Windows.Forms.TextBox()
        Me.ET_2 = New System.Windows.Forms.Label()
        Me.E_1 = New System.Windows.Forms.TextBox()
        Me.ET_1 = New System.Windows.Forms.Label()
        Me.E_9a = New System.Windows.Forms.Label()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.E_16 = New System.Windows.Forms.TextBox()
        Me.E_9b = New System.Windows.Forms.Label()
        Me.E_15 = New System.Windows.Forms.ComboBox()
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
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosEinf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosEinfWiederholen = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosSort = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsStK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsPosStkEig = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.P16 = New System.Windows.Forms.Panel()
        Me.P22 = New System.Windows.Forms.Panel()
        Me.E_22 = New System.Windows.Forms.NumericUpDown()
        Me.ET_22 = New System.Windows.Forms.Label()
        Me.P21 = New System.Windows.Forms.Panel()
        Me.E_21 = New System.Windows.Forms.TextBox()
        Me.ET_21 = New System.Windows.Forms.Label()
        Me.P19 = New System.Windows.Forms.Panel()
        Me.E_19 = New System.Windows.Forms.NumericUpDown()
        Me.E_20 = New System.Windows.Forms.ComboBox()
        Me.ET_19 = New System.Windows.Forms.Label()
        Me.P17 = New System.Windows.Forms.Panel()
        Me.E_17 = New System.Windows.Forms.NumericUpDown()
        Me.E_18 = New System.Windows.Forms.ComboBox()
        Me.ET_17 = New System.Windows.Forms.Label()
        Me.P30 = New System.Windows.Forms.Panel()
        Me.Pos3D = New System.Windows.Forms.RadioButton()
        Me.Pos2D = New System.Windows.Forms.RadioButton()
        Me.PosDatenKopieren = New System.Windows.Forms.Button()
        Me.AlleInhalteLöschen = New System.Windows.Forms.Button()
        Me.NeuePosWählen = New System.Windows.Forms.Button()
        Me.P14 = New System.Windows.Forms.Panel()
        Me.P12 = New System.Windows.Forms.Panel()
        Me.P10 = New System.Windows.Forms.Panel()
        Me.P8 = New System.Windows.Forms.Panel()
        Me.P7 = New System.Windows.Forms.Panel()
        Me.P6 = New System.Windows.Forms.Panel()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.B_5 = New System.Windows.Forms.Button()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.B_1 = New System.Windows.Forms.Button()
        Me.PosPlus1 = New System.Windows.Forms.Button()
        Me.PosListe = New System.Windows.Forms.Button()
        Me.P0 = New System.Windows.Forms.Panel()
        Me.E_0 = New System.Windows.Forms.Label()
        Me.Zk = New System.Windows.Forms.NumericUpDown()
        Me.SnapeY = New System.Windows.Forms.NumericUpDown()
        Me.SnapeX = New System.Windows.Forms.NumericUpDown()
        Me.Y = New System.Windows.Forms.Label()
        Me.X = New System.Windows.Forms.Label()
        Me.GruppeBearbeiten = New System.Windows.Forms.Button()
        Me.mGB = New System.Windows.Forms.CheckBox()
        Me.ZkEin = New System.Windows.Forms.CheckBox()
        Me.SnapeModusEin = New System.Windows.Forms.CheckBox()
        Me.HFnmA = New System.Windows.Forms.CheckBox()
        CType(Me.E_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.E_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KuListeTeile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProListeTeile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.P16.SuspendLayout()
        Me.P22.SuspendLayout()
        CType(Me.E_22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P21.SuspendLayout()
        Me.P19.SuspendLayout()
        CType(Me.E_19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P17.SuspendLayout()
        CType(Me.E_17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P30.SuspendLayout()
        Me.P14.SuspendLayout()
        Me.P12.SuspendLayout()
        Me.P10.SuspendLayout()
        Me.P8.SuspendLayout()
        Me.P7.SuspendLayout()
        Me.P6.SuspendLayout()
        Me.P5.SuspendLayout()
        Me.P4.SuspendLayout()
        Me.P3.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.P0.SuspendLayout()
        CType(Me.Zk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SnapeY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SnapeX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'E_13
        '
        Me.E_13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_13.FormattingEnabled = True
        Me.E_13.ItemHeight = 13
        Me.E_13.Location = New System.Drawing.Point(283, 2)
        Me.E_13.Margin = New System.Windows.Forms.Padding(0)
        Me.E_13.Name = "E_13"
        Me.E_13.Size = New System.Drawing.Size(81, 21)
        Me.E_13.TabIndex = 7
        Me.E_13.TabStop = False
        '
        'E_14
        '
        Me.E_14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_14.DecimalPlaces = 2
        Me.E_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_14.Location = New System.Drawing.Point(152, 4)
        Me.E_14.Margin = New System.Windows.Forms.Padding(0)
        Me.E_14.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_14.Name = "E_14"
        Me.E_14.Size = New System.Drawing.Size(117, 16)
        Me.E_14.TabIndex = 15
        Me.E_14.TabStop = False
        Me.E_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ET_14
        '
        Me.ET_14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_14.Location = New System.Drawing.Point(1, 4)
        Me.ET_14.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_14.Name = "ET_14"
        Me.ET_14.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_14.Size = New System.Drawing.Size(148, 16)
        Me.ET_14.TabIndex = 134
        Me.ET_14.Text = "ET_14"
        Me.ET_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_12
        '
        Me.E_12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_12.DecimalPlaces = 2
        Me.E_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_12.Location = New System.Drawing.Point(152, 4)
        Me.E_12.Margin = New System.Windows.Forms.Padding(0)
        Me.E_12.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_12.Name = "E_12"
        Me.E_12.Size = New System.Drawing.Size(117, 16)
        Me.E_12.TabIndex = 13
        Me.E_12.TabStop = False
        Me.E_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ET_12
        '
        Me.ET_12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_12.Location = New System.Drawing.Point(1, 4)
        Me.ET_12.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_12.Name = "ET_12"
        Me.ET_12.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_12.Size = New System.Drawing.Size(148, 16)
        Me.ET_12.TabIndex = 131
        Me.ET_12.Text = "ET_12"
        Me.ET_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PosPlusAutomatisch
        '
        Me.PosPlusAutomatisch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosPlusAutomatisch.BackColor = System.Drawing.Color.Transparent
        Me.PosPlusAutomatisch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosPlusAutomatisch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PosPlusAutomatisch.Location = New System.Drawing.Point(352, 4)
        Me.PosPlusAutomatisch.Margin = New System.Windows.Forms.Padding(0)
        Me.PosPlusAutomatisch.Name = "PosPlusAutomatisch"
        Me.PosPlusAutomatisch.Size = New System.Drawing.Size(16, 16)
        Me.PosPlusAutomatisch.TabIndex = 125
        Me.PosPlusAutomatisch.TabStop = False
        Me.PosPlusAutomatisch.UseVisualStyleBackColor = False
        '
        'E_11
        '
        Me.E_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_11.FormattingEnabled = True
        Me.E_11.ItemHeight = 13
        Me.E_11.Location = New System.Drawing.Point(283, 2)
        Me.E_11.Margin = New System.Windows.Forms.Padding(0)
        Me.E_11.Name = "E_11"
        Me.E_11.Size = New System.Drawing.Size(81, 21)
        Me.E_11.TabIndex = 5
        Me.E_11.TabStop = False
        '
        'E_9
        '
        Me.E_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_9.FormattingEnabled = True
        Me.E_9.Location = New System.Drawing.Point(284, 2)
        Me.E_9.Margin = New System.Windows.Forms.Padding(0)
        Me.E_9.Name = "E_9"
        Me.E_9.Size = New System.Drawing.Size(80, 21)
        Me.E_9.TabIndex = 6
        Me.E_9.TabStop = False
        '
        'E_10
        '
        Me.E_10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_10.DecimalPlaces = 3
        Me.E_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_10.Location = New System.Drawing.Point(152, 4)
        Me.E_10.Margin = New System.Windows.Forms.Padding(0)
        Me.E_10.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.E_10.Name = "E_10"
        Me.E_10.Size = New System.Drawing.Size(117, 16)
        Me.E_10.TabIndex = 9
        Me.E_10.TabStop = False
        Me.E_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_7
        '
        Me.E_7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_7.DecimalPlaces = 3
        Me.E_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_7.Location = New System.Drawing.Point(152, 4)
        Me.E_7.Margin = New System.Windows.Forms.Padding(0)
        Me.E_7.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.E_7.Name = "E_7"
        Me.E_7.Size = New System.Drawing.Size(117, 16)
        Me.E_7.TabIndex = 7
        Me.E_7.TabStop = False
        Me.E_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_8
        '
        Me.E_8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_8.DecimalPlaces = 3
        Me.E_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_8.Location = New System.Drawing.Point(152, 4)
        Me.E_8.Margin = New System.Windows.Forms.Padding(0)
        Me.E_8.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.E_8.Name = "E_8"
        Me.E_8.Size = New System.Drawing.Size(117, 16)
        Me.E_8.TabIndex = 8
        Me.E_8.TabStop = False
        Me.E_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_6
        '
        Me.E_6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_6.DecimalPlaces = 3
        Me.E_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_6.Location = New System.Drawing.Point(152, 4)
        Me.E_6.Margin = New System.Windows.Forms.Padding(0)
        Me.E_6.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_6.Name = "E_6"
        Me.E_6.Size = New System.Drawing.Size(117, 16)
        Me.E_6.TabIndex = 1
        Me.E_6.TabStop = False
        Me.E_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_5
        '
        Me.E_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_5.Location = New System.Drawing.Point(152, 4)
        Me.E_5.Margin = New System.Windows.Forms.Padding(0)
        Me.E_5.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.E_5.Name = "E_5"
        Me.E_5.Size = New System.Drawing.Size(117, 16)
        Me.E_5.TabIndex = 4
        Me.E_5.TabStop = False
        '
        'ET_10
        '
        Me.ET_10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_10.Location = New System.Drawing.Point(1, 4)
        Me.ET_10.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_10.Name = "ET_10"
        Me.ET_10.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_10.Size = New System.Drawing.Size(148, 16)
        Me.ET_10.TabIndex = 106
        Me.ET_10.Text = "ET_10"
        Me.ET_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_7
        '
        Me.ET_7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_7.Location = New System.Drawing.Point(1, 4)
        Me.ET_7.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_7.Name = "ET_7"
        Me.ET_7.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_7.Size = New System.Drawing.Size(148, 16)
        Me.ET_7.TabIndex = 104
        Me.ET_7.Text = "ET_7"
        Me.ET_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_8
        '
        Me.ET_8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_8.Location = New System.Drawing.Point(1, 5)
        Me.ET_8.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_8.Name = "ET_8"
        Me.ET_8.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_8.Size = New System.Drawing.Size(148, 16)
        Me.ET_8.TabIndex = 102
        Me.ET_8.Text = "ET_8"
        Me.ET_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_6
        '
        Me.ET_6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_6.Location = New System.Drawing.Point(1, 6)
        Me.ET_6.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_6.Name = "ET_6"
        Me.ET_6.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_6.Size = New System.Drawing.Size(148, 13)
        Me.ET_6.TabIndex = 100
        Me.ET_6.Text = "ET_6"
        Me.ET_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ET_16
        '
        Me.ET_16.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_16.Dock = System.Windows.Forms.DockStyle.Top
        Me.ET_16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_16.Location = New System.Drawing.Point(4, 4)
        Me.ET_16.Margin = New System.Windows.Forms.Padding(0)
        Me.ET_16.Name = "ET_16"
        Me.ET_16.Size = New System.Drawing.Size(362, 15)
        Me.ET_16.TabIndex = 80
        Me.ET_16.Text = "ET_16"
        '
        'ET_5
        '
        Me.ET_5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_5.Location = New System.Drawing.Point(1, 4)
        Me.ET_5.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_5.Name = "ET_5"
        Me.ET_5.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_5.Size = New System.Drawing.Size(148, 16)
        Me.ET_5.TabIndex = 78
        Me.ET_5.Text = "ET_5"
        Me.ET_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_4
        '
        Me.E_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_4.Location = New System.Drawing.Point(152, 6)
        Me.E_4.Margin = New System.Windows.Forms.Padding(0)
        Me.E_4.Name = "E_4"
        Me.E_4.Size = New System.Drawing.Size(212, 13)
        Me.E_4.TabIndex = 3
        Me.E_4.TabStop = False
        '
        'ET_4
        '
        Me.ET_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_4.Location = New System.Drawing.Point(1, 6)
        Me.ET_4.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_4.Name = "ET_4"
        Me.ET_4.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_4.Size = New System.Drawing.Size(148, 13)
        Me.ET_4.TabIndex = 76
        Me.ET_4.Text = "ET_4"
        Me.ET_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_3
        '
        Me.E_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_3.Location = New System.Drawing.Point(152, 6)
        Me.E_3.Margin = New System.Windows.Forms.Padding(0)
        Me.E_3.Name = "E_3"
        Me.E_3.Size = New System.Drawing.Size(212, 13)
        Me.E_3.TabIndex = 2
        Me.E_3.TabStop = False
        '
        'ET_3
        '
        Me.ET_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_3.Location = New System.Drawing.Point(1, 6)
        Me.ET_3.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_3.Name = "ET_3"
        Me.ET_3.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_3.Size = New System.Drawing.Size(148, 13)
        Me.ET_3.TabIndex = 74
        Me.ET_3.Text = "ET_3"
        Me.ET_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_2
        '
        Me.E_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_2.Location = New System.Drawing.Point(152, 6)
        Me.E_2.Margin = New System.Windows.Forms.Padding(0)
        Me.E_2.Name = "E_2"
        Me.E_2.Size = New System.Drawing.Size(212, 13)
        Me.E_2.TabIndex = 1
        Me.E_2.TabStop = False
        '
        'ET_2
        '
        Me.ET_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_2.Location = New System.Drawing.Point(1, 6)
        Me.ET_2.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_2.Name = "ET_2"
        Me.ET_2.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_2.Size = New System.Drawing.Size(148, 13)
        Me.ET_2.TabIndex = 72
        Me.ET_2.Text = "ET_2"
        Me.ET_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_1
        '
        Me.E_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_1.Location = New System.Drawing.Point(152, 6)
        Me.E_1.Margin = New System.Windows.Forms.Padding(0)
        Me.E_1.Name = "E_1"
        Me.E_1.Size = New System.Drawing.Size(117, 13)
        Me.E_1.TabIndex = 0
        Me.E_1.TabStop = False
        '
        'ET_1
        '
        Me.ET_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_1.Location = New System.Drawing.Point(1, 6)
        Me.ET_1.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_1.Name = "ET_1"
        Me.ET_1.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_1.Size = New System.Drawing.Size(148, 13)
        Me.ET_1.TabIndex = 70
        Me.ET_1.Text = "ET_1"
        Me.ET_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'E_9a
        '
        Me.E_9a.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_9a.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_9a.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_9a.Location = New System.Drawing.Point(286, 5)
        Me.E_9a.Margin = New System.Windows.Forms.Padding(0)
        Me.E_9a.Name = "E_9a"
        Me.E_9a.Size = New System.Drawing.Size(78, 15)
        Me.E_9a.TabIndex = 3
        Me.E_9a.Text = "E_9a"
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'E_16
        '
        Me.E_16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_16.Location = New System.Drawing.Point(4, 22)
        Me.E_16.MaxLength = 150
        Me.E_16.Multiline = True
        Me.E_16.Name = "E_16"
        Me.E_16.Size = New System.Drawing.Size(362, 45)
        Me.E_16.TabIndex = 17
        Me.E_16.TabStop = False
        '
        'E_9b
        '
        Me.E_9b.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_9b.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.E_9b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_9b.Location = New System.Drawing.Point(286, 5)
        Me.E_9b.Margin = New System.Windows.Forms.Padding(0)
        Me.E_9b.Name = "E_9b"
        Me.E_9b.Size = New System.Drawing.Size(78, 15)
        Me.E_9b.TabIndex = 5
        Me.E_9b.Text = "E_9b"
        '
        'E_15
        '
        Me.E_15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_15.FormattingEnabled = True
        Me.E_15.ItemHeight = 13
        Me.E_15.Location = New System.Drawing.Point(284, 2)
        Me.E_15.Margin = New System.Windows.Forms.Padding(0)
        Me.E_15.Name = "E_15"
        Me.E_15.Size = New System.Drawing.Size(80, 21)
        Me.E_15.TabIndex = 9
        Me.E_15.TabStop = False
        '
        'KuListeTeile
        '
        Me.KuListeTeile.AllowUserToAddRows = False
        Me.KuListeTeile.AllowUserToDeleteRows = False
        Me.KuListeTeile.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.KuListeTeile.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.KuListeTeile.BackgroundColor = System.Drawing.Color.White
        Me.KuListeTeile.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.KuListeTeile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.KuListeTeile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.KuListeTeile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KuTeileNr, Me.KuTeileMaß, Me.KuMitMaß, Me.KuZeichnungsNr, Me.KuBezeichnung1, Me.KuBezeichnung2, Me.KuStückzahl, Me.KuLänge, Me.KuBreite, Me.KuHöhe, Me.KuLängenEinheit, Me.KuGewicht, Me.KuGewichtsEinheit, Me.KuPreisStück, Me.KuPreisStückEinheit, Me.KuPreisLGF, Me.KuPreisLGFEinheit, Me.KuBemerkung})
        Me.KuListeTeile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KuListeTeile.Location = New System.Drawing.Point(0, 583)
        Me.KuListeTeile.Margin = New System.Windows.Forms.Padding(10)
        Me.KuListeTeile.MultiSelect = False
        Me.KuListeTeile.Name = "KuListeTeile"
        Me.KuListeTeile.ReadOnly = True
        Me.KuListeTeile.RowHeadersWidth = 25
        Me.KuListeTeile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.KuListeTeile.Size = New System.Drawing.Size(926, 64)
        Me.KuListeTeile.TabIndex = 144
        '
        'KuTeileNr
        '
        Me.KuTeileNr.HeaderText = "KuTeileNr"
        Me.KuTeileNr.Name = "KuTeileNr"
        Me.KuTeileNr.ReadOnly = True
        Me.KuTeileNr.Width = 79
        '
        'KuTeileMaß
        '
        Me.KuTeileMaß.HeaderText = "KuTeileMaß"
        Me.KuTeileMaß.Name = "KuTeileMaß"
        Me.KuTeileMaß.ReadOnly = True
        Me.KuTeileMaß.Width = 89
        '
        'KuMitMaß
        '
        Me.KuMitMaß.HeaderText = "KuMitMaß"
        Me.KuMitMaß.Name = "KuMitMaß"
        Me.KuMitMaß.ReadOnly = True
        Me.KuMitMaß.Width = 61
        '
        'KuZeichnungsNr
        '
        Me.KuZeichnungsNr.HeaderText = "KuZeichnungsNr"
        Me.KuZeichnungsNr.Name = "KuZeichnungsNr"
        Me.KuZeichnungsNr.ReadOnly = True
        Me.KuZeichnungsNr.Width = 112
        '
        'KuBezeichnung1
        '
        Me.KuBezeichnung1.HeaderText = "KuBezeichnung1"
        Me.KuBezeichnung1.Name = "KuBezeichnung1"
        Me.KuBezeichnung1.ReadOnly = True
        Me.KuBezeichnung1.Width = 113
        '
        'KuBezeichnung2
        '
        Me.KuBezeichnung2.HeaderText = "KuBezeichnung2"
        Me.KuBezeichnung2.Name = "KuBezeichnung2"
        Me.KuBezeichnung2.ReadOnly = True
        Me.KuBezeichnung2.Width = 113
        '
        'KuStückzahl
        '
        Me.KuStückzahl.HeaderText = "KuStückzahl"
        Me.KuStückzahl.Name = "KuStückzahl"
        Me.KuStückzahl.ReadOnly = True
        Me.KuStückzahl.Width = 92
        '
        'KuLänge
        '
        Me.KuLänge.HeaderText = "KuLänge"
        Me.KuLänge.Name = "KuLänge"
        Me.KuLänge.ReadOnly = True
        Me.KuLänge.Width = 75
        '
        'KuBreite
        '
        Me.KuBreite.HeaderText = "KuBreite"
        Me.KuBreite.Name = "KuBreite"
        Me.KuBreite.ReadOnly = True
        Me.KuBreite.Width = 72
        '
        'KuHöhe
        '
        Me.KuHöhe.HeaderText = "KuHöhe"
        Me.KuHöhe.Name = "KuHöhe"
        Me.KuHöhe.ReadOnly = True
        Me.KuHöhe.Width = 71
        '
        'KuLängenEinheit
        '
        Me.KuLängenEinheit.HeaderText = "KuLängenEinheit"
        Me.KuLängenEinheit.Name = "KuLängenEinheit"
        Me.KuLängenEinheit.ReadOnly = True
        Me.KuLängenEinheit.Width = 113
        '
        'KuGewicht
        '
        Me.KuGewicht.HeaderText = "KuGewicht"
        Me.KuGewicht.Name = "KuGewicht"
        Me.KuGewicht.ReadOnly = True
        Me.KuGewicht.Width = 84
        '
        'KuGewichtsEinheit
        '
        Me.KuGewichtsEinheit.HeaderText = "KuGewichtsEinheit"
        Me.KuGewichtsEinheit.Name = "KuGewichtsEinheit"
        Me.KuGewichtsEinheit.ReadOnly = True
        Me.KuGewichtsEinheit.Width = 121
        '
        'KuPreisStück
        '
        Me.KuPreisStück.HeaderText = "KuPreisStück"
        Me.KuPreisStück.Name = "KuPreisStück"
        Me.KuPreisStück.ReadOnly = True
        Me.KuPreisStück.Width = 96
        '
        'KuPreisStückEinheit
        '
        Me.KuPreisStückEinheit.HeaderText = "KuPreisStückEinheit"
        Me.KuPreisStückEinheit.Name = "KuPreisStückEinheit"
        Me.KuPreisStückEinheit.ReadOnly = True
        Me.KuPreisStückEinheit.Width = 128
        '
        'KuPreisLGF
        '
        Me.KuPreisLGF.HeaderText = "KuPreisLGF"
        Me.KuPreisLGF.Name = "KuPreisLGF"
        Me.KuPreisLGF.ReadOnly = True
        Me.KuPreisLGF.Width = 88
        '
        'KuPreisLGFEinheit
        '
        Me.KuPreisLGFEinheit.HeaderText = "KuPreisLGFEinheit"
        Me.KuPreisLGFEinheit.Name = "KuPreisLGFEinheit"
        Me.KuPreisLGFEinheit.ReadOnly = True
        Me.KuPreisLGFEinheit.Width = 120
        '
        'KuBemerkung
        '
        Me.KuBemerkung.HeaderText = "KuBemerkung"
        Me.KuBemerkung.Name = "KuBemerkung"
        Me.KuBemerkung.ReadOnly = True
        Me.KuBemerkung.Width = 99
        '
        'ProListeTeile
        '
        Me.ProListeTeile.AllowUserToAddRows = False
        Me.ProListeTeile.AllowUserToDeleteRows = False
        Me.ProListeTeile.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.ProListeTeile.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.ProListeTeile.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ProListeTeile.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProListeTeile.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProListeTeile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.ProListeTeile.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ProListeTeile.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProTeileNr, Me.ProBezeichnung1, Me.ProBezeichnung2, Me.ProNorm0, Me.ProNorm1, Me.ProNorm2, Me.ProNorm3, Me.ProNorm4, Me.ProNorm5})
        Me.ProListeTeile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProListeTeile.Location = New System.Drawing.Point(0, 492)
        Me.ProListeTeile.Margin = New System.Windows.Forms.Padding(0)
        Me.ProListeTeile.MultiSelect = False
        Me.ProListeTeile.Name = "ProListeTeile"
        Me.ProListeTeile.ReadOnly = True
        Me.ProListeTeile.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProListeTeile.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ProListeTeile.RowHeadersWidth = 25
        Me.ProListeTeile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ProListeTeile.Size = New System.Drawing.Size(901, 71)
        Me.ProListeTeile.TabIndex = 145
        '
        'ProTeileNr
        '
        Me.ProTeileNr.HeaderText = "ProTeileNr"
        Me.ProTeileNr.Name = "ProTeileNr"
        Me.ProTeileNr.ReadOnly = True
        Me.ProTeileNr.Width = 82
        '
        'ProBezeichnung1
        '
        Me.ProBezeichnung1.HeaderText = "ProBezeichnung1"
        Me.ProBezeichnung1.Name = "ProBezeichnung1"
        Me.ProBezeichnung1.ReadOnly = True
        Me.ProBezeichnung1.Width = 116
        '
        'ProBezeichnung2
        '
        Me.ProBezeichnung2.HeaderText = "ProBezeichnung2"
        Me.ProBezeichnung2.Name = "ProBezeichnung2"
        Me.ProBezeichnung2.ReadOnly = True
        Me.ProBezeichnung2.Width = 116
        '
        'ProNorm0
        '
        Me.ProNorm0.HeaderText = "ProNorm0"
        Me.ProNorm0.Name = "ProNorm0"
        Me.ProNorm0.ReadOnly = True
        Me.ProNorm0.Width = 79
        '
        'ProNorm1
        '
        Me.ProNorm1.HeaderText = "ProNorm1"
        Me.ProNorm1.Name = "ProNorm1"
        Me.ProNorm1.ReadOnly = True
        Me.ProNorm1.Width = 79
        '
        'ProNorm2
        '
        Me.ProNorm2.HeaderText = "ProNorm2"
        Me.ProNorm2.Name = "ProNorm2"
        Me.ProNorm2.ReadOnly = True
        Me.ProNorm2.Width = 79
        '
        'ProNorm3
        '
        Me.ProNorm3.HeaderText = "ProNorm3"
        Me.ProNorm3.Name = "ProNorm3"
        Me.ProNorm3.ReadOnly = True
        Me.ProNorm3.Width = 79
        '
        'ProNorm4
        '
        Me.ProNorm4.HeaderText = "ProNorm4"
        Me.ProNorm4.Name = "ProNorm4"
        Me.ProNorm4.ReadOnly = True
        Me.ProNorm4.Width = 79
        '
        'ProNorm5
        '
        Me.ProNorm5.HeaderText = "ProNorm5"
        Me.ProNorm5.Name = "ProNorm5"
        Me.ProNorm5.ReadOnly = True
        Me.ProNorm5.Width = 79
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsPosEinf, Me.mnuTsPosEinfWiederholen, Me.mnuTsAus, Me.mnuTsPosSort, Me.mnuTsStK, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsPosStkEig})
        Me.mnuTS.Location = New System.Drawing.Point(0, 586)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(874, 25)
        Me.mnuTS.TabIndex = 147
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
        'mnuTsPosEinf
        '
        Me.mnuTsPosEinf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosEinf.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsPosEinf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosEinf.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.mnuTsPosEinf.Name = "mnuTsPosEinf"
        Me.mnuTsPosEinf.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsPosEinfWiederholen
        '
        Me.mnuTsPosEinfWiederholen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosEinfWiederholen.Image = My.Resources.Resources.mnuTsPosWiedh
        Me.mnuTsPosEinfWiederholen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosEinfWiederholen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsPosEinfWiederholen.Name = "mnuTsPosEinfWiederholen"
        Me.mnuTsPosEinfWiederholen.Size = New System.Drawing.Size(23, 25)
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
        'mnuTsPosSort
        '
        Me.mnuTsPosSort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosSort.Image = My.Resources.Resources.mnuTsPosSort
        Me.mnuTsPosSort.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosSort.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.mnuTsPosSort.Name = "mnuTsPosSort"
        Me.mnuTsPosSort.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsStK
        '
        Me.mnuTsStK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsStK.Image = My.Resources.Resources.mnuTsStk
        Me.mnuTsStK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsStK.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsStK.Name = "mnuTsStK"
        Me.mnuTsStK.Size = New System.Drawing.Size(23, 25)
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
        'mnuTsPosStkEig
        '
        Me.mnuTsPosStkEig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosStkEig.Image = My.Resources.Resources.mnuTsPosStkEig
        Me.mnuTsPosStkEig.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosStkEig.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsPosStkEig.Name = "mnuTsPosStkEig"
        Me.mnuTsPosStkEig.Size = New System.Drawing.Size(23, 25)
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
        Me.SC1.Panel1.Controls.Add(Me.P16)
        Me.SC1.Panel1.Controls.Add(Me.P22)
        Me.SC1.Panel1.Controls.Add(Me.P21)
        Me.SC1.Panel1.Controls.Add(Me.P19)
        Me.SC1.Panel1.Controls.Add(Me.P17)
        Me.SC1.Panel1.Controls.Add(Me.P30)
        Me.SC1.Panel1.Controls.Add(Me.P14)
        Me.SC1.Panel1.Controls.Add(Me.P12)
        Me.SC1.Panel1.Controls.Add(Me.P10)
        Me.SC1.Panel1.Controls.Add(Me.P8)
        Me.SC1.Panel1.Controls.Add(Me.P7)
        Me.SC1.Panel1.Controls.Add(Me.P6)
        Me.SC1.Panel1.Controls.Add(Me.P5)
        Me.SC1.Panel1.Controls.Add(Me.P4)
        Me.SC1.Panel1.Controls.Add(Me.P3)
        Me.SC1.Panel1.Controls.Add(Me.P2)
        Me.SC1.Panel1.Controls.Add(Me.P1)
        Me.SC1.Panel1.Controls.Add(Me.P0)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.Zk)
        Me.SC1.Panel2.Controls.Add(Me.SnapeY)
        Me.SC1.Panel2.Controls.Add(Me.SnapeX)
        Me.SC1.Panel2.Controls.Add(Me.Y)
        Me.SC1.Panel2.Controls.Add(Me.X)
        Me.SC1.Panel2.Controls.Add(Me.GruppeBearbeiten)
        Me.SC1.Panel2.Controls.Add(Me.mGB)
        Me.SC1.Panel2.Controls.Add(Me.ZkEin)
        Me.SC1.Panel2.Controls.Add(Me.SnapeModusEin)
        Me.SC1.Panel2.Controls.Add(Me.HFnmA)
        Me.SC1.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.SC1.Size = New System.Drawing.Size(874, 586)
        Me.SC1.SplitterDistance = 370
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 148
        '
        'P16
        '
        Me.P16.Controls.Add(Me.ET_16)
        Me.P16.Controls.Add(Me.E_16)
        Me.P16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P16.Location = New System.Drawing.Point(0, 475)
        Me.P16.Name = "P16"
        Me.P16.Padding = New System.Windows.Forms.Padding(4)
        Me.P16.Size = New System.Drawing.Size(370, 71)
        Me.P16.TabIndex = 155
        '
        'P22
        '
        Me.P22.Controls.Add(Me.E_22)
        Me.P22.Controls.Add(Me.ET_22)
        Me.P22.Dock = System.Windows.Forms.DockStyle.Top
        Me.P22.Location = New System.Drawing.Point(0, 450)
        Me.P22.Name = "P22"
        Me.P22.Size = New System.Drawing.Size(370, 25)
        Me.P22.TabIndex = 159
        '
        'E_22
        '
        Me.E_22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_22.DecimalPlaces = 2
        Me.E_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_22.Location = New System.Drawing.Point(152, 4)
        Me.E_22.Margin = New System.Windows.Forms.Padding(0)
        Me.E_22.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_22.Name = "E_22"
        Me.E_22.Size = New System.Drawing.Size(117, 16)
        Me.E_22.TabIndex = 15
        Me.E_22.TabStop = False
        Me.E_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ET_22
        '
        Me.ET_22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_22.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_22.Location = New System.Drawing.Point(1, 4)
        Me.ET_22.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_22.Name = "ET_22"
        Me.ET_22.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_22.Size = New System.Drawing.Size(148, 16)
        Me.ET_22.TabIndex = 134
        Me.ET_22.Text = "ET_22"
        Me.ET_22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P21
        '
        Me.P21.Controls.Add(Me.E_21)
        Me.P21.Controls.Add(Me.ET_21)
        Me.P21.Dock = System.Windows.Forms.DockStyle.Top
        Me.P21.Location = New System.Drawing.Point(0, 425)
        Me.P21.Name = "P21"
        Me.P21.Size = New System.Drawing.Size(370, 25)
        Me.P21.TabIndex = 158
        '
        'E_21
        '
        Me.E_21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_21.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_21.Location = New System.Drawing.Point(152, 6)
        Me.E_21.Margin = New System.Windows.Forms.Padding(0)
        Me.E_21.Name = "E_21"
        Me.E_21.Size = New System.Drawing.Size(212, 13)
        Me.E_21.TabIndex = 1
        Me.E_21.TabStop = False
        '
        'ET_21
        '
        Me.ET_21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_21.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_21.Location = New System.Drawing.Point(1, 6)
        Me.ET_21.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_21.Name = "ET_21"
        Me.ET_21.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_21.Size = New System.Drawing.Size(148, 13)
        Me.ET_21.TabIndex = 72
        Me.ET_21.Text = "ET_21"
        Me.ET_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P19
        '
        Me.P19.Controls.Add(Me.E_19)
        Me.P19.Controls.Add(Me.E_20)
        Me.P19.Controls.Add(Me.ET_19)
        Me.P19.Dock = System.Windows.Forms.DockStyle.Top
        Me.P19.Location = New System.Drawing.Point(0, 400)
        Me.P19.Name = "P19"
        Me.P19.Size = New System.Drawing.Size(370, 25)
        Me.P19.TabIndex = 157
        '
        'E_19
        '
        Me.E_19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_19.DecimalPlaces = 2
        Me.E_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_19.Location = New System.Drawing.Point(152, 4)
        Me.E_19.Margin = New System.Windows.Forms.Padding(0)
        Me.E_19.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_19.Name = "E_19"
        Me.E_19.Size = New System.Drawing.Size(117, 16)
        Me.E_19.TabIndex = 15
        Me.E_19.TabStop = False
        Me.E_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_20
        '
        Me.E_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_20.FormattingEnabled = True
        Me.E_20.ItemHeight = 13
        Me.E_20.Location = New System.Drawing.Point(284, 2)
        Me.E_20.Margin = New System.Windows.Forms.Padding(0)
        Me.E_20.Name = "E_20"
        Me.E_20.Size = New System.Drawing.Size(80, 21)
        Me.E_20.TabIndex = 9
        Me.E_20.TabStop = False
        '
        'ET_19
        '
        Me.ET_19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_19.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_19.Location = New System.Drawing.Point(1, 4)
        Me.ET_19.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_19.Name = "ET_19"
        Me.ET_19.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_19.Size = New System.Drawing.Size(148, 16)
        Me.ET_19.TabIndex = 134
        Me.ET_19.Text = "ET_19"
        Me.ET_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P17
        '
        Me.P17.Controls.Add(Me.E_17)
        Me.P17.Controls.Add(Me.E_18)
        Me.P17.Controls.Add(Me.ET_17)
        Me.P17.Dock = System.Windows.Forms.DockStyle.Top
        Me.P17.Location = New System.Drawing.Point(0, 375)
        Me.P17.Name = "P17"
        Me.P17.Size = New System.Drawing.Size(370, 25)
        Me.P17.TabIndex = 156
        '
        'E_17
        '
        Me.E_17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.E_17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_17.DecimalPlaces = 2
        Me.E_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_17.Location = New System.Drawing.Point(152, 4)
        Me.E_17.Margin = New System.Windows.Forms.Padding(0)
        Me.E_17.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.E_17.Name = "E_17"
        Me.E_17.Size = New System.Drawing.Size(117, 16)
        Me.E_17.TabIndex = 15
        Me.E_17.TabStop = False
        Me.E_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'E_18
        '
        Me.E_18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.E_18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.E_18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_18.FormattingEnabled = True
        Me.E_18.ItemHeight = 13
        Me.E_18.Location = New System.Drawing.Point(284, 2)
        Me.E_18.Margin = New System.Windows.Forms.Padding(0)
        Me.E_18.Name = "E_18"
        Me.E_18.Size = New System.Drawing.Size(80, 21)
        Me.E_18.TabIndex = 9
        Me.E_18.TabStop = False
        '
        'ET_17
        '
        Me.ET_17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ET_17.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ET_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ET_17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ET_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ET_17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ET_17.Location = New System.Drawing.Point(1, 4)
        Me.ET_17.Margin = New System.Windows.Forms.Padding(3)
        Me.ET_17.Name = "ET_17"
        Me.ET_17.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ET_17.Size = New System.Drawing.Size(148, 16)
        Me.ET_17.TabIndex = 134
        Me.ET_17.Text = "ET_17"
        Me.ET_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P30
        '
        Me.P30.Controls.Add(Me.Pos3D)
        Me.P30.Controls.Add(Me.Pos2D)
        Me.P30.Controls.Add(Me.PosDatenKopieren)
        Me.P30.Controls.Add(Me.AlleInhalteLöschen)
        Me.P30.Controls.Add(Me.NeuePosWählen)
        Me.P30.Cursor = System.Windows.Forms.Cursors.Default
        Me.P30.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P30.Location = New System.Drawing.Point(0, 546)
        Me.P30.Name = "P30"
        Me.P30.Size = New System.Drawing.Size(370, 40)
        Me.P30.TabIndex = 81
        '
        'Pos3D
        '
        Me.Pos3D.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pos3D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Pos3D.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pos3D.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pos3D.FlatAppearance.BorderSize = 0
        Me.Pos3D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pos3D.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pos3D.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pos3D.Location = New System.Drawing.Point(308, 7)
        Me.Pos3D.Margin = New System.Windows.Forms.Padding(0)
        Me.Pos3D.Name = "Pos3D"
        Me.Pos3D.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Pos3D.Size = New System.Drawing.Size(54, 26)
        Me.Pos3D.TabIndex = 165
        Me.Pos3D.Tag = "3"
        Me.Pos3D.Text = "3D"
        Me.Pos3D.UseVisualStyleBackColor = False
        '
        'Pos2D
        '
        Me.Pos2D.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pos2D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Pos2D.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pos2D.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pos2D.FlatAppearance.BorderSize = 0
        Me.Pos2D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pos2D.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pos2D.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Pos2D.Location = New System.Drawing.Point(233, 7)
        Me.Pos2D.Margin = New System.Windows.Forms.Padding(0)
        Me.Pos2D.Name = "Pos2D"
        Me.Pos2D.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Pos2D.Size = New System.Drawing.Size(54, 26)
        Me.Pos2D.TabIndex = 164
        Me.Pos2D.Tag = "2"
        Me.Pos2D.Text = "2D"
        Me.Pos2D.UseVisualStyleBackColor = False
        '
        'PosDatenKopieren
        '
        Me.PosDatenKopieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PosDatenKopieren.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PosDatenKopieren.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosDatenKopieren.FlatAppearance.BorderSize = 0
        Me.PosDatenKopieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PosDatenKopieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PosDatenKopieren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PosDatenKopieren.Image = My.Resources.Resources.mnuTsPosKopie
        Me.PosDatenKopieren.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PosDatenKopieren.Location = New System.Drawing.Point(46, 7)
        Me.PosDatenKopieren.Name = "PosDatenKopieren"
        Me.PosDatenKopieren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PosDatenKopieren.Size = New System.Drawing.Size(30, 26)
        Me.PosDatenKopieren.TabIndex = 162
        Me.PosDatenKopieren.UseVisualStyleBackColor = False
        '
        'AlleInhalteLöschen
        '
        Me.AlleInhalteLöschen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AlleInhalteLöschen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AlleInhalteLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AlleInhalteLöschen.FlatAppearance.BorderSize = 0
        Me.AlleInhalteLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AlleInhalteLöschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlleInhalteLöschen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AlleInhalteLöschen.Image = My.Resources.Resources.mnuTsLöschen
        Me.AlleInhalteLöschen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.AlleInhalteLöschen.Location = New System.Drawing.Point(84, 7)
        Me.AlleInhalteLöschen.Name = "AlleInhalteLöschen"
        Me.AlleInhalteLöschen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AlleInhalteLöschen.Size = New System.Drawing.Size(30, 26)
        Me.AlleInhalteLöschen.TabIndex = 160
        Me.AlleInhalteLöschen.UseVisualStyleBackColor = False
        '
        'NeuePosWählen
        '
        Me.NeuePosWählen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NeuePosWählen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.NeuePosWählen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NeuePosWählen.FlatAppearance.BorderSize = 0
        Me.NeuePosWählen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NeuePosWählen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NeuePosWählen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NeuePosWählen.Image = My.Resources.Resources.mnuTsPosWahl
        Me.NeuePosWählen.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.NeuePosWählen.Location = New System.Drawing.Point(8, 7)
        Me.NeuePosWählen.Margin = New System.Windows.Forms.Padding(0)
        Me.NeuePosWählen.Name = "NeuePosWählen"
        Me.NeuePosWählen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NeuePosWählen.Size = New System.Drawing.Size(30, 26)
        Me.NeuePosWählen.TabIndex = 161
        Me.NeuePosWählen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.NeuePosWählen.UseVisualStyleBackColor = False
        '
        'P14
        '
        Me.P14.Controls.Add(Me.E_14)
        Me.P14.Controls.Add(Me.E_15)
        Me.P14.Controls.Add(Me.ET_14)
        Me.P14.Dock = System.Windows.Forms.DockStyle.Top
        Me.P14.Location = New System.Drawing.Point(0, 350)
        Me.P14.Name = "P14"
        Me.P14.Size = New System.Drawing.Size(370, 25)
        Me.P14.TabIndex = 153
        '
        'P12
        '
        Me.P12.Controls.Add(Me.E_12)
        Me.P12.Controls.Add(Me.E_13)
        Me.P12.Controls.Add(Me.ET_12)
        Me.P12.Dock = System.Windows.Forms.DockStyle.Top
        Me.P12.Location = New System.Drawing.Point(0, 325)
        Me.P12.Name = "P12"
        Me.P12.Size = New System.Drawing.Size(370, 25)
        Me.P12.TabIndex = 152
        '
        'P10
        '
        Me.P10.Controls.Add(Me.E_11)
        Me.P10.Controls.Add(Me.E_10)
        Me.P10.Controls.Add(Me.ET_10)
        Me.P10.Dock = System.Windows.Forms.DockStyle.Top
        Me.P10.Location = New System.Drawing.Point(0, 300)
        Me.P10.Name = "P10"
        Me.P10.Size = New System.Drawing.Size(370, 25)
        Me.P10.TabIndex = 151
        '
        'P8
        '
        Me.P8.Controls.Add(Me.E_9b)
        Me.P8.Controls.Add(Me.E_8)
        Me.P8.Controls.Add(Me.ET_8)
        Me.P8.Dock = System.Windows.Forms.DockStyle.Top
        Me.P8.Location = New System.Drawing.Point(0, 275)
        Me.P8.Name = "P8"
        Me.P8.Size = New System.Drawing.Size(370, 25)
        Me.P8.TabIndex = 150
        '
        'P7
        '
        Me.P7.Controls.Add(Me.E_9a)
        Me.P7.Controls.Add(Me.E_7)
        Me.P7.Controls.Add(Me.ET_7)
        Me.P7.Dock = System.Windows.Forms.DockStyle.Top
        Me.P7.Location = New System.Drawing.Point(0, 250)
        Me.P7.Name = "P7"
        Me.P7.Size = New System.Drawing.Size(370, 25)
        Me.P7.TabIndex = 149
        '
        'P6
        '
        Me.P6.Controls.Add(Me.E_9)
        Me.P6.Controls.Add(Me.E_6)
        Me.P6.Controls.Add(Me.ET_6)
        Me.P6.Dock = System.Windows.Forms.DockStyle.Top
        Me.P6.Location = New System.Drawing.Point(0, 225)
        Me.P6.Name = "P6"
        Me.P6.Size = New System.Drawing.Size(370, 25)
        Me.P6.TabIndex = 148
        '
        'P5
        '
        Me.P5.Controls.Add(Me.B_5)
        Me.P5.Controls.Add(Me.E_5)
        Me.P5.Controls.Add(Me.ET_5)
        Me.P5.Dock = System.Windows.Forms.DockStyle.Top
        Me.P5.Location = New System.Drawing.Point(0, 200)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(370, 25)
        Me.P5.TabIndex = 147
        '
        'B_5
        '
        Me.B_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B_5.Location = New System.Drawing.Point(328, 2)
        Me.B_5.Name = "B_5"
        Me.B_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_5.Size = New System.Drawing.Size(38, 21)
        Me.B_5.TabIndex = 162
        Me.B_5.Text = "<= 1"
        Me.B_5.UseVisualStyleBackColor = False
        '
        'P4
        '
        Me.P4.Controls.Add(Me.E_4)
        Me.P4.Controls.Add(Me.ET_4)
        Me.P4.Dock = System.Windows.Forms.DockStyle.Top
        Me.P4.Location = New System.Drawing.Point(0, 175)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(370, 25)
        Me.P4.TabIndex = 146
        '
        'P3
        '
        Me.P3.Controls.Add(Me.E_3)
        Me.P3.Controls.Add(Me.ET_3)
        Me.P3.Dock = System.Windows.Forms.DockStyle.Top
        Me.P3.Location = New System.Drawing.Point(0, 150)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(370, 25)
        Me.P3.TabIndex = 145
        '
        'P2
        '
        Me.P2.Controls.Add(Me.E_2)
        Me.P2.Controls.Add(Me.ET_2)
        Me.P2.Dock = System.Windows.Forms.DockStyle.Top
        Me.P2.Location = New System.Drawing.Point(0, 125)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(370, 25)
        Me.P2.TabIndex = 144
        '
        'P1
        '
        Me.P1.Controls.Add(Me.B_1)
        Me.P1.Controls.Add(Me.E_1)
        Me.P1.Controls.Add(Me.PosPlus1)
        Me.P1.Controls.Add(Me.PosListe)
        Me.P1.Controls.Add(Me.PosPlusAutomatisch)
        Me.P1.Controls.Add(Me.ET_1)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 100)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(370, 25)
        Me.P1.TabIndex = 143
        '
        'B_1
        '
        Me.B_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.B_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.B_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.B_1.Location = New System.Drawing.Point(276, 2)
        Me.B_1.Name = "B_1"
        Me.B_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B_1.Size = New System.Drawing.Size(20, 21)
        Me.B_1.TabIndex = 163
        Me.B_1.Text = "0"
        Me.B_1.UseVisualStyleBackColor = False
        '
        'PosPlus1
        '
        Me.PosPlus1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosPlus1.BackgroundImage = My.Resources.Resources.POSSTK_POS_PLUS
        Me.PosPlus1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PosPlus1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosPlus1.FlatAppearance.BorderSize = 0
        Me.PosPlus1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PosPlus1.Location = New System.Drawing.Point(304, 4)
        Me.PosPlus1.Margin = New System.Windows.Forms.Padding(0)
        Me.PosPlus1.Name = "PosPlus1"
        Me.PosPlus1.Padding = New System.Windows.Forms.Padding(2)
        Me.PosPlus1.Size = New System.Drawing.Size(16, 16)
        Me.PosPlus1.TabIndex = 124
        Me.PosPlus1.TabStop = False
        Me.PosPlus1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PosPlus1.UseVisualStyleBackColor = True
        '
        'PosListe
        '
        Me.PosListe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosListe.BackgroundImage = My.Resources.Resources.POSSTK_POS_LISTE
        Me.PosListe.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PosListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosListe.FlatAppearance.BorderSize = 0
        Me.PosListe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PosListe.Location = New System.Drawing.Point(328, 4)
        Me.PosListe.Margin = New System.Windows.Forms.Padding(0)
        Me.PosListe.Name = "PosListe"
        Me.PosListe.Padding = New System.Windows.Forms.Padding(2)
        Me.PosListe.Size = New System.Drawing.Size(16, 16)
        Me.PosListe.TabIndex = 126
        Me.PosListe.TabStop = False
        Me.PosListe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PosListe.UseVisualStyleBackColor = True
        '
        'P0
        '
        Me.P0.Controls.Add(Me.E_0)
        Me.P0.Dock = System.Windows.Forms.DockStyle.Top
        Me.P0.Location = New System.Drawing.Point(0, 0)
        Me.P0.Margin = New System.Windows.Forms.Padding(0)
        Me.P0.Name = "P0"
        Me.P0.Size = New System.Drawing.Size(370, 100)
        Me.P0.TabIndex = 154
        '
        'E_0
        '
        Me.E_0.BackColor = System.Drawing.Color.White
        Me.E_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.E_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.E_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.E_0.Location = New System.Drawing.Point(0, 0)
        Me.E_0.Name = "E_0"
        Me.E_0.Padding = New System.Windows.Forms.Padding(5)
        Me.E_0.Size = New System.Drawing.Size(370, 100)
        Me.E_0.TabIndex = 0
        Me.E_0.Text = "E_0"
        Me.E_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Zk
        '
        Me.Zk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Zk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Zk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Zk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Zk.Location = New System.Drawing.Point(376, 506)
        Me.Zk.Margin = New System.Windows.Forms.Padding(0)
        Me.Zk.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Zk.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.Zk.Name = "Zk"
        Me.Zk.Size = New System.Drawing.Size(113, 18)
        Me.Zk.TabIndex = 150
        Me.Zk.TabStop = False
        Me.Zk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Zk.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SnapeY
        '
        Me.SnapeY.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SnapeY.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SnapeY.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SnapeY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SnapeY.Location = New System.Drawing.Point(449, 532)
        Me.SnapeY.Margin = New System.Windows.Forms.Padding(0)
        Me.SnapeY.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.SnapeY.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SnapeY.Name = "SnapeY"
        Me.SnapeY.Size = New System.Drawing.Size(40, 18)
        Me.SnapeY.TabIndex = 146
        Me.SnapeY.TabStop = False
        Me.SnapeY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SnapeY.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SnapeX
        '
        Me.SnapeX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SnapeX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SnapeX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SnapeX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SnapeX.Location = New System.Drawing.Point(377, 532)
        Me.SnapeX.Margin = New System.Windows.Forms.Padding(0)
        Me.SnapeX.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.SnapeX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SnapeX.Name = "SnapeX"
        Me.SnapeX.Size = New System.Drawing.Size(40, 18)
        Me.SnapeX.TabIndex = 145
        Me.SnapeX.TabStop = False
        Me.SnapeX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SnapeX.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Y
        '
        Me.Y.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Y.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Y.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Y.Location = New System.Drawing.Point(428, 532)
        Me.Y.Name = "Y"
        Me.Y.Size = New System.Drawing.Size(60, 16)
        Me.Y.TabIndex = 148
        Me.Y.Text = "Y:"
        Me.Y.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'X
        '
        Me.X.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.X.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.X.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.X.Location = New System.Drawing.Point(355, 532)
        Me.X.Name = "X"
        Me.X.Size = New System.Drawing.Size(60, 16)
        Me.X.TabIndex = 147
        Me.X.Text = "X:"
        Me.X.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GruppeBearbeiten
        '
        Me.GruppeBearbeiten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GruppeBearbeiten.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GruppeBearbeiten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GruppeBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GruppeBearbeiten.Location = New System.Drawing.Point(13, 455)
        Me.GruppeBearbeiten.Name = "GruppeBearbeiten"
        Me.GruppeBearbeiten.Size = New System.Drawing.Size(476, 40)
        Me.GruppeBearbeiten.TabIndex = 153
        Me.GruppeBearbeiten.TabStop = False
        Me.GruppeBearbeiten.Text = "GruppeBearbeiten"
        Me.GruppeBearbeiten.UseVisualStyleBackColor = False
        '
        'mGB
        '
        Me.mGB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mGB.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mGB.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.mGB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mGB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mGB.ForeColor = System.Drawing.Color.Black
        Me.mGB.Location = New System.Drawing.Point(12, 429)
        Me.mGB.Margin = New System.Windows.Forms.Padding(0)
        Me.mGB.Name = "mGB"
        Me.mGB.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mGB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mGB.Size = New System.Drawing.Size(477, 18)
        Me.mGB.TabIndex = 152
        Me.mGB.TabStop = False
        Me.mGB.Text = "mGB"
        Me.mGB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.mGB.UseVisualStyleBackColor = False
        '
        'ZkEin
        '
        Me.ZkEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZkEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ZkEin.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ZkEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZkEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ZkEin.ForeColor = System.Drawing.Color.Black
        Me.ZkEin.Location = New System.Drawing.Point(13, 506)
        Me.ZkEin.Margin = New System.Windows.Forms.Padding(0)
        Me.ZkEin.Name = "ZkEin"
        Me.ZkEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ZkEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZkEin.Size = New System.Drawing.Size(475, 18)
        Me.ZkEin.TabIndex = 149
        Me.ZkEin.TabStop = False
        Me.ZkEin.Text = "ZkEin"
        Me.ZkEin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ZkEin.UseVisualStyleBackColor = False
        '
        'SnapeModusEin
        '
        Me.SnapeModusEin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SnapeModusEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SnapeModusEin.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SnapeModusEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SnapeModusEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SnapeModusEin.ForeColor = System.Drawing.Color.Black
        Me.SnapeModusEin.Location = New System.Drawing.Point(13, 532)
        Me.SnapeModusEin.Margin = New System.Windows.Forms.Padding(0)
        Me.SnapeModusEin.Name = "SnapeModusEin"
        Me.SnapeModusEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SnapeModusEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SnapeModusEin.Size = New System.Drawing.Size(475, 18)
        Me.SnapeModusEin.TabIndex = 144
        Me.SnapeModusEin.TabStop = False
        Me.SnapeModusEin.Text = "SnapeModusEin"
        Me.SnapeModusEin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.SnapeModusEin.UseVisualStyleBackColor = False
        '
        'HFnmA
        '
        Me.HFnmA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HFnmA.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HFnmA.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.HFnmA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HFnmA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HFnmA.ForeColor = System.Drawing.Color.Black
        Me.HFnmA.Location = New System.Drawing.Point(13, 559)
        Me.HFnmA.Margin = New System.Windows.Forms.Padding(0)
        Me.HFnmA.Name = "HFnmA"
        Me.HFnmA.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.HFnmA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HFnmA.Size = New System.Drawing.Size(475, 18)
        Me.HFnmA.TabIndex = 151
        Me.HFnmA.TabStop = False
        Me.HFnmA.Text = "HFnmA"
        Me.HFnmA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.HFnmA.UseVisualStyleBackColor = False
        '
        'Pos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 611)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Controls.Add(Me.KuListeTeile)
        Me.Controls.Add(Me.ProListeTeile)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(50, 39)
        Me.Name = "Pos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "POS"
        CType(Me.E_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.E_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KuListeTeile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProListeTeile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.P16.ResumeLayout(False)
        Me.P16.PerformLayout()
        Me.P22.ResumeLayout(False)
        CType(Me.E_22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P21.ResumeLayout(False)
        Me.P21.PerformLayout()
        Me.P19.ResumeLayout(False)
        CType(Me.E_19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P17.ResumeLayout(False)
        CType(Me.E_17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P30.ResumeLayout(False)
        Me.P14.ResumeLayout(False)
        Me.P12.ResumeLayout(False)
        Me.P10.ResumeLayout(False)
        Me.P8.ResumeLayout(False)
        Me.P7.ResumeLayout(False)
        Me.P6.ResumeLayout(False)
        Me.P5.ResumeLayout(False)
        Me.P4.ResumeLayout(False)
        Me.P4.PerformLayout()
        Me.P3.ResumeLayout(False)
        Me.P3.PerformLayout()
        Me.P2.ResumeLayout(False)
        Me.P2.PerformLayout()
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        Me.P0.ResumeLayout(False)
        CType(Me.Zk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SnapeY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SnapeX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
