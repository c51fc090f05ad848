<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnlineBibliothek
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OnlineBibliothek))
        Me.W1 = New System.Windows.Forms.RadioButton()
        Me.W2 = New System.Windows.Forms.RadioButton()
        Me.L = New System.Windows.Forms.TreeView()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.HGF_S = New System.Windows.Forms.RadioButton()
        Me.HGF_G = New System.Windows.Forms.RadioButton()
        Me.HGF_W = New System.Windows.Forms.RadioButton()
        Me.HGT_T = New System.Windows.Forms.Label()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.AL = New System.Windows.Forms.Button()
        Me.AW = New System.Windows.Forms.Button()
        Me.OnlineStatus = New System.Windows.Forms.Label()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuPB = New System.Windows.Forms.ToolStripProgressBar()
        Me.OnlineAnzeige = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OnlineTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog3 = New System.Windows.Forms.ColorDialog()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'W1
        '
        Me.W1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W1.Location = New System.Drawing.Point(11, 12)
        Me.W1.Name = "W1"
        Me.W1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W1.Size = New System.Drawing.Size(334, 17)
        Me.W1.TabIndex = 68
        Me.W1.TabStop = True
        Me.W1.Text = "W1"
        Me.W1.UseVisualStyleBackColor = False
        '
        'W2
        '
        Me.W2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.W2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.W2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.W2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.W2.Location = New System.Drawing.Point(12, 38)
        Me.W2.Name = "W2"
        Me.W2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.W2.Size = New System.Drawing.Size(333, 17)
        Me.W2.TabIndex = 69
        Me.W2.TabStop = True
        Me.W2.Text = "W2"
        Me.W2.UseVisualStyleBackColor = False
        '
        'L
        '
        Me.L.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.CheckBoxes = True
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.HotTracking = True
        Me.L.Location = New System.Drawing.Point(6, 6)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(276, 387)
        Me.L.TabIndex = 72
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Margin = New System.Windows.Forms.Padding(6)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Panel2)
        Me.SC1.Panel1.Controls.Add(Me.Panel3)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.AL)
        Me.SC1.Panel2.Controls.Add(Me.AW)
        Me.SC1.Panel2.Controls.Add(Me.L)
        Me.SC1.Size = New System.Drawing.Size(644, 457)
        Me.SC1.SplitterDistance = 350
        Me.SC1.TabIndex = 73
        Me.SC1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.HGF_S)
        Me.Panel2.Controls.Add(Me.HGF_G)
        Me.Panel2.Controls.Add(Me.HGF_W)
        Me.Panel2.Controls.Add(Me.HGT_T)
        Me.Panel2.Controls.Add(Me.InfoBild)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 390)
        Me.Panel2.TabIndex = 78
        '
        'HGF_S
        '
        Me.HGF_S.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HGF_S.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HGF_S.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HGF_S.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HGF_S.Location = New System.Drawing.Point(278, 370)
        Me.HGF_S.Name = "HGF_S"
        Me.HGF_S.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.HGF_S.Size = New System.Drawing.Size(70, 20)
        Me.HGF_S.TabIndex = 77
        Me.HGF_S.TabStop = True
        Me.HGF_S.Text = "HGF_S"
        Me.HGF_S.UseVisualStyleBackColor = False
        '
        'HGF_G
        '
        Me.HGF_G.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HGF_G.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HGF_G.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HGF_G.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HGF_G.Location = New System.Drawing.Point(210, 370)
        Me.HGF_G.Name = "HGF_G"
        Me.HGF_G.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.HGF_G.Size = New System.Drawing.Size(60, 20)
        Me.HGF_G.TabIndex = 76
        Me.HGF_G.TabStop = True
        Me.HGF_G.Text = "HGF_G"
        Me.HGF_G.UseVisualStyleBackColor = False
        '
        'HGF_W
        '
        Me.HGF_W.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HGF_W.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HGF_W.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HGF_W.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HGF_W.Location = New System.Drawing.Point(142, 370)
        Me.HGF_W.Name = "HGF_W"
        Me.HGF_W.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.HGF_W.Size = New System.Drawing.Size(60, 20)
        Me.HGF_W.TabIndex = 75
        Me.HGF_W.TabStop = True
        Me.HGF_W.Text = "HGF_W"
        Me.HGF_W.UseVisualStyleBackColor = False
        '
        'HGT_T
        '
        Me.HGT_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.HGT_T.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.HGT_T.Location = New System.Drawing.Point(0, 370)
        Me.HGT_T.Name = "HGT_T"
        Me.HGT_T.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.HGT_T.Size = New System.Drawing.Size(350, 20)
        Me.HGT_T.TabIndex = 74
        Me.HGT_T.Text = "HGT_T"
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.InfoBild.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.Size = New System.Drawing.Size(350, 390)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 71
        Me.InfoBild.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.W1)
        Me.Panel3.Controls.Add(Me.W2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 390)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(350, 67)
        Me.Panel3.TabIndex = 79
        '
        'AL
        '
        Me.AL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AL.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AL.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.AL.Location = New System.Drawing.Point(6, 428)
        Me.AL.Name = "AL"
        Me.AL.Size = New System.Drawing.Size(276, 23)
        Me.AL.TabIndex = 74
        Me.AL.TabStop = False
        Me.AL.Text = "AL"
        Me.AL.UseVisualStyleBackColor = False
        '
        'AW
        '
        Me.AW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AW.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AW.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AW.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.AW.Location = New System.Drawing.Point(6, 402)
        Me.AW.Name = "AW"
        Me.AW.Size = New System.Drawing.Size(276, 23)
        Me.AW.TabIndex = 73
        Me.AW.TabStop = False
        Me.AW.Text = "AW"
        Me.AW.UseVisualStyleBackColor = False
        '
        'OnlineStatus
        '
        Me.OnlineStatus.BackColor = System.Drawing.Color.Transparent
        Me.OnlineStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OnlineStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OnlineStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OnlineStatus.ForeColor = System.Drawing.Color.Red
        Me.OnlineStatus.Location = New System.Drawing.Point(0, 0)
        Me.OnlineStatus.Name = "OnlineStatus"
        Me.OnlineStatus.Size = New System.Drawing.Size(644, 497)
        Me.OnlineStatus.TabIndex = 0
        Me.OnlineStatus.Text = "OnlineStatus"
        Me.OnlineStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ShowAlways = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsOK1, Me.mnuPB, Me.OnlineAnzeige})
        Me.mnuTS.Location = New System.Drawing.Point(0, 457)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(644, 40)
        Me.mnuTS.TabIndex = 75
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = CType(resources.GetObject("mnuTsAus.Image"), System.Drawing.Image)
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(2, 15, 2, 2)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 23)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = CType(resources.GetObject("mnuTsHilf.Image"), System.Drawing.Image)
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(2, 15, 2, 2)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 23)
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.AutoSize = False
        Me.mnuTsOK1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mnuTsOK1.Image = CType(resources.GetObject("mnuTsOK1.Image"), System.Drawing.Image)
        Me.mnuTsOK1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuTsOK1.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK1.Margin = New System.Windows.Forms.Padding(10, 2, 2, 2)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        Me.mnuTsOK1.Size = New System.Drawing.Size(320, 21)
        '
        'mnuPB
        '
        Me.mnuPB.AutoSize = False
        Me.mnuPB.Margin = New System.Windows.Forms.Padding(10)
        Me.mnuPB.Name = "mnuPB"
        Me.mnuPB.Size = New System.Drawing.Size(50, 10)
        Me.mnuPB.Step = 1
        Me.mnuPB.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.mnuPB.Visible = False
        '
        'OnlineAnzeige
        '
        Me.OnlineAnzeige.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OnlineAnzeige.Image = My.Resources.Resources.online_OFF
        Me.OnlineAnzeige.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OnlineAnzeige.Name = "OnlineAnzeige"
        Me.OnlineAnzeige.Size = New System.Drawing.Size(23, 37)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 456)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(644, 1)
        Me.Panel1.TabIndex = 76
        '
        'OnlineTimer
        '
        Me.OnlineTimer.Interval = 5000
        '
        'OnlineBibliothek
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.online_Hintergrund
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(644, 497)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Controls.Add(Me.OnlineStatus)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OnlineBibliothek"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "OnlineBibliothek"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents W1 As RadioButton
    Friend WithEvents W2 As RadioButton
    Friend WithEvents InfoBild As PictureBox
    Friend WithEvents L As TreeView
    Friend WithEvents SC1 As SplitContainer
    Friend WithEvents AL As Button
    Friend WithEvents AW As Button
    Public WithEvents TT As ToolTip
    Public WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsOK1 As ToolStripButton
    Friend WithEvents mnuPB As ToolStripProgressBar
    Friend WithEvents Panel1 As Panel
    Friend WithEvents OnlineStatus As Label
    Friend WithEvents OnlineAnzeige As ToolStripButton
    Friend WithEvents OnlineTimer As Timer
    Friend WithEvents HGF_S As RadioButton
    Friend WithEvents HGF_G As RadioButton
    Friend WithEvents HGF_W As RadioButton
    Friend WithEvents HGT_T As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents ColorDialog2 As ColorDialog
    Friend WithEvents ColorDialog3 As ColorDialog
End Class
