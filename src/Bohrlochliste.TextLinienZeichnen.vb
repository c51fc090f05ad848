' Clears the drill-hole annotations from the drawing and redraws them from the rows of L, with
' every coordinate shifted by Nullpunkt. First it deletes any LWPOLYLINE, TEXT or LINE entity for
' which OBVAZA_CNC_BohrlochDatenLesen returns text. If mP is checked, each row gets a L_POS label
' placed around its hole, fanned out in 30-degree steps by how many rows share the same X/Y. If mV
' is checked, consecutive rows with the same whole-number part of L_POS become one polyline from
' Startpunkt through those holes and back to Startpunkt. The lengths of these polylines are summed
' into the total shown in Hinweis.
Partial Public Class Bohrlochliste
    Inherits System.Windows.Forms.Form

    Private Sub BohrlochTextLinienZeichnen()
        Dim Zeile, Von, Ebene, OZeile, UZeile As Short
        Dim NKAnzahl As String = NK.Value.ToString
        Dim Tack As String
        Dim Concat As String
        Dim Inddx As String
        Dim Lg As Double
        Dim LR As Object
        Dim TextPosition As Object
        Dim LI_P As Object
        Dim SatzText As Object
        Dim x As Double
        Dim y As Double
        Dim z As Double
        Hinweis.Text = ""
        Hinweis.Visible = False
        TimerObenUnten.Stop()
        If L.RowCount > 0 Then
            SatzText = Cad.AuswahlsatzAlles("LWPOLYLINE,TEXT,LINE")
            For Zeile = 0 To SatzText.count - 1
                ' Only entities that carry drill-hole data are removed, so other drawing content
                ' of these types stays.
                If CAD.OBVAZA_CNC_BohrlochDatenLesen(SatzText.Item(Zeile)) <> "" Then SatzText.Item(Zeile).delete
            Next Zeile
            If mP.Checked Or mV.Checked Then Layer.Setzen(10)
            If mP.Checked Then
                Dim pPos(0, 3) As Double
                ' Walking from the last row up means the last of several rows at the same X/Y gets
                ' slot 0, and earlier ones get higher slots.
                For Zeile = L.RowCount - 1 To 0 Step -1
                    LR = L.Rows(Zeile)
                    x = LR.Cells("L_X").Value + Nullpunkt(0)
                    y = LR.Cells("L_Y").Value + Nullpunkt(1)
                    z = LR.Cells("L_Z").Value + Nullpunkt(2)
                    Lg = LR.Cells("L_Sort").Value
                    Ebene = -1
                    ' Ebene counts the rows from the end down to this one that share its X/Y, and
                    ' Lg becomes their largest L_Sort. For example, three such rows give slots 2,
                    ' 1 and 0 for the first, second and third.
                    For Von = L.RowCount - 1 To Zeile Step -1
                        If L.Rows(Von).Cells("L_X").Value + Nullpunkt(0) = x And L.Rows(Von).Cells("L_Y").Value + Nullpunkt(1) = y Then
                            Lg = Math.Max(CDbl(L.Rows(Von).Cells("L_Sort").Value), Lg)
                            Ebene += 1
                        End If
                    Next Von
                    If Ebene = -1 Then Ebene = 0
                    pPos(0, 0) = x
                    pPos(0, 1) = y
                    pPos(0, 2) = z
                    ' The label sits Lg/2 + 1 from the hole at 90° minus 30° per slot. With Lg = 8
                    ' and slot 2, it is 5 units away at 30°.
                    TextPosition = CAD.Polar(pPos, 0, Math.PI / 2.0 - 2 * Math.PI / 360 * 30 * Ebene, Lg / 2 + 1)
                    pPos(0, 0) = TextPosition(0)
                    pPos(0, 1) = TextPosition(1)
                    ' The twelve slots run clockwise around the hole, and each sector gets the
                    ' alignment code that keeps the text on the outside.
                    Select Case Ebene
                        Case 0
                            TextPosition = CAD.AddText(pPos, 0, LR.Cells("L_POS").Value, 1.8, "M")
                        Case 1, 2
                            TextPosition = CAD.AddText(pPos, 0, LR.Cells("L_POS").Value, 1.8, "L")
                        Case 3
                            TextPosition = CAD.AddText(pPos, 0, LR.Cells("L_POS").Value, 1.8, "LM")
                        Case 4, 5
                            TextPosition = CAD.AddText(pPos, 0, LR.Cells("L_POS").Value, 1.8, "LO")
                        Case 6
                            TextPosition = CAD.AddText(pPos, 0, LR.Cells("L_POS").Value, 1.8, "ZO")
                        Case 7, 8
                            TextPosition = CAD.AddText(pPos, 0, LR.Cells("L_POS").Value, 1.8, "RO")
                        Case 9
                            TextPosition = CAD.AddText(pPos, 0, LR.Cells("L_POS").Value, 1.8, "RM")
                        Case 10, 11
                            TextPosition = CAD.AddText(pPos, 0, LR.Cells("L_POS").Value, 1.8, "RU")
                        Case Else
                            MsgBox("Anzahl der Bohrungen an gleichen Koordinate übeschritten." & vbNewLine &
                                   "Text kann nicht mehr angezeigt werden", vbInformation + vbSystemModal + vbMsgBoxSetForeground, Me.Text)
                    End Select
                    ' Past slot 11 no text is created and TextPosition still holds the Polar
                    ' result, so no data is written for it.
                    If Ebene <= 11 Then CAD.OBVAZA_CNC_BohrlochDatenSchreiben(TextPosition, "PosNr")

                Next Zeile
            End If
            If mV.Checked Then
                Layer.Setzen(10)
                Layer.LinenTypLaden(LinienArt)
                OZeile = 0
                UZeile = 0
                Dim Gfl = 0.0 ' Summe der Längen
                ' Grouping only joins neighbouring rows, so rows with the same whole-number
                ' position must already be adjacent in L.
                For Zeile = 0 To L.RowCount - 1
                    Tack = L.Rows(Zeile).Cells("L_POS").Value.ToString
                    Tack = Tack.Replace(",", ".")
                    Inddx = InStr(Tack, ".")
                    ' InStr is 1-based, so the Substring keeps the characters before the
                    ' separator. For example, "12,3" becomes "12.3" and then "12".
                    If Inddx <> 0 Then Tack = Tack.Substring(0, Inddx - 1)

                    If Zeile = L.RowCount - 1 Then
                        ' The last row has no successor, and this value makes the comparison below
                        ' close the final group.
                        Concat = -1
                    Else
                        Concat = L.Rows(Zeile + 1).Cells("L_POS").Value.ToString
                        Concat = Concat.Replace(",", ".")
                        Inddx = InStr(Concat, ".")
                        If Inddx <> 0 Then Concat = Concat.Substring(0, Inddx - 1)
                    End If

                    If Tack = Concat Then
                        UZeile += 1
                    Else
                        ' Rows OZeile to UZeile are the holes of one group. The point rows hold
                        ' Startpunkt, then the holes in order, then Startpunkt again.
                        Dim zLinienPunkte(UZeile - OZeile + 2, 3) As Double
                        Ebene = 0
                        zLinienPunkte(Ebene, 0) = Startpunkt(0)
                        zLinienPunkte(Ebene, 1) = Startpunkt(1)
                        zLinienPunkte(Ebene, 2) = Startpunkt(2)
                        Ebene = 1
                        For Von = OZeile To UZeile
                            LR = L.Rows(Von)
                            zLinienPunkte(Ebene, 0) = LR.Cells("L_X").Value + Nullpunkt(0)
                            zLinienPunkte(Ebene, 1) = LR.Cells("L_Y").Value + Nullpunkt(1)
                            zLinienPunkte(Ebene, 2) = LR.Cells("L_Z").Value + Nullpunkt(2)
                            Ebene += 1
                        Next Von
                        zLinienPunkte(Ebene, 0) = Startpunkt(0)
                        zLinienPunkte(Ebene, 1) = Startpunkt(1)
                        zLinienPunkte(Ebene, 2) = Startpunkt(2)
                        LI_P = CAD.AddLwPolyline(zLinienPunkte, 0, UZeile - OZeile + 2, False)
                        LI_P.linetype = LinienArt
                        CAD.OBVAZA_CNC_BohrlochDatenSchreiben(LI_P, "CNC-Verlauf Pos" & Tack & ". ...")
                        Gfl += LI_P.length
                        ' The next group starts at the row after this group's last row.
                        OZeile = UZeile + 1
                        UZeile = OZeile
                    End If
                Next Zeile
                ' The N format uses NK's value as the number of decimals. For example, with NK =
                ' 2, 1234.5 shows with two decimals, and grouping and separators follow the
                ' current culture.
                Hinweis.Text = "CNC Gesamtfahrlänge: " & String.Format("{0:N" & NKAnzahl & "}", Gfl)
                Hinweis.Visible = True
            End If
        End If
    End Sub

End Class
