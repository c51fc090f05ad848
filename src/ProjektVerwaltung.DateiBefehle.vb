' Toolbar handlers for the project file list L1 that create, insert, edit, rename and delete
' drawings in the selected project directory and keep the grid and its stored data in step. Most
' handlers first require CAD.ObjektSuchen to report 2, disable the form with FensterEinAus, save
' the UCS with BksSichernWsetzen and restore it with BksSetzen at the end. Drawing work goes
' either through the CAD wrapper directly or through AutoLISP code built as strings and run with
' CAD.LispCodeStart. When a drawing file is created, a new grid row gets the file name without
' extension and is selected, and then DB_PosSchreiben and DB_DateiVonAnzeigeErstellen write the
' grid state out, with aktuall held False during the change. Attribute values for inserted parts
' come from the selected rows' cells and are written to the newest entity in CAD.Bereich.
Option Strict Off
Option Explicit On
Imports BricscadApp
Imports BricscadDb
Imports System.IO

Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

#Region "Teile-Datei Anlegen"
    ''' <summary>
    ''' Saves the active drawing as a numbered copy in the project directory and lists it as a new
    ''' row; without a CAD object state of 2 only the message Sp.CAD(6) is shown.
    ''' </summary>
    Private Sub L1_Ts_Kopieren_Click(sender As Object, e As EventArgs) Handles L1_Ts_Kopieren.Click
        Dim Datei$ = ""
        If CAD.ObjektSuchen = 2 Then
            ' Only the active drawing's file name is used, joined to the selected project
            ' directory, so the copy lands there whatever folder the drawing came from.
            Datei = L0_GewähltesProjektVerzeichnis() & BCadObj.ActiveDocument.Name
            Dim DateiNeu$
            Dim i As Int16 = 0
            Do
                ' Upper-casing lets the replace match the extension in any case, for example
                ' C:\P\Teil.dwg becomes C:\P\TEIL_000.DWG for i = 0; the whole path is upper-cased
                ' as well.
                DateiNeu = Datei.ToUpper.Replace(".DWG", "_" & i.ToString.PadLeft(3, "0"c) & ".DWG")
                ' The first free number wins: if TEIL_000.DWG exists the loop tries TEIL_001.DWG
                ' and so on, and it leaves by Exit Do right after saving.
                If Not System.IO.File.Exists(DateiNeu) Then
                    Datei = DateiNeu
                    CType(BCadObj.ActiveDocument, BricscadApp.IAcadDocument).SaveAs(Datei)
                    Anhalten()
                    Dim sDAT As FileInfo = New FileInfo(Datei)
                    ' aktuall stays False while the row is added and the data written, and is set
                    ' True again before the loop is left.
                    aktuall = False
                    Dim z As Int16 = L1.Rows.Add
                    L1.Rows(z).Cells("L1_Index").Value = z
                    ' The grid shows names without extension, so TEIL_000.DWG becomes TEIL_000,
                    ' used for both the file name cell and the first designation cell.
                    DateiNeu = sDAT.Name.Replace(sDAT.Extension, "")
                    L1.Rows(z).Cells("L1_DateiNamen").Value = DateiNeu
                    L1.Rows(z).Cells("L1_CadBezeichnung1").Value = DateiNeu
                    L1.ClearSelection()
                    L1.Rows(z).Selected = True
                    ' The position is written after the new row is selected, then the data file is
                    ' rebuilt from the grid, so the row must be complete before these two calls.
                    DB_PosSchreiben()
                    L1.FirstDisplayedScrollingRowIndex = z
                    DB_DateiVonAnzeigeErstellen()
                    aktuall = True
                    Exit Do
                End If
                i += 1
            Loop
        Else
            MsgBox(Sp.CAD(6), vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Sp.ZPv(0))
        End If
    End Sub
