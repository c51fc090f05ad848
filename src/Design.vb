Imports BricscadApp
Imports BricscadDb
Imports System.ComponentModel
Imports System.Runtime.InteropServices

''' <summary>
''' This dialog shows the shades from Liste in grid L. Its settings are kept by Reg under the
''' section in Key and are written back only while aktuall is True.
''' </summary>
Public Class Design

    ''' <summary>
    ''' This is the section under which Reg keeps every setting of this dialog.
    ''' </summary>
    Private Key As String = "Des"
    ''' <summary>
    ''' This stays False until Load has finished. Handlers that save settings or rebuild the list
    ''' check it.
    ''' </summary>
    Public aktuall As Boolean
    Private Liste() As String
    Public Const StartCode As String = "P_DE"
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = FormBorderStyle.FixedSingle
#Region "Fensterelemente"
    Private Sub Design_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt das Laden des Formular.
        '
        ' .Parameterbeschreibung
        '-----------------------
        Reg.Vorgabe(Key, "L", 0)                                                ' L Linker Rand des Fensters     Voreinstellung
        Reg.Vorgabe(Key, "T", 0)                                                ' T Oberer Rand des Fensters     Voreinstellung
        Reg.Vorgabe(Key, "Wmin", 400)                                           ' WMin Minimale Breite
        Reg.Vorgabe(Key, "Wmax", 600)                                           ' WMax Maximale Breite
        Reg.Vorgabe(Key, "Hmin", 421)                                           ' HMin Minimale Höhe
        Reg.Vorgabe(Key, "Hmax", 421)                                           ' HMax Maximale Höhe  
        ' This value drives mnuTsFLächeKörperWahl.Checked. FarbeZuweisen colours faces when it is
        ' True and whole bodies when it is False, so the default False colours bodies.
        Reg.Vorgabe(Key, "FKW", False)                                          ' FKW  Farben wählen zwischen Fläche und Körper: False = Fläche
        Reg.Vorgabe(Key, "FEA", False)                                          ' FEA  Filter EinAus
        Reg.Vorgabe(Key, "FE", "Rot")                                           ' FE   Filter Eingabe
        ' LP is a zero-based row index, so the default 1 selects the second row on first start.
        Reg.Vorgabe(Key, "LP", 1)                                               ' LP Listen Position in der Datagrid.
        Reg.Vorgabe(Key, "TsErw", False)                                        ' TsErw:     ToolStrip vorhanden mit Icons erweitert (MouseOver und Text)
        Reg.Vorgabe(Key, "TsFix", False)                                        ' TsFix:     Dokiert das ToolStrip am Rand oder öffnet es Anhängend
        Me.Text = Sp.Des(0)
        SuchlisteLöschen.Text = "Suchliste löschen"
        Hinweis.Text = "Verbindliche Farbtöne können sich aus dieser Tabelle nicht abgeleitet werden." & vbCrLf &
            "Durch die Bildschirmauflösung, Kontrast und Helligkeit können Abweichungen in den Farben entstehen." & vbCrLf &
            "Für die optimale Anzeige wählen Sie bitte die TRUE COLOR - Farbeinstellung Ihrer Grafikkarte."
        FilterEinAus.Text = "Such Filter ein"
        StandardSetzenRAL.Text = "Visueller Stil für RAL-Farben setzen"
        StandardSetzenRALmK.Text = "Visueller Stil für RAL-Farben mit Korrektur setzen"

        Kon.Text = "Kontrast"
        Hell.Text = "Helligkeit"


        Me.Visible = False                                                      ' Das Fenster verstecken um die Ladezeit nicht zu sehen
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then                        ' ToolTip im ToolStrip unterdrücken oder ausgeben
            Me.ControlBox = True                                                ' ControlBox auch auf True setzen
            TT.Active = True                                                    ' ToolTip aktivieren
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsFarbeSuchen.ToolTipText = "RAL- Farbe von Objekten zu ermitteln"
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            Me.ControlBox = False                                               ' ControlBox auch auf False setzen
            TT.Active = False                                                   ' ToolTip deaktivieren
        End If
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))                       ' Toolstrip erweitert oder Kompakt Erweitert oder kompakt
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))                       ' Toolstrip Dockung wird beim Start eingelesen
        mnuTsFLächeKörperWahl.Checked = CBool(Reg.Lesen(Key, "FKW"))            ' Farben wählen zwischen Fläche und Körper: False = Fläche 
        FilterEinAus.Checked = CBool(Reg.Lesen(Key, "FEA"))                     ' Filter Eingeschaltet
        FilterEingabe.Text = CStr(Reg.Lesen(Key, "FE"))                         ' Filter Eingestellten Wert wiederherstellen.
        ' Liste must be filled before ListeLesen runs, which happens from Shown and from the
        ' filter handlers.
        Liste = Listen.RalListen()

        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)   ' Position, Größe des Form
        AnzeigeAK()                                                             ' Anzeigevariantn ber. 
        ' Setting Checked and Text above fires CheckedChanged, TextChanged, Move and Resize. All
        ' of these handlers check aktuall, so nothing is written to the registry or rebuilt before
        ' this line.
        aktuall = True
    End Sub                                                                 ' Form wird geladen
    ''' <summary>
    ''' The list is built here, after Load has filled Liste and restored the filter switch and
    ''' filter text it depends on.
    ''' </summary>
    Private Sub Design_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt wenn das Formular geladen und angezeigt wird
        '
        ' .Parameterbeschreibung
        '-----------------------
        ListeLesen()
    End Sub
    Private Sub Design_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles MyBase.HelpButtonClicked
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den Aufruf der Hilfedatei
        '
        ' .Parameterbeschreibung
        '-----------------------
        Dim Datei As String = "design.html"                                     ' Hilfedatei
        Fu.HilfeDateiStart(Datei)
    End Sub                                                                 ' Form frag Hilfe an
    Private Sub Design_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den Vorgang des Bewegen des Form. 
        ' Dabei wird der aktuelle Masstab und höhe in der Registry gespeichert
        '
        ' .Parameterbeschreibung
        '-----------------------
        If aktuall = True Then Fu.FormMove(Me)
    End Sub                                                                 ' Form Fenster wird verschoben
    Private Sub Design_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den Vorgang des beenden eines Form.
        ' Die Form werden als Klasse in Bricscad nicht vollständig freigegeben. 
        ' Selbst wenn die Form geschlossen sind, so müssen auch REFERENZ NULLEN gesetzt werden.
        '
        ' .Parameterbeschreibung
        '-----------------------
        Fu.StarteBefehl(StartCode, "*L", "")                                    ' Aufrufen Program

    End Sub                                                                 ' Form wird beendet
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den Vorgang des Size einer Form. Die Autoabmessung des Form. 
        ' Dabei wird der aktuelle des Form in der Registry gespeichert
        '
        ' .Parameterbeschreibung
        '-----------------------
        If aktuall = True Then Fu.resizeUndSplitterSichern(Me, Key)             ' Die Größe der Form sichern
    End Sub

#End Region
#Region "DataGridView und Filter"
    Private Sub L_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles L.CellContentClick
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt das Ereignis wenn im Gridview in irgend einer Zelle ein Klick erfolgt
        '
        ' .Parameterbeschreibung
        '-----------------------
        If aktuall = True Then Reg.Schreiben(Key, "LP", e.RowIndex)             ' Die Aktuelle Position in der Liste
    End Sub
    Private Sub L_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles L.CellContentDoubleClick
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt das Ereignis wenn im Gridview in irgend einer Zelle ein Doppelklick erfolgt
        '
        ' .Parameterbeschreibung
        '-----------------------
        FarbeZuweisen()                                                         ' Weise die Farbe an die Fläche oder Körper im selektieten Blatt zu
    End Sub
    Private Sub SuchlisteLöschen_Click(sender As Object, e As EventArgs) Handles SuchlisteLöschen.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt das Ereignis wenn SuchlisteLöschen geklickt wurde.
        '
        ' .Parameterbeschreibung
        '-----------------------
        ListeLesen()                                                  ' Liste lesen oder neu darstellen
    End Sub
    Private Sub FilterEinAus_CheckedChanged(sender As Object, e As EventArgs) Handles FilterEinAus.CheckedChanged
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt das das els Ein oder Aus geschaltet wurde. Ist der Schalter Aus, wird als Namen die Farbe angezeigt,
        ' ansonnsten fungiert der Filter der Namen 
        '
        ' .Parameterbeschreibung
        '-----------------------
        If aktuall = True Then
            Reg.Schreiben(Key, "FEA", FilterEinAus.Checked)                                                      ' Filter Eingeschaltet
            ListeLesen()                                                  ' Liste lesen oder neu darstellen
            AnzeigeAK()                                                             ' Anzeigevariantn ber. 
        End If
    End Sub
    Private Sub FilterEingabe_TextChanged(sender As Object, e As EventArgs) Handles FilterEingabe.TextChanged
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den das Textfeld Texteingaben
        '
        ' .Parameterbeschreibung
        '-----------------------
        If aktuall = True Then
            Reg.Schreiben(Key, "FE", FilterEingabe.Text)                                                         ' Filterwert
            ListeLesen()                                                  ' Liste lesen oder neu darstellen
        End If
    End Sub
#End Region
#Region " Button"
    Private Sub StandardSetzenRAL_Click(sender As Object, e As EventArgs) Handles StandardSetzenRAL.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub setzt den visuellen Stil für RAL-Farben
        '
        ' .Parameterbeschreibung
        '-----------------------
        Dim pfad As String
        Dim Name As String
        Dim pos(1, 3) As Double
        Dim Befehl As String

        ' The name is both the drawing file name and the base of the visual style name: " 1" is
        ' appended here and " 2" in the corrected variant. Renaming one means renaming the other.
        Name = "PM mechanical Style"
        ' ProDaten must end with a path separator, because the file name is appended directly.
        pfad = Reg.Lesen("Pfad", "ProDaten") & Name & ".dwg"
        If CAD.Start(True, True) Then
            CAD.ZurückAnfang()        ' Abbruch 1
            CAD.StatusAnzeige("Design", False)
            ' Only this variant sets ISOLINES to 0; the corrected variant leaves it as it is.
            CAD.ParameterSet("ISOLINES", 0)
            CAD.AddInsert(pfad, pos, 1, 1, 1, 0)
            ' This reaches LISP as (command "_-VISUALSTYLES" "_C" "_O" "PM mechanical Style 1").
            ' The dash form runs the command-line version of VISUALSTYLES, so no dialog opens.
            Befehl = "(defun PM_VISUALSTILE()(command" + ControlChars.Quote + "_-VISUALSTYLES" + ControlChars.Quote + _
                                                  ControlChars.Quote + "_C" + ControlChars.Quote + _
                                                  ControlChars.Quote + "_O" + ControlChars.Quote + _
                                                  ControlChars.Quote + Name + " 1" + ControlChars.Quote + ") (print))"
            CAD.LispCodeStart(Befehl, "(PM_VISUALSTILE)", 1, False)
            CAD.StatusAnzeige("", False)
            CAD.ZurückEnde()
        End If
    End Sub
    Private Sub StandardSetzenRALmK_Click(sender As Object, e As EventArgs) Handles StandardSetzenRALmK.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub setzt den visuellen Stil für RAL-Farben mit Korrektur
        '
        ' .Parameterbeschreibung
        '-----------------------
        Dim pfad As String
        Dim Name As String
        Dim pos(1, 3) As Double
        Dim Befehl As String

        Name = "PM mechanical Style"
        pfad = Reg.Lesen("Pfad", "ProDaten") & Name & ".dwg"
        If CAD.Start(True, True) Then
            CAD.ZurückAnfang()        ' Abbruch 1
            CAD.StatusAnzeige("Design", False)
            CAD.AddInsert(pfad, pos, 1, 1, 1, 0)
            ' This is the same sequence as StandardSetzenRAL except for the suffix " 2" and the
            ' untouched ISOLINES. Keep both in step when one changes.
            Befehl = "(defun PM_VISUALSTILE()(command" + ControlChars.Quote + "_-VISUALSTYLES" + ControlChars.Quote + _
                                                  ControlChars.Quote + "_C" + ControlChars.Quote + _
                                                  ControlChars.Quote + "_O" + ControlChars.Quote + _
                                                  ControlChars.Quote + Name + " 2" + ControlChars.Quote + ") (print))"
            CAD.LispCodeStart(Befehl, "(PM_VISUALSTILE)", 1, False)
            CAD.StatusAnzeige("", False)
            CAD.ZurückEnde()
        End If
    End Sub
    Private Sub KonW_Scroll(sender As Object, e As EventArgs) Handles KonW.Scroll
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den Vorgang des im Falle einer Änderung
        '
        ' .Parameterbeschreibung
        '-----------------------
        If CAD.ObjektSuchen() = 2 Then CAD.ParameterSet("LINEARCONTRAST", KonW.Value)
        TT.SetToolTip(KonW, KonW.Value.ToString())
    End Sub                                                                 ' Kontrasteinstellungen ändern
    Private Sub KonW_MouseHover(sender As Object, e As EventArgs) Handles KonW.MouseHover
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den Vorgang des im Falle einer Änderung
        '
        ' .Parameterbeschreibung
        '-----------------------
        If CAD.ObjektSuchen() = 2 Then KonW.Value = CInt(CAD.ParameterGet("LINEARCONTRAST"))
        TT.SetToolTip(KonW, KonW.Value.ToString())
    End Sub                                                                 ' Kontrasteinstellungen auslesen anzeigen
    Private Sub HellW_Scroll(sender As Object, e As EventArgs) Handles HellW.Scroll
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den Vorgang des im Falle einer Änderung
        '
        ' .Parameterbeschreibung
        '-----------------------
        If CAD.ObjektSuchen() = 2 Then CAD.ParameterSet("LINEARBRIGHTNESS", HellW.Value)
        TT.SetToolTip(HellW, HellW.Value.ToString())
    End Sub                                                                 ' Helligkeitseinstellungen ändern
    Private Sub HellW_MouseHover(sender As Object, e As EventArgs) Handles HellW.MouseHover
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den Vorgang des im Falle einer Änderung
        '
        ' .Parameterbeschreibung
        '-----------------------
        If CAD.ObjektSuchen() = 2 Then HellW.Value = CInt(CAD.ParameterGet("LINEARBRIGHTNESS"))
        TT.SetToolTip(HellW, HellW.Value.ToString())
    End Sub                                                                 ' Helligkeitseinstellungen auslesen anzeigen
#End Region
#Region " Menüleiste und Tooscript"
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt das überschreiben des Toolsstriptextes. Bei False wird kein Textausgegeben.
        ' Es müssen alle Controlle und Dialogform geändert werden, da sonst die Daten falsch gesichert werden.
        ' 
        ' .Parameterbeschreibung
        '-----------------------
        If aktuall = True Then                                                  ' Nur ausführen wenn der Vorgang durch Laden abgeschlossen ist
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)                       ' Bei True wird der Text untert dem Bild angezeigt
            Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' .Sub_Beschreibung
        '------------------
        '  Dieses Sub Hält den ToolStrip für immer offen oder nur kurz
        '
        ' .Parameterbeschreibung
        '-----------------------
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)                           ' Wird beim Laden eingelesen.
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub minimiert das offene Fenster
        '
        ' .Parameterbeschreibung
        '-----------------------
        aktuall = False                                                         ' Fenster kann nur einmal geöffnet werden. Doppelclick verhindern
        Me.WindowState = FormWindowState.Minimized                              ' Fenster minimieren
        aktuall = True
    End Sub
    Private Sub mnuTsOk_Click(sender As Object, e As EventArgs) Handles mnuTsOk.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt das Ereignis von der Click event des Toolbox
        '
        ' .Parameterbeschreibung
        '-----------------------
        FarbeZuweisen()
    End Sub
    Private Sub mnuTsFLächeKörperWahl_Click(sender As Object, e As EventArgs) Handles mnuTsFLächeKörperWahl.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub wechselt zwischen der Fläche und einer Körperzuordnung
        '
        ' .Parameterbeschreibung
        '-----------------------
        If aktuall = True Then
            Reg.Schreiben(Key, "FKW", mnuTsFLächeKörperWahl.Checked)                       ' Farben zwischen Fläche und Körper  (True = Fläche)
            AnzeigeAK()
        End If
    End Sub
    Private Sub mnuTsFarbeSuchen_Click(sender As Object, e As EventArgs) Handles mnuTsFarbeSuchen.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub ermittelt die Farben der gewählten Objekte und zeigt 
        ' die passenden Farbtöne im Gridview an.
        '
        ' .Parameterbeschreibung
        '-----------------------
        Dim Sel As Object                                                       ' Auswahlsatz für Abfragen
        Dim Obj As Object                                                       ' Objektname Name
        Dim pos, h As Short
        Dim b As Short

        If CAD.Start(True, True) Then                                           ' Programm wurde gestartet starten
            Fu.FensterEinAus(Me, False)                                         ' Das Fenster vor- bzw. zurückstellen
            ' The full list is replaced by the search result. SuchlisteLöschen is shown afterwards
            ' so the full list can be rebuilt through ListeLesen, which hides the button again.
            L.Rows.Clear()


            Sel = CAD.AuswahlsatzFenster("")                                ' Ao
            Fu.FensterEinAus(Me, True)                                          ' Das Fenster vor- bzw. zurückstellen

            For pos = 0 To Sel.count - 1
                Dim Farbe As String                                     ' Farbe
                Obj = Sel.item(pos)                                     ' Objektname Name

                ' This builds the search key in exactly the list format, with no spaces: red 204,
                ' green 0, blue 0 gives "204,0,0". A list entry written with spaces or leading
                ' zeros never matches.
                Farbe = Obj.truecolor.red.ToString + "," & Obj.truecolor.green & "," & Obj.truecolor.blue
                ' Every selected object is compared with the whole list. Objects of the same shade
                ' each add their own row, and an object whose colour is in no entry adds none.
                For b = 0 To Liste.Length - 1 Step 3
                    Try
                        If Farbe = Liste(b + 2) Then
                            With L.Rows
                                h = .Add
                                Dim Fa() As String = Liste(b + 2).ToString.Split(",")
                                .Item(h).Cells("SpF").Style.BackColor = Color.FromArgb(Fa(0), Fa(1), Fa(2))      ' Array Index aufsplitten und zugeordnen
                                .Item(h).Cells("SpF").Style.SelectionBackColor = .Item(h).Cells("SpF").Style.BackColor ' Selektierte Beackround = Backround
                                .Item(h).Cells("SpR").Value = Liste(b).ToString()
                                .Item(h).Cells("SpB").Value = Liste(b + 1).ToString()
                                .Item(h).Cells("RGB").Value = Liste(b + 2).ToString()
                            End With
                        End If
                    Catch ex As Exception
                    End Try

                Next
            Next
            SuchlisteLöschen.Visible = True
        End If
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt den Aufruf der Hilfedatei
        '
        ' .Parameterbeschreibung
        '-----------------------
        Dim Datei As String = "design.html"                                     ' Hilfe Datei  
        Fu.HilfeDateiStart(Datei)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub schließt die Dialogform
        '
        ' .Parameterbeschreibung
        '-----------------------
        Me.Close()                                                              ' Form schließen
    End Sub
#End Region
#Region "Hilfsprogramme"
    Private Sub AnzeigeAK()
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt die verschiedene Anzeige in den Controllen
        '
        ' .Parameterbeschreibung
        '-----------------------

        If FilterEinAus.Checked Then
            FilterEingabe.Enabled = True
        Else
            FilterEingabe.Enabled = False
        End If
        ' The tooltips change only when mTT is on, but the face or body icon always follows the
        ' switch.
        If mnuTsFLächeKörperWahl.Checked Then                                                              ' Farben zwischen Fläche und Körper  (True = Fläche)
            If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
                mnuTsOk.ToolTipText = "Einer Fläche eine Farbe zuweisen"
                mnuTsFLächeKörperWahl.ToolTipText = "Farben zuweisen zwischen Fläche und Körper wählen" & vbCrLf & "Fläche gewählt"
            End If
            mnuTsFLächeKörperWahl.Image = My.Resources.mnu_Fläche
        Else
            If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
                mnuTsOk.ToolTipText = "Einem Körper eine Farbe zuweisen"
                mnuTsFLächeKörperWahl.ToolTipText = "Farben zuweisen zwischen Fläche und Körper wählen" & vbCrLf & "Körper gewählt"
            End If
            mnuTsFLächeKörperWahl.Image = My.Resources.mnu_Körper
        End If
    End Sub
    Private Sub ListeLesen()
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub behandelt das Ereignis wenn die Liste neu aufgebaut werden soll
        '
        ' .Parameterbeschreibung
        '-----------------------
        Dim i, h As Short,
            f As Short,
            s As Boolean             ' Schalter
        ' Auto sizing is switched off before the rows are added, so the grid does not re-measure
        ' columns and rows after every single row.
        L.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        L.Rows.Clear()
        SuchlisteLöschen.Visible = False
        With L.Rows                                                            ' Spaltenname anzeigen bzw. einlesen
            ' Liste is read as flat triples. Index i holds the shade name, i+1 its description and
            ' i+2 the colour as "r,g,b". Its length must be a multiple of 3, or Liste(i + 2) runs
            ' past the end on the last pass.
            For i = 0 To Liste.Length - 1 Step 3
                If FilterEinAus.Checked Then
                    ' ------------------------------------------------------------------------------------------------------------
                    ' Nur Zeilen darstellen, deren Name oder Bezeichnung den Suchtext enthält.
                    ' ------------------------------------------------------------------------------------------------------------
                    If InStr(Liste(i + 1).ToString.ToUpper, FilterEingabe.Text.ToUpper) = 0 And InStr(Liste(i + 0).ToString.ToUpper, FilterEingabe.Text.ToUpper) = 0 Then
                        s = False
                    Else
                        s = True
                    End If
                Else
                    s = True
                End If
                If s = True Then
                    h = .Add
                    ' Each part must convert to a whole number from 0 to 255, or FromArgb throws
                    ' and the rebuild stops. For example, "255,0,0" gives pure red.
                    Dim Fa() As String = Liste(i + 2).ToString.Split(",")
                    .Item(h).Cells("SpF").Style.BackColor = Color.FromArgb(Fa(0), Fa(1), Fa(2))      ' Array Index aufsplitten und zugeordnen
                    ' The swatch keeps its colour when its row is selected instead of being
                    ' painted over by the selection colour.
                    .Item(h).Cells("SpF").Style.SelectionBackColor = .Item(h).Cells("SpF").Style.BackColor ' Selektierte Beackround = Backround
                    .Item(h).Cells("SpR").Value = Liste(i).ToString()
                    .Item(h).Cells("SpB").Value = Liste(i + 1).ToString()
                    .Item(h).Cells("RGB").Value = Liste(i + 2).ToString()
                End If
            Next
        End With

        ' LP is an index into the rows shown right now, and those depend on the filter. The same
        ' number can point to another shade after the filter text changes.
        f = Reg.Lesen(Key, "LP")                                                ' -1 ist eine Markierung.
        Try
            L.Rows(f).Selected = True
            ' FirstDisplayedScrollingRowIndex is -1 while no row is displayed, so scrolling is
            ' only attempted once the grid already shows rows.
            If L.FirstDisplayedScrollingRowIndex >= 0 Then L.FirstDisplayedScrollingRowIndex = f
        Catch ex As Exception
            ' When the stored index is past the end of the filtered list, the selection falls back
            ' to row 0 and 0 is written back. If there are no rows at all, this second attempt
            ' also fails and the grid stays without a selection.
            Try
                f = 0
                L.Rows(f).Selected = True
                If L.FirstDisplayedScrollingRowIndex >= 0 Then L.FirstDisplayedScrollingRowIndex = f
                Reg.Schreiben(Key, "LP", f)                                                ' Die Aktuelle Position in der Liste
            Catch
            End Try
        End Try
    End Sub
    Private Sub FarbeZuweisen()
        ' .Sub_Beschreibung
        '------------------
        ' Dieses Sub weist die Farbe der selektierten Zeile einer Fläche oder einem Körper zu
        '
        ' .Parameterbeschreibung
        '-----------------------
        If L.SelectedRows.Count = 0 OrElse L.SelectedRows.Item(0).Cells("RGB").Value = ",," Then              ' Leere Zeile
            MsgBox("Es wurde keine Farbe gewählt", MsgBoxStyle.OkOnly + vbSystemModal + MsgBoxStyle.MsgBoxSetForeground + 128, Me.Text)
            Exit Sub
        End If
        If CAD.Start(True, True) Then
            If mnuTsFLächeKörperWahl.Checked Then
                FlächeFarbezuweisen()
            Else
                KörperFarbezuweisen()
            End If

        End If
    End Sub
    Private Sub KörperFarbezuweisen()
        ' .Sub_Beschreibung
        '------------------
        '  Hier wird den gewählten Körpern die Farbe der selektierten Zeile zugewiesen
        '
        ' .Parameterbeschreibung
        '-----------------------
        Dim pos As Short
        Dim Sel As Object
        Dim Color As BricscadDb.AcadAcCmColor                                   ' Am Bildschirm angezeigte Farbe
        Dim Obj As AcadEntity                                                   ' Objektname Name
        Dim Farbe() As String

        With L.SelectedRows.Item(0)
            ' The dialog is hidden while objects are picked in the drawing and shown again at the
            ' end. ZurückAnfang and ZurückEnde enclose all changes, so new steps belong between
            ' them.
            Fu.FensterEinAus(Me, False)                                         ' Das Fenster vor- bzw. zurückstellen
            CAD.ZurückAnfang()                                                  ' Abbruch 1
            CAD.StatusAnzeige("Design", False)
            Sel = CAD.AuswahlsatzFenster("")                                        ' Ao
            For pos = 0 To Sel.count - 1
                Obj = Sel.item(pos)                                     ' Objektname Name
                Color = Obj.TrueColor                                   ' Datenstruktur der Farben aus der Fläche.
                ' The RGB text is split on every pass. The three parts go to SetRGB as strings and
                ' are converted on the call, so they must be whole numbers from 0 to 255.
                Farbe = .Cells("RGB").Value.ToString.Split(",")
                Color.SetRGB(Farbe(0), Farbe(1), Farbe(2))              ' Durch den Befehl wird die Farbe zugeordnet
                Obj.TrueColor.ColorMethod = BricscadDb.AcColorMethod.acColorMethodByRGB
                Obj.TrueColor = Color                                   ' Color zuordnen
            Next
            CAD.BefehlAbbruch()
            CAD.StatusAnzeige("", False)
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)

        End With
    End Sub
    Private Sub FlächeFarbezuweisen()
        ' .Sub_Beschreibung
        '------------------
        '  Weist einer Fläche die Farbe der selektierten Zeile zu.
        '
        ' .Parameterbeschreibung
        '-----------------------
        Dim Befehl As String
        With L.SelectedRows.Item(0)
            Try
                ' The LISP defines a command that runs SOLIDEDIT, Face, coLor. It waits at PAUSE
                ' for the faces to be picked and ends the pick with an empty answer. It then gives
                ' the RGB cell text as the colour and closes the remaining prompts with two empty
                ' answers. The text is inserted as it stands, so it must keep the "r,g,b" form.
                Befehl = "(defun C:PM_Farbe()" + _
                                    "(command" + ControlChars.Quote + "_solidedit" + ControlChars.Quote + _
                                    ControlChars.Quote + "_F" + ControlChars.Quote + _
                                    ControlChars.Quote + "_L" + ControlChars.Quote + "PAUSE" + _
                                    ControlChars.Quote + ControlChars.Quote + ControlChars.Quote + .Cells("RGB").Value.ToString + _
                                    ControlChars.Quote + ControlChars.Quote + ControlChars.Quote + ControlChars.Quote + ControlChars.Quote + ") (print))"
                ' ZurückAnfang and ZurückEnde enclose the LISP run here as well. The dialog is
                ' hidden so the faces can be picked at the PAUSE.
                Fu.FensterEinAus(Me, False)                                         ' Das Fenster vor- bzw. zurückstellen
                CAD.ZurückAnfang()                                                  ' Abbruch 1
                CAD.StatusAnzeige("Design", False)
                ' The C: prefix in the defun makes PM_Farbe a command, which is started here by
                ' that name.
                CAD.LispCodeStart(Befehl, "PM_FARBE", 0, True)
                CAD.StatusAnzeige("", False)
                CAD.ZurückEnde()
                Fu.FensterEinAus(Me, True)
            Catch ex As Exception

            End Try
        End With
    End Sub

    ''' <summary>
    ''' Every mouse move over these controls calls Fu.FormVordergrund. A control left out of Handles
    ''' does not bring the dialog forward.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTS.MouseMove, mnuTsAus.MouseMove, SC1.Panel1.MouseMove, SC1.Panel2.MouseMove, L.MouseMove, Hinweis.MouseMove     ' FormVordergrund
        ' .Sub_Beschreibung
        '------------------
        ' Holt das Fenster in den Vordergrund
        '
        ' .Parameterbeschreibung
        '-----------------------
        Fu.FormVordergrund(Me)                                               ' **** Fenster im Vordergrund aufrufen *************
    End Sub                                                                 ' Fenster im Vordergrund aufrufen
#End Region


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If CAD.Start(True, True) Then
            Dim i As Short
            Dim neu As AcadMaterial
            Dim ms As AcadMaterials = Definitionen.BCadObj.ActiveDocument.Materials
            neu = Definitionen.BCadObj.ActiveDocument.Materials.Add("A")
            For i = 0 To ms.Count - 1
                Dim h As Object = ms.Item(i)
            Next
        End If
    End Sub
End Class
