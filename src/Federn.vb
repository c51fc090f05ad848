' Designer part of a Windows form that declares a tooltip, a search box, a number selector, a
' panel, a colour dialog and fixed key and start-code constants, and that frees its designer
' components on dispose.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public TT As ToolTip
    Friend WithEvents SuchEingabe As TextBox
    Friend WithEvents Z_n As NumericUpDown
    Friend WithEvents Einfügen As Panel
    Friend WithEvents ColorDialog1 As ColorDialog

    Public Const Key As String = "Feder"
    Public aktuall As Boolean

    Private ListeFederArtEingelesen As String = "" ' Merkt sich den Generierungsstring einer übergebenen Federart
    Public Const StartCode As String = "M_FE"
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are freed only on explicit disposal, not from the finalizer, and only when
        ' the container exists.
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs in every case, so the form's own resources are released.
        MyBase.Dispose(Disposing)
    End Sub
End Class
