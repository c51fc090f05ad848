' Draws the countersink or counterbore selected in this form into the CAD drawing, then hands the
' new elements to CAD.InsertMR. OK takes the norm and view from AkWahl's current record, the hole
' sizes from the selected L2 row and from d2, t1 and Lg, and the spacing values from Reg, scaled
' by Fu.MassstabSkalierungAsDouble. By view number it fills the point table Pt1 with a sectional
' outline (1), concentric circles (2, 3) or a half profile revolved into a solid (4), adding
' centre lines, cross lines and dimensions as mM, mH and mB ask. The CAD and window state set up
' after CAD.Start is restored at both exits: the paper-space return in view 4 and the end of the
' method.
Partial Friend Class Senkungen
    Inherits Form

    Private Sub OK()

        Dim vW As Double
        ' Point table passed by index to the CAD calls: column 0 is X, 1 is Y, 2 is Z, and column
        ' 3 holds a circle radius, used only by the circle views. Indices 0 to 15 are used, and
        ' each view case gives them its own meaning.
        Dim Pt1(22, 3) As Double
        ' Single origin point. The table rows are placed relative to it, and view 4 also uses it
        ' as the base point of the final rotation.
        Dim Pt0(0, 2) As Double
        Dim xD, xm, xB, xe, xS, AbVoll, AbBem, Ml, A As Double
        Dim Ende, Kreis As Integer
        ' Receives the region built in view 4 and is passed on to AddRevolvedSolid. In the other
        ' views it stays Nothing.
        Dim ny As Object = Nothing

        ' Nothing is drawn unless a node below the root level of L is selected. These exits come
        ' before CAD.Start, so there is no state to restore.
        If L.SelectedNode Is Nothing Then Exit Sub
        If L.SelectedNode.Level = 0 Then Exit Sub

        ' Everything after this point must reach one of the two restore sequences, which are at
        ' the paper-space exit and at the end.
        If Not CAD.Start(True, True) Then Exit Sub

        ' Variablendeklaration
        Dim vMlÜs As Double
        Dim Durchgangsloch As Double
        Dim Winkel As String = ""
        Dim Senkdurchmesser, Senkdurchmesser2, Senktiefe As Double
        Dim Senktiefe2 As Double
        Dim Spitzenwinkel As Double
        Dim Radiohorün As Double
        Dim Normbez As String
        Dim Normansicht As String
        Dim Name1 As String = ""
        Dim Name2 As String
        Dim Name3 As String

        Name3 = ""

        ' Frameausblenden
        Fu.FensterEinAus(Me, False)
        ' BKS sichern, setzen
        CAD.ZurückAnfang()
        ' The four calls here (FensterEinAus, ZurückAnfang, BksSichernWsetzen,
        ' AltParameterSichern) are undone in reverse by StatusAnzeige(""), AltParameterSetzen,
        ' BksSetzen, ZurückEnde and FensterEinAus(True).
        CAD.StatusAnzeige(Sp.Se(0), False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()

        ' Variablen aus GUI -> Variablen
        '----------------------------------------------------------------------------
        vMlÜs = Fu.MassstabSkalierungAsDouble(0)
        ' Dimension offsets (AbVoll, AbBem) and the centre-line overhang Ml are stored values
        ' multiplied by the drawing scale, so their spacing follows the scale. For example, a
        ' stored 10 at scale factor 2 gives 20 drawing units.
        AbVoll = CDbl(Reg.Lesen("Einstellungen", "AbVollBem")) * vMlÜs
        AbBem = CDbl(Reg.Lesen("Einstellungen", "AbBemBem")) * vMlÜs
        Ml = CDbl(Reg.Lesen("Einstellungen", "MlÜs") * vMlÜs)
        A = Lg.Value
        Name2 = L1.Text.Trim
        ' This line has no Try, so a row must be selected in L2. The optional columns below are
        ' read inside Try blocks instead.
        Durchgangsloch = L2.SelectedRows.Item(0).Cells("d1").Value
        Senkdurchmesser = d2.Value
        ' If the d3 cell cannot be read or converted, Senkdurchmesser2 becomes 0. A value of 0
        ' later means there is no second step, both for the outline and for the circle count.
        Try
            Senkdurchmesser2 = L2.SelectedRows.Item(0).Cells("d3").Value
        Catch ex As Exception
            Senkdurchmesser2 = 0
        End Try
        Senktiefe = t1.Value
        ' Senktiefe2 falls back to 0 when there is no t2 value. In views 1 and 4 this makes the
        ' outline go straight from the top edge into the cone.
        Try
            Senktiefe2 = L2.SelectedRows.Item(0).Cells("t2").Value
        Catch ex As Exception
            Senktiefe2 = 0
        End Try
        ' The w cell holds the full point angle. Halving it gives the flank angle to the axis,
        ' which is then turned into radians for Math.Tan. If reading fails, Normbez is left empty,
        ' which the view-2 data block later replaces with "90".
        Try
            Normbez = L2.SelectedRows.Item(0).Cells("w").Value
            Spitzenwinkel = CDbl(Normbez) / 2
            Radiohorün = Fu.GradInBogenmass(Spitzenwinkel)
        Catch ex As Exception
            Radiohorün = 0
            Normbez = ""
        End Try

        ' Nullpunkt auf der Zeichnung definieren
        '-----------------------------------------
        Pt0(0, 0) = 0 : Pt0(0, 1) = 0 : Pt0(0, 2) = 0

        ' Definition Abstände um Elemente herzustellen
        xS = Senkdurchmesser / 2
        xD = Durchgangsloch / 2
        ' The half diameters are the X offsets from the axis. xB is the half of the optional
        ' second diameter and is 0 when there is none.
        If Senkdurchmesser2 = 0 Then xB = 0 Else xB = Senkdurchmesser2 / 2

        ' Letztes Element
        Ende = CAD.LetztesElement

        ' The selection key joins the norm name and the view number, for example "DIN74Am_1".
        ' Every Select Case below switches on this string.
        Normansicht = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & "_" &
                      AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
        ' xm is the vertical height of the conical part. For these two views it uses the flank
        ' angle: with d2 20, d1 10 and w 120, the flank is 60°, tan is about 1.732, so xm = 5 /
        ' 1.732 ≈ 2.89. All other views take the radial step itself, 5, which equals the 45° flank
        ' case.
        If Normansicht = "DIN74Em_1" Or
           Normansicht = "DIN74Em_4" Then
            xm = (Senkdurchmesser - Durchgangsloch) / 2 / Math.Tan(Radiohorün)
        Else
            xm = (Senkdurchmesser - Durchgangsloch) / 2
        End If
        ' xe is the radial step from the through hole to the second diameter. Case 2 also uses it
        ' as the vertical drop of that step, so xD + xe equals Senkdurchmesser2 / 2. For example,
        ' d1 10 and d3 14 give xe 2 and an outer X of 7.
        xe = (Senkdurchmesser2 - Durchgangsloch) / 2


        ' View 1 is a side section, view 2 and view 3 are circle views, and view 4 builds a solid.
        ' The unnamed norm/view combinations match no case, draw nothing and still fall through to
        ' naming and insertion.
        Select Case Normansicht

            ' Side section of a conical sink. The origin is the top centre, Y runs downward as
            ' negative, and points 1 to 4 make the left flank with 5 to 8 as its mirror.
            Case "DIN74Am_1", "DIN74Af_1", "DIN74Bm_1", "DIN74Bf_1", "ISO7721m_1", "DIN74Em_1", "DIN74Fm_1"

                vW = 270
                Pt1(0, 0) = Pt0(0, 0) : Pt1(0, 1) = Pt0(0, 1) : Pt1(0, 2) = 0
                Pt1(1, 0) = Pt1(0, 0) - xS : Pt1(1, 1) = Pt1(0, 1) : Pt1(1, 2) = 0
                Pt1(2, 0) = Pt1(1, 0) : Pt1(2, 1) = Pt1(1, 1) - Senktiefe2 : Pt1(2, 2) = 0
                ' The point where the cone meets the through hole: xD from the axis and xm below
                ' the end of the cylindrical part. Point 4 below it lies at the hole depth A.
                Pt1(3, 0) = Pt1(0, 0) - xD : Pt1(3, 1) = Pt1(2, 1) - xm : Pt1(3, 2) = 0
                Pt1(4, 0) = Pt1(3, 0) : Pt1(4, 1) = Pt1(0, 1) - A : Pt1(4, 2) = 0
                Pt1(5, 0) = Pt1(0, 0) + xS : Pt1(5, 1) = Pt1(1, 1) : Pt1(5, 2) = 0
                Pt1(6, 0) = Pt1(5, 0) : Pt1(6, 1) = Pt1(2, 1) : Pt1(6, 2) = 0
                Pt1(7, 0) = Pt1(0, 0) + xD : Pt1(7, 1) = Pt1(3, 1) : Pt1(7, 2) = 0
                Pt1(8, 0) = Pt1(7, 0) : Pt1(8, 1) = Pt1(4, 1) : Pt1(8, 2) = 0
                ' Points 9 and 10 are the centre-line ends, Ml beyond the top and beyond the
                ' bottom of the hole.
                Pt1(9, 0) = Pt1(0, 0) : Pt1(9, 1) = Pt1(0, 1) + Ml : Pt1(9, 2) = 0
                Pt1(10, 0) = Pt1(0, 0) : Pt1(10, 1) = Pt1(4, 1) - Ml : Pt1(10, 2) = 0
                ' Point 11 is where the cone flanks meet the axis, used as a corner of the angle
                ' dimension. For a 45° flank this is xD below point 3. For example, d2 20, d1 10
                ' and t2 0 put point 3 at Y −5 and point 11 at Y −10.
                Pt1(11, 0) = Pt1(0, 0) : Pt1(11, 1) = Pt1(3, 1) - xD : Pt1(11, 2) = 0
                ' The flank angle here is not 45°, so the apex is taken from the full sink radius:
                ' −(d2/2)/tan(flank), for example −10 / 1.732 ≈ −5.77 for a 120° point angle.
                If Normansicht = "DIN74Em_1" Then           'Sonderfall Versenkung Nr.7
                    Pt1(11, 1) = -(Senkdurchmesser / 2 / Math.Tan(Radiohorün))
                End If


                ' The outline goes on layer 1 or layer 3, chosen by vZ. Every view case repeats
                ' this choice before drawing its outline.
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ZE", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ZE", False)
                End If

                Select Case Normansicht

                    Case "DIN74Af_1", "DIN74Bf_1"

                        CAD.AddLwPolyline(Pt1, 1, 4, False) : CAD.AddLwPolyline(Pt1, 5, 8, False)

                        CAD.AddLine(Pt1, 2, 6, 0, 0)

                    Case "DIN74Am_1", "DIN74Bm_1", "ISO7721m_1", "DIN74Em_1", "DIN74Fm_1"

                        CAD.AddLwPolyline(Pt1, 2, 4, False) : CAD.AddLwPolyline(Pt1, 6, 8, False)

                End Select

                ' Line across the hole at the cone's lower end. It is drawn for every view-1
                ' variant.
                CAD.AddLine(Pt1, 3, 7, 0, 0)

                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ZE", False)
                    CAD.AddLine(Pt1, 9, 10, 0, 0)
                End If

                If mH.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(7, "ZE", False)
                    ' Closing lines across the top (1–5) and across the bottom of the hole (4–8).
                    CAD.AddLine(Pt1, 1, 5, 0, 0) : CAD.AddLine(Pt1, 4, 8, 0, 0)
                End If

                If mB.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(9, "ZE", False)
                    ' In AutoCAD dimension text, %%c gives a diameter sign and <> the measured
                    ' value. Each further dimension steps out by AbBem; this first one also adds
                    ' the depth of point 3 so it clears the cone.
                    CAD.AddDimLinear(Pt1, 3, 7, AbVoll + xm + Senktiefe2, "H", "%%c<>")
                    CAD.AddDimLinear(Pt1, 1, 5, AbVoll + AbBem, "H", "%%c<>")
                    ' The offset adds the apex depth (0 − Pt1(11,1)) so the angle dimension is
                    ' placed beyond the two diameter dimensions, counted from the apex.
                    CAD.AddDimAngular(Pt1, 6, 11, 2, AbVoll + AbBem + AbBem + (Pt1(0, 1) - Pt1(11, 1)), "")

                    Select Case Normansicht

                        Case "DIN74Af_1", "DIN74Bf_1"

                            CAD.AddDimLinear(Pt1, 5, 6, AbVoll, "V", "")
                            CAD.AddDimLinear(Pt1, 5, 7, AbVoll + AbBem, "V", "(<>)")
                            CAD.AddDimLinear(Pt1, 5, 8, AbVoll + AbBem + AbBem, "V", "")

                        Case "DIN74Am_1", "DIN74Bm_1", "ISO7721m_1", "DIN74Em_1", "DIN74Fm_1"

                            CAD.AddDimLinear(Pt1, 5, 7, AbVoll, "V", "(<>)")
                            CAD.AddDimLinear(Pt1, 5, 8, AbVoll + AbBem, "V", "")

                    End Select

                End If

            Case "DIN74Hm_1", "DIN74Hf_1", "DIN74Jm_1", "DIN74Jf_1", "DIN74Km_1", "DIN74Kf_1", "DIN74Rm_1", "DIN74Rf_1", "DIN9741f_1", "DIN9741m_1", "DIN9741g_1", "DIN9742f_1", "DIN9742m_1", "DIN9742g_1"

                ' For the DIN974 entries the second diameter is dropped even if the row has one,
                ' so only the single-step outline is drawn. xB and xe were computed before this
                ' and keep their values.
                If Normansicht.Substring(0, 6) = "DIN974" Then Senkdurchmesser2 = 0

                vW = 270
                Pt1(0, 0) = Pt0(0, 0) : Pt1(0, 1) = Pt0(0, 1) : Pt1(0, 2) = 0
                Pt1(1, 0) = Pt1(0, 0) - xS : Pt1(1, 1) = Pt1(0, 1) : Pt1(1, 2) = 0
                Pt1(2, 0) = Pt1(1, 0) : Pt1(2, 1) = Pt1(1, 1) - Senktiefe : Pt1(2, 2) = 0

                Pt1(6, 0) = Pt1(0, 0) + xS : Pt1(6, 1) = Pt1(1, 1) : Pt1(5, 2) = 0
                Pt1(7, 0) = Pt1(6, 0) : Pt1(7, 1) = Pt1(2, 1) : Pt1(6, 2) = 0

                ' Point 3 lies at the floor of the counterbore, at the hole radius, and points 1
                ' to 4 give the single step. The else branch adds a second step, which shifts the
                ' bottom points to 5 and 10.
                If Senkdurchmesser2 = 0 Then
                    Pt1(3, 0) = Pt1(0, 0) - xD : Pt1(3, 1) = Pt1(2, 1) : Pt1(3, 2) = 0
                    Pt1(4, 0) = Pt1(3, 0) : Pt1(4, 1) = Pt1(0, 1) - A : Pt1(4, 2) = 0
                    Pt1(8, 0) = Pt1(0, 0) + xD : Pt1(8, 1) = Pt1(3, 1) : Pt1(8, 2) = 0
                    Pt1(9, 0) = Pt1(8, 0) : Pt1(9, 1) = Pt1(4, 1) : Pt1(9, 2) = 0
                Else
                    ' Point 3 is at the second diameter on the counterbore floor. Point 4 drops xe
                    ' while moving in to the hole radius, so the step is drawn at 45°.
                    Pt1(3, 0) = Pt1(0, 0) - xD - xe : Pt1(3, 1) = Pt1(2, 1) : Pt1(3, 2) = 0
                    Pt1(4, 0) = Pt1(0, 0) - xD : Pt1(4, 1) = Pt1(2, 1) - xe : Pt1(4, 2) = 0
                    Pt1(5, 0) = Pt1(4, 0) : Pt1(5, 1) = Pt1(0, 1) - A : Pt1(5, 2) = 0
                    Pt1(8, 0) = Pt1(0, 0) + xD + xe : Pt1(8, 1) = Pt1(3, 1) : Pt1(8, 2) = 0
                    Pt1(9, 0) = Pt1(0, 0) + xD : Pt1(9, 1) = Pt1(4, 1) : Pt1(9, 2) = 0
                    Pt1(10, 0) = Pt1(9, 0) : Pt1(10, 1) = Pt1(5, 1) : Pt1(10, 2) = 0
                End If

                ' Centre-line ends, Ml above the top and Ml below the hole depth A.
                Pt1(11, 0) = Pt1(0, 0) : Pt1(11, 1) = Pt1(0, 1) + Ml : Pt1(11, 2) = 0

                Pt1(12, 0) = Pt1(0, 0) : Pt1(12, 1) = Pt1(0, 1) - A - Ml : Pt1(12, 2) = 0

                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ZE", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ZE", False)
                End If

                If Senkdurchmesser2 = 0 Then
                    CAD.AddLwPolyline(Pt1, 1, 4, False)
                    CAD.AddLwPolyline(Pt1, 6, 9, False)
                Else
                    CAD.AddLwPolyline(Pt1, 1, 5, False)
                    CAD.AddLwPolyline(Pt1, 6, 10, False)
                    ' Across the lower step, between the through-hole corners.
                    CAD.AddLine(Pt1, 4, 9, 0, 0)
                End If

                CAD.AddLine(Pt1, 3, 8, 0, 0)

                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ZE", False)
                    CAD.AddLine(Pt1, 11, 12, 0, 0)
                End If

                If mH.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(7, "ZE", False)
                    CAD.AddLine(Pt1, 1, 6, 0, 0)
                    If Senkdurchmesser2 = 0 Then
                        CAD.AddLine(Pt1, 4, 9, 0, 0)
                    Else
                        CAD.AddLine(Pt1, 5, 10, 0, 0)
                    End If

                End If

                If mB.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(9, "ZE", False)
                    ' Horizontal diameters stack outward from the innermost to the outer one, and
                    ' vertical depths stack from the top edge (point 6) downward.
                    If Senkdurchmesser2 = 0 Then
                        CAD.AddDimLinear(Pt1, 1, 6, AbVoll + AbBem, "H", "%%c<>")
                        CAD.AddDimLinear(Pt1, 3, 8, AbVoll + Senktiefe, "H", "%%c<>")
                        CAD.AddDimLinear(Pt1, 6, 7, AbVoll, "V", "")
                        CAD.AddDimLinear(Pt1, 6, 9, AbVoll + AbBem, "V", "")
                    Else
                        CAD.AddDimLinear(Pt1, 4, 9, AbVoll + xe + Senktiefe, "H", "%%c<>")
                        CAD.AddDimLinear(Pt1, 3, 8, AbVoll + AbBem + Senktiefe, "H", "%%c<>")
                        CAD.AddDimLinear(Pt1, 1, 6, AbVoll + AbBem + AbBem, "H", "%%c<>")

                        CAD.AddDimLinear(Pt1, 6, 7, AbVoll, "V", "")
                        CAD.AddDimLinear(Pt1, 6, 9, AbVoll + AbBem, "V", "")
                        CAD.AddDimLinear(Pt1, 6, 10, AbVoll + AbBem + AbBem, "V", "")
                    End If
                End If

            ' Circle views. Points 0–2 are all at the origin and carry radii xS, xB and xD in
            ' column 3, so AddCircle draws concentric circles.
            Case "DIN74Am_2", "DIN74Am_3", "DIN74Af_2", "DIN74Af_3", "DIN74Bm_2", "DIN74Bm_3", "DIN74Bf_2", "DIN74Bf_3", "DIN74Hm_2", "DIN74Hm_3", "DIN74Hf_2", "DIN74Hf_3", "DIN74Jm_2", "DIN74Jm_3", "DIN74Jf_2", "DIN74Jf_3", "DIN74Km_2", "DIN74Km_3", "DIN74Kf_2", "DIN74Kf_3", "DIN74Rm_2", "DIN74Rm_3", "DIN74Rf_2", "DIN74Rf_3", "DIN9741f_2", "DIN9741f_3", "DIN9741m_2", "DIN9741m_3", "DIN9741g_2", "DIN9741g_3", "DIN9742f_2", "DIN9742f_3", "DIN9742m_2", "DIN9742m_3", "DIN9742g_2", "DIN9742g_3", "ISO7721m_2", "ISO7721m_3", "DIN74Em_2", "DIN74Em_3", "DIN74Fm_2", "DIN74Fm_3"

                ' As in the section, the DIN974 entries lose the second circle. Pt1(1,3) still
                ' gets xB, but circle 1 is skipped because Senkdurchmesser2 is now 0.
                If Normansicht.Substring(0, 6) = "DIN974" Then Senkdurchmesser2 = 0

                vW = 0
                Pt1(0, 0) = Pt0(0, 0) : Pt1(0, 1) = Pt0(0, 1) : Pt1(0, 2) = 0 : Pt1(0, 3) = xS
                Pt1(1, 0) = Pt1(0, 0) : Pt1(1, 1) = Pt1(0, 1) : Pt1(1, 2) = 0 : Pt1(1, 3) = xB
                Pt1(2, 0) = Pt1(0, 0) : Pt1(2, 1) = Pt1(0, 1) : Pt1(2, 2) = 0 : Pt1(2, 3) = xD
                ' Points 3–6 end the centre-line cross Ml outside the largest circle.
                Pt1(3, 0) = Pt1(0, 0) - xS - Ml : Pt1(3, 1) = Pt1(0, 1) : Pt1(3, 2) = 0
                Pt1(4, 0) = Pt1(0, 0) + xS + Ml : Pt1(4, 1) = Pt1(0, 1) : Pt1(4, 2) = 0
                Pt1(5, 0) = Pt1(0, 0) : Pt1(5, 1) = Pt1(0, 1) + xS + Ml : Pt1(5, 2) = 0
                Pt1(6, 0) = Pt1(0, 0) : Pt1(6, 1) = Pt1(0, 1) - xS - Ml : Pt1(6, 2) = 0
                Pt1(7, 0) = Pt1(0, 0) - xS : Pt1(7, 1) = Pt1(0, 1) : Pt1(7, 2) = 0
                ' Points 7–12 lie on the horizontal axis at −xS, −xB, −xD, +xD, +xB and +xS, and
                ' serve as the ends of the diameter dimensions.
                Pt1(8, 0) = Pt1(0, 0) - xB : Pt1(8, 1) = Pt1(0, 1) : Pt1(8, 2) = 0
                Pt1(9, 0) = Pt1(0, 0) - xD : Pt1(9, 1) = Pt1(0, 1) : Pt1(9, 2) = 0
                Pt1(10, 0) = Pt1(0, 0) + xD : Pt1(10, 1) = Pt1(0, 1) : Pt1(10, 2) = 0
                Pt1(11, 0) = Pt1(0, 0) + xB : Pt1(11, 1) = Pt1(0, 1) : Pt1(11, 2) = 0
                Pt1(12, 0) = Pt1(0, 0) + xS : Pt1(12, 1) = Pt1(0, 1) : Pt1(12, 2) = 0

                Select Case Normansicht

                    Case "DIN74Am_2", "DIN74Af_2", "DIN74Bm_2", "DIN74Bf_2", "DIN74Hm_2", "DIN74Hf_2", "DIN74Jm_2", "DIN74Jf_2", "DIN74Km_2", "DIN74Kf_2", "DIN74Rm_2", "DIN74Rf_2", "DIN9741f_2", "DIN9741m_2", "DIN9741g_2", "DIN9742f_2", "DIN9742m_2", "DIN9742g_2", "ISO7721m_2", "DIN74Em_2", "DIN74Fm_2"
                        ' View 2 puts all circles on the layer that vZ selects.
                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ZE", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ZE", False)
                        End If
                        CAD.AddCircle(Pt1, 0)
                        If Senkdurchmesser2 <> 0 Then
                            CAD.AddCircle(Pt1, 1)
                        End If

                        CAD.AddCircle(Pt1, 2)

                    Case "DIN74Am_3", "DIN74Af_3", "DIN74Bm_3", "DIN74Bf_3", "DIN74Hm_3", "DIN74Hf_3", "DIN74Jm_3", "DIN74Jf_3", "DIN74Km_3", "DIN74Kf_3", "DIN74Rm_3", "DIN74Rf_3", "DIN9741f", "DIN9741f_3", "DIN9741m_3", "DIN9741g_3", "DIN9742f_3", "DIN9742m_3", "DIN9742g_3", "ISO7721m_3", "DIN74Em_3", "DIN74Fm_3"
                        ' View 3 puts the sink circles on layer 3 and the through hole on layer 1,
                        ' whatever vZ says.
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                        CAD.AddCircle(Pt1, 0)
                        If Senkdurchmesser2 <> 0 Then
                            CAD.AddCircle(Pt1, 1)
                        End If

                        Layer.NummerSeiteSetzen(1, "ZE", False)
                        CAD.AddCircle(Pt1, 2)

                End Select

                If mB.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(9, "ZE", False)
                    ' Adding xS to each offset moves every diameter dimension outside the largest
                    ' circle.
                    CAD.AddDimLinear(Pt1, 9, 10, AbVoll + xS, "H", "%%c<>")
                    If Senkdurchmesser2 = 0 Then
                        CAD.AddDimLinear(Pt1, 7, 12, AbVoll + AbBem + xS, "H", "%%c<>")
                    Else
                        CAD.AddDimLinear(Pt1, 8, 11, AbVoll + AbBem + xS, "H", "%%c<>")
                        CAD.AddDimLinear(Pt1, 7, 12, AbVoll + AbBem + AbBem + xS, "H", "%%c<>")
                    End If
                End If
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ZE", False)
                    CAD.AddLine(Pt1, 3, 4, 0, 0) : CAD.AddLine(Pt1, 5, 6, 0, 0)
                End If

            Case "DIN74Am_4", "DIN74Af_4", "DIN74Bm_4", "DIN74Bf_4", "DIN74Hm_4", "DIN74Hf_4", "DIN74Jm_4", "DIN74Jf_4", "DIN74Km_4", "DIN74Kf_4", "DIN74Rm_4", "DIN74Rf_4", "DIN9741f_4", "DIN9741m_4", "DIN9741g_4", "DIN9742f_4", "DIN9742m_4", "DIN9742g_4", "ISO7721m_4", "DIN74Em_4", "DIN74Fm_4"

                If Normansicht.Substring(0, 6) = "DIN974" Then Senkdurchmesser2 = 0

                vW = 0

                ' In paper space the method leaves right here, running the same restore sequence
                ' as at the end. Nothing is drawn or inserted.
                If CAD.ImPapierbereich Then
                    CAD.StatusAnzeige("", False)
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.ZurückEnde()
                    Fu.FensterEinAus(Me, True)
                    Exit Sub
                End If

                ' Only the right half profile is built, from the axis at X 0 outward. Point 15 (0,
                ' 1) sits on the Y axis with the origin, so together they give the axis for the
                ' revolve.
                Pt1(0, 0) = Pt0(0, 0) : Pt1(0, 1) = Pt0(0, 1) : Pt1(0, 2) = Pt0(0, 2)
                Pt1(1, 0) = Pt1(0, 0) + xS : Pt1(1, 1) = Pt1(0, 1) : Pt1(1, 2) = Pt1(0, 2)
                Pt1(7, 0) = Pt1(0, 0) : Pt1(7, 1) = Pt1(0, 1) + Ml : Pt1(7, 2) = Pt1(0, 2)
                Pt1(8, 0) = Pt1(0, 0) : Pt1(8, 1) = Pt1(0, 1) - A - Ml : Pt1(8, 2) = Pt1(0, 2)
                Pt1(15, 0) = 0 : Pt1(15, 1) = 1 : Pt1(15, 2) = Pt1(0, 2)

                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ZE", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ZE", False)
                End If

                Select Case Normansicht

                    Case "DIN74Am_4", "DIN74Af_4", "DIN74Bm_4", "DIN74Bf_4", "ISO7721m_4", "DIN74Em_4", "DIN74Fm_4"

                        ' Closed profile 0–6: top edge, cylindrical part down to t2, cone to the
                        ' hole radius, down to depth A, back to the axis and up to the start.
                        If Senktiefe2 <> 0 Then
                            Pt1(2, 0) = Pt1(1, 0) : Pt1(2, 1) = Pt1(0, 1) - Senktiefe2 : Pt1(2, 2) = Pt1(0, 2)
                            Pt1(3, 0) = Pt1(0, 0) + xD : Pt1(3, 1) = Pt1(2, 1) - xm : Pt1(3, 2) = Pt1(0, 2)
                            Pt1(4, 0) = Pt1(3, 0) : Pt1(4, 1) = Pt1(0, 1) - A : Pt1(4, 2) = Pt1(0, 2)
                            Pt1(5, 0) = Pt1(0, 0) : Pt1(5, 1) = Pt1(4, 1) : Pt1(5, 2) = Pt1(0, 2)
                            Pt1(6, 0) = Pt1(0, 0) : Pt1(6, 1) = Pt1(0, 1) : Pt1(6, 2) = Pt1(0, 2)
                            ny = CAD.AddRegion(Pt1, 0, 6)
                        Else
                            ' Without a cylindrical part the cone runs from point 1 straight to
                            ' point 2, so the profile needs only points 0–5.
                            Pt1(2, 0) = Pt1(0, 0) + xD : Pt1(2, 1) = Pt1(1, 1) - xm : Pt1(2, 2) = Pt1(0, 2)
                            Pt1(3, 0) = Pt1(2, 0) : Pt1(3, 1) = Pt1(0, 1) - A : Pt1(3, 2) = Pt1(0, 2)
                            Pt1(4, 0) = Pt1(0, 0) : Pt1(4, 1) = Pt1(3, 1) : Pt1(4, 2) = Pt1(0, 2)
                            Pt1(5, 0) = Pt1(0, 0) : Pt1(5, 1) = Pt1(0, 1) : Pt1(5, 2) = Pt1(0, 2)
                            ny = CAD.AddRegion(Pt1, 0, 5)
                        End If

                    Case "DIN74Hm_4", "DIN74Hf_4", "DIN74Jm_4", "DIN74Jf_4", "DIN74Km_4", "DIN74Kf_4", "DIN74Rm_4", "DIN74Rf_4", "DIN9741f_4", "DIN9741m_4", "DIN9741g_4", "DIN9742f_4", "DIN9742m_4", "DIN9742g_4"

                        ' Profile with the second step, as in view 1: top edge, counterbore wall,
                        ' floor to xB, 45° step of height xe to the hole radius, down to A, then
                        ' back along the axis.
                        If Senkdurchmesser2 <> 0 Then
                            Pt1(2, 0) = Pt1(1, 0) : Pt1(2, 1) = Pt1(0, 1) - Senktiefe : Pt1(2, 2) = Pt1(0, 2)
                            Pt1(3, 0) = Pt1(0, 0) + xB : Pt1(3, 1) = Pt1(2, 1) : Pt1(3, 2) = Pt1(0, 2)
                            Pt1(4, 0) = Pt1(0, 0) + xD : Pt1(4, 1) = Pt1(3, 1) - xe : Pt1(4, 2) = Pt1(0, 2)
                            Pt1(5, 0) = Pt1(4, 0) : Pt1(5, 1) = Pt1(0, 1) - A : Pt1(5, 2) = Pt1(0, 2)
                            Pt1(6, 0) = Pt1(0, 0) : Pt1(6, 1) = Pt1(5, 1) : Pt1(6, 2) = Pt1(0, 2)
                            ' This branch reuses point 7 as the closing corner of the region,
                            ' so the centre-line end set above is put back afterwards. The centre
                            ' line drawn at the end reads point 7.
                            Pt1(7, 0) = Pt1(0, 0) : Pt1(7, 1) = Pt1(0, 1) : Pt1(7, 2) = Pt1(0, 2)
                            ny = CAD.AddRegion(Pt1, 0, 7)
                            Pt1(7, 0) = Pt1(0, 0) : Pt1(7, 1) = Pt1(0, 1) + Ml : Pt1(7, 2) = Pt1(0, 2)
                        Else
                            ' Single-step profile 0–6: top edge, wall down to Senktiefe, floor to
                            ' the hole radius, down to A, then back along the axis.
                            Pt1(2, 0) = Pt1(1, 0) : Pt1(2, 1) = Pt1(1, 1) - Senktiefe : Pt1(2, 2) = Pt1(0, 2)
                            Pt1(3, 0) = Pt1(0, 0) + xD : Pt1(3, 1) = Pt1(2, 1) : Pt1(3, 2) = Pt1(0, 2)
                            Pt1(4, 0) = Pt1(3, 0) : Pt1(4, 1) = Pt1(0, 1) - A : Pt1(4, 2) = Pt1(0, 2)
                            Pt1(5, 0) = Pt1(0, 0) : Pt1(5, 1) = Pt1(4, 1) : Pt1(5, 2) = Pt1(0, 2)
                            Pt1(6, 0) = Pt1(0, 0) : Pt1(6, 1) = Pt1(0, 1) : Pt1(6, 2) = Pt1(0, 2)
                            ny = CAD.AddRegion(Pt1, 0, 6)
                        End If

                End Select

                ' Turns the region around the axis through points 0 and 15. The later rotation
                ' then moves every new element, the solid included.
                CAD.AddRevolvedSolid(ny, Pt1, 0, 15)

                If mB.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(9, "ZE", False)
                    ' The profile exists only on the right, so the diameter dimensions use
                    ' mirrored left points built from index 11 up (for example 11 = −xS at the
                    ' top).
                    Pt1(11, 0) = Pt1(0, 0) - xS : Pt1(11, 1) = Pt1(0, 1) : Pt1(11, 2) = Pt1(0, 2)

                    Select Case Normansicht

                        Case "DIN74Am_4", "DIN74Af_4", "DIN74Bm_4", "DIN74Bf_4", "ISO7721m_4", "DIN74Em_4", "DIN74Fm_4"

                            If Senktiefe2 <> 0 Then
                                Pt1(12, 0) = Pt1(0, 0) - xS : Pt1(12, 1) = Pt1(2, 1) : Pt1(12, 2) = Pt1(0, 2)
                                Pt1(13, 0) = Pt1(0, 0) - xD : Pt1(13, 1) = Pt1(3, 1) : Pt1(13, 2) = Pt1(0, 2)
                                ' Point 14 is the cone apex on the axis, the same construction as
                                ' point 11 in view 1. It lies t2 + xm + xD below the top edge.
                                Pt1(14, 0) = Pt1(0, 0) : Pt1(14, 1) = Pt1(0, 1) - Senktiefe2 - xm - xD : Pt1(14, 2) = Pt1(0, 2)
                                CAD.AddDimLinear(Pt1, 13, 3, AbVoll + xm + Senktiefe2, "H", "%%c<>")
                                CAD.AddDimLinear(Pt1, 11, 1, AbVoll + AbBem, "H", "%%c<>")
                                CAD.AddDimAngular(Pt1, 12, 14, 2, AbVoll + AbBem + AbBem + (Pt1(0, 1) - Pt1(14, 1)), "")
                                CAD.AddDimLinear(Pt1, 1, 2, AbVoll, "V", "")
                                CAD.AddDimLinear(Pt1, 1, 3, AbVoll + AbBem, "V", "")
                                CAD.AddDimLinear(Pt1, 1, 4, AbVoll + AbBem + AbBem, "V", "")
                            Else
                                ' Point 12 mirrors point 2, the lower end of the cone. For
                                ' DIN74Em_4 the apex again uses the tangent of the flank, as in
                                ' view 1.
                                Pt1(12, 0) = Pt1(0, 0) - xD : Pt1(12, 1) = Pt1(2, 1) : Pt1(12, 2) = Pt1(0, 2)
                                Pt1(14, 0) = Pt1(0, 0) : Pt1(14, 2) = Pt1(0, 2)
                                If Normansicht = "DIN74Em_4" Then           'Sonderfall Versenkung Nr.7
                                    Pt1(14, 1) = -(Senkdurchmesser / 2 / Math.Tan(Radiohorün))
                                Else
                                    Pt1(14, 1) = Pt1(0, 1) - xm - xD
                                End If
                                CAD.AddDimLinear(Pt1, 12, 2, AbVoll + xm, "H", "%%c<>")
                                CAD.AddDimLinear(Pt1, 11, 1, AbVoll + AbBem, "H", "%%c<>")
                                CAD.AddDimAngular(Pt1, 12, 14, 2, AbVoll + AbBem + AbBem + (Pt1(0, 1) - Pt1(14, 1)), "")
                                CAD.AddDimLinear(Pt1, 1, 2, AbVoll, "V", "")
                                CAD.AddDimLinear(Pt1, 1, 3, AbVoll + AbBem, "V", "")
                            End If

                        Case "DIN74Hm_4", "DIN74Hf_4", "DIN74Jm_4", "DIN74Jf_4", "DIN74Km_4", "DIN74Kf_4", "DIN74Rm_4", "DIN74Rf_4", "DIN9741f_4", "DIN9741m_4", "DIN9741g_4", "DIN9742f_4", "DIN9742m_4", "DIN9742g_4"

                            ' Point 12 is set to the mirror of point 2 in both branches. The
                            ' dimensions below use points 11, 13 and 14.
                            Pt1(12, 0) = Pt1(11, 0) : Pt1(12, 1) = Pt1(2, 1) : Pt1(12, 2) = Pt1(0, 2)
                            If Senkdurchmesser2 <> 0 Then
                                Pt1(14, 0) = Pt1(0, 0) - xD : Pt1(14, 1) = Pt1(4, 1) : Pt1(14, 2) = Pt1(0, 2)
                                Pt1(13, 0) = Pt1(0, 0) - xB : Pt1(13, 1) = Pt1(3, 1) : Pt1(13, 2) = Pt1(0, 2)
                                CAD.AddDimLinear(Pt1, 14, 4, AbVoll + Senktiefe + xe, "H", "%%c<>")
                                CAD.AddDimLinear(Pt1, 13, 3, AbVoll + AbBem + Senktiefe, "H", "%%c<>")
                                CAD.AddDimLinear(Pt1, 11, 1, AbVoll + AbBem + AbBem, "H", "%%c<>")
                                CAD.AddDimLinear(Pt1, 1, 2, AbVoll, "V", "")
                                CAD.AddDimLinear(Pt1, 1, 4, AbVoll + AbBem, "V", "")
                                CAD.AddDimLinear(Pt1, 1, 5, AbVoll + AbBem + AbBem, "V", "")
                            Else
                                ' The mirror of point 3 sits at the counterbore floor, Senktiefe
                                ' below point 11 at the top edge.
                                Pt1(13, 0) = Pt1(0, 0) - xD : Pt1(13, 1) = Pt1(11, 1) - Senktiefe : Pt1(13, 2) = Pt1(0, 2)
                                CAD.AddDimLinear(Pt1, 13, 3, AbVoll + Senktiefe, "H", "%%c<>")
                                CAD.AddDimLinear(Pt1, 11, 1, AbVoll + AbBem, "H", "%%c<>")
                                CAD.AddDimLinear(Pt1, 1, 2, AbVoll, "V", "")
                                CAD.AddDimLinear(Pt1, 1, 4, AbVoll + AbBem, "V", "")
                            End If

                    End Select

                End If

                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ZE", False)
                    CAD.AddLine(Pt1, 7, 8, 0, 0)
                End If

                ' Rotates everything created since Ende by 90° around the X axis through the
                ' origin. This turns the profile from the XY plane upright about the drawing's Y
                ' axis.
                CAD.Rotate(Ende, CAD.LetztesElement, Pt0, "X"c, Math.PI / 2)

        End Select

        ' Kreis marks the last new element, so Ende..Kreis is the range handed to InsertMR.
        Kreis = CAD.LetztesElement
        ' The insertion name joins Sp.Se(0), the upper-case norm name and a text chosen by view
        ' number. Views 2 and 3 share the same suffix.
        Name1 = Sp.Se(0) & "-" & AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen.ToUpper

        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr

            Case 1
                Name1 = Name1 & Sp.Alle(51)
            Case 2
                Name1 = Name1 & Sp.Alle(50)
                ' The first character of L1's text is dropped, so L1 must hold at least one
                ' character for view 2. Name3 then builds a readable norm label from the key, for
                ' example "DIN74-A m " plus the rest.
                Name2 = Name2.Substring(1)
                Winkel = ""
                Name3 = ""
                Select Case Normansicht
                    Case "DIN9741f_2" : Winkel = "S1" : Name3 = "DIN974-1 f " & Name2
                    Case "DIN9741m_2" : Winkel = "S1" : Name3 = "DIN974-1 m " & Name2
                    Case "DIN9741g_2" : Winkel = "S1" : Name3 = "DIN974-1 g " & Name2
                    Case "DIN9742f_2" : Winkel = "S1" : Name3 = "DIN974-2 f " & Name2
                    Case "DIN9742m_2" : Winkel = "S1" : Name3 = "DIN974-2 m " & Name2
                    Case "DIN9742g_2" : Winkel = "S1" : Name3 = "DIN974-2 g " & Name2
                    Case "ISO7721m_2" : Winkel = "S2" : Name3 = "ISO7721 m " & Name2
                    Case "DIN74Am_2" : Winkel = "S2" : Name3 = "DIN74-A m " & Name2
                    Case "DIN74Af_2" : Winkel = "S2" : Name3 = "DIN74-A f " & Name2
                    Case "DIN74Bm_2" : Winkel = "S2" : Name3 = "DIN74-B m " & Name2
                    Case "DIN74Bf_2" : Winkel = "S2" : Name3 = "DIN74-B f " & Name2
                    Case "DIN74Em_2" : Winkel = "S2" : Name3 = "DIN74-E m " & Name2
                    Case "DIN74Fm_2" : Winkel = "S2" : Name3 = "DIN74-F m " & Name2
                    Case "DIN74Hm_2" : Winkel = "S1" : Name3 = "DIN74-H m " & Name2
                    Case "DIN74Hf_2" : Winkel = "S1" : Name3 = "DIN74-H f " & Name2
                    Case "DIN74Jm_2" : Winkel = "S1" : Name3 = "DIN74-J m " & Name2
                    Case "DIN74Jf_2" : Winkel = "S1" : Name3 = "DIN74-J f " & Name2
                    Case "DIN74Km_2" : Winkel = "S1" : Name3 = "DIN74-K m " & Name2
                    Case "DIN74Kf_2" : Winkel = "S1" : Name3 = "DIN74-K f " & Name2
                    Case "DIN74Rm_2" : Winkel = "S1" : Name3 = "DIN74-R m " & Name2
                    Case "DIN74Rf_2" : Winkel = "S1" : Name3 = "DIN74-R f " & Name2
                End Select
                ' S1 entries write 180 as the angle. S2 entries keep the point angle read from the
                ' w column, or 90 when that read failed.
                If Winkel = "S1" Then
                    Normbez = "180"
                ElseIf Winkel = "S2" Then
                    If Normbez = "" Then Normbez = "90"
                End If
            Case 3
                Name1 = Name1 & Sp.Alle(50)
            Case 4
                Name1 = Name1 & Sp.Alle(52)
        End Select

        Try
            ' The stored aB value chooses the insert mode. Mode 0 calls InsertMR with True. Modes
            ' 1 and 2 first call Layer.NullSetzen and call it with False. Any other value inserts
            ' nothing. Exceptions from reading, inserting or writing are caught here, so the
            ' restore sequence below always runs.
            Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                Case 0
                    CAD.InsertMR(Ende, Kreis, "ZENDERO_SENKUNG_", vW, Name1, "", True, -1)
                Case 1, 2
                    Layer.NullSetzen()
                    ' Only when InsertMR reports success and the view is 2 is a pipe-separated
                    ' record attached: Winkel|d1|d2|A|t1|angle|label. It is written to the element
                    ' just before the last one in CAD.Bereich().
                    If CAD.InsertMR(Ende, Kreis, "ZENDERO_SENKUNG_", vW, Name1, "", False, -1) Then
                        If CDbl(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr) = 2 Then
                            CAD.OBVAZA_CNC_BohrlochDatenSchreiben(CAD.Bereich().item(CAD.LetztesElement - 1),
                                Winkel & "|" & Durchgangsloch.ToString & "|" & Senkdurchmesser.ToString & "|" & A.ToString & "|" & Senktiefe.ToString & "|" & Normbez & "|" & Name3)
                        End If
                    End If
            End Select
        Catch ex As Exception
        End Try

        ' The end of the restore sequence that matches the setup calls. The paper-space exit in
        ' view 4 repeats it.
        CAD.StatusAnzeige("", False)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fu.FensterEinAus(Me, True)

    End Sub

End Class
