Partial Class Übersicht
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuÜbersicht As System.Windows.Forms.ToolStrip
    Friend WithEvents mnuZ_Bohrung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZ_Gewinde As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZ_Nuten As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZ_Senkungen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZ_Einstiche As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuV_Pos As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_OFZ As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_TEXT As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_FLT As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuS_SCHweisszeichen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuB_Toleranz As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_GeStift As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Scheibe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Mutter As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Zylinderschraube As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Sechskantschraube As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Sicherungsringe As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Feder As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Profil As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuV_Neu As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuV_Rahmen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuP_Blockverwaltung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuO_Layer As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuO_Einstellungen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuP_TAEM As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Senkschrauben As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuP_Stapelverarbeitung As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuV_Öffnen As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuP_ElementeRedu As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuV_STK As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuM_Kugellager As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuZ_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuB_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuM_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuV_Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuP_Separator As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents mnuTsLay As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsInf As System.Windows.Forms.ToolStripButton
End Class
