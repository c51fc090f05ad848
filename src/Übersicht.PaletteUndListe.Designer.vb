Partial Class Übersicht
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuTsFix As ToolStripButton
    Public WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuZ_Mittellinie As ToolStripButton
    Friend WithEvents mnuM_Bolzen As ToolStripButton
    Friend WithEvents mnuO_Maßstab As ToolStripButton
    Friend WithEvents mnuO_RefListe As ToolStripButton
    Friend WithEvents mnuV_PosSort As ToolStripButton
    Friend WithEvents mnuM_Sicherung As ToolStripButton
    Friend WithEvents mnuÄ_Text As ToolStripButton
    Friend WithEvents mnuÄ_Radius As ToolStripButton
    Friend WithEvents mnuÄ_Fase As ToolStripButton
    Friend WithEvents mnuÄ_Verdecken As ToolStripButton
    Friend WithEvents mnuÄ_Separator As ToolStripSeparator
    Friend WithEvents mnuÄ_Polyline As ToolStripButton
    Friend WithEvents L As System.Windows.Forms.TreeView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents mnuBrowser As ContextMenuStrip
    Friend WithEvents mnuErweitern As ToolStripMenuItem
    Friend WithEvents mnuReduzieren As ToolStripMenuItem
    Friend WithEvents IconGröße As TrackBar
    Friend WithEvents IconGrößeT As GroupBox
    Friend WithEvents HinterGrundFarbeT As GroupBox
    Friend WithEvents HinterGrundFarbe As TrackBar
    Friend WithEvents mnuP_Bohrlochliste As ToolStripButton
    Friend WithEvents mnuS_Kantensymbol As ToolStripButton
    Friend WithEvents mnuS_Freistich As ToolStripButton
    Friend WithEvents mnuS_Rändeln As ToolStripButton
    Friend WithEvents mnuS_Separator As ToolStripSeparator
    Friend WithEvents mnuB_LinearHorVer As ToolStripButton
    Friend WithEvents mnuB_LinearGedr As ToolStripButton
    Friend WithEvents mnuB_Radius As ToolStripButton
    Friend WithEvents mnuB_HalbSchnitt As ToolStripButton
    Friend WithEvents mnuB_Textbearbeitung As ToolStripButton
    Friend WithEvents mnuB_Durchmesser As ToolStripButton
    Friend WithEvents mnuB_Winkel As ToolStripButton
    Friend WithEvents mnuB_Bogen As ToolStripButton
    Friend WithEvents mnuB_Weiter As ToolStripButton
    Friend WithEvents mnuB_Basis As ToolStripButton
    Friend WithEvents AnzahlSpaltenT As GroupBox
    Friend WithEvents AnzahlSpalten As TrackBar
    Friend WithEvents mnuB_Linear3D As ToolStripButton
    Friend WithEvents mnuB_Radius3D As ToolStripButton
    Friend WithEvents mnuB_Durchmesser3D As ToolStripButton
    Friend WithEvents mnuB_Winkel3D As ToolStripButton
End Class
