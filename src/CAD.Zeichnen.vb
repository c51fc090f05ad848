Imports BricscadDb

''' <summary>
''' Zeichnen aus Punktfeldern P(n, 3) in den aktuellen Bereich (Layer = aktueller Layer).
''' </summary>
Partial Module CAD

    ''' <summary>Linie von Punkt i nach Punkt j, am Anfang um Verl1, am Ende um Verl2 verlängert.</summary>
    Public Function AddLine(P As Array, i As Integer, j As Integer, Optional Verl1 As Double = 0, Optional Verl2 As Double = 0) As AcadEntity
        Dim A As Double() = Pkt(P, i), B As Double() = Pkt(P, j)
        If Verl1 <> 0 OrElse Verl2 <> 0 Then
            Dim L As Double = Distance(P, i, j)
            Dim d As Double() = {(B(0) - A(0)) / L, (B(1) - A(1)) / L, (B(2) - A(2)) / L}
            A = New Double() {A(0) - d(0) * Verl1, A(1) - d(1) * Verl1, A(2) - d(2) * Verl1}
            B = New Double() {B(0) + d(0) * Verl2, B(1) + d(1) * Verl2, B(2) + d(2) * Verl2}
        End If
        Return Bereich().AddLine(A, B)
    End Function

    ''' <summary>Kreis um Punkt i mit dem Radius aus Spalte 3.</summary>
    Public Function AddCircle(P As Array, i As Integer) As AcadEntity
        Return Bereich().AddCircle(Pkt(P, i), P(i, 3))
    End Function

    ''' <summary>Bogen von Punkt i nach Punkt j mit der Ausbuchtung aus Zeile j, Spalte 3.</summary>
    Public Function AddArc(P As Array, i As Integer, j As Integer) As AcadEntity
        Dim Mitte As Double() = Nothing, R, Sw, Ew As Double
        BogenAusAusbuchtung(Pkt(P, i), Pkt(P, j), P(j, 3), Mitte, R, Sw, Ew)
        Return Bereich().AddArc(Mitte, R, Sw, Ew)
    End Function

    ''' <summary>
    ''' 2D-Polylinie über die Punkte a bis b; die Ausbuchtung eines Segments steht in Spalte 3 seines
    ''' Endpunktes, die des Schlusssegments in Zeile a.
    ''' </summary>
    Public Function AddLwPolyline(P As Array, a As Integer, b As Integer, Geschlossen As Boolean) As AcadEntity
        Dim Koord(2 * (b - a) + 1) As Double
        For i As Integer = a To b
            Koord(2 * (i - a)) = P(i, 0)
            Koord(2 * (i - a) + 1) = P(i, 1)
        Next
        Dim E As AcadEntity = Bereich().AddLightWeightPolyline(Koord)
        If P.GetUpperBound(1) >= 3 Then
            For i As Integer = a To b
                Dim Ausbuchtung As Double = If(i < b, P(i + 1, 3), If(Geschlossen, P(a, 3), 0))
                If Ausbuchtung <> 0 Then E.SetBulge(i - a, Ausbuchtung)
            Next
        End If
        If Geschlossen Then E.Closed = True
        Return E
    End Function

    Public Function Add3DPolyline(P As Array, a As Integer, b As Integer, Geschlossen As Boolean) As AcadEntity
        Dim Koord(3 * (b - a) + 2) As Double
        For i As Integer = a To b
            For k As Integer = 0 To 2
                Koord(3 * (i - a) + k) = P(i, k)
            Next
        Next
        Dim E As AcadEntity = Bereich().Add3DPoly(Koord)
        If Geschlossen Then E.Closed = True
        Return E
    End Function

    ''' <summary>Spline durch die Punkte {x1, y1, z1, x2, ...}.</summary>
    Public Function AddSpline(Punkte As Object) As AcadEntity
        Dim Tangente As Double() = {0, 0, 0}
        Return Bereich().AddSpline(Punkte, Tangente, Tangente)
    End Function

    ''' <summary>
    ''' Region aus der geschlossenen Kontur a bis b (Ausbuchtungen wie AddLwPolyline); ist a = b,
    ''' eine Kreisfläche um Punkt a mit dem Radius aus Spalte 3.
    ''' </summary>
    Public Function AddRegion(P As Array, a As Integer, b As Integer) As AcadRegion
        Dim Umriss As AcadEntity = Kontur(P, a, b)
        Dim Regionen As Object = Bereich().AddRegion(New AcadEntity() {Umriss})
        Umriss.Delete()
        Return Regionen(0)
    End Function

    ''' <summary>Geschlossene Kontur a bis b, bei a = b der Kreis um Punkt a.</summary>
    Private Function Kontur(P As Array, a As Integer, b As Integer) As AcadEntity
        If a = b Then Return AddCircle(P, a)
        Return AddLwPolyline(P, a, b, True)
    End Function

    ''' <summary>Sechseck um Punkt i mit der Schlüsselweite aus Spalte 3; Art "R" als Region, sonst als Polylinie.</summary>
    Public Function AddPolygon6(P As Array, i As Integer, Art As String) As AcadEntity
        Dim Ecken(6, 3) As Double
        Dim R As Double = P(i, 3) / Math.Sqrt(3)
        For k As Integer = 0 To 6
            Ecken(k, 0) = P(i, 0) + R * Math.Cos(k * Math.PI / 3)
            Ecken(k, 1) = P(i, 1) + R * Math.Sin(k * Math.PI / 3)
            Ecken(k, 2) = P(i, 2)
        Next
        If Art = "R" Then Return AddRegion(Ecken, 0, 6)
        Return AddLwPolyline(Ecken, 0, 5, True)
    End Function

#Region "Körper"
    ''' <summary>Extrudiert die Fläche um Höhe (Verjüngungswinkel Winkel); die Fläche wird verbraucht.</summary>
    Public Function AddExtruded(Fläche As AcadEntity, Höhe As Double, Winkel As Double) As Acad3DSolid
        Dim K As Acad3DSolid = Bereich().AddExtrudedSolid(Fläche, Höhe, Winkel)
        Fläche.Delete()
        Return K
    End Function

    ''' <summary>Dreht die Fläche voll um die Achse durch Punkt i mit der Richtung aus Zeile j; die Fläche wird verbraucht.</summary>
    Public Function AddRevolvedSolid(Fläche As AcadEntity, P As Array, i As Integer, j As Integer) As Acad3DSolid
        Dim K As Acad3DSolid = Bereich().AddRevolvedSolid(Fläche, Pkt(P, i), Pkt(P, j), 2 * Math.PI)
        Fläche.Delete()
        Return K
    End Function

    Public Function AddExtrudedSolidAlongPath(Querschnitt As AcadEntity, Pfad As AcadEntity) As Acad3DSolid
        Return Bereich().AddExtrudedSolidAlongPath(Querschnitt, Pfad)
    End Function

    ''' <summary>Kugel um Punkt i mit dem Radius aus Spalte 3.</summary>
    Public Function AddSphere(P As Array, i As Integer) As Acad3DSolid
        Return Bereich().AddSphere(Pkt(P, i), P(i, 3))
    End Function

    Public Function AddTorus(P As Array, i As Integer, Radius As Double, Rohrradius As Double) As Acad3DSolid
        Return Bereich().AddTorus(Pkt(P, i), Radius, Rohrradius)
    End Function

    Public Function AddHelix(P As Array, i As Integer, Radius1 As Double, Radius2 As Double, Höhe As Double, Windungen As Double, Richtung As AcHelixTwistType) As AcadHelix
        Return Bereich().AddHelix(Pkt(P, i), Radius1, Radius2, Höhe, Windungen, Richtung)
    End Function

    Public Function Union3D(Körper1 As Object, Körper2 As Object) As Object
        Körper1.Boolean(0, Körper2)
        Return Körper1
    End Function

    Public Function Intersection3D(Körper1 As Object, Körper2 As Object) As Object
        Körper1.Boolean(1, Körper2)
        Return Körper1
    End Function

    Public Function Subtraction3D(Körper1 As Object, Körper2 As Object) As Object
        Körper1.Boolean(2, Körper2)
        Return Körper1
    End Function

    ''' <summary>Dreht das Objekt um die Achse "X", "Y" oder "Z" durch Punkt i (Bogenmaß).</summary>
    Public Function RotateObjekt(Objekt As Object, P As Array, i As Integer, Achse As String, Winkel As Double) As Object
        Dim A As Double() = Pkt(P, i)
        Objekt.Rotate3D(A, Achsenpunkt(A, Achse), Winkel)
        Return Objekt
    End Function

    Private Function Achsenpunkt(A As Double(), Achse As String) As Double()
        Select Case UCase(Achse)
            Case "X" : Return New Double() {A(0) + 1, A(1), A(2)}
            Case "Y" : Return New Double() {A(0), A(1) + 1, A(2)}
            Case Else : Return New Double() {A(0), A(1), A(2) + 1}
        End Select
    End Function

    ''' <summary>Verschiebt das Objekt von Punkt i nach Punkt j.</summary>
    Public Function MoveObjekt(Objekt As Object, P As Array, i As Integer, j As Integer) As Object
        Objekt.Move(Pkt(P, i), Pkt(P, j))
        Return Objekt
    End Function

    ''' <summary>
    ''' Spiegelt das Objekt an der Linie durch Punkt i und Punkt j oder, wenn j Nothing ist, durch
    ''' Punkt i in Richtung Winkel (Bogenmaß); gibt das Spiegelbild zurück, Löschen entfernt das Original.
    ''' </summary>
    Public Function MirrorObjekt(Objekt As Object, P As Array, i As Integer, j As Object, Winkel As Double, Löschen As Boolean) As Object
        Dim A As Double() = Pkt(P, i)
        Dim Kopie As Object = Objekt.Mirror(A, Richtungspunkt(P, A, j, Winkel))
        If Löschen Then Objekt.Delete()
        Return Kopie
    End Function

    ''' <summary>Dreht die Elemente Anfang bis Ende - 1 des Bereichs um die Achse durch den ersten Punkt von P.</summary>
    Public Function Rotate(Anfang As Integer, Ende As Integer, P As Array, Achse As Char, Winkel As Double) As Object
        Dim A As Double() = Pkt(P, 0)
        Dim B As Double() = Achsenpunkt(A, Achse)
        Dim Raum As AcadBlock = Bereich()
        For i As Integer = Anfang To Ende - 1
            Raum.Item(i).Rotate3D(A, B, Winkel)
        Next
        Return Nothing
    End Function

    ''' <summary>Verschiebt alle Objekte der Auswahl von Punkt Von nach Punkt Nach.</summary>
    Public Sub Move(Auswahl As Object, Von As Object, Nach As Object)
        Dim A As Double() = Punkt(Von), B As Double() = Punkt(Nach)
        For Each E As Object In Auswahl
            E.Move(A, B)
        Next
    End Sub

    Public Function IntersectWith(Objekt1 As Object, Objekt2 As Object, Verlängern As AcExtendOption) As Object
        Return Objekt1.IntersectWith(Objekt2, Verlängern)
    End Function
