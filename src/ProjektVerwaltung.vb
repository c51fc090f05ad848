' Holds designer-declared grid text columns and a download toolbar button for a form, with public
' constants and Boolean flags that other code can read or set.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods attach to these columns' events through Handles clauses.
    ''' </summary>
    Friend WithEvents L1_CadErstellDatum As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadWaermebehandlung As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadOberflaeche As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadMassstab As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadWerkstoff As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadGewicht As DataGridViewTextBoxColumn
    Friend WithEvents L1_Bemerkung As DataGridViewTextBoxColumn
    Friend WithEvents L0_Ts_Download As ToolStripButton

    Public Const Key As String = "ProVer1"
    ''' <summary>
    ''' Boolean field, so it starts False until some caller sets it.
    ''' </summary>
    Public aktuall As Boolean
    Public DBL_Event_Ausführen As Boolean 'für L1 die multiselect Funktion

    'Fenster
    Public Const StartCode As String = "V_OE"
    ''' <summary>
    ''' The Sizable border style lets the user resize the window.
    ''' </summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable
End Class
