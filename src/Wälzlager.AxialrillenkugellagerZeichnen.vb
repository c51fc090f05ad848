' Builds a table of points for the cross-section of a two-ring bearing with a row of spheres
' between the rings, then draws one of five views of it through CAD and Layer calls. The
' dimensions come from one grid row, and the anchor comes from eP. Every drawn view reads the same
' PP table, and several steps overwrite column 3 of some rows between drawing calls, so the order
' of those steps matters. The check boxes vZ, mM and Ein3Dteil change which entities are drawn and
' which layer they go on. Entities that are drawn get the part number and description through
' CAD.OBVAZA_TeileNrSchreiben, and the same two strings are returned in a ProfDa so the caller can
' list the part.
Partial Public Class Wälzlager
    Inherits Form

    ''' <summary>
    ''' Ansicht picks the view, from 1 to 5. Any other value draws nothing but still returns the
    ''' filled ProfDa. Only eP(0,0), eP(0,1) and eP(0,2) are read from eP.
    ''' </summary>
    Private Function AxialrillenkugellagerZeichnen(ByVal DaSa As DataGridViewCellCollection, ByVal Ansicht As Short, ByVal eP As Array) As Definitionen.ProfDaten

        ' Only TeileNr and Maß are set. Its other fields keep their default values.
        Dim ProfDa As Definitionen.ProfDaten
        ' eTr holds the most recent entity so it can be tagged. Case 5 uses eTr1 for each new
        ' solid and eTr2 for the solid that collects the unions.
        Dim eTr, eTr1, eTr2 As Object
        Dim Bz, Nr, Bi As String
        Dim f, d1, d2, b, dB, b1, hA, hB, hC, hD, hF, hP, hL, b6, sR, ssR, sg, dd, a7, l7, p7, sn As Double
        ' Columns 0 to 2 hold x, y and z. Column 3 holds a circle or sphere radius, or a value
        ' from CAD.RadiusInAusbuchtung for the segment that ends at that row. Rows 82 and 89 are
        ' scratch rows that are overwritten on every loop pass. Row 0 is the anchor point. Entries
        ' that are never written stay 0.
        Dim PP(0 To 91, 0 To 3) As Double

        ' DaSa must have at least ten cells, because the code reads indexes 0 to 9.
        Bz = DaSa(0).Value.ToString
        d1 = Fu.StringInDouble(DaSa(1).Value)                                        'd1
        d2 = Fu.StringInDouble(DaSa(2).Value)                                        'd2
        b = Fu.StringInDouble(DaSa(3).Value)                                         'b
        ' The value is reduced by 0.01. For example, a cell value of 40.01 gives dB = 40 and hB =
        ' 20.
        dB = Fu.StringInDouble(DaSa(4).Value) - 0.01                                 'B
        f = Fu.StringInDouble(DaSa(5).Value)                                         'f
        a7 = Fu.StringInDouble(DaSa(6).Value)                                        'a7
        p7 = Fu.StringInDouble(DaSa(7).Value)                                        'p7
        l7 = Fu.StringInDouble(DaSa(8).Value)                                        'l7
        dd = Fu.StringInDouble(DaSa(9).Value)                                        'tr

        'Körper
        b1 = b / 3
        ' ssR is always b/20 larger than sR. So for any positive b, the square root on the next
        ' line gets a positive argument.
        sR = b1 / 2
        ssR = b1 / 2 + b / 20
        ' sg is half the chord cut from a circle of radius ssR by a line that lies sR from its
        ' centre. That centre is halfway between the two rings, at y0 - 1.5·b1, and a ring face is
        ' at y0 - b1, so sg is half the width of each groove. Example: b = 12 gives b1 = 4, sR =
        ' 2, ssR = 2.6 and sg = √(6.76 - 4) ≈ 1.661. In general, sg ≈ 0.1384·b.
        sg = Math.Sqrt(Math.Pow(ssR, 2) - Math.Pow(sR, 2))
        ' These are halved because every x offset below is measured from the axis through the
        ' anchor.
        hA = a7 / 2
        hC = d1 / 2
        hB = dB / 2
        hF = f / 2
        hD = d2 / 2
        hP = p7 / 2
        hL = l7 / 2
        b6 = b / 6

        'Überstand Mittellinien
        sn = Reg.Lesen("Einstellungen", "MlÜs")

        'Bezeichnung
        Nr = "OBVAZA|000104"
        ' Example: d1 = 20, d2 = 35 and b = 10 append " (20x35x10)" to the trimmed Bz.
        ' Double.ToString uses the current culture, so a fractional value can show a comma as the
        ' decimal sign.
        Bi = Bz.Trim + " (" + d1.ToString + "x" + d2.ToString + "x" + b.ToString + ")"

        'Anker
        PP(0, 0) = eP(0, 0)
        ' Every later row is an offset from this anchor, except row 88.
        PP(0, 1) = eP(0, 1)
        PP(0, 2) = eP(0, 2)

        ' Rows 1 to 11 trace the right upper ring. It spans x0+hC to x0+hB and y0 down to y0-b1.
        ' It has a7 roundings at rows 3 and 11, straight hA corner cuts at rows 4 to 5 and 8 to 9,
        ' and the groove from row 6 to row 7.
        PP(1, 0) = PP(0, 0) + hC + a7
        PP(1, 1) = PP(0, 1)
        PP(1, 2) = PP(0, 2)
        PP(2, 0) = PP(0, 0) + hB - a7
        PP(2, 1) = PP(0, 1)
        PP(2, 2) = PP(0, 2)
        PP(3, 0) = PP(0, 0) + hB
        PP(3, 1) = PP(0, 1) - a7
        PP(3, 2) = PP(0, 2)
        ' The mirrored counterpart at row 25 stores the same value without the minus sign. The
        ' left half uses the opposite sign throughout.
        PP(3, 3) = -CAD.RadiusInAusbuchtung(PP, 2, 3, a7)
        PP(4, 0) = PP(3, 0)
        PP(4, 1) = PP(0, 1) - b1 + hA
        PP(4, 2) = PP(0, 2)
        PP(5, 0) = PP(0, 0) + hB - hA
        PP(5, 1) = PP(0, 1) - b1
        PP(5, 2) = PP(0, 2)
        ' This is the mean radius plus sg. With hB = 20, hC = 10 and b = 12, x = x0 + 15 + 1.661.
        PP(6, 0) = PP(4, 0) - (hB - hC) / 2 + sg
        PP(6, 1) = PP(5, 1)
        PP(6, 2) = PP(0, 2)
        PP(7, 0) = PP(6, 0) - sg - sg
        PP(7, 1) = PP(6, 1)
        PP(7, 2) = PP(0, 2)
        ' The groove from row 6 to row 7 gets the ssR value here. Row 7's column 3 is rewritten
        ' later in cases 1, 3 and 4.
        PP(7, 3) = CAD.RadiusInAusbuchtung(PP, 6, 7, ssR)

        PP(8, 0) = PP(0, 0) + hC + hA
        PP(8, 1) = PP(7, 1)
        PP(8, 2) = PP(0, 2)
        PP(9, 0) = PP(0, 0) + hC
        PP(9, 1) = PP(4, 1)
        PP(9, 2) = PP(0, 2)
        PP(10, 0) = PP(9, 0)
        PP(10, 1) = PP(0, 1) - a7
        PP(10, 2) = PP(0, 2)

        ' Row 11 repeats row 1 and takes row 3's column 3, so the outline ends back at its start
        ' with the same rounding.
        PP(11, 0) = PP(1, 0)
        PP(11, 1) = PP(1, 1)
        PP(11, 2) = PP(1, 2)
        PP(11, 3) = PP(3, 3)
        ' Rows 12 to 22 trace the right lower ring. It spans x0+hF to x0+hD and y0-2·b1 to y0-b,
        ' with its groove from row 13 to row 14 facing the upper ring.
        PP(12, 0) = PP(0, 0) + hF + hA
        PP(12, 1) = PP(0, 1) - b1 * 2
        PP(12, 2) = PP(0, 2)
        PP(13, 0) = PP(7, 0)
        PP(13, 1) = PP(12, 1)
        PP(13, 2) = PP(0, 2)
        PP(14, 0) = PP(6, 0)
        PP(14, 1) = PP(13, 1)
        PP(14, 2) = PP(0, 2)
        ' Rows 13 and 14 sit at the same x values as rows 7 and 6, so both grooves lie on one
        ' circle of radius ssR.
        PP(14, 3) = CAD.RadiusInAusbuchtung(PP, 13, 14, ssR)
        PP(15, 0) = PP(0, 0) + hD - hA
        PP(15, 1) = PP(14, 1)
        PP(15, 2) = PP(0, 2)
        PP(16, 0) = PP(0, 0) + hD
        PP(16, 1) = PP(14, 1) - hA
        PP(16, 2) = PP(0, 2)
        PP(17, 0) = PP(16, 0)
        PP(17, 1) = PP(0, 1) - b + a7
        PP(17, 2) = PP(0, 2)
        PP(18, 0) = PP(17, 0) - a7
        PP(18, 1) = PP(0, 1) - b
        PP(18, 2) = PP(0, 2)
        PP(18, 3) = -CAD.RadiusInAusbuchtung(PP, 17, 18, a7)
        PP(19, 0) = PP(0, 0) + hF + a7
        PP(19, 1) = PP(18, 1)
        PP(19, 2) = PP(0, 2)
        PP(20, 0) = PP(0, 0) + hF
        PP(20, 1) = PP(19, 1) + a7
        PP(20, 2) = PP(0, 2)
        PP(20, 3) = PP(18, 3)
        PP(21, 0) = PP(20, 0)
        PP(21, 1) = PP(12, 1) - hA
        PP(21, 2) = PP(0, 2)
        PP(22, 0) = PP(12, 0)
        PP(22, 1) = PP(12, 1)
        PP(22, 2) = PP(12, 2)
        ' Rows 23 to 44 mirror rows 1 to 22 about x0. The x offsets change sign and so do the
        ' column 3 values.
        PP(23, 0) = PP(0, 0) - hC - a7
        PP(23, 1) = PP(0, 1)
        PP(23, 2) = PP(0, 2)
        PP(24, 0) = PP(0, 0) - hB + a7
        PP(24, 1) = PP(0, 1)
        PP(24, 2) = PP(0, 2)
        PP(25, 0) = PP(0, 0) - hB
        PP(25, 1) = PP(3, 1)
        PP(25, 2) = PP(0, 2)
        PP(25, 3) = CAD.RadiusInAusbuchtung(PP, 24, 25, a7)
        PP(26, 0) = PP(25, 0)
        PP(26, 1) = PP(4, 1)
        PP(26, 2) = PP(0, 2)
        PP(27, 0) = PP(0, 0) - hB + hA
        PP(27, 1) = PP(5, 1)
        PP(27, 2) = PP(0, 2)
        PP(28, 0) = PP(26, 0) + (hB - hC) / 2 - sg
        PP(28, 1) = PP(6, 1)
        PP(28, 2) = PP(0, 2)
        PP(29, 0) = PP(28, 0) + sg + sg
        PP(29, 1) = PP(7, 1)
        PP(29, 2) = PP(0, 2)
        PP(29, 3) = -CAD.RadiusInAusbuchtung(PP, 28, 29, ssR)
        PP(30, 0) = PP(0, 0) - hC - hA
        PP(30, 1) = PP(8, 1)
        PP(30, 2) = PP(0, 2)
        PP(31, 0) = PP(0, 0) - hC
        PP(31, 1) = PP(9, 1)
        PP(31, 2) = PP(0, 2)
        PP(32, 0) = PP(31, 0)
        PP(32, 1) = PP(10, 1)
        PP(32, 2) = PP(0, 2)
        PP(33, 0) = PP(23, 0)
        PP(33, 1) = PP(23, 1)
        PP(33, 2) = PP(23, 2)
        PP(33, 3) = PP(25, 3)
        PP(34, 0) = PP(0, 0) - hF - hA
        PP(34, 1) = PP(12, 1)
        PP(34, 2) = PP(0, 2)
        PP(35, 0) = PP(29, 0)
        PP(35, 1) = PP(34, 1)
        PP(35, 2) = PP(0, 2)
        PP(36, 0) = PP(28, 0)
        PP(36, 1) = PP(35, 1)
        PP(36, 2) = PP(0, 2)
        PP(36, 3) = -CAD.RadiusInAusbuchtung(PP, 35, 36, ssR)
        PP(37, 0) = PP(0, 0) - hD + hA
        PP(37, 1) = PP(36, 1)
        PP(37, 2) = PP(0, 2)
        PP(38, 0) = PP(0, 0) - hD
        PP(38, 1) = PP(16, 1)
        PP(38, 2) = PP(0, 2)
        PP(39, 0) = PP(38, 0)
        PP(39, 1) = PP(17, 1)
        PP(39, 2) = PP(0, 2)
        PP(40, 0) = PP(39, 0) + a7
        PP(40, 1) = PP(18, 1)
        PP(40, 2) = PP(0, 2)
        PP(40, 3) = CAD.RadiusInAusbuchtung(PP, 39, 40, a7)
        PP(41, 0) = PP(0, 0) - hF - a7
        PP(41, 1) = PP(19, 1)
        PP(41, 2) = PP(0, 2)
        PP(42, 0) = PP(0, 0) - hF
        PP(42, 1) = PP(20, 1)
        PP(42, 2) = PP(0, 2)
        PP(42, 3) = PP(40, 3)
        PP(43, 0) = PP(42, 0)
        PP(43, 1) = PP(21, 1)
        PP(43, 2) = PP(0, 2)
        PP(44, 0) = PP(34, 0)
        PP(44, 1) = PP(34, 1)
        PP(44, 2) = PP(34, 2)

        ' Rows 45 and 46 form a vertical line that extends sn beyond the top face and beyond the
        ' bottom face at y0-b.
        PP(45, 0) = PP(0, 0)
        PP(45, 1) = PP(0, 1) + sn
        PP(45, 2) = PP(0, 2)
        PP(46, 0) = PP(0, 0)
        PP(46, 1) = PP(0, 1) - b - sn
        PP(46, 2) = PP(0, 2)

        ' Rows 47 to 66 form four open five-point polylines: 47–51, 52–56, 57–61 and 62–66. Only
        ' case 4 draws them, on layer 7.
        PP(47, 0) = PP(0, 0) - hP
        PP(47, 1) = PP(0, 1) + b
        PP(47, 2) = PP(0, 2)
        PP(48, 0) = PP(47, 0)
        PP(48, 1) = PP(0, 1)
        PP(48, 2) = PP(0, 2)
        PP(49, 0) = PP(0, 0) - hC - dd
        PP(49, 1) = PP(0, 1)
        PP(49, 2) = PP(0, 2)
        PP(50, 0) = PP(0, 0) - hC
        PP(50, 1) = PP(0, 1) - dd
        PP(50, 2) = PP(0, 2)
        ' The corner between row 49 and row 50 is rounded with radius dd. The same dd rounding is
        ' used at rows 55, 59 and 64.
        PP(50, 3) = -CAD.RadiusInAusbuchtung(PP, 49, 50, dd)
        PP(51, 0) = PP(50, 0)
        PP(51, 1) = PP(0, 1) - b * 2
        PP(51, 2) = PP(0, 2)
        PP(52, 0) = PP(0, 0) + hP
        PP(52, 1) = PP(47, 1)
        PP(52, 2) = PP(0, 2)
        PP(53, 0) = PP(52, 0)
        PP(53, 1) = PP(0, 1)
        PP(53, 2) = PP(0, 2)
        PP(54, 0) = PP(0, 0) + hC + dd
        PP(54, 1) = PP(0, 1)
        PP(54, 2) = PP(0, 2)
        PP(55, 0) = PP(0, 0) + hC
        PP(55, 1) = PP(50, 1)
        PP(55, 2) = PP(0, 2)
        PP(55, 3) = CAD.RadiusInAusbuchtung(PP, 54, 55, dd)
        PP(56, 0) = PP(55, 0)
        PP(56, 1) = PP(51, 1)
        PP(56, 2) = PP(0, 2)
        PP(57, 0) = PP(0, 0) - hD
        PP(57, 1) = PP(47, 1)
        PP(57, 2) = PP(0, 2)
        PP(58, 0) = PP(57, 0)
        PP(58, 1) = PP(0, 1) - b + dd
        PP(58, 2) = PP(0, 2)
        PP(59, 0) = PP(58, 0) + dd
        PP(59, 1) = PP(0, 1) - b
        PP(59, 2) = PP(0, 2)
        PP(59, 3) = CAD.RadiusInAusbuchtung(PP, 58, 59, dd)
        PP(60, 0) = PP(0, 0) - hL
        PP(60, 1) = PP(59, 1)
        PP(60, 2) = PP(0, 2)
        PP(61, 0) = PP(60, 0)
        PP(61, 1) = PP(0, 1) - b * 2
        PP(61, 2) = PP(0, 2)
        PP(62, 0) = PP(0, 0) + hD
        PP(62, 1) = PP(52, 1)
        PP(62, 2) = PP(0, 2)
        PP(63, 0) = PP(62, 0)
        PP(63, 1) = PP(58, 1)
        PP(63, 2) = PP(0, 2)
        PP(64, 0) = PP(63, 0) - dd
        PP(64, 1) = PP(59, 1)
        PP(64, 2) = PP(0, 2)
        PP(64, 3) = -CAD.RadiusInAusbuchtung(PP, 63, 64, dd)
        PP(65, 0) = PP(0, 0) + hL
        PP(65, 1) = PP(60, 1)
        PP(65, 2) = PP(0, 2)
        PP(66, 0) = PP(65, 0)
        PP(66, 1) = PP(61, 1)
        PP(66, 2) = PP(0, 2)

        ' Rows 67 to 74 lie at x0 ± hC, at the height of outline points 30, 34, 43, 41, 8, 12, 21
        ' and 19. So the case 4 lines carry those edges sideways to the bore line.
        PP(67, 0) = PP(31, 0)
        PP(67, 1) = PP(30, 1)
        PP(67, 2) = PP(0, 2)
        PP(68, 0) = PP(31, 0)
        PP(68, 1) = PP(34, 1)
        PP(68, 2) = PP(0, 2)
        PP(69, 0) = PP(31, 0)
        PP(69, 1) = PP(43, 1)
        PP(69, 2) = PP(0, 2)
        PP(70, 0) = PP(31, 0)
        PP(70, 1) = PP(41, 1)
        PP(70, 2) = PP(0, 2)
        PP(71, 0) = PP(9, 0)
        PP(71, 1) = PP(8, 1)
        PP(71, 2) = PP(0, 2)
        PP(72, 0) = PP(9, 0)
        PP(72, 1) = PP(12, 1)
        PP(72, 2) = PP(0, 2)
        PP(73, 0) = PP(9, 0)
        PP(73, 1) = PP(21, 1)
        PP(73, 2) = PP(0, 2)
        PP(74, 0) = PP(9, 0)
        PP(74, 1) = PP(19, 1)
        PP(74, 2) = PP(0, 2)

        PP(75, 0) = PP(0, 0)
        PP(75, 1) = PP(0, 1)
        PP(75, 2) = PP(0, 2)
        ' Rows 75 to 77 share the anchor as centre, and their radii are in column 3.
        PP(75, 3) = hD
        PP(76, 0) = PP(0, 0)
        PP(76, 1) = PP(0, 1)
        PP(76, 2) = PP(0, 2)
        PP(76, 3) = hC
        PP(77, 0) = PP(0, 0)
        PP(77, 1) = PP(0, 1)
        PP(77, 2) = PP(0, 2)
        ' This equals (hB + hC)/2, the mean radius of the two grooves. With hB = 20 and hC = 10,
        ' it is 15.
        PP(77, 3) = hB - (hB - hC) / 2
        PP(78, 0) = PP(0, 0)
        ' Rows 78 to 81 form a cross that reaches sn beyond the radius hB in each direction.
        PP(78, 1) = PP(0, 1) + hB + sn
        PP(78, 2) = PP(0, 2)
        PP(79, 0) = PP(0, 0)
        PP(79, 1) = PP(0, 1) - hB - sn
        PP(79, 2) = PP(0, 2)
        PP(80, 0) = PP(0, 0) - hB - sn
        PP(80, 1) = PP(0, 1)
        PP(80, 2) = PP(0, 2)
        PP(81, 0) = PP(0, 0) + hB + sn
        PP(81, 1) = PP(0, 1)
        PP(81, 2) = PP(0, 2)

        ' Rows 83 to 87 form a closed rectangle centred on the mean radius. It is 4·sg wide and
        ' reaches from sg/1.2 inside the upper groove line to sg/1.2 inside the lower one, so its
        ' height is b1 - 2·sg/1.2 ≈ 0.103·b. For b = 12 the size is about 6.64 by 1.232. The
        ' height stays positive for any positive b.
        PP(83, 0) = PP(7, 0) - sg
        PP(83, 1) = PP(7, 1) - sg / 1.2
        PP(83, 2) = PP(0, 2)
        PP(84, 0) = PP(83, 0)
        PP(84, 1) = PP(13, 1) + sg / 1.2
        PP(84, 2) = PP(0, 2)
        PP(85, 0) = PP(14, 0) + sg
        PP(85, 1) = PP(84, 1)
        PP(85, 2) = PP(0, 2)
        PP(86, 0) = PP(85, 0)
        PP(86, 1) = PP(83, 1)
        PP(86, 2) = PP(0, 2)
        PP(87, 0) = PP(83, 0)
        PP(87, 1) = PP(83, 1)
        PP(87, 2) = PP(0, 2)
        ' Row 88 is the absolute vector (0, 1, 0) and is not offset from the anchor. Case 5 passes
        ' it with row 0 to AddRevolvedSolid.
        PP(88, 0) = 0
        PP(88, 1) = 1
        PP(88, 2) = 0

        PP(90, 0) = PP(0, 0)
        PP(90, 1) = PP(0, 1)
        ' Rows 90 and 91 form a line along z from z0+sn to z0-b-sn, for case 5.
        PP(90, 2) = PP(0, 2) + sn
        PP(91, 0) = PP(0, 0)
        PP(91, 1) = PP(0, 1)
        PP(91, 2) = PP(0, 2) - b - sn

        Select Case Ansicht
            Case 1
                ' The four short polylines are drawn on layer 3, and so are the four groove arcs
                ' when vZ is unchecked. Those arcs use the groove values set when the table was
                ' built, before they are rewritten below.
                Layer.NummerSeiteSetzen(3, "ME", False)
                CAD.AddLwPolyline(PP, 30, 33, False)
                CAD.AddLwPolyline(PP, 8, 11, False)
                CAD.AddLwPolyline(PP, 41, 44, False)
                CAD.AddLwPolyline(PP, 19, 22, False)
                If vZ.CheckState = CheckState.Unchecked Then
                    CAD.AddArc(PP, 28, 29)
                    CAD.AddArc(PP, 6, 7)
                    CAD.AddArc(PP, 35, 36)
                    CAD.AddArc(PP, 13, 14)
                End If

                ' When vZ is checked, no new layer is set here, so the remaining outline also
                ' stays on layer 3.
                If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ME", False)
                eTr = CAD.AddLwPolyline(PP, 23, 28, False)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLine(PP, 28, 6, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLwPolyline(PP, 1, 6, False)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLine(PP, 1, 23, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLwPolyline(PP, 36, 41, False)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLine(PP, 41, 19, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLwPolyline(PP, 14, 19, False)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLine(PP, 14, 36, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                ' Column 3 of row 7 is rewritten so that the arc from row 13 to row 7 has radius
                ' ssR across the vertical chord of length b1 between the grooves. Together with
                ' the groove arcs, the arcs 13→7 and 6→14 close the full circle. Each value must
                ' be written before its AddArc call, because the call reads it.
                PP(7, 3) = -CAD.RadiusInAusbuchtung(PP, 13, 7, ssR)
                eTr = CAD.AddArc(PP, 13, 7)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(14, 3) = -CAD.RadiusInAusbuchtung(PP, 6, 14, ssR)
                eTr = CAD.AddArc(PP, 6, 14)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(29, 3) = CAD.RadiusInAusbuchtung(PP, 35, 29, ssR)
                eTr = CAD.AddArc(PP, 35, 29)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(36, 3) = CAD.RadiusInAusbuchtung(PP, 28, 36, ssR)
                eTr = CAD.AddArc(PP, 28, 36)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben

                ' When mM is unchecked, the centre line is skipped, and the ProfDa at the end is
                ' still filled.
                If mM.CheckState = CheckState.Unchecked Then Exit Select
                Layer.NummerSeiteSetzen(5, "ME", False)
                CAD.AddLine(PP, 45, 46, 0, 0)                                        'Mittellinie einzeichnen

            Case 2
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    Dim eP1 As Array
                    Dim WiO As Double
                    Dim ZaL, i As Short
                    ' The mean-circle circumference is divided by 3·ssR, and the assignment to a
                    ' Short rounds the result. Example: mean radius 15 and b = 12 give 94.25 / 7.8
                    ' ≈ 12.08, so ZaL = 12 and WiO = π/6 (30°). WiO uses the rounded count, so the
                    ' circles always close the full turn evenly. If ZaL is 0, the loop does not
                    ' run.
                    ZaL = (PP(77, 3) * 2 * Math.PI) / (ssR * 3)
                    WiO = (Math.PI * 2) / ZaL
                    PP(82, 3) = ssR
                    For i = 0 To ZaL - 1
                        ' Each pass moves the scratch row 82 to the next angle on the mean circle
                        ' and draws a circle of radius ssR there.
                        eP1 = CAD.Polar(PP, 77, WiO * i, PP(77, 3))
                        PP(82, 0) = eP1(0)
                        PP(82, 1) = eP1(1)
                        eTr = CAD.AddCircle(PP, 82)
                    Next i
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                ' The outer circle (hD) and the bore circle (hC) go on whatever layer the branch
                ' above left active.
                eTr = CAD.AddCircle(PP, 75)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddCircle(PP, 76)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                If mM.CheckState = CheckState.Unchecked Then Exit Select
                Layer.NummerSeiteSetzen(5, "ME", False)
                CAD.AddLine(PP, 78, 79, 0, 0)                                        'Mittellinie einzeichnen
                CAD.AddLine(PP, 80, 81, 0, 0)                                        'Mittellinie einzeichnen
                CAD.AddCircle(PP, 77)                                                'Mittellinie einzeichnen

            Case 3
                Layer.NummerSeiteSetzen(8, "ME", False)
                ' All four ring sections are hatched at 45° with spacing b6 = b/6, on layer 8,
                ' before their outlines are drawn.
                CAD.AddHatch(PP, 1, 11, -1, -1, b6, 45, False, 0)
                CAD.AddHatch(PP, 12, 22, -1, -1, b6, 45, False, 0)
                CAD.AddHatch(PP, 23, 33, -1, -1, b6, 45, False, 0)
                CAD.AddHatch(PP, 34, 44, -1, -1, b6, 45, False, 0)
                Layer.NummerSeiteSetzen(1, "ME", False)
                ' The polylines are closed here, unlike the open pieces in case 1. Rows 1 to 11
                ' and 12 to 22 must be drawn before rows 7 and 14 are rewritten below; otherwise
                ' the polylines would take on the arc values.
                eTr = CAD.AddLwPolyline(PP, 1, 11, True)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLwPolyline(PP, 12, 22, True)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(7, 3) = -CAD.RadiusInAusbuchtung(PP, 13, 7, ssR)
                eTr = CAD.AddArc(PP, 13, 7)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(14, 3) = -CAD.RadiusInAusbuchtung(PP, 6, 14, ssR)
                eTr = CAD.AddArc(PP, 6, 14)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLwPolyline(PP, 23, 33, True)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLwPolyline(PP, 34, 44, True)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                ' Rows 29 and 36 are rewritten only after polylines 23 to 33 and 34 to 44 have
                ' been drawn, for the same reason.
                PP(29, 3) = CAD.RadiusInAusbuchtung(PP, 35, 29, ssR)
                eTr = CAD.AddArc(PP, 35, 29)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(36, 3) = CAD.RadiusInAusbuchtung(PP, 28, 36, ssR)
                eTr = CAD.AddArc(PP, 28, 36)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                ' Each line joins a right outline point to its mirrored left point, drawing the
                ' visible edges that run across the axis.
                eTr = CAD.AddLine(PP, 1, 23, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLine(PP, 9, 31, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLine(PP, 8, 30, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLine(PP, 12, 34, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLine(PP, 21, 43, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLine(PP, 19, 41, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben

                If mM.CheckState = CheckState.Unchecked Then Exit Select
                Layer.NummerSeiteSetzen(5, "ME", False)
                CAD.AddLine(PP, 45, 46, 0, 0)                                        'Mittellinie einzeichnen

            Case 4
                Layer.NummerSeiteSetzen(8, "ME", False)
                CAD.AddHatch(PP, 1, 11, -1, -1, b6, 45, False, 0)
                CAD.AddHatch(PP, 12, 22, -1, -1, b6, 45, False, 0)
                CAD.AddHatch(PP, 23, 33, -1, -1, b6, 45, False, 0)
                CAD.AddHatch(PP, 34, 44, -1, -1, b6, 45, False, 0)
                Layer.NummerSeiteSetzen(1, "ME", False)
                eTr = CAD.AddLwPolyline(PP, 1, 11, True)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLwPolyline(PP, 12, 22, True)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(7, 3) = -CAD.RadiusInAusbuchtung(PP, 13, 7, ssR)
                eTr = CAD.AddArc(PP, 13, 7)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(14, 3) = -CAD.RadiusInAusbuchtung(PP, 6, 14, ssR)
                eTr = CAD.AddArc(PP, 6, 14)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLwPolyline(PP, 23, 33, True)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                eTr = CAD.AddLwPolyline(PP, 34, 44, True)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(29, 3) = CAD.RadiusInAusbuchtung(PP, 35, 29, ssR)
                eTr = CAD.AddArc(PP, 35, 29)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                PP(36, 3) = CAD.RadiusInAusbuchtung(PP, 28, 36, ssR)
                eTr = CAD.AddArc(PP, 28, 36)
                CAD.OBVAZA_TeileNrSchreiben(eTr, Nr, Bi, 0, 0, 0)                       'Teilenummer schreiben
                ' Case 4 repeats the case 3 outline. In place of the connecting lines, it draws
                ' the short lines to rows 67 to 74 and then the four dimension polylines.
                CAD.AddLine(PP, 30, 67, 0, 0)                                        'Hilfsline einzeichnen
                CAD.AddLine(PP, 71, 8, 0, 0)                                         'Hilfsline einzeichnen
                CAD.AddLine(PP, 34, 68, 0, 0)                                        'Hilfsline einzeichnen
                CAD.AddLine(PP, 72, 12, 0, 0)                                        'Hilfsline einzeichnen
                CAD.AddLine(PP, 43, 69, 0, 0)                                        'Hilfsline einzeichnen
                CAD.AddLine(PP, 73, 21, 0, 0)                                        'Hilfsline einzeichnen
                CAD.AddLine(PP, 41, 70, 0, 0)                                        'Hilfsline einzeichnen
                CAD.AddLine(PP, 74, 19, 0, 0)                                        'Hilfsline einzeichnen
                Layer.NummerSeiteSetzen(7, "ME", False)
                CAD.AddLwPolyline(PP, 47, 51, False)                                 'Masslinien einzeichnen
                CAD.AddLwPolyline(PP, 52, 56, False)                                 'Masslinien einzeichnen
                CAD.AddLwPolyline(PP, 57, 61, False)                                 'Masslinien einzeichnen
                CAD.AddLwPolyline(PP, 62, 66, False)                                 'Masslinien einzeichnen

                If mM.CheckState = CheckState.Unchecked Then Exit Select
                Layer.NummerSeiteSetzen(5, "ME", False)
                CAD.AddLine(PP, 45, 46, 0, 0)                                        'Mittellinie einzeichnen

            Case 5
                ' When vZ is checked, the solids go on layer 3.
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                ' Case 5 rewrites no column 3 values, so these regions use the values set when the
                ' table was built.
                eTr1 = CAD.AddRegion(PP, 1, 11)
                eTr1 = CAD.AddRevolvedSolid(eTr1, PP, 0, 88)                         'Körper erzeugen
                CAD.OBVAZA_TeileNrSchreiben(eTr1, Nr, Bi, 0, 0, 0)                      'Teilenummer schreiben
                eTr1 = CAD.RotateObjekt(eTr1, PP, 0, "X", Math.PI / 2)               'Objekt um X Achse um 90 Grad drehen
                eTr2 = CAD.AddRegion(PP, 12, 22)
                eTr2 = CAD.AddRevolvedSolid(eTr2, PP, 0, 88)                         'Körper erzeugen
                CAD.OBVAZA_TeileNrSchreiben(eTr2, Nr, Bi, 0, 0, 0)                      'Teilenummer schreiben
                eTr2 = CAD.RotateObjekt(eTr2, PP, 0, "X", Math.PI / 2)               'Objekt um X Achse um 90 Grad drehen
                ' When Ein3Dteil is checked, each new solid is united into eTr2. When it is
                ' unchecked, every solid stays separate.
                If Ein3Dteil.CheckState <> CheckState.Unchecked Then
                    eTr2 = CAD.Union3D(eTr1, eTr2)                                   'Körper vereinigen
                    CAD.OBVAZA_TeileNrSchreiben(eTr1, Nr, Bi, 0, 0, 0)                  'Teilenummer schreiben
                End If

                ' The rectangle from rows 83 to 87 is revolved the same way, giving a ring between
                ' the two bearing rings.
                eTr1 = CAD.AddRegion(PP, 83, 87)
                eTr1 = CAD.AddRevolvedSolid(eTr1, PP, 0, 88)                         'Körper erzeugen
                CAD.OBVAZA_TeileNrSchreiben(eTr1, Nr, Bi, 0, 0, 0)                      'Teilenummer schreiben
                eTr1 = CAD.RotateObjekt(eTr1, PP, 0, "X", Math.PI / 2)               'Objekt um X Achse um 90 Grad drehen
                If Ein3Dteil.CheckState <> CheckState.Unchecked Then
                    eTr2 = CAD.Union3D(eTr1, eTr2)                                   'Körper vereinigen
                    CAD.OBVAZA_TeileNrSchreiben(eTr1, Nr, Bi, 0, 0, 0)                  'Teilenummer schreiben
                End If
                Dim eP1 As Array
                Dim WiO As Double
                Dim ZaL, i As Short
                ' The sphere count and spacing are the same as the circles in case 2.
                ZaL = (PP(77, 3) * 2 * Math.PI) / (ssR * 3)
                WiO = (Math.PI * 2) / ZaL
                ' Rows 89 is placed at z0 - 1.5·b1, halfway between the rings and at the groove
                ' circle centre, with radius ssR.
                PP(89, 2) = PP(0, 2) - b1 - b1 / 2
                PP(89, 3) = ssR
                For i = 0 To ZaL - 1
                    ' The centre here is row 0 rather than row 77, but both have the same x and y,
                    ' so the positions match case 2.
                    eP1 = CAD.Polar(PP, 0, WiO * i, PP(77, 3))
                    PP(89, 0) = eP1(0)
                    PP(89, 1) = eP1(1)
                    eTr1 = CAD.AddSphere(PP, 89)
                    CAD.OBVAZA_TeileNrSchreiben(eTr1, Nr, Bi, 0, 0, 0)                  'Teilenummer schreiben
                    If Ein3Dteil.CheckState <> CheckState.Unchecked Then
                        eTr2 = CAD.Union3D(eTr1, eTr2)                               'Körper vereinigen
                        CAD.OBVAZA_TeileNrSchreiben(eTr1, Nr, Bi, 0, 0, 0)              'Teilenummer schreiben
                    End If
                Next i

                If mM.CheckState = CheckState.Unchecked Then Exit Select
                Layer.NummerSeiteSetzen(5, "ME", False)
                ' The z-direction centre line is drawn here because, in case 5, the ring axis is
                ' along z.
                eTr = CAD.AddLine(PP, 90, 91, 0, 0)
        End Select

        ' This runs for every Ansicht value, including an early Exit Select and values that match
        ' no case.
        With ProfDa
            .TeileNr = Nr                     'Teilenummer für Stückliste
            .Maß = Bi                         'Bestellangabe
        End With
        AxialrillenkugellagerZeichnen = ProfDa
    End Function
End Class
