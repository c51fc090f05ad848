' Turns each selected open polyline or spline into a numbered CNC program, in lathe or milling
' notation, and places it in the drawing as leader text next to a start-point marker. Pcnc builds
' the motion records in the shared CNC list, one per vertex, and calls PcncG2G03 after each arc
' record to fill in its centre offsets and radius. It then rewrites the records relative to a
' zero-point block and formats every word through SpWe. The W5_GKE and W5_NKN options decide the
' number format. BlockSuchen finds or removes block references by name so that a new run replaces
' the markers from earlier runs.
Partial Public Class Polylinie
    Inherits System.Windows.Forms.Form

#Region "Felder" ' ********************************************************************************************************

#End Region

#Region "CNC" ' ***********************************************************************************************************

    ''' <summary>
    ''' Art "D" writes turning code and "F" writes milling code; any other value still clears the
    ''' old markers and places the start marker and a leader holding only the header line. The text
    ''' of every processed entity is gathered in ListenText for the list display.
    ''' </summary>
    Private Sub Pcnc(ByVal Art As String)
        Dim Punkte As Array, PolyEnt, NullPunkt, BksSatz As Object
        Dim Bulge As Double
        Dim N As String, G As String, x As String, y As String, z As String, ArtPruefung As String
        Dim CncX As Double, ChrVerschieben As Double, zz As Integer
        Dim iP, cp As Integer, AnzP As Integer
        Dim StartPunkt As Integer
        Dim p0(1, 3) As Double, Bu0_3(2) As Double
        Dim StartRadius As Double ' In diesem Fall gleich Z Feldes '
        Dim LmaxWerkz As Double
        Dim nAlterWert, yAlterWert, zAlterWert As Double
        '
        StartRadius = W2_Z.Value
        LmaxWerkz = W2_Lmax.Value
        ListenText = ""
        y = "*** CNC - CODE ***"
        ' Returns before the Try, so the form stays enabled and no CAD state is saved or restored
        ' when the start check fails.
        If CAD.Start(True, True) = False Then Exit Sub
        Try
            Fu.FensterEinAus(Me, False)
            CAD.ZurückAnfang()
            ' Registry value "Wahl" = 5 chooses the first of the two status texts; any other value
            ' chooses the second.
            If CType(Reg.Lesen(Key, "Wahl"), Integer) = 5 Then
                CAD.StatusAnzeige(Sp.Pol(18), False)
            Else
                CAD.StatusAnzeige(Sp.Pol(19), False)
            End If
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            ' CMDECHO 0 stops command echo while the output is built; AltParameterSetzen at the
            ' end restores the saved values.
            CAD.ParameterSet("CMDECHO", 0)
            ' Polylinie
            PolyEnt = CAD.AuswahlsatzWählen("LWPOLYLINE,POLYLINE,SPLINE", "")
            If PolyEnt.Count > 0 Then
                ' Markers from an earlier run are deleted first, so a rerun does not leave
                ' duplicates in the drawing.
                BlockSuchen("ZENDERO_CncStartPunkt", True)
                BlockSuchen("ZENDERO_BksDrehen", True)
                BlockSuchen("ZENDERO_BksFraesen", True)
                MleaderSuchen(y)
                z = Reg.Lesen("Pfad", "App")
                ' An existing zero-point block is reused; only when none exists is one inserted at
                ' the origin on layer 6. Its insertion point becomes the origin for every
                ' coordinate written below.
                NullPunkt = BlockSuchen("ZENDERO_CncNullPunkt", False)
                If NullPunkt Is Nothing Then
                    p0(0, 0) = 0
                    p0(0, 1) = 0
                    p0(0, 2) = 0
                    Layer.Setzen(6)
                    NullPunkt = CAD.AddInsert(z & "ZENDERO_CncNullPunkt.DWG", p0, 1, 1, 1, 0)
                End If
                Bu0_3(0) = NullPunkt.InsertionPoint(0)
                Bu0_3(1) = NullPunkt.InsertionPoint(1)
                Bu0_3(2) = NullPunkt.InsertionPoint(2)
                ' StartPunkt is the index of the entity in the selection, not a point; it numbers
                ' the prompt and the ListenText entries.
                For StartPunkt = 0 To PolyEnt.Count - 1
                    BksSatz = PolyEnt.Item(StartPunkt)
                    ' Closed entities are reported and skipped, so every program runs from a first
                    ' to a last vertex.
                    If BksSatz.Closed Then
                        MsgBox(Sp.Pol(30), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, Sp.Fe(0) & " " & Me.Text)
                    Else
                        CNC.Clear()
                        CAD.Prompt(StartPunkt.ToString & Sp.Pol(23), 0)
                        Try
                            ' Polylines provide Coordinates; splines fall into the Catch and their
                            ' control points are used instead, so a spline becomes a path through
                            ' its control polygon.
                            Punkte = PolyEnt.Item(StartPunkt).Coordinates
                        Catch ex As Exception
                            Punkte = PolyEnt.Item(StartPunkt).ControlPoints
                        End Try
                        ' AnzP is the stride through the flat coordinate array: lightweight
                        ' polylines store X,Y pairs, the other types store X,Y,Z triples.
                        Select Case BksSatz.EntityName.ToString
                            Case "AcDbPolyline" : AnzP = 2
                            Case "AcDb2dPolyline", "AcDb3dPolyline", "AcDbSpline" : AnzP = 3
                            Case Else
                        End Select
                        cp = 0
                        For iP = 0 To Punkte.Length - 1 Step AnzP
                            ' The block number is the vertex index padded to four digits, for
                            ' example cp = 7 gives "N0007".
                            N = "N" & cp.ToString.PadLeft(4, "0")
                            ' The first vertex becomes a G00 rapid move, which also guarantees a
                            ' previous record for any later arc.
                            If iP = 0 Then ' Fahrt nach Punkt 1 '
                                With CNC
                                    .Add(New DatenCNC)
                                    .Item(.Count - 1).N = N
                                    .Item(.Count - 1).G = "G00"
                                    .Item(.Count - 1).X = Punkte(iP)
                                    .Item(.Count - 1).Y = Punkte(iP + 1)
                                    ' Two-dimensional entities get Z = 0.
                                    .Item(.Count - 1).Z = If(AnzP = 3, Punkte(iP + 2), 0)
                                End With
                            Else
                                Try
                                    ' Bulge cp - 1 belongs to the segment that ends at the current
                                    ' vertex. Types without GetBulge throw, and the Catch makes
                                    ' every segment a straight G01.
                                    Bulge = BksSatz.GetBulge(cp - 1)
                                Catch ex As Exception
                                    Bulge = 0
                                End Try
                                ' A zero bulge is a line, a negative bulge a clockwise arc (G02)
                                ' and a positive bulge a counter-clockwise arc (G03).
                                Select Case Bulge
                                    Case 0 ' Linie '
                                        With CNC
                                            .Add(New DatenCNC)
                                            .Item(.Count - 1).N = N
                                            .Item(.Count - 1).G = "G01"
                                            .Item(.Count - 1).X = Punkte(iP)
                                            .Item(.Count - 1).Y = Punkte(iP + 1)
                                            .Item(.Count - 1).Z = If(AnzP = 3, Punkte(iP + 2), 0)
                                        End With
                                    Case Is < 0 ' Bogen - Uhrzeigersinn '
                                        With CNC
                                            .Add(New DatenCNC)
                                            .Item(.Count - 1).N = N
                                            .Item(.Count - 1).G = "G02"
                                            .Item(.Count - 1).X = Punkte(iP)
                                            .Item(.Count - 1).Y = Punkte(iP + 1)
                                            .Item(.Count - 1).Z = If(AnzP = 3, Punkte(iP + 2), 0)
                                        End With
                                        ' Must run after the record is added, because PcncG2G03
                                        ' reads the last two records.
                                        PcncG2G03(Punkte, Bulge)
                                    Case Is > 0 ' Bogen - Gegen Uhrzeigersinn '
                                        With CNC
                                            .Add(New DatenCNC)
                                            .Item(.Count - 1).N = N
                                            .Item(.Count - 1).G = "G03"
                                            .Item(.Count - 1).X = Punkte(iP)
                                            .Item(.Count - 1).Y = Punkte(iP + 1)
                                            .Item(.Count - 1).Z = If(AnzP = 3, Punkte(iP + 2), 0)
                                        End With
                                        PcncG2G03(Punkte, Bulge)
                                End Select
                            End If
                            cp += 1
                        Next
                        'Startpunkt'
                        Layer.Setzen(6)
                        ' The start marker goes at the first vertex, still in drawing coordinates;
                        ' p0 also anchors the leader text below.
                        p0(0, 0) = CNC(0).X
                        p0(0, 1) = CNC(0).Y
                        p0(0, 2) = CNC(0).Z
                        CAD.AddInsert(z & "ZENDERO_CncStartPunkt.DWG", p0, 1, 1, 1, 0)
                        ' ArtPruefung
                        x = ""
                        ArtPruefung = ""
                        ' Start values far outside any drawing range, so the first record of each
                        ' entity always writes its full coordinates in the modal format.
                        ChrVerschieben = -10000000000
                        nAlterWert = -10000000000
                        yAlterWert = -10000000000
                        zAlterWert = -10000000000
                        Select Case Art
                            Case "D" ' DREHEN
                                CAD.AddInsert(z & "ZENDERO_BksDrehen.DWG", p0, 0.2, 0.2, 0.2, 0)
                                For zz = 0 To CNC.Count - 1
                                    With CNC.Item(zz)
                                        ' Moves X and Y into the zero-point system. Z is left
                                        ' unshifted, and I/K/R need no shift because they are
                                        ' relative.
                                        .X = CType(.X, Double) - Bu0_3(0)
                                        .Y = CType(.Y, Double) - Bu0_3(1)
                                        ' X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile
                                        If W5_GKE.Checked Then ' Rein Zahlenkombination  '
                                            ' With W5_GKE the G code and each coordinate are
                                            ' written only when they differ from the previous
                                            ' record, so repeated values are left out.
                                            x += .N
                                            If ArtPruefung <> CNC.Item(zz).G Then
                                                x = x & " " & .G
                                                ArtPruefung = CNC.Item(zz).G
                                            End If
                                            ' Y hinzufügen '
                                            If Not CType(nAlterWert, Double) = CType(CNC.Item(zz).Y, Double) Then
                                                ' In the lathe format the drawing Y is written as
                                                ' the diameter word X, for example Y = 12.5 gives
                                                ' X25.000.
                                                x = x & SpWe("X", CType(.Y, Double) * 2, 12)
                                                nAlterWert = CType(CNC.Item(zz).Y, Double)
                                            End If
                                            ' Z hinzufügen '
                                            If Not CType(ChrVerschieben, Double) = CType(CNC.Item(zz).X, Double) Then
                                                ' The drawing X becomes the lathe Z axis.
                                                ' ChrVerschieben holds the last written value.
                                                x = x & SpWe("Z", CType(.X, Double), 12)
                                                ChrVerschieben = CType(CNC.Item(zz).X, Double)
                                            End If
                                        Else ' X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile
                                            ' Without W5_GKE every block carries N, G, X and Z.
                                            ' SpWe pads the words to fixed columns unless W5_NKN
                                            ' is set.
                                            x = x & .N & "  " & .G & SpWe("X", CType(.Y, Double) * 2, 12) & SpWe("Z", CType(.X, Double), 12)
                                        End If
                                        '  X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile'
                                        Select Case .G
                                            Case "G00", "G01" ' Fahrt und Linien '
                                                '... nichts
                                            Case "G02", "G03" ' Bögen
                                                x = x & SpWe("I", CType(.I, Double), 8) & SpWe("K", CType(.JK, Double), 10) & SpWe("R", CType(.R, Double), 10)
                                            Case Else
                                        End Select
                                        x = x & vbCrLf
                                    End With
                                Next
                            Case "F" ' FRÄSEN
                                CAD.AddInsert(z & "ZENDERO_BksFraesen.DWG", p0, 0.2, 0.2, 0.2, 0)
                                For zz = 0 To CNC.Count - 1
                                    With CNC.Item(zz)
                                        .X = CType(.X, Double) - Bu0_3(0)
                                        .Y = CType(.Y, Double) - Bu0_3(1)
                                        ' X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile
                                        If W5_GKE.Checked Then ' Rein Zahlenkombination  '
                                            x += .N
                                            If ArtPruefung <> CNC.Item(zz).G Then
                                                x = x & " " & .G
                                                ArtPruefung = CNC.Item(zz).G
                                            End If
                                            ' X hinzufügen '
                                            If Not CType(ChrVerschieben, Double) = CType(CNC.Item(zz).X, Double) Then
                                                x = x & SpWe("X", CType(.X, Double), 12)
                                                ChrVerschieben = CType(CNC.Item(zz).X, Double)
                                            End If
                                            ' Y hinzufügen '
                                            If Not CType(nAlterWert, Double) = CType(CNC.Item(zz).Y, Double) Then
                                                x = x & SpWe("Y", CType(.Y, Double), 12)
                                                nAlterWert = CType(CNC.Item(zz).Y, Double)
                                            End If
                                            ' Z hinzufügen '
                                            If Not CType(zAlterWert, Double) = CType(CNC.Item(zz).Z, Double) Then
                                                x = x & SpWe("Z", CType(.Z, Double), 12)
                                                zAlterWert = CType(CNC.Item(zz).Z, Double)
                                            End If
                                        Else ' X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile X Zeile
                                            x = x & .N & .G & SpWe("X", CType(.X, Double), 12) & SpWe("Y", CType(.Y, Double), 12) & SpWe("Z", CType(.Z, Double), 12)
                                        End If
                                        ' I hinzufügen '
                                        Select Case .G
                                            Case "G00", "G01" ' Fahrt und Linien '
                                                '... nichts
                                            Case "G02", "G03" ' Bögen
                                                x = x & SpWe("I", CType(.JK, Double), 10) & SpWe("J", CType(.I, Double), 10) & SpWe("R", CType(.R, Double), 10)
                                            Case Else
                                        End Select
                                        x = x & vbCrLf
                                    End With
                                Next
                            Case Else
                        End Select
                        ' The leader sits 40 units right of and 50 units below the start point, on
                        ' layer 12.
                        p0(1, 0) = p0(0, 0) + 40
                        p0(1, 1) = p0(0, 1) - 50
                        p0(1, 2) = p0(0, 2)
                        Layer.Setzen(12)
                        x = y & vbCrLf & x
                        ' Each entity's block of text is prefixed with its selection index. The
                        ' trailing line feed is removed after the loop.
                        ListenText = ListenText & StartPunkt.ToString & ". Auswahl " & x & vbLf
                        NullPunkt = CAD.AddLeaderText(p0, 0, 1, x, 3.5, -1, "LO")
                    End If
                Next
                ListenText = ListenText.TrimEnd(vbLf)
                ' The list button is enabled only after at least one selection was processed.
                W5_ListeAnzeigen.Enabled = True
            Else
                MsgBox(Sp.Pol(21), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, Text)

            End If
            CAD.Prompt("OK", 2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, Sp.Fe(0) & " " & Me.Text)
        End Try
        ' Runs after the Try as well as after the Catch, so status, parameters and UCS are
        ' restored and the form is re-enabled even when an error was shown.
        CAD.StatusAnzeige("", False)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        Fu.FensterEinAus(Me, True)
    End Sub

    ''' <summary>
    ''' Formats one address word with three decimals. With W5_GKE or W5_NKN the word gets a single
    ''' leading space and no padding; otherwise it is right-aligned to SpaltenBreite.
    ''' </summary>
    Private Function SpWe(ByVal Bezeichnung As String, ByVal Wert As Double, ByVal SpaltenBreite As Short) As String
        Dim Stellen As Short = 3
        Dim MessageString As String
        If W5_GKE.Checked Or W5_NKN.Checked Then
            ' The F format follows the current culture's decimal mark, without group separators.
            MessageString = Bezeichnung & String.Format("{0:F" & Stellen.ToString & "}", Wert)
            ' Trimming zeros first and then the decimal mark shortens "X10.000" to "X10" and
            ' "X12.500" to "X12.5"; both mark characters are tried because the format follows the
            ' culture.
            If W5_NKN.Checked Then MessageString = MessageString.TrimEnd("0").TrimEnd(",").TrimEnd(".")
            MessageString = " " & MessageString
        Else
            MessageString = Bezeichnung & String.Format("{0:F" & Stellen.ToString & "}", Wert)
            ' "X12.500" padded to 12 gets five leading spaces; longer values are not cut, so
            ' columns can shift.
            MessageString = MessageString.PadLeft(SpaltenBreite, " ")
        End If
        SpWe = MessageString
    End Function

    ''' <summary>
    ''' Works out the centre offsets and radius of the arc that ends at the last CNC record, from
    ''' the previous record's point and the bulge. The coordinates come from the CNC list, not from
    ''' PolyPoint.
    ''' </summary>
    Private Sub PcncG2G03(ByVal PolyPoint As Array, ByVal AusBuchtung As Double)
        Dim v0_3(1, 3) As Double ' Linie
        Dim Bogen As Object
        With CNC
            v0_3(0, 0) = CNC(CNC.Count - 1 - 1).X
            v0_3(0, 1) = CNC(CNC.Count - 1 - 1).Y
            v0_3(1, 0) = CNC(CNC.Count - 1).X
            v0_3(1, 1) = CNC(CNC.Count - 1).Y
            v0_3(1, 3) = AusBuchtung
            ' A temporary arc entity is created only to read its geometry, and it is deleted again
            ' at the end.
            Bogen = CAD.AddArc(v0_3, 0, 1)
            ' Both points are rounded to five decimals before comparing, so small floating-point
            ' differences still count as a match.
            If String.Format("{0:N5}", v0_3(0, 0)) = String.Format("{0:N5}", Bogen.StartPoint(0)) And String.Format("{0:N5}", v0_3(0, 1)) = String.Format("{0:N5}", Bogen.StartPoint(1)) Then
                CNC.Item(CNC.Count - 1).I = Bogen.Center(1) - Bogen.StartPoint(1)
                CNC.Item(CNC.Count - 1).JK = Bogen.Center(0) - Bogen.StartPoint(0)
            Else
                ' Otherwise the arc is taken to be reversed, so its end point stands for the
                ' previous point and the offsets are measured from there.
                CNC.Item(CNC.Count - 1).I = Bogen.Center(1) - Bogen.EndPoint(1)
                CNC.Item(CNC.Count - 1).JK = Bogen.Center(0) - Bogen.EndPoint(0)
            End If
            CNC.Item(CNC.Count - 1).R = Bogen.Radius
            Bogen.delete()
        End With
    End Sub

