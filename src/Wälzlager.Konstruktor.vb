' Partial form whose constructor builds the designer's controls and whose Dispose releases the
' designer's component container before the base form's cleanup.
Imports System.ComponentModel
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose call, and only if the
            ' designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, base cleanup still runs if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
