' Computes a point table for a rotationally symmetric profile from one grid row of dimensions and
' an insertion point, then draws it in the CAD drawing in one of six forms chosen by Ansicht:
' plain outlines, rings of circles, hatched sections with extra outlines, or revolved 3D solids.
' Points are built in dependency order: most rows are offsets from row 0 or from earlier rows,
' some come from CAD.Inters and CAD.Polar, and later blocks copy earlier rows with y negated to
' form the second half. The form check boxes vZ, mM and Ein3Dteil choose layers, centre lines and
' whether solids are united into one. Most drawn entities are tagged with a fixed part number and
' a size text built from the row, and those two strings are returned.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Office.Interop
Imports System.Management
Imports System.Math

Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads nineteen cells of one grid row, fills the point table O relative to eP(0, ·) and draws
    ''' the variant chosen by Ansicht (1 to 6). Any other Ansicht draws nothing but still returns
    ''' the part number and size text. If any step throws, the empty Catch ends drawing at that
    ''' point and entities already added stay in the drawing. The returned ProfDaten then has
    ''' TeileNr and Maß unset, because they are assigned only after the Select.
    ''' </summary>
    Private Function KegelrollenlagerZeichnen(ByVal DaSa As DataGridViewCellCollection, Ansicht As Short, eP As Array) As Definitionen.ProfDaten
        Dim a As New Definitionen.ProfDaten

        Try
            Dim el As Object
            Dim ob As Object
            Dim TeileNr As String
            Dim Maß As String
            Dim Bez As String
            Dim r As Double
            Dim SW As Double
            Dim B As Double
            Dim B1 As Double
            Dim B2 As Double
            Dim b3, b4 As Double
            Dim c As Double
            Dim c1 As Double
            Dim c2 As Double
            Dim c3 As Double
            Dim d As Double
            Dim d1 As Double
            Dim d2 As Double
            Dim d5 As Double
            Dim D3 As Double
            Dim D4 As Double
            Dim Rundung As Double
            Dim ra As Double
            Dim ri As Double
            Dim f As Double
            Dim dM As Double
            Dim phi As Double
            Dim alpha As Double
            Dim alpha1 As Double
            Dim alpha2 As Double
            Dim fase As Double
            Dim Polyline As Array
            ' Point table: each row holds x, y, z and a fourth value, and every CAD call names
            ' rows by index, so moving a row means changing every call that names it. Column 2 of
            ' every filled row is copied from row 0, which keeps the profile in the plane of the
            ' insertion point. Row 104 is the highest row used, which fixes the upper bound.
            Dim O(0 To 104, 0 To 3) As Double
            Dim copyRegion As Object

            ' Cell order is fixed: cell 0 is the designation text and cells 1 to 18 are numbers in
            ' the order of the assignments below. If cell 0 holds Nothing, ToString throws and the
            ' Catch returns an empty result.
            Bez = DaSa(0).Value.ToString
            SW = Fu.StringInDouble(DaSa(1).Value)
            B = Fu.StringInDouble(DaSa(2).Value)
            r = Fu.StringInDouble(DaSa(3).Value)
            ra = Fu.StringInDouble(DaSa(4).Value)
            ri = Fu.StringInDouble(DaSa(5).Value)
            B1 = Fu.StringInDouble(DaSa(6).Value)
            B2 = Fu.StringInDouble(DaSa(7).Value)
            b3 = Fu.StringInDouble(DaSa(8).Value)
            b4 = Fu.StringInDouble(DaSa(9).Value)
            c = Fu.StringInDouble(DaSa(10).Value)
            c1 = Fu.StringInDouble(DaSa(11).Value)
            c2 = Fu.StringInDouble(DaSa(12).Value)
            c3 = Fu.StringInDouble(DaSa(13).Value)
            d = Fu.StringInDouble(DaSa(14).Value)
            d5 = Fu.StringInDouble(DaSa(15).Value)
            D3 = Fu.StringInDouble(DaSa(16).Value)
            D4 = Fu.StringInDouble(DaSa(17).Value)
            Rundung = Fu.StringInDouble(DaSa(18).Value)

            ' fase is used only as the hatch argument in Cases 4 and 5. f and d2 (= 2f) size the
            ' small steps and arcs of the profile, and d1 is the x offset of rows 2 and 10 from
            ' row 0. Example: b3 = 3 gives f = 1 and d2 = 2.
            fase = r / 6
            f = b3 / 3
            d1 = r - B1
            d2 = f + f
            ' Both branches use the same formula, and the Else branch takes another 0.2 rad off
            ' when b4 is not below r. Example: b4 = 10, r = 20, ri = 8, SW = 40 gives 20 - 8 + 4 =
            ' 16, then (10 - 16) / 20 = -0.3, so alpha1 ≈ 1.2708. With b4 = 25 the same inputs
            ' give 0.45 + π/2 - 0.2 ≈ 1.8208.
            If b4 < r Then
                alpha1 = (b4 - (r - ri + ri / 2)) / (SW / 2) + (PI / 2)           ' Winkel Ansatz Außering
            Else
                alpha1 = (b4 - (r - ri + ri / 2)) / (SW / 2) + (PI / 2)
                alpha1 = alpha1 - 0.2
            End If
            ' alpha2 takes the π/2 back off alpha1 and adds Fu.GradInBogenmass(4), and alpha
            ' subtracts Fu.GradInBogenmass(8) from alpha2. alpha1 is the direction of the flank
            ' lines and the 27–28 line, alpha2 is used from rows 8 and 1, and alpha is used from
            ' rows 19 and 17.
            alpha2 = alpha1 - (PI / 2) + Fu.GradInBogenmass(4)
            alpha = alpha2 - Fu.GradInBogenmass(8)
            ' dM is an overhang length: the centre lines run dM past the outline (rows 25, 26 and
            ' 57 to 60), and rows 27 and 28 stand dM off rows 97 and 98.
            dM = Reg.Lesen("Einstellungen", "MlÜs")

            ' The part number is the same for every size; it is attached to each tagged entity and
            ' returned in a.TeileNr.
            TeileNr = "OBVAZA|000335"
            ' Example: Bez " 30206 ", SW 30, B 62 and r 17.25 give "30206 (30x62x17.25)".
            ' Double.ToString follows the current culture, so the decimal separator may be a
            ' comma.
            Maß = Bez.Trim & " (" & SW.ToString & "x" & B.ToString & "x" & r.ToString & ")"

            ' Row 0 is the insertion point taken from eP, and every other row is derived from it
            ' or from earlier rows. The later mirror blocks negate absolute y, so they reflect
            ' about the line y = 0 and not about a line through O(0, 1).
            O(0, 0) = eP(0, 0)
            O(0, 1) = eP(0, 1)
            O(0, 2) = eP(0, 2)

            O(2, 0) = O(0, 0) - d1
            O(2, 1) = O(0, 1) + B / 2 - f
            O(2, 2) = O(0, 2)

            O(3, 0) = O(2, 0) - f
            O(3, 1) = O(2, 1) + f
            O(3, 2) = O(0, 2)
            ' Column 3 of rows 3, 5, 7, 12, 14, 16 and 18 is filled from CAD.RadiusInAusbuchtung
            ' with the previous row, the current row and a size. The sign is flipped for rows 12
            ' to 18, and flipped again in every mirrored copy.
            O(3, 3) = CAD.RadiusInAusbuchtung(O, 2, 3, f)

            O(4, 0) = O(2, 0) - B1 + b3
            O(4, 1) = O(3, 1)
            O(4, 2) = O(0, 2)

            O(5, 0) = O(4, 0) - b3
            O(5, 1) = O(4, 1) - b3
            O(5, 2) = O(0, 2)
            O(5, 3) = CAD.RadiusInAusbuchtung(O, 4, 5, b3)

            ' Row 8 lies at the x of row 2, d2 below row 3. Row 9 repeats row 2, so the chain 2..9
            ' used by the region and the hatch ends where it starts.
            O(8, 0) = O(2, 0)
            O(8, 1) = O(3, 1) - d2
            O(8, 2) = O(0, 2)

            O(9, 0) = O(2, 0)
            O(9, 1) = O(2, 1)
            O(9, 2) = O(2, 2)

            ' Row 1 is where a line through row 8 at alpha2 meets a line through row 5 at 3π/2, so
            ' rows 5 and 8 must be set before this call. Elements 0 and 1 of the returned array
            ' become x and y. Rows 6 and 7 are derived from row 1, so they come after it.
            Polyline = CAD.Inters(O, 8, Nothing, alpha2, 5, Nothing, PI / 2 * 3, 3)

            O(1, 0) = CDbl(Polyline(0))
            O(1, 1) = CDbl(Polyline(1))
            O(1, 2) = O(0, 2)

            O(6, 0) = O(1, 0)
            O(6, 1) = O(1, 1) + f
            O(6, 2) = O(0, 2)

            ' Row 7 is CAD.Polar from row 1 at alpha2 over the distance f. Its column 3 needs both
            ' rows 6 and 7, so it is computed last.
            Polyline = CAD.Polar(O, 1, alpha2, f)

            O(7, 0) = CDbl(Polyline(0))
            O(7, 1) = CDbl(Polyline(1))
            O(7, 2) = O(0, 2)

            O(7, 3) = CAD.RadiusInAusbuchtung(O, 6, 7, f)

            ' Käfig
            O(10, 0) = O(0, 0) - d1
            ' Rows 10 to 16 run from x = O(0,0) - d1 at half ra above row 0, through steps of f
            ' and B2, up to SW/2. Each column 3 value depends on the row before it, so these rows
            ' are filled in this order.
            O(10, 1) = O(0, 1) + (ra / 2)
            O(10, 2) = O(0, 2)

            O(11, 0) = O(0, 0) - f
            O(11, 1) = O(10, 1)
            O(11, 2) = O(0, 2)

            O(12, 0) = O(0, 0)
            O(12, 1) = O(11, 1) - f
            O(12, 2) = O(0, 2)
            O(12, 3) = -CAD.RadiusInAusbuchtung(O, 11, 12, f)

            O(13, 0) = O(12, 0)
            O(13, 1) = O(0, 1) + (SW / 2) + B2
            O(13, 2) = O(0, 2)

            O(14, 0) = O(0, 0) - B2
            O(14, 1) = O(0, 1) + (SW / 2)
            O(14, 2) = O(0, 2)

            O(14, 3) = -CAD.RadiusInAusbuchtung(O, 13, 14, B2)

            ' Rows 15 and 16 step f in x and f in y from row 14, ending at x = O(0,0) - ri. Row 16
            ' is the start of the vertical line used to find row 17.
            O(15, 0) = O(0, 0) - ri + f
            O(15, 1) = O(14, 1)
            O(15, 2) = O(0, 2)

            O(16, 0) = O(0, 0) - ri
            O(16, 1) = O(15, 1) + f
            O(16, 2) = O(0, 2)
            O(16, 3) = -CAD.RadiusInAusbuchtung(O, 15, 16, f)

            ' Innenkerbe Kegelrollen
            O(19, 0) = O(10, 0)
            ' Row 19 must exist before the next call: row 17 is where a vertical line (π/2)
            ' through row 16 meets a line through row 19 at angle alpha. Row 18 then lies B2 along
            ' alpha from row 17.
            O(19, 1) = O(10, 1) - d2
            O(19, 2) = O(0, 2)

            Polyline = CAD.Inters(O, 16, Nothing, PI / 2, 19, Nothing, alpha, 3)
            O(17, 0) = Polyline(0)
            O(17, 1) = Polyline(1)
            O(17, 2) = O(0, 2)

            Polyline = CAD.Polar(O, 17, alpha, B2)

            O(18, 0) = CDbl(Polyline(0))
            O(18, 1) = CDbl(Polyline(1))
            O(18, 2) = O(0, 2)

            O(18, 3) = -CAD.RadiusInAusbuchtung(O, 17, 18, B2 / 1.5)
            ' Row 20 repeats row 10 and closes the chain 10..20 used by the region and the hatch.
            O(20, 0) = O(10, 0)
            O(20, 1) = O(10, 1)
            O(20, 2) = O(10, 2)

            ' Row 21 is where a line through row 19 at alpha1 meets the line given by rows 7 and
            ' 8; two row indices are passed here instead of an angle.
            Polyline = CAD.Inters(O, 19, Nothing, alpha1, 7, 8, Nothing, 3)
            O(21, 0) = CDbl(Polyline(0))
            O(21, 1) = CDbl(Polyline(1))
            O(21, 2) = O(0, 2)

            ' Row 22 is first looked up from row 18 with a last argument of 0. If the result is
            ' empty (Length 0), row 18 is moved to 3·B2 along alpha from row 17 and its column 3
            ' gets a fixed value in place of the one set above. The lookup is then repeated with a
            ' last argument of 3, as for row 21.
            Polyline = CAD.Inters(O, 18, Nothing, alpha1, 7, 8, Nothing, 0)
            If Polyline.Length = 0 Then
                Polyline = CAD.Polar(O, 17, alpha, B2 * 3)
                O(18, 0) = CDbl(Polyline(0))
                O(18, 1) = CDbl(Polyline(1))
                O(18, 2) = O(0, 2)
                O(18, 3) = -0.26126657

                Polyline = CAD.Inters(O, 18, Nothing, alpha1, 7, 8, Nothing, 3)
                O(22, 0) = CDbl(Polyline(0))
                O(22, 1) = CDbl(Polyline(1))
                O(22, 2) = O(0, 2)
            Else
                O(22, 0) = CDbl(Polyline(0))
                O(22, 1) = CDbl(Polyline(1))
                O(22, 2) = O(0, 2)
            End If


            O(23, 0) = O(22, 0)
            O(23, 1) = -O(22, 1)
            O(23, 2) = O(22, 2)

            O(24, 0) = O(21, 0)
            O(24, 1) = -O(21, 1)
            O(24, 2) = O(21, 2)

            ' Mittellinie
            O(25, 0) = O(0, 0) - r - dM
            ' The horizontal centre line runs at the height of row 0, from r + dM left of it to dM
            ' right of it.
            O(25, 1) = O(0, 1)
            O(25, 2) = O(0, 2)

            O(26, 0) = O(0, 0) + dM
            O(26, 1) = O(0, 1)
            O(26, 2) = O(0, 2)

            ' Bezugskreis Innen
            Polyline = CAD.Polar(O, 18, alpha1, CAD.Distance(O, 18, 22) / 2)
            ' Row 97 lies along alpha1 from row 18, at half the distance from row 18 to row 22,
            ' and row 27 stands dM off it at alpha1 + π/2. Row 98 and row 28 are built the same
            ' way from row 19 toward row 21, offset at alpha1 − π/2, so the 27–28 line crosses
            ' both flanks.
            O(97, 0) = CDbl(Polyline(0))
            O(97, 1) = CDbl(Polyline(1))
            O(97, 2) = O(0, 2)

            Polyline = CAD.Polar(O, 97, alpha1 + (PI / 2), dM)
            O(27, 0) = CDbl(Polyline(0))
            O(27, 1) = CDbl(Polyline(1))
            O(27, 2) = O(0, 2)

            ' Bezugskreis Außen
            Polyline = CAD.Polar(O, 19, alpha1, CAD.Distance(O, 19, 21) / 2)
            O(98, 0) = CDbl(Polyline(0))
            O(98, 1) = CDbl(Polyline(1))
            O(98, 2) = O(0, 2)

            Polyline = CAD.Polar(O, 98, alpha1 - (PI / 2), dM)
            O(28, 0) = CDbl(Polyline(0))
            O(28, 1) = CDbl(Polyline(1))
            O(28, 2) = O(0, 2)

            ' Mittellinie Innen > Außen
            O(29, 0) = O(27, 0)
            ' Rows 29 and 30 copy the 27–28 line to the negated-y side. All views that draw centre
            ' lines draw 29–30 together with 27–28, except Case 6.
            O(29, 1) = -O(27, 1)
            O(29, 2) = O(0, 2)

            O(30, 0) = O(28, 0)
            O(30, 1) = -O(28, 1)
            O(30, 2) = O(0, 2)

            ' Row 31 is not a point but a direction (1, 0, 0), passed with row 0 to
            ' AddRevolvedSolid in Case 6. Case 6 overwrites it with the 27 − 28 difference after
            ' the first three solids, so those three must stay before that assignment.
            O(31, 0) = 1
            O(31, 1) = 0
            O(31, 2) = 0

            ' Innere Kerbe, R2
            O(32, 0) = O(2, 0)
            ' Rows 32 to 38 repeat rows 2 to 8 with y negated, and column 3 is negated wherever
            ' the source row has one.
            O(32, 1) = -O(2, 1)
            O(32, 2) = O(2, 2)

            O(33, 0) = O(3, 0)
            O(33, 1) = -O(3, 1)
            O(33, 2) = O(3, 2)
            O(33, 3) = -O(3, 3)

            O(34, 0) = O(4, 0)
            O(34, 1) = -O(4, 1)
            O(34, 2) = O(4, 2)

            O(35, 0) = O(5, 0)
            O(35, 1) = -O(5, 1)
            O(35, 2) = O(5, 2)
            O(35, 3) = -O(5, 3)

            O(36, 0) = O(6, 0)
            O(36, 1) = -O(6, 1)
            O(36, 2) = O(6, 2)

            O(37, 0) = O(7, 0)
            O(37, 1) = -O(7, 1)
            O(37, 2) = O(7, 2)
            O(37, 3) = -O(7, 3)

            O(38, 0) = O(8, 0)
            O(38, 1) = -O(8, 1)
            O(38, 2) = O(8, 2)

            ' Äußere Kerbe, R1
            O(39, 0) = O(32, 0)
            ' Row 39 closes the chain 32..39 the same way row 9 closes 2..9. Rows 40 to 49 repeat
            ' rows 10 to 19 with y and column 3 negated, and row 50 closes 40..50.
            O(39, 1) = O(32, 1)
            O(39, 2) = O(32, 2)

            O(40, 0) = O(10, 0)
            O(40, 1) = -O(10, 1)
            O(40, 2) = O(10, 2)

            O(41, 0) = O(11, 0)
            O(41, 1) = -O(11, 1)
            O(41, 2) = O(11, 2)

            O(42, 0) = O(12, 0)
            O(42, 1) = -O(12, 1)
            O(42, 2) = O(12, 2)
            O(42, 3) = -O(12, 3)

            O(43, 0) = O(13, 0)
            O(43, 1) = -O(13, 1)
            O(43, 2) = O(13, 2)

            O(44, 0) = O(14, 0)
            O(44, 1) = -O(14, 1)
            O(44, 2) = O(14, 2)
            O(44, 3) = -O(14, 3)

            O(45, 0) = O(15, 0)
            O(45, 1) = -O(15, 1)
            O(45, 2) = O(15, 2)

            O(46, 0) = O(16, 0)
            O(46, 1) = -O(16, 1)
            O(46, 2) = O(16, 2)
            O(46, 3) = -O(16, 3)

            O(47, 0) = O(17, 0)
            O(47, 1) = -O(17, 1)
            O(47, 2) = O(17, 2)

            O(48, 0) = O(18, 0)
            O(48, 1) = -O(18, 1)
            O(48, 2) = O(18, 2)
            O(48, 3) = -O(18, 3)

            O(49, 0) = O(19, 0)
            O(49, 1) = -O(19, 1)
            O(49, 2) = O(19, 2)

            ' Zylinder
            O(50, 0) = O(40, 0)
            O(50, 1) = O(40, 1)
            O(50, 2) = O(40, 2)

            ' Rows 51 to 72 and their copies 73 to 94 are drawn only by Case 5's layer 7
            ' polylines. Cases 2 and 3 overwrite rows 53 to 60, 82 and 83 for their own circles
            ' and lines, which does not affect Case 5 because it is a separate branch.
            O(51, 0) = O(0, 0) + (2 * r)
            O(51, 1) = O(0, 1) + c1 / 2
            O(51, 2) = O(0, 2)

            O(52, 0) = O(0, 0)
            O(52, 1) = O(51, 1)
            O(52, 2) = O(0, 2)

            ' Mittelloch
            O(53, 0) = O(0, 0)
            O(53, 1) = O(0, 1) + (SW / 2) + D4
            O(53, 2) = O(0, 2)

            O(54, 0) = O(0, 0) - D4
            O(54, 1) = O(0, 1) + (SW / 2)
            O(54, 2) = O(0, 2)
            O(54, 3) = -0.41421356              '-22.5grad   

            ' Mittelzylinder
            O(55, 0) = O(0, 0) - (3 * r)
            O(55, 1) = O(54, 1)
            O(55, 2) = O(0, 2)

            O(56, 0) = O(55, 0)
            O(56, 1) = O(0, 1) + c / 2
            O(56, 2) = O(0, 2)

            O(57, 0) = O(17, 0)
            O(57, 1) = O(56, 1)
            O(57, 2) = O(0, 2)

            O(58, 0) = O(57, 0)
            O(58, 1) = O(55, 1)
            O(58, 2) = O(0, 2)

            ' Platz Sprengring
            O(59, 0) = O(55, 0)
            ' Row 59 lies twice Rundung below c2/2, and rows 60 to 65 step through the corners
            ' with Rundung-sized offsets. Row 62 is assigned before row 61 because row 61 takes
            ' its y from row 62.
            O(59, 1) = O(0, 1) + c2 / 2 - Rundung - Rundung
            O(59, 2) = O(0, 2)

            O(60, 0) = O(5, 0) - d5
            O(60, 1) = O(59, 1)
            O(60, 2) = O(0, 2)

            O(62, 0) = O(60, 0) + Rundung
            O(62, 1) = O(0, 1) + c2 / 2
            O(62, 2) = O(0, 2)
            ' 0.41421356 is tan(22.5°), matching the comments. Rows 54, 62 and 65 use the negative
            ' value and row 70 the positive value, and their mirrored rows flip the sign again.
            O(62, 3) = -0.41421356       ' -22,5 Grad

            O(61, 0) = O(60, 0)
            O(61, 1) = O(62, 1) - Rundung
            O(61, 2) = O(0, 2)

            O(63, 0) = O(5, 0)
            O(63, 1) = O(62, 1)
            O(63, 2) = O(0, 2)

            O(64, 0) = O(63, 0)
            O(64, 1) = O(0, 1) + B / 2 - Rundung
            O(64, 2) = O(0, 2)

            O(65, 0) = O(64, 0) + Rundung
            O(65, 1) = O(0, 1) + B / 2
            O(65, 2) = O(0, 2)
            O(65, 3) = -0.41421356      ' -22,5Grad

            ' Profil Sprengring
            O(66, 0) = O(0, 0) + (2 * r)
            O(66, 1) = O(65, 1)
            O(66, 2) = O(0, 2)

            O(67, 0) = O(66, 0)
            O(67, 1) = O(0, 1) + d / 2 - Rundung - Rundung
            O(67, 2) = O(0, 2)

            ' Row 68 lies D3 right of row 8. Row 70 is assigned before row 69 because row 69 takes
            ' its y from row 70. Row 72 ends the chain at the x of row 71 and the y of row 3.
            O(68, 0) = O(8, 0) + D3
            O(68, 1) = O(67, 1)
            O(68, 2) = O(0, 2)

            O(71, 0) = O(8, 0)
            O(71, 1) = O(0, 1) + d / 2
            O(71, 2) = O(0, 2)

            O(70, 0) = O(71, 0) + D3 - Rundung
            O(70, 1) = O(71, 1)
            O(70, 2) = O(0, 2)
            O(70, 3) = 0.41421356     ' 22,5Grad

            O(69, 0) = O(68, 0)
            O(69, 1) = O(70, 1) - Rundung
            O(69, 2) = O(0, 2)

            O(72, 0) = O(71, 0)
            O(72, 1) = O(3, 1)
            O(72, 2) = O(0, 2)

            ' Spiegeln Kegel
            O(73, 0) = O(51, 0)
            ' Rows 73 to 94 repeat rows 51 to 72 with y negated, and column 3 is negated where the
            ' source row has one; they form the second half drawn in Case 5.
            O(73, 1) = -O(51, 1)
            O(73, 2) = O(51, 2)

            O(74, 0) = O(52, 0)
            O(74, 1) = -O(52, 1)
            O(74, 2) = O(52, 2)

            O(75, 0) = O(53, 0)
            O(75, 1) = -O(53, 1)
            O(75, 2) = O(53, 2)

            O(76, 0) = O(54, 0)
            O(76, 1) = -O(54, 1)
            O(76, 2) = O(54, 2)
            O(76, 3) = -O(54, 3)

            O(77, 0) = O(55, 0)
            O(77, 1) = -O(55, 1)
            O(77, 2) = O(55, 2)

            O(78, 0) = O(56, 0)
            O(78, 1) = -O(56, 1)
            O(78, 2) = O(56, 2)

            O(79, 0) = O(57, 0)
            O(79, 1) = -O(57, 1)
            O(79, 2) = O(57, 2)

            O(80, 0) = O(58, 0)
            O(80, 1) = -O(58, 1)
            O(80, 2) = O(58, 2)

            O(81, 0) = O(59, 0)
            O(81, 1) = -O(59, 1)
            O(81, 2) = O(59, 2)

            O(82, 0) = O(60, 0)
            O(82, 1) = -O(60, 1)
            O(82, 2) = O(60, 2)

            O(83, 0) = O(61, 0)
            O(83, 1) = -O(61, 1)
            O(83, 2) = O(61, 2)

            O(84, 0) = O(62, 0)
            O(84, 1) = -O(62, 1)
            O(84, 2) = O(62, 2)
            O(84, 3) = -O(62, 3)

            O(85, 0) = O(63, 0)
            O(85, 1) = -O(63, 1)
            O(85, 2) = O(63, 2)


            O(86, 0) = O(64, 0)
            O(86, 1) = -O(64, 1)
            O(86, 2) = O(64, 2)

            O(87, 0) = O(65, 0)
            O(87, 1) = -O(65, 1)
            O(87, 2) = O(65, 2)
            O(87, 3) = -O(65, 3)

            O(88, 0) = O(66, 0)
            O(88, 1) = -O(66, 1)
            O(88, 2) = O(66, 2)

            O(89, 0) = O(67, 0)
            O(89, 1) = -O(67, 1)
            O(89, 2) = O(67, 2)

            O(90, 0) = O(68, 0)
            O(90, 1) = -O(68, 1)
            O(90, 2) = O(68, 2)

            O(91, 0) = O(69, 0)
            O(91, 1) = -O(69, 1)
            O(91, 2) = O(69, 2)
            O(91, 3) = -O(69, 3)

            O(92, 0) = O(70, 0)
            O(92, 1) = -O(70, 1)
            O(92, 2) = O(70, 2)
            O(92, 3) = -O(70, 3)

            O(93, 0) = O(71, 0)
            O(93, 1) = -O(71, 1)
            O(93, 2) = O(71, 2)

            O(94, 0) = O(72, 0)
            O(94, 1) = -O(72, 1)
            O(94, 2) = O(72, 2)

            ' Fasen
            O(95, 0) = O(21, 0)
            ' Rows 95 to 99 form the closed outline revolved in Case 6. It consists of rows 21 and
            ' 22 lowered by 0.001 in y, then rows 97 and 98, with row 99 back at row 95.
            O(95, 1) = O(21, 1) - 0.001
            O(95, 2) = O(21, 2)

            O(96, 0) = O(22, 0)
            O(96, 1) = O(22, 1) - 0.001
            O(96, 2) = O(22, 2)

            O(99, 0) = O(95, 0)
            O(99, 1) = O(95, 1)
            O(99, 2) = O(95, 2)

            ' Polyline Ende Innen/Außen
            Polyline = CAD.Polar(O, 97, alpha1 + PI - 0.5, B2)
            ' Rows 100 and 101 lie B2 from row 97, and rows 102 and 103 lie B2 from row 98, at
            ' alpha1 turned by ±0.5 rad or reversed. Row 104 repeats row 100 to close the chain
            ' 100..104 used by the Case 6 region.
            O(100, 0) = CDbl(Polyline(0))
            O(100, 1) = CDbl(Polyline(1))
            O(100, 2) = O(0, 2)

            Polyline = CAD.Polar(O, 97, alpha1 + 0.5, B2)
            O(101, 0) = CDbl(Polyline(0))
            O(101, 1) = CDbl(Polyline(1))
            O(101, 2) = O(0, 2)

            Polyline = CAD.Polar(O, 98, alpha1 - 0.5, B2)
            O(102, 0) = CDbl(Polyline(0))
            O(102, 1) = CDbl(Polyline(1))
            O(102, 2) = O(0, 2)

            Polyline = CAD.Polar(O, 98, alpha1 + PI + 0.5, B2)
            O(103, 0) = CDbl(Polyline(0))
            O(103, 1) = CDbl(Polyline(1))
            O(103, 2) = O(0, 2)

            O(104, 0) = O(100, 0)
            O(104, 1) = O(100, 1)
            O(104, 2) = O(100, 2)

            Dim zw As Object

            Select Case Ansicht

                Case 1 '2D + Vorderansicht

                    ' Case 1 draws rows 6–8, 13–20, 43–50 and 36–38 and the five flank lines on
                    ' layer 3 without tagging them. Only afterwards does it switch to layer 1 when
                    ' vZ is unchecked; when vZ is checked, the tagged outlines also stay on layer
                    ' 3.
                    Layer.NummerSeiteSetzen(3, "ME", False)

                    CAD.AddLwPolyline(O, 6, 8, False)
                    CAD.AddLwPolyline(O, 13, 20, False)
                    CAD.AddLwPolyline(O, 43, 50, False)
                    CAD.AddLwPolyline(O, 36, 38, False)

                    CAD.AddLine(O, 16, 46, 0, 0)                                  'Flankenlinie oben
                    CAD.AddLine(O, 19, 21, 0, 0)                                  'Flankenlinie
                    CAD.AddLine(O, 18, 22, 0, 0)                                  'Flankenlinie
                    CAD.AddLine(O, 49, 24, 0, 0)                                  'Flankenlinie
                    CAD.AddLine(O, 48, 23, 0, 0)                                  'Flankenlinie


                    If vZ.CheckState = CheckState.Unchecked Then Layer.NummerSeiteSetzen(1, "ME", False)
                    el = CAD.AddLwPolyline(O, 2, 6, False)                    'Kontur außen Kegelrollen
                    ' Each outline after the layer choice is tagged with the same part number and
                    ' size text. Each polyline is paired with a line that joins it to the mirrored
                    ' half.
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddLine(O, 6, 36, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLwPolyline(O, 32, 36, False)                 'Kontur innen Kegelrollen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddLine(O, 32, 40, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLwPolyline(O, 40, 43, False)                 'Bohrung Lagerring innen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddLine(O, 43, 13, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLwPolyline(O, 10, 13, False)                 'Kontur Laufring außen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 10, 2, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    ' If converts the CheckState enum to Boolean, so both Checked and
                    ' Indeterminate draw the centre lines on layer 5.
                    If mM.CheckState Then
                        Layer.NummerSeiteSetzen(5, "ME", False)

                        CAD.AddLine(O, 25, 26, 0, 0)              'Mittellinie
                        CAD.AddLine(O, 27, 28, 0, 0)
                        CAD.AddLine(O, 29, 30, 0, 0)
                    End If


                Case 2, 3
                    ' 2 = Längsansicht (+ Vorderansicht)
                    ' 3 = Draufsicht (+ Vorderansicht)
                    O(53, 0) = O(0, 0)      ' Oberkante Bohrung
                    O(53, 1) = O(0, 1)
                    O(53, 2) = O(0, 2)
                    ' Cases 2 and 3 reuse rows 53 to 56 as circles centred on row 0, with column 3
                    ' set before each CAD.AddCircle call that names the row. Here the value is B /
                    ' 2, and later SW / 2 for row 56.
                    O(53, 3) = B / 2

                    If Ansicht = 2 Then
                        O(54, 0) = O(0, 0)      ' Kegeldrehpunkt
                        O(54, 1) = O(0, 1)
                        O(54, 2) = O(0, 2)
                        O(54, 3) = O(7, 1)
                        O(55, 0) = O(0, 0)
                        O(55, 1) = O(0, 1)
                        O(55, 2) = O(0, 2)
                        O(55, 3) = O(17, 1)

                        ' phi is half the y gap between the two circles (rows 7 and 17 for Ansicht
                        ' 2, rows 8 and 10 for Ansicht 3), and O(83,3) is the y midway between
                        ' them. Example: O(7,1) = 30 and O(17,1) = 22 give phi = 4 and O(83,3) =
                        ' 26. Row 83's x, y and z are set to row 0 later, so this column 3 value
                        ' is kept.
                        phi = (O(7, 1) - O(17, 1)) / 2
                        O(83, 3) = phi + O(17, 1)
                    Else
                        O(54, 0) = O(0, 0)      ' Kegeldrehpunkt
                        O(54, 1) = O(0, 1)
                        O(54, 2) = O(0, 2)
                        O(54, 3) = O(8, 1)      ' r = y der Kegelspitze
                        O(55, 0) = O(0, 0)
                        O(55, 1) = O(0, 1)
                        O(55, 2) = O(0, 2)
                        O(55, 3) = O(10, 1)

                        phi = (O(8, 1) - O(10, 1)) / 2
                        O(83, 3) = phi + O(10, 1)
                    End If

                    O(56, 0) = O(0, 0)
                    O(56, 1) = O(0, 1)
                    O(56, 2) = O(0, 2)
                    O(56, 3) = SW / 2

                    ' Rows 57 and 58 give a horizontal centre line and rows 59 and 60 a vertical
                    ' one, each reaching dM past B/2 on both sides of row 0.
                    O(57, 0) = O(0, 0) - B / 2 - dM
                    O(57, 1) = O(0, 1)
                    O(57, 2) = O(0, 2)

                    O(58, 0) = O(0, 0) + B / 2 + dM
                    O(58, 1) = O(0, 1)
                    O(58, 2) = O(0, 2)

                    O(59, 0) = O(0, 0)
                    O(59, 1) = O(0, 1) + B / 2 + dM
                    O(59, 2) = O(0, 2)
                    O(60, 0) = O(0, 0)
                    O(60, 1) = O(0, 1) - B / 2 - dM
                    O(60, 2) = O(0, 2)

                    ' Bezugskreis
                    O(82, 0) = O(0, 0)
                    O(82, 1) = O(0, 1)
                    O(82, 2) = O(0, 2)
                    ' Row 82 serves as the moving circle in the loop below: its column 3 is phi
                    ' for every copy, and only its x and y are rewritten on each pass.
                    O(82, 3) = phi
                    O(83, 0) = O(0, 0)      'Mittlerer Durchmesser (Ringmittellinie)
                    O(83, 1) = O(0, 1)
                    O(83, 2) = O(0, 2)


                    If vZ.CheckState Then
                        Layer.NummerSeiteSetzen(3, "ME", False)
                    Else
                        Layer.NummerSeiteSetzen(1, "ME", False)
                    End If

                    el = CAD.AddCircle(O, 53)             'Bohrung
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddCircle(O, 54)             'Kegeldrehpunkt
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddCircle(O, 55)             'Kegeldrehpunkt
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddCircle(O, 56)          'Bohrkranz
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)


                    ' anz spaces the small circles so that the arc between neighbours is about
                    ' three times phi. Example: O(83,3) = 26 and phi = 4 give 2π·26 / 12 ≈ 13.6,
                    ' which CShort rounds to 14, so Schritt ≈ 0.4488 rad. If phi is 0, the
                    ' quotient is not finite, CShort throws an OverflowException and the Catch
                    ' ends the method.
                    Dim anz As Short = CShort((O(83, 3) * 2 * PI) / (phi * 3))
                    Dim Schritt As Double = (2 * PI) / anz

                    For i As Short = 0 To anz - 1
                        ' Each circle centre is CAD.Polar from row 83 at the angle Schritt·i over
                        ' the distance O(83,3). Elements 0 and 1 of the result replace row 82's x
                        ' and y, and its z stays at row 0's.
                        Polyline = CAD.Polar(O, 83, Schritt * i, O(83, 3))
                        O(82, 0) = CDbl(Polyline(0))   'Übernahme der Koorinaten
                        O(82, 1) = CDbl(Polyline(1))
                        el = CAD.AddCircle(O, 82)         'Bohrkranz
                        CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    Next

                    If mM.CheckState Then
                        Layer.NummerSeiteSetzen(5, "ME", False)
                        CAD.AddLine(O, 57, 58, 0, 0)              'Mittellinie
                        CAD.AddLine(O, 59, 60, 0, 0)
                    End If


                Case 4 'Schnitt (+ Vorderansicht)

                    Layer.NummerSeiteSetzen(8, "ME", False)                           'Hatch vorn

                    ' The hatches go first, on layer 8, over the closed chains 2..9, 10..20,
                    ' 32..39 and 40..50, with fase and 45 as arguments. The outlines then follow
                    ' on layer 1, passing True as the last argument where Case 1 passes False.
                    CAD.AddHatch(O, 2, 9, -1, -1, fase, 45, False, 0)
                    CAD.AddHatch(O, 10, 20, -1, -1, fase, 45, False, 0)
                    CAD.AddHatch(O, 32, 39, -1, -1, fase, 45, False, 0)
                    CAD.AddHatch(O, 40, 50, -1, -1, fase, 45, False, 0)

                    Layer.NummerSeiteSetzen(1, "ME", False)

                    el = CAD.AddLwPolyline(O, 2, 8, True)                        'Kontur Kegelrollen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLwPolyline(O, 10, 19, True)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 19, 21, 0, 0)                                    'Flanke
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 18, 22, 0, 0)                                    'Flanke
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLwPolyline(O, 32, 38, True)                           'Bohrung Kegelrollen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLwPolyline(O, 40, 49, True)                        'Kontur Laufring außen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 49, 24, 0, 0)                                    'Flanke
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 48, 23, 0, 0)                                    'Flanke
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 6, 36, 0, 0)                                    'Fase außen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 16, 46, 0, 0)                                    'Fase außen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 8, 10, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddLine(O, 38, 40, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddLine(O, 13, 43, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)


                    If mM.CheckState Then
                        Layer.NummerSeiteSetzen(5, "ME", False)
                        CAD.AddLine(O, 25, 26, 0, 0)              'Mittellinie
                        CAD.AddLine(O, 27, 28, 0, 0)
                        CAD.AddLine(O, 29, 30, 0, 0)
                    End If


                Case 5 'Schnitt + Draufsicht

                    Layer.NummerSeiteSetzen(8, "ME", False)                           'Hatch vorn

                    CAD.AddHatch(O, 2, 9, -1, -1, fase, 45, False, 0)
                    CAD.AddHatch(O, 10, 20, -1, -1, fase, 45, False, 0)

                    CAD.AddHatch(O, 32, 39, -1, -1, fase, 45, False, 0)
                    CAD.AddHatch(O, 40, 50, -1, -1, fase, 45, False, 0)

                    Layer.NummerSeiteSetzen(1, "ME", False)

                    el = CAD.AddLwPolyline(O, 2, 8, True)                        'Kontur Kegelrollen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLwPolyline(O, 10, 19, True)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 19, 21, 0, 0)                                    'Flanke
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddLine(O, 18, 22, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLwPolyline(O, 32, 38, True)                           'Kontur Ringkern
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLwPolyline(O, 40, 49, True)                        'Kontur Laufring außen
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddLine(O, 49, 24, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)
                    el = CAD.AddLine(O, 48, 23, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 8, 10, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    el = CAD.AddLine(O, 38, 40, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(el, TeileNr, Maß, 0, 0, 0)

                    Layer.NummerSeiteSetzen(7, "ME", False)                          'Spiegeln

                    ' These four polylines are drawn without a part-number tag, unlike the
                    ' outlines above.
                    CAD.AddLwPolyline(O, 51, 58, False)            'Zylinder
                    CAD.AddLwPolyline(O, 73, 80, False)            'Spiegeln Zylinder

                    CAD.AddLwPolyline(O, 59, 72, False)            'Sprengring
                    CAD.AddLwPolyline(O, 81, 94, False)

                    If mM.CheckState Then
                        Layer.NummerSeiteSetzen(5, "ME", False)
                        CAD.AddLine(O, 25, 26, 0, 0)              'Mittellinie
                        CAD.AddLine(O, 27, 28, 0, 0)
                        CAD.AddLine(O, 29, 30, 0, 0)
                    End If


                Case 6 '3D-Reg-Kegel

                    ' When Ein3Dteil is set, zw collects the union: the first solid becomes zw and
                    ' each later solid is joined to it with CAD.Union3D. Each solid is made from a
                    ' region over a closed chain, revolved with row 0 and row 31, then turned by
                    ' 3π/2 about "Y" around row 0.
                    zw = Nothing
                    If vZ.CheckState Then
                        Layer.NummerSeiteSetzen(3, "ME", False)                          'Vorderansicht
                    Else
                        Layer.NummerSeiteSetzen(1, "ME", False)
                    End If

                    ' Außenkegel Innen
                    ob = CAD.AddRegion(O, 2, 9)
                    ob = CAD.AddRevolvedSolid(ob, O, 0, 31)
                    CAD.OBVAZA_TeileNrSchreiben(ob, TeileNr, Maß, 0, 0, 0)
                    ob = CAD.RotateObjekt(ob, O, 0, "Y", PI / 2 * 3)
                    If Ein3Dteil.CheckState Then
                        zw = ob
                    Else
                        CAD.OBVAZA_TeileNrSchreiben(ob, TeileNr, Maß, 0, 0, 0)
                    End If

                    ' Kegelrolle
                    ob = CAD.AddRegion(O, 10, 20)
                    ob = CAD.AddRevolvedSolid(ob, O, 0, 31)
                    ob = CAD.RotateObjekt(ob, O, 0, "Y", PI / 2 * 3)
                    If Ein3Dteil.CheckState Then
                        zw = CAD.Union3D(zw, ob)
                    Else
                        CAD.OBVAZA_TeileNrSchreiben(ob, TeileNr, Maß, 0, 0, 0)
                    End If

                    ' Innenkegel Innen/Außen anbinden
                    ob = CAD.AddRegion(O, 100, 104)
                    ob = CAD.AddRevolvedSolid(ob, O, 0, 31)
                    CAD.OBVAZA_TeileNrSchreiben(ob, TeileNr, Maß, 0, 0, 0)
                    ob = CAD.RotateObjekt(ob, O, 0, "Y", PI / 2 * 3)

                    If Ein3Dteil.CheckState Then
                        zw = CAD.Union3D(zw, ob)
                    Else
                        CAD.OBVAZA_TeileNrSchreiben(zw, TeileNr, Maß, 0, 0, 0)
                    End If

                    ' Innenring
                    ob = CAD.AddRegion(O, 95, 99)

                    ' Achsrichtung
                    O(31, 0) = O(27, 0) - O(28, 0)
                    ' Row 31 becomes the direction from row 28 to row 27, and this solid is
                    ' revolved with row 27 as the point. It therefore turns about the 27–28 line
                    ' instead of the (1, 0, 0) direction used for the three solids above.
                    O(31, 1) = O(27, 1) - O(28, 1)
                    O(31, 2) = O(27, 2) - O(28, 2)

                    ob = CAD.AddRevolvedSolid(ob, O, 27, 31)
                    CAD.OBVAZA_TeileNrSchreiben(ob, TeileNr, Maß, 0, 0, 0)
                    ob = CAD.RotateObjekt(ob, O, 0, "Y", PI / 2 * 3)

                    ' Copies are spaced so that the arc between neighbours at radius O(97,1) is
                    ' about three times the distance from row 22 to row 97. Example: O(97,1) = 26
                    ' and a distance of 4 give 2π·26 / 12 ≈ 13.6, rounded to 14 copies. A zero
                    ' distance makes CShort throw, and the Catch ends the method with the template
                    ' solid still in the drawing.
                    Dim anz As Short = CShort((O(97, 1) * 2 * PI) / (CAD.Distance(O, 22, 97) * 3))
                    Dim Schritt As Double = (2 * PI) / anz

                    For i As Short = 0 To anz - 1

                        ' Each copy is taken from the same template ob and turned about "Z" around
                        ' row 0 by Schritt·i. ob is typed Object, so copy and delete are resolved
                        ' late, at run time.
                        copyRegion = ob.copy
                        copyRegion = CAD.RotateObjekt(copyRegion, O, 0, "Z", Schritt * i)

                        CAD.OBVAZA_TeileNrSchreiben(copyRegion, TeileNr, Maß, 0, 0, 0)
                        If Ein3Dteil.CheckState Then
                            zw = CAD.Union3D(zw, copyRegion)
                        Else
                            CAD.OBVAZA_TeileNrSchreiben(zw, TeileNr, Maß, 0, 0, 0)
                        End If
                    Next

                    If Ein3Dteil.CheckState = CheckState.Unchecked Then CAD.OBVAZA_TeileNrSchreiben(zw, TeileNr, Maß, 0, 0, 0)

                    ' Only the rotated copies are kept. The template is deleted after the loop
                    ' because every copy is taken from it.
                    ob.delete

                    If mM.CheckState Then
                        Layer.NummerSeiteSetzen(5, "ME", False)
                        ' The centre line lies along the revolve axis through row 0, so it is
                        ' given the same 3π/2 turn about "Y" as the solids to stay on that axis.
                        ob = CAD.AddLine(O, 25, 26, 0, 0)              'Mittellinie
                        CAD.RotateObjekt(ob, O, 0, "Y", PI / 2 * 3)
                    End If

            End Select

            ' Only these two fields of the result are set, and they are reached only if nothing
            ' above threw.
            a.TeileNr = TeileNr
            a.Maß = Maß

        Catch ex As Exception

        End Try

        Return a

    End Function

End Class
