' Declares a Windows Forms window and its controls: a grid with twelve text columns, a tree view,
' tabs, a rich text box, tool strip buttons, print and save dialogs, and several text boxes and
' panels. It also holds private state: lists of Definitionen.BohrLochList, printing page counters,
' two three-value coordinate arrays and CNC text fields. The constructor builds the controls, and
' Dispose releases the component container before the base form cleans up.
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Bohrlochliste
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents L As DataGridView
    Friend WithEvents LO As TreeView
    Friend WithEvents NK As NumericUpDown
    Friend WithEvents TimerObenUnten As Timer
    Friend WithEvents Hinweis As Label
    Friend WithEvents SortZusatzPanel As GroupBox
    Friend WithEvents Tab As TabControl
    Friend WithEvents Tab1 As TabPage
    Friend WithEvents Tab2 As TabPage
    Friend WithEvents CNC As RichTextBox
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents mnuTsAktu As ToolStripButton
    Friend WithEvents mnuTsFehler As ToolStripLabel
    Friend WithEvents mnuTsNullpunkt As ToolStripButton
    Friend WithEvents mnuTsSpeichern As ToolStripButton
    Friend WithEvents mnuTsDrucken As ToolStripButton
    Friend WithEvents PrintDocument1 As PrintDocument
    Friend WithEvents L_POS As DataGridViewTextBoxColumn
    Friend WithEvents L_D As DataGridViewTextBoxColumn
    Friend WithEvents L_T As DataGridViewTextBoxColumn
    Friend WithEvents L_X As DataGridViewTextBoxColumn
    Friend WithEvents L_Y As DataGridViewTextBoxColumn
    Friend WithEvents L_Z As DataGridViewTextBoxColumn
    Friend WithEvents L_LG As DataGridViewTextBoxColumn
    Friend WithEvents L_LS As DataGridViewTextBoxColumn
    Friend WithEvents L_SW As DataGridViewTextBoxColumn
    Friend WithEvents L_ART As DataGridViewTextBoxColumn
    Friend WithEvents L_BEM As DataGridViewTextBoxColumn
    Friend WithEvents L_Sort As DataGridViewTextBoxColumn
    Friend WithEvents PB1 As ProgressBar
    Friend WithEvents CncOpEn As TextBox
    Friend WithEvents CncB2 As TextBox
    Friend WithEvents CncB1 As TextBox
    Friend WithEvents CncOpAn As TextBox
    Friend WithEvents SortPanel As GroupBox
    Friend WithEvents CncPanel As GroupBox
    Friend WithEvents TT As ToolTip
    Friend WithEvents mnuTsStartpunkt As ToolStripButton
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents mnuTsLöschen As ToolStripButton
    Friend WithEvents mnuTsAkNurEinst As ToolStripButton
    Friend WithEvents CncB3 As TextBox

#Region "Declarations"
#Region "CNC Programm"
    ''' <summary>
    ''' BLL has no initializer, so it stays Nothing until it is assigned, while Unsort and Sort
    ''' start as empty lists and can be used at once.
    ''' </summary>
    Private BLL As Definitionen.BohrLochList
    Private Unsort As New List(Of Definitionen.BohrLochList)
    Private Sort As New List(Of Definitionen.BohrLochList)


    Dim DruckenSeiten As New List(Of String)
    Dim DruckAKseiten As Short
    Dim DruckGesSeiten As Short
    ''' <summary>
    ''' Nullpunkt(2) and Startpunkt(2) each hold three Doubles at indices 0 to 2, and all of them
    ''' are zero until they are set.
    ''' </summary>
    Dim Nullpunkt(2) As Double
    Dim Startpunkt(2) As Double
    Dim Pos1 As Short
    Dim Pos2 As Short

#End Region

#Region "Layout"
    ''' <summary>
    ''' Key and StartCode are public constants, so other code can read them through the class name
    ''' without creating the form.
    ''' </summary>
    Public Const Key As String = "BL"
    Public aktuall As Boolean
    Dim LinienArt As String                                                                         'Linienart Sort Dick st ,dick sh ,Dünn st ,Dünn sh

    Dim SortiertArt As Short
    Dim CNC_N As Short
    Dim CNC_X As String
    Dim CNC_Y As String
    Dim CNC_Z As String
    Dim CNC_Rtf As String
    Dim CNC_BefehlAK As String
    Dim CNC_BefehlVor As String
    ''' <summary>
    ''' CNC_Werkzeug(5) holds six strings at indices 0 to 5, and each one is Nothing until it is
    ''' filled.
    ''' </summary>
    Dim CNC_Werkzeug(5) As String

#End Region
#End Region

    Public Const StartCode As String = "P_BL"

    ''' <summary>
    ''' FixedSingle gives a thin border that the user cannot drag to resize the window.
    ''' </summary>
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because the WithEvents fields
    ''' are Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        ' The components are released only when disposing is True and the container exists.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class 'Bohrlochliste
