<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Kantensymbol
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents SC1 As System.Windows.Forms.SplitContainer
	Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
	Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
	Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
	Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Public WithEvents TextHöhe As System.Windows.Forms.ToolStrip
    Public WithEvents TextHöhe0 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe1 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe2 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe3 As System.Windows.Forms.ToolStripButton
    Public WithEvents TextHöhe4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextHöhe7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Bild As System.Windows.Forms.PictureBox
    Public WithEvents gr2 As System.Windows.Forms.RadioButton
    Public WithEvents gr1 As System.Windows.Forms.RadioButton
    Public WithEvents gr0 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents ka2 As System.Windows.Forms.RadioButton
    Public WithEvents ka0 As System.Windows.Forms.RadioButton
    Public WithEvents ka1 As System.Windows.Forms.RadioButton
    Friend WithEvents aT As Label
    Friend WithEvents mnuBild As ContextMenuStrip
    Friend WithEvents mnuHinSchwarz As ToolStripMenuItem
    Friend WithEvents mnuHinWeiß As ToolStripMenuItem
    Public WithEvents FarbeAnpassen As CheckBox
    Friend WithEvents SkalierungButton As Button
    Public WithEvents ka3 As RadioButton
    Public WithEvents L2 As ComboBox
    Public WithEvents L1 As ComboBox
    Public WithEvents L3 As ComboBox
    Friend WithEvents Label1 As Label
    Public WithEvents ru As CheckBox
    Public WithEvents Objektfang As CheckBox
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kantensymbol))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.ru = New System.Windows.Forms.CheckBox()
        Me.L3 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.ComboBox()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.aT = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ka3 = New System.Windows.Forms.RadioButton()
        Me.ka2 = New System.Windows.Forms.RadioButton()
        Me.ka0 = New System.Windows.Forms.RadioButton()
        Me.ka1 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gr2 = New System.Windows.Forms.RadioButton()
        Me.gr0 = New System.Windows.Forms.RadioButton()
        Me.gr1 = New System.Windows.Forms.RadioButton()
        Me.Bild = New System.Windows.Forms.PictureBox()
        Me.mnuBild = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuHinSchwarz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHinWeiß = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextHöhe = New System.Windows.Forms.ToolStrip()
        Me.TextHöhe0 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe1 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe2 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe3 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe4 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe5 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe6 = New System.Windows.Forms.ToolStripButton()
        Me.TextHöhe7 = New System.Windows.Forms.ToolStripButton()
        Me.Objektfang = New System.Windows.Forms.CheckBox()
        Me.SkalierungButton = New System.Windows.Forms.Button()
        Me.FarbeAnpassen = New System.Windows.Forms.CheckBox()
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
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuBild.SuspendLayout()
        Me.TextHöhe.SuspendLayout()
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
        Me.SC1.Panel1.Controls.Add(Me.ru)
        Me.SC1.Panel1.Controls.Add(Me.L3)
        Me.SC1.Panel1.Controls.Add(Me.Label1)
        Me.SC1.Panel1.Controls.Add(Me.L2)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.aT)
        Me.SC1.Panel1.Controls.Add(Me.Panel2)
        Me.SC1.Panel1.Controls.Add(Me.Panel1)
        Me.SC1.Panel1.Controls.Add(Me.Bild)
        Me.SC1.Panel1.Controls.Add(Me.TextHöhe)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.Objektfang)
        Me.SC1.Panel2.Controls.Add(Me.SkalierungButton)
        Me.SC1.Panel2.Controls.Add(Me.FarbeAnpassen)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Size = New System.Drawing.Size(669, 333)
        Me.SC1.SplitterDistance = 405
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 81
        '
        'ru
        '
        Me.ru.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ru.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ru.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ru.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ru.Location = New System.Drawing.Point(9, 302)
        Me.ru.Margin = New System.Windows.Forms.Padding(0)
        Me.ru.Name = "ru"
        Me.ru.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ru.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ru.Size = New System.Drawing.Size(263, 17)
        Me.ru.TabIndex = 94
        Me.ru.TabStop = False
        Me.ru.Text = "ru"
        Me.ru.UseVisualStyleBackColor = False
        '
        'L3
        '
        Me.L3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L3.Location = New System.Drawing.Point(187, 269)
        Me.L3.Name = "L3"
        Me.L3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L3.Size = New System.Drawing.Size(80, 21)
        Me.L3.TabIndex = 93
        Me.L3.Text = "L3"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(9, 265)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(263, 30)
        Me.Label1.TabIndex = 92
        Me.Label1.Text = "bis a(2)"
        '
        'L2
        '
        Me.L2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L2.Location = New System.Drawing.Point(187, 232)
        Me.L2.Name = "L2"
        Me.L2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L2.Size = New System.Drawing.Size(80, 21)
        Me.L2.TabIndex = 48
        Me.L2.Text = "L2"
        '
        'L1
        '
        Me.L1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.L1.Location = New System.Drawing.Point(24, 232)
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(124, 21)
        Me.L1.TabIndex = 47
        '
        'aT
        '
        Me.aT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.aT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aT.Location = New System.Drawing.Point(9, 226)
        Me.aT.Name = "aT"
        Me.aT.Size = New System.Drawing.Size(263, 32)
        Me.aT.TabIndex = 90
        Me.aT.Text = "a"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel2.Controls.Add(Me.ka3)
        Me.Panel2.Controls.Add(Me.ka2)
        Me.Panel2.Controls.Add(Me.ka0)
        Me.Panel2.Controls.Add(Me.ka1)
        Me.Panel2.Location = New System.Drawing.Point(280, 123)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(117, 86)
        Me.Panel2.TabIndex = 89
        '
        'ka3
        '
        Me.ka3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ka3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ka3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ka3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ka3.FlatAppearance.BorderSize = 0
        Me.ka3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ka3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ka3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ka3.Location = New System.Drawing.Point(0, 0)
        Me.ka3.Margin = New System.Windows.Forms.Padding(0)
        Me.ka3.Name = "ka3"
        Me.ka3.Size = New System.Drawing.Size(117, 17)
        Me.ka3.TabIndex = 21
        Me.ka3.TabStop = True
        Me.ka3.Text = "ka3"
        Me.ka3.UseVisualStyleBackColor = False
        '
        'ka2
        '
        Me.ka2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ka2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ka2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ka2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ka2.FlatAppearance.BorderSize = 0
        Me.ka2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ka2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ka2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ka2.Location = New System.Drawing.Point(0, 69)
        Me.ka2.Margin = New System.Windows.Forms.Padding(0)
        Me.ka2.Name = "ka2"
        Me.ka2.Size = New System.Drawing.Size(117, 17)
        Me.ka2.TabIndex = 20
        Me.ka2.TabStop = True
        Me.ka2.Text = "ka2"
        Me.ka2.UseVisualStyleBackColor = False
        '
        'ka0
        '
        Me.ka0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ka0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ka0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ka0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ka0.FlatAppearance.BorderSize = 0
        Me.ka0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ka0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ka0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ka0.Location = New System.Drawing.Point(0, 23)
        Me.ka0.Margin = New System.Windows.Forms.Padding(0)
        Me.ka0.Name = "ka0"
        Me.ka0.Size = New System.Drawing.Size(117, 17)
        Me.ka0.TabIndex = 18
        Me.ka0.TabStop = True
        Me.ka0.Text = "ka0"
        Me.ka0.UseVisualStyleBackColor = False
        '
        'ka1
        '
        Me.ka1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ka1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ka1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ka1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ka1.FlatAppearance.BorderSize = 0
        Me.ka1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ka1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ka1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ka1.Location = New System.Drawing.Point(0, 46)
        Me.ka1.Margin = New System.Windows.Forms.Padding(0)
        Me.ka1.Name = "ka1"
        Me.ka1.Size = New System.Drawing.Size(117, 17)
        Me.ka1.TabIndex = 19
        Me.ka1.TabStop = True
        Me.ka1.Text = "ka1"
        Me.ka1.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel1.Controls.Add(Me.gr2)
        Me.Panel1.Controls.Add(Me.gr0)
        Me.Panel1.Controls.Add(Me.gr1)
        Me.Panel1.Location = New System.Drawing.Point(280, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(117, 96)
        Me.Panel1.TabIndex = 88
        '
        'gr2
        '
        Me.gr2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gr2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.gr2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gr2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gr2.FlatAppearance.BorderSize = 0
        Me.gr2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gr2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.gr2.Location = New System.Drawing.Point(0, 66)
        Me.gr2.Margin = New System.Windows.Forms.Padding(0)
        Me.gr2.Name = "gr2"
        Me.gr2.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.gr2.Size = New System.Drawing.Size(117, 30)
        Me.gr2.TabIndex = 20
        Me.gr2.TabStop = True
        Me.gr2.Text = "gr2"
        Me.gr2.UseVisualStyleBackColor = False
        '
        'gr0
        '
        Me.gr0.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gr0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.gr0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gr0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gr0.FlatAppearance.BorderSize = 0
        Me.gr0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gr0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.gr0.Location = New System.Drawing.Point(0, 0)
        Me.gr0.Margin = New System.Windows.Forms.Padding(0)
        Me.gr0.Name = "gr0"
        Me.gr0.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.gr0.Size = New System.Drawing.Size(117, 30)
        Me.gr0.TabIndex = 18
        Me.gr0.TabStop = True
        Me.gr0.Text = "gr0"
        Me.gr0.UseVisualStyleBackColor = False
        '
        'gr1
        '
        Me.gr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.gr1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gr1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.gr1.FlatAppearance.BorderSize = 0
        Me.gr1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gr1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.gr1.Location = New System.Drawing.Point(0, 33)
        Me.gr1.Margin = New System.Windows.Forms.Padding(0)
        Me.gr1.Name = "gr1"
        Me.gr1.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.gr1.Size = New System.Drawing.Size(117, 30)
        Me.gr1.TabIndex = 19
        Me.gr1.TabStop = True
        Me.gr1.Text = "gr1"
        Me.gr1.UseVisualStyleBackColor = False
        '
        'Bild
        '
        Me.Bild.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bild.BackColor = System.Drawing.Color.White
        Me.Bild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Bild.ContextMenuStrip = Me.mnuBild
        Me.Bild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bild.Location = New System.Drawing.Point(9, 12)
        Me.Bild.Name = "Bild"
        Me.Bild.Size = New System.Drawing.Size(263, 204)
        Me.Bild.TabIndex = 81
        Me.Bild.TabStop = False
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
        'TextHöhe
        '
        Me.TextHöhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextHöhe.AutoSize = False
        Me.TextHöhe.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TextHöhe.Dock = System.Windows.Forms.DockStyle.None
        Me.TextHöhe.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextHöhe0, Me.TextHöhe1, Me.TextHöhe2, Me.TextHöhe3, Me.TextHöhe4, Me.TextHöhe5, Me.TextHöhe6, Me.TextHöhe7})
        Me.TextHöhe.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.TextHöhe.Location = New System.Drawing.Point(280, 223)
        Me.TextHöhe.Name = "TextHöhe"
        Me.TextHöhe.Size = New System.Drawing.Size(117, 98)
        Me.TextHöhe.TabIndex = 85
        '
        'TextHöhe0
        '
        Me.TextHöhe0.AutoSize = False
        Me.TextHöhe0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe0.DoubleClickEnabled = True
        Me.TextHöhe0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe0.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.TextHöhe0.Name = "TextHöhe0"
        Me.TextHöhe0.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe0.Tag = "0"
        Me.TextHöhe0.Text = "2,5"
        Me.TextHöhe0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe1
        '
        Me.TextHöhe1.AutoSize = False
        Me.TextHöhe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe1.DoubleClickEnabled = True
        Me.TextHöhe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TextHöhe1.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.TextHöhe1.Name = "TextHöhe1"
        Me.TextHöhe1.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe1.Tag = "1"
        Me.TextHöhe1.Text = "3,5"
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
        Me.TextHöhe2.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.TextHöhe2.Name = "TextHöhe2"
        Me.TextHöhe2.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe2.Tag = "2"
        Me.TextHöhe2.Text = "5"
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
        Me.TextHöhe3.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.TextHöhe3.Name = "TextHöhe3"
        Me.TextHöhe3.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe3.Tag = "3"
        Me.TextHöhe3.Text = "7"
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
        Me.TextHöhe4.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.TextHöhe4.Name = "TextHöhe4"
        Me.TextHöhe4.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe4.Tag = "4"
        Me.TextHöhe4.Text = "10"
        Me.TextHöhe4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TextHöhe5
        '
        Me.TextHöhe5.AutoSize = False
        Me.TextHöhe5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe5.DoubleClickEnabled = True
        Me.TextHöhe5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe5.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe5.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.TextHöhe5.Name = "TextHöhe5"
        Me.TextHöhe5.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe5.Tag = "5"
        Me.TextHöhe5.Text = "14"
        '
        'TextHöhe6
        '
        Me.TextHöhe6.AutoSize = False
        Me.TextHöhe6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe6.DoubleClickEnabled = True
        Me.TextHöhe6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe6.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe6.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.TextHöhe6.Name = "TextHöhe6"
        Me.TextHöhe6.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe6.Tag = "6"
        Me.TextHöhe6.Text = "20"
        '
        'TextHöhe7
        '
        Me.TextHöhe7.AutoSize = False
        Me.TextHöhe7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TextHöhe7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TextHöhe7.DoubleClickEnabled = True
        Me.TextHöhe7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextHöhe7.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.TextHöhe7.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.TextHöhe7.Name = "TextHöhe7"
        Me.TextHöhe7.Size = New System.Drawing.Size(40, 22)
        Me.TextHöhe7.Tag = "7"
        Me.TextHöhe7.Text = "30"
        '
        'Objektfang
        '
        Me.Objektfang.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Objektfang.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Objektfang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Objektfang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Objektfang.Location = New System.Drawing.Point(9, 253)
        Me.Objektfang.Margin = New System.Windows.Forms.Padding(0)
        Me.Objektfang.Name = "Objektfang"
        Me.Objektfang.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Objektfang.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Objektfang.Size = New System.Drawing.Size(240, 17)
        Me.Objektfang.TabIndex = 47
        Me.Objektfang.TabStop = False
        Me.Objektfang.Text = "Objektfang"
        Me.Objektfang.UseVisualStyleBackColor = False
        '
        'SkalierungButton
        '
        Me.SkalierungButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SkalierungButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SkalierungButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SkalierungButton.FlatAppearance.BorderSize = 0
        Me.SkalierungButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SkalierungButton.Location = New System.Drawing.Point(9, 299)
        Me.SkalierungButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SkalierungButton.Name = "SkalierungButton"
        Me.SkalierungButton.Size = New System.Drawing.Size(240, 24)
        Me.SkalierungButton.TabIndex = 46
        Me.SkalierungButton.UseVisualStyleBackColor = False
        '
        'FarbeAnpassen
        '
        Me.FarbeAnpassen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FarbeAnpassen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FarbeAnpassen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FarbeAnpassen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FarbeAnpassen.Location = New System.Drawing.Point(9, 276)
        Me.FarbeAnpassen.Margin = New System.Windows.Forms.Padding(0)
        Me.FarbeAnpassen.Name = "FarbeAnpassen"
        Me.FarbeAnpassen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FarbeAnpassen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FarbeAnpassen.Size = New System.Drawing.Size(240, 17)
        Me.FarbeAnpassen.TabIndex = 19
        Me.FarbeAnpassen.TabStop = False
        Me.FarbeAnpassen.Text = "FarbeAnpassen"
        Me.FarbeAnpassen.UseVisualStyleBackColor = False
        '
        'InfoBild
        '
        Me.InfoBild.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(258, 236)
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
        Me.mnuTS.Location = New System.Drawing.Point(0, 333)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(669, 25)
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
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'Kantensymbol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(669, 358)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Kantensymbol"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Kantensymbol"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.Bild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuBild.ResumeLayout(False)
        Me.TextHöhe.ResumeLayout(False)
        Me.TextHöhe.PerformLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
