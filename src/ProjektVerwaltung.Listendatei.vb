' Keeps a tab-separated list file of drawing data in the selected project folder in step with the
' grid L1. DB_DateiInListeAnzeigen first calls DB_DateiVonVerzeichnisErstellen, which builds the
' file from the folder's .dwg files only when it is missing, and can read drawing properties and
' export WMF previews through the CAD object. It then parses the file into L1 and sorts it by a
' column and direction stored in the registry. DB_DateiVonAnzeigeErstellen writes the grid back
' over the file. Both writers bracket their work with DBF_Datei(True) and DBF_Datei(False), which
' create and remove a lock file and switch DBL_Event_Ausführen.
Imports Microsoft.Office.Interop

Imports System.ComponentModel
Imports System.IO
Imports System.Collections.ObjectModel


Partial Public Class ProjektVerwaltung
    Inherits Form

#Region "Definitionen"

#End Region

#Region "Eigenschaften"
#End Region

#Region "Methoden"

    ''' <summary>
    ''' Overwrites the list file with the current grid contents. The close and unlock steps sit
    ''' outside the first Try, so the lock file is removed even when writing fails.
    ''' </summary>
    Sub DB_DateiVonAnzeigeErstellen()
        Dim iz As Short
        Dim Pfad As String
        Dim sr As StreamWriter = Nothing
        Pfad = L0_GewähltesProjektVerzeichnis()

        Try
            DBF_Datei(True)

            ' False means overwrite, not append.
            sr = My.Computer.FileSystem.OpenTextFileWriter(Pfad + DatenBankNamen, False)

            PB.Value = 0
            PB.Maximum = L1.RowCount
            L1_AnzahlAnzeigeAK(CStr(PB.Maximum))
            PB.Visible = True

            ' Header line: two fixed header fields, then the record count, which here is the
            ' grid's row count.
            sr.WriteLine(DateienKopf(0) + TZ + DateienKopf(1) + TZ + L1.RowCount.ToString)

            Dim Datensatz As DB

            For iz = 0 To L1.RowCount - 1
                With Datensatz

                    ' Index is taken from the loop counter, not from the L1_Index cell, so saved
                    ' records are renumbered 0 to n-1 in the grid's current (possibly sorted)
                    ' order.
                    .Index = CStr(iz)
                    .DateiNamen = L1.Rows(iz).Cells("L1_DateiNamen").Value
                    .CadBezeichnung1 = L1.Rows(iz).Cells("L1_CadBezeichnung1").Value
                    .CadBezeichnung2 = L1.Rows(iz).Cells("L1_CadBezeichnung2").Value
                    .CadZeichnungsNamen = L1.Rows(iz).Cells("L1_CadZeichnungsNamen").Value
                    .CadErstellerNamen = L1.Rows(iz).Cells("L1_CadErstellerNamen").Value
                    .CadErstellDatum = L1.Rows(iz).Cells("L1_CadErstellDatum").Value
                    .CadWaermebehandlung = L1.Rows(iz).Cells("L1_CadWaermebehandlung").Value
                    .CadOberflaeche = L1.Rows(iz).Cells("L1_CadOberflaeche").Value
                    .CadMassstab = L1.Rows(iz).Cells("L1_CadMassstab").Value
                    .CadWerkstoff = L1.Rows(iz).Cells("L1_CadWerkstoff").Value
                    .CadGewicht = L1.Rows(iz).Cells("L1_CadGewicht").Value
                    .Bemerkung = L1.Rows(iz).Cells("L1_Bemerkung").Value

                End With

                PB.Value += 1
                ' Thirteen fields joined by twelve TZ separators plus four trailing ones give
                ' seventeen fields per line, the last four empty. The reader uses fields 1 to 12
                ' and ignores field 0.
                sr.WriteLine(Datensatz.Index + TZ + Datensatz.DateiNamen + TZ + Datensatz.CadBezeichnung1 + TZ + Datensatz.CadBezeichnung2 + TZ + Datensatz.CadZeichnungsNamen + TZ + Datensatz.CadErstellerNamen + TZ + Datensatz.CadErstellDatum + TZ + Datensatz.CadWaermebehandlung + TZ + Datensatz.CadOberflaeche + TZ + Datensatz.CadMassstab + TZ + Datensatz.CadWerkstoff + TZ + Datensatz.CadGewicht + TZ + Datensatz.Bemerkung + TZ + TZ + TZ + TZ)
            Next

        Catch ex As Exception
            ' The error is only shown; execution continues so the writer is closed and the lock
            ' removed.
            MsgBox(ex.Message)
        End Try

        Try
            ' If opening the writer failed, sr is still Nothing, and the resulting exception is
            ' swallowed here.
            sr.Close()
        Catch ex As Exception

        End Try

        ' Removing the lock also waits through Anhalten(1) and sets DBL_Event_Ausführen back to
        ' True.
        DBF_Datei(False)
        PB.Visible = False

    End Sub


    ''' <summary>
    ''' Loads the list file into L1, building it first from the folder's drawings if it does not yet
    ''' exist.
    ''' </summary>
    Sub DB_DateiInListeAnzeigen()
        Dim io As Short  ' Zeilen Index der Liste
        Dim Pfad As String
        Dim tp As FileIO.TextFieldParser = Nothing
        Dim csv() As String

        DB_DateiVonVerzeichnisErstellen()

        ' aktuall is held False while rows are loaded and restored to its earlier value at the
        ' end, on both branches.
        Dim db_aktuall As Boolean = aktuall

        aktuall = False

        Pfad = L0_GewähltesProjektVerzeichnis()

        If File.Exists(Pfad + DatenBankNamen) Then
            Try

                tp = My.Computer.FileSystem.OpenTextFieldParser(Pfad + DatenBankNamen)
                tp.TextFieldType = FileIO.FieldType.Delimited
                tp.Delimiters = {TZ}

                ' The first ReadFields call consumes the header; its third field is the record
                ' count used as the progress bar maximum.
                csv = tp.ReadFields
                PB.Value = 0
                PB.Visible = True
                PB.Maximum = CInt(csv(2))

                L1.Rows.Clear()
                L1.ClearSelection()
                ' Column auto-sizing is off during the bulk add and is switched to AllCells only
                ' after sorting.
                L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

                While tp.EndOfData = False

                    csv = tp.ReadFields()
                    PB.Value += 1

                    io = L1.Rows.Add
                    ' L1_Index receives the new row's position, not the stored index in csv(0).
                    L1.Rows(io).Cells("L1_Index").Value = io
                    ' Fields 1 to 12 map to the columns in the same order the writers use. A line
                    ' with fewer than thirteen fields throws and ends loading through the Catch
                    ' below.
                    L1.Rows(io).Cells("L1_DateiNamen").Value = csv(1)
                    L1.Rows(io).Cells("L1_CadBezeichnung1").Value = csv(2)
                    L1.Rows(io).Cells("L1_CadBezeichnung2").Value = csv(3)
                    L1.Rows(io).Cells("L1_CadZeichnungsNamen").Value = csv(4)
                    L1.Rows(io).Cells("L1_CadErstellerNamen").Value = csv(5)
                    L1.Rows(io).Cells("L1_CadErstellDatum").Value = csv(6)
                    L1.Rows(io).Cells("L1_CadWaermebehandlung").Value = csv(7)
                    L1.Rows(io).Cells("L1_CadOberflaeche").Value = csv(8)
                    L1.Rows(io).Cells("L1_CadMassstab").Value = csv(9)
                    L1.Rows(io).Cells("L1_CadWerkstoff").Value = csv(10)
                    L1.Rows(io).Cells("L1_CadGewicht").Value = csv(11)
                    L1.Rows(io).Cells("L1_Bemerkung").Value = csv(12)
                End While

                tp.Close()

                ' The sort column name and direction are read from the registry; the direction
                ' value is converted to ListSortDirection.
                Dim st As DataGridViewColumn = L1.Columns.Item(Reg.Lesen(Key, "L1_Sort_ColumnNamen"))
                Dim so As System.ComponentModel.ListSortDirection = Reg.Lesen(Key, "L1_Sort")

                L1.Sort(st, so)

                L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

                Try
                    ' A failure while updating the row count display is ignored.
                    L1_AnzahlAnzeigeAK(L1.RowCount)
                Catch

                End Try

            Catch ex As Exception
                ' The raw message is shown first, then a second box with guidance, the file path
                ' and the message again.
                MsgBox(ex.Message)
                Try
                    ' tp may already be closed or still Nothing; any error from closing is
                    ' ignored.
                    tp.Close()
                Catch

                End Try
                MsgBox("Ein Fehler ist in der Datenbankdatei ist aufgetreten." + vbNewLine + vbNewLine +
                       "Klicken Sie auf 'A' im Erweiteren Fenster der Projektverwaltung und löschen die SWL-Dateien oder " + vbNewLine +
                       "wenn es öfters vorkommt  ohne ersichtlichen Fehler, starten Sie den Computer neu!" + vbNewLine + Pfad + DatenBankNamen + vbNewLine + vbNewLine + ex.Message, MsgBoxStyle.Exclamation, Me.Text)
            End Try
            Try
                PB.Visible = False
            Catch

            End Try

            ' The grid is shown after a load attempt, including one that failed partway.
            L1Meldung.Visible = False
            L1.Visible = True

        Else
            ' Reached only if the list file still does not exist after the build step.
            L1.Rows.Clear()

            L1.Visible = False
            L1Meldung.Text = "Keine Zeichnungen im Projekte gefunden"
            L1Meldung.Visible = True
        End If

        aktuall = db_aktuall

    End Sub

    ''' <summary>
    ''' Builds the list file only when it is absent; an existing file, even an outdated one, is left
    ''' untouched. Drawing properties and previews are read only when the registry value moCad is 2.
    ''' Otherwise each record holds just its index and file name.
    ''' </summary>
    Sub DB_DateiVonVerzeichnisErstellen()
        Dim iz, iy As Short
        Dim berir As Boolean
        Dim Verzeichnis As String
        Dim Pfad_Datei As String
        Dim sr As StreamWriter
        Dim CustomProperty As Object
        Dim geöffnet As Short
        Dim open As Boolean
        Dim abf As Boolean

        Verzeichnis = L0_GewähltesProjektVerzeichnis()

        berir = Not File.Exists(Verzeichnis + DatenBankNamen)

        If berir Then


            DBF_Datei(True)

            Dim files As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles(Verzeichnis, FileIO.SearchOption.SearchTopLevelOnly, "*.dwg")

            If files.Count > 0 Then

                ' Append mode is used, but the file was just found missing, so it starts empty.
                sr = My.Computer.FileSystem.OpenTextFileWriter(Verzeichnis & DatenBankNamen, True)
                PB.Value = 0
                ' The maximum and the header count are files.Count + 1. For example, five drawings
                ' give a header count of 6 followed by five data lines.
                PB.Maximum = files.Count + 1
                sr.WriteLine(DateienKopf(0) + TZ + DateienKopf(1) + TZ + PB.Maximum.ToString)
                PB.Visible = True

                For iz = 0 To files.Count - 1

                    Dim f As New FileInfo(files.Item(iz).ToString)
                    Dim Datensatz As New DB

                    With Datensatz

                        .Index = CStr(iz)
                        ' Every occurrence of the extension text is removed from the name, so
                        ' "teil.dwg" becomes "teil".
                        .DateiNamen = f.Name.Replace(f.Extension, "")

                        If Reg.Lesen(Key, "moCad") = 2 Then

                            ' A result of 0 from ObjektSuchen causes the CAD application to be
                            ' started before the file state is checked.
                            If CAD.ObjektSuchen = 0 Then
                                CAD.Starten()
                            End If

                            ' Result 1 leads to the drawing being opened here and then treated
                            ' like result 3, already open. open records that this loop opened it,
                            ' so it is closed after the export. Any other result skips both the
                            ' property read and the WMF export.
                            geöffnet = Fu.IstDateiGeöffnet(f.FullName)
                            open = False

                            If geöffnet = 1 Then
                                If CAD.ObjektSuchen > 0 Then
                                    CAD.DocOpen(f.FullName)
                                    open = True
                                    geöffnet = 3
                                Else
                                    open = False
                                End If
                            End If

                            If geöffnet = 3 Then 'bereits offen
                                ' Looks for the drawing by full path, activates it, and reads its
                                ' SummaryInfo.
                                For iy = 0 To BCadObj.Documents.Count - 1

                                    If BCadObj.Documents.Item(iy).FullName = f.FullName Then

                                        BCadObj.Documents.Item(iy).Activate()

                                        Try
                                            ' If SummaryInfo cannot be read, CustomProperty is
                                            ' Nothing. Every lookup below then throws, and its
                                            ' field stays "".
                                            CustomProperty = BCadObj.ActiveDocument.SummaryInfo
                                        Catch ex As Exception
                                            CustomProperty = Nothing
                                        End Try

                                        Try
                                            ' Each field is set to "" before its lookup, so a
                                            ' missing key or a failed call leaves an empty string.
                                            ' GetCustomByKey fills the field through its second
                                            ' argument.
                                            .CadBezeichnung1 = ""
                                            CustomProperty.GetCustomByKey("ZK_BN1", .CadBezeichnung1)
                                        Catch

                                        End Try

                                        Try
                                            .CadBezeichnung2 = ""
                                            CustomProperty.GetCustomByKey("ZK_BN2", .CadBezeichnung2)
                                        Catch

                                        End Try

                                        Try
                                            .CadZeichnungsNamen = ""
                                            CustomProperty.GetCustomByKey("ZK_ZN", .CadZeichnungsNamen)
                                        Catch

                                        End Try

                                        Try
                                            .CadErstellerNamen = ""
                                            CustomProperty.GetCustomByKey("ZK_BN", .CadErstellerNamen)
                                        Catch

                                        End Try

                                        Try
                                            .CadErstellDatum = ""
                                            CustomProperty.GetCustomByKey("ZK_BD", .CadErstellDatum)
                                        Catch

                                        End Try

                                        Try
                                            .CadWaermebehandlung = ""
                                            CustomProperty.GetCustomByKey("ZK_WB", .CadWaermebehandlung)
                                        Catch

                                        End Try

                                        Try
                                            .CadOberflaeche = ""
                                            CustomProperty.GetCustomByKey("ZK_OF", .CadOberflaeche)
                                        Catch

                                        End Try

                                        Try
                                            .CadMassstab = ""
                                            CustomProperty.GetCustomByKey("ZK_MA", .CadMassstab)
                                        Catch

                                        End Try

                                        Try
                                            .CadWerkstoff = ""
                                            CustomProperty.GetCustomByKey("ZK_WS", .CadWerkstoff)
                                        Catch

                                        End Try

                                        Try
                                            .CadGewicht = ""
                                            CustomProperty.GetCustomByKey("ZK_RG", .CadGewicht)
                                        Catch

                                        End Try

                                        Try
                                            .Bemerkung = ""
                                            CustomProperty.GetCustomByKey("ZK_BE", .Bemerkung)
                                        Catch

                                        End Try


                                        Exit For
                                    End If

                                Next

                                ' The whole path is upper-cased before the extension is swapped,
                                ' so "C:\Proj\teil.dwg" gives "C:\PROJ\TEIL.WMF".
                                Pfad_Datei = f.FullName.ToUpper.Replace(".DWG", ".WMF")

                                ' With 1 no preview is made, with 2 one is made only if none
                                ' exists, and with 3 one is always made. Any other value keeps abf
                                ' from the previous drawing, which is False before the first.
                                Select Case CInt(Reg.Lesen(Key, "moBild"))

                                    Case 1 'nie
                                        abf = False

                                    Case 2 'abfragen

                                        If File.Exists(Pfad_Datei) = True Then
                                            abf = False
                                        Else
                                            abf = True
                                        End If

                                    Case 3 'immer
                                        abf = True

                                End Select

                                ' An existing preview is deleted first. The drawing is then
                                ' switched to model space with 2D shading, zoomed to its extents
                                ' and exported to WMF between ZurückAnfang and ZurückEnde, after
                                ' which an _U command is sent.
                                If abf = True Then
                                    If File.Exists(Pfad_Datei) Then

                                        File.Delete(Pfad_Datei)
                                    End If
                                    CAD.ZurückAnfang()

                                    CAD.ParameterSet("WMFBKGND", 1)
                                    CAD.ParameterSet("CTAB", "Model")

                                    ' Chr(34) puts the command names and the path in double
                                    ' quotes, so the string sent is a LISP (command ...) call.
                                    ' The path goes into a LISP string literal, so backslashes
                                    ' become forward slashes.
                                    Dim comand As String = "(command " + Chr(34) + "_shademode" + Chr(34) + " " + Chr(34) + "_2D" + Chr(34) + ") "
                                    CAD.CommandSend(comand, False, False)

                                    CAD.ZoomGrenzen()

                                    comand = "(command " + Chr(34) + "_wmfout" + Chr(34) + " " + Chr(34) + Pfad_Datei.Replace("\", "/") + Chr(34) + ") "
                                    CAD.CommandSend(comand, True, False)

                                    CAD.ZurückEnde()

                                    comand = "(Command" + Chr(34) + "_U" + Chr(34) + ") "
                                    CAD.CommandSend(comand, False, False)

                                    ' Only drawings opened by this loop are closed; ones the user
                                    ' already had open stay open.
                                    If open = True Then CAD.DocClose(f.Name)

                                End If

                            End If

                        End If

                    End With

                    ' Same seventeen-field layout as the grid writer, so both kinds of file parse
                    ' the same way.
                    sr.WriteLine(Datensatz.Index + TZ + Datensatz.DateiNamen + TZ + Datensatz.CadBezeichnung1 + TZ + Datensatz.CadBezeichnung2 + TZ + Datensatz.CadZeichnungsNamen + TZ + Datensatz.CadErstellerNamen + TZ + Datensatz.CadErstellDatum + TZ + Datensatz.CadWaermebehandlung + TZ + Datensatz.CadOberflaeche + TZ + Datensatz.CadMassstab + TZ + Datensatz.CadWerkstoff + TZ + Datensatz.CadGewicht + TZ + Datensatz.Bemerkung + TZ + TZ + TZ + TZ)
                    PB.Value += 1
                Next

                sr.Close()
                PB.Visible = False

            Else
                ' With no drawings, a header with count 0 is written and no data lines follow.
                sr = My.Computer.FileSystem.OpenTextFileWriter(Verzeichnis & DatenBankNamen, True)
                sr.WriteLine(DateienKopf(0) + TZ + DateienKopf(1) + TZ + "0")
                sr.Close()

            End If
            DBF_Datei(False)

        End If
    End Sub

    ''' <summary>
    ''' With True, the method creates the lock file and clears DBL_Event_Ausführen, but only if the
    ''' file is absent. With False, it deletes the file, waits through Anhalten(1) and sets the flag
    ''' again, but only if the file exists. The lock is not counted, so one unlock removes it
    ''' whatever other callers did. A failed delete is swallowed and leaves the flag False.
    ''' </summary>
    Sub DBF_Datei(ByVal sperren As Boolean)
        Dim Verzeichnis As String = L0_GewähltesProjektVerzeichnis()

        If sperren Then
            If Not File.Exists(Verzeichnis + DatenBankSperrDatei) Then
                DBL_Event_Ausführen = False

                File.WriteAllText(Verzeichnis + DatenBankSperrDatei, "DBF SPERRDATEI")

            End If

        Else

            Try
                If File.Exists(Verzeichnis + DatenBankSperrDatei) Then
                    File.Delete(Verzeichnis + DatenBankSperrDatei)

                    Anhalten(1)

                    DBL_Event_Ausführen = True

                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Reports whether the lock file exists in the currently selected project folder.
    ''' </summary>
    Private Function DBF_SperrDateiVorhabden() As Boolean
        Dim Verzeichnis As String = L0_GewähltesProjektVerzeichnis()
        If File.Exists(Verzeichnis + DatenBankSperrDatei) Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

End Class
