' Joins chained lines and arcs from a drawing selection into one lightweight polyline, and holds
' two small wrappers that call Pcnc with a fixed letter. LinienBögenInPoly explodes any selected
' polylines, collects each segment's endpoints plus a value derived from the arc midpoint into
' xyUnSort, then picks a first segment that touches another and grows the chain from its last
' point. The ordered points gather in xy, and the resulting polyline takes the layer of that first
' segment. The form-level lists xy, AuWaSa and xyUnSort are cleared at the start of each run, so
' every run begins empty.
Partial Public Class Polylinie
    Inherits System.Windows.Forms.Form

#Region "Polylines"

    ' Linien, Bögen mit durchgehendem Start- und Endpunkten in NC-Polylines umwandeln.
    Private Sub LinienBögenInPoly()
        Dim i, j, ji, ai As Integer
        Dim h1 As String
        Dim LaNa As String
        Dim Objekti As Object
        ' P is a scratch point table whose rows are points and whose columns are x, y, z. Distance
        ' and Polar take row numbers into it, and it is later resized to hold the polyline
        ' vertices.
        Dim P(3, 3), StartP(), Endp(), center() As Double
        Dim BogenMitte() As Double
        Dim disAus As Double
        Dim ArrOb As Object
        Dim OkArc As Boolean
        Dim FangAf As Double

        ' Set when any arc has a normal whose Z is not 1. In that case the whole join is skipped
        ' and no polyline is built.
        OkArc = False

        '   Bearbeitungsbeginn
        If CAD.Start(True, True) Then
            ' Called with False here and with True at the end, so the two calls bracket the
            ' drawing work.
            Fu.FensterEinAus(Me, False)

            '  AP-Definition
            Call CAD.ZurückAnfang()
            ' ZurückAnfang and ZurückEnde form a pair, as do BksSichernWsetzen with BksSetzen and
            ' AltParameterSichern with AltParameterSetzen. The closing calls run after every
            ' branch of the selection check below.
            CAD.StatusAnzeige(Sp.Pol(27), False)
            Call CAD.BksSichernWsetzen()
            Call CAD.AltParameterSichern()

            'Objekt-Abfrage
            ArrOb = CAD.AuswahlsatzWählen("LINE,ARC,LWPOLYLINE,POLYLINE", "")
            ' A join needs at least two pieces, so zero or one selected object only prints an
            ' error.
            Select Case ArrOb.Count
                Case 0
                    CAD.Prompt("Fehler: Es wurde kein Objekt gewählt.", 2)
                Case 1
                    CAD.Prompt("Fehler: Es wurde nur eine Objekt gewählt.", 2)
                Case Else
                    ' The endpoint tolerance comes from the registry only when the W4_TolT flag
                    ' reads true. With the default of 0.000001, the points (10,0) and
                    ' (10.0000005,0) lie 5e-7 apart and count as joined.
                    If Reg.Lesen(Key, "W4_TolT") Then
                        disAus = Reg.Lesen(Key, "W4_Tol")
                    Else
                        disAus = 0.000001
                    End If
                    h1 = ""
                    xy.Clear()
                    AuWaSa.Clear()
                    xyUnSort.Clear()
                    ' Each selected polyline is exploded into its segments, and the original is
                    ' deleted. Lines and arcs are passed through unchanged.
                    For i = 0 To ArrOb.Count - 1
                        If ArrOb(i).EntityName = "AcDb3dPolyline" Or ArrOb(i).EntityName = "AcDb2dPolyline" Or ArrOb(i).EntityName = "AcDbPolyline" Then
                            ' Liste der zu zerlegenden Polylines erstellen
                            Objekti = ArrOb(i).Explode()
                            For j = 0 To Objekti.Length - 1
                                AuWaSa.Add(New AusWahlSatz With {.Obj = Objekti(j)})
                            Next
                            ArrOb(i).Delete()
                        Else
                            ' Objekte, die keine Polylinien sind.
                            AuWaSa.Add(New AusWahlSatz With {.Obj = ArrOb(i)})
                        End If
                    Next
                    ' Each segment's start and end are copied into rows 0 and 1 of P, and the Z
                    ' values are kept for the arc calculation.
                    For i = 0 To AuWaSa.Count - 1
                        Objekti = AuWaSa(i).Obj
                        StartP = Objekti.StartPoint
                        P(0, 0) = StartP(0)
                        P(0, 1) = StartP(1)
                        P(0, 2) = StartP(2)
                        Endp = Objekti.EndPoint
                        P(1, 0) = Endp(0)
                        P(1, 1) = Endp(1)
                        P(1, 2) = Endp(2)                                   ' Z muss vorhanden sein, da 3D-Pline zerlegt

                        Select Case Objekti.ObjectName.ToString
                            Case "AcDbArc"
                                '   Bogen  --------------------------------------------

                                center = Objekti.Center
                                P(2, 0) = center(0)
                                P(2, 1) = center(1)
                                P(2, 2) = center(2)
                                ' The midpoint angle is StartAngle plus half of TotalAngle. For
                                ' example, a start of 0 and a total of π/2 gives π/4 at the arc's
                                ' radius from the centre in row 2.
                                If Objekti.normal(2) = 1 Then
                                    ' normale Orientierung des Kreises, nur dann funktioniert die Polarfunktion
                                    BogenMitte = CAD.Polar(P, 2, Objekti.StartAngle + (Objekti.TotalAngle / 2), Objekti.Radius())
                                Else
                                    ' gespiegelter Kreis
                                    Objekti.highlight(True)
                                    ' The arc stays highlighted so the user can find it, and the
                                    ' loop goes on so that every such arc is reported.
                                    MsgBox(Sp.Pol(28) + vbCrLf + vbCrLf + Sp.Pol(29), MsgBoxStyle.Critical + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
                                    OkArc = True

                                    ' Skipping leaves BogenMitte unused for this arc, so the
                                    ' midpoint rows below are never filled from a stale value.
                                    Continue For
                                End If
                                ' Only x and y of the midpoint are written. The value from
                                ' PunktInAusbuchtung on rows 0, 1 and 3 becomes the arc's Au,
                                ' while lines use 0.
                                P(3, 0) = BogenMitte(0)
                                P(3, 1) = BogenMitte(1)

                                FangAf = CAD.PunktInAusbuchtung(P, 0, 1, 3)

                                xyUnSort.Add(New DatenUnSort With {.x1 = StartP(0), .y1 = StartP(1), .x2 = Endp(0), .y2 = Endp(1), .Au = FangAf, .ob = Objekti})

                            Case "AcDbLine"
                                '   Linie  --------------------------------------------
                                xyUnSort.Add(New DatenUnSort With {.x1 = StartP(0), .y1 = StartP(1), .x2 = Endp(0), .y2 = Endp(1), .Au = 0.0, .ob = Objekti})
                            Case Else
                                ' Reached for any exploded piece that is neither a line nor an
                                ' arc. It gets no entry, so it takes no part in the join.
                                MsgBox("internerfehler ###2123")
                        End Select
                    Next
                    ' Objekti is reset so it holds a segment object only once a first segment has
                    ' been chosen below.
                    If Not OkArc Then
                        Objekti = Nothing
                        ' Picks the first segment, in list order, whose start or end lies within
                        ' the tolerance of either end of any other segment. The Exit For in each
                        ' Case leaves this outer loop after the first hit.
                        For i = 0 To xyUnSort.Count - 1
                            P(0, 0) = xyUnSort(i).x1
                            P(0, 1) = xyUnSort(i).y1
                            P(1, 0) = xyUnSort(i).x2
                            P(1, 1) = xyUnSort(i).y2
                            LaNa = ""

                            'Erst Linien suchen die 'passen'
                            For j = 0 To xyUnSort.Count - 1
                                If i <> j Then
                                    ' Objekt darf nicht mit sich selbst verglichen werden.
                                    P(2, 0) = xyUnSort(j).x1
                                    P(2, 1) = xyUnSort(j).y1
                                    P(3, 0) = xyUnSort(j).x2
                                    P(3, 1) = xyUnSort(j).y2
                                    ' The checks run in a fixed order: start to start, start to
                                    ' end, end to start, end to end. The first one that passes
                                    ' decides the case.
                                    If CAD.Distance(P, 0, 2) <= disAus Then
                                        LaNa = "A1-A2"
                                        Exit For
                                    ElseIf CAD.Distance(P, 0, 3) <= disAus Then
                                        LaNa = "A1-E2"
                                        Exit For
                                    ElseIf CAD.Distance(P, 1, 2) <= disAus Then
                                        LaNa = "E1-A2"
                                        Exit For
                                    ElseIf CAD.Distance(P, 1, 3) <= disAus Then
                                        LaNa = "E1-E2"
                                        Exit For
                                    End If
                                End If
                            Next

                            ' When the segment's start touches a neighbour, its points go in
                            ' reversed so that the chain ends at the touching point, and the sign
                            ' of Au flips. When its end touches, the points go in forward order
                            ' with Au unchanged.
                            Select Case LaNa
                                Case "A1-A2"
                                    ' Example: lines (0,0)-(10,0) and (10,0)-(10,5) give E1-A2 for
                                    ' the first line, so xy becomes (0,0) followed by (10,0).
                                    xy.Add(New Daten With {.x = xyUnSort(i).x2, .y = xyUnSort(i).y2, .A = 0.0})
                                    xy.Add(New Daten With {.x = xyUnSort(i).x1, .y = xyUnSort(i).y1, .A = -xyUnSort(i).Au})
                                    ' The first segment is taken off the list, but its drawing
                                    ' object is deleted only after the chaining loop. Its layer
                                    ' becomes the layer of the new polyline.
                                    Objekti = xyUnSort(i).ob
                                    h1 = Objekti.Layer()
                                    xyUnSort.Remove(xyUnSort(i))
                                    Exit For                 'Das ganze muss wieder von vorne begonnen werden.  Damit Schleife ok!!!

                                Case "A1-E2"
                                    xy.Add(New Daten With {.x = xyUnSort(i).x2, .y = xyUnSort(i).y2, .A = 0.0})
                                    xy.Add(New Daten With {.x = xyUnSort(i).x1, .y = xyUnSort(i).y1, .A = -xyUnSort(i).Au})
                                    Objekti = xyUnSort(i).ob
                                    h1 = Objekti.Layer()
                                    xyUnSort.Remove(xyUnSort(i))
                                    Exit For                 'Das ganze muss wieder von vorne begonnen werden.  Damit Schleife ok!!!

                                Case "E1-A2"
                                    xy.Add(New Daten With {.x = xyUnSort(i).x1, .y = xyUnSort(i).y1, .A = 0.0})
                                    xy.Add(New Daten With {.x = xyUnSort(i).x2, .y = xyUnSort(i).y2, .A = xyUnSort(i).Au})
                                    Objekti = xyUnSort(i).ob
                                    h1 = Objekti.Layer()
                                    xyUnSort.Remove(xyUnSort(i))
                                    Exit For                 'Das ganze muss wieder von vorne begonnen werden.  Damit Schleife ok!!!

                                Case "E1-E2"
                                    xy.Add(New Daten With {.x = xyUnSort(i).x1, .y = xyUnSort(i).y1, .A = 0.0})
                                    xy.Add(New Daten With {.x = xyUnSort(i).x2, .y = xyUnSort(i).y2, .A = xyUnSort(i).Au})
                                    Objekti = xyUnSort(i).ob
                                    h1 = Objekti.Layer()
                                    xyUnSort.Remove(xyUnSort(i))
                                    Exit For                 'Das ganze muss wieder von vorne begonnen werden.  Damit Schleife ok!!!
                            End Select
                        Next

                        ' xy stays empty when no two segments touch, and then nothing is chained,
                        ' deleted or created.
                        If xy.Count > 0 Then
                            'jetzt werden die Reihenfolge der Elemente sortiert 
                            ai = 0
                            ' Each pass tries to attach one remaining segment to the current last
                            ' point of xy. The chain grows only at its tail.
                            Do While xyUnSort.Count > 0
                                ji = xy.Count - 1

                                P(0, 0) = xy(ji).x
                                P(0, 1) = xy(ji).y

                                For i = 0 To xyUnSort.Count - 1
                                    LaNa = ""
                                    P(1, 0) = xyUnSort(i).x1
                                    P(1, 1) = xyUnSort(i).y1
                                    P(2, 0) = xyUnSort(i).x2
                                    P(2, 1) = xyUnSort(i).y2
                                    ' If both ends lie at the last point, the second test wins and
                                    ' the segment is added reversed.
                                    If CAD.Distance(P, 0, 1) <= disAus Then
                                        LaNa = "A1-A2"
                                    End If
                                    If CAD.Distance(P, 0, 2) <= disAus Then
                                        LaNa = "A1-E2"
                                    End If

                                    Select Case LaNa
                                        Case "A1-A2"                 ' Linie normal eingesetzt
                                            ' Each added point carries the Au of the segment that
                                            ' ends at it, negated when that segment is traversed
                                            ' backwards.
                                            xy.Add(New Daten With {.x = xyUnSort(i).x2, .y = xyUnSort(i).y2, .A = xyUnSort(i).Au})
                                            P(0, 0) = xy(ji).x
                                            P(0, 1) = xy(ji).y
                                            ' Each segment that is attached has its drawing object
                                            ' deleted and is removed from the list. Exit For is
                                            ' needed because the list has just shrunk.
                                            xyUnSort(i).ob.delete()
                                            xyUnSort.Remove(xyUnSort(i))
                                            ai = ai + 1
                                            Exit For
                                        Case "A1-E2"                 ' Linie umgedreht eingesetzt
                                            xy.Add(New Daten With {.x = xyUnSort(i).x1, .y = xyUnSort(i).y1, .A = -xyUnSort(i).Au})
                                            P(0, 0) = xy(ji).x
                                            P(0, 1) = xy(ji).y
                                            xyUnSort(i).ob.delete()
                                            xyUnSort.Remove(xyUnSort(i))
                                            ai = ai + 1
                                            Exit For
                                    End Select
                                Next
                                ' When nothing attaches, the first remaining entry is dropped and
                                ' its object stays in the drawing. This guarantees that the loop
                                ' ends, because every pass removes exactly one entry.
                                If ai = 0 Then
                                    xyUnSort.Remove(xyUnSort(0))
                                End If
                                ai = 0
                            Loop

                            ' Deletes the object of the first segment, which was kept out of the
                            ' loop above.
                            Objekti.delete()
                        End If

                        If xy.Count > 0 Then
                            ' One row per vertex, holding x, y, z (always 0) and the value from A.
                            ' AddLwPolyline reads rows 0 to Count-1.
                            ReDim P(xy.Count - 1, 3)
                            For i = 0 To xy.Count - 1
                                P(i, 0) = xy(i).x
                                P(i, 1) = xy(i).y
                                P(i, 2) = 0
                                P(i, 3) = xy(i).A
                            Next

                            Objekti = CAD.AddLwPolyline(P, 0, xy.Count - 1, False)
                            ' h1 is empty only if no first segment was chosen, and in that case no
                            ' polyline was made here.
                            If h1 <> "" Then
                                Objekti.Layer = h1
                            End If
                        End If
                    End If
            End Select
            ' Printed after every path, including the error branches above.
            Call CAD.Prompt("OK", 2)
            CAD.StatusAnzeige("", False)
            Call CAD.AltParameterSetzen()
            Call CAD.BksSetzen()

            Call CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Passes the letter D to Pcnc.
    ''' </summary>
    Private Sub PcncD()
        Pcnc("D")
    End Sub

    ''' <summary>
    ''' Passes the letter F to Pcnc.
    ''' </summary>
    Private Sub PcncF()
        Pcnc("F")
    End Sub

End Class
