' Edits the data fields of one drawing. Each L1 row stands for one tag (ATT_BEZ). It shows that
' tag's value from the drawing's block attributes (ATT), from the document's custom SummaryInfo
' (DWG) and from the project database text file (DBF), with the chosen value in the Wert column.
' Selecting a row makes L2_DatenSchreiben load the matching catalogue text file into the L2 tree,
' and a picked entry is copied into Wert; the ZK_RG row also shows a weight calculator whose
' result can be copied the same way. DatenSichern writes every Wert back to all three stores. The
' aktuall flag keeps handlers idle while code changes controls, and DatenMüssenGesichernWerden
' makes AbfrageDatenSichern ask before a reload or close.
Imports System.Windows.Forms

Public Class DwgDatenEditor
    ''' <summary>
    ''' Prefix passed with every Reg.Vorgabe, Reg.Lesen and Reg.Schreiben call in this form, so all
    ''' values of this form are kept under the same key.
    ''' </summary>
    Private Key As String = "DE"
    ''' <summary>
    ''' Resize, Move, SelectionChanged, TabBe and input handlers do nothing while this is False; it
    ''' becomes True only after Shown has filled both lists, and code sets it False for a while when
    ''' it changes controls itself.
    ''' </summary>
    Public aktuall As Boolean        ' Schalter zwischen aufbau und weitergabe 
    Private DBD As Definitionen.DB
    ''' <summary>
    ''' Index of the L1 row last selected; LetztegewählterDateinamen maps it to a catalogue file,
    ''' and copy and delete actions write into this row's Wert cell.
    ''' </summary>
    Public LetztegewählteMenüZeile As Int16
    ''' <summary>
    ''' Change number taken from a ZK_AE_NR_n row in L2_DatenSchreiben; 0 means no change row is
    ''' selected, which disables L2TsIndex.
    ''' </summary>
    Public ÄnderungsIndex As Int16
    ''' <summary>
    ''' True while Wert values differ from what was last saved; only AnzeigeDatenSichern sets it.
    ''' </summary>
    Private DatenMüssenGesichernWerden As Boolean

    ''' <summary>
    ''' Link opened by L2_Info; only the ZK_OF.TXT catalogue sets it.
    ''' </summary>
    Private L2_Info_URL As String
    ''' <summary>
    ''' Holds the TsFix value that Load forces to False for the V_OE and V_RA callers, so
    ''' FormClosing can put it back.
    ''' </summary>
    Private AltFix As Boolean

    ''' <summary>
    ''' Passed to Fu.FensterAnpassen and to Fu.StarteBefehl on closing.
    ''' </summary>
    Public Const StartCode As String = "V_DE"

    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    ''' <summary>
    ''' Writes defaults for all values this form reads, sets the menu and column texts, and reads
    ''' back the calculator inputs and menu states before the window is laid out.
    ''' </summary>
    Private Sub DwgDatenEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every key read later with Reg.Lesen(Key, ...) gets its Reg.Vorgabe call first, so the
        ' reads below and in the handlers have a value to return.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 700)
        Reg.Vorgabe(Key, "Wmax", 950)
        Reg.Vorgabe(Key, "Hmin", 650)
        Reg.Vorgabe(Key, "Hmax", 650)
        Reg.Vorgabe(Key, "TsErw", True)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "PfadDDE", Reg.Lesen("Pfad", "DWG"))
        Reg.Vorgabe(Key, "DwgNameDDE", "")
        Reg.Vorgabe(Key, "asDialog", "")
        Reg.Vorgabe(Key, "TabIndex", 0)    ' Welcher Zeichnung Tab angezeigt werden soll   
        Reg.Vorgabe(Key, "DwgPfadAnzeigen", True)

        ' Starting inputs of the weight calculator, one pair or triple per TabBe page: round bar,
        ' tube, flat bar, square bar and hexagon.
        Reg.Vorgabe(Key, "E_Rd_1", "10")
        Reg.Vorgabe(Key, "E_Rd_2", "50")
        Reg.Vorgabe(Key, "E_Ro_1", "20")
        Reg.Vorgabe(Key, "E_Ro_2", "16")
        Reg.Vorgabe(Key, "E_Ro_3", "2")
        Reg.Vorgabe(Key, "E_Ro_4", "50")
        Reg.Vorgabe(Key, "E_Fl_1", "20")
        Reg.Vorgabe(Key, "E_Fl_2", "30")
        Reg.Vorgabe(Key, "E_Fl_3", "50")
        Reg.Vorgabe(Key, "E_Vk_1", "20")
        Reg.Vorgabe(Key, "E_Vk_2", "50")
        Reg.Vorgabe(Key, "E_Sk_1", "17")
        Reg.Vorgabe(Key, "E_SK_2", "50")

        'Texte der Befehle setzen
        Me.Text = Sp.DE(0)
        ' Column headers and menu texts come from Sp.DE and Sp.Alle by fixed index.
        L1.Columns("ATT").HeaderText = Sp.DE(1)
        L1.Columns("DWG").HeaderText = Sp.DE(3)
        L1.Columns("DBF").HeaderText = Sp.DE(5)
        L1.Columns("ATT_BEZ").HeaderText = Sp.DE(7)
        mnuTsInfo.Text = ""
        mnuTsSichern.Text = Sp.DE(18)
        mnuTsOpen.Text = Sp.DE(20)
        L1_Ts_ListeAktuallisieren.ToolTipText = Sp.DE(21) & vbCrLf & Sp.DE(22)
        L2mnuErweitern.Text = Sp.Alle(14)
        L2mnuReduzieren.Text = Sp.Alle(15)
        Me.Visible = False

        '# Tooltips
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ' Tooltips and the control box are switched together by the "mTT" value in
            ' "Einstellungen".
            Me.ControlBox = True
            TT.Active = True
            L1.Columns("ATT").ToolTipText = Sp.DE(2)
            L1.Columns("DWG").ToolTipText = Sp.DE(4)
            L1.Columns("DBF").ToolTipText = Sp.DE(6)
            mnuL2Weiter.ToolTipText = Sp.DE(8)
            mnuL2LöschenWeiter.ToolTipText = Sp.DE(9)
            mnuL2Kopieren.ToolTipText = Sp.DE(10)
            mnuL2Öffnen.ToolTipText = Sp.DE(11)
            TabBeRu.ToolTipText = Sp.DE(12)
            TabBeRo.ToolTipText = Sp.DE(13)
            TabBeFl.ToolTipText = Sp.DE(14)
            TabBeVk.ToolTipText = Sp.DE(15)
            TabBeSk.ToolTipText = Sp.DE(16)
            TabBerKopie.Text = Sp.DE(17)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            L2TsIndex.ToolTipText = Sp.DE(23)
            L2TsPfad.ToolTipText = Sp.DE(58)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            Me.ControlBox = False
            TT.Active = False
        End If

        ' The calculator inputs are filled while aktuall is still False, so their ValueChanged
        ' handlers neither write back nor start a calculation.
        E_Rd_1.Value = Reg.Lesen(Key, "E_Rd_1")
        E_Rd_2.Value = Reg.Lesen(Key, "E_Rd_2")
        E_Ro_1.Value = Reg.Lesen(Key, "E_Ro_1")
        E_Ro_2.Value = Reg.Lesen(Key, "E_Ro_2")
        E_Ro_3.Value = Reg.Lesen(Key, "E_Ro_3")
        E_Ro_4.Value = Reg.Lesen(Key, "E_Ro_4")
        E_Fl_1.Value = Reg.Lesen(Key, "E_Fl_1")
        E_Fl_2.Value = Reg.Lesen(Key, "E_Fl_2")
        E_Fl_3.Value = Reg.Lesen(Key, "E_Fl_3")
        E_Vk_1.Value = Reg.Lesen(Key, "E_Vk_1")
        E_Vk_2.Value = Reg.Lesen(Key, "E_Vk_2")
        E_Sk_1.Value = Reg.Lesen(Key, "E_Sk_1")
        E_Sk_2.Value = Reg.Lesen(Key, "E_SK_2")


        ' The menu check states mirror the Reg values; their Click handlers write them back.
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")

        ' For the V_OE and V_RA callers, opening another drawing is blocked and TsFix is forced to
        ' False with the old value kept in AltFix; with no caller both menu entries stay enabled.
        Select Case Reg.Lesen(Key, "asDialog").ToString
            Case "V_OE", "V_RA"
                ' DWG Suchen/Ersetzen.DWG  ist geöffnet und mnuTsOpen ist Aufgehoben und mnuTsFix muss auf False stehen
                mnuTsOpen.Enabled = False
                mnuTsFix.Enabled = False
                AltFix = Reg.Lesen(Key, "TsFix")
                Reg.Schreiben(Key, "TsFix", False)
            Case ""
                ' DWG Maschinenbuch ist geöffnet und mnuTsOpen ist aktiv und mnuTsFix ist aktiv
                mnuTsOpen.Enabled = True
                mnuTsFix.Enabled = True
        End Select

        ' Read after the Select Case, so for the V_OE and V_RA callers the check shows the forced
        ' False.
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        L2TsPfad.Checked = Reg.Lesen(Key, "DwgPfadAnzeigen")

        mnuL2.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand

        ' Sizes the Wert column before the window layout is applied.
        ListeAnpassen()


        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)


    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills L1 and then L2 before aktuall turns True, so neither the row selection nor the layout
    ''' save below reacts to the filling itself.
    ''' </summary>
    Private Sub DwgDatenEditor_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        L1_DatenInListeEinlesen()
        L2_DatenSchreiben()
        ' From here on the handlers gated by aktuall are live.
        aktuall = True

        Fu.resizeUndSplitterSichern(Me, Key)

        ' Selecting row 0 fires L1_SelectionChanged, which now rebuilds L2 for that row; an empty
        ' list makes the index throw, which is ignored.
        Try
            L1.Rows(0).Selected = True
        Catch ex As Exception
        End Try

        ' Setting TopMost to False and then True brings this window in front again while the
        ' ProjektVerwaltung window is open.
        If ProjektVerwaltung.Visible Then
            Me.TopMost = False
            Me.TopMost = True
        End If

    End Sub

    Private Sub DwgDatenEditor_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim HilfeDateiname As String = "dwg_daten-editor.html"
        Fu.HilfeDateiStart(HilfeDateiname)
    End Sub

    ''' <summary>
    ''' Closing goes ahead only if AbfrageDatenSichern allows it; otherwise the close is cancelled.
    ''' </summary>
    Private Sub DwgDatenEditor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If AbfrageDatenSichern() Then
            If SuchenErsetzen.Visible Then SuchenErsetzen.Close()
            ' After the save question, the code here turns the handlers off, starts the "*L"
            ' command for StartCode and, for the V_OE and V_RA callers, restores the TsFix value
            ' saved in AltFix at load.
            If Not e.Cancel Then
                aktuall = False
                Fu.StarteBefehl(StartCode, "*L", "")
                Select Case Reg.Lesen(Key, "asDialog").ToString
                    Case "V_OE", "V_RA"
                        Reg.Schreiben(Key, "TsFix", AltFix)
                        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
                    Case ""
                End Select
            End If
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Moves are passed on only after Shown, so positioning the window during load does not reach
    ''' Fu.FormMove.
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fu.FormMove(Me)
    End Sub

    ''' <summary>
    ''' A moved splitter saves the layout and widens the Wert column to fill L1 again.
    ''' </summary>
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then
            Fu.resizeUndSplitterSichern(Me, Key)
            ListeAnpassen()
        End If
    End Sub

    ''' <summary>
    ''' Same as the splitter handler: save the layout, then refit the Wert column.
    ''' </summary>
    Private Sub DwgDatenEditor_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall Then
            Fu.resizeUndSplitterSichern(Me, Key)
            ListeAnpassen()
        End If
    End Sub

    ''' <summary>
    ''' The Wert column gets the whole L1 width except the row headers; for example, width 600 with
    ''' headers of 150 gives a Wert width of 450.
    ''' </summary>
    Private Sub ListeAnpassen()
        Dim Wmax As Int16 = L1.Width - L1.RowHeadersWidth
        L1.Columns("Wert").Width = Wmax
    End Sub