#End Region 'Teile-Datei Anlegen
#Region "Anlegen-SubKlapp1-DateiSchreiben Anlegen-3Datei Update OK"
    ''' <summary>
    ''' Writes the selected objects as a new block drawing, named through the name dialog and placed
    ''' at a picked insertion point, and adds it to the grid.
    ''' </summary>
    Private Sub L1_Ts_Anlegen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Anlegen.Click
        Dim sPfad As String = L0_GewähltesProjektVerzeichnis()
        Try
            If CAD.ObjektSuchen = 2 Then
                '#1FensterBaugruppeNamen
                Reg.Schreiben(Key, "BaugruppeNamen", 2)
                ' The value 2 has just been stored under BaugruppeNamen, where the sub-assembly
                ' handler stores 1. Only a vbYes result continues, and the chosen name is then
                ' read from BGN.
                If Not ProjektVerwaltungBaugruppeNamen.ShowDialog = vbYes Then Exit Sub
                '#2vorbereitungen
                FensterEinAus(Me, False)
                Dim i As Int16 = 0
                Dim sName$ = Reg.Lesen(Key, "BGN")
                FensterEinAus(Me, False)
                CAD.StatusAnzeige(Sp.ZPv(0), False)
                CAD.BksSichernWsetzen()
                Dim P() As Double
                Dim bDatei As Boolean = False
                ' This inner Try reports errors, so the window is re-enabled, aktuall is reset
                ' and the UCS is restored below even when picking or writing the block fails.
                Try
                    ' A Nothing point or an empty window selection ends the work without a
                    ' message.
                    P = CAD.GetPoint(Nothing, "Einfügepunkt eingeben")
                    If P IsNot Nothing Then
                        Dim asAuswahl = CAD.AuswahlsatzFenster("")
                        If asAuswahl.count <> 0 Then
                            ' DBF_Datei(True) is paired with DBF_Datei(False) further down; bDatei
                            ' records that the pair is open so the Catch can close it when
                            ' AddWBlock or the grid update throws.
                            DBF_Datei(True)
                            bDatei = True
                            ' The block file is written to the project directory under the chosen
                            ' name, and the FileInfo below assumes the .DWG extension for that
                            ' path.
                            CAD.AddWBlock(asAuswahl, sPfad & sName, "", P)
                            Anhalten()
                            FensterEinAus(Me, True)
                            ''#7
                            Dim sDAT As FileInfo = New FileInfo(sPfad & sName & ".DWG")
                            aktuall = False
                            Dim z As Int16 = L1.Rows.Add
                            Dim a$ = sDAT.Name.Replace(sDAT.Extension, "")
                            L1.Rows(z).Cells("L1_Index").Value = z
                            L1.Rows(z).Cells("L1_DateiNamen").Value = a
                            L1.Rows(z).Cells("L1_CadBezeichnung1").Value = a
                            L1.ClearSelection()
                            L1.Rows(z).Selected = True
                            DB_PosSchreiben()
                            DB_DateiVonAnzeigeErstellen()
                            '#10
                            DBF_Datei(False)
                            bDatei = False
                            Anhalten()
                            L1_ListenZeileSichrbarSetzen()
                            CAD.Prompt("Block erstellt!", 2)
                        End If
                    End If
                Catch ex As Exception
                    If bDatei Then DBF_Datei(False)
                    MsgBox(Sp.ZPv(46), vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Sp.ZPv(0))
                End Try
                ' This also runs when no point or no objects were picked, not only after success.
                FensterEinAus(Me, True)
                aktuall = True
                CAD.BksSetzen()
                CAD.StatusAnzeige("", False)
            Else
                MsgBox(Sp.CAD(6), vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Sp.ZPv(0))
            End If
        Catch ex As Exception
            ' The outer Catch covers failures before the inner Try, such as in the name dialog or
            ' the registry calls, and re-enables the form.
            MsgBox(Sp.ZPv(46), vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Sp.ZPv(0))
            FensterEinAus(Me, True)
        End Try
    End Sub
