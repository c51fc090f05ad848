' Presents a tool window for filling closed areas with a hatch, a solid fill or a gradient, or for
' drawing a hand-sketched jagged line, in the running BricsCAD drawing. The form keeps every
' choice under the Reg key Z_SR. Load restores these values and then sets aktuall so that the
' control change handlers only write back what the user changes. WahlAktive stores the selected
' mode and AnsichtAK enables the matching inputs. Erstellen then reads the stored mode, saves the
' CAD state, runs the picking loop for that mode and restores the state afterwards.
Imports System.ComponentModel
Imports BricscadApp
Imports BricscadDb

Public Class Schraffur
    ''' <summary>
    ''' Used as the Reg key for every setting and for Fu.FensterAnpassen. StartCode below holds the
    ''' same text for the close command.
    ''' </summary>
    Public Const Key As String = "Z_SR"
    ''' <summary>
    ''' Stays False while Load fills the controls and while minimizing. This stops the ValueChanged
    ''' handlers from writing back values the code set itself, and stops the Move handler from
    ''' calling Fu.FormMove.
    ''' </summary>
    Public aktuall As Boolean ' für Form_Move

    Public Const StartCode = "Z_SR"
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    Private Sub Schraffur_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' L, T, Wahl and the input values go through Reg.Vorgabe. The four size limits go through
        ' Reg.Schreiben on every load.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 250)
        Reg.Schreiben(Key, "Wmax", 550)
        Reg.Schreiben(Key, "Hmin", 530)
        Reg.Schreiben(Key, "Hmax", 530)
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "Abstand", "3,5")
        Reg.Vorgabe(Key, "SkizzenFaktor", "1,5")
        Reg.Vorgabe(Key, "Winkel", 45)
        Reg.Vorgabe(Key, "LayerAus", False)
        Reg.Vorgabe(Key, "MehrfachWahl", False)

        Visible = False

        Text = Sp.SRA(0) & Programm.Überschrift
        Abstand_T.Text = Sp.SRA(5)
        Winkel_T.Text = Sp.SRA(6)
        SkizzenFaktor_T.Text = "Skizzenfaktor"
        LayerAus.Text = Sp.SRA(7)
        MehrfachWahl.Text = Sp.SRA(9)

        ' ToolTipps
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.SRA(1)
            Wahl2.ToolTipText = Sp.SRA(2)
            Wahl3.ToolTipText = Sp.SRA(3)
            Wahl4.ToolTipText = Sp.SRA(4)
            Wahl5.ToolTipText = "Farbverlauf erzeugen"
            Wahl6.ToolTipText = "Skizzenline erzeugen"
            TT.SetToolTip(SkizzenFaktor, "Gibt die maximale Ausschlagbreite der Sikizzenlinie an.")
            TT.SetToolTip(LayerAus, Sp.SRA(8))
            TT.SetToolTip(MehrfachWahl, Sp.SRA(10))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            mnuTsOK.ToolTipText = Sp.SRA(12)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        Wahl.Cursor = Cursors.Hand
        ' Must run before Winkel is loaded below. AnsichtAK sets a preset angle for modes 1 to 4,
        ' and the stored Winkel read on the next lines then replaces it.
        WahlAktive(Reg.Lesen(Key, "Wahl"))
        Abstand.Value = Reg.Lesen(Key, "Abstand")
        SkizzenFaktor.Value = Reg.Lesen(Key, "SkizzenFaktor")
        Winkel.Value = Reg.Lesen(Key, "Winkel")
        LayerAus.Checked = Reg.Lesen(Key, "LayerAus")
        MehrfachWahl.Checked = Reg.Lesen(Key, "MehrfachWahl")

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        Fu.FensterAnpassen(Me, Key, 1, Key, Nothing, Nothing, Nothing, Nothing)
        ' Set only after all controls are filled, so none of the assignments above cause a
        ' registry write.
        aktuall = True
    End Sub

    Private Sub Schraffur_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("schraffur.html")
    End Sub

    Private Sub Schraffur_Move(sender As System.Object, e As System.EventArgs) Handles MyBase.Move
        If aktuall Then Fu.FormMove(Me)
    End Sub

    Private Sub Schraffur_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub

    Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        Erstellen()
    End Sub

    Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' The clicked item's Tag is converted to Short and must match one of the numbers 1 to 6
        ' that WahlAktive compares against.
        WahlAktive(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Checks exactly the item whose number equals Nr and clears the other five. Modes 1 to 4 share
    ''' one preview picture, while 5 and 6 each have their own.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Short)
        If Nr = 1 Then
            Wahl1.Checked = True
            Fu.BildAnzeigen("Schraffur_01.wmf", InfoBild)
        Else
            Wahl1.Checked = False
        End If
        If Nr = 2 Then
            Wahl2.Checked = True
            Fu.BildAnzeigen("Schraffur_01.wmf", InfoBild)
        Else
            Wahl2.Checked = False
        End If
        If Nr = 3 Then
            Wahl3.Checked = True
            Fu.BildAnzeigen("Schraffur_01.wmf", InfoBild)
        Else
            Wahl3.Checked = False
        End If
        If Nr = 4 Then
            Wahl4.Checked = True
            Fu.BildAnzeigen("Schraffur_01.wmf", InfoBild)
        Else
            Wahl4.Checked = False
        End If
        If Nr = 5 Then
            Wahl5.Checked = True
            Fu.BildAnzeigen("Schraffur_02.wmf", InfoBild)
        Else
            Wahl5.Checked = False
        End If
        If Nr = 6 Then
            Wahl6.Checked = True
            Fu.BildAnzeigen("Schraffur_03.wmf", InfoBild)
        Else
            Wahl6.Checked = False
        End If
        ' Written before AnsichtAK because AnsichtAK reads the mode back from Reg rather than
        ' taking Nr.
        Reg.Schreiben(Key, "Wahl", Nr)
        AnsichtAK()
    End Sub

    Private Sub Abstand_ValueChanged(sender As Object, e As EventArgs) Handles Abstand.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Abstand", Abstand.Value)
    End Sub

    Private Sub Winkel_ValueChanged(sender As Object, e As EventArgs) Handles Winkel.ValueChanged
        ' Also fires when AnsichtAK sets a preset angle after load, so choosing mode 2 stores 135
        ' as the new Winkel.
        If aktuall Then Reg.Schreiben(Key, "Winkel", Winkel.Value)
    End Sub

    Private Sub LayerAus_CheckedChanged(sender As Object, e As EventArgs) Handles LayerAus.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "LayerAus", LayerAus.Checked)
    End Sub

    Private Sub SkizzenFaktor_ValueChanged(sender As Object, e As EventArgs) Handles SkizzenFaktor.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "SkizzenFaktor", SkizzenFaktor.Value)
    End Sub

    Private Sub MehrfachWahl_CheckedChanged(sender As Object, e As EventArgs) Handles MehrfachWahl.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "MehrfachWahl", MehrfachWahl.Checked)
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Unlike mnuTsFix below, this write and the window refit happen only while aktuall is
        ' True.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, Key, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, Key, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        Erstellen()
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Minimizing moves the form. Clearing aktuall keeps Schraffur_Move from passing that move
        ' to Fu.FormMove.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("schraffur.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' FeldFarbe enables four groups: index 0 is Abstand, 1 is Winkel, 2 is SkizzenFaktor, and 3 is
    ''' LayerAus with MehrfachWahl. The stored Wahl must be 1 to 6, because FeldFarbe stays Nothing
    ''' for any other value. Modes 1 to 4 also preset the angle to 45, 135, 45 and 0 degrees, while
    ''' mode 5 leaves it as it is.
    ''' </summary>
    Private Sub AnsichtAK()
        Dim FeldFarbe() As Boolean = Nothing

        Select Case Reg.Lesen(Key, "Wahl")
            Case 1
                FeldFarbe = {True, True, False, True}
                Winkel.Value = 45
            Case 2
                FeldFarbe = {True, True, False, True}
                Winkel.Value = 135
            Case 3
                FeldFarbe = {True, True, False, True}
                Winkel.Value = 45
            Case 4
                FeldFarbe = {False, False, False, True}
                Winkel.Value = 0
            Case 5
                FeldFarbe = {False, False, False, True}
            Case 6
                FeldFarbe = {False, False, True, False}
        End Select
        Abstand_T.Enabled = FeldFarbe(0)
        Abstand.Enabled = FeldFarbe(0)
        Winkel_T.Enabled = FeldFarbe(1)
        Winkel.Enabled = FeldFarbe(1)
        SkizzenFaktor_T.Enabled = FeldFarbe(2)
        SkizzenFaktor.Enabled = FeldFarbe(2)
        LayerAus.Enabled = FeldFarbe(3)
        MehrfachWahl.Enabled = FeldFarbe(3)
    End Sub

    ''' <summary>
    ''' Modes 1 to 5 run the hatch path and mode 6 runs the sketch-line path. Both are wrapped
    ''' between saving the UCS and the parameters and restoring them in reverse order at the end, so
    ''' the two ends must stay paired.
    ''' </summary>
    Private Sub Erstellen()
        Dim AufZeichnung As Boolean = True
        Dim LayerFrei As Boolean = True
        Dim Nr, i, y, z As Short
        Dim AnzahlPunkte, Zaehler, n As Integer
        Dim PunktFW(0, 3) As Double
        Dim Strecke As Double
        Dim PunktF(2, 3) As Double
        Dim Faktor As Double
        Dim WinkelF(2) As Double
        Dim Gesamt, Winkel1 As Double
        Dim PPP As Object = Nothing
        Dim GP As Object = Nothing
        Dim LayerAusListe As New List(Of Object)
        Dim Punkte As New List(Of Object)

        ' If CAD.Start reports failure, the method returns before anything is hidden or saved, so
        ' nothing needs restoring.
        If CAD.Start(True, True) = False Then Exit Sub
        Nr = Reg.Lesen(Key, "Wahl")
        Fu.FensterEinAus(Me, False)
        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.SRA(0), False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()

        If Nr <= 5 Then

            ' Only layers whose names begin with the number plus name of registry layer entries 2
            ' or 5, and that are currently on, are switched off. Only those layers are remembered,
            ' so the loop after picking turns on just what was turned off here.
            If LayerAus.Checked Then
                Dim LN As Layer.LI = Layer.RegLesen(2)
                Dim LN1 As Layer.LI = Layer.RegLesen(5)
                Dim Lay As AcadLayers = Definitionen.BCadObj.ActiveDocument.Layers
                LayerAusListe.Clear()
                For i = 0 To Lay.Count - 1
                    If Lay.Item(i).Name.StartsWith(LN.Layernummer & LN.Namen) Or Lay.Item(i).Name.StartsWith(LN1.Layernummer & LN1.Namen) Then
                        If Lay.Item(i).LayerOn = True Then
                            Lay.Item(i).LayerOn = False
                            LayerAusListe.Add(Lay.Item(i))
                        End If
                    End If
                Next
            End If

            ' Parametereinstellung f Hatch-Werte
            Select Case Nr
                ' Modes 1 and 2 differ only in the angle preset by AnsichtAK. Mode 3 sets HPDOUBLE
                ' to 1 for a crossed user pattern, mode 4 uses SOLID, and mode 5 sets no pattern
                ' because it runs the gradient command instead.
                Case 1
                    CAD.ParameterSet("HPDOUBLE", 0)
                    CAD.ParameterSet("HPNAME", "_USER")
                Case 2
                    CAD.ParameterSet("HPDOUBLE", 0)
                    CAD.ParameterSet("HPNAME", "_USER")
                Case 3
                    CAD.ParameterSet("HPDOUBLE", 1)
                    CAD.ParameterSet("HPNAME", "_USER")
                Case 4
                    CAD.ParameterSet("HPDOUBLE", 0)
                    CAD.ParameterSet("HPNAME", "SOLID")
            End Select
            CAD.ParameterSet("HPSPACE", Abstand.Value)
            CAD.ParameterSet("HPANG", Fu.GradInBogenmass(Winkel.Value))
            ' OSMODE 0 turns object snaps off so that the picked interior point is not pulled onto
            ' geometry.
            CAD.ParameterSet("OSMODE", 0)

            Layer.NummerSeiteSetzen(8, "NZ", False)
            ' An empty pick ends the loop. Otherwise MehrfachWahl decides whether another area is
            ' asked for or whether this was the only one.
            Do While AufZeichnung = True
                PPP = CAD.GetPoint(Nothing, Sp.SRA(11)) ' Punkt innerhalb der zu schraffierenden Fläche anwählen. Zeichnung bricht bei Leerauswahl ab
                If PPP Is Nothing Then
                    AufZeichnung = False
                Else
                    Dim StartHat As String
                    If Nr = 5 Then ' Farbverlauf
                        ' Builds and defines an AutoLISP command that calls _gradient with the
                        ' picked point. The closing pair of quotes, "", is the empty string that
                        ' ends the command as if Enter were pressed.
                        StartHat = "(defun C:PM_Schraffur()(Command" & Chr(34) & "_gradient" & Chr(34) & " " & Chr(34) & "_p" & Chr(34) & " " & Chr(34) & "_G" & Chr(34) & " " & Chr(34) & "INVSPHERICAL" & Chr(34) & " 0 " & Chr(34) & "_y" & Chr(34) & " " & Fu.ObjektInList(PPP) & Chr(34) & Chr(34) & ")(princ))"
                    Else
                        StartHat = "(defun C:PM_Schraffur()(command" & Chr(34) & "_hatch" & Chr(34) & Fu.ObjektInList(PPP) & Chr(34) & Chr(34) & ")(princ))"
                    End If
                    CAD.LispCodeStart(StartHat, "PM_Schraffur", 0, True)

                    ' bei "Mehrfachwahl = True" wird der Befehl Hatch neugestartet, andernfalls wird der Befehl beendet.
                    If MehrfachWahl.Checked = True Then
                        AufZeichnung = True
                    Else
                        AufZeichnung = False
                    End If
                End If
            Loop

            ' LayerAus ist aktiv -> alle ausgeschalteten Layer werden wieder eingeschaltet.
            If LayerAus.Checked Then
                For i = 0 To LayerAusListe.Count - 1
                    LayerAusListe(i).LayerOn = True
                Next
            End If
        Else
            ' OSMODE 512 is nearest snap. Ortho and AutoSnap are turned off so the clicked points
            ' stay where they are picked.
            CAD.ParameterSet("OSMODE", 512)
            CAD.ParameterSet("ORTHOMODE", 0)
            CAD.ParameterSet("AUTOSNAP", 0)

            Layer.NummerSeiteSetzen(6, "NZ", False)
            ' y and z bracket the preview lines drawn in the loop, and that range goes to
            ' CAD.AuswahlsatzLöschen before the polyline is built.
            y = CAD.LetztesElement()
            Do While AufZeichnung = True
                'Punkte für Polylinie erfassen und in Auswahlliste speichern
                If LayerFrei = True Then
                    PPP = CAD.GetPoint(Nothing, Sp.SRA(13))  ' anklicken des ersten Punktes
                    LayerFrei = False
                    If PPP Is Nothing Then
                        AufZeichnung = False
                    Else
                        Punkte.Add(PPP)
                    End If
                Else
                    ' Linien (bis zum Start) ziehen
                    PunktF(0, 0) = PPP(0)
                    PunktF(0, 1) = PPP(1)
                    PPP = CAD.GetPoint(PPP, Sp.SRA(14))  ' klicken des zweiten usw.
                    If PPP Is Nothing Then
                        AufZeichnung = False
                    Else
                        PunktF(1, 0) = PPP(0)
                        PunktF(1, 1) = PPP(1)
                        CAD.AddLine(PunktF, 0, 1, 0, 0) ' Linie von alter Spitze bis Klickpunkt
                        Punkte.Add(PPP)
                    End If
                End If
            Loop

            ' At least two points, meaning one segment, are needed. With fewer, the preview range
            ' is not deleted and no polyline is drawn.
            If Punkte.Count > 1 Then
                z = CAD.LetztesElement()
                CAD.AuswahlsatzLöschen(y, z)

                Faktor = SkizzenFaktor.Value
                Gesamt = 0
                For i = 1 To Punkte.Count - 1
                    PunktF(0, 0) = Punkte(i - 1)(0)
                    PunktF(0, 1) = Punkte(i - 1)(1)
                    PunktF(1, 0) = Punkte(i)(0)
                    PunktF(1, 1) = Punkte(i)(1)
                    Gesamt += CAD.Distance(PunktF, 0, 1)
                Next i

                ' Sizes the vertex array from the whole length: one jitter point per Faktor, plus
                ' the start, the end and spare rows. Per-segment Fix values never add up to more
                ' than Fix of the total, so Zaehler stays in range. For example, (0,0), (10,0),
                ' (10,5) with Faktor 1.5 gives 10 + 2 + 3 = 15, while only rows 0 to 10 get used.
                AnzahlPunkte = If(Faktor > 0, Fix(Gesamt / Faktor), 0) + 2 + Punkte.Count
                ReDim PunktFW(AnzahlPunkte, 3)
                Zaehler = 0
                PunktFW(Zaehler, 0) = Punkte(0)(0)
                PunktFW(Zaehler, 1) = Punkte(0)(1)
                For i = 1 To Punkte.Count - 1
                    PunktF(0, 0) = Punkte(i - 1)(0)
                    PunktF(0, 1) = Punkte(i - 1)(1)
                    PunktF(1, 0) = Punkte(i)(0)
                    PunktF(1, 1) = Punkte(i)(1)
                    Gesamt = CAD.Distance(PunktF, 0, 1)

                    ' With Faktor 1.5, the 10-unit segment gets Fix(6.67) = 6 points and the
                    ' 5-unit segment gets 3. With Faktor 0, no jitter points are made and the
                    ' polyline runs straight from the first point to the last.
                    AnzahlPunkte = If(Faktor > 0, Fix(Gesamt / Faktor), 0)

                    Strecke = 0

                    Winkel1 = CAD.Angle(PunktF, 0, 1)
                    ' Each step walks Faktor further along the segment from its start. It then
                    ' shifts sideways at Winkel1 minus 90 degrees by Rnd() times Faktor, a
                    ' distance from 0 up to but not including Faktor. The picked corner points
                    ' themselves are not added as vertices.
                    For n = 0 To AnzahlPunkte - 1
                        Zaehler += 1

                        Strecke += Faktor
                        GP = CAD.Polar(PunktF, 0, Winkel1, Strecke)
                        PunktF(2, 0) = GP(0)
                        PunktF(2, 1) = GP(1)
                        ' Reseeds the random generator before each offset.
                        Randomize()
                        GP = CAD.Polar(PunktF, 2, Winkel1 - Math.PI / 2, Rnd() * Faktor)
                        PunktFW(Zaehler, 0) = GP(0)
                        PunktFW(Zaehler, 1) = GP(1)
                    Next n
                Next i
                ' After the loop, PunktF row 1 holds the end of the last segment, so the final
                ' clicked point becomes the last vertex.
                Zaehler += 1
                PunktFW(Zaehler, 0) = PunktF(1, 0)
                PunktFW(Zaehler, 1) = PunktF(1, 1)
                ' Passes rows 0 through Zaehler only, so the unused spare rows of PunktFW are left
                ' out.
                CAD.AddLwPolyline(PunktFW, 0, Zaehler, False)
            End If
        End If
        CAD.StatusAnzeige("", False)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fu.FensterEinAus(Me, True)
    End Sub

    ''' <summary>
    ''' Shared handler for mouse movement over the menu, the mode strip and the lower panel.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTsAus.MouseMove, mnuTS.MouseMove, Wahl.MouseMove, SC1.Panel2.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

End Class
