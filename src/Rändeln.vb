''' <summary>
''' Lets the user choose one of seven variants (Wahl), a pitch from a fixed list (LT) and a text
''' height. It keeps the diameters d1 and d2 consistent with that pitch. On confirmation it draws a
''' leader text, a hatch, or both into the CAD drawing. Every choice is written through Reg under
''' Key as it changes, and the display and drawing code reads Wahl, berechAk, erstellen and TextHöhe
''' back from Reg rather than from the controls, so handlers store first and recompute second. The
''' aktuall flag stays False until Load has restored all controls, so guarded change handlers fired
''' by that restoring skip their writes.
''' </summary>
Public Class Rändeln
    Inherits System.Windows.Forms.Form

#Region "Deklarationen"
    ''' <summary>
    ''' Name under which every setting of this form is stored and read with Reg; it is also passed
    ''' to each Fu.FensterAnpassen call.
    ''' </summary>
    Public Const Key As String = "Randeln"                          'Schlüsselname der Form

    ''' <summary>
    ''' Set True only at the end of Load. While it is False, handlers that test it ignore control
    ''' changes, and berechnen and mnuTsMin_Click clear it for a moment to silence those handlers.
    ''' </summary>
    Public aktuall As Boolean
    Public weiter As Boolean

    '-----------------Startbefehl
    Public Const StartCode As String = "S_RA"

    '-----------------Programmspezifisch

    Private Const FensterArt = FormBorderStyle.FixedSingle    'Fensterart eingeben FixedSingle, Sizable
    '#######################################################################################################
#End Region

#Region "Allgemeine Form Ereignisse"
    '-----------------------------------------------------------------------------Form wird geladen
    Private Sub Rändeln_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '################################################################################################

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' Unlike the Vorgabe entries around them, the four size bounds are written with Schreiben
        ' on every load, so whatever was stored under these names before is replaced each time the
        ' form opens.
        Reg.Schreiben(Key, "Wmin", 402)
        Reg.Schreiben(Key, "Wmax", 650)
        Reg.Schreiben(Key, "Hmin", 400)
        Reg.Schreiben(Key, "Hmax", 450)

        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "LT_pos", 5)
        Reg.Vorgabe(Key, "erstellen", 2)

        ' The diameter defaults fit the other defaults: with berechAk 2, Wahl 1 (factor 0.5) and
        ' LT_pos 5 (entry "0,8"), berechnen derives d1 = 20 + 0.5 × 0.8 = 20.4 from d2.
        Reg.Vorgabe(Key, "d1", "20,4")
        Reg.Vorgabe(Key, "d2", "20")
        Reg.Vorgabe(Key, "berechAk", 2)
        Reg.Vorgabe(Key, "TextHöhe", 2)
        Reg.Vorgabe(Key, "FarbeAnpassen", True)

        '##############################################################################################################################
        '################################Beschriftung Anpassen
        Text = Sp.Rae(0) + Definitionen.Programm.Überschrift

        LTT.Text = Sp.Rae(8)
        TextErstellen.Text = Sp.Rae(9)
        SchraffurErstellen.Text = Sp.Rae(10)
        SchraffurTextErstellen.Text = Sp.Rae(11)
        FarbeAnpassen.Text = Sp.Alle(6)
        AZ3.Text = Sp.Rae(12) + vbNewLine + Sp.Rae(13) + vbNewLine + Sp.Rae(14)

        '##############################################################################################################################
        '######################################## Einstellungen Laden #################################################################

        Visible = False

        ' The Wahl tooltips are filled only in this branch, yet anzeigeAK copies the selected
        ' item's ToolTipText into AZ1, so what AZ1 shows depends on the mTT setting.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            'Tooltip erstellen
            Wahl1.ToolTipText = Sp.Rae(1)
            Wahl2.ToolTipText = Sp.Rae(2)
            Wahl3.ToolTipText = Sp.Rae(3)
            Wahl4.ToolTipText = Sp.Rae(4)
            Wahl5.ToolTipText = Sp.Rae(5)
            Wahl6.ToolTipText = Sp.Rae(6)
            Wahl7.ToolTipText = Sp.Rae(7)

            ' Requires TextHöhe to hold at least eight items; the lines after the loop then set
            ' the tooltips of TextHöhe1 to TextHöhe8 with fixed height values.
            For I As Short = 0 To 7
                TextHöhe.Items(I).ToolTipText = Sp.Text(18) + " " + TextHöhe.Items(I).Text
            Next
            TextHöhe1.ToolTipText = Sp.Text(18) + " 2.5"
            TextHöhe2.ToolTipText = Sp.Text(18) + " 3.5"
            TextHöhe3.ToolTipText = Sp.Text(18) + " 5"
            TextHöhe4.ToolTipText = Sp.Text(18) + " 7"
            TextHöhe5.ToolTipText = Sp.Text(18) + " 10"
            TextHöhe6.ToolTipText = Sp.Text(18) + " 14"
            TextHöhe7.ToolTipText = Sp.Text(18) + " 20"
            TextHöhe8.ToolTipText = Sp.Text(18) + " 30"
            TT.SetToolTip(InfoBild, Sp.Alle(67))

            mnuTsOK.ToolTipText = Sp.Rae(15)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

        Else
            ControlBox = False
            TT.Active = False
            TextHöhe.ShowItemToolTips = False
        End If

        ' Assigned while aktuall is still False, so the ValueChanged handlers neither rewrite
        ' berechAk nor recalculate here; stored strings such as "20,4" reach Value through
        ' implicit conversion with the current culture.
        d1.Value = Reg.Lesen(Key, "d1")
        d2.Value = Reg.Lesen(Key, "d2")

        ' Not guarded by aktuall: TextHöheAk writes the value it has just read back to Reg and
        ' checks the matching one of the eight items; a stored value outside 1 to 8 leaves every
        ' item unchecked.
        TextHöheAk(Reg.Lesen(Key, "TextHöhe"))
        TextHöhe.Cursor = Cursors.Hand

        ' A stored value other than 0, 1 or 2 leaves all three options unchecked; the
        ' CheckedChanged handlers raised here do not write, because aktuall is still False.
        Select Case CInt(Reg.Lesen(Key, "erstellen"))
            Case 0
                TextErstellen.Checked = True
            Case 1
                SchraffurErstellen.Checked = True
            Case 2
                SchraffurTextErstellen.Checked = True
        End Select
        ' Thirteen pitch values with comma decimals. LT_pos is an index into this list, so it must
        ' lie between 0 and 12; the default 5 selects "0,8".
        Dim arrayW As Array = "0,3 0,4 0,5 0,6 0,7 0,8 0,9 1,0 1,2 1,5 1,6 1,8 2,0".Split(" "c)
        For W As Short = 0 To arrayW.Length - 1
            LT.Items.Add(arrayW(W))
        Next W
        LT.Text = LT.Items(Reg.Lesen(Key, "LT_pos"))

        FarbeAnpassen.Checked = Reg.Lesen(Key, "FarbeAnpassen")

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        Wahl.Cursor = Cursors.Hand
        ' Runs even though aktuall is False: WahlAktive rewrites Wahl and calls anzeigeAK, which
        ' fills AZ1 and AZ2 and runs berechnen, so the diameters are recalculated from the
        ' restored values before the form appears.
        WahlAktive(Reg.Lesen(Key, "Wahl"))

        Fu.BildAnzeigen("Rändel82.wmf", InfoBild)

        ' Sets only the enabled state and text of SkalierungButton here; the Boolean result is not
        ' needed.
        SkalierungButtonAnzeigeAK()
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        ' From here on the guarded handlers store user changes.
        aktuall = True

    End Sub
    '-----------------------------------------------------------------------------Form Help Button
    Private Sub Rändeln_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("randeln.html")
    End Sub

    Private Sub Rändeln_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the one started by mnuTsAus_Click through Close.
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub

    '-----------------------------------------------------------------------------vor Form-move
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Skipped during Load and while mnuTsMin_Click minimizes the form.
        If aktuall Then Fu.FormMove(Me)
    End Sub

#End Region

#Region "Programm Ereignisse"
    Private Sub TextErstellen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextErstellen.CheckedChanged
        ' Stores code 0, which makes OK draw only the leader text.
        If aktuall Then Reg.Schreiben(Key, "erstellen", 0)
    End Sub

    Private Sub SchraffurErstellen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchraffurErstellen.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "erstellen", 1)
    End Sub

    Private Sub SchraffurTextErstellen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchraffurTextErstellen.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "erstellen", 2)
    End Sub

    Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor)
    End Sub

    Private Sub LT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LT.SelectedIndexChanged
        If aktuall Then
            ' Stores the index rather than the text, matching how Load restores LT through Items;
            ' anzeigeAK then rebuilds AZ2 with the new pitch and recalculates the diameters.
            Reg.Schreiben(Key, "LT_pos", LT.SelectedIndex)
            anzeigeAK()
        End If
    End Sub


    Private Sub FarbeAnpassen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FarbeAnpassen.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "FarbeAnpassen", FarbeAnpassen.Checked)
    End Sub


    ''' <summary>
    ''' Editing d1 makes it the input: berechAk 1 tells berechnen to derive d2 from it, and this
    ''' stays in effect until d2 is edited.
    ''' </summary>
    Private Sub d1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles d1.ValueChanged
        If aktuall Then
            '###########################Berechnung Anpassen############
            Reg.Schreiben(Key, "berechAk", 1)
            berechnen()
        End If
    End Sub

    ''' <summary>
    ''' Editing d2 makes it the input: with berechAk 2, a d2 of 20, variant 5 (factor 0.33) and
    ''' pitch 1.2 give d1 = 20 + 0.396 = 20.396.
    ''' </summary>
    Private Sub d2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles d2.ValueChanged
        If aktuall Then
            '#############################Berechnung Ak################
            Reg.Schreiben(Key, "berechAk", 2)
            berechnen()
        End If
    End Sub

#End Region

#Region "Bedienung Ereignisse"
    Private Sub Wahl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Wahl.MouseDoubleClick
        ' A double-click on the variant strip starts drawing with the current settings, just as
        ' mnuTsOK and a double-click on TextHöhe do.
        OK()
    End Sub

    Private Sub Wahl_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' The clicked item's Tag is converted implicitly to Short, so each Wahl item's Tag has to
        ' hold its number from 1 to 7.
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    Private Sub WahlAktive(ByVal Nr As Short)
        ' Reg is written before anzeigeAK runs, because anzeigeAK and berechnen read the variant
        ' from Reg, not from the items; a number outside 1 to 7 unchecks every item.
        Reg.Schreiben(Key, "Wahl", Nr)
        If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
        If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
        If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
        If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
        If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
        If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
        If Nr = 7 Then Wahl7.Checked = True Else Wahl7.Checked = False

        anzeigeAK()
    End Sub
    Private Sub TextHöhe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHöhe.DoubleClick
        OK()
    End Sub
    Private Sub TextHöhe_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TextHöhe.ItemClicked
        ' The Tag has to convert to a number from 1 to 8, matching the height table in
        ' ZeichenText.
        Dim WahlNr As Short = e.ClickedItem.Tag
        TextHöheAk(WahlNr)
    End Sub
    ''' <summary>
    ''' Checks only the item that matches Nr and stores Nr; unlike WahlAktive it triggers no
    ''' recalculation, since the height is only read when ZeichenText runs.
    ''' </summary>
    Private Sub TextHöheAk(ByVal Nr As Short)
        If Nr = 1 Then TextHöhe1.Checked = True Else TextHöhe1.Checked = False
        If Nr = 2 Then TextHöhe2.Checked = True Else TextHöhe2.Checked = False
        If Nr = 3 Then TextHöhe3.Checked = True Else TextHöhe3.Checked = False
        If Nr = 4 Then TextHöhe4.Checked = True Else TextHöhe4.Checked = False
        If Nr = 5 Then TextHöhe5.Checked = True Else TextHöhe5.Checked = False
        If Nr = 6 Then TextHöhe6.Checked = True Else TextHöhe6.Checked = False
        If Nr = 7 Then TextHöhe7.Checked = True Else TextHöhe7.Checked = False
        If Nr = 8 Then TextHöhe8.Checked = True Else TextHöhe8.Checked = False
        Reg.Schreiben(Key, "TextHöhe", Nr)
    End Sub

    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' Guarded by aktuall, unlike mnuTsFix_Click; after storing the toggle it calls
            ' Fu.FensterAnpassen again with the same arguments as Load.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub

    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the minimize so that any aktuall-guarded handler raised by the
        ' state change, such as Form_Move, skips its work; afterwards it is set True whatever it
        ' was before.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("randeln.html")
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub SkalierungButton_Click(sender As Object, e As EventArgs) Handles SkalierungButton.Click
        ' The check is repeated at click time, so the command starts only if CAD.ObjektSuchen
        ' still returns 2; otherwise the button is disabled and relabelled on the spot.
        Dim Skal As Boolean = SkalierungButtonAnzeigeAK()
        If Skal = True Then
            Fu.StarteBefehl("*L", "O_MA", "")
        End If
    End Sub

    Public Function SkalierungButtonAnzeigeAK() As Boolean
        ' Only the result 2 enables the button. Any other result disables it and shows Sp.Mass(0)
        ' as its text; the enabled text comes from the VisibleChanged handler.
        Dim nr As Short = CAD.ObjektSuchen()
        If nr = 2 Then
            SkalierungButton.Enabled = True
            Return True
        Else
            SkalierungButton.Enabled = False
            SkalierungButton.Text = Sp.Mass(0)
            Return False
        End If
    End Function

    Private Sub OFZ_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Refreshes the button text from Fu.MassstabLesen on each visibility change, but only
        ' after Load and while the button is enabled.
        If aktuall = True And SkalierungButton.Enabled = True Then SkalierungButton.Text = Fu.MassstabLesen()
    End Sub
#End Region

#Region "Programm"
    Public Sub anzeigeAK()
        ' Builds the designation from a fixed prefix, a three-letter code for each variant and the
        ' pitch text, e.g. Wahl 2 with "0,8" gives "DIN 82-RBL 0,8"; ZeichenText draws this
        ' string. A Wahl outside 1 to 7 leaves only the prefix and keeps the old AZ1 text.
        Dim Ak As String = "DIN 82-"
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1
                Ak += "RAA "
                AZ1.Text = Wahl1.ToolTipText
            Case 2
                Ak += "RBL "
                AZ1.Text = Wahl2.ToolTipText
            Case 3
                Ak += "RBR "
                AZ1.Text = Wahl3.ToolTipText
            Case 4
                Ak += "RGE "
                AZ1.Text = Wahl4.ToolTipText
            Case 5
                Ak += "RGV "
                AZ1.Text = Wahl5.ToolTipText
            Case 6
                Ak += "RKE "
                AZ1.Text = Wahl6.ToolTipText
            Case 7
                Ak += "RKV "
                AZ1.Text = Wahl7.ToolTipText
        End Select
        AZ2.Text = Ak + LT.Text
        ' Always recalculates, because the derived diameter depends on both the variant and the
        ' pitch.
        berechnen()
    End Sub

    Private Sub berechnen()
        ' The pitch is taken from LT.Text by implicit conversion with the current culture, so
        ' "0,8" becomes 0.8 where comma is the decimal separator.
        Dim LtWert As Double = LT.Text
        Dim Faktor As Double
        ' Factor for each variant: 0.5 for variants 1 to 3, 0.67 for 4 and 6, 0.33 for 5 and 7,
        ' and 0 otherwise, which makes d1 equal to d2.
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1, 2, 3
                Faktor = 0.5
            Case 4, 6
                Faktor = 0.67
            Case 5, 7
                Faktor = 0.33
            Case Else
                Faktor = 0
        End Select

        ' Value changes below must not re-enter d1_ValueChanged or d2_ValueChanged, which would
        ' rewrite berechAk and recurse. On exit aktuall is restored to the value it had on entry,
        ' so calling it during Load leaves aktuall off.
        Dim aktuallVorher As Boolean = aktuall
        aktuall = False
        ' Negative diameters are raised to 0 before the other one is derived.
        If d1.Value < 0 Then d1.Value = 0
        If d2.Value < 0 Then d2.Value = 0
        ' berechAk names the diameter the user last edited; the other one is derived, and the
        ' asterisk in the labels marks the input. With d1 = 20.4, variant 4 and pitch 1.0, case 1
        ' gives d2 = 20.4 - 0.67 = 19.73. Any other berechAk value changes neither diameter but
        ' still stores both.
        Select Case CInt(Reg.Lesen(Key, "berechAk"))
            Case 1
                '##############################################################################################################################
                '###############################d2 aus d1 berechnen
                d2.Value = d1.Value - (Faktor * LtWert)
                d1T.Text = "d1  *"
                d2T.Text = "d2"
            Case 2
                '##############################################################################################################################
                '###############################d1 aus d2 berechnen
                d1.Value = d2.Value + (Faktor * LtWert)
                d1T.Text = "d1"
                d2T.Text = "d2  *"
        End Select
        Reg.Schreiben(Key, "d1", d1.Value)
        Reg.Schreiben(Key, "d2", d2.Value)
        aktuall = aktuallVorher
    End Sub

    Private Sub OK()
        ' This local shadows the public field weiter, which OK leaves unchanged.
        Dim weiter As Boolean

        ' Drawing happens only when CAD.Start returns True; otherwise nothing changes.
        weiter = CAD.Start(True, True)
        If weiter Then
            ' The form is hidden while drawing and shown again at the end.
            ' ZurückAnfang/ZurückEnde, BksSichernWsetzen/BksSetzen and
            ' AltParameterSichern/AltParameterSetzen are called as nested pairs around the
            ' drawing, the second half in reverse order.
            Fu.FensterEinAus(Me, False)

            CAD.ZurückAnfang()
            CAD.StatusAnzeige(Sp.Rae(0), False)
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            '###############################################################################

            Select Case CInt(Reg.Lesen(Key, "erstellen"))
                Case 0
                    ZeichenText()
                Case 1
                    ZeichenSchraffur()
                Case 2
                    ZeichenText()
                    ZeichenSchraffur()
            End Select
            '###############################################################################
            CAD.StatusAnzeige("", False)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()

            Fu.FensterEinAus(Me, True)
        End If
    End Sub

    Private Sub ZeichenText()
        Dim txtO As Object
        Dim TxtHh As Double
        Dim Txt As String
        Dim skalAk As Double = Fu.MassstabSkalierungAsDouble(0)
        Dim LwAk As Integer


        Txt = AZ2.Text
        ' Maps the stored index to a height and to a colour from Layer.RegLesen entries 11 to 15;
        ' heights 10 to 30 all use entry 15. The default index 2 gives height 3.5 with the colour
        ' of entry 12, and an index outside 1 to 8 leaves both at 0.
        Select Case CShort(Reg.Lesen(Key, "TextHöhe"))
            Case 1
                TxtHh = 2.5
                LwAk = Layer.RegLesen(11).AKFarbe
            Case 2
                TxtHh = 3.5
                LwAk = Layer.RegLesen(12).AKFarbe
            Case 3
                TxtHh = 5.0
                LwAk = Layer.RegLesen(13).AKFarbe
            Case 4
                TxtHh = 7.0
                LwAk = Layer.RegLesen(14).AKFarbe
            Case 5
                TxtHh = 10.0
                LwAk = Layer.RegLesen(15).AKFarbe
            Case 6
                TxtHh = 14.0
                LwAk = Layer.RegLesen(15).AKFarbe
            Case 7
                TxtHh = 20.0
                LwAk = Layer.RegLesen(15).AKFarbe
            Case 8
                TxtHh = 30.0
                LwAk = Layer.RegLesen(15).AKFarbe
        End Select

        CAD.ParameterSet("OSMODE", 512)
        Layer.NummerSeiteSetzen(6, "SY", False)
        CAD.addPmMleaderStandardStyle("RÄNDELN", 3.5F)
        ' Uses AZ2.Text as built by anzeigeAK and passes TxtHh for both height arguments along
        ' with the scale factor; the returned object is recoloured only when FarbeAnpassen is
        ' checked.
        txtO = CAD.addMLeaderText(Txt, TxtHh, TxtHh, 0, skalAk, -1, -1)
        If FarbeAnpassen.Checked Then CAD.FarbeÄndern(Nothing, txtO, LwAk)
    End Sub

    Private Sub ZeichenSchraffur()
        Dim Winkel As Double
        Dim LtWert As Double
        Dim HpName, Lsp As String
        Dim Kreuzschraff As Short

        HpName = "_U,_N"
        LtWert = LT.Text
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1
                Kreuzschraff = 0
                Winkel = 0.0
            Case 2
                Kreuzschraff = 0
                Winkel = 30.0
            Case 3
                Kreuzschraff = 0
                Winkel = 145.0
            Case 4
                Kreuzschraff = 1
                Winkel = 45.0
            Case 5
                Kreuzschraff = 1
                Winkel = 45.0
            Case 6
                Kreuzschraff = 1
                Winkel = 0.0
            Case 7
                Kreuzschraff = 1
                Winkel = 0.0
        End Select

        CAD.ParameterSet("HpName", HpName)
        CAD.ParameterSet("HpSpace", LtWert)
        CAD.ParameterSet("HpDouble", Kreuzschraff)
        ' The angle is converted from the degree values above before it is set.
        CAD.ParameterSet("HpAng", Fu.GradInBogenmass(Winkel))

        Layer.Aus(5)
        Layer.NummerSeiteSetzen(8, "SY", False)
        ' Defines a Lisp function that asks for an interior point and runs _BHATCH on it, after
        ' the hatch parameters above have been set; CAD.LispCodeStart receives both the definition
        ' and the call string.
        Lsp = "(defun PM_RAENDELN()" _
              + "(setq P (getpoint""Inneren Punkt für Rändelmuster wählen (ESC=Abbruch): ""))" _
              + "(command""_BHATCH"" P """")" _
              + "(princ))"

        CAD.LispCodeStart(Lsp, "(PM_RAENDELN)", 2, True)
        Layer.NummerSeiteSetzen(5, "SY", False)
    End Sub

    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles SC1.Panel1.MouseMove, SC1.Panel2.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, Wahl.MouseMove, TextHöhe.MouseMove
        ' Passes the form to Fu.FormVordergrund on every mouse move over the listed panels and
        ' strips.
        Fu.FormVordergrund(Me)
    End Sub

#End Region

End Class
