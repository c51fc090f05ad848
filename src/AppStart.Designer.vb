<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AppStart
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
        Me.components = New System.ComponentModel.Container()
        Me.TimerWerbung = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TimerWerbung
        '
        Me.TimerWerbung.Interval = 1800000
        '
        'AppStart
        '
        Me.ClientSize = New System.Drawing.Size(1, 1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AppStart"
        Me.ShowInTaskbar = False
        Me.Text = "PellaTra"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents TimerWerbung As System.Windows.Forms.Timer
End Class
