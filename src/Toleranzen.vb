Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Toleranzen
	Inherits System.Windows.Forms.Form
#Region "Vom Windows Form Designer generierter Code "

	'Hinweis: Die folgende Prozedur ist für den Windows Form Designer erforderlich
	'Das Bearbeiten ist mit dem Windows Form Designer möglich.
	'Das Bearbeiten mit dem Code Editor ist nicht möglich.
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		' The base Form constructor must run before InitializeComponent, because that call adds
		' controls to collections the base sets up.
		MyBase.New()

		'Dieser Aufruf ist für den Windows Form Designer erforderlich.
		InitializeComponent()
	End Sub
	'Das Formular überschreibt den Löschvorgang der Basisklasse und reinigt die Komponentenliste.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only when Disposing is True, meaning Dispose was called
		' from code. During finalization they may already have been collected, so touching them
		' then could fail.
		If Disposing Then
			' components stays Nothing unless InitializeComponent assigns a container, so the
			' check keeps Dispose from failing on a form without one.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base call runs on both paths and after the own cleanup. The form's window handle and
		' its child controls are released there.
		MyBase.Dispose(Disposing)
	End Sub
	'Wird vom Windows Form Designer benötigt.
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Unlike the other controls, TT is declared without WithEvents, so no Handles clause can bind
	''' to its events.
	''' </summary>
	Public TT As System.Windows.Forms.ToolTip
	Friend WithEvents SP1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents SP2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents SP3 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents SP4 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ListenOP As System.Windows.Forms.GroupBox
	Friend WithEvents ZeichnungsOP As System.Windows.Forms.GroupBox
	Friend WithEvents L2 As System.Windows.Forms.DataGridView
	Friend WithEvents L1 As System.Windows.Forms.ComboBox
	Friend WithEvents Panel5 As System.Windows.Forms.Panel
	Friend WithEvents Panel4 As System.Windows.Forms.Panel
#End Region
	''' <summary>
	''' Für die Modullogik
	''' </summary>
	Public Const Key As String = "Toleranz"
	''' <summary>
	''' Zur Übergabe nach der Labelverarbeitung welche Aktion ausgeführt werden soll
	''' </summary>
	Public aktuall As Boolean
	''' <summary>
	''' Der Zeichnungsstartcode der zur aktivirung BY ESC notwendig ist. Keine Reaktion wenn nicht bei der Zeichnungserstellung..
	''' </summary>
	Public Const StartCode As String = "B_TO"
	''' <summary>
	''' With a fixed single border the window can be moved but not resized by dragging its edges.
	''' </summary>
	Private Const FensterArt As Windows.Forms.FormBorderStyle = FormBorderStyle.FixedSingle

End Class
