' Declares fields of a designer-generated Windows form: a toolbar button, a public flag, a record
' and a public start code.
Option Explicit On
Imports System.Diagnostics.Eventing

Imports Microsoft.Office.Interop

Imports Excel = Microsoft.Office.Interop.Excel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Stk
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind methods to this button's events.
    ''' </summary>
    Friend WithEvents mnuTsTabelle As ToolStripButton

    Public aktuall As Boolean

    Dim TI As Definitionen.PosNrSatz

    Public Const StartCode = "V_ST"

    Const FensterArt = System.Windows.Forms.FormBorderStyle.Sizable
End Class
