' Input form for position data. On load it seeds the Reg store with defaults, reads each entry
' field and option back, fills the unit drop-downs and lays out the window. Each edit handler
' writes its control's value back to Reg, mostly under a key equal to the control's name, and then
' calls AnzeigeAK and DwgAK. The shared flag aktuall gates those handlers and the move handler;
' the Shown handler turns it on only after the reference lists are read and the optional hint
' dialog has closed. Pressing Return in an entry field moves focus to the next row that
' PosDatenSteuerung marks visible, and closing the form may call Regen before handing StartCode to
' Fu.StarteBefehl.
Partial Public Class Pos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pos2D and Pos3D mirror the stored "Pos" value: 0 checks Pos2D and 1 checks Pos3D, while any
    ''' other stored number checks neither.
    ''' </summary>
    Public WithEvents Pos3D As System.Windows.Forms.RadioButton
    Public WithEvents Pos2D As System.Windows.Forms.RadioButton

    Sub Pos_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Almost every key here goes through Reg.Vorgabe. The four size limits below use
        ' Reg.Schreiben instead, the same call the edit handlers use to store changes, so those
        ' four values are written again on every load.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 370)
        Reg.Schreiben(Key, "Wmax", 650)
        Reg.Schreiben(Key, "Hmin", 400)
        Reg.Schreiben(Key, "Hmax", 700)

        Reg.Vorgabe(Key, "PosAuto", False)

        Reg.Vorgabe(Key, "SnapeModusEin", True)
        Reg.Vorgabe(Key, "ZkEin", True)
        Reg.Vorgabe(Key, "ZK", 200)
        Reg.Vorgabe(Key, "SnapeX", 10)
        Reg.Vorgabe(Key, "SnapeY", 10)

        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)


        ' Each default matches its control: text and combo fields get an empty string and numeric
        ' fields get a number. E_5 defaults to 1, the same value B_5 restores.
        Reg.Vorgabe(Key, "E_0", "")
        Reg.Vorgabe(Key, "E_1", "")
        Reg.Vorgabe(Key, "E_2", "")
        Reg.Vorgabe(Key, "E_3", "")
        Reg.Vorgabe(Key, "E_4", "")
        Reg.Vorgabe(Key, "E_5", 1)
        Reg.Vorgabe(Key, "E_6", 0)
        Reg.Vorgabe(Key, "E_7", 0)
        Reg.Vorgabe(Key, "E_8", 0)
        Reg.Vorgabe(Key, "E_9", "")
        Reg.Vorgabe(Key, "E_10", 0)
        Reg.Vorgabe(Key, "E_11", "")
        Reg.Vorgabe(Key, "E_12", 0)
        Reg.Vorgabe(Key, "E_13", "")
        Reg.Vorgabe(Key, "E_14", 0)
        Reg.Vorgabe(Key, "E_15", "")
        Reg.Vorgabe(Key, "E_16", "")

        Reg.Vorgabe(Key, "mGB", False)
        Reg.Vorgabe(Key, "HinweisEin", False)
        Reg.Vorgabe(Key, "Pos", 0)
        Reg.Vorgabe(Key, "UmrandungsArt", 2)

        Reg.Vorgabe(Key, "E_17", 0)
        Reg.Vorgabe(Key, "E_18", "")
        Reg.Vorgabe(Key, "E_19", 0)
        Reg.Vorgabe(Key, "E_20", "")
        Reg.Vorgabe(Key, "E_21", "")
        Reg.Vorgabe(Key, "E_22", 0)

        Me.Text = Sp.PosER(0) & Programm.Überschrift

        mGB.Text = "Postionsnummer und Teil als Gruppe"
        GruppeBearbeiten.Text = "Gruppen bearbeiten"
        HFnmA.Text = "Hinweis am Anfang nicht anzeigen"
        ZkEin.Text = "Z-Korrektur ein"
        SnapeModusEin.Text = "Fang ein."
        Visible = False

        ' Tooltips and the control box depend on the global "Einstellungen"/"mTT" setting rather
        ' than on this form's Key. When it is false, the tooltip component is switched off and no
        ' tooltip texts are assigned.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True
            TT.Active = True

            TT.SetToolTip(E_0, "Angezeigter Text in der Zeichnung. Dieser kann in den Eigenschaften geändert werden!")
            TT.SetToolTip(B_1, "Positions-Nummer auf '0' setzen")
            TT.SetToolTip(PosPlus1, Sp.PosER(1))
            TT.SetToolTip(PosListe, Sp.PosER(2))
            TT.SetToolTip(PosPlusAutomatisch, Sp.PosER(3))
            TT.SetToolTip(B_5, "Stückzahl auf '1' setzen")
            TT.SetToolTip(NeuePosWählen, "Neue Positon zum Bearbeiten wählen")
            TT.SetToolTip(PosDatenKopieren, "Daten von Position in die Eingabe kopiern")
            TT.SetToolTip(AlleInhalteLöschen, "Alle Positonseingabe zurücksetzen (löschen)")
            TT.SetToolTip(ZkEin, "3D-Positonen nach vorne versetzen, damit die Linie sichtbar sind.")

            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsPosEinf.ToolTipText = Sp.Alle(66) & "Position einfügen"
            mnuTsPosEinfWiederholen.ToolTipText = "Position mehrfach einfügen  (Abruch mit ESC)"
            mnuTsPosSort.ToolTipText = Sp.Alle(66) & Sp.PosSo(0)
            mnuTsStK.ToolTipText = Sp.PosSt(0)
            mnuTsPosStkEig.ToolTipText = Sp.Alle(66) & Sp.PosEi(0)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If


        ' These assignments raise the controls' change events. While aktuall is still False, the
        ' handlers return at once, so loading neither writes values back nor redraws.
        E_0.Text = Reg.Lesen(Key, "E_0")
        PosPlusAutomatisch.Checked = CBool(Reg.Lesen(Key, "PosAuto"))
        E_1.Text = Reg.Lesen(Key, "E_1")
        E_2.Text = Reg.Lesen(Key, "E_2")
        E_3.Text = Reg.Lesen(Key, "E_3")
        E_4.Text = Reg.Lesen(Key, "E_4")
        ' CDec turns the stored value into the Decimal that NumericUpDown.Value needs. A stored
        ' number outside a control's Minimum and Maximum makes the setter throw.
        E_5.Value = CDec(Reg.Lesen(Key, "E_5"))
        E_6.Value = CDec(Reg.Lesen(Key, "E_6"))
        E_7.Value = CDec(Reg.Lesen(Key, "E_7"))
        E_8.Value = CDec(Reg.Lesen(Key, "E_8"))
        E_9.Text = Reg.Lesen(Key, "E_9")
        ' E_9a and E_9b repeat E_9's unit text, and E_9_TextChanged keeps them in step afterwards.
        E_9a.Text = E_9.Text
        E_9b.Text = E_9.Text
        E_10.Value = CDec(Reg.Lesen(Key, "E_10"))
        E_11.Text = Reg.Lesen(Key, "E_11")
        E_12.Value = CDec(Reg.Lesen(Key, "E_12"))
        E_13.Text = Reg.Lesen(Key, "E_13")
        E_14.Value = CDec(Reg.Lesen(Key, "E_14"))
        E_15.Text = Reg.Lesen(Key, "E_15")
        E_16.Text = Reg.Lesen(Key, "E_16")

        E_17.Value = CDec(Reg.Lesen(Key, "E_17"))
        E_18.Text = Reg.Lesen(Key, "E_18")
        E_19.Value = CDec(Reg.Lesen(Key, "E_19"))
        E_20.Text = Reg.Lesen(Key, "E_20")
        E_21.Text = Reg.Lesen(Key, "E_21")
        E_22.Value = CDec(Reg.Lesen(Key, "E_22"))

        ' The drop-down lists are filled after their Text was set from Reg, so a stored unit shows
        ' even if it is not in the list. Entry 0 is always blank so a unit can be left empty, and
        ' the loops below start at 1 to skip it.
        E_9.Items.Add("")
        E_9.Items.Add("mm")
        E_9.Items.Add("cm")
        E_9.Items.Add("dm")
        E_9.Items.Add("m")

        E_11.Items.Add("")
        E_11.Items.Add("g")
        E_11.Items.Add("kg")
        E_11.Items.Add("t")

        E_13.Items.Add("")
        E_13.Items.Add("€")
        E_13.Items.Add("$")
        E_13.Items.Add("£")
        E_13.Items.Add("¥")

        E_15.Items.Add("")

        ' E_15 is built from every combination: for each currency, the four length units squared,
        ' then the four length units, then the three weights. That gives 4 × (4 + 4 + 3) = 44
        ' entries plus the blank, starting "€/mm²", "€/cm²".
        Dim i As Int16
        Dim j As Int16
        For i = 1 To E_13.Items.Count - 1
            For j = 1 To E_9.Items.Count - 1
                E_15.Items.Add(E_13.Items(i).ToString & "/" & E_9.Items(j).ToString & "²")
            Next
            For j = 1 To E_9.Items.Count - 1
                E_15.Items.Add(E_13.Items(i).ToString & "/" & E_9.Items(j).ToString)
            Next
            For j = 1 To E_11.Items.Count - 1
                E_15.Items.Add(E_13.Items(i).ToString & "/" & E_11.Items(j).ToString)
            Next
        Next

        E_18.Items.Add("")
        E_18.Items.Add("mm³")
        E_18.Items.Add("cm³")
        E_18.Items.Add("dm³")
        E_18.Items.Add("m³")

        ' E_20 pairs each weight with each volume: 3 × 4 = 12 entries plus the blank, from "g/mm³"
        ' to "t/m³".
        E_20.Items.Add("")
        For i = 1 To E_11.Items.Count - 1
            For j = 1 To E_18.Items.Count - 1
                E_20.Items.Add(E_11.Items(i).ToString & "/" & E_18.Items(j).ToString)
            Next
        Next

        mGB.Checked = CBool(Reg.Lesen(Key, "mGB"))
        HFnmA.Checked = CBool(Reg.Lesen(Key, "HinweisEin"))

        ZkEin.Checked = CBool(Reg.Lesen(Key, "ZkEin"))
        Zk.Value = CDec(Reg.Lesen(Key, "Zk"))
        SnapeModusEin.Checked = CBool(Reg.Lesen(Key, "SnapeModusEin"))
        SnapeX.Value = CDec(Reg.Lesen(Key, "SnapeX"))
        SnapeY.Value = CDec(Reg.Lesen(Key, "SnapeY"))
        ' SnapeAK and ZKeinAK run only after their check boxes and values are loaded, so they see
        ' the stored state.
        SnapeAK()
        ZKeinAK()

        Select Case CInt(Reg.Lesen(Key, "Pos"))
            Case 0
                Pos2D.Checked = True
            Case 1
                Pos3D.Checked = True
        End Select
        ' AnzeigeAK and EingabeSperren(True) come after the 2D/3D choice is set.
        AnzeigeAK()
        EingabeSperren(True)

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        ' FensterAnpassen runs last, once every control holds its stored value.
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub Pos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The reference lists are read on Shown, not on Load. ShowDialog blocks, so the focus on
        ' E_1 and the aktuall switch happen only after the hint dialog closes. The dialog is
        ' skipped when HinweisEin is stored as true.
        Listen.ProgrammRefListeLesen(ProListeTeile)
        Listen.KundenRefListeLesen(KuListeTeile)
        If Not CBool(Reg.Lesen(Key, "HinweisEin")) Then PosHinweis.ShowDialog()
        E_1.Focus()
        ' From here on, edits are written to Reg and the move handler is active.
        aktuall = True
    End Sub

    Private Sub Pos_FormClosing(ByVal eventSender As Object, ByVal eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        ' Regen runs only when ObjektSuchen returns 2. StarteBefehl is called on every close
        ' either way.
        If ObjektSuchen() = 2 Then Regen()
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub
    Private Sub Pos_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("positionen.html")
    End Sub

    Private Sub Form_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        ' Move events raised while the form is loaded and laid out are ignored until aktuall is
        ' set.
        If aktuall = True Then FormMove(Me)
    End Sub

    Private Sub B_1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_1.Click
        E_1.Text = "0"
    End Sub
    Private Sub B_5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles B_5.Click
        ' The string "1" is converted to Decimal implicitly. If aktuall is set, E_5_ValueChanged
        ' then stores and redraws as for a typed value.
        E_5.Value = "1"
    End Sub

    ''' <summary>
    ''' The start index comes from the sender's name through late binding, so every handled control
    ''' must be named "E_" followed by a number, or CShort throws.
    ''' </summary>
    Private Sub PosEr_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles E_1.KeyUp, E_2.KeyUp, E_3.KeyUp, E_4.KeyUp,
        E_5.KeyUp, E_6.KeyUp, E_7.KeyUp, E_8.KeyUp, E_9.KeyUp, E_10.KeyUp, E_11.KeyUp, E_12.KeyUp, E_13.KeyUp, E_14.KeyUp, E_15.KeyUp,
        E_16.KeyUp
        If e.KeyCode = Keys.Return Then
            Dim Nummer As Int16 = CShort(sender.name.ToString.Replace("E_", ""))
            Dim z As Int16
            Nummer += 1
            ' The search starts one past the current field and runs to 17, and 17 wraps to 1.
            ' Example: Return in E_16 gives Nummer 17, z becomes 1, and E_1 takes focus if row 1
            ' is visible.
            For z = Nummer To 17
                If z = 17 Then z = 1
                If PosDatenSteuerung.Zeile(z).Sichtbar Then
                    ' Visual Basic cases do not fall through. A case without Exit For lets the
                    ' loop go on to the next z.
                    Select Case z
                        Case 1
                            E_1.Focus()
                            ' Select(0, 1000) highlights the existing entry so typing replaces it.
                            E_1.Select(0, 1000)
                            Exit For
                        Case 2
                            E_2.Focus()
                            E_2.Select(0, 1000)
                            Exit For
                        Case 3
                            E_3.Focus()
                            E_3.Select(0, 1000)
                            Exit For
                        Case 4
                            E_4.Focus()
                            E_4.Select(0, 1000)
                            Exit For
                        Case 5
                            E_5.Focus()
                            E_5.Select(0, 1000)
                            Exit For
                        Case 6
                            E_6.Focus()
                            E_6.Select(0, 1000)
                            Exit For
                        Case 7
                            E_7.Focus()
                            E_7.Select(0, 1000)
                            Exit For
                        Case 8
                            E_8.Focus()
                            E_8.Select(0, 1000)
                            Exit For
                        Case 9
                            E_9.Focus()
                            E_9.Select(0, 1000)
                            ' E_9 keeps focus only when row 8 is also visible; otherwise the loop
                            ' goes on to z = 10. Example: Return in E_8 with rows 8 and 9 visible
                            ' stops at E_9.
                            If PosDatenSteuerung.Zeile(8).Sichtbar Then Exit For
                        Case 10
                            E_10.Focus()
                            E_10.Select(0, 1000)
                            Exit For
                        Case 11
                            E_11.Focus()
                            E_11.Select(0, 1000)
                            ' The same rule as for E_9: E_11 keeps focus only when row 10 is
                            ' visible.
                            If PosDatenSteuerung.Zeile(10).Sichtbar Then Exit For
                        Case 12
                            E_12.Focus()
                            E_12.Select(0, 1000)
                            Exit For
                        Case 13
                            E_13.Focus()
                            E_13.Select(0, 1000)
                            If PosDatenSteuerung.Zeile(12).Sichtbar Then Exit For
                        Case 14
                            E_14.Focus()
                            E_14.Select(0, 1000)
                            Exit For
                        Case 15
                            E_15.Focus()
                            E_15.Select(0, 1000)
                            If PosDatenSteuerung.Zeile(14).Sichtbar Then Exit For
                        Case 16
                            ' E_16 gets no Select call, so its caret is left where the control
                            ' puts it.
                            E_16.Focus()
                            Exit For
                    End Select
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Every edit handler follows this pattern: store the value under the control's key, then
    ''' refresh through AnzeigeAK and DwgAK, and only while aktuall is set.
    ''' </summary>
    Private Sub posP_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_1.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_1", E_1.Text)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub


    Private Sub PosPlus1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PosPlus1.Click
        posUm1Erhöhen()
    End Sub

    Private Sub PosListe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PosListe.Click
        PosListenFenster.ShowDialog()
    End Sub

    Private Sub PosPlusAutomatisch_CheckedChanged(sender As Object, e As EventArgs) Handles PosPlusAutomatisch.CheckedChanged
        ' The check state goes under "PosAuto", the key Pos_Load reads it from.
        If aktuall = True Then Reg.Schreiben(Key, "PosAuto", PosPlusAutomatisch.Checked)
    End Sub
    Private Sub E_2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_2.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_2", E_2.Text)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub

    Private Sub E_3_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_3.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_3", E_3.Text)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub

    Private Sub E_4_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_4.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_4", E_4.Text)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub

    Private Sub E_5_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_5.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_5", E_5.Value)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_6_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_6.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_6", E_6.Value)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_7_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_7.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_7", E_7.Value)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_8_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_8.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_8", E_8.Value)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_9_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_9.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_9", E_9.Text)
            ' E_9a and E_9b are updated together with the stored value so all three unit labels
            ' match.
            E_9a.Text = E_9.Text
            E_9b.Text = E_9.Text
            AnzeigeAK()
            DwgAK()
        End If
    End Sub

    Private Sub E_10_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_10.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_10", E_10.Value)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_11_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_11.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_11", E_11.Text)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub

    Private Sub E_12_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_12.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_12", E_12.Value)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_13_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_13.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_13", E_13.Text)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_14_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_14.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_14", E_14.Value)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_15_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_15.SelectedIndexChanged
        If aktuall = True Then
            ' Only a selection from the list is stored, since this handler is tied to
            ' SelectedIndexChanged. Convert.ToString returns an empty string when no item is
            ' selected.
            Reg.Schreiben(Key, "E_15", Convert.ToString(E_15.SelectedItem))
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_16_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_16.TextChanged
        If aktuall = True Then
            ' aktuall is cleared because assigning Text raises this event again. The nested call
            ' then returns at once, and the outer call stores the cleaned text once. Example: "ab"
            ' & vbCrLf & "c" is stored as "abc", so a Return typed into E_16 leaves no line break.
            aktuall = False
            E_16.Text = E_16.Text.Replace(vbCrLf, "")
            aktuall = True
            Reg.Schreiben(Key, "E_16", E_16.Text)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_17_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_17.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_17", E_17.Value)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is tied to TextChanged, so typed unit text is stored as well
    ''' as list choices.
    ''' </summary>
    Private Sub E_18_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_18.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_18", E_18.Text)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub
    Private Sub E_19_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles E_19.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "E_19", E_19.Value)
            AnzeigeAK()
            DwgAK()
        End If
    End Sub

End Class
