' Draws the bearing or bushing picked in the tree and grid into the CAD drawing, and stores which
' sealing variant the radio buttons select. OK saves the CAD state, hides the form, draws one
' profile and captures the range of elements it created. It then hands that range, a rotation
' angle and the part data to CAD.InsertMR. Last it restores the state in the reverse order and
' shows the form again. The RiKuAusf handlers write a variant code under the form's registry key
' and call AnzeigeAK to refresh the display. They do this only while the aktuall flag is set.
Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    Private Sub OK()
        ' Runs only when a node below the tree's root level is selected and the grid holds rows.
        ' Both conditions are always evaluated, because the operator is And and not AndAlso.
        If L.SelectedNode.Level > 0 And L2.RowCount > 0 Then
            Dim EL As Integer
            Dim LL As Integer
            Dim Bgrad As Double
            Dim ProfilDaten As ProfDaten = New ProfDaten
            ' The steps up to the start of drawing save the coordinate system, parameters and
            ' view. These saves have to pair with the restore calls at the end of this block and
            ' in the early exit below, or the drawing is left in a changed state.
            If CAD.Start(True, True) Then
                CAD.ZurückAnfang()
                CAD.StatusAnzeige(Sp.Wälz(0), False)
                Fu.FensterEinAus(Me, False)
                CAD.BksSichernWsetzen()
                CAD.AltParameterSichern()
                Dim ka As Boolean = CAD.Ansicht3dKorrektur()
                ' EL is the last element before drawing and LL is the last one after it. Together
                ' they mark the elements the draw call created.
                EL = CAD.LetztesElement()
                Dim Auswahl As DataGridViewCellCollection = L2.SelectedRows(0).Cells
                ' This 1x3 array stays all zeros and is passed unchanged to whichever draw routine
                ' runs.
                Dim SchnittGrd(0, 2) As Double
                SchnittGrd(0, 0) = 0.0
                SchnittGrd(0, 1) = 0.0
                SchnittGrd(0, 2) = 0.0
                ' For ISO15 view 5 in paper space, the code undoes the saved state step by step
                ' and leaves without drawing anything.
                Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
                    Case "ISO15_5"
                        If CAD.ImPapierbereich Then
                            CAD.StatusAnzeige("", False)
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.ZurückEnde()
                            Fu.FensterEinAus(Me, True)
                            Exit Sub
                        End If
                End Select
                ' Each norm has its own draw routine and its own table of rotation angles per
                ' view. For example, ISO104 view 1 gives Bgrad 270 and ISO335 view 2 gives 0. A
                ' view number missing from a table leaves Bgrad at 0.
                Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
                    Case "ISO15"
                        ProfilDaten = RillenKugellagerEinreihigZeichnen(Auswahl, CShort(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr), SchnittGrd)
                        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
                            Case "1" : Bgrad = 0
                            Case "2" : Bgrad = 0
                            Case "3" : Bgrad = 0
                            Case "4" : Bgrad = 0
                            Case "5" : Bgrad = 0
                        End Select
                    Case "ISO104"
                        ProfilDaten = AxialrillenkugellagerZeichnen(Auswahl, CShort(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr), SchnittGrd)
                        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
                            Case "1" : Bgrad = 270
                            Case "2" : Bgrad = 0
                            Case "3" : Bgrad = 270
                            Case "4" : Bgrad = 270
                            Case "5" : Bgrad = 0
                        End Select
                    Case "ISO335"
                        ProfilDaten = KegelrollenlagerZeichnen(Auswahl, CShort(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr), SchnittGrd)
                        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
                            Case "1" : Bgrad = 180
                            Case "2" : Bgrad = 0
                            Case "3" : Bgrad = 0
                            Case "4" : Bgrad = 180
                            Case "5" : Bgrad = 180
                            Case "6" : Bgrad = 0
                        End Select
                    Case "ISO2795J"
                        ProfilDaten = BuchseZeichnen(Auswahl, CShort(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr), SchnittGrd)
                        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
                            Case "1" : Bgrad = 180
                            Case "2" : Bgrad = 0
                            Case "3" : Bgrad = 180
                            Case "4" : Bgrad = 180
                        End Select
                    Case "ISO2795V"
                        ProfilDaten = BundBuchseZeichnen(Auswahl, CShort(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr), SchnittGrd)
                        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
                            Case "1" : Bgrad = 180
                            Case "2" : Bgrad = 0
                            Case "3" : Bgrad = 0
                            Case "4" : Bgrad = 180
                            Case "5" : Bgrad = 180
                        End Select
                End Select
                ' The zoom is restored only when the 3D view correction actually changed it.
                If ka Then CAD.ZoomVorher()
                LL = CAD.LetztesElement()
                Try
                    ' The registry setting aB chooses the insert mode. Modes 1 and 2 both reset
                    ' the layer and then write the part number onto an inserted element. Any other
                    ' value inserts nothing. Any exception is caught, so the restore steps below
                    ' still run.
                    Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                        Case 0
                            CAD.InsertMR(EL, LL, "ZENDERO_SCHEIBEN_", Bgrad, ProfilDaten.TeileNr, ProfilDaten.Maß, False, -1)
                        Case 1
                            Layer.NullSetzen()
                            CAD.InsertMR(EL, LL, "ZENDERO_SCHEIBEN_", Bgrad, ProfilDaten.TeileNr, ProfilDaten.Maß, False, -1)
                            ' The element taken is the one indexed one below what LetztesElement
                            ' returns after the insert. Its part number and dimension are written
                            ' with three zero values.
                            Dim Nr As Object = CAD.Bereich().item(CAD.LetztesElement() - 1)
                            CAD.OBVAZA_TeileNrSchreiben(Nr, ProfilDaten.TeileNr, ProfilDaten.Maß, 0.0, 0.0, 0.0)
                        Case 2
                            Layer.NullSetzen()
                            CAD.InsertMR(EL, LL, "ZENDERO_SCHEIBEN_", Bgrad, ProfilDaten.TeileNr, ProfilDaten.Maß, False, -1)
                            Dim Nr As Object = CAD.Bereich().item(CAD.LetztesElement() - 1)
                            CAD.OBVAZA_TeileNrSchreiben(Nr, ProfilDaten.TeileNr, ProfilDaten.Maß, 0.0, 0.0, 0.0)
                    End Select
                Catch ex As Exception
                End Try
                CAD.StatusAnzeige("", False)
                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                CAD.ZurückEnde()
                Fu.FensterEinAus(Me, True)
            End If
        End If
    End Sub

    Private Sub RiKuAusf_0_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_0.CheckedChanged
        ' Unlike the other variant handlers, this one does not check Checked. It writes the empty
        ' code whenever its state changes, including when it becomes unchecked.
        If aktuall Then
            Reg.Schreiben(Key, "RiKuAusf", "")
            AnzeigeAK()
        End If
    End Sub

    Private Sub RiKuAusf_1_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_1.CheckedChanged
        ' Writes "Z" only when this button becomes checked, so unchecking it writes nothing.
        If aktuall And RiKuAusf_1.Checked Then
            Reg.Schreiben(Key, "RiKuAusf", "Z")
            AnzeigeAK()
        End If
    End Sub

    Private Sub RiKuAusf_2_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_2.CheckedChanged
        If aktuall And RiKuAusf_2.Checked Then
            Reg.Schreiben(Key, "RiKuAusf", "2Z")
            AnzeigeAK()
        End If
    End Sub

    Private Sub RiKuAusf_3_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_3.CheckedChanged
        If aktuall And RiKuAusf_3.Checked Then
            Reg.Schreiben(Key, "RiKuAusf", "RS")
            AnzeigeAK()
        End If
    End Sub

    Private Sub RiKuAusf_4_CheckedChanged(sender As Object, e As EventArgs) Handles RiKuAusf_4.CheckedChanged
        If aktuall And RiKuAusf_4.Checked Then
            Reg.Schreiben(Key, "RiKuAusf", "2RS")
            AnzeigeAK()
        End If
    End Sub

End Class
