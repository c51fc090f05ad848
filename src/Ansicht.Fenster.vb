' Prepares an options window: on load it seeds stored settings under Key, sets captions and, when
' the tooltip setting is on, tooltips from the Sp.An text table, then restores the tab, scales,
' checkboxes and arrangement from the stored values. The form stays disabled through
' FensterAnpassen and is re-enabled in Shown, which either closes the window when ProgArtWahl is 0
' or calls OptionenAusführenEinstellen. Closing by either path passes "*L" with StartCode to
' StarteBefehl. Move events reach FormMove only once the aktuall flag is set at the end of Load.
Imports System.ComponentModel

Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared Public WithEvents so Handles clauses in the class can bind to these controls and
    ''' other code can reach them.
    ''' </summary>
    Public WithEvents SchnittWahl As System.Windows.Forms.ToolStrip
    Public WithEvents SchnittMasstab As System.Windows.Forms.ComboBox
    Public WithEvents SchnittMasstabT As System.Windows.Forms.Label
    Public WithEvents DetailWahl As System.Windows.Forms.ToolStrip
    Public WithEvents DetailMasstab As System.Windows.Forms.ComboBox
    Public WithEvents DetailMasstabT As System.Windows.Forms.Label
    Public WithEvents OptionenAUTOVP As System.Windows.Forms.CheckBox
    Public WithEvents DetailRadiusT As System.Windows.Forms.Label
    Public WithEvents DetailRadiusM As System.Windows.Forms.Button

    Private Sub Ansicht_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Vorgabe entries are seeded under Key and read back later through Reg.Lesen; the size
        ' entries below use Schreiben instead, so their stored values are overwritten on every
        ' load.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 430)
        Reg.Schreiben(Key, "Wmax", 700)
        ' Hmin and Hmax are both 540, so the height range has no spread, while the width range
        ' runs from 430 to 700.
        Reg.Schreiben(Key, "Hmin", 540)
        Reg.Schreiben(Key, "Hmax", 540)
        Reg.Vorgabe(Key, "AnsichtWahl", "X|0|0|0|0|0|1|1|0|0|1|0|0")
        Reg.Vorgabe(Key, "SchnittWahl", 1)
        Reg.Vorgabe(Key, "DetailWahl", 1)
        Reg.Vorgabe(Key, "Tab", 0)

        Reg.Vorgabe(Key, "AnsichtA", "E")
        Reg.Vorgabe(Key, "Ansicht", "O")

        ' These positions are later used as indexes into the scale combo boxes, so the list from
        ' Listen.Maßstab must have more entries than the largest stored value; with the defaults 5
        ' and 6 that means at least seven, otherwise Items throws.
        Reg.Vorgabe(Key, "AnsichtMaPos", 5)
        Reg.Vorgabe(Key, "SchnittMaPos", 5)
        Reg.Vorgabe(Key, "DetailMaPos", 6)
        Reg.Vorgabe(Key, "DetailRadius", 10)

        Reg.Vorgabe(Key, "OptionMaPos", 5)

        Reg.Vorgabe(Key, "IS", False)
        Reg.Vorgabe(Key, "VK", False)
        Reg.Vorgabe(Key, "VT", False)
        Reg.Vorgabe(Key, "ST", False)

        Reg.Vorgabe(Key, "AF", False)
        Reg.Vorgabe(Key, "AU", False)

        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' Each caption is looked up by its fixed index in Sp.An, so reordering that table changes
        ' which control shows which text.
        Text = Sp.An(0) & Definitionen.Programm.Überschrift
        TabAnsicht.Text = Sp.An(1)
        TabSchnitt.Text = Sp.An(2)
        TabDetail.Text = Sp.An(3)

        CMalleAus.Text = Sp.An(14)
        CMStandard.Text = Sp.An(15)
        CMalleSchnittEin.Text = Sp.An(16)

        AnsichtMasstabT.Text = Sp.An(24)
        AnsichtAnordungE.Text = Sp.An(25)
        AnsichtAnordungA.Text = Sp.An(26)
        AnsichtIsom3D.Text = Sp.An(27)
        AnsichtZusätzlich.Text = Sp.An(28)

        SchnittMasstabT.Text = Sp.An(33)
        SchnittStil.Text = Sp.An(34)

        DetailMasstabT.Text = Sp.An(37)
        DetailStil.Text = Sp.An(38)
        DetailRadiusT.Text = Sp.An(39)

        OptionenMasstabT.Text = Sp.An(40)
        OptionenScale.Text = Sp.An(41)
        OptionenExport.Text = Sp.An(43)
        OptionenUrsprung.Text = Sp.An(46)
        OptionenUpdate.Text = Sp.An(48)

        OptionenIn2D.Text = Sp.An(50)
        OptionenIn3D.Text = Sp.An(51)
        VerdecktKanten.Text = Sp.An(52)
        VerdeckTangential.Text = Sp.An(53)
        SichtbarTangential.Text = Sp.An(54)
        AFenster.Text = Sp.An(55)

        ViewAutoUpdate.Text = Sp.An(56)
        OptionenAUTOVP.Text = Sp.An(57)

        Visible = False
        ' Tooltips and the title-bar buttons follow the same setting; with ControlBox False
        ' WinForms shows no help button, so the HelpButtonClicked handler below is reachable only
        ' when mTT is on.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.ToolTipTitle = Sp.An(17)
            AnsichtWahl1.ToolTipText = Sp.An(4)
            AnsichtWahl2.ToolTipText = Sp.An(5)
            AnsichtWahl3.ToolTipText = Sp.An(6)
            AnsichtWahl5.ToolTipText = Sp.An(7)
            AnsichtWahl6.ToolTipText = Sp.An(8)
            AnsichtWahl7.ToolTipText = Sp.An(9)
            AnsichtWahl8.ToolTipText = Sp.An(10)
            AnsichtWahl9.ToolTipText = Sp.An(11)
            AnsichtWahl10.ToolTipText = Sp.An(12)
            AnsichtWahl11.ToolTipText = Sp.An(13)
            TT.SetToolTip(AnsichtVonOben, vbTab & Sp.An(18))
            TT.SetToolTip(AnsichtVonHinten, vbTab & Sp.An(19))
            TT.SetToolTip(AnsichtVonLinks, vbTab & Sp.An(20))
            TT.SetToolTip(AnsichtVonRechts, vbTab & Sp.An(21))
            TT.SetToolTip(AnsichtVonUnten, vbTab & Sp.An(22))
            TT.SetToolTip(AnsichtVonVorne, vbTab & Sp.An(23))
            SchnittWahl1.ToolTipText = Sp.An(29)
            SchnittWahl2.ToolTipText = Sp.An(30)
            SchnittWahl3.ToolTipText = Sp.An(31)
            SchnittWahl4.ToolTipText = Sp.An(32)
            DetailWahl1.ToolTipText = Sp.An(35)
            DetailWahl2.ToolTipText = Sp.An(36)
            TT.SetToolTip(OptionenScale, Sp.An(42))
            ' Export and origin tooltips share Sp.An(45) as their second line.
            TT.SetToolTip(OptionenExport, Sp.An(44) & vbCrLf & Sp.An(45))
            TT.SetToolTip(OptionenUrsprung, Sp.An(47) & vbCrLf & Sp.An(45))
            TT.SetToolTip(OptionenUpdate, Sp.An(49))

            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsOK.ToolTipText = Sp.An(58)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        ' The stored tab index is applied as is and must be a valid page index of Tab.
        Tab.SelectedIndex = Reg.Lesen(Key, "Tab")
        AnsichtWahl.Cursor = Cursors.Hand
        SchnittWahl.Cursor = Cursors.Hand
        DetailWahl.Cursor = Cursors.Hand
        DetailRadius.Value = CInt(Reg.Lesen(Key, "DetailRadius"))

        ' These three calls run before the scale lists are filled below.
        AnsichtWahlSetzen()
        SchnittWahlSetzen()
        DetailWahlSetzen()

        ' The list is split into records at "♪"; only the first "|" field of each record, trimmed,
        ' is shown, and it goes into all four combo boxes in the same order, so one stored index
        ' means the same scale in each. For example a record "A | B" adds the text "A" to every
        ' box.
        ListeMass = Listen.Maßstab().Split("♪")
        For I As Int16 = 0 To ListeMass.Length - 1 Step 1
            Dim x As Array = ListeMass(I).Split("|")
            AnsichtMasstab.Items.Add(x(0).ToString.Trim)
            SchnittMasstab.Items.Add(x(0).ToString.Trim)
            DetailMasstab.Items.Add(x(0).ToString.Trim)
            OptionenMasstab.Items.Add(x(0).ToString.Trim)

        Next

        AnsichtMasstab.Text = AnsichtMasstab.Items(Reg.Lesen(Key, "AnsichtMaPos"))
        SchnittMasstab.Text = SchnittMasstab.Items(Reg.Lesen(Key, "SchnittMaPos"))
        DetailMasstab.Text = DetailMasstab.Items(Reg.Lesen(Key, "DetailMaPos"))
        OptionenMasstab.Text = OptionenMasstab.Items(Reg.Lesen(Key, "OptionMaPos"))
        VerdecktKanten.Checked = Reg.Lesen(Key, "VK")
        VerdeckTangential.Checked = Reg.Lesen(Key, "VT")
        SichtbarTangential.Checked = Reg.Lesen(Key, "ST")
        AnsichtIsom3D.Checked = Reg.Lesen(Key, "IS")
        AFenster.Checked = Reg.Lesen(Key, "AF")
        ViewAutoUpdate.Checked = Reg.Lesen(Key, "AU")
        OptionenAUTOVP.Checked = Reg.Lesen(Key, "AUTOVP")
        ' Any value other than "E" or "A" leaves both arrangement buttons unchanged.
        Select Case Reg.Lesen(Key, "AnsichtA")
            Case "E"
                AnsichtAnordungE.Checked = True
            Case "A"
                AnsichtAnordungA.Checked = True
        End Select
        ' Runs after the checkboxes and arrangement are restored, so it works on the loaded state.
        AnsichtsAnzeigeAK()

        AnsichButtonSetzen()

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        ' Input stays blocked until Shown has run. Shown re-enables the form on both of its paths.
        ' Set before FensterAnpassen: it shows the form and pumps messages, and under Mono Shown runs there.
        Enabled = False
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        ' Set only after FensterAnpassen, so the moves it makes while placing the form are not
        ' passed to FormMove.
        aktuall = True
    End Sub

    Private Sub Ansicht_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Definitionen.Programm.ProgArtWahl = 0 Then
            MsgBox(Sp.Alle(71))
            ' Closing here also raises FormClosing, so StarteBefehl still receives "*L" even
            ' though OptionenAusführenEinstellen never ran.
            Close()
        Else
            OptionenAusführenEinstellen()
        End If
        Enabled = True
    End Sub

    Private Sub Ansicht_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        ' Opens the help page for this window by its file name.
        HilfeDateiStart("ansichten_und_schnitte.html")
    End Sub

    Private Sub Ansicht_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, whether started by the user or by Shown.
        StarteBefehl(StartCode, "*L", "")

    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Moves during Load are ignored until aktuall is set.
        If aktuall Then FormMove(Me)
    End Sub


End Class