#End Region '2-DateiSchreiben Anlegen
#Region "Unterbaugruppe Anlegen"
    ''' <summary>
    ''' Builds a sub-assembly from selected objects through an AutoLISP command, adds it as a grid
    ''' row and writes that row's attribute values to the new entity.
    ''' </summary>
    Private Sub L1_Ts_BaugruppeAnlegen_Click(sender As Object, e As EventArgs) Handles L1_Ts_BaugruppeAnlegen.Click
        If CAD.ObjektSuchen = 2 Then
            '1FensterBaugruppeNamen
            Reg.Schreiben(Key, "BaugruppeNamen", 1)
            If ProjektVerwaltungBaugruppeNamen.ShowDialog = vbYes Then
                FensterEinAus(Me, False)
                CAD.StatusAnzeige(Sp.ZPv(0), False)
                CAD.BksSichernWsetzen()
                '#2vorbereitungen
                Dim L$
                Dim sPfad$
                Dim sName$ = Reg.Lesen(Key, "BGN")
                sPfad = L0_GewähltesProjektVerzeichnis()
                ' Backslashes become slashes because AutoLISP strings treat the backslash as an
                ' escape, and doubled quotes in the VB literal become single quotes in Lisp. The
                ' function asks for a selection set and an insertion point, alerts if either is
                ' missing, and otherwise passes both with "_E" and the target path to _BMFORM.
                L = "(defun C:PM_BAUGRUPPEANLEGEN(/ AS EP)(setq as(ssget))(if(= as nil)(alert""Keine Objekte gewählt"")(progn(setq ep(getpoint""Einfügepunkt wählen""))(if(= ep nil)(alert""Kein Einfügepunkt gewählt"")(command""_BMFORM""as""""""_E"" ep """ & sPfad.Replace("\", "/") & sName & """))))(princ))"
                ' Grid and attribute updates happen only when LispCodeStart returns True; the
                ' cleanup below runs in both cases.
                If CAD.LispCodeStart(L, "PM_BAUGRUPPEANLEGEN", 2, True) Then
                    '#6
                    Dim sDAT As FileInfo = New FileInfo(sPfad & sName & ".DWG")
                    aktuall = False
                    Dim z As Int16 = L1.Rows.Add
                    With L1.Rows(z)
                        Dim Dateiname$, ZeichNr$
                        Dim K1$ = "", K2$ = "", W$ = "", o As String = "", M As String = "", S As String = ""
                        Dim G As Double = 0
                        Dateiname = sDAT.Name.Replace(sDAT.Extension, "")
                        .Cells("L1_Index").Value = z
                        .Cells("L1_DateiNamen").Value = Dateiname
                        .Cells("L1_CadBezeichnung1").Value = Dateiname
                        ' The other cells of a new row have not been filled yet, so these reads
                        ' give empty values, and ZeichNr then falls back to the chosen name.
                        Dateiname = .Cells("L1_DateiNamen").Value
                        ZeichNr = .Cells("L1_CadZeichnungsNamen").Value
                        K1 = .Cells("L1_CadBezeichnung1").Value
                        K2 = .Cells("L1_CadBezeichnung2").Value
                        W = .Cells("L1_CadWaermebehandlung").Value
                        o = .Cells("L1_CadOberflaeche").Value
                        M = .Cells("L1_CadMassstab").Value
                        S = .Cells("L1_CadWerkstoff").Value
                        G = StringInDouble(.Cells("L1_CadGewicht").Value)
                        Dateiname = (sPfad & Dateiname).Replace("\", "/")
                        If ZeichNr = "" Then ZeichNr = sName
                        L1.ClearSelection()
                        .Selected = True
                        DB_PosSchreiben()
                        DB_DateiVonAnzeigeErstellen()
                        ' The last item of CAD.Bereich is taken as the entity that _BMFORM has
                        ' just created.
                        CAD.OBVAZA_ZeichNrSchreiben(CAD.Bereich.Item((CAD.Bereich.Count) - 1), ZeichNr, K1, K2, W, o, M, S, G)
                    End With
                End If
                aktuall = True
                FensterEinAus(Me, True)
                L1_ListenZeileSichrbarSetzen()
                CAD.BksSetzen()
                CAD.StatusAnzeige("", False)
            End If
            CAD.StatusAnzeige("", False)
        End If
    End Sub
#End Region 'Unterbaugruppe Anlegen
#Region "Konstruktions Element Hinzu"
    ''' <summary>
    ''' Copies picked auxiliary objects into an inserted component in two AutoLISP steps, then lists
    ''' the manual steps that remain.
    ''' </summary>
    Private Sub L1_Ts_KonstruktionsElementHinzu_Click(sender As Object, e As EventArgs) Handles L1_Ts_KonstruktionsElementHinzu.Click
        If CAD.ObjektSuchen < 2 Then
            MsgBox(Sp.CAD(6), vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
            Exit Sub
        End If
        FensterEinAus(Me, False)
        ' Step one switches to the world UCS and checks that the picked entity is an INSERT whose
        ' block name (group 2) does not begin with "*", which marks an anonymous block. It copies
        ' the chosen objects with _copybase, using the insert's group 10 point as base, formatted
        ' by rtos in mode 2 with precision 16, and opens the component with _bmopen.
        Dim L$ = "(defun PM_PV_KonstruktionsHinzu1()" &
            "(Command" & Chr(34) & "_UCS" & Chr(34) & " " & Chr(34) & "_W" & Chr(34) & ")" &
            "(setq en(car(entsel" & Chr(34) & "Wähle Bauteil: " & Chr(34) & ")))" &
            "(setq def(entget en))" &
            "(If(=(cdr(assoc 0 def))" & Chr(34) & "INSERT" & Chr(34) & ")" &
            "(progn" &
            "(setq Na(cdr(assoc 2 def)))" &
            "(princ Na)(princ" & Chr(34) & "\n" & Chr(34) & ")" &
            "(if (=(substr Na 1 1)" & Chr(34) & "*" & Chr(34) & ")" &
            "(alert" & Chr(34) & "Gewähltes Teil ist kein Bauteil!" & Chr(34) & ")" &
            "(progn" &
            "(princ" & Chr(34) & "Wähle Hilfkonstruktionselement:  " & Chr(34) & ")" &
            "(setq as(ssget))" &
            "(If(= as nil)(Alert " & Chr(34) & "Keine Hilfkonstruktionselement gewählt" & Chr(34) & ")" &
            "(progn" &
            "(command " & Chr(34) & "_copybase" & Chr(34) &
            "(strcat(rtos(nth 0(cdr(assoc 10 def)))2 16)" & Chr(34) & "," & Chr(34) &
            "(rtos(nth 1(cdr(assoc 10 def)))2 16)" & Chr(34) & "," & Chr(34) &
            "(rtos(nth 2(cdr(assoc 10 def)))2 16))as" & Chr(34) & Chr(34) &
            ")" &
            "(command " & Chr(34) & "_bmopen" & Chr(34) & "en)" &
            "))" &
            "))" &
            "))(princ))"
        CAD.LispCodeStart(L, "(PM_PV_KonstruktionsHinzu1)", 1, True)
        ' A half-second pause separates opening the component from the paste step.
        Anhalten(0.5)
        ' Step two reads INSBASE, pastes the clipboard as a block at that point with _pasteblock
        ' and zooms to extents.
        L = "(defun PM_PV_KonstruktionsHinzu2()(Command " & Chr(34) & "_UCS" & Chr(34) & " " & Chr(34) & "_W" & Chr(34) & ") (setq ep(getvar" & Chr(34) & "insbase" & Chr(34) & "))" &
            "(command" & Chr(34) & "_pasteblock" & Chr(34) &
            "(strcat(rtos(nth 0 ep)2 16)" & Chr(34) & "," & Chr(34) &
            "(rtos(nth 1 ep)2 16)" & Chr(34) & "," & Chr(34) &
            "(rtos(nth 2 ep)2 16)))" &
            "(command" & Chr(34) & "_ZOOM" & Chr(34) & Chr(34) & "_E" & Chr(34) & ")" &
            "(princ))"
        CAD.LispCodeStart(L, "(PM_PV_KonstruktionsHinzu2)", 2, True)
        MsgBox("1. Ändern Sie die Zeichnung" & vbNewLine & "2. Entfernen Sie die nicht benötigten Elemente" & vbNewLine & "3. Speichern schließen Sie die Zeichung" & vbNewLine & "4. Aktuallisieren die ursprüngliche Zeichnung",
            vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        FensterEinAus(Me, True)
    End Sub
#End Region 'Konstruktions Element Hinzu
#Region "Konstruktions Element Aktualisieren"
    Private Sub L1_Ts_KonstruktionsElementAktualisieren_Click(sender As Object, e As EventArgs) Handles L1_Ts_KonstruktionsElementAktualisieren.Click
        Dim L$
        If CAD.ObjektSuchen < 2 Then
            MsgBox(Sp.CAD(6), vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
            Exit Sub
        Else
            Dim DateiName$ = BCadObj.ActiveDocument.Name
            ' Drops the last four characters, the extension, so Teil.dwg becomes Teil.
            DateiName = DateiName.Substring(0, DateiName.Length - 4)
            ' The Lisp runs _bmMech with the drawing name and "_N", then _bmupdate followed by an
            ' empty string, which answers its prompt with Enter.
            L = "(defun PM_PV_KonstruktionsElementAK()(command " & Chr(34) & "_bmMech" & Chr(34) &
                    " " & Chr(34) & DateiName & Chr(34) & " " & Chr(34) & "_N" & Chr(34) & ")" &
                    "(command " & Chr(34) & "_bmupdate" & Chr(34) & Chr(34) & Chr(34) & ")" &
                    "(princ))"
            CAD.LispCodeStart(L, "(PM_PV_KonstruktionsElementAK)", 0, True)
        End If
    End Sub
#End Region 'Konstruktions Element Aktualisieren
#Region "Einfügen"
    ''' <summary>
    ''' Inserts each selected row's drawing into the current drawing and writes that row's attribute
    ''' values onto the inserted entity.
    ''' </summary>
    Private Sub L1_Ts_Einfügen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Einfügen.Click
        Dim sDateiName$, sOBVAZA_ZNr$, sBez1$, sBez2$, sWaerme$, sOber$, sMasstab$, sWerkstoff$, sPfad$, a$
        Dim y As Double
        Dim i As Int16
        Dim Neu_, eCADobj
        Dim Liste As New List(Of Object)
        Dim P(2) As Double
        Dim Daten As System.Windows.Forms.DataGridViewSelectedRowCollection
        Dim LE As Object
        Neu_ = Nothing : eCADobj = Nothing : LE = Nothing
        If CAD.ObjektSuchen < 2 Then
            MsgBox(Sp.CAD(6), vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
            Exit Sub
        End If
        If CAD.ObjektSuchen = 0 Then CAD.Starten()
        If CAD.ObjektSuchen = 2 Then
            sPfad = L0_GewähltesProjektVerzeichnis()
            CAD.StatusAnzeige(Sp.ZPv(0), False)
            FensterEinAus(Me, False)
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            Daten = L1.SelectedRows
            For i = 0 To L1.SelectedRows.Count - 1
                Liste.Clear()
                a = "ZENDERO_PPO_" & Date.Now.Ticks.ToString
                sDateiName = Daten(i).Cells("L1_DateiNamen").Value & ".DWG"
                sOBVAZA_ZNr = Daten(i).Cells("L1_CadZeichnungsNamen").Value
                sBez1 = Daten(i).Cells("L1_CadBezeichnung1").Value
                sBez2 = Daten(i).Cells("L1_CadBezeichnung2").Value
                sWaerme = Daten(i).Cells("L1_CadWaermebehandlung").Value
                sOber = Daten(i).Cells("L1_CadOberflaeche").Value
                sMasstab = Daten(i).Cells("L1_CadMassstab").Value
                sWerkstoff = Daten(i).Cells("L1_CadWerkstoff").Value
                y = StringInDouble(Daten(i).Cells("L1_CadGewicht").Value)
                sDateiName = (sPfad & sDateiName).Replace("\", "/")
                ' ATTREQ=1 and ATTDIA=1 make the insert obvaza for attributes in a dialog.
                ' AltParameterSichern before and AltParameterSetzen after the loop bracket these
                ' changes.
                CAD.ParameterSet("ATTREQ", 1)
                CAD.ParameterSet("ATTDIA", 1)
                ' InStrRev gives the 1-based position of the last slash, which as a 0-based
                ' Substring start skips the slash itself: C:/Proj/Teil.DWG has its last slash at
                ' 8, so Substring(8) yields Teil.DWG, extension included.
                If sOBVAZA_ZNr = "" Then sOBVAZA_ZNr = sDateiName.Substring(InStrRev(sDateiName, "/"))
                ' Attributes are written only when InsertMR returns True; an error while taking
                ' the newest entity or writing to it is caught and ignored, and the loop goes on
                ' with the next row.
                If CAD.InsertMR(0, 0, sDateiName, -1, sBez1, sOBVAZA_ZNr, False, 1) Then
                    Dim o
                    Try
                        o = CAD.Bereich.Item((CAD.Bereich.Count) - 1)
                        CAD.OBVAZA_ZeichNrSchreiben(o, sOBVAZA_ZNr, sBez1, sBez2, sWaerme, sOber, sMasstab, sWerkstoff, y)
                    Catch ex As Exception
                    End Try
                End If
            Next
            CAD.StatusAnzeige("", False)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            FensterEinAus(Me, True)
        End If
    End Sub
#End Region 'Einfügen
#Region "Button 3D Einfügen"
    ''' <summary>
    ''' Inserts the selected drawings as 3D components with _BMINSERT; this runs only when
    ''' Programm.BcadArt is 2, otherwise a message names the required edition.
    ''' </summary>
    Private Sub L1_Ts_EinfügenMB_Click(sender As Object, e As EventArgs) Handles L1_Ts_EinfügenMB.Click
        Dim i As Int16, z0 As Integer, z1 As Integer
        Dim sDateiName$, sOBVAZA_ZNr$, sBez1$, sBez2$, sWaerme$, sOber$, sMasstab$, sWerkstoff$, sPfad$
        Dim y As Double
        Dim L$
        sPfad = L0_GewähltesProjektVerzeichnis()
        If CAD.ObjektSuchen < 2 Then
            MsgBox(Sp.CAD(6), vbSystemModal + vbInformation + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
        ElseIf Programm.BcadArt = 2 Then
            CAD.StatusAnzeige(Sp.ZPv(0), False)
            FensterEinAus(Me, False)
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            ' CTAB is set to MODEL after AltParameterSichern, so the components go into the model
            ' tab.
            CAD.ParameterSet("CTAB", "MODEL")
            sPfad = L0_GewähltesProjektVerzeichnis()
            Dim Daten As System.Windows.Forms.DataGridViewSelectedRowCollection = L1.SelectedRows
            For i = 0 To Daten.Count - 1
                sDateiName = Daten(i).Cells("L1_DateiNamen").Value
                sOBVAZA_ZNr = Daten(i).Cells("L1_CadZeichnungsNamen").Value
                sBez1 = Daten(i).Cells("L1_CadBezeichnung1").Value
                sBez2 = Daten(i).Cells("L1_CadBezeichnung2").Value
                sWaerme = Daten(i).Cells("L1_CadWaermebehandlung").Value
                sOber = Daten(i).Cells("L1_CadOberflaeche").Value
                sMasstab = Daten(i).Cells("L1_CadMassstab").Value
                sWerkstoff = Daten(i).Cells("L1_CadWerkstoff").Value
                y = StringInDouble(Daten(i).Cells("L1_CadGewicht").Value)
                sDateiName = (sPfad & sDateiName).Replace("\", "/")
                ' Here sDateiName has no extension, so the fallback name is the bare file name,
                ' for example Teil from C:/Proj/Teil.
                If sOBVAZA_ZNr = "" Then sOBVAZA_ZNr = sDateiName.Substring(InStrRev(sDateiName, "/"))
                Layer.NullSetzen()
                Dim Att$ = KomponentenNamen(sBez1, sOBVAZA_ZNr, "", "")
                z0 = CAD.Bereich.Count
                ' The command string goes through vla-sendcommand: _BMINSERT and a newline, the
                ' quoted path ended by a carriage return, _N and a newline, then the name Att from
                ' KomponentenNamen ended by a carriage return.
                L = "(defun PM_3D_Einfuegen()(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))(strcat" & Chr(34) & "_BMINSERT" & Chr(34) & Chr(34) & "\n" & Chr(34) &
                "(chr 34)" & Chr(34) & sDateiName & Chr(34) & "(chr 34)(chr 13) " & Chr(34) & "_N" & Chr(34) & Chr(34) & "\n" & Chr(34) & " " & Chr(34) &
                "" & Att & Chr(34) & "(chr 13)   ))(princ))"
                CAD.LispCodeStart(L, "(PM_3D_Einfuegen)", 2, True)
                z1 = CAD.Bereich.Count
                Dim Neu As Object
                Try
                    ' As in the plain insert, the last entity in CAD.Bereich is taken as the new
                    ' component, and any error while writing its attributes is ignored.
                    Neu = CAD.Bereich.Item((CAD.Bereich.Count) - 1)
                    CAD.OBVAZA_ZeichNrSchreiben(Neu, sOBVAZA_ZNr, sBez1, sBez2, sWaerme, sOber, sMasstab, sWerkstoff, y)
                Catch ex As Exception
                End Try
            Next
            CAD.StatusAnzeige("", False)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
        Else
            MsgBox("Nur mit BricsCAD Platinum möglich", vbInformation, Me.Text)
        End If
        ' Runs in every branch, including after either message.
        FensterEinAus(Me, True)
    End Sub
#End Region 'Button 3D Einfügen
#Region "Edit"
    ''' <summary>
    ''' Opens the data editor only when the marked row's L1_S cell carries the tag 2; otherwise a
    ''' message asks for an opened and marked drawing.
    ''' </summary>
    Private Sub L1_Ts_Edit_Click(sender As Object, e As EventArgs) Handles L1_Ts_Edit.Click
        Try
            ' With no selected row Item(0) throws, and the outer Catch ends the handler without a
            ' message.
            Dim s% = L1.Rows(L1.SelectedRows.Item(0).Index).Cells("L1_S").Tag
            If s <> 2 Then
                MsgBox("Markierte Zeichnung ist nicht geöffnet und aktive!" & vbCrLf & "Öffnen und markieren Sie eine Zeichnung.",
                       vbInformation, Me.Text)
            Else
                ' StartCode is stored under DE/asDialog while the dialog is open and set back to
                ' an empty string afterwards, also when the dialog throws, since the inner Catch
                ' does not rethrow.
                Reg.Schreiben("DE", "asDialog", StartCode)
                Try
                    DwgDatenEditor.ShowDialog()
                    DwgDatenEditor.Close()
                Catch ex As Exception
                    FensterEinAus(DwgDatenEditor, True)
                End Try
                Reg.Schreiben("DE", "asDialog", "")
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Datei Umbenennen"
    Private Sub L1_Ts_Umbenennen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Umbenennen.Click
        ' The value D is stored under UM1 before the rename dialog is shown modally.
        Reg.Schreiben(Key, "UM1", "D")
        ProjektVerwaltungUmbenennen.ShowDialog()
    End Sub
#End Region
#Region "Löschen"
    ''' <summary>
    ''' Deletes the files of all selected rows after one confirmation and removes those rows from
    ''' the grid.
    ''' </summary>
    Private Sub L1_Ts_Löschen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Löschen.Click
        Dim PfadProV$, AltName$, Frage$
        Dim i As Int16, Vorher As Int16
        ' The previous aktuall value is kept in Ak and restored at the end instead of being forced
        ' to True.
        Dim Ak As Boolean = aktuall
        aktuall = False
        Dim Daten As System.Windows.Forms.DataGridViewSelectedRowCollection = L1.SelectedRows
        ' One row gets the stock question Sp.ZPv(51); more rows get a question with the count, for
        ' example "(3)".
        Select Case Daten.Count
            Case 1
                Frage = Sp.ZPv(51)
            Case Else
                Frage = "Möchten Sie die gewählten Zeichnungen löschen?" & vbCrLf & "(" & Daten.Count & ")"
        End Select
        Try
            If MsgBox(Frage, vbQuestion + vbYesNo + vbSystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.ZPv(0)) = vbYes Then
                ' The maximum is the row count plus one, so after three deletions the bar stands
                ' at 3 of 4.
                PB.Maximum = Daten.Count + 1
                PB.Value = 0
                PB.Visible = True
                PfadProV = L0_GewähltesProjektVerzeichnis()
                DBF_Datei(True)
                ' Rows are handled from the last selected item to the first, and each row leaves
                ' the grid right after its files.
                For i = Daten.Count - 1 To 0 Step -1
                    Vorher = Daten.Item(i).Index - 1
                    If Vorher = -1 Then Vorher = 0
                    AltName = Daten.Item(i).Cells("L1_DateiNamen").Value
                    ' The .Dwg, .Bak and .wmf files of each name go to the recycle bin when
                    ' present; missing files are skipped.
                    If File.Exists(PfadProV & AltName & ".Dwg") Then My.Computer.FileSystem.DeleteFile(PfadProV & AltName & ".Dwg", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                    If File.Exists(PfadProV & AltName & ".Bak") Then My.Computer.FileSystem.DeleteFile(PfadProV & AltName & ".Bak", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                    If File.Exists(PfadProV & AltName & ".wmf") Then My.Computer.FileSystem.DeleteFile(PfadProV & AltName & ".wmf", FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                    PB.Value += 1
                    Anhalten()
                    L1.Rows.Remove(Daten.Item(i))
                Next
                L1.RefreshEdit()
                ' The data file is rebuilt once, after all rows are removed.
                DB_DateiVonAnzeigeErstellen()
            End If
        Catch ex As Exception
            ' After this message the steps below still hide the bar, write the position and
            ' restore aktuall.
            MsgBox(Sp.ZPv(52), vbSystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.ZPv(0))
        End Try
        PB.Visible = False
        DB_PosSchreiben()
        L1.RefreshEdit()
        aktuall = Ak
    End Sub
#End Region

End Class
