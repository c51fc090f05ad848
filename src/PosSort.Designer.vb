<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PosSort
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
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PosSort))
        Me.SC1 = New System.Windows.Forms.SplitContainer
        Me.PosAuto = New System.Windows.Forms.CheckBox
        Me.PosNrAnfang = New System.Windows.Forms.NumericUpDown
        Me.PosAuswahlAlle = New System.Windows.Forms.RadioButton
        Me.PosAuswahlEinzel = New System.Windows.Forms.RadioButton
        Me.SortWahl = New System.Windows.Forms.ToolStrip
        Me.SortWahl1 = New System.Windows.Forms.ToolStripButton
        Me.SortWahl2 = New System.Windows.Forms.ToolStripButton
        Me.SortWahl3 = New System.Windows.Forms.ToolStripButton
        Me.SortWahl4 = New System.Windows.Forms.ToolStripButton
        Me.PosNrAnfang_T = New System.Windows.Forms.Label
        Me.InfoBild = New System.Windows.Forms.PictureBox
        Me.DL = New System.Windows.Forms.DataGridView
        Me.SL_XY = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mnuTS = New System.Windows.Forms.ToolStrip
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton
        Me.mnuTsPos = New System.Windows.Forms.ToolStripButton
        Me.mnuTsStK = New System.Windows.Forms.ToolStripButton
        Me.mnuTsPosStkEig = New System.Windows.Forms.ToolStripButton
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.PosNrAnfang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SortWahl.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DL, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SC1.Panel1.Controls.Add(Me.PosAuto)
        Me.SC1.Panel1.Controls.Add(Me.PosNrAnfang)
        Me.SC1.Panel1.Controls.Add(Me.PosAuswahlAlle)
        Me.SC1.Panel1.Controls.Add(Me.PosAuswahlEinzel)
        Me.SC1.Panel1.Controls.Add(Me.SortWahl)
        Me.SC1.Panel1.Controls.Add(Me.PosNrAnfang_T)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.DL)
        Me.SC1.Size = New System.Drawing.Size(531, 161)
        Me.SC1.SplitterDistance = 320
        Me.SC1.SplitterWidth = 5
        Me.SC1.TabIndex = 76
        '
        'PosAuto
        '
        Me.PosAuto.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosAuto.BackColor = System.Drawing.Color.Transparent
        Me.PosAuto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosAuto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PosAuto.Location = New System.Drawing.Point(304, 93)
        Me.PosAuto.Margin = New System.Windows.Forms.Padding(0)
        Me.PosAuto.Name = "PosAuto"
        Me.PosAuto.Size = New System.Drawing.Size(16, 16)
        Me.PosAuto.TabIndex = 126
        Me.PosAuto.TabStop = False
        Me.PosAuto.UseVisualStyleBackColor = False
        '
        'PosNrAnfang
        '
        Me.PosNrAnfang.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosNrAnfang.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PosNrAnfang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosNrAnfang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PosNrAnfang.Location = New System.Drawing.Point(247, 93)
        Me.PosNrAnfang.Margin = New System.Windows.Forms.Padding(0)
        Me.PosNrAnfang.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.PosNrAnfang.Name = "PosNrAnfang"
        Me.PosNrAnfang.Size = New System.Drawing.Size(47, 16)
        Me.PosNrAnfang.TabIndex = 21
        Me.PosNrAnfang.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'PosAuswahlAlle
        '
        Me.PosAuswahlAlle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosAuswahlAlle.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PosAuswahlAlle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PosAuswahlAlle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosAuswahlAlle.FlatAppearance.BorderSize = 0
        Me.PosAuswahlAlle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PosAuswahlAlle.Location = New System.Drawing.Point(0, 140)
        Me.PosAuswahlAlle.Margin = New System.Windows.Forms.Padding(0)
        Me.PosAuswahlAlle.Name = "PosAuswahlAlle"
        Me.PosAuswahlAlle.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.PosAuswahlAlle.Size = New System.Drawing.Size(320, 18)
        Me.PosAuswahlAlle.TabIndex = 13
        Me.PosAuswahlAlle.Text = "PosAuswahlAlle"
        Me.PosAuswahlAlle.UseVisualStyleBackColor = False
        '
        'PosAuswahlEinzel
        '
        Me.PosAuswahlEinzel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosAuswahlEinzel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PosAuswahlEinzel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PosAuswahlEinzel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PosAuswahlEinzel.FlatAppearance.BorderSize = 0
        Me.PosAuswahlEinzel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PosAuswahlEinzel.Location = New System.Drawing.Point(0, 116)
        Me.PosAuswahlEinzel.Margin = New System.Windows.Forms.Padding(0)
        Me.PosAuswahlEinzel.Name = "PosAuswahlEinzel"
        Me.PosAuswahlEinzel.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.PosAuswahlEinzel.Size = New System.Drawing.Size(320, 18)
        Me.PosAuswahlEinzel.TabIndex = 14
        Me.PosAuswahlEinzel.Text = "PosAuswahlEinzel"
        Me.PosAuswahlEinzel.UseVisualStyleBackColor = False
        '
        'SortWahl
        '
        Me.SortWahl.AutoSize = False
        Me.SortWahl.BackColor = System.Drawing.Color.White
        Me.SortWahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.SortWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.SortWahl.ImageScalingSize = New System.Drawing.Size(80, 80)
        Me.SortWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SortWahl1, Me.SortWahl2, Me.SortWahl3, Me.SortWahl4})
        Me.SortWahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.SortWahl.Location = New System.Drawing.Point(0, 0)
        Me.SortWahl.Name = "SortWahl"
        Me.SortWahl.Padding = New System.Windows.Forms.Padding(0)
        Me.SortWahl.Size = New System.Drawing.Size(320, 74)
        Me.SortWahl.TabIndex = 3
        '
        'SortWahl1
        '
        Me.SortWahl1.AutoSize = False
        Me.SortWahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SortWahl1.DoubleClickEnabled = True
        Me.SortWahl1.Image = My.Resources.Resources.PosSort02
        Me.SortWahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.SortWahl1.Margin = New System.Windows.Forms.Padding(2)
        Me.SortWahl1.Name = "SortWahl1"
        Me.SortWahl1.Size = New System.Drawing.Size(70, 70)
        Me.SortWahl1.Tag = "1"
        Me.SortWahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SortWahl2
        '
        Me.SortWahl2.AutoSize = False
        Me.SortWahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SortWahl2.DoubleClickEnabled = True
        Me.SortWahl2.Image = My.Resources.Resources.PosSort01
        Me.SortWahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.SortWahl2.Margin = New System.Windows.Forms.Padding(2)
        Me.SortWahl2.Name = "SortWahl2"
        Me.SortWahl2.Size = New System.Drawing.Size(70, 70)
        Me.SortWahl2.Tag = "2"
        Me.SortWahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SortWahl3
        '
        Me.SortWahl3.AutoSize = False
        Me.SortWahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SortWahl3.DoubleClickEnabled = True
        Me.SortWahl3.Image = My.Resources.Resources.PosSort04
        Me.SortWahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.SortWahl3.Margin = New System.Windows.Forms.Padding(2)
        Me.SortWahl3.Name = "SortWahl3"
        Me.SortWahl3.Size = New System.Drawing.Size(70, 70)
        Me.SortWahl3.Tag = "3"
        Me.SortWahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SortWahl4
        '
        Me.SortWahl4.AutoSize = False
        Me.SortWahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SortWahl4.DoubleClickEnabled = True
        Me.SortWahl4.Image = My.Resources.Resources.PosSort03
        Me.SortWahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.SortWahl4.Margin = New System.Windows.Forms.Padding(2)
        Me.SortWahl4.Name = "SortWahl4"
        Me.SortWahl4.Size = New System.Drawing.Size(70, 70)
        Me.SortWahl4.Tag = "4"
        Me.SortWahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PosNrAnfang_T
        '
        Me.PosNrAnfang_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosNrAnfang_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PosNrAnfang_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.PosNrAnfang_T.Location = New System.Drawing.Point(0, 92)
        Me.PosNrAnfang_T.Margin = New System.Windows.Forms.Padding(5)
        Me.PosNrAnfang_T.Name = "PosNrAnfang_T"
        Me.PosNrAnfang_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PosNrAnfang_T.Size = New System.Drawing.Size(320, 18)
        Me.PosNrAnfang_T.TabIndex = 6
        Me.PosNrAnfang_T.Text = "PosNrAnfang_T"
        Me.PosNrAnfang_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(0, 0)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(206, 161)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 17
        Me.InfoBild.TabStop = False
        '
        'DL
        '
        Me.DL.AllowUserToAddRows = False
        Me.DL.AllowUserToDeleteRows = False
        Me.DL.AllowUserToOrderColumns = True
        Me.DL.AllowUserToResizeColumns = False
        Me.DL.AllowUserToResizeRows = False
        Me.DL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SL_XY})
        Me.DL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DL.Location = New System.Drawing.Point(0, 0)
        Me.DL.Name = "DL"
        Me.DL.RowHeadersVisible = False
        Me.DL.Size = New System.Drawing.Size(206, 161)
        Me.DL.TabIndex = 22
        Me.DL.Visible = False
        '
        'SL_XY
        '
        Me.SL_XY.HeaderText = "SL_XY"
        Me.SL_XY.Name = "SL_XY"
        Me.SL_XY.Width = 200
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK, Me.mnuTsPos, Me.mnuTsStK, Me.mnuTsPosStkEig})
        Me.mnuTS.Location = New System.Drawing.Point(0, 161)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(531, 25)
        Me.mnuTS.TabIndex = 77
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
        'mnuTsPos
        '
        Me.mnuTsPos.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPos.Image = My.Resources.Resources.mnuTsPos
        Me.mnuTsPos.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPos.Margin = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.mnuTsPos.Name = "mnuTsPos"
        Me.mnuTsPos.Size = New System.Drawing.Size(23, 25)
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
        'mnuTsPosStkEig
        '
        Me.mnuTsPosStkEig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsPosStkEig.Image = My.Resources.Resources.mnuTsPosStkEig
        Me.mnuTsPosStkEig.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsPosStkEig.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsPosStkEig.Name = "mnuTsPosStkEig"
        Me.mnuTsPosStkEig.Size = New System.Drawing.Size(23, 25)
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'PosSort
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 186)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PosSort"
        Me.Text = "PosSort"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.PosNrAnfang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SortWahl.ResumeLayout(False)
        Me.SortWahl.PerformLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents SortWahl As System.Windows.Forms.ToolStrip
    Friend WithEvents SortWahl2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SortWahl1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SortWahl4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SortWahl3 As System.Windows.Forms.ToolStripButton
    Public WithEvents PosAuswahlEinzel As System.Windows.Forms.RadioButton
    Public WithEvents PosAuswahlAlle As System.Windows.Forms.RadioButton
    Friend WithEvents PosNrAnfang As System.Windows.Forms.NumericUpDown
    Public WithEvents PosNrAnfang_T As System.Windows.Forms.Label
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents DL As System.Windows.Forms.DataGridView
    Public WithEvents mnuTsStK As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsPos As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsPosStkEig As System.Windows.Forms.ToolStripButton
    Friend WithEvents PosAuto As System.Windows.Forms.CheckBox
    Friend WithEvents SL_XY As DataGridViewTextBoxColumn
End Class
