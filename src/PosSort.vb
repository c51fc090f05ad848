''' <summary>
''' A settings window that numbers the leaders and multileaders of the current CAD drawing in a
''' chosen spatial order. The load handler seeds registry values under Key, fills captions and
''' tooltips from Sp and restores the controls. While aktuall is False the change handlers skip
''' their registry writes, so values set by code are not echoed back. Each later option change is
''' written to the registry at once, and OK reads the options back from there. OK collects the
''' leaders, builds one sortable text key per leader in the grid DL, sorts it and writes consecutive
''' position numbers into the objects, starting at PosNrAnfang.
''' </summary>
Public Class PosSort
    '________________________________________________________________________________________________________
    '
    ' PosSort
    '________________________________________________________________________________________________________
    '
    '________________________________________________________________________________________________________
    '
    ' Globale Variablen
    '
    Public Const Key As String = "PosSort"
    ''' <summary>
    ''' Default False, set True only at the end of the load handler and cleared briefly while
    ''' minimizing; change and move handlers test it so that values set by code are not stored.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Position data record of the leader being handled in OK, refilled from CAD.OBVAZA_PosNrLesen
    ''' for each sorted leader.
    ''' </summary>
    Dim TI As PosNrSatz
    '
    Public Const StartCode As String = "V_PS"                   ' Startcode(n) des Befehles
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    '
    '________________________________________________________________________________________________________
    Private Sub PosSort_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
    Handles MyBase.Load
        '
        ' Fenster Laden
        '________________________________________________________________________________________________________
        '
        ' Vorgabewerte aus Registry lesen/überprüfen/eintragen
        '
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The four size limits are rewritten on every load, whereas the other keys go through
        ' Reg.Vorgabe; width runs from 320 to 520 and both height limits are 225.
        Reg.Schreiben(Key, "Wmin", 320)
        Reg.Schreiben(Key, "Wmax", 520)
        Reg.Schreiben(Key, "Hmin", 225)
        Reg.Schreiben(Key, "Hmax", 225)
        ' SortWahl holds the sort direction 1 to 4 used by WahlAktive and OK; PosAuswahl holds 0
        ' for picking one leader or 1 for taking all of them.
        Reg.Vorgabe(Key, "SortWahl", 1)
        Reg.Vorgabe(Key, "PosNrAnfang", 1)
        Reg.Vorgabe(Key, "PosAuto", False)
        Reg.Vorgabe(Key, "PosAuswahl", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        '
        ' Sprache eintragen
        '
        Me.Text = Sp.PosSo(0) & Programm.Überschrift
        PosAuswahlAlle.Text = Sp.PosSo(8)
        TT.SetToolTip(InfoBild, Sp.Alle(67))
        '
        Me.Visible = False
        '
        ' ToolTips aktivieren
        '
        If Reg.Lesen("Einstellungen", "mTT") Then
            ' With the tooltip setting on, the title bar control box is shown and each control
            ' gets its tip from Sp; otherwise the box is hidden and tooltips are switched off.
            ControlBox = True
            TT.Active = True                                        ' ToolTips einschalten
            SortWahl2.ToolTipText = Sp.PosSo(1)
            SortWahl1.ToolTipText = Sp.PosSo(2)
            SortWahl4.ToolTipText = Sp.PosSo(3)
            SortWahl3.ToolTipText = Sp.PosSo(4)
            ' These two captions are set only in this branch, so without tooltips they keep their
            ' designer text.
            PosNrAnfang_T.Text = Sp.PosSo(5)
            PosAuswahlEinzel.Text = Sp.PosSo(6)
            TT.SetToolTip(PosAuto, Sp.PosSo(7))
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            ' Each command button's tip is Sp.Alle(66) followed by a text from the language table
            ' of the command it starts.
            mnuTsOK.ToolTipText = Sp.Alle(66) & Sp.PosSo(9)
            mnuTsPos.ToolTipText = Sp.Alle(66) & Sp.PosER(0)
            mnuTsStK.ToolTipText = Sp.Alle(66) & Sp.PosSt(0)
            mnuTsPosStkEig.ToolTipText = Sp.Alle(66) & Sp.PosEi(0)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else                                                        ' Keine ToolTips anzeigen
            ControlBox = False
            TT.Active = False
        End If
        '
        SortWahl.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand
        '
        ' Wahlschaltflächen, Anfangsnummer und Auto vorgeben
        '
        WahlAktive(Reg.Lesen(Key, "SortWahl"))
        PosNrAnfang.Value = Reg.Lesen(Key, "PosNrAnfang")
        PosAuto.Checked = Reg.Lesen(Key, "PosAuto")
        ' A stored value other than 0 or 1 leaves both radio buttons as the designer set them.
        Select Case CInt(Reg.Lesen(Key, "PosAuswahl"))              ' Auswahl Einzeln / Alle
            Case 0
                PosAuswahlEinzel.Checked = True
            Case 1
                PosAuswahlAlle.Checked = True
        End Select
        '
        ' Hilfsfunktionen erweitern und fixieren
        '
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        '
        ' Fensterposition
        '
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)   ' obere, rechte Ecke wählen
        '
        aktuall = True
    End Sub
    ''' <summary>
    ''' Opens the same help page as the menu's help item.
    ''' </summary>
    Private Sub PosSort_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        '
        ' Hilfe starten
        '________________________________________________________________________________________________________
        '
        Dim Hilfe As String = "positionensortieren.html"             ' aufzurufende Hilfedatei
        Fu.HilfeDateiStart(Hilfe)                               ' Hilfe starten
    End Sub
    ''' <summary>
    ''' On closing, StartCode is handed with the argument "*L" to Fu.StarteBefehl, the routine the
    ''' menu items also use to start other commands.
    ''' </summary>
    Private Sub PosSort_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing
        '
        ' Befehl beenden
        '________________________________________________________________________________________________________
        '
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub
    ''' <summary>
    ''' Passes the picture's Tag and background colour to Fu.ZoomBildAnzeigen to show the current
    ''' sort picture enlarged.
    ''' </summary>
    Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
   Handles InfoBild.Click
        '
        ' Bild "Rahmen" anzeigen
        '_______________________________________________________________________
        '
        ' Das angezeigte Bild als Zoombild anzeigen
        '
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub
    ''' <summary>
    ''' Move also fires while the load handler positions the form and while minimizing; the aktuall
    ''' test keeps those moves from being stored by Fu.FormMove.
    ''' </summary>
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Move
        '
        ' Beim Bewegen des Fensters die neue Koordinaten speichern
        '________________________________________________________________________________________________________
        '
        If aktuall Then Fu.FormMove(Me)
    End Sub
    ''' <summary>
    ''' A double-click on the sort strip starts numbering with the current direction, like the OK
    ''' menu item.
    ''' </summary>
    Private Sub SortWahl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles SortWahl.MouseDoubleClick
        '
        ' Maus DoppelClick wenn Wahlknopf gedrückt ist
        '________________________________________________________________________________________________________
        Call OK()
    End Sub
    ''' <summary>
    ''' The clicked item's Tag carries its direction number and is converted to Short for
    ''' WahlAktive.
    ''' </summary>
    Private Sub SortWahl_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
    Handles SortWahl.ItemClicked
        '
        ' Sortierrichtungswahl ausgeführt
        '________________________________________________________________________________________________________
        '
        WahlAktive(e.ClickedItem.Tag)
    End Sub
    ''' <summary>
    ''' Checks only the button whose number equals Nr and unchecks the other three, stores Nr as
    ''' SortWahl and shows the matching picture, e.g. PosSort03.wmf for Nr = 3; a number outside 1
    ''' to 4 unchecks all four.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Short)
        '
        ' Wahlschaltfelder gegenseitig sperren + Bildanzeige
        '________________________________________________________________________________________________________
        '
        Dim Titel As String = ""
        '
        If Nr = 1 Then SortWahl1.Checked = True Else SortWahl1.Checked = False
        If Nr = 2 Then SortWahl2.Checked = True Else SortWahl2.Checked = False
        If Nr = 3 Then SortWahl3.Checked = True Else SortWahl3.Checked = False
        If Nr = 4 Then SortWahl4.Checked = True Else SortWahl4.Checked = False
        Reg.Schreiben(Key, "SortWahl", Nr)
        Fu.BildAnzeigen("PosSort0" & Nr & ".wmf", InfoBild)
    End Sub
    ''' <summary>
    ''' Wheel changes are stored without testing aktuall.
    ''' </summary>
    Private Sub PosNrAnfang_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles PosNrAnfang.MouseWheel
        '
        ' Anfangsnummer anzeigen + eintragen
        '________________________________________________________________________________________________________
        '
        Reg.Schreiben(Key, "PosNrAnfang", PosNrAnfang.Value)
    End Sub
    ''' <summary>
    ''' Also handles ValueChanged; the aktuall test keeps the load handler's assignment of the
    ''' stored number from being written straight back.
    ''' </summary>
    Private Sub PosNrAnfang_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles PosNrAnfang.Click, PosNrAnfang.ValueChanged
        '
        ' Anfangsnummer anzeigen + eintragen
        '________________________________________________________________________________________________________
        '
        If aktuall Then Reg.Schreiben(Key, "PosNrAnfang", PosNrAnfang.Value)
    End Sub
    ''' <summary>
    ''' Also bound to KeyUp, storing the value after typing without testing aktuall.
    ''' </summary>
    Private Sub PosNrAnfang_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles PosNrAnfang.KeyUp
        '
        ' Anfangsnummer anzeigen + eintragen
        '________________________________________________________________________________________________________
        '
        Reg.Schreiben(Key, "PosNrAnfang", PosNrAnfang.Value)
    End Sub
    ''' <summary>
    ''' Double-click resets the start number to 0; the ValueChanged handler stores it when aktuall
    ''' is set, and the explicit write stores it in any case.
    ''' </summary>
    Private Sub PosNrAnfang_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles PosNrAnfang.DoubleClick
        '
        ' Anfangsnummer auf Null setzen
        '________________________________________________________________________________________________________
        '
        PosNrAnfang.Value = 0
        Reg.Schreiben(Key, "PosNrAnfang", 0)
    End Sub
    ''' <summary>
    ''' Only the registry copy is kept here; OK itself reads PosAuto.Checked from the checkbox.
    ''' </summary>
    Private Sub PosAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles PosAuto.CheckedChanged
        '
        ' Auto- Wahl eintragen
        '________________________________________________________________________________________________________
        '
        If aktuall Then Reg.Schreiben(Key, "PosAuto", PosAuto.Checked)
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both radio buttons when the choice moves; only the one becoming
    ''' checked writes, so PosAuswahl is stored once.
    ''' </summary>
    Private Sub PosAuswahlEinzel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles PosAuswahlEinzel.CheckedChanged
        '
        ' PosAuswahl Einzel eintragen
        '________________________________________________________________________________________________________
        '
        If aktuall And PosAuswahlEinzel.Checked Then Reg.Schreiben(Key, "PosAuswahl", 0)
    End Sub
    Private Sub PosAuswahlAlle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles PosAuswahlAlle.CheckedChanged
        '
        ' PosAuswahl alle eintragen
        '________________________________________________________________________________________________________
        '
        If aktuall And PosAuswahlAlle.Checked Then Reg.Schreiben(Key, "PosAuswahl", 1)
    End Sub
    ''' <summary>
    ''' Stores the extend option and lays the window out again; unlike the fix option, nothing
    ''' happens while aktuall is False.
    ''' </summary>
    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuTsErw.Click
        '
        ' Hilfsfunktionen erweitern eintragen
        '________________________________________________________________________________________________________
        '
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)   ' obere, rechte Ecke wählen
        End If
    End Sub
    ''' <summary>
    ''' Stores the fix option and lays the window out again with the same arguments as the load
    ''' handler.
    ''' </summary>
    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuTsFix.Click
        '
        ' Hilfsfunktionen fixieren eintragen
        '________________________________________________________________________________________________________
        '
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)       ' obere, rechte Ecke wählen
    End Sub
    Private Sub mnuTsOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuTsOK.Click
        '
        ' Sortierung beginnen
        '________________________________________________________________________________________________________
        '
        Call OK()
    End Sub
    ''' <summary>
    ''' Starts the V_PO command, passing this form's StartCode as the caller.
    ''' </summary>
    Private Sub mnuTsPos_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuTsPos.Click
        '
        ' Positionsnummern eintragen starten
        '_______________________________________________________________________
        Fu.StarteBefehl(StartCode, "V_PO", "")     'V_PO
    End Sub
    ''' <summary>
    ''' Starts the V_ST command, passing this form's StartCode as the caller.
    ''' </summary>
    Private Sub mnuTsStK_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles mnuTsStK.Click
        '
        ' Stücklisten Wiedergabe starten
        '_______________________________________________________________________________________________________
        '
        Fu.StarteBefehl(StartCode, "V_ST", "")     'V_ST 
    End Sub
    ''' <summary>
    ''' Starts the V_PE command, passing this form's StartCode as the caller.
    ''' </summary>
    Private Sub mnuTsPosStkEig_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuTsPosStkEig.Click
        '
        ' Positionsdaten einlesen/schreiben eigener Stückliste starten
        '_______________________________________________________________________________________________________
        '
        Fu.StarteBefehl(StartCode, "V_PE", "")     'V_PE 	
    End Sub
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuTsMin.Click
        '
        ' Fenster minimieren
        '________________________________________________________________________________________________________
        '
        aktuall = False
        ' aktuall is cleared around minimizing so the Move event it raises does not store the
        ' minimized position through Form_Move.
        Me.WindowState = FormWindowState.Minimized              ' Fenster minimieren
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuTsHilf.Click
        '
        ' Hilfefunktion
        '________________________________________________________________________________________________________
        '
        Dim Hilfe As String = "positionensortieren.html"         ' aufzurufende Hilfedatei
        Fu.HilfeDateiStart(Hilfe)                               ' Hilfe starten
    End Sub
    ''' <summary>
    ''' Closing runs the FormClosing handler, which ends the command.
    ''' </summary>
    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuTsAus.Click
        '
        ' Fenster schliessen
        '________________________________________________________________________________________________________
        '
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads start number, selection mode and direction from the registry, lets CAD collect one or
    ''' all leaders and multileaders, and stores for each a text key in column SL_XY with the object
    ''' in the row Tag. Sorting DL on that key orders the objects; each one whose data reads without
    ''' Fehler gets the next number ZNr, a new text and its data written back. Nothing is done if
    ''' CAD.Start returns False.
    ''' </summary>
    Private Sub OK()
        '
        ' Positionsnummern und Texte einer oder aller Leadern in aktueller Zeichnung eintragen
        '________________________________________________________________________________________________________
        '
        Dim iX As Integer
        ' Coordinates are kept as Integer, so fractional drawing values are rounded before the key
        ' is built.
        Dim iY As Integer
        Dim ZNr As Short
        Dim PosAuswahl As Short
        Dim PosSortWahl As Short
        Dim Anzahl As Short
        Dim LeaderObjekt As Object = Nothing
        Dim Auswahlsatz As Object = Nothing
        ' Flat array of vertex coordinates returned by GetLeaderLineVertices.
        Dim Punkte As Object
        Dim [iN] As Integer
        Dim iZ As Integer
        Dim LeadCount As Integer
        Dim Zeile As Integer
        ' 
        ' Programm starten, wenn Positionsdialoge nicht gerade offen sind
        '
        ZNr = Reg.Lesen(Key, "PosNrAnfang")
        PosAuswahl = Reg.Lesen(Key, "PosAuswahl")
        PosSortWahl = Reg.Lesen(Key, "SortWahl")
        ' Digit count of the offset: 10^(Anzahl - 1) = 10000 is added to each coordinate, and each
        ' key part is padded to Anzahl * 2 = 10 digits.
        Anzahl = 5                                              ' Anzahl der Ziffern: XXXXX
        '
        'Globale Variablen
        '
        Fu.LiWahlLesen()
        '
        ' Listview löschen
        '
        DL.Rows.Clear()
        '
        If CAD.Start(True, True) Then                           ' erfolgreich gestartet
            ' Only in single-pick mode is the window switched off before picking; it is switched
            ' on again after numbering in both modes.
            If Reg.Lesen(Key, "PosAuswahl") = 0 Then Fu.FensterEinAus(Me, False)
            CAD.StatusAnzeige(Sp.PosER(0) & " / " & Sp.PosER(6), False)                ' "Positionen Einlesen / Beenden"
            Select Case PosAuswahl
                Case 0                                          ' Einen Leader auswählen
                    Auswahlsatz = CAD.AuswahlsatzWählen("LEADER,MULTILEADER", "")
                Case 1                                          ' Alle Leadern / Multileadern  auswählen
                    Auswahlsatz = CAD.AuswahlsatzAlles("LEADER,MULTILEADER")
            End Select
            ' Count - 1 is the last index; an empty selection gives -1 and the loop does not run.
            LeadCount = (Auswahlsatz.count - 1)                 ' Anzahl Leaders
            '
            ' Alle Leadern-Daten sammeln und anzeigen
            '
            For [iN] = 0 To LeadCount                             ' Alle Leader
                Select Case Auswahlsatz([iN]).ObjectName.ToString
                    Case "AcDbLeader"
                        LeaderObjekt = Auswahlsatz([iN]).annotation
                        iX = LeaderObjekt.InsertionPoint(0)     ' Einfügepunkt
                        iY = LeaderObjekt.InsertionPoint(1)
                    Case "AcDbMLeader"                          ' Multileader
                        LeaderObjekt = Auswahlsatz([iN])
                        Punkte = LeaderObjekt.GetLeaderLineVertices(0)      ' Alle Punkte
                        ' The vertex array holds x, y, z triples, so the last three entries are
                        ' the coordinates of the final vertex.
                        iX = Punkte(Punkte.length - 3)
                        iY = Punkte(Punkte.length - 2)
                        iZ = Punkte(Punkte.length - 1)
                End Select
                '
                ' Anzeigen in DataListen
                '
                Zeile = DL.Rows.Add()
                ' Each case adds 10000 to both coordinates, negating one in cases 1 and 2, and
                ' joins both zero-padded to 10 digits with "+", so text order matches numeric
                ' order while values stay non-negative. Case 1 with X = 120, Y = 45: iX = -120 +
                ' 10000 = 9880, iY = 10045, key "0000010045+0000009880".
                Select Case PosSortWahl
                    Case 1
                        ' Case 1 keys on Y first; with X negated, the descending sort runs from
                        ' large Y and, at equal Y, from small X to large X.
                        iX = 0 - iX + (10 ^ (Anzahl - 1))
                        iY = iY + (10 ^ (Anzahl - 1))
                        DL.Rows([iN]).Cells("SL_XY").Value = iY.ToString.PadLeft(Anzahl * 2, "0") & "+" & _
                                                             iX.ToString.PadLeft(Anzahl * 2, "0")
                    Case 2
                        ' Case 2 keys on X first and negates Y, so the ascending sort runs from
                        ' small X and, at equal X, from large Y to small Y.
                        iX = iX + (10 ^ (Anzahl - 1))
                        iY = 0 - iY + (10 ^ (Anzahl - 1))
                        DL.Rows([iN]).Cells("SL_XY").Value = iX.ToString.PadLeft(Anzahl * 2, "0") & "+" & _
                                                           iY.ToString.PadLeft(Anzahl * 2, "0")
                    Case 3
                        ' Case 3 keys on Y then X without negation; sorted descending, from large
                        ' Y and at equal Y from large X.
                        iX = iX + (10 ^ (Anzahl - 1))
                        iY = iY + (10 ^ (Anzahl - 1))
                        DL.Rows([iN]).Cells("SL_XY").Value = iY.ToString.PadLeft(Anzahl * 2, "0") & "+" & _
                                                    iX.ToString.PadLeft(Anzahl * 2, "0")
                    Case 4
                        ' Case 4 keys on X then Y; sorted ascending, from small X and at equal X
                        ' from small Y.
                        iX = iX + (10 ^ (Anzahl - 1))
                        iY = iY + (10 ^ (Anzahl - 1))
                        DL.Rows([iN]).Cells("SL_XY").Value = iX.ToString.PadLeft(Anzahl * 2, "0") & "+" & _
                                                           iY.ToString.PadLeft(Anzahl * 2, "0")
                End Select
                DL.Rows(Zeile).Tag = LeaderObjekt
            Next [iN]
            '
            ' Liste sortieren
            '
            Select Case PosSortWahl
                ' The directions here must match the key construction above; changing one without
                ' the other reverses the numbering order.
                Case 1
                    DL.Sort(DL.Columns("SL_XY"), System.ComponentModel.ListSortDirection.Descending)
                Case 2
                    DL.Sort(DL.Columns("SL_XY"), System.ComponentModel.ListSortDirection.Ascending)
                Case 3
                    DL.Sort(DL.Columns("SL_XY"), System.ComponentModel.ListSortDirection.Descending)
                Case 4
                    DL.Sort(DL.Columns("SL_XY"), System.ComponentModel.ListSortDirection.Ascending)
            End Select
            '
            ' LeaderObjekt-Liste einlesen, daten einfügen und Text schreiben
            '
            With TI
                ' Walks the rows in sorted order; each row's Tag supplies the object to number.
                For [iN] = 0 To DL.Rows.Count - 1
                    .Objekt = DL.Rows([iN]).Tag
                    TI = CAD.OBVAZA_PosNrLesen(.Objekt)            ' Daten einlesen
                    ' Objects whose data cannot be read are skipped and use up no number.
                    If Not TI.Fehler Then
                        ' The number is set before the text is built, so Fu.PositionsTextErstellen
                        ' puts the new number into the leader text.
                        .Positionsnummer = ZNr.ToString
                        .Objekt.TextString = Fu.PositionsTextErstellen(TI)    ' Text erstellen
                        ' All record fields are written back to the object, with only
                        ' Positionsnummer changed by this loop.
                        CAD.OBVAZA_PosNrSchreiben(.Objekt,
                                               .Positionsnummer.ToString,
                                               .ZeichnungNr.ToString,
                                               .Bezeichnung1.ToString,
                                               .Bezeichnung2.ToString,
                                               .Stückzahl,
                                               .Länge,
                                               .Breite,
                                               .Höhe,
                                               .LängenEinheit.ToString,
                                               .Gewicht,
                                               .GewichtsEinheit.ToString,
                                               .PreisStück,
                                               .PreisStückEinheit.ToString,
                                               .PreisLGF,
                                               .PreisLGFEinheit.ToString,
                                               .Bemerkung,
                                               .TeileNr,
                                               .TeileMaß,
                                               .Texthöhe,
                                               .WahlPositionsText,
                                               .TextPosition,
                                               .Symbol,
                                               .Trennzeichen,
                                               .Umranden,
                                               .FarbeAnpassen,
                                               .UmrandungsArt,
                                               .Volumen,
                                               .VolumenEinheit,
                                               .Dichte,
                                               .DichteEinheit,
                                               .Material,
                                               .Objekthöhe)
                        ' ZNr advances only on success, so numbers stay consecutive across skipped
                        ' objects.
                        ZNr += 1                                ' Eine Positionsnummer weiter
                    End If
                Next
            End With

            ' With automatic numbering the next unused number becomes the new start, in the
            ' control and in the registry; starting at 1 with three leaders numbered leaves 4.
            If PosAuto.Checked Then                             ' automatische Positionsnummer
                ' Assigning a value outside the control's range throws, and the catch then stores
                ' Maximum instead.
                Try
                    PosNrAnfang.Value = ZNr
                    Reg.Schreiben(Key, "PosNrAnfang", ZNr)
                Catch ex As Exception
                    PosNrAnfang.Value = PosNrAnfang.Maximum
                    Reg.Schreiben(Key, "PosNrAnfang", PosNrAnfang.Maximum)
                End Try
            End If
            ' Switches the window back on after numbering, whichever selection mode was used.
            Fu.FensterEinAus(Me, True)
        End If
    End Sub
    ''' <summary>
    ''' Moving the mouse over the listed controls brings the window to the front through
    ''' Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles mnuTS.MouseMove, SC1.Panel1.MouseMove, SortWahl.MouseMove, mnuTsAus.MouseMove, InfoBild.MouseMove
        '
        ' Fenster in den Vordergrund bringen
        '_______________________________________________________________________
        '
        Fu.FormVordergrund(Me)
    End Sub

End Class
