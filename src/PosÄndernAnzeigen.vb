''' <summary>
''' Shows the position data read from the CAD leader object selected in Pos and asks whether to take
''' over the marked values. On load it fills each E_ field from that record and labels each row with
''' the user's alias from PosDatenSteuerung, or with the default text from Sp.PosListe when no alias
''' is set. It then hides rows according to their Sichtbar flag and sizes the form to the rows that
''' remain. The Ja and Nein buttons only set DialogResult, so the caller gets the answer and this
''' form writes nothing back.
''' </summary>
Public Class PosÄndernAnzeigen
    Private Sub PosÄndernAnzeigen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = Sp.PosER(0) & " - Positionsdaten übernehmen?"
        Frage.Text = "Die markierten Daten übennehmen?"
        Dim H As Single
        ' Record for the leader object currently chosen in Pos.LeaderObjWahl. Every E_ assignment
        ' below reads from it, so it must be fetched first.
        Dim Posi = CAD.OBVAZA_PosNrLesen(Pos.LeaderObjWahl)

        E_0.Text = Posi.PosAnzeige
        E_1.Text = Posi.Positionsnummer
        E_2.Text = Posi.ZeichnungNr
        E_3.Text = Posi.Bezeichnung1
        E_4.Text = Posi.Bezeichnung2
        E_5.Text = Posi.Stückzahl
        E_6.Text = Posi.Länge
        E_7.Text = Posi.Breite
        E_8.Text = Posi.Höhe
        E_9.Text = Posi.LängenEinheit
        ' The single length unit is copied into E_9a and E_9b so that all three unit boxes show
        ' the same value. Later all three also get row 9's tooltip.
        E_9a.Text = E_9.Text
        E_9b.Text = E_9.Text
        E_10.Text = Posi.Gewicht
        E_11.Text = Posi.GewichtsEinheit
        E_12.Text = Posi.PreisStück
        E_13.Text = Posi.PreisStückEinheit
        E_14.Text = Posi.PreisLGF
        E_15.Text = Posi.PreisLGFEinheit
        E_16.Text = Posi.Bemerkung
        E_17.Text = Posi.Volumen
        E_18.Text = Posi.VolumenEinheit
        E_19.Text = Posi.Dichte
        E_20.Text = Posi.DichteEinheit
        E_21.Text = Posi.Material
        E_22.Text = Posi.Objekthöhe

        ' Runs before the alias and visibility steps below, which read PosDatenSteuerung.Zeile.
        Fu.LiWahlLesen()                                            ' Feste User Settings lesen
        ' Row 0 is handled differently from the others. With an empty alias, the default list text
        ' overwrites the PosAnzeige value just put into E_0. With an alias, E_0 keeps its value
        ' and the alias only becomes its tooltip.
        If PosDatenSteuerung.Zeile(0).NamenAlias = "" Then E_0.Text = Sp.PosListe(0) Else ToolTip.SetToolTip(E_0, PosDatenSteuerung.Zeile(0).NamenAlias)
        ' Rows that have an ET_ caption take the alias when one is set, otherwise the entry at the
        ' same index in Sp.PosListe. For example, an empty alias on row 3 gives ET_3 the text of
        ' Sp.PosListe(3).
        If PosDatenSteuerung.Zeile(1).NamenAlias = "" Then ET_1.Text = Sp.PosListe(1) Else ET_1.Text = PosDatenSteuerung.Zeile(1).NamenAlias
        If PosDatenSteuerung.Zeile(2).NamenAlias = "" Then ET_2.Text = Sp.PosListe(2) Else ET_2.Text = PosDatenSteuerung.Zeile(2).NamenAlias
        If PosDatenSteuerung.Zeile(3).NamenAlias = "" Then ET_3.Text = Sp.PosListe(3) Else ET_3.Text = PosDatenSteuerung.Zeile(3).NamenAlias
        If PosDatenSteuerung.Zeile(4).NamenAlias = "" Then ET_4.Text = Sp.PosListe(4) Else ET_4.Text = PosDatenSteuerung.Zeile(4).NamenAlias
        If PosDatenSteuerung.Zeile(5).NamenAlias = "" Then ET_5.Text = Sp.PosListe(5) Else ET_5.Text = PosDatenSteuerung.Zeile(5).NamenAlias
        If PosDatenSteuerung.Zeile(6).NamenAlias = "" Then ET_6.Text = Sp.PosListe(6) Else ET_6.Text = PosDatenSteuerung.Zeile(6).NamenAlias
        If PosDatenSteuerung.Zeile(7).NamenAlias = "" Then ET_7.Text = Sp.PosListe(7) Else ET_7.Text = PosDatenSteuerung.Zeile(7).NamenAlias
        If PosDatenSteuerung.Zeile(8).NamenAlias = "" Then ET_8.Text = Sp.PosListe(8) Else ET_8.Text = PosDatenSteuerung.Zeile(8).NamenAlias
        ' Row 9 has no caption, so its alias or default text goes into the tooltips of all three
        ' length-unit boxes instead.
        If PosDatenSteuerung.Zeile(9).NamenAlias = "" Then
            ToolTip.SetToolTip(E_9, Sp.PosListe(9))
            ToolTip.SetToolTip(E_9a, Sp.PosListe(9))
            ToolTip.SetToolTip(E_9b, Sp.PosListe(9))
        Else
            ToolTip.SetToolTip(E_9, PosDatenSteuerung.Zeile(9).NamenAlias)
            ToolTip.SetToolTip(E_9a, PosDatenSteuerung.Zeile(9).NamenAlias)
            ToolTip.SetToolTip(E_9b, PosDatenSteuerung.Zeile(9).NamenAlias)
        End If
        If PosDatenSteuerung.Zeile(10).NamenAlias = "" Then ET_10.Text = Sp.PosListe(10) Else ET_10.Text = PosDatenSteuerung.Zeile(10).NamenAlias
        ' The unit rows 11, 13, 15, 18 and 20 also have no caption and get their label as a
        ' tooltip only.
        If PosDatenSteuerung.Zeile(11).NamenAlias = "" Then ToolTip.SetToolTip(E_11, Sp.PosListe(11)) Else ToolTip.SetToolTip(E_11, PosDatenSteuerung.Zeile(11).NamenAlias)
        If PosDatenSteuerung.Zeile(12).NamenAlias = "" Then ET_12.Text = Sp.PosListe(12) Else ET_12.Text = PosDatenSteuerung.Zeile(12).NamenAlias
        If PosDatenSteuerung.Zeile(13).NamenAlias = "" Then ToolTip.SetToolTip(E_13, Sp.PosListe(13)) Else ToolTip.SetToolTip(E_13, PosDatenSteuerung.Zeile(13).NamenAlias)
        If PosDatenSteuerung.Zeile(14).NamenAlias = "" Then ET_14.Text = Sp.PosListe(14) Else ET_14.Text = PosDatenSteuerung.Zeile(14).NamenAlias
        If PosDatenSteuerung.Zeile(15).NamenAlias = "" Then ToolTip.SetToolTip(E_15, Sp.PosListe(15)) Else ToolTip.SetToolTip(E_15, PosDatenSteuerung.Zeile(15).NamenAlias)
        If PosDatenSteuerung.Zeile(16).NamenAlias = "" Then ET_16.Text = Sp.PosListe(16) Else ET_16.Text = PosDatenSteuerung.Zeile(16).NamenAlias
        If PosDatenSteuerung.Zeile(17).NamenAlias = "" Then ET_17.Text = Sp.PosListe(17) Else ET_17.Text = PosDatenSteuerung.Zeile(17).NamenAlias
        If PosDatenSteuerung.Zeile(18).NamenAlias = "" Then ToolTip.SetToolTip(E_18, Sp.PosListe(18)) Else ToolTip.SetToolTip(E_18, PosDatenSteuerung.Zeile(18).NamenAlias)
        If PosDatenSteuerung.Zeile(19).NamenAlias = "" Then ET_19.Text = Sp.PosListe(19) Else ET_19.Text = PosDatenSteuerung.Zeile(19).NamenAlias
        If PosDatenSteuerung.Zeile(20).NamenAlias = "" Then ToolTip.SetToolTip(E_20, Sp.PosListe(20)) Else ToolTip.SetToolTip(E_20, PosDatenSteuerung.Zeile(20).NamenAlias)
        If PosDatenSteuerung.Zeile(21).NamenAlias = "" Then ET_21.Text = Sp.PosListe(21) Else ET_21.Text = PosDatenSteuerung.Zeile(21).NamenAlias
        If PosDatenSteuerung.Zeile(22).NamenAlias = "" Then ET_22.Text = Sp.PosListe(22) Else ET_22.Text = PosDatenSteuerung.Zeile(22).NamenAlias

        ' Each row's panel follows the row's Sichtbar flag. No panel is switched here for rows 9,
        ' 11, 13, 15, 18 and 20.
        P0.Visible = PosDatenSteuerung.Zeile(0).Sichtbar
        P1.Visible = PosDatenSteuerung.Zeile(1).Sichtbar
        P2.Visible = PosDatenSteuerung.Zeile(2).Sichtbar
        P3.Visible = PosDatenSteuerung.Zeile(3).Sichtbar
        P4.Visible = PosDatenSteuerung.Zeile(4).Sichtbar
        P5.Visible = PosDatenSteuerung.Zeile(5).Sichtbar
        P6.Visible = PosDatenSteuerung.Zeile(6).Sichtbar
        P7.Visible = PosDatenSteuerung.Zeile(7).Sichtbar
        P8.Visible = PosDatenSteuerung.Zeile(8).Sichtbar
        P10.Visible = PosDatenSteuerung.Zeile(10).Sichtbar
        P12.Visible = PosDatenSteuerung.Zeile(12).Sichtbar
        P14.Visible = PosDatenSteuerung.Zeile(14).Sichtbar
        P16.Visible = PosDatenSteuerung.Zeile(16).Sichtbar
        P17.Visible = PosDatenSteuerung.Zeile(17).Sichtbar
        P19.Visible = PosDatenSteuerung.Zeile(19).Sichtbar
        P21.Visible = PosDatenSteuerung.Zeile(21).Sichtbar
        P22.Visible = PosDatenSteuerung.Zeile(22).Sichtbar
        ' H starts at a fixed 40 and adds the height of each visible panel, so hidden rows take no
        ' space. For example, with only P0 and P1 visible at 30 each, the form becomes 100 high.
        H = 40
        If P0.Visible = True Then H += P0.Height
        If P1.Visible = True Then H += P1.Height
        If P2.Visible = True Then H += P2.Height
        If P3.Visible = True Then H += P3.Height
        If P4.Visible = True Then H += P4.Height
        If P5.Visible = True Then H += P5.Height
        If P6.Visible = True Then H += P6.Height
        If P7.Visible = True Then H += P7.Height
        If P8.Visible = True Then H += P8.Height
        If P10.Visible = True Then H += P10.Height
        If P12.Visible = True Then H += P12.Height
        If P14.Visible = True Then H += P14.Height
        If P16.Visible = True Then H += P16.Height
        If P17.Visible = True Then H += P17.Height
        If P19.Visible = True Then H += P19.Height
        If P21.Visible = True Then H += P21.Height
        If P22.Visible = True Then H += P22.Height
        ' Applies the summed height. The panel list here must stay in step with the visibility
        ' list above, or the form will clip rows or leave gaps.
        Height = H


    End Sub

    Private Sub Ja_Click(sender As Object, e As EventArgs) Handles Ja.Click
        ' On a form shown with ShowDialog, setting DialogResult closes the form and returns Yes to
        ' the caller.
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub Nein_Click(sender As Object, e As EventArgs) Handles Nein.Click
        ' Returns No the same way, and no position data is changed here.
        Me.DialogResult = DialogResult.No
    End Sub
End Class
