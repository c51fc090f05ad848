' Runs the parts-list window. Load registers defaults under Key, sets captions from Sp.PosSt and
' restores saved values. Shown reads the reference lists and fills StkListe from the drawing's
' multileaders. From there, the toolbar and option handlers write rows, title-block attributes,
' files and settings back out. The field aktuall links the handlers: every registry-saving handler
' except the mnuTsFix one checks it and does nothing unless it is True. Shown sets it True last.
' Closing, minimizing and re-reading turn it off for a while, so that programmatic control changes
' are not saved.
Imports Microsoft.Office.Interop
Imports PellaTra.Definitionen
Imports System.IO
Imports System.Math
Imports System.ComponentModel
Imports System.Management
Imports Microsoft.VisualBasic.FileIO
Imports Renci.SshNet

Partial Public Class Stk
    Inherits Form
#Region "Definitionen"

#End Region

#Region "Load-Shown-..."
    '
    ' Initialisiert die Form

    Public Sub Stk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every key this handler later reads under Key gets a Reg.Vorgabe entry first, so each
        ' read below has a default value to fall back on, for example 0.5 for SpSk and 187.0 for
        ' StkBreiteSkalieren.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 500)
        Reg.Vorgabe(Key, "Wmax", 760)
        Reg.Vorgabe(Key, "Hmin", 410)
        Reg.Vorgabe(Key, "Hmax", 540)
        Reg.Vorgabe(Key, "U_ZN", "")
        Reg.Vorgabe(Key, "U_B1", "")
        Reg.Vorgabe(Key, "U_B2", "")
        Reg.Vorgabe(Key, "U_N", "")
        Reg.Vorgabe(Key, "U_D", "")
        Reg.Vorgabe(Key, "SpSk", 0.5)
        Reg.Vorgabe(Key, "StkBreiteSkalierenEin", 0)
        Reg.Vorgabe(Key, "StkBreiteSkalieren", 187.0)
        Reg.Vorgabe(Key, "SchriftkopfAK", 1)
        Reg.Vorgabe(Key, "SpEin", "")
        ' The CDI default lists the indices 0 to 32 separated by "|". CDI_lesen is called near the
        ' end of this handler, and CDI_Schreiben stores the order again whenever a grid column's
        ' display index changes.
        Reg.Vorgabe(Key, "CDI", "0|1|2|3|4|5|6|7|8|9|10|11|12|13|14|15|16|17|18|19|20|21|22|23|24|25|26|27|28|29|30|31|32")
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        'Fenster vorbesetzen
        Fu.LiWahlLesen()

        ' Sp.PosSt(0) also serves as the caption of the delete confirmation in
        ' StkListe_UserDeletingRow.
        Me.Text = Sp.PosSt(0) & Programm.Überschrift

        U_SÜT.Text = Sp.PosSt(1)
        U_ZNT.Text = Sp.PosSt(2)
        U_B1T.Text = Sp.PosSt(3)
        U_B2T.Text = Sp.PosSt(4)
        U_NT.Text = Sp.PosSt(5)
        U_DT.Text = Sp.PosSt(6)
        U_RGT.Text = Sp.PosSt(7)
        U_RGB1.Text = Sp.PosSt(8)
        U_RGB2.Text = Sp.PosSt(9)
        U_PÜT.Text = Sp.PosSt(10)
        mnuSpLiStandard.Text = Sp.PosSt(11)
        mnuSpLiAlleSpaltenEin.Text = Sp.PosSt(12)
        mnuSpLiAlleSpaltenAus.Text = Sp.PosSt(13)
        mnuSpLiAlleSpaltenLinks.Text = Sp.PosSt(14)
        mnuSpLiAlleSpaltenRechts.Text = Sp.PosSt(15)
        O_SpSkT.Text = Sp.PosSt(16)
        O_StkBreiteSkalierenEin.Text = Sp.PosSt(17)
        O_SchriftkopfAK.Text = Sp.PosSt(18)
        mnuEditor.Text = Sp.PosSt(24)

        U_DET.Text = ""
        mnuTsFehler.Text = ""

        Me.Visible = False

        ' The global setting mTT switches the window's control box and the whole tooltip component
        ' together; when it is off, none of the tooltip texts below are assigned.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            Me.ControlBox = True
            TT.Active = True

            TT.SetToolTip(O_StkBreiteSkalierenMessen, Sp.Alle(8))

            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsAktu.ToolTipText = Sp.Alle(34) & " - " & Sp.PosSt(19)
            mnuTsZeichnung.ToolTipText = Sp.PosSt(20)
            mnuTsTabelle.ToolTipText = Sp.PosSt(21)
            mnuTsExcel.ToolTipText = Sp.PosSt(22)
            mnuTsPoszeigen.ToolTipText = Sp.PosSt(23)
            mnuTsPosVorNullHinzu.ToolTipText = Sp.PosSt(25)
            mnuTsPosVorNullEntfrenen.ToolTipText = Sp.PosSt(26)
            mnuTsPosDoppelteEntfernen.ToolTipText = Sp.PosSt(27)
            mnuTsPos.ToolTipText = Sp.Alle(66) & Sp.PosER(0)
            mnuTsPosSort.ToolTipText = Sp.Alle(66) & Sp.PosSo(0)
            mnuTsPosStkEig.ToolTipText = Sp.Alle(66) & Sp.PosEi(0)

            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            Me.ControlBox = False
            TT.Active = False

        End If

        U_ZN.Text = CStr(Reg.Lesen(Key, "U_ZN"))
        U_B1.Text = CStr(Reg.Lesen(Key, "U_B1"))
        U_B2.Text = CStr(Reg.Lesen(Key, "U_B2"))
        U_N.Text = CStr(Reg.Lesen(Key, "U_N"))
        U_D.Text = CStr(Reg.Lesen(Key, "U_D"))

        O_SpSk.Value = CDec(Reg.Lesen(Key, "SpSk"))
        O_SpSk.Value = CDec(Reg.Lesen(Key, "SpSk"))

        ' The check states are stored as integers and cast back: 0 Unchecked, 1 Checked, 2
        ' Indeterminate. The default 1 for SchriftkopfAK therefore shows the header panel on first
        ' start.
        O_StkBreiteSkalierenEin.CheckState = CType(CInt(Reg.Lesen(Key, "StkBreiteSkalierenEin")), CheckState)
        O_StkBreiteSkalieren.Value = CDec(Reg.Lesen(Key, "StkBreiteSkalieren"))

        O_SchriftkopfAK.CheckState = CType(CInt(Reg.Lesen(Key, "SchriftkopfAK")), CheckState)

        Dim s() As String = Reg.Lesen(Key, "SpEin").ToString.Split("|"c)


        ' Both calls apply the check states just restored. They run here directly because the
        ' CheckedChanged handlers skip their work unless aktuall is already True.
        AnzeigeAK()
        ZeichnungskopfEin()

        CDI_lesen()


        mnuTS.Cursor = Cursors.Hand

        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        ' The same window-adjustment call, with 4 and StartCode, is repeated when TsErw or TsFix
        ' is toggled, so the saved toolbar states take effect.
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Reference lists are loaded into ProListeTeile and KuListeTeile before any rows are read, and
    ''' aktuall is set only at the very end, so filling the grid does not trigger saving or
    ''' row-display updates.
    ''' </summary>
    Private Sub Stk_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Listen.ProgrammRefListeLesen(ProListeTeile)
        Listen.KundenRefListeLesen(KuListeTeile)

        mnuTsCADaktive()

        ' Rows are read from the drawing only when CAD.ObjektSuchen returns 2; for any other
        ' result the grid stays empty until mnuTsAktu is used.
        If CAD.ObjektSuchen = 2 Then
            StkUndZeichnungsKopfEinlesen()
        End If

        aktuall = True

    End Sub

    Private Sub Stk_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim Datei$ = "stuckliste.html"
        Fu.HilfeDateiStart(Datei)
    End Sub

    '
    ' Formular schließen
    Private Sub Stk_FormClosing(ByVal eventSender As Object, ByVal eventArgs As FormClosingEventArgs) Handles Me.FormClosing

        ' Everything below runs only if no earlier handler has cancelled the close.
        If Not eventArgs.Cancel Then

            If CAD.ObjektSuchen = 2 Then
                CAD.Regen()
            End If

            ' Cleared before StarteBefehl so that resize or splitter events during closing no
            ' longer save the window layout.
            aktuall = False

            ' wenn L-Nummer geliefert: Starten
            Fu.StarteBefehl(StartCode, "*L", "")

        End If
    End Sub

    ''' <summary>
    ''' Splitter position and window size are saved only once the form is fully shown; events raised
    ''' while loading are ignored.
    ''' </summary>
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall = True Then
            Fu.resizeUndSplitterSichern(Me, Key)
        End If
    End Sub
    Private Sub Stk_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall = True Then
            Fu.resizeUndSplitterSichern(Me, Key)
        End If
    End Sub

#End Region

#Region "Textfeld-Sachen"
    ''' <summary>
    ''' Each header text field is saved under the same key that Stk_Load reads back into it, on
    ''' every keystroke once aktuall is True.
    ''' </summary>
    Private Sub U_ZN_TextChanged(sender As Object, e As EventArgs) Handles U_ZN.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "U_ZN", U_ZN.Text)
        End If
    End Sub

    Private Sub U_B1_TextChanged(sender As Object, e As EventArgs) Handles U_B1.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "U_B1", U_B1.Text)
        End If
    End Sub

    Private Sub U_B2_TextChanged(sender As Object, e As EventArgs) Handles U_B2.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "U_B2", U_B2.Text)
        End If
    End Sub

    Private Sub U_N_TextChanged(sender As Object, e As EventArgs) Handles U_N.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "U_N", U_N.Text)
        End If
    End Sub

    Private Sub U_D_TextChanged(sender As Object, e As EventArgs) Handles U_D.TextChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "U_D", U_D.Text)
        End If
    End Sub

    Private Sub U_RGB1_Click(sender As Object, e As EventArgs) Handles U_RGB1.Click
        SummiereGewicht()
    End Sub

    ''' <summary>
    ''' Copies the header fields into every block reference named SCHRATT found in CAD.Bereich,
    ''' walking the collection from last to first. An empty collection gives n = -1, so the loop
    ''' body never runs.
    ''' </summary>
    Private Sub U_RGB2_Click(sender As Object, e As EventArgs) Handles U_RGB2.Click
        Dim i As Int16
        Dim ox As Object = CAD.Bereich
        Dim ot As Object
        Dim k As Int16
        Dim n As Int16
        Dim objAtt As LiAtt

        n = CShort(ox.Count - 1)
        For i = n To 0 Step -1
            ot = ox.Item(i)
            If ot.EntityName = "AcDbBlockReference" Then
                If ot.Name = "SCHRATT" Then

                    objAtt = CAD.GetAttributes(ot)
                    For k = 0 To objAtt.Anzahl
                        ' Attribute tags are matched exactly. ZK_RG takes U_RG.Text, which, unlike
                        ' the other five fields, is not saved by a TextChanged handler here.
                        Select Case objAtt.La(k).BE.ToString
                            Case "ZK_ZN"
                                objAtt.La(k).We = U_ZN.Text
                            Case "ZK_BN1"
                                objAtt.La(k).We = U_B1.Text
                            Case "ZK_BN2"
                                objAtt.La(k).We = U_B2.Text
                            Case "ZK_BN"
                                objAtt.La(k).We = U_N.Text
                            Case "ZK_BD"
                                objAtt.La(k).We = U_D.Text
                            Case "ZK_RG"
                                objAtt.La(k).We = U_RG.Text
                        End Select
                    Next

                    ' Writes the changed attribute list back per block, before the next block is
                    ' handled.
                    CAD.SetAttributesAndAcadSummaryInfo(ot, objAtt)
                End If
            End If
        Next

    End Sub

