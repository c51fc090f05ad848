' Runs the command lines of a chosen template file against every DWG or DXF drawing selected in a
' folder list, and lets the user keep and edit those templates. FileSystemWatchers keep two lists
' current from disk. One is the drawing list for the folder stored as "Vorgabe", refreshed after a
' TimerVer delay; the other is the *.SVP template list in the ProgrammDaten folder. The editor
' shows the template at the row stored as "DateiPos" and writes every change straight back to that
' file. Auführen opens each selected drawing through CAD, hands the editor lines to
' BefehleAuführen and closes the drawing again. ProgrammStop, set from the Stop menu and checked
' between DoEvents calls, ends a run early, while the shared flag aktuall must stay False whenever
' lists are rebuilt or text is loaded so those events store nothing.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Sht = System.Int16

Public Class Stapelverarbeitung
    ''' <summary>
    ''' Gate for every handler that stores settings or file text: while False, move, resize,
    ''' splitter, option, selection and editor events change nothing on disk. It stays False until
    ''' Shown has filled both lists, and DateiListeAK, Auführen and mnuTsMin clear it for a while
    ''' and restore it afterwards.
    ''' </summary>
    Public aktuall As Boolean

    ''' <summary>
    ''' Section name under which every value of this window is kept with Reg.Vorgabe, Reg.Lesen and
    ''' Reg.Schreiben.
    ''' </summary>
    Private Key As String = "Stapelverarbeitung"
    ''' <summary>
    ''' Set by the Stop menu and cleared before each run; Auführen checks it before each drawing and
    ''' BefehleAuführen before each line, which only works because both pump messages with
    ''' Application.DoEvents so the Stop click can be handled in the middle of a run.
    ''' </summary>
    Private ProgrammStop As Boolean

    ''' <summary>
    ''' Passed to FensterAnpassen and, when the window closes, to StarteBefehl.
    ''' </summary>
    Public Const StartCode As String = "P_SV"
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable
    '******************************************************************************************************
    '*  Fensterdaten setzen, Beschriftungen der Controls übernehmen
    '******************************************************************************************************
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Defaults for every key this window stores; "Vorgabe", the drawing folder, starts from
        ' the value stored as DWG in the Pfad section.
        Reg.Vorgabe(Key, "L", 0%)
        Reg.Vorgabe(Key, "T", 0%)
        Reg.Vorgabe(Key, "Wmin", 730%)
        Reg.Vorgabe(Key, "Wmax", 1500%)
        Reg.Vorgabe(Key, "Hmin", 560%)
        Reg.Vorgabe(Key, "Hmax", 560%)
        Reg.Vorgabe(Key, "SC2", 290%)
        Reg.Vorgabe(Key, "SC3", 310%)
        Reg.Vorgabe(Key, "SC4", 410%)
        Reg.Vorgabe(Key, "Vorgabe", Reg.Lesen("Pfad", "DWG"))
        Reg.Vorgabe(Key, "DateiPos", 0%)
        Reg.Vorgabe(Key, "ÜberschriftenEin", True)
        Reg.Vorgabe(Key, "BefehlsListeEin", True)
        Reg.Vorgabe(Key, "BefehlsSpalteAus", True)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Me.Text = Sp.SV(1) & Programm.Überschrift
        VerSP1.HeaderText = Sp.SV(2)
        mnuVerzeichnisStart.Text = Sp.SV(3)
        mnuVerzeichnisDateiÖffnen.Text = Sp.SV(4)
        mnuVerzeichnisWählen.Text = Sp.SV(5)
        mnuVerzeichnisÖffnen.Text = Sp.SV(6)
        SP1.HeaderText = Sp.SV(7)
        mnuDateiNeu.Text = Sp.SV(8)
        mnuDateiUmbenennen.Text = Sp.SV(9)
        mnuDateiKopieren.Text = Sp.SV(10)
        mnuDateiLöschen.Text = Sp.SV(11)
        mnuDateiVerzeichnisÖffnen.Text = Sp.SV(6)
        EditorÜberschrift.Text = Sp.SV(12)
        BLBZ.HeaderText = Sp.SV(14)
        BLBS.HeaderText = Sp.SV(15)
        mnuBefehlslisteTextInEditor.Text = Sp.SV(16)
        mnuEDmarkText.Text = Sp.SV(13)
        mnuEDmarkZeile.Text = "markierte Zeile ausführen"
        ÜberschriftenEin.Text = Sp.SV(26)
        BefehlsListeEin.Text = Sp.SV(27)
        BefehlsSpalteAus.Text = Sp.SV(28)
        InfoListeÜberschrift.Text = Sp.SV(29)
        mnuInfoTextLöschen.Text = Sp.SV(39)

        mnuTsStart.Text = Sp.SV(30)
        mnuTsStop.Text = Sp.SV(32)

        ' The window stays hidden while captions, rows and options are set up below.
        Visible = Falsch

        ' The stored mTT setting switches the tooltip component and the control box together, and
        ' only in that case are the menu tooltips filled in.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = Wahr
            TT.Active = Wahr
            mnuEDmarkText.ToolTipText = "Markieren Sie einen Text, der ausgeührt werden soll."
            mnuEDmarkZeile.ToolTipText = "Ist die Zeile noch nicht markiert, dann klicken auf die auszuführende Zeile."
            mnuTsStart.ToolTipText = Sp.SV(31)
            mnuTsStop.ToolTipText = Sp.SV(33)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = Falsch
            TT.Active = Falsch
        End If

        mnuVerzeichnis.Cursor = Cursors.Hand
        mnuED.Cursor = Cursors.Hand

        '******************************************************************************************************
        '*    Probelsten erzeugen
        '******************************************************************************************************
        Dim Liste() As String = {
            ";", Sp.SV(17),
            "_-layer _s 0;", Sp.SV(18),
            "_insunits 4", Sp.SV(19),
            "_insunits 6", Sp.SV(20),
            "_zoom _e ", Sp.SV(21),
            "_purge _a * _n", Sp.SV(22),
            "(alert""Meldungstext"")", Sp.SV(23),
            "(prompt(strcat""*"" ""Start"")))", Sp.SV(24),
            "_qsave", Sp.SV(25),
            "_purge _all * _n", "Bereinigt die Zeichnung"}

        Dim i, n As Sht
        ' Walks the flat pairs two at a time: each even index holds the command text, the
        ' following odd index its description. For ten pairs i runs 0, 2, …, 18 and each pass adds
        ' one row with the command in column 0 and the description in column 1, so the array
        ' length must stay even.
        For i = 0 To Liste.Length - 1 Step 2
            n = BefehlsListe.Rows.Add()
            BefehlsListe.Rows(n).Cells(0).Value = Liste(i)
            BefehlsListe.Rows(n).Cells(1).Value = Liste(i + 1)
        Next i

        '******************************************************************************************************
        '*    Optionen einlesen
        '******************************************************************************************************
        ÜberschriftenEin.Checked = Reg.Lesen(Key, "ÜberschriftenEin")
        ' The checkboxes are set while aktuall is still False, so their CheckedChanged handlers
        ' store nothing; OptioneAK then applies all three options once.
        BefehlsListeEin.Checked = Reg.Lesen(Key, "BefehlsListeEin")
        BefehlsSpalteAus.Checked = Reg.Lesen(Key, "BefehlsSpalteAus")
        OptioneAK()

        mnuTS.Cursor = Cursors.Hand
        ' At rest only Start is visible; the two items swap while a run started from this menu is
        ' going.
        mnuTsStop.Visible = Falsch

        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' Called here with the three inner splitters; the menu handlers below call it again with
        ' Nothing in their place.
        FensterAnpassen(Me, Key, 4, StartCode, SC2, SC3, SC4, Nothing)
    End Sub
    '******************************************************************************************************
    '*  Fenster vorhanden
    '******************************************************************************************************
    Private Sub Stapelverarbeitung_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The drawing list is filled before the watchers are pointed at the stored folder, and
        ' aktuall is set last, so none of this loading stores settings or editor text.
        VerzeichnisListeAK()
        VerzeichnisFWdwg.Path = Reg.Lesen(Key, "Vorgabe").ToString
        VerzeichnisFWdxf.Path = Reg.Lesen(Key, "Vorgabe").ToString
        DateiListeAK()
        DateiFW.Path = Reg.Lesen("Pfad", "ProgrammDaten").ToString
        aktuall = Wahr
    End Sub
    '******************************************************************************************************
    '*  Hilfe aufrufen
    '******************************************************************************************************
    Private Sub Form_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles MyBase.HelpButtonClicked
        HilfeDateiStart("stapelverarbeitung.html")
    End Sub
    '******************************************************************************************************
    '*  Fenster Schließen
    '******************************************************************************************************
    Private Sub Form_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles MyBase.FormClosing
        StarteBefehl(StartCode, "*L", "")
    End Sub
    '******************************************************************************************************
    '*  Fenster verschoben
    '******************************************************************************************************
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        ' Move events raised during loading or minimizing are ignored through aktuall.
        If aktuall Then FormMove(Me)
    End Sub
    '******************************************************************************************************
    '*  Größe geändert
    '******************************************************************************************************
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        ' Splitter position and window size are stored only once the window has been fully shown.
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub
    Private Sub Stapelverarbeitung_Resize(sender As System.Object, e As System.EventArgs) Handles MyBase.Resize
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub
    Private Sub SC2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC2.SplitterMoved
        ' Each inner splitter distance is stored under the same key name that Form_Load gives a
        ' default.
        If aktuall Then Reg.Schreiben(Key, "SC2", SC2.SplitterDistance)
    End Sub
    Private Sub SC3_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC3.SplitterMoved
        If aktuall Then Reg.Schreiben(Key, "SC3", SC3.SplitterDistance)
    End Sub
    Private Sub SC4_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC4.SplitterMoved
        If aktuall Then Reg.Schreiben(Key, "SC4", SC4.SplitterDistance)
    End Sub
    '******************************************************************************************************
    '*  mnuTsErw
    '******************************************************************************************************
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' The new checked state is stored before FensterAnpassen runs, with Nothing in place
            ' of the splitters.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    '******************************************************************************************************
    '*  mnuTsFix
    '******************************************************************************************************
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    '******************************************************************************************************
    '*  mnuTsStart
    '******************************************************************************************************
    Private Sub mnuTsStart_Click(sender As Object, e As EventArgs) Handles mnuTsStart.Click
        ' Start and Stop swap so only Stop can be clicked while Auführen runs; Auführen returns
        ' only when the run ends or is stopped, after which the items swap back.
        mnuTsStart.Visible = Falsch
        mnuTsStop.Visible = Wahr
        ProgrammStop = Falsch

        Auführen()

        mnuTsStart.Visible = Wahr
        mnuTsStop.Visible = Falsch

    End Sub
    '******************************************************************************************************
    '*  mnuSTOP
    '******************************************************************************************************
    Private Sub mnuTsStop_Click(sender As Object, e As EventArgs) Handles mnuTsStop.Click
        mnuTsStart.Visible = Wahr
        mnuTsStop.Visible = Falsch
        ' Hidden here because the early return in Auführen skips the line that would otherwise
        ' hide the progress bar.
        PB1.Visible = Falsch

        ' Only raises the flag: BefehleAuführen stops sending lines, Auführen still closes the
        ' open drawing, and its next loop pass returns before opening another one.
        ProgrammStop = Wahr

        Textanzeigen(Sp.Fe(0) & ": " & Sp.SV(37), INFO!)
    End Sub
    '******************************************************************************************************
    '*  mnuTsMin
    '******************************************************************************************************
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around minimizing so the Move and Resize events this raises do not
        ' store the minimized size and position.
        aktuall = Falsch
        WindowState = FormWindowState.Minimized
        aktuall = Wahr
    End Sub
    '******************************************************************************************************
    '*  mnuTsHilf
    '******************************************************************************************************
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("stapelverarbeitung.html")
    End Sub
    '******************************************************************************************************
    '*  mnuTsAus
    '******************************************************************************************************
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    '******************************************************************************************************
    '*  mnuVerzeichnis
    '******************************************************************************************************
    Private Sub mnuVerzeichnis_Opening(sender As System.Object, e As System.EventArgs) Handles mnuVerzeichnis.Opening
        ' Each time the menu opens, its top item shows the current drawing folder; clicking that
        ' item opens the folder the same way as mnuVerzeichnisÖffnen.
        mnuVerzeichnisNamen.Text = Reg.Lesen(Key, "Vorgabe").ToString
    End Sub
    Private Sub mnuVerzeichnisStart_Click(sender As Object, e As EventArgs) Handles mnuVerzeichnisStart.Click
        ' Starts a run without swapping the Start and Stop items of the other menu.
        ProgrammStop = Falsch
        Auführen()
    End Sub
    Private Sub mnuVerzeichnisDateiÖffnen_Click(sender As Object, e As EventArgs) Handles mnuVerzeichnisDateiÖffnen.Click
        ' Only the first selected row is opened; its VerSP2 cell holds the full path, which is
        ' empty in the placeholder row.
        If CAD.Start(Wahr, Falsch) Then
            If VerzeichnisListe.SelectedRows.Count > 0 Then
                Dim path As String = VerzeichnisListe.SelectedRows(0).Cells("VerSP2").Value
                CAD.DocOpen(path)
            End If
        End If
    End Sub
    Private Sub mnuVerzeichnisWählen_Click(sender As Object, e As EventArgs) Handles mnuVerzeichnisWählen.Click
        Try
            Dim ofd As New FolderBrowserDialog
            ofd.SelectedPath = Reg.Lesen(Key, "Vorgabe")
            ofd.Description = Sp.SV(34)
            ' Any dialog result other than Cancel counts as a choice.
            If ofd.ShowDialog <> DialogResult.Cancel Then
                ' Stores the chosen folder with exactly one trailing backslash, e.g. D:\Plaene
                ' becomes D:\Plaene\. Both watchers are then repointed and the list rebuilt.
                Reg.Schreiben(Key, "Vorgabe", ofd.SelectedPath.TrimEnd(New Char() {"\"c}) + "\")
                VerzeichnisFWdwg.Path = Reg.Lesen(Key, "Vorgabe").ToString
                VerzeichnisFWdxf.Path = Reg.Lesen(Key, "Vorgabe").ToString
                VerzeichnisListeAK()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub mnuVerzeichnisÖffnen_Click(sender As Object, e As EventArgs) Handles mnuVerzeichnisÖffnen.Click
        Try
            ' explorer.exe is started from the parent of the system directory with /e and the
            ' stored folder; if starting it throws, a message is shown instead.
            Dim Pfad As String = New IO.DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            Dim Verzeichnis As String = Reg.Lesen(Key, "Vorgabe")
            Shell(Pfad & "\explorer.exe /e," & Verzeichnis, AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(Sp.ND(41), MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.Information, Me.Text)
        End Try
    End Sub
    Private Sub mnuVerzeichnisNamen_Click(sender As Object, e As EventArgs) Handles mnuVerzeichnisNamen.Click
        Try
            Dim Pfad As String = New IO.DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            Dim Verzeichnis As String = Reg.Lesen(Key, "Vorgabe")
            Shell(Pfad & "\explorer.exe /e," & Verzeichnis, AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(Sp.ND(41), MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.Information, Me.Text)
        End Try
    End Sub
    Private Sub VerzeichnisFWDwgDxf(sender As Object, e As FileSystemEventArgs) Handles VerzeichnisFWdwg.Changed, VerzeichnisFWdwg.Created, VerzeichnisFWdwg.Deleted, VerzeichnisFWdwg.Renamed, VerzeichnisFWdxf.Changed, VerzeichnisFWdxf.Created, VerzeichnisFWdxf.Deleted, VerzeichnisFWdxf.Renamed
        ' Events from either watcher start TimerVer only if it is idle. A burst of changes, such
        ' as a drawing being written, therefore leads to one list refresh two seconds after the
        ' first event.
        If Not TimerVer.Enabled Then
            TimerVer.Interval = 2000
            TimerVer.Start()
        End If
    End Sub
    Private Sub TimerVer_Tick(sender As Object, e As EventArgs) Handles TimerVer.Tick
        ' Stopped before refreshing so the next change starts a fresh two-second wait.
        TimerVer.Stop()
        VerzeichnisListeAK()
    End Sub
    ''' <summary>
    ''' Rebuilds the drawing list from the stored folder, DWG files first and then DXF files, each
    ''' row holding the file name in VerSP1 and the full path in VerSP2.
    ''' </summary>
    Public Sub VerzeichnisListeAK()
        Try
            ' Auto-sizing is off while rows are added and switched back on at the end, so sizes
            ' are computed once.
            VerzeichnisListe.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            VerzeichnisListe.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

            Dim i, n As Sht
            Dim f1() As String = IO.Directory.GetFiles(Reg.Lesen(Key, "Vorgabe"), "*.DWG")
            Dim f2() As String = IO.Directory.GetFiles(Reg.Lesen(Key, "Vorgabe"), "*.DXF")

            VerzeichnisListe.Rows.Clear()

            ' With no drawings, a single placeholder row with an empty VerSP2 is shown and Start
            ' is disabled, so no run can begin on it.
            If (f1.Length + f2.Length) = 0 Then
                n = VerzeichnisListe.Rows.Add()
                VerzeichnisListe.Rows(n).Cells("VerSP1").Value = Sp.SV(35)
                VerzeichnisListe.Rows(n).Cells("VerSP2").Value = ""
                VerzeichnisListe.Rows(n).Cells("VerSP1").Selected = Falsch

                mnuTsStart.Enabled = Falsch
            Else
                Dim Datei As String
                For i = 0 To f1.Length - 1
                    ' InStrRev gives the 1-based position of the last backslash, which as a
                    ' 0-based Substring start is the first character after it: for C:\a\b.dwg it
                    ' returns 5 and Substring(5) yields b.dwg.
                    Datei = (f1(i).ToString.Substring(InStrRev(f1(i).ToString, "\")))
                    n = VerzeichnisListe.Rows.Add()
                    VerzeichnisListe.Rows(n).Cells("VerSP2").Value = f1(i).ToString
                    VerzeichnisListe.Rows(n).Cells("VerSP1").Value = Datei
                Next i
                For i = 0 To f2.Length - 1
                    Datei = (f2(i).ToString.Substring(InStrRev(f2(i).ToString, "\")))
                    n = VerzeichnisListe.Rows.Add()
                    VerzeichnisListe.Rows(n).Cells("VerSP2").Value = f2(i).ToString
                    VerzeichnisListe.Rows(n).Cells("VerSP1").Value = Datei
                Next i

                mnuTsStart.Enabled = Wahr
            End If

            ' Reached only without an exception; an exception, for example from GetFiles on a
            ' missing folder, ends the refresh silently with auto-sizing still off.
            VerzeichnisListe.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            VerzeichnisListe.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        Catch ex As Exception
        End Try
    End Sub
    '******************************************************************************************************
    '*  DateiListe Änderung / Bearbeitung
    '******************************************************************************************************
    Private Sub DateiList_SelectionChanged(sender As Object, e As EventArgs) Handles DateiListe.SelectionChanged
        ' The empty SP2 of row 0 marks the placeholder row; aktuall is cleared while the file
        ' loads so Code_TextChanged does not write the loaded text back.
        If aktuall And DateiListe.Rows(0).Cells("SP2").Value <> "" Then
            aktuall = Falsch
            ' The selected row index is stored as DateiPos first and the file is then read from
            ' that row; Code_TextChanged and DateiListeAK use the same stored index.
            Reg.Schreiben(Key, "DateiPos", DateiListe.SelectedCells(0).RowIndex)
            Editor.Text = File.ReadAllText(DateiListe.Rows(Int(Reg.Lesen(Key, "DateiPos"))).Cells("SP2").Value.ToString)
            aktuall = Wahr
        End If
    End Sub
    Private Sub mnuDateiNeu_Click(sender As Object, e As EventArgs) Handles mnuDateiNeu.Click
        Dim DWG As String
        ' Tries Neu_1.SVP, Neu_2.SVP and so on in the ProgrammDaten folder and creates the first
        ' free name. The folder value is joined without a separator, so it has to end with a
        ' backslash; the DateiFW watcher then rebuilds the list.
        For i As Sht = 1 To 10000
            DWG = Reg.Lesen("Pfad", "ProgrammDaten") & "Neu_" & i & ".SVP"
            If Not IO.File.Exists(DWG) Then
                ' The new file starts with ';', which BefehleAuführen skips as a comment line.
                IO.File.WriteAllText(DWG, "; " & DWG)
                Exit For
            End If
        Next i
    End Sub
    Private Sub mnuDateiUmbenennen_Click(sender As Object, e As EventArgs) Handles mnuDateiUmbenennen.Click
        ' Editing starts on the name cell of the row of the first selected cell; the rename itself
        ' happens in DateiList_CellEndEdit.
        If DateiListe.Rows.Count > 0 And DateiListe.Rows(0).Cells("SP2").Value <> "" Then
            Dim n As Sht = DateiListe.SelectedCells(0).RowIndex
            DateiListe.Rows(n).Cells("Sp1").Selected = Wahr
            DateiListe.BeginEdit(Wahr)
        End If
    End Sub
    Private Sub DateiList_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DateiListe.CellBeginEdit
        ' Keeps the name from before the edit under DateinamenVorEdit so CellEndEdit can compare
        ' against it and restore it if the new name is taken.
        Reg.Schreiben(Key, "DateinamenVorEdit", DateiListe.Rows(e.RowIndex).Cells(0).Value.ToString)
    End Sub
    Private Sub DateiList_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DateiListe.CellEndEdit
        Dim DNAlt As String = Reg.Lesen(Key, "DateinamenVorEdit")
        Dim DNNeu As String = DateiListe.Rows(e.RowIndex).Cells("SP1").Value.ToString
        ' Nothing happens on disk when the name is unchanged.
        If DNAlt <> DNNeu Then
            Dim DVAlt As String = DateiListe.Rows(e.RowIndex).Cells("SP2").Value.ToString
            Dim Dateinamen As Char() = Path.GetInvalidFileNameChars()
            ' Each character that is not allowed in a file name becomes '_', e.g. Neu?Plan becomes
            ' Neu_Plan.
            For i As Sht = 0 To Dateinamen.Length - 1
                DNNeu = DNNeu.Replace(Dateinamen(i), "_")
            Next i
            ' The new path replaces the old name inside the old file name and keeps folder and
            ' extension: Alt.SVP renamed to Neu becomes Neu.SVP in the same folder.
            Dim DVNeu As String = Path.Combine(Path.GetDirectoryName(DVAlt), Path.GetFileName(DVAlt).Replace(DNAlt, DNNeu))
            ' An existing target is never overwritten; the cell gets its old name back instead.
            If File.Exists(DVNeu) Then
                MsgBox("Stapelverarbeitungsvorlage ist schon vorhanden", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, Me.Text)
                DateiListe.Rows(e.RowIndex).Cells("SP1").Value = DNAlt
            Else
                ' Copy followed by delete moves the template; the DateiFW events that follow
                ' rebuild the list.
                File.Copy(DVAlt, DVNeu, Wahr)
                File.Delete(DVAlt)
            End If
        End If
    End Sub
    Private Sub mnuDateiKopieren_Click(sender As Object, e As EventArgs) Handles mnuDateiKopieren.Click
        If DateiListe.Rows.Count > 0 And DateiListe.Rows(0).Cells("SP2").Value <> "" Then
            Dim n As Sht = DateiListe.SelectedCells(0).RowIndex
            Dim DNAlt As String = DateiListe.Rows(n).Cells("Sp1").Value.ToString
            Dim DVAlt As String = DateiListe.Rows(n).Cells("Sp2").Value.ToString
            Dim DVNeu As String = DVAlt
            ' Looks for the first free copy name: Plan.SVP gives Plan_Kopie_1.SVP, then
            ' Plan_Kopie_2.SVP if that one exists, for up to 10000 tries.
            For i As Sht = 1 To 10000
                DVNeu = Path.Combine(Path.GetDirectoryName(DVAlt), Path.GetFileName(DVAlt).Replace(DNAlt, DNAlt & "_Kopie_" & i))
                If Not IO.File.Exists(DVNeu) Then
                    File.Copy(DVAlt, DVNeu, Wahr)
                    Exit For
                End If
            Next i
        End If
    End Sub
    Private Sub mnuDateiLöschen_Click(sender As Object, e As EventArgs) Handles mnuDateiLöschen.Click
        If DateiListe.Rows.Count > 0 And DateiListe.Rows(0).Cells("SP2").Value <> "" Then
            Dim n As Sht = DateiListe.SelectedCells(0).RowIndex
            Dim DNLöschen As String = DateiListe.Rows(n).Cells("Sp1").Value.ToString
            Dim DVLöschen As String = DateiListe.Rows(n).Cells("Sp2").Value.ToString
            ' The file goes to the recycle bin only after a Yes; errors from the delete are shown
            ' with their message.
            If MsgBox("Wollen Sie die Stapelverarbeitungsvorlage löschen?" & vbCrLf & vbCrLf & "   " & DNLöschen, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground, Me.Text) = MsgBoxResult.Yes Then
                Try
                    My.Computer.FileSystem.DeleteFile(DVLöschen, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                Catch ex As Exception
                    MsgBox("Fehler beim Löschen der Stapelverarbeitungsvorlage!" & vbCrLf & ex.Message, MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.Information, Me.Text)
                End Try
            End If
        End If
    End Sub
    Private Sub mnuDateiVerzeichnisÖffnen_Click(sender As Object, e As EventArgs) Handles mnuDateiVerzeichnisÖffnen.Click
        Try
            Dim Pfad As String = New IO.DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            Dim Datei As String = Reg.Lesen("Pfad", "ProgrammDaten")
            Shell(Pfad & "\explorer.exe /e," & Datei, AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(Sp.ND(41), MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.Information, Me.Text)
        End Try
    End Sub
    ''' <summary>
    ''' Every change in the template folder rebuilds the template list and reloads the editor.
    ''' </summary>
    Private Sub DateiFS_Changed(sender As Object, e As FileSystemEventArgs) Handles DateiFW.Changed
        DateiListeAK()
    End Sub
    Private Sub DateiFS_Created(sender As Object, e As FileSystemEventArgs) Handles DateiFW.Created
        DateiListeAK()
    End Sub
    Private Sub DateiFS_Deleted(sender As Object, e As FileSystemEventArgs) Handles DateiFW.Deleted
        DateiListeAK()
    End Sub
    Private Sub DateiFS_Renamed(sender As Object, e As RenamedEventArgs) Handles DateiFW.Renamed
        DateiListeAK()
    End Sub

    ''' <summary>
    ''' Rebuilds the template list from the *.SVP files of ProgrammDaten, selects the row stored as
    ''' DateiPos and loads that file into the editor. aktuall is saved and cleared first so the
    ''' selection and text changes made here store nothing, and it is restored on both the normal
    ''' and the exception path.
    ''' </summary>
    Public Sub DateiListeAK()
        Dim aktuallWert As Boolean = aktuall
        Try
            aktuall = Falsch

            Dim Dateien() As String = IO.Directory.GetFiles(Reg.Lesen("Pfad", "ProgrammDaten"), "*.SVP")
            Dim Datei As String
            Dim z As Sht
            Dim n As Sht

            DateiListe.Rows.Clear()

            ' With no templates, a placeholder row with an empty SP2 is shown and the editor is
            ' disabled and cleared; the other handlers recognise this row by the empty SP2 of row
            ' 0.
            If Dateien.Length = 0 Then
                n = DateiListe.Rows.Add()
                DateiListe.Rows(n).Cells("SP1").Value = "Keine Stapelverarbeitungsvorlage vorhanden"
                DateiListe.Rows(n).Cells("SP1").Selected = Falsch
                DateiListe.Rows(n).Cells("SP2").Value = ""
                Editor.Enabled = Falsch
                Editor.Text = ""
            Else
                Editor.Enabled = Wahr
                For z = 0 To Dateien.Length - 1
                    ' Shows the name without its folder and without the .SVP ending.
                    Datei = Dateien(z).ToString.Substring(InStrRev(Dateien(z).ToString, "\")).Replace(".SVP", "")
                    n = DateiListe.Rows.Add()
                    DateiListe.Rows(n).Cells("SP2").Value = Dateien(z).ToString
                    DateiListe.Rows(n).Cells("SP1").Value = Datei
                Next z
                Dim z1 As Sht = Reg.Lesen(Key, "DateiPos")
                ' Clamps the stored position to the last row: with DateiPos 5 and three files, z1
                ' becomes 2, and that value is stored back below.
                If Not Dateien.Length > z1 Then z1 = Dateien.Length - 1
                DateiListe.Rows(z1).Cells("SP1").Selected = Wahr
                ' Scrolls the list so the selected template row is the first one shown.
                DateiListe.FirstDisplayedScrollingRowIndex = z1

                Editor.Text = File.ReadAllText(DateiListe.Rows(z1).Cells("SP2").Value.ToString)
                Reg.Schreiben(Key, "DateiPos", z1)
            End If

            aktuall = aktuallWert
        Catch ex As Exception
            aktuall = aktuallWert
        End Try
    End Sub

    ''' <summary>
    ''' Saves the editor to the template at the stored DateiPos on every text change. This happens
    ''' only while aktuall is True, so user edits and TextAmEndeInTexteditor are saved, but loading
    ''' a file is not.
    ''' </summary>
    Private Sub Code_TextChanged(sender As Object, e As System.EventArgs) Handles Editor.TextChanged
        If aktuall Then
            If DateiListe.Rows.Count > 0 Then
                Dim v As String = DateiListe.Rows(Int(Reg.Lesen(Key, "DateiPos"))).Cells("SP2").Value
                File.WriteAllText(v, Editor.Text)
            End If
        End If
    End Sub
    Private Sub mnuEDmarkText_Click(sender As Object, e As EventArgs) Handles mnuEDmarkText.Click
        ' Runs only a non-empty selection; the selected text is logged, echoed at the CAD prompt
        ' and sent with a trailing space.
        If Editor.SelectionLength = 0 Then Exit Sub

        If CAD.Start(Wahr, Wahr) Then
            If CAD.Start(Wahr, Wahr) Then
                Dim Text$ = Editor.Text.Substring(Editor.SelectionStart, Editor.SelectionLength)
                Textanzeigen("Befehl: " & Text, 2)
                CAD.Prompt("==> " & Text, NACHRICHT!)
                CAD.CommandSend(Text & " ", Falsch, Falsch)
            Else
                Textanzeigen("Befehl: !!!CAD oder Zeichnung nicht geöffnet!!!", 2)
            End If
        Else
            Textanzeigen("Befehl: !!!CAD oder Zeichnung nicht geöffnet!!!", 2)
        End If
    End Sub
    Private Sub mnuEDmarkZeile_Click(sender As Object, e As EventArgs) Handles mnuEDmarkZeile.Click
        ' Extends the caret or selection to the whole current line before reading it.
        ZeileMarkieren()
        Dim Text As String = Editor.Text.Substring(Editor.SelectionStart, Editor.SelectionLength)
        Text = Text.Trim(New Char() {" "c})
        ' Blank lines and comment lines starting with ';' are only logged as not executable.
        If Text.StartsWith(";") Or Text = "" Or Text = ";" Then
            Textanzeigen("Befehl: " & Text & " !!!Nicht ausführbar!!!", 2)
        Else
            If CAD.Start(Wahr, Wahr) Then
                Textanzeigen("Befehl: " & Text, 2)
                CAD.Prompt("==> " & Text, NACHRICHT!)
                CAD.CommandSend(Text & " ", Falsch, Falsch)
            Else
                Textanzeigen("Befehl: !!!CAD oder Zeichnung nicht geöffnet!!!", 2)
            End If
        End If

        ' Moves past the current line and its CR LF pair so the next ZeileMarkieren selects the
        ' following line; repeated clicks thus step through the editor line by line.
        Editor.SelectionStart = Editor.SelectionStart + Editor.SelectionLength + 2
        ZeileMarkieren()
    End Sub
    ''' <summary>
    ''' Selects the line around SelectionStart. It searches back for the previous LF and starts
    ''' after it, or at 0 if none, then searches forward for the next LF and ends before the CR
    ''' before it. For ab CR LF cd with the caret at 1 it selects ab (start 0, LF at 3, length 3-0-1
    ''' = 2); with the caret at 5 it selects cd (start 4, no later LF, length clamped to the end).
    ''' </summary>
    Private Sub ZeileMarkieren()
        Dim n As Sht

        For n = Editor.SelectionStart - 1 To 0 Step -1
            If Editor.Text.Substring(n, 1) = vbLf Then
                Editor.SelectionStart = n + 1
                Exit For
            End If
        Next n
        ' After a full backward search without a hit, n ends at -1, so the line starts at 0.
        If n = -1 Then Editor.SelectionStart = 0

        Editor.SelectionLength = Editor.Text.Length

        For n = Editor.SelectionStart + 1 To Editor.Text.Length - 1
            If Editor.Text.Substring(n, 1) = vbLf Then
                ' Ends one character before the LF, leaving out the CR of a CR LF line end.
                Editor.SelectionLength = n - Editor.SelectionStart - 1
                Exit For
            End If
        Next n

        Editor.Focus()
        Anhalten(1 / 10)

    End Sub
    Private Sub BL_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles BefehlsListe.CellDoubleClick
        TextAmEndeInTexteditor()
    End Sub
    Private Sub mnuBefehlslisteTextInEditor_Click(sender As Object, e As EventArgs) Handles mnuBefehlslisteTextInEditor.Click
        TextAmEndeInTexteditor()
    End Sub
    ''' <summary>
    ''' Appends the BLBZ command of the first selected command row to the editor, on a new line
    ''' unless the editor is empty; Code_TextChanged then saves it to the current template.
    ''' </summary>
    Private Sub TextAmEndeInTexteditor()
        If DateiListe.Rows.Count > 0 Then
            Dim Text As String = BefehlsListe.Rows(BefehlsListe.SelectedRows(0).Index).Cells("BLBZ").Value.ToString
            If Editor.Text = "" Then
                Editor.Text = Editor.Text & Text
            Else
                Editor.Text = Editor.Text & vbCrLf & Text
            End If
        End If
    End Sub
    Private Sub mnuInfoTextLöschen_Click(sender As Object, e As EventArgs) Handles mnuInfoTextLöschen.Click
        InfoListe.Items.Clear()
    End Sub
    ''' <summary>
    ''' Adds a line to the info list indented by Art: no spaces for 0, two for 1, four for 2; other
    ''' values add nothing. The last item is then selected and the list repainted so messages appear
    ''' during a run.
    ''' </summary>
    Private Sub Textanzeigen(Text$, Art As Int16)
        Select Case Art
            Case 0
                InfoListe.Items.Add(Text)
            Case 1
                InfoListe.Items.Add("  " & Text)
            Case 2
                InfoListe.Items.Add("    " & Text)
        End Select
        InfoListe.SelectedIndex = InfoListe.Items.Count - 1
        InfoListe.Refresh()
    End Sub
    '******************************************************************************************************
    '*  Editor Optionen
    '******************************************************************************************************
    Private Sub ÜberschriftenEin_CheckedChanged(sender As Object, e As EventArgs) Handles ÜberschriftenEin.CheckedChanged
        If aktuall Then
            ' Each option is stored first and then all options are applied together by OptioneAK.
            Reg.Schreiben(Key, "ÜberschriftenEin", ÜberschriftenEin.Checked)
            OptioneAK()
        End If
    End Sub
    Private Sub BefehlsListeEin_CheckedChanged(sender As Object, e As EventArgs) Handles BefehlsListeEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "BefehlsListeEin", BefehlsListeEin.Checked)
            OptioneAK()
        End If
    End Sub
    Private Sub BefehlsSpalteAus_CheckedChanged(sender As Object, e As EventArgs) Handles BefehlsSpalteAus.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "BefehlsSpalteAus", BefehlsSpalteAus.Checked)
            OptioneAK()
        End If
    End Sub
    ''' <summary>
    ''' Applies the three options to the controls. They cover the headers of all lists and the two
    ''' captions, whether the command-list panel is collapsed, and the description column, which can
    ''' only be switched while the command list is shown.
    ''' </summary>
    Private Sub OptioneAK()
        If ÜberschriftenEin.Checked Then
            VerzeichnisListe.ColumnHeadersVisible = Wahr
            DateiListe.ColumnHeadersVisible = Wahr
            EditorÜberschrift.Visible = Wahr
            BefehlsListe.ColumnHeadersVisible = Wahr
            InfoListeÜberschrift.Visible = Wahr
        Else
            VerzeichnisListe.ColumnHeadersVisible = Falsch
            DateiListe.ColumnHeadersVisible = Falsch
            EditorÜberschrift.Visible = Falsch
            BefehlsListe.ColumnHeadersVisible = Falsch
            InfoListeÜberschrift.Visible = Falsch
        End If
        If BefehlsListeEin.Checked Then
            SC3.Panel2Collapsed = Falsch
            BefehlsSpalteAus.Enabled = Wahr
            BefehlsSpalteAus.Enabled = Wahr
            If BefehlsSpalteAus.Checked Then
                BefehlsListe.Columns(1).Visible = Wahr
            Else
                BefehlsListe.Columns(1).Visible = Falsch
            End If
        Else
            BefehlsSpalteAus.Enabled = Falsch
            SC3.Panel2Collapsed = Wahr
        End If
        ' Sets the checkbox back to its stored value at the end.
        BefehlsSpalteAus.Checked = Reg.Lesen(Key, "BefehlsSpalteAus")
    End Sub
    '******************************************************************************************************
    '*  Programm Ablaufen
    '******************************************************************************************************
    Private Sub Auführen()
        ' Nothing runs unless CAD.Start succeeds; otherwise only a message is logged.
        If Not CAD.Start(Falsch, Falsch) Then
            Textanzeigen(Sp.Fe(0) & ": " & Sp.Einstell(16), INFO!)
        Else
            ' Both drawing watchers are off for the run so drawings written in the folder do not
            ' trigger VerzeichnisListeAK, which would clear the rows and the selection the run
            ' works through; each exit below switches them on again.
            VerzeichnisFWdwg.EnableRaisingEvents = Falsch
            VerzeichnisFWdxf.EnableRaisingEvents = Falsch

            Dim Datei$
            Dim Anzahl As Sht

            Dim aktuallWert As Boolean = aktuall
            ' aktuall is cleared so editor and list events during the run store nothing.
            aktuall = Falsch

            ' The editor text is split once at LF; each line keeps its CR, which BefehleAuführen
            ' trims away.
            Dim Code() As String = Editor.Text.Split(vbLf)

            ' The number of selected drawings is fixed here and also sets the progress bar
            ' maximum.
            Anzahl = VerzeichnisListe.SelectedRows.Count
            If Anzahl = 0 Then
                Textanzeigen(Sp.SV(36), INFO! + 1)
            Else
                Textanzeigen(Sp.SV(30), INFO!)
                PB1.Maximum = Anzahl
                PB1.Value = 0
                PB1.Visible = Wahr
                ' Each pass takes the first selected row and deselects it after processing, so the
                ' next pass finds the next selected drawing; the count taken above ends the loop.
                For i As Sht = 0 To Anzahl - 1
                    If ProgrammStop Then
                        aktuall = aktuallWert
                        VerzeichnisFWdwg.EnableRaisingEvents = Wahr
                        VerzeichnisFWdxf.EnableRaisingEvents = Wahr
                        Exit Sub
                    End If
                    Datei = VerzeichnisListe.SelectedRows(0).Cells("VerSP2").Value
                    Textanzeigen("Datei:  " & Datei, INFO! + 1)
                    ' Geöffnet is True only between DocOpen and DocClose, telling the error path
                    ' whether this pass has a drawing to close.
                    Dim Geöffnet As Boolean = Falsch
                    Try
                        CAD.DocOpen(Datei) : Geöffnet = Wahr
                        BefehleAuführen(Code)

                        PB1.Value += 1
                        ' Lets the progress bar repaint and a Stop click be handled.
                        Application.DoEvents()

                        CAD.DocClose(Nothing) : Geöffnet = Falsch

                        VerzeichnisListe.SelectedRows(0).Selected = Falsch
                        Try
                            ' Scrolls to the next still selected row; when none is left,
                            ' SelectedRows(0) throws and the scroll is skipped.
                            VerzeichnisListe.FirstDisplayedScrollingRowIndex = VerzeichnisListe.SelectedRows(0).Index
                        Catch ex As Exception
                        End Try
                        '*** Ist Hindergrund immer vorhanden?
                    Catch Ex As Exception
                        Textanzeigen("Fehler in Zeichnung" & Datei, INFO!)
                        Try
                            ' Only the drawing of this run is closed, never one the user had open.
                            If Geöffnet Then CAD.DocClose(Nothing)
                        Catch
                        End Try
                        ' A failed drawing is deselected as well, so the loop continues with the
                        ' next one.
                        VerzeichnisListe.SelectedRows(0).Selected = Falsch
                    End Try
                Next
                Textanzeigen(Sp.SV(38), INFO!)
            End If
            aktuall = aktuallWert
        End If
        VerzeichnisFWdwg.EnableRaisingEvents = Wahr
        VerzeichnisFWdxf.EnableRaisingEvents = Wahr
        PB1.Visible = Falsch
    End Sub
    ''' <summary>
    ''' Sends each editor line to CAD as one command: tabs become spaces, blank and ';' comment
    ''' lines are skipped, and every ';' inside a line is replaced by a carriage return. For example
    ''' _-layer _s 0; is sent as _-layer _s 0 followed by CR and a space.
    ''' </summary>
    Private Sub BefehleAuführen(t As Array)
        Dim s As String

        For i As Sht = 0 To t.Length - 1
            ' Pumps messages before each line so a Stop click can set ProgrammStop and end the
            ' remaining lines of this drawing.
            Application.DoEvents()
            If ProgrammStop Then
                Exit For
            End If
            s = t(i).ToString.Trim
            s = s.Replace(Chr(9), " "c)
            s = s.Trim
            If s.StartsWith(";") Or s = "" Or s = ";" Then Continue For
            ' The log shows the trimmed line as written, before tabs are replaced.
            Textanzeigen("Befehl: " & t(i).ToString.Trim, INFO! + 2)
            CAD.CommandSend(s.Replace(";", vbCr) & " ", Falsch, Falsch)
        Next i
    End Sub
    ''' <summary>
    ''' Mouse movement over any of the listed controls hands this form to Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As System.EventArgs) Handles SC1.Panel1.MouseMove, VerzeichnisListe.MouseMove, DateiListe.MouseMove, mnuTsAus.MouseMove, mnuTS.MouseMove, mnuED.MouseMove, Editor.MouseMove, BefehlsListe.MouseMove, InfoListe.MouseMove, InfoPanel1.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
End Class
