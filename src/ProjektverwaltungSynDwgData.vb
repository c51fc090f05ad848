' Offers to delete the project's database file, to delete chosen file types from the project
' directory, and to compare the DWG drawings there with the rows of the main window's list. Every
' option the user sets is stored at once through Reg under Key, and the cleanup reads those stored
' values back rather than reading the checkboxes. The aktuall flag stays False while Load puts the
' saved values onto the controls, so the CheckedChanged handlers fired by that setup do not write
' anything back. The OK, cleanup and sync-check paths all work on the directory returned by
' ProjektVerwaltung.L0_GewähltesProjektVerzeichnis and use the main form's list, progress bar and
' refresh routines.
Option Explicit On
Imports System.Windows.Forms
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Public Class ProjektverwaltungSynDwgData
    ''' <summary>
    ''' Section name passed to every Reg call here, so all settings of this dialog live together
    ''' under one key.
    ''' </summary>
    Public Const Key As String = "ProVer1"
    ''' <summary>
    ''' Guard for the option handlers: False during Load, True once the controls show the saved
    ''' state; only then do checkbox and radio changes get written through Reg.
    ''' </summary>
    Dim aktuall As Boolean
    ''' <summary>
    ''' Set by Load to 1 when no database file exists and to 2 when one does; BereinigungStart_Click
    ''' declares its own local Wahl array, which hides this field there.
    ''' </summary>
    Dim Wahl As Short
    Dim DatenBankPfad As String
    ''' <summary>
    ''' Full path of the database file, built by plain concatenation of the project directory and
    ''' DatenBankNamen, with no separator added.
    ''' </summary>
    Dim DBPN As String
    ''' <summary>
    ''' Collapsed dialog width; Erweitern_Click doubles it to 800 while the options panel is open.
    ''' </summary>
    Dim FB As Short = 400
    Private Sub ProjektverwaltungSynDwgData_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Each setting that is read further down is first passed to Reg.Vorgabe with a starting
        ' value: moCad 1, moBild 1, the BAK and DWL boxes on and the other three off.
        Reg.Vorgabe(Key, "moCad", 1)
        Reg.Vorgabe(Key, "moBild", 1)
        Reg.Vorgabe(Key, "BerWahl_0", True)
        Reg.Vorgabe(Key, "BerWahl_1", True)
        Reg.Vorgabe(Key, "BerWahl_2", False)
        Reg.Vorgabe(Key, "BerWahl_3", False)
        Reg.Vorgabe(Key, "BerWahl_4", False)
        aktuall = False
        DatenBankPfad = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis()
        DBPN = DatenBankPfad & DatenBankNamen
        Me.Text = "Projektverwaltung / Datenbank-Tool"
        moCad.Text = "Datenbankdatei erstellen ..."
        moCad1.Text = "... ohne CAD-DATEN  /  weniger Daten  /  schneller"
        moCad2.Text = "... mit CAD-Daten  /  mehr Daten  /  lamgsamer"
        moBild.Text = "Vorschaubild ...."
        moBild1.Text = "... nicht erstellen"
        moBild2.Text = "... nur erstellen wenn keins vorhanden ist"
        moBild3.Text = "... immer erstellen / überschreiben"
        TT.SetToolTip(Erweitern, "Optionen öffnen / schließen")
        OK_Button.Text = "Ja"
        Cancel_Button.Text = "Nein / abbrechen"
        ' With an existing file the dialog asks whether to check it, and both Cancel and the sync
        ' check are available; without one, Cancel and the sync check are disabled.
        If File.Exists(DBPN) = True Then
            T1.Text = "Ist ein Fehler in der Datenbankdatei auf getreten?"
            T2.Text = "Soll eine Datenbankdatei überprüft werden?"
            Wahl = 2
            Cancel_Button.Enabled = True
            DatenDwgPrüfen.Enabled = True
        Else
            T1.Text = "Es ist noch keine Datenbankdatei vorhanden!"
            T2.Text = "Soll eine Datenbankdatei angelegt werden?"
            Wahl = 1
            Cancel_Button.Enabled = False
            DatenDwgPrüfen.Enabled = False
        End If
        T3.Text = "Achtung hier kann Datenverlust enstehen. Sichern Sie vorher Ihr Verzeichnis!"
        Wahl_0.Text = "*.BAK - Dateien (Sicherungsdateien für DWG)"
        Wahl_1.Text = "*.DWL - Dateien (zum sperren der Datei DWL+DWL2)"
        Wahl_2.Text = "*.DBF - Dateien (Achtung Datenbankdaten)"
        Wahl_3.Text = "*.TXT - Dateien (Info-Dateien von Nutzer)"
        Wahl_4.Text = "*.WMF - Dateien (Vorschaudateien)"
        BereinigungStart.Text = "Sollen die gewählte Dateien vom Verzeichnis entfernt werden werden?"
        DatenDwgPrüfen.Text = "Prüfen der Synchronität von Daten und DWGs"
        DwgText.Text = "zuviele Dwg..."
        DataText.Text = "zuviele Datensätze..."
        ' Option 1 (no CAD data) disables the preview-image group and option 2 enables it, the
        ' same rule the moCad handlers keep later; any other stored value leaves both buttons
        ' unchecked.
        Select Case CInt(Reg.Lesen(Key, "moCad"))
            Case 1
                moCad1.Checked = True
                moBild.Enabled = False
            Case 2
                moCad2.Checked = True
                moBild.Enabled = True
        End Select
        Select Case CInt(Reg.Lesen(Key, "moBild"))
            Case 1
                moBild1.Checked = True
            Case 2
                moBild2.Checked = True
            Case 3
                moBild3.Checked = True
        End Select
        ' The values read back are assigned straight to Checked, so each stored value has to
        ' convert to a Boolean.
        Wahl_0.Checked = Reg.Lesen(Key, "BerWahl_0")
        Wahl_1.Checked = Reg.Lesen(Key, "BerWahl_1")
        Wahl_2.Checked = Reg.Lesen(Key, "BerWahl_2")
        Wahl_3.Checked = Reg.Lesen(Key, "BerWahl_3")
        Wahl_4.Checked = Reg.Lesen(Key, "BerWahl_4")

        ' The two comparison lists stay hidden until DatenDwgPrüfen_Click shows them for the
        ' duration of a check.
        DwgText.Visible = False
        DwgVor.Visible = False
        DataText.Visible = False
        DataVor.Visible = False
        ' Starts with the options panel collapsed, matching the narrow width FB and the mnuTsErw0
        ' image that Erweitern_Click uses for this state.
        SC1.Panel2Collapsed = True
        Fu.DesignerMaße(Me)     ' FB gilt in den Maßen des Designers
        Me.Width = FB
        Erweitern.BackgroundImage = My.Resources.mnuTsErw0
        ' Only from here on do control changes count as user input and get stored.
        aktuall = True
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------
#Region "2.3."
    Private Sub moCad1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles moCad1.CheckedChanged
        ' A radio button also raises CheckedChanged when it loses its check, so only the newly
        ' checked button of a group writes its number, and a switch writes once.
        If aktuall = True And moCad1.Checked = True Then
            Reg.Schreiben(Key, "moCad", 1)
            moBild.Enabled = False
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------
    Private Sub moCad2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles moCad2.CheckedChanged
        If aktuall = True And moCad2.Checked = True Then
            Reg.Schreiben(Key, "moCad", 2)
            moBild.Enabled = True
        End If
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub moBild1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles moBild1.CheckedChanged
        If aktuall = True And moBild1.Checked = True Then
            Reg.Schreiben(Key, "moBild", 1)
        End If
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub moBild2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles moBild2.CheckedChanged
        If aktuall = True And moBild2.Checked = True Then
            Reg.Schreiben(Key, "moBild", 2)
        End If
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub moBild3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles moBild3.CheckedChanged
        If aktuall = True And moBild3.Checked = True Then
            Reg.Schreiben(Key, "moBild", 3)
        End If
    End Sub

#End Region
    '---------------------------------------------------------------------------------------------------------------------------------
#Region "*3.*"
    '-------------------------------------------------------------------------------
    Private Sub Erweitern_Click(sender As System.Object, e As System.EventArgs) Handles Erweitern.Click
        ' Case Not True is the same as Case False: an open panel is collapsed to width 400, a
        ' collapsed one is opened to 800, and the button image changes to match.
        Select Case SC1.Panel2Collapsed
            Case Not True
                SC1.Panel2Collapsed = True
                Me.Width = FB
                Erweitern.BackgroundImage = My.Resources.mnuTsErw0
            Case True
                SC1.Panel2Collapsed = Not True
                Me.Width = FB * 2
                Erweitern.BackgroundImage = My.Resources.mnuTsErw1
        End Select
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub Wahl_0_CheckedChanged(sender As Object, e As EventArgs) Handles Wahl_0.CheckedChanged
        ' Check and uncheck are both stored, so the registry always holds the current box state
        ' that BereinigungStart_Click reads.
        If aktuall = True Then Reg.Schreiben(Key, "BerWahl_0", Wahl_0.Checked)
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub Wahl_1_CheckedChanged(sender As Object, e As EventArgs) Handles Wahl_1.CheckedChanged
        If aktuall = True Then Reg.Schreiben(Key, "BerWahl_1", Wahl_1.Checked)
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub Wahl_2_CheckedChanged(sender As Object, e As EventArgs) Handles Wahl_2.CheckedChanged
        If aktuall = True Then Reg.Schreiben(Key, "BerWahl_2", Wahl_2.Checked)
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub Wahl_3_CheckedChanged(sender As Object, e As EventArgs) Handles Wahl_3.CheckedChanged
        If aktuall = True Then Reg.Schreiben(Key, "BerWahl_3", Wahl_3.Checked)
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub Wahl_4_CheckedChanged(sender As Object, e As EventArgs) Handles Wahl_4.CheckedChanged
        If aktuall = True Then Reg.Schreiben(Key, "BerWahl_4", Wahl_4.Checked)
    End Sub


#End Region
    '---------------------------------------------------------------------------------------------------------------------------------
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' The database file goes to the recycle bin, with dialogs shown only on errors; the four
        ' ProjektVerwaltung routines are then called in this order, and the dialog closes with
        ' Yes.
        If File.Exists(DBPN) Then My.Computer.FileSystem.DeleteFile(DBPN, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin) 'löschem der DB
        ProjektVerwaltung.DB_DateiInListeAnzeigen()
        ProjektVerwaltung.DB_PosSchreiben()
        ProjektVerwaltung.L1_MarkierenInListeSetzen()
        ProjektVerwaltung.BildVorschauAnzeigen()
        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        ' Closes with Cancel and changes nothing on disk.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------
    Private Sub BereinigungStart_Click(sender As System.Object, e As System.EventArgs) Handles BereinigungStart.Click
        Dim Z1 As Integer
        Dim Max As Integer
        Dim Pfad As String
        Dim FehlListe As String = ""
        Dim Liste0 As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = Nothing
        Dim Liste1 As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = Nothing
        Dim Liste2 As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = Nothing
        Dim Liste3 As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = Nothing
        Dim Liste4 As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = Nothing
        Dim Liste5 As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = Nothing
        ' Local array that shadows the field of the same name; index 0 to 4 matches BerWahl_0 to
        ' BerWahl_4.
        Dim Wahl(4) As Boolean

        If MsgBox("Wollen Sie die Dateien wirklich löschen?", CType(MsgBoxStyle.Question + CType(MsgBoxStyle.YesNo, Int32), MsgBoxStyle), Me.Text) <> MsgBoxResult.Yes Then Exit Sub
        ' Reads the stored choices instead of the checkboxes; the two agree because every checkbox
        ' change is written at once.
        Wahl(0) = Reg.Lesen(Key, "BerWahl_0")
        Wahl(1) = Reg.Lesen(Key, "BerWahl_1")
        Wahl(2) = Reg.Lesen(Key, "BerWahl_2")
        Wahl(3) = Reg.Lesen(Key, "BerWahl_3")
        Wahl(4) = Reg.Lesen(Key, "BerWahl_4")
        Pfad = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis()

        ' First pass only collects the matching files of each chosen type from the top level of
        ' the directory and adds up their count. Example: 3 BAK, 2 DWL and 1 DWL2 files give Max =
        ' 6.
        Max = 0
        If Wahl(0) = True Then
            Liste0 = My.Computer.FileSystem.GetFiles(Pfad, FileIO.SearchOption.SearchTopLevelOnly, "*.BAK")
            Max += Liste0.Count
        End If
        If Wahl(1) = True Then
            Liste1 = My.Computer.FileSystem.GetFiles(Pfad, FileIO.SearchOption.SearchTopLevelOnly, "*.DWL")
            Max += Liste1.Count
        End If
        ' The single DWL choice covers both the DWL and the DWL2 pattern, each with its own list.
        If Wahl(1) = True Then
            Liste2 = My.Computer.FileSystem.GetFiles(Pfad, FileIO.SearchOption.SearchTopLevelOnly, "*.DWL2")
            Max += Liste2.Count
        End If
        If Wahl(2) = True Then
            Liste3 = My.Computer.FileSystem.GetFiles(Pfad, FileIO.SearchOption.SearchTopLevelOnly, "*.DBF")
            Max += Liste3.Count
        End If
        If Wahl(3) = True Then
            Liste4 = My.Computer.FileSystem.GetFiles(Pfad, FileIO.SearchOption.SearchTopLevelOnly, "*.TXT")
            Max += Liste4.Count
        End If
        If Wahl(4) = True Then
            Liste5 = My.Computer.FileSystem.GetFiles(Pfad, FileIO.SearchOption.SearchTopLevelOnly, "*.WMF")
            Max += Liste5.Count
        End If
        ' Max becomes the progress bar maximum, and the second pass adds 1 per file, including
        ' files that fail, so in the example the bar ends at exactly 6.
        If Max > 0 Then
            ProjektVerwaltung.PB.Visible = True
            ProjektVerwaltung.PB.Value = 0
            ProjektVerwaltung.PB.Maximum = Max
            FehlListe = ""
            If Wahl(0) = True Then
                For Z1 = 0 To Liste0.Count - 1
                    ProjektVerwaltung.PB.Value += 1
                    ' File.Delete removes the file permanently, not to the recycle bin; a failure
                    ' does not stop the run, and the path and the error message are added to
                    ' FehlListe.
                    Try : File.Delete(Liste0.Item(Z1))
                    Catch ex As Exception
                        FehlListe &= Liste0.Item(Z1).ToString & ":   " & ex.Message & vbNewLine
                    End Try
                Next
            End If
            If Wahl(1) = True Then
                For Z1 = 0 To Liste1.Count - 1
                    ProjektVerwaltung.PB.Value += 1
                    Try : File.Delete(Liste1.Item(Z1))
                    Catch ex As Exception
                        FehlListe &= Liste1.Item(Z1).ToString & ":   " & ex.Message & vbNewLine
                    End Try
                Next
                For Z1 = 0 To Liste2.Count - 1
                    ProjektVerwaltung.PB.Value += 1
                    Try : File.Delete(Liste2.Item(Z1))
                    Catch ex As Exception
                        FehlListe &= Liste2.Item(Z1).ToString & ":   " & ex.Message & vbNewLine
                    End Try
                Next
            End If
            If Wahl(2) = True Then
                For Z1 = 0 To Liste3.Count - 1
                    ProjektVerwaltung.PB.Value += 1
                    Try : File.Delete(Liste3.Item(Z1))
                    Catch ex As Exception
                        FehlListe &= Liste3.Item(Z1).ToString & ":   " & ex.Message & vbNewLine
                    End Try
                Next
            End If
            If Wahl(3) = True Then
                For Z1 = 0 To Liste4.Count - 1
                    ProjektVerwaltung.PB.Value += 1
                    Try : File.Delete(Liste4.Item(Z1))
                    Catch ex As Exception
                        FehlListe &= Liste4.Item(Z1).ToString & ":   " & ex.Message & vbNewLine
                    End Try
                Next
            End If
            If Wahl(4) = True Then
                For Z1 = 0 To Liste5.Count - 1
                    ProjektVerwaltung.PB.Value += 1
                    Try : File.Delete(Liste5.Item(Z1))
                    Catch ex As Exception
                        FehlListe &= Liste5.Item(Z1).ToString & ":   " & ex.Message & vbNewLine
                    End Try
                Next
            End If
            ' All failures are shown together in one message after every chosen type has been
            ' processed.
            If FehlListe <> "" Then
                MsgBox("Nicht gelöschte Dateien" & vbNewLine & vbNewLine & FehlListe, MsgBoxStyle.Information, Me.Text)
            End If
            ' After a DBF cleanup, Cancel is disabled, the same state Load sets when no database
            ' file exists.
            If Wahl(2) = True Then
                ProjektVerwaltung.PB.Visible = False
                Cancel_Button.Enabled = False
            End If
            ProjektVerwaltung.PB.Visible = False
        Else
            ' Also reached when no type is chosen, since Max then stays 0.
            MsgBox("Keine Dateien zum löschen vorhanden", MsgBoxStyle.Information, Me.Text)
        End If
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub DatenDwgPrüfen_Click(sender As System.Object, e As System.EventArgs) Handles DatenDwgPrüfen.Click
        ' The lists are visible only while the check runs; their remaining entries can be seen
        ' while the result message is open and are hidden again afterwards.
        DwgText.Visible = True
        DwgVor.Visible = True
        DataText.Visible = True
        DataVor.Visible = True
        Dim Z1 As Short
        Dim Z2 As Short
        Dim Liste As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(DatenBankPfad, FileIO.SearchOption.SearchTopLevelOnly, "*.dwg")
        Dim Datei As String

        DwgVor.Items.Clear()
        For Z1 = 0 To Liste.Count - 1
            Datei = Liste.Item(Z1).ToString
            ' InStrRev gives the 1-based position of the last backslash, and using it as a 0-based
            ' Substring start keeps just the text after it. Example: "C:\P\Plan1.dwg" gives
            ' position 5, so "Plan1.dwg", then "PLAN1.DWG", then "PLAN1".
            Datei = Datei.Substring(InStrRev(Datei, "\",, CompareMethod.Binary))
            Datei = Datei.ToUpper()
            ' Replace takes out every ".DWG" in the upper-cased name, not just a trailing one.
            Datei = Datei.Replace(".DWG", "")
            DwgVor.Items.Add(Datei)
        Next Z1
        DwgVor.Refresh()
        DataVor.Items.Clear()
        For Z1 = 0 To ProjektVerwaltung.L1.Rows.Count - 1
            ' Row names are only upper-cased, so a row matches a drawing only if its L1_DateiNamen
            ' value is stored without the .DWG extension.
            DataVor.Items.Add(ProjektVerwaltung.L1.Rows(Z1).Cells("L1_DateiNamen").Value.ToString.ToUpper)
        Next Z1
        DataVor.Refresh()
        ' Both loops count down so that removing an item never shifts an index still to be
        ' visited; Exit For makes each drawing cancel out at most one row. Example: drawings A and
        ' B against rows B and C leave A in DwgVor and C in DataVor.
        For Z1 = DwgVor.Items.Count - 1 To 0 Step -1
            For Z2 = DataVor.Items.Count - 1 To 0 Step -1
                Datei = DwgVor.Items.Item(Z1).ToString
                If Datei = DataVor.Items.Item(Z2).ToString Then
                    DwgVor.Items.Remove(Datei)
                    DwgVor.Refresh()
                    DataVor.Items.Remove(Datei)
                    DataVor.Refresh()
                    Exit For
                End If
            Next Z2
        Next Z1
        ' Anything left in either list is a drawing without a row or a row without a drawing.
        If DwgVor.Items.Count > 0 Or DataVor.Items.Count > 0 Then
            MsgBox("Prüfung beendet, Es gibt zuviele DWG oder Datensätze")
        Else
            MsgBox("Prüfung beendet, keine Fehler erkennbar")
        End If

        DwgText.Visible = False
        DwgVor.Visible = False
        DataText.Visible = False
        DataVor.Visible = False
    End Sub
End Class
