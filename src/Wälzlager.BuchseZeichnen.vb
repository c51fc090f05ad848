' Draws a chamfered bush with bore D, outside S, width B and chamfer f1 in one of four views: side
' outlines, four concentric circles, a hatched section, or a revolved solid. All geometry goes
' first into the point table p, and the drawing calls refer to its rows only by index, so the row
' layout ties the two halves together. NummerSeiteSetzen is called with a number before each group
' of entities. Each outline object is tagged with the part number and the size string, and both
' are also returned in ProfDaten.
Option Explicit On
Imports System.Math

Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the dimensions from the first four cells of DaSa and the overhang ü from the settings,
    ''' then builds p and draws for Ansicht 1 to 4. Any other Ansicht draws nothing but still
    ''' returns the part number and size.
    ''' </summary>
    Private Function BuchseZeichnen(DaSa As DataGridViewCellCollection,
                                     Ansicht As Short, eP As Array) As ProfDaten
        Dim TeileNr As String
        Dim Mass As String
        Dim oJ As Object
        Dim F, g, h, S, f1, B, D, ü As Double
        ' Columns 0 to 2 hold x, y and z for each row; column 3 is used only as a circle radius in
        ' rows 21 to 24.
        Dim p(29, 3) As Double
        Dim profD As ProfDaten

        D = StringInDouble(DaSa(0).Value)
        S = StringInDouble(DaSa(1).Value)
        B = StringInDouble(DaSa(2).Value)
        f1 = StringInDouble(DaSa(3).Value)
        ü = Reg.Lesen("Einstellungen", "MlÜs")

        TeileNr = "OBVAZA|002795J"
        ' Gives a size label such as J20x40x15 for D=20, S=40, B=15. ToString follows the current
        ' culture, so decimals appear with that culture's separator.
        Mass = "J" + D.ToString + "x" + S.ToString + "x" + B.ToString
        g = D / 2
        h = S / 2
        ' Hatch spacing is a fifth of the wall thickness, for example (20 - 10) / 5 = 2 for D=20,
        ' S=40.
        F = (h - g) / 5

        p(0, 0) = eP(0, 0)                          ' Koordinaten Einfügepunkt
        p(0, 1) = eP(0, 1)
        p(0, 2) = eP(0, 2)
        ' Rows 1 to 8 run round the upper half contour, cutting each corner by f1. With g=10,
        ' h=20, B=15, f1=1 and eP at the origin they are (0,11), (0,19), (-1,20), (-14,20),
        ' (-15,19), (-15,11), (-14,10), (-1,10).
        p(1, 0) = p(0, 0)                           ' Innenkonturpunkte
        p(1, 1) = p(0, 1) + g + f1
        p(1, 2) = p(0, 2)
        p(2, 0) = p(0, 0)
        p(2, 1) = p(0, 1) + h - f1
        p(2, 2) = p(0, 2)
        p(3, 0) = p(0, 0) - f1
        p(3, 1) = p(0, 1) + h
        p(3, 2) = p(0, 2)
        p(4, 0) = p(0, 0) - B + f1
        p(4, 1) = p(3, 1)
        p(4, 2) = p(0, 2)
        p(5, 0) = p(0, 0) - B
        p(5, 1) = p(2, 1)
        p(5, 2) = p(0, 2)
        p(6, 0) = p(5, 0)
        p(6, 1) = p(1, 1)
        p(6, 2) = p(0, 2)
        p(7, 0) = p(4, 0)                           ' 4. Seite
        p(7, 1) = p(0, 1) + g
        p(7, 2) = p(0, 2)
        p(8, 0) = p(3, 0)                           ' 5. Seite 
        p(8, 1) = p(7, 1)
        p(8, 2) = p(0, 2)
        ' Row 9 repeats row 1, so the range 1 to 9 forms a closed loop for the hatch and the
        ' region.
        p(9, 0) = p(1, 0)                           ' für Bestückungsliste
        p(9, 1) = p(1, 1)
        p(9, 2) = p(1, 2)
        ' Rows 10 to 17 mirror rows 1 to 8 about the line through eP, and row 18 repeats row 10 to
        ' close the lower loop.
        p(10, 0) = p(0, 0)
        p(10, 1) = p(0, 1) - g - f1
        p(10, 2) = p(0, 2)
        p(11, 0) = p(0, 0)
        p(11, 1) = p(0, 1) - h + f1
        p(11, 2) = p(0, 2)
        p(12, 0) = p(3, 0)
        p(12, 1) = p(0, 1) - h
        p(12, 2) = p(0, 2)
        p(13, 0) = p(4, 0)
        p(13, 1) = p(12, 1)
        p(13, 2) = p(0, 2)
        p(14, 0) = p(5, 0)
        p(14, 1) = p(11, 1)
        p(14, 2) = p(0, 2)
        p(15, 0) = p(14, 0)
        p(15, 1) = p(10, 1)
        p(15, 2) = p(0, 2)
        p(16, 0) = p(13, 0)
        p(16, 1) = p(0, 1) - g
        p(16, 2) = p(0, 2)
        p(17, 0) = p(12, 0)
        p(17, 1) = p(16, 1)
        p(17, 2) = p(0, 2)
        p(18, 0) = p(10, 0)
        p(18, 1) = p(10, 1)
        p(18, 2) = p(10, 2)
        ' Rows 19 and 20 span the axis from ü behind the back face to ü past the front face.
        p(19, 0) = p(6, 0) - ü
        p(19, 1) = p(0, 1)
        p(19, 2) = p(0, 2)
        p(20, 0) = p(0, 0) + ü
        p(20, 1) = p(0, 1)
        p(20, 2) = p(0, 2)
        p(21, 0) = p(0, 0)                          ' Kreisbögen für Ansicht 4 ..9
        p(21, 1) = p(0, 1)
        p(21, 2) = p(0, 2)
        ' Column 3 holds the radius: outer, outer chamfer, bore chamfer and bore.
        p(21, 3) = h
        p(22, 0) = p(0, 0)
        p(22, 1) = p(0, 1)
        p(22, 2) = p(0, 2)
        p(22, 3) = h - f1
        p(23, 0) = p(0, 0)
        p(23, 1) = p(0, 1)
        p(23, 2) = p(0, 2)
        p(23, 3) = g + f1
        p(24, 0) = p(0, 0)
        p(24, 1) = p(0, 1)
        p(24, 2) = p(0, 2)
        p(24, 3) = g
        p(25, 0) = p(0, 0) - h - ü               ' Mittellinien ..1),..8)
        p(25, 1) = p(0, 1)
        p(25, 2) = p(0, 2)
        p(26, 0) = p(0, 0) + h + ü
        p(26, 1) = p(0, 1)
        p(26, 2) = p(0, 2)
        p(27, 0) = p(0, 0)
        p(27, 1) = p(0, 1) + h + ü
        p(27, 2) = p(0, 2)
        p(28, 0) = p(0, 0)
        p(28, 1) = p(0, 1) - h - ü
        p(28, 2) = p(0, 2)
        ' Row 29 is the unit x direction, passed together with row 0 to the revolve in view 4.
        p(29, 0) = 1
        p(29, 1) = 0
        p(29, 2) = 0

        Select Case Ansicht
            Case 1
                NummerSeiteSetzen(3, "ME", False)
                AddLwPolyline(p, 6, 9, False)
                AddLwPolyline(p, 15, 18, False)
                AddLine(p, 7, 16, 0, 0)
                AddLine(p, 8, 17, 0, 0)
                If vZ.CheckState = CheckState.Unchecked Then NummerSeiteSetzen(1, "ME", False)
                oJ = AddLwPolyline(p, 1, 6, False)
                ' Every outline object is tagged with the part number and size, but center lines
                ' are not.
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddLwPolyline(p, 10, 15, False)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddLine(p, 1, 10, 0, 0)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddLine(p, 6, 15, 0, 0)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                ' Used as a condition, CheckState is true for both Checked and Indeterminate.
                If mM.CheckState Then
                    NummerSeiteSetzen(5, "ME", False)
                    AddLine(p, 19, 20, 0, 0)
                End If

            Case 2
                If vZ.CheckState Then
                    NummerSeiteSetzen(3, "ME", False)
                Else
                    NummerSeiteSetzen(1, "ME", False)
                End If
                oJ = AddCircle(p, 21)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddCircle(p, 22)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddCircle(p, 23)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddCircle(p, 24)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                If mM.CheckState Then
                    NummerSeiteSetzen(5, "ME", False)
                    AddLine(p, 25, 26, 0, 0)              ' Mittelliie -
                    AddLine(p, 27, 28, 0, 0)              ' Mittelliie |
                End If

            Case 3
                ' Both loops are hatched at 45 degrees with spacing F before their outlines are
                ' drawn over them.
                NummerSeiteSetzen(8, "ME", False)
                ' Schraffur über gesamte Kontur 
                AddHatch(p, 1, 9, -1, -1, CSng(F), 45, False, 0)
                ' Schraffur über Absatzflächen
                AddHatch(p, 10, 18, -1, -1, CSng(F), 45, False, 0)
                NummerSeiteSetzen(1, "ME", False)
                '                        ' Plattenumrisse
                oJ = AddLwPolyline(p, 1, 9, True)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddLwPolyline(p, 10, 18, False)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                '      ' Flächendifferenz
                oJ = AddLine(p, 1, 10, 0, 0)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddLine(p, 7, 16, 0, 0)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddLine(p, 6, 15, 0, 0)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                oJ = AddLine(p, 8, 17, 0, 0)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                If mM.CheckState Then
                    NummerSeiteSetzen(5, "ME", False)
                    AddLine(p, 19, 20, 0, 0)
                End If
            Case 4
                If vZ.CheckState Then
                    NummerSeiteSetzen(3, "ME", False)
                Else
                    NummerSeiteSetzen(1, "ME", False)
                End If
                ' The closed upper contour 1 to 9 becomes a region, which is revolved about the
                ' line through row 0 along x. The solid is then turned 3π/2 about Y at row 0.
                oJ = AddRegion(p, 1, 9) '                  ' Flächen erzeugen
                oJ = AddRevolvedSolid(oJ, p, 0, 29)
                OBVAZA_TeileNrSchreiben(oJ, TeileNr, Mass, 0, 0, 0)
                CAD.RotateObjekt(oJ, p, 0, "Y", 3 * PI / 2)
                If mM.CheckState Then
                    NummerSeiteSetzen(5, "ME", False)
                    oJ = AddLine(p, 19, 20, 0, 0)
                    ' The center line gets the same rotation so it stays on the solid's axis.
                    oJ = CAD.RotateObjekt(oJ, p, 0, "Y", 3 * PI / 2)
                End If
        End Select

        ' Only TeileNr and Maß are filled; every other ProfDaten member keeps its default.
        With profD
            .TeileNr = TeileNr
            .Maß = Mass
        End With

        Return profD
    End Function

End Class