#End Region

#Region "Funktion" ' ******************************************************************************************************

    ''' <summary>
    ''' Selects all INSERT entities (DXF group code 0) into a reusable named selection set and
    ''' matches block references by name. It returns the last match, or Nothing when there is none.
    ''' With alleLöschen every match is deleted, and the returned object is then already deleted.
    ''' </summary>
    Private Function BlockSuchen(ByVal Namen As String, ByVal alleLöschen As Boolean) As Object
        BlockSuchen = Nothing
        Dim zz As Integer
        'AuswahlsatzSuche'
        Dim BksSatz As Object = Nothing
        Dim FilterNamen() As Object = New Object() {"Insert"}
        Dim FilterTyp() As Short = New Short() {0}
        ' The set is created under the same name on every call, so any existing set of that name
        ' is cleared first.
        CAD.AuswahlsatzVorhandenLöschen("ZENDERO_BS_POLY")
        Dim Rechteck As BricscadApp.AcadSelectionSet = Definitionen.BCadObj.ActiveDocument.SelectionSets.Add("ZENDERO_BS_POLY")
        Rechteck.Select(BricscadDb.AcSelect.acSelectionSetAll, , , FilterTyp, FilterNamen)
        BksSatz = Rechteck
        '
        For zz = 0 To BksSatz.count - 1
            With BksSatz.Item(zz)
                ' Only block references are compared by name; other objects in the set are
                ' ignored.
                Select Case .objectName
                    Case "AcDbBlockReference"
                        If .Name.ToString = Namen Then
                            BlockSuchen = BksSatz.Item(zz)
                            If alleLöschen = True Then BksSatz.Item(zz).delete()
                        End If
                    Case Else
                End Select
            End With
        Next
    End Function

#End Region

End Class
