' Declares the designer-side members of a Windows Forms form: toolbar buttons, a separator and a
' color dialog held in WithEvents fields, plus two public string constants, a border-style
' constant and a public Boolean flag. Each control field stays Nothing until it is assigned, so
' handlers and callers must not touch a control before that setup has run.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Übersicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds components to be disposed with the form; it is Nothing until assigned, so disposal
    ''' code has to check it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' With WithEvents, assigning a new control to one of these fields moves every Handles-clause
    ''' handler from the old control to the new one.
    ''' </summary>
    Friend WithEvents mnuB_Sort As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuV_Ansicht As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_Zentrierbohrung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuO_Editor As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Bohrung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Gewinde As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_NutenTaschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Senkungen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Bohrbild As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Zentrierbohrung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Rändeln As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Freistich As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Einstich As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Text As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu3_ListePos As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_GewindeZapfen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuV_DatenEditor As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuO_LayerSeite As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Zahn As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu3_GewindeEcht As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuP_AttListe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuP_Design As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZ_Schraffur As System.Windows.Forms.ToolStripButton
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents mnuB_WinkelP As ToolStripButton
    Friend WithEvents mnuB_ToleranzListe As ToolStripButton

    ''' <summary>
    ''' FixedSingle, once applied, stops the user resizing the window by dragging its edges.
    ''' </summary>
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    ''' <summary>
    ''' Being Const, this value is compiled into the code that reads it, so changing it means
    ''' rebuilding that code.
    ''' </summary>
    Public Const Key As String = "Übersicht"
    Public Const StartCode As String = "UE"
    ''' <summary>
    ''' Starts False on every new instance; because it is a public field, any code can set it
    ''' without a setter running.
    ''' </summary>
    Public aktuall As Boolean
End Class
