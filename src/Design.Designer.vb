<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Design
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Design))
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOk = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFLächeKörperWahl = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFarbeSuchen = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.L = New System.Windows.Forms.DataGridView()
        Me.SpF = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.SpR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SpB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RGB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.SuchlisteLöschen = New System.Windows.Forms.Button()
        Me.StandardSetzenRALmK = New System.Windows.Forms.Button()
        Me.StandardSetzenRAL = New System.Windows.Forms.Button()
        Me.FilterEingabe = New System.Windows.Forms.TextBox()
        Me.FilterEinAus = New System.Windows.Forms.CheckBox()
        Me.Hell = New System.Windows.Forms.GroupBox()
        Me.HellW = New System.Windows.Forms.TrackBar()
        Me.Kon = New System.Windows.Forms.GroupBox()
        Me.KonW = New System.Windows.Forms.TrackBar()
        Me.Hinweis = New System.Windows.Forms.Label()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        CType(Me.L, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Hell.SuspendLayout()
        CType(Me.HellW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Kon.SuspendLayout()
        CType(Me.KonW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsMin, Me.mnuTsHilf, Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsOk, Me.mnuTsFLächeKörperWahl, Me.mnuTsFarbeSuchen})
        Me.mnuTS.Location = New System.Drawing.Point(0, 514)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(573, 25)
        Me.mnuTS.TabIndex = 72
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 21)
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
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 21)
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
        'mnuTsOk
        '
        Me.mnuTsOk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOk.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOk.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOk.Margin = New System.Windows.Forms.Padding(5, 2, 2, 2)
        Me.mnuTsOk.Name = "mnuTsOk"
        Me.mnuTsOk.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsFLächeKörperWahl
        '
        Me.mnuTsFLächeKörperWahl.Checked = True
        Me.mnuTsFLächeKörperWahl.CheckOnClick = True
        Me.mnuTsFLächeKörperWahl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuTsFLächeKörperWahl.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFLächeKörperWahl.Image = My.Resources.Resources.mnu_Körper
        Me.mnuTsFLächeKörperWahl.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFLächeKörperWahl.Margin = New System.Windows.Forms.Padding(5, 2, 2, 2)
        Me.mnuTsFLächeKörperWahl.Name = "mnuTsFLächeKörperWahl"
        Me.mnuTsFLächeKörperWahl.Size = New System.Drawing.Size(23, 21)
        '
        'mnuTsFarbeSuchen
        '
        Me.mnuTsFarbeSuchen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFarbeSuchen.Image = My.Resources.Resources.mnuTsVorschau
        Me.mnuTsFarbeSuchen.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFarbeSuchen.Name = "mnuTsFarbeSuchen"
        Me.mnuTsFarbeSuchen.Size = New System.Drawing.Size(23, 22)
        '
        'SC1
        '
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(0, 0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.PB)
        Me.SC1.Panel1.Controls.Add(Me.SuchlisteLöschen)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.Button1)
        Me.SC1.Panel2.Controls.Add(Me.StandardSetzenRALmK)
        Me.SC1.Panel2.Controls.Add(Me.StandardSetzenRAL)
        Me.SC1.Panel2.Controls.Add(Me.FilterEingabe)
        Me.SC1.Panel2.Controls.Add(Me.FilterEinAus)
        Me.SC1.Panel2.Controls.Add(Me.Hell)
        Me.SC1.Panel2.Controls.Add(Me.Kon)
        Me.SC1.Panel2.Controls.Add(Me.Hinweis)
        Me.SC1.Size = New System.Drawing.Size(573, 514)
        Me.SC1.SplitterDistance = 382
        Me.SC1.TabIndex = 75
        '
        'L
        '
        Me.L.AllowUserToAddRows = False
        Me.L.AllowUserToDeleteRows = False
        Me.L.AllowUserToResizeColumns = False
        Me.L.AllowUserToResizeRows = False
        Me.L.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.L.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.L.ColumnHeadersVisible = False
        Me.L.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SpF, Me.SpR, Me.SpB, Me.RGB})
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.L.GridColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.L.Location = New System.Drawing.Point(0, 0)
        Me.L.MultiSelect = False
        Me.L.Name = "L"
        Me.L.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.L.RowHeadersVisible = False
        Me.L.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L.Size = New System.Drawing.Size(382, 504)
        Me.L.TabIndex = 70
        '
        'SpF
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Blue
        Me.SpF.DefaultCellStyle = DataGridViewCellStyle2
        Me.SpF.FillWeight = 150.0!
        Me.SpF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SpF.Frozen = True
        Me.SpF.HeaderText = "SpF"
        Me.SpF.Name = "SpF"
        Me.SpF.ReadOnly = True
        Me.SpF.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SpF.Width = 150
        '
        'SpR
        '
        Me.SpR.FillWeight = 110.0!
        Me.SpR.HeaderText = "SpR"
        Me.SpR.Name = "SpR"
        Me.SpR.ReadOnly = True
        Me.SpR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SpR.Width = 110
        '
        'SpB
        '
        Me.SpB.FillWeight = 110.0!
        Me.SpB.HeaderText = "SpB"
        Me.SpB.Name = "SpB"
        Me.SpB.ReadOnly = True
        Me.SpB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.SpB.Width = 110
        '
        'RGB
        '
        Me.RGB.HeaderText = "RGB"
        Me.RGB.Name = "RGB"
        Me.RGB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RGB.Visible = False
        '
        'PB
        '
        Me.PB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB.Location = New System.Drawing.Point(0, 504)
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(382, 10)
        Me.PB.TabIndex = 73
        '
        'SuchlisteLöschen
        '
        Me.SuchlisteLöschen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SuchlisteLöschen.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SuchlisteLöschen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SuchlisteLöschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SuchlisteLöschen.Location = New System.Drawing.Point(15, 461)
        Me.SuchlisteLöschen.Name = "SuchlisteLöschen"
        Me.SuchlisteLöschen.Size = New System.Drawing.Size(352, 28)
        Me.SuchlisteLöschen.TabIndex = 74
        Me.SuchlisteLöschen.Text = "SuchlisteLöschen"
        Me.SuchlisteLöschen.UseVisualStyleBackColor = False
        Me.SuchlisteLöschen.Visible = False
        '
        'StandardSetzenRALmK
        '
        Me.StandardSetzenRALmK.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StandardSetzenRALmK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandardSetzenRALmK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StandardSetzenRALmK.Location = New System.Drawing.Point(14, 287)
        Me.StandardSetzenRALmK.Name = "StandardSetzenRALmK"
        Me.StandardSetzenRALmK.Size = New System.Drawing.Size(158, 38)
        Me.StandardSetzenRALmK.TabIndex = 33
        Me.StandardSetzenRALmK.Text = "StandardSetzenRALmK"
        Me.StandardSetzenRALmK.UseVisualStyleBackColor = True
        '
        'StandardSetzenRAL
        '
        Me.StandardSetzenRAL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StandardSetzenRAL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StandardSetzenRAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StandardSetzenRAL.Location = New System.Drawing.Point(15, 243)
        Me.StandardSetzenRAL.Name = "StandardSetzenRAL"
        Me.StandardSetzenRAL.Size = New System.Drawing.Size(157, 38)
        Me.StandardSetzenRAL.TabIndex = 31
        Me.StandardSetzenRAL.Text = "StandardSetzenRAL"
        Me.StandardSetzenRAL.UseVisualStyleBackColor = True
        '
        'FilterEingabe
        '
        Me.FilterEingabe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterEingabe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FilterEingabe.Location = New System.Drawing.Point(43, 214)
        Me.FilterEingabe.Name = "FilterEingabe"
        Me.FilterEingabe.Size = New System.Drawing.Size(120, 13)
        Me.FilterEingabe.TabIndex = 30
        '
        'FilterEinAus
        '
        Me.FilterEinAus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterEinAus.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FilterEinAus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FilterEinAus.Location = New System.Drawing.Point(14, 195)
        Me.FilterEinAus.Name = "FilterEinAus"
        Me.FilterEinAus.Padding = New System.Windows.Forms.Padding(8, 2, 2, 2)
        Me.FilterEinAus.Size = New System.Drawing.Size(158, 42)
        Me.FilterEinAus.TabIndex = 29
        Me.FilterEinAus.Text = "FilterEinAus"
        Me.FilterEinAus.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FilterEinAus.UseVisualStyleBackColor = False
        '
        'Hell
        '
        Me.Hell.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Hell.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Hell.Controls.Add(Me.HellW)
        Me.Hell.Location = New System.Drawing.Point(96, 333)
        Me.Hell.Name = "Hell"
        Me.Hell.Padding = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.Hell.Size = New System.Drawing.Size(76, 164)
        Me.Hell.TabIndex = 22
        Me.Hell.TabStop = False
        Me.Hell.Text = "Hell"
        '
        'HellW
        '
        Me.HellW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.HellW.AutoSize = False
        Me.HellW.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.HellW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HellW.LargeChange = 1
        Me.HellW.Location = New System.Drawing.Point(17, 19)
        Me.HellW.Minimum = -10
        Me.HellW.Name = "HellW"
        Me.HellW.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.HellW.Size = New System.Drawing.Size(42, 137)
        Me.HellW.TabIndex = 19
        Me.HellW.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Kon
        '
        Me.Kon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Kon.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Kon.Controls.Add(Me.KonW)
        Me.Kon.Location = New System.Drawing.Point(14, 333)
        Me.Kon.Name = "Kon"
        Me.Kon.Padding = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.Kon.Size = New System.Drawing.Size(76, 164)
        Me.Kon.TabIndex = 21
        Me.Kon.TabStop = False
        Me.Kon.Text = "Kon"
        '
        'KonW
        '
        Me.KonW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.KonW.AutoSize = False
        Me.KonW.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.KonW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.KonW.LargeChange = 1
        Me.KonW.Location = New System.Drawing.Point(17, 19)
        Me.KonW.Minimum = -10
        Me.KonW.Name = "KonW"
        Me.KonW.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.KonW.Size = New System.Drawing.Size(42, 137)
        Me.KonW.TabIndex = 19
        Me.KonW.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Hinweis
        '
        Me.Hinweis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Hinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Hinweis.Location = New System.Drawing.Point(2, 0)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Size = New System.Drawing.Size(185, 192)
        Me.Hinweis.TabIndex = 32
        Me.Hinweis.Text = "Hinweis"
        '
        'TT
        '
        Me.TT.IsBalloon = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(34, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(129, 23)
        Me.Button1.TabIndex = 34
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Design
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 539)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Design"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Design"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        Me.SC1.Panel2.PerformLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        CType(Me.L, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Hell.ResumeLayout(False)
        CType(Me.HellW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Kon.ResumeLayout(False)
        CType(Me.KonW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsOk As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents L As System.Windows.Forms.DataGridView
    Friend WithEvents mnuTsFLächeKörperWahl As System.Windows.Forms.ToolStripButton
    Friend WithEvents Hell As System.Windows.Forms.GroupBox
    Friend WithEvents HellW As System.Windows.Forms.TrackBar
    Friend WithEvents Kon As System.Windows.Forms.GroupBox
    Friend WithEvents KonW As System.Windows.Forms.TrackBar
    Friend WithEvents FilterEingabe As System.Windows.Forms.TextBox
    Friend WithEvents FilterEinAus As System.Windows.Forms.CheckBox
    Friend WithEvents StandardSetzenRAL As System.Windows.Forms.Button
    Friend WithEvents Hinweis As System.Windows.Forms.Label
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents StandardSetzenRALmK As System.Windows.Forms.Button
    Friend WithEvents mnuTsFarbeSuchen As ToolStripButton
    Friend WithEvents SuchlisteLöschen As Button
    Friend WithEvents SpF As DataGridViewButtonColumn
    Friend WithEvents SpR As DataGridViewTextBoxColumn
    Friend WithEvents SpB As DataGridViewTextBoxColumn
    Friend WithEvents RGB As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
End Class
