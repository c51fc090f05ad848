' Reads gear or rack parameters from the registry and draws one chosen view of an external gear,
' an internal gear or a toothed rack into the CAD drawing as circles, lines, polylines, hatches or
' solids. OK first derives pitch, tip and root sizes from m, z and c. It then builds a view code
' from the selected record's norm name and view number and branches on it. Each branch fills a
' local table Hyp, with X, Y, Z in columns 0-2 and a circle radius in column 3, and passes row
' numbers to CAD calls. CAD state is saved before drawing and set back afterwards. Element counts
' taken before and after drawing are handed to InsertMR, whose mode comes from the aB setting.
Imports System.Math

Partial Public Class Zahnrad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole job in one pass and returns nothing; its result is the set of entities added
    ''' through CAD. Its inputs are the registry key Key, the record
    ''' AkWahl.Daten(AkWahl.PosDatenSatz) and the checked state of vZ, mH and mM. To change a view,
    ''' edit the matching Case below together with the Hyp row numbers it passes on, because each
    ''' drawing call addresses points only by row.
    ''' </summary>
    Private Sub OK()
        Dim Kopfdurchmesser, Fussdurchmesser As Double
        ' All sizes share the unit in which they are stored in the registry. Lx, Z1, Z2,
        ' Fussradius, Low and the fractions of Low are derived once below and then reused by every
        ' view branch.
        Dim B, NL1, NL2, ND1, ND2, BO, m, z, c, Z2, Lx, Z1, Fussradius, Winkel, xH, HandX, Teta, wND, wNL, wK, KonturAngabe, wL, Low, halbU, viertelU, achteU, TWK, HalbeSehne, Zahnhoehe, Sollradius, Nut As Double
        ' p1 is the single insertion point of every view and is set to the origin just below.
        ' Every Hyp coordinate is written as an offset from p1, so the whole part moves with it.
        Dim p1(,) As Double = New Double(0, 2) {}

        Dim Norm, hinweis, hinweisObjekt, NormAnsichtsNr As String
        Dim LetztesElementVorher, Datei As Integer
        Dim Index, Koerper, Kopie, Schnitt As Object

        Dim Punkt1(2) As Double
        Dim Punkt2(2) As Double

        p1(0, 0) = 0
        p1(0, 1) = 0
        p1(0, 2) = 0

        Dim i, j, Phi, AnzahlZaehne, LetzterPunkt As Int16
        Dim PauseKurz As Double               '1/10 Sekunde

        PauseKurz = 0.1
        Fu.Anhalten(PauseKurz)

        Me.Focus()
        PauseKurz = 0.1
        Fu.Anhalten(PauseKurz)

        Winkel = 0

        ' Each Reg.Lesen result is stored in a Double. Values the chosen norm does not need, such
        ' as NL2 for a gear without a second hub, are still read but feed nothing in that norm's
        ' branches.
        m = Reg.Lesen(Key, "m")
        z = Reg.Lesen(Key, "z")
        c = Reg.Lesen(Key, "c")
        B = Reg.Lesen(Key, "B")
        BO = Reg.Lesen(Key, "BO")
        NL1 = Reg.Lesen(Key, "NL1")
        NL2 = Reg.Lesen(Key, "NL2")
        ND1 = Reg.Lesen(Key, "ND1")
        ND2 = Reg.Lesen(Key, "ND2")
        ' These four values come from keys whose names differ from the variable names. The drawing
        ' code uses wND as the width and wNL as the outer diameter of the internal gear ring, and
        ' wK as the cross-section size and wL as the length of the rack.
        wND = Reg.Lesen(Key, "ZI_B")
        wNL = Reg.Lesen(Key, "ZI_AD")
        wK = Reg.Lesen(Key, "ZS_BD")
        wL = Reg.Lesen(Key, "ZS_LG")

        ' Lx = m*z is the pitch diameter and Z1 is its radius; for m = 2 and z = 20 this gives Lx
        ' = 40 and Z1 = 20.
        Lx = m * z
        Z1 = Lx / 2

        ' Low = m*PI is the circular pitch, the spacing from one tooth to the next along the rack.
        ' With m = 2 it is about 6.283, so halbU ≈ 3.142, viertelU ≈ 1.571 and achteU ≈ 0.785.
        Low = m * PI

        ' KonturAngabe is half of wK. It is the half side of the square rack and the radius of the
        ' round rack, measured from p1.
        KonturAngabe = wK / 2

        halbU = Low / 2
        viertelU = Low / 4
        achteU = Low / 8
        ' TWK = wK/2 - m places the pitch line of the solid rack one m inside its outer face; for
        ' wK = 20 and m = 2 it is 8.
        TWK = wK / 2 - m

        Norm = ""
        hinweis = ""
        ' Sollradius stays 0 for the gear views and is set to wK only in the rack branches. It is
        ' passed to OBVAZA_ZahnradInfoSchreiben at the insert step.
        Sollradius = 0

        ' PauseKurz is reused here to hold a quarter of the tooth angle, 360/z/4 degrees (4.5 for
        ' z = 20). Teta receives the value that Fu.GradInBogenmass returns for it.
        PauseKurz = 360 / z / 4
        Teta = Fu.GradInBogenmass(PauseKurz)

        ' The norm name of the selected record drives both the diameter rules just below and the
        ' text Select further down. A name that matches no Case here leaves Kopfdurchmesser and
        ' Fussdurchmesser at 0, and the rack views never read them.
        NormAnsichtsNr = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
        Select Case NormAnsichtsNr
            ' For ZI780 and ZSR780 the tip and root diameters are Lx ± 2m, with no clearance. For
            ' m = 2 and z = 20 they are 44 and 36.
            Case "ZI780", "ZSR780"
                Kopfdurchmesser = Lx + m + m
                Fussdurchmesser = Lx - m - m
            ' For external gears the clearance c is subtracted twice from the root diameter only.
            ' With m = 2, z = 20 and c = 0.5, the tip is 44, the root is 35 and Fussradius is
            ' 17.5.
            Case "ZA780", "ZAN780", "ZANN780"
                Kopfdurchmesser = Lx + 2 * m
                Fussdurchmesser = Lx - m - m - c - c
        End Select

        ' Z2 and Fussradius are the tip and root radii. The internal-gear branches enlarge them in
        ' place by c before drawing, so any code there that reads them sees the adjusted values.
        Z2 = Kopfdurchmesser / 2
        Fussradius = Fussdurchmesser / 2

        ' Drawing happens only when L.SelectedNode has a Level above 0 and no Tag, and CAD.Start
        ' returns True. If any of these fails, the method ends without calling any of the CAD save
        ' or restore steps.
        If L.SelectedNode.Level > 0 Then
            If L.SelectedNode.Tag Is Nothing Then

                If CAD.Start(True, True) = True Then

                    ' ZurückAnfang is the first call after Start succeeds. It is matched by
                    ' ZurückEnde near the end of this block.
                    CAD.ZurückAnfang()

                    ' The status text is built from Sp entries and replaced once more before
                    ' insertion. It is cleared with an empty string after the restore calls.
                    CAD.StatusAnzeige(Sp.ZA(0) & "  -  " & Sp.Alle(38), False)

                    ' HandX is the overshoot used throughout the views: centre lines, pitch lines
                    ' and axes are extended by it past the outline. It is the Einstellungen value
                    ' MlÜs multiplied by xH.
                    xH = Fu.MassstabSkalierungAsDouble(2)
                    HandX = Reg.Lesen("Einstellungen", "MlÜs") * xH

                    ' Fu.FensterEinAus is called with False here. The matching call with True is
                    ' the last step of this block, after the view has been drawn and inserted.
                    Fu.FensterEinAus(Me, False)

                    ' BksSichernWsetzen and AltParameterSichern are paired with AltParameterSetzen
                    ' and BksSetzen after insertion, which run in the reverse order. Any new exit
                    ' placed between the two halves would skip the second half.
                    CAD.BksSichernWsetzen()

                    CAD.AltParameterSichern()

                    ' LetztesElementVorher is the element count before this run adds any geometry.
                    ' Datei is read after drawing, so the two values bracket the new entities, and
                    ' both go to InsertMR.
                    LetztesElementVorher = CAD.LetztesElement()

                    ' This Select only builds Norm and the hinweis text that is attached to the
                    ' new entities; the geometry is chosen by the Select on hinweisObjekt below. A
                    ' norm name with no Case here leaves both strings empty.
                    Select Case NormAnsichtsNr

                        Case "ZA780"         ' Aussenzahnrad
                            Norm = "OBVAZA|ZA780"
                            ' The hinweis text lists the main sizes using ToString in the current
                            ' culture, so a German culture writes c = 0.5 as "0,5". For m = 2, z =
                            ' 20 and B = 15 the text begins " d=40  b=15  m=2".
                            hinweis = " d=" & Lx.ToString _
                                 & "  b=" & B.ToString _
                                 & "  m=" & m.ToString _
                                 & "  z=" & z.ToString _
                                 & "  c=" & c.ToString
                            Exit Select

                        Case "ZAN780"         ' Aussenzahnrad mit Nabe
                            Norm = "OBVAZA|ZAN780"
                            ' ZAN780 adds one pair of hub labels. ZANN780 below repeats the ND and
                            ' NL labels for the second hub, so the two pairs can be told apart
                            ' only by their order in the text.
                            hinweis = " d=" & Lx.ToString _
                                 & "  b=" & B.ToString _
                                 & "  m=" & m.ToString _
                                 & "  z=" & z.ToString _
                                 & "  c=" & c.ToString _
                                     & "  ND=" & ND1.ToString _
                                     & "  NL=" & NL1.ToString
                            Exit Select

                        Case "ZANN780"         ' Aussenzahnrad mit zwei Naben
                            Norm = "OBVAZA|ZANN780"
                            hinweis = " d=" & Lx.ToString _
                                 & "  b=" & B.ToString _
                                 & "  m=" & m.ToString _
                                 & "  z=" & z.ToString _
                                 & "  c=" & c.ToString _
                                & "  ND=" & ND1.ToString _
                                & "  NL=" & NL1.ToString _
                                & "  ND=" & ND2.ToString _
                                & "  NL=" & NL2.ToString
                            Exit Select

                        Case "ZI780"            'Innenzahnrad
                            Norm = "OBVAZA|ZI780"
                            ' For the internal gear, d and b show wNL and wND rather than Lx and
                            ' B. This matches how those two values size the ring in the ZI780
                            ' views.
                            hinweis = " d=" & wNL.ToString _
                              & "  b=" & wND.ToString _
                                 & "  m=" & m.ToString _
                                 & "  z=" & z.ToString _
                              & "  c=" & c.ToString
                            Exit Select

                        Case "ZS780"            'rechteckiger Querschnitt
                            Norm = "OBVAZA|ZS780"
                            ' The rack texts label wK as d and wL as Lg. ZS780 and ZSR780 produce
                            ' the same text and differ only in Norm.
                            hinweis = " d=" & wK.ToString _
                                  & "  Lg=" & wL.ToString _
                                  & "  m=" & m.ToString _
                                 & "  z=" & z.ToString _
                                 & "  c=" & c.ToString
                            Exit Select

                        Case "ZSR780"            'runder Querschnitt
                            Norm = "OBVAZA|ZSR780"
                            hinweis = " d=" & wK.ToString _
                                  & "  Lg=" & wL.ToString _
                                  & "  m=" & m.ToString _
                                 & "  z=" & z.ToString _
                                 & "  c=" & c.ToString
                            Exit Select

                    End Select

                    ' hinweisObjekt joins the norm name and the record's view number; for example,
                    ' ZAN780 and 3 give "ZAN780_3". A pair that no Case lists draws nothing but
                    ' still reaches the insert step.
                    hinweisObjekt = NormAnsichtsNr & "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr

                    Select Case hinweisObjekt

                        Case "ZA780_1", "ZAN780_1", "ZANN780_1"    ' Vorderansicht Aussenzahnrad (Kreise)

                            ' Rows 0-3 and 8 are concentric circles at p1, with the radius in
                            ' column 3: tip Z2, pitch Z1, hub ND1/2, bore BO/2 and root
                            ' Fussradius. Rows 4-7 are the ends of the two centre lines, which
                            ' reach HandX past the tip circle.
                            Dim Hyp(8, 3) As Double
                            ' Winkel = 270 is set for this front view and for the ZI780 front
                            ' views; all other views use 0. It is used only as an argument to
                            ' InsertMR.
                            Winkel = 270

                            Hyp(0, 0) = p1(0, 0)
                            Hyp(0, 1) = p1(0, 1)
                            Hyp(0, 2) = p1(0, 2)
                            Hyp(0, 3) = Z2
                            Hyp(1, 0) = p1(0, 0)
                            Hyp(1, 1) = p1(0, 1)
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(1, 3) = Z1
                            Hyp(2, 0) = p1(0, 0)
                            Hyp(2, 1) = p1(0, 1)
                            Hyp(2, 2) = p1(0, 2)
                            Hyp(2, 3) = ND1 / 2
                            Hyp(3, 0) = p1(0, 0)
                            Hyp(3, 1) = p1(0, 1)
                            Hyp(3, 2) = p1(0, 2)
                            Hyp(3, 3) = BO / 2
                            Hyp(4, 0) = p1(0, 0)
                            Hyp(4, 1) = p1(0, 1) + Z2 + HandX
                            Hyp(4, 2) = p1(0, 2)
                            Hyp(5, 0) = p1(0, 0)
                            Hyp(5, 1) = p1(0, 1) - Z2 - HandX
                            Hyp(5, 2) = p1(0, 2)
                            Hyp(6, 0) = p1(0, 0) - Z2 - HandX
                            Hyp(6, 1) = p1(0, 1)
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(7, 0) = p1(0, 0) + Z2 + HandX
                            Hyp(7, 1) = p1(0, 1)
                            Hyp(7, 2) = p1(0, 2)
                            Hyp(8, 0) = p1(0, 0)
                            Hyp(8, 1) = p1(0, 1)
                            Hyp(8, 2) = p1(0, 2)
                            Hyp(8, 3) = Fussradius

                            ' The layer for the outline depends on vZ. Each later
                            ' Layer.NummerSeiteSetzen call comes before the entities that follow
                            ' it, so reordering these calls moves entities between layers.
                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            ' Only the tip, hub and bore circles receive part data through
                            ' OBVAZA_TeileNrSchreiben. The root circle, pitch circle and centre
                            ' lines are added without it.
                            Index = CAD.AddCircle(Hyp, 0)
                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            ' The hub circle of radius ND1/2 is drawn for the hub variants only.
                            ' For ZA780, row 2 is filled but never drawn.
                            If hinweisObjekt = "ZAN780_1" Or hinweisObjekt = "ZANN780_1" Then

                                Index = CAD.AddCircle(Hyp, 2)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            End If

                            ' BO = 0 = False parses as (BO = 0) = False, so the bore circle is
                            ' drawn for any nonzero BO, including a negative one. The solid views
                            ' below test BO > 0 instead.
                            If BO = 0 = False Then

                                Index = CAD.AddCircle(Hyp, 3)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)
                            End If

                            ' With mH checked, the root circle from row 8 is added after the layer
                            ' switch.
                            If mH.Checked = True Then
                                Layer.NummerSeiteSetzen(7, "ME", False)
                                CAD.AddCircle(Hyp, 8)

                            End If

                            Layer.NummerSeiteSetzen(5, "ME", False)

                            ' The pitch circle is always drawn in this view, on the layer selected
                            ' just before it; only the centre lines depend on mM.
                            CAD.AddCircle(Hyp, 1)

                            If mM.Checked = True Then
                                CAD.AddLine(Hyp, 4, 5, 0, 0)
                                CAD.AddLine(Hyp, 6, 7, 0, 0)

                            End If

                        Case "ZA780_2", "ZAN780_2", "ZANN780_2"     ' Seitenansicht Aussenzahnrad

                            ' The side view lies along X, with the gear body from x = 0 to B and
                            ' radii measured along Y. Rows 0-3 are the tip rectangle, 4-7 the
                            ' pitch lines, 8-11 the bore lines, 12-13 the axis, 14-17 the root
                            ' lines, 18-21 the second hub and 22-25 the first hub.
                            Dim Hyp(25, 3) As Double
                            Winkel = 0

                            Hyp(0, 0) = p1(0, 0)
                            Hyp(0, 1) = p1(0, 1) + Z2
                            Hyp(0, 2) = p1(0, 2)
                            Hyp(1, 0) = p1(0, 0) + B
                            Hyp(1, 1) = Hyp(0, 1)
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(2, 0) = Hyp(1, 0)
                            ' Hyp(2,1) = Z2 - Kopfdurchmesser = -Z2, so the rectangle is symmetric
                            ' about the axis; with Z2 = 22 it spans y from 22 to -22.
                            Hyp(2, 1) = Hyp(1, 1) - Kopfdurchmesser
                            Hyp(2, 2) = p1(0, 2)
                            Hyp(3, 0) = Hyp(0, 0)
                            Hyp(3, 1) = Hyp(2, 1)
                            Hyp(3, 2) = p1(0, 2)

                            Hyp(4, 0) = p1(0, 0) - HandX
                            Hyp(4, 1) = p1(0, 1) + Z1
                            Hyp(4, 2) = p1(0, 2)
                            Hyp(5, 0) = p1(0, 0) + B + HandX
                            Hyp(5, 1) = Hyp(4, 1)
                            Hyp(5, 2) = p1(0, 2)
                            Hyp(6, 0) = Hyp(4, 0)
                            Hyp(6, 1) = p1(0, 1) - Z1
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(7, 0) = Hyp(5, 0)
                            Hyp(7, 1) = Hyp(6, 1)
                            Hyp(7, 2) = p1(0, 2)

                            ' The bore lines run along all the solid material: from 0 to B for
                            ' ZA780, from -NL1 to B with one hub, and from -NL1 to B + NL2 with
                            ' two hubs.
                            If hinweisObjekt = "ZA780_2" Then

                                Hyp(8, 0) = p1(0, 0)
                                Hyp(8, 1) = p1(0, 1) + BO / 2
                                Hyp(8, 2) = p1(0, 2)
                                Hyp(9, 0) = p1(0, 0) + B
                                Hyp(9, 1) = Hyp(8, 1)
                                Hyp(9, 2) = p1(0, 2)
                                Hyp(10, 0) = Hyp(8, 0)
                                Hyp(10, 1) = p1(0, 1) - BO / 2
                                Hyp(10, 2) = p1(0, 2)
                                Hyp(11, 0) = Hyp(9, 0)
                                Hyp(11, 1) = Hyp(10, 1)
                                Hyp(11, 2) = p1(0, 2)

                            Else

                                If hinweisObjekt = "ZAN780_2" Then

                                    Hyp(8, 0) = p1(0, 0) - NL1
                                    Hyp(8, 1) = p1(0, 1) + BO / 2
                                    Hyp(8, 2) = p1(0, 2)
                                    Hyp(9, 0) = p1(0, 0) + B
                                    Hyp(9, 1) = Hyp(8, 1)
                                    Hyp(9, 2) = p1(0, 2)
                                    Hyp(10, 0) = Hyp(8, 0)
                                    Hyp(10, 1) = p1(0, 1) - BO / 2
                                    Hyp(10, 2) = p1(0, 2)
                                    Hyp(11, 0) = Hyp(9, 0)
                                    Hyp(11, 1) = Hyp(10, 1)
                                    Hyp(11, 2) = p1(0, 2)

                                Else

                                    If hinweisObjekt = "ZANN780_2" Then

                                        Hyp(8, 0) = p1(0, 0) - NL1
                                        Hyp(8, 1) = p1(0, 1) + BO / 2
                                        Hyp(8, 2) = p1(0, 2)
                                        Hyp(9, 0) = p1(0, 0) + B + NL2
                                        Hyp(9, 1) = Hyp(8, 1)
                                        Hyp(9, 2) = p1(0, 2)
                                        Hyp(10, 0) = Hyp(8, 0)
                                        Hyp(10, 1) = p1(0, 1) - BO / 2
                                        Hyp(10, 2) = p1(0, 2)
                                        Hyp(11, 0) = Hyp(9, 0)
                                        Hyp(11, 1) = Hyp(10, 1)
                                        Hyp(11, 2) = p1(0, 2)

                                    End If

                                End If

                            End If

                            ' The axis end points are derived from the bore rows 8 and 9, so those
                            ' rows must be filled first in every variant. The axis then extends
                            ' HandX beyond the widest part.
                            Hyp(12, 0) = Hyp(8, 0) - HandX
                            Hyp(12, 1) = p1(0, 1)
                            Hyp(12, 2) = p1(0, 2)
                            Hyp(13, 0) = Hyp(9, 0) + HandX
                            Hyp(13, 1) = p1(0, 1)
                            Hyp(13, 2) = p1(0, 2)
                            Hyp(14, 0) = p1(0, 0)
                            Hyp(14, 1) = p1(0, 1) + Fussradius
                            Hyp(14, 2) = p1(0, 2)
                            Hyp(15, 0) = p1(0, 0) + B
                            Hyp(15, 1) = Hyp(14, 1)
                            Hyp(15, 2) = p1(0, 2)
                            Hyp(16, 0) = Hyp(0, 0)
                            ' Fussradius - Fussdurchmesser equals -Fussradius, which mirrors the
                            ' upper root line below the axis.
                            Hyp(16, 1) = Hyp(14, 1) - Fussdurchmesser
                            Hyp(16, 2) = p1(0, 2)
                            Hyp(17, 0) = Hyp(15, 0)
                            Hyp(17, 1) = Hyp(16, 1)
                            Hyp(17, 2) = p1(0, 2)
                            ' The rows for both hubs are filled for all three variants, but only
                            ' the hub variants draw them.
                            Hyp(18, 0) = p1(0, 0) + B
                            Hyp(18, 1) = p1(0, 1) + ND2 / 2
                            Hyp(18, 2) = p1(0, 2)
                            Hyp(19, 0) = p1(0, 0) + B + NL2
                            Hyp(19, 1) = Hyp(18, 1)
                            Hyp(19, 2) = p1(0, 2)
                            Hyp(20, 0) = Hyp(19, 0)
                            Hyp(20, 1) = p1(0, 1) - ND2 / 2
                            Hyp(20, 2) = p1(0, 2)
                            Hyp(21, 0) = Hyp(18, 0)
                            Hyp(21, 1) = Hyp(20, 1)
                            Hyp(21, 2) = p1(0, 2)

                            Hyp(22, 0) = Hyp(3, 0)
                            Hyp(22, 1) = p1(0, 1) + ND1 / 2
                            Hyp(22, 2) = p1(0, 2)
                            Hyp(23, 0) = Hyp(3, 0) - NL1
                            Hyp(23, 1) = Hyp(22, 1)
                            Hyp(23, 2) = p1(0, 2)
                            Hyp(24, 0) = Hyp(23, 0)
                            Hyp(24, 1) = p1(0, 1) - ND1 / 2
                            Hyp(24, 2) = p1(0, 2)
                            Hyp(25, 0) = Hyp(22, 0)
                            Hyp(25, 1) = Hyp(24, 1)
                            Hyp(25, 2) = p1(0, 2)

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            ' Rows 0-3 form the closed gear rectangle. Each hub is an open
                            ' polyline of its four rows, because its fourth side lies on the gear
                            ' face that is already drawn.
                            Index = CAD.AddLwPolyline(Hyp, 0, 3, True)
                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            If hinweisObjekt = "ZAN780_2" Or hinweisObjekt = "ZANN780_2" Then

                                Index = CAD.AddLwPolyline(Hyp, 22, 25, False)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            End If

                            If hinweisObjekt = "ZANN780_2" Then

                                Index = CAD.AddLwPolyline(Hyp, 18, 21, False)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            End If

                            ' The bore lines use the same nonzero test as the front view. They are
                            ' set to the layer number that a checked vZ would select, whatever the
                            ' state of vZ.
                            If BO = 0 = False Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                                CAD.AddLine(Hyp, 8, 9, 0, 0)
                                CAD.AddLine(Hyp, 10, 11, 0, 0)

                            End If

                            If mH.Checked = True Then
                                Layer.NummerSeiteSetzen(7, "ME", False)
                                CAD.AddLine(Hyp, 14, 15, 0, 0)
                                CAD.AddLine(Hyp, 16, 17, 0, 0)

                            End If

                            Layer.NummerSeiteSetzen(5, "ME", False)

                            ' The pitch lines are drawn in every side view; only the axis line
                            ' depends on mM.
                            CAD.AddLine(Hyp, 4, 5, 0, 0)
                            CAD.AddLine(Hyp, 6, 7, 0, 0)

                            If mM.Checked = True Then CAD.AddLine(Hyp, 12, 13, 0, 0)

                        Case "ZA780_3"         ' Seitenansicht Aussenzahnrad geschnitten mit Schraffur

                            ' In this section view, rows 1-2 and 11-12 are the pitch lines, 3-4
                            ' and 9-10 the root lines, 5-8 the bore lines, 13-14 the axis and
                            ' 20-23 the tip outline. Row 0 is never assigned, so its coordinates
                            ' are 0, the same as p1.
                            Dim Hyp(25, 3) As Double
                            Winkel = 0

                            Hyp(1, 0) = p1(0, 0) - HandX
                            Hyp(1, 1) = p1(0, 1) + Z1
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(2, 0) = p1(0, 0) + B + HandX
                            Hyp(2, 1) = Hyp(1, 1)
                            Hyp(2, 2) = p1(0, 2)

                            Hyp(3, 0) = p1(0, 0)
                            Hyp(3, 1) = p1(0, 1) + Fussradius
                            Hyp(3, 2) = p1(0, 2)
                            Hyp(4, 0) = p1(0, 0) + B
                            Hyp(4, 1) = Hyp(3, 1)
                            Hyp(4, 2) = p1(0, 2)

                            Hyp(5, 0) = p1(0, 0)
                            Hyp(5, 1) = p1(0, 1) + BO / 2
                            Hyp(5, 2) = p1(0, 2)
                            Hyp(6, 0) = p1(0, 0) + B
                            Hyp(6, 1) = Hyp(5, 1)
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(7, 0) = Hyp(5, 0)
                            Hyp(7, 1) = p1(0, 1) - BO / 2
                            Hyp(7, 2) = p1(0, 2)
                            Hyp(8, 0) = Hyp(6, 0)
                            Hyp(8, 1) = Hyp(7, 1)
                            Hyp(8, 2) = p1(0, 2)

                            ' Hyp(0,0) reads 0 because row 0 is never set. Hyp(9,1) = Fussradius -
                            ' Fussdurchmesser places the lower root line at -Fussradius.
                            Hyp(9, 0) = Hyp(0, 0)
                            Hyp(9, 1) = Hyp(3, 1) - Fussdurchmesser
                            Hyp(9, 2) = p1(0, 2)
                            Hyp(10, 0) = Hyp(4, 0)
                            Hyp(10, 1) = Hyp(9, 1)
                            Hyp(10, 2) = p1(0, 2)

                            Hyp(11, 0) = Hyp(1, 0)
                            Hyp(11, 1) = p1(0, 1) - Z1
                            Hyp(11, 2) = p1(0, 2)
                            Hyp(12, 0) = Hyp(2, 0)
                            Hyp(12, 1) = Hyp(11, 1)
                            Hyp(12, 2) = p1(0, 2)

                            Hyp(13, 0) = Hyp(5, 0) - HandX
                            Hyp(13, 1) = p1(0, 1)
                            Hyp(13, 2) = p1(0, 2)
                            Hyp(14, 0) = Hyp(6, 0) + HandX
                            Hyp(14, 1) = p1(0, 1)
                            Hyp(14, 2) = p1(0, 2)

                            Hyp(20, 0) = p1(0, 0)
                            Hyp(20, 1) = p1(0, 1) + Z2
                            Hyp(20, 2) = p1(0, 2)
                            Hyp(21, 0) = p1(0, 0) + B
                            Hyp(21, 1) = Hyp(20, 1)
                            Hyp(21, 2) = p1(0, 2)
                            Hyp(22, 0) = Hyp(21, 0)
                            Hyp(22, 1) = Hyp(21, 1) - Kopfdurchmesser
                            Hyp(22, 2) = p1(0, 2)
                            Hyp(23, 0) = Hyp(20, 0)
                            Hyp(23, 1) = Hyp(22, 1)
                            Hyp(23, 2) = p1(0, 2)

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            Index = CAD.AddLwPolyline(Hyp, 20, 23, True)
                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            CAD.AddLine(Hyp, 3, 4, 0, 0)
                            CAD.AddLine(Hyp, 9, 10, 0, 0)

                            If BO = 0 = False Then

                                CAD.AddLine(Hyp, 5, 6, 0, 0)
                                CAD.AddLine(Hyp, 7, 8, 0, 0)

                            End If

                            If mM.Checked = True Then
                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddLine(Hyp, 1, 2, 0, 0)
                                CAD.AddLine(Hyp, 13, 14, 0, 0)
                                CAD.AddLine(Hyp, 11, 12, 0, 0)

                            End If

                            SchraffurZeichen(New Double() {3, 4, 6, 5, 3}, Hyp, m / 2)

                            SchraffurZeichen(New Double() {7, 8, 10, 9, 7}, Hyp, m / 2)

                        Case "ZAN780_3"         ' Seitenansicht Aussenzahnrad mit Nabe geschnitten mit Schraffur

                            ' Rows 20-27 trace gear and hub as one closed polyline. Rows 20-23 are
                            ' the tip corners. Row 24 is at (0, -ND1/2), 25 at (-NL1, -ND1/2), 26
                            ' at (-NL1, +ND1/2) and 27 at (0, +ND1/2), from where the polyline
                            ' closes back to 20.
                            Dim Hyp(27, 3) As Double
                            Winkel = 0

                            Hyp(1, 0) = p1(0, 0) - HandX
                            Hyp(1, 1) = p1(0, 1) + Z1
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(2, 0) = p1(0, 0) + HandX + B
                            Hyp(2, 1) = Hyp(1, 1)
                            Hyp(2, 2) = p1(0, 2)

                            Hyp(3, 0) = p1(0, 0)
                            Hyp(3, 1) = p1(0, 1) + Fussradius
                            Hyp(3, 2) = p1(0, 2)
                            Hyp(4, 0) = p1(0, 0) + B
                            Hyp(4, 1) = Hyp(3, 1)
                            Hyp(4, 2) = p1(0, 2)

                            ' The bore rows start at -NL1 so that the bore lines also cross the
                            ' hub. The axis rows 13-14 are derived from them and inherit that
                            ' extent.
                            Hyp(5, 0) = p1(0, 0) - NL1
                            Hyp(5, 1) = p1(0, 1) + BO / 2
                            Hyp(5, 2) = p1(0, 2)
                            Hyp(6, 0) = p1(0, 0) + B
                            Hyp(6, 1) = Hyp(5, 1)
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(7, 0) = Hyp(5, 0)
                            Hyp(7, 1) = p1(0, 1) - BO / 2
                            Hyp(7, 2) = p1(0, 2)
                            Hyp(8, 0) = Hyp(6, 0)
                            Hyp(8, 1) = Hyp(7, 1)
                            Hyp(8, 2) = p1(0, 2)

                            Hyp(9, 0) = Hyp(0, 0)
                            Hyp(9, 1) = Hyp(3, 1) - Fussdurchmesser
                            Hyp(9, 2) = p1(0, 2)
                            Hyp(10, 0) = Hyp(4, 0)
                            Hyp(10, 1) = Hyp(9, 1)
                            Hyp(10, 2) = p1(0, 2)

                            Hyp(11, 0) = Hyp(1, 0)
                            Hyp(11, 1) = p1(0, 1) - Z1
                            Hyp(11, 2) = p1(0, 2)
                            Hyp(12, 0) = Hyp(2, 0)
                            Hyp(12, 1) = Hyp(11, 1)
                            Hyp(12, 2) = p1(0, 2)

                            Hyp(13, 0) = Hyp(5, 0) - HandX
                            Hyp(13, 1) = p1(0, 1)
                            Hyp(13, 2) = p1(0, 2)
                            Hyp(14, 0) = Hyp(6, 0) + HandX
                            Hyp(14, 1) = p1(0, 1)
                            Hyp(14, 2) = p1(0, 2)

                            Hyp(20, 0) = p1(0, 0)
                            Hyp(20, 1) = p1(0, 1) + Z2
                            Hyp(20, 2) = p1(0, 2)
                            Hyp(21, 0) = p1(0, 0) + B
                            Hyp(21, 1) = Hyp(20, 1)
                            Hyp(21, 2) = p1(0, 2)
                            Hyp(22, 0) = Hyp(21, 0)
                            Hyp(22, 1) = Hyp(21, 1) - Kopfdurchmesser
                            Hyp(22, 2) = p1(0, 2)
                            Hyp(23, 0) = Hyp(20, 0)
                            Hyp(23, 1) = Hyp(22, 1)
                            Hyp(23, 2) = p1(0, 2)
                            Hyp(24, 0) = Hyp(23, 0)
                            Hyp(24, 1) = p1(0, 1) - ND1 / 2
                            Hyp(24, 2) = p1(0, 2)
                            Hyp(25, 0) = Hyp(24, 0) - NL1
                            Hyp(25, 1) = Hyp(24, 1)
                            Hyp(25, 2) = p1(0, 2)
                            Hyp(26, 0) = Hyp(25, 0)
                            ' Hyp(26,1) lies ND1 above the lower hub edge: -ND1/2 + ND1 = +ND1/2.
                            Hyp(26, 1) = Hyp(25, 1) + ND1
                            Hyp(25, 2) = p1(0, 2)
                            Hyp(27, 0) = Hyp(24, 0)
                            Hyp(27, 1) = Hyp(26, 1)
                            Hyp(27, 2) = p1(0, 2)

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            Index = CAD.AddLwPolyline(Hyp, 20, 27, True)
                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            CAD.AddLine(Hyp, 3, 4, 0, 0)
                            CAD.AddLine(Hyp, 9, 10, 0, 0)

                            If BO = 0 = False Then

                                CAD.AddLine(Hyp, 5, 6, 0, 0)
                                CAD.AddLine(Hyp, 7, 8, 0, 0)

                            End If

                            If mM.Checked = True Then
                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddLine(Hyp, 1, 2, 0, 0)
                                CAD.AddLine(Hyp, 13, 14, 0, 0)
                                CAD.AddLine(Hyp, 11, 12, 0, 0)

                            End If
                            SchraffurZeichen(New Double() {3, 4, 6, 5, 26, 27, 3}, Hyp, m / 2)

                            SchraffurZeichen(New Double() {7, 8, 10, 9, 24, 25, 7}, Hyp, m / 2)

                        Case "ZANN780_3"    ' Seitenansicht Aussenzahnrad mit zwei Naben geschnitten mit Schraffur

                            ' With two hubs, the outline 20-31 goes: tip top 20-21, down to the
                            ' second hub at 22, out to 23 at x = B + NL2, down to 24, back to 25,
                            ' down to the tip bottom 26, left to 27, then round the first hub
                            ' through 28-31. Rows 28-31 take their heights from rows 25, 23 and
                            ' 22, so both hubs in this view use diameter ND2.
                            Dim Hyp(31, 3) As Double
                            Winkel = 0

                            Hyp(1, 0) = p1(0, 0) - HandX
                            Hyp(1, 1) = p1(0, 1) + Z1
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(2, 0) = p1(0, 0) + B + HandX
                            Hyp(2, 1) = Hyp(1, 1)
                            Hyp(2, 2) = p1(0, 2)

                            Hyp(3, 0) = p1(0, 0)
                            Hyp(3, 1) = p1(0, 1) + Fussradius
                            Hyp(3, 2) = p1(0, 2)
                            Hyp(4, 0) = p1(0, 0) + B
                            Hyp(4, 1) = Hyp(3, 1)
                            Hyp(4, 2) = p1(0, 2)

                            Hyp(5, 0) = p1(0, 0) - NL1
                            Hyp(5, 1) = p1(0, 1) + BO / 2
                            Hyp(5, 2) = p1(0, 2)
                            Hyp(6, 0) = p1(0, 0) + B + NL2
                            Hyp(6, 1) = Hyp(5, 1)
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(7, 0) = Hyp(5, 0)
                            Hyp(7, 1) = p1(0, 1) - BO / 2
                            Hyp(7, 2) = p1(0, 2)
                            Hyp(8, 0) = Hyp(6, 0)
                            Hyp(8, 1) = Hyp(7, 1)
                            Hyp(8, 2) = p1(0, 2)

                            Hyp(9, 0) = Hyp(0, 0)
                            Hyp(9, 1) = Hyp(3, 1) - Fussdurchmesser
                            Hyp(9, 2) = p1(0, 2)
                            Hyp(10, 0) = Hyp(4, 0)
                            Hyp(10, 1) = Hyp(9, 1)
                            Hyp(10, 2) = p1(0, 2)

                            Hyp(11, 0) = Hyp(1, 0)
                            Hyp(11, 1) = p1(0, 1) - Z1
                            Hyp(11, 2) = p1(0, 2)
                            Hyp(12, 0) = Hyp(2, 0)
                            Hyp(12, 1) = Hyp(11, 1)
                            Hyp(12, 2) = p1(0, 2)

                            Hyp(13, 0) = Hyp(5, 0) - HandX
                            Hyp(13, 1) = p1(0, 1)
                            Hyp(13, 2) = p1(0, 2)
                            Hyp(14, 0) = Hyp(6, 0) + HandX
                            Hyp(14, 1) = p1(0, 1)
                            Hyp(14, 2) = p1(0, 2)

                            Hyp(20, 0) = p1(0, 0)
                            Hyp(20, 1) = p1(0, 1) + Z2
                            Hyp(20, 2) = p1(0, 2)
                            Hyp(21, 0) = p1(0, 0) + B
                            Hyp(21, 1) = Hyp(20, 1)
                            Hyp(21, 2) = p1(0, 2)
                            Hyp(22, 0) = Hyp(21, 0)
                            Hyp(22, 1) = p1(0, 1) + ND2 / 2
                            Hyp(22, 2) = p1(0, 2)
                            Hyp(23, 0) = Hyp(21, 0) + NL2
                            Hyp(23, 1) = Hyp(22, 1)
                            Hyp(23, 2) = p1(0, 2)
                            Hyp(24, 0) = Hyp(23, 0)
                            Hyp(24, 1) = Hyp(23, 1) - ND2
                            Hyp(24, 2) = p1(0, 2)
                            Hyp(25, 0) = Hyp(22, 0)
                            Hyp(25, 1) = Hyp(22, 1) - ND2
                            Hyp(25, 2) = p1(0, 2)
                            Hyp(26, 0) = Hyp(21, 0)
                            Hyp(26, 1) = Hyp(21, 1) - Kopfdurchmesser
                            Hyp(26, 2) = p1(0, 2)
                            Hyp(27, 0) = Hyp(20, 0)
                            Hyp(27, 1) = Hyp(26, 1)
                            Hyp(27, 2) = p1(0, 2)
                            Hyp(28, 0) = Hyp(27, 0)
                            Hyp(28, 1) = Hyp(25, 1)
                            Hyp(28, 2) = p1(0, 2)
                            Hyp(29, 0) = Hyp(28, 0) - NL1
                            Hyp(29, 1) = Hyp(28, 1)
                            Hyp(29, 2) = p1(0, 2)
                            Hyp(30, 0) = Hyp(29, 0)
                            Hyp(30, 1) = Hyp(23, 1)
                            Hyp(30, 2) = p1(0, 2)
                            Hyp(31, 0) = Hyp(20, 0)
                            Hyp(31, 1) = Hyp(22, 1)
                            Hyp(31, 2) = p1(0, 2)

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            Index = CAD.AddLwPolyline(Hyp, 20, 31, True)
                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            If BO = 0 = False Then

                                CAD.AddLine(Hyp, 5, 6, 0, 0)
                                CAD.AddLine(Hyp, 7, 8, 0, 0)

                            End If

                            CAD.AddLine(Hyp, 3, 4, 0, 0)
                            CAD.AddLine(Hyp, 9, 10, 0, 0)

                            If mM.Checked = True Then
                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddLine(Hyp, 1, 2, 0, 0)
                                CAD.AddLine(Hyp, 13, 14, 0, 0)
                                CAD.AddLine(Hyp, 11, 12, 0, 0)

                            End If

                            ' The upper hatch follows 3 → 4 → 22 → 23 → 6 → 5 → 30 → 31 → 3. That
                            ' is the root line, down the right face to the second hub, along the
                            ' hub to x = B + NL2, back along the bore to -NL1, up the first hub
                            ' and back to x = 0. The lower path mirrors it.
                            SchraffurZeichen(New Double() {3, 4, 22, 23, 6, 5, 30, 31, 3}, Hyp, m / 2)

                            SchraffurZeichen(New Double() {7, 8, 24, 25, 10, 9, 28, 29, 7}, Hyp, m / 2)

                        Case "ZA780_4", "ZAN780_4", "ZANN780_4" ' Vorderansicht Aussenzahnrad mit Zahnkontur

                            ' This view uses the same circle table as front view 1. Here the
                            ' outline comes from ZahnradDrafsichtKontur, and the tip circle (row
                            ' 0) and root circle (row 8) are added only under mH.
                            Dim Hyp(8, 3) As Double
                            Winkel = 0

                            Hyp(0, 0) = p1(0, 0)
                            Hyp(0, 1) = p1(0, 1)
                            Hyp(0, 2) = p1(0, 2)
                            Hyp(0, 3) = Z2
                            Hyp(1, 0) = p1(0, 0)
                            Hyp(1, 1) = p1(0, 1)
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(1, 3) = Z1
                            Hyp(2, 0) = p1(0, 0)
                            Hyp(2, 1) = p1(0, 1)
                            Hyp(2, 2) = p1(0, 2)
                            Hyp(2, 3) = ND1 / 2
                            Hyp(3, 0) = p1(0, 0)
                            Hyp(3, 1) = p1(0, 1)
                            Hyp(3, 2) = p1(0, 2)
                            Hyp(3, 3) = BO / 2
                            Hyp(4, 0) = p1(0, 0)
                            Hyp(4, 1) = p1(0, 1) + Z2 + HandX
                            Hyp(4, 2) = p1(0, 2)
                            Hyp(5, 0) = p1(0, 0)
                            Hyp(5, 1) = p1(0, 1) - Z2 - HandX
                            Hyp(5, 2) = p1(0, 2)
                            Hyp(6, 0) = p1(0, 0) - Z2 - HandX
                            Hyp(6, 1) = p1(0, 1)
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(7, 0) = p1(0, 0) + Z2 + HandX
                            Hyp(7, 1) = p1(0, 1)
                            Hyp(7, 2) = p1(0, 2)
                            Hyp(8, 0) = p1(0, 0)
                            Hyp(8, 1) = p1(0, 1)
                            Hyp(8, 2) = p1(0, 2)
                            Hyp(8, 3) = Fussradius

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            ' The result of ZahnradDrafsichtKontur takes the place of the tip
                            ' circle of view 1 and receives the part data. The hub and bore
                            ' circles that follow are tagged the same way.
                            Index = ZahnradDrafsichtKontur(m, z, c)
                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            If hinweisObjekt = "ZAN780_4" Or hinweisObjekt = "ZANN780_4" Then

                                Index = CAD.AddCircle(Hyp, 2)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            End If

                            If BO = 0 = False Then

                                Index = CAD.AddCircle(Hyp, 3)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            End If

                            If mH.Checked = True Then
                                Layer.NummerSeiteSetzen(7, "ME", False)
                                CAD.AddCircle(Hyp, 8)
                                CAD.AddCircle(Hyp, 0)

                            End If

                            Layer.NummerSeiteSetzen(5, "ME", False)

                            CAD.AddCircle(Hyp, 1)

                            If mM.Checked = True Then
                                CAD.AddLine(Hyp, 4, 5, 0, 0)
                                CAD.AddLine(Hyp, 6, 7, 0, 0)

                            End If

                        Case "ZA780_5"    ' Aussenzahnrad als Volumenkörper

                            ' The solid gear lies along negative Z. Rows 0-1 are the axis from
                            ' +HandX to -B-HandX, row 2 is the bore circle at z = 0, and rows 3
                            ' and 4 are pitch circles on the two faces, at z = 0 and z = -B.
                            Dim Hyp(4, 3) As Double
                            Winkel = 0

                            Hyp(0, 0) = p1(0, 0)
                            Hyp(0, 1) = p1(0, 1)
                            Hyp(0, 2) = p1(0, 2) + HandX
                            Hyp(1, 0) = Hyp(0, 0)
                            Hyp(1, 1) = Hyp(0, 1)
                            Hyp(1, 2) = p1(0, 2) - B - HandX
                            Hyp(2, 0) = p1(0, 0)
                            Hyp(2, 1) = p1(0, 1)
                            Hyp(2, 2) = p1(0, 2)
                            Hyp(2, 3) = BO / 2
                            Hyp(3, 0) = p1(0, 0)
                            Hyp(3, 1) = p1(0, 1)
                            Hyp(3, 2) = p1(0, 2)
                            Hyp(3, 3) = Z1
                            Hyp(4, 0) = p1(0, 0)
                            Hyp(4, 1) = p1(0, 1)
                            Hyp(4, 2) = p1(0, 2) - B
                            Hyp(4, 3) = Z1

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            Index = ZahnradDrafsichtKontur(m, z, c)
                            ' The outline is extruded by -B, so the body fills z from 0 to -B,
                            ' matching the face circles. The bore cylinder is extruded the same
                            ' way before Subtraction3D takes it from the body.
                            Index = CAD.AddExtruded(Index, -B, 0)

                            ' Only a positive BO cuts a bore here, whereas the 2D views draw the
                            ' bore for any nonzero BO.
                            If BO > 0 Then
                                Koerper = CAD.AddRegion(Hyp, 2, 2)
                                Koerper = CAD.AddExtruded(Koerper, -B, 0)
                                Index = CAD.Subtraction3D(Index, Koerper)
                            End If

                            If mH.Checked = True Then
                                Layer.NummerSeiteSetzen(7, "ME", False)
                                CAD.AddCircle(Hyp, 3)
                                CAD.AddCircle(Hyp, 4)
                            End If

                            ' Part data is written to the entity returned by the last solid
                            ' operation, after any bore cut.
                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            If mM.Checked = True Then
                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddLine(Hyp, 0, 1, 0, 0)
                            End If

                        Case "ZAN780_5"    ' Aussenzahnrad mit Nabe als Volumenkörper

                            ' The hub is row 5, a circle of radius ND1/2 on the back face z = -B.
                            ' It is extruded by -NL1 and joined with Union3D, so for B = 15 and
                            ' NL1 = 10 it spans z from -15 to -25. The bore circle (row 2) sits at
                            ' -25 and is extruded by B + NL1 = 25, which brings it up to z = 0.
                            Dim Hyp(5, 3) As Double
                            Winkel = 0

                            Hyp(0, 0) = p1(0, 0)
                            Hyp(0, 1) = p1(0, 1)
                            Hyp(0, 2) = p1(0, 2) + HandX
                            Hyp(1, 0) = Hyp(0, 0)
                            Hyp(1, 1) = Hyp(0, 1)
                            Hyp(1, 2) = p1(0, 2) - NL1 - B - HandX
                            Hyp(2, 0) = p1(0, 0)
                            Hyp(2, 1) = p1(0, 1)
                            Hyp(2, 2) = p1(0, 2) - NL1 - B
                            Hyp(2, 3) = BO / 2
                            Hyp(3, 0) = p1(0, 0)
                            Hyp(3, 1) = p1(0, 1)
                            Hyp(3, 2) = p1(0, 2)
                            Hyp(3, 3) = Z1
                            Hyp(4, 0) = p1(0, 0)
                            Hyp(4, 1) = p1(0, 1)
                            Hyp(4, 2) = p1(0, 2) - B
                            Hyp(4, 3) = Z1
                            Hyp(5, 0) = p1(0, 0)
                            Hyp(5, 1) = p1(0, 1)
                            Hyp(5, 2) = p1(0, 2) - B
                            Hyp(5, 3) = ND1 / 2

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            Index = ZahnradDrafsichtKontur(m, z, c)
                            Index = CAD.AddExtruded(Index, -B, 0)

                            Koerper = CAD.AddRegion(Hyp, 5, 5)
                            Koerper = CAD.AddExtruded(Koerper, -NL1, 0)
                            Index = CAD.Union3D(Index, Koerper)

                            If BO > 0 Then
                                Koerper = CAD.AddRegion(Hyp, 2, 2)
                                Koerper = CAD.AddExtruded(Koerper, B + NL1, 0)
                                Index = CAD.Subtraction3D(Index, Koerper)
                            End If

                            If mH.Checked = True Then
                                Layer.NummerSeiteSetzen(7, "ME", False)
                                CAD.AddCircle(Hyp, 3)
                                CAD.AddCircle(Hyp, 4)
                            End If

                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            If mM.Checked = True Then
                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddLine(Hyp, 0, 1, 0, 0)
                            End If

                        Case "ZANN780_5"    ' Aussenzahnrad mit zwei Naben als Volumenkörper

                            ' The second hub is row 6, a circle of radius ND2/2 on the front face
                            ' z = 0, extruded by +NL2. The bore starts at -NL1-B and is extruded
                            ' by B + NL1 + NL2, ending at +NL2. Axis row 0 starts HandX beyond
                            ' that end.
                            Dim Hyp(6, 3) As Double
                            Winkel = 0

                            Hyp(0, 0) = p1(0, 0)
                            Hyp(0, 1) = p1(0, 1)
                            Hyp(0, 2) = p1(0, 2) + HandX + NL2
                            Hyp(1, 0) = Hyp(0, 0)
                            Hyp(1, 1) = Hyp(0, 1)
                            Hyp(1, 2) = p1(0, 2) - NL1 - B - HandX
                            Hyp(2, 0) = p1(0, 0)
                            Hyp(2, 1) = p1(0, 1)
                            Hyp(2, 2) = p1(0, 2) - NL1 - B
                            Hyp(2, 3) = BO / 2
                            Hyp(3, 0) = p1(0, 0)
                            Hyp(3, 1) = p1(0, 1)
                            Hyp(3, 2) = p1(0, 2)
                            Hyp(3, 3) = Z1
                            Hyp(4, 0) = p1(0, 0)
                            Hyp(4, 1) = p1(0, 1)
                            Hyp(4, 2) = p1(0, 2) - B
                            Hyp(4, 3) = Z1
                            Hyp(5, 0) = p1(0, 0)
                            Hyp(5, 1) = p1(0, 1)
                            Hyp(5, 2) = p1(0, 2) - B
                            Hyp(5, 3) = ND1 / 2
                            Hyp(6, 0) = p1(0, 0)
                            Hyp(6, 1) = p1(0, 1)
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(6, 3) = ND2 / 2

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            Index = ZahnradDrafsichtKontur(m, z, c)
                            Index = CAD.AddExtruded(Index, -B, 0)

                            Koerper = CAD.AddRegion(Hyp, 5, 5)
                            Koerper = CAD.AddExtruded(Koerper, -NL1, 0)
                            Index = CAD.Union3D(Index, Koerper)

                            Koerper = CAD.AddRegion(Hyp, 6, 6)
                            Koerper = CAD.AddExtruded(Koerper, NL2, 0)
                            Index = CAD.Union3D(Index, Koerper)

                            If BO > 0 Then
                                Koerper = CAD.AddRegion(Hyp, 2, 2)
                                Koerper = CAD.AddExtruded(Koerper, B + NL1 + NL2, 0)
                                Index = CAD.Subtraction3D(Index, Koerper)
                            End If

                            If mH.Checked = True Then
                                Layer.NummerSeiteSetzen(7, "ME", False)
                                CAD.AddCircle(Hyp, 3)
                                CAD.AddCircle(Hyp, 4)
                            End If

                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            If mM.Checked = True Then
                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddLine(Hyp, 0, 1, 0, 0)
                            End If

                        Case "ZI780_1", "ZI780_4", "ZI780_5"            'Vorderansicht Innenzahnrad

                            ' For the internal gear, row 0 is the circle of radius Fussradius
                            ' (after adding c), 1 the pitch circle Z1, 2 the ring circle wNL/2 and
                            ' 3 the circle Z2. Rows 4-7 are the centre lines, 8 is a pitch circle
                            ' at z = -wND, and 9-10 are the Z axis across the ring width.
                            Dim Hyp(10, 3) As Double
                            ' Fussradius += c raises the root radius for m = 2, z = 40 and c = 0.5
                            ' from 38 to 38.5. The new value stays in effect for the rest of the
                            ' method.
                            Fussradius += c

                            Hyp(0, 0) = p1(0, 0)
                            Hyp(0, 1) = p1(0, 1)
                            Hyp(0, 2) = p1(0, 2)
                            Hyp(0, 3) = Fussradius
                            Hyp(1, 0) = p1(0, 0)
                            Hyp(1, 1) = p1(0, 1)
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(1, 3) = Z1
                            Hyp(2, 0) = p1(0, 0)
                            Hyp(2, 1) = p1(0, 1)
                            Hyp(2, 2) = p1(0, 2)
                            Hyp(2, 3) = wNL / 2
                            Hyp(3, 0) = p1(0, 0)
                            Hyp(3, 1) = p1(0, 1)
                            Hyp(3, 2) = p1(0, 2)
                            Hyp(3, 3) = Z2
                            Hyp(4, 0) = p1(0, 0)
                            Hyp(4, 1) = p1(0, 1) + wNL / 2 + HandX
                            Hyp(4, 2) = p1(0, 2)
                            Hyp(5, 0) = p1(0, 0)
                            Hyp(5, 1) = p1(0, 1) - wNL / 2 - HandX
                            Hyp(5, 2) = p1(0, 2)
                            Hyp(6, 0) = p1(0, 0) - wNL / 2 - HandX
                            Hyp(6, 1) = p1(0, 1)
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(7, 0) = p1(0, 0) + wNL / 2 + HandX
                            Hyp(7, 1) = p1(0, 1)
                            Hyp(7, 2) = p1(0, 2)
                            Hyp(8, 0) = p1(0, 0)
                            Hyp(8, 1) = p1(0, 1)
                            Hyp(8, 2) = p1(0, 2) - wND
                            Hyp(8, 3) = Z1
                            Hyp(9, 0) = p1(0, 0)
                            Hyp(9, 1) = p1(0, 1)
                            Hyp(9, 2) = p1(0, 2) + HandX
                            Hyp(10, 0) = p1(0, 0)
                            Hyp(10, 1) = p1(0, 1)
                            Hyp(10, 2) = p1(0, 2) - wND - HandX

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            ' View 1 draws circle 0 and ring circle 2 as part outlines and tags
                            ' both of them. In views 4 and 5, circle 0 is drawn only under mH.
                            If hinweisObjekt = "ZI780_1" Then

                                Winkel = 270
                                Index = CAD.AddCircle(Hyp, 0)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)
                                Index = CAD.AddCircle(Hyp, 2)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddCircle(Hyp, 1)

                                If mM.Checked = True Then
                                    CAD.AddLine(Hyp, 4, 5, 0, 0)
                                    CAD.AddLine(Hyp, 6, 7, 0, 0)
                                End If

                                If mH.Checked = True Then
                                    Layer.NummerSeiteSetzen(7, "ME", False)
                                    CAD.AddCircle(Hyp, 3)
                                End If

                            ElseIf hinweisObjekt = "ZI780_4" Then

                                Winkel = 270
                                Index = ZahnradDrafsichtKontur(m, z, c)
                                Koerper = CAD.AddRegion(Hyp, 2, 2)
                                ' Here the ring disc Koerper is the first argument and the contour
                                ' the second, which is the reverse of the body-then-bore order
                                ' used for the external solids.
                                Index = CAD.Subtraction3D(Koerper, Index)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddCircle(Hyp, 1)

                                If mM.Checked = True Then
                                    CAD.AddLine(Hyp, 4, 5, 0, 0)
                                    CAD.AddLine(Hyp, 6, 7, 0, 0)
                                End If

                                If mH.Checked = True Then
                                    Layer.NummerSeiteSetzen(7, "ME", False)
                                    CAD.AddCircle(Hyp, 0)
                                    CAD.AddCircle(Hyp, 3)
                                End If

                            ElseIf hinweisObjekt = "ZI780_5" Then

                                Winkel = 270
                                Index = ZahnradDrafsichtKontur(m, z, c)
                                Koerper = CAD.AddRegion(Hyp, 2, 2)
                                Index = CAD.Subtraction3D(Koerper, Index)
                                ' View 5 extrudes the resulting region by -wND, so the helper
                                ' circle in row 8, at z = -wND, lies on the back face.
                                Index = CAD.AddExtruded(Index, -wND, 0)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddCircle(Hyp, 1)

                                If mM.Checked = True Then CAD.AddLine(Hyp, 9, 10, 0, 0)

                                If mH.Checked = True Then
                                    Layer.NummerSeiteSetzen(7, "ME", False)
                                    CAD.AddCircle(Hyp, 0)
                                    CAD.AddCircle(Hyp, 8)
                                End If

                            End If

                        Case "ZI780_2", "ZI780_3"        'Seitenansicht Innenzahnrad

                            ' The side views enlarge the radii in place: Fussradius gains 2c and
                            ' Z2 gains c. For m = 2, z = 40 and c = 0.5 they change from 38 and 42
                            ' to 39 and 42.5.
                            Fussradius += c + c
                            Z2 += c

                            ' Rows 0-3 outline the ring, wND wide and wNL high. Rows 4-7 are the
                            ' lines at ±Z2, 8-11 the pitch lines with HandX overshoot, 12-15 the
                            ' lines at ±Fussradius and 16-17 the axis.
                            Dim Hyp(17, 3) As Double
                            Winkel = 0

                            Hyp(0, 0) = p1(0, 0)
                            Hyp(0, 1) = p1(0, 1) + wNL / 2
                            Hyp(0, 2) = p1(0, 2)
                            Hyp(1, 0) = p1(0, 0) + wND
                            Hyp(1, 1) = Hyp(0, 1)
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(2, 0) = Hyp(1, 0)
                            Hyp(2, 1) = Hyp(1, 1) - wNL
                            Hyp(2, 2) = p1(0, 2)
                            Hyp(3, 0) = Hyp(0, 0)
                            Hyp(3, 1) = Hyp(2, 1)
                            Hyp(3, 2) = p1(0, 2)

                            Hyp(4, 0) = p1(0, 0)
                            Hyp(4, 1) = p1(0, 1) + Z2
                            Hyp(4, 2) = p1(0, 2)
                            Hyp(5, 0) = p1(0, 0) + wND
                            Hyp(5, 1) = Hyp(4, 1)
                            Hyp(5, 2) = p1(0, 2)
                            Hyp(6, 0) = Hyp(4, 0)
                            Hyp(6, 1) = p1(0, 1) - Z2
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(7, 0) = Hyp(5, 0)
                            Hyp(7, 1) = Hyp(6, 1)
                            Hyp(7, 2) = p1(0, 2)

                            Hyp(8, 0) = p1(0, 0) - HandX
                            Hyp(8, 1) = p1(0, 1) + Z1
                            Hyp(8, 2) = p1(0, 2)
                            Hyp(9, 0) = p1(0, 0) + wND + HandX
                            Hyp(9, 1) = Hyp(8, 1)
                            Hyp(9, 2) = p1(0, 2)
                            Hyp(10, 0) = Hyp(8, 0)
                            Hyp(10, 1) = p1(0, 1) - Z1
                            Hyp(10, 2) = p1(0, 2)
                            Hyp(11, 0) = Hyp(9, 0)
                            Hyp(11, 1) = Hyp(10, 1)
                            Hyp(11, 2) = p1(0, 2)

                            Hyp(12, 0) = p1(0, 0)
                            Hyp(12, 1) = p1(0, 1) + Fussradius
                            Hyp(12, 2) = p1(0, 2)
                            Hyp(13, 0) = p1(0, 0) + wND
                            Hyp(13, 1) = Hyp(12, 1)
                            Hyp(13, 2) = p1(0, 2)
                            Hyp(14, 0) = Hyp(12, 0)
                            Hyp(14, 1) = p1(0, 1) - Fussradius
                            Hyp(14, 2) = p1(0, 2)
                            Hyp(15, 0) = Hyp(13, 0)
                            Hyp(15, 1) = Hyp(14, 1)
                            Hyp(15, 2) = p1(0, 2)

                            Hyp(16, 0) = p1(0, 0) - HandX
                            Hyp(16, 1) = p1(0, 1)
                            Hyp(16, 2) = p1(0, 2)
                            Hyp(17, 0) = p1(0, 0) + wND + HandX
                            Hyp(17, 1) = Hyp(16, 1)
                            Hyp(17, 2) = p1(0, 2)

                            ' View 2 draws the Fussradius lines on the same layer number a checked
                            ' vZ selects and adds the Z2 lines only under mH. View 3 draws all of
                            ' these lines on one layer regardless of vZ, then hatches between the
                            ' ring's outer edge and the Z2 lines.
                            If hinweisObjekt = "ZI780_2" Then

                                If vZ.Checked = True Then
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                Else
                                    Layer.NummerSeiteSetzen(1, "ME", False)
                                End If

                                Index = CAD.AddLwPolyline(Hyp, 0, 3, True)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                Layer.NummerSeiteSetzen(3, "ME", False)
                                CAD.AddLine(Hyp, 12, 13, 0, 0)
                                CAD.AddLine(Hyp, 14, 15, 0, 0)

                                If mH.Checked = True Then

                                    Layer.NummerSeiteSetzen(7, "ME", False)
                                    CAD.AddLine(Hyp, 4, 5, 0, 0)
                                    CAD.AddLine(Hyp, 6, 7, 0, 0)

                                End If

                            ElseIf hinweisObjekt = "ZI780_3" Then

                                Layer.NummerSeiteSetzen(1, "ME", False)
                                Index = CAD.AddLwPolyline(Hyp, 0, 3, True)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)
                                CAD.AddLine(Hyp, 12, 13, 0, 0)
                                CAD.AddLine(Hyp, 14, 15, 0, 0)
                                CAD.AddLine(Hyp, 4, 5, 0, 0)
                                CAD.AddLine(Hyp, 6, 7, 0, 0)

                                Layer.NummerSeiteSetzen(8, "ME", False)
                                SchraffurZeichen(New Double() {0, 1, 5, 4, 0}, Hyp, m / 2)
                                SchraffurZeichen(New Double() {6, 7, 2, 3, 6}, Hyp, m / 2)

                            End If

                            ' The pitch lines and the optional axis are common to both side views
                            ' and are drawn last.
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Hyp, 8, 9, 0, 0)
                            CAD.AddLine(Hyp, 10, 11, 0, 0)

                            If mM.Checked = True Then CAD.AddLine(Hyp, 16, 17, 0, 0)

                        Case "ZS780_1", "ZSR780_1"            'Querschnitt

                            ' For the rack cross-section, rows 0-3 are the square of side wK
                            ' centred on p1 and row 4 is the circle of radius wK/2. Rows 5-6 are
                            ' the tooth root line across the square, and rows 7-8 are the same
                            ' depth as a chord of the circle.
                            Sollradius = wK
                            Dim Hyp(16, 3) As Double
                            Winkel = 0

                            ' Zahnhoehe = 2m + c is the depth of the root line below the top face.
                            ' HalbeSehne is half the chord of a circle of radius R = wK/2 at
                            ' distance R - Zahnhoehe from its centre. For wK = 20, m = 1 and c =
                            ' 0.25: sqrt(100 - 7.75²) ≈ 6.32. If Zahnhoehe exceeds wK, the
                            ' argument is negative and Sqrt returns NaN.
                            Zahnhoehe = m * 2 + c
                            HalbeSehne = Sqrt(KonturAngabe ^ 2 - (KonturAngabe - m * 2 - c) ^ 2)

                            Hyp(0, 0) = p1(0, 0) - KonturAngabe
                            Hyp(0, 1) = p1(0, 1) - KonturAngabe
                            Hyp(0, 2) = p1(0, 2)
                            Hyp(1, 0) = Hyp(0, 0)
                            Hyp(1, 1) = p1(0, 1) + KonturAngabe
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(2, 0) = p1(0, 0) + KonturAngabe
                            Hyp(2, 1) = Hyp(1, 1)
                            Hyp(2, 2) = p1(0, 2)
                            Hyp(3, 0) = Hyp(2, 0)
                            Hyp(3, 1) = Hyp(0, 1)
                            Hyp(3, 2) = p1(0, 2)

                            Hyp(4, 0) = p1(0, 0)
                            Hyp(4, 1) = p1(0, 1)
                            Hyp(4, 2) = p1(0, 2)
                            Hyp(4, 3) = KonturAngabe

                            Hyp(5, 0) = Hyp(1, 0)
                            Hyp(5, 1) = Hyp(1, 1) - Zahnhoehe
                            Hyp(5, 2) = Hyp(1, 2)
                            Hyp(6, 0) = Hyp(2, 0)
                            Hyp(6, 1) = Hyp(5, 1)
                            Hyp(6, 2) = Hyp(5, 2)

                            Hyp(7, 0) = p1(0, 0) - HalbeSehne
                            Hyp(7, 1) = Hyp(1, 1) - Zahnhoehe
                            Hyp(7, 2) = Hyp(0, 2)
                            Hyp(8, 0) = p1(0, 0) + HalbeSehne
                            Hyp(8, 1) = Hyp(1, 1) - Zahnhoehe
                            Hyp(8, 2) = Hyp(0, 2)

                            ' Rows 9-10 and 15-16 form the pitch line one m below the top face. It
                            ' spans the square plus HandX, or the chord plus HandX. Rows 11-14 are
                            ' the two centre lines.
                            Hyp(9, 0) = Hyp(1, 0) - HandX
                            Hyp(9, 1) = p1(0, 1) + KonturAngabe - m
                            Hyp(9, 2) = p1(0, 2)
                            Hyp(10, 0) = Hyp(2, 0) + HandX
                            Hyp(10, 1) = Hyp(9, 1)
                            Hyp(10, 2) = p1(0, 2)

                            Hyp(11, 0) = Hyp(1, 0) - HandX
                            Hyp(11, 1) = p1(0, 1)
                            Hyp(11, 2) = p1(0, 2)
                            Hyp(12, 0) = Hyp(2, 0) + HandX
                            Hyp(12, 1) = Hyp(11, 1)
                            Hyp(12, 2) = p1(0, 2)

                            Hyp(13, 0) = p1(0, 0)
                            Hyp(13, 1) = Hyp(1, 1) + HandX
                            Hyp(13, 2) = p1(0, 2)
                            Hyp(14, 0) = p1(0, 0)
                            Hyp(14, 1) = Hyp(0, 1) - HandX
                            Hyp(14, 2) = p1(0, 2)

                            Hyp(15, 0) = Hyp(7, 0) - HandX
                            Hyp(15, 1) = p1(0, 1) + KonturAngabe - m
                            Hyp(15, 2) = p1(0, 2)
                            Hyp(16, 0) = Hyp(8, 0) + HandX
                            Hyp(16, 1) = Hyp(9, 1)
                            Hyp(16, 2) = p1(0, 2)

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            ' ZS780 tags the square and its root line, while ZSR780 tags the
                            ' circle and its chord. The centre lines under mM are shared by both.
                            If hinweisObjekt = "ZS780_1" Then

                                Index = CAD.AddLwPolyline(Hyp, 0, 3, True)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                Index = CAD.AddLine(Hyp, 5, 6, 0, 0)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddLine(Hyp, 9, 10, 0, 0)

                            ElseIf hinweisObjekt = "ZSR780_1" Then

                                Index = CAD.AddCircle(Hyp, 4)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                Index = CAD.AddLine(Hyp, 7, 8, 0, 0)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddLine(Hyp, 15, 16, 0, 0)

                            End If

                            If mM.Checked = True Then

                                CAD.AddLine(Hyp, 11, 12, 0, 0)
                                CAD.AddLine(Hyp, 13, 14, 0, 0)

                            End If

                        Case "ZS780_2", "ZSR780_2", "ZS780_3", "ZSR780_3", "ZS780_4", "ZSR780_4"         ' Längsansicht, Zahnkontur, Schraffur

                            Sollradius = wK

                            ' The length view lies along X from 0 to wL. Rows 0-3 are the outline,
                            ' 4-5 the axis, 6-7 the pitch line m below the top, 8-9 the root line
                            ' at depth 2m + c, row 10 the pitch point at x = 0 and row 11 half a
                            ' pitch further on.
                            Dim Hyp(18, 3) As Double
                            Winkel = 0

                            Zahnhoehe = m * 2 + c
                            HalbeSehne = Sqrt(KonturAngabe ^ 2 - (KonturAngabe - m * 2 - c) ^ 2)

                            Hyp(0, 0) = p1(0, 0)
                            Hyp(0, 1) = p1(0, 1) - KonturAngabe
                            Hyp(0, 2) = p1(0, 2)
                            Hyp(1, 0) = Hyp(0, 0)
                            Hyp(1, 1) = p1(0, 1) + KonturAngabe
                            Hyp(1, 2) = p1(0, 2)
                            Hyp(2, 0) = p1(0, 0) + wL
                            Hyp(2, 1) = Hyp(1, 1)
                            Hyp(2, 2) = p1(0, 2)
                            Hyp(3, 0) = Hyp(2, 0)
                            Hyp(3, 1) = Hyp(0, 1)
                            Hyp(3, 2) = p1(0, 2)

                            Hyp(4, 0) = Hyp(0, 0) - HandX
                            Hyp(4, 1) = p1(0, 1)
                            Hyp(4, 2) = p1(0, 2)
                            Hyp(5, 0) = Hyp(2, 0) + HandX
                            Hyp(5, 1) = Hyp(4, 1)
                            Hyp(5, 2) = p1(0, 2)
                            Hyp(6, 0) = Hyp(4, 0)
                            Hyp(6, 1) = Hyp(1, 1) - m
                            Hyp(6, 2) = p1(0, 2)
                            Hyp(7, 0) = Hyp(5, 0)
                            Hyp(7, 1) = Hyp(6, 1)
                            Hyp(7, 2) = p1(0, 2)

                            Hyp(8, 0) = Hyp(1, 0)
                            Hyp(8, 1) = Hyp(1, 1) - m * 2 - c
                            Hyp(8, 2) = p1(0, 2)
                            Hyp(9, 0) = Hyp(2, 0)
                            Hyp(9, 1) = Hyp(8, 1)
                            Hyp(9, 2) = p1(0, 2)
                            Hyp(10, 0) = Hyp(1, 0)
                            Hyp(10, 1) = Hyp(6, 1)
                            Hyp(10, 2) = p1(0, 2)
                            Hyp(11, 0) = Hyp(10, 0) + halbU
                            Hyp(11, 1) = Hyp(6, 1)
                            Hyp(11, 2) = p1(0, 2)

                            Schnitt = CAD.Inters(Hyp, 10, Nothing, Fu.GradInBogenmass(250), 8, 9, Nothing, 3)
                            Hyp(12, 0) = Schnitt(0)
                            Hyp(12, 1) = Schnitt(1)
                            Hyp(12, 2) = Schnitt(2)

                            Schnitt = CAD.Inters(Hyp, 10, Nothing, Fu.GradInBogenmass(70), 1, 2, Nothing, 3)
                            Hyp(13, 0) = Schnitt(0)
                            Hyp(13, 1) = Schnitt(1)
                            Hyp(13, 2) = Schnitt(2)

                            Schnitt = CAD.Inters(Hyp, 11, Nothing, Fu.GradInBogenmass(110), 1, 2, Nothing, 3)
                            Hyp(14, 0) = Schnitt(0)
                            Hyp(14, 1) = Schnitt(1)
                            Hyp(14, 2) = Schnitt(2)

                            Schnitt = CAD.Inters(Hyp, 11, Nothing, Fu.GradInBogenmass(290), 8, 9, Nothing, 3)
                            Hyp(15, 0) = Schnitt(0)
                            Hyp(15, 1) = Schnitt(1)
                            Hyp(15, 2) = Schnitt(2)

                            ' Row 16 is row 12 shifted by one pitch Low. Rows 13-16 therefore
                            ' describe one tooth period: top of the left flank, top of the right
                            ' flank, root of the right flank, then root of the next left flank.
                            Hyp(16, 0) = Hyp(12, 0) + Low
                            Hyp(16, 1) = Hyp(12, 1)
                            Hyp(16, 2) = Hyp(1, 2)

                            ' AnzahlZaehne is wL divided by a quarter pitch, which gives four
                            ' points for each tooth along wL, rounded by CShort. For wL = 50 and m
                            ' = 2: 50 / 1.5708 ≈ 31.8, so 32.
                            AnzahlZaehne = CShort(wL / viertelU)

                            ' ZPunkte has rows 0 to AnzahlZaehne + 4. These hold three outline
                            ' corners, the start point on the pitch line and the tooth points; for
                            ' 32 this is 37 rows.
                            Dim ZPunkte(AnzahlZaehne + 1 + 3, 3) As Double

                            ZPunkte(0, 0) = p1(0, 0) + wL
                            ZPunkte(0, 1) = p1(0, 1) + KonturAngabe
                            ZPunkte(0, 2) = p1(0, 2)
                            ZPunkte(1, 0) = ZPunkte(0, 0)
                            ZPunkte(1, 1) = p1(0, 1) - KonturAngabe
                            ZPunkte(1, 2) = p1(0, 2)
                            ZPunkte(2, 0) = p1(0, 0)
                            ZPunkte(2, 1) = ZPunkte(1, 1)
                            ZPunkte(2, 2) = p1(0, 2)

                            ZPunkte(3, 0) = Hyp(10, 0)
                            ZPunkte(3, 1) = Hyp(10, 1)
                            ZPunkte(3, 2) = Hyp(10, 2)

                            ' Phi counts completed passes and multiplies Low. It is incremented
                            ' only after all four rows of a pass have been written.
                            Phi = 0

                            ' Each pass copies rows 13-16 into four consecutive rows, shifted by
                            ' Low*Phi. With 37 rows, i runs 4, 8, … 36, and the last pass writes
                            ' row 36 and then goes past the array. The empty Catch ignores that
                            ' error and keeps the rows already written, so the final pass can be
                            ' partial.
                            For i = 4 To AnzahlZaehne + 4 Step 4

                                Try

                                    For j = 0 To 3

                                        ZPunkte(i + j, 0) = Hyp(13 + j, 0) + Low * Phi
                                        ZPunkte(i + j, 1) = Hyp(13 + j, 1)
                                        ZPunkte(i + j, 2) = Hyp(13 + j, 2)

                                    Next j

                                    Phi = Phi + 1

                                Catch ex As Exception
                                End Try

                            Next i

                            ' ZPunkte.Length counts all four columns, so Length/4 - 1 is the last
                            ' row index, which is 36 for 37 rows.
                            LetzterPunkt = CShort(ZPunkte.Length / 4 - 1)

                            ' Rows 17-18 take the last two tooth points. Their line is cut with
                            ' the right end edge (rows 2-3), and the cut point replaces both row 0
                            ' and the last row, so the outline meets the right end exactly at x =
                            ' wL.
                            Hyp(17, 0) = ZPunkte(LetzterPunkt - 1, 0)
                            Hyp(17, 1) = ZPunkte(LetzterPunkt - 1, 1)
                            Hyp(17, 2) = ZPunkte(LetzterPunkt - 1, 2)
                            Hyp(18, 0) = ZPunkte(LetzterPunkt, 0)
                            Hyp(18, 1) = ZPunkte(LetzterPunkt, 1)
                            Hyp(18, 2) = ZPunkte(LetzterPunkt, 2)

                            Schnitt = CAD.Inters(Hyp, 2, 3, Nothing, 17, 18, Nothing, 3)
                            ZPunkte(0, 0) = Schnitt(0)
                            ZPunkte(0, 1) = Schnitt(1)
                            ZPunkte(0, 2) = Schnitt(2)
                            ZPunkte(LetzterPunkt, 0) = ZPunkte(0, 0)
                            ZPunkte(LetzterPunkt, 1) = ZPunkte(0, 1)
                            ZPunkte(LetzterPunkt, 2) = ZPunkte(0, 2)

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            If hinweisObjekt = "ZS780_2" OrElse hinweisObjekt = "ZSR780_2" Then

                                Index = CAD.AddLwPolyline(Hyp, 0, 3, True)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            ElseIf hinweisObjekt = "ZS780_3" OrElse hinweisObjekt = "ZSR780_3" Then

                                ' The polyline uses rows 0 to LetzterPunkt - 1, because the last
                                ' row duplicates row 0; closure comes from the True argument.
                                Index = CAD.AddLwPolyline(ZPunkte, 0, LetzterPunkt - 1, True)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            ElseIf hinweisObjekt = "ZS780_4" OrElse hinweisObjekt = "ZSR780_4" Then

                                Index = CAD.AddLwPolyline(ZPunkte, 0, LetzterPunkt - 1, True)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)
                                Layer.NummerSeiteSetzen(8, "ME", False)

                                ' The hatch is given rows 0 to LetzterPunkt, which includes the
                                ' closing duplicate.
                                CAD.AddHatch(ZPunkte, 0, LetzterPunkt, -1, -1, m, 45, False, 0)

                            End If

                            Layer.NummerSeiteSetzen(5, "ME", False)
                            ' The pitch line is always drawn. The axis under mM is drawn only for
                            ' the round rack's views 2 and 3.
                            CAD.AddLine(Hyp, 6, 7, 0, 0)
                            If mM.Checked = True Then

                                If hinweisObjekt = "ZSR780_2" OrElse hinweisObjekt = "ZSR780_3" Then

                                    CAD.AddLine(Hyp, 4, 5, 0, 0)

                                End If

                            End If
                            If mH.Checked = True Then

                                Layer.NummerSeiteSetzen(7, "ME", False)
                                CAD.AddLine(Hyp, 8, 9, 0, 0)

                            End If

                        Case "ZS780_5", "ZSR780_5"            ' Volumenkörper mit Zahnlücken

                            Sollradius = wK

                            ' For the solid rack, rows 0-8 build one tooth-gap profile in the XY
                            ' plane at z = -KonturAngabe. Rows 9-13 give the square and row 14 the
                            ' circle for the bar, rows 15-18 are the move and axis points, and
                            ' rows 19-22 are the pitch rectangle.
                            Dim Hyp(24, 3) As Double
                            Winkel = 0

                            Index = Nothing

                            ' Row 1 sits on the pitch line x = TWK. Row 0 lies m + c below it at
                            ' root depth, row 2 is 0.1 past the outer face, and row 3 is half a
                            ' pitch along Y. For wK = 20, m = 2 and c = 0.5 the x values are 5.5,
                            ' 8 and 10.1.
                            Hyp(0, 0) = p1(0, 0) + TWK - m - c
                            Hyp(0, 1) = p1(0, 1)
                            Hyp(0, 2) = p1(0, 2) - KonturAngabe
                            Hyp(1, 0) = p1(0, 0) + TWK
                            Hyp(1, 1) = Hyp(0, 1)
                            Hyp(1, 2) = Hyp(0, 2)
                            Hyp(2, 0) = p1(0, 0) + TWK + m + 0.1
                            Hyp(2, 1) = Hyp(0, 1)
                            Hyp(2, 2) = Hyp(0, 2)
                            Hyp(3, 0) = Hyp(1, 0)
                            Hyp(3, 1) = Hyp(1, 1) + halbU
                            Hyp(3, 2) = Hyp(0, 2)

                            ' Rows 4-7 are the gap corners. The flanks leave row 1 at 160° and
                            ' -20° and row 3 at 200° and 20°, which is 20° off the X axis. They
                            ' are cut with the vertical lines through row 0 at the root and row 2
                            ' beyond the face. Row 8 repeats row 4 to close the profile.
                            Schnitt = CAD.Inters(Hyp, 1, Nothing, Fu.GradInBogenmass(160), 0, Nothing, Fu.GradInBogenmass(90), 3)
                            Hyp(4, 0) = Schnitt(0)
                            Hyp(4, 1) = Schnitt(1)
                            Hyp(4, 2) = Schnitt(2)

                            Schnitt = CAD.Inters(Hyp, 3, Nothing, Fu.GradInBogenmass(200), 0, Nothing, Fu.GradInBogenmass(90), 3)
                            Hyp(5, 0) = Schnitt(0)
                            Hyp(5, 1) = Schnitt(1)
                            Hyp(5, 2) = Schnitt(2)

                            Schnitt = CAD.Inters(Hyp, 3, Nothing, Fu.GradInBogenmass(20), 2, Nothing, Fu.GradInBogenmass(90), 3)
                            Hyp(6, 0) = Schnitt(0)
                            Hyp(6, 1) = Schnitt(1)
                            Hyp(6, 2) = Schnitt(2)

                            Schnitt = CAD.Inters(Hyp, 1, Nothing, Fu.GradInBogenmass(-20), 2, Nothing, Fu.GradInBogenmass(-90), 3)
                            Hyp(7, 0) = Schnitt(0)
                            Hyp(7, 1) = Schnitt(1)
                            Hyp(7, 2) = Schnitt(2)

                            Hyp(8, 0) = Hyp(4, 0)
                            Hyp(8, 1) = Hyp(4, 1)
                            Hyp(8, 2) = Hyp(4, 2)

                            Hyp(9, 0) = p1(0, 0) - KonturAngabe
                            Hyp(9, 1) = p1(0, 1) - KonturAngabe
                            Hyp(9, 2) = p1(0, 2)
                            Hyp(10, 0) = Hyp(9, 0)
                            Hyp(10, 1) = p1(0, 1) + KonturAngabe
                            Hyp(10, 2) = p1(0, 2)
                            Hyp(11, 0) = p1(0, 0) + KonturAngabe
                            Hyp(11, 1) = Hyp(10, 1)
                            Hyp(11, 2) = p1(0, 2)
                            Hyp(12, 0) = Hyp(11, 0)
                            Hyp(12, 1) = Hyp(9, 1)
                            Hyp(12, 2) = p1(0, 2)

                            Hyp(13, 0) = Hyp(9, 0)
                            Hyp(13, 1) = Hyp(9, 1)
                            Hyp(13, 2) = Hyp(9, 2)
                            Hyp(14, 0) = p1(0, 0)
                            Hyp(14, 1) = p1(0, 1)
                            Hyp(14, 2) = p1(0, 2)
                            Hyp(14, 3) = KonturAngabe

                            Hyp(15, 0) = p1(0, 0)
                            Hyp(15, 1) = p1(0, 1)
                            Hyp(15, 2) = p1(0, 2)
                            Hyp(16, 0) = p1(0, 0)
                            Hyp(16, 1) = p1(0, 1)
                            Hyp(16, 2) = p1(0, 2)
                            Hyp(17, 0) = p1(0, 0)
                            Hyp(17, 1) = p1(0, 1)
                            Hyp(17, 2) = p1(0, 2) + HandX
                            Hyp(18, 0) = p1(0, 0)
                            Hyp(18, 1) = p1(0, 1)
                            Hyp(18, 2) = p1(0, 2) - wL - HandX

                            Hyp(19, 0) = Hyp(11, 0) - m
                            Hyp(19, 1) = Hyp(10, 1)
                            Hyp(19, 2) = p1(0, 2)
                            Hyp(20, 0) = Hyp(19, 0)
                            Hyp(20, 1) = Hyp(9, 1)
                            Hyp(20, 2) = p1(0, 2)
                            Hyp(21, 0) = Hyp(20, 0)
                            Hyp(21, 1) = Hyp(20, 1)
                            Hyp(21, 2) = p1(0, 2) - wL
                            Hyp(22, 0) = Hyp(19, 0)
                            Hyp(22, 1) = Hyp(19, 1)
                            Hyp(22, 2) = Hyp(21, 2)

                            If vZ.Checked = True Then
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(1, "ME", False)
                            End If

                            If hinweisObjekt = "ZS780_5" Then

                                ' AddRegion over rows 9-13 closes the square, because row 13
                                ' repeats row 9. The round variant uses the single circle in row
                                ' 14. Both bars are extruded to z = -wL.
                                Index = CAD.AddRegion(Hyp, 9, 13)
                                Index = CAD.AddExtruded(Index, -wL, 0)

                            ElseIf hinweisObjekt = "ZSR780_5" Then

                                Index = CAD.AddRegion(Hyp, 14, 14)
                                Index = CAD.AddExtruded(Index, -wL, 0)

                            End If

                            ' The gap profile is extruded by wK and turned 90° about X around row
                            ' 16, the origin, before it is copied along the bar.
                            Koerper = CAD.AddRegion(Hyp, 4, 8)
                            Koerper = CAD.AddExtruded(Koerper, wK, 0)
                            CAD.RotateObjekt(Koerper, Hyp, 16, "X", Fu.GradInBogenmass(90))

                            ' For each pitch, one copy is moved from row 16 to row 15 (z = -Nut)
                            ' and subtracted. With wL = 50 and m = 2, Nut takes 6.283, 12.566 …
                            ' 50.265, which is eight copies. The unmoved profile at z = 0 is
                            ' subtracted after the loop.
                            For Nut = Low To wL + Low Step Low

                                Kopie = Koerper.copy()
                                Hyp(15, 2) = -Nut
                                CAD.MoveObjekt(Kopie, Hyp, 16, 15)
                                Index = CAD.Subtraction3D(Index, Kopie)

                            Next Nut

                            Index = CAD.Subtraction3D(Index, Koerper)

                            CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                            If mH.Checked = True Then

                                Layer.NummerSeiteSetzen(7, "ME", False)
                                ' Under mH, a closed 3D rectangle marks the pitch plane one m
                                ' inside the face x = KonturAngabe, along the full length from 0
                                ' to -wL.
                                CAD.Add3DPolyline(Hyp, 19, 22, True)

                            End If

                            If mM.Checked = True Then

                                Layer.NummerSeiteSetzen(5, "ME", False)
                                CAD.AddLine(Hyp, 17, 18, 0, 0)

                            End If

                    End Select

                    ' Datei is the element count after drawing; together with LetztesElementVorher
                    ' it brackets the entities from this run.
                    Datei = CAD.LetztesElement()

                    CAD.StatusAnzeige(Sp.ZA(0) & "  -  " & Sp.ZA(33), False)

                    ' Any exception in this block, including a non-numeric aB that CInt cannot
                    ' convert, is swallowed so that the restore calls below still run.
                    Try

                        ' The aB setting chooses the insert mode. Mode 0 calls InsertMR only.
                        ' Modes 1 and 2 run the same steps: Layer.NullSetzen, InsertMR, then the
                        ' element at LetztesElement() - 1 of CAD.Bereich() gets part data and gear
                        ' info from hinweisObjekt, z, m and Sollradius. Any other value inserts
                        ' nothing.
                        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))

                            Case 0

                                CAD.InsertMR(LetztesElementVorher, Datei, "ZENDERO_ZAHNRAD_", Winkel, Norm, hinweis, False, -1)

                            Case 1

                                Layer.NullSetzen()
                                CAD.InsertMR(LetztesElementVorher, Datei, "ZENDERO_ZAHNRAD_", Winkel, Norm, hinweis, False, -1)

                                Index = CAD.Bereich().item(CAD.LetztesElement() - 1)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                CAD.OBVAZA_ZahnradInfoSchreiben(Index, hinweisObjekt, z, m, Sollradius)

                            Case 2

                                Layer.NullSetzen()
                                CAD.InsertMR(LetztesElementVorher, Datei, "ZENDERO_ZAHNRAD_", Winkel, Norm, hinweis, False, -1)

                                Index = CAD.Bereich().item(CAD.LetztesElement() - 1)
                                CAD.OBVAZA_TeileNrSchreiben(Index, Norm, hinweis, 0, 0, 0)

                                CAD.OBVAZA_ZahnradInfoSchreiben(Index, hinweisObjekt, z, m, Sollradius)

                        End Select

                    Catch ex As Exception
                    End Try

                    ' These calls restore in the reverse of the save order at the start:
                    ' AltParameter first, then Bks, then the status text, ZurückEnde and finally
                    ' Fu.FensterEinAus with True.
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()

                    CAD.StatusAnzeige("", False)

                    ' ZurückEnde pairs with ZurückAnfang, which was called right after CAD.Start
                    ' succeeded.
                    CAD.ZurückEnde()
                    Fu.FensterEinAus(Me, True)
                End If

            End If

        End If

    End Sub

End Class