#End Region

#Region "Grid"
    ''' <summary>
    ''' A row may be removed only while ObjektSuchen returns 2 and the user confirms. The row's Tag
    ''' object is then deleted from the drawing, and a failure there is swallowed, so the grid row
    ''' disappears anyway.
    ''' </summary>
    Private Sub StkListe_UserDeletingRow(ByVal sender As Object, ByVal e As DataGridViewRowCancelEventArgs) Handles StkListe.UserDeletingRow
        If CAD.ObjektSuchen() = 2 Then
            If MsgBox(Sp.PosSt(28), MsgBoxStyle.Question + vbYesNo, Sp.PosSt(0)) = MsgBoxResult.Yes Then
                Try
                    StkListe.Rows(e.Row.Index).Tag.delete()
                Catch ex As Exception

                End Try
            Else
                e.Cancel = True
            End If
        Else
            e.Cancel = True
        End If

    End Sub
    Private Sub StkListe_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles StkListe.SelectionChanged
        If aktuall = True Then
            ZeilenAnzeigeAK()
        End If
    End Sub

    ''' <summary>
    ''' Not guarded by aktuall: every finished cell edit passes the row index to StkSchreiben and
    ''' then refreshes the row display.
    ''' </summary>
    Private Sub StkListe_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles StkListe.CellEndEdit
        StkSchreiben(CShort(e.RowIndex))
        ZeilenAnzeigeAK()
    End Sub

    Private Sub StkListe_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles StkListe.ColumnDisplayIndexChanged
        If aktuall = True Then
            CDI_Schreiben()
        End If
    End Sub

#End Region
    '
    ' steuern

#Region "Optionen: Skalierung - Schriftkopf"
    Private Sub O_SpSk_ValueChanged(sender As Object, e As EventArgs) Handles O_SpSk.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "SpSk", O_SpSk.Value)
        End If
    End Sub

    Private Sub O_StkBreiteSkalieren_ValueChanged(sender As Object, e As EventArgs) Handles O_StkBreiteSkalieren.ValueChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "StkBreiteSkalieren", O_StkBreiteSkalieren.Value)
        End If
    End Sub

    Private Sub O_StkBreiteSkalierenEin_CheckedChanged(sender As Object, e As EventArgs) Handles O_StkBreiteSkalierenEin.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "StkBreiteSkalierenEin", CInt(O_StkBreiteSkalierenEin.CheckState))
            AnzeigeAK()
        End If
    End Sub

    ''' <summary>
    ''' The scale factor is taken before measuring. The measured width that CAD.Eingabe_Messen puts
    ''' into O_StkBreiteSkalieren is then divided by it; for example, a measured 374 at factor 2
    ''' leaves 187.
    ''' </summary>
    Private Sub O_StkBreiteSkalierenMessen_Click(sender As Object, e As EventArgs) Handles O_StkBreiteSkalierenMessen.Click
        If aktuall = True Then
            Dim mk As Double = Fu.MassstabSkalierungAsDouble(0)
            CAD.Eingabe_Messen(Me, O_StkBreiteSkalieren)
            O_StkBreiteSkalieren.Value = Convert.ToDouble(O_StkBreiteSkalieren.Value) / mk
        End If
    End Sub

    Private Sub O_SchriftkopfAK_CheckedChanged(sender As Object, e As EventArgs) Handles O_SchriftkopfAK.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben(Key, "SchriftkopfAK", CInt(O_SchriftkopfAK.CheckState))
            ZeichnungskopfEin()
        End If
    End Sub
