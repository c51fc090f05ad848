' Holds this form's control fields (a split container, radio buttons, check boxes, a label, and a
' tool strip with five buttons), all Public and WithEvents, so Handles clauses in this class bind
' to their events and assigning a new control to a field moves those bindings to it.
Partial Public Class Bohrlochliste
    Inherits Form

#Region "Designer-Variablen"

    Public WithEvents SC1 As SplitContainer
    Public WithEvents SoW1 As RadioButton
    Public WithEvents SoW2 As RadioButton
    Public WithEvents SRW1 As RadioButton
    Public WithEvents mP As CheckBox
    Public WithEvents mV As CheckBox
    Public WithEvents SRW3 As RadioButton
    Public WithEvents SRW2 As RadioButton
    Public WithEvents NKT As Label
    Public WithEvents AWa As CheckBox
    Public WithEvents SRW4 As RadioButton
    Public WithEvents SRW0 As RadioButton

    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Public WithEvents mnuTsOK As ToolStripButton
    Public WithEvents mnuTsNachUnten As ToolStripButton
    Public WithEvents mnuTsNachOben As ToolStripButton
    Public WithEvents mnuTS As ToolStrip

#End Region


End Class
