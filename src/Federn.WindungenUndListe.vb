' Draws a simplified side view of a helical spring through the CAD helper and fills the L1 grid
' with a spring list, both inside the Federn form. The drawing routine builds one winding's
' contour points from mean diameter, wire diameter, length and winding count. It then steps those
' points down one pitch per winding, emits polylines, lines, circles and hatches, and returns
' reference points to its caller. The list routine reads the spring kind and filter switches from
' Reg under Key, takes rows from DruckFederListeeinLesen or ZugListeeinLesen, filters them by
' SuchEingabe and restores the saved row position. Both read form controls (vZ, iSch, L1,
' SuchEingabe) directly.
Partial Class Federn
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns KPM: rows 0 to 3 lie one pitch (LG / AnWi) below the first computed winding points,
    ''' and rows 4 to 6 come from the last drawn winding. What gets drawn depends on Federart ("D"
    ''' or "Z") and on the vZ and iSch check boxes; eP is read as eP(0, 0..2).
    ''' </summary>
    Private Function WindungenDarstellungZeichnen(ByVal Federart As String, ByVal eP As Object,
                                                    ByVal yVersatz As Double,
                                                    ByVal Dm As Double, ByVal Dd As Double, ByVal LG As Double, ByVal AnWi As Short,
                                                    ByVal TeileNr As String, ByVal Maß As String) As Object

        '  Windungen nach Anzahl Windungen darstelen (vereinfacht)
        '   Links Schliff 
        '   Mitte Darstellung komprimimiert
        '                  linke Linie doppelt angedeutet
        '   Rechts Schliff 


        Dim KP(15, 3) As Double     ' Knotenpunkte der Form  (x-Wert, y-Wert, Die Anzahl Punkte ist grösser, aber daraus lässt sich alles berechnen)
        Dim KPM(6, 3) As Double     ' Knotenpunkte Mitte der Form

        Dim Obj As Object
        Dim PI2 As Array

        Dim Sii As Double  ' 1/4 Windungslänge (gerechnet aus Steigung)
        Dim Rad As Double
        Dim hWi As Double  ' Halbe Windung

        Dim Win As Short

        Rad = Dd / 2
        hWi = Dm / 2

        ' The pitch is LG / AnWi and Sii is half of it, e.g. LG = 40 and AnWi = 4 give pitch 10
        ' and Sii 5.
        Sii = (LG / AnWi) / 2

        KP(0, 0) = eP(0, 0) : KP(0, 1) = eP(0, 1) - yVersatz : KP(0, 2) = eP(0, 2)   ' Ecke unten links starten

        KPM(0, 0) = KP(0, 0) : KPM(0, 1) = KP(0, 1) - (LG / AnWi) : KPM(0, 2) = KP(0, 2) ' Eckpunkt für Halbierung/Symetracklinie

        KP(1, 0) = KP(0, 0) + hWi : KP(1, 1) = KP(0, 1) + (LG / AnWi) : KP(1, 2) = KP(0, 2) : KP(1, 3) = Rad    ' Zur Mittellinie

        KPM(1, 0) = KP(1, 0) : KPM(1, 1) = KP(1, 1) - (LG / AnWi) : KPM(1, 2) = KP(1, 2)                         ' Eckpunkt für Halbierung/Symetracklinie

        KP(2, 0) = KP(1, 0) - Dm : KP(2, 1) = KP(1, 1) - Sii : KP(2, 2) = KP(1, 2) : KP(2, 3) = Rad       ' Eckpunkt Ecke oben links zum Bogen

        ' With eP at (0,0), yVersatz 0 and Dm 20 this gives KP(1) = (10,10), KP(2) = (-10,5) and
        ' KP(3) = (10,0): points 1 and 3 are one pitch apart on the right, and point 2 sits Dm to
        ' the left, half a pitch lower.
        KP(3, 0) = KP(1, 0) : KP(3, 1) = KP(1, 1) - (LG / AnWi) : KP(3, 2) = KP(1, 2) : KP(3, 3) = Rad

        ' Points 4 and 5 lie Rad to either side of point 1, perpendicular to segment 1→2, and
        ' points 6 and 7 do the same at point 2, so 4-5-6-7 outline a band of width Dd from point
        ' 1 to point 2.
        PI2 = CAD.Polar(KP, 1, CAD.Angle(KP, 1, 2) + (Math.PI / 2), Rad)        ' Erste Rundung um 90° drehen

        KP(4, 0) = PI2(0) : KP(4, 1) = PI2(1) : KP(4, 2) = PI2(2)

        PI2 = CAD.Polar(KP, 1, CAD.Angle(KP, 1, 2) - (Math.PI / 2), Rad)        ' Erste Rundung um 90° drehen

        KP(5, 0) = PI2(0) : KP(5, 1) = PI2(1) : KP(5, 2) = PI2(2) : KP(5, 3) = 1


        KPM(2, 0) = KP(5, 0) : KPM(2, 1) = KP(5, 1) - (LG / AnWi) : KPM(2, 2) = KP(5, 2)

        PI2 = CAD.Polar(KP, 2, CAD.Angle(KP, 1, 2) - (Math.PI / 2), Rad)


        KP(6, 0) = PI2(0) : KP(6, 1) = PI2(1) : KP(6, 2) = PI2(2)

        KPM(3, 0) = KP(6, 0) : KPM(3, 1) = KP(6, 1) - (LG / AnWi) : KPM(3, 2) = KP(6, 2)

        PI2 = CAD.Polar(KP, 2, CAD.Angle(KP, 1, 2) + (Math.PI / 2), Rad)
        KP(7, 0) = PI2(0) : KP(7, 1) = PI2(1) : KP(7, 2) = PI2(2) : KP(7, 3) = 1            ' Winkel 90° Markierung

        ' erste Rundung Spitze unten
        PI2 = CAD.Polar(KP, 3, CAD.Angle(KP, 2, 3) + (Math.PI / 2), Rad)
        ' Point 10 is offset Rad from point 3, and points 11 and 8 are offset Rad on both sides of
        ' point 2, each perpendicular to segment 2→3; together they give the edges of the back
        ' segment.
        KP(10, 0) = PI2(0) : KP(10, 1) = PI2(1) : KP(10, 2) = PI2(2)

        PI2 = CAD.Polar(KP, 2, CAD.Angle(KP, 3, 2) + (Math.PI / 2), Rad)            ' Mittelpunkt tiefster Punkt oben
        KP(11, 0) = PI2(0) : KP(11, 1) = PI2(1) : KP(11, 2) = PI2(2)

        PI2 = CAD.Polar(KP, 2, CAD.Angle(KP, 3, 2) - (Math.PI / 2), Rad)            ' Mittelpunkt tiefster Punkt unten


        KP(8, 0) = PI2(0) : KP(8, 1) = PI2(1) : KP(8, 2) = PI2(2)

        PI2 = CAD.Inters(KP, 4, 7, Nothing, 8, 10, Nothing, 3)

        KP(9, 0) = PI2(0) : KP(9, 1) = PI2(1) : KP(9, 2) = PI2(2)

        PI2 = CAD.Polar(KP, 3, CAD.Angle(KP, 2, 3) - (Math.PI / 2), Rad)

        KP(13, 0) = PI2(0) : KP(13, 1) = PI2(1) : KP(13, 2) = PI2(2)
        'Platte Unten auf Anfangshöhe
        KP(14, 0) = KP(6, 0) : KP(14, 1) = KP(6, 1) - (LG / AnWi) : KP(14, 2) = KP(6, 2)
        ' Points 14 and 15 are points 6 and 5 one pitch lower, i.e. the band edge of the next
        ' winding down; point 12 is then taken from pairs 7-13 and 15-14.
        KP(15, 0) = KP(5, 0) : KP(15, 1) = KP(5, 1) - (LG / AnWi) : KP(15, 2) = KP(5, 2)

        PI2 = CAD.Inters(KP, 7, 13, Nothing, 15, 14, Nothing, 3)
        KP(12, 0) = PI2(0) : KP(12, 1) = PI2(1) : KP(12, 2) = PI2(2)



        ' danach Federn zusammenschieben
        For Win = 0 To AnWi - 1
            ' Each pass moves points 1 to 14 down one pitch before drawing, so the first winding
            ' drawn already sits one pitch below the points computed above; points 0 and 15 stay
            ' put. With AnWi of 0 or less the loop does not run and nothing is drawn.
            KP(1, 1) = KP(1, 1) - (LG / AnWi)
            KP(2, 1) = KP(2, 1) - (LG / AnWi)
            KP(3, 1) = KP(3, 1) - (LG / AnWi)
            KP(4, 1) = KP(4, 1) - (LG / AnWi)
            KP(5, 1) = KP(5, 1) - (LG / AnWi)
            KP(7, 1) = KP(7, 1) - (LG / AnWi)
            KP(6, 1) = KP(6, 1) - (LG / AnWi)
            KP(8, 1) = KP(8, 1) - (LG / AnWi)
            KP(9, 1) = KP(9, 1) - (LG / AnWi)
            KP(10, 1) = KP(10, 1) - (LG / AnWi)
            KP(11, 1) = KP(11, 1) - (LG / AnWi)
            KP(12, 1) = KP(12, 1) - (LG / AnWi)
            KP(13, 1) = KP(13, 1) - (LG / AnWi)
            KP(14, 1) = KP(14, 1) - (LG / AnWi)

            ' The layer is set again on every pass because the section branch switches to layer 8
            ' for hatching.
            If vZ.CheckState = CheckState.Unchecked Then
                Layer.NummerSeiteSetzen(1, "ME", False)
            Else

                Layer.NummerSeiteSetzen(3, "ME", False)   'alles Cornflower
            End If
            Select Case Federart
                Case "D"
                    ' Federn zusammenschieben
                    If iSch.CheckState = CheckState.Unchecked Then
                        Obj = CAD.AddLwPolyline(KP, 4, 7, True)

                        CAD.OBVAZA_TeileNrSchreiben(Obj, TeileNr, Maß, Dm, Dd, LG)
                        Obj = CAD.AddLine(KP, 9, 10)
                        CAD.OBVAZA_TeileNrSchreiben(Obj, TeileNr, Maß, Dm, Dd, LG)


                        If AnWi - 1 > Win Then
                            Obj = CAD.AddLine(KP, 11, 12)
                            CAD.OBVAZA_TeileNrSchreiben(Obj, TeileNr, Maß, Dm, Dd, LG)
                        End If

                    Else            ' Schliffdarstellung
                        Obj = CAD.AddLine(KP, 8, 10)
                        CAD.OBVAZA_TeileNrSchreiben(Obj, TeileNr, Maß, Dm, Dd, LG)

                        Obj = CAD.AddLine(KP, 11, 13)
                        CAD.OBVAZA_TeileNrSchreiben(Obj, TeileNr, Maß, Dm, Dd, LG)

                        Obj = CAD.AddCircle(KP, 2)
                        CAD.OBVAZA_TeileNrSchreiben(Obj, TeileNr, Maß, Dm, Dd, LG)

                        Obj = CAD.AddCircle(KP, 3)
                        CAD.OBVAZA_TeileNrSchreiben(Obj, TeileNr, Maß, Dm, Dd, LG)

                        ' The hatches go on layer 8 with spacing Dd / 5 at 45 degrees, e.g. Dd = 2
                        ' gives 0.4.
                        Layer.NummerSeiteSetzen(8, "ME", False)
                        CAD.AddHatch(KP, 2, 2, -1, -1, Dd / 5, 45)
                        CAD.AddHatch(KP, 3, 3, -1, -1, Dd / 5, 45)


                    End If

                Case "Z"

                    Obj = CAD.AddLwPolyline(KP, 4, 7, True)

                    CAD.OBVAZA_TeileNrSchreiben(Obj, TeileNr, Maß, Dm, Dd, LG)
                    Obj = CAD.AddLine(KP, 9, 10)
                    CAD.OBVAZA_TeileNrSchreiben(Obj, TeileNr, Maß, Dm, Dd, LG)
                    If AnWi - 1 > Win Then
                        CAD.AddLine(KP, 11, 12)
                    End If
                ' Any other Federart draws nothing, yet the points still shift and KPM is still
                ' returned.
                Case Else

            End Select


        Next

        ' After the loop KP(2) and KP(3) hold the last winding, so with the example values KPM(4)
        ' = (10,-40), KPM(5) = (-10,-35) and KPM(6) = (10,-30).
        KPM(4, 0) = KP(3, 0) : KPM(4, 1) = KP(3, 1) : KPM(4, 2) = KP(3, 2)
        KPM(5, 0) = KP(2, 0) : KPM(5, 1) = KP(2, 1) : KPM(5, 2) = KP(2, 2)
        KPM(6, 0) = KP(3, 0) : KPM(6, 1) = KP(3, 1) + (LG / AnWi) : KPM(6, 2) = KP(3, 2)

        Return KPM


    End Function

    ''' <summary>
    ''' Rebuilds L1 from scratch and shows the row count in AnzahlFedern; aktuall is held False
    ''' during the rebuild and restored at the end.
    ''' </summary>
    Private Sub FederListeeinLesen()
        Dim Wind As Double = 0.1
        Fu.Anhalten(Wind)

        Dim aktuall_1 As Boolean = aktuall     ' Zustand aktuall zwischenspeichern
        Dim DateiInhalt As String = ""          ' DateiListe beinhaltet den Filterparameter
        Dim WahlA As String = Reg.Lesen(Key, "WahlA")
        Dim InhaltZeile As String = ""


        aktuall = False     ' Liste hier jetzt ohnehin komplett neu

        ' Tabelle einrichten
        Select Case WahlA
            ' WahlA is read as text and compared with numbers. Any value other than 1 to 6 leaves
            ' DateiInhalt empty, which yields one unnamed column and no rows.
            Case 1, 3, 5
                DateiInhalt = "Nr|d|D|Lmax|n|Lmin"
                InhaltZeile = DruckFederListeeinLesen()

            Case 2, 4, 6
                DateiInhalt = "Nr|d|D|Grad|Lmin|n|Lmax"
                InhaltZeile = ZugListeeinLesen()
        End Select

        ' Both rows and columns are cleared because the two spring kinds use different column
        ' sets.
        L1.Rows.Clear()
        L1.Columns.Clear()



        ' Tabelle einrichten
        Dim ArrColNames As Array = DateiInhalt.Split("|")
        Dim zS As Int16
        Dim sp As Int16
        Dim mC As Integer
        Dim ArrMenu As Array
        Dim L11 As Double


        For zS = 0 To ArrColNames.Length - 1
            ' Columns are named LD_00, LD_01 and so on, so that cells can later be addressed by
            ' field index; the header text comes from DateiInhalt.
            mC = L1.Columns.Add("LD_" & zS.ToString.PadLeft(2, "0"), ArrColNames(zS).ToString)
            L1.Columns(mC).DefaultCellStyle.Alignment = Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Next

        ' Auto-sizing is off while rows are added and set back to AllCells afterwards, so sizes
        ' are computed once rather than per row.
        L1.AutoSizeColumnsMode = Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        L1.AutoSizeRowsMode = Windows.Forms.DataGridViewAutoSizeRowsMode.None

        ' Records are separated by ♪ and fields by |.
        ArrMenu = InhaltZeile.Split("♪")


        ' Filter 

        Select Case WahlA
            Case 1, 3, 5
                ' With FilterEin = 0 every record is loaded; otherwise only records that contain
                ' the search text are loaded.
                If Reg.Lesen(Key, "FilterEin") = 0 Then
                    For zS = 0 To ArrMenu.Length - 1
                        Dim ArrZeilen As Array = ArrMenu(zS).Split("|")
                        mC = L1.Rows.Add

                        For sp = 0 To ArrZeilen.Length - 1
                            If sp = 5 Then
                                With L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0"))
                                    ' The sixth column shows field 3 minus field 5 instead of
                                    ' field 5, e.g. 50 and 12 show 38.
                                    L11 = CDbl(ArrZeilen(3)) - CDbl(ArrZeilen(5))
                                    .Value = L11.ToString

                                End With
                            Else
                                L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0")).Value = ArrZeilen(sp).ToString
                            End If

                        Next
                    Next
                    AnzahlFedern.Text = ArrMenu.Length.ToString
                Else
                    Dim ArtZähler As Int16 = 0  ' Artikelzählen
                    For zS = 0 To ArrMenu.Length - 1
                        Dim TextZeile As String  ' aktuell eingelesende Textzeile
                        Dim SearchText As String = SuchEingabe.Text

                        ' With NGZ = 1 the search text must match a whole field. The record is
                        ' stripped of spaces and wrapped in pipes so that its first and last
                        ' fields can match too, e.g. 12 matches |1.2|12|30| but not |1.2|120|30|.
                        If Reg.Lesen(Key, "NGZ") = 1 Then SearchText = "|" + SearchText + "|"

                        TextZeile = "|" + ArrMenu(zS).ToString.Replace(" ", "") + "|"

                        ' InStr with CompareMethod.Binary is case-sensitive and returns a 1-based
                        ' position, which counts as True when nonzero; an empty search text
                        ' without NGZ matches every record.
                        If InStr(TextZeile, SearchText, CompareMethod.Binary) Then
                            Dim ArrZeilen As Array = ArrMenu(zS).Split("|")
                            mC = L1.Rows.Add

                            For sp = 0 To ArrZeilen.Length - 1
                                If sp = 5 Then

                                    With L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0"))

                                        L11 = CDbl(ArrZeilen(3)) - CDbl(ArrZeilen(5))

                                        .Value = L11.ToString
                                    End With
                                Else
                                    L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0")).Value = ArrZeilen(sp).ToString
                                End If
                            Next
                            ArtZähler = ArtZähler + 1

                        End If
                    Next
                    ' Shows only the number of rows that passed the filter, not the total.
                    AnzahlFedern.Text = ArtZähler.ToString
                End If

            Case 2, 4, 6    ' Druckfeder Zug- Druckfeder

                If Reg.Lesen(Key, "FilterEin") = 0 Then
                    For zS = 0 To ArrMenu.Length - 1
                        Dim ArrZeilen As Array = ArrMenu(zS).Split("|")
                        mC = L1.Rows.Add

                        For sp = 0 To ArrZeilen.Length - 1
                            Select Case sp
                                Case 2
                                    ' Column 2 shows field 2 minus field 1 and column 6 shows
                                    ' field 6 plus field 4, computed as Single, e.g. 12 and 1.5
                                    ' give 10.5.
                                    L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0")).Value = (CSng(ArrZeilen(sp)) - CSng(ArrZeilen(1))).ToString    ' LG - d
                                Case 6
                                    L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0")).Value = (CSng(ArrZeilen(sp)) + CSng(ArrZeilen(4))).ToString    ' LoD+LG
                                Case Else
                                    L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0")).Value = ArrZeilen(sp).ToString
                            End Select
                        Next
                    Next
                    AnzahlFedern.Text = ArrMenu.Length.ToString
                Else
                    Dim ArtZähler As Int16 = 0  ' Artikelzählen
                    ' Same filter rule as for compression springs; only the derived columns
                    ' differ.
                    For zS = 0 To ArrMenu.Length - 1
                        Dim TextZeile As String  ' aktuell eingelesende Textzeile
                        Dim SearchText As String = SuchEingabe.Text
                        If Reg.Lesen(Key, "NGZ") = 1 Then SearchText = "|" + SearchText + "|"
                        TextZeile = "|" + ArrMenu(zS).ToString.Replace(" ", "") + "|"

                        If InStr(TextZeile, SearchText, CompareMethod.Binary) Then
                            Dim ArrZeilen As Array = ArrMenu(zS).Split("|")
                            mC = L1.Rows.Add

                            For sp = 0 To ArrZeilen.Length - 1
                                Select Case sp
                                    Case 2      ' Selber berechnen
                                        L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0")).Value = (CSng(ArrZeilen(sp)) - CSng(ArrZeilen(1))).ToString    ' LG - d
                                    Case 6
                                        L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0")).Value = (CSng(ArrZeilen(sp)) + CSng(ArrZeilen(4))).ToString    ' LoD+LG
                                    Case Else
                                        L1.Rows(mC).Cells("LD_" & sp.ToString.PadLeft(2, "0")).Value = ArrZeilen(sp).ToString
                                End Select
                            Next
                            ArtZähler = ArtZähler + 1

                        End If
                    Next
                    AnzahlFedern.Text = ArtZähler.ToString
                End If

        End Select

        L1.AutoSizeColumnsMode = Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        L1.AutoSizeRowsMode = Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells

        ' velassene Zeile positionieren

        Reg.Vorgabe(Key, "L1Pos_" & ListeFederArtEingelesen.ToString, 0)  ' Vor vorgabe des Existierenden 

        Try


            ' The key includes ListeFederArtEingelesen, so each list kind keeps its own row;
            ' Vorgabe supplies 0 when none is stored, and -1 is treated as 0.
            Dim Pos As Integer = Reg.Lesen(Key, "L1Pos_" & ListeFederArtEingelesen.ToString)
            If Pos = -1 Then Pos = 0
            L1.Rows(Pos).Selected = True
            L1.FirstDisplayedScrollingRowIndex = Pos
            L1.Enabled = True

        Catch ex As Exception
            ' Reached when selecting or scrolling fails, e.g. on an empty list or a stored index
            ' past the last row; L1 is then disabled.
            L1.Enabled = False
        End Try
        ' Restores the aktuall value saved at entry.
        aktuall = aktuall_1
    End Sub

End Class
