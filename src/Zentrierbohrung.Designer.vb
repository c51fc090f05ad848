<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zentrierbohrung
    Inherits System.Windows.Forms.Form
#Region "Vom Windows Form-Designer generierter Code "
    
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl As System.Windows.Forms.ToolStrip
    Friend WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents AZ2 As System.Windows.Forms.Label
    Public WithEvents TextHöhe As System.Windows.Forms.ToolStrip
    Public WithEvents TextHöhe1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe2 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe4 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents FarbeAnpassen As System.Windows.Forms.CheckBox
    Friend WithEvents SkalierungButton As System.Windows.Forms.Button
    Friend WithEvents L2 As System.Windows.Forms.DataGridView
    Public WithEvents L1 As System.Windows.Forms.ComboBox
    Public WithEvents Text_1 As System.Windows.Forms.Label
    Public WithEvents mM As System.Windows.Forms.CheckBox
    Public WithEvents vZ As System.Windows.Forms.CheckBox
    Public WithEvents mH As System.Windows.Forms.CheckBox
    Public WithEvents DIN As System.Windows.Forms.RadioButton
    Public WithEvents ISO As System.Windows.Forms.RadioButton
    Public WithEvents Art As System.Windows.Forms.ToolStrip
    Friend WithEvents Art1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Art2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Art3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Art4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Art5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Art6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Einfügen As System.Windows.Forms.Panel
    Public WithEvents aB2 As System.Windows.Forms.RadioButton
    Public WithEvents aB0 As System.Windows.Forms.RadioButton
    Public WithEvents aB1 As System.Windows.Forms.RadioButton
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zentrierbohrung))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.ISO = New System.Windows.Forms.RadioButton()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.DIN = New System.Windows.Forms.RadioButton()
        Me.Text_1 = New System.Windows.Forms.Label()
        Me.AZ2 = New System.Windows.Forms.Label()
        Me.TextHöhe = New System.Windows.Forms.ToolStrip()
        Me.TextHöhe1 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe2 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe3 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe4 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe5 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe6 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe7 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe8 = New System.Windows.Forms.ToolStripButton()
        Me.mH = New System.Windows.Forms.CheckBox()
        Me.Art = New System.Windows.Forms.ToolStrip()
        Me.Art1 = New System.Windows.Forms.ToolStripButton()
        Me.Art2 = New System.Windows.Forms.ToolStripButton()
        Me.Art3 = New System.Windows.Forms.ToolStripButton()
        Me.Art4 = New System.Windows.Forms.ToolStripButton()
        Me.Art5 = New System.Windows.Forms.ToolStripButton()
        Me.Art6 = New System.Windows.Forms.ToolStripButton()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.FarbeAnpassen = New System.Windows.Forms.CheckBox()
        Me.SkalierungButton = New System.Windows.Forms.Button()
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
        Me.Einfügen.SuspendLayout()
        Me.TextHöhe.SuspendLayout()
        Me.Art.SuspendLayout()
        Me.Wahl.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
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
        Me.SC1.Panel1.Controls.Add(Me.Einfügen)
        Me.SC1.Panel1.Controls.Add(Me.ISO)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.DIN)
        Me.SC1.Panel1.Controls.Add(Me.Text_1)
        Me.SC1.Panel1.Controls.Add(Me.AZ2)
        Me.SC1.Panel1.Controls.Add(Me.TextHöhe)
        Me.SC1.Panel1.Controls.Add(Me.mH)
        Me.SC1.Panel1.Controls.Add(Me.Art)
        Me.SC1.Panel1.Controls.Add(Me.vZ)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.mM)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.Panel2)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(689, 372)
        Me.SC1.SplitterDistance = 385
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 81
        '
        'Einfügen
        '
        Me.Einfügen.Controls.Add(Me.aB2)
        Me.Einfügen.Controls.Add(Me.aB0)
        Me.Einfügen.Controls.Add(Me.aB1)
        Me.Einfügen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Einfügen.Location = New System.Drawing.Point(0, 312)
        Me.Einfügen.Name = "Einfügen"
        Me.Einfügen.Size = New System.Drawing.Size(385, 60)
        Me.Einfügen.TabIndex = 82
        '
        'aB2
        '
        Me.aB2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aB2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.aB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aB2.FlatAppearance.BorderSize = 0
        Me.aB2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.aB2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.aB2.Location = New System.Drawing.Point(6, 41)
        Me.aB2.Margin = New System.Windows.Forms.Padding(0)
        Me.aB2.Name = "aB2"
        Me.aB2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.aB2.Size = New System.Drawing.Size(373, 17)
        Me.aB2.TabIndex = 79
        Me.aB2.Text = "aB2"
        Me.aB2.UseVisualStyleBackColor = False
        '
        'aB0
        '
        Me.aB0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aB0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aB0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.aB0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aB0.FlatAppearance.BorderSize = 0
        Me.aB0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.aB0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.aB0.Location = New System.Drawing.Point(6, 0)
        Me.aB0.Margin = New System.Windows.Forms.Padding(0)
        Me.aB0.Name = "aB0"
        Me.aB0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.aB0.Size = New System.Drawing.Size(373, 17)
        Me.aB0.TabIndex = 77
        Me.aB0.Text = "aB0"
        Me.aB0.UseVisualStyleBackColor = False
        '
        'aB1
        '
        Me.aB1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.aB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aB1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.aB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aB1.FlatAppearance.BorderSize = 0
        Me.aB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.aB1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.aB1.Location = New System.Drawing.Point(6, 20)
        Me.aB1.Margin = New System.Windows.Forms.Padding(0)
        Me.aB1.Name = "aB1"
        Me.aB1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.aB1.Size = New System.Drawing.Size(373, 17)
        Me.aB1.TabIndex = 78
        Me.aB1.Text = "aB1"
        Me.aB1.UseVisualStyleBackColor = False
        '
        'ISO
        '
        Me.ISO.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ISO.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ISO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ISO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ISO.FlatAppearance.BorderSize = 0
        Me.ISO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ISO.Location = New System.Drawing.Point(6, 230)
        Me.ISO.Margin = New System.Windows.Forms.Padding(0)
        Me.ISO.Name = "ISO"
        Me.ISO.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ISO.Size = New System.Drawing.Size(84, 17)
        Me.ISO.TabIndex = 61
        Me.ISO.Text = "ISO  Text"
        Me.ISO.UseVisualStyleBackColor = False
        '
        'L1
        '
        Me.L1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Location = New System.Drawing.Point(232, 185)
        Me.L1.MaxDropDownItems = 20
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(147, 21)
        Me.L1.TabIndex = 37
        '
        'DIN
        '
        Me.DIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DIN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DIN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DIN.FlatAppearance.BorderSize = 0
        Me.DIN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DIN.Location = New System.Drawing.Point(6, 210)
        Me.DIN.Margin = New System.Windows.Forms.Padding(0)
        Me.DIN.Name = "DIN"
        Me.DIN.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.DIN.Size = New System.Drawing.Size(84, 17)
        Me.DIN.TabIndex = 62
        Me.DIN.Text = "DIN Text"
        Me.DIN.UseVisualStyleBackColor = False
        '
        'Text_1
        '
        Me.Text_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Text_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Text_1.Location = New System.Drawing.Point(6, 186)
        Me.Text_1.Name = "Text_1"
        Me.Text_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Text_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_1.Size = New System.Drawing.Size(373, 21)
        Me.Text_1.TabIndex = 38
        Me.Text_1.Text = "L1"
        Me.Text_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AZ2
        '
        Me.AZ2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AZ2.BackColor = System.Drawing.Color.White
        Me.AZ2.Font = New System.Drawing.Font("Lucida Console", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AZ2.Location = New System.Drawing.Point(96, 210)
        Me.AZ2.Name = "AZ2"
        Me.AZ2.Size = New System.Drawing.Size(283, 37)
        Me.AZ2.TabIndex = 27
        Me.AZ2.Text = "AZ2"
        Me.AZ2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextHöhe
        '
        Me.TextHöhe.AutoSize = False
        Me.TextHöhe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextHöhe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextHöhe1, Me.TextHöhe2, Me.TextHöhe3, Me.TextHöhe4, Me.TextHöhe5, Me.TextHöhe6, Me.TextHöhe7, Me.TextHöhe8})
        Me.TextHöhe.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.TextHöhe.Location = New System.Drawing.Point(0, 153)
        Me.TextHöhe.Name = "TextHöhe"
        Me.TextHöhe.Padding = New System.Windows.Forms.Padding(0)
        Me.TextHöhe.Size = New System.Drawing.Size(385, 24)
        Me.TextHöhe.TabIndex = 28
        '
        'TextHöhe1
        '
        Me.TextHöhe1.AutoSize = False
        Me.TextHöhe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe1.DoubleClickEnabled = True
        Me.TextHöhe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe1.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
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
        Me.TextHöhe2.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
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
        Me.TextHöhe3.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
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
        Me.TextHöhe4.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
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
        Me.TextHöhe5.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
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
        Me.TextHöhe6.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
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
        Me.TextHöhe7.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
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
        Me.TextHöhe8.Margin = New System.Windows.Forms.Padding(6, 1, 1, 1)
        Me.TextHöhe8.Name = "TextHöhe8"
        Me.TextHöhe8.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe8.Tag = "8"
        Me.TextHöhe8.Text = "30"
        '
        'mH
        '
        Me.mH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mH.Location = New System.Drawing.Point(6, 291)
        Me.mH.Margin = New System.Windows.Forms.Padding(1)
        Me.mH.Name = "mH"
        Me.mH.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mH.Size = New System.Drawing.Size(373, 17)
        Me.mH.TabIndex = 41
        Me.mH.TabStop = False
        Me.mH.Text = "mH"
        Me.mH.UseVisualStyleBackColor = False
        '
        'Art
        '
        Me.Art.AutoSize = False
        Me.Art.BackColor = System.Drawing.Color.White
        Me.Art.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Art.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Art.ImageScalingSize = New System.Drawing.Size(40, 45)
        Me.Art.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Art1, Me.Art2, Me.Art3, Me.Art4, Me.Art5, Me.Art6})
        Me.Art.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Art.Location = New System.Drawing.Point(0, 87)
        Me.Art.Name = "Art"
        Me.Art.Padding = New System.Windows.Forms.Padding(0)
        Me.Art.Size = New System.Drawing.Size(385, 66)
        Me.Art.Stretch = True
        Me.Art.TabIndex = 81
        '
        'Art1
        '
        Me.Art1.AutoSize = False
        Me.Art1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Art1.DoubleClickEnabled = True
        Me.Art1.Image = My.Resources.Resources.ZentrierBohrung05
        Me.Art1.ImageTransparentColor = System.Drawing.Color.White
        Me.Art1.Margin = New System.Windows.Forms.Padding(12)
        Me.Art1.Name = "Art1"
        Me.Art1.Size = New System.Drawing.Size(40, 45)
        Me.Art1.Tag = "1"
        Me.Art1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Art2
        '
        Me.Art2.AutoSize = False
        Me.Art2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Art2.DoubleClickEnabled = True
        Me.Art2.Image = My.Resources.Resources.ZentrierBohrung07
        Me.Art2.ImageTransparentColor = System.Drawing.Color.White
        Me.Art2.Margin = New System.Windows.Forms.Padding(12)
        Me.Art2.Name = "Art2"
        Me.Art2.Size = New System.Drawing.Size(40, 45)
        Me.Art2.Tag = "2"
        Me.Art2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Art3
        '
        Me.Art3.AutoSize = False
        Me.Art3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Art3.DoubleClickEnabled = True
        Me.Art3.Image = My.Resources.Resources.ZentrierBohrung06
        Me.Art3.ImageTransparentColor = System.Drawing.Color.White
        Me.Art3.Margin = New System.Windows.Forms.Padding(12)
        Me.Art3.Name = "Art3"
        Me.Art3.Size = New System.Drawing.Size(40, 45)
        Me.Art3.Tag = "3"
        Me.Art3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Art4
        '
        Me.Art4.AutoSize = False
        Me.Art4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Art4.DoubleClickEnabled = True
        Me.Art4.Image = My.Resources.Resources.ZentrierBohrung08
        Me.Art4.ImageTransparentColor = System.Drawing.Color.White
        Me.Art4.Margin = New System.Windows.Forms.Padding(12)
        Me.Art4.Name = "Art4"
        Me.Art4.Size = New System.Drawing.Size(40, 45)
        Me.Art4.Tag = "4"
        Me.Art4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Art5
        '
        Me.Art5.AutoSize = False
        Me.Art5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Art5.DoubleClickEnabled = True
        Me.Art5.Image = My.Resources.Resources.ZentrierBohrung09
        Me.Art5.ImageTransparentColor = System.Drawing.Color.White
        Me.Art5.Margin = New System.Windows.Forms.Padding(12)
        Me.Art5.Name = "Art5"
        Me.Art5.Size = New System.Drawing.Size(40, 45)
        Me.Art5.Tag = "5"
        Me.Art5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Art6
        '
        Me.Art6.AutoSize = False
        Me.Art6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Art6.DoubleClickEnabled = True
        Me.Art6.Image = My.Resources.Resources.ZentrierBohrung10
        Me.Art6.ImageTransparentColor = System.Drawing.Color.White
        Me.Art6.Margin = New System.Windows.Forms.Padding(12)
        Me.Art6.Name = "Art6"
        Me.Art6.Size = New System.Drawing.Size(40, 45)
        Me.Art6.Tag = "6"
        Me.Art6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'vZ
        '
        Me.vZ.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.vZ.Location = New System.Drawing.Point(6, 271)
        Me.vZ.Margin = New System.Windows.Forms.Padding(1)
        Me.vZ.Name = "vZ"
        Me.vZ.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.vZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vZ.Size = New System.Drawing.Size(373, 17)
        Me.vZ.TabIndex = 40
        Me.vZ.TabStop = False
        Me.vZ.Text = "vZ"
        Me.vZ.UseVisualStyleBackColor = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.White
        Me.Wahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(80, 80)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(0)
        Me.Wahl.Size = New System.Drawing.Size(385, 87)
        Me.Wahl.Stretch = True
        Me.Wahl.TabIndex = 79
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.ZentrierBohrung01
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(8)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(80, 80)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.ZentrierBohrung02
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(8)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(80, 80)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.ZentrierBohrung03
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(8)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(80, 80)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.ZentrierBohrung04
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(8)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(80, 80)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mM
        '
        Me.mM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.mM.Location = New System.Drawing.Point(6, 250)
        Me.mM.Margin = New System.Windows.Forms.Padding(1)
        Me.mM.Name = "mM"
        Me.mM.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.mM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mM.Size = New System.Drawing.Size(373, 17)
        Me.mM.TabIndex = 39
        Me.mM.TabStop = False
        Me.mM.Text = "mM"
        Me.mM.UseVisualStyleBackColor = False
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
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.L2.DefaultCellStyle = DataGridViewCellStyle5
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.Location = New System.Drawing.Point(0, 205)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.L2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        Me.L2.Size = New System.Drawing.Size(299, 106)
        Me.L2.TabIndex = 52
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel2.Controls.Add(Me.FarbeAnpassen)
        Me.Panel2.Controls.Add(Me.SkalierungButton)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 311)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(299, 61)
        Me.Panel2.TabIndex = 51
        '
        'FarbeAnpassen
        '
        Me.FarbeAnpassen.AllowDrop = True
        Me.FarbeAnpassen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FarbeAnpassen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FarbeAnpassen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FarbeAnpassen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FarbeAnpassen.Location = New System.Drawing.Point(2, 7)
        Me.FarbeAnpassen.Margin = New System.Windows.Forms.Padding(0)
        Me.FarbeAnpassen.Name = "FarbeAnpassen"
        Me.FarbeAnpassen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FarbeAnpassen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FarbeAnpassen.Size = New System.Drawing.Size(295, 20)
        Me.FarbeAnpassen.TabIndex = 47
        Me.FarbeAnpassen.TabStop = False
        Me.FarbeAnpassen.Text = "FarbeAnpassen"
        Me.FarbeAnpassen.UseVisualStyleBackColor = False
        '
        'SkalierungButton
        '
        Me.SkalierungButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SkalierungButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SkalierungButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SkalierungButton.FlatAppearance.BorderSize = 0
        Me.SkalierungButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SkalierungButton.Location = New System.Drawing.Point(2, 33)
        Me.SkalierungButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SkalierungButton.Name = "SkalierungButton"
        Me.SkalierungButton.Size = New System.Drawing.Size(295, 24)
        Me.SkalierungButton.TabIndex = 46
        Me.SkalierungButton.UseVisualStyleBackColor = False
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(299, 205)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 18
        Me.InfoBild.TabStop = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Location = New System.Drawing.Point(0, 372)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(689, 25)
        Me.mnuTS.TabIndex = 80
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
        'TT
        '
        Me.TT.IsBalloon = True
        '
        'Zentrierbohrung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 397)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Zentrierbohrung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Rändeln"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Einfügen.ResumeLayout(False)
        Me.TextHöhe.ResumeLayout(False)
        Me.TextHöhe.PerformLayout()
        Me.Art.ResumeLayout(False)
        Me.Art.PerformLayout()
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
