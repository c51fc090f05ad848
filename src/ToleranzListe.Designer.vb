<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToleranzListe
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
      Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
      Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
      Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ToleranzListe))
      Me.L1 = New System.Windows.Forms.DataGridView()
      Me.mnuTS = New System.Windows.Forms.ToolStrip()
      Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
      Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
      Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
      Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
      Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
      Me.SC1 = New System.Windows.Forms.SplitContainer()
      Me.BzAn = New System.Windows.Forms.Label()
      Me.L2 = New System.Windows.Forms.ListView()
      Me.TT = New System.Windows.Forms.ToolTip(Me.components)
      CType(Me.L1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.mnuTS.SuspendLayout()
      CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SC1.Panel1.SuspendLayout()
      Me.SC1.Panel2.SuspendLayout()
      Me.SC1.SuspendLayout()
      Me.SuspendLayout()
      '
      'L1
      '
      Me.L1.AllowUserToAddRows = False
      Me.L1.AllowUserToDeleteRows = False
      Me.L1.AllowUserToResizeColumns = False
      Me.L1.AllowUserToResizeRows = False
      DataGridViewCellStyle2.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.L1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
      Me.L1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
      Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
      Me.L1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
      Me.L1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
      DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
      DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
      DataGridViewCellStyle3.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
      DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
      DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
      DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
      Me.L1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
      Me.L1.ColumnHeadersHeight = 25
      Me.L1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
      Me.L1.Cursor = System.Windows.Forms.Cursors.Arrow
      DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
      DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
      DataGridViewCellStyle4.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
      DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
      DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
      DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
      Me.L1.DefaultCellStyle = DataGridViewCellStyle4
      Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.L1.GridColor = System.Drawing.Color.Silver
      Me.L1.Location = New System.Drawing.Point(0, 0)
      Me.L1.Margin = New System.Windows.Forms.Padding(0)
      Me.L1.MultiSelect = False
      Me.L1.Name = "L1"
      Me.L1.ReadOnly = True
      Me.L1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
      DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
      DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
      DataGridViewCellStyle6.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
      DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
      DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
      DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
      Me.L1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
      Me.L1.RowHeadersVisible = False
      Me.L1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
      Me.L1.Size = New System.Drawing.Size(623, 404)
      Me.L1.TabIndex = 0
      Me.L1.TabStop = False
      '
      'mnuTS
      '
      Me.mnuTS.AutoSize = False
      Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
      Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
      Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
      Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin})
      Me.mnuTS.Location = New System.Drawing.Point(0, 404)
      Me.mnuTS.Name = "mnuTS"
      Me.mnuTS.Size = New System.Drawing.Size(795, 25)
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
      Me.SC1.Panel1.BackColor = System.Drawing.Color.White
      Me.SC1.Panel1.Controls.Add(Me.BzAn)
      Me.SC1.Panel1.Controls.Add(Me.L1)
      '
      'SC1.Panel2
      '
      Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
      Me.SC1.Panel2.Controls.Add(Me.L2)
      Me.SC1.Size = New System.Drawing.Size(795, 404)
      Me.SC1.SplitterDistance = 623
      Me.SC1.SplitterWidth = 5
      Me.SC1.TabIndex = 80
      '
      'BzAn
      '
      Me.BzAn.AutoSize = True
      Me.BzAn.BackColor = System.Drawing.SystemColors.Control
      Me.BzAn.Cursor = System.Windows.Forms.Cursors.Arrow
      Me.BzAn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
      Me.BzAn.Font = New System.Drawing.Font("Lucida Console", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.BzAn.ForeColor = System.Drawing.Color.Blue
      Me.BzAn.Location = New System.Drawing.Point(2, 3)
      Me.BzAn.Name = "BzAn"
      Me.BzAn.Size = New System.Drawing.Size(57, 19)
      Me.BzAn.TabIndex = 81
      Me.BzAn.Text = "BzAn"
      '
      'L2
      '
      Me.L2.Activation = System.Windows.Forms.ItemActivation.OneClick
      Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
      Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
      Me.L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.L2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
      Me.L2.HideSelection = False
      Me.L2.LabelWrap = False
      Me.L2.Location = New System.Drawing.Point(0, 0)
      Me.L2.Margin = New System.Windows.Forms.Padding(0)
      Me.L2.MultiSelect = False
      Me.L2.Name = "L2"
      Me.L2.ShowGroups = False
      Me.L2.Size = New System.Drawing.Size(167, 404)
      Me.L2.TabIndex = 30
      Me.L2.TileSize = New System.Drawing.Size(1, 1)
      Me.L2.UseCompatibleStateImageBehavior = False
      Me.L2.View = System.Windows.Forms.View.Tile
      '
      'TT
      '
      Me.TT.IsBalloon = True
      Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
      Me.TT.ToolTipTitle = "Info"
      '
      'ToleranzListe
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.White
      Me.ClientSize = New System.Drawing.Size(795, 429)
      Me.Controls.Add(Me.SC1)
      Me.Controls.Add(Me.mnuTS)
      Me.HelpButton = True
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "ToleranzListe"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
      Me.Text = "ToleranzListe"
      CType(Me.L1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.mnuTS.ResumeLayout(False)
      Me.mnuTS.PerformLayout()
      Me.SC1.Panel1.ResumeLayout(False)
      Me.SC1.Panel1.PerformLayout()
      Me.SC1.Panel2.ResumeLayout(False)
      CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.SC1.ResumeLayout(False)
      Me.ResumeLayout(False)

   End Sub
   Friend WithEvents L1 As System.Windows.Forms.DataGridView
   Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
   Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
   Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
   Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
   Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
   Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
   Public WithEvents SC1 As System.Windows.Forms.SplitContainer
   Friend WithEvents L2 As System.Windows.Forms.ListView
   Friend WithEvents BzAn As System.Windows.Forms.Label
   Public WithEvents TT As System.Windows.Forms.ToolTip
End Class
