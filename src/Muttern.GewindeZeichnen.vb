' Builds the grid header row for L2 and a threaded solid for the CAD object. TabKopf rebuilds the
' L2 columns from up to fourteen header texts while aktuall is held False, then restores aktuall.
' GewindeZeichnen derives the thread depth, flank run and flat length from its inputs, fills a
' closed zigzag outline in a point table, and passes that table to CAD.AddRegion and
' CAD.AddRevolvedSolid, returning the solid's result.
Partial Class Muttern
    Inherits System.Windows.Forms.Form

    Private Sub TabKopf(ByVal W1 As String,
      ByVal W2 As String, ByVal W3 As String, ByVal W4 As String, ByVal W5 As String, ByVal W6 As String,
      ByVal W7 As String, ByVal W8 As String, ByVal W9 As String, ByVal W10 As String, ByVal W11 As String,
      ByVal W12 As String, ByVal W13 As String, ByVal W14 As String)

        ' The caller's aktuall value is kept so it can be restored at the end; during the rebuild
        ' the form field reads False.
        Dim aktuall As Boolean = Me.aktuall
        Me.aktuall = False
        'Zunächst die Spalten leeeren, welche benötigt werden. 
        With Me.L2.Columns
            '. Zunächst die Spalten leeeren, welche benötigt werden. 
            .Clear()
            '. Dann die Spalten hinzufügen, welche benötigt werden. 
            If W1 <> "" Then
                .Add(W1, W1)
                .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W2 <> "" Then
                .Add(W2, W2)
                .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W3 <> "" Then
                .Add(W3, W3)
                .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W4 <> "" Then
                .Add(W4, W4)
                .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W5 <> "" Then
                .Add(W5, W5)
                .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W6 <> "" Then
                .Add(W6, W6)
                .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W7 <> "" Then
                .Add(W7, W7)
                .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W8 <> "" Then
                .Add(W8, W8)
                .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W9 <> "" Then
                .Add(W9, W9)
                .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W10 <> "" Then
                .Add(W10, W10)
                .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W11 <> "" Then
                .Add(W11, W11)
                .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W12 <> "" Then
                .Add(W12, W12)
                .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W13 <> "" Then
                .Add(W13, W13)
                .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W14 <> "" Then
                .Add(W14, W14)
                .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
            End If

        End With
        Me.aktuall = aktuall

    End Sub


    Private Function GewindeZeichnen(ByVal aPx As Double, ByVal aPy As Double, ByVal aPz As Double,
                                        ByVal d As Double, ByVal d1 As Double, ByVal Ps As Double, ByVal m As Double, ByVal w As Double)

        Dim r1, r2 As Double, nybg As Short, td As Double, Sp As Short, s, z
        Dim ecke As Short
        Dim o As Short
        Dim l As Boolean, i As Short

        ' r1 is the radial thread depth; td is the axial run of one flank, r1 times the tangent of
        ' half the angle w converted from degrees to radians.
        r1 = (d - d1) / 2
        td = Math.Tan((0.017453292519943295 * w / 2)) * r1
        ' Two flanks plus two flats span one pitch, so td + r2 equals Ps/2.
        r2 = (Ps - td - td) / 2
        ' o is always even: for m = 8 and Ps = 1.25, Int(12.8) = 12, so o = 24, giving 12
        ' half-pitch steps covering a height of 7.5.
        o = Int((m / Ps) * 2) * 2    ' Anzahl ganzer Gewindegänge

        ecke = o + 4   'Da CorelDraw Polylines Enden braucht
        Sp = 5       ' Sp = Anzahl Punkte Pro Windung - 1
        nybg = o + Sp

        Dim PL(nybg, 3) As Double
        Dim x(2) As Double
        Dim X1
        Dim Y1
        Dim Z1 As Short

        x(0) = aPx
        x(1) = aPy
        x(2) = aPz

        ' Column 0 holds the radius and column 2 holds the height; column 1 stays at aPy along the
        ' outline.
        X1 = 0
        Y1 = 2
        Z1 = 1
        PL(0, 0) = aPx + d1 / 2.0
        PL(0, 1) = aPy
        PL(0, 2) = aPz + m
        l = True
        ' Each pass adds a flank point td lower and a flat point r2 lower, alternating between the
        ' outer and inner radius; after the loop, i equals o + 1.
        For i = 1 To o Step 2
            If l = True Then
                PL(i, X1) = PL(0, X1) + r1
                PL(i + 1, X1) = PL(0, X1) + r1
                l = False
            Else
                PL(i, X1) = PL(0, X1)
                PL(i + 1, X1) = PL(0, X1)
                l = True
            End If
            PL(i, Y1) = PL(i - 1, Y1) - td
            PL(i, Z1) = PL(i - 1, Z1)
            PL(i + 1, Y1) = PL(i, Y1) - r2
            PL(i + 1, Z1) = PL(i, Z1)
        Next
        ' These rows drop to height aPz, move in to aPx, rise back to aPz + m, and return to row
        ' 0, which closes the outline.
        PL(i, X1) = PL(0, X1)
        PL(i, Y1) = PL(0, Y1) - m
        PL(i, Z1) = PL(i - 1, Z1)
        PL(i + 1, X1) = PL(i, X1) - d1 / 2.0
        PL(i + 1, Y1) = PL(0, Y1) - m
        PL(i + 1, Z1) = PL(i, Z1)
        PL(i + 2, X1) = PL(i + 1, X1)
        PL(i + 2, Y1) = PL(i + 1, Y1) + m
        PL(i + 2, Z1) = PL(i + 1, Z1)
        PL(i + 3, X1) = PL(0, X1)
        PL(i + 3, Y1) = PL(0, Y1)
        PL(i + 3, Z1) = PL(i + 2, Z1)
        PL(i + 4, X1) = 0
        PL(i + 4, Y1) = PL(i + 2, Y1)
        PL(i + 4, Z1) = 0

        s = CAD.AddRegion(PL, 0, ecke)
        z = CAD.AddRevolvedSolid(s, PL, i + 2, i + 4)

        Return z

    End Function


End Class
