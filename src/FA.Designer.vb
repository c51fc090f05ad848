<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FA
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
        Me.Liste = New System.Windows.Forms.ListBox()
        Me.BeimStart = New System.Windows.Forms.CheckBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Liste
        '
        Me.Liste.Location = New System.Drawing.Point(12, 12)
        Me.Liste.Name = "Liste"
        Me.Liste.Size = New System.Drawing.Size(460, 134)
        '
        'BeimStart
        '
        Me.BeimStart.Location = New System.Drawing.Point(12, 156)
        Me.BeimStart.Name = "BeimStart"
        Me.BeimStart.Size = New System.Drawing.Size(300, 24)
        Me.BeimStart.Text = "Beim Start prüfen"
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(397, 154)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(75, 26)
        Me.OK.Text = "OK"
        '
        'FA
        '
        Me.AcceptButton = Me.OK
        Me.ClientSize = New System.Drawing.Size(484, 192)
        Me.Controls.Add(Me.Liste)
        Me.Controls.Add(Me.BeimStart)
        Me.Controls.Add(Me.OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Startprüfung"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Liste As System.Windows.Forms.ListBox
    Friend WithEvents BeimStart As System.Windows.Forms.CheckBox
    Friend WithEvents OK As System.Windows.Forms.Button
End Class
