' Manages the folder of .DWT drawing templates and a group of drawing settings that are applied to
' the document held by BCadObj. Neu_Load seeds the settings under Key, fills the controls from
' Reg, lists the templates and only then sets aktuall. From that point each setting handler stores
' its value through Reg, pushes that group to CAD through its *AK method and refreshes the labels
' with AnzeigeAK. ÖffnenDWT opens a new document from the template row stored as LiIn and applies
' every enabled group to it. ListeAnzeigen and the FileSystemWatcher1 events keep the rows in step
' with the folder, and the row index stored as LiIn is shared by selection, rename and open.
Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.FileIO

Friend Class Neu
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Section name for this form's values read and written through Reg, such as L, T, LiIn,
    ''' IndexModel and the switches; FensterAnpassen receives it as well.
    ''' </summary>
    Public Const Key As String = "Neu1"
    'Eigenschaften
    Public aktuall As Boolean
    '---------------------------------------------------------------------------------------------------------
    Dim DateinamenVorEdit As String
    ''' <summary>
    ''' Scale entries from Listen.Maßstab, split on ChrW(9834); the text of an entry before its
    ''' first '|' is read as 'A:B'. It is filled in Neu_Load before MaßStabListeEinlesen and
    ''' MassStabSetzen read its Length, which they cannot do while it is Nothing.
    ''' </summary>
    Dim MassstabsListe As System.Array
    '---------------------------------------------------------------------------------------------------------
    '  Form Load / Unload
    '---------------------------------------------------------------------------------------------------------
    Public Const StartCode As String = "V_NE"
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    '---------------------------------------------------------------------------------------------------------
    Public Sub Neu_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '-------------------------------
        '   Werte eintragen
        '-------------------------------
        'Abweichende Startposition
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        'Grenzen
        Reg.Schreiben(Key, "Wmin", 190)
        Reg.Schreiben(Key, "Wmax", 590)
        Reg.Schreiben(Key, "Hmin", 200)
        Reg.Schreiben(Key, "Hmax", 640)
        'Schalter 
        Reg.Vorgabe(Key, "LiIn", 0)
        ' LtScale, Gridunit and SnapUnit feed the numeric inputs; Limits must equal one of the
        ' paper names added to Limits below; InsUnits is a zero-based index into the 21 entries of
        ' InsUnits.
        Reg.Vorgabe(Key, "LtScale", 8)
        Reg.Vorgabe(Key, "Gridunit", 10)
        Reg.Vorgabe(Key, "SnapUnit", 10)
        Reg.Vorgabe(Key, "Limits", "A4")
        Reg.Vorgabe(Key, "InsUnits", 4)

        ' One switch per setting group. When a switch is off, its *AK method sends nothing for
        ' that group, except GridunitAK, which then switches the grid off.
        Reg.Vorgabe(Key, "LtScaleEin", True)
        Reg.Vorgabe(Key, "GridunitEin", True)
        Reg.Vorgabe(Key, "SnapUnitEin", True)
        Reg.Vorgabe(Key, "LimitsEin", True)
        Reg.Vorgabe(Key, "InsUnitsEin", True)
        Reg.Vorgabe(Key, "TextStyleEin", True)
        Reg.Vorgabe(Key, "BemStyleEin", True)
        Reg.Vorgabe(Key, "WsEin", True)
        ' Read back as Boolean: False checks Ws0 or Ws3, True checks Ws1 or Ws4. The radio
        ' handlers store them as 0 and 1, which read back as False and True.
        Reg.Vorgabe(Key, "WsWahl12", True)
        Reg.Vorgabe(Key, "WsWahl34", True)
        Reg.Vorgabe(Key, "MassStabEin", True)
        Reg.Vorgabe(Key, "VariableEin", True)

        ' IndexModel indexes the six WahlListeModel entries and IndexLayout the three
        ' WahlListeLayout entries; both select the unit prefix and the factors in MassStabSetzen.
        Reg.Vorgabe(Key, "IndexModel", 0)
        Reg.Vorgabe(Key, "IndexLayout", 0)
        'TouchScreen
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        '-------------------------------
        'Komponenten benennen
        '-------------------------------
        Text = Sp.ND(0) & Programm.Überschrift

        mnuÖffnen.Text = Sp.ND(2)
        mnuErstellen.Text = Sp.ND(3)
        mnuKopieren.Text = Sp.ND(4)
        mnuUmbenennen.Text = Sp.ND(5)
        mnuLöschen.Text = Sp.ND(6)
        mnuOrdnerÖffnen.Text = Sp.ND(7)
        mnuOrdnerKopieren.Text = Sp.ND(50)

        LtScaleEin.Text = Sp.ND(8)
        GridunitEin.Text = Sp.ND(9)
        SnapUnitEin.Text = Sp.ND(10)
        LimitsEin.Text = Sp.ND(11)
        InsUnitsEin.Text = Sp.ND(12)
        TextStyleEin.Text = Sp.ND(47)
        BemStyleEin.Text = Sp.ND(62)
        WsEin.Text = Sp.ND(15)

        LabelModel.Text = "Model"
        Ws0.Text = Sp.ND(51)
        Ws1.Text = Sp.ND(52)
        LabelLayout.Text = "Layout"
        Ws3.Text = Sp.ND(51)
        Ws4.Text = Sp.ND(52)

        MassStabEin.Text = Sp.ND(63)
        WahlTextModel.Text = "Einheit für Modelbereich"
        WahlTextLayout.Text = "Einheit für Papierbereich"
        Visible = False
        '------------------------------------------------------------------
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(AGÜ, Sp.ND(66))
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsOK.ToolTipText = Sp.ND(53)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
            TT.SetToolTip(WahlListeModel, "Wählen Sie Ihre Einheit für den Modelbereich aus!" & vbCrLf & vbCrLf & "Standard: Millimeter oder Meter.")
            TT.SetToolTip(Info1, "Diese Maßstabsliste, wird in die aktuellen BricsCAD-Zeichnung geschrieben.")
            TT.SetToolTip(WahlListeLayout, "Wählen Sie Ihre Einheit für den Papierbereich aus!" & vbCrLf & vbCrLf & "Standard: Millimeter.")
            TT.SetToolTip(Info2, "Diese Plotskalierung, wird in die aktuellen BricsCAD-Zeichnung eingestellt")


        Else
            ControlBox = False
            TT.Active = False
        End If
        '------------------------------------------------------------------
        MassstabsListe = Listen.Maßstab().Split(New [Char]() {ChrW(9834)})
        Dim I As Int16
        Dim A As Array
        ' Six model units; entries 3 to 5 repeat entries 0 to 2 with 'ohne', and MassStabSetzen
        ' folds them onto the same factors with IndexModel Mod 3.
        A = New String() {"Millimeter", "Zentimeter", "Meter", "Millimeter ohne MM", "Zentimeter ohne CM", "Meter ohne M"}
        For I = 0 To A.Length - 1
            ' The names contain no '|', so Split("|")(0).Trim keeps the whole text.
            WahlListeModel.Items.Add(A(I).ToString.Split("|")(0).ToString.Trim)
        Next
        ' Assigning SelectedIndex raises SelectedIndexChanged, but aktuall is still False, so
        ' nothing is written back or sent to CAD. A stored index outside 0 to 5 makes this
        ' assignment throw.
        WahlListeModel.SelectedIndex = CInt(Reg.Lesen(Key, "IndexModel"))
        ' The upper bound is 6 - 6/2 - 1 = 2, so the layout list receives only Millimeter,
        ' Zentimeter and Meter, matching IndexLayout cases 0 to 2 in MassStabSetzen and
        ' PlottSkalierungAnzeigen.
        For I = 0 To CShort(A.Length - A.Length / 2 - 1)
            WahlListeLayout.Items.Add(A(I).ToString)
        Next
        WahlListeLayout.SelectedIndex = CInt(Reg.Lesen(Key, "IndexLayout"))

        ' Text naming the target values; once a CAD object is found, AnzeigeAK replaces it with
        ' the document's current values.
        VariableEin.Text = "Variabl setzen" & vbCrLf &
                           "SKPOLY = 1" & vbCrLf &
                           "MEASUREMENT = 1" & vbCrLf &
                           "PDMODE = 35" & vbCrLf &
                           "PDSIZE = 0" & vbCrLf &
                           "FILEDIA = 1" & vbCrLf &
                           "CPLOTSTYLE = ByColor"
        AGÜ.Text = Sp.ND(64)
        ' Grenzen
        Limits.Items.Clear()
        Limits.Items.Add("A4")
        Limits.Items.Add("A3")
        Limits.Items.Add("A2")
        Limits.Items.Add("A1")
        Limits.Items.Add("A0")
        Limits.Items.Add("B4 (JIS)")
        Limits.Items.Add("B3 (JIS)")
        Limits.Items.Add("B2 (JIS)")
        Limits.Items.Add("B1 (JIS)")
        Limits.Items.Add("B0 (JIS)")
        ' Einfügmasstab
        InsUnits.Items.Clear()
        ' Adds 21 entries (I = 16 to 36), so list index n stands for the INSUNITS value n that
        ' InsUnitsSetzen sends and that AnzeigeAK maps back to a name.
        For I = 16 To 36
            InsUnits.Items.Add(Sp.ND(I))
        Next
        '-------------------------------
        ' Liste anzeigen
        '-------------------------------
        ListeAnzeigen()
        mnuFL.Cursor = Cursors.Hand
        '-------------------------------
        'Letze Einstellungen
        '-------------------------------
        LtScale.Value = Reg.Lesen(Key, "LtScale")
        Gridunit.Value = Reg.Lesen(Key, "Gridunit")
        SnapUnit.Value = Reg.Lesen(Key, "SnapUnit")
        Limits.Text = Reg.Lesen(Key, "Limits")
        ' The stored index picks the item text; a value outside 0 to 20 throws here.
        InsUnits.Text = InsUnits.Items(CInt(Reg.Lesen(Key, "InsUnits")))

        LtScaleEin.Checked = Reg.Lesen(Key, "LtScaleEin")
        GridunitEin.Checked = Reg.Lesen(Key, "GridunitEin")
        SnapUnitEin.Checked = Reg.Lesen(Key, "SnapUnitEin")
        LimitsEin.Checked = Reg.Lesen(Key, "LimitsEin")
        InsUnitsEin.Checked = Reg.Lesen(Key, "InsUnitsEin")
        TextStyleEin.Checked = Reg.Lesen(Key, "TextStyleEin")
        BemStyleEin.Checked = Reg.Lesen(Key, "BemStyleEin")
        WsEin.Checked = Reg.Lesen(Key, "WsEin")

        Dim Ws12Wahl As Boolean = Reg.Lesen(Key, "WsWahl12")
        If Ws12Wahl = False Then
            Ws0.Checked = True
        ElseIf Ws12Wahl = True Then
            Ws1.Checked = True
        End If

        Dim Ws34Wahl As Boolean = Reg.Lesen(Key, "WsWahl34")
        If Ws34Wahl = False Then
            Ws3.Checked = True
        ElseIf Ws34Wahl = True Then
            Ws4.Checked = True
        End If

        MassStabEin.Checked = Reg.Lesen(Key, "MassStabEin")
        VariableEin.Checked = Reg.Lesen(Key, "VariableEin")


        Try
            ' The watcher follows the same folder that ListeAnzeigen lists. An empty or missing
            ' path makes the Path setter throw; that error is ignored and the watcher gets no
            ' path.
            FileSystemWatcher1.Path = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))  'Überwachungspfad wählen
        Catch ex As Exception
        End Try

        ' Fills Info1 from MassstabsListe and Info2 from IndexLayout, both already available at
        ' this point.
        MaßStabListeEinlesen()
        PlottSkalierungAnzeigen()

        '*** TouchScreen ****************************************************************
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        ' Sets which inputs are enabled and, when a CAD object is found, shows the document's
        ' current values next to each switch.
        AnzeigeAK()
        '********************************************************************************
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        ' From here on, user changes reach Reg and CAD.
        aktuall = True

    End Sub
    Private Sub Neu_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The same help page opens from mnuTsHilf.
        Dim Datei As String = "neue_zeichnung_erstellen.html"
        HilfeDateiStart(Datei)
    End Sub
    Private Sub Neu_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        aktuall = False ' beim Freigeben leert die Liste ihre Auswahl; FL_SelectionChanged bleibt dann still
        StarteBefehl(StartCode, "*L", "")
    End Sub
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Moves that happen during load or while minimizing run with aktuall False, so they are
        ' not passed to FormMove.
        If aktuall Then
            FormMove(Me)
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------
    'Dateiliste
    Private Sub FL_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FL.CellDoubleClick        'DoppelKlick auf Zelle
        ÖffnenDWT()
    End Sub
    Private Sub FL_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FL.SelectionChanged
        If aktuall AndAlso FL.SelectedCells.Count > 0 Then ' Mono leert die Auswahl beim Klick zuerst
            ' The stored row index, not the live selection, is what ÖffnenDWT and SNL_CellEndEdit
            ' read, so it has to follow every user selection.
            Reg.Schreiben(Key, "LiIn", FL.SelectedCells(0).RowIndex)
        End If
    End Sub
    Private Sub mnuÖffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuÖffnen.Click
        ÖffnenDWT()
    End Sub
    Private Sub mnuErstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuErstellen.Click

        Try
            ' CAD calls are made only when ObjektSuchen returns 2. Any error during the whole step
            ' is shown in a message.
            If ObjektSuchen() = 2 Then
                Dim AntWort As MsgBoxResult = MsgBox(Sp.ND(37), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Text)
                If AntWort = MsgBoxResult.Yes Then
                    '-------------------------------------------------------------------------
                    'Bestimmen wie die Datei heißen soll "NEU_nnnn.DWG"
                    Dim BCAD_Pfad As String = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))
                    Dim Prefix As String = "NEU"
                    Dim Datei As String = ""
                    Dim DateiP As String = ""
                    Dim DateiO As String = ""
                    Dim I As Integer = 1
                    Do
                        If System.IO.File.Exists(BCAD_Pfad & Prefix & "_" & I.ToString.PadLeft(4, CChar("0"c)) & ".DWT") Then
                            I += 1
                        Else
                            Datei = BCAD_Pfad & Prefix & "_" & I.ToString.PadLeft(4, CChar("0"c)) & ".DWG"
                            DateiP = BCAD_Pfad & Prefix & "_" & I.ToString.PadLeft(4, CChar("0"c)) & ".DWT"
                            DateiO = BCAD_Pfad & Prefix & "_" & I.ToString.PadLeft(4, CChar("0"c))
                            Exit Do
                        End If
                    Loop
                    '-------------------------------------------------------------------------
                    Dim DateiAkt As String = BCadObj.ActiveDocument.FullName
                    Dim DateiNahtAkt As String = BCadObj.ActiveDocument.Name

                    ' The active document is written as a template under the .DWG name and then
                    ' copied to the .DWT name that ListeAnzeigen lists.
                    BCadObj.ActiveDocument.SaveAs(Datei, BricscadDb.AcSaveAsType.ac2010_Template)

                    System.IO.File.Copy(Datei, DateiP)

                    ' Saving the active document again, under its earlier full name or in the Temp
                    ' folder when it had none, puts it back on a drawing file. Only after that is
                    ' the .DWG template copy deleted, leaving just the .DWT.
                    If DateiAkt = "" Then
                        '---------------------------
                        'Im Temp Verzeichniss Speichern
                        Dim Neuname As String = Reg.Lesen("Pfad", "Temp") & DateiNahtAkt
                        BCadObj.ActiveDocument.SaveAs(Neuname, BricscadDb.AcSaveAsType.ac2010_dwg)
                    Else
                        BCadObj.ActiveDocument.SaveAs(DateiAkt, BricscadDb.AcSaveAsType.ac2010_dwg)
                    End If
                    System.IO.File.Delete(Datei)
                End If
            Else
                MsgBox("CAD ist nicht aktive", MsgBoxStyle.Information, Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Text)
        End Try
    End Sub
    Private Sub mnuKopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKopieren.Click
        Dim BCAD_Pfad As String = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))
        ' A selected cell is required: SelectedCells(0) throws when the selection is empty.
        Dim Index As Short = CShort(FL.SelectedCells(0).RowIndex) 'Zeilen & Spalten beginnen mit "0" 
        Dim QuellDatei As String = FL.Rows(Index).Cells(0).Value.ToString

        Dim ZielDatei As String = ""
        Dim AntWort As MsgBoxResult = MsgBox(Sp.ND(38), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Text)


        If AntWort = MsgBoxResult.Yes Then
            Dim I As Integer = 1
            ' Picks the first free number: for QuellDatei "Plan" it tries Plan_Kopie_0001.DWT,
            ' then Plan_Kopie_0002.DWT, and so on. The copy appears in the rows through
            ' FileSystemWatcher1_Created.
            Do
                ZielDatei = BCAD_Pfad & QuellDatei & "_Kopie_" & I.ToString.PadLeft(4, CChar("0"c)) & ".DWT"

                If System.IO.File.Exists(ZielDatei) = True Then
                    I += 1
                Else
                    System.IO.File.Copy(BCAD_Pfad & QuellDatei & ".DWT", ZielDatei)
                    Exit Do
                End If
            Loop
        End If
    End Sub
    Private Sub mnuUmbenennen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUmbenennen.Click

        Dim AntWort As MsgBoxResult = MsgBox(Sp.ND(44), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Text)
        If AntWort = MsgBoxResult.Yes Then
            ' Selecting column 0 of the current row before BeginEdit starts the edit in the name
            ' cell; SNL_CellBeginEdit then captures the old name and SNL_CellEndEdit performs the
            ' rename.
            Dim Index As Short = CShort(FL.SelectedCells(0).RowIndex)
            FL.Rows(Index).Cells(0).Selected = True
            FL.BeginEdit(True)
        End If
    End Sub
    Private Sub SNL_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles FL.CellBeginEdit        'Zelle wird Bearbeitet
        ' Taken from column 0 of the row being edited, before the user changes it.
        DateinamenVorEdit = CStr(FL.Rows(e.RowIndex).Cells(0).Value)
    End Sub
    Private Sub SNL_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FL.CellEndEdit        'Zelle wird NICHT Bearbeitet
        Dim BCAD_Pfad As String = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))
        ' The edited name is read from the row stored as LiIn, which FL_SelectionChanged keeps
        ' equal to the selected row.
        Dim DateinamenNachEdit As String = CStr(FL.Rows(CInt(Reg.Lesen(Key, "LiIn"))).Cells(0).Value)

        'Fehler in der Anzeige verhindern
        If DateinamenNachEdit Is Nothing Then DateinamenNachEdit = ""
        ' Characters that SonderZeichenEntfernenErsetzen removes or replaces become "_", and the
        ' result is used as the file name. The cleaned name is not written back into the cell
        ' here.
        DateinamenNachEdit = SonderZeichenEntfernenErsetzen(DateinamenNachEdit, "_")

        Try
            ' An unchanged name does nothing. An empty name or a name that is already taken
            ' restores the old text; any other name renames the .DWT on disk.
            If DateinamenVorEdit <> DateinamenNachEdit Then
                If DateinamenNachEdit = "" Then
                    ' Text leer 
                    FL.Rows(FL.SelectedCells(0).RowIndex).Cells(0).Value = DateinamenVorEdit
                Else
                    If System.IO.File.Exists(BCAD_Pfad & DateinamenNachEdit & ".DWT") = True Then
                        '   Datei existiert bereits
                        MsgBox(Sp.ND(45), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Text)
                        FL.Rows(FL.SelectedCells(0).RowIndex).Cells(0).Value = DateinamenVorEdit
                    Else
                        ' When the watcher reports the rename, ListeAnzeigen rebuilds the rows
                        ' from disk, so the row then shows the name actually used on disk.
                        Rename(BCAD_Pfad & DateinamenVorEdit & ".DWT", BCAD_Pfad & DateinamenNachEdit & ".DWT")
                    End If
                End If
            End If
        Catch ex As Exception
            ' Inside the Catch, Err is filled from the caught exception. Number 5, which Visual
            ' Basic gives to argument exceptions, gets the fixed text Sp.ND(14); any other error
            ' shows its own description.
            Select Case Err.Number
                Case 5
                    MsgBox(Sp.ND(46) & vbCrLf & Sp.ND(14), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Text)
                Case Else
                    MsgBox(Sp.ND(46) & vbCrLf & Err.Description, MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Text)
            End Select
            ' After any failure the row goes back to the name it had before editing.
            FL.Rows(FL.SelectedCells(0).RowIndex).Cells(0).Value = DateinamenVorEdit
        End Try
    End Sub
    Private Sub mnuLöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLöschen.Click
        Dim BCAD_Pfad As String = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))
        Dim Index As Short = CShort(FL.SelectedCells(0).RowIndex)
        Dim DateinamenNachEdit As String = FL.Rows(Index).Cells(0).Value.ToString

        Dim AntWort As MsgBoxResult = MsgBox(Sp.ND(39), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Text)

        If AntWort = MsgBoxResult.Yes Then
            Try
                ' The file goes to the recycle bin and only error dialogs are shown; the row
                ' disappears through FileSystemWatcher1_Deleted.
                My.Computer.FileSystem.DeleteFile(BCAD_Pfad & DateinamenNachEdit & ".DWT", UIOption.OnlyErrorDialogs, RecycleOption.SendToRecycleBin)
            Catch ex As Exception
                MsgBox(Sp.ND(40), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Text)
            End Try
        End If

    End Sub
    Private Sub mnuOrdnerÖffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrdnerÖffnen.Click
        Try
            ' The parent of the system directory holds explorer.exe; for C:\Windows\System32 this
            ' gives C:\Windows. The /e switch opens the stored data folder in an Explorer window.
            Dim Betriebssystem As String = New System.IO.DirectoryInfo(System.Environment.SystemDirectory).Parent.FullName
            Dim Pfad As String = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))
            Shell(Betriebssystem & "\explorer.exe /e," & Pfad, vbNormalFocus, False)
        Catch ex As Exception
            MsgBox(Sp.ND(41), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Text)
        End Try
    End Sub
    Private Sub mnuOrdnerKopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrdnerKopieren.Click
        Dim YN As MsgBoxResult = MsgBox(Sp.ND(49), MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Text)
        If YN = MsgBoxResult.Yes Then
            ' Start(False, True) must return True before the folder is copied and the confirmation
            ' is shown.
            If Start(False, True) Then
                VorlageDWTKopieren()
                MsgBox(Sp.Einstell(51), MsgBoxStyle.Information + MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The setting handlers below share one pattern: skipped while aktuall is False, otherwise they
    ''' store the new value under Key, push that group to CAD through its *AK method and refresh the
    ''' labels with AnzeigeAK.
    ''' </summary>
    Private Sub LtScaleEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LtScaleEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "LtScaleEin", LtScaleEin.Checked)
            LtScaleAK()
            AnzeigeAK()
        End If
    End Sub
    Private Sub LtScale_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LtScale.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "LTSCALE", LtScale.Value)
            LtScaleAK()
            AnzeigeAK()
        End If
    End Sub
    Private Sub GridunitEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridunitEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "GridunitEin", GridunitEin.Checked)
            GridunitAK()
            AnzeigeAK()
        End If
    End Sub
    Private Sub Gridunit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gridunit.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "GRIDUNIT", Gridunit.Value)
            GridunitAK()
            AnzeigeAK()
        End If
    End Sub
    Private Sub SnapUnitEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SnapUnitEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "SnapUnitEin", SnapUnitEin.Checked)
            SnapUnitAK()
            AnzeigeAK()
        End If
    End Sub
    Private Sub SnapeUnit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SnapUnit.ValueChanged
        ' Wert comes from the control's text and is compared with Value to tell an upward step
        ' (Wert < Value) from a downward one. Increment then follows bands: below 1 it is 0.1,
        ' below 10 it is 1, below 30 it is 5, below 50 it is 10, otherwise 20. Going up from 9
        ' with step 1 gives Value 10, which falls in the band below 30, so the next step is 5.
        Dim Wert As Decimal = CDec(SnapUnit.Text)
        Select Case Wert
            Case Is < SnapUnit.Value
                '*** Wert >>>>
                Select Case SnapUnit.Value
                    Case Is < 1
                        SnapUnit.Increment = 0.1D
                    Case Is < 10
                        SnapUnit.Increment = 1D
                    Case Is < 30
                        SnapUnit.Increment = 5D
                    Case Is < 50
                        SnapUnit.Increment = 10D
                    Case Else
                        SnapUnit.Increment = 20D
                End Select
            Case Is > SnapUnit.Value
                '*** Wert <<<<
                Select Case Wert - SnapUnit.Increment
                    Case Is < 1
                        SnapUnit.Increment = 0.1D
                    Case Is < 10
                        SnapUnit.Increment = 1D
                    Case Is < 30
                        SnapUnit.Increment = 5D
                    Case Is < 50
                        SnapUnit.Increment = 10D
                    Case Else
                        SnapUnit.Increment = 20D
                End Select
                If aktuall Then
                    ' Assigning Value here raises ValueChanged again before this run reaches the
                    ' Reg write below.
                    SnapUnit.Value = Wert - SnapUnit.Increment
                    aktuall = True
                End If
            Case Is = SnapUnit.Value
                '****
                Select Case SnapUnit.Value
                    Case Is < 1
                        SnapUnit.Increment = 0.1D
                    Case Is < 10
                        SnapUnit.Increment = 1D
                    Case Is < 30
                        SnapUnit.Increment = 5D
                    Case Is < 50
                        SnapUnit.Increment = 10D
                    Case Else
                        SnapUnit.Increment = 20D
                End Select
            Case Else
        End Select
        If aktuall Then
            Reg.Schreiben(Key, "SNAPUNIT", SnapUnit.Value)
            SnapUnitAK()
            AnzeigeAK()
        End If
    End Sub
    Private Sub LimitsEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LimitsEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "LimitsEin", LimitsEin.Checked)
            LimitsAK()
            AnzeigeAK()
        End If

    End Sub
    Private Sub Limits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Limits.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "Limits", Limits.Text)
            LimitsAK()
            AnzeigeAK()
        End If
    End Sub
    Private Sub InsUnitsEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsUnitsEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "InsUnitsEin", InsUnitsEin.Checked)
            InsUnitsAk()
            AnzeigeAK()
        End If

    End Sub
    Private Sub InsUnits_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsUnits.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "InsUnits", InsUnits.SelectedIndex)
            InsUnitsAk()
            AnzeigeAK()
        End If
    End Sub
    Private Sub TextStyleEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextStyleEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "TextStyleEin", TextStyleEin.Checked)
            TextStyleAk()
            AnzeigeAK()
        End If
    End Sub
    Private Sub BemStyleEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BemStyleEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "BemStyleEin", BemStyleEin.Checked)
            BemStyleAk()
            AnzeigeAK()
        End If
    End Sub
    Private Sub WsEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WsEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "WsEin", WsEin.Checked)
            WsAk()
            AnzeigeAK()
        End If
    End Sub
    Private Sub Ws0_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Ws0.CheckedChanged
        ' And evaluates both sides. The Checked test makes only the button that became checked
        ' store its value, so the partner being unchecked does not overwrite it.
        If aktuall And Ws0.Checked Then
            Reg.Schreiben(Key, "WsWahl12", 0)
            WsAk()
            AnzeigeAK()
        End If
    End Sub
    Private Sub Ws1_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Ws1.CheckedChanged
        If aktuall And Ws1.Checked Then
            Reg.Schreiben(Key, "WsWahl12", 1)
            WsAk()
            AnzeigeAK()
        End If
    End Sub
    Private Sub Ws3_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Ws3.CheckedChanged
        If aktuall And Ws3.Checked Then
            Reg.Schreiben(Key, "WsWahl34", 0)
            WsAk()
            AnzeigeAK()
        End If
    End Sub
    Private Sub Ws4_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Ws4.CheckedChanged
        If aktuall And Ws4.Checked Then
            Reg.Schreiben(Key, "WsWahl34", 1)
            WsAk()
            AnzeigeAK()
        End If
    End Sub
    Private Sub MassStabEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MassStabEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "MassStabEin", MassStabEin.Checked)
            MassStabSetzenAK()
            AnzeigeAK()
        End If

    End Sub
    Private Sub WahlListeModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles WahlListeModel.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "IndexModel", WahlListeModel.SelectedIndex)
            ' Info1 is rebuilt with the new unit prefix before the scale list is rewritten in CAD.
            MaßStabListeEinlesen()
            MassStabSetzenAK()
            AnzeigeAK()
        End If
    End Sub
    Private Sub WahlListeLayout_SelectedIndexChanged(sender As Object, e As EventArgs) Handles WahlListeLayout.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "IndexLayout", WahlListeLayout.SelectedIndex)
            ' Info2 is updated before the plot scale is sent through MassStabSetzenAK.
            PlottSkalierungAnzeigen()
            MassStabSetzenAK()
            AnzeigeAK()
        End If
    End Sub
    Private Sub MaßstabslisteAnzeigen_Click_1(sender As Object, e As EventArgs) Handles MaßstabslisteAnzeigen.Click
        ' Defines a LISP command that runs _scalelistedit and starts it through LispCodeStart, but
        ' only when ObjektSuchen returns 2.
        If ObjektSuchen() = 2 Then
            Dim Befehl As String = "(defun C:ZendeRo_MassstabListeAnzeigen()" &
                               "(command" & Chr(34) & "_scalelistedit" & Chr(34) & ")" &
                               "(princ))"
            LispCodeStart(Befehl, "ZendeRo_MassstabListeAnzeigen", 0, False)
        End If
    End Sub
    Private Sub VariableEin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VariableEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "VariableEin", VariableEin.Checked)
            VariableSetzenAK()
            AnzeigeAK()
        End If
    End Sub
    ''' <summary>
    ''' Sends every group in the same order ÖffnenDWT uses, each still subject to its own switch;
    ''' the labels are not refreshed here.
    ''' </summary>
    Private Sub AGÜ_Click(sender As Object, e As EventArgs) Handles AGÜ.Click
        LtScaleAK()
        GridunitAK()
        SnapUnitAK()
        LimitsAK()
        InsUnitsAk()
        TextStyleAk()
        BemStyleAk()
        WsAk()
        MassStabSetzenAK()
        VariableSetzenAK()
    End Sub

    'Datein Überwachen
    Private Sub FileSystemWatcher1_Created(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Created
        ' Created, Deleted and Renamed each rebuild the rows from disk; changes to file contents
        ' are not handled.
        ListeAnzeigen()
    End Sub
    Private Sub FileSystemWatcher1_Deleted(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher1.Deleted
        ListeAnzeigen()
    End Sub
    Private Sub FileSystemWatcher1_Renamed(ByVal sender As Object, ByVal e As System.IO.RenamedEventArgs) Handles FileSystemWatcher1.Renamed
        ListeAnzeigen()
    End Sub
    '********************************************************************************
    Private Sub mnuTsErw_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTsErw.Click
        ' Unlike mnuTsFix below, this item writes its state only while aktuall is True; both pass
        ' the new state to FensterAnpassen.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    Private Sub mnuTsFix_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
        ÖffnenDWT()
    End Sub
    Private Sub mnuTsMin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTsMin.Click
        ' Clearing aktuall keeps the move caused by minimizing from reaching FormMove.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTsHilf.Click
        Dim Datei As String = "neue_zeichnung_erstellen.html"
        HilfeDateiStart(Datei)
    End Sub
    Private Sub mnuTsAus_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    '---------------------------------------------------------------------------------------------------------
    Public Sub ÖffnenDWT()
        ' Start(False, False) must succeed and the user must confirm before a document is created.
        If Start(False, False) Then
            Dim AntWort As MsgBoxResult = MsgBox(Sp.ND(43), MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Text)
            If AntWort = MsgBoxResult.Yes Then
                '-------------------------------------------------------------------------
                Dim BCAD_Pfad As String = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))
                Dim Datei As String
                ' The template row comes from the stored LiIn value, which follows the selection
                ' and is clamped by ListeAnzeigen.
                Dim Index As Short = CShort(Reg.Lesen(Key, "LiIn"))
                '-------------------------------------------------------------------------
                Datei = FL.Rows(Index).Cells(0).Value & ".DWT"
                ' The settings below go to the document created here, so their order after DocNew
                ' matters; each group is skipped when its switch is off.
                DocNew(BCAD_Pfad & Datei)
                '-------------------------------------------------------------------------
                Prompt(Sp.ND(13), 0)
                LtScaleAK()

                GridunitAK()
                SnapUnitAK()
                LimitsAK()
                InsUnitsAk()
                TextStyleAk()
                BemStyleAk()
                WsAk()
                MassStabSetzenAK()
                VariableSetzenAK()

                ZoomGrenzen()
                Prompt("", 5)
                AnzeigeAK()
                ' BASEFILE is set to the template that was just used, after the settings and the
                ' zoom.
                ParameterSet("BASEFILE", BCAD_Pfad & Datei)
                FensterEinAus(Me, True)
            End If
        End If
    End Sub
    Public Sub LtScaleAK()
        ' The *AK methods check the form's switch and the *Setzen methods check for the CAD
        ' object, so a value is sent only when both agree.
        If LtScaleEin.Checked Then
            LtScaleSetzen()
        End If
    End Sub
    Public Sub LtScaleSetzen()
        If ObjektSuchen() = 2 Then
            BCadObj.ActiveDocument.SetVariable("LTSCALE", LtScale.Value)
            Prompt(Sp.ND(54) & " " & LtScale.Value.ToString, 4)
        End If
    End Sub
    Public Sub GridunitAK()
        If GridunitEin.Checked Then
            If ObjektSuchen() = 2 Then
                '---------------------------------------
                'Grid x y setzen
                Dim Wert(1) As Double
                Wert(0) = CDbl(Gridunit.Value)
                Wert(1) = Wert(0)
                ParameterSet("GRIDUNIT", Wert)
                'Rasterpunkte, Grenzen
                ParameterSet("GRIDDISPLAY", 14)
                'Rasteranzeige EIN
                ParameterSet("GRIDMODE", 1)
                Prompt(Sp.ND(55) & " " & Gridunit.Value.ToString, 4)
                '---------------------------------------
            End If
        Else
            ' Turning the grid off does not go through the ObjektSuchen test used by the branch
            ' above.
            ParameterSet("GRIDMODE", 0)
            'Rasteranzeige ausschalten
        End If
    End Sub
    Public Sub SnapUnitAK()
        If SnapUnitEin.Checked Then
            SnapUnitSetzen()
        End If
    End Sub
    Public Sub SnapUnitSetzen()
        If ObjektSuchen() = 2 Then
            '---------------------------------------
            'SnapUnit x y setzen
            Dim Wert(1) As Double
            Wert(0) = CDbl(SnapUnit.Value)
            Wert(1) = Wert(0)
            BCadObj.ActiveDocument.SetVariable("SNAPUNIT", Wert)
            Prompt(Sp.ND(56) & " " & SnapUnit.Value.ToString, 4)
            '---------------------------------------
        End If
    End Sub
    Public Sub LimitsAK()
        If LimitsEin.Checked Then
            LimitsSetzen()
        End If
    End Sub
    Public Sub LimitsSetzen()
        If ObjektSuchen() = 2 Then
            '---------------------------------------
            'LimMax x y setzen
            Dim A4x, A4y As Double
            ' Sizes in millimetres as width,height; A4 is portrait and the other sizes are
            ' landscape. A3 gives LIMMAX "420,297". A Limits text that matches no case leaves both
            ' values at 0.
            Select Case Limits.Text
                Case "A4"
                    A4x = 210
                    A4y = 297
                Case "A3"
                    A4x = 420
                    A4y = 297
                Case "A2"
                    A4x = 594
                    A4y = 420
                Case "A1"
                    A4x = 841
                    A4y = 594
                Case "A0"
                    A4x = 1189
                    A4y = 841
                Case "B4 (JIS)"
                    A4x = 364
                    A4y = 257
                Case "B3 (JIS)"
                    A4x = 515
                    A4y = 364
                Case "B2 (JIS)"
                    A4x = 728
                    A4y = 515
                Case "B1 (JIS)"
                    A4x = 1030
                    A4y = 728
                Case "B0 (JIS)"
                    A4x = 1456
                    A4y = 1030
            End Select
            ' The lower corner is fixed at the origin. The view is regenerated so that the new
            ' limits and grid mode show at once.
            BCadObj.ActiveDocument.SetVariable("LIMMIN", "0,0")
            BCadObj.ActiveDocument.SetVariable("LIMMAX", A4x.ToString & "," & A4y.ToString)
            BCadObj.ActiveDocument.SetVariable("GRIDMODE", 6)
            BCadObj.ActiveDocument.Regen(BricscadDb.AcRegenType.acActiveViewport)
            Prompt(Sp.ND(57) & " " & Limits.Text & " - " & A4x.ToString & "," & A4y.ToString, 4)
            '---------------------------------------
        End If
    End Sub
    Public Sub InsUnitsAk()
        If InsUnitsEin.Checked Then
            InsUnitsSetzen()
        End If
    End Sub
    Public Sub InsUnitsSetzen()
        If ObjektSuchen() = 2 Then
            '---------------------------------------
            Dim Einheit As Int16 = CShort(InsUnits.SelectedIndex)
            BCadObj.ActiveDocument.SetVariable("INSUNITS", Einheit)
        End If
        Prompt(Sp.ND(58) & " " & InsUnits.Text, 4)
    End Sub
    Public Sub TextStyleAk()
        If TextStyleEin.Checked Then
            TextStyleSetzen()
        End If
    End Sub
    Public Sub TextStyleSetzen()
        If ObjektSuchen() = 2 Then
            '---------------------------------------
            TextStyle_PM()
            Prompt(Sp.ND(59) & " / " & Reg.Lesen("Einstellungen", "FileFont") & " / " & Reg.Lesen("Einstellungen", "FileFont"), 4)
            '---------------------------------------
        End If
    End Sub
    Public Sub BemStyleAk()
        If BemStyleEin.Checked Then
            BemStyleSetzen()
        End If
    End Sub
    Public Sub BemStyleSetzen()
        If ObjektSuchen() = 2 Then
            '---------------------------------------
            BemStyle_PM()
            Prompt("Bemaßungsstil gesetzt", 4)
            '---------------------------------------
        End If
    End Sub
    Public Sub WsAk()
        If WsEin.Checked Then
            WsSetzen()
        End If
    End Sub
    Public Sub WsSetzen()
        ' Ws is True, so each ElseIf below matches exactly the True case of the stored switch.
        Dim Ws As Boolean = True
        If ObjektSuchen() = 2 Then
            '----------------------------
            'Hintergrundfarbe Model
            Dim Ws12Wahl As Boolean = Reg.Lesen(Key, "WsWahl12")
            ' False (Ws0) and True (Ws1) set different grid and background colours for model
            ' space; Ws3 and Ws4 set the layout background below in the same way.
            If Ws12Wahl = False Then
                BCadObj.ActiveDocument.SetVariable("GRIDAXISCOLOR", 250)
                BCadObj.ActiveDocument.SetVariable("GRIDMAJORCOLOR", 250)
                BCadObj.ActiveDocument.SetVariable("GRIDMINORCOLOR", 250)
                BCadObj.ActiveDocument.SetVariable("BKGCOLOR", 256)
                Prompt(Sp.ND(60), 4)
            ElseIf Ws12Wahl = Ws Then
                BCadObj.ActiveDocument.SetVariable("GRIDAXISCOLOR", 254)
                BCadObj.ActiveDocument.SetVariable("GRIDMAJORCOLOR", 254)
                BCadObj.ActiveDocument.SetVariable("GRIDMINORCOLOR", 254)
                BCadObj.ActiveDocument.SetVariable("BKGCOLOR", 7)
                Prompt(Sp.ND(61), 4)
            End If
            '----------------------------
            'Hintergrundfarbe Layout
            Dim Ws34Wahl As Boolean = Reg.Lesen(Key, "WsWahl34")
            If Ws34Wahl = False Then
                BCadObj.ActiveDocument.SetVariable("BKGCOLORPS", 256)
                Prompt(Sp.ND(60), 4)
            ElseIf Ws34Wahl = Ws Then
                BCadObj.ActiveDocument.SetVariable("BKGCOLORPS", 7)
                Prompt(Sp.ND(61), 4)
            End If
            '----------------------------
        End If
    End Sub
    Public Sub MassStabSetzenAK()
        If MassStabEin.Checked Then
            MassStabSetzen()
        End If
    End Sub
    Public Sub MassStabSetzen()
        If ObjektSuchen() = 2 Then

            ' The LISP text opens _-scalelistedit with _D and "*", appends one _A name/factor pair
            ' per scale entry, closes with _E and then runs _plot with the layout factor. Its
            ' quoting must stay balanced, because the whole string is passed to LispCodeStart as
            ' one definition.
            Dim Befehl As String = "(defun C:ZendeRo_MassstabListeEinlesen()" &
                                   "(command" & Chr(34) & "_-scalelistedit" & Chr(34) & " " & Chr(34) & "_D" & Chr(34) & " " & Chr(34) & "*" & Chr(34)
            Dim Name As String
            Dim Faktor As String
            Dim MassstabModel As Double
            Dim MassstabLayout As Double

            ' The indexes come from Reg, which the list handlers write before they call this
            ' method.
            Dim IndexModel As Integer = CInt(Reg.Lesen(Key, "IndexModel"))
            Dim IndexLayout As Integer = CInt(Reg.Lesen(Key, "IndexLayout"))
            'Plottskalierung
            Select Case IndexLayout
                Case 0 ' >> Druckt 1mm = 1
                    MassstabLayout = 1
                Case 1  ' >> Druckt 1mm = 10
                    MassstabLayout = 0.1
                Case 2  ' >> Druckt 1mm = 1000 
                    MassstabLayout = 0.001
            End Select

            Dim I As Integer
            ' The key joins the model unit folded by Mod 3 with the layout index. Meter (2) or
            ' "Meter ohne M" (5) with layout Millimeter (0) gives "20", so MassstabModel is 1000.
            Select Case (IndexModel Mod 3).ToString & IndexLayout.ToString
                Case "00"
                    MassstabModel = 1
                Case "01"
                    MassstabModel = 0.1
                Case "02"
                    MassstabModel = 0.001
                Case "03"
                    MassstabModel = 0.000001

                Case "10"
                    MassstabModel = 10
                Case "11"
                    MassstabModel = 1
                Case "12"
                    MassstabModel = 0.01
                Case "13"
                    MassstabModel = 0.001

                Case "20"
                    MassstabModel = 1000
                Case "21"
                    MassstabModel = 100
                Case "22"
                    MassstabModel = 1
                Case "23"
                    MassstabModel = 0.001
            End Select
            ' Worked example with MassstabModel 1000 and IndexModel 2: the entry "1:100" becomes
            ' Name "M  1:100" and Faktor "1000:100". IndexModel 3 to 5 falls into Case Else and
            ' uses the name " 1:100".
            For I = 0 To MassstabsListe.Length - 1
                ' A and B are the numbers on either side of ':' in the text before '|'; CDbl
                ' parses them with the current culture.
                Dim A As Double = CDbl(MassstabsListe(I).split("|")(0).trim.split(":")(0))
                Dim B As Double = CDbl(MassstabsListe(I).split("|")(0).trim.split(":")(1))
                Name = MassstabsListe(I).split("|")(0).trim
                Faktor = ""


                Select Case IndexModel
                    Case 0 '
                        Name = "MM " & A.ToString & ":" & B.ToString
                        ' A is rounded to an integer with CInt before it is scaled, while B is
                        ' used as parsed.
                        Faktor = (CInt(A) * MassstabModel).ToString & ":" & B.ToString
                    Case 1 '
                        Name = "CM  " & A.ToString & ":" & B.ToString
                        Faktor = (CInt(A) * MassstabModel).ToString & ":" & B.ToString
                    Case 2 '
                        Name = "M  " & A.ToString & ":" & B.ToString
                        Faktor = (CInt(A) * MassstabModel).ToString & ":" & B.ToString
                    Case Else
                        Name = " " & A.ToString & ":" & B.ToString
                        Faktor = (CInt(A) * MassstabModel).ToString & ":" & B.ToString
                End Select

                ' In a culture with decimal commas, 0.1 prints as "0,1"; the replacement turns it
                ' into "0.1" for the command line.
                Befehl = Befehl & Chr(34) & "_A" & Chr(34) & Chr(34) & Name & Chr(34) & Chr(34) & Faktor.Replace(",", ".") & Chr(34)
            Next
            ' Current tab "Model" takes the first _plot answer sequence; any other tab takes the
            ' second, which answers two more prompts with empty input. Both use "Print As PDF.pc3"
            ' and the layout factor.
            Befehl = Befehl & Chr(34) & "_E" & Chr(34) & ")" &
                              "(if(=(getvar" & Chr(34) & "CTAB" & Chr(34) & ")" & Chr(34) & "Model" & Chr(34) & ")" &
                              "(Command" & Chr(34) & "_plot" & Chr(34) & " " & Chr(34) & "_Y" & Chr(34) & " (getvar" & Chr(34) & "CTAB" & Chr(34) & ") " & Chr(34) & "Print As PDF.pc3" & Chr(34) &
                              " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & "1:" & MassstabLayout.ToString.Replace(",", ".") & Chr(34) &
                              " " & Chr(34) & Chr(34) & " " & Chr(34) & "_Y" & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & "_Y" & Chr(34) & " " & Chr(34) & "_N" & Chr(34) & ")" &
                              "(Command" & Chr(34) & "_plot" & Chr(34) & " " & Chr(34) & "_Y" & Chr(34) & " (getvar" & Chr(34) & "CTAB" & Chr(34) & ") " & Chr(34) & "Print As PDF.pc3" & Chr(34) &
                              " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & "1:" & MassstabLayout.ToString.Replace(",", ".") & Chr(34) &
                              " " & Chr(34) & Chr(34) & " " & Chr(34) & "_Y" & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & Chr(34) & " " & Chr(34) & "_Y" & Chr(34) & " " & Chr(34) & "_N" & Chr(34) & "))" &
                              "(princ))"

            LispCodeStart(Befehl, "ZendeRo_MassstabListeEinlesen", 0, False)
        End If
    End Sub
    Private Sub MaßStabListeEinlesen()
        ' Builds one line per scale entry, each prefixed with the unit of the stored IndexModel;
        ' IndexModel 3 to 5 adds no prefix.
        Info1.Text = ""
        Dim NameM As String
        Select Case CInt(Reg.Lesen(Key, "IndexModel"))
            Case 0 '
                NameM = "MM "
            Case 1 '
                NameM = "CM "
            Case 2 '
                NameM = "M  "
            Case Else
                NameM = ""
        End Select
        Dim I As Short
        For I = 0 To CShort(MassstabsListe.Length - 1)
            Info1.Text = Info1.Text & NameM & MassstabsListe(CInt(I)).Split("|")(0).trim & vbCrLf
        Next
        ' Removes the CRLF after the last line; LF comes off first because it is the final
        ' character. With prefix "CM " and entries "1:1" and "1:50" the text ends up as two lines,
        ' "CM 1:1" and "CM 1:50".
        Info1.Text = Info1.Text.TrimEnd(CChar(vbLf))
        Info1.Text = Info1.Text.TrimEnd(CChar(vbCr))
        Info1.SelectionStart = 0
        Info1.SelectionLength = 0
        Info1.Refresh()
    End Sub
    Private Sub PlottSkalierungAnzeigen()
        Dim MassstabLayout As Double
        'Plottskalierung
        Select Case CInt(Reg.Lesen(Key, "IndexLayout"))
            Case 0 ' >> Druckt 1mm = 1
                MassstabLayout = 1
            Case 1  ' >> Druckt 1mm = 10
                MassstabLayout = 0.1
            Case 2  ' >> Druckt 1mm = 1000 
                MassstabLayout = 0.001
        End Select
        Info2.Text =
           "Plottskalierung" & vbCrLf &
           "1  Gedruckt mm = " & MassstabLayout.ToString & " Zeichnungseinheiten"
    End Sub

    Public Sub VariableSetzenAK()
        If VariableEin.Checked Then
            VariableSetzen()
        End If
    End Sub
    Public Sub VariableSetzen()
        If ObjektSuchen() = 2 Then
            ParameterSet("SKPOLY", 1)
            ParameterSet("MEASUREMENT", 1)
            ParameterSet("PDMODE", 35)
            ParameterSet("PDSIZE", 0)
            ParameterSet("FILEDIA", 1)
            ' CONVERTPSTYLES is sent only when CPLOTSTYLE is not ByColor, compared without regard
            ' to case.
            If ParameterGet("CPLOTSTYLE").ToString.ToUpper <> "BYCOLOR" Then
                CommandSend(" (command" & Chr(34) & "CONVERTPSTYLES" & Chr(34) & ") ", False, False)

            End If
            Prompt(Sp.ND(68), 4)
        End If
    End Sub

    Private Sub ListeAnzeigen()
        ' Rebuilding the rows changes the selection; with aktuall False, FL_SelectionChanged does
        ' not overwrite LiIn during the rebuild. The earlier state is restored at the end, even
        ' after an error.
        Dim AktuellSetzenalt As Boolean = aktuall
        aktuall = False
        Dim BCAD_Pfad As String = CStr(Reg.Lesen("Pfad", "ProgrammDaten"))
        Try
            ' Only the top level of the data folder is searched.
            Dim meineDateien As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(BCAD_Pfad, SearchOption.SearchTopLevelOnly, "*.dwt")
            Dim A As Int16
            Dim S As String
            FL.Rows.Clear() 'Dateiliste Löschen
            If FL.Columns.Count = 0 Then
                FL.Columns.Add("SP1", "SP1")
            End If
            For A = 0 To CShort(meineDateien.Count - 1)
                ' The 1-based InStrRev results feed 0-based Substring: for ...\T\Plan.dwt the text
                ' after the last '\' is "Plan.dwt", and cutting before the last '.' leaves "Plan".
                S = meineDateien.Item(CInt(A)).ToString.Replace("/", "\")
                S = S.Substring(InStrRev(S, "\"))
                S = S.Substring(0, InStrRev(S, ".") - 1)
                FL.Rows.Add(S)
            Next
            ' With no templates, a single text row from Sp.ND(1) is shown and the rows are
            ' disabled, so it cannot be opened or renamed.
            If meineDateien.Count = 0 Then
                FL.Rows.Add(Sp.ND(1)) 'Keine Dateien vorhanden
                FL.Enabled = False
            Else
                FL.Enabled = True
                Dim I As Short = CShort(Reg.Lesen(Key, "LiIn"))
                ' A stored row past the end is clamped to the last row and stored again: with 3
                ' files and LiIn 5 the selection moves to row 2.
                If meineDateien.Count - 1 < I Then
                    '*** Überprüfung auf Anzahl der Einträge 
                    'Markierung letzte Zeile
                    I = CShort(meineDateien.Count - 1)
                    FL.Rows(I).Selected = True
                    FL.Rows(I).Cells(0).Selected = True
                    Reg.Schreiben(Key, "LiIn", I)
                Else
                    FL.Rows(I).Selected = True
                    FL.Rows(I).Cells(0).Selected = True
                End If
            End If
        Catch ex As Exception
            ' Any failure while listing shows the searched path; aktuall is still restored
            ' afterwards.
            MsgBox("Fehler beim suchen der DWT_Dateien" & vbCrLf & BCAD_Pfad)
        End Try
        aktuall = AktuellSetzenalt
    End Sub

    Private Sub AnzeigeAK()
        Dim Lt As Integer
        Dim InsU As Integer
        Dim DBk As Integer
        Dim LBk As Integer
        Dim SF As Integer
        Dim FS As Integer
        Dim PDm As Integer
        Dim PDs As Integer
        Dim FD As Integer
        Dim Grid As System.Array = Nothing
        Dim Snap As System.Array = Nothing
        Dim LiM As System.Array = Nothing
        Dim MaM As System.Array = Nothing
        Dim TS As String = ""
        Dim DS As String = ""
        Dim CPS As String = ""

        ' The inputs follow their switches whether or not CAD is reachable.
        LtScale.Enabled = LtScaleEin.Checked
        Gridunit.Enabled = GridunitEin.Checked
        SnapUnit.Enabled = SnapUnitEin.Checked
        Limits.Enabled = LimitsEin.Checked
        InsUnits.Enabled = InsUnitsEin.Checked

        PanelWsMod.Enabled = WsEin.Checked
        PanelWsLay.Enabled = WsEin.Checked

        Try
            ' With a CAD object, each switch label shows the document's current value in angle
            ' brackets; without one, the plain labels and "?" values are shown.
            If ObjektSuchen() = 2 Then
                Lt = CInt(ParameterGet("LTSCALE"))
                Grid = ParameterGet("GRIDUNIT")
                Snap = ParameterGet("SNAPUNIT")
                LiM = ParameterGet("LIMMIN")
                MaM = ParameterGet("LIMMAX")

                InsU = CInt(ParameterGet("INSUNITS"))
                TS = CStr(ParameterGet("TEXTSTYLE"))
                DS = CStr(ParameterGet("DIMSTYLE"))
                DBk = CInt(ParameterGet("BKGCOLOR"))
                LBk = CInt(ParameterGet("BKGCOLORPS"))
                SF = CInt(ParameterGet("SKPOLY"))
                FS = CInt(ParameterGet("MEASUREMENT"))
                PDm = CInt(ParameterGet("PDMODE"))
                PDs = CInt(ParameterGet("PDSIZE"))
                CPS = CStr(ParameterGet("CPLOTSTYLE"))
                FD = CInt(ParameterGet("FILEDIA"))
                '*************
                LtScaleEin.Text = AnzeigeText(Sp.ND(8), Lt.ToString)
                ' GRIDUNIT, SNAPUNIT, LIMMIN and LIMMAX come back as arrays; their first two
                ' elements are shown as x,y.
                GridunitEin.Text = AnzeigeText(Sp.ND(9), Grid(0).ToString & "," & Grid(1).ToString)
                SnapUnitEin.Text = AnzeigeText(Sp.ND(10), Snap(0).ToString & "," & Snap(1).ToString)
                LimitsEin.Text = AnzeigeText(Sp.ND(11), LiM(0).ToString & "," & LiM(1).ToString & "  " & MaM(0).ToString & "," & MaM(1).ToString)
                ' An INSUNITS value beyond the 21 list entries is shown as "?" rather than
                ' indexing past the list.
                If InsU < InsUnits.Items.Count Then
                    InsUnitsEin.Text = AnzeigeText(Sp.ND(12), InsUnits.Items(InsU).ToString)
                Else
                    InsUnitsEin.Text = AnzeigeText(Sp.ND(12), "?")
                End If
                TextStyleEin.Text = AnzeigeText(Sp.ND(47), TS.ToString)
                BemStyleEin.Text = AnzeigeText(Sp.ND(62), DS.ToString)
                WsEin.Text = Sp.ND(15)
                PanelMasstabEingabe.Enabled = MassStabEin.Checked

                VariableEin.Text = " " & vbCrLf &
                                   "SKPOLY = " & SF.ToString & vbCrLf &
                                   "MEASUREMENT = " & FS.ToString & vbCrLf &
                                   "PDMODE = " & PDm.ToString & vbCrLf &
                                   "PDSIZE = " & PDs.ToString & vbCrLf &
                                   "CPLOTSTYLE = " & CPS & vbCrLf &
                                   "FILEDIA = " & FD.ToString

            Else

                LtScaleEin.Text = Sp.ND(8)
                GridunitEin.Text = Sp.ND(9)
                SnapUnitEin.Text = Sp.ND(10)
                InsUnitsEin.Text = Sp.ND(12)
                LimitsEin.Text = Sp.ND(11)
                TextStyleEin.Text = Sp.ND(47)
                BemStyleEin.Text = Sp.ND(62)
                WsEin.Text = Sp.ND(15)


                VariableEin.Text = " " & vbCrLf &
                                   "SKPOLY = ?" & vbCrLf &
                                   "MEASUREMENT = ?" & vbCrLf &
                                   "PDMODE = ?" & vbCrLf &
                                   "PDSIZE = ?" & vbCrLf &
                                   "CPLOTSTYLE = ?" & vbCrLf &
                                   "FILEDIA = ?"
            End If


            ' Runs after either branch; any error in this block is swallowed, so a failed read
            ' leaves earlier label texts in place.
            Prompt("", 2)
            BefehlAbbruch()

            '-------------------------------


        Catch ex As Exception
        End Try

    End Sub
    Private Function AnzeigeText(ByVal Str1 As String, ByVal Str2 As String) As String
        Dim Text As String
        ' ("X", "8") gives "X      <8>", six spaces before the bracket.
        Text = Str1 & "      <" & Str2 & ">"
        Return Text
    End Function
    ''' <summary>
    ''' Mouse movement over SC1's two panels, FL, mnuTS and mnuTsAus all go to Fu.FormVordergrund
    ''' with this form.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles SC1.Panel1.MouseMove, FL.MouseMove, SC1.Panel2.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
End Class
