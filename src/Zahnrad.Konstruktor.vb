' Sets up the Zahnrad form: the constructor builds its controls, and disposal releases the
' designer's component container before the base form.
Option Strict On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Zahnrad
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Private EingriffsWinkelGrad As Double = 20

    'Form des Infofensters !!!
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    ''' <summary>
    ''' The designer's InitializeComponent creates the controls, so any code that uses them must
    ''' come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