#End Region

#Region "Toolstrip"

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall = True Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Unlike mnuTsErw_Click, this saves and re-adjusts without checking aktuall.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Re-reads the list and header from the drawing first, then updates the CAD-dependent toolbar
    ''' state.
    ''' </summary>
    Private Sub mnuTsAktu_Click(sender As Object, e As EventArgs) Handles mnuTsAktu.Click
        StkUndZeichnungsKopfEinlesen()
        mnuTsCADaktive()
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsZeichnung.Click
        STKinZeichnungAlsTextSchreiben()
    End Sub

    Private Sub mnuTsTabelle_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsTabelle.Click
        STKinZeichnungAlsTabelleSchreiben()
    End Sub

    Private Sub mnuTsExcel_Click(sender As Object, e As EventArgs) Handles mnuTsExcel.Click
        ExcelErstellen()
    End Sub

    ''' <summary>
    ''' The temp paths are stored under ED/Kopf and ED/Liste for the O_ED command started below.
    ''' Existing files are deleted first, so the command finds only the content written by
    ''' StücklisteInDateiSchreiben.
    ''' </summary>
    Private Sub mnuEditor_Click(sender As Object, e As EventArgs) Handles mnuEditor.Click
        Dim datei$ = CStr(Reg.Lesen("Pfad", "temp") & "Stücklistenkopf.rtf")
        Reg.Schreiben("ED", "Kopf", datei)
        If IO.File.Exists(datei) Then IO.File.Delete(datei)

        Dim dateiListe$ = CStr(Reg.Lesen("Pfad", "temp") & "Stücklisten.txt")
        Reg.Schreiben("ED", "Liste", dateiListe)
        If IO.File.Exists(dateiListe) Then IO.File.Delete(dateiListe)

        StücklisteInDateiSchreiben(datei, dateiListe)

        Fu.StarteBefehl("*L", "O_ED", "")

    End Sub

    ''' <summary>
    ''' Zooms to the object of the first selected row. The owner's layout name is made current
    ''' through CTAB before zooming, so objects in another layout are shown in their own tab.
    ''' </summary>
    Private Sub mnuTsPoszeigen_Click(sender As Object, e As EventArgs) Handles mnuTsPoszeigen.Click
        Dim obg As Object
        Dim obd As Object
        Dim ot As Object
        Dim ko(2) As Double
        Dim docx As Object
        Dim actspace As String = ""

        obg = Nothing
        docx = Nothing
        obd = Nothing

        If CAD.ObjektSuchen() = 2 Then
            If StkListe.SelectedRows.Count > 0 Then
                ' erstes Objekt

                ot = StkListe.SelectedRows(0).Tag
                docx = BCadObj.ActiveDocument

                actspace = BCadObj.ActiveDocument.ObjectIdToObject(ot.OwnerID).Layout.Name

                docx.SetVariable("CTAB", actspace)
                If docx.ActiveSpace = 0 Then   ' Papierbereich
                    docx.MSpace = False
                End If

                ' ZoomFenster
                ot.GetBoundingBox(obg, obd)
                CAD.ZoomFenster(obg, obd)

            End If
        End If

    End Sub

    ''' <summary>
    ''' The first pass finds the longest position number. The second pass pads every other number
    ''' with leading zeros to that length and writes it back, skipping rows whose text style If3dPos
    ''' accepts; "7", "12", "105" become "007", "012", "105". A row with an empty cell value throws
    ''' in either loop, because there is no Try here.
    ''' </summary>
    Private Sub mnuTsPosVorNullHinzu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsPosVorNullHinzu.Click
        Dim i As Int16
        Dim h As Int16 = 0
        For i = 0 To StkListe.Rows.Count - 1
            h = Math.Max(h, StkListe.Rows(i).Cells("PositionsNr").Value.ToString.Length)
        Next i

        For i = 0 To StkListe.Rows.Count - 1
            If If3dPos(StkListe.Rows(i).Tag.TextStyleName) = False Then
                StkListe.Rows(i).Cells("PositionsNr").Value = StkListe.Rows(i).Cells("PositionsNr").Value.ToString.PadLeft(h, "0"c)
                StkSchreiben(i)
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Strips leading zeros from every row, keeping a single "0" when nothing would remain: "007"
    ''' becomes "7" and "000" becomes "0". A row that throws, for instance on an empty cell, is
    ''' skipped without a message.
    ''' </summary>
    Private Sub mnuTsPosVorNullEntfrenen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsPosVorNullEntfrenen.Click
        Dim i As Int16
        Dim s As String

        For i = 0 To StkListe.Rows.Count - 1
            Try
                s = StkListe.Rows(i).Cells("PositionsNr").Value.ToString
                s = s.TrimStart("0"c)
                If s = "" Then
                    s = "0"
                End If
                StkListe.Rows(i).Cells("PositionsNr").Value = s
                StkSchreiben(i)
            Catch ex As Exception

            End Try
        Next i

    End Sub

    ''' <summary>
    ''' After sorting, equal position numbers sit next to each other, so comparing each row with its
    ''' predecessor finds all repeats; "3", "3", "5" hides the second "3". Duplicates are only
    ''' hidden, not deleted, so the drawing objects stay untouched.
    ''' </summary>
    Private Sub mnuTsPosDoppelteEntfernen_Click(sender As Object, e As EventArgs) Handles mnuTsPosDoppelteEntfernen.Click
        StkListe.Sort(StkListe.Columns("PositionsNr"), System.ComponentModel.ListSortDirection.Ascending)

        Dim i As Int16

        For i = 1 To StkListe.Rows.Count - 1
            If StkListe.Rows(i - 1).Cells("PositionsNr").Value = StkListe.Rows(i).Cells("PositionsNr").Value Then
                StkListe.Rows(i).Visible = False
            End If
        Next

        ' The weight total is recomputed only if the user agrees.
        If MsgBox(Sp.PosSt(29), vbQuestion + vbYesNo + MsgBoxStyle.MsgBoxSetForeground, Me.Text) = MsgBoxResult.Yes Then
            SummiereGewicht()
        End If
    End Sub

    '
    ' Editor: Positionen bearbeiten
    Private Sub mnuTsPos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsPos.Click
        Fu.StarteBefehl(StartCode, "V_PO", "")
    End Sub

    Private Sub mnuTsPosSort_Click(sender As Object, e As EventArgs) Handles mnuTsPosSort.Click
        Fu.StarteBefehl(StartCode, "V_PS", "")
    End Sub

    Private Sub mnuTsPosStkEig_Click(sender As Object, e As EventArgs) Handles mnuTsPosStkEig.Click
        Fu.StarteBefehl(StartCode, "V_PE", "")
    End Sub

    ''' <summary>
    ''' aktuall is cleared around minimizing so Stk_Resize does not save the minimized size as the
    ''' window layout.
    ''' </summary>
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Dim Datei$ = "stuckliste.html"
        Fu.HilfeDateiStart(Datei)
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

#End Region

#Region "Funktionen"


    ''' <summary>
    ''' An Indeterminate state counts as unchecked and hides the header panel.
    ''' </summary>
    Private Sub ZeichnungskopfEin()
        If O_SchriftkopfAK.CheckState = CheckState.Checked Then
            SchriftkopfPanel.Visible = True
            U_PÜT.Visible = True
        Else
            SchriftkopfPanel.Visible = False
            U_PÜT.Visible = False
        End If
    End Sub

    Private Sub StkUndZeichnungsKopfEinlesen()
        Dim i As Integer
        Dim a As Object

        ' Nothing happens when CAD.Start returns False; otherwise the previous aktuall value is
        ' kept in alt and restored after the grid has been rebuilt.
        If CAD.Start(False, True) = True Then

            Dim alt As Boolean = aktuall

            Me.Cursor = Cursors.WaitCursor

            If O_SchriftkopfAK.CheckState = CheckState.Checked Then
                LeseSchriftkopf()
            End If

            ' With aktuall False, SelectionChanged does not refresh the row display for every
            ' added row; ZeilenAnzeigeAK runs once after the fill.
            aktuall = False
            StkListe.Rows.Clear()
            ' Auto-sizing is switched off while rows are added one by one and switched back to
            ' AllCells afterwards, so column and row sizes are computed once over the full
            ' content.
            StkListe.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            StkListe.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

            a = CAD.AuswahlsatzAlles("LEADER,MULTILEADER")

            For i = 0 To a.count - 1
                ' The selection includes classic leaders, but only AcDbMLeader objects become
                ' rows; AcDbLeader entries are skipped.
                Select Case a.item(i).ObjectName
                    Case "AcDbLeader"

                    Case "AcDbMLeader"
                        StkEinlesenDaten(a.item(i))

                End Select

            Next

            StkListe.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            StkListe.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

            aktuall = alt

            ZeilenAnzeigeAK()
            Me.Cursor = Cursors.Default

        End If
    End Sub


#End Region

End Class
