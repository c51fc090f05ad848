' Defines a designer-generated Windows form whose constructor builds its controls through
' InitializeComponent, and whose Dispose releases the component container before the base form's
' own cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Polylinie
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is touched only on an explicit Dispose and only when one was created,
            ' so a Nothing container is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public Const Key As String = "Poly"

    Public aktuall As Boolean
    Public ListenText As String

    ''' <summary>
    ''' Each form instance starts with four empty lists that are private to it.
    ''' </summary>
    Private xy As New List(Of Daten)
    Private xyUnSort As New List(Of DatenUnSort)
    Private CNC As New List(Of DatenCNC)
    Private AuWaSa As New List(Of AusWahlSatz)

    Public Const StartCode As String = "A_PO"

    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