#End Region

#Region "Schraffur, Text, Bemaßung"
    ''' <summary>
    ''' Schraffur (benutzerdefiniert: Linienabstand, Winkel in Grad, Doppelt = gekreuzt, Stil) in der
    ''' Kontur a bis b mit der Insel c bis d (-1 = keine); ist a = b, im Kreis um Punkt a.
    ''' </summary>
    Public Function AddHatch(P As Array, a As Integer, b As Integer, c As Integer, d As Integer, Abstand As Double, Winkel As Double, Optional Doppelt As Boolean = False, Optional Stil As Short = 0) As AcadEntity
        Dim Schraffur As AcadEntity = Bereich().AddHatch(0, "_USER", True)
        Schraffur.PatternSpace = Abstand
        Schraffur.PatternAngle = Winkel * Math.PI / 180
        Schraffur.PatternDouble = Doppelt
        Schraffur.HatchStyle = Stil
        Dim Außen As AcadEntity = Kontur(P, a, b)
        Schraffur.AppendOuterLoop(New AcadEntity() {Außen})
        Außen.Delete()
        If c >= 0 AndAlso d >= 0 Then
            Dim Insel As AcadEntity = Kontur(P, c, d)
            Schraffur.AppendInnerLoop(New AcadEntity() {Insel})
            Insel.Delete()
        End If
        Schraffur.Evaluate()
        Return Schraffur
    End Function

    ''' <summary>Ausrichtung aus Buchstaben: L/Z/R (links, zentriert, rechts) und O/M/U (oben, Mitte, unten).</summary>
    Private Function Anhängepunkt(Ausrichtung As String) As AcAttachmentPoint
        Dim A As String = UCase(Ausrichtung)
        Dim Spalte As Integer = If(A.Contains("R"), 2, If(A.Contains("Z") OrElse A = "M", 1, 0))
        Dim Zeile As Integer = If(A.Contains("O"), 0, If(A.Contains("M"), 1, 2))
        Return CType(Zeile * 3 + Spalte + 1, AcAttachmentPoint)
    End Function

    ''' <summary>Einzeiliger Text an Punkt i mit Höhe und Ausrichtung (z. B. "LU", "ZM", "R").</summary>
    Public Function AddText(P As Array, i As Integer, Text As String, Höhe As Double, Ausrichtung As String) As AcadEntity
        Dim T As AcadEntity = Bereich().AddText(Text, Pkt(P, i), Höhe)
        Dim Ap As AcAttachmentPoint = Anhängepunkt(Ausrichtung)
        If Ap <> AcAttachmentPoint.acAttachmentPointBottomLeft Then
            T.Alignment = Ap
            T.TextAlignmentPoint = Pkt(P, i)
        End If
        Return T
    End Function

    ''' <summary>Absatztext an Punkt i (Breite 0 = ohne Umbruch), Farbe -1 = vom Layer.</summary>
    Public Function AddMText(P As Array, i As Integer, Text As String, Breite As Double, Höhe As Double, Farbe As Integer, Ausrichtung As String) As AcadEntity
        Dim T As AcadEntity = Bereich().AddMText(Pkt(P, i), Breite, Text)
        T.Height = Höhe
        T.AttachmentPoint = Anhängepunkt(Ausrichtung)
        T.InsertionPoint = Pkt(P, i)
        If Farbe >= 0 Then T.color = Farbe
        Return T
    End Function

    ''' <summary>Hinweislinie von Punkt i nach Punkt j mit Absatztext an j; gibt den Text zurück.</summary>
    Public Function AddLeaderText(P As Array, i As Integer, j As Integer, Text As String, Höhe As Double, Farbe As Integer, Ausrichtung As String) As AcadEntity
        Dim T As AcadEntity = AddMText(P, j, Text, 0, Höhe, Farbe, Ausrichtung)
        Dim Punkte As Double() = {P(i, 0), P(i, 1), P(i, 2), P(j, 0), P(j, 1), P(j, 2)}
        Dim L As AcadEntity = Bereich().AddLeader(Punkte, T, 0)
        If Farbe >= 0 Then L.color = Farbe
        Return T
    End Function

    ''' <summary>
    ''' Lineares Maß zwischen Punkt i und j: "H" waagerecht, "V" senkrecht, sonst ausgerichtet; die
    ''' Maßlinie liegt um Abstand vom Punkt i entfernt. Text ersetzt den Maßtext ("&lt;&gt;" = Messwert).
    ''' </summary>
    Public Function AddDimLinear(P As Array, i As Integer, j As Integer, Abstand As Double, Richtung As String, Text As String) As AcadEntity
        Dim A As Double() = Pkt(P, i), B As Double() = Pkt(P, j)
        Dim Lage As Double(), Winkel As Double
        Select Case UCase(Richtung)
            Case "H"
                Winkel = 0
                Lage = New Double() {A(0), A(1) + Abstand, A(2)}
            Case "V"
                Winkel = Math.PI / 2
                Lage = New Double() {A(0) + Abstand, A(1), A(2)}
            Case Else
                Winkel = Angle(P, i, j)
                Lage = New Double() {A(0) - Abstand * Math.Sin(Winkel), A(1) + Abstand * Math.Cos(Winkel), A(2)}
        End Select
        Dim M As AcadEntity = Bereich().AddDimRotated(A, B, Lage, Winkel)
        If Text <> "" Then M.TextOverride = Text
        Return M
    End Function

    ''' <summary>Winkelmaß mit Scheitel Punkt m (dem mittleren der drei Punkte, wie die Aufrufer sie geben) zwischen den Schenkeln nach i und j; der Bogen liegt um Abstand vom Scheitel.</summary>
    Public Function AddDimAngular(P As Array, i As Integer, m As Integer, j As Integer, Abstand As Double, Text As String) As AcadEntity
        Dim wi As Double = Angle(P, m, i), wj As Double = Angle(P, m, j)
        Dim Mitte As Double = (wi + wj) / 2
        If Math.Abs(wj - wi) > Math.PI Then Mitte += Math.PI
        Dim Lage As Double() = Polar(P, m, Mitte, Abstand)
        Dim Maß As AcadEntity = Bereich().AddDim3PointAngular(Pkt(P, m), Pkt(P, i), Pkt(P, j), Lage)
        If Text <> "" Then Maß.TextOverride = Text
        Return Maß
    End Function
#End Region

End Module
