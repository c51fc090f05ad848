' Builds a single-row ball bearing from one data-grid row and emits it as 2D or 3D CAD entities in
' one of five views. Cells 1 to 9 are parsed and halved into radii, then turned into a table of
' numbered points. In that table, columns 0 to 2 hold x, y and z, and column 3 holds a circle
' radius or an arc value. The ring profiles, groove arcs, seal rectangles and centre line are
' computed first. The Ansicht branch then passes index ranges of that shared table to the CAD
' helpers, several branches overwriting rows from 53 upward with their own points. Layers depend
' on vZ, centre lines on mM, and in 3D Ein3Dteil decides whether all solids are unioned into one
' tagged body before the part number and designation are returned.
Option Strict Off
Option Explicit On

Partial Public Class Wälzlager
	Inherits System.Windows.Forms.Form

#Region "Blech 300"
	''' <summary>
	''' Ansicht 1 to 4 produce 2D views and 5 produces solids; any other value draws nothing but
	''' still fills the result. eP supplies the insertion point in eP(0, 0..2), and with Option
	''' Strict Off its elements and the Polar result sh are read late-bound and converted implicitly
	''' to Double.
	''' </summary>
	Private Function RillenKugellagerEinreihigZeichnen(ByVal DaSa As DataGridViewCellCollection,
													   ByVal Ansicht As Short,
													   ByVal eP As Array) As Definitionen.ProfDaten
		Dim nStr As Double
		Dim TeileNr As String
		Dim d As Double ' Durchmesser
		Dim dk As Double ' Kugeldurchmesser
		Dim br As Double ' Breite
		Dim da As Double
		Dim da1 As Double
		Dim db As Double
		Dim db1 As Double
		Dim D1 As Double ' Außendurchmesser allgemein
		Dim dr As Double
		Dim n As Double
		' Point table with rows 0 to 90; rows are addressed by fixed index everywhere, so moving a
		' row means updating every range handed to the CAD calls that use it.
		Dim Zeichnung(90, 3) As Double
		Dim Bezeichnung As String
		Dim Ausf As String
		' od holds the most recently created entity; id collects the union of solids in 3D
		' one-body mode.
		Dim id, od As Object
		Dim b0, Vgd As Double
		Dim Schraffur As Double
		Dim sh As System.Array
		Dim AnzK As Short ' Anzahl Kugeln
		Dim Lager As Double
		Dim schräg As Double
		Dim s5, su As Double
		Dim WkDurch As Double
		Dim v As Double
		Dim dx, dy As Double
		Dim Abstand1, Abstand2 As Double
		Dim i As Short
		Dim Kreis1, Kreis2 As KreisDaten
		Dim dä, dä1, dä2 As Double

		nStr = Reg.Lesen("Einstellungen", "MlÜs")

		' Fixed part number passed to every OBVAZA_TeileNrSchreiben call and returned as TeileNr.
		TeileNr = "OBVAZA|000015"

		' Cell 0 is the designation; its trimmed text becomes the returned Maß.
		Bezeichnung = DaSa(0).Value.ToString.Trim(" "c)

		' Ausführungslesen
		Ausf = Reg.Lesen(Key, "RiKuAusf")
		' An empty variant leaves the designation as it is; otherwise designation A with variant
		' 2RS becomes A-2RS. The same variant later selects the seal geometry and whether balls
		' appear in view 2.
		If Ausf = "" Then
		Else
			Bezeichnung = Bezeichnung & "-" & Ausf
		End If

		' Cells 1 to 9 are parsed in order; Lager (cell 7) and dk (cell 8) are read only by view
		' 4, the rest feed the shared geometry.
		D1 = StringInDouble(DaSa(1).Value)
		dr = StringInDouble(DaSa(2).Value)
		d = StringInDouble(DaSa(3).Value)
		br = StringInDouble(DaSa(4).Value)
		db = StringInDouble(DaSa(5).Value)
		da = StringInDouble(DaSa(6).Value)
		Lager = StringInDouble(DaSa(7).Value)
		dk = StringInDouble(DaSa(8).Value)
		n = StringInDouble(DaSa(9).Value)

		' Werte in Radius umrechnen
		dä = D1 / 2
		' The diameters become radii used as y offsets from row 0, while d stays the full x width
		' and da a corner size used in both directions.
		da1 = dr / 2
		dä1 = br / 2
		dä2 = db / 2
		db1 = d / 2

		' Rundung und Ausbuchtung Rinne
		Vgd = (da1 - dä) / 3.8
		' b0 is the mean of dä1 and dä2, so the ball centres sit halfway between those radii, and
		' dx and dy both equal half their difference; Vgd, the radius of the ball circles, is the
		' gap da1 − dä divided by 3.8.
		b0 = dä2 - (dä2 - dä1) / 2
		dx = dä2 - b0
		dy = b0 - dä1
		' Abstand1 is the half chord where the ball circle meets the line dx away from its centre,
		' i.e. radius dä2; it needs dx ≤ Vgd, otherwise Math.Sqrt returns NaN. Example: dä1 = 22,
		' dä2 = 23, da1 = 31, dä = 26 give Vgd ≈ 1.316, b0 = 22.5, dx = 0.5 and Abstand1 ≈ 1.217.
		Abstand1 = Math.Sqrt(Vgd ^ 2 - dx ^ 2) ' mit b0
		' Equal to Abstand1 because dy equals dx; it places the cut points on radius dä1 instead.
		Abstand2 = Math.Sqrt(Vgd ^ 2 - dy ^ 2)
		' Ball count is the circumference of the b0 circle divided by 3·Vgd, rounded by CShort:
		' with the example, 141.37 / 3.947 ≈ 35.8 gives 36. CShort throws OverflowException above
		' 32767.
		AnzK = CShort(b0 * 2 * Math.PI / (Vgd * 3)) ' Gesamtkreis / 3mal Durchmesser
		' Hatch parameter handed to every AddHatch call, scaled with the width d.
		Schraffur = d / 6

		' Umfangslinien
		Zeichnung(0, 0) = eP(0, 0)
		' Row 0 is the insertion point and every other row is expressed relative to it, so the
		' whole drawing moves with eP.
		Zeichnung(0, 1) = eP(0, 1)
		Zeichnung(0, 2) = eP(0, 2)
		' 1
		Zeichnung(1, 0) = Zeichnung(0, 0) + db1
		' Rows 1 and 2 are the two ball centres of the section, at x offset d/2 and ±b0 from the
		' axis, with radius Vgd in column 3.
		Zeichnung(1, 1) = Zeichnung(0, 1) + b0
		Zeichnung(1, 2) = Zeichnung(0, 2)
		Zeichnung(1, 3) = Vgd
		' 2
		Zeichnung(2, 0) = Zeichnung(1, 0)
		Zeichnung(2, 1) = Zeichnung(0, 1) - b0
		Zeichnung(2, 2) = Zeichnung(0, 2)
		Zeichnung(2, 3) = Vgd
		' 3
		Zeichnung(3, 0) = Zeichnung(0, 0)
		' Rows 3 to 10 trace one closed ring profile between radii dä2 and da1: face, corner, rim,
		' corner, other face, then the groove cut points 9 and 10.
		Zeichnung(3, 1) = Zeichnung(0, 1) + dä2
		Zeichnung(3, 2) = Zeichnung(0, 2)
		' 4
		Zeichnung(4, 0) = Zeichnung(0, 0)
		Zeichnung(4, 1) = Zeichnung(0, 1) + da1 - da
		Zeichnung(4, 2) = Zeichnung(0, 2)
		' 5
		Zeichnung(5, 0) = Zeichnung(0, 0) + da
		Zeichnung(5, 1) = Zeichnung(0, 1) + da1
		Zeichnung(5, 2) = Zeichnung(0, 2)
		' Column 3 on a corner row is the arc value used with the next segment; the mirrored rows
		' 15 and 17 carry the same magnitude with opposite sign so the lower profile bends the
		' other way.
		Zeichnung(5, 3) = -0.4142135623730895
		' 6
		Zeichnung(6, 0) = Zeichnung(0, 0) + d - da
		Zeichnung(6, 1) = Zeichnung(5, 1)
		Zeichnung(6, 2) = Zeichnung(0, 2)
		' 7
		Zeichnung(7, 0) = Zeichnung(0, 0) + d
		Zeichnung(7, 1) = Zeichnung(4, 1)
		Zeichnung(7, 2) = Zeichnung(0, 2)
		Zeichnung(7, 3) = -0.4142135623730895
		' 8
		Zeichnung(8, 0) = Zeichnung(7, 0)
		Zeichnung(8, 1) = Zeichnung(3, 1)
		Zeichnung(8, 2) = Zeichnung(0, 2)
		' 9
		Zeichnung(9, 0) = Zeichnung(1, 0) + Abstand1
		' Points 9 and 10 lie at y = b0 + dx = dä2, Abstand1 either side of ball centre 1, exactly
		' where the ball circle crosses that radius.
		Zeichnung(9, 1) = Zeichnung(1, 1) + dx
		Zeichnung(9, 2) = Zeichnung(0, 2)
		' 10
		Zeichnung(10, 0) = Zeichnung(1, 0) - Abstand1
		Zeichnung(10, 1) = Zeichnung(1, 1) + dx
		Zeichnung(10, 2) = Zeichnung(0, 2)
		' RadiusInAusbuchtung derives the arc value from the chord between rows 9 and 10 and
		' radius Vgd; rows 20 and 30 store the negated result, row 40 the positive one.
		Zeichnung(10, 3) = CAD.RadiusInAusbuchtung(Zeichnung, 9, 10, Vgd) ' Radius
		' 11
		Zeichnung(11, 0) = Zeichnung(3, 0)
		' Row 11 repeats row 3 so the hatch and region over rows 3 to 11 get a closed boundary;
		' rows 21, 31 and 41 do the same for the other profiles, and rows 12, 22 and 32 are never
		' set.
		Zeichnung(11, 1) = Zeichnung(3, 1)
		Zeichnung(11, 2) = Zeichnung(3, 2)
		' 12 leer
		' 13
		Zeichnung(13, 0) = Zeichnung(0, 0)
		' Rows 13 to 20 mirror rows 3 to 10 below the axis of row 0.
		Zeichnung(13, 1) = Zeichnung(0, 1) - dä2
		Zeichnung(13, 2) = Zeichnung(0, 2)
		' 14
		Zeichnung(14, 0) = Zeichnung(0, 0)
		Zeichnung(14, 1) = Zeichnung(0, 1) - da1 + da
		Zeichnung(14, 2) = Zeichnung(0, 2)
		' 15
		Zeichnung(15, 0) = Zeichnung(0, 0) + da
		Zeichnung(15, 1) = Zeichnung(0, 1) - da1
		Zeichnung(15, 2) = Zeichnung(0, 2)
		Zeichnung(15, 3) = 0.4142135623730895 ' Winkel im Einstich
		' 16
		Zeichnung(16, 0) = Zeichnung(0, 0) + d - da
		Zeichnung(16, 1) = Zeichnung(15, 1)
		Zeichnung(16, 2) = Zeichnung(0, 2)
		' 17
		Zeichnung(17, 0) = Zeichnung(0, 0) + d
		Zeichnung(17, 1) = Zeichnung(14, 1)
		Zeichnung(17, 2) = Zeichnung(0, 2)
		Zeichnung(17, 3) = 0.4142135623730895 ' Winkel im Einstich
		' 18
		Zeichnung(18, 0) = Zeichnung(17, 0)
		Zeichnung(18, 1) = Zeichnung(13, 1)
		Zeichnung(18, 2) = Zeichnung(0, 2)
		' 19
		Zeichnung(19, 0) = Zeichnung(2, 0) + Abstand1
		Zeichnung(19, 1) = Zeichnung(2, 1) - dx
		Zeichnung(19, 2) = Zeichnung(0, 2)
		' 20
		Zeichnung(20, 0) = Zeichnung(2, 0) - Abstand1
		Zeichnung(20, 1) = Zeichnung(2, 1) - dx
		Zeichnung(20, 2) = Zeichnung(0, 2)
		Zeichnung(20, 3) = -CAD.RadiusInAusbuchtung(Zeichnung, 19, 20, Vgd) ' Radius
		' 21
		Zeichnung(21, 0) = Zeichnung(13, 0)
		Zeichnung(21, 1) = Zeichnung(13, 1)
		Zeichnung(21, 2) = Zeichnung(13, 2)
		' 22 leer
		' 23
		Zeichnung(23, 0) = Zeichnung(0, 0)
		' Rows 23 to 30 trace the second ring between radius dä1 and dä, its groove points 29 and
		' 30 lying at y = b0 − dy = dä1 on the same ball circle.
		Zeichnung(23, 1) = Zeichnung(0, 1) + dä1
		Zeichnung(23, 2) = Zeichnung(0, 2)
		' 24
		Zeichnung(24, 0) = Zeichnung(0, 0)
		Zeichnung(24, 1) = Zeichnung(0, 1) + dä + da
		Zeichnung(24, 2) = Zeichnung(0, 2)
		' 25
		Zeichnung(25, 0) = Zeichnung(0, 0) + da
		Zeichnung(25, 1) = Zeichnung(0, 1) + dä
		Zeichnung(25, 2) = Zeichnung(0, 2)
		Zeichnung(25, 3) = 0.4142135623730895
		' 26
		Zeichnung(26, 0) = Zeichnung(0, 0) + d - da
		Zeichnung(26, 1) = Zeichnung(25, 1)
		Zeichnung(26, 2) = Zeichnung(0, 2)
		' 27 +x + y 
		Zeichnung(27, 0) = Zeichnung(0, 0) + d
		Zeichnung(27, 1) = Zeichnung(24, 1)
		Zeichnung(27, 2) = Zeichnung(0, 2)
		Zeichnung(27, 3) = 0.4142135623730895 ' Winkel im Einstich
		' 28
		Zeichnung(28, 0) = Zeichnung(27, 0)
		Zeichnung(28, 1) = Zeichnung(23, 1)
		Zeichnung(28, 2) = Zeichnung(0, 2)
		' 29
		Zeichnung(29, 0) = Zeichnung(1, 0) + Abstand2
		Zeichnung(29, 1) = Zeichnung(1, 1) - dy
		Zeichnung(29, 2) = Zeichnung(0, 2)
		' 30
		Zeichnung(30, 0) = Zeichnung(1, 0) - Abstand2
		Zeichnung(30, 1) = Zeichnung(1, 1) - dy
		Zeichnung(30, 2) = Zeichnung(0, 2)
		Zeichnung(30, 3) = -CAD.RadiusInAusbuchtung(Zeichnung, 29, 30, Vgd) ' Radius
		' 31
		Zeichnung(31, 0) = Zeichnung(23, 0)
		Zeichnung(31, 1) = Zeichnung(23, 1)
		Zeichnung(31, 2) = Zeichnung(23, 2)

		'--------------------------------------------------------------------
		' 32 leer
		' 33
		Zeichnung(33, 0) = Zeichnung(0, 0)
		' Rows 33 to 40 mirror rows 23 to 30 below the axis.
		Zeichnung(33, 1) = Zeichnung(0, 1) - dä1
		Zeichnung(33, 2) = Zeichnung(0, 2)
		' 34
		Zeichnung(34, 0) = Zeichnung(0, 0)
		Zeichnung(34, 1) = Zeichnung(0, 1) - dä - da
		Zeichnung(34, 2) = Zeichnung(0, 2)
		' 35
		Zeichnung(35, 0) = Zeichnung(0, 0) + da
		Zeichnung(35, 1) = Zeichnung(0, 1) - dä
		Zeichnung(35, 2) = Zeichnung(0, 2)
		Zeichnung(35, 3) = -0.4142135623730895
		' 36
		Zeichnung(36, 0) = Zeichnung(0, 0) + d - da
		Zeichnung(36, 1) = Zeichnung(35, 1)
		Zeichnung(36, 2) = Zeichnung(0, 2)
		' 37
		Zeichnung(37, 0) = Zeichnung(0, 0) + d
		Zeichnung(37, 1) = Zeichnung(34, 1)
		Zeichnung(37, 2) = Zeichnung(0, 2)
		Zeichnung(37, 3) = -0.4142135623730895
		' 38
		Zeichnung(38, 0) = Zeichnung(37, 0)
		Zeichnung(38, 1) = Zeichnung(33, 1)
		Zeichnung(38, 2) = Zeichnung(0, 2)
		' 39
		Zeichnung(39, 0) = Zeichnung(2, 0) + Abstand2
		Zeichnung(39, 1) = Zeichnung(2, 1) + dy
		Zeichnung(39, 2) = Zeichnung(0, 2)
		' 40
		Zeichnung(40, 0) = Zeichnung(2, 0) - Abstand2
		Zeichnung(40, 1) = Zeichnung(2, 1) + dy
		Zeichnung(40, 2) = Zeichnung(0, 2)
		Zeichnung(40, 3) = CAD.RadiusInAusbuchtung(Zeichnung, 39, 40, Vgd) ' Radius
		' 41
		Zeichnung(41, 0) = Zeichnung(33, 0)
		Zeichnung(41, 1) = Zeichnung(33, 1)
		Zeichnung(41, 2) = Zeichnung(33, 2)

		' Mittellinie
		Zeichnung(50, 0) = Zeichnung(0, 0) - nStr
		' Rows 50 and 51 span the width d plus nStr on each side at axis height.
		Zeichnung(50, 1) = Zeichnung(0, 1)
		Zeichnung(50, 2) = Zeichnung(0, 2)

		' Mittellinie quer
		Zeichnung(51, 0) = Zeichnung(0, 0) + d + nStr
		Zeichnung(51, 1) = Zeichnung(0, 1)
		Zeichnung(51, 2) = Zeichnung(0, 2)

		' Band vorbereiten
		' ----------------

		Select Case Ausf
			' su is the x inset of the seal rectangle from the face, s5 its x width and schräg its
			' y inset from radii dä2 and dä1. For d = 20, variants 2RS and RS give 1, 0.5 and
			' 0.25; every other variant gives 0.5 for all three.
			Case "2RS", "RS"
				s5 = d / 20
				su = d / 40
				schräg = d / 80
			Case Else
				s5 = d / 40
				su = d / 40
				schräg = d / 40
		End Select

		' Band -------
		' Ring oben
		' 70
		Zeichnung(70, 0) = Zeichnung(3, 0) + su
		' Rows 70 to 73 form the rectangle at the left face from dä2 − schräg down to dä1 +
		' schräg; row 74 repeats 70 so region 70–74 is closed for the 3D revolve.
		Zeichnung(70, 1) = Zeichnung(3, 1) - schräg
		Zeichnung(70, 2) = Zeichnung(0, 2)
		' 71
		Zeichnung(71, 0) = Zeichnung(70, 0) + s5
		Zeichnung(71, 1) = Zeichnung(70, 1)
		Zeichnung(71, 2) = Zeichnung(0, 2)
		' 72
		Zeichnung(72, 0) = Zeichnung(71, 0)
		Zeichnung(72, 1) = Zeichnung(23, 1) + schräg
		Zeichnung(72, 2) = Zeichnung(0, 2)
		' 73
		Zeichnung(73, 0) = Zeichnung(70, 0)
		Zeichnung(73, 1) = Zeichnung(72, 1)
		Zeichnung(73, 2) = Zeichnung(0, 2)

		' 74
		Zeichnung(74, 0) = Zeichnung(70, 0)
		Zeichnung(74, 1) = Zeichnung(70, 1)
		Zeichnung(74, 2) = Zeichnung(70, 2)

		' Band spiegeln
		' 75
		Zeichnung(75, 0) = Zeichnung(8, 0) - su
		' Rows 75 to 79 mirror that rectangle at the right face x0 + d, inset by su and reaching
		' s5 inward.
		Zeichnung(75, 1) = Zeichnung(70, 1)
		Zeichnung(75, 2) = Zeichnung(0, 2)
		' 76
		Zeichnung(76, 0) = Zeichnung(75, 0) - s5
		Zeichnung(76, 1) = Zeichnung(75, 1)
		Zeichnung(76, 2) = Zeichnung(0, 2)
		' 77
		Zeichnung(77, 0) = Zeichnung(76, 0)
		Zeichnung(77, 1) = Zeichnung(72, 1)
		Zeichnung(77, 2) = Zeichnung(0, 2)
		' 78
		Zeichnung(78, 0) = Zeichnung(75, 0)
		Zeichnung(78, 1) = Zeichnung(77, 1)
		Zeichnung(78, 2) = Zeichnung(0, 2)
		' 79
		Zeichnung(79, 0) = Zeichnung(75, 0)
		Zeichnung(79, 1) = Zeichnung(75, 1)
		Zeichnung(79, 2) = Zeichnung(75, 2)

		' Band unten
		' 80
		Zeichnung(80, 0) = Zeichnung(70, 0)
		' Rows 80 to 83 and 85 to 88 are the lower counterparts; they have no closing row and are
		' used only as closed polylines in views 3 and 4.
		Zeichnung(80, 1) = Zeichnung(13, 1) + schräg
		Zeichnung(80, 2) = Zeichnung(0, 2)
		' 81
		Zeichnung(81, 0) = Zeichnung(71, 0)
		Zeichnung(81, 1) = Zeichnung(80, 1)
		Zeichnung(81, 2) = Zeichnung(0, 2)
		' 82
		Zeichnung(82, 0) = Zeichnung(71, 0)
		Zeichnung(82, 1) = Zeichnung(33, 1) - schräg
		Zeichnung(82, 2) = Zeichnung(0, 2)
		' 83
		Zeichnung(83, 0) = Zeichnung(80, 0)
		Zeichnung(83, 1) = Zeichnung(82, 1)
		Zeichnung(83, 2) = Zeichnung(0, 2)

		' Band unten spiegeln

		' 85
		Zeichnung(85, 0) = Zeichnung(18, 0) - su
		Zeichnung(85, 1) = Zeichnung(80, 1)
		Zeichnung(85, 2) = Zeichnung(0, 2)
		' 86
		Zeichnung(86, 0) = Zeichnung(76, 0)
		Zeichnung(86, 1) = Zeichnung(85, 1)
		Zeichnung(86, 2) = Zeichnung(0, 2)
		' 87
		Zeichnung(87, 0) = Zeichnung(86, 0)
		Zeichnung(87, 1) = Zeichnung(82, 1)
		Zeichnung(87, 2) = Zeichnung(0, 2)
		' 88
		Zeichnung(88, 0) = Zeichnung(85, 0)
		Zeichnung(88, 1) = Zeichnung(87, 1)
		Zeichnung(88, 2) = Zeichnung(0, 2)

		' Band Ende

		' Rillen Außenkugellager
		Select Case Ansicht
			' View 1 reuses the corner rows 5, 6, 7, 17, 16, 15, 14 and 4 as one closed outline in
			' rows 53 to 61, with arcs of radius da computed on rows 55, 57, 59 and 61.
			Case 1

				' 53
				Zeichnung(53, 0) = Zeichnung(5, 0)
				Zeichnung(53, 1) = Zeichnung(5, 1)
				Zeichnung(53, 2) = Zeichnung(5, 2)
				' 54
				Zeichnung(54, 0) = Zeichnung(6, 0)
				Zeichnung(54, 1) = Zeichnung(6, 1)
				Zeichnung(54, 2) = Zeichnung(6, 2)
				' 55
				Zeichnung(55, 0) = Zeichnung(7, 0)
				Zeichnung(55, 1) = Zeichnung(7, 1)
				Zeichnung(55, 2) = Zeichnung(7, 2)
				Zeichnung(55, 3) = -CAD.RadiusInAusbuchtung(Zeichnung, 54, 55, da) ' Radius
				' 56
				Zeichnung(56, 0) = Zeichnung(17, 0)
				Zeichnung(56, 1) = Zeichnung(17, 1)
				Zeichnung(56, 2) = Zeichnung(17, 2)
				'57
				Zeichnung(57, 0) = Zeichnung(16, 0)
				Zeichnung(57, 1) = Zeichnung(16, 1)
				Zeichnung(57, 2) = Zeichnung(16, 2)
				Zeichnung(57, 3) = -CAD.RadiusInAusbuchtung(Zeichnung, 56, 57, da) ' Radius
				' 58
				Zeichnung(58, 0) = Zeichnung(15, 0)
				Zeichnung(58, 1) = Zeichnung(15, 1)
				Zeichnung(58, 2) = Zeichnung(15, 2)
				' 59
				Zeichnung(59, 0) = Zeichnung(14, 0)
				Zeichnung(59, 1) = Zeichnung(14, 1)
				Zeichnung(59, 2) = Zeichnung(14, 2)
				Zeichnung(59, 3) = -CAD.RadiusInAusbuchtung(Zeichnung, 58, 59, da) ' Radius
				' 60
				Zeichnung(60, 0) = Zeichnung(4, 0)
				Zeichnung(60, 1) = Zeichnung(4, 1)
				Zeichnung(60, 2) = Zeichnung(4, 2)
				' 61
				Zeichnung(61, 0) = Zeichnung(53, 0)
				Zeichnung(61, 1) = Zeichnung(53, 1)
				Zeichnung(61, 2) = Zeichnung(53, 2)
				Zeichnung(61, 3) = -CAD.RadiusInAusbuchtung(Zeichnung, 60, 61, da) ' Radius

				' With vZ checked the outline goes to layer 3 instead of 1; only this outline is
				' tagged, and the lines after it are drawn on layer 3 untagged.
				If vZ.CheckState Then
					Layer.NummerSeiteSetzen(3, "ME", False)
				Else
					Layer.NummerSeiteSetzen(1, "ME", False)
				End If
				od = CAD.AddLwPolyline(Zeichnung, 53, 61, True)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				Layer.NummerSeiteSetzen(3, "ME", False)
				CAD.AddLine(Zeichnung, 11, 10, 0, 0)

				CAD.AddLine(Zeichnung, 9, 8, 0, 0)

				CAD.AddLine(Zeichnung, 23, 30, 0, 0)

				CAD.AddLine(Zeichnung, 29, 28, 0, 0)

				' Open polylines 24–27 and 34–37 draw the edge at radius dä with its corners,
				' above and below the axis.
				CAD.AddLwPolyline(Zeichnung, 24, 27, False)

				CAD.AddLwPolyline(Zeichnung, 34, 37, False)

				CAD.AddLine(Zeichnung, 33, 40, 0, 0)

				CAD.AddLine(Zeichnung, 39, 38, 0, 0)

				CAD.AddLine(Zeichnung, 21, 20, 0, 0)

				CAD.AddLine(Zeichnung, 19, 18, 0, 0)

				CAD.AddCircle(Zeichnung, 1)
				CAD.AddCircle(Zeichnung, 2)

				' Centre line on layer 5 only when mM is checked.
				If mM.CheckState Then
					Layer.NummerSeiteSetzen(5, "ME", False)
					od = CAD.AddLine(Zeichnung, 50, 51, 0, 0)
				End If


			' View 2 looks along the axis: rows 53 to 56 all sit at the centre and carry radii dä,
			' dä1, dä2 and da1 for four tagged concentric circles. Row 61 gets radius Vgd first
			' because the loop rewrites only its x and y.
			Case 2
				' Seitenansicht Außenkugellager
				Zeichnung(61, 3) = Vgd ' Ausbuchtung

				' 53
				Zeichnung(53, 0) = Zeichnung(0, 0)
				Zeichnung(53, 1) = Zeichnung(0, 1)
				Zeichnung(53, 2) = Zeichnung(0, 2)
				Zeichnung(53, 3) = dä
				' 54
				Zeichnung(54, 0) = Zeichnung(0, 0)
				Zeichnung(54, 1) = Zeichnung(0, 1)
				Zeichnung(54, 2) = Zeichnung(0, 2)
				Zeichnung(54, 3) = dä1
				' 55
				Zeichnung(55, 0) = Zeichnung(0, 0)
				Zeichnung(55, 1) = Zeichnung(0, 1)
				Zeichnung(55, 2) = Zeichnung(0, 2)
				Zeichnung(55, 3) = dä2
				' 56
				Zeichnung(56, 0) = Zeichnung(0, 0)
				Zeichnung(56, 1) = Zeichnung(0, 1)
				Zeichnung(56, 2) = Zeichnung(0, 2)
				Zeichnung(56, 3) = da1
				' 57
				Zeichnung(57, 0) = Zeichnung(0, 0) - da1 - nStr
				' Rows 57 to 60 are the ends of the two cross lines, reaching nStr beyond radius
				' da1.
				Zeichnung(57, 1) = Zeichnung(0, 1)
				Zeichnung(57, 2) = Zeichnung(0, 2)
				' 58
				Zeichnung(58, 0) = Zeichnung(0, 0) + da1 + nStr
				Zeichnung(58, 1) = Zeichnung(0, 1)
				Zeichnung(58, 2) = Zeichnung(0, 2)
				' 59
				Zeichnung(59, 0) = Zeichnung(0, 0)
				Zeichnung(59, 1) = Zeichnung(0, 1) + da1 + nStr
				Zeichnung(59, 2) = Zeichnung(0, 2)
				' 60
				Zeichnung(60, 0) = Zeichnung(0, 0)
				Zeichnung(60, 1) = Zeichnung(0, 1) - da1 - nStr
				Zeichnung(60, 2) = Zeichnung(0, 2)

				' Kreise zeichnen
				If vZ.CheckState Then
					Layer.NummerSeiteSetzen(3, "ME", False)
				Else
					Layer.NummerSeiteSetzen(1, "ME", False)
				End If
				' Außendurchmesser
				od = CAD.AddCircle(Zeichnung, 53)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddCircle(Zeichnung, 54)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddCircle(Zeichnung, 55)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddCircle(Zeichnung, 56)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				' Balls are drawn only for no variant, Z or RS; 2RS, 2Z and any other variant show
				' the rings only.
				If Ausf = "" Or Ausf = "Z" Or Ausf = "RS" Then
					' Plättchen Kugelkranz 1
					WkDurch = 2 * Math.PI / AnzK
					' WkDurch is the angle between neighbouring balls, about 0.1745 rad for 36
					' balls; an AnzK of zero makes it infinite and the loop empty.
					For i = 0 To AnzK - 1
						v = WkDurch * i

						' Exact matches of the angle with 0, π/2, π, 3π/2 or 2π shift it by 0.0001
						' rad; since the comparison is exact, only i = 0 is certain to match.
						Select Case v
							Case 0
								sh = CAD.Polar(Zeichnung, 53, WkDurch * i + 0.0001, b0)
							Case Math.PI / 2
								sh = CAD.Polar(Zeichnung, 53, WkDurch * i + 0.0001, b0)
							Case Math.PI
								sh = CAD.Polar(Zeichnung, 53, WkDurch * i + 0.0001, b0)
							Case 3 / 2 * Math.PI
								sh = CAD.Polar(Zeichnung, 53, WkDurch * i + 0.0001, b0)
							Case 2 * Math.PI
								sh = CAD.Polar(Zeichnung, 53, WkDurch * i - 0.0001, b0)
							Case Else
								sh = CAD.Polar(Zeichnung, 53, WkDurch * i, b0)
						End Select

						' Kugelkranz horizontal
						Zeichnung(61, 0) = sh(0)
						' Row 61 becomes the current ball centre at distance b0 from row 53.
						Zeichnung(61, 1) = sh(1)

						' Kugelkranz schräg
						Kreis1 = SchnittPunkt2Kreis(Zeichnung, 61, 54)
						' The ball circle is intersected with circle 54 (radius dä1) and circle 55
						' (radius dä2); the second pair is stored as 65 then 64, so arcs 63–64 and
						' 65–62 each run from one ring circle to the other.
						Zeichnung(62, 0) = Kreis1.X1
						Zeichnung(62, 1) = Kreis1.Y1
						Zeichnung(63, 0) = Kreis1.X2
						Zeichnung(63, 1) = Kreis1.Y2

						Kreis2 = SchnittPunkt2Kreis(Zeichnung, 61, 55)
						Zeichnung(65, 0) = Kreis2.X1
						Zeichnung(65, 1) = Kreis2.Y1
						Zeichnung(64, 0) = Kreis2.X2
						Zeichnung(64, 1) = Kreis2.Y2

						' Both arc values are negated for angles below π and kept positive
						' otherwise, each computed from its chord and radius Vgd.
						If WkDurch * i < Math.PI Then
							Zeichnung(62, 3) = -CAD.RadiusInAusbuchtung(Zeichnung, 63, 64, Vgd)  ' Einstich   
							Zeichnung(64, 3) = -CAD.RadiusInAusbuchtung(Zeichnung, 65, 62, Vgd)  ' Einstich  
						Else
							Zeichnung(62, 3) = CAD.RadiusInAusbuchtung(Zeichnung, 63, 64, Vgd)
							Zeichnung(64, 3) = CAD.RadiusInAusbuchtung(Zeichnung, 65, 62, Vgd)
						End If

						' Plättchen
						CAD.AddArc(Zeichnung, 63, 64)

						CAD.AddArc(Zeichnung, 65, 62)

					Next
				End If

				' Mittellinien
				If mM.CheckState Then
					' Cross lines on layer 5 only when mM is checked.
					Layer.NummerSeiteSetzen(5, "ME", False)
					' Vertikal
					CAD.AddLine(Zeichnung, 57, 58, 0, 0)
					' Quer
					CAD.AddLine(Zeichnung, 59, 60, 0, 0)

				End If
			Case 3, 4
				' Views 3 and 4 draw the section: both ball circles, the four closed ring profiles
				' and the lines at both faces joining upper and lower profile pairs, every entity
				' tagged.
				od = Nothing
				' Rillen Außenkugellager
				If vZ.CheckState Then
					Layer.NummerSeiteSetzen(3, "ME", False)
				Else
					Layer.NummerSeiteSetzen(1, "ME", False)
				End If

				od = CAD.AddCircle(Zeichnung, 1)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddCircle(Zeichnung, 2)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddLwPolyline(Zeichnung, 3, 10, True)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddLwPolyline(Zeichnung, 23, 30, True)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddLwPolyline(Zeichnung, 13, 20, True)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddLwPolyline(Zeichnung, 33, 40, True)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddLine(Zeichnung, 3, 23, 0, 0)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddLine(Zeichnung, 13, 33, 0, 0)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddLine(Zeichnung, 8, 28, 0, 0)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				od = CAD.AddLine(Zeichnung, 18, 38, 0, 0)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				' Z and RS get seal rectangles at the left face only (70–73 above, 80–83 below),
				' 2RS and 2Z at both faces; any other non-empty variant jumps to Dichtung_Ende
				' without seals.
				If Not Ausf = "" Then

					Select Case Ausf
						Case "Z", "RS"
							GoTo Dichtung_Zeichnen
						Case "2RS", "2Z"
							GoTo Doppelt_Dichtung_Zeichnen
					End Select

					GoTo Dichtung_Ende

