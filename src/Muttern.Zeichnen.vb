' Draws a nut into the current drawing from the row selected in L2, picking the outline by a norm
' name and a view number read from the registry. OK checks the selection, saves drawing state,
' reads the dimensions, derives shared sizes, fills the point table P, and then adds lines,
' polylines and circles or, in the _4 cases, extruded and revolved solids combined by
' intersection, union and subtraction. Outline entities are tagged with an article number built
' from the norm and the GW setting. Entities added after a recorded mark go to InsertMR, and the
' saved state is restored at the end and on the paper-space early exits.
Partial Class Muttern
    Inherits System.Windows.Forms.Form

    '***************************************************************************************
#Region "OK"
    ''' <summary>
    ''' Takes no parameters and returns nothing. All input comes from the selected L2 row, the
    ''' selected node of L, registry values and the check states of vZ, mG and mM. The four setup
    ''' calls after the start checks must be matched by the four restore calls at the end. Each
    ''' early exit after the setup therefore repeats that restore sequence before leaving.
    ''' </summary>
    Private Sub OK()
        ' Dimension fields filled per norm from the grid row. Any field the selected norm's branch
        ' does not read keeps its default of 0.
        Dim Winkel, BG, BF, BS, A2, SW, Bw, Bj, Bp, Bh, Bb, Bc, Bd As Double
        Dim objekteAnfang, objekteEnde As Integer
        ' ID and ID2 hold solids only in the _4 cases. Each boolean step replaces ID with its
        ' result, so the order of the intersections, union and subtraction decides the final body.
        Dim ID2 As Object = Nothing
        Dim ID As Object = Nothing
        ' Shared lengths derived from the dimensions. Some are set once before the case selection,
        ' and some are overwritten inside particular cases.
        Dim B, Außenlänge, ymax, axialeGewOderM20sw, punkteÄnderung, Fase, buchtDicke, buchtAbweichung, gew_tiefe As Double
        ' Receives the result of CAD.Polar in the arc helper steps. Only elements 0 and 1 are read
        ' back, as x and y.
        Dim AP As Array
        ' Point table. Columns 0 to 2 are x, y and z. Column 3 carries an extra value per row,
        ' such as a radius, the polygon size, or a value for a polyline vertex.
        Dim P(,) As Double
        Dim Schlüsselbereich, objekt As Object
        ' Set by CAD.Ansicht3dKorrektur before drawing. At the end it decides whether
        ' CAD.ZoomVorher is called.
        Dim AnsichtOben As Boolean
        ' Norm and view number joined with an underscore, for example "DIN934_1". It selects the
        ' drawing branch.
        Dim ID3 As String
        '***************************************************************************************
        ' Start
        If L.SelectedNode.Level = 0 Then Exit Sub
        ' vbNullString is Nothing, so this exits whenever the selected node carries any Tag object
        ' at all.
        If Not L.SelectedNode.Tag Is vbNullString Then Exit Sub
        ' A False result from CAD.Start also ends the routine before the setup calls.
        If CAD.Start(True, True) = False Then Exit Sub
        '***************************************************************************************
        CAD.ZurückAnfang()
        Fu.FensterEinAus(Me, False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        '***************************************************************************************
        Dim Faktor As Double = Fu.MassstabSkalierungAsDouble(2)

        '***************************************************************************************
        ' Einfügepunkt
        Dim H(0, 2) As Double
        ' Insertion point at the origin. All geometry is built around H and then handed to
        ' InsertMR. H is also the base point of the half-turn in the aB cases 1 and 2.
        H(0, 0) = 0
        H(0, 1) = 0
        H(0, 2) = 0
        '***************************************************************************************
        ' Aus Datenbank
        Dim d1, D2, BS1 As Single
        ' d1, D2 and BS1 are Single and are widened to Double in the arithmetic. Fw is read by
        ' column name and is used only as an argument to GewindeZeichnen.
        Dim Fw As Double
        Dim ArtikelnummerSymbol, Schreibname, Artikelnummer As String
        Dim Zeichenkettenteile As Array
        ' Reads the first selected row, so at least one row must be selected or the index fails.
        ' Cells 0 to 3 have the same meaning for every norm. Cells from 4 onward depend on the
        ' norm.
        With L2.SelectedRows(0).Cells

            ' Cell 1 is d1, cell 2 is D2 and cell 3 is BS1. They are converted with CSng, so a
            ' non-numeric cell throws before anything is drawn.
            d1 = CSng(.Item(1).Value)
            D2 = CSng(.Item(2).Value)
            BS1 = CSng(.Item(3).Value)
            ArtikelnummerSymbol = CStr(.Item(0).Value)
            ' Looked up by the column name "Fw" rather than by position. This cell may sit
            ' anywhere in the row.
            Fw = CDbl(.Item("Fw").Value)
            '***************************************************************************************
            ' Artikelnummer Symbol
            Zeichenkettenteile = CStr(Reg.Lesen(Key, "KeyBrowserAk")).Split("_"c)
            Dim ArtikelnummerName As String = ""
            ' The number is the norm part with "DIN" removed, padded with zeros. "DIN934" gives
            ' "OBVAZA|000934" and "DIN431A" gives "OBVAZA|000431A". The extra pad width for a trailing A
            ' or B keeps six digits in both cases.
            Artikelnummer = Zeichenkettenteile(0).ToString().Replace("DIN", "")

            ' Takes the last character. If part 0 were exactly "DIN", the string would be empty
            ' after the replace and Substring would throw.
            Select Case Artikelnummer.Substring(Artikelnummer.Length - 1)
                Case "A", "B"
                    ' PadLeft only adds zeros and never truncates. A number already seven
                    ' characters long is used unchanged.
                    Artikelnummer = "OBVAZA|" & Artikelnummer.PadLeft(7, "0"c)
                Case Else
                    Artikelnummer = "OBVAZA|" & Artikelnummer.PadLeft(6, "0"c)
            End Select

            ' The registry value is converted with CInt. GW 1, 2 and 3 append "-M", "-F" or "-Z",
            ' for example "OBVAZA|000934-M". Any other value leaves the number without a suffix.
            Select Case CInt(Reg.Lesen(Key, "GW"))
                Case 1
                    Artikelnummer += "-M"
                Case 2
                    Artikelnummer += "-F"
                Case 3
                    Artikelnummer += "-Z"
            End Select

            ' The name written with each tag is the grid's symbol text with all spaces removed, so
            ' "M 8" becomes "M8".
            Schreibname = ArtikelnummerSymbol.Replace(" ", "")
            '***************************************************************************************
            Select Case Zeichenkettenteile(0).ToString()

                ' DIN431A reads BG, BF, BS and A2 from cells 4 to 7.
                Case "DIN431A"
                    'Abmessungen
                    BG = CDbl(.Item(4).Value)
                    BF = CDbl(.Item(5).Value)
                    BS = CDbl(.Item(6).Value)
                    A2 = CDbl(.Item(7).Value)

                ' DIN431B has one extra cell at position 4. BG, BF, BS and A2 therefore move one
                ' cell to the right, to cells 5 to 8.
                Case "DIN431B"
                    'Abmessungen
                    SW = CDbl(.Item(4).Value)
                    BG = CDbl(.Item(5).Value)
                    BF = CDbl(.Item(6).Value)
                    BS = CDbl(.Item(7).Value)
                    A2 = CDbl(.Item(8).Value)

                ' These five norms share one layout: BF, BS and A2 in cells 4 to 6. BG is not read
                ' and stays 0 for them.
                Case "DIN439A", "DIN439B", "DIN934", "DIN936", "DIN6915"
                    'Abmessungen
                    BF = CDbl(.Item(4).Value)
                    BS = CDbl(.Item(5).Value)
                    A2 = CDbl(.Item(6).Value)

                ' DIN985 has no BF cell. Its cases use Bw and Bj for heights instead, and BF stays
                ' 0.
                Case "DIN985"
                    'Abmessungen
                    Bw = CDbl(.Item(4).Value)
                    Bj = CDbl(.Item(5).Value)
                    BS = CDbl(.Item(6).Value)
                    Bp = CDbl(.Item(7).Value)
                    A2 = CDbl(.Item(8).Value)

                ' DIN1587 supplies nine cells, 4 to 12. It is the only norm that reads Bh, Bb, Bc
                ' and Bd.
                Case "DIN1587"
                    'Abmessungen
                    BG = CDbl(.Item(4).Value)
                    BF = CDbl(.Item(5).Value)
                    Bj = CDbl(.Item(6).Value)
                    BS = CDbl(.Item(7).Value)
                    Bh = CDbl(.Item(8).Value)
                    Bb = CDbl(.Item(9).Value)
                    Bc = CDbl(.Item(10).Value)
                    Bd = CDbl(.Item(11).Value)
                    A2 = CDbl(.Item(12).Value)
            End Select
        End With
        '***************************************************************************************
        ' Detailierung
        Dim Detailierung = CDbl(Reg.Lesen("Einstellungen", "MlÜs") * Faktor)
        '***************************************************************************************
        ' Ansicht3d
        AnsichtOben = CAD.Ansicht3dKorrektur()
        '***************************************************************************************
        ' Objekt aktualisieren
        objekteAnfang = CAD.LetztesElement()
        '***************************************************************************************
        ' Werte berechnen
        punkteÄnderung = BS * 0.0495
        buchtDicke = A2 / 2
        buchtAbweichung = BS * 0.5774 / 2
        gew_tiefe = BS / 2
        '***************************************************************************************
        ReDim P(37, 3)
        ' Reads part 1 of the split registry value. For "DIN934_1" the branch key is again
        ' "DIN934_1"; for part 0 "DIN985" and part 1 "3" it is "DIN985_3".
        ID3 = Zeichenkettenteile(0).ToString() & "_" & Zeichenkettenteile(1).ToString()

        ' If no branch matches, nothing is drawn. The insertion step below still runs, with Winkel
        ' left at 0.
        Select Case ID3

            ' Every _1 and _2 branch sets Winkel to 90, and every _3 and _4 branch sets it to 0.
            ' Winkel is passed to InsertMR.
            Case "DIN431A_1", "DIN431B_1"
                'Eigenschaften
                Winkel = 90
                ' Chamfer height from half the difference of A2 and BG, times the tangent of 15
                ' degrees. With A2 = 20 and BG = 18 this gives 1 × 0.26795 ≈ 0.268.
                Fase = (A2 - BG) / 2 * Math.Tan(15 / 180 * Math.PI)
                ' Keeps 70 % of the chamfer height: 0.268 − 0.0804 ≈ 0.1876.
                punkteÄnderung = Fase - Fase * 0.3
                Außenlänge = BG / 2
                '***************************************************************************************
                ' Geometrie
                ' Mittellinien Gewinde
                P(0, 0) = H(0, 0) - d1 / 2
                P(0, 1) = H(0, 1)
                P(0, 2) = 0
                '
                P(1, 0) = P(0, 0)
                P(1, 1) = P(0, 1) + BF
                P(1, 2) = 0
                '
                P(2, 0) = H(0, 0) + d1 / 2
                P(2, 1) = P(0, 1)
                P(2, 2) = 0
                '
                P(3, 0) = P(2, 0)
                P(3, 1) = P(2, 1) + BF
                P(3, 2) = 0

                P(4, 0) = H(0, 0) - D2 / 2
                P(4, 1) = H(0, 1)
                P(4, 2) = 0
                '
                P(5, 0) = P(4, 0)
                P(5, 1) = P(4, 1) + BF
                P(5, 2) = 0
                '
                P(6, 0) = H(0, 0) + D2 / 2
                P(6, 1) = H(0, 1)
                P(6, 2) = 0
                '
                P(7, 0) = P(6, 0)
                P(7, 1) = P(6, 1) + BF
                P(7, 2) = 0
                '
                P(8, 0) = H(0, 0)
                P(8, 1) = H(0, 1) - Detailierung
                P(8, 2) = 0

                P(9, 0) = H(0, 0)
                P(9, 1) = H(0, 1) + BF + Detailierung
                P(9, 2) = 0

                ' Sechskant
                P(11, 0) = H(0, 0) - buchtDicke
                P(11, 1) = H(0, 1) - Fase + BF
                P(11, 2) = 0

                P(12, 0) = P(11, 0)
                P(12, 1) = H(0, 1)
                P(12, 2) = 0

                P(14, 0) = H(0, 0) + buchtDicke
                P(14, 1) = P(11, 1)
                P(14, 2) = 0

                P(13, 0) = P(14, 0)
                P(13, 1) = P(12, 1)
                P(13, 2) = 0

                P(15, 0) = H(0, 0) + buchtAbweichung
                P(15, 1) = P(11, 1)
                P(15, 2) = 0

                P(16, 0) = H(0, 0) - buchtAbweichung
                P(16, 1) = P(11, 1)
                P(16, 2) = 0

                P(17, 0) = P(11, 0)
                P(17, 1) = P(11, 1)
                P(17, 2) = 0

                ' Each AbstandInAusbuchtung call reads coordinates already stored in P, so it must
                ' come after rows 14 to 17 are placed. The result for rows 14 to 15 is stored on
                ' row 15 and copied to row 17. Row 16 gets its own value from rows 15 to 16.
                P(15, 3) = CAD.AbstandInAusbuchtung(P, 14, 15, punkteÄnderung)
                P(17, 3) = P(15, 3)
                P(16, 3) = CAD.AbstandInAusbuchtung(P, 15, 16, punkteÄnderung)

                ' Bund
                P(18, 0) = H(0, 0) - Außenlänge
                P(18, 1) = H(0, 1) + BF
                P(20, 2) = 0

                P(19, 0) = H(0, 0)
                P(19, 1) = P(18, 1)
                P(19, 2) = 0

                P(20, 0) = H(0, 0) + Außenlänge
                P(20, 1) = P(19, 1)
                P(20, 2) = 0

                ' Rows 21 and 22 sit at x = ∓buchtAbweichung on y = 0. The lines from rows 16 and
                ' 15 down to them are the inner edges.
                P(21, 0) = P(16, 0)
                P(21, 1) = P(12, 1)
                P(21, 2) = 0

                P(22, 0) = P(15, 0)
                P(22, 1) = P(12, 1)
                P(22, 2) = 0
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                '***************************************************************************************
                Layer.SeiteSetzen(1, "ZE")
                ' The inner edge lines are not passed to OBVAZA_TeileNrSchreiben. Only outline
                ' entities carry the article number.
                objekt = CAD.AddLine(P, 16, 21, 0, 0)
                objekt = CAD.AddLine(P, 15, 22, 0, 0)
                ' Sechskant
                objekt = CAD.AddLwPolyline(P, 11, 17, True)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                ' Bund
                objekt = CAD.AddLine(P, 18, 20, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                objekt = CAD.AddLine(P, 11, 18, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                objekt = CAD.AddLine(P, 20, 14, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)

                ' Mittellinien
                If mG.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)

                    objekt = CAD.AddLine(P, 0, 1, 0, 0)
                    objekt = CAD.AddLine(P, 2, 3, 0, 0)

                    objekt = CAD.AddLine(P, 4, 5, 0, 0)
                    objekt = CAD.AddLine(P, 6, 7, 0, 0)
                End If
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    objekt = CAD.AddLine(P, 9, 8, 0, 0)
                End If
            ' DIN439A_1 has no chamfer and no collar. Rows 10 to 13 form a plain rectangle 2 ×
            ' buchtDicke wide and BF high, and no column-3 values are set for it.
            Case "DIN439A_1"
                'Eigenschaften
                Winkel = 90
                '***************************************************************************************
                ' Geometrie
                ' Mittellinien Gewinde
                P(0, 0) = H(0, 0) - d1 / 2
                P(0, 1) = H(0, 1)
                P(0, 2) = 0
                '
                P(1, 0) = P(0, 0)
                P(1, 1) = P(0, 1) + BF
                P(1, 2) = 0
                '
                P(2, 0) = H(0, 0) + d1 / 2
                P(2, 1) = P(0, 1)
                P(2, 2) = 0
                '
                P(3, 0) = P(2, 0)
                P(3, 1) = P(2, 1) + BF
                P(3, 2) = 0
                '
                P(4, 0) = H(0, 0) - D2 / 2
                P(4, 1) = H(0, 1)
                P(4, 2) = 0
                '
                P(5, 0) = P(4, 0)
                P(5, 1) = P(4, 1) + BF
                P(5, 2) = 0
                '
                P(6, 0) = H(0, 0) + D2 / 2
                P(6, 1) = H(0, 1)
                P(6, 2) = 0
                '
                P(7, 0) = P(6, 0)
                P(7, 1) = P(6, 1) + BF
                P(7, 2) = 0
                '
                P(8, 0) = H(0, 0)
                P(8, 1) = H(0, 1) - Detailierung
                P(8, 2) = 0
                '
                P(9, 0) = H(0, 0)
                P(9, 1) = H(0, 1) + BF + Detailierung
                P(9, 2) = 0

                ' Sechskant
                P(10, 0) = H(0, 0) - buchtDicke
                P(10, 1) = H(0, 1)
                P(10, 2) = 0
                '
                P(11, 0) = H(0, 0) + buchtDicke
                P(11, 1) = P(0, 1)
                P(11, 2) = 0
                '
                P(12, 0) = P(11, 0)
                P(12, 1) = P(11, 1) + BF
                P(12, 2) = 0
                '
                P(13, 0) = P(10, 0)
                P(13, 1) = P(10, 1) + BF
                P(13, 2) = 0

                ' Rows 14 to 17 are two full-height edge lines at x = ∓buchtAbweichung. They are
                ' drawn untagged.
                P(14, 0) = H(0, 0) - buchtAbweichung
                P(14, 1) = H(0, 1)
                P(14, 2) = 0

                P(15, 0) = P(14, 0)
                P(15, 1) = P(14, 1) + BF
                P(15, 2) = 0

                P(16, 0) = H(0, 0) + buchtAbweichung
                P(16, 1) = P(0, 1)
                P(16, 2) = 0

                P(17, 0) = P(16, 0)
                P(17, 1) = P(16, 1) + BF
                P(17, 2) = 0
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                '***************************************************************************************
                objekt = CAD.AddLine(P, 14, 15, 0, 0)
                objekt = CAD.AddLine(P, 16, 17, 0, 0)
                ' Sechskant
                objekt = CAD.AddLwPolyline(P, 10, 13, True)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                '***************************************************************************************
                ' Mittellinien
                If mG.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    objekt = CAD.AddLine(P, 0, 1, 0, 0)
                    objekt = CAD.AddLine(P, 2, 3, 0, 0)
                    objekt = CAD.AddLine(P, 4, 5, 0, 0)
                    objekt = CAD.AddLine(P, 6, 7, 0, 0)
                End If
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    objekt = CAD.AddLine(P, 8, 9, 0, 0)
                End If
            Case "DIN439B_1", "DIN934_1", "DIN936_1", "DIN6915_1"
                'Eigenschaften
                Winkel = 90
                ' Outer edge half-width, worked with A2 = 14.38 and buchtAbweichung ≈ 3.7531.
                ' (14.38 − 7.5062) / 4 ≈ 1.7185, plus 3.7531, gives about 5.4716.
                Außenlänge = (A2 - buchtAbweichung * 2) / 4 + buchtAbweichung
                '***************************************************************************************
                ' Geometrie
                ' Mittellinien Gewinde
                P(0, 0) = H(0, 0) - d1 / 2
                P(0, 1) = H(0, 1)
                P(0, 2) = 0
                '
                P(1, 0) = P(0, 0)
                P(1, 1) = P(0, 1) + BF
                P(1, 2) = 0
                '
                P(2, 0) = H(0, 0) + d1 / 2
                P(2, 1) = P(0, 1)
                P(2, 2) = 0
                '
                P(3, 0) = P(2, 0)
                P(3, 1) = P(2, 1) + BF
                P(3, 2) = 0
                '
                P(4, 0) = H(0, 0) - D2 / 2
                P(4, 1) = H(0, 1)
                P(4, 2) = 0
                '
                P(5, 0) = P(4, 0)
                P(5, 1) = P(4, 1) + BF
                P(5, 2) = 0
                '
                P(6, 0) = H(0, 0) + D2 / 2
                P(6, 1) = H(0, 1)
                P(6, 2) = 0
                '
                P(7, 0) = P(6, 0)
                P(7, 1) = P(6, 1) + BF
                P(7, 2) = 0
                '
                P(8, 0) = H(0, 0)
                P(8, 1) = H(0, 1) - Detailierung
                P(8, 2) = 0
                '
                P(9, 0) = H(0, 0)
                P(9, 1) = H(0, 1) + BF + Detailierung
                P(9, 2) = 0
                '***************************************************************************************
                ' Sechskant
                P(11, 0) = H(0, 0) - buchtDicke
                P(11, 1) = H(0, 1) + punkteÄnderung
                P(11, 2) = 0

                P(12, 0) = P(11, 0)
                P(12, 1) = H(0, 1) + BF - punkteÄnderung
                P(12, 2) = 0

                P(13, 0) = H(0, 0) - buchtAbweichung
                P(13, 1) = P(12, 1)
                P(13, 2) = 0

                P(14, 0) = H(0, 0) + buchtAbweichung
                P(14, 1) = P(12, 1)
                P(14, 2) = 0

                P(15, 0) = H(0, 0) + buchtDicke
                P(15, 1) = P(12, 1)
                P(15, 2) = 0

                P(16, 0) = P(15, 0)
                P(16, 1) = P(11, 1)
                P(16, 2) = 0

                P(17, 0) = P(14, 0)
                P(17, 1) = P(16, 1)
                P(17, 2) = 0

                P(18, 0) = P(13, 0)
                P(18, 1) = P(17, 1)
                P(18, 2) = 0

                P(19, 0) = P(11, 0)
                P(19, 1) = P(11, 1)
                P(19, 2) = 0

                ' The negated AbstandInAusbuchtung result for rows 12 to 13 goes on rows 13, 15,
                ' 17 and 19. The result for rows 13 to 14 goes on rows 14 and 18. Mirrored
                ' vertices thus carry equal values.
                P(13, 3) = -CAD.AbstandInAusbuchtung(P, 12, 13, punkteÄnderung)
                P(15, 3) = P(13, 3)
                P(17, 3) = P(13, 3)
                P(19, 3) = P(13, 3)

                P(14, 3) = -CAD.AbstandInAusbuchtung(P, 13, 14, punkteÄnderung)
                P(18, 3) = P(14, 3)
                '***************************************************************************************
                ' Ober- und Unterkante
                P(20, 0) = H(0, 0) - Außenlänge
                P(20, 1) = H(0, 1)
                P(20, 2) = 0

                P(21, 0) = H(0, 0)
                P(21, 1) = H(0, 1)
                P(21, 2) = 0

                P(22, 0) = H(0, 0) + Außenlänge
                P(22, 1) = H(0, 1)
                P(22, 2) = 0

                P(23, 0) = H(0, 0) - Außenlänge
                P(23, 1) = H(0, 1) + BF
                P(23, 2) = 0

                P(24, 0) = H(0, 0)
                P(24, 1) = P(23, 1)
                P(24, 2) = 0

                P(25, 0) = H(0, 0) + Außenlänge
                P(25, 1) = P(23, 1)
                P(25, 2) = 0
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                '***************************************************************************************
                objekt = CAD.AddLine(P, 13, 18, 0, 0)
                objekt = CAD.AddLine(P, 14, 17, 0, 0)
                ' Sechskant
                objekt = CAD.AddLwPolyline(P, 11, 19, True)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                ' Ober- und Unterkante
                objekt = CAD.AddLine(P, 20, 22, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                objekt = CAD.AddLine(P, 23, 25, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                '***************************************************************************************
                ' Mittellinien
                If mG.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    objekt = CAD.AddLine(P, 0, 1, 0, 0)
                    objekt = CAD.AddLine(P, 2, 3, 0, 0)
                    objekt = CAD.AddLine(P, 4, 5, 0, 0)
                    objekt = CAD.AddLine(P, 6, 7, 0, 0)
                End If
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    objekt = CAD.AddLine(P, 9, 8, 0, 0)
                End If
            ' DIN985_1 runs its thread lines from y = Bj down to 0 for d1, and from y = Bp down to
            ' 0 for D2. Rows 36 and 37 add a horizontal line of width d1 at height Bp.
            Case "DIN985_1"
                'Eigenschaften
                Winkel = 90
                Außenlänge = (A2 - buchtAbweichung * 2) / 4 + buchtAbweichung
                '***************************************************************************************
                ' Geometrie
                ' Mittellinien Gewinde
                P(0, 0) = H(0, 0) - d1 / 2
                P(0, 1) = H(0, 1) + Bj
                P(0, 2) = 0
                '
                P(1, 0) = P(0, 0)
                P(1, 1) = H(0, 1)
                P(1, 2) = 0
                '
                P(2, 0) = H(0, 0) + d1 / 2
                P(2, 1) = H(0, 1) + Bj
                P(2, 2) = 0
                '
                P(3, 0) = P(2, 0)
                P(3, 1) = H(0, 1)
                P(3, 2) = 0
                '
                P(4, 0) = H(0, 0) - D2 / 2
                P(4, 1) = H(0, 1) + Bp
                P(4, 2) = 0
                '
                P(5, 0) = P(4, 0)
                P(5, 1) = H(0, 1)
                P(5, 2) = 0
                '
                P(6, 0) = H(0, 0) + D2 / 2
                P(6, 1) = H(0, 1) + Bp
                P(6, 2) = 0
                '
                P(7, 0) = P(6, 0)
                P(7, 1) = H(0, 1)
                P(7, 2) = 0
                '
                P(36, 0) = P(0, 0)
                P(36, 1) = P(4, 1)
                P(36, 2) = 0
                '
                P(37, 0) = P(2, 0)
                P(37, 1) = P(6, 1)
                P(37, 2) = 0
                '
                P(8, 0) = H(0, 0)
                P(8, 1) = H(0, 1) - Detailierung
                P(8, 2) = 0
                '
                P(9, 0) = H(0, 0)
                P(9, 1) = H(0, 1) + Bj + Detailierung
                P(9, 2) = 0
                '***************************************************************************************
                ' Sechskant
                P(11, 0) = H(0, 0) - buchtDicke
                P(11, 1) = H(0, 1) + punkteÄnderung
                P(11, 2) = 0

                P(12, 0) = P(11, 0)
                P(12, 1) = H(0, 1) + Bw - punkteÄnderung
                P(12, 2) = 0

                P(13, 0) = H(0, 0) - buchtAbweichung
                P(13, 1) = P(12, 1)
                P(13, 2) = 0

                P(14, 0) = H(0, 0) + buchtAbweichung
                P(14, 1) = P(12, 1)
                P(14, 2) = 0

                P(15, 0) = H(0, 0) + buchtDicke
                P(15, 1) = P(12, 1)
                P(15, 2) = 0

                P(16, 0) = P(15, 0)
                P(16, 1) = P(11, 1)
                P(16, 2) = 0

                P(17, 0) = P(14, 0)
                P(17, 1) = P(16, 1)
                P(17, 2) = 0

                P(18, 0) = P(13, 0)
                P(18, 1) = P(17, 1)
                P(18, 2) = 0

                P(19, 0) = P(11, 0)
                P(19, 1) = P(11, 1)
                P(19, 2) = 0

                P(13, 3) = -CAD.AbstandInAusbuchtung(P, 12, 13, punkteÄnderung)
                P(15, 3) = P(13, 3)
                P(17, 3) = P(13, 3)
                P(19, 3) = P(13, 3)

                P(14, 3) = -CAD.AbstandInAusbuchtung(P, 13, 14, punkteÄnderung)
                P(18, 3) = P(14, 3)
                '***************************************************************************************
                ' Ober- und Unterkante
                P(20, 0) = H(0, 0) - Außenlänge
                P(20, 1) = H(0, 1)
                P(20, 2) = 0

                P(21, 0) = H(0, 0)
                P(21, 1) = H(0, 1)
                P(21, 2) = 0

                P(22, 0) = H(0, 0) + Außenlänge
                P(22, 1) = H(0, 1)
                P(22, 2) = 0

                P(23, 0) = H(0, 0) - Außenlänge
                P(23, 1) = H(0, 1) + Bw
                P(23, 2) = 0

                P(24, 0) = H(0, 0)
                P(24, 1) = P(23, 1)
                P(24, 2) = 0

                P(25, 0) = H(0, 0) + Außenlänge
                P(25, 1) = P(23, 1)
                P(25, 2) = 0

                ' Bereich Schlüsselweite
                Schlüsselbereich = d1 / 2 + (BS - d1) / 4
                ' Row 26 copies the top-right outline corner, so the open clamp polyline starts
                ' exactly on the outline.
                P(26, 0) = P(15, 0)
                P(26, 1) = P(15, 1)
                P(26, 2) = P(15, 2)

                ' Klemmteil
                P(27, 0) = H(0, 0) + gew_tiefe
                P(27, 1) = H(0, 1) + Bw
                P(27, 2) = 0
                P(27, 3) = 0.045
                '
                P(29, 0) = H(0, 0) + Schlüsselbereich
                P(29, 1) = H(0, 1) + Bj
                P(29, 2) = 0
                P(29, 3) = 0.24
                '
                P(30, 0) = H(0, 0) - Schlüsselbereich
                P(30, 1) = H(0, 1) + Bj
                P(30, 2) = 0
                P(32, 0) = H(0, 0) - gew_tiefe
                P(32, 1) = H(0, 1) + Bw
                P(32, 2) = 0
                P(32, 3) = 0.065
                '
                P(33, 0) = P(12, 0)
                P(33, 1) = P(12, 1)
                P(33, 2) = P(12, 2)
                P(33, 3) = 0.045

                ' Bogen
                B = CAD.Distance(P, 27, 29) / 8
                P(34, 0) = P(29, 0) + B
                P(34, 1) = P(29, 1)
                P(34, 2) = 0
                P(35, 0) = P(30, 0) - B
                P(35, 1) = P(30, 1)
                P(34, 2) = 0
                ' Polar is given row 27, the angle from row 27 to row 34, and that distance
                ' reduced by B. Its x and y become row 28. The next call does the same from row 32
                ' toward row 35 for row 31.
                AP = CAD.Polar(P, 27, CAD.Angle(P, 27, 34), CAD.Distance(P, 27, 34) - B)
                P(28, 0) = AP(0)
                P(28, 1) = AP(1)
                P(28, 2) = 0
                P(28, 3) = 0.065
                AP = CAD.Polar(P, 32, CAD.Angle(P, 32, 35), CAD.Distance(P, 32, 35) - B)
                P(31, 0) = AP(0)
                P(31, 1) = AP(1)
                P(31, 2) = 0
                P(31, 3) = 0.24
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                '***************************************************************************************
                CAD.AddLine(P, 23, 25, 0, 0)
                CAD.AddLine(P, 13, 18, 0, 0)
                CAD.AddLine(P, 14, 17, 0, 0)
                ' Sechskant
                objekt = CAD.AddLwPolyline(P, 11, 19, True)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)

                objekt = CAD.AddLwPolyline(P, 26, 33, False)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)

                objekt = CAD.AddLine(P, 20, 22, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                '***************************************************************************************
                ' Hintere Ansicht
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(2, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If

                CAD.AddLine(P, 32, 27, 0, 0)
                '***************************************************************************************
                ' Mittellinien
                If mG.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    CAD.AddLine(P, 0, 1, 0, 0)
                    CAD.AddLine(P, 2, 3, 0, 0)
                    CAD.AddLine(P, 36, 37, 0, 0)
                    CAD.AddLine(P, 4, 5, 0, 0)
                    CAD.AddLine(P, 6, 7, 0, 0)
                End If
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(P, 9, 8, 0, 0)
                End If
            ' DIN1587_1 draws an outline, a hat profile with a rounded top, and thread lines
            ' shaped as an open U and a pointed outline.
            Case "DIN1587_1"
                '***************************************************************************************
                'Eigenschaften
                Winkel = 90
                ' Axial thread length. For d1 = 12 it is Bh − Bd; for d1 = 10 or less it is Bh −
                ' Bc.
                If d1 > 10 Then
                    axialeGewOderM20sw = Bh - Bd
                Else
                    axialeGewOderM20sw = Bh - Bc
                End If
                '***************************************************************************************
                ' Geometrie
                ' Mittellinien Gewinde
                P(0, 0) = H(0, 0) - d1 / 2
                P(0, 1) = H(0, 1)
                P(0, 2) = 0

                ' Rows 0 to 3 run from (−d1/2, 0) up to the axial length, across, and back down.
                ' They are drawn as one open polyline when mG is checked.
                P(1, 0) = P(0, 0)
                P(1, 1) = H(0, 1) + axialeGewOderM20sw
                P(1, 2) = 0

                P(2, 0) = H(0, 0) + d1 / 2
                P(2, 1) = P(1, 1)
                P(2, 2) = 0

                P(3, 0) = P(2, 0)
                P(3, 1) = P(0, 1)
                P(3, 2) = 0

                ' With r = D2/2 this is √((r / sin a)² − r²), which equals r times the absolute
                ' cotangent of the fixed angle a. It gives the height of the apex above y = Bh.
                ymax = Math.Sqrt(D2 / 2 / Math.Sin(1.0297442586766545) * (D2 / 2) / Math.Sin(1.0297442586766545) -
                       D2 / 2 * (D2 / 2))

                ' Rows 4 to 8 rise at ±D2/2 from 0 to Bh and meet at the apex on the axis, at Bh +
                ' ymax. The line from row 5 to row 7 closes it across.
                P(4, 0) = H(0, 0) - D2 / 2
                P(4, 1) = H(0, 1)
                P(4, 2) = 0

                P(5, 0) = P(4, 0)
                P(5, 1) = H(0, 1) + Bh
                P(5, 2) = 0

                P(6, 0) = H(0, 0)
                P(6, 1) = P(5, 1) + ymax
                P(6, 2) = 0

                P(7, 0) = H(0, 0) + D2 / 2
                P(7, 1) = P(5, 1)
                P(7, 2) = 0

                P(8, 0) = P(7, 0)
                P(8, 1) = P(4, 1)
                P(8, 2) = 0

                ' In this branch the dimension rows are 9 and 10, not 8 and 9. They reach Bj +
                ' Detailierung.
                P(9, 0) = H(0, 0)
                P(9, 1) = H(0, 1) - Detailierung
                P(9, 2) = 0

                P(10, 0) = H(0, 0)
                P(10, 1) = H(0, 1) + Bj + Detailierung
                P(10, 2) = 0
                '***************************************************************************************
                ' Sechskant
                P(11, 0) = H(0, 0) - buchtDicke
                P(11, 1) = H(0, 1) + punkteÄnderung
                P(11, 2) = 0

                P(12, 0) = P(11, 0)
                P(12, 1) = H(0, 1) + BF - punkteÄnderung
                P(12, 2) = 0

                P(13, 0) = H(0, 0) - buchtAbweichung
                P(13, 1) = P(12, 1)
                P(13, 2) = 0

                P(14, 0) = H(0, 0) + buchtAbweichung
                P(14, 1) = P(12, 1)
                P(14, 2) = 0

                P(15, 0) = H(0, 0) + buchtDicke
                P(15, 1) = P(12, 1)
                P(15, 2) = 0

                P(16, 0) = P(15, 0)
                P(16, 1) = P(11, 1)
                P(16, 2) = 0

                P(17, 0) = P(14, 0)
                P(17, 1) = P(16, 1)
                P(17, 2) = 0

                P(18, 0) = P(13, 0)
                P(18, 1) = P(17, 1)
                P(18, 2) = 0

                P(19, 0) = P(11, 0)
                P(19, 1) = P(11, 1)
                P(19, 2) = 0

                P(13, 3) = -CAD.AbstandInAusbuchtung(P, 12, 13, punkteÄnderung)
                P(15, 3) = P(13, 3)
                P(17, 3) = P(13, 3)
                P(19, 3) = P(13, 3)

                P(14, 3) = -CAD.AbstandInAusbuchtung(P, 13, 14, punkteÄnderung)
                P(18, 3) = P(14, 3)
                '***************************************************************************************
                ' Ober- und Unterkante
                Außenlänge = (A2 - buchtAbweichung * 2) / 4 + buchtAbweichung
                P(20, 0) = H(0, 0) - Außenlänge
                P(20, 1) = H(0, 1)
                P(20, 2) = 0

                P(21, 0) = H(0, 0)
                P(21, 1) = H(0, 1)
                P(21, 2) = 0

                P(22, 0) = H(0, 0) + Außenlänge
                P(22, 1) = H(0, 1)
                P(22, 2) = 0

                P(23, 0) = H(0, 0) - Außenlänge
                P(23, 1) = H(0, 1) + Bw
                P(23, 2) = 0

                P(24, 0) = H(0, 0)
                P(24, 1) = P(23, 1)
                P(24, 2) = 0

                P(25, 0) = H(0, 0) + Außenlänge
                P(25, 1) = P(23, 1)
                P(25, 2) = 0

                ' Hut
                Schlüsselbereich = d1 / 2 + (BS - d1) / 4
                ' Row 26 copies the top-right outline corner, where the open hat polyline over
                ' rows 26 to 33 begins.
                P(26, 0) = P(15, 0)
                P(26, 1) = P(15, 1)
                P(26, 2) = P(15, 2)

                P(27, 0) = H(0, 0) + gew_tiefe
                P(27, 1) = H(0, 1) + BF
                P(27, 2) = 0
                P(27, 3) = 0.045

                ' Rows 28 to 31 form the hat's sides at ±BG/2. Rows 29 and 30 are BG apart and
                ' BG/2 below Bj.
                P(28, 0) = H(0, 0) + BG / 2
                P(28, 1) = P(27, 1)
                P(28, 2) = 0

                P(29, 0) = P(28, 0)
                P(29, 1) = H(0, 1) + Bj - BG / 2
                P(29, 2) = 0

                P(30, 0) = P(28, 0) - BG
                P(30, 1) = P(29, 1)
                P(30, 2) = 0
                ' Row 30 carries a column-3 value of 1. The other hat vertices carry the fixed
                ' values shown or 0.
                P(30, 3) = 1

                P(31, 0) = P(30, 0)
                P(31, 1) = P(28, 1)
                P(31, 2) = 0

                P(32, 0) = H(0, 0) - gew_tiefe
                P(32, 1) = P(31, 1)
                P(32, 2) = 0

                P(33, 0) = P(12, 0)
                P(33, 1) = P(12, 1)
                P(33, 2) = P(12, 2)
                P(33, 3) = 0.045
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                '***************************************************************************************
                objekt = CAD.AddLine(P, 13, 18, 0, 0)
                objekt = CAD.AddLine(P, 14, 17, 0, 0)
                ' Sechskant
                objekt = CAD.AddLwPolyline(P, 11, 19, True)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                ' Hut
                objekt = CAD.AddLwPolyline(P, 26, 33, False)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                ' Ober- und Unterkante
                objekt = CAD.AddLine(P, 20, 22, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                ' Hintere Ansicht
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(2, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                objekt = CAD.AddLine(P, 31, 28, 0, 0)
                '***************************************************************************************
                ' Mittellinien
                If mG.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    objekt = CAD.AddLwPolyline(P, 0, 3, False)
                    objekt = CAD.AddLine(P, 5, 7, 0, 0)
                    objekt = CAD.AddLwPolyline(P, 4, 8, False)
                End If
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    objekt = CAD.AddLine(P, 9, 10, 0, 0)
                End If
            ' The _2 group shares one layout: a rectangle BS wide and BF high, with chamfer rows
            ' near the bottom and top. Which parts are drawn depends on the norm.
            Case "DIN431A_2", "DIN431B_2", "DIN439A_2", "DIN439B_2", "DIN934_2", "DIN936_2", "DIN6915_2"
                'Eigenschaften
                Winkel = 90
                ' DIN431 uses the same chamfer formula as its _1 branch. The other norms take
                ' punkteÄnderung as the chamfer height: 0.6435 for BS = 13.
                If ID3 = "DIN431A_2" OrElse ID3 = "DIN431B_2" Then
                    Fase = (A2 - BG) / 2 * Math.Tan(15 / 180 * Math.PI)
                    punkteÄnderung = Fase - Fase * 0.3
                Else
                    Fase = punkteÄnderung
                End If
                '***************************************************************************************
                ' Geometrie
                ' Mittellinien Gewinde
                P(0, 0) = H(0, 0) - d1 / 2
                P(0, 1) = H(0, 1)
                P(0, 2) = 0

                P(1, 0) = P(0, 0)
                P(1, 1) = P(0, 1) + BF
                P(1, 2) = 0

                P(2, 0) = H(0, 0) + d1 / 2
                P(2, 1) = P(0, 1)
                P(2, 2) = 0

                P(3, 0) = P(2, 0)
                P(3, 1) = P(2, 1) + BF
                P(3, 2) = 0

                P(4, 0) = H(0, 0) - D2 / 2
                P(4, 1) = H(0, 1)
                P(4, 2) = 0

                P(5, 0) = P(4, 0)
                P(5, 1) = P(4, 1) + BF
                P(5, 2) = 0

                P(6, 0) = H(0, 0) + D2 / 2
                P(6, 1) = H(0, 1)
                P(6, 2) = 0

                P(7, 0) = P(6, 0)
                P(7, 1) = P(6, 1) + BF
                P(7, 2) = 0

                ' Here row 8 is the top end and row 9 the bottom end, the reverse of the _1
                ' branches. The line between them is the same segment.
                P(8, 0) = H(0, 0)
                P(8, 1) = H(0, 1) + BF + Detailierung
                P(8, 2) = 0
                P(9, 0) = H(0, 0)
                P(9, 1) = H(0, 1) - Detailierung
                P(9, 2) = 0

                ' Sechskant
                P(10, 0) = H(0, 0) - gew_tiefe
                P(10, 1) = H(0, 1)
                P(10, 2) = 0

                P(11, 0) = H(0, 0) + gew_tiefe
                P(11, 1) = P(0, 1)
                P(11, 2) = 0

                P(12, 0) = P(11, 0)
                P(12, 1) = P(11, 1) + BF
                P(12, 2) = 0

                P(13, 0) = P(10, 0)
                P(13, 1) = P(10, 1) + BF
                P(13, 2) = 0

                ' Rows 14 and 15 are the axis line, used only for DIN439A. Rows 16 and 17 at
                ' +buchtAbweichung are placed but not drawn here.
                P(14, 0) = H(0, 0)
                P(14, 1) = H(0, 1)
                P(14, 2) = 0

                P(15, 0) = P(14, 0)
                P(15, 1) = P(14, 1) + BF
                P(15, 2) = 0

                P(16, 0) = H(0, 0) + buchtAbweichung
                P(16, 1) = P(0, 1)
                P(16, 2) = 0

                P(17, 0) = P(16, 0)
                P(17, 1) = P(16, 1) + BF
                P(17, 2) = 0

                ' Fasen
                P(20, 0) = H(0, 0) - gew_tiefe
                P(20, 1) = H(0, 1) + Fase
                P(20, 2) = 0

                P(21, 0) = H(0, 0)
                P(21, 1) = P(20, 1)
                P(21, 2) = 0

                P(22, 0) = H(0, 0) + gew_tiefe
                P(22, 1) = P(20, 1)
                P(22, 2) = 0

                P(23, 0) = P(20, 0)
                P(23, 1) = H(0, 1) + BF - Fase
                P(23, 2) = 0

                P(24, 0) = P(21, 0)
                P(24, 1) = P(23, 1)
                P(24, 2) = 0

                P(25, 0) = P(22, 0)
                P(25, 1) = P(23, 1)
                P(25, 2) = 0

                P(21, 3) = CAD.AbstandInAusbuchtung(P, 20, 21, punkteÄnderung)
                P(22, 3) = P(21, 3)
                P(24, 3) = -P(21, 3)
                P(25, 3) = -P(21, 3)
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                '***************************************************************************************
                If ID3 = "DIN439A_2" Then
                    objekt = CAD.AddLine(P, 14, 15, 0, 0)
                ElseIf ID3 = "DIN431A_2" OrElse ID3 = "DIN431B_2" Then
                    objekt = CAD.AddLine(P, 21, 15, 0, 0)
                    objekt = CAD.AddLwPolyline(P, 23, 25, False)
                Else
                    objekt = CAD.AddLine(P, 21, 24, 0, 0)
                    objekt = CAD.AddLwPolyline(P, 20, 22, False)
                    objekt = CAD.AddLwPolyline(P, 23, 25, False)
                End If
                ' Sechskant
                objekt = CAD.AddLwPolyline(P, 10, 13, True)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                '***************************************************************************************
                ' Mittellinien
                If mG.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    objekt = CAD.AddLine(P, 0, 1, 0, 0)
                    objekt = CAD.AddLine(P, 2, 3, 0, 0)
                    objekt = CAD.AddLine(P, 4, 5, 0, 0)
                    objekt = CAD.AddLine(P, 6, 7, 0, 0)
                End If
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(P, 8, 9, 0, 0)
                End If
            ' DIN985_2 combines a chamfered outline of height Bw with a closed clamp profile
            ' reaching Bj.
            Case "DIN985_2"
                'Eigenschaften
                Winkel = 90
                '***************************************************************************************
                ' Geometrie
                ' Mittellinien Gewinde
                P(0, 0) = H(0, 0) - d1 / 2
                P(0, 1) = H(0, 1) + Bj
                P(0, 2) = 0

                P(1, 0) = P(0, 0)
                P(1, 1) = H(0, 1)
                P(1, 2) = 0

                P(2, 0) = H(0, 0) + d1 / 2
                P(2, 1) = H(0, 1) + Bj
                P(2, 2) = 0

                P(3, 0) = P(2, 0)
                P(3, 1) = H(0, 1)
                P(3, 2) = 0

                P(4, 0) = H(0, 0) - D2 / 2
                P(4, 1) = H(0, 1) + Bp
                P(4, 2) = 0

                P(5, 0) = P(4, 0)
                P(5, 1) = H(0, 1)
                P(5, 2) = 0

                P(6, 0) = H(0, 0) + D2 / 2
                P(6, 1) = H(0, 1) + Bp
                P(6, 2) = 0

                P(7, 0) = P(6, 0)
                P(7, 1) = H(0, 1)
                P(7, 2) = 0

                P(36, 0) = P(0, 0)
                P(36, 1) = P(4, 1)
                P(36, 2) = 0

                P(37, 0) = P(2, 0)
                P(37, 1) = P(6, 1)
                P(37, 2) = 0

                P(8, 0) = H(0, 0)
                P(8, 1) = H(0, 1) - Detailierung
                P(8, 2) = 0

                P(9, 0) = H(0, 0)
                P(9, 1) = H(0, 1) + Bj + Detailierung
                P(9, 2) = 0
                '***************************************************************************************
                ' Sechskant
                P(10, 0) = H(0, 0) - gew_tiefe
                P(10, 1) = H(0, 1) + punkteÄnderung
                P(10, 2) = 0

                P(11, 0) = H(0, 0)
                P(11, 1) = P(10, 1)
                P(11, 2) = 0

                P(12, 0) = H(0, 0) + gew_tiefe
                P(12, 1) = P(10, 1)
                P(12, 2) = 0

                P(13, 0) = P(10, 0)
                P(13, 1) = H(0, 1) + Bw - punkteÄnderung
                P(13, 2) = 0

                P(14, 0) = P(11, 0)
                P(14, 1) = P(13, 1)
                P(14, 2) = 0

                P(15, 0) = P(12, 0)
                P(15, 1) = P(13, 1)
                P(15, 2) = 0

                ' The value for rows 10 to 11 goes on rows 11 and 12, and its negation on rows 14
                ' and 15. This matches the _2 chamfer rows.
                P(11, 3) = CAD.AbstandInAusbuchtung(P, 10, 11, punkteÄnderung)
                P(12, 3) = P(11, 3)
                P(14, 3) = -P(11, 3)
                P(15, 3) = -P(11, 3)
                '***************************************************************************************
                ' Klemmteil
                P(16, 0) = H(0, 0) - gew_tiefe
                P(16, 1) = H(0, 1) + Bw
                P(16, 2) = 0
                P(16, 3) = 0.057

                P(17, 0) = P(16, 0)
                P(17, 1) = H(0, 1)
                P(17, 2) = 0

                P(18, 0) = H(0, 0) + gew_tiefe
                P(18, 1) = P(17, 1)
                P(18, 2) = 0

                P(19, 0) = P(18, 0)
                P(19, 1) = P(16, 1)
                P(19, 2) = 0

                ' Bereich Schlüsselweite
                Schlüsselbereich = d1 / 2 + (BS - d1) / 4
                ' Rows 21 and 22 lie at y = Bj, ±Schlüsselbereich from the axis. Row 22 keeps
                ' column 3 at 0.
                P(21, 0) = H(0, 0) + Schlüsselbereich
                P(21, 1) = H(0, 1) + Bj
                P(21, 2) = 0
                P(21, 3) = 0.23

                P(22, 0) = H(0, 0) - Schlüsselbereich
                P(22, 1) = H(0, 1) + Bj
                P(22, 2) = 0

                ' Bogen
                B = CAD.Distance(P, 16, 22) / 8
                P(26, 0) = P(21, 0) + B
                P(26, 1) = H(0, 1) + Bj
                P(26, 2) = 0

                P(25, 0) = P(22, 0) - B
                P(25, 1) = P(26, 1)
                P(25, 2) = 0

                ' Row 20 comes from row 19 toward row 26, shortened by B. Row 23 comes from row 16
                ' toward row 25, shortened by B. Each keeps a fixed column-3 value.
                AP = CAD.Polar(P, 19, CAD.Angle(P, 19, 26), CAD.Distance(P, 19, 26) - B)
                P(20, 0) = AP(0)
                P(20, 1) = AP(1)
                P(20, 2) = 0
                P(20, 3) = 0.057
                AP = CAD.Polar(P, 16, CAD.Angle(P, 16, 25), CAD.Distance(P, 16, 25) - B)
                P(23, 0) = AP(0)
                P(23, 1) = AP(1)
                P(23, 2) = 0
                P(23, 3) = 0.23

                P(24, 0) = P(16, 0)
                P(24, 1) = P(16, 1)
                P(24, 2) = P(16, 2)
                P(24, 3) = 0.057
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                '***************************************************************************************
                CAD.AddLine(P, 14, 11, 0, 0)
                CAD.AddLwPolyline(P, 13, 15, False)
                CAD.AddLwPolyline(P, 10, 12, False)
                objekt = CAD.AddLwPolyline(P, 16, 24, True)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                ' Hintere Ansicht
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(2, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                ' The back line from row 16 to row 19 at y = Bw follows the layer 2 / layer 3
                ' rule.
                objekt = CAD.AddLine(P, 16, 19, 0, 0)
                '***************************************************************************************
                ' Mittellinien
                If mG.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    CAD.AddLine(P, 0, 1, 0, 0)
                    CAD.AddLine(P, 2, 3, 0, 0)
                    CAD.AddLine(P, 36, 37, 0, 0)
                    CAD.AddLine(P, 4, 5, 0, 0)
                    CAD.AddLine(P, 6, 7, 0, 0)
                End If
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(P, 8, 9, 0, 0)
                End If
            ' DIN1587_2 uses the same thread shapes as DIN1587_1, with a chamfered outline of
            ' width BS and a closed hat profile.
            Case "DIN1587_2"
                '***************************************************************************************
                'Eigenschaften
                Winkel = 90
                If d1 > 10 Then
                    axialeGewOderM20sw = Bh - Bd
                Else
                    axialeGewOderM20sw = Bh - Bc
                End If
                '***************************************************************************************
                ' Geometrie
                ' Mittellinien Gewinde
                P(0, 0) = H(0, 0) - d1 / 2
                P(0, 1) = H(0, 1)
                P(0, 2) = 0

                P(1, 0) = P(0, 0)
                P(1, 1) = H(0, 1) + axialeGewOderM20sw
                P(1, 2) = 0

                P(2, 0) = H(0, 0) + d1 / 2
                P(2, 1) = P(1, 1)
                P(2, 2) = 0

                P(3, 0) = P(2, 0)
                P(3, 1) = P(0, 1)
                P(3, 2) = 0

                ymax = Math.Sqrt(D2 / 2 / Math.Sin(1.0297442586766545) * (D2 / 2) / Math.Sin(1.0297442586766545) -
                       D2 / 2 * (D2 / 2))

                P(4, 0) = H(0, 0) - D2 / 2
                P(4, 1) = H(0, 1)
                P(4, 2) = 0

                P(5, 0) = P(4, 0)
                P(5, 1) = H(0, 1) + Bh
                P(5, 2) = 0

                P(6, 0) = H(0, 0)
                P(6, 1) = P(5, 1) + ymax
                P(6, 2) = 0

                P(7, 0) = H(0, 0) + D2 / 2
                P(7, 1) = P(5, 1)
                P(7, 2) = 0

                P(8, 0) = P(7, 0)
                P(8, 1) = P(4, 1)
                P(8, 2) = 0

                P(9, 0) = H(0, 0)
                P(9, 1) = H(0, 1) - Detailierung
                P(9, 2) = 0

                P(10, 0) = H(0, 0)
                P(10, 1) = H(0, 1) + Bj + Detailierung
                P(10, 2) = 0
                '***************************************************************************************
                ' Sechskant
                P(11, 0) = H(0, 0) - gew_tiefe
                ' Rows 11 to 13 lie at height punkteÄnderung and rows 14 to 16 at BF −
                ' punkteÄnderung. They are drawn as two open polylines joined on the axis.
                P(11, 1) = H(0, 1) + punkteÄnderung
                P(11, 2) = 0

                P(12, 0) = H(0, 0)
                P(12, 1) = P(11, 1)
                P(12, 2) = 0

                P(13, 0) = H(0, 0) + gew_tiefe
                P(13, 1) = P(11, 1)
                P(13, 2) = 0

                P(14, 0) = P(11, 0)
                P(14, 1) = H(0, 1) + BF - punkteÄnderung
                P(14, 2) = 0

                P(15, 0) = P(12, 0)
                P(15, 1) = P(14, 1)
                P(15, 2) = 0

                P(16, 0) = P(13, 0)
                P(16, 1) = P(14, 1)
                P(16, 2) = 0

                ' The value for rows 11 to 12 goes on rows 12 and 13, and its negation on rows 15
                ' and 16.
                P(12, 3) = CAD.AbstandInAusbuchtung(P, 11, 12, punkteÄnderung)
                P(13, 3) = P(12, 3)
                P(15, 3) = -P(12, 3)
                P(16, 3) = -P(12, 3)
                '***************************************************************************************
                ' Hut
                P(17, 0) = H(0, 0) - gew_tiefe
                ' Hat rows 17 to 24 go down the left side of the outline, across the bottom, up
                ' the right side, then out to ±BG/2 and over the top. Row 23 carries a column-3
                ' value of 1.
                P(17, 1) = H(0, 1) + BF
                P(17, 2) = 0

                P(18, 0) = P(17, 0)
                P(18, 1) = H(0, 1)
                P(18, 2) = 0

                P(19, 0) = H(0, 0) + gew_tiefe
                P(19, 1) = P(18, 1)
                P(19, 2) = 0

                P(20, 0) = P(19, 0)
                P(20, 1) = P(17, 1)
                P(20, 2) = 0

                P(21, 0) = H(0, 0) + BG / 2
                P(21, 1) = P(20, 1)
                P(21, 2) = 0

                P(22, 0) = P(21, 0)
                P(22, 1) = H(0, 1) + Bj - BG / 2
                P(22, 2) = 0

                P(23, 0) = P(21, 0) - BG
                P(23, 1) = P(22, 1)
                P(23, 2) = 0
                P(23, 3) = 1

                P(24, 0) = P(23, 0)
                P(24, 1) = P(21, 1)
                P(24, 2) = 0
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                '***************************************************************************************
                CAD.AddLwPolyline(P, 11, 13, False)
                CAD.AddLwPolyline(P, 14, 16, False)
                CAD.AddLine(P, 15, 12, 0, 0)
                objekt = CAD.AddLwPolyline(P, 17, 24, True)
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                ' Hintere Ansicht
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(2, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                ' The back line from row 24 to row 21 lies on y = BF across ±BG/2.
                objekt = CAD.AddLine(P, 24, 21, 0, 0)
                '***************************************************************************************
                ' Mittellinien
                If mG.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    objekt = CAD.AddLwPolyline(P, 0, 3, False)
                    objekt = CAD.AddLine(P, 5, 7, 0, 0)
                    objekt = CAD.AddLwPolyline(P, 4, 8, False)
                End If
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(P, 10, 9, 0, 0)
                End If
            ' The _3 group is built from centred circles and one six-sided polygon. All rows share
            ' the centre H except the dimension ends and rows 7 and 8.
            Case "DIN431A_3", "DIN431B_3", "DIN439A_3", "DIN439B_3", "DIN934_3", "DIN936_3", "DIN985_3", "DIN1587_3", "DIN6915_3"

                'Eigenschaften
                Winkel = 0
                '***************************************************************************************
                ' Geometrie
                ' Maßlinien
                P(0, 0) = H(0, 0) - buchtDicke - Detailierung
                P(0, 1) = H(0, 1)
                P(0, 2) = 0

                P(1, 0) = H(0, 0) + buchtDicke + Detailierung
                P(1, 1) = H(0, 1)
                P(1, 2) = 0

                P(2, 0) = H(0, 0)
                P(2, 1) = H(0, 1) + BS / 2 + Detailierung
                P(2, 2) = 0

                P(3, 0) = H(0, 0)
                P(3, 1) = H(0, 1) - BS / 2 - Detailierung
                P(3, 2) = 0

                ' Sechskant
                P(4, 0) = H(0, 0)
                ' Row 4 is the polygon centre, and column 3 passes BS as its size.
                P(4, 1) = H(0, 1)
                P(4, 2) = 0
                P(4, 3) = BS

                ' Außenkreis
                P(5, 0) = H(0, 0)
                ' The outer circle radius is BG/2 for DIN431 and BS/2 for the other norms.
                P(5, 1) = H(0, 1)
                P(5, 2) = 0
                If ID3 = "DIN431A_3" OrElse ID3 = "DIN431B_3" Then
                    P(5, 3) = BG / 2
                Else
                    P(5, 3) = BS / 2
                End If

                ' Gewinde
                P(6, 0) = H(0, 0)
                ' Row 6 is the circle with radius D2/2. Rows 7 and 8 lie d1/2 from the centre at
                ' two fixed angles and are the end points of the arc. Row 8 carries a fixed
                ' column-3 value.
                P(6, 1) = H(0, 1)
                P(6, 2) = 0
                P(6, 3) = D2 / 2
                objekt = CAD.Polar(P, 6, 4.494222823885399, d1 / 2)
                P(7, 0) = objekt(0)
                P(7, 1) = objekt(1)
                P(7, 2) = 0
                objekt = CAD.Polar(P, 6, 3.3597588100890845, d1 / 2)
                P(8, 0) = objekt(0)
                P(8, 1) = objekt(1)
                P(8, 2) = 0
                P(8, 3) = 3.43084

                P(9, 0) = H(0, 0)
                ' Row 9 is a circle of radius BG/2, drawn for DIN1587. Row 10 is a circle of
                ' radius d1/2.
                P(9, 1) = H(0, 1)
                P(9, 2) = 0
                P(9, 3) = BG / 2
                P(10, 0) = H(0, 0)
                P(10, 1) = H(0, 1)
                P(10, 2) = 0
                P(10, 3) = d1 / 2
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If

                ' Every norm in this group except DIN439A gets the tagged outer circle.
                If "DIN439A_3" <> ID3 Then
                    objekt = CAD.AddCircle(P, 5)
                    CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                End If
                If "DIN985_3" = ID3 Then
                    ' DIN985 reuses row 9 with its own radius. For d1 = 8 and BS = 13 it is
                    ' 0.294812 + 4 + 1.25 = 5.544812.
                    P(9, 0) = H(0, 0)
                    P(9, 1) = H(0, 1)
                    P(9, 2) = 0
                    P(9, 3) = 0.0368515 * d1 + d1 / 2 + (BS - d1) / 4
                    objekt = CAD.AddCircle(P, 9)
                    CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                End If
                If "DIN1587_3" = ID3 Then
                    objekt = CAD.AddCircle(P, 9)
                    CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                End If

                ' The polygon is added and tagged for every norm in the group, using mode "P". The
                ' _4 branches pass "R".
                objekt = CAD.AddPolygon6(P, 4, "P")
                CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                '***************************************************************************************
                ' Mittellinien
                If mG.CheckState = CheckState.Checked Then
                    ' When mG is checked, DIN1587 draws both circles on layer 3. The other norms
                    ' draw the D2 circle on the current layer. With vZ unchecked they add the arc
                    ' on layer 2; otherwise they add the d1 circle.
                    If "DIN1587_3" = ID3 Then
                        Layer.NummerSeiteSetzen(3, "ME", False)
                        objekt = CAD.AddCircle(P, 6)
                        objekt = CAD.AddCircle(P, 10)
                    Else
                        objekt = CAD.AddCircle(P, 6)

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(2, "ME", False)
                            objekt = CAD.AddArc(P, 7, 8)
                        Else
                            objekt = CAD.AddCircle(P, 10)
                        End If
                    End If
                End If

                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    ' Both dimension lines go on layer 5 when mM is checked.
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    objekt = CAD.AddLine(P, 0, 1, 0, 0)
                    objekt = CAD.AddLine(P, 2, 3, 0, 0)
                End If
                '***************************************************************************************
            Case "DIN431A_4", "DIN431B_4", "DIN439A_4", "DIN439B_4", "DIN934_4", "DIN936_4", "DIN6915_4"
                ' The _4 group builds solids. A prism from the six-sided polygon is trimmed at its
                ' ends by tapered extrusions and then, if mG is checked, hollowed by
                ' GewindeZeichnen.
                Winkel = 0
                '***************************************************************************************
                ' Abbrechen wenn sich der Text im Papierraum befindet
                If CAD.ImPapierbereich() Then
                    CAD.ZurückEnde()
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    Fu.FensterEinAus(Me, True)
                    Exit Sub
                End If
                '***************************************************************************************
                ' Geometrie
                ' Sechskant
                P(0, 0) = H(0, 0)
                ' Row 0 gives the polygon centre and size BS. Rows 1 and 2 run the dimension line
                ' along z. Rows 3 and 4 are the chamfer regions at z = 0 and z = BF, with their
                ' radius in column 3.
                P(0, 1) = H(0, 1)
                P(0, 2) = 0
                P(0, 3) = BS
                ' Maßlinie
                P(1, 0) = H(0, 0)
                P(1, 1) = H(0, 1)
                P(1, 2) = H(0, 2) - Detailierung
                '
                P(2, 0) = H(0, 0)
                P(2, 1) = H(0, 1)
                P(2, 2) = H(0, 2) + BF + Detailierung
                ' Fasen
                P(3, 0) = H(0, 0)
                P(3, 1) = H(0, 1)
                P(3, 2) = 0
                P(3, 3) = gew_tiefe
                '
                P(4, 0) = H(0, 0)
                P(4, 1) = H(0, 1)
                P(4, 2) = H(0, 2) + BF
                ' DIN431 uses radius BG/2 for the top region. The others use gew_tiefe, half of
                ' BS.
                If ID3 = "DIN431A_4" OrElse ID3 = "DIN431B_4" Then
                    P(4, 3) = BG / 2
                Else
                    P(4, 3) = gew_tiefe
                End If

                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If

                ' The polygon is extruded by BF with a taper of 0 to make the base prism.
                ID = CAD.AddExtruded(CAD.AddPolygon6(P, 0, "R"), BF, 0)
                ' DIN439A keeps the plain prism with no end trimming.
                If ID3 <> "DIN439A_4" Then

                    ' DIN431 trims only the top, with the region at z = BF extruded downward by BF
                    ' using its own fixed taper value.
                    If ID3 = "DIN431A_4" OrElse ID3 = "DIN431B_4" Then
                        ID2 = CAD.AddRegion(P, 4, 4)
                        ID2 = CAD.AddExtruded(ID2, -BF, -1.2732395447351628)
                        ID = CAD.Intersection3D(ID, ID2)

                    Else
                        ' The other norms trim both ends. The region at z = 0 is extruded up and
                        ' the region at z = BF down, each with the same taper, and each is
                        ' intersected with ID in turn.
                        ID2 = CAD.AddRegion(P, 3, 3)
                        ID2 = CAD.AddExtruded(ID2, BF, -0.954929658551372)
                        ID = CAD.Intersection3D(ID, ID2)

                        ID2 = CAD.AddRegion(P, 4, 4)
                        ID2 = CAD.AddExtruded(ID2, -BF, -0.954929658551372)
                        ID = CAD.Intersection3D(ID, ID2)
                    End If

                End If
                ' Gewinde
                If mG.CheckState = CheckState.Checked Then
                    ' The thread body is as long as BF and is subtracted only when mG is checked.
                    ' Otherwise the nut stays solid.
                    ID2 = GewindeZeichnen(P(0, 0), P(0, 1), P(0, 2), d1, D2, BS1, BF, Fw)

                    ID = CAD.Subtraction3D(ID, ID2)

                End If

                '***************************************************************************************
                CAD.OBVAZA_TeileNrSchreiben(ID, Artikelnummer, Schreibname, 0, 0, 0)
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    ' The dimension line runs along z from −Detailierung to BF + Detailierung.
                    objekt = CAD.AddLine(P, 1, 2, 0, 0)
                End If
            ' DIN985_4 makes a prism Bw high, trims both ends, and joins a revolved clamp body.
            Case "DIN985_4"
                Winkel = 0
                '***************************************************************************************
                ' Abbrechen wenn sich der Text im Papierraum befindet
                If CAD.ImPapierbereich() Then
                    CAD.ZurückEnde()
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    Fu.FensterEinAus(Me, True)
                    Exit Sub
                End If
                '***************************************************************************************
                ' Geometrie
                ' Sechskant
                P(0, 0) = H(0, 0)
                ' The dimension reaches Bj + Detailierung, and the top trim region sits at z = Bw.
                P(0, 1) = H(0, 1)
                P(0, 2) = 0
                P(0, 3) = BS
                ' Maßlinie
                P(1, 0) = H(0, 0)
                P(1, 1) = H(0, 1)
                P(1, 2) = H(0, 2) - Detailierung
                '
                P(2, 0) = H(0, 0)
                P(2, 1) = H(0, 1)
                P(2, 2) = H(0, 2) + Bj + Detailierung
                ' Fasen
                P(3, 0) = H(0, 0)
                P(3, 1) = H(0, 1)
                P(3, 2) = 0
                P(3, 3) = gew_tiefe
                '
                P(4, 0) = H(0, 0)
                P(4, 1) = H(0, 1)
                P(4, 2) = H(0, 2) + Bw
                P(4, 3) = gew_tiefe
                '
                ' Bereich Schlüsselweite
                Schlüsselbereich = d1 / 2 + (BS - d1) / 4
                ' Klemmteil
                P(5, 0) = H(0, 0)
                ' Clamp profile rows 5 to 10 lie in the xy plane with height along y. It starts on
                ' the axis at Bj, goes down to Bw, out to gew_tiefe, across to Schlüsselbereich at
                ' Bj, and back. Row 10 repeats row 5.
                P(5, 1) = H(0, 1) + Bj
                P(5, 2) = 0

                P(6, 0) = H(0, 0)
                P(6, 1) = H(0, 1) + Bw
                P(6, 2) = 0

                P(7, 0) = H(0, 0) + gew_tiefe
                P(7, 1) = H(0, 1) + Bw
                P(7, 2) = 0

                P(9, 0) = H(0, 0) + Schlüsselbereich
                P(9, 1) = H(0, 1) + Bj
                P(9, 2) = 0
                P(9, 3) = 0.24
                '
                P(10, 0) = P(5, 0)
                P(10, 1) = P(5, 1)
                P(10, 2) = 0
                '
                B = CAD.Distance(P, 7, 9) / 8
                P(11, 0) = P(9, 0) + B
                P(11, 1) = P(9, 1)
                P(11, 2) = 0
                AP = CAD.Polar(P, 7, CAD.Angle(P, 7, 11), CAD.Distance(P, 7, 11) - B)
                P(8, 0) = AP(0)
                P(8, 1) = AP(1)
                P(8, 2) = 0
                P(8, 3) = 0.065
                '***************************************************************************************
                ' Drehachse
                P(12, 0) = 0
                P(12, 1) = 1
                P(12, 2) = 0
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                ' The base prism is Bw high. The two tapered trims match the other _4 branches.
                objekt = CAD.AddPolygon6(P, 0, "R")
                ID = CAD.AddExtruded(objekt, Bw, 0)

                ID2 = CAD.AddRegion(P, 3, 3)
                ID2 = CAD.AddExtruded(ID2, Bw, -0.954929658551372)
                ID = CAD.Intersection3D(ID, ID2)

                ID2 = CAD.AddRegion(P, 4, 4)
                ID2 = CAD.AddExtruded(ID2, -Bw, -0.954929658551372)
                ID = CAD.Intersection3D(ID, ID2)

                ' Klemmteil
                ID2 = CAD.AddRevolvedSolid(CAD.AddRegion(P, 5, 10), P, 5, 12)
                ID2 = CAD.RotateObjekt(ID2, P, 0, "X", Math.PI / 2)
                ID = CAD.Union3D(ID, ID2)
                ' Gewinde
                If mG.CheckState = CheckState.Checked Then
                    ' The thread body here is Bj + 1 long, one drawing unit more than the clamp
                    ' height.
                    ID2 = GewindeZeichnen(P(0, 0), P(0, 1), P(0, 2), d1, D2, BS1, Bj + 1, Fw)

                    ID = CAD.Subtraction3D(ID, ID2)

                End If

                '***************************************************************************************
                CAD.OBVAZA_TeileNrSchreiben(ID, Artikelnummer, Schreibname, 0, 0, 0)
                '***************************************************************************************
                ' Maße
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    objekt = CAD.AddLine(P, 1, 2, 0, 0)
                End If
            ' DIN1587_4 makes a prism BF high, trims both ends, and joins a revolved hat.
            Case "DIN1587_4"
                Winkel = 0
                '***************************************************************************************
                ' Abbrechen wenn sich der Text im Papierraum befindet
                If CAD.ImPapierbereich() Then
                    CAD.ZurückEnde()
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    Fu.FensterEinAus(Me, True)
                    Exit Sub
                End If
                '***************************************************************************************
                ' Geometrie
                ' Sechskant
                P(0, 0) = H(0, 0)
                P(0, 1) = H(0, 1)
                P(0, 2) = 0
                P(0, 3) = BS
                ' Maßlinie
                P(1, 0) = H(0, 0)
                P(1, 1) = H(0, 1)
                P(1, 2) = H(0, 2) - Detailierung
                '
                P(2, 0) = H(0, 0)
                P(2, 1) = H(0, 1)
                P(2, 2) = H(0, 2) + Bj + Detailierung
                ' Fasen
                P(3, 0) = H(0, 0)
                P(3, 1) = H(0, 1)
                P(3, 2) = 0
                P(3, 3) = gew_tiefe
                '
                P(4, 0) = H(0, 0)
                P(4, 1) = H(0, 1)
                P(4, 2) = H(0, 2) + BF
                P(4, 3) = gew_tiefe
                ' Hut
                P(5, 0) = H(0, 0)
                ' Hat rows 5 to 9 run from the axis at Bj down to BF, out to BG/2, and up to Bj −
                ' BG/2. Row 9 repeats row 5 and carries a fixed column-3 value.
                P(5, 1) = H(0, 1) + Bj
                P(5, 2) = 0
                '
                P(6, 0) = H(0, 0)
                P(6, 1) = H(0, 1) + BF
                P(6, 2) = 0
                P(7, 0) = H(0, 0) + BG / 2
                P(7, 1) = H(0, 1) + BF
                P(7, 2) = 0
                '
                P(8, 0) = H(0, 0) + BG / 2
                P(8, 1) = H(0, 1) + Bj - BG / 2
                P(8, 2) = 0
                '
                P(9, 0) = P(5, 0)
                P(9, 1) = P(5, 1)
                P(9, 2) = P(5, 2)
                P(9, 3) = 0.414214

                ' Drehachse
                P(10, 0) = 0
                ' Row 10 is the second point of the revolve axis, (0, 1, 0). The revolve uses it
                ' with row 5.
                P(10, 1) = 1
                P(10, 2) = 0
                '***************************************************************************************
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If
                ' Prism and end trims as in the other _4 branches, with height BF.
                objekt = CAD.AddPolygon6(P, 0, "R")

                ID = CAD.AddExtruded(objekt, BF, 0)
                ID2 = CAD.AddRegion(P, 3, 3)
                ID2 = CAD.AddExtruded(ID2, BF, -0.954929658551372)
                ID = CAD.Intersection3D(ID, ID2)

                ID2 = CAD.AddRegion(P, 4, 4)
                ID2 = CAD.AddExtruded(ID2, -BF, -0.954929658551372)
                ID = CAD.Intersection3D(ID, ID2)

                ' Hut
                ID2 = CAD.AddRevolvedSolid(CAD.AddRegion(P, 5, 9), P, 5, 10)
                ID2 = CAD.RotateObjekt(ID2, P, 0, "X", Math.PI / 2)
                ID = CAD.Union3D(ID, ID2)

                ' Gewinde
                If mG.CheckState = CheckState.Checked Then
                    ' The thread body is Bh long and is subtracted only when mG is checked.
                    ID2 = GewindeZeichnen(P(0, 0), P(0, 1), P(0, 2), d1, D2, BS1, Bh, Fw)
                    ID = CAD.Subtraction3D(ID, ID2)

                End If

                '***************************************************************************************
                CAD.OBVAZA_TeileNrSchreiben(ID, Artikelnummer, Schreibname, 0, 0, 0)
        End Select

        '***************************************************************************************
        ' Objekt ergänzen
        objekteEnde = CAD.LetztesElement()
        ' CAD.ZoomVorher runs only if Ansicht3dKorrektur returned True at the start.
        If AnsichtOben = True Then CAD.ZoomVorher()
        objekteEnde = CAD.LetztesElement()
        ' An exception while inserting is caught and discarded, so the restore calls below still
        ' run.
        Try
            ' The registry setting aB picks the insertion mode. A value other than 0, 1 or 2
            ' inserts nothing, but the drawn entities are still left in place.
            Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                Case 0
                    ' Mode 0 passes the range from objekteAnfang to objekteEnde to InsertMR with
                    ' Winkel and the tag texts unchanged.
                    CAD.InsertMR(objekteAnfang, objekteEnde, "ZENDERO_MUTTERN_", Winkel, Artikelnummer, Schreibname, False, -1)

                Case 1
                    ' Mode 1 first calls Layer.NullSetzen. It then gives the range a half-turn
                    ' about X through H, so (x, y, z) becomes (x, −y, −z): a point at (3, 8, 0)
                    ' ends at (3, −8, 0). After that the range is inserted.
                    Layer.NullSetzen()
                    CAD.Rotate(objekteAnfang, objekteEnde, H, "X"c, Math.PI)
                    CAD.InsertMR(objekteAnfang, objekteEnde, "ZENDERO_MUTTERN_", Winkel, Artikelnummer, Schreibname, False, -1)
                    ' After insertion the entity at index LetztesElement − 1 of CAD.Bereich is
                    ' tagged with the same article number and name.
                    objekt = CAD.Bereich.Item(CAD.LetztesElement - 1)
                    CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)
                Case 2
                    ' Mode 2 runs the same steps as mode 1.
                    Layer.NullSetzen()
                    CAD.Rotate(objekteAnfang, objekteEnde, H, "X"c, Math.PI)
                    CAD.InsertMR(objekteAnfang, objekteEnde, "ZENDERO_MUTTERN_", Winkel, Artikelnummer, Schreibname, False, -1)
                    objekt = CAD.Bereich.Item(CAD.LetztesElement - 1)
                    CAD.OBVAZA_TeileNrSchreiben(objekt, Artikelnummer, Schreibname, 0, 0, 0)

            End Select
        Catch ex As Exception

        End Try

        '***************************************************************************************
        ' Ende - Aufruf
        CAD.ZurückEnde()
        ' Together with CAD.ZurückEnde just before, these undo the setup calls from the start in
        ' the same order as the paper-space early exits.
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        Fu.FensterEinAus(Me, True)
        '***************************************************************************************
    End Sub
#End Region

End Class