#Region "                                       L1-Liste"
    ''' <summary>
    ''' Starting to edit any cell counts as a change, so the save menu is enabled even before the
    ''' value really changes.
    ''' </summary>
    Private Sub L1_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles L1.CellBeginEdit
        AnzeigeDatenSichern(True)
    End Sub

    ''' <summary>
    ''' Rebuilds L1: 11 fixed rows, plus 24 change rows when a drawing is open in CAD. It fills ATT
    ''' from block attributes, DWG from SummaryInfo and DBF from the database file, and then picks
    ''' Wert and the save state for each row.
    ''' </summary>
    Private Sub L1_DatenInListeEinlesen()
        Dim iRow As Integer
        Dim Index As Integer
        Dim ix2 As Integer
        Dim ist_SW As Boolean
        Dim projekt_sw As Boolean
        Dim N As Definitionen.LiAtt
        Dim aktUrsprung As Boolean

        '# Tablle leeren
        aktUrsprung = aktuall
        ' aktuall is off while rows are added and removed, so SelectionChanged does not rebuild L2
        ' for every row; the value from before is restored at the end.
        aktuall = False

        '*** Zeilen eintragen ***
        Dim Wert As String = ""
        Dim DWG As String = ""
        Dim D As Object
        Dim das As BricscadDb.AcadSummaryInfo
        Dim Dateiname As String
        Dim PfadName As String = ""
        Dim DBF_Zeile As String()

        '#  FensterArt abfragen
        If CAD.ObjektSuchen = 2 Then
            ist_SW = True
        Else
            ist_SW = False
        End If
        If ProjektVerwaltung.Visible Then projekt_sw = True Else projekt_sw = False

        ' RowHeadersWidth 150 leaves room for the row captions set below.
        L1.Rows.Clear()
        L1.RowHeadersWidth = 150
        Index = 0
        ' Adds rows while Index runs 0 to 10, giving the 11 fixed rows 0 to 10 that the DBF fields
        ' and LetztegewählterDateinamen rely on.
        Do
            L1.Rows.Add()
            Index += 1
        Loop Until Index > 10

        L1.Rows(0).HeaderCell.Value = Sp.DE(25)
        L1.Rows(1).HeaderCell.Value = Sp.DE(26)
        L1.Rows(2).HeaderCell.Value = Sp.DE(27)
        L1.Rows(3).HeaderCell.Value = Sp.DE(28)
        L1.Rows(4).HeaderCell.Value = Sp.DE(29)
        L1.Rows(5).HeaderCell.Value = Sp.DE(30)
        L1.Rows(6).HeaderCell.Value = Sp.DE(31)
        L1.Rows(7).HeaderCell.Value = Sp.DE(32)
        L1.Rows(8).HeaderCell.Value = Sp.DE(33)
        L1.Rows(9).HeaderCell.Value = Sp.DE(34)
        L1.Rows(10).HeaderCell.Value = Sp.DE(35)

        ' ATT_BEZ holds the tag name that links each row to an attribute tag, a SummaryInfo custom
        ' key and, by row position, a database field.
        L1.Rows(0).Cells("ATT_BEZ").Value = "ZK_BN1"
        L1.Rows(1).Cells("ATT_BEZ").Value = "ZK_BN2"
        L1.Rows(2).Cells("ATT_BEZ").Value = "ZK_ZN"
        L1.Rows(3).Cells("ATT_BEZ").Value = "ZK_BN"
        L1.Rows(4).Cells("ATT_BEZ").Value = "ZK_BD"
        L1.Rows(5).Cells("ATT_BEZ").Value = "ZK_WB"
        L1.Rows(6).Cells("ATT_BEZ").Value = "ZK_OF"
        L1.Rows(7).Cells("ATT_BEZ").Value = "ZK_MA"
        L1.Rows(8).Cells("ATT_BEZ").Value = "ZK_WS"
        L1.Rows(9).Cells("ATT_BEZ").Value = "ZK_RG"
        L1.Rows(10).Cells("ATT_BEZ").Value = "ZK_BE"
        ' Change rows exist only when CAD.ObjektSuchen returned 2; projects opened without CAD
        ' show just the 11 fixed rows.
        If ist_SW Then
            '##### Änderungseinträge erzeugen ###################
            Index = 1
            ' Index 1 to 8 adds three rows each (number, date, name), so the change rows run from
            ' 11 to 34; for example, block 2 fills rows 14, 15 and 16 with tags ZK_AE_NR_2,
            ' ZK_AE_DA_2 and ZK_AE_NA_2.
            Do
                iRow = L1.Rows.Add()
                L1.Rows(iRow).HeaderCell.Value = Sp.DE(36) & " " & Index.ToString  ' Geändert nach
                L1.Rows(iRow).Cells("ATT_BEZ").Value = "ZK_AE_NR_" & Index.ToString
                iRow = L1.Rows.Add()
                L1.Rows(iRow).HeaderCell.Value = Sp.DE(37).PadLeft(25, " ") & " " & Index.ToString  ' am Datum
                L1.Rows(iRow).Cells("ATT_BEZ").Value = "ZK_AE_DA_" & Index.ToString
                iRow = L1.Rows.Add()
                L1.Rows(iRow).HeaderCell.Value = Sp.DE(38).PadLeft(25, " ") & " " & Index.ToString  ' Name
                L1.Rows(iRow).Cells("ATT_BEZ").Value = "ZK_AE_NA_" & Index.ToString
                Index += 1
            Loop Until Index = 9
        End If

        '### Attribute Eintrag ###################################
        If ist_SW Then
            ' Scans all inserts and stops at the first one that is named SCHRATT or starts with
            ' "FOR_" and that returns at least one attribute.
            D = CAD.AuswahlsatzAlles("Insert")
            For Index = 0 To D.count - 1
                Try
                    ' Or does not short-circuit, so a name shorter than four characters makes
                    ' Substring throw even for other names; the Catch just moves on to the next
                    ' insert.
                    If D.item(Index).Name = "SCHRATT" Or D.item(Index).Name.ToString.Substring(0, 4) = "FOR_" Then
                        N = CAD.GetAttributes(D.item(Index))
                        If N.Anzahl > 0 Then
                            Exit For 'Schriftfeld gefunden und Attribute erhalten
                        End If
                    End If
                Catch ex As Exception
                    'kein Attribut und keine Definition vorhanden
                End Try
            Next
            'Attribute vorhanden
            If N.Anzahl > 0 Then
                ' For each row the attribute list is searched for a tag equal to ATT_BEZ, and the
                ' first match fills the ATT cell.
                For Index2 As Integer = 0 To L1.Rows.Count - 1
                    For ix2 = 0 To N.Anzahl
                        If L1.Rows(Index2).Cells("ATT_BEZ").Value = N.La(ix2).BE Then
                            L1.Rows(Index2).Cells("ATT").Value = N.La(ix2).We.ToString
                            Exit For
                        End If
                    Next
                Next
            End If
        End If

        '### DWG Eintrag ########################################
        If ist_SW Then
            ' Each row's tag is looked up as a SummaryInfo custom key; a key that is missing or
            ' fails to read shows "?", which the Wert selection below treats like empty.
            das = Definitionen.BCadObj.ActiveDocument.SummaryInfo
            For Index2 As Integer = 0 To L1.Rows.Count - 1
                Try
                    das.GetCustomByKey(L1.Rows(Index2).Cells("ATT_BEZ").Value, Wert)
                    L1.Rows(Index2).Cells("DWG").Value = Wert
                Catch ex As Exception
                    L1.Rows(Index2).Cells("DWG").Value = "?"
                End Try
            Next
        End If

        ' The first true case wins, so an open CAD drawing takes precedence over the row selected
        ' in ProjektVerwaltung; with neither, the name and path stay empty and the database file
        ' is looked for with no path.
        Select Case True
            Case ist_SW = True
                DWG = Definitionen.BCadObj.ActiveDocument.Name.ToUpper.Replace(".DWG", "")
                PfadName = Definitionen.BCadObj.ActiveDocument.Path & "\"
                Dateiname = Definitionen.BCadObj.ActiveDocument.FullName
            Case projekt_sw = True
                DWG = ProjektVerwaltung.L1.SelectedRows(0).Cells("L1_DateiNamen").Value.ToString
                PfadName = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis
                Dateiname = PfadName & DWG
            Case Else
                DWG = ""
                PfadName = ""
                Dateiname = ""
        End Select

        ' The drawing name, without ".DWG" when it comes from CAD, is shown in brackets after the
        ' form title.
        If DWG = "" Then
            Me.Text = Sp.DE(0)
        Else
            Me.Text = Sp.DE(0) & "  [" & DWG & "]"
        End If

        '### DBF Eintragen ######################################
        If System.IO.File.Exists(PfadName & Definitionen.DatenBankNamen) Then
            Dim DBF_Inhalt As String = System.IO.File.ReadAllText(PfadName & Definitionen.DatenBankNamen)

            ' The first line of the file is skipped as a header; record lines start at index 1.
            Dim aDBF As String() = System.IO.File.ReadAllLines(PfadName & Definitionen.DatenBankNamen)
            Dim Bla As Array = ProjektVerwaltung.DB_PosLesen(PfadName)
            If Bla IsNot Nothing Then
                'Index = Dbf Positionszeiger
                Index = Bla(4)
                For iRow = 1 To aDBF.Length - 1
                    '  Schreibe Zeile und teile Einträge
                    DBF_Zeile = aDBF(iRow).ToString.Replace("||", "|").Split("|")
                    ' Before splitting, "||" becomes "|", so "a||b||" splits into a, b and an
                    ' empty last field.
                    If Index = iRow - 1 Then
                        '####### Zeile eintragen ##########
                        For Index2 As Integer = 0 To 10
                            ' Fields 2 to 12 fill the DBF cells of the fixed rows 0 to 10;
                            ' DatenSichern writes the same positions back.
                            L1.Rows(Index2).Cells("DBF").Value = DBF_Zeile(Index2 + 2).ToString
                        Next
                    End If
                Next
            End If
        End If

        ' Starts as saved, then any row whose sources disagree marks the data as changed.
        AnzeigeDatenSichern(False)     'True= gesichert
        For Index = 0 To L1.Rows.Count - 1
            ' dwgwert holds the ATT cell and attwert the DWG cell; the Wert priority below follows
            ' these variables.
            Dim dwgwert As String = L1.Rows(Index).Cells("ATT").Value
            Dim attwert As String = L1.Rows(Index).Cells("DWG").Value
            Dim dbfwert As String = L1.Rows(Index).Cells("DBF").Value

            dwgwert = Fu.StringIfNothing(dwgwert)
            attwert = Fu.StringIfNothing(attwert)
            dbfwert = Fu.StringIfNothing(dbfwert)

            ' For ZK_BE the block attribute is not compared, only DWG against DBF.
            If L1.Rows(Index).Cells("ATT_BEZ").Value.ToString = "ZK_BE" Then   'Datum
                If attwert <> dbfwert Then
                    AnzeigeDatenSichern(True)
                End If
            Else
                ' For example, ATT "A", DWG "A" and DBF "" differ, so the save menu lights up and
                ' saving writes "A" into the database as well.
                If dwgwert <> attwert Or dwgwert <> dbfwert Or attwert <> dbfwert Then
                    AnzeigeDatenSichern(True)
                End If
            End If

            '# Anzeigewert eintragen im Wert mit Priorität Von Att obenan immer mit Wert als Bestätigung
            Select Case True
                ' Wert takes the first source that is neither empty nor "?": ATT, then DWG, then
                ' DBF; for example, ATT "", DWG "?" and DBF "B" gives "B".
                Case dwgwert <> "?" And dwgwert <> ""
                    L1.Rows(Index).Cells("Wert").Value = dwgwert
                Case attwert <> "?" And attwert <> ""
                    L1.Rows(Index).Cells("Wert").Value = attwert
                Case dbfwert <> "?" And dbfwert <> ""
                    L1.Rows(Index).Cells("Wert").Value = dbfwert
                Case Else
                    L1.Rows(Index).Cells("Wert").Value = ""
            End Select

        Next

        '# Alten Zustand zurück setzen
        aktuall = aktUrsprung

    End Sub

    ''' <summary>
    ''' A new row changes which catalogue file L2 shows; an empty selection makes SelectedRows(0)
    ''' throw, which is ignored.
    ''' </summary>
    Private Sub L1_SelectionChanged(sender As Object, e As EventArgs) Handles L1.SelectionChanged
        If aktuall Then
            Try
                LetztegewählteMenüZeile = L1.SelectedRows(0).Index
                L2_DatenSchreiben()
            Catch ex As Exception
            End Try
        End If
    End Sub

    '### ContextMenü #########
    Private Sub mnuL2Weiter_Click(sender As Object, e As EventArgs) Handles mnuL2Weiter.Click
        ' Moves to the next row; past the last row the index throws and the selection wraps to row
        ' 0.
        Try
            Dim NaechsteZeile As Integer = L1.SelectedRows(0).Index
            NaechsteZeile += 1
            L1.Rows(NaechsteZeile).Selected = True
        Catch ex As Exception
            Try
                L1.Rows(0).Selected = True
            Catch
            End Try
        End Try
    End Sub

    Private Sub mnuL2LöschenWeiter_Click(sender As Object, e As EventArgs) Handles mnuL2LöschenWeiter.Click
        Try
            Dim NaechsteZeile As Integer = L1.SelectedRows(0).Index
            ' Clears the Wert of the row last selected, which is the current row once
            ' SelectionChanged has run, then moves on like mnuL2Weiter.
            L1.Rows(LetztegewählteMenüZeile).Cells("Wert").Value = ""
            AnzeigeDatenSichern(True)
            NaechsteZeile += 1
            L1.Rows(NaechsteZeile).Selected = True
        Catch ex As Exception
            Try
                L1.Rows(0).Selected = True
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected L2 entry into the current row without moving on; the double click in L2
    ''' also moves to the next row.
    ''' </summary>
    Private Sub mnuL2Kopieren_Click(sender As Object, e As EventArgs) Handles mnuL2Kopieren.Click
        L2_DatenKopierenVon()
    End Sub

    Private Sub mnuL2Öffnen_Click(sender As Object, e As EventArgs) Handles mnuL2Öffnen.Click
        ' Opens the current row's catalogue file in Notepad and waits until Notepad closes, so the
        ' L2 rebuild right after shows the edited file.
        Dim pfad As String = Reg.Lesen("Pfad", "ProgrammDaten") & LetztegewählterDateinamen()
        Shell("notepad.exe " & Chr(34) & pfad & Chr(34), AppWinStyle.NormalFocus, True)
        L2_DatenSchreiben()
    End Sub

#End Region

#Region "                                       L2-TreeView"
    ''' <summary>
    ''' Selecting another density in the ZK_RG catalogue recomputes the weight at once.
    ''' </summary>
    Private Sub L2_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L2.AfterSelect
        If aktuall And LetztegewählterDateinamen() = "ZK_RG.TXT" Then
            BerechneRu()
        End If
    End Sub

    ''' <summary>
    ''' A left click stores the node's Name, its four-digit row key, under "L2_Pos_" plus the file
    ''' name without ".TXT", for example "L2_Pos_ZK_RG"; L2_DatenSchreiben selects that node again
    ''' on the next load.
    ''' </summary>
    Private Sub L2_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles L2.NodeMouseClick
        If e.Button = MouseButtons.Left Then
            Dim Key0 As String = "L2_Pos_" & LetztegewählterDateinamen().Replace(".TXT", "")
            Dim F_Wert As String
            Try
                F_Wert = e.Node.Name
            Catch ex As Exception
                F_Wert = "0000"
            End Try
            Reg.Schreiben(Key, Key0, F_Wert)
        End If
    End Sub

    ''' <summary>
    ''' A double click copies the entry and then moves down one row, wrapping to row 0 after the
    ''' last row, like mnuL2Weiter.
    ''' </summary>
    Private Sub L2_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles L2.NodeMouseDoubleClick
        L2_DatenKopierenVon()
        Try
            Dim NaechsteZeile As Integer = L1.SelectedRows(0).Index
            NaechsteZeile += 1
            L1.Rows(NaechsteZeile).Selected = True
        Catch ex As Exception
            Try
                L1.Rows(0).Selected = True
            Catch
            End Try
        End Try
    End Sub

    '### TreeView mnu
    Private Sub L2mnuErweitern_Click(sender As Object, e As EventArgs) Handles L2mnuErweitern.Click
        L2.ExpandAll()
    End Sub

    Private Sub L2mnuReduzieren_Click(sender As Object, e As EventArgs) Handles L2mnuReduzieren.Click
        L2.CollapseAll()
    End Sub

    Private Sub L2_DatenKopieren_Click(sender As Object, e As EventArgs)
        L2_DatenKopierenVon()
    End Sub

    ''' <summary>
    ''' L2_Info is shown only for ZK_OF.TXT, the only case that sets L2_Info_URL.
    ''' </summary>
    Private Sub L2_Info_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles L2_Info.LinkClicked
        Process.Start(L2_Info_URL)
    End Sub

    ''' <summary>
    ''' Maps the row last selected to its catalogue file; rows 0 and 1 share one file, and from row
    ''' 11 on the rows repeat in groups of three.
    ''' </summary>
    Private Function LetztegewählterDateinamen() As String
        Select Case LetztegewählteMenüZeile
            Case 0, 1
                Return "ZK_BNx.TXT"
            Case 2
                Return "ZK_ZN.TXT"
            Case 3
                Return "ZK_BN.TXT"
            Case 4
                Return "ZK_BD.TXT"
            Case 5
                Return "ZK_WB.TXT"
            Case 6
                Return "ZK_OF.TXT"
            Case 7
                Return "ZK_MA.TXT"
            Case 8
                Return "ZK_WS.TXT"
            Case 9
                Return "ZK_RG.TXT"
            Case 10
                Return "ZK_BE.TXT"
            ' Change rows use the number catalogue; their date and name rows reuse the date and
            ' name catalogues of rows 4 and 3, so row 15 gives ZK_BD.TXT.
            Case 11, 14, 17, 20, 23, 26, 29, 32, 35
                Return "ZK_AE_NR.TXT"
            Case 12, 15, 18, 21, 24, 27, 30, 33, 36
                Return "ZK_BD.TXT"
            Case 13, 16, 19, 22, 25, 28, 31, 34, 37
                Return "ZK_BN.TXT"
            ' Rows beyond 37 have no file; the empty name then leaves only the folder path from
            ' ProgrammDaten.
            Case Else
                MsgBox("Fehler LetztegewählteMenüZeile")
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Rebuilds the L2 tree from the current row's catalogue file. It creates the file with a
    ''' template when missing, adds an optional header node for some files, then parses the file
    ''' into up to three levels and selects the node stored for that file.
    ''' </summary>
    Private Sub L2_DatenSchreiben()
        Dim iLevel As Int16
        Dim iRow As Int16
        Dim Index As Int16
        Dim Spaltenbreite As Int16
        Dim ProgrammDaten As String = Reg.Lesen("Pfad", "ProgrammDaten")
        Dim Dateiname As String
        Dim Zeile As String
        Dim Key As String
        Dim Text As String
        Dim Ok As Boolean

        Dim Ebene0 As TreeNode = Nothing
        Dim Ebene1 As TreeNode = Nothing
        Dim Ebene2 As TreeNode = Nothing

        L2.Nodes.Clear()

        Dateiname = LetztegewählterDateinamen()

        '##### Datei Analysieren und an die Stelle anzeigen #########################
        iRow = 0
        Spaltenbreite = 10
        ÄnderungsIndex = 0
        ' With no rows in L1, the tree and its menus are disabled instead.
        If L1.Rows.Count > 0 Then
            mnuL2Öffnen.Enabled = True
            ' A missing catalogue file is first written as a template from Sp.DE texts, so the
            ' read below always finds a file.
            If Not System.IO.File.Exists(ProgrammDaten & Dateiname) Then
                System.IO.File.WriteAllText _
                 (ProgrammDaten & Dateiname, Sp.DE(39) & vbNewLine & Sp.DE(40) & vbNewLine & Sp.DE(41) & _
                 vbNewLine & Sp.DE(42) & vbNewLine & Sp.DE(43) & vbNewLine & Sp.DE(44) & vbNewLine & Sp.DE(45) & vbNewLine & vbNewLine & Sp.DE(46) & vbNewLine & Sp.DE(47) & vbNewLine & Sp.DE(48) & vbNewLine & vbNewLine & Sp.DE(49) & vbNewLine & Sp.DE(50) & vbNewLine & Chr(34) & Sp.DE(11) & Chr(34))
            End If

            Dim aTXT As String() = System.IO.File.ReadAllLines(ProgrammDaten & Dateiname)

            ' The calculator panel and info link are hidden first and shown again only by their
            ' own cases.
            BerechnungPanel.Visible = False
            L2_Info.Visible = False
            Select Case Dateiname
                Case "ZK_OF.TXT"
                    L2_Info.Text = Sp.DE(51)
                    L2_Info.Visible = True
                    L2_Info_URL = Definitionen.UrlFarben
                Case "ZK_MA.TXT"
                    Try
                        ' The header text is padded to 7 characters with U+00A0, so copying it
                        ' takes only the part before the padding.
                        Dim asD As Array = CAD.OBVAZA_DwgDatenLesen("S")
                        ' The header node from OBVAZA_DwgDatenLesen is optional, and any failure
                        ' leaves the tree without it.
                        Ebene0 = L2.Nodes.Add((asD(1).ToString & ":" & asD(2)).ToString.PadRight(7, ChrW(160)) & Sp.DE(52))
                    Catch ex As Exception
                    End Try
                ' The change number is the tail of the tag, for example "ZK_AE_NR_3" gives 3,
                ' which enables L2TsIndex below.
                Case "ZK_AE_NR.TXT"
                    ÄnderungsIndex = CInt(L1.SelectedRows(0).Cells("ATT_BEZ").Value.ToString.Replace("ZK_AE_NR_", ""))
                ' Restores the last calculator tab and focuses its first input; BerechneRu reads
                ' the tab index from the same stored value.
                Case "ZK_RG.TXT"
                    BerechnungPanel.Visible = True
                    TabBe.SelectedIndex = Reg.Lesen(Me.Key, "TabIndex")
                    Fu.Anhalten(0.1)
                    Select Case TabBe.SelectedIndex
                        Case 0
                            EinSel(E_Rd_1)
                        Case 1
                            EinSel(E_Ro_1)
                        Case 2
                            EinSel(E_Fl_1)
                        Case 3
                            EinSel(E_Vk_1)
                        Case 4
                            EinSel(E_Sk_1)
                    End Select
                ' A header node with today's date is added and selected, so a copy right away
                ' gives the current date.
                Case "ZK_BD.TXT"
                    Ebene0 = L2.Nodes.Add(Date.Now.ToShortDateString.PadRight(20, ChrW(160)) & Sp.DE(53))
                    L2.SelectedNode = Ebene0
                ' Uses the active drawing's name without its last four characters; a failure, for
                ' example with no CAD document, gives an empty node.
                Case "ZK_ZN.TXT"
                    Dim dwgname As String
                    Try
                        dwgname = Definitionen.BCadObj.ActiveDocument.Name
                        dwgname = dwgname.Substring(0, dwgname.Length - 4)
                    Catch ex As Exception
                        dwgname = ""
                    End Try
                    Ebene0 = L2.Nodes.Add(dwgname)
                    L2.SelectedNode = Ebene0
                Case Else

            End Select

            '## Skelett Verzweigen ###########################################################
            For Index = 0 To aTXT.Length - 1
                ' Line grammar: empty lines and lines starting with ";" are skipped, "#n" sets the
                ' column width, "-->" and "<--" move one level down or up, and every other line
                ' becomes a node.
                Zeile = aTXT(Index).ToString.Trim

                'Zeile in den Verzweigungen eintragen ab hier
                If Zeile = "" Then
                    Ok = False
                ElseIf Zeile.StartsWith("#") Then
                    Ok = False
                    Try
                        ' "#12" sets the width to 12 for all following lines; a value that is not
                        ' a number keeps the old width and shows a message.
                        Spaltenbreite = CInt(Zeile.Substring(1))
                    Catch ex As Exception
                        MsgBox("Fehler bei # Spaltenbreite")
                    End Try
                ElseIf Zeile.StartsWith(";") Then
                    Ok = False
                ElseIf Zeile.StartsWith("-->") Then
                    ' iLevel is not clamped; a level below 0 or above 2 reaches Case Else and the
                    ' line is skipped with a message.
                    iLevel += 1
                    Ok = False
                ElseIf Zeile.StartsWith("<--") Then
                    iLevel -= 1
                    Ok = False
                Else
                    Ok = True
                End If

                If Ok Then
                    ' The untrimmed line is split at "|"; a line with three or more fields matches
                    ' neither length check and adds no node, but still counts in iRow.
                    Dim Arr0() As String = aTXT(Index).ToString.Split("|")
                    ' Keys count parsed lines in file order across all levels, "0000", "0001" and
                    ' so on, which is what L2_NodeMouseClick stores and Nodes.Find looks up.
                    Key = iRow.ToString.PadLeft(4, "0")
                    Select Case iLevel
                        Case 0
                            If Arr0.Length = 1 Then
                                Ebene0 = L2.Nodes.Add(Key, CStr(Arr0(0)))
                            End If
                            If Arr0.Length = 2 Then
                                ' The value is padded to Spaltenbreite with U+00A0 before the
                                ' text, for example "7,85|Stahl" at width 10 gives "7,85", six
                                ' padding characters and "Stahl"; copying and density parsing cut
                                ' at the first padding character.
                                Ebene0 = L2.Nodes.Add(Key, CStr(Arr0(0).ToString.PadRight(Spaltenbreite, ChrW(160)) & Arr0(1)))
                                Ebene0.ToolTipText = Arr0(1)
                            End If
                            iRow += 1
                        Case 1
                            If Arr0.Length = 1 Then
                                ' A level-1 line hangs under the last level-0 node, and a level-2
                                ' line under the last level-1 node, so a deeper line needs such a
                                ' node before it.
                                Ebene1 = Ebene0.Nodes.Add(Key, CStr(Arr0(0)))
                            End If
                            If Arr0.Length = 2 Then
                                Ebene1 = Ebene0.Nodes.Add(Key, CStr(Arr0(0).ToString.PadRight(Spaltenbreite, ChrW(160)) & Arr0(1)))
                                Ebene1.ToolTipText = Arr0(1)
                            End If
                            iRow += 1
                        Case 2
                            If Arr0.Length = 1 Then
                                Ebene2 = Ebene1.Nodes.Add(Key, CStr(Arr0(0)))
                            End If
                            If Arr0.Length = 2 Then
                                Ebene2 = Ebene1.Nodes.Add(Key, CStr(Arr0(0).ToString.PadRight(Spaltenbreite, ChrW(160)) & Arr0(1)))
                                Ebene2.ToolTipText = Arr0(1)
                            End If
                            iRow += 1
                        Case Else
                            ' A fourth level is not shown; its lines are skipped with this
                            ' message.
                            MsgBox("Maximal 3 Ebenen möglich")
                    End Select
                End If
            Next

            'Pos setzen
            Key = "L2_Pos_" & LetztegewählterDateinamen().Replace(".TXT", "")
            ' The default "0000" selects the file's first node; a stored key found anywhere in the
            ' tree replaces any header node selected above.
            Reg.Vorgabe(Me.Key, Key, "0000")
            Text = Reg.Lesen(Me.Key, Key)
            Dim Treffer As TreeNode() = If(String.IsNullOrEmpty(Text), New TreeNode() {}, L2.Nodes.Find(Text, True))
            If Treffer.Length > 0 Then
                L2.SelectedNode = Treffer(0)
                Reg.Vorgabe(Me.Key, Key, "0000")
            End If
            mnuL2.Enabled = True
            L2.Enabled = True
            '##
            If ÄnderungsIndex = 0 Then
                ' The change-index button works only for change rows; the tooltip then also shows
                ' the number.
                L2TsIndex.Enabled = False
                L2TsIndex.ToolTipText = Sp.DE(23)
            Else
                L2TsIndex.Enabled = True
                L2TsIndex.ToolTipText = Sp.DE(23) & vbNewLine & Sp.DE(24) & " " & ÄnderungsIndex.ToString
            End If
        Else
            ' Without rows nothing can be copied, so the tree and all its menus are off.
            mnuL2.Enabled = False
            L2TsIndex.ToolTipText = Sp.DE(22)
            L2.Enabled = False
            L2TsIndex.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the part of the selected node before the first U+00A0 into the current row's Wert and
    ''' marks the data as changed.
    ''' </summary>
    Private Sub L2_DatenKopierenVon()
        Dim Text As String
        If L2.SelectedNode Is Nothing Then Exit Sub
        Text = L2.SelectedNode.Text
        Try
            ' A node without U+00A0 makes InStr return 0, so Substring(0, -1) throws and the whole
            ' node text is kept.
            Text = Text.Substring(0, InStr(Text, ChrW(160)) - 1)
            ' Row 9 is ZK_RG; the unit is appended here, and DatenSichern strips it again to get
            ' the number.
            If LetztegewählteMenüZeile = 9 Then
                'Sonderfall Dichte
                Text = Text & " kg/dm³"
            End If
        Catch ex As Exception
        End Try
        ' RefreshEdit makes a cell that is open for editing show the new value.
        L1.Rows(LetztegewählteMenüZeile).Cells("Wert").Value = Text
        L1.RefreshEdit()
        AnzeigeDatenSichern(True)
    End Sub
#End Region

#Region "                                       mnuTS"
    ''' <summary>
    ''' Writes the check state only once aktuall is True, so setting Checked during load writes
    ''' nothing; then the window layout is applied again.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Not gated by aktuall, and it is disabled for the V_OE and V_RA callers so AltFix stays
    ''' valid.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsSichern_Click(sender As Object, e As EventArgs) Handles mnuTsSichern.Click
        ' EndEdit commits a cell still open for editing, so DatenSichern reads the typed value.
        L1.EndEdit()
        L1.RefreshEdit()
        If DatenSichern() Then
            AnzeigeDatenSichern(False)
        Else
            AnzeigeDatenSichern(True)
        End If
    End Sub

    ''' <summary>
    ''' Opens another drawing only after the save question, then rebuilds both lists for it.
    ''' </summary>
    Private Sub mnuTsOpen_Click(sender As Object, e As EventArgs) Handles mnuTsOpen.Click
        If AbfrageDatenSichern() Then
            If ZeichnungsWahl() Then
                L1_DatenInListeEinlesen()
                L2_DatenSchreiben()
                AnzeigeDatenSichern(False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads L1 only; L2 keeps the catalogue of the row last selected.
    ''' </summary>
    Private Sub L1_Ts_ListeAktuallisieren_Click(sender As Object, e As EventArgs) Handles L1_Ts_ListeAktuallisieren.Click
        If AbfrageDatenSichern() Then
            L1_DatenInListeEinlesen()
        End If
    End Sub

    ''' <summary>
    ''' Inserts the change number as text with a circle through CAD. Stufe counts which CAD states
    ''' were already saved, so the Catch restores exactly those.
    ''' </summary>
    Private Sub L2TsIndex_Click(sender As Object, e As EventArgs) Handles L2TsIndex.Click
        Dim B As Object = Nothing
        Dim ok As Integer
        Dim Ps(0, 2) As Double
        Dim Pt(1, 3) As Double
        Dim MaS As Double
        Dim Stufe As Int16 = 0
        Try
            ' Nothing happens when CAD.Start returns False.
            If CAD.Start(True, True) Then
                Fu.FensterEinAus(Me, False)
                ' In model space the scale comes from Fu.MassstabSkalierungAsDouble; on a layout
                ' it is 1.
                If CAD.ParameterGet("CTAB") = "Model" Then
                    MaS = Fu.MassstabSkalierungAsDouble(0)
                Else
                    MaS = 1.0
                End If
                CAD.BksSichernWsetzen()
                ' Stufe 1 means BksSichernWsetzen ran and BksSetzen must follow; 2 means
                ' AltParameterSichern ran as well.
                Stufe = 1
                CAD.AltParameterSichern()
                Stufe = 2
                Layer.Setzen(6)
                ' The last element before the text and the one after the circle are both passed to
                ' CAD.InsertMR.
                ok = CAD.LetztesElement
                B = CAD.AddText(Pt, 0, CStr(ÄnderungsIndex), 3.5, "ZM")
                '##### KreisEinfügen  ####################################
                Pt(0, 0) = Ps(0, 0)
                Pt(0, 1) = Ps(0, 1)
                Pt(0, 2) = 0.0  'Layer
                Pt(0, 3) = 3.5 'defpoint 0/0 Radius 3,5
                CAD.AddCircle(Pt, 0)
                Dim ikreis As Integer = CAD.LetztesElement
                '##### KreisEinfügen  ####################################
                CAD.InsertMR(ok, ikreis, "ZENDERO_INDEX_", -1.0, "", "", False, 1)
                ' The form is shown again before the CAD values are restored; Stufe returns to 0
                ' after the restore.
                Me.Visible = True
                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                Stufe = 0
                Fu.FensterEinAus(Me, True)
            End If
        Catch ex As Exception
            ' Restores in reverse order of saving: parameters first when Stufe is 2, then the
            ' coordinate system when Stufe is at least 1; errors there are ignored so the message
            ' still appears.
            Try
                If Stufe = 2 Then CAD.AltParameterSetzen()
                If Stufe >= 1 Then CAD.BksSetzen()
            Catch
            End Try
            Me.Visible = True
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Switching the path display counts as a change, because the next save writes the ZK_INFO
    ''' attribute from it.
    ''' </summary>
    Private Sub L2TsPfad_Click(sender As Object, e As EventArgs) Handles L2TsPfad.Click
        AnzeigeDatenSichern(True)
        Reg.Schreiben(Key, "DwgPfadAnzeigen", L2TsPfad.Checked)
    End Sub

    ''' <summary>
    ''' aktuall is off while minimizing, so the Resize handler does not save the minimized size.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim HilfeDateiname As String = "dwg_daten-editor.html"
        Fu.HilfeDateiStart(HilfeDateiname)
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    '####### mnuTS Aktionen ###################################################
    Private Function AbfrageDatenSichern() As Boolean
        ' Returns True when the caller may go on: nothing unsaved, a save that worked, or No; a
        ' failed save, Cancel or closing the box returns False.
        If DatenMüssenGesichernWerden Then
            ' Style 35 is 32 (question icon) plus 3 (Yes, No and Cancel buttons).
            Select Case MsgBox(Sp.DE(54), 35, Me.Text)
                Case MsgBoxResult.Yes
                    If DatenSichern() Then
                        AnzeigeDatenSichern(False)
                        Return True
                    Else
                        'Save funktioniert nicht
                        AnzeigeDatenSichern(True)
                        Return False
                    End If
                Case MsgBoxResult.No
                    Return True
                Case MsgBoxResult.Cancel
                    Return False
                Case Else
                    Return False
            End Select
        Else
            ' With no pending changes the save menu is also disabled here, as a side effect of the
            ' query.
            mnuTsSichern.Enabled = False
            Return True
        End If
    End Function

    ''' <summary>
    ''' Despite the trailing comment, True marks the data as changed and enables and highlights the
    ''' save menu; False marks it as saved and greys the menu.
    ''' </summary>
    Private Sub AnzeigeDatenSichern(DatemSichert As Boolean)       'True= gesichert
        Select Case DatemSichert
            Case False
                DatenMüssenGesichernWerden = False
                mnuTsSichern.Enabled = False
                mnuTsSichern.BackColor = Color.FromArgb(240, 240, 240)
            Case True
                DatenMüssenGesichernWerden = True
                mnuTsSichern.Enabled = True
                mnuTsSichern.BackColor = Color.FromName("ActiveCaption")
        End Select
    End Sub

    '####### Aktionen ##############################################
    Private Function DatenSichern() As Boolean
        ' Writes every Wert back: into the attributes of the SCHRATT and FOR_ inserts and into
        ' SummaryInfo when a drawing is open in CAD, then into the matching database record.
        ' Returns False and shows a message if any step throws.
        Dim zx As Int16        'Index der Datenzeilen
        Dim zy As Int16        'Index der Datenzeilen
        Dim i_ze As Int16
        Dim Wert As String
        Dim ske As Int16 = 0
        Dim Pfad As String
        Dim Dateiname As String
        Dim TxT_Wert As String
        Dim SUMMARY_WERT As String

        Dim sonder_pm_spezifikation As String
        Dim z() As String

        Dim dsz As Object           'Datensatz Insert Eintrag
        Dim Atts As Object          'Attribute des Insert Eintrags
        Dim das As BricscadDb.AcadSummaryInfo
        Dim Scr_Bez_All As String   'Skelettbez.
        Dim Satz() As String

        Dim sw_cad As Boolean
        Dim sw_projekt As Boolean

        ' Commits an edit still in progress so the value typed last is saved too.
        L1.EndEdit()
        L1.RefreshEdit()

        '# FensterArt abfragen
        If CAD.ObjektSuchen = 2 Then
            sw_cad = True
        Else
            sw_cad = False
        End If
        If ProjektVerwaltung.Visible Then
            sw_projekt = True
        Else
            sw_projekt = False
        End If

        Try
            '##### Inhalt eintragen in das gewählte Blatt #####################################################################
            If sw_cad Then
                ' Every matching insert is updated, not only the first one as when reading.
                dsz = CAD.AuswahlsatzAlles("INSERT")    'Einfügeobject
                For ske = 0 To dsz.Count - 1
                    Try
                        ' FOR_ inserts are used only when hasAttributes is True; an error on one
                        ' insert skips just that insert.
                        If dsz.Item(ske).Name = "SCHRATT" Or _
                         (dsz.Item(ske).Name.ToString.StartsWith("FOR_") And dsz.Item(ske).hasAttributes) Then
                            'Attribute anschreiben
                            Atts = dsz.Item(ske).getAttributes
                            For i_ze = 0 To Atts.length - 1
                                'Analysieren der PM_spezifikation 
                                If Atts(i_ze).tagstring.ToString = "ZK_INFO" Then  'Wert ist der Dateipfad
                                    ' The ZK_INFO tag gets the drawing's full path when L2TsPfad
                                    ' is checked and an empty string otherwise; if a row has the
                                    ' same tag, that row's value then replaces it.
                                    If L2TsPfad.Checked Then Dateiname = Definitionen.BCadObj.ActiveDocument.Path & "\" & Definitionen.BCadObj.ActiveDocument.Name Else Dateiname = ""
                                    Atts(i_ze).TextString = Dateiname
                                End If
                                For zx = 0 To L1.Rows.Count - 1
                                    Scr_Bez_All = L1.Rows(zx).Cells("ATT_BEZ").Value
                                    ' Each attribute takes the Wert of the first row whose tag
                                    ' equals it; attributes without a matching row stay unchanged.
                                    If Atts(i_ze).tagstring.ToString = Scr_Bez_All Then
                                        Wert = L1.Rows(zx).Cells("Wert").Value
                                        Wert = Fu.StringIfNothing(Wert)
                                        ' "|" separates fields in the database file, so it is
                                        ' replaced by "-" everywhere before writing.
                                        Wert = Wert.ToString.Replace("|", "-")
                                        Atts(i_ze).TextString = Wert
                                        Exit For
                                    End If   '### Scr_Bez_All found
                                Next   '### Alle Datenattribute aus der Liste
                            Next   '### Alle Attribute in der Zeichnung
                        End If
                    Catch ex As Exception
                        ' weiter mit dem nächsten Eintrag
                    End Try
                Next
            End If

            '##### Inhalt eintragen in SummaryInfo ###########################################################################
            If sw_cad Then
                ' Four tags also fill the standard SummaryInfo fields; every row, including these,
                ' is stored as a custom key as well.
                das = Definitionen.BCadObj.ActiveDocument.SummaryInfo
                For zx = 0 To L1.Rows.Count - 1
                    Wert = L1.Rows(zx).Cells("Wert").Value
                    Wert = Fu.StringIfNothing(Wert)
                    Wert = Wert.ToString.Replace("|", "-")
                    Scr_Bez_All = L1.Rows(zx).Cells("ATT_BEZ").Value
                    Select Case Scr_Bez_All
                        Case "ZK_ZN"
                            das.Title = Wert
                        Case "ZK_BN1"
                            das.Subject = Wert
                        Case "ZK_BN2"
                            das.Comments = Wert
                        Case "ZK_BN"
                            das.Author = Wert
                        Case "ZK_RG"
                            ' Only a value copied from the density catalogue ends with the unit;
                            ' the last 7 characters, " kg/dm³", are cut off, so "7,85 kg/dm³"
                            ' gives "7,85" for userr1.
                            If Wert.EndsWith(" kg/dm³") Then
                                CAD.AltParameterSichern()
                                CAD.ParameterSet("OSMODE", 0)
                                CAD.ParameterSet("userr1", Fu.StringInDouble(Wert.Substring(0, Wert.Length - 7)))
                                sonder_pm_spezifikation = "(defun PM_PSet( / SPGE LN CLAYER PN AS)(setvar""cmdecho""0)(setq SpGe(getvar""userr1""))(setq ln""Defpoints"")(setq pn ""OBVAZA_SP"")(setq ctab(getvar""ctab""))(setvar""ctab""""model"") " & _
                                    "(setq cLayer(getvar""clayer""))(command""_layer""""_M""ln"""")(command""_-PARAMETERS""""_D""pn)(command""_-PARAMETERS""""_N""pn SpGe)" & _
                                    "(setq as(ssget""X"" '((0 . ""circle"")(cons 8 ln))))(if(/= as nil)(if(/=(sslength as)0)(command""_erase""(ssname as 0)"""")))" & _
                                    "(command""_circle""(list 0 0 0)SpGe)(command""_dmRadius3d""(entlast) pn)(if(= clayer ln)(setvar""clayer""""0"")(setvar""clayer""clayer))" & _
                                    "(command""_layer""""_OFF""ln"""")(setvar""ctab""ctab) (princ))"
                                ' The Lisp code sets the parameter from userr1 and redraws a
                                ' circle of that radius on the Defpoints layer, erasing a circle
                                ' found there first; OSMODE is 0 while it runs, and the old values
                                ' are restored after.
                                CAD.LispCodeStart(sonder_pm_spezifikation, "(PM_PSet)", 2, True)
                                CAD.AltParameterSetzen()
                            End If
                            'Sonderauswertung   PM_Parameter
                        Case Else
                    End Select
                    ' Removing first keeps a single entry per key; when the key does not exist
                    ' yet, the error is ignored.
                    Try
                        das.RemoveCustomByKey(Scr_Bez_All)
                    Catch ex As Exception

                    End Try
                    das.AddCustomInfo(Scr_Bez_All, Wert)
                Next
                das = Nothing
            End If

            '##### Inhalt eintragen in die Datenbank.TXT /Datenbank.DBF #################################################
            If sw_projekt Then
                ' The database is looked for next to the project when ProjektVerwaltung is
                ' visible, else next to the active drawing, else with no path.
                Pfad = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis
            ElseIf sw_cad Then
                Pfad = Definitionen.BCadObj.ActiveDocument.Path & "\"
            Else
                Pfad = ""
            End If

            ' The record is found by the drawing's name, in upper case without ".DWG": the active
            ' drawing's, or with no drawing open in CAD the one selected in the project list, as
            ' L1_DatenInListeEinlesen shows them.
            If sw_projekt And Not sw_cad Then
                Dateiname = ProjektVerwaltung.L1.SelectedRows(0).Cells("L1_DateiNamen").Value.ToString.ToUpper.Replace(".DWG", "")
            Else
                Dateiname = Definitionen.BCadObj.ActiveDocument.Name.ToUpper.Replace(".DWG", "")
            End If

            ' Without a database file this step is skipped and the save still counts as done.
            If System.IO.File.Exists(Pfad & Definitionen.DatenBankNamen) Then
                ProjektVerwaltung.DBF_Datei(True)
                Satz = System.IO.File.ReadAllLines(Pfad & Definitionen.DatenBankNamen)
                z = Nothing
                For zy = 1 To Satz.Length - 1
                    z = Satz(zy).ToString.Replace("||", "|").Split("|")
                    If z(1).ToUpper = Dateiname Then
                        zx = 0
                        ' Rows 0 to 10 go into fields 2 to 12, the same positions
                        ' L1_DatenInListeEinlesen reads; a record with fewer than 13 fields throws
                        ' here and the save returns False.
                        Do
                            TxT_Wert = L1.Rows(zx).Cells("Wert").Value
                            TxT_Wert = Fu.StringIfNothing(TxT_Wert)
                            TxT_Wert = TxT_Wert.Replace("|", "-")
                            z(zx + 2) = TxT_Wert
                            zx += 1
                        Loop Until zx > 10
                        SUMMARY_WERT = ""
                        ' Every field except the last is followed by "||"; for a record read from
                        ' "a||b||", which split into a, b and "", this gives "a||b||" again.
                        For zx = 0 To z.Length - 1
                            If z.Length - 1 = zx Then
                                SUMMARY_WERT = SUMMARY_WERT
                            Else
                                SUMMARY_WERT = SUMMARY_WERT & z(zx) & "||"
                            End If
                        Next
                        Satz(zy) = SUMMARY_WERT
                        Exit For
                    End If
                Next
                'Datei exists
                System.IO.File.WriteAllLines(Pfad & Definitionen.DatenBankNamen, Satz)
            End If

            '############################################
            If sw_projekt Then
                ' The project views are refreshed so they show the saved record.
                ProjektVerwaltung.DB_DateiInListeAnzeigen()
                ProjektVerwaltung.DB_PosSetzen()
                ProjektVerwaltung.L1_MarkierenInListeSetzen()
            End If
            'ist immer geschlossen
            ProjektVerwaltung.DBF_Datei(False)  'Geschlossen

        Catch ex As Exception
            ' Any error in any step shows Sp.DE(56) with the message; steps done before the error
            ' stay written.
            MsgBox(Sp.DE(56) & vbNewLine & ex.Message)
            ProjektVerwaltung.DBF_Datei(False)  'Geschlossen
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Lets the user pick a drawing, opens it in CAD (starting CAD if CAD.ObjektSuchen returns 0),
    ''' stores its folder and name as next defaults and brings the opened document to the front.
    ''' Returns False only on Cancel.
    ''' </summary>
    Private Function ZeichnungsWahl() As Boolean
        Dim i As Int16
        Dim Dateiname As String
        Dim Pfadname As String
        Dim dlgDwg As New OpenFileDialog

        dlgDwg.CheckFileExists = True
        dlgDwg.CheckPathExists = True
        dlgDwg.Filter = Sp.DE(57)
        dlgDwg.Title = Me.Text
        ' The dialog opens at the folder and name of the last choice.
        dlgDwg.InitialDirectory = CType(Reg.Lesen(Key, "PfadDDE"), String)
        dlgDwg.FileName = CType(Reg.Lesen(Key, "DwgNameDDE"), String)
        If dlgDwg.ShowDialog = DialogResult.Cancel Then
            Return False
        Else
            If CAD.ObjektSuchen = 0 Then
                CAD.Starten()
            End If

            CAD.DocOpen(dlgDwg.FileName)

            'Dwg Verzeichnis und Name extrahieren
            Dateiname = dlgDwg.FileName
            Pfadname = Dateiname
            ' InStrRev is 1-based, so for "C:\Plan\A1.dwg" it returns 8, the folder becomes
            ' "C:\Plan\" and the name "A1.dwg".
            Pfadname = Pfadname.Substring(0, InStrRev(Pfadname, "\"))
            Dateiname = Dateiname.Substring(InStrRev(Dateiname, "\"))

            'Pfade speichern in der DDE_Registry
            Reg.Schreiben(Key, "PfadDDE", Pfadname)
            Reg.Schreiben(Key, "DwgNameDDE", Dateiname)

            ' The document is found by name without regard to case; if two open documents share
            ' that name, the first one is activated.
            For i = 0 To Definitionen.BCadObj.Documents.Count - 1
                If Definitionen.BCadObj.Documents.Item(i).Name.ToUpper = Dateiname.ToUpper Then
                    AppActivate(Definitionen.BCadObj.Caption)
                    Definitionen.BCadObj.Documents.Item(i).Activate()
                    Fu.Anhalten(0.1)
                    Exit For
                End If
            Next

            Return True
        End If
    End Function
#End Region

#Region "                                       TabBe"
    ''' <summary>
    ''' Stores the new tab before BerechneRu runs, because BerechneRu reads the tab index from that
    ''' stored value and not from TabBe.
    ''' </summary>
    Private Sub TabBe_TabIndexChanged(sender As Object, e As EventArgs) Handles TabBe.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "TabIndex", TabBe.SelectedIndex)
            Select Case TabBe.SelectedIndex
                Case 0
                    EinSel(E_Rd_1)
                Case 1
                    EinSel(E_Ro_1)
                Case 2
                    EinSel(E_Fl_1)
                Case 3
                    EinSel(E_Vk_1)
                Case 4
                    EinSel(E_Sk_1)
            End Select
            ' The weight is recomputed for the new shape with the density still selected in L2.
            BerechneRu()
        End If
    End Sub
#Region "                                       Runder Querschnitt"
    ''' <summary>
    ''' Each input stores its new value and recomputes; during load aktuall is False, so nothing is
    ''' written.
    ''' </summary>
    Private Sub E_Rd_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Rd_1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_Rd_1", E_Rd_1.Value.ToString)
            BerechneRu()
        End If
    End Sub

    Private Sub E_Rd_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Rd_2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_Rd_2", E_Rd_2.Value.ToString)
            BerechneRu()
        End If
    End Sub
#End Region
#Region "                                       Rohr"
    ''' <summary>
    ''' The tube inputs are first made consistent with each other by RoBerechnungsEingabePrüfen,
    ''' which also stores all three values.
    ''' </summary>
    Private Sub E_Ro_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Ro_1.ValueChanged
        If aktuall Then
            RoBerechnungsEingabePrüfen("RO1")
            BerechneRu()
        End If
    End Sub

    Private Sub E_Ro_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Ro_2.ValueChanged
        If aktuall Then
            RoBerechnungsEingabePrüfen("RO2")
            BerechneRu()
        End If
    End Sub

    Private Sub E_Ro_3_ValueChanged(sender As Object, e As EventArgs) Handles E_Ro_3.ValueChanged
        If aktuall Then
            RoBerechnungsEingabePrüfen("RO3")
            BerechneRu()
        End If
    End Sub

    Private Sub E_Ro_4_ValueChanged(sender As Object, e As EventArgs) Handles E_Ro_4.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_Ro_4", E_Ro_4.Value.ToString)
            BerechneRu()
        End If
    End Sub
    ''' <summary>
    ''' Keeps outer diameter (RO1), inner diameter (RO2) and wall (RO3) consistent with inner =
    ''' outer minus two walls, changing the value that was not edited; the handlers must not fire
    ''' again meanwhile.
    ''' </summary>
    Private Sub RoBerechnungsEingabePrüfen(von As String)
        Dim v1 As Double
        Dim v2 As Double
        Dim v3 As Double
        ' aktuall is off while the values are written back, so the ValueChanged handlers do not
        ' call this method again.
        aktuall = False
        v1 = E_Ro_1.Value
        v2 = E_Ro_2.Value
        v3 = E_Ro_3.Value
        Select Case von
            Case "RO1"
                ' A larger outer diameter keeps the inner one; a smaller one than inner plus two
                ' walls reduces the inner one, for example 18 with wall 2 gives inner 14.
                If v1 < v2 + v3 + v3 Then
                    v2 = v1 - v3 - v3
                End If
            Case "RO2"
                ' A new inner diameter sets the wall, for example outer 20 and inner 16 give wall
                ' 2.
                v3 = (v1 - v2) / 2.0
            Case "RO3"
                v2 = v1 - v3 - v3
        End Select
        ' A value the control rejects, such as a negative inner diameter, throws; the field then
        ' keeps its old value, turns red and is not stored.
        Try
            E_Ro_1.Value = v1
            E_Ro_1.ForeColor = Color.FromName("WindowText")
            Reg.Schreiben(Key, "E_Ro_1", v1)
        Catch ex As Exception
            E_Ro_1.ForeColor = Color.Red
        End Try
        Try
            E_Ro_2.Value = v2
            E_Ro_2.ForeColor = Color.FromName("WindowText")
            Reg.Schreiben(Key, "E_Ro_2", v2)
        Catch ex As Exception
            E_Ro_2.ForeColor = Color.Red
        End Try
        Try
            E_Ro_3.Value = v3
            E_Ro_3.ForeColor = Color.FromName("WindowText")
            Reg.Schreiben(Key, "E_Ro_3", v3)
        Catch ex As Exception
            E_Ro_3.ForeColor = Color.Red
        End Try
        ' Turned back on unconditionally; the caller then runs BerechneRu.
        aktuall = True
    End Sub
#End Region
#Region "                                       Flach"
    Private Sub E_Fl_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Fl_1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_Fl_1", E_Fl_1.Value.ToString)
            BerechneRu()
        End If
    End Sub

    Private Sub E_Fl_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Fl_2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_Fl_2", E_Fl_2.Value.ToString)
            BerechneRu()
        End If
    End Sub

    Private Sub E_Fl_3_ValueChanged(sender As Object, e As EventArgs) Handles E_Fl_3.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_Fl_3", E_Fl_3.Value.ToString)
            BerechneRu()
        End If
    End Sub
#End Region
#Region "                                       Vierkant"
    Private Sub E_Vk_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Vk_1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_Vk_1", E_Vk_1.Value.ToString)
            BerechneRu()
        End If
    End Sub

    Private Sub E_Vk_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Vk_2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_Vk_2", E_Vk_2.Value.ToString)
            BerechneRu()
        End If
    End Sub
#End Region
#Region "                                   Scheiben/Sechseck"
    Private Sub E_Sk_1_ValueChanged(sender As Object, e As EventArgs) Handles E_Sk_1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_Sk_1", E_Sk_1.Value.ToString)
            BerechneRu()

        End If
    End Sub

    Private Sub E_SK_2_ValueChanged(sender As Object, e As EventArgs) Handles E_Sk_2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "E_SK_2", E_Sk_2.Value.ToString)
            BerechneRu()
        End If
    End Sub
#End Region
#Region "                       Automatisch zum nächsten Feld springen und markieren"
    ''' <summary>
    ''' Enter moves to the next input of the same shape, and after the last one to TabBerKopie, so a
    ''' single Enter there copies the weight.
    ''' </summary>
    Private Sub E_Rd_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Rd_1.KeyDown, E_Rd_2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Select Case sender.name.ToString
                Case "E_Rd_1"
                    EinSel(E_Rd_2)
                Case "E_Rd_2"
                    TabBerKopie.Select()
            End Select
        End If
    End Sub
    Private Sub E_Ro_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Ro_1.KeyDown, E_Ro_2.KeyDown, E_Ro_3.KeyDown, E_Ro_4.KeyDown
        If e.KeyCode = Keys.Enter Then
            Select Case sender.name.ToString
                Case "E_Ro_1"
                    EinSel(E_Ro_2)
                Case "E_Ro_2"
                    EinSel(E_Ro_3)
                Case "E_Ro_3"
                    EinSel(E_Ro_4)
                Case "E_Ro_4"
                    TabBerKopie.Select()
            End Select
        End If
    End Sub
    Private Sub E_Fl_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Fl_1.KeyDown, E_Fl_2.KeyDown, E_Fl_3.KeyDown
        If e.KeyCode = Keys.Enter Then
            Select Case sender.name.ToString
                Case "E_Fl_1"
                    EinSel(E_Fl_2)
                Case "E_Fl_2"
                    EinSel(E_Fl_3)
                Case "E_Fl_3"
                    TabBerKopie.Select()
            End Select
        End If
    End Sub
    Private Sub E_Vk_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Vk_1.KeyDown, E_Vk_2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Select Case sender.name.ToString
                Case "E_Vk_1"
                    EinSel(E_Vk_2)
                Case "E_Vk_2"
                    TabBerKopie.Select()
            End Select
        End If
    End Sub
    Private Sub E_Sk_KeyDown(sender As Object, e As KeyEventArgs) Handles E_Sk_1.KeyDown, E_Sk_2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Select Case sender.name.ToString
                Case "E_Sk_1"
                    EinSel(E_Sk_2)
                Case "E_Sk_2"
                    TabBerKopie.Select()
            End Select
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Copies the calculated weight into the current row's Wert. The text contains no U+00A0, so
    ''' Substring throws and the whole text, unit " kg" included, is copied; then the first input of
    ''' the tab gets focus again.
    ''' </summary>
    Private Sub TabBerKopie_Click(sender As Object, e As EventArgs) Handles TabBerKopie.Click
        Dim Text As String
        Text = TabBerKopie.Text
        Try
            Text = Text.Substring(0, InStr(Text, ChrW(160)) - 1)
        Catch ex As Exception
        End Try
        L1.Rows(LetztegewählteMenüZeile).Cells("Wert").Value = Text
        L1.RefreshEdit()
        AnzeigeDatenSichern(True)
        ' Focus goes back to the first input of the tab shown, ready for the next calculation.
        Select Case TabBe.SelectedIndex
            Case 0
                EinSel(E_Rd_1)
            Case 1
                EinSel(E_Ro_1)
            Case 2
                EinSel(E_Fl_1)
            Case 3
                EinSel(E_Vk_1)
            Case 4
                EinSel(E_Sk_1)
        End Select
    End Sub

    ''' <summary>
    ''' Late-bound: any control with Select(start, length) and Focus works; the first 10 characters
    ''' are selected so typing replaces the value.
    ''' </summary>
    Private Sub EinSel(Obj As Object)
        With Obj
            .Select(0, 10)
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Computes the weight in kg from the shape on the stored tab, its inputs in mm and the density
    ''' in kg/dm³ taken from the L2 node selected, and shows it on TabBerKopie.
    ''' </summary>
    Private Sub BerechneRu()
        Dim Kg_mm2 As Double = 0
        Dim A As Double
        Dim B As Double
        Dim d As Double
        Dim e As Double
        Dim l As Double
        Dim Dichte As Double
        Try
            Dim Tx As String = L2.SelectedNode.Text
            ' Density is the catalogue text before the first U+00A0. A comma is swapped for a
            ' dot and the value is parsed culture-independently, so both separators work. No
            ' node or no U+00A0 gives density 0 and a weight of 0.
            Dichte = Double.Parse(Tx.Substring(0, InStr(Tx, ChrW(160)) - 1).Replace(",", "."), System.Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            Dichte = 0.0
        End Try

        ' The tab comes from the stored value, which TabBe_TabIndexChanged writes before calling
        ' this method.
        Select Case CInt(Reg.Lesen(Key, "TabIndex"))
            Case 0
                'Stahl rund
                d = System.Convert.ToDouble(E_Rd_1.Value)
                l = System.Convert.ToDouble(E_Rd_2.Value)
                'Kg_mm2 = A * Länge*dichte/1000000
                Kg_mm2 = (d ^ 2) / 4 * Math.PI * l * Dichte / 1000000
            Case 1
                'Rohr
                d = System.Convert.ToDouble(E_Ro_1.Value)
                A = System.Convert.ToDouble(E_Ro_2.Value)
                l = System.Convert.ToDouble(E_Ro_4.Value)
                ' Tube: outer circle minus inner circle; with 20, 16, 50 and 7.85 this gives 113.1
                ' mm² and about 0.044 kg. The wall input E_Ro_3 is not used here.
                Kg_mm2 = ((d ^ 2) / 4 * Math.PI - (A ^ 2) / 4 * Math.PI) * l * Dichte / 1000000
            Case 2
                'Flach
                d = System.Convert.ToDouble(E_Fl_1.Value)
                e = System.Convert.ToDouble(E_Fl_2.Value)
                l = System.Convert.ToDouble(E_Fl_3.Value)     'Länge
                ' Flat bar: width times thickness times length; with 20, 30, 50 and 7.85 this
                ' gives 0.236 kg.
                Kg_mm2 = d * e * l * Dichte / 1000000
            Case 3
                'Vierkant
                d = System.Convert.ToDouble(E_Vk_1.Value)
                l = System.Convert.ToDouble(E_Vk_2.Value)
                ' Square bar: side squared times length; with 20, 50 and 7.85 this gives 0.157 kg.
                Kg_mm2 = d * d * l * Dichte / 1000000
            Case 4
                'Sechseck
                B = System.Convert.ToDouble(E_Sk_1.Value)
                ' Hexagon across flats B: 1.5 times (B/√3)² times √3 equals B² times √3/2, so B 17
                ' gives about 250.3 mm², and with l 50 and 7.85 about 0.098 kg.
                l = System.Convert.ToDouble(E_Sk_2.Value)
                'A = 1,5* Diagonale²*Wurzel(3)       Dia = B/Wurzel(3)
                Kg_mm2 = 1.5 * ((B / Math.Sqrt(3)) ^ 2) * Math.Sqrt(3) * l * Dichte / 1000000
        End Select
        ' N3 gives three decimals with group separators of the current culture, followed by " kg".
        TabBerKopie.Text = String.Format("{0:N3}", Kg_mm2) & " kg"
    End Sub
#End Region
    ''' <summary>
    ''' Moving the mouse over the main controls calls Fu.FormVordergrund for this form.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.Panel1.MouseMove _
     , mnuL2.MouseMove, mnuTS.MouseMove, L1.MouseMove, L2.MouseMove, TabBe.MouseMove, TabBeRu.MouseMove, TabBerKopie.MouseMove _
     , mnuTsAus.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

End Class
