<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GewindeEcht3D
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GewindeEcht3D))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Lg_BG_M = New System.Windows.Forms.Button()
        Me.Lg_BG = New System.Windows.Forms.NumericUpDown()
        Me.Lg_BG_T = New System.Windows.Forms.Label()
        Me.Lg_BS_M = New System.Windows.Forms.Button()
        Me.Lg_BS = New System.Windows.Forms.NumericUpDown()
        Me.Lg_BS_T = New System.Windows.Forms.Label()
        Me.G1_M3 = New System.Windows.Forms.Button()
        Me.G1_M2 = New System.Windows.Forms.Button()
        Me.aGG = New System.Windows.Forms.NumericUpDown()
        Me.aGG_T = New System.Windows.Forms.Label()
        Me.GA = New System.Windows.Forms.GroupBox()
        Me.GA0 = New System.Windows.Forms.RadioButton()
        Me.GA2 = New System.Windows.Forms.RadioButton()
        Me.GA1 = New System.Windows.Forms.RadioButton()
        Me.LGe = New System.Windows.Forms.CheckBox()
        Me.F2 = New System.Windows.Forms.NumericUpDown()
        Me.F2_T = New System.Windows.Forms.Label()
        Me.F1 = New System.Windows.Forms.NumericUpDown()
        Me.F1_T = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.TreeView()
        Me.mnuBrowser = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTextUndBilder = New System.Windows.Forms.ToolStripMenuItem()
        Me.G1_M1 = New System.Windows.Forms.Button()
        Me.Lg = New System.Windows.Forms.NumericUpDown()
        Me.Ha = New System.Windows.Forms.CheckBox()
        Me.Lg_T = New System.Windows.Forms.Label()
        Me.Ma = New System.Windows.Forms.CheckBox()
        Me.L2 = New System.Windows.Forms.ComboBox()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.L2_T = New System.Windows.Forms.Label()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.PanelOp = New System.Windows.Forms.Panel()
        Me.De = New System.Windows.Forms.NumericUpDown()
        Me.DezAnzeigeT = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsWählen = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageListGewindeEcht = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.Lg_BG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lg_BS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aGG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GA.SuspendLayout()
        CType(Me.F2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuBrowser.SuspendLayout()
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOp.SuspendLayout()
        CType(Me.De, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Lg_BG_M)
        Me.SC1.Panel1.Controls.Add(Me.Lg_BG)
        Me.SC1.Panel1.Controls.Add(Me.Lg_BG_T)
        Me.SC1.Panel1.Controls.Add(Me.Lg_BS_M)
        Me.SC1.Panel1.Controls.Add(Me.Lg_BS)
        Me.SC1.Panel1.Controls.Add(Me.Lg_BS_T)
        Me.SC1.Panel1.Controls.Add(Me.G1_M3)
        Me.SC1.Panel1.Controls.Add(Me.G1_M2)
        Me.SC1.Panel1.Controls.Add(Me.aGG)
        Me.SC1.Panel1.Controls.Add(Me.aGG_T)
        Me.SC1.Panel1.Controls.Add(Me.GA)
        Me.SC1.Panel1.Controls.Add(Me.LGe)
        Me.SC1.Panel1.Controls.Add(Me.F2)
        Me.SC1.Panel1.Controls.Add(Me.F2_T)
        Me.SC1.Panel1.Controls.Add(Me.F1)
        Me.SC1.Panel1.Controls.Add(Me.F1_T)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.G1_M1)
        Me.SC1.Panel1.Controls.Add(Me.Lg)
        Me.SC1.Panel1.Controls.Add(Me.Ha)
        Me.SC1.Panel1.Controls.Add(Me.Lg_T)
        Me.SC1.Panel1.Controls.Add(Me.Ma)
        Me.SC1.Panel1.Controls.Add(Me.L2)
        Me.SC1.Panel1.Controls.Add(Me.mH)
        Me.SC1.Panel1.Controls.Add(Me.L2_T)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.PanelOp)
        Me.SC1.Size = New System.Drawing.Size(949, 540)
        Me.SC1.SplitterDistance = 293
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 77
        '
        'Lg_BG_M
        '
        Me.Lg_BG_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg_BG_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lg_BG_M.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.Lg_BG_M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Lg_BG_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg_BG_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lg_BG_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lg_BG_M.Location = New System.Drawing.Point(270, 287)
        Me.Lg_BG_M.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg_BG_M.Name = "Lg_BG_M"
        Me.Lg_BG_M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lg_BG_M.Size = New System.Drawing.Size(16, 17)
        Me.Lg_BG_M.TabIndex = 105
        Me.Lg_BG_M.TabStop = False
        Me.Lg_BG_M.UseVisualStyleBackColor = False
        '
        'Lg_BG
        '
        Me.Lg_BG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg_BG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg_BG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg_BG.DecimalPlaces = 2
        Me.Lg_BG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg_BG.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Lg_BG.Location = New System.Drawing.Point(120, 287)
        Me.Lg_BG.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg_BG.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Lg_BG.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Lg_BG.Name = "Lg_BG"
        Me.Lg_BG.Size = New System.Drawing.Size(134, 16)
        Me.Lg_BG.TabIndex = 104
        Me.Lg_BG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lg_BG.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Lg_BG_T
        '
        Me.Lg_BG_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg_BG_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lg_BG_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lg_BG_T.Location = New System.Drawing.Point(6, 286)
        Me.Lg_BG_T.Name = "Lg_BG_T"
        Me.Lg_BG_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Lg_BG_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lg_BG_T.Size = New System.Drawing.Size(281, 18)
        Me.Lg_BG_T.TabIndex = 106
        Me.Lg_BG_T.Text = "Lg_BG_T"
        Me.Lg_BG_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lg_BS_M
        '
        Me.Lg_BS_M.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg_BS_M.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lg_BS_M.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.Lg_BS_M.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Lg_BS_M.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg_BS_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lg_BS_M.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lg_BS_M.Location = New System.Drawing.Point(270, 311)
        Me.Lg_BS_M.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg_BS_M.Name = "Lg_BS_M"
        Me.Lg_BS_M.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lg_BS_M.Size = New System.Drawing.Size(16, 17)
        Me.Lg_BS_M.TabIndex = 102
        Me.Lg_BS_M.TabStop = False
        Me.Lg_BS_M.UseVisualStyleBackColor = False
        '
        'Lg_BS
        '
        Me.Lg_BS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg_BS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg_BS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg_BS.DecimalPlaces = 2
        Me.Lg_BS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg_BS.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Lg_BS.Location = New System.Drawing.Point(120, 311)
        Me.Lg_BS.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg_BS.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Lg_BS.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Lg_BS.Name = "Lg_BS"
        Me.Lg_BS.Size = New System.Drawing.Size(134, 16)
        Me.Lg_BS.TabIndex = 101
        Me.Lg_BS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lg_BS.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Lg_BS_T
        '
        Me.Lg_BS_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg_BS_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lg_BS_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lg_BS_T.Location = New System.Drawing.Point(6, 310)
        Me.Lg_BS_T.Name = "Lg_BS_T"
        Me.Lg_BS_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Lg_BS_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lg_BS_T.Size = New System.Drawing.Size(281, 18)
        Me.Lg_BS_T.TabIndex = 103
        Me.Lg_BS_T.Text = "Lg_BS_T"
        Me.Lg_BS_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'G1_M3
        '
        Me.G1_M3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.G1_M3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.G1_M3.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.G1_M3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.G1_M3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.G1_M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.G1_M3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.G1_M3.Location = New System.Drawing.Point(271, 409)
        Me.G1_M3.Margin = New System.Windows.Forms.Padding(0)
        Me.G1_M3.Name = "G1_M3"
        Me.G1_M3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.G1_M3.Size = New System.Drawing.Size(16, 17)
        Me.G1_M3.TabIndex = 100
        Me.G1_M3.TabStop = False
        Me.G1_M3.UseVisualStyleBackColor = False
        '
        'G1_M2
        '
        Me.G1_M2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.G1_M2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.G1_M2.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.G1_M2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.G1_M2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.G1_M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.G1_M2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.G1_M2.Location = New System.Drawing.Point(271, 389)
        Me.G1_M2.Margin = New System.Windows.Forms.Padding(0)
        Me.G1_M2.Name = "G1_M2"
        Me.G1_M2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.G1_M2.Size = New System.Drawing.Size(16, 17)
        Me.G1_M2.TabIndex = 99
        Me.G1_M2.TabStop = False
        Me.G1_M2.UseVisualStyleBackColor = False
        '
        'aGG
        '
        Me.aGG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aGG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.aGG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aGG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aGG.Location = New System.Drawing.Point(120, 431)
        Me.aGG.Margin = New System.Windows.Forms.Padding(0)
        Me.aGG.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.aGG.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.aGG.Name = "aGG"
        Me.aGG.Size = New System.Drawing.Size(134, 16)
        Me.aGG.TabIndex = 96
        Me.aGG.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.aGG.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'aGG_T
        '
        Me.aGG_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aGG_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aGG_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.aGG_T.Enabled = False
        Me.aGG_T.Location = New System.Drawing.Point(6, 430)
        Me.aGG_T.Name = "aGG_T"
        Me.aGG_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.aGG_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.aGG_T.Size = New System.Drawing.Size(281, 18)
        Me.aGG_T.TabIndex = 98
        Me.aGG_T.Text = "aGG_T"
        Me.aGG_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GA
        '
        Me.GA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GA.Controls.Add(Me.GA0)
        Me.GA.Controls.Add(Me.GA2)
        Me.GA.Controls.Add(Me.GA1)
        Me.GA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GA.Location = New System.Drawing.Point(6, 336)
        Me.GA.Name = "GA"
        Me.GA.Size = New System.Drawing.Size(281, 47)
        Me.GA.TabIndex = 95
        Me.GA.TabStop = False
        Me.GA.Text = "GA"
        '
        'GA0
        '
        Me.GA0.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GA0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GA0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GA0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GA0.FlatAppearance.BorderSize = 0
        Me.GA0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GA0.Location = New System.Drawing.Point(4, 18)
        Me.GA0.Margin = New System.Windows.Forms.Padding(0)
        Me.GA0.Name = "GA0"
        Me.GA0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GA0.Size = New System.Drawing.Size(80, 18)
        Me.GA0.TabIndex = 92
        Me.GA0.Text = "GA0"
        Me.GA0.UseVisualStyleBackColor = False
        '
        'GA2
        '
        Me.GA2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GA2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GA2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GA2.FlatAppearance.BorderSize = 0
        Me.GA2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GA2.Location = New System.Drawing.Point(196, 18)
        Me.GA2.Margin = New System.Windows.Forms.Padding(0)
        Me.GA2.Name = "GA2"
        Me.GA2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GA2.Size = New System.Drawing.Size(80, 18)
        Me.GA2.TabIndex = 94
        Me.GA2.Text = "GA2"
        Me.GA2.UseVisualStyleBackColor = False
        '
        'GA1
        '
        Me.GA1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.GA1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GA1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GA1.FlatAppearance.BorderSize = 0
        Me.GA1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GA1.Location = New System.Drawing.Point(100, 18)
        Me.GA1.Margin = New System.Windows.Forms.Padding(0)
        Me.GA1.Name = "GA1"
        Me.GA1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.GA1.Size = New System.Drawing.Size(80, 18)
        Me.GA1.TabIndex = 93
        Me.GA1.Text = "GA1"
        Me.GA1.UseVisualStyleBackColor = False
        '
        'LGe
        '
        Me.LGe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LGe.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LGe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LGe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LGe.Location = New System.Drawing.Point(6, 451)
        Me.LGe.Margin = New System.Windows.Forms.Padding(1)
        Me.LGe.Name = "LGe"
        Me.LGe.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LGe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LGe.Size = New System.Drawing.Size(281, 18)
        Me.LGe.TabIndex = 91
        Me.LGe.TabStop = False
        Me.LGe.Text = "LGe"
        Me.LGe.UseVisualStyleBackColor = False
        '
        'F2
        '
        Me.F2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.F2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.F2.DecimalPlaces = 1
        Me.F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.F2.Location = New System.Drawing.Point(120, 409)
        Me.F2.Margin = New System.Windows.Forms.Padding(0)
        Me.F2.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.F2.Name = "F2"
        Me.F2.Size = New System.Drawing.Size(134, 16)
        Me.F2.TabIndex = 87
        Me.F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.F2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'F2_T
        '
        Me.F2_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F2_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.F2_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.F2_T.Location = New System.Drawing.Point(6, 408)
        Me.F2_T.Name = "F2_T"
        Me.F2_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.F2_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.F2_T.Size = New System.Drawing.Size(280, 18)
        Me.F2_T.TabIndex = 88
        Me.F2_T.Text = "F2  x45°"
        Me.F2_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F1
        '
        Me.F1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.F1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.F1.DecimalPlaces = 1
        Me.F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.F1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.F1.Location = New System.Drawing.Point(120, 389)
        Me.F1.Margin = New System.Windows.Forms.Padding(0)
        Me.F1.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.F1.Name = "F1"
        Me.F1.Size = New System.Drawing.Size(134, 16)
        Me.F1.TabIndex = 85
        Me.F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.F1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'F1_T
        '
        Me.F1_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.F1_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.F1_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.F1_T.Location = New System.Drawing.Point(6, 388)
        Me.F1_T.Name = "F1_T"
        Me.F1_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.F1_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.F1_T.Size = New System.Drawing.Size(279, 18)
        Me.F1_T.TabIndex = 86
        Me.F1_T.Text = "F1  x45°"
        Me.F1_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.F1_T.UseCompatibleTextRendering = True
        '
        'L1
        '
        Me.L1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1.ContextMenuStrip = Me.mnuBrowser
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.FullRowSelect = True
        Me.L1.HideSelection = False
        Me.L1.HotTracking = True
        Me.L1.Indent = 5
        Me.L1.ItemHeight = 42
        Me.L1.LineColor = System.Drawing.Color.Silver
        Me.L1.Location = New System.Drawing.Point(9, 9)
        Me.L1.Margin = New System.Windows.Forms.Padding(0)
        Me.L1.Name = "L1"
        Me.L1.ShowLines = False
        Me.L1.ShowPlusMinus = False
        Me.L1.ShowRootLines = False
        Me.L1.Size = New System.Drawing.Size(277, 198)
        Me.L1.TabIndex = 81
        '
        'mnuBrowser
        '
        Me.mnuBrowser.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuText, Me.mnuTextUndBilder})
        Me.mnuBrowser.Name = "mnuBrowser"
        Me.mnuBrowser.Size = New System.Drawing.Size(173, 48)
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
        'G1_M1
        '
        Me.G1_M1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.G1_M1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.G1_M1.BackgroundImage = My.Resources.Resources.mnuTsHil
        Me.G1_M1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.G1_M1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.G1_M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.G1_M1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.G1_M1.Location = New System.Drawing.Point(270, 264)
        Me.G1_M1.Margin = New System.Windows.Forms.Padding(0)
        Me.G1_M1.Name = "G1_M1"
        Me.G1_M1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.G1_M1.Size = New System.Drawing.Size(16, 17)
        Me.G1_M1.TabIndex = 60
        Me.G1_M1.TabStop = False
        Me.G1_M1.UseVisualStyleBackColor = False
        '
        'Lg
        '
        Me.Lg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Lg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lg.DecimalPlaces = 2
        Me.Lg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lg.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Lg.Location = New System.Drawing.Point(120, 264)
        Me.Lg.Margin = New System.Windows.Forms.Padding(0)
        Me.Lg.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.Lg.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Lg.Name = "Lg"
        Me.Lg.Size = New System.Drawing.Size(134, 16)
        Me.Lg.TabIndex = 58
        Me.Lg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Lg.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'Ha
        '
        Me.Ha.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ha.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ha.Location = New System.Drawing.Point(6, 471)
        Me.Ha.Margin = New System.Windows.Forms.Padding(1)
        Me.Ha.Name = "Ha"
        Me.Ha.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ha.Size = New System.Drawing.Size(281, 18)
        Me.Ha.TabIndex = 78
        Me.Ha.TabStop = False
        Me.Ha.Text = "Ha"
        Me.Ha.UseVisualStyleBackColor = False
        '
        'Lg_T
        '
        Me.Lg_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lg_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Lg_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lg_T.Location = New System.Drawing.Point(6, 263)
        Me.Lg_T.Name = "Lg_T"
        Me.Lg_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Lg_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lg_T.Size = New System.Drawing.Size(281, 18)
        Me.Lg_T.TabIndex = 62
        Me.Lg_T.Text = "Lg_T"
        Me.Lg_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Ma
        '
        Me.Ma.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ma.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Ma.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ma.Location = New System.Drawing.Point(6, 493)
        Me.Ma.Margin = New System.Windows.Forms.Padding(1)
        Me.Ma.Name = "Ma"
        Me.Ma.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Ma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ma.Size = New System.Drawing.Size(281, 18)
        Me.Ma.TabIndex = 77
        Me.Ma.TabStop = False
        Me.Ma.Text = "Ma"
        Me.Ma.UseVisualStyleBackColor = False
        '
        'L2
        '
        Me.L2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L2.BackColor = System.Drawing.SystemColors.Window
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L2.DropDownWidth = 148
        Me.L2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L2.Location = New System.Drawing.Point(120, 239)
        Me.L2.MaxDropDownItems = 20
        Me.L2.Name = "L2"
        Me.L2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L2.Size = New System.Drawing.Size(165, 21)
        Me.L2.TabIndex = 51
        '
        'mH
        '
        Me.mH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mH.Location = New System.Drawing.Point(6, 515)
        Me.mH.Margin = New System.Windows.Forms.Padding(1)
        Me.mH.Name = "mH"
        Me.mH.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mH.Size = New System.Drawing.Size(281, 18)
        Me.mH.TabIndex = 4
        Me.mH.TabStop = False
        Me.mH.Text = "mH"
        Me.mH.UseVisualStyleBackColor = False
        '
        'L2_T
        '
        Me.L2_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L2_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.L2_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.L2_T.Location = New System.Drawing.Point(6, 239)
        Me.L2_T.Name = "L2_T"
        Me.L2_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.L2_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L2_T.Size = New System.Drawing.Size(281, 21)
        Me.L2_T.TabIndex = 52
        Me.L2_T.Text = "L2_T"
        Me.L2_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.InfoBild.Size = New System.Drawing.Size(651, 512)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 17
        Me.InfoBild.TabStop = False
        '
        'PanelOp
        '
        Me.PanelOp.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelOp.Controls.Add(Me.De)
        Me.PanelOp.Controls.Add(Me.DezAnzeigeT)
        Me.PanelOp.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOp.Location = New System.Drawing.Point(0, 512)
        Me.PanelOp.Name = "PanelOp"
        Me.PanelOp.Size = New System.Drawing.Size(651, 28)
        Me.PanelOp.TabIndex = 48
        '
        'De
        '
        Me.De.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.De.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.De.Cursor = System.Windows.Forms.Cursors.Hand
        Me.De.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.De.Location = New System.Drawing.Point(612, 6)
        Me.De.Margin = New System.Windows.Forms.Padding(0)
        Me.De.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.De.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.De.Name = "De"
        Me.De.Size = New System.Drawing.Size(32, 16)
        Me.De.TabIndex = 47
        Me.De.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.De.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'DezAnzeigeT
        '
        Me.DezAnzeigeT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DezAnzeigeT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DezAnzeigeT.Cursor = System.Windows.Forms.Cursors.Default
        Me.DezAnzeigeT.Location = New System.Drawing.Point(6, 6)
        Me.DezAnzeigeT.Name = "DezAnzeigeT"
        Me.DezAnzeigeT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DezAnzeigeT.Size = New System.Drawing.Size(639, 16)
        Me.DezAnzeigeT.TabIndex = 46
        Me.DezAnzeigeT.Text = "D1"
        Me.DezAnzeigeT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK, Me.mnuTsWählen})
        Me.mnuTS.Location = New System.Drawing.Point(0, 540)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(949, 25)
        Me.mnuTS.TabIndex = 78
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = CType(resources.GetObject("mnuTsErw.Image"), System.Drawing.Image)
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = CType(resources.GetObject("mnuTsFix.Image"), System.Drawing.Image)
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = CType(resources.GetObject("mnuTsAus.Image"), System.Drawing.Image)
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = CType(resources.GetObject("mnuTsHilf.Image"), System.Drawing.Image)
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = CType(resources.GetObject("mnuTsMin.Image"), System.Drawing.Image)
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 25)
        '
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = CType(resources.GetObject("mnuTsOK.Image"), System.Drawing.Image)
        Me.mnuTsOK.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.mnuTsOK.Name = "mnuTsOK"
        Me.mnuTsOK.Size = New System.Drawing.Size(23, 25)
        Me.mnuTsOK.Text = "mnuTsOK"
        '
        'mnuTsWählen
        '
        Me.mnuTsWählen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsWählen.Image = CType(resources.GetObject("mnuTsWählen.Image"), System.Drawing.Image)
        Me.mnuTsWählen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsWählen.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsWählen.Name = "mnuTsWählen"
        Me.mnuTsWählen.Size = New System.Drawing.Size(23, 25)
        Me.mnuTsWählen.Text = "mnuTsWählen"
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ShowAlways = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'ImageListGewindeEcht
        '
        Me.ImageListGewindeEcht.ImageStream = CType(resources.GetObject("ImageListGewindeEcht.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListGewindeEcht.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListGewindeEcht.Images.SetKeyName(0, "01_Echtgewinde.gif")
        Me.ImageListGewindeEcht.Images.SetKeyName(1, "02_Echtgewinde.gif")
        Me.ImageListGewindeEcht.Images.SetKeyName(2, "03_Echtgewinde.gif")
        Me.ImageListGewindeEcht.Images.SetKeyName(3, "04_Echtgewinde.gif")
        '
        'GewindeEcht3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 565)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GewindeEcht3D"
        Me.Text = "GewindeEcht3D"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.Lg_BG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lg_BS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aGG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GA.ResumeLayout(False)
        CType(Me.F2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuBrowser.ResumeLayout(False)
        CType(Me.Lg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOp.ResumeLayout(False)
        CType(Me.De, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents SC1 As SplitContainer
    Public WithEvents Ha As CheckBox
    Public WithEvents Ma As CheckBox
    Public WithEvents mH As CheckBox
    Friend WithEvents De As NumericUpDown
    Public WithEvents DezAnzeigeT As Label
    Public WithEvents InfoBild As PictureBox
    Public WithEvents G1_M1 As Button
    Friend WithEvents Lg As NumericUpDown
    Public WithEvents Lg_T As Label
    Public WithEvents L2 As ComboBox
    Public WithEvents L2_T As Label
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents mnuTsOK As ToolStripButton
    Public WithEvents mnuTsWählen As ToolStripButton
    Friend WithEvents TT As ToolTip
    Friend WithEvents PanelOp As Panel
    Friend WithEvents L1 As TreeView
    Friend WithEvents F2 As NumericUpDown
    Public WithEvents F2_T As Label
    Friend WithEvents F1 As NumericUpDown
    Public WithEvents F1_T As Label
    Public WithEvents LGe As CheckBox
    Friend WithEvents mnuBrowser As ContextMenuStrip
    Friend WithEvents mnuText As ToolStripMenuItem
    Friend WithEvents mnuTextUndBilder As ToolStripMenuItem
    Friend WithEvents ImageListGewindeEcht As ImageList
    Public WithEvents GA2 As RadioButton
    Public WithEvents GA1 As RadioButton
    Public WithEvents GA0 As RadioButton
    Friend WithEvents GA As GroupBox
    Friend WithEvents aGG As NumericUpDown
    Public WithEvents aGG_T As Label
    Public WithEvents G1_M3 As Button
    Public WithEvents G1_M2 As Button
    Public WithEvents Lg_BG_M As Button
    Friend WithEvents Lg_BG As NumericUpDown
    Public WithEvents Lg_BG_T As Label
    Public WithEvents Lg_BS_M As Button
    Friend WithEvents Lg_BS As NumericUpDown
    Public WithEvents Lg_BS_T As Label
End Class