Dichtung_Zeichnen:
					od = CAD.AddLwPolyline(Zeichnung, 70, 73, True)
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

					od = CAD.AddLwPolyline(Zeichnung, 80, 83, True)
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)
					GoTo Dichtung_Ende

Doppelt_Dichtung_Zeichnen:
					od = CAD.AddLwPolyline(Zeichnung, 70, 73, True)
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

					od = CAD.AddLwPolyline(Zeichnung, 75, 78, True)
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

					od = CAD.AddLwPolyline(Zeichnung, 80, 83, True)
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

					od = CAD.AddLwPolyline(Zeichnung, 85, 88, True)
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

				End If

' The seals must be drawn before this point, because view 4 overwrites rows 53 to 70 with its own
' points.
Dichtung_Ende:
				Select Case Ansicht
					' View 3 joins the corner rows 24 and 34, and 27 and 37, with straight lines
					' across the axis at each face.
					Case 3
						' Einstiche

						od = CAD.AddLine(Zeichnung, 24, 34, 0, 0)
						CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

						od = CAD.AddLine(Zeichnung, 27, 37, 0, 0)
						CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

					Case 4
						' Einstiche

						Zeichnung(53, 0) = Zeichnung(0, 0) - d
						' Rows 53 to 68 build four open polylines, each running from d left of the
						' left face along one radius to the right face, stepping to another radius
						' and continuing d further: da1 to dk/2 and dä to Lager/2, and their
						' mirrors below the axis.
						Zeichnung(53, 1) = Zeichnung(0, 1) + da1
						Zeichnung(53, 2) = Zeichnung(0, 2)
						' 54
						Zeichnung(54, 0) = Zeichnung(7, 0)
						Zeichnung(54, 1) = Zeichnung(6, 1)
						Zeichnung(54, 2) = Zeichnung(0, 2)
						' 55
						Zeichnung(55, 0) = Zeichnung(54, 0)
						Zeichnung(55, 1) = Zeichnung(0, 1) + dk / 2
						Zeichnung(55, 2) = Zeichnung(0, 2)
						' 56
						Zeichnung(56, 0) = Zeichnung(8, 0) + d
						Zeichnung(56, 1) = Zeichnung(55, 1)
						Zeichnung(56, 2) = Zeichnung(0, 2)
						' 57
						Zeichnung(57, 0) = Zeichnung(53, 0)
						Zeichnung(57, 1) = Zeichnung(25, 1)
						Zeichnung(57, 2) = Zeichnung(0, 2)
						' 58
						Zeichnung(58, 0) = Zeichnung(27, 0)
						Zeichnung(58, 1) = Zeichnung(26, 1)
						Zeichnung(58, 2) = Zeichnung(0, 2)
						' 59
						Zeichnung(59, 0) = Zeichnung(58, 0)
						Zeichnung(59, 1) = Zeichnung(0, 1) + Lager / 2
						Zeichnung(59, 2) = Zeichnung(0, 2)
						' 60
						Zeichnung(60, 0) = Zeichnung(56, 0)
						Zeichnung(60, 1) = Zeichnung(59, 1)
						Zeichnung(60, 2) = Zeichnung(0, 2)
						' 61
						Zeichnung(61, 0) = Zeichnung(57, 0)
						Zeichnung(61, 1) = Zeichnung(35, 1)
						Zeichnung(61, 2) = Zeichnung(0, 2)
						' 62
						Zeichnung(62, 0) = Zeichnung(37, 0)
						Zeichnung(62, 1) = Zeichnung(36, 1)
						Zeichnung(62, 2) = Zeichnung(0, 2)
						' 63
						Zeichnung(63, 0) = Zeichnung(62, 0)
						Zeichnung(63, 1) = Zeichnung(0, 1) - Lager / 2
						Zeichnung(63, 2) = Zeichnung(0, 2)
						' 64
						Zeichnung(64, 0) = Zeichnung(60, 0)
						Zeichnung(64, 1) = Zeichnung(63, 1)
						Zeichnung(64, 2) = Zeichnung(0, 2)
						' 65
						Zeichnung(65, 0) = Zeichnung(61, 0)
						Zeichnung(65, 1) = Zeichnung(15, 1)
						Zeichnung(65, 2) = Zeichnung(0, 2)
						' 66
						Zeichnung(66, 0) = Zeichnung(17, 0)
						Zeichnung(66, 1) = Zeichnung(16, 1)
						Zeichnung(66, 2) = Zeichnung(0, 2)
						' 67
						Zeichnung(67, 0) = Zeichnung(66, 0)
						Zeichnung(67, 1) = Zeichnung(0, 1) - dk / 2
						Zeichnung(67, 2) = Zeichnung(0, 2)
						' 68
						Zeichnung(68, 0) = Zeichnung(64, 0)
						Zeichnung(68, 1) = Zeichnung(67, 1)
						Zeichnung(68, 2) = Zeichnung(0, 2)
						' 69
						Zeichnung(69, 0) = Zeichnung(24, 0)
						Zeichnung(69, 1) = Zeichnung(25, 1)
						Zeichnung(69, 2) = Zeichnung(0, 2)
						' 70
						Zeichnung(70, 0) = Zeichnung(34, 0)
						Zeichnung(70, 1) = Zeichnung(35, 1)
						Zeichnung(70, 2) = Zeichnung(0, 2)

						' Rows 69 and 70 end the short face lines from the corner rows 24, 27, 34
						' and 37 at radius dä.
						od = CAD.AddLine(Zeichnung, 24, 69, 0, 0)
						CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

						od = CAD.AddLine(Zeichnung, 27, 58, 0, 0)
						CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

						od = CAD.AddLine(Zeichnung, 34, 70, 0, 0)
						CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

						od = CAD.AddLine(Zeichnung, 37, 62, 0, 0)
						CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)

						' Querschnitt Wälzlager
						Layer.NummerSeiteSetzen(7, "ME", False)
						CAD.AddLwPolyline(Zeichnung, 53, 56, False)

						CAD.AddLwPolyline(Zeichnung, 57, 60, False)

						CAD.AddLwPolyline(Zeichnung, 61, 64, False)

						CAD.AddLwPolyline(Zeichnung, 65, 68, False)

				End Select

				' Schraffur
				If vZ.CheckState Then
					' Hatching goes to layer 3 with vZ, else layer 8, each profile filled through
					' its closed rows 3–11, 13–21, 23–31 and 33–41.
					Layer.NummerSeiteSetzen(3, "ME", False)
				Else
					Layer.NummerSeiteSetzen(8, "ME", False)
				End If
				CAD.AddHatch(Zeichnung, 3, 11, -1, -1, Schraffur, 45, False, 0)
				CAD.AddHatch(Zeichnung, 13, 21, -1, -1, Schraffur, 45, False, 0)
				CAD.AddHatch(Zeichnung, 23, 31, -1, -1, Schraffur, 45, False, 0)
				CAD.AddHatch(Zeichnung, 33, 41, -1, -1, Schraffur, 45, False, 0)

				If mM.CheckState Then
					Layer.NummerSeiteSetzen(5, "ME", False)
					' quer
					od = CAD.AddLine(Zeichnung, 50, 51, 0, 0)

				End If

			Case 5
				' 3D

				' Mittelpunkt
				Zeichnung(53, 0) = Zeichnung(0, 0)
				' View 5 builds solids; only the upper profiles 3–11 and 23–31 and the upper seal
				' regions 70–74 and 75–79 are revolved, and the mirrored lower rows are not used.
				Zeichnung(53, 1) = Zeichnung(0, 1)
				Zeichnung(53, 2) = Zeichnung(0, 2)

				' Drehachse
				Zeichnung(54, 0) = 1
				' Row 54 holds the direction (1, 0, 0), not a point, and is passed with row 0 to
				' AddRevolvedSolid.
				Zeichnung(54, 1) = 0
				Zeichnung(54, 2) = 0

				' Kugelmittelpunkt 
				Zeichnung(56, 0) = Zeichnung(0, 0)
				Zeichnung(56, 1) = Zeichnung(0, 1)
				Zeichnung(56, 2) = db1

				If vZ.CheckState Then
					Layer.NummerSeiteSetzen(3, "ME", False)
				Else
					Layer.NummerSeiteSetzen(1, "ME", False)
				End If
				od = Nothing
				id = Nothing
				' Rillen Kugeln Außen
				WkDurch = 2 * Math.PI / AnzK
				' Einstellen, damit Teilungslinien übereinander liegen
				Zeichnung(55, 2) = -(d / 2)
				' Row 55 holds the sphere radius Vgd and a fixed z of −d/2; the loop rewrites only
				' its x and y.
				Zeichnung(55, 3) = Vgd
				For i = 0 To AnzK - 1

					' Each sphere centre lies at distance b0 and angle WkDurch·i from row 53,
					' without the nudging used in view 2.
					sh = CAD.Polar(Zeichnung, 53, WkDurch * i, b0)

					Zeichnung(55, 0) = sh(0)
					Zeichnung(55, 1) = sh(1)
					' Kugelkranz
					od = CAD.AddSphere(Zeichnung, 55)
					' With Ein3Dteil checked, spheres are unioned into id as they are created, the
					' first becoming id itself; otherwise each sphere is tagged on its own.
					If Ein3Dteil.CheckState Then
						If Not id Is Nothing Then
							id = CAD.Union3D(od, id)
						Else
							id = od
						End If
					Else
						CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)
					End If
				Next

				' unten
				od = CAD.AddRegion(Zeichnung, 3, 11)
				' The revolved ring is tagged once right after creation, then turned a quarter
				' turn about Y around row 0 before any union.
				od = CAD.AddRevolvedSolid(od, Zeichnung, 0, 54)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)
				od = CAD.RotateObjekt(od, Zeichnung, 0, "Y", Math.PI / 2)

				' 1.Teilstück obere
				If Ein3Dteil.CheckState Then
					id = CAD.Union3D(id, od)
				Else
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)
				End If

				' oben
				od = CAD.AddRegion(Zeichnung, 23, 31)
				od = CAD.AddRevolvedSolid(od, Zeichnung, 0, 54)
				CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)
				od = CAD.RotateObjekt(od, Zeichnung, 0, "Y", Math.PI / 2)

				' 2.Teilstück obere
				If Ein3Dteil.CheckState Then
					id = CAD.Union3D(id, od)
				Else
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)
				End If

				' Same variant dispatch as in the section views: Z and RS revolve one seal
				' (70–74), 2RS and 2Z both (70–74 and 75–79), and anything else goes straight to
				' Lager_Zeichnen.
				Select Case Ausf
					Case "Z", "RS"
						GoTo Dichtung_drehen
					Case "2RS", "2Z"
						GoTo Doppelt_Dichtung_drehen
				End Select

				GoTo Lager_Zeichnen

