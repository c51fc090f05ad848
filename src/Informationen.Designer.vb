<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Informationen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Informationen))
        Me.Version = New System.Windows.Forms.ToolStripLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.beenden = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Version
        '
        Me.Version.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Version.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Version.Enabled = False
        Me.Version.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Version.Name = "Version"
        Me.Version.Size = New System.Drawing.Size(55, 22)
        Me.Version.Text = "Version"
        '
        'ToolTip
        '
        Me.ToolTip.IsBalloon = True
        '
        'WebBrowser
        '
        Me.WebBrowser.AllowWebBrowserDrop = False
        Me.WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.ScrollBarsEnabled = False
        Me.WebBrowser.Size = New System.Drawing.Size(589, 415)
        Me.WebBrowser.TabIndex = 0
        Me.WebBrowser.TabStop = False
        '
        'beenden
        '
        Me.beenden.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.beenden.BackColor = System.Drawing.Color.White
        Me.beenden.Cursor = System.Windows.Forms.Cursors.Hand
        Me.beenden.FlatAppearance.BorderSize = 0
        Me.beenden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.beenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.beenden.Location = New System.Drawing.Point(568, -1)
        Me.beenden.Name = "beenden"
        Me.beenden.Size = New System.Drawing.Size(22, 22)
        Me.beenden.TabIndex = 1
        Me.beenden.Text = "X"
        Me.beenden.UseVisualStyleBackColor = False
        '
        'Informationen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 415)
        Me.Controls.Add(Me.beenden)
        Me.Controls.Add(Me.WebBrowser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Informationen"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Informationen"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Version As ToolStripLabel
    Friend WithEvents ToolTip As ToolTip
    Public WithEvents WebBrowser As WebBrowser
    Friend WithEvents beenden As Button
End Class
