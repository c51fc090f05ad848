' Draws a stepped, bored part of revolution into the CAD drawing in one of five views, using seven
' dimensions from a table row, and returns a part number string and size text. BundBuchseZeichnen
' reads the cells and builds a 40-row point table Mitte as offsets from the insertion point eP. It
' then passes row ranges of that table to the CAD helpers for polylines, lines, circles, hatches
' or a revolved solid, calling Layer.NummerSeiteSetzen before each group. Option Strict Off lets
' eP be indexed as a two-dimensional Array, lets CheckState values act as Booleans and lets the
' Object _PrüfenName be resolved at run time. FormVordergrund is separate and runs when the mouse
' moves over several form controls.
Option Strict Off
Imports Microsoft.Office.Interop

Imports System.Security.Cryptography

Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    Public Structure Datensatz
        Dim Normnamen As String
        Dim AnsichsNr As String
        Dim PosListe As Short
    End Structure
    Public Structure ListenWahl
        Dim Daten() As Datensatz
        Dim PosDatenSatz As Short
    End Structure


    Public Structure KreisDaten
        Dim X1 As Double
        Dim Y1 As Double
        Dim X2 As Double
        Dim Y2 As Double
        Dim Fehler As Boolean
    End Structure

    ''' <summary>
    ''' TeileNr and Maß are set for every Ansicht value, including values outside 1 to 5 that draw
    ''' nothing, and the other ProfDaten members keep their defaults. DaSa needs at least seven
    ''' cells in the order eB, eH, eg, eRA, eRF, eA, eS, and eP must accept eP(0, 0..2).
    ''' </summary>
    Private Function BundBuchseZeichnen(ByVal DaSa As DataGridViewCellCollection, ByVal Ansicht As Short,
                                        ByVal eP As Array) As Definitionen.ProfDaten

        Dim eB As Double
        Dim eH As Double
        Dim eg As Double
        Dim eRA As Double
        Dim eRF As Double
        Dim eA As Double
        Dim eS As Double
        Dim TNr As String
        Dim Maß As String
        Dim _PrüfenName As Object
        Dim B As Double
        Dim H As Double
        Dim g As Double
        ' Columns 0 to 2 hold x, y, z and column 3 a radius or arc value. Rows 1 to 13 trace the
        ' upper half section, 14 to 26 mirror it below the axis, 27 to 32 are centre-line ends, 33
        ' to 38 circles and 39 the revolve point.
        Dim Mitte(39, 3) As Double
        Dim SpMeL As Double
        Dim m As Double

        eB = Fu.StringInDouble(DaSa(0).Value)
        eH = Fu.StringInDouble(DaSa(1).Value)
        eg = Fu.StringInDouble(DaSa(2).Value)
        eRA = Fu.StringInDouble(DaSa(3).Value)
        eRF = Fu.StringInDouble(DaSa(4).Value)
        eA = Fu.StringInDouble(DaSa(5).Value)
        eS = Fu.StringInDouble(DaSa(6).Value)

        ' SpMeL is how far centre lines run past the part, and rows 27 to 32 add it to the outline
        ' extents.
        SpMeL = Reg.Lesen("Einstellungen", "MlÜs")
        TNr = "OBVAZA|002795V"
        ' Example: eB = 20, eH = 30, eRA = 15 gives "V20x30x15"; ToString follows the current
        ' culture, so a decimal value may contain a comma.
        Maß = "V" & eB.ToString & "x" & eH.ToString & "x" & eRA.ToString

        ' The diameters eB, eH and eg are halved into radii measured along y from the axis, while
        ' eA, eRF, eRA and eS are applied as lengths along negative x.
        B = eB / 2
        H = eH / 2
        g = eg / 2
        ' m is the hatch spacing in view 4: with eH = 30 and eB = 20, H = 15, B = 10 and m = (15 -
        ' 10) / 5 = 1.
        m = (H - B) / 5
        Mitte(0, 0) = eP(0, 0)
        Mitte(0, 1) = eP(0, 1)
        Mitte(0, 2) = eP(0, 2)

        ' Each corner is cut back by eA on both legs: the corner at (0, g) becomes row 2 at (0, g
        ' - eA) and row 3 at (-eA, g), so with eA = 1 and g = 12 these are (0, 11) and (-1, 12)
        ' relative to row 0.
        Mitte(1, 0) = Mitte(0, 0)
        Mitte(1, 1) = Mitte(0, 1) + B + eA
        Mitte(1, 2) = Mitte(0, 2)
        Mitte(2, 0) = Mitte(0, 0)
        Mitte(2, 1) = Mitte(0, 1) + g - eA
        Mitte(2, 2) = Mitte(0, 2)
        Mitte(3, 0) = Mitte(0, 0) - eA
        Mitte(3, 1) = Mitte(0, 1) + g
        Mitte(3, 2) = Mitte(0, 2)
        Mitte(4, 0) = Mitte(0, 0) - eRF + eA
        Mitte(4, 1) = Mitte(3, 1)
        Mitte(4, 2) = Mitte(0, 2)
        Mitte(5, 0) = Mitte(0, 0) - eRF
        Mitte(5, 1) = Mitte(2, 1)
        Mitte(5, 2) = Mitte(0, 2)
        Mitte(6, 0) = Mitte(5, 0)
        ' Row 6 lies eS beyond radius H; row 7 sits eS back in x at radius H, and
        ' RadiusInAusbuchtung derives the arc value from rows 6 and 7.
        Mitte(6, 1) = Mitte(0, 1) + H + eS
        Mitte(6, 2) = Mitte(0, 2)
        'Senkung
        Mitte(7, 0) = Mitte(6, 0) - eS
        Mitte(7, 1) = Mitte(6, 1) - eS
        Mitte(7, 2) = Mitte(0, 2)
        ' Negated here but not for row 20: the lower half follows the same row order mirrored, so
        ' its arc turns the other way and needs the opposite sign.
        Mitte(7, 3) = -CAD.RadiusInAusbuchtung(Mitte, 6, 7, eS)

        Mitte(8, 0) = Mitte(0, 0) - eRA + eA
        Mitte(8, 1) = Mitte(7, 1)
        Mitte(8, 2) = Mitte(0, 2)
        Mitte(9, 0) = Mitte(0, 0) - eRA
        Mitte(9, 1) = Mitte(0, 1) + H - eA
        Mitte(9, 2) = Mitte(0, 2)
        Mitte(10, 0) = Mitte(9, 0)
        Mitte(10, 1) = Mitte(1, 1)
        Mitte(10, 2) = Mitte(0, 2)
        Mitte(11, 0) = Mitte(8, 0)
        Mitte(11, 1) = Mitte(0, 1) + B
        Mitte(11, 2) = Mitte(0, 2)
        Mitte(12, 0) = Mitte(3, 0)
        Mitte(12, 1) = Mitte(11, 1)
        Mitte(12, 2) = Mitte(0, 2)
        ' Row 13 repeats row 1, so the range 1 to 13 ends where it starts; views 4 and 5 use this
        ' range as the full outline.
        Mitte(13, 0) = Mitte(1, 0)
        Mitte(13, 1) = Mitte(1, 1)
        Mitte(13, 2) = Mitte(1, 2)

        ' Rows 14 to 26 repeat rows 1 to 13 with the y offsets negated, most taking their x from
        ' the matching upper row.
        Mitte(14, 0) = Mitte(0, 0)
        Mitte(14, 1) = Mitte(0, 1) - B - eA
        Mitte(14, 2) = Mitte(0, 2)
        Mitte(15, 0) = Mitte(0, 0)
        Mitte(15, 1) = Mitte(0, 1) - g + eA
        Mitte(15, 2) = Mitte(0, 2)
        Mitte(16, 0) = Mitte(3, 0)
        Mitte(16, 1) = Mitte(0, 1) - g
        Mitte(16, 2) = Mitte(0, 2)
        Mitte(17, 0) = Mitte(4, 0)
        Mitte(17, 1) = Mitte(16, 1)
        Mitte(17, 2) = Mitte(0, 2)
        Mitte(18, 0) = Mitte(5, 0)
        Mitte(18, 1) = Mitte(15, 1)
        Mitte(18, 2) = Mitte(0, 2)
        Mitte(19, 0) = Mitte(18, 0)
        Mitte(19, 1) = Mitte(0, 1) - H - eS
        Mitte(19, 2) = Mitte(0, 2)
        Mitte(20, 0) = Mitte(7, 0)
        Mitte(20, 1) = Mitte(0, 1) - H
        Mitte(20, 2) = Mitte(0, 2)
        'Senkung
        Mitte(20, 3) = CAD.RadiusInAusbuchtung(Mitte, 19, 20, eS)

        Mitte(21, 0) = Mitte(8, 0)
        Mitte(21, 1) = Mitte(20, 1)
        Mitte(21, 2) = Mitte(0, 2)
        Mitte(22, 0) = Mitte(10, 0)
        Mitte(22, 1) = Mitte(21, 1) + eA
        Mitte(22, 2) = Mitte(0, 2)
        Mitte(23, 0) = Mitte(22, 0)
        Mitte(23, 1) = Mitte(14, 1)
        Mitte(23, 2) = Mitte(0, 2)

        Mitte(24, 0) = Mitte(11, 0)
        Mitte(24, 1) = Mitte(0, 1) - B
        Mitte(24, 2) = Mitte(0, 2)

        Mitte(25, 0) = Mitte(12, 0)
        Mitte(25, 1) = Mitte(24, 1)
        Mitte(25, 2) = Mitte(0, 2)
        Mitte(26, 0) = Mitte(14, 0)
        Mitte(26, 1) = Mitte(14, 1)
        Mitte(26, 2) = Mitte(14, 2)

        ' Rows 27 and 28 form the axial centre line, reaching SpMeL beyond x = -eRA and SpMeL
        ' beyond the insertion point.
        Mitte(27, 0) = Mitte(10, 0) - SpMeL
        Mitte(27, 1) = Mitte(0, 1)
        Mitte(27, 2) = Mitte(0, 2)
        Mitte(28, 0) = Mitte(0, 0) + SpMeL
        Mitte(28, 1) = Mitte(0, 1)
        Mitte(28, 2) = Mitte(0, 2)

        ' Rows 29 to 32 give the cross lines for the end views, each reaching g + SpMeL from the
        ' centre.
        Mitte(29, 0) = Mitte(0, 0) - g - SpMeL
        Mitte(29, 1) = Mitte(0, 1)
        Mitte(29, 2) = Mitte(0, 2)
        Mitte(30, 0) = Mitte(0, 0) + g + SpMeL
        Mitte(30, 1) = Mitte(0, 1)
        Mitte(30, 2) = Mitte(0, 2)
        Mitte(31, 0) = Mitte(0, 0)
        Mitte(31, 1) = Mitte(0, 1) + g + SpMeL
        Mitte(31, 2) = Mitte(0, 2)
        Mitte(32, 0) = Mitte(0, 0)
        Mitte(32, 1) = Mitte(0, 1) - g - SpMeL
        Mitte(32, 2) = Mitte(0, 2)

        ' Rows 33 to 38 all sit on the insertion point; only column 3 differs: g, g - eA, H, H -
        ' eA, B + eA and B, the same radii that occur in the profile.
        Mitte(33, 0) = Mitte(0, 0)
        Mitte(33, 1) = Mitte(0, 1)
        Mitte(33, 2) = Mitte(0, 2)
        Mitte(33, 3) = g
        Mitte(34, 0) = Mitte(0, 0)
        Mitte(34, 1) = Mitte(0, 1)
        Mitte(34, 2) = Mitte(0, 2)
        Mitte(34, 3) = g - eA
        Mitte(35, 0) = Mitte(0, 0)
        Mitte(35, 1) = Mitte(0, 1)
        Mitte(35, 2) = Mitte(0, 2)
        Mitte(35, 3) = H
        Mitte(36, 0) = Mitte(0, 0)
        Mitte(36, 1) = Mitte(0, 1)
        Mitte(36, 2) = Mitte(0, 2)
        Mitte(36, 3) = H - eA
        Mitte(37, 0) = Mitte(0, 0)
        Mitte(37, 1) = Mitte(0, 1)
        Mitte(37, 2) = Mitte(0, 2)
        Mitte(37, 3) = B + eA
        Mitte(38, 0) = Mitte(0, 0)
        Mitte(38, 1) = Mitte(0, 1)
        Mitte(38, 2) = Mitte(0, 2)
        Mitte(38, 3) = B

        ' Row 39 holds absolute values rather than offsets from row 0; view 5 passes rows 0 and 39
        ' to AddRevolvedSolid.
        Mitte(39, 0) = 1
        Mitte(39, 1) = 0
        Mitte(39, 2) = 0

        ' An Ansicht value outside 1 to 5 matches no case and adds nothing to the drawing.
        Select Case Ansicht
            Case 1
                Layer.NummerSeiteSetzen(3, "ME", False)
                CAD.AddLwPolyline(Mitte, 10, 13, False)
                CAD.AddLwPolyline(Mitte, 23, 26, False)
                CAD.AddLine(Mitte, 11, 24, 0, 0)
                CAD.AddLine(Mitte, 12, 25, 0, 0)

                If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ME", False)

                ' Each outline entity returned by the CAD helper is passed to
                ' OBVAZA_TeileNrSchreiben with TNr and Maß; the layer 3 lines above and the centre
                ' lines are not.
                _PrüfenName = CAD.AddLwPolyline(Mitte, 1, 10, False)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLwPolyline(Mitte, 14, 23, False)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLine(Mitte, 1, 14, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLine(Mitte, 3, 16, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLine(Mitte, 4, 17, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLine(Mitte, 8, 21, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLine(Mitte, 10, 23, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)

                ' CheckState acts as a Boolean here, so both Checked and Indeterminate add the
                ' centre line.
                If mM.CheckState Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(Mitte, 27, 28, 0, 0)
                End If
            Case 2
                ' No layer was set earlier in this view, so the choice is made in both directions:
                ' layer 3 when vZ is checked, otherwise layer 1.
                If vZ.CheckState Then Layer.NummerSeiteSetzen(3, "ME", False) Else Layer.NummerSeiteSetzen(1, "ME", False)
                _PrüfenName = CAD.AddCircle(Mitte, 33)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddCircle(Mitte, 34)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddCircle(Mitte, 35)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddCircle(Mitte, 36)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddCircle(Mitte, 37)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddCircle(Mitte, 38)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)

                If mM.CheckState Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(Mitte, 29, 30, 0, 0)
                    CAD.AddLine(Mitte, 31, 32, 0, 0)
                End If
            Case 3


                Layer.NummerSeiteSetzen(3, "ME", False)

                ' The circles of radius H and H - eA always go on layer 3 and carry no part
                ' number; only the four other circles are tagged.
                CAD.AddCircle(Mitte, 35)
                CAD.AddCircle(Mitte, 36)

                If vZ.CheckState Then Layer.NummerSeiteSetzen(3, "ME", False) Else Layer.NummerSeiteSetzen(1, "ME", False)

                _PrüfenName = CAD.AddCircle(Mitte, 33)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddCircle(Mitte, 34)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)

                _PrüfenName = CAD.AddCircle(Mitte, 37)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddCircle(Mitte, 38)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)

                If mM.CheckState Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(Mitte, 29, 30, 0, 0)
                    CAD.AddLine(Mitte, 31, 32, 0, 0)
                End If
            Case 4
                Layer.NummerSeiteSetzen(8, "ME", False)
                ' Both halves are hatched at 45 degrees with spacing m before their outlines are
                ' drawn on layer 1.
                CAD.AddHatch(Mitte, 1, 13, -1, -1, m, 45, False, 0)
                CAD.AddHatch(Mitte, 14, 26, -1, -1, m, 45, False, 0)

                Layer.NummerSeiteSetzen(1, "ME", False)

                ' Only the upper range gets the closed flag; its last row already equals its
                ' first, as row 26 does row 14.
                _PrüfenName = CAD.AddLwPolyline(Mitte, 1, 13, True)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLwPolyline(Mitte, 14, 26, False)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLine(Mitte, 1, 14, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLine(Mitte, 12, 25, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLine(Mitte, 11, 24, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                _PrüfenName = CAD.AddLine(Mitte, 10, 23, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)

                If mM.CheckState Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(Mitte, 27, 28, 0, 0)
                End If

            Case 5

                If vZ.CheckState Then Layer.NummerSeiteSetzen(3, "ME", False) Else Layer.NummerSeiteSetzen(1, "ME", False)
                ' Only the upper half section (rows 1 to 13) becomes a region, which is revolved
                ' using rows 0 and 39 to form the solid.
                _PrüfenName = CAD.AddRegion(Mitte, 1, 13)
                _PrüfenName = CAD.AddRevolvedSolid(_PrüfenName, Mitte, 0, 39)
                CAD.OBVAZA_TeileNrSchreiben(_PrüfenName, TNr, Maß, 0, 0, 0)
                ' The solid, and the centre line if drawn, are turned by 1.5 π (270 degrees) about
                ' Y through row 0, which keeps the two aligned.
                CAD.RotateObjekt(_PrüfenName, Mitte, 0, "Y", Math.PI * 1.5)


                If mM.CheckState Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    _PrüfenName = CAD.AddLine(Mitte, 27, 28, 0, 0)
                    _PrüfenName = CAD.RotateObjekt(_PrüfenName, Mitte, 0, "Y", Math.PI * 1.5)
                End If
        End Select

        ' Assigning to the function name fills the return value field by field, so no explicit
        ' Return is needed.
        BundBuchseZeichnen.TeileNr = TNr
        BundBuchseZeichnen.Maß = Maß

    End Function

    ''' <summary>
    ''' Runs on each mouse movement over the listed controls and passes this form to
    ''' Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.MouseMove, InfoBild.MouseMove, L.MouseMove, L2.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
End Class
