<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sicherungen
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

    Private components As System.ComponentModel.IContainer
    Public TT As System.Windows.Forms.ToolTip

    Public WithEvents L1 As System.Windows.Forms.ComboBox
    Public WithEvents vZ As System.Windows.Forms.CheckBox
    Public WithEvents mM As System.Windows.Forms.CheckBox
    Public WithEvents FlWi As System.Windows.Forms.Label
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sicherungen))
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.mLG = New System.Windows.Forms.CheckBox()
        Me.mBo = New System.Windows.Forms.CheckBox()
        Me.L = New System.Windows.Forms.TreeView()
        Me.mnuBrowser = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTextUndBilder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuErweitern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReduzieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.Text_1 = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.AzPanel = New System.Windows.Forms.Panel()
        Me.AzFak_T = New System.Windows.Forms.Label()
        Me.AzFak = New System.Windows.Forms.ComboBox()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.FlWi = New System.Windows.Forms.Label()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        Me.AzGe_T = New System.Windows.Forms.Label()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Einfügen.SuspendLayout()
        Me.mnuBrowser.SuspendLayout()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AzPanel.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.SystemColors.AppWorkspace
        resources.ApplyResources(Me.SC1, "SC1")
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.Controls.Add(Me.Einfügen)
        Me.SC1.Panel1.Controls.Add(Me.mLG)
        Me.SC1.Panel1.Controls.Add(Me.mBo)
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.mM)
        Me.SC1.Panel1.Controls.Add(Me.vZ)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.Text_1)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
        Me.SC1.Panel2.Controls.Add(Me.AzPanel)
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        '
        'Einfügen
        '
        Me.Einfügen.Controls.Add(Me.aB2)
        Me.Einfügen.Controls.Add(Me.aB0)
        Me.Einfügen.Controls.Add(Me.aB1)
        resources.ApplyResources(Me.Einfügen, "Einfügen")
        Me.Einfügen.Name = "Einfügen"
        '
        'aB2
        '
        resources.ApplyResources(Me.aB2, "aB2")
        Me.aB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aB2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aB2.FlatAppearance.BorderSize = 0
        Me.aB2.Name = "aB2"
        Me.aB2.UseVisualStyleBackColor = False
        '
        'aB0
        '
        resources.ApplyResources(Me.aB0, "aB0")
        Me.aB0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aB0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aB0.FlatAppearance.BorderSize = 0
        Me.aB0.Name = "aB0"
        Me.aB0.UseVisualStyleBackColor = False
        '
        'aB1
        '
        resources.ApplyResources(Me.aB1, "aB1")
        Me.aB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.aB1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aB1.FlatAppearance.BorderSize = 0
        Me.aB1.Name = "aB1"
        Me.aB1.UseVisualStyleBackColor = False
        '
        'mLG
        '
        resources.ApplyResources(Me.mLG, "mLG")
        Me.mLG.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mLG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mLG.Name = "mLG"
        Me.mLG.TabStop = False
        Me.mLG.UseVisualStyleBackColor = False
        '
        'mBo
        '
        resources.ApplyResources(Me.mBo, "mBo")
        Me.mBo.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mBo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mBo.Name = "mBo"
        Me.mBo.TabStop = False
        Me.mBo.UseVisualStyleBackColor = False
        '
        'L
        '
        resources.ApplyResources(Me.L, "L")
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.ContextMenuStrip = Me.mnuBrowser
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.HideSelection = False
        Me.L.ItemHeight = 64
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Name = "L"
        Me.L.StateImageList = Me.ImagelistFürListe
        '
        'mnuBrowser
        '
        Me.mnuBrowser.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuText, Me.mnuTextUndBilder, Me.mnuSeparator1, Me.mnuErweitern, Me.mnuReduzieren})
        Me.mnuBrowser.Name = "mnuBrowser"
        resources.ApplyResources(Me.mnuBrowser, "mnuBrowser")
        '
        'mnuText
        '
        Me.mnuText.CheckOnClick = True
        Me.mnuText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuText.Name = "mnuText"
        resources.ApplyResources(Me.mnuText, "mnuText")
        '
        'mnuTextUndBilder
        '
        Me.mnuTextUndBilder.CheckOnClick = True
        Me.mnuTextUndBilder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTextUndBilder.Name = "mnuTextUndBilder"
        resources.ApplyResources(Me.mnuTextUndBilder, "mnuTextUndBilder")
        '
        'mnuSeparator1
        '
        Me.mnuSeparator1.Name = "mnuSeparator1"
        resources.ApplyResources(Me.mnuSeparator1, "mnuSeparator1")
        '
        'mnuErweitern
        '
        Me.mnuErweitern.Name = "mnuErweitern"
        resources.ApplyResources(Me.mnuErweitern, "mnuErweitern")
        '
        'mnuReduzieren
        '
        Me.mnuReduzieren.Name = "mnuReduzieren"
        resources.ApplyResources(Me.mnuReduzieren, "mnuReduzieren")
        '
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "00_DIN7980_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "01_DIN7980_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "02_DIN7980_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "03_DIN7980_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "04_DIN6797A_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "05_DIN6797J_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "06_DIN6797V_04.gif")
        '
        'mM
        '
        resources.ApplyResources(Me.mM, "mM")
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.Name = "mM"
        Me.mM.TabStop = False
        Me.mM.UseVisualStyleBackColor = False
        '
        'vZ
        '
        resources.ApplyResources(Me.vZ, "vZ")
        Me.vZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.vZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.vZ.Name = "vZ"
        Me.vZ.TabStop = False
        Me.vZ.UseVisualStyleBackColor = False
        '
        'L1
        '
        resources.ApplyResources(Me.L1, "L1")
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.Name = "L1"
        '
        'Text_1
        '
        resources.ApplyResources(Me.Text_1, "Text_1")
        Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Text_1.Name = "Text_1"
        '
        'L2
        '
        Me.L2.AllowUserToAddRows = False
        Me.L2.AllowUserToDeleteRows = False
        Me.L2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.L2.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.L2.BackgroundColor = System.Drawing.Color.White
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.L2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.L2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.L2.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.L2, "L2")
        Me.L2.EnableHeadersVisualStyles = False
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.ReadOnly = True
        Me.L2.RowHeadersVisible = False
        Me.L2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.L2.ShowCellErrors = False
        Me.L2.ShowCellToolTips = False
        Me.L2.ShowEditingIcon = False
        Me.L2.ShowRowErrors = False
        '
        'AzPanel
        '
        Me.AzPanel.Controls.Add(Me.AzGe_T)
        Me.AzPanel.Controls.Add(Me.AzFak_T)
        Me.AzPanel.Controls.Add(Me.AzFak)
        resources.ApplyResources(Me.AzPanel, "AzPanel")
        Me.AzPanel.Name = "AzPanel"
        '
        'AzFak_T
        '
        Me.AzFak_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AzFak_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.AzFak_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.AzFak_T, "AzFak_T")
        Me.AzFak_T.Name = "AzFak_T"
        '
        'AzFak
        '
        Me.AzFak.BackColor = System.Drawing.SystemColors.Window
        Me.AzFak.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AzFak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.AzFak, "AzFak")
        Me.AzFak.FormatString = "N0"
        Me.AzFak.FormattingEnabled = True
        Me.AzFak.Items.AddRange(New Object() {resources.GetString("AzFak.Items"), resources.GetString("AzFak.Items1"), resources.GetString("AzFak.Items2"), resources.GetString("AzFak.Items3"), resources.GetString("AzFak.Items4"), resources.GetString("AzFak.Items5"), resources.GetString("AzFak.Items6"), resources.GetString("AzFak.Items7"), resources.GetString("AzFak.Items8"), resources.GetString("AzFak.Items9"), resources.GetString("AzFak.Items10"), resources.GetString("AzFak.Items11"), resources.GetString("AzFak.Items12"), resources.GetString("AzFak.Items13"), resources.GetString("AzFak.Items14"), resources.GetString("AzFak.Items15"), resources.GetString("AzFak.Items16"), resources.GetString("AzFak.Items17"), resources.GetString("AzFak.Items18"), resources.GetString("AzFak.Items19"), resources.GetString("AzFak.Items20")})
        Me.AzFak.Name = "AzFak"
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.InfoBild, "InfoBild")
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.TabStop = False
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'FlWi
        '
        Me.FlWi.BackColor = System.Drawing.Color.Transparent
        Me.FlWi.Cursor = System.Windows.Forms.Cursors.Default
        Me.FlWi.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.FlWi, "FlWi")
        Me.FlWi.Name = "FlWi"
        '
        'mnuTS
        '
        resources.ApplyResources(Me.mnuTS, "mnuTS")
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsErw, Me.mnuTsFix, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK})
        Me.mnuTS.Name = "mnuTS"
        '
        'mnuTsErw
        '
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        resources.ApplyResources(Me.mnuTsErw, "mnuTsErw")
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsErw.Name = "mnuTsErw"
        '
        'mnuTsFix
        '
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        resources.ApplyResources(Me.mnuTsFix, "mnuTsFix")
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsFix.Name = "mnuTsFix"
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        resources.ApplyResources(Me.mnuTsAus, "mnuTsAus")
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsAus.Name = "mnuTsAus"
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        resources.ApplyResources(Me.mnuTsHilf, "mnuTsHilf")
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        resources.ApplyResources(Me.mnuTsMin, "mnuTsMin")
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsMin.Name = "mnuTsMin"
        '
        'mnuTsOK
        '
        Me.mnuTsOK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK.Image = My.Resources.Resources.mnuTsOK
        resources.ApplyResources(Me.mnuTsOK, "mnuTsOK")
        Me.mnuTsOK.Margin = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.mnuTsOK.Name = "mnuTsOK"
        '
        'AzGe_T
        '
        Me.AzGe_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AzGe_T.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.AzGe_T, "AzGe_T")
        Me.AzGe_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AzGe_T.Name = "AzGe_T"
        '
        'Sicherungen
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Controls.Add(Me.FlWi)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Sicherungen"
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Einfügen.ResumeLayout(False)
        Me.mnuBrowser.ResumeLayout(False)
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AzPanel.ResumeLayout(False)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents InfoBild As PictureBox
    Public WithEvents Text_1 As System.Windows.Forms.Label
    Friend WithEvents ImagelistFürListe As System.Windows.Forms.ImageList
    Friend WithEvents mnuBrowser As ContextMenuStrip
    Friend WithEvents mnuText As ToolStripMenuItem
    Friend WithEvents mnuTextUndBilder As ToolStripMenuItem
    Friend WithEvents L2 As DataGridView
    Friend WithEvents mnuErweitern As ToolStripMenuItem
    Friend WithEvents mnuReduzieren As ToolStripMenuItem
    Friend WithEvents mnuSeparator1 As ToolStripSeparator
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents L As TreeView
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents mnuTsOK As ToolStripButton
    Public WithEvents mBo As CheckBox
    Public WithEvents mLG As CheckBox
    Friend WithEvents Einfügen As Panel
    Public WithEvents aB2 As RadioButton
    Public WithEvents aB0 As RadioButton
    Public WithEvents aB1 As RadioButton
    Friend WithEvents AzPanel As Panel
    Public WithEvents AzFak_T As Label
    Friend WithEvents AzFak As ComboBox
    Public WithEvents AzGe_T As Label
End Class
