''' <summary>
''' Geometrie auf Punktfeldern P(n, 3): Spalten 0..2 = x, y, z; Spalte 3 = Radius (Kreis) oder
''' Ausbuchtung (Bulge) des Segments, das an diesem Punkt endet.
''' </summary>
Partial Module CAD

    ''' <summary>Zeile i des Feldes als Punkt {x, y, z}.</summary>
    Friend Function Pkt(P As Array, i As Integer) As Double()
        Return New Double() {P(i, 0), P(i, 1), P(i, 2)}
    End Function

    ''' <summary>Ein Punkt aus einem Feld {x, y[, z]} oder der ersten Zeile eines Feldes (n, 3).</summary>
    Friend Function Punkt(Wert As Object) As Double()
        Dim A As Array = CType(Wert, Array)
        If A.Rank = 2 Then Return Pkt(A, 0)
        Return New Double() {A.GetValue(0), A.GetValue(1), If(A.Length > 2, A.GetValue(2), 0)}
    End Function

    ''' <summary>Der Punkt im Abstand Länge von Punkt i in Richtung Winkel (Bogenmaß).</summary>
    Public Function Polar(P As Array, i As Integer, Winkel As Double, Länge As Double) As Double()
        Return New Double() {P(i, 0) + Länge * Math.Cos(Winkel), P(i, 1) + Länge * Math.Sin(Winkel), P(i, 2)}
    End Function

    ''' <summary>Richtung von Punkt i nach Punkt j in der XY-Ebene (Bogenmaß, 0 bis 2π).</summary>
    Public Function Angle(P As Array, i As Integer, j As Integer) As Double
        Dim W As Double = Math.Atan2(P(j, 1) - P(i, 1), P(j, 0) - P(i, 0))
        Return If(W < 0, W + 2 * Math.PI, W)
    End Function

    Public Function Distance(P As Array, i As Integer, j As Integer) As Double
        Return Math.Sqrt((P(j, 0) - P(i, 0)) ^ 2 + (P(j, 1) - P(i, 1)) ^ 2 + (P(j, 2) - P(i, 2)) ^ 2)
    End Function

    ''' <summary>
    ''' Schnittpunkt zweier Geraden. Jede geht durch Punkt i1 (i2) und entweder Punkt j1 (j2) oder,
    ''' wenn j Nothing ist, in Richtung w1 (w2, Bogenmaß). Verlängern wie AcExtendOption: 0 = nur
    ''' innerhalb der Strecken, 1 = erste, 2 = zweite, 3 = beide verlängert; Geraden mit Winkel
    ''' sind immer unbegrenzt. Ohne Schnittpunkt ein leeres Feld.
    ''' </summary>
    Public Function Inters(P As Array, i1 As Integer, j1 As Object, w1 As Object, i2 As Integer, j2 As Object, w2 As Object, Verlängern As Short) As Double()
        Dim A1 As Double() = Pkt(P, i1), B1 As Double() = Pkt(P, i2)
        Dim A2 As Double() = Richtungspunkt(P, A1, j1, w1), B2 As Double() = Richtungspunkt(P, B1, j2, w2)
        Dim rx As Double = A2(0) - A1(0), ry As Double = A2(1) - A1(1)
        Dim sx As Double = B2(0) - B1(0), sy As Double = B2(1) - B1(1)
        Dim Nenner As Double = rx * sy - ry * sx
        If Math.Abs(Nenner) < 0.000000000001 Then Return New Double() {}
        Dim t As Double = ((B1(0) - A1(0)) * sy - (B1(1) - A1(1)) * sx) / Nenner
        Dim u As Double = ((B1(0) - A1(0)) * ry - (B1(1) - A1(1)) * rx) / Nenner
        Const e As Double = 0.000000001
        Dim Begrenzt1 As Boolean = Not OhneIndex(j1) AndAlso (Verlängern = 0 OrElse Verlängern = 2)
        Dim Begrenzt2 As Boolean = Not OhneIndex(j2) AndAlso (Verlängern = 0 OrElse Verlängern = 1)
        If Begrenzt1 AndAlso (t < -e OrElse t > 1 + e) Then Return New Double() {}
        If Begrenzt2 AndAlso (u < -e OrElse u > 1 + e) Then Return New Double() {}
        Return New Double() {A1(0) + t * rx, A1(1) + t * ry, A1(2) + t * (A2(2) - A1(2))}
    End Function

    Private Function OhneIndex(j As Object) As Boolean
        Return j Is Nothing OrElse (TypeOf j Is String AndAlso CStr(j) = "")
    End Function

    Private Function Richtungspunkt(P As Array, A As Double(), j As Object, w As Object) As Double()
        If Not OhneIndex(j) Then Return Pkt(P, CInt(j))
        Return New Double() {A(0) + Math.Cos(CDbl(w)), A(1) + Math.Sin(CDbl(w)), A(2)}
    End Function

    ''' <summary>Ausbuchtung des Bogens mit Radius R von Punkt i nach Punkt j (der kleinere Bogen, gegen den Uhrzeigersinn positiv).</summary>
    Public Function RadiusInAusbuchtung(P As Array, i As Integer, j As Integer, R As Double) As Double
        Dim Halbsehne As Double = Distance(P, i, j) / 2
        Return Math.Tan(Math.Asin(Math.Min(1, Halbsehne / Math.Abs(R))) / 2)
    End Function

    ''' <summary>Ausbuchtung des Bogens von Punkt i nach Punkt j, dessen Mitte um Abstand (Stichhöhe) von der Sehne absteht.</summary>
    Public Function AbstandInAusbuchtung(P As Array, i As Integer, j As Integer, Abstand As Double) As Double
        Return 2 * Abstand / Distance(P, i, j)
    End Function

    ''' <summary>
    ''' Ausbuchtung des Bogens von Punkt i nach Punkt j durch Punkt k: positiv (gegen den
    ''' Uhrzeigersinn), wenn k rechts der Richtung i nach j liegt.
    ''' </summary>
    Public Function PunktInAusbuchtung(P As Array, i As Integer, j As Integer, k As Integer) As Double
        ' Der Umfangswinkel bei k über der Sehne ij ist halb so groß wie der Bogen, der k nicht enthält.
        Dim W As Double = Math.Abs(Angle(P, k, i) - Angle(P, k, j))
        If W > Math.PI Then W = 2 * Math.PI - W
        Dim Seite As Double = (P(j, 0) - P(i, 0)) * (P(k, 1) - P(i, 1)) - (P(j, 1) - P(i, 1)) * (P(k, 0) - P(i, 0))
        Return If(Seite > 0, -1, 1) / Math.Tan(W / 2)
    End Function

    ''' <summary>Mittelpunkt, Radius, Start- und Endwinkel des Bogens von A nach B mit der Ausbuchtung (gegen den Uhrzeigersinn geordnet).</summary>
    Friend Sub BogenAusAusbuchtung(A As Double(), B As Double(), Ausbuchtung As Double, ByRef Mitte As Double(), ByRef Radius As Double, ByRef Startwinkel As Double, ByRef Endwinkel As Double)
        Dim Sehne As Double = Math.Sqrt((B(0) - A(0)) ^ 2 + (B(1) - A(1)) ^ 2)
        Dim Winkel As Double = 4 * Math.Atan(Ausbuchtung)                  ' Öffnungswinkel mit Vorzeichen
        Radius = Math.Abs(Sehne / (2 * Math.Sin(Winkel / 2)))
        ' Abstand der Mitte von der Sehnenmitte, links der Richtung A nach B bei positiver Ausbuchtung
        Dim h As Double = Sehne / 2 / Math.Tan(Winkel / 2)
        Dim nx As Double = -(B(1) - A(1)) / Sehne, ny As Double = (B(0) - A(0)) / Sehne
        Mitte = New Double() {(A(0) + B(0)) / 2 + h * nx, (A(1) + B(1)) / 2 + h * ny, A(2)}
        Dim wA As Double = Math.Atan2(A(1) - Mitte(1), A(0) - Mitte(0)), wB As Double = Math.Atan2(B(1) - Mitte(1), B(0) - Mitte(0))
        If Ausbuchtung > 0 Then
            Startwinkel = wA : Endwinkel = wB
        Else
            Startwinkel = wB : Endwinkel = wA
        End If
    End Sub

End Module
