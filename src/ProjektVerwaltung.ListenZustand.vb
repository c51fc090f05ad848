Imports System.IO

Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

#Region "Position (Benutzer-Infodatei im Projektverzeichnis)"
    ''' <summary>
    ''' Merkt die gewählte Zeichnung in der Infodatei des Benutzers (UserInfoDateinamen) im
    ''' Projektverzeichnis, eine Zeile mit TZ getrennt: 0 Benutzer, 1 Zeit, 2 Dateiname,
    ''' 3 erste sichtbare Zeile, 4 Nummer ihres Datensatzes in PV.DBF (ab 0, ohne Kopfzeile).
    ''' </summary>
    Public Sub DB_PosSchreiben()
        ' Any exception in here, for example a missing cell or an unreadable index, is swallowed
        ' and the position is simply not saved.
        Try
            If L1.SelectedRows.Count = 0 Then Exit Sub
            Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
            ' The position is stored by file name rather than by grid index, so it can be found
            ' again after the list has been re-sorted.
            Dim Name As String = CStr(L1.SelectedRows(0).Cells("L1_DateiNamen").Value)
            Dim Satz As Integer = CInt(L1.SelectedRows(0).Cells("L1_Index").Value)
            If File.Exists(Pfad & DatenBankNamen) Then
                Dim Zeilen() As String = File.ReadAllLines(Pfad & DatenBankNamen)
                For i As Integer = 1 To Zeilen.Length - 1
                    Dim F() As String = Zeilen(i).Split(New String() {TZ}, StringSplitOptions.None)
                    If F.Length > 1 AndAlso String.Equals(F(1), Name, StringComparison.OrdinalIgnoreCase) Then Satz = i - 1 : Exit For
                Next
            End If
            ' WriteAllText replaces the whole file, so it only ever holds this one line. The field
            ' order must match the indexes that DB_PosSetzen reads (2 = name, 3 = top row, 4 =
            ' record).
            File.WriteAllText(Pfad & UserInfoDateinamen, My.User.Name & TZ & Now.ToString & TZ & Name & TZ &
                L1.FirstDisplayedScrollingRowIndex.ToString & TZ & Satz.ToString)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Die Felder der Infodatei im Verzeichnis Pfad (siehe DB_PosSchreiben), Nothing ohne Datei.</summary>
    Public Function DB_PosLesen(ByVal Pfad As String) As Array
        Try
            If Not File.Exists(Pfad & UserInfoDateinamen) Then Return Nothing
            ' Only the first line is read, and an empty field still counts, so "a" & TZ & TZ gives
            ' three fields.
            Dim Felder() As String = File.ReadAllLines(Pfad & UserInfoDateinamen)(0).Split(New String() {TZ}, StringSplitOptions.None)
            ' This check guarantees that Pos(2) to Pos(4) exist whenever the result is not
            ' Nothing, which DB_PosSetzen relies on.
            If Felder.Length < 5 Then Return Nothing
            Return Felder
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>Wählt die gemerkte Zeichnung wieder (nach Namen, sonst nach Datensatz) und rollt zu ihr.</summary>
    Public Sub DB_PosSetzen()
        Dim AV As Boolean = aktuall
        aktuall = False
        Try
            Dim Pos As Array = DB_PosLesen(L0_GewähltesProjektVerzeichnis())
            If Pos IsNot Nothing AndAlso L1.Rows.Count > 0 Then
                Dim Treffer As DataGridViewRow = Nothing
                For Each R As DataGridViewRow In L1.Rows
                    ' The name match is tried first. The record number in Pos(4) is only a
                    ' fallback, because the list may have been rebuilt in a different order.
                    If String.Equals(CStr(R.Cells("L1_DateiNamen").Value), CStr(Pos(2)), StringComparison.OrdinalIgnoreCase) Then Treffer = R : Exit For
                Next
                If Treffer Is Nothing Then
                    For Each R As DataGridViewRow In L1.Rows
                        ' Both sides are compared as strings, so the cell value 2 matches the
                        ' stored text "2".
                        If CStr(R.Cells("L1_Index").Value) = CStr(Pos(4)) Then Treffer = R : Exit For
                    Next
                End If
                If Treffer IsNot Nothing Then
                    L1.ClearSelection()
                    Treffer.Selected = True
                    ' The saved top row is applied only when it is still within the row count. The
                    ' next call may scroll again if the chosen row would otherwise stay hidden.
                    If IsNumeric(Pos(3)) AndAlso CInt(Pos(3)) >= 0 AndAlso CInt(Pos(3)) < L1.Rows.Count Then L1.FirstDisplayedScrollingRowIndex = CInt(Pos(3))
                    L1_ListenZeileSichrbarSetzen()
                End If
            End If
        Catch ex As Exception
        End Try
        aktuall = AV
    End Sub
#End Region

#Region "L1 Zustand der Zeichnungen"
    ''' <summary>
    ''' Zustand jeder Zeichnung in der Spalte L1_S (Tag): 0 frei, 1 in CAD offen, 2 in CAD offen und
    ''' aktiv, 3 von einem anderen Benutzer gesperrt (DWL/DWL2 vorhanden), 4 die Datei fehlt.
    ''' </summary>
    Public Sub L1_MarkierenInListeSetzen()
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        Dim Aktiv As String = ""
        ' Only when ObjektSuchen returns 2 is the active document queried. Any other value leaves
        ' Aktiv empty, so no row can reach state 2.
        Dim CadDa As Boolean = CAD.ObjektSuchen() = 2
        If CadDa Then
            Try
                ' If the active document cannot be read, Aktiv stays "" and every open drawing is
                ' marked 1.
                Aktiv = BCadObj.ActiveDocument.FullName
            Catch ex As Exception
            End Try
        End If
        For Each R As DataGridViewRow In L1.Rows
            Dim Name As String = CStr(R.Cells("L1_DateiNamen").Value)
            Dim Datei As String = Pfad & Name & ".dwg"
            Dim S As Integer
            ' Results 0 and 3 map to states 4 and 3's neighbours (4 and 1/2). Every other result
            ' counts as not open here and is then checked for lock files.
            Select Case Fu.IstDateiGeöffnet(Datei)
                Case 0
                    S = 4
                Case 3
                    ' Datei is built exactly as CAD reports FullName (directory, name and ".dwg"),
                    ' so a case-insensitive comparison of the full path finds the active drawing.
                    S = If(String.Equals(Aktiv, Datei, StringComparison.OrdinalIgnoreCase), 2, 1)
                Case Else
                    S = If(File.Exists(Pfad & Name & ".dwl") OrElse File.Exists(Pfad & Name & ".dwl2"), 3, 0)
            End Select
            With R.Cells("L1_S")
                .Tag = S
                ' State 0 uses text 22, and states 1 to 4 use texts 94 to 97, so state 3 shows
                ' ZPv(96).
                .ToolTipText = If(S = 0, Sp.ZPv(22), Sp.ZPv(93 + S))
                ' Choose counts from 1, hence S + 1. State 3 picks the fourth colour, Orange.
                .Style.BackColor = Choose(S + 1, Color.White, Color.LightGreen, Color.LimeGreen, Color.Orange, Color.LightGray)
            End With
        Next
    End Sub

    ''' <summary>Öffnet die gewählten, freien Zeichnungen in CAD; eine schon offene wird aktiviert.</summary>
    Public Sub L1_ZeichnungÖffnen()
        Dim Pfad As String = L0_GewähltesProjektVerzeichnis()
        Dim Datei As String = ""
        ' If no CAD instance is found, one is started and the search is repeated. Only if it still
        ' returns 0 does the user get the message.
        If CAD.ObjektSuchen = 0 Then CAD.Starten()
        If CAD.ObjektSuchen = 0 Then
            MsgBox(Sp.CAD(6), vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Sp.ZPv(0))
            Exit Sub
        End If
        Try
            For Each R As DataGridViewRow In L1.SelectedRows
                Datei = Pfad & CStr(R.Cells("L1_DateiNamen").Value) & ".dwg"
                ' Only results 1 (open it) and 3 (already open, activate it) act. Missing or
                ' locked drawings are skipped without a message.
                Select Case Fu.IstDateiGeöffnet(Datei)
                    Case 1
                        CAD.DocOpen(Datei)
                    Case 3
                        For N As Integer = 0 To BCadObj.Documents.Count - 1
                            ' The loop does not stop at the first hit, so every document with that
                            ' full path is activated in turn.
                            If String.Equals(BCadObj.Documents.Item(N).FullName, Datei, StringComparison.OrdinalIgnoreCase) Then BCadObj.Documents.Item(N).Activate()
                        Next
                End Select
            Next
        Catch ex As Exception
            ' Datei holds the drawing that failed. The remaining selected rows are not processed.
            MsgBox(Sp.ZPv(98) & vbNewLine & Datei & vbNewLine & ex.Message, MsgBoxStyle.Information, Me.Text)
        End Try
        ' The states are refreshed even after an error, so drawings that did open still show as
        ' open.
        L1_MarkierenInListeSetzen()
    End Sub

    ''' <summary>Wählt die nächste in CAD offene Zeichnung (Tag &lt;&gt; 0) nach der gewählten, am Ende wieder von oben.</summary>
    Private Sub L1_SucheNächsteAktive()
        ' With nothing selected, Start is -1, so the search begins at row 0.
        Dim Start As Integer = If(L1.SelectedRows.Count > 0, L1.SelectedRows(0).Index, -1)
        For i As Integer = 1 To L1.Rows.Count
            ' Modulo wraps the search around the list. With 5 rows and row 3 selected, it checks
            ' rows 4, 0, 1, 2 and lastly 3. With no rows the loop does not run, so Mod 0 never
            ' happens.
            Dim R As DataGridViewRow = L1.Rows((Start + i) Mod L1.Rows.Count)
            ' A Tag that has not been set yet converts to 0, so rows that were never marked are
            ' never chosen.
            If CInt(R.Cells("L1_S").Tag) = 1 OrElse CInt(R.Cells("L1_S").Tag) = 2 Then
                L1.ClearSelection()
                R.Selected = True
                L1_ListenZeileSichrbarSetzen()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Rollt die Liste, bis die erste gewählte Zeile zu sehen ist.</summary>
    Private Sub L1_ListenZeileSichrbarSetzen()
        Try
            ' With no selection, SelectedRows(0) throws, and the empty Catch turns this into no
            ' action.
            Dim z As Integer = L1.SelectedRows(0).Index
            If Not L1.Rows(z).Displayed Then L1.FirstDisplayedScrollingRowIndex = z
        Catch ex As Exception
        End Try
    End Sub

    Private Sub L1_AnzahlAnzeigeAK(ByVal Anzahl As String)
        OP_Anzahl.Text = Anzahl
    End Sub

    Private Sub L1_Ts_EndDrag(sender As Object, e As EventArgs) Handles L1_Ts.EndDrag
        ' The first panel found holding a strip decides the stored position: 0 top, 1 left, 2
        ' right, 3 bottom.
        If L1_TSC.TopToolStripPanel.HasChildren = True Then
            Reg.Schreiben(Key, "L1_MenuPos", 0)
        ElseIf L1_TSC.LeftToolStripPanel.HasChildren = True Then
            Reg.Schreiben(Key, "L1_MenuPos", 1)
        ElseIf L1_TSC.RightToolStripPanel.HasChildren = True Then
            Reg.Schreiben(Key, "L1_MenuPos", 2)
        ElseIf L1_TSC.BottomToolStripPanel.HasChildren = True Then
            Reg.Schreiben(Key, "L1_MenuPos", 3)
        Else
            ' The strip was dropped outside every panel, so it is put back at the saved position.
            ' A stored value outside 0 to 3 leaves it where it is.
            Select Case CType(Reg.Lesen(Key, "L1_MenuPos"), Int32)
                Case 0
                    L1_TSC.TopToolStripPanel.Controls.Add(L1_Ts)
                Case 1
                    L1_TSC.LeftToolStripPanel.Controls.Add(L1_Ts)
                Case 2
                    L1_TSC.RightToolStripPanel.Controls.Add(L1_Ts)
                Case 3
                    L1_TSC.BottomToolStripPanel.Controls.Add(L1_Ts)
            End Select
        End If
    End Sub
#End Region

#Region "L1 Suchen über das Kontextmenü einer Spalte"
    ''' <summary>Spalte und Suchfeld, zu denen Menü, Feld oder Knopf sender gehören.</summary>
    Private Function L1_CMS_Spalte(sender As Object, ByRef Feld As ToolStripComboBox) As String
        ' Select Case True runs the first Case containing a True expression. Any sender not
        ' listed, including the CadZeichnungsNamen controls, falls through to Case Else.
        Select Case True
            Case sender Is L1_CMS_L1_Dateinamen, sender Is L1_CMS_L1_Dateinamen_Button, sender Is L1_CMS_L1_Dateinamen_Text
                Feld = L1_CMS_L1_Dateinamen_Text : Return "L1_DateiNamen"
            Case sender Is L1_CMS_L1_CadBezeichnung1, sender Is L1_CMS_L1_CadBezeichnung1_Button, sender Is L1_CMS_L1_CadBezeichnung1_Text
                Feld = L1_CMS_L1_CadBezeichnung1_Text : Return "L1_CadBezeichnung1"
            Case sender Is L1_CMS_L1_CadBezeichnung2, sender Is L1_CMS_L1_CadBezeichnung2_Button, sender Is L1_CMS_L1_CadBezeichnung2_Text
                Feld = L1_CMS_L1_CadBezeichnung2_Text : Return "L1_CadBezeichnung2"
            Case Else
                Feld = L1_CMS_L1_CadZeichnungsNamen_Text : Return "L1_CadZeichnungsNamen"
        End Select
    End Function

    ''' <summary>Füllt das Suchfeld mit den letzten Suchtexten (SuchTextListe) und dem letzten (SuchText).</summary>
    Private Sub L1_CMS_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles _
        L1_CMS_L1_Dateinamen.Opening, L1_CMS_L1_CadBezeichnung1.Opening, L1_CMS_L1_CadBezeichnung2.Opening, L1_CMS_L1_CadZeichnungsNamen.Opening
        Dim Feld As ToolStripComboBox = Nothing
        ' Only the ByRef field is needed here, so the returned column name is discarded.
        L1_CMS_Spalte(sender, Feld)
        Feld.Items.Clear()
        ' Entries in the list are separated by "|", and empty entries such as a trailing "|" are
        ' skipped.
        For Each T As String In CStr(Reg.Lesen(Key, "SuchTextListe")).Split("|"c)
            If T <> "" Then Feld.Items.Add(T)
        Next
        ' Setting Text raises TextChanged, which writes SuchText again only while aktuall is True.
        Feld.Text = CStr(Reg.Lesen(Key, "SuchText"))
    End Sub

    Private Sub L1_CMS_Text_TextChanged(sender As Object, e As EventArgs) Handles _
        L1_CMS_L1_Dateinamen_Text.TextChanged, L1_CMS_L1_CadBezeichnung1_Text.TextChanged, L1_CMS_L1_CadBezeichnung2_Text.TextChanged, L1_CMS_L1_CadZeichnungsNamen_Text.TextChanged
        If aktuall Then Reg.Schreiben(Key, "SuchText", CType(sender, ToolStripComboBox).Text)
    End Sub

    ''' <summary>
    ''' Wählt alle Zeilen, deren Spalte den Suchtext enthält (ohne Groß/Klein), und setzt ihn an
    ''' den Anfang der Suchliste (höchstens zehn Einträge).
    ''' </summary>
    Private Sub L1_CMS_Button_Click(sender As Object, e As EventArgs) Handles _
        L1_CMS_L1_Dateinamen_Button.Click, L1_CMS_L1_CadBezeichnung1_Button.Click, L1_CMS_L1_CadBezeichnung2_Button.Click, L1_CMS_L1_CadZeichnungsNamen_Button.Click
        Dim Feld As ToolStripComboBox = Nothing
        Dim Spalte As String = L1_CMS_Spalte(sender, Feld)
        Dim Such As String = Feld.Text.Trim
        ' The context menu is closed before the search, so it is already gone when a "not found"
        ' box appears.
        CType(sender, ToolStripItem).Owner.Hide()
        If Such = "" Then Exit Sub
        Dim Liste As New List(Of String) From {Such}
        For Each T As String In CStr(Reg.Lesen(Key, "SuchTextListe")).Split("|"c)
            ' The new text comes first, repeats are dropped (the comparison is case-sensitive),
            ' and the list is capped at ten entries. Searching "b" with the stored "a|b|c" gives
            ' "b|a|c".
            If T <> "" AndAlso Not Liste.Contains(T) AndAlso Liste.Count < 10 Then Liste.Add(T)
        Next
        Reg.Schreiben(Key, "SuchText", Such)
        Reg.Schreiben(Key, "SuchTextListe", String.Join("|", Liste))
        L1.ClearSelection()
        Dim Erste As Integer = -1
        For Each R As DataGridViewRow In L1.Rows
            ' Empty cells convert to Nothing and are skipped before IndexOf is called.
            If CStr(R.Cells(Spalte).Value) IsNot Nothing AndAlso CStr(R.Cells(Spalte).Value).IndexOf(Such, StringComparison.OrdinalIgnoreCase) >= 0 Then
                R.Selected = True
                If Erste < 0 Then Erste = R.Index
            End If
        Next
        If Erste < 0 Then
            MsgBox("""" & Such & """ nicht gefunden", MsgBoxStyle.Information, Me.Text)
        Else
            L1.FirstDisplayedScrollingRowIndex = Erste
        End If
    End Sub
#End Region

#Region "L1 Vorschaubild erstellen"
    ''' <summary>
    ''' Erstellt das Vorschaubild (WMF neben der DWG) der gewählten Zeichnung, die in CAD offen und
    ''' aktiv sein muss, mit den Einstellungen aus ProjektverwaltungAuswahl.
    ''' </summary>
    Private Sub L1_Ts_VorschauErstellen_Click(sender As Object, e As EventArgs) Handles L1_Ts_VorschauErstellen.Click
        Try
            ' The row must have state 2, set by L1_MarkierenInListeSetzen. With no selected row
            ' this throws, and the method quietly exits.
            If CInt(L1.SelectedRows(0).Cells("L1_S").Tag) <> 2 Then
                MsgBox("Markierte Zeichnung ist nicht geöffnet und aktive!" & vbCrLf & "Öffnen und markieren Sie eine Zeichnung.", vbInformation, Me.Text)
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
        ' Only a Yes result continues. The settings read below come from the registry under Key.
        If ProjektverwaltungAuswahl.ShowDialog() <> DialogResult.Yes Then Exit Sub
        ' The whole path is upper-cased so that ".DWG" matches. For example, c:\p\a1 becomes
        ' C:\P\A1.WMF.
        Dim Pfad_Datei As String = (L0_GewähltesProjektVerzeichnis() & CStr(L1.SelectedRows(0).Cells("L1_DateiNamen").Value) & ".DWG").ToUpper.Replace(".DWG", ".WMF")
        If File.Exists(Pfad_Datei) Then File.Delete(Pfad_Datei)
        CAD.ZurückAnfang()
        CAD.ParameterSet("WMFBKGND", 1)
        If CBool(Reg.Lesen(Key, "NurModel")) Then CAD.ParameterSet("CTAB", "Model")
        ' WieAngezeigt 0, 1 and 2 select _2D, _H and _G. Any other value makes Choose return
        ' Nothing.
        Dim Art As String = Choose(CInt(Reg.Lesen(Key, "WieAngezeigt")) + 1, "_2D", "_H", "_G")
        ' Chr(34) wraps the command names in double quotes, so the string sent is a LISP (command
        ' ...) call.
        CAD.CommandSend("(command " & Chr(34) & "_shademode" & Chr(34) & " " & Chr(34) & Art & Chr(34) & ") ", False, False)
        If CBool(Reg.Lesen(Key, "ZoomGrenzen")) Then CAD.ZoomGrenzen()
        ' The path sits inside a LISP string literal, so backslashes are turned into forward
        ' slashes.
        CAD.CommandSend("(command " & Chr(34) & "_wmfout" & Chr(34) & " " & Chr(34) & Pfad_Datei.Replace("\", "/") & Chr(34) & ") ", True, False)
        CAD.ZurückEnde()
        ' "_U" is sent after ZurückEnde to undo the shade mode and zoom changes made for the
        ' export.
        CAD.CommandSend("(Command" & Chr(34) & "_U" & Chr(34) & ") ", False, False)
        BildVorschauAnzeigen()
    End Sub
#End Region

#Region "L2 Spalten ein/aus"
    ''' <summary>Zeigt die Spalten von L1, deren Zeile in L2 angehakt ist (Spalte 2 hält den Spaltennamen).</summary>
    Private Sub L2_AnzeigeAK()
        For Each R As DataGridViewRow In L2.Rows
            ' Cell 2 holds the column name and cell 0 the check mark. A name that L1 does not have
            ' makes Columns(...) throw.
            L1.Columns(CStr(R.Cells(2).Value)).Visible = CBool(R.Cells(0).Value)
        Next
    End Sub

    ''' <summary>Speichert die Haken von L2 als SE ("1|0|..." in Zeilenfolge) und passt L1 an.</summary>
    Private Sub L2_Sichern()
        Dim SE As New List(Of String)
        For Each R As DataGridViewRow In L2.Rows
            ' SE stores only positions, so it stays valid only while L2 keeps the same row order.
            SE.Add(If(CBool(R.Cells(0).Value), "1", "0"))
        Next
        Reg.Schreiben(Key, "SE", String.Join("|", SE))
        L2_AnzeigeAK()
    End Sub

    Private Sub L2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles L2.CellClick
        ' Clicks on the header row have a RowIndex of -1.
        If e.RowIndex < 0 Then Exit Sub
        ' A click on any cell of the row toggles its check mark, not just a click on the check
        ' box.
        L2.Rows(e.RowIndex).Cells(0).Value = Not CBool(L2.Rows(e.RowIndex).Cells(0).Value)
        L2_Sichern()
    End Sub

    Private Sub L2_TsAlleEin_Click(sender As Object, e As EventArgs) Handles L2_TsAlleEin.Click
        For Each R As DataGridViewRow In L2.Rows
            R.Cells(0).Value = True
        Next
        L2_Sichern()
    End Sub

    Private Sub L2_TsAlleAus_Click(sender As Object, e As EventArgs) Handles L2_TsAlleAus.Click
        For Each R As DataGridViewRow In L2.Rows
            R.Cells(0).Value = False
        Next
        L2_Sichern()
    End Sub
#End Region

#Region "Verzeichnis überwachen"
    ''' <summary>
    ''' Eine Sperrdatei (DWL2) einer Zeichnung kam oder ging: CAD öffnet oder schließt sie. Der
    ''' Zeitgeber fasst die Dateiereignisse zusammen, bevor der Zustand neu gesetzt wird.
    ''' </summary>
    Private Sub DWL_VerzeichnisPrüfen_Geändert(sender As Object, e As FileSystemEventArgs) Handles DWL_VerzeichnisPrüfen.Created, DWL_VerzeichnisPrüfen.Deleted
        ' Every event restarts the timer, so a burst of file events leads to a single refresh once
        ' the timer elapses without a new event.
        DWL_Timer.Stop()
        DWL_Timer.Start()
    End Sub

    Private Sub DWL_Timer_Tick(sender As Object, e As EventArgs) Handles DWL_Timer.Tick
        ' The timer is stopped first, so each burst refreshes only once.
        DWL_Timer.Stop()
        If aktuall Then L1_MarkierenInListeSetzen()
    End Sub

    ''' <summary>
    ''' Die Sperrdatei PV.DBL wurde gelöscht: ein anderer hat PV.DBF fertig geschrieben, die Liste
    ''' wird neu gelesen. Beim eigenen Schreiben ist DBL_Event_Ausführen False (DBF_Datei).
    ''' </summary>
    Private Sub DBL_VerzeichnisPrüfen_Deleted(sender As Object, e As FileSystemEventArgs) Handles DBL_VerzeichnisPrüfen.Deleted
        ' DBF_Datei clears DBL_Event_Ausführen while this program holds the lock, so deleting its
        ' own lock file does not trigger a reload here.
        If DBL_Event_Ausführen AndAlso aktuall Then
            DB_DateiInListeAnzeigen()
            ' The position has to be restored after the list is refilled, because
            ' DB_DateiInListeAnzeigen replaces all rows.
            DB_PosSetzen()
            BildVorschauAnzeigen()
            L1_MarkierenInListeSetzen()
        End If
    End Sub
#End Region

End Class
