' Fills the StkListe grid from position records read out of CAD objects, writes edited grid rows
' back to those objects, and fills the header text boxes from SCHRATT block attributes. It also
' labels, shows or hides and aligns the grid columns from the PosDatenSteuerung settings, and
' lists the selected row as label/value pairs in ZeileListe. The grid row's Tag is the link
' between these steps: StkEinlesenDaten stores the source CAD object there, StkSchreiben reads it
' back to write the row, and ZeilenAnzeigeAK highlights it. The labels in ZeileListe are copied
' from the column headers, so they show whatever AnzeigeAK last set.
Imports Excel = Microsoft.Office.Interop.Excel


Partial Public Class Stk
    Inherits Form


    ''' <summary>
    ''' Reads one record with CAD.OBVAZA_PosNrLesen and adds one grid row for it. When the record
    ''' reports Fehler, no row is added and nothing else happens.
    ''' </summary>
    Private Sub StkEinlesenDaten(Datensatz As Object)

        Dim Pn As Definitionen.PosNrSatz
        Dim Volumeneinheit As Double
        Pn = CAD.OBVAZA_PosNrLesen(Datensatz)
        If Pn.Fehler = False Then

            ' Rows.Add returns the index of the new row. CShort turns it into an Int16, so an
            ' index above 32767 would throw here.
            Dim Zeilen_Index = CShort(StkListe.Rows.Add)

            ' The row colour depends on the text style of the record's object. If reading the
            ' style or calling If3dPos throws, the row is coloured red instead, and it is still
            ' filled below.
            Try
                If If3dPos(Pn.Objekt.TextStyleName) Then
                    StkListe.Rows(Zeilen_Index).DefaultCellStyle.BackColor = Color.Honeydew
                Else
                    StkListe.Rows(Zeilen_Index).DefaultCellStyle.BackColor = Color.SeaShell
                End If
            Catch ex As Exception
                StkListe.Rows(Zeilen_Index).DefaultCellStyle.BackColor = Color.Red
            End Try

            StkListe.Rows(Zeilen_Index).Cells("PositionsAnzeige").Value = Pn.PosAnzeige
            StkListe.Rows(Zeilen_Index).Cells("PositionsNr").Value = Pn.Positionsnummer
            StkListe.Rows(Zeilen_Index).Cells("ZeichnungsNr").Value = Pn.ZeichnungNr
            StkListe.Rows(Zeilen_Index).Cells("Bezeichnung1").Value = Pn.Bezeichnung1
            StkListe.Rows(Zeilen_Index).Cells("Bezeichnung2").Value = Pn.Bezeichnung2
            StkListe.Rows(Zeilen_Index).Cells("Stückzahl").Value = Pn.Stückzahl
            StkListe.Rows(Zeilen_Index).Cells("Länge").Value = Pn.Länge
            StkListe.Rows(Zeilen_Index).Cells("Breite").Value = Pn.Breite
            StkListe.Rows(Zeilen_Index).Cells("Höhe").Value = Pn.Höhe
            StkListe.Rows(Zeilen_Index).Cells("LängenEinheit").Value = Pn.LängenEinheit
            StkListe.Rows(Zeilen_Index).Cells("PreisStück").Value = Pn.PreisStück
            StkListe.Rows(Zeilen_Index).Cells("PreisStückEinheit").Value = Pn.PreisStückEinheit
            StkListe.Rows(Zeilen_Index).Cells("PreisLGF").Value = Pn.PreisLGF
            StkListe.Rows(Zeilen_Index).Cells("PreisLGFEinheit").Value = Pn.PreisLGFEinheit
            StkListe.Rows(Zeilen_Index).Cells("Bemerkung").Value = Pn.Bemerkung
            StkListe.Rows(Zeilen_Index).Cells("TeileNr").Value = Pn.TeileNr
            StkListe.Rows(Zeilen_Index).Cells("TeileMaß").Value = Pn.TeileMaß
            StkListe.Rows(Zeilen_Index).Cells("Texthöhe").Value = Pn.Texthöhe
            StkListe.Rows(Zeilen_Index).Cells("WahlPositionsText").Value = Pn.WahlPositionsText
            StkListe.Rows(Zeilen_Index).Cells("TextPosition").Value = Pn.TextPosition
            StkListe.Rows(Zeilen_Index).Cells("Symbol").Value = Pn.Symbol
            StkListe.Rows(Zeilen_Index).Cells("Trennzeichen").Value = Pn.Trennzeichen
            StkListe.Rows(Zeilen_Index).Cells("Umranden").Value = Pn.Umranden
            StkListe.Rows(Zeilen_Index).Cells("FarbeAnpassen").Value = Pn.FarbeAnpassen
            StkListe.Rows(Zeilen_Index).Cells("UmrandungsArt").Value = Pn.UmrandungsArt
            StkListe.Rows(Zeilen_Index).Cells("Volumen").Value = Pn.Volumen
            StkListe.Rows(Zeilen_Index).Cells("VolumenEinheit").Value = Pn.VolumenEinheit
            StkListe.Rows(Zeilen_Index).Cells("Dichte").Value = Pn.Dichte
            StkListe.Rows(Zeilen_Index).Cells("DichteEinheit").Value = Pn.DichteEinheit
            StkListe.Rows(Zeilen_Index).Cells("Material").Value = Pn.Material
            StkListe.Rows(Zeilen_Index).Cells("Objekthöhe").Value = Pn.Objekthöhe
            ' This Tag is what StkSchreiben later re-reads and writes to, and what ZeilenAnzeigeAK
            ' highlights, so every filled row carries its source object.
            StkListe.Rows(Zeilen_Index).Tag = Datensatz

            ' With the unit "kg/dm³", Pn.Gewicht is treated as a per-dm³ value and multiplied by
            ' the volume converted to dm³. For example, Gewicht 7.85 with Volumen 2000 in "cm³"
            ' gives 7.85 * 2000 * 0.001 = 15.7, shown with three decimals in the current culture's
            ' number format, and the unit cell says "kg".
            If Pn.GewichtsEinheit = "kg/dm³" Then

                ' The unit is lower-cased before matching. A unit that matches no case leaves
                ' Volumeneinheit at its Double default of 0, so the shown weight becomes 0.
                Select Case Pn.VolumenEinheit.ToLower

                    Case "mm³"
                        Volumeneinheit = 0.000001
                    Case "cm³"
                        Volumeneinheit = 0.001
                    Case "dm³"
                        Volumeneinheit = 1
                    Case "m³"
                        Volumeneinheit = 1000
                End Select

                StkListe.Rows(Zeilen_Index).Cells("Gewicht").Value = String.Format("{0:N3}", Pn.Gewicht * Pn.Volumen * Volumeneinheit)
                StkListe.Rows(Zeilen_Index).Cells("GewichtsEinheit").Value = "kg"
            Else
                ' For any other unit, the stored weight and unit are shown unchanged, with no
                ' calculation.
                StkListe.Rows(Zeilen_Index).Cells("Gewicht").Value = Pn.Gewicht
                StkListe.Rows(Zeilen_Index).Cells("GewichtsEinheit").Value = Pn.GewichtsEinheit
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes the grid row at rowIndex back into its CAD object. It proceeds only when
    ''' CAD.ObjektSuchen returns DialogResult.Cancel.
    ''' </summary>
    Private Sub StkSchreiben(rowIndex As Int16)

        'Bereich markieren
        If CAD.ObjektSuchen() = DialogResult.Cancel Then
            Try
                With StkListe.Rows(rowIndex)
                    ' The object must be in TI before the read below, because OBVAZA_PosNrLesen is
                    ' given TI.Objekt.
                    TI.Objekt = StkListe.Rows(rowIndex).Tag
                End With
                With TI
                    ' Re-reading the record first means fields the grid does not edit (length,
                    ' price and volume units, TeileNr, Symbol, border settings and others) keep
                    ' the values already stored on the object. Only the cells read below replace
                    ' values.
                    TI = CAD.OBVAZA_PosNrLesen(.Objekt)

                    .Positionsnummer = Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("PositionsNr").Value)
                    .ZeichnungNr = Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("ZeichnungsNr").Value)
                    .Bezeichnung1 = Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Bezeichnung1").Value)
                    .Bezeichnung2 = Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Bezeichnung2").Value)
                    ' CShort and CDbl throw on text that is not a number, and Stückzahl also
                    ' throws beyond the Int16 range. The Catch below then shows the error and
                    ' nothing is written for this row.
                    .Stückzahl = CShort(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Stückzahl").Value))
                    .Länge = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Länge").Value))
                    .Breite = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Breite").Value))
                    .Höhe = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Höhe").Value))
                    ' For "kg/dm³" the Gewicht cell holds the computed total in kg rather than the
                    ' stored per-dm³ value, so it is only read back for other units. This keeps
                    ' the stored value from being replaced by the total.
                    If .GewichtsEinheit <> "kg/dm³" Then .Gewicht = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Gewicht").Value))
                    .PreisStück = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("PreisStück").Value))
                    .PreisLGF = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("PreisLGF").Value))
                    .Bemerkung = Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Bemerkung").Value)
                    .Volumen = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Volumen").Value))
                    .VolumenEinheit = Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("VolumenEinheit").Value)
                    .Dichte = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Dichte").Value))
                    .DichteEinheit = Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("DichteEinheit").Value)
                    .Material = Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Material").Value)
                    .Objekthöhe = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Objekthöhe").Value))
                    If .GewichtsEinheit <> "kg/dm³" Then .Gewicht = CDbl(Fu.StringIfNothing(StkListe.Rows(rowIndex).Cells("Gewicht").Value))
                    ' Fehler comes from the re-read above. When it is set, nothing is written and
                    ' no message is shown.
                    If Not TI.Fehler Then

                        ' The visible text of the object is rebuilt from the updated record before
                        ' the fields are stored. If the write call below then throws, the new text
                        ' stays on the object while its stored fields do not change.
                        .Objekt.TextString = Fu.PositionsTextErstellen(TI)

                        CAD.OBVAZA_PosNrSchreiben(.Objekt, .Positionsnummer.ToString, .ZeichnungNr.ToString, .Bezeichnung1.ToString, .Bezeichnung2.ToString, .Stückzahl, .Länge, .Breite, .Höhe, .LängenEinheit.ToString, .Gewicht, .GewichtsEinheit.ToString, .PreisStück, .PreisStückEinheit.ToString, .PreisLGF, .PreisLGFEinheit.ToString, .Bemerkung, .TeileNr, .TeileMaß, .Texthöhe, .WahlPositionsText, .TextPosition, .Symbol, .Trennzeichen, .Umranden, .FarbeAnpassen, .UmrandungsArt, .Volumen, .VolumenEinheit.ToString, .Dichte, .DichteEinheit.ToString, .Material.ToString, .Objekthöhe)
                    End If
                End With

            Catch ex As Exception
                ' Failures from the Tag, the number conversions or the CAD calls all end here with
                ' a message titled with the form's caption. The object is not written in that
                ' case.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground, Me.Text)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Walks CAD.Bereich from the last index down to 0 and reads the attributes of every block
    ''' reference named SCHRATT into the header text boxes. If several such blocks exist, each
    ''' overwrites the boxes, so the one with the lowest index wins.
    ''' </summary>
    Private Sub LeseSchriftkopf()

        Dim entities = CAD.Bereich
        Dim entity As Object
        Dim I_L As Integer
        Dim LiAtt As Definitionen.LiAtt
        Dim A_i As Int16

        For I_L = entities.Count - 1 To 0 Step -1
            entity = entities.Item(I_L)

            If entity.EntityName = "AcDbBlockReference" Then


                If entity.Name = "SCHRATT" Then
                    LiAtt = CAD.GetAttributes(entity)

                    ' Entries are read at indices 0 through LiAtt.Anzahl inclusive. Attributes
                    ' whose tag matches no case below are ignored.
                    For A_i = 0 To LiAtt.Anzahl
                        Select Case LiAtt.La(A_i).BE.ToString
                            Case "ZK_ZN"
                                U_ZN.Text = LiAtt.La(A_i).We
                            Case "ZK_BN1"
                                U_B1.Text = LiAtt.La(A_i).We
                            Case "ZK_BN2"
                                U_B2.Text = LiAtt.La(A_i).We
                            Case "ZK_BN"
                                U_N.Text = LiAtt.La(A_i).We
                            ' An empty date attribute puts today's short date into U_D and the
                            ' text from Sp.PosSt(30) into U_DET. A filled attribute is copied into
                            ' U_D, and U_DET is cleared.
                            Case "ZK_BD"

                                If LiAtt.La(A_i).We.ToString = "" Then
                                    U_D.Text = Date.Now.ToShortDateString
                                    U_DET.Text = Sp.PosSt(30)
                                Else
                                    Try
                                        U_D.Text = LiAtt.La(A_i).We
                                    Catch ex As Exception
                                        ' If the attribute value cannot be assigned to the text
                                        ' box, the date box is left empty rather than stopping the
                                        ' loop.
                                        U_D.Text = ""
                                    End Try

                                    U_DET.Text = ""
                                End If
                            Case "ZK_RG"
                                U_RG.Text = LiAtt.La(A_i).We
                        End Select
                    Next
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sets header, visibility and alignment for the 23 configured grid columns from
    ''' PosDatenSteuerung rows 0 to 22, after Fu.LiWahlLesen is called. Each header uses the row's
    ''' NamenAlias when it is not empty, and otherwise the default name at the same index in
    ''' Sp.PosListe. For example, setting row 10 with an empty alias gives the Gewicht column the
    ''' header Sp.PosListe(10). The columns TeileNr through UmrandungsArt filled in StkEinlesenDaten
    ''' are not touched here, so they keep whatever header, visibility and alignment they already
    ''' have.
    ''' </summary>
    Private Sub AnzeigeAK()

        Dim a As String
        Fu.LiWahlLesen()

        If PosDatenSteuerung.Zeile(0).NamenAlias = "" Then
            a = Sp.PosListe(0)
        Else
            a = PosDatenSteuerung.Zeile(0).NamenAlias
        End If
        StkListe.Columns("PositionsAnzeige").HeaderText = a

        If PosDatenSteuerung.Zeile(1).NamenAlias = "" Then
            a = Sp.PosListe(1)
        Else
            a = PosDatenSteuerung.Zeile(1).NamenAlias
        End If
        StkListe.Columns("PositionsNr").HeaderText = a

        If PosDatenSteuerung.Zeile(2).NamenAlias = "" Then
            a = Sp.PosListe(2)
        Else
            a = PosDatenSteuerung.Zeile(2).NamenAlias
        End If
        StkListe.Columns("ZeichnungsNr").HeaderText = a

        If PosDatenSteuerung.Zeile(3).NamenAlias = "" Then
            a = Sp.PosListe(3)
        Else
            a = PosDatenSteuerung.Zeile(3).NamenAlias
        End If
        StkListe.Columns("Bezeichnung1").HeaderText = a


        If PosDatenSteuerung.Zeile(4).NamenAlias = "" Then
            a = Sp.PosListe(4)
        Else
            a = PosDatenSteuerung.Zeile(4).NamenAlias
        End If
        StkListe.Columns("Bezeichnung2").HeaderText = a

        If PosDatenSteuerung.Zeile(5).NamenAlias = "" Then
            a = Sp.PosListe(5)
        Else
            a = PosDatenSteuerung.Zeile(5).NamenAlias
        End If
        StkListe.Columns("Stückzahl").HeaderText = a

        If PosDatenSteuerung.Zeile(6).NamenAlias = "" Then
            a = Sp.PosListe(6)
        Else
            a = PosDatenSteuerung.Zeile(6).NamenAlias
        End If
        StkListe.Columns("Länge").HeaderText = a

        If PosDatenSteuerung.Zeile(7).NamenAlias = "" Then
            a = Sp.PosListe(7)
        Else
            a = PosDatenSteuerung.Zeile(7).NamenAlias
        End If
        StkListe.Columns("Breite").HeaderText = a

        If PosDatenSteuerung.Zeile(8).NamenAlias = "" Then
            a = Sp.PosListe(8)
        Else
            a = PosDatenSteuerung.Zeile(8).NamenAlias
        End If
        StkListe.Columns("Höhe").HeaderText = a

        If PosDatenSteuerung.Zeile(9).NamenAlias = "" Then
            a = Sp.PosListe(9)
        Else
            a = PosDatenSteuerung.Zeile(9).NamenAlias
        End If
        StkListe.Columns("LängenEinheit").HeaderText = a

        If PosDatenSteuerung.Zeile(10).NamenAlias = "" Then
            a = Sp.PosListe(10)
        Else
            a = PosDatenSteuerung.Zeile(10).NamenAlias
        End If
        StkListe.Columns("Gewicht").HeaderText = a

        If PosDatenSteuerung.Zeile(11).NamenAlias = "" Then
            a = Sp.PosListe(11)
        Else
            a = PosDatenSteuerung.Zeile(11).NamenAlias
        End If
        StkListe.Columns("GewichtsEinheit").HeaderText = a

        If PosDatenSteuerung.Zeile(12).NamenAlias = "" Then
            a = Sp.PosListe(12)
        Else
            a = PosDatenSteuerung.Zeile(12).NamenAlias
        End If
        StkListe.Columns("PreisStück").HeaderText = a

        If PosDatenSteuerung.Zeile(13).NamenAlias = "" Then
            a = Sp.PosListe(13)
        Else
            a = PosDatenSteuerung.Zeile(13).NamenAlias
        End If
        StkListe.Columns("PreisStückEinheit").HeaderText = a

        If PosDatenSteuerung.Zeile(14).NamenAlias = "" Then
            a = Sp.PosListe(14)
        Else
            a = PosDatenSteuerung.Zeile(14).NamenAlias
        End If
        StkListe.Columns("PreisLGF").HeaderText = a

        If PosDatenSteuerung.Zeile(15).NamenAlias = "" Then
            a = Sp.PosListe(15)
        Else
            a = PosDatenSteuerung.Zeile(15).NamenAlias
        End If
        StkListe.Columns("PreisLGFEinheit").HeaderText = a

        If PosDatenSteuerung.Zeile(16).NamenAlias = "" Then
            a = Sp.PosListe(16)
        Else
            a = PosDatenSteuerung.Zeile(16).NamenAlias
        End If
        StkListe.Columns("Bemerkung").HeaderText = a

        If PosDatenSteuerung.Zeile(17).NamenAlias = "" Then
            a = Sp.PosListe(17)
        Else
            a = PosDatenSteuerung.Zeile(17).NamenAlias
        End If
        StkListe.Columns("Volumen").HeaderText = a

        If PosDatenSteuerung.Zeile(18).NamenAlias = "" Then
            a = Sp.PosListe(18)
        Else
            a = PosDatenSteuerung.Zeile(18).NamenAlias
        End If
        StkListe.Columns("VolumenEinheit").HeaderText = a

        If PosDatenSteuerung.Zeile(19).NamenAlias = "" Then
            a = Sp.PosListe(19)
        Else
            a = PosDatenSteuerung.Zeile(19).NamenAlias
        End If
        StkListe.Columns("Dichte").HeaderText = a

        If PosDatenSteuerung.Zeile(20).NamenAlias = "" Then
            a = Sp.PosListe(20)
        Else
            a = PosDatenSteuerung.Zeile(20).NamenAlias
        End If
        StkListe.Columns("DichteEinheit").HeaderText = a

        If PosDatenSteuerung.Zeile(21).NamenAlias = "" Then
            a = Sp.PosListe(21)
        Else
            a = PosDatenSteuerung.Zeile(21).NamenAlias
        End If
        StkListe.Columns("Material").HeaderText = a

        If PosDatenSteuerung.Zeile(22).NamenAlias = "" Then
            a = Sp.PosListe(22)
        Else
            a = PosDatenSteuerung.Zeile(22).NamenAlias
        End If
        StkListe.Columns("Objekthöhe").HeaderText = a

        ' Visibility follows the Sichtbar flag of the same settings row that supplied the header
        ' above.
        StkListe.Columns("PositionsAnzeige").Visible = PosDatenSteuerung.Zeile(0).Sichtbar
        StkListe.Columns("PositionsNr").Visible = PosDatenSteuerung.Zeile(1).Sichtbar
        StkListe.Columns("ZeichnungsNr").Visible = PosDatenSteuerung.Zeile(2).Sichtbar

        StkListe.Columns("Bezeichnung1").Visible = PosDatenSteuerung.Zeile(3).Sichtbar
        StkListe.Columns("Bezeichnung2").Visible = PosDatenSteuerung.Zeile(4).Sichtbar
        StkListe.Columns("Stückzahl").Visible = PosDatenSteuerung.Zeile(5).Sichtbar
        StkListe.Columns("Länge").Visible = PosDatenSteuerung.Zeile(6).Sichtbar
        StkListe.Columns("Breite").Visible = PosDatenSteuerung.Zeile(7).Sichtbar
        StkListe.Columns("Höhe").Visible = PosDatenSteuerung.Zeile(8).Sichtbar
        StkListe.Columns("LängenEinheit").Visible = PosDatenSteuerung.Zeile(9).Sichtbar
        StkListe.Columns("Gewicht").Visible = PosDatenSteuerung.Zeile(10).Sichtbar
        StkListe.Columns("GewichtsEinheit").Visible = PosDatenSteuerung.Zeile(11).Sichtbar
        StkListe.Columns("PreisStück").Visible = PosDatenSteuerung.Zeile(12).Sichtbar
        StkListe.Columns("PreisStückEinheit").Visible = PosDatenSteuerung.Zeile(13).Sichtbar
        StkListe.Columns("PreisLGF").Visible = PosDatenSteuerung.Zeile(14).Sichtbar
        StkListe.Columns("PreisLGFEinheit").Visible = PosDatenSteuerung.Zeile(15).Sichtbar
        StkListe.Columns("Bemerkung").Visible = PosDatenSteuerung.Zeile(16).Sichtbar
        StkListe.Columns("Volumen").Visible = PosDatenSteuerung.Zeile(17).Sichtbar
        StkListe.Columns("VolumenEinheit").Visible = PosDatenSteuerung.Zeile(18).Sichtbar
        StkListe.Columns("Dichte").Visible = PosDatenSteuerung.Zeile(19).Sichtbar
        StkListe.Columns("DichteEinheit").Visible = PosDatenSteuerung.Zeile(20).Sichtbar
        StkListe.Columns("Material").Visible = PosDatenSteuerung.Zeile(21).Sichtbar
        StkListe.Columns("Objekthöhe").Visible = PosDatenSteuerung.Zeile(22).Sichtbar


        Dim I1 As Int16
        ' Columns are addressed by position here, not by name: setting rows 0 to 16 are the grid's
        ' first 17 columns, and rows 17 to 22 the columns from Volumen on, ten places further.
        For I1 = 0 To 22
            ' For example, I1 = 16 aligns column 16, while I1 = 17 aligns column 27.
            Dim Spalte As Int16 = If(I1 < 17, I1, I1 + 10)

            If PosDatenSteuerung.Zeile(I1).Rechtsbündig Then
                StkListe.Columns(Spalte).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Else
                StkListe.Columns(Spalte).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End If
        Next
    End Sub
    ''' <summary>
    ''' Highlights the CAD object of the first selected grid row and lists every grid column of that
    ''' row in ZeileListe, as header text beside cell value. Hidden columns are listed too. Without
    ''' a selected row nothing changes.
    ''' </summary>
    Private Sub ZeilenAnzeigeAK()

        Try
            If StkListe.SelectedRows.Count > 0 Then
                ' The drawing is regenerated before the highlight. The object highlighted is the
                ' one StkEinlesenDaten stored in the row's Tag.
                CAD.Regen()
                StkListe.SelectedRows(0).Tag.Highlight(True)
                Dim Zeile As DataGridViewRow = StkListe.SelectedRows(0)
                Dim index, I1, I2 As Int16
                index = CShort(Zeile.Index)

                ' ZeileListe is cleared first, so the index returned by each Add equals I1. This
                ' lets the cells be addressed by I1 directly.
                ZeileListe.Rows.Clear()

                ' Any exception in this block ends the method without a message. ZeileListe then
                ' keeps the rows added up to that point.
                For I1 = 0 To StkListe.ColumnCount - 1
                    I2 = CShort(ZeileListe.Rows.Add)
                    ZeileListe.Rows(I1).Cells(0).Value = StkListe.Columns(I1).HeaderText
                    ZeileListe.Rows(I1).Cells(1).Value = StkListe.Rows(index).Cells(I1).Value
                Next
            End If

        Catch ex As Exception

        End Try


    End Sub

End Class
