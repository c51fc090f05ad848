' Draws a gear outline in the CAD document and keeps the gear form's input fields within limits.
' ZahnradDrafsichtKontur builds one tooth flank as a spline, mirrors it, and copies the tooth
' around the centre once per tooth. It then joins the pieces with arcs on a hidden temporary layer
' and merges that layer's contents into one region, which it returns. ZahnradAnzeigeBerechnungAK
' reads the form controls, clamps the dimensions against each other, and writes each corrected
' value back to its control and to Reg under Key. Both routines branch on the norm name at
' AkWahl.Daten(AkWahl.PosDatenSatz).
Imports BricscadDb

Partial Public Class Zahnrad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Section name under which every clamped form value is stored through Reg.Schreiben.
    ''' </summary>
    Public Const Key As String = "ZahnRad"

    Public Structure Datensatz
        Public Normnamen As String
        Public AnsichsNr As String
    End Structure
    ''' <summary>
    ''' Holds the selectable records; PosDatenSatz indexes Daten and picks the active record, whose
    ''' Normnamen steers every branch in this file.
    ''' </summary>
    Public Structure ListenWahl
        Public Daten() As Datensatz
        Public PosDatenSatz As Short
    End Structure


    ''' <summary>
    ''' Wraps one collected point; only elements 0 to 2 are read when the spline point array is
    ''' built.
    ''' </summary>
    Public Structure SplineListe
        Public Koordinaten() As Double
    End Structure

    ''' <summary>
    ''' Pp is a table of rows in which columns 0 to 2 hold a point and column 3 holds a radius. Rows
    ''' 2 and 3 are the tip and root circles, rows 4 to 8 hold the arc ends. The returned entity is
    ''' the last item in CAD.Bereich() after the region command, so no other entity may be added
    ''' between that command and the lookup.
    ''' </summary>
    Private Function ZahnradDrafsichtKontur(ByVal m As Double, ByVal z As Double, ByVal c As Double) As AcadEntity
        Dim d As Double
        Dim alfaK As Double
        Dim SeiteMitListen As Boolean
        Dim SeiteNachListen As Boolean
        Dim dk As Double
        Dim ds As Double
        Dim Di As Double
        Dim Ke As Short
        Dim PolarU1 As Double
        Dim PolarU2 As Double
        Dim Schrittweite As Double
        Dim EndWinkelGrad As Double
        Dim Pp(9, 3) As Double
        Dim center() As Double = New Double(3) {}
        Dim punkt0() As Double = New Double(3) {}
        Dim punkt1() As Double = New Double(3) {}
        Dim Pz1() As Double = New Double(2) {}
        Dim Pz2() As Double = New Double(2) {}
        Dim alfaS As Double
        Dim IEntity1 As AcadEntity
        Dim IErgebnis As Object
        Dim Null As Object
        Dim ZP As Double
        Dim Sp As AcadEntity
        Dim Em As AcadEntity
        Dim Ep As AcadEntity
        Dim Ak As AcadEntity
        Dim ArrayPunkt(,) As Double
        Dim altesLayer As String
        Dim OBVAZALayer As String
        Dim SplineListen As List(Of SplineListe) = New List(Of SplineListe)

        OBVAZALayer = "OBVAZA_ELDABEX_TEMP_LAYER"
        ' The current layer is saved here so it can be restored once the temporary layer has been
        ' used as the drawing layer.
        altesLayer = CStr(CAD.ParameterGet("CLAYER"))

        ' Example: m = 2, z = 30 gives d = 60; for ZI780 the tip diameter dk is 64 and the root
        ' diameter ds is 56.
        d = m * z
        EndWinkelGrad = -90
        Schrittweite = 1
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            Case "ZI780", "ZAN780"
                dk = d + m + m
                ds = d - m - m

            Case "ZA780", "ZANN780"
                dk = d + 2 * m
                ds = d - m - m - c - c

            Case Else
                MsgBox("Fehler#####")
        End Select
        ' Fewer teeth get a larger start angle and a coarser step; z = 30 falls into the ">= 20"
        ' case, giving alfaS = 35 and a 4 degree step.
        Select Case z
            Case >= 150
                alfaS = 25
                Schrittweite = 0.1
            Case >= 100
                alfaS = 25
                Schrittweite = 0.5
            Case >= 50
                alfaS = 27
                Schrittweite = 1
            Case >= 20
                alfaS = 35
                Schrittweite = 4
            Case >= 10
                alfaS = 45
                Schrittweite = 6
            Case Else '< 10
                alfaS = 80
                Schrittweite = 8
        End Select


        alfaK = Fu.GradInBogenmass(20)
        ' PolarU1 is the base circle radius, d/2·cos 20°, and PolarU2 is the tangent length from
        ' the base circle out to the pitch circle. For d = 60 these are about 28.19 and 10.26.
        PolarU1 = Math.Cos(alfaK) * d / 2
        PolarU2 = Math.Sqrt(((d / 2) ^ 2) - (PolarU1 ^ 2))
        ' ZP is the base circle arc covered by one step; unwinding the tangent by this amount per
        ' step traces the involute. For radius 28.19 and a 4 degree step, ZP is about 1.968.
        ZP = PolarU1 * 2 * Math.PI / 360 * Schrittweite

        ' The tangent length is moved back to match the start angle alfaS, so the first point lies
        ' past the tip circle.
        PolarU2 = PolarU2 + (ZP * ((alfaS - EingriffsWinkelGrad) / Schrittweite))

        Dim aLayer As AcadLayer
        ' The temporary layer is switched off but left unfrozen and unlocked, so entities on it
        ' stay hidden yet can still be selected and edited.
        aLayer = BCadObj.ActiveDocument.Layers.Add(OBVAZALayer)

        aLayer.LayerOn = False          ' Ist nur ein Vektorname -->Layer aus 
        aLayer.Freeze = False           ' Zeichnung anzeigen wird nicht inaktiviert
        aLayer.Lock = False
        aLayer.Description = "OBVAZA Layer     ***   Do Not change it!   ***"

        ' Everything drawn from here until CLAYER is restored lands on the temporary layer,
        ' including the arcs later merged into the region.
        CAD.ParameterSet("Clayer", OBVAZALayer)

        ReDim center(2)
        punkt0 = New Double() {0, 10, 0}          ' das ist die Z aches
        ReDim punkt1(2)

        Pp(0, 0) = center(0) : Pp(0, 1) = center(1) : Pp(0, 2) = center(2)
        Pp(2, 0) = 0 : Pp(2, 1) = 0 : Pp(2, 2) = 0 : Pp(2, 3) = dk / 2
        Pp(3, 0) = 0 : Pp(3, 1) = 0 : Pp(3, 2) = 0 : Pp(3, 3) = ds / 2
        ' Row 2 (radius dk/2) and row 3 (radius ds/2) become the tip circle and the root circle.
        ' They exist only to detect where the flank crosses them, and each is deleted once
        ' crossed.
        Ak = CAD.AddCircle(Pp, 2)       'KReis für den schnittpunkt mit 
        Ep = CAD.AddCircle(Pp, 3)       ' den Eingriffslinien
        ' Each step puts Pp row 1 on the base circle at Di + 90 degrees, then goes out along the
        ' tangent by the current PolarU2. For negative angles the direction becomes |Di| + 180 and
        ' the length |PolarU2|.
        For Di = alfaS To EndWinkelGrad Step -Schrittweite
            CAD.Prompt(" - " & Di.ToString.PadLeft(3, "0"c), 6)
            Null = CAD.Polar(Pp, 0, Fu.GradInBogenmass(Di + 90), PolarU1)
            Pp(1, 0) = Null(0) : Pp(1, 1) = Null(1) : Pp(1, 2) = Null(2)
            If Di >= 0 Then
                Null = CAD.Polar(Pp, 1, Fu.GradInBogenmass(Di), PolarU2)
                PolarU2 = PolarU2 - ZP
            Else
                Null = CAD.Polar(Pp, 1, Fu.GradInBogenmass(Math.Abs(Di) + 180), Math.Abs(PolarU2))
                PolarU2 = PolarU2 - ZP
            End If
            If Di = alfaS Then
                Pz1 = Null
            Else
                ' First phase: a temporary line from the previous point is tested against the tip
                ' circle. Points are collected only from the step where that line crosses it; the
                ' collected pair is the previous point and the crossing.
                If SeiteMitListen = False Then
                    Pz2 = Null
                    IEntity1 = CAD.Bereich().addline(Pz1, Pz2)
                    IErgebnis = CAD.IntersectWith(Ak, IEntity1, AcExtendOption.acExtendNone)
                    IEntity1.Delete()
                    If IErgebnis.length <> 0 Then
                        Ak.Delete()
                        SeiteMitListen = True
                        Pz2 = IErgebnis
                        SplineListen.Add(New SplineListe With {.Koordinaten = Pz1})
                        SplineListen.Add(New SplineListe With {.Koordinaten = Pz2})
                    End If
                    Pz1 = Pz2
                Else
                    ' Second phase: every further point is collected until a segment crosses the
                    ' root circle. The crossing and the point beyond it are then appended and the
                    ' loop ends, so the flank runs from tip to just past the root.
                    If SeiteNachListen = False Then
                        Pz2 = Null
                        IEntity1 = CAD.Bereich().addline(Pz1, Pz2)
                        IErgebnis = CAD.IntersectWith(Ep, IEntity1, AcExtendOption.acExtendNone)
                        IEntity1.Delete()
                        If IErgebnis.length = 0 Then
                            SplineListen.Add(New SplineListe With {.Koordinaten = Pz2})
                            Pz1 = Pz2
                            Continue For
                        Else
                            Ep.Delete()
                        End If
                        SplineListen.Add(New SplineListe With {.Koordinaten = IErgebnis})
                        SplineListen.Add(New SplineListe With {.Koordinaten = Pz2})
                        Exit For
                    End If
                End If
            End If
        Next

        ' The spline needs an N×4 array; column 3 stays zero.
        ReDim ArrayPunkt(SplineListen.Count - 1, 3)
        For Di = 0 To SplineListen.Count - 1
            ArrayPunkt(Di, 0) = SplineListen(Di).Koordinaten(0)
            ArrayPunkt(Di, 1) = SplineListen(Di).Koordinaten(1)
            ArrayPunkt(Di, 2) = SplineListen(Di).Koordinaten(2)
        Next

        Sp = CAD.AddSpline(ArrayPunkt)
        ' Rotating by a quarter of the pitch angle (z = 30 gives −3°) and then mirroring about the
        ' axis through the centre and (0,10,0) produces the two flanks of one tooth space.
        Sp.Rotate(center, Fu.GradInBogenmass(-(360 / z / 4)))     '  gedreht um die Z-Achse
        '                                     um den halben Zahnzwischenraum
        Em = Sp.Mirror(center, punkt0)      '  Und Gespiegelt , fuer die Frais
        '                                         Bahn 
        punkt1 = CObj(Sp).getFitPoint(0)
        Pp(4, 0) = punkt1(0)
        Pp(4, 1) = punkt1(1)
        Pp(4, 2) = punkt1(2)
        punkt1 = CObj(Em).getFitPoint(0)
        Pp(5, 0) = punkt1(0)
        Pp(5, 1) = punkt1(1)
        Pp(5, 2) = punkt1(2)
        ' The arc between the two starting fit points (row 4 to row 5) gets its radius from
        ' CAD.RadiusInAusbuchtung, which is passed half the tip diameter.
        Pp(5, 3) = CAD.RadiusInAusbuchtung(Pp, 4, 5, dk / 2)

        Ak = CAD.AddArc(Pp, 4, 5)

        ' FitPoints is a flat x,y,z array, so a third of its length minus one is the index of the
        ' last fit point; 30 values give index 9.
        punkt1 = CObj(Sp).getFitPoint((CObj(Sp).FitPoints.length / 3) - 1)
        Pp(6, 0) = punkt1(0)
        Pp(6, 1) = punkt1(1)
        Pp(6, 2) = punkt1(2)
        punkt1 = CObj(Em).getFitPoint((CObj(Em).FitPoints.length / 3) - 1)
        Pp(7, 0) = punkt1(0)
        Pp(7, 1) = punkt1(1)
        Pp(7, 2) = punkt1(2)
        PolarU1 = Fu.GradInBogenmass(360 / z)
        Ke = CShort(z)
        ' Copy leaves a copy in place, and the originals are then rotated by one pitch (360/z
        ' degrees). After z passes, each tooth position holds a copy of both flanks and the tip
        ' arc.
        For Di = 1 To z
            CAD.Prompt(" - " & Ke.ToString.PadLeft(3, "0"c), 6)
            Ke = Ke - 1
            Sp.Copy()              'Ablage für die Spline  
            Em.Copy()              'Spiegelspline   
            Ak.Copy()
            Sp.Rotate(center, PolarU1)
            Em.Rotate(center, PolarU1)
            Ak.Rotate(center, PolarU1)
            ' On the last pass the root arc closes from the latest mirrored flank end back to row
            ' 6, the end of the unrotated first flank.
            If Di = z Then
                Pp(6, 3) = CAD.RadiusInAusbuchtung(Pp, 7, 6, ds / 2)
                Ep = CAD.AddArc(Pp, 7, 6)
            Else
                ' Otherwise a root arc joins the previous mirrored flank end (row 7) to the end of
                ' the just-rotated flank. Row 7 is then advanced to the rotated mirrored flank for
                ' the next pass.
                punkt1 = CObj(Sp).getFitPoint((CObj(Sp).FitPoints.length / 3) - 1)
                Pp(8, 0) = punkt1(0)
                Pp(8, 1) = punkt1(1)
                Pp(8, 2) = punkt1(2)
                Pp(8, 3) = CAD.RadiusInAusbuchtung(Pp, 7, 8, ds / 2)
                Ep = CAD.AddArc(Pp, 7, 8)
                Ep.Layer = OBVAZALayer

                punkt1 = CObj(Em).getFitPoint((CObj(Em).FitPoints.length / 3) - 1)
                Pp(7, 0) = punkt1(0)
                Pp(7, 1) = punkt1(1)
                Pp(7, 2) = punkt1(2)
            End If
        Next

        ' The LISP string selects every entity on the temporary layer by its layer name (group
        ' code 8) and passes the selection to the region command.
        Dim CliString As String = "(setq as(ssget""X""'((8 . """ & OBVAZALayer & """))))(command""_region"" as """") "
        CAD.CommandSend(CliString, False, False)
        CAD.ParameterSet("CLAYER", altesLayer)

        ZahnradDrafsichtKontur = CType(CAD.Bereich().Item(CAD.LetztesElement() - 1), AcadEntity)
        ZahnradDrafsichtKontur.Layer = altesLayer


    End Function
    ''' <summary>
    ''' Builds an N×4 point array whose rows are taken from P at the row numbers listed in
    ''' PunktHatchliste. It then hatches that outline at 45 degrees with the given spacing after
    ''' calling Layer.NummerSeiteSetzen.
    ''' </summary>
    Private Sub SchraffurZeichen(ByVal PunktHatchliste() As Double, ByVal P As Array, ByVal SchraffurAbstand As Double)
        Dim i As Short
        Dim ArrayMax As Short
        Dim ArrayPunkt2(,) As Double

        ArrayMax = PunktHatchliste.Length - 1
        ReDim ArrayPunkt2(ArrayMax, 3)

        For i = 0 To ArrayMax
            ArrayPunkt2(i, 0) = P(PunktHatchliste(i), 0)
            ArrayPunkt2(i, 1) = P(PunktHatchliste(i), 1)
            ArrayPunkt2(i, 2) = P(PunktHatchliste(i), 2)
        Next
        Layer.NummerSeiteSetzen(8, "ME", False)
        CAD.AddHatch(ArrayPunkt2, 0, ArrayMax, -1, -1, SchraffurAbstand, 45, False, 0)
    End Sub

    ''' <summary>
    ''' Every clamp below writes the corrected value both to its control and to Reg, so the form and
    ''' the stored settings stay equal.
    ''' </summary>
    Private Sub ZahnradAnzeigeBerechnungAK()
        Dim Modul As Double
        Dim d0 As Double
        Dim df As Double
        Dim L As Double
        Dim d As Double
        Dim da As Double
        Dim c As Double
        Dim Bo As Double
        Dim ND1 As Double
        Dim ND2 As Double
        Dim ZI_AD As Double
        Dim ZS_BD As Double
        Dim ZS_LG As Double
        Dim zentrier As Short
        Dim Z As Double
        Dim SeiteA As Boolean
        Dim Schleifen_Eingriffsweite As Double

        Dim IDX As String = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen

        Modul = Fu.StringInDouble(Modul_L.Text)
        zentrier = Convert.ToInt16(Z_E.Value)
        c = Convert.ToDouble(c_E.Value)
        Bo = Convert.ToDouble(ZA_Bo_E.Value)
        ND1 = Convert.ToDouble(ZA_ND1_E.Value)
        ND2 = Convert.ToDouble(ZA_ND2_E.Value)
        ZI_AD = Convert.ToDouble(ZI_AD_E.Value)
        ZS_BD = Convert.ToDouble(ZS_BD_E.Value)
        ZS_LG = Convert.ToDouble(ZS_LG_E.Value)
        ' aktuall is held False while the controls are rewritten and is restored to its earlier
        ' value at the end.
        SeiteA = aktuall
        aktuall = False
        d = Modul * zentrier
        L = Modul * Math.PI
        d0 = d * Math.PI
        ' Z is the length ZS_LG divided by the pitch Modul·π; Modul 3 and ZS_LG 94.25 give about
        ' 10.0.
        Z = ZS_LG / L
        Schleifen_Eingriffsweite = Modul / 3

        ' c is capped at 0.3·Modul before it enters df, so every later clamp uses the capped
        ' value.
        If c > (0.3 * Modul) Then
            c = (0.3 * Modul)
            c_E.Value = c
            Reg.Schreiben(Key, "c", c.ToString)
        End If


        If IDX = "ZI780" Then
            da = d + Modul + Modul
            df = d - Modul - Modul

        Else
            da = d + Modul + Modul
            df = d - Modul - Modul - c - c

        End If

        ' ND1 and ND2 are kept between Modul/3 and df − Modul/3. The lower bound is checked
        ' second, so it wins when df is smaller than 2·Modul/3. Example: Modul 3, df 50 limits
        ' them to the range 1 to 49.
        If df - Schleifen_Eingriffsweite < ND1 Then '    Zahn1
            ND1 = df - Schleifen_Eingriffsweite
            ZA_ND1_E.Value = ND1
            Reg.Schreiben(Key, "ND1", ND1.ToString)

        End If
        If Schleifen_Eingriffsweite > ND1 Then
            ND1 = Schleifen_Eingriffsweite
            ZA_ND1_E.Value = ND1
            Reg.Schreiben(Key, "ND1", ND1.ToString)
        End If
        If df - Schleifen_Eingriffsweite < ND2 Then '    Zahn2
            ND2 = df - Schleifen_Eingriffsweite
            ZA_ND2_E.Value = ND2
            Reg.Schreiben(Key, "ND2", ND2.ToString)
        End If
        If Schleifen_Eingriffsweite > ND2 Then
            ND2 = Schleifen_Eingriffsweite
            ZA_ND2_E.Value = ND2
            Reg.Schreiben(Key, "ND2", ND2.ToString)
        End If

        ' Bo is capped differently per norm name: by df for ZA780, by ND1 for ZAN780, and by the
        ' smaller of ND1 and ND2 for ZANN780, always less Modul/3.
        Select Case IDX
            Case "ZA780"                   ' BO
                If df - Schleifen_Eingriffsweite < Bo Then
                    Bo = df - Schleifen_Eingriffsweite
                    ZA_Bo_E.Value = Bo
                    Reg.Schreiben(Key, "BO", Bo.ToString)
                End If

            Case "ZAN780"
                If Bo > ND1 - Schleifen_Eingriffsweite Then
                    Bo = ND1 - Schleifen_Eingriffsweite
                    ZA_Bo_E.Value = Bo
                    Reg.Schreiben(Key, "BO", Bo.ToString)

                End If

            Case "ZANN780"
                If Bo > System.Math.Min(ND1, ND2) - Schleifen_Eingriffsweite Then
                    Bo = System.Math.Min(ND1, ND2) - Schleifen_Eingriffsweite
                    ZA_Bo_E.Value = Bo
                    Reg.Schreiben(Key, "BO", Bo.ToString)

                End If

            Case "ZI780"

            Case "ZS780", "ZSR780"
        End Select

        ' ZI_AD is kept above da + Modul, where equality also triggers the adjustment, and at most
        ' 3·da.
        If ZI_AD <= da + Modul Then
            ZI_AD = da + Modul
            ZI_AD_E.Value = ZI_AD
            Reg.Schreiben(Key, "ZI_AD", ZI_AD.ToString)

        End If
        If ZI_AD > da * 3 Then
            ZI_AD = da * 3
            ZI_AD_E.Value = ZI_AD
            Reg.Schreiben(Key, "ZI_AD", ZI_AD.ToString)

        End If

        ' ZS_BD is kept between 3·Modul and 10·Modul; a value exactly equal to 3·Modul is
        ' rewritten as well.
        If ZS_BD <= Modul * 3 Then

            ZS_BD = Modul * 3
            ZS_BD_E.Value = ZS_BD
            Reg.Schreiben(Key, "ZS_BD", ZS_BD.ToString)

        End If
        If ZS_BD > Modul * 10 Then
            ZS_BD = Modul * 10
            ZS_BD_E.Value = ZS_BD
            Reg.Schreiben(Key, "ZS_BD", ZS_BD.ToString)

        End If

        Select Case IDX
            Case "ZA780", "ZAN780", "ZANN780" 'Zahnstange
                InfoText.Text = "  Berechnung:" &
                    vbNewLine & vbTab & "da".PadRight(10, "."c) & ": " & String.Format("{0:N4}", da) &
                    vbNewLine & vbTab & "d".PadRight(10, "."c) & ": " & String.Format("{0:N4}", d) & " (Umfang:" & String.Format("{0:N4}", d0) & ")" &
                    vbNewLine & vbTab & "df".PadRight(10, "."c) & ": " & String.Format("{0:N4}", df) &
                    vbNewLine & vbTab & "Bo".PadRight(10, "."c) & ": " & String.Format("{0:N4}", Bo)
            Case "ZI780"
                InfoText.Text = "  Berechnung:" &
                    vbNewLine & vbTab & "df".PadRight(10, "."c) & ": " & String.Format("{0:N4}", da) &
                    vbNewLine & vbTab & "d".PadRight(10, "."c) & ": " & String.Format("{0:N4}", d) & " (Umfang:" & String.Format("{0:N4}", d0) & ")" &
                    vbNewLine & vbTab & "di".PadRight(10, "."c) & ": " & String.Format("{0:N4}", df)

            Case "ZS780", "ZSR780"    ' Zeirschnecke
                InfoText.Text = "  Berechnung:" &
                    vbNewLine & vbTab & "z".PadRight(10, "."c) & ": " & String.Format("{0:N1}", Z)

        End Select
        aktuall = SeiteA
    End Sub
    ''' <summary>
    ''' Runs whenever the mouse moves over any of the listed controls and passes the form to
    ''' Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles SC1.MouseMove, L.MouseMove, L2.MouseMove, InfoBild.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

End Class
