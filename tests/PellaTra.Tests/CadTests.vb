' Tests of the CAD module: the geometry the drawing rests on and the connection to BricsCAD (stand-in).
Public Class CadTests

    Private Shared Function Feld(ParamArray Zeilen As Double()()) As Double(,)
        Dim P(Zeilen.Length - 1, 3) As Double
        For i As Integer = 0 To Zeilen.Length - 1
            For k As Integer = 0 To Zeilen(i).Length - 1
                P(i, k) = Zeilen(i)(k)
            Next
        Next
        Return P
    End Function

    Private Shared Sub Verbinden()
        Definitionen.BCadObj = Nothing
        Assert.True(CAD.Start(False, True))
    End Sub

    <Fact>
    Public Sub Polar_GehtVomPunktInRichtungUndAbstand()
        Dim P = Feld({1, 2, 5})
        Dim Q = CAD.Polar(P, 0, Math.PI / 2, 3)
        Assert.Equal(1, Q(0), 9) : Assert.Equal(5, Q(1), 9) : Assert.Equal(5, Q(2), 9)
        Q = CAD.Polar(P, 0, Math.PI, 2)
        Assert.Equal(-1, Q(0), 9) : Assert.Equal(2, Q(1), 9)
    End Sub

    <Fact>
    Public Sub Inters_WinkelGeradenUndStrecken()
        ' Point 0 at 45 degrees meets the vertical through point 1 (given by angle) at (3,3).
        Dim P = Feld({0, 0}, {3, -10}, {4, 0}, {6, 0})
        Dim S = CAD.Inters(P, 0, Nothing, Math.PI / 4, 1, Nothing, Math.PI / 2, 3)
        Assert.Equal(3, S(0), 9) : Assert.Equal(3, S(1), 9)
        ' The segment 2-3 does not reach the line x = 3: empty within the segments, found when extended.
        Assert.Empty(CAD.Inters(P, 2, 3, Nothing, 1, Nothing, Math.PI / 2, 0))
        S = CAD.Inters(P, 2, 3, Nothing, 1, Nothing, Math.PI / 2, 3)
        Assert.Equal(3, S(0), 9) : Assert.Equal(0, S(1), 9)
        ' Parallel lines have no point.
        Assert.Empty(CAD.Inters(P, 0, Nothing, 0.0, 1, Nothing, 0.0, 3))
    End Sub

    <Fact>
    Public Sub Ausbuchtung_AusRadiusUndZurück()
        Verbinden()
        ' Chord (0,0)-(2,0): radius 1 is a half circle (bulge 1); radius 2 a flatter arc.
        Dim P = Feld({0, 0}, {2, 0}, {1, -1})
        Assert.Equal(1, CAD.RadiusInAusbuchtung(P, 0, 1, 1), 9)
        Assert.Equal(1, CAD.PunktInAusbuchtung(P, 0, 1, 2), 9)
        Assert.Equal(1, CAD.AbstandInAusbuchtung(P, 0, 1, 1), 9)
        P(1, 3) = CAD.RadiusInAusbuchtung(P, 0, 1, 2)
        Dim Bogen = CAD.AddArc(P, 0, 1)
        Assert.Equal(2, Bogen.Radius, 9)
        Dim Mitte As Double() = Bogen.Center
        Assert.Equal(1, Mitte(0), 9) : Assert.Equal(Math.Sqrt(3), Mitte(1), 9)
        ' Negative bulge: the same arc on the other side of the chord.
        P(1, 3) = -P(1, 3)
        Mitte = CAD.AddArc(P, 0, 1).Center
        Assert.Equal(-Math.Sqrt(3), Mitte(1), 9)
    End Sub

    <Fact>
    Public Sub Start_OhneUndMitZeichnung()
        Dim Log = NeuesCadLog()
        Verbinden()
        Assert.Contains(CadLogZeilen(Log), Function(z) z.StartsWith("APP gestartet"))
        Assert.Equal(2, CAD.ObjektSuchen())
        Definitionen.BCadObj.ActiveDocument.Close()
        Assert.False(CAD.Start(False, True))
        Assert.Equal(1, CAD.ObjektSuchen())
        ' Without the drawing check the connection alone counts.
        Assert.True(CAD.Start(False, False))
        Definitionen.BCadObj.Documents.Add()
        Assert.True(CAD.Start(False, True))
        CAD.AddLine(Feld({0, 0}, {10, 0}), 0, 1)
        Assert.Contains(CadLogZeilen(Log), Function(z) z.StartsWith("ADD ") AndAlso z.Contains(" LINE ") AndAlso z.Contains("pts=((0 0 0) (10 0 0))"))
    End Sub

End Class
