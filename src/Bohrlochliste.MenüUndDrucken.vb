Imports PellaTra.CAx
Imports Constales = PellaTra
Imports System.IO

Partial Public Class Bohrlochliste
    Inherits System.Windows.Forms.Form

    'Form Status merker

    'CncStrings

    Private Sub mnuTsStartpunkt_Click(sender As Object, e As EventArgs) Handles mnuTsStartpunkt.Click
        Dim PfadApp As String = Reg.Lesen("Pfad", "App")
        ' Row 0 holds the old insertion point and row 1 the picked point, as passed to MoveObjekt.
        Dim InsPosIst(1, 3) As Double
        Dim IbObj, Fpkt As Object
        Fpkt = Nothing

        ' A failed CAD.Start returns before the window is disabled, so there is nothing to
        ' restore.
        If CAD.Start(True, True) = False Then Exit Sub
        Try
            FensterEinAus(Me, False)    'Programm deaktivieren
            CAD.ZurückAnfang()   'bksDb recordset aufsetzen
            CAD.StatusAnzeige(Sp.BL(54), False) 'Ändere Bohrposition(en)
            CAD.BksSichernWsetzen()
            IbObj = BlockSuchen("ZENDERO_CncStartPunkt") 'Startpunkt suchen
            ' Without an existing start point block, one is inserted at the origin on layer 6, so
            ' there is always a block to move.
            If IbObj Is Nothing Then  'wenn noch nicht vorhanden
                InsPosIst(0, 0) = 0 : InsPosIst(0, 1) = 0 : InsPosIst(0, 2) = 0
                Layer.Setzen(6) 'CncStartPunkt
                IbObj = CAD.AddInsert(PfadApp & "ZENDERO_CncStartPunkt.DWG", InsPosIst, 1, 1, 1, 0)
            End If

            ' The current insertion point is the base of the pick. Nothing means no point was
            ' given, and the block stays put.
            Fpkt = CAD.GetPoint(IbObj.InsertionPoint, Sp.Eingabe(3)) 'AlterPunkt ermitteln
            If Fpkt IsNot Nothing Then
                InsPosIst(0, 0) = IbObj.InsertionPoint(0)   'alt
                InsPosIst(0, 1) = IbObj.InsertionPoint(1)
                InsPosIst(0, 2) = IbObj.InsertionPoint(2)
                InsPosIst(1, 0) = Fpkt(0)   'neu
                InsPosIst(1, 1) = Fpkt(1)
                InsPosIst(1, 2) = Fpkt(2)
                CAD.MoveObjekt(IbObj, InsPosIst, 0, 1)
            End If
        Catch Fel As Exception
            MsgBox(Fel.Message)
        End Try
        ' These run after the Try whether or not it failed, so the window is enabled again and the
        ' coordinate system reset in every case past CAD.Start.
        CAD.StatusAnzeige("", False)
        CAD.BksSetzen()
        CAD.ZurückEnde()
        FensterEinAus(Me, True)    'Programm wieder aktivieren

    End Sub

    Private Sub mnuTsNachUnten_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) Handles mnuTsNachUnten.Click
        Dim ZeilenIndex As Int16
        Dim ReihenOZeile As DataGridViewRow

        ' Stopping and restarting the timer on each click delays the redraw until the clicks
        ' pause, so several moves draw only once. With no selection, the early exit leaves the
        ' timer stopped.
        TimerObenUnten.Stop()
        If L.SelectedRows.Count = 0 Then Exit Sub
        ReihenOZeile = L.SelectedRows(0)    'Zeile markieren
        ' CType to Int16 throws for row indices above 32767.
        ZeilenIndex = CType(ReihenOZeile.Index, Int16)

        If ZeilenIndex < L.Rows.Count - 1 Then
            ' After Remove the rows below shift up, so inserting at ZeilenIndex + 1 puts the row
            ' one place lower. For example, row 2 of 5 ends at index 3. The last row stays where
            ' it is.
            L.Rows.Remove(ReihenOZeile)
            L.Rows.Insert(ZeilenIndex + 1, ReihenOZeile)  '1 Position von unten
            L.Rows(ZeilenIndex + 1).Selected = True   'markieren
        End If

        TimerObenUnten.Start()
    End Sub   'Ende von mnuBmkäLNachUntenClick()

    Private Sub mnuTsNachOben_Click(ByVal sender As System.Object,      'Zeile eine Zeile nach OBEN
                              ByVal e As System.EventArgs) Handles mnuTsNachOben.Click
        Dim ZeilenIndex As Int16
        Dim ReihenOZeile As DataGridViewRow

        TimerObenUnten.Stop()
        If L.SelectedRows.Count = 0 Then Exit Sub
        ReihenOZeile = L.SelectedRows(0)    'Zeile markieren
        ZeilenIndex = CType(ReihenOZeile.Index, Int16)

        If ZeilenIndex > 0 Then
            ' Inserting at ZeilenIndex - 1 after Remove moves the row up one place. Row 0 stays.
            L.Rows.Remove(ReihenOZeile)
            L.Rows.Insert(ZeilenIndex - 1, ReihenOZeile)
            L.Rows(ZeilenIndex - 1).Selected = True
        End If

        TimerObenUnten.Start()
    End Sub   'Ende von mnuBmkàFNachObenClick()

    Private Sub mnuTsLöschen_Click(ByVal sender As System.Object,       'markierte Zeile Löschen
                                   ByVal e As System.EventArgs) Handles mnuTsLöschen.Click
        Dim ZeilenIndex As Int16
        Dim ReihenOZeile As DataGridViewRow

        TimerObenUnten.Stop()
        If L.SelectedRows.Count = 0 Then Exit Sub
        ReihenOZeile = L.SelectedRows(0)    'Zeile markieren
        ZeilenIndex = CType(ReihenOZeile.Index, Int16)    'index auf zeile

        ' After Remove the same index holds the next row. If the last row was removed, that index
        ' is out of range and the catch selects the new last row. An emptied grid leaves nothing
        ' selected.
        L.Rows.Remove(ReihenOZeile)
        Try
            L.Rows(ZeilenIndex).Selected = True    'markieren
        Catch ex As Exception
            If (ZeilenIndex <> 0) Then L.Rows(ZeilenIndex - 1).Selected = True    'markieren
        End Try

        TimerObenUnten.Start()

    End Sub

    Private Sub mnuTsAkNurEinst_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) Handles mnuTsAkNurEinst.Click
        BohrlochTextLinienZeichnen()
    End Sub

    Private Sub TimerObenUnten_Tick(sender As Object, e As EventArgs) Handles TimerObenUnten.Tick
        TimerObenUnten.Stop()
        BohrlochTextLinienZeichnen()
    End Sub   'Ende von TimerObenUntent_Tick()

    Private Sub mnuTsOK_Click(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) Handles mnuTsOK.Click

        ' Only tab 0 (list) and tab 1 (CNC program) write anything.
        Select Case Tab.SelectedIndex
            Case 0
                ListenDatenInDwgSchreiben()
            Case 1
                CNCDatenInDwgSchreiben()
        End Select
    End Sub

    Private Sub ListenDatenInDwgSchreiben()
        Dim Zl, Sp As Int16
        Dim Schrifthöhe As Single = 3.5    '5 mm
        Dim Frei As Single = 2            'Freiabstand 4 mm
        Dim Massstab As Double
        Dim sTekst As String
        Dim SpaAnf, SpaEnd, ErstesElement As Int16   'letztes element in dwg + 1
        Dim MaxBreite As Double
        Dim dimX1, dimX2 As Object
        Dim InPos(1, 3), VPos(2), ZPos(2), NPos(0, 2) As Double  'x,y,z
        Dim Ausrichtung As String = "R"    'Schrift Lnks nach Rechts Links "L" Linksbündig Rechts "R" rechtsbd.
        Dim TxtObj, NAuswahl As Object

        If CAD.Start(False, True) = False Then Exit Sub
        FensterEinAus(Me, False)     'Programm deaktivieren
        CAD.StatusAnzeige(Constales.Sp.BL(0), False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()

        ' Registry value LOB under Key holds one "|"-separated entry per column, and an entry
        ' equal to 1 means the column is drawn. The loop reads eleven entries and eleven grid
        ' columns.
        Dim Spaltenbreiten As System.Array = Reg.Lesen(Key, "LOB").ToString.Split("|")
        Massstab = MassstabSkalierungAsDouble(0)
        ' Höhe z.B. etwas kleiner als Bugbreite der cpl.Spaltenbreiten alter Wert
        If (Schrifthöhe >= 10) Then                         '8   ->8   soll 7,5
            Layer.Setzen(15)
        ElseIf (Schrifthöhe >= 7) Then                      '6   ->7   soll 5,5 und 6
            Layer.Setzen(14)
        ElseIf (Schrifthöhe >= 5) Then                      '4   ->4,5 soll 3,5
            Layer.Setzen(13)
        ElseIf (Schrifthöhe >= 3.5) Then                    '2.5 ->3   soll 2,5
            Layer.Setzen(12)
        ElseIf (Schrifthöhe >= 2.5) Then                    '1.8 ->2
            Layer.Setzen(11)
        ElseIf (Schrifthöhe < 2.5) Then                     '1.25->unter 2  soll 1,8
            Layer.Setzen(10)
        End If   'abrunden
        ' Only the text height is scaled. Frei stays 2, so at scale 2 a row steps 7 + 2 + 2 = 11.
        Schrifthöhe *= Massstab  'Skalierung oben / unten links / rechts ,5 mm

        InPos(0, 0) = -Schrifthöhe               'Ins Startpunkt
        ErstesElement = CAD.LetztesElement()

        For Sp = 0 To 10    'Spalten
            MaxBreite = 0
            InPos(0, 1) = 0 'alle Zeilen in Spalte gleiche hz position
            ' Hidden columns leave no gap, because InPos(0, 0) advances only for drawn columns.
            If (Spaltenbreiten(Sp) = 1) Then    ' Sichtbare Spalten
                SpaAnf = CAD.LetztesElement()

                '////////////////////////Anfang Überschriften-Text erzeugen////////////////////////////////////
                TxtObj = CAD.AddText(InPos, 0, L.Columns(Sp).HeaderText, Schrifthöhe, Ausrichtung)
                dimX1 = Nothing : dimX2 = Nothing
                TxtObj.getboundingbox(dimX1, dimX2)  'damit breite einer column gefunden wird
                MaxBreite = Math.Max(MaxBreite, Math.Abs(dimX1(0) - dimX2(0)))  'breiteten aller Daten vergleichen _ maxBreite = längster text
                ' At scale 1 each row steps down 3.5 + 2 + 2 = 7.5.
                InPos(0, 1) = InPos(0, 1) - Schrifthöhe - Frei - Frei  '.5+2+2 prog
                '////////////////////////Ende Überschrift-Text erzeugen////////////////////////////////////////

                For Zl = 0 To L.RowCount - 1 'Tabellen-Inhalte einholen
                    sTekst = CType(L.Rows(Zl).Cells(Sp).Value, String)
                    ' A blank cell still gets a text object, so the bounding box read next belongs
                    ' to this cell.
                    If (sTekst = "") Then sTekst = " " 'bei LehrzeiBohrungl löschen
                    TxtObj = CAD.AddText(InPos, 0, sTekst, Schrifthöhe, Ausrichtung)   'Text erzeugen
                    dimX1 = Nothing : dimX2 = Nothing
                    TxtObj.getboundingbox(dimX1, dimX2)
                    MaxBreite = Math.Max(MaxBreite, Math.Abs(dimX1(0) - dimX2(0)))
                    InPos(0, 1) = InPos(0, 1) - Schrifthöhe - Frei - Frei    'y absenken neue zeile
                Next Zl     'Rows in Tabelle

                SpaEnd = CAD.LetztesElement()

                VPos(0) = InPos(0, 0)   'Von
                ' Column width is the widest text plus Frei on each side. The column just drawn is
                ' moved right by that amount, and the next column starts at the new x.
                InPos(0, 0) = InPos(0, 0) + Frei + MaxBreite + Frei
                ZPos(0) = InPos(0, 0)   'Zu       neue Sp.

                ' SpaAnf was taken before the header text, so the range covers the header and
                ' every cell of this column.
                NAuswahl = CAD.AuswahlSatzErstellen(SpaAnf, SpaEnd)   'Markieren aktuelle spalte
                CAD.Move(NAuswahl, VPos, ZPos)    'verschieben nach rechts

                MaxBreite = 0
            End If
        Next Sp        'Spalten

        ' InPos(1, 0) is never set, so the line runs from x 0 to the right end reached after the
        ' last column, half a Frei below the headers.
        InPos(0, 1) = -Frei / 2 : InPos(1, 1) = -Frei / 2  'linie unter Überschrift
        CAD.AddLine(InPos, 0, 1, 0, 0)  'Linie unter Überschrift berechnen
        SpaAnf = CAD.LetztesElement()    'letzte objekt gezeichnet
        ' The range from ErstesElement to the line just drawn holds everything this call added.
        CAD.InsertMR(ErstesElement, SpaAnf, "ZENDERO_BLL_", -1, "", "", False, 1)  '.dwg.

        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.StatusAnzeige("", False)
        FensterEinAus(Me, True)    'Programm wieder aktivieren
        Visible = True              'weil aus auf false gesetzt wurde
    End Sub

    Private Sub CNCDatenInDwgSchreiben()
        Dim Schrifthöhe As Single = 3.5    '5 mm 2.5mm nicht lesbar
        Dim Massstab As Double
        Dim Stext As String = CNC.Text
        Dim SpA As Int16    'letztes element in dwg + 1
        Dim SsA As Int16
        Dim InPos(1, 3) As Double  'x,y,z

        If CAD.Start(False, True) = False Then Exit Sub
        FensterEinAus(Me, False)     'Programm deaktivieren
        CAD.StatusAnzeige(Sp.BL(0), False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()

        Massstab = MassstabSkalierungAsDouble(0)

        If (Schrifthöhe >= 10) Then                         '8   ->8   soll 7,5
            Layer.Setzen(15)
        ElseIf (Schrifthöhe >= 7) Then                      '6   ->7   soll 5,5 und 6
            Layer.Setzen(14)
        ElseIf (Schrifthöhe >= 5) Then                      '4   ->4,5 soll 3,5
            Layer.Setzen(13)
        ElseIf (Schrifthöhe >= 3.5) Then                    '2.5 ->3   soll 2,5
            Layer.Setzen(12)
        ElseIf (Schrifthöhe >= 2.5) Then                    '1.8 ->2
            Layer.Setzen(11)
        ElseIf (Schrifthöhe < 2.5) Then                     '1.25->unter 2  soll 1,8
            Layer.Setzen(10)
        End If   'abrunden
        Schrifthöhe *= Massstab  'Skalierung oben / unten links / rechts ,5 mm

        SpA = CAD.LetztesElement()
        ' The whole CNC text is added as one multiline text, 300 units wide and left aligned.
        CAD.AddMText(InPos, 0, Stext, 300, Schrifthöhe, -1, "L")   'Text erzeugen
        SsA = CAD.LetztesElement()

        CAD.InsertMR(SpA, SsA, "ZENDERO_BLL_", -1, "", "", False, 1)  'stell Linie eins tiefer
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.StatusAnzeige("", False)
        FensterEinAus(Me, True)    'Programm wieder aktivieren
        Visible = True              'weil aus auf false gesetzt wurde
    End Sub

    Private Sub mnuTsDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsDrucken.Click

        PrintDocument1.DocumentName = Sp.BL(0)        'Überchrift
        PrintPreviewDialog1.Document = PrintDocument1   'daten senden
        PrintDocument1.DefaultPageSettings.Landscape = True    'Querformat
        PrintPreviewDialog1.Width = 1200    'breite und Höhe bei Windows7
        PrintPreviewDialog1.Height = 800
        PrintPreviewDialog1.ShowIcon = False
        PrintPreviewDialog1.ShowDialog()
    End Sub ' print 

    ''' <summary>
    ''' Preview resets both counters, so the page texts are rebuilt. Printing to the printer resets
    ''' only the page index, so after a preview it reuses the pages built for the preview, including
    ''' that preview's date and time. Printing to file resets nothing.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        Select Case e.PrintAction
            Case System.Drawing.Printing.PrintAction.PrintToFile ' Document is being printed to a file.
            Case System.Drawing.Printing.PrintAction.PrintToPreview ' Document is being previewed.
                DruckAKseiten = 0
                DruckGesSeiten = 0
            Case System.Drawing.Printing.PrintAction.PrintToPrinter ' Document is being printed to a real printer.
                DruckAKseiten = 0
        End Select
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim SchreibFormat As New Drawing.StringFormat                     'normales Schriftformat von Windows
        SchreibFormat.Alignment = Drawing.StringAlignment.Near         'Ausrichtung linkß
        Dim SchriftArt As New Font("Lucida Console", 10)                'Schriftart = Lucida Console  Größe 10
        Dim SchriftFarbe As New SolidBrush(Color.Black)                   'Schriftfarbe Schwarz
        Dim DruckZeiZee As Int16                'aktuell zu druckten Zeichen in der Zeile
        Dim DruckSeite As Int16 = 0             'Nummer der aufgebauten Seite
        Dim DruckMaxZeZee As Int16 = 49         'maximale Anzahl Zeilen pro Seite
        Dim DruckAktuZeZee As Int16 = 1         'aktuelle Anzahl Zeilen auf Seite
        Dim DruckZeichenProZeiIn As Int16 = 126 'Zeichen pro Zeile, in 10er Schrift
        Dim Zl, Sp As Int16
        Dim DlTxt2 As String
        Dim Dl3 As Double
        Dim Dl8 As Short()       'Spaltenbreiten
        Dim Dl9 As Int16()   'Daten zu Spaltenbreiten  per pads in spalte rücken oder lins Rechts oder Mitte
        Dim DataZ As Array
        Dim DataW As Array

        ' Page texts are built only on the first PrintPage call of a run. Later calls only draw
        ' DruckenSeiten(DruckAKseiten).
        If DruckAKseiten = 0 And DruckGesSeiten = 0 Then
            'Spaltenbreit       K    N   T    Lb1    Lb2    Tu    Pb    Zb N S   W 
            Dl8 = {     6,   10,   5,   11,   11,   11,     10,   10,  10,   5,  0}
            'Spaltenausrichten  N    N   N   NN     NN     NN     N     N   N   S  
            Dl9 = {     0,    1,   1,    1,    1,    1,     1,    1,   1,   1,  2}    '0=linksb 1=rechtsb 2=mitte

            DruckenSeiten.Clear()    'in welchen Sei
            Select Case Tab.SelectedIndex
                Case 0    'Seitenanzahl berechnen
                    If DruckGesSeiten = 0 Then
                        ' Pages are counted by stepping down 49 lines at a time from RowCount.
                        ' For example, 100 rows give 100, 51, 2, -47, which is 3 pages.
                        Dl3 = L.RowCount
                        Do While Dl3 > 0
                            Dl3 = Dl3 - DruckMaxZeZee
                            DruckGesSeiten += 1
                        Loop
                    End If

                    DlTxt2 = ""    'text zum drucken aufbauen
                    For Zl = 0 To L.RowCount - 1     '0=0
                        For Sp = 0 To L.ColumnCount - 1   'Spalte
                            If L.Columns(Sp).Visible Then    'Nur Sichtbare
                                ' An empty cell is written back into the grid as " ", so it is no
                                ' longer Nothing after printing.
                                If L.Rows(Zl).Cells(Sp).Value Is Nothing Then L.Rows(Zl).Cells(Sp).Value = " "
                                ' Dl8 and Dl9 are indexed by grid column, so they need an entry
                                ' for every column of L, including hidden ones.
                                Select Case Dl9(Sp)
                                    Case 0                              '0=linksb  (0)
                                        DruckZeiZee += Dl8(Sp)
                                        DlTxt2 &= L.Rows(Zl).Cells(Sp).Value.ToString.PadRight(Dl8(Sp), " ")
                                    Case 1                              '1=rechtsb ( 9)
                                        DruckZeiZee += Dl8(Sp)
                                        DlTxt2 &= L.Rows(Zl).Cells(Sp).Value.ToString.PadLeft(Dl8(Sp), " ")
                                    Case 2                              'mittel
                                        ' The centred last column takes the rest of the
                                        ' 126-character line. If all ten columns before it are
                                        ' visible, their widths add up to 89, which leaves 37. A
                                        ' 40-character text is then cut to 33 characters plus
                                        ' "...", so the line stays at 126.
                                        DruckZeiZee = DruckZeichenProZeiIn - DruckZeiZee
                                        Dl3 = L.Rows(Zl).Cells(Sp).Value.ToString.Length
                                        If DruckZeiZee <= L.Rows(Zl).Cells(Sp).Value.ToString.Length Then 'Mehr als vorhandene Zeichen in der Zelle
                                            DlTxt2 &= " " & L.Rows(Zl).Cells(Sp).Value.ToString.Substring(0, DruckZeiZee - 4) & "..." 'zu lang dann kürzen 
                                        Else
                                            DlTxt2 &= " " & L.Rows(Zl).Cells(Sp).Value.ToString
                                        End If
                                        DruckZeiZee = 0
                                End Select
                            End If  'visible
                        Next Sp    'spalten

                        ' DruckAktuZeZee starts at 1 and counts the line just added. The 49th line
                        ' closes the page without a trailing line break.
                        If DruckAktuZeZee = DruckMaxZeZee Then    'zeilen voll ? = ja    nächste Seiten zeichnen
                            DruckSeite += 1
                            DruckenSeiteMitKopfListe(DlTxt2, DruckZeichenProZeiIn, DruckSeite, Dl8, Dl9)
                            DlTxt2 = ""  'Text zurück setzen, neue seite
                            DruckAktuZeZee = 1
                        Else                         'Nein: Neue Zeile in DlTxt einfügen
                            DlTxt2 &= vbCrLf 'neue Zeile
                            DruckAktuZeZee += 1
                        End If
                    Next Zl   'Zeile 

                    ' Flushes the last, partly filled page.
                    If DlTxt2 <> "" Then 'nur wenn was drinn ist !?
                        DruckSeite += 1
                        DruckenSeiteMitKopfListe(DlTxt2, DruckZeichenProZeiIn, DruckSeite, Dl8, Dl9)
                    End If
                Case 1
                    If DruckGesSeiten = 0 Then
                        Dl3 = CNC.Text.Split(vbLf).Length    'Seitenbruch bei ...,   'brucht wenn geprint wird , Auswahl hat kein GesSieiten
                        Do While Dl3 > 0
                            Dl3 = Dl3 - DruckMaxZeZee   'haubpparb letzte zeile = ges
                            DruckGesSeiten += 1
                        Loop
                    End If

                    DlTxt2 = ""    'text zum drucken aufbauen
                    DataZ = CNC.Text.Split(vbLf)    '0=0
                    For Zl = 0 To DataZ.Length - 1
                        DataW = DataZ(Zl).ToString.Split(vbTab)
                        ' A line with two or more tabs adds no text but still uses a line on the
                        ' page.
                        Select Case DataW.Length
                            Case 0
                            Case 1
                                DlTxt2 &= DataW(0).ToString

                            Case 2
                                ' The first tab-separated part is padded to 50 with dots. If the
                                ' line would reach 126 characters and the second part is longer than
                                ' 126 - 50 - 4 = 72, it is cut to 72 characters and closed with "...)".
                                If DruckZeichenProZeiIn <= (DataW(0).ToString.PadRight(50, " ") & DataW(1).ToString).ToString.Length AndAlso DataW(1).ToString.Length > DruckZeichenProZeiIn - 50 - 4 Then 'Mehr als vorhandene Zeichen in der Zelle
                                    DlTxt2 &= DataW(0).ToString.PadRight(50, ".") & DataW(1).ToString.Substring(0, DruckZeichenProZeiIn - 50 - 4) & "...)" 'zu lang dann kürzen 
                                Else
                                    DlTxt2 &= DataW(0).ToString.PadRight(50, ".") & DataW(1).ToString
                                End If
                        End Select
                        If DruckAktuZeZee = DruckMaxZeZee Then    'zeilen voll ? = ja    nächste Seiten zeichnen
                            DruckSeite += 1
                            DruckenSeiteMitKopfCNC(DlTxt2, DruckZeichenProZeiIn, DruckSeite)
                            DlTxt2 = ""  'Text zurück setzen, neue seite
                            DruckAktuZeZee = 1
                        Else                         'Nein: Neue Zeile in DlTxt einfügen
                            DlTxt2 &= vbCrLf 'neue Zeile
                            DruckAktuZeZee += 1
                        End If
                    Next Zl   'Zeile 
                    If DlTxt2 <> "" Then 'nur wenn was drinn ist !?
                        DruckSeite += 1
                        DruckenSeiteMitKopfCNC(DlTxt2, DruckZeichenProZeiIn, DruckSeite)
                    End If
            End Select
        End If

        If DruckenSeiten.Count > 0 Then
            Dim BRechteck As Rectangle = e.MarginBounds
            BRechteck.X = 20
            BRechteck.Y = 50
            BRechteck.Width = 1115
            BRechteck.Height = 749
            'Rechteckhöhe maxima 749 = 575 underer rand
            e.Graphics.DrawString(DruckenSeiten(DruckAKseiten), SchriftArt, SchriftFarbe, BRechteck, SchreibFormat)
            ' HasMorePages stays True until the page index reaches the last built page. If
            ' DruckenSeiten is empty, nothing is drawn and HasMorePages stays False.
            If DruckenSeiten.Count - 1 = DruckAKseiten Then    'Nein: Kann Letzte Schreibseite sein ?
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
        End If
        SchreibFormat.Dispose()
        SchriftArt.Dispose()
        SchriftFarbe.Dispose()
        DruckAKseiten += 1              'nächste Seite drucken
    End Sub

    Private Sub DruckenSeiteMitKopfListe(SeitenText As String, ZeichenProZeile As Int16, SeiteAK As Int16, Spaltenbreite() As Int16, SpaltenAusrichtung() As Int16)
        Dim Sp As Int16
        Dim SKopf As String = ""

        For Sp = 0 To L.ColumnCount - 1   'Spalte
            If L.Columns(Sp).Visible Then    'Nur Sichtbare
                Select Case SpaltenAusrichtung(Sp)
                    Case 0                              '0=linksb  (0)
                        SKopf += L.Columns(Sp).HeaderText.PadRight(Spaltenbreite(Sp), " ")
                    Case 1                              '1=rechtsb ( 9)
                        SKopf &= L.Columns(Sp).HeaderText.PadLeft(Spaltenbreite(Sp), " ")
                    Case 2                              'mittel
                        SKopf &= " " & L.Columns(Sp).HeaderText
                End Select
            End If
        Next Sp

        ' Both header lines are ZeichenProZeile wide. The title is padded to 106 plus a
        ' 20-character page field, and the second line to 101 plus 25 for time and date.
        SeitenText = Constales.Sp.BL(0).PadRight(ZeichenProZeile - 20, " ") & ("Seite " & SeiteAK.ToString & " von " & DruckGesSeiten.ToString).PadLeft(20, " ") & vbCrLf &
                    "Beispiel Bohrtechnik".PadRight(ZeichenProZeile - 25, " ") & (Date.Now.ToShortTimeString & "  -  " & Date.Now.ToShortDateString).PadLeft(25, " ") & vbCrLf &
                    vbCrLf &
                    SKopf & vbCrLf &
                    "*".PadLeft(ZeichenProZeile, "*") & vbCrLf &
                    SeitenText
        ' SeitenText is ByVal, so the page with its header exists only in DruckenSeiten.
        DruckenSeiten.Add(SeitenText)
    End Sub

    Private Sub DruckenSeiteMitKopfCNC(SeitenText As String, ZeichenProZeile As Int16, SeiteAK As Int16)

        SeitenText = Sp.BL(0).PadRight(ZeichenProZeile - 20, " ") & ("Seite " & SeiteAK.ToString & " von " & DruckGesSeiten.ToString).PadLeft(20, " ") & vbCrLf &
                    "Beispiel Bohrtechnik".PadRight(ZeichenProZeile - 25, " ") & (Date.Now.ToShortTimeString & "  -  " & Date.Now.ToShortDateString).PadLeft(25, " ") & vbCrLf &
                    vbCrLf &
                    "*".PadLeft(ZeichenProZeile, "*") & vbCrLf &
                    SeitenText
        DruckenSeiten.Add(SeitenText)
    End Sub

    Private Sub SpeichernToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsSpeichern.Click
        Dim Daten, D As System.Array
        Dim Zl, Sp As Int16
        Dim CncAusgabe As String = ""
        Dim Spaltenbreiten As Int16 = 11
        With SaveFileDialog1
            .Title = "Sichere die Bohr-CNC-Liste"
            .Filter = "Bohr-CNC-Liste|*.txt"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\"

            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog = Windows.Forms.DialogResult.OK Then

                'Überschrift Datum uhrzeit aufsetzen
                'TAB in flohdl schreiben
                CncAusgabe = Constales.Sp.BL(0) & vbCrLf &
                     "Beispiel Bohrtechnik" & vbCrLf &
                     "Time: " & Date.Now.ToLongTimeString & vbCrLf &
                     "Date: " & Date.Now.ToLongDateString & vbCrLf & vbCrLf
                Select Case Tab.SelectedIndex
                    Case 0
                        For Sp = 0 To L.ColumnCount - 1
                            ' Headers are padded with dots to 11 and cells padded left to 11.
                            ' Longer values are written in full and shift the columns after them.
                            If L.Columns(Sp).Visible Then CncAusgabe &= L.Columns(Sp).HeaderText.PadRight(Spaltenbreiten, ".") & " " 'res kopfbzeile .
                        Next Sp
                        CncAusgabe &= vbCrLf

                        For Zl = 0 To L.RowCount - 1 'Tabellen-Inhalte einholen  0=0
                            For Sp = 0 To L.ColumnCount - 1   'Spalte
                                If L.Columns(Sp).Visible Then    'Nur Sichtbare schreiben
                                    If L.Rows(Zl).Cells(Sp).Value Is Nothing Then L.Rows(Zl).Cells(Sp).Value = " " 'BLL wohin wenn keine eingabe ?
                                    CncAusgabe &= L.Rows(Zl).Cells(Sp).Value.ToString.PadLeft(Spaltenbreiten, " ") & " " 'Spalte aufbauen
                                End If
                            Next Sp    'spalten
                            CncAusgabe &= vbCrLf 'zeilen
                        Next Zl   'Inhalt DruckenSeiten

                    Case 1
                        ' Lines with two or more tabs are left out of the file entirely.
                        Daten = CNC.Text.Split(vbLf)
                        For Zl = 0 To Daten.Length - 1
                            D = Daten(Zl).ToString.Split(vbTab)
                            Select Case D.Length
                                Case 0
                                Case 1
                                    CncAusgabe &= D(0).ToString & vbCrLf

                                Case 2
                                    ' The first part is padded to 55 spaces here, not to 50 dots
                                    ' as in print.
                                    CncAusgabe &= D(0).ToString.PadRight(55, " ") & D(1).ToString & vbCrLf

                            End Select
                        Next Zl   'Zeile 
                End Select
                ' Cancel writes nothing. An existing file is overwritten.
                System.IO.File.WriteAllText(.FileName, CncAusgabe)
            End If  'wenn dateiauswahl cancel dan nix ?
        End With
    End Sub   'Programm sichern unter

    Private Sub mnuTsMin_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is False only while WindowState changes, so handlers run by the minimize see
        ' False.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Dim x As String = "bohrlochliste.html"
        HilfeDateiStart(x)
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    Private Sub mnuTsCADaktive(BeimStart As Boolean)

        ' Only a result of 2 clears the message. Any other result shows it and loads nothing.
        If CAD.ObjektSuchen() = 2 Then
            mnuTsFehler.Text = ""   'cad wird noch sehr langsam aktiviert
            ' This is the same as BeimStart = True, so data is reloaded only on that call.
            If Not BeimStart = False Then  'Load aktive , eiits wegen CAD wieder aktive
                DatenAktuallisieren()
            End If

        Else
            mnuTsFehler.Text = Constales.Sp.Alle(33)   'Fehlermitteilung in der Statuzeile
        End If
    End Sub


    Private Sub DatensatzInCncStart()
        ' The RTF group is left open so more blocks can be appended to CNC_Rtf. Colour 1 is black
        ' and colour 2 is grey, the tab stop sits at 5000 twips, and \fs20 sets 10 pt.
        CNC_Rtf = "{\rtf1\ansi\ansicpg1252\deff0\deflang1031" &
                                   "{\fonttbl{\f0\fswiss\fcharset0 Lucida Console;}}" & vbCrLf &
                                   "{\colortbl ;\red0\green0\blue0;\red192\green192\blue192;}" & vbCrLf &
                                   "\viewkind4\uc1\pard\tx5000\fs20 " & vbCrLf &
                                   "\cf1 N" & CNC_N.ToString.PadLeft(3, "0") & " " &
                                   CncOpAn.Text.Replace("(", "\cf2 (") & " \par"
    End Sub

    Private Sub DatensatzInCncEnde()
        Dim Xwert, Ywert, Zwert As String
        Dim Nks As String = Me.NK.Value.ToString  'nachkommastellen
        Dim Op As String = CncOpEn.Text
        ' Format F uses the current culture without group separators and Nks decimals. For example,
        ' 12.5 with 3 decimals gives 12.500, which is trimmed below to 12.5.
        Xwert = String.Format("{0:F" & Nks & "}", Startpunkt(0))
        Ywert = String.Format("{0:F" & Nks & "}", Startpunkt(1))
        Zwert = String.Format("{0:F" & Nks & "}", Startpunkt(2))

        If LO.Nodes(1).Nodes("Nnull").Checked AndAlso Me.NK.Value > 0 Then  'letzte Nullen Wegwerfen
            Xwert = Xwert.TrimEnd("0").TrimEnd(",").TrimEnd(".")
            Ywert = Ywert.TrimEnd("0").TrimEnd(",").TrimEnd(".")
            Zwert = Zwert.TrimEnd("0").TrimEnd(",").TrimEnd(".")
        End If

        'geht Fehlerfrei durch weil "Kommas" nur in Satzanfang sind

        Op = Op.Replace("X% ", "X" & Xwert & " ")
        ' Like X% above, a placeholder is replaced only when a space follows it. One at the very
        ' end of the text stays unchanged.
        Op = Op.Replace("Y% ", "Y" & Ywert & " ")
        Op = Op.Replace("Z% ", "Z" & Zwert & " ")
        Op = Op.Replace("(", "\cf2 (")

        ' After the start block the steps are 10, so N000 is followed by N010. PadLeft keeps at
        ' least three digits.
        CNC_N += 10
        CNC_Rtf &= "\cf1 N" & CNC_N.ToString.PadLeft(3, "0") & " " & Op & " \par"
        ' CNC_Rtf itself stays open. Only the copy given to the RichTextBox is closed with "}".
        CNC.Rtf = CNC_Rtf & "}"

        ' The last written position is kept as text, formatted and trimmed.
        CNC_X = Xwert : CNC_Y = Ywert : CNC_Z = Zwert
    End Sub

End Class
