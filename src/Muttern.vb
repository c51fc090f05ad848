' Windows Forms dialog class that keeps its controls in fields, together with some public
' constants and a public flag. The constructor builds the controls through InitializeComponent,
' and Dispose frees the components container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Muttern
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are Public, so code outside the form can read or replace these controls
    ''' directly.
    ''' </summary>
    Public TT As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets Handles clauses attach handlers to the control, and assigning a new control
    ''' to the field moves those handlers to it.
    ''' </summary>
    Public WithEvents mG As CheckBox
    Public WithEvents L1 As ComboBox
    Public WithEvents vZ As CheckBox
    Public WithEvents mM As CheckBox
    Friend WithEvents L As TreeView
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Einfügen As Panel
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn

    Public Const Key As String = "Muttern"

    ''' <summary>
    ''' Starts as False until some code sets it.
    ''' </summary>
    Public aktuall As Boolean

    Public Const StartCode As String = "M_MU"
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only when Dispose is called explicitly, not when it is called
        ' from the finalizer.
        If Disposing Then
            ' The container stays Nothing if no component was ever added to it.
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the form's own resources are always released.
        MyBase.Dispose(Disposing)
    End Sub

End Class
