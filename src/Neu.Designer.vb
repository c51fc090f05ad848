<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Neu
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Neu))
        Me.FileSystemWatcher1 = New System.IO.FileSystemWatcher()
        Me.mnuFL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuErstellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKopieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUmbenennen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLöschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOrdnerÖffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOrdnerKopieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.LtScale = New System.Windows.Forms.NumericUpDown()
        Me.Gridunit = New System.Windows.Forms.NumericUpDown()
        Me.SnapUnit = New System.Windows.Forms.NumericUpDown()
        Me.Limits = New System.Windows.Forms.ComboBox()
        Me.LtScaleEin = New System.Windows.Forms.CheckBox()
        Me.GridunitEin = New System.Windows.Forms.CheckBox()
        Me.SnapUnitEin = New System.Windows.Forms.CheckBox()
        Me.LimitsEin = New System.Windows.Forms.CheckBox()
        Me.FL = New System.Windows.Forms.DataGridView()
        Me.SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InsUnits = New System.Windows.Forms.ComboBox()
        Me.InsUnitsEin = New System.Windows.Forms.CheckBox()
        Me.TextStyleEin = New System.Windows.Forms.CheckBox()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.PanelMasstabEingabe = New System.Windows.Forms.Panel()
        Me.Info2 = New System.Windows.Forms.Label()
        Me.WahlTextModel = New System.Windows.Forms.Label()
        Me.MaßstabslisteAnzeigen = New System.Windows.Forms.Button()
        Me.WahlTextLayout = New System.Windows.Forms.Label()
        Me.WahlListeLayout = New System.Windows.Forms.ComboBox()
        Me.Info1 = New System.Windows.Forms.TextBox()
        Me.WahlListeModel = New System.Windows.Forms.ComboBox()
        Me.MassStabEin = New System.Windows.Forms.CheckBox()
        Me.PanelWsLay = New System.Windows.Forms.Panel()
        Me.Ws4 = New System.Windows.Forms.RadioButton()
        Me.Ws3 = New System.Windows.Forms.RadioButton()
        Me.LabelLayout = New System.Windows.Forms.Label()
        Me.PanelWsMod = New System.Windows.Forms.Panel()
        Me.Ws1 = New System.Windows.Forms.RadioButton()
        Me.Ws0 = New System.Windows.Forms.RadioButton()
        Me.LabelModel = New System.Windows.Forms.Label()
        Me.AGÜ = New System.Windows.Forms.Button()
        Me.VariableEin = New System.Windows.Forms.CheckBox()
        Me.BemStyleEin = New System.Windows.Forms.CheckBox()
        Me.WsEin = New System.Windows.Forms.CheckBox()
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuFL.SuspendLayout()
        CType(Me.LtScale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Gridunit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SnapUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.PanelMasstabEingabe.SuspendLayout()
        Me.PanelWsLay.SuspendLayout()
        Me.PanelWsMod.SuspendLayout()
        Me.SuspendLayout()
        '
        'FileSystemWatcher1
        '
        Me.FileSystemWatcher1.EnableRaisingEvents = True
        Me.FileSystemWatcher1.Filter = "*.dwt"
        Me.FileSystemWatcher1.SynchronizingObject = Me
        '
        'mnuFL
        '
        Me.mnuFL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuÖffnen, Me.mnuErstellen, Me.mnuKopieren, Me.mnuUmbenennen, Me.mnuLöschen, Me.ToolStripSeparator1, Me.mnuOrdnerÖffnen, Me.mnuOrdnerKopieren})
        Me.mnuFL.Name = "mnuFL"
        Me.mnuFL.ShowImageMargin = False
        Me.mnuFL.ShowItemToolTips = False
        Me.mnuFL.Size = New System.Drawing.Size(159, 164)
        '
        'mnuÖffnen
        '
        Me.mnuÖffnen.Name = "mnuÖffnen"
        Me.mnuÖffnen.Size = New System.Drawing.Size(158, 22)
        Me.mnuÖffnen.Text = "mnuÖffnen"
        '
        'mnuErstellen
        '
        Me.mnuErstellen.Name = "mnuErstellen"
        Me.mnuErstellen.Size = New System.Drawing.Size(158, 22)
        Me.mnuErstellen.Text = "mnuErstellen"
        '
        'mnuKopieren
        '
        Me.mnuKopieren.Name = "mnuKopieren"
        Me.mnuKopieren.Size = New System.Drawing.Size(158, 22)
        Me.mnuKopieren.Text = "mnuKopieren"
        '
        'mnuUmbenennen
        '
        Me.mnuUmbenennen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuUmbenennen.Name = "mnuUmbenennen"
        Me.mnuUmbenennen.Size = New System.Drawing.Size(158, 22)
        Me.mnuUmbenennen.Text = "mnuUmbenennen"
        '
        'mnuLöschen
        '
        Me.mnuLöschen.Name = "mnuLöschen"
        Me.mnuLöschen.Size = New System.Drawing.Size(158, 22)
        Me.mnuLöschen.Text = "mnuLöschen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(155, 6)
        '
        'mnuOrdnerÖffnen
        '
        Me.mnuOrdnerÖffnen.Name = "mnuOrdnerÖffnen"
        Me.mnuOrdnerÖffnen.Size = New System.Drawing.Size(158, 22)
        Me.mnuOrdnerÖffnen.Text = "mnuOrdnerÖffnen"
        '
        'mnuOrdnerKopieren
        '
        Me.mnuOrdnerKopieren.Name = "mnuOrdnerKopieren"
        Me.mnuOrdnerKopieren.Size = New System.Drawing.Size(158, 22)
        Me.mnuOrdnerKopieren.Text = "mnuOrdnerKopieren"
        '
        'LtScale
        '
        Me.LtScale.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LtScale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LtScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LtScale.Location = New System.Drawing.Point(250, 8)
        Me.LtScale.Margin = New System.Windows.Forms.Padding(0)
        Me.LtScale.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.LtScale.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.LtScale.Name = "LtScale"
        Me.LtScale.Size = New System.Drawing.Size(112, 16)
        Me.LtScale.TabIndex = 27
        Me.LtScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LtScale.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Gridunit
        '
        Me.Gridunit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Gridunit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Gridunit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gridunit.Location = New System.Drawing.Point(250, 27)
        Me.Gridunit.Margin = New System.Windows.Forms.Padding(0)
        Me.Gridunit.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Gridunit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Gridunit.Name = "Gridunit"
        Me.Gridunit.Size = New System.Drawing.Size(112, 16)
        Me.Gridunit.TabIndex = 29
        Me.Gridunit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Gridunit.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'SnapUnit
        '
        Me.SnapUnit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SnapUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SnapUnit.DecimalPlaces = 1
        Me.SnapUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SnapUnit.Location = New System.Drawing.Point(250, 49)
        Me.SnapUnit.Margin = New System.Windows.Forms.Padding(0)
        Me.SnapUnit.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.SnapUnit.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.SnapUnit.Name = "SnapUnit"
        Me.SnapUnit.Size = New System.Drawing.Size(112, 16)
        Me.SnapUnit.TabIndex = 35
        Me.SnapUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.SnapUnit.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Limits
        '
        Me.Limits.BackColor = System.Drawing.SystemColors.Window
        Me.Limits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Limits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Limits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Limits.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Limits.Items.AddRange(New Object() {""})
        Me.Limits.Location = New System.Drawing.Point(250, 70)
        Me.Limits.MaxDropDownItems = 25
        Me.Limits.Name = "Limits"
        Me.Limits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limits.Size = New System.Drawing.Size(110, 20)
        Me.Limits.TabIndex = 40
        '
        'LtScaleEin
        '
        Me.LtScaleEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LtScaleEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LtScaleEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LtScaleEin.ForeColor = System.Drawing.Color.Black
        Me.LtScaleEin.Location = New System.Drawing.Point(8, 7)
        Me.LtScaleEin.Margin = New System.Windows.Forms.Padding(1)
        Me.LtScaleEin.Name = "LtScaleEin"
        Me.LtScaleEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LtScaleEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LtScaleEin.Size = New System.Drawing.Size(295, 18)
        Me.LtScaleEin.TabIndex = 41
        Me.LtScaleEin.TabStop = False
        Me.LtScaleEin.Text = "LtScaleEin"
        Me.LtScaleEin.UseVisualStyleBackColor = False
        '
        'GridunitEin
        '
        Me.GridunitEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GridunitEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GridunitEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GridunitEin.ForeColor = System.Drawing.Color.Black
        Me.GridunitEin.Location = New System.Drawing.Point(8, 28)
        Me.GridunitEin.Margin = New System.Windows.Forms.Padding(1)
        Me.GridunitEin.Name = "GridunitEin"
        Me.GridunitEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GridunitEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GridunitEin.Size = New System.Drawing.Size(295, 18)
        Me.GridunitEin.TabIndex = 42
        Me.GridunitEin.TabStop = False
        Me.GridunitEin.Text = "GridunitEin"
        Me.GridunitEin.UseVisualStyleBackColor = False
        '
        'SnapUnitEin
        '
        Me.SnapUnitEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SnapUnitEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SnapUnitEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SnapUnitEin.ForeColor = System.Drawing.Color.Black
        Me.SnapUnitEin.Location = New System.Drawing.Point(8, 49)
        Me.SnapUnitEin.Margin = New System.Windows.Forms.Padding(1)
        Me.SnapUnitEin.Name = "SnapUnitEin"
        Me.SnapUnitEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SnapUnitEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SnapUnitEin.Size = New System.Drawing.Size(295, 18)
        Me.SnapUnitEin.TabIndex = 43
        Me.SnapUnitEin.TabStop = False
        Me.SnapUnitEin.Text = "SnapUnitEin"
        Me.SnapUnitEin.UseVisualStyleBackColor = False
        '
        'LimitsEin
        '
        Me.LimitsEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LimitsEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LimitsEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LimitsEin.ForeColor = System.Drawing.Color.Black
        Me.LimitsEin.Location = New System.Drawing.Point(8, 70)
        Me.LimitsEin.Margin = New System.Windows.Forms.Padding(1)
        Me.LimitsEin.Name = "LimitsEin"
        Me.LimitsEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LimitsEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LimitsEin.Size = New System.Drawing.Size(260, 20)
        Me.LimitsEin.TabIndex = 44
        Me.LimitsEin.TabStop = False
        Me.LimitsEin.Text = "LimitsEin"
        Me.LimitsEin.UseVisualStyleBackColor = False
        '
        'FL
        '
        Me.FL.AllowUserToAddRows = False
        Me.FL.AllowUserToDeleteRows = False
        Me.FL.AllowUserToResizeColumns = False
        Me.FL.AllowUserToResizeRows = False
        Me.FL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.FL.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.FL.BackgroundColor = System.Drawing.Color.White
        Me.FL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FL.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.FL.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        Me.FL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FL.ColumnHeadersVisible = False
        Me.FL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1})
        Me.FL.ContextMenuStrip = Me.mnuFL
        Me.FL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FL.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FL.GridColor = System.Drawing.Color.LightGray
        Me.FL.Location = New System.Drawing.Point(0, 0)
        Me.FL.MultiSelect = False
        Me.FL.Name = "FL"
        Me.FL.RowHeadersVisible = False
        Me.FL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FL.ShowCellErrors = False
        Me.FL.ShowEditingIcon = False
        Me.FL.ShowRowErrors = False
        Me.FL.Size = New System.Drawing.Size(192, 577)
        Me.FL.TabIndex = 45
        '
        'SP1
        '
        Me.SP1.HeaderText = "SP1"
        Me.SP1.Name = "SP1"
        Me.SP1.Width = 5
        '
        'InsUnits
        '
        Me.InsUnits.BackColor = System.Drawing.SystemColors.Window
        Me.InsUnits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InsUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.InsUnits.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InsUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InsUnits.Location = New System.Drawing.Point(250, 94)
        Me.InsUnits.MaxDropDownItems = 25
        Me.InsUnits.Name = "InsUnits"
        Me.InsUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InsUnits.Size = New System.Drawing.Size(110, 20)
        Me.InsUnits.TabIndex = 49
        '
        'InsUnitsEin
        '
        Me.InsUnitsEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.InsUnitsEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InsUnitsEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.InsUnitsEin.ForeColor = System.Drawing.Color.Black
        Me.InsUnitsEin.Location = New System.Drawing.Point(8, 94)
        Me.InsUnitsEin.Margin = New System.Windows.Forms.Padding(1)
        Me.InsUnitsEin.Name = "InsUnitsEin"
        Me.InsUnitsEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.InsUnitsEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InsUnitsEin.Size = New System.Drawing.Size(260, 20)
        Me.InsUnitsEin.TabIndex = 48
        Me.InsUnitsEin.TabStop = False
        Me.InsUnitsEin.Text = "InsUnitsEin"
        Me.InsUnitsEin.UseVisualStyleBackColor = False
        '
        'TextStyleEin
        '
        Me.TextStyleEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextStyleEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextStyleEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TextStyleEin.ForeColor = System.Drawing.Color.Black
        Me.TextStyleEin.Location = New System.Drawing.Point(8, 118)
        Me.TextStyleEin.Margin = New System.Windows.Forms.Padding(1)
        Me.TextStyleEin.Name = "TextStyleEin"
        Me.TextStyleEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.TextStyleEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextStyleEin.Size = New System.Drawing.Size(351, 18)
        Me.TextStyleEin.TabIndex = 52
        Me.TextStyleEin.TabStop = False
        Me.TextStyleEin.Text = "TextStyleEin"
        Me.TextStyleEin.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsOK, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin})
        Me.mnuTS.Location = New System.Drawing.Point(0, 577)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(574, 25)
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
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsOK.Size = New System.Drawing.Size(23, 25)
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.FL)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.PanelMasstabEingabe)
        Me.SC1.Panel2.Controls.Add(Me.MassStabEin)
        Me.SC1.Panel2.Controls.Add(Me.PanelWsLay)
        Me.SC1.Panel2.Controls.Add(Me.PanelWsMod)
        Me.SC1.Panel2.Controls.Add(Me.AGÜ)
        Me.SC1.Panel2.Controls.Add(Me.Limits)
        Me.SC1.Panel2.Controls.Add(Me.InsUnits)
        Me.SC1.Panel2.Controls.Add(Me.LtScale)
        Me.SC1.Panel2.Controls.Add(Me.Gridunit)
        Me.SC1.Panel2.Controls.Add(Me.SnapUnit)
        Me.SC1.Panel2.Controls.Add(Me.VariableEin)
        Me.SC1.Panel2.Controls.Add(Me.BemStyleEin)
        Me.SC1.Panel2.Controls.Add(Me.WsEin)
        Me.SC1.Panel2.Controls.Add(Me.LtScaleEin)
        Me.SC1.Panel2.Controls.Add(Me.SnapUnitEin)
        Me.SC1.Panel2.Controls.Add(Me.GridunitEin)
        Me.SC1.Panel2.Controls.Add(Me.LimitsEin)
        Me.SC1.Panel2.Controls.Add(Me.TextStyleEin)
        Me.SC1.Panel2.Controls.Add(Me.InsUnitsEin)
        Me.SC1.Size = New System.Drawing.Size(574, 577)
        Me.SC1.SplitterDistance = 192
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 79
        '
        'PanelMasstabEingabe
        '
        Me.PanelMasstabEingabe.Controls.Add(Me.Info2)
        Me.PanelMasstabEingabe.Controls.Add(Me.WahlTextModel)
        Me.PanelMasstabEingabe.Controls.Add(Me.MaßstabslisteAnzeigen)
        Me.PanelMasstabEingabe.Controls.Add(Me.WahlTextLayout)
        Me.PanelMasstabEingabe.Controls.Add(Me.WahlListeLayout)
        Me.PanelMasstabEingabe.Controls.Add(Me.Info1)
        Me.PanelMasstabEingabe.Controls.Add(Me.WahlListeModel)
        Me.PanelMasstabEingabe.Location = New System.Drawing.Point(48, 258)
        Me.PanelMasstabEingabe.Name = "PanelMasstabEingabe"
        Me.PanelMasstabEingabe.Size = New System.Drawing.Size(314, 163)
        Me.PanelMasstabEingabe.TabIndex = 109
        '
        'Info2
        '
        Me.Info2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Info2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Info2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Info2.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info2.Location = New System.Drawing.Point(161, 49)
        Me.Info2.Name = "Info2"
        Me.Info2.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        Me.Info2.Size = New System.Drawing.Size(150, 76)
        Me.Info2.TabIndex = 107
        Me.Info2.Text = "Info2"
        '
        'WahlTextModel
        '
        Me.WahlTextModel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WahlTextModel.Location = New System.Drawing.Point(3, 5)
        Me.WahlTextModel.Name = "WahlTextModel"
        Me.WahlTextModel.Size = New System.Drawing.Size(150, 15)
        Me.WahlTextModel.TabIndex = 103
        Me.WahlTextModel.Text = "WahlTextModel"
        '
        'MaßstabslisteAnzeigen
        '
        Me.MaßstabslisteAnzeigen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaßstabslisteAnzeigen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MaßstabslisteAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MaßstabslisteAnzeigen.Location = New System.Drawing.Point(0, 141)
        Me.MaßstabslisteAnzeigen.Name = "MaßstabslisteAnzeigen"
        Me.MaßstabslisteAnzeigen.Size = New System.Drawing.Size(314, 22)
        Me.MaßstabslisteAnzeigen.TabIndex = 108
        Me.MaßstabslisteAnzeigen.Text = "MaßstabslisteAnzeigen"
        Me.MaßstabslisteAnzeigen.UseVisualStyleBackColor = True
        '
        'WahlTextLayout
        '
        Me.WahlTextLayout.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WahlTextLayout.Location = New System.Drawing.Point(161, 5)
        Me.WahlTextLayout.Name = "WahlTextLayout"
        Me.WahlTextLayout.Size = New System.Drawing.Size(150, 15)
        Me.WahlTextLayout.TabIndex = 106
        Me.WahlTextLayout.Text = "WahlTextLayout"
        '
        'WahlListeLayout
        '
        Me.WahlListeLayout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WahlListeLayout.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WahlListeLayout.DropDownWidth = 200
        Me.WahlListeLayout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WahlListeLayout.FormattingEnabled = True
        Me.WahlListeLayout.Location = New System.Drawing.Point(161, 25)
        Me.WahlListeLayout.Name = "WahlListeLayout"
        Me.WahlListeLayout.Size = New System.Drawing.Size(150, 21)
        Me.WahlListeLayout.TabIndex = 105
        '
        'Info1
        '
        Me.Info1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Info1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Info1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Info1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Info1.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info1.HideSelection = False
        Me.Info1.Location = New System.Drawing.Point(3, 48)
        Me.Info1.Multiline = True
        Me.Info1.Name = "Info1"
        Me.Info1.ReadOnly = True
        Me.Info1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Info1.ShortcutsEnabled = False
        Me.Info1.Size = New System.Drawing.Size(150, 76)
        Me.Info1.TabIndex = 104
        '
        'WahlListeModel
        '
        Me.WahlListeModel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WahlListeModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WahlListeModel.DropDownWidth = 200
        Me.WahlListeModel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WahlListeModel.FormattingEnabled = True
        Me.WahlListeModel.Location = New System.Drawing.Point(1, 25)
        Me.WahlListeModel.Name = "WahlListeModel"
        Me.WahlListeModel.Size = New System.Drawing.Size(150, 21)
        Me.WahlListeModel.TabIndex = 102
        '
        'MassStabEin
        '
        Me.MassStabEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.MassStabEin.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MassStabEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MassStabEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MassStabEin.ForeColor = System.Drawing.Color.Black
        Me.MassStabEin.Location = New System.Drawing.Point(8, 236)
        Me.MassStabEin.Margin = New System.Windows.Forms.Padding(1)
        Me.MassStabEin.Name = "MassStabEin"
        Me.MassStabEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.MassStabEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MassStabEin.Size = New System.Drawing.Size(221, 18)
        Me.MassStabEin.TabIndex = 99
        Me.MassStabEin.TabStop = False
        Me.MassStabEin.Text = "MassStabEin"
        Me.MassStabEin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.MassStabEin.UseVisualStyleBackColor = False
        '
        'PanelWsLay
        '
        Me.PanelWsLay.Controls.Add(Me.Ws4)
        Me.PanelWsLay.Controls.Add(Me.Ws3)
        Me.PanelWsLay.Controls.Add(Me.LabelLayout)
        Me.PanelWsLay.Location = New System.Drawing.Point(48, 208)
        Me.PanelWsLay.Name = "PanelWsLay"
        Me.PanelWsLay.Size = New System.Drawing.Size(207, 20)
        Me.PanelWsLay.TabIndex = 97
        '
        'Ws4
        '
        Me.Ws4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ws4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ws4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ws4.Location = New System.Drawing.Point(144, 0)
        Me.Ws4.Name = "Ws4"
        Me.Ws4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ws4.Size = New System.Drawing.Size(60, 20)
        Me.Ws4.TabIndex = 90
        Me.Ws4.Text = "Ws4"
        Me.Ws4.UseVisualStyleBackColor = False
        '
        'Ws3
        '
        Me.Ws3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ws3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ws3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ws3.Location = New System.Drawing.Point(70, 1)
        Me.Ws3.Name = "Ws3"
        Me.Ws3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ws3.Size = New System.Drawing.Size(64, 20)
        Me.Ws3.TabIndex = 91
        Me.Ws3.Text = "Ws3"
        Me.Ws3.UseVisualStyleBackColor = False
        '
        'LabelLayout
        '
        Me.LabelLayout.Location = New System.Drawing.Point(0, 0)
        Me.LabelLayout.Name = "LabelLayout"
        Me.LabelLayout.Size = New System.Drawing.Size(177, 20)
        Me.LabelLayout.TabIndex = 95
        Me.LabelLayout.Text = "LabelLayout"
        Me.LabelLayout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelWsMod
        '
        Me.PanelWsMod.Controls.Add(Me.Ws1)
        Me.PanelWsMod.Controls.Add(Me.Ws0)
        Me.PanelWsMod.Controls.Add(Me.LabelModel)
        Me.PanelWsMod.Location = New System.Drawing.Point(48, 183)
        Me.PanelWsMod.Name = "PanelWsMod"
        Me.PanelWsMod.Size = New System.Drawing.Size(207, 20)
        Me.PanelWsMod.TabIndex = 96
        '
        'Ws1
        '
        Me.Ws1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ws1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ws1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ws1.Location = New System.Drawing.Point(144, 0)
        Me.Ws1.Name = "Ws1"
        Me.Ws1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ws1.Size = New System.Drawing.Size(60, 20)
        Me.Ws1.TabIndex = 67
        Me.Ws1.Text = "Ws1"
        Me.Ws1.UseVisualStyleBackColor = False
        '
        'Ws0
        '
        Me.Ws0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ws0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ws0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ws0.Location = New System.Drawing.Point(70, 0)
        Me.Ws0.Name = "Ws0"
        Me.Ws0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ws0.Size = New System.Drawing.Size(64, 20)
        Me.Ws0.TabIndex = 68
        Me.Ws0.Text = "Ws0"
        Me.Ws0.UseVisualStyleBackColor = False
        '
        'LabelModel
        '
        Me.LabelModel.Location = New System.Drawing.Point(0, 0)
        Me.LabelModel.Name = "LabelModel"
        Me.LabelModel.Size = New System.Drawing.Size(220, 20)
        Me.LabelModel.TabIndex = 95
        Me.LabelModel.Text = "LabelModel"
        Me.LabelModel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AGÜ
        '
        Me.AGÜ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AGÜ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AGÜ.Location = New System.Drawing.Point(6, 548)
        Me.AGÜ.Name = "AGÜ"
        Me.AGÜ.Size = New System.Drawing.Size(356, 22)
        Me.AGÜ.TabIndex = 87
        Me.AGÜ.Text = "AGÜ"
        Me.AGÜ.UseVisualStyleBackColor = True
        '
        'VariableEin
        '
        Me.VariableEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VariableEin.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.VariableEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VariableEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VariableEin.ForeColor = System.Drawing.Color.Black
        Me.VariableEin.Location = New System.Drawing.Point(8, 433)
        Me.VariableEin.Margin = New System.Windows.Forms.Padding(1)
        Me.VariableEin.Name = "VariableEin"
        Me.VariableEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VariableEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VariableEin.Size = New System.Drawing.Size(354, 108)
        Me.VariableEin.TabIndex = 74
        Me.VariableEin.TabStop = False
        Me.VariableEin.Text = "VariableEin"
        Me.VariableEin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.VariableEin.UseVisualStyleBackColor = False
        '
        'BemStyleEin
        '
        Me.BemStyleEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BemStyleEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BemStyleEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BemStyleEin.ForeColor = System.Drawing.Color.Black
        Me.BemStyleEin.Location = New System.Drawing.Point(8, 139)
        Me.BemStyleEin.Margin = New System.Windows.Forms.Padding(1)
        Me.BemStyleEin.Name = "BemStyleEin"
        Me.BemStyleEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.BemStyleEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BemStyleEin.Size = New System.Drawing.Size(351, 18)
        Me.BemStyleEin.TabIndex = 69
        Me.BemStyleEin.TabStop = False
        Me.BemStyleEin.Text = "BemStyleEin"
        Me.BemStyleEin.UseVisualStyleBackColor = False
        '
        'WsEin
        '
        Me.WsEin.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.WsEin.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.WsEin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WsEin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WsEin.ForeColor = System.Drawing.Color.Black
        Me.WsEin.Location = New System.Drawing.Point(8, 160)
        Me.WsEin.Margin = New System.Windows.Forms.Padding(1)
        Me.WsEin.Name = "WsEin"
        Me.WsEin.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.WsEin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WsEin.Size = New System.Drawing.Size(351, 18)
        Me.WsEin.TabIndex = 64
        Me.WsEin.TabStop = False
        Me.WsEin.Text = "WsEin"
        Me.WsEin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.WsEin.UseVisualStyleBackColor = False
        '
        'Neu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(574, 602)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Neu"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Neu"
        CType(Me.FileSystemWatcher1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuFL.ResumeLayout(False)
        CType(Me.LtScale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Gridunit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SnapUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.PanelMasstabEingabe.ResumeLayout(False)
        Me.PanelMasstabEingabe.PerformLayout()
        Me.PanelWsLay.ResumeLayout(False)
        Me.PanelWsMod.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FileSystemWatcher1 As System.IO.FileSystemWatcher
    Friend WithEvents LtScale As System.Windows.Forms.NumericUpDown
    Friend WithEvents Gridunit As System.Windows.Forms.NumericUpDown
    Friend WithEvents SnapUnit As System.Windows.Forms.NumericUpDown
    Public WithEvents Limits As System.Windows.Forms.ComboBox
    Friend WithEvents mnuFL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuErstellen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKopieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLöschen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUmbenennen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuÖffnen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents LimitsEin As System.Windows.Forms.CheckBox
    Public WithEvents SnapUnitEin As System.Windows.Forms.CheckBox
    Public WithEvents GridunitEin As System.Windows.Forms.CheckBox
    Public WithEvents LtScaleEin As System.Windows.Forms.CheckBox
    Friend WithEvents FL As System.Windows.Forms.DataGridView
    Friend WithEvents SP1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents InsUnits As System.Windows.Forms.ComboBox
    Public WithEvents InsUnitsEin As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOrdnerÖffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrdnerKopieren As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents TextStyleEin As System.Windows.Forms.CheckBox
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Public WithEvents WsEin As System.Windows.Forms.CheckBox
    Public WithEvents Ws1 As System.Windows.Forms.RadioButton
    Public WithEvents Ws0 As System.Windows.Forms.RadioButton
    Public WithEvents BemStyleEin As System.Windows.Forms.CheckBox
    Public WithEvents VariableEin As System.Windows.Forms.CheckBox
    Friend WithEvents AGÜ As System.Windows.Forms.Button
    Public WithEvents Ws4 As System.Windows.Forms.RadioButton
    Public WithEvents Ws3 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelWsLay As System.Windows.Forms.Panel
    Friend WithEvents LabelLayout As System.Windows.Forms.Label
    Friend WithEvents PanelWsMod As System.Windows.Forms.Panel
    Friend WithEvents LabelModel As System.Windows.Forms.Label
    Public WithEvents MassStabEin As System.Windows.Forms.CheckBox
    Friend WithEvents WahlTextModel As System.Windows.Forms.Label
    Friend WithEvents WahlListeModel As System.Windows.Forms.ComboBox
    Friend WithEvents Info2 As System.Windows.Forms.Label
    Friend WithEvents WahlTextLayout As System.Windows.Forms.Label
    Friend WithEvents WahlListeLayout As System.Windows.Forms.ComboBox
    Friend WithEvents Info1 As System.Windows.Forms.TextBox
    Friend WithEvents MaßstabslisteAnzeigen As System.Windows.Forms.Button
    Friend WithEvents PanelMasstabEingabe As System.Windows.Forms.Panel
End Class
