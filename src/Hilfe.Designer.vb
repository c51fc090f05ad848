<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Hilfe
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    Public TT As System.Windows.Forms.ToolTip
    Public WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hilfe))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuHome = New System.Windows.Forms.ToolStripButton()
        Me.mnuZurück = New System.Windows.Forms.ToolStripButton()
        Me.mnuVor = New System.Windows.Forms.ToolStripButton()
        Me.mnuDrucken = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'WebBrowser
        '
        Me.WebBrowser.AllowWebBrowserDrop = False
        Me.WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser.Location = New System.Drawing.Point(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.Size = New System.Drawing.Size(723, 403)
        Me.WebBrowser.TabIndex = 0
        Me.WebBrowser.TabStop = False
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHome, Me.mnuZurück, Me.mnuVor, Me.mnuDrucken, Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin})
        Me.mnuTS.Location = New System.Drawing.Point(20, 423)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Size = New System.Drawing.Size(723, 25)
        Me.mnuTS.TabIndex = 75
        '
        'mnuHome
        '
        Me.mnuHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuHome.Image = My.Resources.Resources.Hilfe_Home
        Me.mnuHome.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuHome.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuHome.Name = "mnuHome"
        Me.mnuHome.Size = New System.Drawing.Size(23, 21)
        Me.mnuHome.Text = "mnuHome"
        '
        'mnuZurück
        '
        Me.mnuZurück.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuZurück.Image = My.Resources.Resources.Hilfe_zurück
        Me.mnuZurück.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuZurück.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuZurück.Name = "mnuZurück"
        Me.mnuZurück.Size = New System.Drawing.Size(23, 21)
        Me.mnuZurück.Text = "mnuZurück"
        '
        'mnuVor
        '
        Me.mnuVor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuVor.Image = My.Resources.Resources.Hilfe_Vor
        Me.mnuVor.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuVor.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuVor.Name = "mnuVor"
        Me.mnuVor.Size = New System.Drawing.Size(23, 21)
        Me.mnuVor.Text = "mnuVor"
        '
        'mnuDrucken
        '
        Me.mnuDrucken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuDrucken.Image = CType(resources.GetObject("mnuDrucken.Image"), System.Drawing.Image)
        Me.mnuDrucken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuDrucken.Margin = New System.Windows.Forms.Padding(2)
        Me.mnuDrucken.Name = "mnuDrucken"
        Me.mnuDrucken.Size = New System.Drawing.Size(23, 21)
        Me.mnuDrucken.Text = "mnuDrucken"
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
        'Hilfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(763, 468)
        Me.Controls.Add(Me.WebBrowser)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Hilfe"
        Me.Padding = New System.Windows.Forms.Padding(20)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Hilfe"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZurück As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuVor As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuDrucken As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
End Class
