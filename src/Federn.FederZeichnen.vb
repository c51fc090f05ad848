' Builds a spring drawing in the CAD document from measurements stored in the registry. Choice 1
' gives a 2D zigzag compression spring, 2 a 2D zigzag tension spring with eyes, 3 and 4 are 3D
' solids swept along a helix, and 5 and 6 are simplified wire views built around points returned
' by WindungenDarstellungZeichnen. FederZeichnen does all of it in one pass: it starts the CAD
' session, reads diameters, length and turn count, and fills the point tables Ma and Ha. It then
' draws the body, centerlines, helper lines and dimensions on separate layers, following the
' form's check states. Every entity created lies between two element counters taken before and
' after drawing, and that range goes to CAD.InsertMR with the part text. The state saved at the
' start is restored on the normal path, the error path and the paper-space early returns.
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no parameters: every input comes from the registry (key Key and the "Einstellungen"
    ''' section) and from the check states of the form's controls. Ma is the point table that the
    ''' CAD helper calls read by row index, so a row only has a meaning inside one Case. Ha is a
    ''' second, case-local vertex table for the main zigzag polylines. Only one Wahl branch runs per
    ''' call.
    ''' </summary>
    Private Sub FederZeichnen()
        ' Only case 3 fills this. It holds an AutoLISP defun that CAD.LispCodeStart runs right
        ' after the text is built.
        Dim LispCode As String
        Dim h As Integer
        ' ElementStart and ElementEnde bracket the entities created by the drawing Select. Both
        ' come from CAD.LetztesElement, one taken before drawing and one after, and the pair is
        ' handed to CAD.InsertMR.
        Dim ElementStart As Integer
        Dim ElementEnde As Integer
        ' Element, Koerper, Volumen, Haken, HakenKopie, Querschnitt and Pfad hold late-bound
        ' objects returned by the CAD helpers. Element is reused for whatever was created last
        ' whenever that entity must be tagged with part text, rotated or moved.
        Dim Element As Object
        Dim Koerper As Object
        Dim Volumen As Object
        Dim HakenKopie As Object
        Dim Haken As Object
        Dim Querschnitt As Object
        Dim Pfad As Object
        ' Single-row point table for the base point at the origin. Each case derives its first Ma
        ' row from this row, and the remaining rows from that one.
        Dim Grundpunkt(0, 2) As Double
        Grundpunkt(0, 0) = 0 : Grundpunkt(0, 1) = 0 : Grundpunkt(0, 2) = 0
        ' Rotation handed to CAD.InsertMR: the 2D cases 1, 2, 5 and 6 set 270, the 3D cases 3 and
        ' 4 set 0, and it stays 0 if Wahl matches no case.
        Dim Drehwinkel As Double = 0.0
        Dim Ansicht As Object
        ' => Wahl der Feder
        Dim Wahl As Short = CShort(Int(Reg.Lesen(Key, "WahlA")))
        ' => Feder mit Winkelschenkel
        Dim Schenkel As Short = CShort(Reg.Lesen(Key, "Z_G"))
        ' => Einheitlichen Abstand aller Objekte
        Dim Ma(42, 3) As Double
        ' => Federelemente
        Dim Steigung As Double
        ' Br is half of Steigung. In the 2D zigzag outlines, each point on one side sits half a
        ' pitch below the previous point on the other side, and each point on that other side sits
        ' a full pitch below its predecessor.
        Dim Br As Double
        Dim Dm As Double
        Dim Dd As Double
        Dim Lg As Double
        ' => Angabe Blattmaßstab
        Dim Bms As Double
        ' Number of turns kept as Single, so half turns survive. Case 4 adjusts it in place before
        ' building the helix. Cases 5 and 6 pass it through CShort, which rounds a fractional
        ' count with banker's rounding: 4.5 gives 4, 5.5 gives 6.
        Dim nw As Single

        ' When CAD.Start returns False nothing has been saved or changed yet, so the method ends
        ' without any of the restore calls at the bottom.
        If CAD.Start(True, True) Then
            CAD.ZurückAnfang()
            CAD.StatusAnzeige(Sp.Fed(0) & "  -  " & Sp.Alle(38), False)
            ' CAD.BksSichernWsetzen and CAD.AltParameterSichern run before OSMODE is changed.
            ' Their counterparts, CAD.BksSetzen and CAD.AltParameterSetzen, run at each exit, so
            ' any new exit path has to call them as well.
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            ' Running object snap is switched off so the computed points, including those in the
            ' AutoLISP slice commands, are used as given and not pulled onto nearby geometry.
            CAD.ParameterSet("OSMODE", 0)                        ' => Objektfang aus
            ' Fu.FensterEinAus is called with False here and with True on each path that leaves
            ' the method after this point.
            Fu.FensterEinAus(Me, False)

            ' Any exception while reading values or drawing jumps to the message box in the outer
            ' Catch. The restore sequence after End Try still runs afterwards.
            Try
                ' Bms multiplies only the annotation distances Ms, AV and AB below, never the
                ' spring measurements. Overhangs and dimension spacing follow it while the
                ' geometry does not.
                Bms = Fu.MassstabSkalierungAsDouble(2)
                Dim FN As String = ""
                ' => Ermittlung der Maße
                Select Case Wahl
                    ' => Druckfeder
                    Case 1, 3, 5
                        ' Choices 1, 3 and 5 read the D_ keys, and 2, 4 and 6 read the Z_ keys.
                        ' Any other Wahl leaves Dm, Dd, Lg and nw at zero and FN empty, and the
                        ' drawing Select below then creates nothing.
                        Dm = CDbl(Reg.Lesen(Key, "D_Dm"))
                        Dd = CDbl(Reg.Lesen(Key, "D_d"))
                        Lg = CDbl(Reg.Lesen(Key, "D_Lg"))
                        nw = CSng(Reg.Lesen(Key, "D_n"))
                        ' FN is passed unchanged to every OBVAZA_TeileNrSchreiben call and to
                        ' CAD.InsertMR. The two groups differ only in its last character.
                        FN = "OBVAZA|002076D"
                        ' => Zugfeder
                    Case 2, 4, 6
                        Dm = CDbl(Reg.Lesen(Key, "Z_Dm"))
                        Dd = CDbl(Reg.Lesen(Key, "Z_d"))
                        Lg = CDbl(Reg.Lesen(Key, "Z_Lg"))
                        nw = CSng(Reg.Lesen(Key, "Z_n"))
                        FN = "OBVAZA|002076Z"
                End Select
                ' => Teiletext
                Dim Feder As String = Dd.ToString & "x" & Dm.ToString & "x" & Lg.ToString

                ' => Überstand Grundebene
                Dim Ms As Double = CDbl(Reg.Lesen("Einstellungen", "MlÜs") * Bms)
                ' => Bemaßung
                Dim AV As Double = CDbl(Reg.Lesen("Einstellungen", "AbVollBem")) * Bms
                ' AV is the distance of the nearest dimension line and AB the step between stacked
                ' ones, so calls use AV, AV + AB and AV + AB + AB to keep parallel dimensions
                ' apart. With AV 10 and AB 7 the three sit at 10, 17 and 24. Ms, read just above,
                ' is how far centerlines run past the spring.
                Dim AB As Double = CDbl(Reg.Lesen("Einstellungen", "AbBemBem")) * Bms

                Ansicht = CAD.Ansicht3dKorrektur()
                ' Taken after CAD.Ansicht3dKorrektur and before any spring entity is created, so
                ' the range up to ElementEnde starts with the drawing Select.
                ElementStart = CAD.LetztesElement()

                ' => Berechnungen Federelemente
                Dim Dm2 As Double = Dm / 2
                Dim Dd2 As Double = Dd / 2
                ' Derived diameters, for example with Dm 20 and Dd 2: Dm2 10, Dd2 1, SD 18, SD2 9,
                ' DU 22, Du2 11. With the spring centered on x 0, SD2 and Du2 are the inner and
                ' outer wire edge positions, and SD and DU are the diameters across them.
                Dim SD As Double = Dm - Dd
                Dim SD2 As Double = SD / 2
                Dim DU As Double = Dm + Dd
                Dim Du2 As Double = DU / 2

                ' Each branch fills Ma (and Ha where used) from scratch, chooses the layer before
                ' each group of entities, and tags the body entities with the part text.
                Select Case Wahl

                    ' Case 1 draws a compression spring as a flat zigzag line of the wire center,
                    ' running down from the base point to y = -Lg.
                    Case 1
                        Drehwinkel = 270
                        ' Steigung is the pitch: Lg 50 and nw 5 give 10, and Br then is 5.
                        Steigung = Lg / nw
                        Br = Steigung / 2

                        'Koordinaten Grundpunkt
                        Ma(0, 0) = Grundpunkt(0, 0)
                        Ma(0, 1) = Grundpunkt(0, 1)
                        Ma(0, 2) = 0

                        'Ausmitte Oberer Endpunkt Drahtachse,unterer Drahtachse
                        Ma(1, 0) = Ma(0, 0)
                        Ma(1, 1) = Ma(0, 1) + Ms
                        Ma(1, 2) = Ma(0, 2)
                        Ma(2, 0) = Ma(0, 0)
                        Ma(2, 1) = Ma(0, 1) - Ms - Lg
                        Ma(2, 2) = Ma(0, 2)

                        'Mittelpunkt Ringdicke Endpunkt, Mittelpunkt sonstige Ringe
                        Ma(3, 0) = Ma(0, 0) - Dm2 - Dd2
                        ' Rows 3 to 6 are the wire edges at the top. With Dm 20 and Dd 2 their x
                        ' values are -11, -9, 9 and 11. Rows 7 to 10 repeat them at y = -Lg for
                        ' the helper lines. The dimensions from row 4 to 5 and from row 3 to 6
                        ' therefore read 18 and 22.
                        Ma(3, 1) = Ma(0, 1)
                        Ma(3, 2) = Ma(0, 2)
                        Ma(4, 0) = Ma(0, 0) - Dm2 + Dd2
                        Ma(4, 1) = Ma(0, 1)
                        Ma(4, 2) = Ma(0, 2)
                        Ma(5, 0) = Ma(0, 0) + Dm2 - Dd2
                        Ma(5, 1) = Ma(0, 1)
                        Ma(6, 2) = Ma(0, 2)
                        Ma(6, 0) = Ma(0, 0) + Dm2 + Dd2
                        Ma(6, 1) = Ma(0, 1)
                        Ma(6, 2) = Ma(0, 2)
                        Ma(7, 0) = Ma(3, 0)
                        Ma(7, 1) = Ma(0, 1) - Lg
                        Ma(7, 2) = Ma(0, 2)
                        Ma(8, 0) = Ma(4, 0)
                        Ma(8, 1) = Ma(7, 1)
                        Ma(8, 2) = Ma(0, 2)
                        Ma(9, 0) = Ma(5, 0)
                        Ma(9, 1) = Ma(7, 1)
                        Ma(9, 2) = Ma(0, 2)
                        Ma(10, 0) = Ma(6, 0)
                        Ma(10, 1) = Ma(7, 1)
                        Ma(10, 2) = Ma(0, 2)

                        ' => Ermittlung der Koordinaten für Zeichnungshilfslinie
                        Dim Ha(nw * 2 + 2, 3) As Double
                        ' Ha rows 0 and 1 are the left and right mean-radius points at the top,
                        ' all at z 0. Ha is sized with nw * 2 + 2 as its upper index, which leaves
                        ' room for the loop rows plus the closing row.
                        Ha(0, 0) = Grundpunkt(0, 0) - Dm2
                        Ha(0, 1) = Grundpunkt(0, 1)
                        Ha(0, 2) = 0

                        Ha(1, 0) = Grundpunkt(0, 0) + Dm2
                        Ha(1, 1) = Grundpunkt(0, 1)
                        Ha(1, 2) = 0

                        ' With nw 5, Fue is 11 and the loop runs h = 2, 4, 6, 8, 10, writing rows
                        ' 2 to 11.
                        Dim Fue As Integer = CInt(nw * 2 + 1)

                        ' => Sperrings und sonst. Ringe
                        For h = 2 To Fue Step 2

                            ' Each left point lies Br below the previous right point, and each
                            ' right point a full Steigung below it. Tracing Lg 50 and nw 5: rows 2
                            ' and 3 get y -5 and -10, rows 4 and 5 get -15 and -20, and so on
                            ' until rows 10 and 11 sit at -45 and -50.
                            Ha(h, 0) = Ha(0, 0)
                            Ha(h, 1) = Ha(h - 1, 1) - Br
                            Ha(h, 2) = Ha(0, 2)

                            Ha(h + 1, 0) = Ha(1, 0)
                            Ha(h + 1, 1) = Ha(h - 1, 1) - Steigung
                            Ha(h + 1, 2) = Ha(0, 2)
                        Next

                        ' => Koordinaten letzter Ring
                        Ha(h, 0) = Ha(0, 0)
                        ' After the loop h is Fue + 1 (12 in the example). This last row closes
                        ' the zigzag with a left point level with the final right point, here at y
                        ' -50 = -Lg.
                        Ha(h, 1) = Ha(h - 1, 1)
                        Ha(h, 2) = Ha(0, 2)

                        ' => Ringdraht wird gebildet
                        If vZ.Checked Then
                            ' Layer 3 is used instead of 1 when vZ is checked. The later cases
                            ' make the same choice before each body.
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        End If
                        ' Draws Ha rows 0 to nw * 2 + 2 as an open polyline, 13 vertices for nw 5.
                        ' Element is then tagged so the body carries FN, the part text and the
                        ' measurements.
                        Element = CAD.AddLwPolyline(Ha, 0, nw * 2 + 2, False)
                        ' => Teiletext
                        CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)

                        ' => Mittellinie
                        If mM.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            ' Rows 1 and 2 run along x 0, from Ms above the top to Ms below y =
                            ' -Lg.
                            CAD.AddLine(Ma, 1, 2, 0, 0)
                        End If

                        ' => Bemaßung (Wegnahme (-)
                        If mB.Checked Then
                            Layer.NummerSeiteSetzen(9, "ME", False)
                            ' With helper lines on, six dimensions are drawn: inner and outer
                            ' diameter from Ma rows 4 to 5 and 3 to 6, the mean diameter from Ha
                            ' rows 0 and 1, the pitch from Ha rows 1 to 3, the span Lg from Ma
                            ' rows 6 to 10, and the wire thickness from rows 8 to 7 with a
                            ' negative offset. Without helper lines, only the mean diameter and
                            ' the span from Ha row 1 to row nw * 2 + 1 (y -50 in the trace)
                            ' remain. "%%c<>" prefixes the measured value with the diameter
                            ' symbol.
                            If mH.Checked Then
                                ' => Breite
                                CAD.AddDimLinear(Ma, 4, 5, (AV), "H", "%%c<>")
                                ' => Höhe gesamt
                                CAD.AddDimLinear(Ha, 0, 1, (AV + AB), "H", "%%c<>")
                                ' => Lage Ersten Bundradius
                                CAD.AddDimLinear(Ma, 3, 6, (AV + AB + AB), "H", "%%c<>")
                                ' => Höhe
                                CAD.AddDimLinear(Ha, 1, 3, (AV), "V", "")
                                ' => Lage Ersten Bundkante
                                CAD.AddDimLinear(Ma, 6, 10, (AV + AB), "V", "")
                                ' => Lage Z-Achse
                                CAD.AddDimLinear(Ma, 8, 7, -AV, "H", "(%%c<>)")
                            Else
                                ' => Breite
                                CAD.AddDimLinear(Ha, 0, 1, AV, "H", "%%c<>")
                                ' => Höhe
                                CAD.AddDimLinear(Ha, 1, (nw * 2 + 1), AV, "V", "")
                            End If
                        End If

                        ' => Hilfslinien
                        If mH.Checked Then
                            ' Helper lines drop from each top wire edge, rows 3 to 6, to its copy
                            ' at y = -Lg, rows 7 to 10.
                            Layer.NummerSeiteSetzen(7, "ME", False)
                            CAD.AddLine(Ma, 3, 7, 0, 0)
                            CAD.AddLine(Ma, 4, 8, 0, 0)
                            CAD.AddLine(Ma, 5, 9, 0, 0)
                            CAD.AddLine(Ma, 6, 10, 0, 0)
                        End If

                    ' Case 2 draws a tension spring as a 2D zigzag, with a half-loop eye at the
                    ' top and a bottom end chosen by Schenkel.
                    Case 2
                        ' => Zugfeder
                        Drehwinkel = 270
                        ' The length left for the coils is Lg minus one Dm for each eye. Lg 60, Dm
                        ' 10 and nw 4 give Steigung 10 and Br 5; these numbers are used in the
                        ' traces below.
                        Steigung = (Lg - (Dm * 2)) / nw
                        Br = Steigung / 2

                        'Koordinaten Grundpunkt
                        Ma(0, 0) = Grundpunkt(0, 0)
                        Ma(0, 1) = Grundpunkt(0, 1)
                        Ma(0, 2) = 0

                        'Ausmitte Oberer Endpunkt Drahtachse,unterer Drahtachse
                        Ma(1, 0) = Ma(0, 0)
                        Ma(1, 1) = Ma(0, 1) + Ms
                        Ma(1, 2) = Ma(0, 2)
                        Ma(2, 0) = Ma(0, 0)
                        Ma(2, 1) = Ma(0, 1) - Ms - Lg
                        Ma(2, 2) = Ma(0, 2)

                        'Mittelpunkt oberer ösenrundung
                        Ma(3, 0) = Ma(0, 0) - Dm2 - Ms
                        ' Rows 3 and 4 form a horizontal centerline through the upper eye center
                        ' at y = -Dm2, reaching Ms past the mean diameter on both sides. Rows 5
                        ' and 6 do the same for the lower eye at y = -Lg + Dm2.
                        Ma(3, 1) = Ma(0, 1) - Dm2
                        Ma(3, 2) = Ma(0, 2)
                        'Mittelpunkt unterer ösenrundung
                        Ma(4, 0) = Ma(0, 0) + Dm2 + Ms
                        Ma(4, 1) = Ma(3, 1)
                        Ma(4, 2) = Ma(0, 2)

                        'Mittelpunkt Endpunktösen
                        Ma(5, 0) = Ma(4, 0)
                        Ma(5, 1) = Ma(0, 1) - Lg + Dm2
                        Ma(5, 2) = Ma(0, 2)
                        Ma(6, 0) = Ma(3, 0)
                        Ma(6, 1) = Ma(5, 1)
                        Ma(6, 2) = Ma(0, 2)

                        'Mittelpunkt Ringdicke Endpunkt, Mittelpunkt sonstige Ringe
                        Ma(7, 0) = Ma(0, 0) - Dm2 - Dd2
                        ' Rows 7 to 10 are a rectangle at the outer wire edges between the two
                        ' eye-center heights, later drawn closed as a helper outline. Only rows 8
                        ' and 10 get a column-3 value, -1, for that polyline.
                        Ma(7, 1) = Ma(3, 1)
                        Ma(7, 2) = Ma(0, 2)
                        Ma(8, 0) = Ma(0, 0) + Dm2 + Dd2
                        Ma(8, 1) = Ma(3, 1)
                        Ma(8, 2) = Ma(0, 2)
                        Ma(8, 3) = -1
                        Ma(9, 0) = Ma(8, 0)
                        Ma(9, 1) = Ma(0, 1) - Lg + Dm2
                        Ma(9, 2) = Ma(0, 2)
                        Ma(10, 0) = Ma(7, 0)
                        Ma(10, 1) = Ma(9, 1)
                        Ma(10, 2) = Ma(0, 2)
                        Ma(10, 3) = -1

                        ' => Endpunkte für Federhaken
                        Ma(11, 0) = Ma(0, 0) - Dm2
                        ' Rows 11 and 12 sit at the mean radius on the upper eye centerline, so
                        ' their dimension reads Dm. Rows 13 to 15 lie on the axis at y = -Lg, +Dd2
                        ' and -Lg - Dd2, so the dimension from row 0 to 13 reads Lg and the one
                        ' from row 14 to 15 reads Lg + Dd.
                        Ma(11, 1) = Ma(3, 1)
                        Ma(11, 2) = Ma(0, 2)
                        Ma(12, 0) = Ma(0, 0) + Dm2
                        Ma(12, 1) = Ma(3, 1)
                        Ma(12, 2) = Ma(0, 2)

                        Ma(13, 0) = Ma(0, 0)
                        Ma(13, 1) = Ma(0, 1) - Lg
                        Ma(13, 2) = Ma(0, 2)
                        Ma(14, 0) = Ma(0, 0)
                        Ma(14, 1) = Ma(0, 1) + Dd2
                        Ma(14, 2) = Ma(0, 2)
                        Ma(15, 0) = Ma(0, 0)
                        Ma(15, 1) = Ma(0, 1) - Lg - Dd2
                        Ma(15, 2) = Ma(0, 2)

                        ' Rows 16 and 17 are the eye centers. Column 3 holds Dm2 - Dd2 (4 for Dm
                        ' 10 and Dd 2), which is what AddCircle receives for the helper circles.
                        Ma(16, 0) = Ma(0, 0)
                        Ma(16, 1) = Ma(7, 1)
                        Ma(16, 2) = Ma(0, 2)
                        Ma(16, 3) = Dm2 - Dd2
                        Ma(17, 0) = Ma(0, 0)
                        Ma(17, 1) = Ma(10, 1)
                        Ma(17, 2) = Ma(0, 2)
                        Ma(17, 3) = Dm2 - Dd2

                        ' => Ermittlung der Koordinaten für Zeichnungshilfslinie
                        Dim Ha(nw * 2 + 4, 3) As Double

                        ' Trace with Dm 10 and nw 4: row 0 is (5, -5), row 1 is (0, -10) with
                        ' column 3 set to 2.41421, and row 2 is (5, -10). These three vertices
                        ' form the top eye before the coils start. Rows 1 and 2 take z from Ma(0,
                        ' 0), which is 0 here.
                        Ha(0, 0) = Grundpunkt(0, 0) + Dm2
                        Ha(0, 1) = Grundpunkt(0, 1) - Dm2
                        Ha(0, 2) = Grundpunkt(0, 2)
                        Ha(1, 0) = Ha(0, 0) - Dm2
                        Ha(1, 1) = Ha(0, 1) - Dm2
                        Ha(1, 2) = Ma(0, 0)
                        Ha(1, 3) = 2.41421
                        Ha(2, 0) = Ha(0, 0)
                        Ha(2, 1) = Ha(1, 1)
                        Ha(2, 2) = Ma(0, 0)

                        ' => Anzahl zu ermittelnder Punkte
                        Dim Fue As Integer = CInt(nw * 2 + 1)

                        ' => Wendel
                        For h = 3 To Fue Step 2
                            ' Left points lie Dm left of the right side, right points go back to x
                            ' Dm2. Continuing the trace: rows 3 and 4 get (-5, -15) and (5, -20),
                            ' then -25 and -30, -35 and -40, and rows 9 and 10 end at (-5, -45)
                            ' and (5, -50).
                            Ha(h, 0) = Ha(2, 0) - Dm
                            Ha(h, 1) = Ha(h - 1, 1) - Br
                            Ha(h, 2) = Ha(0, 2)
                            Ha(h + 1, 0) = Ha(2, 0)
                            Ha(h + 1, 1) = Ha(h - 1, 1) - Steigung
                            Ha(h + 1, 2) = Ha(0, 2)
                        Next
                        ' h is now 11, so row 11 moves back to the axis at the height of row 10, y
                        ' -50 = -Lg + Dm in the trace.
                        Ha(h, 0) = Ha(0, 0) - Dm2
                        Ha(h, 1) = Ha(h - 1, 1)
                        Ha(h, 2) = Ha(0, 2)
                        ' => Ebenen für Federhaken
                        ' => 0=Gewindeösen,1=Halbe Ösen aus der Wendel,2=Ganze Halbe Ösen

                        Select Case Schenkel
                            ' Row h + 1, row 12 in the trace, ends the lower eye. Schenkel 0 goes
                            ' back to x Dm2 half a Dm lower (y -55) with column 3 set to 2.41421.
                            ' Schenkel 1 and 3 go to x 0 a full Dm lower (y -60 = -Lg). Schenkel 2
                            ' goes to x -Dm2 at y -55 with the negated column-3 value.
                            Case 0
                                ' => 0 = Gewinde-Ösen
                                Ha(h + 1, 0) = Ha(0, 0)
                                Ha(h + 1, 1) = Ha(h - 1, 1) - Dm2
                                Ha(h + 1, 2) = Ha(0, 2)
                                Ha(h + 1, 3) = 2.41421

                            Case 1, 3
                                ' => 1 = Himmelrichtung oberen halben Ring
                                ' => 3 = Himmelrichtung unteren halben Ring
                                Ha(h + 1, 0) = Ha(0, 0) - Dm2
                                Ha(h + 1, 1) = Ha(h - 1, 1) - Dm
                                Ha(h + 1, 2) = Ha(0, 2)

                            Case 2
                                ' => 2 = Himmelrichtung unteren halben Ring
                                ' => oberen halben Ring
                                Ha(h + 1, 0) = Ha(0, 0) - Dm
                                Ha(h + 1, 1) = Ha(h - 1, 1) - Dm2
                                Ha(h + 1, 2) = Ha(0, 2)
                                Ha(h + 1, 3) = -2.41421
                        End Select

                        ' => Ring-Draht wird gebildet
                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If
                        ' The vertex count nw * 2 + 4 makes the polyline end at row h + 1 from the
                        ' Schenkel branch, row 12 for nw 4.
                        Element = CAD.AddLwPolyline(Ha, 0, nw * 2 + 4, False)
                        ' => Teiletext
                        CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)

                        ' => Mittellinie
                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Ma, 1, 2, 0, 0)
                            CAD.AddLine(Ma, 3, 4, 0, 0)
                            CAD.AddLine(Ma, 5, 6, 0, 0)
                        End If

                        ' => Hilfslinien
                        If mH.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(7, "ME", False)
                            ' Closed helper outline over rows 7 to 10, plus the two eye circles
                            ' from rows 16 and 17.
                            CAD.AddLwPolyline(Ma, 7, 10, True)
                            CAD.AddCircle(Ma, 16)
                            CAD.AddCircle(Ma, 17)
                        End If

                        ' => Bemaßung (Wegnahme (-)
                        If mB.CheckState = CheckState.Checked Then

                            Layer.NummerSeiteSetzen(9, "ME", False)
                            ' Dm2 is added to every offset here because rows 7, 8, 11 and 12 lie
                            ' on the upper eye centerline, Dm2 below the top of the spring.
                            If mH.CheckState = CheckState.Checked Then
                                ' => Breite
                                CAD.AddDimLinear(Ma, 11, 12, (AV + Dm2), "H", "%%c<>")
                                ' => Höhe gesamt
                                CAD.AddDimLinear(Ma, 7, 8, (AV + AB + Dm2), "H", "%%c<>")

                                ' => Lage Ersten Bundkante
                                Ha(2, 2) = Ma(0, 2)
                                ' Row 2 takes its z from Ma(0, 2) before it serves as a dimension
                                ' point. Ha rows 2 to nw * 2 + 2 span only the coils: in the trace
                                ' from y -10 to -50, which is 40 = Lg - 2 * Dm = nw * Steigung.
                                CAD.AddDimLinear(Ha, 2, (nw * 2 + 2), AV, "V", "")
                                ' => Lage Z-Achse
                                CAD.AddDimLinear(Ma, 13, 15, (AV + Dm2), "V", "")
                                ' Rows 0 to 13 measure the full Lg, and rows 14 to 15, one AB
                                ' further out, measure Lg + Dd.
                                CAD.AddDimLinear(Ma, 0, 13, (AV + AB + Dm2), "V", "")
                                ' => Lage Gewinde-Achse
                                CAD.AddDimLinear(Ma, 14, 15, (AV + AB + AB + Dm2), "V", "")
                            Else
                                ' => Breite
                                CAD.AddDimLinear(Ma, 11, 12, (AV + Dm2), "H", "%%c<>")
                                ' => Höhe
                                CAD.AddDimLinear(Ma, 0, 13, (AV + Dm2), "V", "")
                            End If
                        End If

                    ' Case 3 builds a 3D compression spring solid along the negative Z axis. It
                    ' sweeps a circular section along a helix and closes both ends with sliced
                    ' tori.
                    Case 3
                        ' => Druckfeder mit Kreisquerschnitt
                        Drehwinkel = 0
                        ' => Feder geschliffen im 3d
                        If CAD.ImPapierbereich() Then
                            ' Case 3 stops in paper space. Return inside the Try skips the shared
                            ' restore sequence at the end of the method, so the same five calls
                            ' are repeated here; keep both sequences in step.
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.StatusAnzeige("", False)
                            CAD.ZurückEnde()
                            Fu.FensterEinAus(Me, True)
                            Return
                        End If

                        ' => 1 steht für Draht-Dm
                        Ma(0, 0) = Grundpunkt(0, 0)
                        ' Here the spring axis is Z: rows 0 to 4 lie at z 0, and rows 5 to 9
                        ' repeat them at z = -Lg. Column 3 holds radius values: Dm2 on the axis
                        ' rows 0 and 5, Dd2 on the mean-radius rows 1 and 6, and Dd on rows 3 and
                        ' 8.
                        Ma(0, 1) = Grundpunkt(0, 1)
                        Ma(0, 2) = Grundpunkt(0, 2)
                        Ma(0, 3) = Dm2 : '  => =1
                        ' => 2 steht für Ring-Dm
                        Ma(1, 0) = Ma(0, 0) + Dm2
                        Ma(1, 1) = Ma(0, 1)
                        Ma(1, 2) = Ma(0, 2)
                        Ma(1, 3) = Dd2 : '  => =2
                        ' Rows 2 and 3 are the inner and outer wire edges at x Dm2 - Dd2 and Dm2 +
                        ' Dd2, so their dimension reads the wire thickness Dd.
                        Ma(2, 0) = Ma(1, 0) - Dd2
                        Ma(2, 1) = Ma(1, 1)
                        Ma(2, 2) = Ma(1, 2)
                        Ma(3, 0) = Ma(1, 0) + Dd2
                        Ma(3, 1) = Ma(1, 1)
                        Ma(3, 2) = Ma(1, 2)
                        Ma(3, 3) = Dd : '   => =3
                        Ma(4, 0) = Ma(2, 0)
                        Ma(4, 1) = Ma(2, 1)
                        Ma(4, 2) = Ma(2, 2)

                        Ma(5, 0) = Ma(0, 0)
                        Ma(5, 1) = Ma(0, 1)
                        Ma(5, 2) = Ma(0, 2) - Lg : ' => Fußpunkt
                        Ma(5, 3) = Dm2 : '  => =1
                        Ma(6, 0) = Ma(1, 0)
                        Ma(6, 1) = Ma(5, 1)
                        Ma(6, 2) = Ma(5, 2)
                        Ma(6, 3) = Dd2 : '  => =2
                        Ma(7, 0) = Ma(3, 0)
                        Ma(7, 1) = Ma(6, 1)
                        Ma(7, 2) = Ma(6, 2)
                        Ma(8, 0) = Ma(2, 0)
                        Ma(8, 1) = Ma(6, 1)
                        Ma(8, 2) = Ma(6, 2)
                        Ma(8, 3) = Dd : '   => =3
                        Ma(9, 0) = Ma(7, 0)
                        Ma(9, 1) = Ma(7, 1)
                        Ma(9, 2) = Ma(7, 2)

                        Ma(10, 0) = Ma(0, 0)
                        Ma(10, 1) = Ma(0, 1)
                        ' Rows 10 and 11 are the centerline ends, Ms above z 0 and Ms below z =
                        ' -Lg.
                        Ma(10, 2) = Ma(0, 2) + Ms : ' => Fußpunkt
                        Ma(11, 0) = Ma(5, 0)
                        Ma(11, 1) = Ma(5, 1)
                        Ma(11, 2) = Ma(5, 2) - Ms

                        ' Row 12 is the opposite mean-radius point, so the dimension from row 12
                        ' to row 1 reads Dm. Row 13 lies at y = -Lg in the XY plane and only
                        ' reaches the axis after the dimension is rotated.
                        Ma(12, 0) = Ma(0, 0) - Dm2
                        Ma(12, 1) = Ma(0, 1)
                        Ma(12, 2) = Ma(0, 2)

                        Ma(13, 0) = Ma(6, 0)
                        Ma(13, 1) = Ma(0, 1) + -Lg
                        Ma(13, 2) = Ma(0, 2)


                        ' => Ermittlung des 3d-Körpers
                        ' => Ring
                        If vZ.CheckState = CheckState.Unchecked Then
                            ' Sweep order: first a helix of nw counterclockwise turns with radius
                            ' Dm2, running from row 0 down by Lg. Then a region of radius Dd2 at
                            ' row 1 is turned a quarter turn about X so it stands across the helix
                            ' start, and extruded along the helix. Finally a torus of mean radius
                            ' Dm2 and tube radius Dd2 is added at each end and united with the
                            ' body.
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        ' => Ring
                        ' => Mittelwendel Aussenteil
                        Pfad = CAD.AddHelix(Ma, 0, Dm2, Dm2, -Lg, nw, BricscadDb.AcHelixTwistType.acCCW)
                        ' => Kreis Dicke geschnitten
                        Querschnitt = CAD.AddRegion(Ma, 1, 1)
                        ' => orientieren
                        CAD.RotateObjekt(Querschnitt, Ma, 1, "X", Math.PI / 2)
                        ' => Extrudieren
                        Koerper = CAD.AddExtrudedSolidAlongPath(Querschnitt, Pfad)
                        ' => Mittelwendel Innenteil
                        Pfad = CAD.AddTorus(Ma, 0, Dm2, Dd2)
                        ' => Je ein Stück an Anfang und Ende verschieben (5 & 0)
                        Koerper = CAD.Union3D(Koerper, Pfad)
                        ' => Rand bilden und in Höhe verschieben
                        LispCode = "(defun PM_Federn()(command ""_slice"" (entlast) """" ""XY"" (list 0 0 0) (list 0 0 -10))(princ))"
                        ' The AutoLISP _slice command cuts the entity returned by (entlast) with
                        ' the XY plane through the origin. It keeps the side containing (0 0 -10),
                        ' trimming the half of the top torus above z 0. It acts on the most recent
                        ' entity, so it has to come straight after the union and before the second
                        ' torus is added.
                        CAD.LispCodeStart(LispCode, "(PM_Federn)", 0, False)
                        ' => Ende
                        Pfad = CAD.AddTorus(Ma, 5, Dm2, Dd2)
                        ' The second torus sits at row 5 (z = -Lg) and is united with the body
                        ' before the second slice.
                        Koerper = CAD.Union3D(Koerper, Pfad)
                        ' => Rand bilden und in Höhe verschieben
                        LispCode = "(defun PM_Federn()(command ""_slice"" (entlast) """" ""XY"" (list 0 0 -" & Lg.ToString(System.Globalization.CultureInfo.InvariantCulture) & ") (list 0 0 0))(princ))"
                        ' Lg is written with InvariantCulture so the LISP text always gets a
                        ' decimal point whatever the Windows number format; for example Lg 40.5
                        ' gives (list 0 0 -40.5). This slice plane at z = -Lg keeps the side
                        ' containing the origin, trimming the bottom torus half below the spring
                        ' end.
                        CAD.LispCodeStart(LispCode, "(PM_Federn)", 0, False)

                        ' => Teiletext
                        CAD.OBVAZA_TeileNrSchreiben(Koerper, FN, Feder, Dm, Dd, Lg)

                        ' => Mittellinie
                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            ' Centerline along the Z axis from row 10 to row 11.
                            CAD.AddLine(Ma, 10, 11, 0, 0)
                        End If

                        If mB.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(9, "ME", False)
                            ' => Dm
                            Element = CAD.AddDimLinear(Ma, 2, 3, (AV), "H", "%%c<>")
                            ' Dimensions are built in the XY plane and then turned a quarter turn
                            ' about X around their first point, which moves a Y offset onto Z. The
                            ' vertical dimension from row 1 to row 13 spans y -Lg in the plane
                            ' and, after the turn, runs down the axis to z = -Lg.
                            CAD.RotateObjekt(Element, Ma, 2, "X", Math.PI / 2)
                            ' => Lage der ersten konischen Abschnitt
                            Element = CAD.AddDimLinear(Ma, 12, 1, (AV + AB), "H", "%%c<>")
                            ' Rows 12 to 1 measure Dm, one AB beyond the wire-thickness dimension.
                            CAD.RotateObjekt(Element, Ma, 12, "X", Math.PI / 2)
                            ' => Lage Z-Achse
                            Element = CAD.AddDimLinear(Ma, 1, 13, (AV), "V", "")
                            CAD.RotateObjekt(Element, Ma, 1, "X", Math.PI / 2)
                        End If

                    ' Case 4 builds a 3D tension spring. Two arc sweeps and a sphere form one
                    ' hook, a copy of it goes to the far end turned according to Schenkel, and a
                    ' helix-swept coil between them is united with both hooks into Koerper.
                    Case 4
                        ' => Zugfeder mit Kreisquerschnitt 
                        Drehwinkel = 0
                        ' => Feder geschliffen im 3d
                        If CAD.ImPapierbereich() Then
                            ' Same paper-space exit as in case 3, with the restore sequence
                            ' repeated because Return skips the end of the method.
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.StatusAnzeige("", False)
                            CAD.ZurückEnde()
                            Fu.FensterEinAus(Me, True)
                            Return
                        End If

                        'Koordinaten Grundpunkt
                        'Ring unten
                        Ma(0, 0) = Grundpunkt(0, 0)
                        Ma(0, 1) = Grundpunkt(0, 1)
                        ' The lower hook center lies Dm - Dd2 below the base point, for example at
                        ' z -9 for Dm 10 and Dd 2. Column 3 of row 0 holds 2.41421356, and rows 2,
                        ' 3 and 6 hold Dd2, the radius used for the regions and the sphere at
                        ' those rows.
                        Ma(0, 2) = Grundpunkt(0, 2) - Dm + Dd2
                        Ma(0, 3) = 2.41421356
                        Ma(1, 0) = Ma(0, 0) + Dm2
                        Ma(1, 1) = Ma(0, 1) + Dm2
                        Ma(1, 2) = Ma(0, 2)
                        Ma(2, 0) = Ma(0, 0)
                        Ma(2, 1) = Ma(0, 1)
                        Ma(2, 2) = Ma(0, 2)
                        Ma(2, 3) = Dd2
                        Ma(3, 0) = Ma(0, 0)
                        Ma(3, 1) = Ma(0, 1) - Dm2
                        Ma(3, 2) = Ma(0, 2)
                        Ma(3, 3) = Dd2
                        ' => Mittelpunkt Ringausgang
                        Ma(4, 0) = Ma(0, 0)
                        Ma(4, 1) = Ma(0, 1)
                        Ma(4, 2) = Ma(0, 2)
                        Ma(4, 3) = 1
                        'Ring oben
                        Ma(5, 0) = Ma(0, 0)
                        Ma(5, 1) = Ma(0, 1)
                        ' Row 5 is the far hook center at Ma(0, 2) - Lg + 2 * Dm - Dd. With Lg 60,
                        ' Dm 10 and Dd 2 that is -9 - 60 + 20 - 2 = -51, so the helix later covers
                        ' Ma(5, 2) - Ma(0, 2) = -42 along Z.
                        Ma(5, 2) = Ma(0, 2) - Lg + Dm + Dm - Dd
                        ' => Mittelpunkt Ringausgang
                        Ma(6, 0) = Ma(3, 0)
                        Ma(6, 1) = Ma(3, 1)
                        Ma(6, 2) = Ma(0, 2)
                        Ma(6, 3) = Dd2
                        ' => Teilpunkte der Ringdurchmesser
                        Ma(7, 0) = Ma(0, 0)
                        Ma(7, 1) = Ma(0, 1)
                        ' Rows 7 and 8 are the centerline ends, Dm + Dd2 + Ms beyond the two hook
                        ' centers along Z.
                        Ma(7, 2) = Ma(0, 2) + Dm + Dd2 + Ms
                        'Tangentialpunkte am mittleren Bezug
                        Ma(8, 0) = Ma(0, 0)
                        Ma(8, 1) = Ma(0, 1)
                        Ma(8, 2) = Ma(5, 2) - Dm - Dd2 - Ms

                        ' => Klappung des Federhakens (+/-) 
                        ' => Mit Wendung oberen Federhaken + / unterer Federhaken +/-

                        Ma(9, 0) = Ma(0, 0) - Dm2 - Ms
                        ' Rows 9 and 10 form a cross centerline at z = Ma(0, 2) + Dm2, reaching Ms
                        ' past the mean diameter on both sides. Rows 11 and 12 do the same at
                        ' Ma(5, 2) - Dm2.
                        Ma(9, 1) = Ma(0, 1)
                        Ma(9, 2) = Ma(0, 2) + Dm2
                        'Mittelpunkt Ringdicke Endpunkt
                        Ma(10, 0) = Ma(0, 0) + Dm2 + Ms
                        Ma(10, 1) = Ma(0, 1)
                        Ma(10, 2) = Ma(9, 2)

                        'Ecken für Feder-Haken
                        Ma(11, 0) = Ma(9, 0)
                        Ma(11, 1) = Ma(5, 1)
                        Ma(11, 2) = Ma(5, 2) - Dm2
                        Ma(12, 0) = Ma(10, 0)
                        Ma(12, 1) = Ma(5, 1)
                        Ma(12, 2) = Ma(11, 2)

                        ' => Mittelpunkt Endpunkt
                        Ma(14, 0) = Ma(0, 0) - Dm2
                        ' Rows 14 to 20 serve only the dimensions: rows 14 and 15 for the
                        ' diameter, rows 17 and 18 for a span of Lg along Y at the base level, and
                        ' rows 19 and 20 for a span of Dd around row 15.
                        Ma(14, 1) = Ma(0, 1)
                        Ma(14, 2) = Ma(0, 2) + Dm - Dd2
                        Ma(15, 0) = Ma(0, 1) + Dm2
                        Ma(15, 1) = Ma(0, 1)
                        Ma(15, 2) = Ma(0, 2)
                        ' => Mittelpunkt Ringausgang
                        Ma(16, 0) = Ma(14, 0)
                        Ma(16, 1) = Ma(14, 1)
                        Ma(16, 2) = Ma(14, 2) - Dm2 + Dd2
                        'Grundebene
                        Ma(17, 0) = Ma(0, 0)
                        Ma(17, 1) = Ma(0, 1)
                        Ma(17, 2) = Grundpunkt(0, 2)
                        Ma(18, 0) = Ma(17, 0)
                        Ma(18, 1) = Ma(17, 1) - Lg
                        Ma(18, 2) = Ma(17, 2)
                        ' => Mittelpunkt Endpunkt
                        Ma(19, 0) = Ma(15, 0) - Dd2
                        Ma(19, 1) = Ma(15, 1)
                        Ma(19, 2) = Ma(14, 2)
                        Ma(20, 0) = Ma(15, 0) + Dd2
                        Ma(20, 1) = Ma(15, 1)
                        Ma(20, 2) = Ma(14, 2)

                        ' => Ringdrähte werden gebildet
                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If
                        ' => Draht unten
                        Pfad = CAD.AddArc(Ma, 1, 0)
                        ' The lower hook path is an arc that CAD.AddArc builds from rows 1 and 0.
                        ' It is turned a quarter turn about X around row 0 so it stands in the XZ
                        ' plane. The Dd2 region at row 2 is then turned about Y to lie across the
                        ' path before extrusion.
                        CAD.RotateObjekt(Pfad, Ma, 0, "X", Math.PI / 2)
                        Querschnitt = CAD.AddRegion(Ma, 2, 2)
                        CAD.RotateObjekt(Querschnitt, Ma, 2, "Y", Math.PI / 2)
                        Haken = CAD.AddExtrudedSolidAlongPath(Querschnitt, Pfad)

                        ' => Draht oben
                        Pfad = CAD.AddArc(Ma, 3, 4)
                        ' The arc from rows 3 and 4 gets its own region, created again at row 2
                        ' and turned the same way before its sweep.
                        Querschnitt = CAD.AddRegion(Ma, 2, 2)
                        CAD.RotateObjekt(Querschnitt, Ma, 2, "Y", Math.PI / 2)
                        HakenKopie = CAD.AddExtrudedSolidAlongPath(Querschnitt, Pfad)

                        ' => Nasen des Hakens imitieren (als Kugel)
                        Volumen = CAD.AddSphere(Ma, 6)

                        ' Both arc solids and the sphere at row 6 are united into one hook before
                        ' copying, so the copy carries all three parts.
                        Haken = CAD.Union3D(Haken, HakenKopie)
                        Haken = CAD.Union3D(Haken, Volumen)

                        ' copy is a late-bound call on the CAD object. The copy is turned half a
                        ' turn about X around row 0, which flips it end for end, and then moved
                        ' from row 0 to row 5 at the far end of the coil.
                        HakenKopie = Haken.copy
                        CAD.RotateObjekt(HakenKopie, Ma, 0, "X", -Math.PI)
                        CAD.MoveObjekt(HakenKopie, Ma, 0, 5)

                        Select Case Schenkel
                            Case 0

                            ' Schenkel turns the far hook about Z by a quarter, half or three
                            ' quarter turn and adds the same fraction of a turn to nw. Schenkel 0
                            ' changes neither.
                            Case 1
                                CAD.RotateObjekt(HakenKopie, Ma, 0, "Z", -Math.PI / 2)
                                nw += 0.25
                            Case 2
                                CAD.RotateObjekt(HakenKopie, Ma, 0, "Z", -Math.PI)
                                nw += 0.5
                            Case 3
                                CAD.RotateObjekt(HakenKopie, Ma, 0, "Z", -Math.PI / 2 * 3)
                                nw += 0.75
                        End Select

                        ' => Wendeln
                        Dim AF As Object = CAD.ParameterGet("OSMODE")
                        ' AF keeps the current OSMODE value, already 0 since the start of the
                        ' method, and writes it back once the coil is united.
                        CAD.ParameterSet("OSMODE", 0)                        ' => Objektfang aus
                        ' Half a turn is taken off after the Schenkel adjustment: nw 10 gives 9.5
                        ' turns with Schenkel 0 and 10 turns with Schenkel 2.
                        nw = nw - 0.5
                        ' The helix starts at row 0 and its height Ma(5, 2) - Ma(0, 2) is
                        ' negative, so it runs toward the far hook. It is then turned three
                        ' quarter turns about Z around row 5 before the region from row 6 is swept
                        ' along it.
                        Pfad = CAD.AddHelix(Ma, 0, Dm2, Dm2, Ma(5, 2) - Ma(0, 2), nw, BricscadDb.AcHelixTwistType.acCCW)
                        CAD.RotateObjekt(Pfad, Ma, 5, "Z", Math.PI / 2 * 3)
                        Querschnitt = CAD.AddRegion(Ma, 6, 6)
                        CAD.RotateObjekt(Querschnitt, Ma, 6, "Y", Math.PI / 2)
                        Volumen = CAD.AddExtrudedSolidAlongPath(Querschnitt, Pfad)
                        ' Koerper unites the two hooks first and then the coil. This combined body
                        ' is what receives the part text at the end of the case.
                        Koerper = CAD.Union3D(Haken, HakenKopie)
                        Koerper = CAD.Union3D(Koerper, Volumen)

                        CAD.ParameterSet("OSMODE", AF)          ' => Objektfang

                        ' => Mittellinie
                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            ' Centerlines run along Z from row 7 to row 8 and across the two hook
                            ' planes from rows 9 to 10 and 11 to 12.
                            CAD.AddLine(Ma, 7, 8, 0, 0)
                            CAD.AddLine(Ma, 9, 10, 0, 0)
                            CAD.AddLine(Ma, 11, 12, 0, 0)
                        End If

                        ' => Bemaßung (Wegnahme (-)
                        If mB.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(9, "ME", False)
                            ' => Dm
                            Element = CAD.AddDimLinear(Ma, 14, 15, (AV + AB + Dm2), "H", "%%c<>")
                            ' Each dimension is built in the XY plane and turned a quarter turn
                            ' about X. The two horizontal ones are also moved from row 14 to row
                            ' 16, which is a shift of Dd2 - Dm2 along Z, -4 for Dm 10 and Dd 2.
                            CAD.RotateObjekt(Element, Ma, 14, "X", Math.PI / 2)
                            CAD.MoveObjekt(Element, Ma, 14, 16)
                            ' => Lage der ersten konischen Abschnitt
                            Element = CAD.AddDimLinear(Ma, 17, 18, (AV + Dm2), "V", "")
                            CAD.RotateObjekt(Element, Ma, 17, "X", Math.PI / 2)
                            ' => Lage Z-Achse
                            Element = CAD.AddDimLinear(Ma, 19, 20, (AV + Dm2), "H", "%%c<>")
                            CAD.RotateObjekt(Element, Ma, 19, "X", Math.PI / 2)
                            CAD.MoveObjekt(Element, Ma, 14, 16)
                        End If
                        ' => Teiletext
                        CAD.OBVAZA_TeileNrSchreiben(Koerper, FN, Feder, Dm, Dd, Lg)
                    ' Case 5 draws a simplified compression spring from the points
                    ' WindungenDarstellungZeichnen returns, adding a drawn end at the top and at
                    ' the bottom in one of two styles chosen by iSch.
                    Case 5
                        ' => Vereinfachte Druckfeder mit Kreisquerschnitt als Draht
                        Drehwinkel = 270

                        ' => Mittelwendel und Sperrende erzeugen
                        Dim kk As Array
                        Dim w0 As Object
                        Dim PI05 As Double = Math.PI / 2

                        ' The call gets Dd2 in the position where case 6 passes Dm, a length of Lg
                        ' - Dd, and the turn count rounded by CShort. Its result w0 is read as a
                        ' point table: rows 1 to 6, with columns 0 to 2 as coordinates.
                        w0 = WindungenDarstellungZeichnen("D", Grundpunkt, Dd2, Dm, Dd, Lg - Dd, CShort(nw), FN, Feder)

                        ' Top-end layout with Dm 20 and Dd 2 (Du2 11): row 0 at x -11, row 1 at x
                        ' -9 with column 3 set to 1, row 3 at x -10 and row 2 at x 10, all at the
                        ' base height. Row 4 comes from w0 and gets Dd2 in column 3.
                        Ma(0, 0) = Grundpunkt(0, 0) - Du2
                        Ma(0, 1) = Grundpunkt(0, 1)
                        Ma(0, 2) = Grundpunkt(0, 2)
                        Ma(1, 0) = Ma(0, 0) + Dd
                        Ma(1, 1) = Ma(0, 1)
                        Ma(1, 2) = Ma(0, 2)
                        Ma(1, 3) = 1
                        Ma(3, 0) = Ma(0, 0) + Dd2
                        Ma(3, 1) = Grundpunkt(0, 1)
                        Ma(3, 2) = Ma(0, 2)
                        Ma(2, 0) = Ma(3, 0) + Dm
                        Ma(2, 1) = Ma(3, 1)
                        Ma(2, 2) = Ma(3, 2)
                        Ma(4, 0) = w0(1, 0)
                        Ma(4, 1) = w0(1, 1)
                        Ma(4, 2) = w0(1, 2)
                        Ma(4, 3) = Dd2
                        ' Rows 5 and 6 offset rows 3 and 4 by Dd2 at a quarter turn to the
                        ' direction between rows 4 and 3, which gives a wire edge alongside the
                        ' segment from row 3 to row 4. Row 9 is where that edge meets the line
                        ' through w0 rows 2 and 3.
                        kk = CAD.Polar(Ma, 3, CAD.Angle(Ma, 4, 3) + PI05, Dd2)
                        Ma(5, 0) = kk(0)
                        Ma(5, 1) = kk(1)
                        Ma(5, 2) = kk(2)
                        kk = CAD.Polar(Ma, 4, CAD.Angle(Ma, 4, 3) + PI05, Dd2)
                        Ma(6, 0) = kk(0)
                        Ma(6, 1) = kk(1)
                        Ma(6, 2) = kk(2)
                        Ma(7, 0) = w0(2, 0)
                        Ma(7, 1) = w0(2, 1)
                        Ma(7, 2) = w0(2, 2)
                        Ma(8, 0) = w0(3, 0)
                        Ma(8, 1) = w0(3, 1)
                        Ma(8, 2) = w0(3, 2)
                        kk = CAD.Inters(Ma, 5, 6, vbNullString, 7, 8, vbNullString, 3)
                        Ma(9, 0) = kk(0)
                        Ma(9, 1) = kk(1)
                        Ma(9, 2) = kk(2)

                        ' Rows 10 to 12 repeat rows 0, 1 and 0 as the hatch boundary for the top
                        ' end. Row 11 carries the same column-3 value 1 as row 1.
                        Ma(10, 0) = Ma(0, 0)
                        Ma(10, 1) = Ma(0, 1)
                        Ma(10, 2) = Ma(0, 2)
                        Ma(11, 0) = Ma(1, 0)
                        Ma(11, 1) = Ma(1, 1)
                        Ma(11, 2) = Ma(1, 2)
                        Ma(11, 3) = 1
                        Ma(12, 0) = Ma(0, 0)
                        Ma(12, 1) = Ma(0, 1)
                        Ma(12, 2) = Ma(0, 2)
                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If
                        ' => Sperrende
                        If iSch.CheckState = CheckState.Unchecked Then
                            ' => Mittelwendel geschlossen
                            Element = CAD.AddLine(Ma, 0, 2, 0, 0)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            Element = CAD.AddArc(Ma, 0, 1)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            Element = CAD.AddLine(Ma, 5, 9, 0, 0)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                        Else
                            ' => Mittelwendel geschlossen
                            Element = CAD.AddLine(Ma, 0, 2, 0, 0)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            Element = CAD.AddArc(Ma, 0, 1)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            Element = CAD.AddLine(Ma, 5, 6, 0, 0)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            ' => Sperringende
                            Element = CAD.AddCircle(Ma, 4)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)

                            ' => Schraffur
                            Layer.NummerSeiteSetzen(8, "ME", False)
                            ' Hatches go on layer 8 at 45 degrees with a pattern scale of Dd / 5,
                            ' 0.4 for Dd 2. The first uses the boundary rows 10 to 12, the second
                            ' row 4 alone.
                            CAD.AddHatch(Ma, 10, 12, -1, -1, CSng(Dd / 5), 45, False, 0)
                            CAD.AddHatch(Ma, 4, 4, -1, -1, CSng(Dd / 5), 45, False, 0)
                        End If

                        ' Rows 20 to 22 copy rows 0 to 2 down by Lg for the bottom end. Row 23
                        ' sits Dd2 right of row 20, and rows 24 and 25 come from w0 rows 4 and 5.
                        Ma(20, 0) = Ma(0, 0)
                        Ma(20, 1) = Ma(0, 1) - Lg
                        Ma(20, 2) = Ma(0, 2)
                        Ma(20, 3) = 1
                        Ma(21, 0) = Ma(1, 0)
                        Ma(21, 1) = Ma(1, 1) - Lg
                        Ma(21, 2) = Ma(1, 2)
                        Ma(22, 0) = Ma(2, 0)
                        Ma(22, 1) = Ma(2, 1) - Lg
                        Ma(22, 2) = Ma(2, 2)
                        Ma(23, 0) = Ma(20, 0) + Dd2
                        Ma(23, 1) = Ma(20, 1)
                        Ma(23, 2) = Ma(20, 2)
                        Ma(24, 0) = w0(4, 0)
                        Ma(24, 1) = w0(4, 1)
                        Ma(24, 2) = w0(4, 2)
                        Ma(25, 0) = w0(5, 0)
                        Ma(25, 1) = w0(5, 1)
                        Ma(25, 2) = w0(5, 2)
                        kk = CAD.Polar(Ma, 25, CAD.Angle(Ma, 24, 25) + PI05, Dd2)
                        Ma(26, 0) = kk(0)
                        Ma(26, 1) = kk(1)
                        Ma(26, 2) = kk(2)
                        kk = CAD.Polar(Ma, 24, CAD.Angle(Ma, 23, 24) + PI05, Dd2)
                        Ma(27, 0) = kk(0)
                        Ma(27, 1) = kk(1)
                        Ma(27, 2) = kk(2)
                        ' Column 3 of row 27 combines CAD.AbstandInAusbuchtung for rows 27 and 22
                        ' with the x difference between rows 24 and 27. The arc from rows 22 and
                        ' 27 is drawn later from this row.
                        Ma(27, 3) = CAD.AbstandInAusbuchtung(Ma, 27, 22, Dd2) + Ma(24, 0) - Ma(27, 0)
                        kk = CAD.Polar(Ma, 23, CAD.Angle(Ma, 24, 23) - PI05, Dd2)
                        Ma(28, 0) = kk(0)
                        Ma(28, 1) = kk(1)
                        Ma(28, 2) = kk(2)
                        kk = CAD.Polar(Ma, 24, CAD.Angle(Ma, 26, 24) - PI05, Dd2)
                        Ma(29, 0) = kk(0)
                        Ma(29, 1) = kk(1)
                        Ma(29, 2) = kk(2)
                        kk = CAD.Inters(Ma, 26, 29, vbNullString, 27, 28, vbNullString, 3)
                        Ma(30, 0) = kk(0)
                        Ma(30, 1) = kk(1)
                        Ma(30, 2) = kk(2)
                        ' => Mittelwendel geschlossen
                        Ma(31, 0) = Ma(21, 0)
                        ' Rows 31 to 33 are the hatch boundary for the bottom end: row 21, then
                        ' row 20 moved to the height of row 22, then row 21 again with column 3
                        ' set to -1.
                        Ma(31, 1) = Ma(21, 1)
                        Ma(31, 2) = Ma(21, 2)
                        Ma(32, 0) = Ma(20, 0)
                        Ma(32, 1) = Ma(22, 1)
                        Ma(32, 2) = Ma(20, 2)
                        Ma(33, 0) = Ma(21, 0)
                        Ma(33, 1) = Ma(21, 1)
                        Ma(33, 2) = Ma(21, 2)
                        Ma(33, 3) = -1
                        ' => Spannlänge befüllen
                        Ma(34, 0) = Ma(1, 0) + SD
                        ' Rows 34 to 37 carry vertical helper lines at the inner and outer wire
                        ' edges on the right side. Ma(34, 0) = Ma(1, 0) + SD, and row 36 is Dd
                        ' further out. With Dm 20 and Dd 2, row 34 sits at x 9 and row 36 at x 11;
                        ' rows 35 and 37 repeat them at the bottom height.
                        Ma(34, 1) = Ma(1, 1)
                        Ma(34, 2) = Ma(0, 2)
                        Ma(36, 0) = Ma(34, 0) + Dd
                        Ma(36, 1) = Ma(34, 1)
                        Ma(36, 2) = Ma(0, 2)
                        Ma(35, 0) = Ma(34, 0)
                        Ma(35, 1) = Ma(20, 1)
                        Ma(35, 2) = Ma(20, 2)
                        Ma(37, 0) = Ma(36, 0)
                        Ma(37, 1) = Ma(35, 1)
                        Ma(37, 2) = Ma(35, 2)
                        ' => Mittellinie
                        Ma(38, 0) = Grundpunkt(0, 0)
                        ' Centerline from Ms above the top end to Ms below the bottom end, at the
                        ' base-point x.
                        Ma(38, 1) = Ma(0, 1) + Ms
                        Ma(38, 2) = Grundpunkt(0, 2)
                        Ma(39, 0) = Grundpunkt(0, 0)
                        Ma(39, 1) = Ma(20, 1) - Ms
                        Ma(39, 2) = Grundpunkt(0, 2)

                        ' Row 40 takes w0 row 6 and is used only by the vertical dimension from
                        ' row 24 to row 40.
                        Ma(40, 0) = w0(6, 0)
                        Ma(40, 1) = w0(6, 1)
                        Ma(40, 2) = w0(6, 2)

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If
                        ' => Ist eine Sperringform gewünscht (Mittelwendeln)
                        If iSch.CheckState = CheckState.Unchecked Then
                            Element = CAD.AddLine(Ma, 20, 22, 0, 0)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            Element = CAD.AddArc(Ma, 21, 20)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)

                            Element = CAD.AddLine(Ma, 27, 28, 0, 0)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            Element = CAD.AddLine(Ma, 26, 30, 0, 0)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            Element = CAD.AddArc(Ma, 22, 27)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                        Else
                            Element = CAD.AddLine(Ma, 20, 21, 0, 0)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            Element = CAD.AddArc(Ma, 21, 20)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)

                            Layer.NummerSeiteSetzen(8, "ME", False)
                            CAD.AddHatch(Ma, 31, 33, -1, -1, CSng(Dd / 5), 45, False, 0)
                        End If

                        ' The last helper line ends at row 22 or row 21, so it meets whichever
                        ' bottom end was drawn.
                        If mH.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(7, "ME", False)
                            CAD.AddLine(Ma, 0, 20, 0, 0)
                            CAD.AddLine(Ma, 1, 21, 0, 0)
                            CAD.AddLine(Ma, 34, 35, 0, 0)
                            CAD.AddLine(Ma, 36, 37, 0, 0)
                            CAD.AddLine(Ma, 36, 2, 0, 0)
                            If iSch.CheckState = CheckState.Unchecked Then
                                CAD.AddLine(Ma, 37, 22, 0, 0)
                            Else
                                CAD.AddLine(Ma, 37, 21, 0, 0)
                            End If

                        End If
                        ' => Mittellinien
                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Ma, 38, 39, 0, 0)
                        End If

                        If mB.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(9, "ME", False)
                            ' => Dm
                            CAD.AddDimLinear(Ma, 1, 34, (AV), "H", "%%c<>")
                            ' With Dm 20 and Dd 2, the three stacked diameters read 18 (rows 1 to
                            ' 34), 20 (rows 3 to 2) and 22 (rows 0 to 36). The last horizontal
                            ' dimension, rows 21 to 20, measures Dd at the bottom with a negative
                            ' offset and a bracketed value.
                            CAD.AddDimLinear(Ma, 3, 2, (AV + AB), "H", "%%c<>")
                            CAD.AddDimLinear(Ma, 0, 36, (AV + AB + AB), "H", "%%c<>")
                            ' => Lage der ersten konischen Abschnitt
                            CAD.AddDimLinear(Ma, 24, 40, AV, "V", "")
                            ' Rows 37 to 36 span Lg on the right side, and rows 24 to 40 span the
                            ' two w0 points.
                            CAD.AddDimLinear(Ma, 37, 36, (AV + AB), "V", "")
                            ' => Lage Z-Achse
                            CAD.AddDimLinear(Ma, 21, 20, -AV, "H", "(%%c<>)")
                        End If

                    ' Case 6 draws a simplified tension spring from WindungenDarstellungZeichnen
                    ' points, plus two hooks built from fixed angles. The shape of the lower hook
                    ' depends on Schenkel.
                    Case 6
                        ' => Vereinfachte Zugfeder mit Kreisquerschnitt als Draht
                        Drehwinkel = 270
                        Dim kk As Array
                        Dim w0 As Object
                        Dim PI1 As Double = Math.PI
                        Dim PI05 As Double = PI1 / 2
                        ' Feder was built before this line, so the part text keeps the entered
                        ' length. Everything drawn below, and the Lg handed to
                        ' OBVAZA_TeileNrSchreiben, use the enlarged value. Example: Lg 60 and Dd
                        ' 2 give 62, and the length passed on is 62 - 10 - 10 = 42 for Dm 10.
                        Lg = Lg + Dd

                        ' => Mittelwendel und Sperrende erzeugen
                        w0 = WindungenDarstellungZeichnen("Z", Grundpunkt, Dm, Dm, Dd, Lg - Dm - Dm, CShort(nw), FN, Feder)
                        ' The coil call gets Lg - 2 * Dm as its length, 42 for the enlarged 62 and
                        ' Dm 10, leaving one Dm at each end for the hooks. Ph, Ph2, Pimx and the
                        ' later Ph3 and Pim2 are fixed angle arguments for CAD.Polar, used next to
                        ' Math.PI. The matching column-3 values carry the existing "Bogenlage"
                        ' note.
                        Dim Ph As Double
                        Ph = 6.1086652377
                        Dim Ph2 As Double
                        Ph2 = 3.5699535454
                        Dim Pimx As Double
                        Pimx = 1.31006324

                        Ma(0, 0) = Grundpunkt(0, 0)
                        ' Row 0, the upper hook center, lies Dm2 below the base point. Rows 1 to 3
                        ' take w0 rows 1 to 3.
                        Ma(0, 1) = Grundpunkt(0, 1) - Dm2
                        Ma(0, 2) = Grundpunkt(0, 2)
                        Ma(1, 0) = w0(1, 0)
                        Ma(1, 1) = w0(1, 1)
                        Ma(1, 2) = w0(1, 2)
                        Ma(2, 0) = w0(2, 0)
                        Ma(2, 1) = w0(2, 1)
                        Ma(2, 2) = w0(2, 2)
                        Ma(3, 0) = w0(3, 0)
                        Ma(3, 1) = w0(3, 1)
                        Ma(3, 2) = w0(3, 2)

                        ' Rows 5 to 8 lie on two rays from row 0, at angles Ph2 and Ph, at the
                        ' inner radius SD2 and the outer radius Du2 (4 and 6 for Dm 10 and Dd 2).
                        ' Rows 6 and 8 carry opposite column-3 values.
                        kk = CAD.Polar(Ma, 0, Ph2, SD2)
                        Ma(5, 0) = kk(0)
                        Ma(5, 1) = kk(1)
                        Ma(5, 2) = kk(2)
                        kk = CAD.Polar(Ma, 0, Ph, SD2)
                        Ma(6, 0) = kk(0)
                        Ma(6, 1) = kk(1)
                        Ma(6, 2) = kk(2)
                        Ma(6, 3) = -1.35784646  ' Bogenlage
                        kk = CAD.Polar(Ma, 0, Ph, Du2)
                        Ma(7, 0) = kk(0)
                        Ma(7, 1) = kk(1)
                        Ma(7, 2) = kk(2)
                        kk = CAD.Polar(Ma, 0, Ph2, Du2)
                        Ma(8, 0) = kk(0)
                        Ma(8, 1) = kk(1)
                        Ma(8, 2) = kk(2)
                        Ma(8, 3) = 1.35784646   ' Bogenlage

                        kk = CAD.Polar(Ma, 1, Pimx, Dd2)
                        Ma(4, 0) = kk(0)
                        Ma(4, 1) = kk(1)
                        Ma(4, 2) = kk(2)
                        kk = CAD.Polar(Ma, 5, Pimx + PI1, Dd)
                        Ma(9, 0) = kk(0)
                        Ma(9, 1) = kk(1)
                        Ma(9, 2) = kk(2)
                        Ma(9, 3) = 0.22406633   ' Bogenlage

                        kk = CAD.Polar(Ma, 1, Pimx + PI1, Dd2)
                        Ma(11, 0) = kk(0)
                        Ma(11, 1) = kk(1)
                        Ma(11, 2) = kk(2)

                        kk = CAD.Inters(Ma, 2, 3, vbNullString, 9, 11, vbNullString, 3)
                        Ma(10, 0) = kk(0)
                        Ma(10, 1) = kk(1)
                        Ma(10, 2) = kk(2)
                        ' The upper hook is one open polyline over rows 4 to 10, all filled just
                        ' above.
                        Element = CAD.AddLwPolyline(Ma, 4, 10, False)
                        CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)

                        Dim Ph3 As Double
                        Ph3 = 4.973122067
                        Dim Pim2 As Double
                        Pim2 = 0.28032364

                        ' Rows 12 to 14 take w0 rows 4, 6 and 5. Rows 15 and 17 are Dd2 offsets of
                        ' rows 14 and 12 at a quarter turn to the line from 12 to 14, forming a
                        ' wire edge that the line from row 15 to row 16 finishes after the hook is
                        ' drawn.
                        Ma(12, 0) = w0(4, 0)
                        Ma(12, 1) = w0(4, 1)
                        Ma(12, 2) = w0(4, 2)
                        Ma(13, 0) = w0(6, 0)
                        Ma(13, 1) = w0(6, 1)
                        Ma(13, 2) = w0(6, 2)
                        Ma(14, 0) = w0(5, 0)
                        Ma(14, 1) = w0(5, 1)
                        Ma(14, 2) = w0(5, 2)
                        kk = CAD.Polar(Ma, 14, CAD.Angle(Ma, 12, 14) + PI05, Dd2)
                        Ma(15, 0) = kk(0)
                        Ma(15, 1) = kk(1)
                        Ma(15, 2) = kk(2)
                        kk = CAD.Polar(Ma, 12, CAD.Angle(Ma, 12, 14) + PI05, Dd2)
                        Ma(17, 0) = kk(0)
                        Ma(17, 1) = kk(1)
                        Ma(17, 2) = kk(2)
                        Ma(18, 0) = Ma(0, 0)
                        ' Row 18 is the lower hook center at y = Ma(0, 1) - Lg + Dm = -Lg + Dm2,
                        ' which is -57 for the enlarged 62 and Dm 10. It sits Dm2 above the
                        ' bottom, just as row 0 sits Dm2 below the top.
                        Ma(18, 1) = Ma(0, 1) - Lg + Dm
                        Ma(18, 2) = Ma(0, 2)

                        Select Case Schenkel
                            ' => Endhaken in die Richtung neigen
                            Case 0
                                ' Schenkel 0: rows 20 and 21 lie Dd2 either side of row 12 along
                                ' angle Ph3. Rows 23 to 26 lie on two rays from row 18 at radii
                                ' SD2 and Du2, and row 22 lies Dd from row 26. The closed polyline
                                ' over rows 20 to 26 forms the hook.
                                kk = CAD.Polar(Ma, 12, Ph3, Dd2)
                                Ma(20, 0) = kk(0)
                                Ma(20, 1) = kk(1)
                                Ma(20, 2) = kk(2)
                                kk = CAD.Polar(Ma, 12, Ph3 - PI1, Dd2)
                                Ma(21, 0) = kk(0)
                                Ma(21, 1) = kk(1)
                                Ma(21, 2) = kk(2)
                                Ma(21, 3) = 1.0    ' Bogenlage

                                kk = CAD.Polar(Ma, 18, PI1 - Pim2, SD2)
                                Ma(26, 0) = kk(0)
                                Ma(26, 1) = kk(1)
                                Ma(26, 2) = kk(2)
                                Ma(26, 3) = -1.32852436    ' Bogenlage
                                kk = CAD.Polar(Ma, 18, PI1 - Pim2, Du2)
                                Ma(23, 0) = kk(0)
                                Ma(23, 1) = kk(1)
                                Ma(23, 2) = kk(2)
                                Ma(23, 3) = 0.22417611    ' Bogenlage

                                kk = CAD.Polar(Ma, 18, Pim2, Du2)
                                Ma(24, 0) = kk(0)
                                Ma(24, 1) = kk(1)
                                Ma(24, 2) = kk(2)
                                Ma(24, 3) = 1.32852436    ' Bogenlage
                                kk = CAD.Polar(Ma, 18, Pim2, SD2)
                                Ma(25, 0) = kk(0)
                                Ma(25, 1) = kk(1)
                                Ma(25, 2) = kk(2)

                                kk = CAD.Polar(Ma, 26, Ph3 - PI1, Dd)
                                Ma(22, 0) = kk(0)
                                Ma(22, 1) = kk(1)
                                Ma(22, 2) = kk(2)

                                Element = CAD.AddLwPolyline(Ma, 20, 26, True)
                                CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)
                            Case 1, 3
                                kk = CAD.Polar(Ma, 12, Ph3, Dd2)
                                Ma(20, 0) = kk(0)
                                Ma(20, 1) = kk(1)
                                Ma(20, 2) = kk(2)
                                kk = CAD.Polar(Ma, 12, Ph3 - PI1, Dd2)
                                Ma(21, 0) = kk(0)
                                Ma(21, 1) = kk(1)
                                Ma(21, 2) = kk(2)
                                Ma(21, 3) = 1.0    ' Bogenlage
                                kk = CAD.Polar(Ma, 18, PI1 - Pim2, SD2)
                                Ma(23, 0) = Ma(18, 0) - Dd2
                                ' Schenkel 1 and 3: rows 23, 24, 26 and 27 are the corners of a
                                ' box Dd2 either side of row 18's x, reaching from Dm2 below row
                                ' 18 to Dd2 above it.
                                Ma(23, 1) = Ma(18, 1) - Dm2
                                Ma(23, 2) = Ma(18, 2)
                                Ma(26, 0) = Ma(23, 0)
                                Ma(26, 1) = Ma(18, 1) + Dd2
                                Ma(26, 2) = Ma(18, 2)
                                Ma(24, 0) = Ma(18, 0) + Dd2
                                Ma(24, 1) = Ma(23, 1)
                                Ma(24, 2) = Ma(18, 2)
                                Ma(24, 3) = 1.0    ' Bogenlage
                                Ma(27, 0) = Ma(24, 0)
                                Ma(27, 1) = Ma(26, 1)
                                Ma(27, 2) = Ma(18, 2)

                                ' Rows 25 and 22 first lie Lg away from rows 20 and 21 along Ph3 -
                                ' PI05. Each is then replaced by the crossing of that line with a
                                ' box side, 24 to 27 and 26 to 23, which trims the hook legs to
                                ' the box.
                                kk = CAD.Polar(Ma, 20, Ph3 - PI05, Lg)
                                Ma(25, 0) = kk(0)
                                Ma(25, 1) = kk(1)
                                Ma(25, 2) = kk(2)

                                kk = CAD.Inters(Ma, 24, 27, vbNullString, 20, 25, vbNullString, 3)
                                Ma(25, 0) = kk(0)
                                Ma(25, 1) = kk(1)
                                Ma(25, 2) = kk(2)

                                kk = CAD.Polar(Ma, 21, Ph3 - PI05, Lg)
                                Ma(22, 0) = kk(0)
                                Ma(22, 1) = kk(1)
                                Ma(22, 2) = kk(2)
                                kk = CAD.Inters(Ma, 26, 23, vbNullString, 21, 22, vbNullString, 3)
                                Ma(22, 0) = kk(0)
                                Ma(22, 1) = kk(1)
                                Ma(22, 2) = kk(2)

                                Element = CAD.AddLwPolyline(Ma, 20, 25, True)
                                CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)

                                ' Schenkel 3 adds the line from row 26 to row 27 along the top of
                                ' the box; Schenkel 1 leaves that side open.
                                If Schenkel = 3 Then CAD.AddLine(Ma, 26, 27, 0, 0)

                                ' => Endhaken oben, nach links, nach unten
                            Case 2
                                ' => Unterer Haken endet mit rechtsdrehendem Endhaken
                                Ma(20, 0) = Ma(12, 0) + Dd2
                                ' Schenkel 2: row 20 lies Dd2 right of row 12, row 22 lies SD2
                                ' right of row 18, and row 25 is Dd further right. Rows 23 and 24
                                ' lie on a ray from row 18 at radii SD2 and SD2 + Dd, and rows 23
                                ' and 25 carry opposite column-3 values.
                                Ma(20, 1) = Ma(12, 1)
                                Ma(20, 2) = Ma(12, 2)
                                ' => Oberer Haken endet mit linksdrehendem Endhaken
                                Ma(21, 0) = Ma(12, 0) - Dd2
                                Ma(21, 1) = Ma(12, 1)
                                Ma(21, 2) = Ma(12, 2)
                                Ma(21, 3) = 1.0    ' Bogenlage
                                Ma(22, 0) = Ma(18, 0) + SD2
                                Ma(22, 1) = Ma(18, 1)
                                Ma(21, 2) = Ma(18, 2)

                                kk = CAD.Polar(Ma, 18, PI1 - Pim2, SD2)
                                Ma(23, 0) = kk(0)
                                Ma(23, 1) = kk(1)
                                Ma(23, 2) = kk(2)
                                Ma(23, 3) = -1.15099065    ' Bogenlage
                                kk = CAD.Polar(Ma, 18, PI1 - Pim2, SD2 + Dd)
                                Ma(24, 0) = kk(0)
                                Ma(24, 1) = kk(1)
                                Ma(24, 2) = kk(2)
                                Ma(25, 0) = Ma(22, 0) + Dd
                                Ma(25, 1) = Ma(22, 1)
                                Ma(25, 2) = Ma(22, 2)
                                Ma(25, 3) = 1.15099065    ' Bogenlage

                                Element = CAD.AddLwPolyline(Ma, 20, 25, True)
                                CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, Dm, Dd, Lg)

                        End Select

                        kk = CAD.Inters(Ma, 21, 22, vbNullString, 15, 17, vbNullString, 0)
                        If kk.Length = 0 Then
                            kk = CAD.Inters(Ma, 23, 22, vbNullString, 15, 17, vbNullString, 3)
                            Ma(16, 0) = kk(0)
                            Ma(16, 1) = kk(1)
                            Ma(16, 2) = kk(2)
                        Else
                            Ma(16, 0) = kk(0)
                            Ma(16, 1) = kk(1)
                            Ma(16, 2) = kk(2)
                        End If
                        ' Unlike the hook polylines, this line gets no part text.
                        CAD.AddLine(Ma, 15, 16, 0, 0)

                        ' Rows 30 to 35 are x positions at the upper hook center: -Du2, -Dm2,
                        ' -SD2, SD2, Dm2 and Du2, which are -6, -5, -4, 4, 5 and 6 for Dm 10 and
                        ' Dd 2. Rows 36, 38, 39 and 41 copy four of them to the lower hook height.
                        Ma(30, 0) = Ma(0, 0) - Du2
                        Ma(30, 1) = Ma(0, 1)
                        Ma(30, 2) = Ma(0, 2)
                        Ma(31, 0) = Ma(0, 0) - Dm2
                        Ma(31, 1) = Ma(0, 1)
                        Ma(31, 2) = Ma(0, 2)
                        Ma(32, 0) = Ma(0, 0) - SD2
                        Ma(32, 1) = Ma(0, 1)
                        Ma(32, 2) = Ma(0, 2)
                        Ma(33, 0) = Ma(0, 0) + SD2
                        Ma(33, 1) = Ma(0, 1)
                        Ma(33, 2) = Ma(0, 2)
                        Ma(34, 0) = Ma(0, 0) + Dm2
                        Ma(34, 1) = Ma(0, 1)
                        Ma(34, 2) = Ma(0, 2)
                        Ma(35, 0) = Ma(0, 0) + Du2
                        Ma(35, 1) = Ma(0, 1)
                        Ma(35, 2) = Ma(0, 2)

                        Ma(36, 0) = Ma(30, 0)
                        Ma(36, 1) = Ma(18, 1)
                        Ma(36, 2) = Ma(0, 2)
                        Ma(38, 0) = Ma(32, 0)
                        Ma(38, 1) = Ma(18, 1)
                        Ma(38, 2) = Ma(0, 2)
                        Ma(39, 0) = Ma(33, 0)
                        Ma(39, 1) = Ma(18, 1)
                        Ma(39, 2) = Ma(0, 2)
                        Ma(41, 0) = Ma(35, 0)
                        Ma(41, 1) = Ma(18, 1)
                        Ma(41, 2) = Ma(0, 2)
                        ' => Hilfslinie schreiben, Federstab kreuzen
                        Ma(37, 0) = Ma(0, 0)
                        ' Rows 37 and 40 are the centerline ends, Du2 + Ms beyond each hook
                        ' center.
                        Ma(37, 1) = Ma(0, 1) + Du2 + Ms
                        Ma(37, 2) = Ma(0, 2)
                        Ma(40, 0) = Ma(0, 0)
                        Ma(40, 1) = Ma(18, 1) - Du2 - Ms
                        Ma(40, 2) = Ma(18, 2)

                        ' => Hilfslinie schreiben, Federstab kreuzen
                        Ma(28, 0) = Ma(0, 0)
                        ' Rows 28 and 29 lie Dd2 inside the extreme hook heights. Their distance
                        ' is the enlarged Lg minus Dd, which is the entered length again: 62 - 2 =
                        ' 60.
                        Ma(28, 1) = Ma(0, 1) + Dm2 - Dd2
                        Ma(28, 2) = Ma(0, 2)

                        Ma(29, 0) = Ma(18, 0)
                        Ma(29, 1) = Ma(18, 1) - Dm2 + Dd2
                        Ma(29, 2) = Ma(18, 2)

                        ' => Mittellinie
                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Ma, 37, 40, 0, 0)
                        End If

                        ' => Hilfslinien
                        If mH.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(7, "ME", False)
                            CAD.AddLine(Ma, 30, 36, 0, 0)
                            CAD.AddLine(Ma, 32, 38, 0, 0)
                            CAD.AddLine(Ma, 33, 39, 0, 0)
                            CAD.AddLine(Ma, 35, 41, 0, 0)
                        End If

                        ' => Bemaßung
                        If mB.CheckState = CheckState.Checked Then
                            ' The stacked diameters 32 to 33, 31 to 34 and 30 to 35 read SD, Dm
                            ' and Du (8, 10 and 12 in the example), each one AB further out beyond
                            ' Du2 + AV. The dimension 12 to 13 spans the w0 rows, 29 to 28 the
                            ' entered length, and 38 to 36 measures Du2 - SD2 = Dd with a negative
                            ' offset.
                            Layer.NummerSeiteSetzen(9, "ME", False)
                            ' => Gesamtmaß Federdurchmesser
                            CAD.AddDimLinear(Ma, 32, 33, (Du2 + AV), "H", "%%c<>")
                            ' => Federdurchmesser unten
                            CAD.AddDimLinear(Ma, 31, 34, (Du2 + AV + AB), "H", "%%c<>")
                            ' => Federdurchmesser oben
                            CAD.AddDimLinear(Ma, 30, 35, (Du2 + AV + AB + AB), "H", "%%c<>")
                            ' => Gesamtlänge
                            CAD.AddDimLinear(Ma, 12, 13, (Dd2 + AV), "V", "")
                            ' => Länge bis zur Ebene
                            CAD.AddDimLinear(Ma, 29, 28, (Dm2 + AV + AB), "V", "")
                            ' => Höhenversatz Federhaken oben
                            CAD.AddDimLinear(Ma, 38, 36, -Du2 - AV, "H", "(%%c<>)")
                        End If

                End Select

                ' Taken after the drawing Select, so ElementStart to ElementEnde covers only the
                ' entities created for the spring.
                ElementEnde = CAD.LetztesElement()

                ' Parameters are restored before insertion, and again in the common exit sequence
                ' below.
                CAD.AltParameterSetzen()
                CAD.StatusAnzeige(Sp.Fed(0), False)
                ' Errors during insertion are swallowed by the empty Catch, so they never reach
                ' the user message in the outer Catch.
                Try

                    ' The aB setting decides how the insertion is done. Cases 1 and 2 run the same
                    ' code, and values outside 0 to 2 skip the insert entirely.
                    Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                        Case 0
                            ' => Beide nicht gefüllt, nur im Indexfeld 
                            CAD.InsertMR(ElementStart, ElementEnde, "ZENDERO_FEDER_", Drehwinkel, FN, Feder, False, -1)
                        Case 1
                            ' => beide füllen (3d, 2d auch in der 1.Ansicht, dann das letzte Element als Neu)
                            Layer.NullSetzen()
                            CAD.InsertMR(ElementStart, ElementEnde, "ZENDERO_FEDER_", Drehwinkel, FN, Feder, False, -1)
                            ' After the insert, the entity at LetztesElement() - 1 in
                            ' CAD.Bereich() is tagged with FN and Feder, with zero for all three
                            ' measurements.
                            Element = CAD.Bereich().item(CAD.LetztesElement() - 1)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, 0, 0, 0)
                        Case 2
                            ' => Alle füllen
                            Layer.NullSetzen()
                            CAD.InsertMR(ElementStart, ElementEnde, "ZENDERO_FEDER_", Drehwinkel, FN, Feder, False, -1)
                            Element = CAD.Bereich().item(CAD.LetztesElement() - 1)
                            CAD.OBVAZA_TeileNrSchreiben(Element, FN, Feder, 0, 0, 0)
                    End Select
                Catch ex As Exception

                End Try

            Catch ex As Exception
                ' Any failure while reading values or drawing ends here with a single message. The
                ' exit sequence after End Try still runs.
                MsgBox("Fehler beim Erstellen der Feder." & vbNewLine & vbNewLine & "Bitte korrigieren Sie Ihre Eingabe!", MsgBoxStyle.Information, Me.Text)
            End Try

            ' Common exit: the saved parameters, the state from CAD.BksSichernWsetzen and the
            ' status line are put back, and FensterEinAus is called with True. The paper-space
            ' returns in cases 3 and 4 repeat this same sequence.
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.StatusAnzeige("", False)
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
        End If
    End Sub
End Class
