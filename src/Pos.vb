' Designer-side declarations for the Pos form: the editing controls grouped by number, a button,
' identifying constants and the state fields used across the partial class.
Imports PellaTra.Definitionen

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these controls' events.
    ''' </summary>
    Friend WithEvents GruppeBearbeiten As Button
    ''' <summary>
    ''' Controls come in numbered sets of a panel, its editors and a label, and the sets numbered 17
    ''' and 19 also carry a ComboBox numbered one higher.
    ''' </summary>
    Friend WithEvents P17 As Panel
    Friend WithEvents E_17 As NumericUpDown
    Friend WithEvents E_18 As ComboBox
    Friend WithEvents ET_17 As Label
    Friend WithEvents P22 As Panel
    Friend WithEvents E_22 As NumericUpDown
    Friend WithEvents ET_22 As Label
    Friend WithEvents P21 As Panel
    Friend WithEvents E_21 As TextBox
    Friend WithEvents ET_21 As Label
    Friend WithEvents P19 As Panel
    Friend WithEvents E_19 As NumericUpDown
    Friend WithEvents E_20 As ComboBox
    Friend WithEvents ET_19 As Label

    Public Const Key As String = "PosEr"
    Public aktuall As Boolean
    Private LeaderObjAK As Object
    Public LeaderObjWahl As Object

    Private TI As PosNrSatz

    Public Const StartCode As String = "V_PO"

    ''' <summary>
    ''' FixedSingle gives the form a thin border that the user cannot drag to resize it.
    ''' </summary>
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

End Class
