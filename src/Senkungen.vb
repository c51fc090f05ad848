' Designer half of a form class: it declares the event-bound controls (a combo box, four check
' boxes, a picture box and two labels), key and start-code constants, builds the controls through
' InitializeComponent when constructed, and releases the component container on disposal.
Option Explicit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Senkungen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents L1 As System.Windows.Forms.ComboBox
    Public WithEvents mH As System.Windows.Forms.CheckBox
    Public WithEvents mB As System.Windows.Forms.CheckBox
    Public WithEvents vZ As System.Windows.Forms.CheckBox
    Public WithEvents mM As System.Windows.Forms.CheckBox
    Public WithEvents InfoBild As System.Windows.Forms.PictureBox
    Public WithEvents L1T As System.Windows.Forms.Label
    Public WithEvents LgT As Label

    Public Const Key As String = "Senkungen1"
    Public aktuall As Boolean
    Public Const StartCode As String = "Z_SE"
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable

    Private AkWahl As ListenWahl

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Contained components are released only when Disposing is True, meaning an explicit
        ' Dispose call rather than finalization; the Nothing check covers a form whose container
        ' was never created.
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in every case so the form's own resources are freed.
        MyBase.Dispose(Disposing)
    End Sub

End Class
