Partial Class Toleranzen
    Inherits System.Windows.Forms.Form

    Friend WithEvents WahlC As ToolStrip
    Friend WithEvents WahlC1 As ToolStripButton
    Friend WithEvents WahlC2 As ToolStripButton
    Friend WithEvents WahlC3 As ToolStripButton
    Friend WithEvents WahlC4 As ToolStripButton
    Friend WithEvents WahlC5 As ToolStripButton
    Friend WithEvents WahlC6 As ToolStripButton
    Friend WithEvents WahlC7 As ToolStripButton
    Friend WithEvents mnuFarbeEingabe As ToolStripComboBox
    Friend WithEvents WahlC8 As ToolStripButton
    Public WithEvents EingabeText_3 As Label
    Friend WithEvents Browser As TreeView
    Friend WithEvents Anzeige As PictureBox
    Friend WithEvents mnuBrowser As ContextMenuStrip
    Friend WithEvents mnuErweitern As ToolStripMenuItem
    Friend WithEvents mnuReduzieren As ToolStripMenuItem
    Friend WithEvents TolListeInDWG As Button
    Friend WithEvents Eingabe_2 As ComboBox
    Friend WithEvents Eingabe_0 As ComboBox
    Friend WithEvents Eingabe_1 As ComboBox
    Public WithEvents L3 As DataGridView
    Friend WithEvents LW2 As RadioButton
    Friend WithEvents LW1 As RadioButton
    Public WithEvents EingabeText_4 As Label
    Public WithEvents SHW_70 As RadioButton
    Public WithEvents SHW_25 As RadioButton
    Public WithEvents SHW_35 As RadioButton
    Public WithEvents SHW_50 As RadioButton
    Public WithEvents EingabeText_5 As Label
    Friend WithEvents Panel1 As Panel
    Public WithEvents SHW_100 As RadioButton
    Friend WithEvents Panel2 As Panel
    Public WithEvents Liste_NK_5 As RadioButton
    Public WithEvents Liste_NK_1 As RadioButton
    Public WithEvents Liste_NK_4 As RadioButton
    Public WithEvents Liste_NK_3 As RadioButton
    Public WithEvents Liste_NK_2 As RadioButton
    Public WithEvents EingabeText_6 As Label
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents mnuTolListe As ToolStripButton
    Public WithEvents SC1 As SplitContainer
    Public WithEvents mnuTsOK As ToolStripButton
    Friend WithEvents mnuTsText As ToolStripButton
    Friend WithEvents Liste As Panel
    Friend WithEvents Eingabe As Panel
    Friend WithEvents Tabelle As Panel
    Friend WithEvents Panel3 As Panel

End Class
