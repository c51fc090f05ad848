<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class mnuEditor
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuSpeichern = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.Status = New System.Windows.Forms.Label()
        Me.T = New System.Windows.Forms.TextBox()
        Me.mnuTS.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuTS
        '
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpeichern, Me.mnuTsAus})
        Me.mnuTS.Name = "mnuTS"
        '
        'mnuSpeichern
        '
        Me.mnuSpeichern.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuSpeichern.Image = My.Resources.Resources.mnuTsSpeichern
        Me.mnuSpeichern.Name = "mnuSpeichern"
        '
        'mnuTsAus
        '
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.Name = "mnuTsAus"
        '
        'Status
        '
        Me.Status.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(700, 60)
        '
        'T
        '
        Me.T.AcceptsReturn = True
        Me.T.AcceptsTab = True
        Me.T.Dock = System.Windows.Forms.DockStyle.Fill
        Me.T.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 9.0!)
        Me.T.Multiline = True
        Me.T.Name = "T"
        Me.T.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.T.WordWrap = False
        '
        'mnuEditor
        '
        Me.ClientSize = New System.Drawing.Size(700, 500)
        Me.Controls.Add(Me.T)
        Me.Controls.Add(Me.mnuTS)
        Me.Controls.Add(Me.Status)
        Me.Name = "mnuEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuSpeichern As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents Status As System.Windows.Forms.Label
    Friend WithEvents T As System.Windows.Forms.TextBox
End Class
