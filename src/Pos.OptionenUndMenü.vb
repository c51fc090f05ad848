' Backs the option controls, menu commands and record picking of the position-number form: change
' handlers persist each option to the registry under Key and refresh the preview through AnzeigeAK
' and DwgAK. The shared flag aktuall gates all of this, and code that fills controls itself clears
' it first so the handlers skip their writes. Picking a leader in the drawing reads its record
' through CAD.OBVAZA_PosNrLesen into TI, then copies each visible field into E_0 to E_22.
' NeuePosWählen also makes the picked leader the current one, while PosDatenKopieren copies only
' the data after a confirmation dialog. EingabeLöschen resets the inputs to their defaults.
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Although named SelectedIndexChanged, it handles TextChanged, so it runs on every keystroke
    ''' and every programmatic Text change while aktuall is True.
    ''' </summary>
    Private Sub E_20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles E_20.TextChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_20", E_20.Text)
        AnzeigeAK()
        DwgAK()
    End Sub

    Private Sub E_21_TextChanged(sender As Object, e As EventArgs) Handles E_21.TextChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_21", E_21.Text)
        AnzeigeAK()
        DwgAK()
    End Sub

    ''' <summary>
    ''' Saves Value, while the pick handlers fill this control through its Text property.
    ''' </summary>
    Private Sub E_22_ValueChanged(sender As Object, e As EventArgs) Handles E_22.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "E_22", E_22.Value)
        AnzeigeAK()
        DwgAK()
    End Sub

    ''' <summary>
    ''' Empty text counts as 0, so "" becomes "1" and "7" becomes "8"; non-numeric text throws in
    ''' CDbl, the exception is swallowed and the field keeps its old text.
    ''' </summary>
    Private Sub posUm1Erhöhen()

        Try
            If E_1.Text = "" Then E_1.Text = 0
            E_1.Text = (CDbl(E_1.Text) + 1).ToString
        Catch oExcept As System.Exception
        End Try

    End Sub

    ''' <summary>
    ''' Picks a leader in the drawing, loads its data into the form and makes it the current leader
    ''' (LeaderObjAK) for later edits.
    ''' </summary>
    Private Sub NeuePosWählen_Click(sender As Object, e As EventArgs) Handles NeuePosWählen.Click
        Dim oPoint As Object = Nothing
        LeaderObjWahl = Nothing
        ' The caller's aktuall is kept so it can be restored after the fields are filled with
        ' aktuall cleared.
        Dim aktuallAlt As Boolean = aktuall
        ' DialogResult.None from ObjektSuchen ends the pick before the form is hidden.
        If CAD.ObjektSuchen() = DialogResult.None Then Exit Sub
        ' TI is reassigned inside this block once a read succeeds, so the fields are read after
        ' OBVAZA_PosNrLesen has run; a failed pick keeps TI with the leader that stays current.
        With TI
            ' The form hides during the pick unless the toolstrip is pinned; FensterEinAus below
            ' shows it again on both success and failure.
            If mnuTsFix.Checked = False Then Me.Visible = False
            CAD.StatusAnzeige(Sp.PosER(0) & " / wählen", False)
            Try

                ' Exceptions such as a cancelled pick are swallowed, so LeaderObjWahl stays
                ' Nothing and the read below decides through its Fehler flag.
                BCadObj.ActiveDocument.Utility.GetEntity(LeaderObjWahl, oPoint, "Positionnummer wählen")

            Catch oExept As System.Exception
            End Try
            Dim Gelesen As PosNrSatz = CAD.OBVAZA_PosNrLesen(LeaderObjWahl)
            If Gelesen.Fehler = False Then
                TI = Gelesen
                ' With aktuall False, the E_xx and Pos2D/Pos3D change handlers fired by the
                ' assignments below skip their registry writes and redraws.
                aktuall = False
                ' Only rows marked visible in PosDatenSteuerung are copied; hidden fields keep
                ' their current contents.
                If PosDatenSteuerung.Zeile(0).Sichtbar = True Then E_0.Text = .PosAnzeige
                If PosDatenSteuerung.Zeile(1).Sichtbar = True Then E_1.Text = .Positionsnummer
                If PosDatenSteuerung.Zeile(2).Sichtbar = True Then E_2.Text = .ZeichnungNr
                If PosDatenSteuerung.Zeile(3).Sichtbar = True Then E_3.Text = .Bezeichnung1
                If PosDatenSteuerung.Zeile(4).Sichtbar = True Then E_4.Text = .Bezeichnung2
                If PosDatenSteuerung.Zeile(5).Sichtbar = True Then E_5.Value = .Stückzahl
                If PosDatenSteuerung.Zeile(6).Sichtbar = True Then E_6.Value = .Länge
                If PosDatenSteuerung.Zeile(7).Sichtbar = True Then E_7.Value = .Breite
                If PosDatenSteuerung.Zeile(8).Sichtbar = True Then E_8.Value = .Höhe
                If PosDatenSteuerung.Zeile(9).Sichtbar = True Then E_9.Text = .LängenEinheit
                If PosDatenSteuerung.Zeile(10).Sichtbar = True Then E_10.Value = .Gewicht
                If PosDatenSteuerung.Zeile(11).Sichtbar = True Then E_11.Text = .GewichtsEinheit
                If PosDatenSteuerung.Zeile(12).Sichtbar = True Then E_12.Value = .PreisStück
                If PosDatenSteuerung.Zeile(13).Sichtbar = True Then E_13.Text = .PreisStückEinheit
                If PosDatenSteuerung.Zeile(14).Sichtbar = True Then E_14.Value = .PreisLGF
                If PosDatenSteuerung.Zeile(15).Sichtbar = True Then E_15.Text = .PreisLGFEinheit
                If PosDatenSteuerung.Zeile(16).Sichtbar = True Then E_16.Text = .Bemerkung
                If PosDatenSteuerung.Zeile(17).Sichtbar = True Then E_17.Text = .Volumen
                If PosDatenSteuerung.Zeile(18).Sichtbar = True Then E_18.Text = .VolumenEinheit
                If PosDatenSteuerung.Zeile(19).Sichtbar = True Then E_19.Text = .Dichte
                If PosDatenSteuerung.Zeile(20).Sichtbar = True Then E_20.Text = .DichteEinheit
                If PosDatenSteuerung.Zeile(21).Sichtbar = True Then E_21.Text = .Material
                If PosDatenSteuerung.Zeile(22).Sichtbar = True Then E_22.Text = .Objekthöhe
                ' A leader with text style "BallonStyle" selects mode 1 (Pos3D) and any other
                ' style selects mode 0 (Pos2D). The registry is written here because the
                ' CheckedChanged handlers skip while aktuall is False.
                Select Case LeaderObjWahl.textStyleName
                    Case "BallonStyle"
                        Reg.Schreiben(Key, "Pos", 1)
                        Pos3D.Checked = True
                    Case Else
                        Reg.Schreiben(Key, "Pos", 0)
                        Pos2D.Checked = True
                End Select

                ' The regen runs before Highlight, and AnzeigeAK runs while aktuall is still
                ' False.
                LeaderObjAK = LeaderObjWahl
                CAD.Regen()
                DirectCast(LeaderObjAK, Object).Highlight(True)
                EingabeSperren(False)
                AnzeigeAK
                aktuall = aktuallAlt
            Else
                MsgBox("Keine Positionsnummer gewählt", MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Information, Text)
            End If
            Fu.FensterEinAus(Me, True)
        End With
    End Sub

    ''' <summary>
    ''' Copies the field values of a picked leader into the form without changing the current
    ''' leader.
    ''' </summary>
    Private Sub PosDatenKopieren_Click(sender As Object, e As EventArgs) Handles PosDatenKopieren.Click
        Dim oPoint As Object = Nothing
        LeaderObjWahl = Nothing
        If CAD.ObjektSuchen() = DialogResult.None Then Exit Sub
        ' Unlike NeuePosWählen, aktuall is not cleared here, so while it is True each field
        ' assignment fires its change handler; E_20 to E_22, for example, write to the registry
        ' and call AnzeigeAK and DwgAK.
        With TI
            If mnuTsFix.Checked = False Then Me.Visible = False
            CAD.StatusAnzeige(Sp.PosER(0) & " / wählen", False)
            Try
                BCadObj.ActiveDocument.Utility.GetEntity(LeaderObjWahl, oPoint, "Positionnummer wählen")

            Catch oExept As System.Exception
            End Try
            Dim Gelesen As PosNrSatz = CAD.OBVAZA_PosNrLesen(LeaderObjWahl)
            ' The form is shown again before the confirmation dialog, so the dialog appears over
            ' it.
            Fu.FensterEinAus(Me, True)

            If Gelesen.Fehler = False Then
                TI = Gelesen
                ' Fields are overwritten only when the dialog returns Yes; any other answer leaves
                ' the form as it was, although TI already holds the picked record.
                If PosÄndernAnzeigen.ShowDialog() = DialogResult.Yes Then
                    If PosDatenSteuerung.Zeile(0).Sichtbar = True Then E_0.Text = .PosAnzeige
                    If PosDatenSteuerung.Zeile(1).Sichtbar = True Then E_1.Text = .Positionsnummer
                    If PosDatenSteuerung.Zeile(2).Sichtbar = True Then E_2.Text = .ZeichnungNr
                    If PosDatenSteuerung.Zeile(3).Sichtbar = True Then E_3.Text = .Bezeichnung1
                    If PosDatenSteuerung.Zeile(4).Sichtbar = True Then E_4.Text = .Bezeichnung2
                    If PosDatenSteuerung.Zeile(5).Sichtbar = True Then E_5.Value = .Stückzahl
                    If PosDatenSteuerung.Zeile(6).Sichtbar = True Then E_6.Value = .Länge
                    If PosDatenSteuerung.Zeile(7).Sichtbar = True Then E_7.Value = .Breite
                    If PosDatenSteuerung.Zeile(8).Sichtbar = True Then E_8.Value = .Höhe
                    If PosDatenSteuerung.Zeile(9).Sichtbar = True Then E_9.Text = .LängenEinheit
                    If PosDatenSteuerung.Zeile(10).Sichtbar = True Then E_10.Value = .Gewicht
                    If PosDatenSteuerung.Zeile(11).Sichtbar = True Then E_11.Text = .GewichtsEinheit
                    If PosDatenSteuerung.Zeile(12).Sichtbar = True Then E_12.Value = .PreisStück
                    If PosDatenSteuerung.Zeile(13).Sichtbar = True Then E_13.Text = .PreisStückEinheit
                    If PosDatenSteuerung.Zeile(14).Sichtbar = True Then E_14.Value = .PreisLGF
                    If PosDatenSteuerung.Zeile(15).Sichtbar = True Then E_15.Text = .PreisLGFEinheit
                    If PosDatenSteuerung.Zeile(16).Sichtbar = True Then E_16.Text = .Bemerkung
                    If PosDatenSteuerung.Zeile(17).Sichtbar = True Then E_17.Text = .Volumen
                    If PosDatenSteuerung.Zeile(18).Sichtbar = True Then E_18.Text = .VolumenEinheit
                    If PosDatenSteuerung.Zeile(19).Sichtbar = True Then E_19.Text = .Dichte
                    If PosDatenSteuerung.Zeile(20).Sichtbar = True Then E_20.Text = .DichteEinheit
                    If PosDatenSteuerung.Zeile(21).Sichtbar = True Then E_21.Text = .Material
                    If PosDatenSteuerung.Zeile(22).Sichtbar = True Then E_22.Text = .Objekthöhe
                    Select Case LeaderObjWahl.textStyleName
                        Case "BallonStyle"
                            Reg.Schreiben(Key, "Pos", 1)
                            Pos3D.Checked = True
                        Case Else
                            Reg.Schreiben(Key, "Pos", 0)
                            Pos2D.Checked = True
                    End Select
                End If

            Else
                MsgBox("Keine Positionsnummer gewählt", MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Information, Text)
            End If
            ' Runs on both branches, so the dialog is closed even when the read failed.
            PosÄndernAnzeigen.Close()
        End With
    End Sub

    Private Sub AlleInhalteLöschen_Click(sender As Object, e As EventArgs) Handles AlleInhalteLöschen.Click
        ' Anything but Yes cancels, so nothing is cleared.
        If MsgBox("Möchten Sie alle Positonseingabe zurücksetzen (löschen)?", vbQuestion + vbYesNo, Me.Text) <> vbYes Then Exit Sub
        EingabeLöschen()
    End Sub

    ''' <summary>
    ''' Switching the radio pair raises CheckedChanged on both buttons; only the one that became
    ''' checked writes, so each switch stores a single value, 0 or 1.
    ''' </summary>
    Private Sub Pos2D_CheckedChanged(sender As Object, e As EventArgs) Handles Pos2D.CheckedChanged
        If aktuall = True And Pos2D.Checked = True Then
            Reg.Schreiben(Key, "Pos", 0)
            AnzeigeAK()
        End If
    End Sub

    Private Sub Pos3D_CheckedChanged(sender As Object, e As EventArgs) Handles Pos3D.CheckedChanged
        If aktuall = True And Pos3D.Checked = True Then
            Reg.Schreiben(Key, "Pos", 1)
            AnzeigeAK()
        End If
    End Sub

    ''' <summary>
    ''' Only persisted; no redraw follows.
    ''' </summary>
    Private Sub mGB_CheckedChanged(sender As Object, e As EventArgs) Handles mGB.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "mGB", mGB.Checked)
    End Sub

    Private Sub GruppeBearbeiten_Click(sender As Object, e As EventArgs) Handles GruppeBearbeiten.Click
        Dim KommandoCAD As String
        KommandoCAD = "_GROUP "
        ' Sends the CAD group command; the trailing space in "_GROUP " is part of the string
        ' passed to CommandSend.
        CAD.CommandSend(KommandoCAD, False, False)
    End Sub

    Private Sub HFnmA_CheckedChanged(sender As Object, e As EventArgs) Handles HFnmA.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "HinweisEin", HFnmA.Checked)
    End Sub

    ''' <summary>
    ''' Stores the setting and enables or disables the Zk value to match.
    ''' </summary>
    Private Sub ZkEin_CheckedChanged(sender As Object, e As EventArgs) Handles ZkEin.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "ZkEin", ZkEin.Checked)
        ZKeinAK()
    End Sub

    Private Sub Zk_ValueChanged(sender As Object, e As EventArgs) Handles Zk.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "Zk", Zk.Value)
    End Sub

    ''' <summary>
    ''' Stores the snap switch and enables or disables the X and Y step inputs to match.
    ''' </summary>
    Private Sub SnapeModusEin_CheckedChanged(sender As Object, e As EventArgs) Handles SnapeModusEin.CheckedChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "SnapeModusEin", SnapeModusEin.Checked)
        SnapeAK()
    End Sub

    Private Sub SnapeX_ValueChanged(sender As Object, e As EventArgs) Handles SnapeX.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "SnapeX", SnapeX.Value)
    End Sub

    ''' <summary>
    ''' Despite its name, this handles SnapeY and stores its value under "SnapeY".
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles SnapeY.ValueChanged
        If aktuall = False Then Exit Sub
        Reg.Schreiben(Key, "SnapeY", SnapeY.Value)
    End Sub
    ''' <summary>
    ''' Both step inputs follow the switch, so they can be edited only while snapping is on.
    ''' </summary>
    Private Sub SnapeAK()
        SnapeX.Enabled = SnapeModusEin.Checked
        SnapeY.Enabled = SnapeModusEin.Checked
    End Sub
    Private Sub ZKeinAK()
        Zk.Enabled = ZkEin.Checked
    End Sub
#Region "Menü - Toolstrip"
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall = False Then Exit Sub
        ' The new checked state is stored first, then FensterAnpassen lays out the form for Key.
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Unlike mnuTsErw, this ignores aktuall and always stores the state and re-lays out the
        ' form.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsPosEinf.Click
        ' The Boolean passed to PosEinfügen is False here and True for the repeat command below.
        PosEinfügen(False)
    End Sub

    Private Sub mnuTsPosEinfWiederholen_Click(sender As Object, e As EventArgs) Handles mnuTsPosEinfWiederholen.Click
        PosEinfügen(True)
    End Sub

    Private Sub mnuTsPosSort_Click(sender As Object, e As EventArgs) Handles mnuTsPosSort.Click
        ' Starts the tool "V_PS" through Fu.StarteBefehl with the form's StartCode; the two
        ' handlers below do the same for "V_ST" and "V_PE".
        Fu.StarteBefehl(StartCode, "V_PS", "")
    End Sub

    Private Sub mnuTsStK_Click(sender As Object, e As EventArgs) Handles mnuTsStK.Click
        Fu.StarteBefehl(StartCode, "V_ST", "")
    End Sub

    Private Sub mnuTsPosStkEig_Click(sender As Object, e As EventArgs) Handles mnuTsPosStkEig.Click
        Fu.StarteBefehl(StartCode, "V_PE", "")
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared while the window minimises, so change handlers raised during the
        ' state change skip their writes, and it is set back to True afterwards.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        ' Opens the help page positionen.html.
        HilfeDateiStart("positionen.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Resets the inputs to defaults: text fields become empty, counts E_5 becomes 1 and the
    ''' numeric fields become 0.
    ''' </summary>
    Private Sub EingabeLöschen()
        ' The position number is reset to "0" only when the registry value PosAuto is False;
        ' otherwise the current number is kept.
        If Reg.Lesen(Key, "PosAuto") = False Then E_1.Text = "0"
        E_2.Text = ""
        E_3.Text = ""
        E_4.Text = ""
        E_5.Value = 1
        E_6.Value = 0
        E_7.Value = 0
        E_8.Value = 0
        E_9.Text = ""
        ' E_9a and E_9b are cleared here but are not filled by the pick handlers.
        E_9a.Text = ""
        E_9b.Text = ""
        E_10.Value = 0
        E_11.Text = ""
        E_12.Value = 0
        E_13.Text = ""
        E_14.Value = 0
        E_15.Text = ""
        E_16.Text = ""
        ' E_17, E_19 and E_22 are reset through Text with the number 0 rather than an empty
        ' string. With aktuall True, the E_22 assignment fires its handler and triggers a redraw.
        E_17.Text = 0
        E_18.Text = ""
        E_19.Text = 0
        E_20.Text = ""
        E_21.Text = ""
        E_22.Text = 0
    End Sub

End Class
