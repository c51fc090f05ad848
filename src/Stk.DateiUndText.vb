' Exports and places the parts list held in the StkListe grid: it writes it as an RTF heading file
' plus a tab-separated data file, totals the weight of all rows in kilograms, and draws it into
' the CAD drawing as a table of lines and texts wrapped in a block. Every output walks the columns
' in display order and skips hidden ones, using each column's DisplayIndex and Visible flag. The
' drawing routine finds and deletes the most recent block whose name starts with ZENDERO_STK, then
' inserts the new block at that block's position and rotation. CDI_Schreiben and CDI_lesen keep
' the display order under Key, so the same column arrangement can be applied again.
Option Explicit On
Imports COMDLG32
Imports EXCEL = Microsoft.Office.Interop.Excel

Imports BricscadDb
Imports BricscadApp
Imports Bricscad.EditorInput
Imports Teigha.Core
Partial Public Class Stk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Section name under which Reg keeps this form's settings, such as the column order CDI and
    ''' the width factor SpSk.
    ''' </summary>
    Public Const Key As String = "STK"

    ''' <summary>
    ''' Writes two files. pt1 gets a complete RTF document with the title fields and the underlined
    ''' column headers. pt2 gets only the row data: one line per grid row, a tab after every cell,
    ''' and CRLF between lines but not after the last. Both files use Encoding.Default.
    ''' </summary>
    Private Sub StücklisteInDateiSchreiben(ByVal pt1 As String, ByVal pt2 As String)
        Dim i, k As Short
        Dim LookupNummer(StkListe.Columns.Count - 1) As Short
        Dim s As String

        ' Maps each display position to the grid column index shown there, or to -1 when that
        ' column is hidden; since DisplayIndex runs from 0 to Count-1, each slot is set exactly
        ' once.
        For i = 0 To StkListe.Columns.Count - 1
            If StkListe.Columns(i).Visible = True Then
                LookupNummer(StkListe.Columns(i).DisplayIndex) = StkListe.Columns(i).Index
            Else
                LookupNummer(StkListe.Columns(i).DisplayIndex) = -1
            End If
        Next
        s = "{\rtf1\ansi\ansicpg1252\deff0\deflang1031\deflangfe1031{\fonttbl{\f0\fswiss\fcharset0 Times New Roman;}}"
        s += "\viewkind4\uc1\pard\f0\fs20"

        ' SpL becomes the longest label length in characters, and the first tab stop is placed at
        ' 110 per character so all values line up after the longest label, e.g. a 12-character
        ' label gives \tx1320.
        Dim SpL = U_ZNT.Text.Length
        SpL = Math.Max(SpL, U_B1T.Text.Length)
        SpL = Math.Max(SpL, U_B2T.Text.Length)
        SpL = Math.Max(SpL, U_NT.Text.Length)
        SpL = Math.Max(SpL, U_DT.Text.Length)
        s += "\par\qr ***Seite***\par\pard "
        s += "\pard\tx" & Fix(SpL * 110).ToString
        s += U_ZNT.Text + ": \tab\b " + U_ZN.Text + "\b0\par "

        s += U_B1T.Text + ": \tab\b " + U_B1.Text + "\b0\par "
        s += U_B2T.Text + ": \tab\b " + U_B2.Text + "\b0\par "
        s += U_NT.Text + ": \tab\b " + U_N.Text + "\b0\par "
        s += U_DT.Text + ": \tab\b " + U_D.Text + "\b0\par "

        s += "\par\pard "
        ' Tab stops are cumulative: each visible column adds its width times 18, so widths 50 and
        ' 80 give \tx900 and \tx2340, matching the headers written next in display order.
        SpL = 0
        For i = 0 To LookupNummer.Length - 1
            If LookupNummer(i) <> -1 Then
                SpL += StkListe.Columns(LookupNummer(i)).Width * 18
                s += "\tx" + SpL.ToString
            End If
        Next
        s += "\ul\b"
        For i = 0 To LookupNummer.Length - 1
            If LookupNummer(i) <> -1 Then
                s += " " + StkListe.Columns(LookupNummer(i)).HeaderText.ToString + "\tab"
            End If
        Next

        s += "\ulnone\b0\par\par"
        ' The closing brace ends the RTF group, so pt1 holds only the headings while the rows go
        ' to pt2.
        s += "}"
        IO.File.WriteAllText(pt1, s, System.Text.Encoding.Default)

        s = ""
        For k = 0 To StkListe.Rows.Count - 1
            For i = 0 To LookupNummer.Length - 1
                ' Convert.ToString turns a null cell into an empty string, so empty cells still
                ' write their tab and later columns stay aligned.
                If LookupNummer(i) <> -1 Then s += Convert.ToString(StkListe.Item(LookupNummer(i), k).Value) + vbTab
            Next
            If StkListe.Rows.Count - 1 <> k Then s += vbCrLf
        Next
        IO.File.WriteAllText(pt2, s, System.Text.Encoding.Default)
    End Sub

    ''' <summary>
    ''' Totals Stückzahl times Gewicht over all rows, converting each row's unit to kilograms, and
    ''' shows the sum in U_RG; e.g. 4 pieces at 250 G add 4 × 250 × 0.001 = 1 Kg.
    ''' </summary>
    Private Sub SummiereGewicht()
        Dim j As Short
        Dim Gesamt = 0.0 'In Kg
        Dim r, m, F_t As Double
        Dim einheit As String
        With StkListe
            For j = 0 To .Rows.Count - 1
                r = .Rows(j).Cells("Stückzahl").Value 'Menge
                m = .Rows(j).Cells("Gewicht").Value 'Gewicht pro Stück
                einheit = .Rows(j).Cells("GewichtsEinheit").Value
                ' Rows with zero weight are skipped before their unit is looked at.
                If m <> 0 Then
                    Select Case einheit.ToUpper
                        Case "MG"
                            F_t = 0.000001
                        Case "G"
                            F_t = 0.001
                        Case "KG"
                            F_t = 1.0
                        Case "T"
                            F_t = 1000.0
                        ' An unknown unit is counted as kilograms after a message, shown once for
                        ' every such row.
                        Case Else
                            F_t = 1.0
                            MsgBox("Fehler Einheit nicht bekannt. Wird Kg angenommen")
                    End Select
                    Gesamt += (m * r) * F_t
                End If
            Next
            U_RG.Text = Gesamt.ToString + " Kg"
        End With

    End Sub

    ''' <summary>
    ''' Clears mnuTsFehler when CAD.ObjektSuchen returns 2 and otherwise shows entry 33 of Sp.Alle
    ''' there.
    ''' </summary>
    Private Sub mnuTsCADaktive()
        If CAD.ObjektSuchen = 2 Then
            mnuTsFehler.Text = ""
        Else
            mnuTsFehler.Text = Sp.Alle(33)
        End If
    End Sub
    ''' <summary>
    ''' Reports whether the style name is exactly BallonStyle; with no As clause the Boolean is
    ''' returned as Object.
    ''' </summary>
    Private Function If3dPos(ByVal AktuellerTextStyleName As String)
        Try
            If AktuellerTextStyleName = "BallonStyle" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Draws the visible grid as a table, gathers the new entities into a block named ZENDERO_STK_
    ''' plus the current UTC tick count, and inserts it either in place of the last such block or at
    ''' a point the user picks. The form is hidden while drawing, and the CAD state saved at the
    ''' start is restored at the end.
    ''' </summary>
    Private Sub STKinZeichnungAlsTextSchreiben()
        Dim EndElement, StartElement As Integer
        Dim BlockName As String
        Dim objBlock As Object
        Dim BlocksPoint(,) As Double
        Dim BlocksLayoutWinkel As Double
        Dim Spalten, s As Short
        Dim i As Integer
        Dim TextstrinF, TextstrinF_1, zl As Single, zH, zV As Single
        Dim spBr As Single
        Dim Zeilen As Short
        Dim objZeile As Object
        Dim objBereich As Object
        Dim GefundenerBlock As Boolean
        Dim objSpalte(,) As Object
        Dim EinzugV As Single
        Dim InsertSkal As Double
        Dim Spalte As Short


        Dim V(,) As Single

        ' Nothing is changed if the CAD connection cannot be started.
        If CAD.Start(False, True) = False Then Exit Sub

        ReDim BlocksPoint(0, 2)
        BlocksLayoutWinkel = 0
        ' Text height 3.5 plus a margin of 2 above and below gives each table row a height of 7.5;
        ' SpSk scales grid widths into drawing units.
        TextstrinF = 3.5

        EinzugV = 2
        spBr = Reg.Lesen(Key, "SpSk")

        Zeilen = StkListe.Rows.Count
        Spalte = 0
        Fu.FensterEinAus(Me, False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()

        objZeile = Nothing
        objBereich = CAD.Bereich
        GefundenerBlock = False
        EndElement = CAD.LetztesElement
        ' Walks backwards from the newest entity so the most recently added ZENDERO_STK block is
        ' taken; its insertion point and rotation are kept for the new block before it is deleted.
        For i = EndElement - 1 To 0 Step -1
            objZeile = objBereich.Item(i)
            If objZeile.ObjectName = "AcDbBlockReference" Then
                ' Entities whose Name cannot be read are passed over by the empty Catch.
                Try
                    If objZeile.Name.ToString.StartsWith("ZENDERO_STK") Then
                        BlocksPoint(0, 0) = objZeile.InsertionPoint(0)
                        BlocksPoint(0, 1) = objZeile.InsertionPoint(1)
                        BlocksPoint(0, 2) = objZeile.InsertionPoint(2)
                        BlocksLayoutWinkel = objZeile.Rotation
                        objZeile.Delete()
                        GefundenerBlock = True
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            End If
        Next

        ' Read after the deletion, so everything from here to EndElement is exactly what this
        ' routine draws.
        StartElement = CAD.LetztesElement

        ReDim objSpalte(StkListe.Columns.Count - 1, 2)
        'Spaltenreihenfolge eintragen
        For Spalten = 0 To StkListe.Columns.Count - 1
            ' objSpalte is indexed by display position: slot 0 holds the grid column index or -1
            ' when hidden, slot 1 the scaled width, and slot 2 is 1 for right-aligned columns;
            ' Spalte counts the visible columns.
            s = StkListe.Columns(Spalten).DisplayIndex
            If StkListe.Columns(Spalten).Visible Then
                objSpalte(s, 0) = StkListe.Columns(Spalten).Index    'Spaltennummer
                objSpalte(s, 1) = StkListe.Columns(Spalten).Width * spBr    'Spaltenbreite
                If StkListe.Columns(Spalten).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then
                    objSpalte(s, 2) = 1     'Zahlenwert also rechtsbündig
                Else
                    objSpalte(s, 2) = 0
                End If
                Spalte += 1
            Else
                objSpalte(s, 0) = -1  'Wert nicht sichtbar
            End If
        Next
        ' V holds the table corner points, Spalte+1 per horizontal line for Zeilen+2 lines
        ' (header, one per row, bottom edge). For example, widths 20 and 30 with one data row give
        ' nine points, X 0, 20, 50 at Y 0, 7.5 and 15, and zH = 50.
        ReDim V((Spalte + 1) * (Zeilen + 2) - 1, 3)
        'V nullen
        i = 0
        ' zv is not assigned before this loop, so it starts at 0; each pass fills one horizontal
        ' line of points and then raises Y by the row height.
        Do While i < V.Length / 4 - 1
            zl = 0
            V(i, 0) = zl
            V(i, 1) = zv
            i += 1
            'Textspalten
            For Spalten = 0 To CInt(objSpalte.Length / 3 - 1)
                If objSpalte(Spalten, 0) <> -1 Then
                    zl += objSpalte(Spalten, 1)
                    V(i, 0) = zl
                    V(i, 1) = zv
                    i += 1
                End If
            Next Spalten
            zv += (TextstrinF + EinzugV + EinzugV)
        Loop
        zH = zl
        Layer.NummerSeiteSetzen(12, "PN", False)
        '**************************************************************
        'Kopf
        For Spalten = 0 To Spalte
            ' Each vertical line joins point Spalten of the first line of points with the same
            ' position in the last one, (Zeilen+1)*(Spalte+1) points further on.
            CAD.AddLine(V, Spalten, Spalten + (Zeilen + 1) * (Spalte + 1), 0, 0)
        Next
        'Linien quer
        For i = 0 To Zeilen + 1
            ' Each horizontal line runs from the first to the last point of its line of points.
            CAD.AddLine(V, i * (Spalte + 1), i * (Spalte + 1) + Spalte, 0, 0)
        Next
        InsertSkal = Fu.MassstabSkalierungAsDouble(0)

        ' With the user width option, the scale makes the table width zH equal the entered value,
        ' with the drawing scale multiplied in only in model space. The text height Value/zH*3.5
        ' then picks layer 10 to 15, e.g. 200 over a width of 100 gives 7 and layer 14.
        If O_StkBreiteSkalierenEin.Checked = True Then  'BenutzerSkalierung
            If CAD.ParameterGet("CTAB").ToString.ToUpper = "MODEL" Then
                InsertSkal = (O_StkBreiteSkalieren.Value / zH) * InsertSkal
            Else
                InsertSkal = (O_StkBreiteSkalieren.Value / zH)
            End If
            Select Case O_StkBreiteSkalieren.Value / zH * 3.5
                Case Is >= 10
                    Layer.Setzen(15)
                Case Is >= 7
                    Layer.Setzen(14)
                Case Is >= 5
                    Layer.Setzen(13)
                Case Is >= 3.5
                    Layer.Setzen(12)
                Case Is >= 2.5
                    Layer.Setzen(11)
                Case Is < 2.5
                    Layer.Setzen(10)
            End Select
        End If
        '**************************************************************
        TextstrinF_1 = 0
        ' TextstrinF_1 is the index of the current point in V. Right-aligned texts sit at the
        ' column's right corner moved 2 left and 2 up, and that point is moved back afterwards;
        ' left-aligned texts use the left corner moved 2 right and 2 up. The lines are already
        ' drawn, so these shifts only place text.
        For Spalten = 0 To StkListe.Columns.Count - 1
            If objSpalte(Spalten, 0) <> -1 Then
                If objSpalte(Spalten, 2) = 1 Then
                    V(TextstrinF_1 + 1, 0) -= EinzugV  'Textposition für Praeposition
                    V(TextstrinF_1 + 1, 1) += EinzugV
                    CAD.AddText(V, TextstrinF_1 + 1, StkListe.Columns.Item(objSpalte(Spalten, 0)).HeaderText.ToString, TextstrinF, "R")     'VorlaufText rechtsbündig
                    V(TextstrinF_1 + 1, 0) += EinzugV  'Textposition für Zahlenwerte
                    V(TextstrinF_1 + 1, 1) -= EinzugV
                Else
                    V(TextstrinF_1, 0) += EinzugV  'Textposition für Praeposition
                    V(TextstrinF_1, 1) += EinzugV
                    CAD.AddText(V, TextstrinF_1, StkListe.Columns.Item(objSpalte(Spalten, 0)).HeaderText.ToString, TextstrinF, "L") 'VorlaufText linksbündig
                End If
                TextstrinF_1 += 1
            End If
        Next
        ' Skips the last point of the line, which closes the row and starts no column; the same
        ' step follows each data row.
        TextstrinF_1 += 1
        '**************************************************************
        For i = 0 To StkListe.Rows.Count - 1
            For Spalten = 0 To StkListe.Columns.Count - 1
                If objSpalte(Spalten, 0) <> -1 Then
                    If objSpalte(Spalten, 2) = 1 Then
                        V(TextstrinF_1 + 1, 0) -= EinzugV  'Textposition für Praeposition
                        V(TextstrinF_1 + 1, 1) += EinzugV
                        ' A right-aligned cell whose value compares equal to Nothing is drawn as
                        ' xxx.
                        If StkListe.Item(objSpalte(Spalten, 0), i).Value = Nothing Then
                            CAD.AddText(V, TextstrinF_1 + 1, "xxx", TextstrinF, "R")     'Zahlenwert rechtsbündig leer
                        Else
                            CAD.AddText(V, TextstrinF_1 + 1, StkListe.Item(objSpalte(Spalten, 0), i).Value.ToString, TextstrinF, "R")     'Zahlenwert rechtsbündig
                        End If
                        V(TextstrinF_1 + 1, 0) += EinzugV  'Textposition für Zahlenwerte
                        V(TextstrinF_1 + 1, 1) -= EinzugV
                    Else
                        V(TextstrinF_1, 0) += EinzugV  'Textposition für Praeposition
                        V(TextstrinF_1, 1) += EinzugV
                        CAD.AddText(V, TextstrinF_1, Convert.ToString(StkListe.Item(objSpalte(Spalten, 0), i).Value), TextstrinF, "L")
                    End If
                    TextstrinF_1 += 1
                End If
            Next
            TextstrinF_1 += 1
        Next
        EndElement = CAD.LetztesElement

        'Kopieren und Wblock
        CAD.CommandSend("(command""_UCS"" ""_V"") ", False, False)
        ' Both branches build the block from StartElement to EndElement and insert it at
        ' BlocksPoint. Only when no earlier block was found, so the insert lands at the origin,
        ' does an interactive move of the last entity follow, starting from 0,0,0 and pausing for
        ' the target point.
        If GefundenerBlock Then
            objBlock = CAD.AuswahlSatzErstellen(StartElement, EndElement)
            BlockName = "ZENDERO_STK_" + System.DateTime.UtcNow.Ticks.ToString
            objBlock = CAD.AddWBlock(objBlock, "", BlockName, Nothing)
            CAD.CommandSend("(command""_UCS"" ""_V"") ", False, False)
            CAD.AddInsert(BlockName, BlocksPoint, InsertSkal, InsertSkal, 1, BlocksLayoutWinkel)
        Else
            objBlock = CAD.AuswahlSatzErstellen(StartElement, EndElement)
            BlockName = "ZENDERO_STK_" + System.DateTime.UtcNow.Ticks.ToString
            objBlock = CAD.AddWBlock(objBlock, "", BlockName, Nothing)
            CAD.CommandSend("(command""_UCS"" ""_V"") ", False, False)
            CAD.AddInsert(BlockName, BlocksPoint, InsertSkal, InsertSkal, 1, BlocksLayoutWinkel)
            'Wird der Block erstellt, wird er verschoben
            CAD.CommandSend("(command""_move""(entlast)""""""0,0,0""PAUSE) ", False, False)
        End If

        ' The newest entity is taken as the inserted block, and its X scale divided by the drawing
        ' scale is written through OBVAZA_SkalierungSchreiben.
        objBlock = CAD.Bereich(CAD.LetztesElement - 1)
        CAD.OBVAZA_SkalierungSchreiben(objBlock, objBlock.XScaleFactor / Fu.MassstabSkalierungAsDouble(0))
        ' Restores the parameters and UCS saved before drawing, then shows the form again.
        CAD.AltParameterSetzen()
        CAD.BksSetzen()

        Fu.FensterEinAus(Me, True)
        Me.Visible = True
    End Sub
    ''' <summary>
    ''' Applies a stored display order: entry n of the |-separated CDI value becomes the
    ''' DisplayIndex of grid column n, in the format CDI_Schreiben writes.
    ''' </summary>
    Private Sub CDI_lesen()
        Dim SpindexA As Array
        Dim ColumnNummer As Short
        SpindexA = Reg.Lesen(Key, "CDI").split("|")
        For ColumnNummer = 0 To StkListe.ColumnCount - 1
            StkListe.Columns.Item(ColumnNummer).DisplayIndex = SpindexA(ColumnNummer)
        Next
    End Sub
    ''' <summary>
    ''' Stores each column's DisplayIndex in column index order joined by |, so columns 0, 1, 2
    ''' shown in the order 2, 0, 1 are saved as 1|2|0.
    ''' </summary>
    Private Sub CDI_Schreiben()
        Dim ColumnNummer As Short
        Dim SpeicherText As String = ""
        For ColumnNummer = 0 To StkListe.ColumnCount - 1
            If ColumnNummer = 0 Then
                SpeicherText = StkListe.Columns.Item(ColumnNummer).DisplayIndex.ToString
            Else
                SpeicherText += "|" + StkListe.Columns.Item(ColumnNummer).DisplayIndex.ToString
            End If
        Next
        Reg.Schreiben(Key, "CDI", SpeicherText)
    End Sub

End Class
