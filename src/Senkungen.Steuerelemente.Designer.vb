Partial Class Senkungen
    Inherits System.Windows.Forms.Form

    Public WithEvents LgM As Button
    Friend WithEvents Lg As NumericUpDown
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel_Eingabe As Panel
    Friend WithEvents L As TreeView
    Friend WithEvents L2 As DataGridView
    Friend WithEvents ImagelistFürListe As ImageList
    Friend WithEvents TT As ToolTip
    Friend WithEvents mnuBrowser As ContextMenuStrip
    Friend WithEvents mnuText As ToolStripMenuItem
    Friend WithEvents mnuTextUndBilder As ToolStripMenuItem
    Friend WithEvents mnuSeparator1 As ToolStripSeparator
    Friend WithEvents mnuErweitern As ToolStripMenuItem
    Friend WithEvents mnuReduzieren As ToolStripMenuItem
    Friend WithEvents InfoText As ListBox
    Friend WithEvents Panel3 As Panel
    Public WithEvents REIHE_3 As RadioButton
    Public WithEvents REIHE_2 As RadioButton
    Public WithEvents REIHE_1 As RadioButton
    Public WithEvents REIHE_0 As RadioButton
    Friend WithEvents SC2 As SplitContainer
    Friend WithEvents d2 As NumericUpDown
    Public WithEvents d2M As Button
    Public WithEvents d2T As Label
    Friend WithEvents t1 As NumericUpDown
    Public WithEvents t1M As Button
    Public WithEvents t1T As Label
    Friend WithEvents Einfügen As Panel
    Public WithEvents aB2 As RadioButton
    Public WithEvents aB0 As RadioButton
    Public WithEvents aB1 As RadioButton
End Class
