' Turns 2D polylines in the drawing into flat 3D polylines at a chosen elevation, optionally
' replacing arc segments with chains of points. Poly2Din3D prepares the CAD session, walks the
' selection, reads each polyline's coordinates and, when W2_BinLT is checked, calls
' Poly2Din3DKreis for every segment with a bulge. Both methods share the field xy: the caller
' appends each vertex and the helper then appends the interior arc points after it, so the order
' of calls per vertex matters. The collected points get the Z value and become a new 3D polyline,
' the original is deleted, and the session setup is undone at the end.
Partial Public Class Polylinie
    Inherits System.Windows.Forms.Form

#Region "Poly2Din3D"

    ''' <summary>
    ''' Converts each selected lightweight or old-style 2D polyline into a 3D polyline at the W2_Z
    ''' elevation, on the same layer and with the same closed state, then deletes the source entity.
    ''' </summary>
    Private Sub Poly2Din3D()
        Dim Copy As Boolean = False
        Dim Item, Line2d, Line3D As Object
        Dim coor As Array
        Dim Z, Lmax As Double
        Dim I, J, K As Integer
        Dim twoPointArray(,) As Double

        'Parameter lesen
        Z = W2_Z.Value
        Lmax = W2_Lmax.Value

        ' If CAD.Start fails nothing has been changed yet, so leaving here needs no cleanup; the
        ' setup steps that follow are undone by the matching calls at the end, in reverse order.
        If Not CAD.Start(True, True) Then Exit Sub

        Fu.FensterEinAus(Me, False)
        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.Pol(24), False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        CAD.ParameterSet("CMDECHO", 0)
        Item = CAD.AuswahlsatzWählen("LWPOLYLINE,POLYLINE", "")

        If Item.Count > 0 Then
            For K = 0 To Item.Count - 1
                ' xy holds the vertex list of one polyline only; Poly2Din3DKreis appends to it, so
                ' it must be emptied before each entity.
                xy.Clear()
                Line2d = Item.item(K)
                Select Case Line2d.EntityName.ToString
                    Case "AcDbPolyline"
                        CAD.Prompt(K.ToString & " " & Sp.Pol(23), 0)
                        ' Lightweight polylines deliver two values per vertex (x, y), so vertex n
                        ' starts at index 2n and its bulge is GetBulge(J / 2); e.g. index 4 is
                        ' vertex 2.
                        coor = Item.item(K).Coordinates

                        If W2_BinLT.Checked Then 'binär
                            For J = 0 To coor.Length - 1 Step 2
                                xy.Add(New Daten With {.x = coor(J), .y = coor(J + 1)})
                                ' The vertex is added before its arc points so the points stay in
                                ' drawing order; the next vertex is added on the following pass,
                                ' which is why Poly2Din3DKreis leaves out both arc endpoints.
                                If Line2d.GetBulge((J) / 2) <> 0 Then
                                    'Bogen folgt
                                    If coor.Length - 2 > J Then
                                        'Bogen zum Nachfolger
                                        Poly2Din3DKreis(coor, J, Line2d.GetBulge((J) / 2), False, False)
                                    Else
                                        'zum Startpunkt
                                        If Line2d.Closed Then
                                            ' On the last vertex a bulge only counts when the
                                            ' polyline is closed, and the arc then runs back to
                                            ' vertex 0; in an open polyline that bulge is ignored.
                                            Poly2Din3DKreis(coor, J, Line2d.GetBulge((J) / 2), True, False)
                                        End If
                                    End If
                                End If
                            Next
                            'PunkteSetzen
                            ReDim twoPointArray(0 To xy.Count - 1, 0 To 3)
                            For J = 0 To xy.Count - 1
                                twoPointArray(J, 0) = xy(J).x
                                twoPointArray(J, 1) = xy(J).y
                                ' Every point gets the same elevation Z, so the result lies flat
                                ' at that height.
                                twoPointArray(J, 2) = Z
                            Next
                            Line3D = CAD.Add3DPolyline(twoPointArray, 0, xy.Count - 1, Copy)
                            Line3D.Layer = Line2d.Layer
                            Line3D.Closed = Line2d.Closed

                            Line2d.delete()
                        Else
                            'ASCII
                            ReDim twoPointArray(0 To coor.Length / 2 - 1, 0 To 3)
                            I = 0
                            For J = 0 To coor.Length / 2 - 1
                                twoPointArray(J, 0) = coor(I)
                                twoPointArray(J, 1) = coor(I + 1)
                                twoPointArray(J, 2) = Z
                                I += 2
                            Next
                            Line3D = CAD.Add3DPolyline(twoPointArray, 0, coor.Length / 2 - 1, Copy)
                            Line3D.Layer = Line2d.Layer
                            Line3D.Closed = Line2d.Closed
                            Line2d.delete()
                        End If

                    Case "AcDb2dPolyline"
                        CAD.Prompt(K.ToString & " " & Sp.Pol(23), 0)
                        ' Old-style 2D polylines deliver three values per vertex, so the stride is
                        ' 3 and the vertex index is J / 3; e.g. coordinate index 6 is vertex 2.
                        coor = Item.item(K).Coordinates

                        If W2_BinLT.Checked Then 'binär
                            For J = 0 To coor.Length - 1 Step 3
                                xy.Add(New Daten With {.x = coor(J), .y = coor(J + 1)})
                                If Line2d.GetBulge((J) / 3) <> 0 Then
                                    'Bogen folgt
                                    If coor.Length - 3 > J Then
                                        'Bogen zum Nachfolger
                                        Poly2Din3DKreis(coor, J, Line2d.GetBulge((J) / 3), False, True)
                                    Else
                                        'zum Startpunkt
                                        If Line2d.Closed Then
                                            Poly2Din3DKreis(coor, J, Line2d.GetBulge((J) / 3), True, True)
                                        End If
                                    End If
                                End If
                            Next
                            'PunkteSetzen
                            ReDim twoPointArray(0 To xy.Count - 1, 0 To 3)
                            For J = 0 To xy.Count - 1
                                twoPointArray(J, 0) = xy(J).x
                                twoPointArray(J, 1) = xy(J).y
                                twoPointArray(J, 2) = Z
                            Next
                            Line3D = CAD.Add3DPolyline(twoPointArray, 0, xy.Count - 1, Copy)
                            Line3D.Layer = Line2d.Layer
                            Line3D.Closed = Line2d.Closed
                            Line2d.delete()
                        Else
                            'ASCII
                            ReDim twoPointArray(0 To coor.Length / 3 - 1, 0 To 3)
                            I = 0
                            For J = 0 To coor.Length / 3 - 1
                                twoPointArray(J, 0) = coor(I)
                                twoPointArray(J, 1) = coor(I + 1)
                                twoPointArray(J, 2) = Z
                                I += 3
                            Next
                            Line3D = CAD.Add3DPolyline(twoPointArray, 0, coor.Length / 3 - 1, Copy)
                            Line3D.Layer = Line2d.Layer
                            Line3D.Closed = Line2d.Closed
                            Line2d.delete()
                        End If

                End Select
            Next
        Else
            ' Shown when nothing was selected; the restore calls below still run.
            MsgBox(Sp.Pol(21), vbInformation + vbSystemModal + vbMsgBoxSetForeground, Text)
        End If
        CAD.Prompt("OK", 2)
        CAD.StatusAnzeige("", False)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fu.FensterEinAus(Me, True)

    End Sub

    ''' <summary>
    ''' Approximates one bulged segment by appending points on its arc to xy, starting from index I2
    ''' in PolyPoint; altePoly selects a stride of 3 instead of 2, and LetzterSatz makes vertex 0
    ''' the segment end instead of the next vertex.
    ''' </summary>
    Private Sub Poly2Din3DKreis(ByVal PolyPoint As Array, ByVal I2 As Integer, ByVal AusBuchtung As Double, ByVal LetzterSatz As Boolean, ByVal altePoly As Boolean)
        Dim PointArray(0 To 3, 0 To 3) As Double
        Dim g, i3 As Double
        Dim i1 As Integer
        Dim Bogen As Object
        Dim pk As Array

        ' Row 0 receives the segment start and row 1 its end, with the bulge kept in column 3 of
        ' row 1; rows 0 and 1 are what CAD.AddArc is given.
        PointArray(1, 3) = AusBuchtung
        If altePoly Then
            PointArray(0, 0) = PolyPoint(I2)
            PointArray(0, 1) = PolyPoint(I2 + 1)
            If LetzterSatz Then
                PointArray(1, 0) = PolyPoint(0)
                PointArray(1, 1) = PolyPoint(1)
            Else
                PointArray(1, 0) = PolyPoint(I2 + 3)
                PointArray(1, 1) = PolyPoint(I2 + 4)
            End If
        Else
            PointArray(0, 0) = PolyPoint(I2)
            PointArray(0, 1) = PolyPoint(I2 + 1)

            If LetzterSatz Then
                PointArray(1, 0) = PolyPoint(0)
                PointArray(1, 1) = PolyPoint(1)
            Else
                PointArray(1, 0) = PolyPoint(I2 + 2)
                PointArray(1, 1) = PolyPoint(I2 + 3)
            End If
        End If

        'zeichnet den Kreisbogen direkt auf die Seite
        Bogen = CAD.AddArc(PointArray, 0, 1)

        ' Rows 2 and 3 receive the centre and start point of the temporary arc; row index 2 is
        ' what CAD.Polar is given below.
        PointArray(2, 0) = Bogen.center(0)
        PointArray(2, 1) = Bogen.center(1)
        PointArray(3, 0) = Bogen.StartPoint(0)
        PointArray(3, 1) = Bogen.StartPoint(1)

        ' Arc length 10 with W2_Lmax 3 gives CInt(3.33) + 1 = 4 pieces and 3 interior points; CInt
        ' rounds halves to even, so 10 / 4 = 2.5 gives 2 + 1 = 3 pieces. A TotalAngle of 2.0 split
        ' into 4 pieces gives steps of 0.5.
        i3 = CInt(Bogen.ArcLength / W2_Lmax.Value) + 1
        g = Bogen.TotalAngle / i3

        'Bogen Richtung Punkt1 - Punkt2 aufteilen
        If String.Format("{0:N5}", PointArray(3, 0)) = String.Format("{0:N5}", PolyPoint(I2)) And String.Format("{0:N5}", PointArray(3, 1)) = String.Format("{0:N5}", PolyPoint(I2 + 1)) Then
            ' The arc may start at either end of the segment; when its start point matches the
            ' segment start to five decimals, points are walked forward from StartAngle, otherwise
            ' backward from EndAngle, so xy always runs from the segment start toward its end.
            For i1 = 1 To i3 - 1
                pk = CAD.Polar(PointArray, 2, Bogen.StartAngle + g * i1, Bogen.radius)
                xy.Add(New Daten With {.x = pk(0), .y = pk(1)})
            Next
        Else
            For i1 = 1 To i3 - 1
                pk = CAD.Polar(PointArray, 2, Bogen.EndAngle - g * i1, Bogen.radius)
                xy.Add(New Daten With {.x = pk(0), .y = pk(1)})
            Next
        End If
        ' The arc only serves to compute points and is removed before returning.
        Bogen.delete()
    End Sub

#End Region

End Class