Dichtung_drehen:
				' Dichtung unten 70...74
				od = CAD.AddRegion(Zeichnung, 70, 74)
				od = CAD.AddRevolvedSolid(od, Zeichnung, 0, 54)
				od = CAD.RotateObjekt(od, Zeichnung, 0, "Y", Math.PI / 2)

				If Ein3Dteil.CheckState Then
					id = CAD.Union3D(id, od)
				Else
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)
				End If

				GoTo Lager_Zeichnen

Doppelt_Dichtung_drehen:
				' Dichtung unten 70...74
				od = CAD.AddRegion(Zeichnung, 70, 74)
				od = CAD.AddRevolvedSolid(od, Zeichnung, 0, 54)
				od = CAD.RotateObjekt(od, Zeichnung, 0, "Y", Math.PI / 2)

				If Ein3Dteil.CheckState Then
					id = CAD.Union3D(id, od)
				Else
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)
				End If
				' Dichtung oben 75...79
				od = CAD.AddRegion(Zeichnung, 75, 79)
				od = CAD.AddRevolvedSolid(od, Zeichnung, 0, 54)
				od = CAD.RotateObjekt(od, Zeichnung, 0, "Y", Math.PI / 2)

				If Ein3Dteil.CheckState Then
					id = CAD.Union3D(id, od)
				Else
					CAD.OBVAZA_TeileNrSchreiben(od, TeileNr, Bezeichnung, 0, 0, 0)
				End If

Lager_Zeichnen:
				' In one-body mode the merged solid in id is tagged only here, after every sphere,
				' ring and seal has been unioned into it.
				If Ein3Dteil.CheckState = CheckState.Checked Then
					CAD.OBVAZA_TeileNrSchreiben(id, TeileNr, Bezeichnung, 0, 0, 0)
				End If

				If mM.CheckState Then
					Layer.NummerSeiteSetzen(5, "ME", False)
					'  quer
					od = CAD.AddLine(Zeichnung, 50, 51, 0, 0)

					' The 3D centre line gets the same quarter turn about Y as the solids.
					od = CAD.RotateObjekt(od, Zeichnung, 0, "Y", Math.PI / 2)
				End If

		End Select

		' The result carries the fixed part number and the designation including any variant
		' suffix.
		RillenKugellagerEinreihigZeichnen.TeileNr = TeileNr
		RillenKugellagerEinreihigZeichnen.Maß = Bezeichnung

	End Function


#End Region

End Class
