' Restores the overview window's look from values stored through Reg when it loads, and on closing
' saves the license key and closes the start form. Loading first stores default values, then picks
' the icon by program type, then reads each saved value into its control and applies it. The
' aktuall flag is set last.
Imports System.ComponentModel

Partial Friend Class Übersicht
  Inherits Form

#Region "Vom Windows Form-Designer generierter Code"
    Public WithEvents mnuOnlineAnzeige As System.Windows.Forms.ToolStripButton
#End Region

  Private Sub Übersicht_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
    Reg.Vorgabe(Key, NameOf(L), 0)
    Reg.Vorgabe(Key, "T", 0)

    ' These size limits are written again on every load with Reg.Schreiben, unlike the keys passed
    ' to Reg.Vorgabe.
    Reg.Schreiben(Key, "Wmin", 400)
    Reg.Schreiben(Key, "Wmax", 640)
    Reg.Schreiben(Key, "Hmin", 400)
    Reg.Schreiben(Key, "Hmax", 700)

    Reg.Vorgabe(Key, "IG", 36)
    Reg.Vorgabe(Key, "HG", 255)
    Reg.Vorgabe(Key, "AS", 9)
    Reg.Vorgabe(Key, "TsErw", False)
    Reg.Vorgabe(Key, "TsFix", False)

    ' Only values 0 to 4 are handled. Any other value keeps the designer's icon and column control
    ' visibility.
    Select Case Definitionen.Programm.ProgArtWahl
      Case 0, 1, 2
        Icon = My.Resources.PM_16x16
        AnzahlSpaltenT.Visible = True
      Case 3
        Icon = My.Resources.BS_16x16
        AnzahlSpaltenT.Visible = False
      Case 4
        Icon = My.Resources.TE_16x16
        AnzahlSpaltenT.Visible = False
    End Select

    ÜbersichtEinstellen()

    mnuÜbersicht.Cursor = Cursors.Hand
    mnuTS.Cursor = Cursors.Hand

    mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
    mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

    ' Each control gets its value before its adjust method runs, so that method works with the
    ' stored setting.
    HinterGrundFarbe.Value = CInt(Reg.Lesen(Key, "HG"))
    HinterGrundFarbeAnpasen()

    AnzahlSpalten.Value = CInt(Reg.Lesen(Key, "AS"))
    AnzahlSpaltenAnpassen()

    IconGröße.Value = CInt(Reg.Lesen(Key, "IG"))
    IconGrößeAnpasen()

    mnuTsAk()

    ' The online state is checked once, at load.
    If Fu.InternetOk() Then mnuTsInfo.Image = My.Resources.mnuTsLayEIN Else mnuTsInfo.Image = My.Resources.mnuTsLayAUS

    aktuall = True
  End Sub

  Private Sub Übersicht_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
    HilfeStart()
  End Sub

#Region "Alle Fenster"
  Private Sub CM_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    Reg.Schreiben("Einstellungen", "LICKEY", Definitionen.Programm.LicKey)
    Fu.FensterEinAus(Me, False)

    My.Forms.AppStart.Close()
    ' Closing is never cancelled here.
    e.Cancel = False
  End Sub

#End Region

End Class
