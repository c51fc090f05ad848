' A Windows Forms window, split across partial class files, that declares its toolbar buttons, two
' tab pages (one of them carrying a numeric radius input) and a few public constants. The
' constructor builds the designer controls, and Dispose releases the component container before
' the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other parts of this partial class handle these buttons' events with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents AnsichtWahl4 As ToolStripButton
    Friend WithEvents AnsichtWahl5 As ToolStripButton
    Friend WithEvents AnsichtWahl6 As ToolStripButton
    Friend WithEvents AnsichtWahl7 As ToolStripButton
    Friend WithEvents AnsichtWahl8 As ToolStripButton
    Friend WithEvents AnsichtWahl9 As ToolStripButton
    Friend WithEvents AnsichtWahl10 As ToolStripButton
    Friend WithEvents AnsichtWahl11 As ToolStripButton
    Friend WithEvents AnsichtWahl12 As ToolStripButton
    Friend WithEvents TabSchnitt As TabPage
    Friend WithEvents SchnittWahl1 As ToolStripButton
    Friend WithEvents SchnittWahl2 As ToolStripButton
    Friend WithEvents SchnittWahl3 As ToolStripButton
    Friend WithEvents SchnittWahl4 As ToolStripButton
    Friend WithEvents SchnittStil As Button
    Friend WithEvents TabDetail As TabPage
    Friend WithEvents DetailWahl1 As ToolStripButton
    Friend WithEvents DetailWahl2 As ToolStripButton
    Friend WithEvents DetailStil As Button
    Friend WithEvents DetailRadius As NumericUpDown

    ''' <summary>
    ''' Being Const, other code can read it through the class name without an instance.
    ''' </summary>
    Public Const Key As String = "Ansicht1"
    Public aktuall As Boolean
    '------------------------------------------------------------------ DEFINITIONEN --------------------------------------------
    Dim ListeMass As Array                  'Massstab görrsende Liste
    '------------------------------------------------------------------ ZUSÄTZLICHE PROZEDUREN --------------------------------------------
    Public Const StartCode As String = "V_AN"
    ''' <summary>
    ''' FixedSingle gives a single-line border that the user cannot resize.
    ''' </summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    Private Li

    ''' <summary>
    ''' InitializeComponent must run first so the declared controls exist before anything uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
