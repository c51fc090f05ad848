<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BemTxtBearbeitung
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BemTxtBearbeitung))
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsTol = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.prüfen = New System.Windows.Forms.CheckBox()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl7 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl8 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl9 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl10 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl11 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl12 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl13 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl14 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl15 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl16 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl17 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl18 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl19 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl20 = New System.Windows.Forms.ToolStripButton()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Wahl.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK, Me.mnuTsTol})
        Me.mnuTS.Location = New System.Drawing.Point(0, 296)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(276, 25)
        Me.mnuTS.TabIndex = 76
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
        Me.mnuTsErw.Visible = False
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
        'mnuTsTol
        '
        Me.mnuTsTol.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsTol.Image = My.Resources.Resources.mnuTol
        Me.mnuTsTol.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsTol.Margin = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.mnuTsTol.Name = "mnuTsTol"
        Me.mnuTsTol.Size = New System.Drawing.Size(23, 25)
        Me.mnuTsTol.Text = "OK"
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
        Me.SC1.Panel1.BackColor = System.Drawing.Color.White
        Me.SC1.Panel1.Controls.Add(Me.prüfen)
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Padding = New System.Windows.Forms.Padding(5)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel2Collapsed = True
        Me.SC1.Size = New System.Drawing.Size(276, 296)
        Me.SC1.SplitterDistance = 229
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 80
        '
        'prüfen
        '
        Me.prüfen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prüfen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.prüfen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.prüfen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.prüfen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.prüfen.Location = New System.Drawing.Point(8, 264)
        Me.prüfen.Name = "prüfen"
        Me.prüfen.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.prüfen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.prüfen.Size = New System.Drawing.Size(260, 23)
        Me.prüfen.TabIndex = 15
        Me.prüfen.Text = "prüfen"
        Me.prüfen.UseVisualStyleBackColor = False
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.White
        Me.Wahl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(52, 39)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6, Me.Wahl7, Me.Wahl8, Me.Wahl9, Me.Wahl10, Me.Wahl11, Me.Wahl12, Me.Wahl13, Me.Wahl14, Me.Wahl15, Me.Wahl16, Me.Wahl17, Me.Wahl18, Me.Wahl19, Me.Wahl20})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(5, 5)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(3)
        Me.Wahl.Size = New System.Drawing.Size(266, 286)
        Me.Wahl.TabIndex = 0
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Bem_M
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(65, 50)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.Bem_G
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(65, 50)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.Bem_PG
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(65, 50)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Bem_D
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(65, 50)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Bem_PM
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(65, 50)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Resources.Bem_Qu
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(65, 50)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl7
        '
        Me.Wahl7.AutoSize = False
        Me.Wahl7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl7.DoubleClickEnabled = True
        Me.Wahl7.Image = My.Resources.Resources.Bem_x45
        Me.Wahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl7.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl7.Name = "Wahl7"
        Me.Wahl7.Size = New System.Drawing.Size(65, 50)
        Me.Wahl7.Tag = "7"
        Me.Wahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl8
        '
        Me.Wahl8.AutoSize = False
        Me.Wahl8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl8.DoubleClickEnabled = True
        Me.Wahl8.Image = My.Resources.Resources.Bem_Gr
        Me.Wahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl8.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl8.Name = "Wahl8"
        Me.Wahl8.Size = New System.Drawing.Size(65, 50)
        Me.Wahl8.Tag = "8"
        Me.Wahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl9
        '
        Me.Wahl9.AutoSize = False
        Me.Wahl9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl9.DoubleClickEnabled = True
        Me.Wahl9.Image = My.Resources.Resources.Bem_KL
        Me.Wahl9.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl9.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl9.Name = "Wahl9"
        Me.Wahl9.Size = New System.Drawing.Size(65, 50)
        Me.Wahl9.Tag = "9"
        Me.Wahl9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl10
        '
        Me.Wahl10.AutoSize = False
        Me.Wahl10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl10.DoubleClickEnabled = True
        Me.Wahl10.Image = My.Resources.Resources.Bem_Um
        Me.Wahl10.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl10.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl10.Name = "Wahl10"
        Me.Wahl10.Size = New System.Drawing.Size(65, 50)
        Me.Wahl10.Tag = "10"
        Me.Wahl10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl11
        '
        Me.Wahl11.AutoSize = False
        Me.Wahl11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl11.DoubleClickEnabled = True
        Me.Wahl11.Image = My.Resources.Resources.Bem_Un
        Me.Wahl11.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl11.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl11.Name = "Wahl11"
        Me.Wahl11.Size = New System.Drawing.Size(65, 50)
        Me.Wahl11.Tag = "11"
        Me.Wahl11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl12
        '
        Me.Wahl12.AutoSize = False
        Me.Wahl12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl12.DoubleClickEnabled = True
        Me.Wahl12.Image = My.Resources.Resources.Bem_Ue
        Me.Wahl12.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl12.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl12.Name = "Wahl12"
        Me.Wahl12.Size = New System.Drawing.Size(65, 50)
        Me.Wahl12.Tag = "12"
        Me.Wahl12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl13
        '
        Me.Wahl13.AutoSize = False
        Me.Wahl13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl13.DoubleClickEnabled = True
        Me.Wahl13.Image = My.Resources.Resources.Bem_ST
        Me.Wahl13.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl13.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl13.Name = "Wahl13"
        Me.Wahl13.Size = New System.Drawing.Size(65, 50)
        Me.Wahl13.Tag = "13"
        Me.Wahl13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl14
        '
        Me.Wahl14.AutoSize = False
        Me.Wahl14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl14.DoubleClickEnabled = True
        Me.Wahl14.Image = My.Resources.Resources.Bem_G0
        Me.Wahl14.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl14.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl14.Name = "Wahl14"
        Me.Wahl14.Size = New System.Drawing.Size(65, 50)
        Me.Wahl14.Tag = "14"
        Me.Wahl14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl15
        '
        Me.Wahl15.AutoSize = False
        Me.Wahl15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl15.DoubleClickEnabled = True
        Me.Wahl15.Image = My.Resources.Resources.Bem_G1
        Me.Wahl15.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl15.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl15.Name = "Wahl15"
        Me.Wahl15.Size = New System.Drawing.Size(65, 50)
        Me.Wahl15.Tag = "15"
        Me.Wahl15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl16
        '
        Me.Wahl16.AutoSize = False
        Me.Wahl16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl16.DoubleClickEnabled = True
        Me.Wahl16.Image = My.Resources.Resources.Bem_G2
        Me.Wahl16.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl16.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl16.Name = "Wahl16"
        Me.Wahl16.Size = New System.Drawing.Size(65, 50)
        Me.Wahl16.Tag = "16"
        Me.Wahl16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl17
        '
        Me.Wahl17.AutoSize = False
        Me.Wahl17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl17.DoubleClickEnabled = True
        Me.Wahl17.Image = My.Resources.Resources.Bem_T0
        Me.Wahl17.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl17.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl17.Name = "Wahl17"
        Me.Wahl17.Size = New System.Drawing.Size(65, 50)
        Me.Wahl17.Tag = "17"
        Me.Wahl17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl18
        '
        Me.Wahl18.AutoSize = False
        Me.Wahl18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl18.DoubleClickEnabled = True
        Me.Wahl18.Image = My.Resources.Resources.Bem_T1
        Me.Wahl18.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl18.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl18.Name = "Wahl18"
        Me.Wahl18.Size = New System.Drawing.Size(65, 50)
        Me.Wahl18.Tag = "18"
        Me.Wahl18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl19
        '
        Me.Wahl19.AutoSize = False
        Me.Wahl19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl19.DoubleClickEnabled = True
        Me.Wahl19.Image = My.Resources.Resources.Bem_T2
        Me.Wahl19.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl19.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl19.Name = "Wahl19"
        Me.Wahl19.Size = New System.Drawing.Size(65, 50)
        Me.Wahl19.Tag = "19"
        Me.Wahl19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl20
        '
        Me.Wahl20.AutoSize = False
        Me.Wahl20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl20.DoubleClickEnabled = True
        Me.Wahl20.Image = My.Resources.Resources.Bem_T3
        Me.Wahl20.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl20.Margin = New System.Windows.Forms.Padding(0)
        Me.Wahl20.Name = "Wahl20"
        Me.Wahl20.Size = New System.Drawing.Size(65, 50)
        Me.Wahl20.Tag = "20"
        Me.Wahl20.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'BemTxtBearbeitung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(276, 321)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BemTxtBearbeitung"
        Me.Text = "BemTxtBearbeitung"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents Wahl As System.Windows.Forms.ToolStrip
    Public WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl7 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl9 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl10 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl11 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl6 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl12 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl8 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl5 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl13 As System.Windows.Forms.ToolStripButton
    Public WithEvents prüfen As System.Windows.Forms.CheckBox
    Public WithEvents Wahl18 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl19 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl20 As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsTol As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl14 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl15 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl16 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl17 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
End Class
