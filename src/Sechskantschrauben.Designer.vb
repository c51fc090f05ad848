<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sechskantschrauben
#Region "Vom Windows Form Designer generierter Code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()
	End Sub
	'Das Formular überschreibt den Löschvorgang der Basisklasse und führt Bereinigungen durch.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents L3 As System.Windows.Forms.ComboBox
    Public WithEvents L1 As System.Windows.Forms.ComboBox
    Public WithEvents Text_3 As System.Windows.Forms.Label
    Public WithEvents Text_1 As System.Windows.Forms.Label
    Friend WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents mG As System.Windows.Forms.CheckBox
    Public WithEvents vZ As System.Windows.Forms.CheckBox
    Public WithEvents mM As System.Windows.Forms.CheckBox
    Friend WithEvents L2 As System.Windows.Forms.DataGridView
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents mnuBrowser As ContextMenuStrip
    Friend WithEvents mnuText As ToolStripMenuItem
    Friend WithEvents mnuTextUndBilder As ToolStripMenuItem
    Friend WithEvents mnuSeparator1 As ToolStripSeparator
    Friend WithEvents mnuErweitern As ToolStripMenuItem
    Friend WithEvents mnuReduzieren As ToolStripMenuItem
    Friend WithEvents ImagelistFürListe As System.Windows.Forms.ImageList
    Friend WithEvents L As System.Windows.Forms.TreeView
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents Einfügen As Panel
    Public WithEvents aB2 As RadioButton
    Public WithEvents aB0 As RadioButton
    Public WithEvents aB1 As RadioButton
#End Region
    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sechskantschrauben))
        Me.L3 = New System.Windows.Forms.ComboBox()
        Me.L1 = New System.Windows.Forms.ComboBox()
        Me.Text_3 = New System.Windows.Forms.Label()
        Me.Text_1 = New System.Windows.Forms.Label()
        Me.mG = New System.Windows.Forms.CheckBox()
        Me.vZ = New System.Windows.Forms.CheckBox()
        Me.mM = New System.Windows.Forms.CheckBox()
        Me.L2 = New System.Windows.Forms.DataGridView()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.L = New System.Windows.Forms.TreeView()
        Me.mnuBrowser = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTextUndBilder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuErweitern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReduzieren = New System.Windows.Forms.ToolStripMenuItem()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Einfügen = New System.Windows.Forms.Panel()
        Me.aB2 = New System.Windows.Forms.RadioButton()
        Me.aB0 = New System.Windows.Forms.RadioButton()
        Me.aB1 = New System.Windows.Forms.RadioButton()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.ImagelistFürListe = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK = New System.Windows.Forms.ToolStripButton()
        CType(Me.L2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuBrowser.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Einfügen.SuspendLayout()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'L3
        '
        resources.ApplyResources(Me.L3, "L3")
        Me.L3.BackColor = System.Drawing.SystemColors.Window
        Me.L3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L3.Name = "L3"
        '
        'L1
        '
        resources.ApplyResources(Me.L1, "L1")
        Me.L1.BackColor = System.Drawing.SystemColors.Window
        Me.L1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.L1.Name = "L1"
        '
        'Text_3
        '
        resources.ApplyResources(Me.Text_3, "Text_3")
        Me.Text_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_3.Name = "Text_3"
        '
        'Text_1
        '
        resources.ApplyResources(Me.Text_1, "Text_1")
        Me.Text_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Text_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Text_1.Name = "Text_1"
        '
        'mG
        '
        resources.ApplyResources(Me.mG, "mG")
        Me.mG.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mG.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mG.Name = "mG"
        Me.mG.TabStop = False
        Me.mG.UseVisualStyleBackColor = False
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
        'mM
        '
        resources.ApplyResources(Me.mM, "mM")
        Me.mM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.mM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.mM.Name = "mM"
        Me.mM.TabStop = False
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
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'L
        '
        resources.ApplyResources(Me.L, "L")
        Me.L.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L.ContextMenuStrip = Me.mnuBrowser
        Me.L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L.HideSelection = False
        Me.L.ItemHeight = 50
        Me.L.LineColor = System.Drawing.Color.Silver
        Me.L.Name = "L"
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
        Me.SC1.Panel1.Controls.Add(Me.L)
        Me.SC1.Panel1.Controls.Add(Me.mM)
        Me.SC1.Panel1.Controls.Add(Me.mG)
        Me.SC1.Panel1.Controls.Add(Me.vZ)
        Me.SC1.Panel1.Controls.Add(Me.L1)
        Me.SC1.Panel1.Controls.Add(Me.L3)
        Me.SC1.Panel1.Controls.Add(Me.Text_1)
        Me.SC1.Panel1.Controls.Add(Me.Text_3)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.L2)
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
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.InfoBild, "InfoBild")
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.TabStop = False
        '
        'ImagelistFürListe
        '
        Me.ImagelistFürListe.ImageStream = CType(resources.GetObject("ImagelistFürListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImagelistFürListe.TransparentColor = System.Drawing.Color.Transparent
        Me.ImagelistFürListe.Images.SetKeyName(0, "01_Sechskantschrauben4014_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(1, "02_Sechskantschrauben4014_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(2, "03_Sechskantschrauben4014_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(3, "04_Sechskantschrauben4014_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(4, "05_Sechskantschrauben4014_05.gif")
        Me.ImagelistFürListe.Images.SetKeyName(5, "06_Sechskantschrauben4014_06.gif")
        Me.ImagelistFürListe.Images.SetKeyName(6, "07_Sechskantschrauben4017_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(7, "08_Sechskantschrauben4017_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(8, "09_Sechskantschrauben4017_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(9, "10_Sechskantschrauben4017_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(10, "11_Sechskantschrauben4017_05.gif")
        Me.ImagelistFürListe.Images.SetKeyName(11, "12_Sechskantschrauben4017_06.gif")
        Me.ImagelistFürListe.Images.SetKeyName(12, "13_Sechskantschrauben7417_01.gif")
        Me.ImagelistFürListe.Images.SetKeyName(13, "14_Sechskantschrauben7417_02.gif")
        Me.ImagelistFürListe.Images.SetKeyName(14, "15_Sechskantschrauben7417_03.gif")
        Me.ImagelistFürListe.Images.SetKeyName(15, "16_Sechskantschrauben7417_04.gif")
        Me.ImagelistFürListe.Images.SetKeyName(16, "17_Sechskantschrauben7417_05.gif")
        Me.ImagelistFürListe.Images.SetKeyName(17, "18_Sechskantschrauben7417_06.gif")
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
        'Sechskantschrauben
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Sechskantschrauben"
        CType(Me.L2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuBrowser.ResumeLayout(False)
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Einfügen.ResumeLayout(False)
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
