' Replaces each selected spline in the drawing with a simplified chain of straight segments. For
' every spline, a copy is divided at the spacing mSL by the measure command. The generated points
' are read into xy between the spline's first and last control points, then erased along with the
' copy. Repeated passes drop interior points lying closer than mAw to the line through their
' neighbours. The rest become lines, a lightweight polyline or a 3D polyline according to the
' stored InP setting, and the spline is deleted; saved CAD settings and coordinate system are
' restored at the end.
Partial Public Class Polylinie
    Inherits Form

    Private Sub SpolyInPolyline()
        Dim xy(,), mSL, mAw, x, y, w, z, astrich As Double
        Dim a, e, d, pl, p, u, index As Integer
        Dim cmd, layer As String
        Dim entf, o, s, t As Object
        Dim bbb As Boolean

        mSL = Reg.Lesen(Key, "mSL")
        mAw = Reg.Lesen(Key, "mAw")
        If CAD.Start(True, True) = False Then Exit Sub

        Fu.FensterEinAus(Me, False)
        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.Pol(25))
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        CAD.ParameterSet("CMDECHO", 0)
        CAD.ParameterSet("PDMODE", 0)
        CAD.ParameterSet("PDSIZE", 0)


        s = CAD.Bereich()
        t = CAD.AuswahlsatzWählen("SPLINE", "")
        If t.Count > 0 Then
            ' The command acts on the last entity, which is the copy made just before it is sent,
            ' so the original spline stays untouched.
            cmd = "(Command""_measure""(entlast) " & mSL.ToString.Replace(",", ".") & ") "
            For u = 0 To t.Count - 1
                entf = t.item(u).Copy
                layer = entf.Layer
                ' a and e bracket the measure points: five new points give index 6, with rows 1 to
                ' 5 filled from them.
                a = CAD.LetztesElement()
                CAD.CommandSend(cmd, False, False)
                CAD.Prompt(u.ToString & " " & Sp.Pol(23))
                e = CAD.LetztesElement()
                ReDim xy(e - a + 1, 3)
                ' Column 3 of each row is a removal flag; the first three columns hold x, y and z.
                index = xy.Length / 4 - 1
                xy(0, 0) = t.item(u).ControlPoints(0) 'Anfangspunkt
                xy(0, 1) = t.item(u).ControlPoints(1)
                xy(0, 2) = t.item(u).ControlPoints(2)
                xy(index, 0) = t.item(u).ControlPoints(t.item(u).ControlPoints.Length - 3) 'Endpunkt
                xy(index, 1) = t.item(u).ControlPoints(t.item(u).ControlPoints.Length - 2)
                xy(index, 2) = t.item(u).ControlPoints(t.item(u).ControlPoints.Length - 1)
                CAD.Prompt(u.ToString & ". Auswahl:  " & index.ToString & " Punkte bearbeiten. Bitte warten...")
                For p = index - 1 To 1 Step -1
                    o = s.item(a + p - 1)
                    xy(p, 0) = o.Coordinates(0)
                    xy(p, 1) = o.Coordinates(1)
                    xy(p, 2) = o.Coordinates(2)
                    o.delete()
                Next
                ' If point 1 lies nearer the end than the start, the measured points run
                ' backwards, so start and end rows are swapped.
                If CAD.Distance(xy, 0, 1) > CAD.Distance(xy, index, 1) Then ' Reihenfolge der Punkte bei 3D anpassen
                    xy(0, 0) = xy(index, 0)
                    xy(0, 1) = xy(index, 1)
                    xy(0, 2) = xy(index, 2)
                    xy(index, 0) = t.item(u).ControlPoints(0)
                    xy(index, 1) = t.item(u).ControlPoints(1)
                    xy(index, 2) = t.item(u).ControlPoints(2)
                End If
                entf.Delete()

                bbb = True
                d = 0
                ' Passes repeat until one removes nothing.
                Do While bbb = True
                    bbb = False
                    For p = 1 To index - 1 - d
                        x = CAD.Distance(xy, p - 1, p)
                        z = CAD.Angle(xy, CShort(p - 1), CShort(p))
                        astrich = CAD.Angle(xy, CShort(p - 1), CShort(p + 1))
                        If z > astrich Then
                            y = z - astrich
                        Else
                            y = astrich - z
                        End If
                        ' w is the perpendicular distance of point p from the line p-1 to p+1: x =
                        ' 2 and y = 0.1 give about 0.2, removed when mAw is 0.5.
                        w = x * Math.Abs(Math.Sin(y))         ' Ableitung mit Ablagemass
                        Select Case w
                            Case Is < mAw
                                xy(p, 3) = -1
                                ' Skipping the next point keeps two neighbours from being removed
                                ' in one pass.
                                p += 1
                                bbb = True
                            Case Is >= mAw
                        End Select
                    Next
                    pl = 0

                    ' Each kept point shifts left by pl, the number removed before it; a removed
                    ' point is overwritten by its successor.
                    For p = 1 To index - 1 - d
                        xy(p - pl, 0) = xy(p, 0)
                        xy(p - pl, 1) = xy(p, 1)
                        xy(p - pl, 2) = xy(p, 2)
                        If xy(p, 3) = -1 Then
                            pl += 1
                            xy(p, 3) = 0
                        End If
                    Next
                    ' After the loop p equals index - d, the last point.
                    xy(p - pl, 0) = xy(p, 0)
                    xy(p - pl, 1) = xy(p, 1)
                    xy(p - pl, 2) = xy(p, 2)
                    ' d totals all removed points, so the valid rows are 0 to index - d.
                    d += pl
                Loop

                ' neu Polyline zeichnen
                Select Case CInt(Reg.Lesen(Key, "InP"))
                    Case 1
                        For p = 0 To index - d - 1
                            entf = CAD.AddLine(xy, CShort(p), CShort(p + 1))
                            entf.Layer = layer
                        Next
                    Case 2
                        entf = CAD.AddLwPolyline(xy, 0, CShort(index - d), False)
                        entf.Layer = layer
                    Case 3
                        entf = CAD.Add3DPolyline(xy, 0, CShort(index - d), False)
                        entf.Layer = layer
                End Select

                ' The spline is deleted only after its replacement is drawn.
                t.item(u).delete()
            Next
        Else
            MsgBox(Sp.Pol(26), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        End If

        ' Cleanup runs even when nothing was selected.
        CAD.Prompt("OK", 2)
        CAD.StatusAnzeige("")
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fu.FensterEinAus(Me, True)
    End Sub

End Class
