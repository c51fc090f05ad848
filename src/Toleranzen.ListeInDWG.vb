' Fills and renders the tolerance list and table of a Windows form.
' ListenToleranzenInListeSchreiben appends one row to grid L3 per entry, with columns 2 and 3
' holding either deviations or limit sizes depending on the registry value LW. ListeInDWG reads
' those rows back with the same LW and draws them as a bordered three-column table into the
' drawing. TabellelErstellen fills grid L2 with the deviations of one tolerance letter over all
' nominal ranges and grades supplied by ListenToleranzen. HilfeStarten opens a help page for the
' current mode, and mouse moves over the main controls pass the form to Fu.FormVordergrund.
Imports PellaTra.Definitionen
Imports PellaTra.Sprache

Partial Friend Class Toleranzen
    Inherits System.Windows.Forms.Form

    '===========================================================================================
    Private Sub ListenToleranzenInListeSchreiben(ByVal Nennmaß As String, ByVal ToleranzBuchtaben As String, ByVal Qualität As String)
    '===========================================================================================

        Dim Toleranz As Toleranz
        ' Row index returned by Rows.Add; every branch below appends exactly one row.
        Dim L3Z As Short
        ' The sign cases take Qualität as a numeric deviation typed in directly; any other text is
        ' treated as a fit letter and resolved through ListenToleranzen. Column 1 keeps the raw
        ' Qualität for the sign cases but letter plus grade in the Else branch.
        Select Case ToleranzBuchtaben

            Case "+"

                L3Z = L3.Rows.Add
                L3.Rows(L3Z).Cells(0).Value = CSng(Nennmaß)
                L3.Rows(L3Z).Cells(1).Value = Qualität
                ' LW 0 stores deviations in columns 2 and 3, LW 1 stores largest and smallest
                ' size; any other value leaves both cells empty. Example for LW 1: Nennmaß 20 and
                ' Qualität 0.1 give 20.1 and 20.
                Select Case Reg.Lesen(Key, "LW")
                    Case 0
                        L3.Rows(L3Z).Cells(2).Value = CSng(Qualität)
                        L3.Rows(L3Z).Cells(3).Value = 0

                    Case 1
                        L3.Rows(L3Z).Cells(2).Value = CSng(Nennmaß) + CSng(Qualität)
                        L3.Rows(L3Z).Cells(3).Value = CSng(Nennmaß)
                End Select

            Case "-"

                L3Z = L3.Rows.Add
                L3.Rows(L3Z).Cells(0).Value = CSng(Nennmaß)
                L3.Rows(L3Z).Cells(1).Value = Qualität
                ' The deviation is added as entered, so its sign must come with Qualität: Nennmaß
                ' 20 and Qualität -0.2 give 0 and -0.2 under LW 0, and 20 and 19.8 under LW 1.
                Select Case Reg.Lesen(Key, "LW")
                    Case 0
                        L3.Rows(L3Z).Cells(2).Value = 0
                        L3.Rows(L3Z).Cells(3).Value = CSng(Qualität)

                    Case 1
                        L3.Rows(L3Z).Cells(2).Value = CSng(Nennmaß)
                        L3.Rows(L3Z).Cells(3).Value = CSng(Nennmaß) + CSng(Qualität)
                End Select

            Case "±"

                L3Z = L3.Rows.Add
                L3.Rows(L3Z).Cells(0).Value = CSng(Nennmaß)
                L3.Rows(L3Z).Cells(1).Value = Qualität
                Select Case Reg.Lesen(Key, "LW")
                    Case 0
                        ' Both cells get the same magnitude with opposite signs. Replace removes a
                        ' ± anywhere, while Substring(1) in the LW 1 branch drops the first
                        ' character, so Qualität must start with the sign there. Example: Nennmaß
                        ' 20 and ±0.05 give 0.05 and -0.05, or 20.05 and 19.95.
                        L3.Rows(L3Z).Cells(2).Value = CSng(Qualität.Replace("±", ""))
                        L3.Rows(L3Z).Cells(3).Value = -CSng(Qualität.Replace("±", ""))

                    Case 1
                        L3.Rows(L3Z).Cells(2).Value = CSng(Nennmaß) + CSng(Qualität.Substring(1))
                        L3.Rows(L3Z).Cells(3).Value = CSng(Nennmaß) - CSng(Qualität.Substring(1))
                End Select

            Case Else

                Toleranz = ListenToleranzen(Nennmaß, ToleranzBuchtaben, Qualität)
                ' A failed lookup still adds the row so the entry stays in the list, with "-" in
                ' place of both numbers.
                If Toleranz.Fehler Then
                    L3Z = L3.Rows.Add
                    L3.Rows(L3Z).Cells(0).Value = Toleranz.Nennmaß
                    L3.Rows(L3Z).Cells(1).Value = Toleranz.ToleranzBuchtaben & Toleranz.Qualität
                    L3.Rows(L3Z).Cells(2).Value = "-"
                    L3.Rows(L3Z).Cells(3).Value = "-"

                Else
                    L3Z = L3.Rows.Add
                    L3.Rows(L3Z).Cells(0).Value = Toleranz.Nennmaß
                    L3.Rows(L3Z).Cells(1).Value = Toleranz.ToleranzBuchtaben & Toleranz.Qualität
                    Select Case Reg.Lesen(Key, "LW")
                        Case 0
                            L3.Rows(L3Z).Cells(2).Value = Toleranz.OberesAbmaß
                            L3.Rows(L3Z).Cells(3).Value = Toleranz.UnteresAbmaß

                        Case 1
                            L3.Rows(L3Z).Cells(2).Value = Toleranz.Größtmaß
                            L3.Rows(L3Z).Cells(3).Value = Toleranz.Kleinstmaß
                    End Select
                End If

        End Select   ' Select Case ToleranzBuchtaben

    End Sub

    '===========================================================================================
    Private Sub ListeInDWG()
    '===========================================================================================
    ' Zeichnet die Toleranzen in die Zeichnung 

        Dim BB1 As Object
        Dim BB2 As Object
        Dim I As Short
        Dim NTab(,) As Double        ' für die Maßlinien, relativ
        Dim STx As Object
        Dim C As Short
        Dim MaxB1 As Single
        Dim MaxB2 As Single
        Dim MaxB3 As Single
        Dim Anz As Short
        Dim LW As Short
        Dim ZW As Single
        Dim ZW2 As Single
        Dim ZW3 As Single
        Dim LNK As String
        Dim TL As String
        Dim TU As String
        Dim EZA As Integer
        Dim EZE As Integer
        Dim Gesichert As Boolean = False

        ' NTab holds table corners and text points as rows of x, y, z relative to the origin in
        ' row 0; rows 0 to 10 are used.
        ReDim NTab(12, 3)

        STx = Nothing

        Try

            ' Nothing is drawn unless Start succeeds; the form is hidden while drawing and shown
            ' again only at the end of the normal path.
            If Start(False, True) Then

                FensterEinAus(Me, False)

                BksSichernWsetzen()
                AltParameterSichern()
                ' Set only after both saves, so the Catch block restores settings only when they
                ' were actually saved.
                Gesichert = True
                Setzen(6)

                ' SHW is the text height and sets every spacing: one row pitch is ZW2 + ZW + ZW2 =
                ' 2·ZW, e.g. 7 for height 3.5, and each text baseline lies 1.5·ZW below its row's
                ' top line.
                ZW = Reg.Lesen(Key, "SHW")
                LW = Reg.Lesen(Key, "LW")
                LNK = Reg.Lesen(Key, "LNK")

                Anz = L3.Rows.Count
                ZW2 = ZW / 2
                ZW3 = ZW + ZW2

                ' Only these five heights pick a colour from RegLesen; any other height leaves C
                ' at 0.
                Select Case ZW
                    Case 2.5 : C = CInt(RegLesen(11).AKFarbe)
                    Case 3.5 : C = CInt(RegLesen(12).AKFarbe)
                    Case 5 : C = CInt(RegLesen(13).AKFarbe)
                    Case 7 : C = CInt(RegLesen(14).AKFarbe)
                    Case 10 : C = CInt(RegLesen(15).AKFarbe)
                End Select


                ' EZA and EZE bracket the entities created here, so everything drawn between the
                ' two calls goes to InsertMR together.
                EZA = LetztesElement()

                NTab(0, 0) = 0 : NTab(0, 1) = 0 : NTab(0, 2) = 0
                ' Row 1 is the insertion point for column 1 text: ZW2 in from the left edge and
                ' ZW2 + ZW below the top.
                NTab(1, 0) = NTab(0, 0) + ZW2 : NTab(1, 1) = NTab(0, 1) - ZW2 - ZW : NTab(1, 2) = NTab(0, 2)
                ' Runs Anz + 1 times: the underlined header (%%u is the text underline code), then
                ' one line per L3 row. The widest bounding box becomes the column width.
                For I = 0 To Anz
                    If I = 0 Then
                        STx = AddText(NTab, 1, "%%u" & Tol(11), ZW, "L")
                        FarbeÄndern(Nothing, STx, C)

                    Else
                        STx = AddText(NTab, 1, L3.Rows(I - 1).Cells(0).Value.ToString & " " & L3.Rows(I - 1).Cells(1).Value.ToString, ZW, "L")
                        FarbeÄndern(Nothing, STx, C)

                    End If
                    BB1 = Nothing
                    BB2 = Nothing
                    STx.GetBoundingBox(BB1, BB2)
                    MaxB1 = Math.Max(MaxB1, (BB2(0) - BB1(0)))
                    NTab(1, 1) = NTab(1, 1) - ZW2 - ZW - ZW2

                Next
                ' The first separator sits ZW2 past the widest entry, giving the same margin on
                ' both sides of the column; columns 2 and 3 repeat this pattern.
                NTab(2, 0) = NTab(0, 0) + ZW2 + MaxB1 + ZW2
                NTab(2, 1) = NTab(0, 1)
                NTab(2, 2) = NTab(0, 2)
                NTab(3, 0) = NTab(2, 0) + ZW2
                NTab(3, 1) = NTab(2, 1) - ZW2 - ZW
                NTab(3, 2) = NTab(2, 2)
                For I = 0 To Anz
                    If I = 0 Then
                        ' Headers follow LW as in ListenToleranzenInListeSchreiben: deviation
                        ' titles for 0, limit-size titles for 1.
                        Select Case LW
                            Case 0
                                STx = AddText(NTab, 3, "%%u" & Tol(12), ZW, "L")
                                FarbeÄndern(Nothing, STx, C)

                            Case 1
                                STx = AddText(NTab, 3, "%%u" & Tol(14), ZW, "L")
                                FarbeÄndern(Nothing, STx, C)

                        End Select

                    Else
                        ' LNK is a .NET numeric format read from the registry; text cells such as
                        ' the "-" placeholders pass through unchanged. Non-negative values get a
                        ' leading space so their digits line up with those of negative values.
                        TL = String.Format("{0:" & LNK & "}", L3.Rows(I - 1).Cells(2).Value)
                        Select Case TL.Substring(0, 1)
                            Case "-"
                            Case Else
                                TL = " " & TL
                        End Select
                        STx = AddText(NTab, 3, TL, ZW, "L")
                        FarbeÄndern(Nothing, STx, C)

                    End If
                    BB1 = Nothing
                    BB2 = Nothing
                    STx.GetBoundingBox(BB1, BB2)
                    MaxB2 = Math.Max(MaxB2, (BB2(0) - BB1(0)))
                    NTab(3, 1) = NTab(3, 1) - ZW2 - ZW - ZW2

                Next
                NTab(4, 0) = NTab(2, 0) + ZW2 + MaxB2 + ZW2
                NTab(4, 1) = NTab(2, 1)
                NTab(4, 2) = NTab(2, 2)
                NTab(5, 0) = NTab(4, 0) + ZW2
                NTab(5, 1) = NTab(4, 1) - ZW2 - ZW
                NTab(5, 2) = NTab(4, 2)
                For I = 0 To Anz
                    If I = 0 Then
                        Select Case LW
                            Case 0
                                STx = AddText(NTab, 5, "%%u" & Tol(13), ZW, "L")
                                FarbeÄndern(Nothing, STx, C)

                            Case 1
                                STx = AddText(NTab, 5, "%%u" & Tol(15), ZW, "L")
                                FarbeÄndern(Nothing, STx, C)

                        End Select

                    Else
                        ' Same formatting as column 2, applied to the lower value in cell 3.
                        TU = String.Format("{0:" & LNK & "}", L3.Rows(I - 1).Cells(3).Value)
                        Select Case TU.Substring(0, 1)
                            Case "-"
                            Case Else
                                TU = " " & TU
                        End Select
                        STx = AddText(NTab, 5, TU, ZW, "L")
                        FarbeÄndern(Nothing, STx, C)

                    End If
                    BB1 = Nothing
                    BB2 = Nothing
                    STx.GetBoundingBox(BB1, BB2)
                    MaxB3 = Math.Max(MaxB3, (BB2(0) - BB1(0)))
                    NTab(5, 1) = NTab(5, 1) - ZW2 - ZW - ZW2

                Next
                ' Rows 6 to 10 close the frame: 6 and 7 are the top and bottom of the right edge,
                ' and 8, 9 and 10 are the bottom ends under the two separators and the left edge.
                ' The table height is (Anz + 1) row pitches.
                NTab(6, 0) = NTab(4, 0) + ZW2 + MaxB3 + ZW2
                NTab(6, 1) = NTab(4, 1)
                NTab(6, 2) = NTab(4, 2)
                NTab(7, 0) = NTab(6, 0)
                NTab(7, 1) = NTab(6, 1) - (ZW2 + ZW + ZW2) * (Anz + 1)
                NTab(7, 2) = NTab(6, 2)
                NTab(8, 0) = NTab(4, 0)
                NTab(8, 1) = NTab(7, 1)
                NTab(8, 2) = NTab(4, 2)
                NTab(9, 0) = NTab(2, 0)
                NTab(9, 1) = NTab(7, 1)
                NTab(9, 2) = NTab(2, 2)
                NTab(10, 0) = NTab(0, 0)
                NTab(10, 1) = NTab(7, 1)
                NTab(10, 2) = NTab(0, 2)


                ' Outline first, then the two vertical separators from top to bottom.
                AddLine(NTab, 0, 6, 0, 0)
                AddLine(NTab, 6, 7, 0, 0)
                AddLine(NTab, 7, 10, 0, 0)
                AddLine(NTab, 10, 0, 0, 0)
                AddLine(NTab, 2, 9, 0, 0)
                AddLine(NTab, 4, 8, 0, 0)
                ' Draws Anz + 2 horizontal lines at 0, 1, … Anz + 1 row pitches down, which covers
                ' the top and bottom edges again. Rows 0 and 6 of NTab are moved downward and not
                ' reset.
                For I = 0 To Anz + 1
                    AddLine(NTab, 0, 6, 0, 0)
                    NTab(0, 1) = NTab(0, 1) - ZW2 - ZW - ZW2
                    NTab(6, 1) = NTab(0, 1)

                Next


                EZE = LetztesElement()

                TL = "A"

                ' Everything created since EZA is passed to InsertMR with the prefix ZENDERO_TOL_.
                InsertMR(EZA, EZE, "ZENDERO_TOL_", -1, "", "", False, 1)

                AltParameterSetzen()
                BksSetzen()

                FensterEinAus(Me, True)

            End If


        Catch ex As Exception

            ' The form is made visible directly here rather than through FensterEinAus.
            If Gesichert Then
                AltParameterSetzen()
                BksSetzen()
            End If
            Me.Visible = True
            MsgBox(ex.Message)

        End Try

    End Sub

    '===========================================================================================
    Private Sub TabellelErstellen()
    '===========================================================================================

        Dim I As Short = 0
        Dim K As Short = 0
        Dim Toleranz As Toleranz
        Dim W0 As Array
        Dim W1 As Array
        Dim W2 As Array
        Dim SpZ As Short

        Dim TolBuchst As String = L1.Text.Trim(" ")

        ' Nominal size 10 and grade 6 only serve to obtain Toleranz.Liste, whose layout drives the
        ' grid. Its sections are split by ♪: section 0 holds the nominal range limits separated by
        ' |, and each later section starts with a grade.
        Toleranz = ListenToleranzen("10", TolBuchst, "6")


        W0 = Toleranz.Liste.Split("♪")

        W1 = W0(0).split("|")

        ' Columns are rebuilt on each call because their count follows the grades in Liste.
        L2.Rows.Clear()
        L2.Columns.Clear()

        SpZ = L2.Columns.Add("SP1", "")
        ' The frozen first column holds row labels; one column per grade follows, with the first
        ' header padded wider.
        L2.Columns(SpZ).Frozen = True

        For I = 1 To W0.Length - 1

            W2 = W0(I).ToString.Split("|")
            If I = 1 Then
                SpZ = L2.Columns.Add(W2(0), W2(0).ToString.padleft(7))

            Else
                SpZ = L2.Columns.Add(W2(0), W2(0).ToString.padleft(4))

            End If

        Next

        ' Each nominal range gets three rows: a 1-pixel silver separator, a row labelled with the
        ' lower limit that takes upper deviations, and a row labelled with the upper limit that
        ' takes lower deviations. The first range starts at 1 and later ones at the previous
        ' limit, e.g. limits 3|6 give 1–3 and 3–6.
        For I = 0 To W1.Length - 1

            SpZ = L2.Rows.Add
            L2.Rows(SpZ).Height = 1
            L2.Rows(SpZ).DefaultCellStyle.BackColor = Color.Silver

            SpZ = L2.Rows.Add
            If I = 0 Then
                L2.Rows(SpZ).Cells(0).Value = Tol(39).PadRight(5, " "c) _
                 & "1".PadLeft(4, " "c)

            Else
                L2.Rows(SpZ).Cells(0).Value = Tol(40).PadRight(5, " "c) _
                            & W1(I - 1).ToString.PadLeft(4, " "c)

            End If

            SpZ = L2.Rows.Add
            L2.Rows(SpZ).Height = 12
            L2.Rows(SpZ).Cells(0).Value = Tol(41).PadRight(5, " "c) _
                                          & W1(I).ToString.PadLeft(4, " "c)


            For K = 1 To W0.Length - 1

                W2 = W0(K).ToString.Split("|")
                ' SpZ points at the upper-limit row, so SpZ - 1 is the row above it in the same
                ' group.
                Toleranz = ListenToleranzen(W1(I).ToString.Trim, TolBuchst, W2(0).ToString.Trim)

                ' A grade the lookup rejects shows a line in place of the pair.
                If Toleranz.Fehler Then
                    L2.Rows(SpZ - 1).Cells(K).Value = "───"
                    L2.Rows(SpZ).Cells(K).Value = ""


                Else
                    ' Deviations are scaled by 1000, so 0.025 shows as 25.
                    L2.Rows(SpZ - 1).Cells(K).Value = Toleranz.OberesAbmaß * 1000
                    L2.Rows(SpZ).Cells(K).Value = Toleranz.UnteresAbmaß * 1000

                End If

            Next

        Next

        ' W0.Length covers the label column plus one column per grade. Sorting is switched off
        ' because it would break the three-row groups.
        For I = 0 To W0.Length - 1

            L2.Columns(I).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            L2.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable

        Next

    End Sub

    '===========================================================================================
    Private Sub HilfeStarten()
    '===========================================================================================

        If mnuTsErw.Checked Then
            HilfeDateiStart("toleranzen.htm")

        Else
            ' Without the extended option, the registry value Wahl picks the page; values outside
            ' 1 to 8 open nothing.
            Select Case Reg.Lesen(Key, "Wahl")
                Case 1
                    HilfeDateiStart("toleranz_oben-unten.html")

                Case 2
                    HilfeDateiStart("toleranz_nur_oben.html")

                Case 3
                    HilfeDateiStart("toleranz_nur_mitte.html")

                Case 4
                    HilfeDateiStart("toleranz_nur_unten.html")

                Case 5
                    HilfeDateiStart("toleranz_entfernen.html")

                Case 6
                    HilfeDateiStart("toleranz-browser.html")

                Case 7
                    HilfeDateiStart("toleranz-liste.html")

                Case 8
                    HilfeDateiStart("toleranz-tabelle.html")

            End Select
        End If

    End Sub

    '===========================================================================================
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Browser.MouseMove, Anzeige.MouseMove, L3.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove,
        SC1.MouseMove, Eingabe.MouseMove, Wahl.MouseMove, L2.MouseMove, Panel5.MouseMove
    '===========================================================================================

        Fu.FormVordergrund(Me)

    End Sub

End Class
