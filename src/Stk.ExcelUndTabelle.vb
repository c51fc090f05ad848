' Exports the visible columns of the StkListe grid into a new Excel workbook or into the BricsCAD
' drawing as a paper-space table. Both routines walk every grid column but keep a separate counter
' that advances only for visible ones, so hidden columns leave no gaps in the target. In the Excel
' export, errors on single cells, the sheet name and the save are swallowed, and in the drawing
' export any exception simply ends the routine. Mouse movement over several controls brings the
' form forward through Fu.FormVordergrund.
Partial Public Class Stk
    Inherits System.Windows.Forms.Form

#Region "EXCEL"
    Private Sub ExcelErstellen()
        Dim i As Int16
        Dim j As Int16
        Dim k As Int16
        Dim exapp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.ApplicationClass()
        Dim T As String = Reg.Lesen("Pfad", "Stücklisten") & U_ZN.Text.ToString

        If exapp Is Nothing Then
            MsgBox(Sp.Alle(65), MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, Me.Text)
            Exit Sub
        Else
            Dim excelworkbook As Object
            With exapp
                .WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlNormal
                ' With only one sheet per new workbook, Worksheets(1) below is the sheet that
                ' receives all data.
                .SheetsInNewWorkbook = 1
                excelworkbook = .Workbooks.Add
                .Worksheets(1).Select()
                Try
                    ' If Excel rejects the text as a sheet name, the sheet keeps its default name.
                    .Worksheets(1).Name = U_B1.Text
                Catch excep As Exception
                End Try


                ' k is the target column: with grid columns 0 and 2 visible and 1 hidden, they
                ' land in Excel columns 1 and 2.
                k = 0
                For j = 0 To StkListe.ColumnCount - 1
                    If StkListe.Columns(j).Visible = True Then
                        Try
                            .ActiveWorkbook.ActiveSheet.Cells(1, k + 1) = StkListe.Columns(j).HeaderText.ToString
                            ' Grid widths are divided by 5, so a 100-pixel column gets Excel width
                            ' 20.
                            .ActiveWorkbook.ActiveSheet.Columns(k + 1).ColumnWidth = StkListe.Columns(j).Width / 5
                        Catch excep As Exception
                        End Try
                        k = k + 1
                    End If
                Next
                k = 0
                For j = 0 To StkListe.ColumnCount - 1
                    If StkListe.Columns(j).Visible = True Then
                        For i = 0 To StkListe.RowCount - 1
                            Try
                                ' Data starts in row 2 under the headers; an empty cell whose
                                ' Value is Nothing throws on ToString, is caught, and stays blank.
                                .ActiveWorkbook.ActiveSheet.Cells(i + 2, k + 1) = StkListe.Rows(i).Cells(j).Value.ToString
                            Catch excep As Exception
                            End Try
                        Next
                        k = k + 1
                    End If
                Next

                ' Excel is made visible before the save dialog so the user sees the filled sheet.
                .Visible = True


                ' GetSaveAsFilename returns the chosen path as a string, or the Boolean False on
                ' cancel, which is why the type is tested before saving.
                Dim Datei As Object = .GetSaveAsFilename(InitialFileName:=T,
                               FileFilter:="Excel Dateien (*.xlsx), *.xlsx")


                Try
                    ' The file is saved under the name chosen in the dialog, which starts at the
                    ' stored list path plus the drawing number. If the dialog is cancelled or
                    ' saving fails, the workbook stays open and unsaved.
                    If Not TypeOf Datei Is Boolean Then excelworkbook.SaveAs(Datei)
                Catch excep As Exception
                End Try


            End With
        End If
    End Sub
#End Region
#Region "ZEICHNUNG"

    Private Sub STKinZeichnungAlsTabelleSchreiben()

        Dim i, j As Int16
        ' Pos is a three-element point (indices 0 to 2) left at zero, so the table is inserted at
        ' the origin.
        Dim Pos(2) As Double
        ReDim Pos(2)
        Dim [Liste] As String
        Dim Tabelle As BricscadDb.AcadTable
        Const StyleName As String = "PM_STK_TABEL"
        Dim Zeilen As System.Int16
        Dim Spalten As System.Int16
        Dim Spalte As System.Int16
        Dim TextBlockLänge As Double
        Dim SpaltenBreite As Double

        Zeilen = StkListe.Rows.Count
        Spalten = 0
        ' The column width 4 and row height 10 only seed AddTable; column widths are replaced
        ' later from the grid.
        SpaltenBreite = 4

        ' Textblocklänge
        TextBlockLänge = 10
        [Liste] = ""

        Try

            ' Nothing is drawn unless CAD.Start reports success.
            If CAD.Start(False, True) = True Then


                ' Tabellenstyle
                Dim Style As BricscadDb.AcadDictionary = Definitionen.BCadObj.Application.ActiveDocument.Dictionaries.Item("ACAD_TABLESTYLE")
                ' Header and title rows are suppressed in this style, so table row 0 receives the
                ' first grid row.
                Dim TabellenStyle As BricscadDb.AcadTableStyle = Style.AddObject("PM_STK_TABEL", "AcDbTableStyle")


                ' Spalten
                TabellenStyle.HeaderSuppressed = True
                TabellenStyle.TitleSuppressed = True

                ' AddTable needs the count of visible columns, not all grid columns.
                For Spalte = 0 To StkListe.Columns.Count - 1
                    If StkListe.Columns(Spalte).Visible = True Then
                        Spalten = Spalten + 1
                    End If

                Next

                ' Position zur Tabelle
                Definitionen.BCadObj.ActiveDocument.PaperSpace.AddTable(Pos, Zeilen, Spalten, SpaltenBreite, TextBlockLänge)

                ' The new table is read back as the last entry of the paper space it was added to
                ' (CAD.Bereich is the active space, in model space not this one), so nothing may be
                ' added there between these steps.
                Tabelle = Definitionen.BCadObj.ActiveDocument.PaperSpace.Item(Definitionen.BCadObj.ActiveDocument.PaperSpace.Count - 1)
                Tabelle.StyleName = StyleName


                ' Tabellenbreite
                i = 0
                For j = 0 To StkListe.Columns.Count - 1
                    If StkListe.Columns(j).Visible = True Then
                        ' Grid pixel widths are used unscaled as drawing units.
                        Tabelle.SetColumnWidth(i, StkListe.Columns(j).Width)
                        i = i + 1
                    End If
                Next

                ' Liste schreiben 
                i = 0
                For j = 0 To StkListe.ColumnCount - 1
                    If StkListe.Columns(j).Visible = True Then
                        For row As Int16 = 0 To StkListe.RowCount - 1
                            ' Empty cells become an empty string so SetCellValue always gets text.
                            [Liste] = If(StkListe(j, row).Value Is Nothing, "", StkListe(j, row).Value.ToString)
                            Tabelle.SetCellValue(row, i, [Liste].ToString)
                        Next
                        i = i + 1
                    End If
                Next

            End If

        Catch ex As Exception
        End Try

    End Sub

#End Region
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Panel2.MouseMove, SC1.MouseMove, SchriftkopfPanel.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, ZeileListe.MouseMove, StkListe.MouseMove
        Call Fu.FormVordergrund(Me)
    End Sub
End Class
