' Edits sixteen layer definitions held in the registry under Key as pipe-separated entries L00 to
' L15 and shown one per row in the grid L. Loading sets registry defaults and captions, restores
' which colour column (setting W) and which line-width column (setting LinieGruppe) is visible,
' then fills the grid with ListeEinlesen. Grid and menu edits go back to the registry through
' ListeSchreiben, and the same sixteen entries can be exported to or imported from a text file, or
' reset from LayerVorgaben. LayerErstellenUndAktuallisieren applies the stored rows to the layers
' of the open CAD document. The aktuall flag keeps the resize, move and radio-button handlers from
' acting while the form changes itself.
Imports BricscadDb

Friend Class LV

    '   Layerverwaltung
    Public Const Key As String = "Layerverwaltung"
    Private Const LinDatei As String = "CalraVio.lin"   'Linientypendatei
    ''' <summary>
    ''' False while Load runs and while Resize or minimize changes the window. The Move, Resize,
    ''' LG_x and mnuTsErw handlers only act when it is True.
    ''' </summary>
    Public aktuall As Boolean = False
    ''' <summary>
    ''' Passed to FensterAnpassen and StarteBefehl so the shared routines know which window is
    ''' calling.
    ''' </summary>
    Public Const StartCode As String = "O_LA"
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    '   Layerverwaltung

    Private Sub Layerverwaltung_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' Cleared first so that checking a radio button in LiniengruppeWählen(True) does not write
        ' the registry or update the CAD layers during loading.
        aktuall = False
        Call Reg.Vorgabe(Key, "L", 0)        'Der ausgewählte Layer
        Call Reg.Vorgabe(Key, "T", 0)        'Die ausgewählte Layerzeile
        ' Width and height limits are rewritten with Schreiben on every load, while the selection
        ' and window-state keys only get defaults through Vorgabe.
        Call Reg.Schreiben(Key, "Wmin", 318)   'Breite
        Call Reg.Schreiben(Key, "Wmax", 1000)
        Call Reg.Schreiben(Key, "Hmin", 370)   'Höhe
        Call Reg.Schreiben(Key, "Hmax", 500)
        Call Reg.Vorgabe(Key, "W", 1)        'Die ausgewählte Wahl
        Call Reg.Vorgabe(Key, "TsErw", False)   'Der Fensterstatus
        Call Reg.Vorgabe(Key, "TsFix", False)  'Die Fixierung
        Text = Sp.La(0) & Programm.Überschrift
        W1.Text = Sp.La(1)
        W2.Text = Sp.La(2)
        W3.Text = Sp.La(3)
        LG_0.Text = Sp.La(4)
        LG_1.Text = Sp.La(5)
        LG_2.Text = Sp.La(6)
        LG_3.Text = Sp.La(7)
        LG_4.Text = Sp.La(8)
        vonLayer.Text = Sp.La(10)
        L.Columns("L_NR").HeaderText = Sp.La(11)
        L.Columns("L_NA").HeaderText = Sp.La(12)
        L.Columns("L_FA1").HeaderText = Sp.La(13) & " SH"
        L.Columns("L_FA2").HeaderText = Sp.La(13) & " WH"
        L.Columns("L_FA3").HeaderText = Sp.La(13) & " 3D"
        L.Columns("L_LS").HeaderText = Sp.La(14)
        L.Columns("L_LB10").HeaderText = Sp.La(15) & " GR100"
        L.Columns("L_LB07").HeaderText = Sp.La(15) & " GR070"
        L.Columns("L_LB05").HeaderText = Sp.La(15) & " GR050"
        L.Columns("L_LB35").HeaderText = Sp.La(15) & " GR035"
        L.Columns("L_LB25").HeaderText = Sp.La(15) & " GR025"
        L.Columns("L_DR").HeaderText = Sp.La(16)
        L.Columns("L_TR").HeaderText = Sp.La(17)
        L.Columns("L_BE").HeaderText = Sp.La(18)
        mnuLreset.Text = Sp.La(25)
        mnuTsFehler.Text = Sp.Alle(38)
        Visible = False
        ' The mTT setting turns on tooltips and the window control box together. Without it both
        ' stay off.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            mnuLsichern.ToolTipText = Sp.La(19)
            mnuLöffnen.ToolTipText = Sp.La(20)
            mnuLErstellen.ToolTipText = Sp.La(21)
            mnuLfarbe.ToolTipText = Sp.La(22)
            mnuLtyp.ToolTipText = Sp.La(23)
            mnuLbreite.ToolTipText = Sp.La(24)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuAktuallisieren.ToolTipText = Sp.Alle(34)
            mnuLSV.ToolTipText = "Layerseitenverwaltung"
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        ' W holds the chosen colour variant 1 to 3, and its default is 1.
        Call WahlAktive(Reg.Lesen(Key, "W"))
        Call LiniengruppeWählen(True)
        Call ListeEinlesen()
        ' Until the drop-down is opened and rebuilt from the document, CONTINUOUS is the only line
        ' type offered.
        mnuLtyp.DropDownItems.Add("CONTINUOUS")
        W.Cursor = Cursors.Hand
        mnuL.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        ' Layout is applied only after the grid and menus are filled. aktuall then becomes True so
        ' later user actions take effect.
        Call FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        aktuall = True
    End Sub

    Private Sub LV_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Only a result of 2 clears the status text. Any other result shows message 33 of Sp.Alle.
        If ObjektSuchen() = 2 Then
            mnuTsFehler.Text = ""
        Else
            mnuTsFehler.Text = Sp.Alle(33)
        End If
    End Sub

    Private Sub Layerverwaltung_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim s As String = "layerverwaltung.htm"
        Call HilfeDateiStart(s)
    End Sub

    Private Sub Layerverwaltung_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing the window also sends StartCode with "*L" through StarteBefehl.
        Call StarteBefehl(StartCode, "*L", "")
    End Sub

    Private Sub Form_Move(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Move
        If aktuall = True Then Call FormMove(Me)
    End Sub

    Private Sub LV_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        ' Resetting aktuall stops nested Resize calls while the registry is written.
        If aktuall = True Then
            aktuall = False
            If mnuTsErw.Checked Then
                ' In the expanded view, the splitter position becomes the minimum width and the
                ' current size becomes the maximum size.
                Reg.Schreiben(Key, "Wmin", SC1.SplitterDistance)
                Reg.Schreiben(Key, "Wmax", Width)
                Reg.Schreiben(Key, "Hmax", Height)
            Else
                ' In the compact view, the gap between the two widths is kept. With Wmin 318 and
                ' Wmax 1000, i is 682, so resizing to width 400 stores Wmin 400 and Wmax 1082.
                Dim i As Short = Reg.Lesen(Key, "Wmax") - Reg.Lesen(Key, "Wmin")
                Reg.Schreiben(Key, "Wmin", Width)
                Reg.Schreiben(Key, "Wmax", Width + i)
                Reg.Schreiben(Key, "Hmin", Height)
            End If
            aktuall = True
        End If
    End Sub

    ''' <summary>
    ''' Bound to DoubleClick: double-clicking variant 1 reapplies the layers without changing the
    ''' selection.
    ''' </summary>
    Private Sub W1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles W1.DoubleClick
        Call LayerErstellenUndAktuallisieren()
    End Sub

    Private Sub Wahl_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles W.ItemClicked
        ' The clicked item's Tag carries the variant number that WahlAktive expects.
        Call WahlAktive(e.ClickedItem.Tag)
        Call LayerErstellenUndAktuallisieren()
    End Sub

    ''' <summary>
    ''' Checks one of W1 to W3, saves Nr as W and shows only the matching colour column. Any Nr
    ''' outside 1 to 3 unchecks all three, hides every colour column and is still saved.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Short)
        '   Markierung Setzen
        If Nr = 1 Then W1.Checked = True Else W1.Checked = False
        If Nr = 2 Then W2.Checked = True Else W2.Checked = False
        If Nr = 3 Then W3.Checked = True Else W3.Checked = False
        Call Reg.Schreiben(Key, "W", Nr)
        Dim b() As Boolean
        Select Case Nr
            Case 1 : b = New Boolean() {True, False, False}
            Case 2 : b = New Boolean() {False, True, False}
            Case 3 : b = New Boolean() {False, False, True}
            Case Else : b = New Boolean() {False, False, False}
        End Select
        L.Columns("L_FA1").Visible = b(0)
        L.Columns("L_FA2").Visible = b(1)
        L.Columns("L_FA3").Visible = b(2)
    End Sub

    Private Sub LG_0_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LG_0.CheckedChanged
        ' The registry is written only for the button that became checked, not for the one that
        ' was unchecked.
        If aktuall = True And LG_0.Checked = True Then
            Reg.Schreiben(Key, "LinieGruppe", 0)
            Call LiniengruppeWählen(False)
            Call LayerErstellenUndAktuallisieren()
        End If
    End Sub

    Private Sub LG_1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LG_1.CheckedChanged
        If aktuall = True And LG_1.Checked = True Then
            Reg.Schreiben(Key, "LinieGruppe", 1)
            Call LiniengruppeWählen(False)
            Call LayerErstellenUndAktuallisieren()
        End If
    End Sub

    Private Sub LG_2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LG_2.CheckedChanged
        If aktuall = True And LG_2.Checked = True Then
            Reg.Schreiben(Key, "LinieGruppe", 2)
            Call LiniengruppeWählen(False)
            Call LayerErstellenUndAktuallisieren()
        End If
    End Sub

    Private Sub LG_3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LG_3.CheckedChanged
        If aktuall = True And LG_3.Checked = True Then
            Reg.Schreiben(Key, "LinieGruppe", 3)
            Call LiniengruppeWählen(False)
            Call LayerErstellenUndAktuallisieren()
        End If
    End Sub

    Private Sub LG_4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LG_4.CheckedChanged
        If aktuall = True And LG_4.Checked = True Then
            Reg.Schreiben(Key, "LinieGruppe", 4)
            Call LiniengruppeWählen(False)
            Call LayerErstellenUndAktuallisieren()
        End If
    End Sub

    ''' <summary>
    ''' Shows only the width column for the group saved in LinieGruppe. When start is True, the
    ''' matching radio button is also checked. A value outside 0 to 4 checks no button and hides all
    ''' five width columns.
    ''' </summary>
    Private Sub LiniengruppeWählen(ByVal start As Boolean)
        Dim z As Short = Reg.Lesen(Key, "LinieGruppe")
        Dim b() As Boolean
        If start = True Then
            ' Checking a button here fires its CheckedChanged handler, but that handler does
            ' nothing during Load because aktuall is False.
            Select Case z
                Case 0 : LG_0.Checked = True
                Case 1 : LG_1.Checked = True
                Case 2 : LG_2.Checked = True
                Case 3 : LG_3.Checked = True
                Case 4 : LG_4.Checked = True
            End Select
        End If
        Select Case z
            Case 0 : b = New Boolean() {True, False, False, False, False}
            Case 1 : b = New Boolean() {False, True, False, False, False}
            Case 2 : b = New Boolean() {False, False, True, False, False}
            Case 3 : b = New Boolean() {False, False, False, True, False}
            Case 4 : b = New Boolean() {False, False, False, False, True}
            Case Else : b = New Boolean() {False, False, False, False, False}
        End Select
        L.Columns("L_LB10").Visible = b(0)
        L.Columns("L_LB07").Visible = b(1)
        L.Columns("L_LB05").Visible = b(2)
        L.Columns("L_LB35").Visible = b(3)
        L.Columns("L_LB25").Visible = b(4)
    End Sub

    Private Sub vonLayer_Click(sender As Object, e As EventArgs) Handles vonLayer.Click
        Call Layer.vonLayerSetzen()
    End Sub

    ''' <summary>
    ''' Every finished cell edit rewrites all sixteen registry entries, not just the changed row.
    ''' </summary>
    Private Sub Liste_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles L.CellEndEdit
        Call ListeSchreiben()
    End Sub

    Private Sub mnuLsichern_Click(sender As Object, e As EventArgs) Handles mnuLsichern.Click
        Dim OpenFD As New SaveFileDialog
        With OpenFD
            .InitialDirectory = Reg.Lesen("Pfad", "ProgrammDaten")
            .Filter = Sp.La(26)
            ' FilterIndex 2 selects the second filter pair in the Sp.La(26) filter string.
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Dim s As String = ""
                Dim j As Short = 0
                Do
                    ' Keys are L plus a two-digit index, so j = 3 reads L03. Each entry goes on
                    ' its own CRLF-terminated line in file order 0 to 15.
                    s &= Reg.Lesen(Key, "L" & j.ToString.PadLeft(2, "0")) & vbCrLf
                    j += 1
                Loop While j < 16
                s = s.TrimEnd(vbCr)
                System.IO.File.WriteAllText(.FileName, s)
            End If
        End With
        OpenFD = Nothing
    End Sub

    Private Sub mnuLöffnen_Click(sender As Object, e As EventArgs) Handles mnuLöffnen.Click
        Dim OpenFD As New OpenFileDialog
        With OpenFD
            .InitialDirectory = Reg.Lesen("Pfad", "ProgrammDaten")
            .Filter = Sp.La(26)
            .FilterIndex = 2
            .RestoreDirectory = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim s() As String
                ' The file needs at least sixteen lines, because a shorter one makes s(i) throw.
                ' Any lines after the sixteenth are ignored.
                s = System.IO.File.ReadAllLines(.FileName)
                Dim i As Short
                For i = 0 To 15
                    Call Reg.Schreiben(Key, "L" & i.ToString.PadLeft(2, "0"), s(i))
                Next
                ' The grid is rebuilt from the registry so that it shows the imported values.
                Call ListeEinlesen()
            End If
        End With
        OpenFD = Nothing
    End Sub

    Private Sub mnuLfarbe_ButtonClick(sender As Object, e As EventArgs) Handles mnuLfarbe.ButtonClick
        ' Moving focus to the tool strip ends any open cell edit in L, so ListeSchreiben reads
        ' committed values.
        W.Select()
        Call mnuFarbeSetzen(sender)
        Call ListeSchreiben()
    End Sub

    Private Sub mnuLfarbe_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mnuLfarbe.DropDownItemClicked
        W.Select()
        Call mnuFarbeSetzen(e.ClickedItem)
        ' The split button keeps the last chosen colour's Tag and Image, so a later ButtonClick
        ' reapplies that colour through mnuFarbeSetzen(sender).
        mnuLfarbe.Tag = e.ClickedItem.Tag
        mnuLfarbe.Image = e.ClickedItem.Image
        Call ListeSchreiben()
    End Sub

    Private Sub mnuLtyp_ButtonClick(sender As Object, e As EventArgs) Handles mnuLtyp.ButtonClick
        Call mnuLtypSetzen(sender)
        Call ListeSchreiben()
    End Sub

    Private Sub mnuLtyp_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mnuLtyp.DropDownItemClicked
        Call mnuLtypSetzen(e.ClickedItem)
        Call ListeSchreiben()
    End Sub

    Private Sub mnuLtyp_DropDownOpened(sender As Object, e As EventArgs) Handles mnuLtyp.DropDownOpened
        ' The list is rebuilt from the open document each time it opens, leaving out its first two
        ' line types. If CAD.Start fails, only CONTINUOUS is offered.
        If CAD.Start(False, True) Then
            Dim D As AcadLineTypes = BCadObj.ActiveDocument.Linetypes
            mnuLtyp.DropDownItems.Clear()
            Dim i As Short
            For i = 2 To D.Count - 1
                mnuLtyp.DropDownItems.Add(D.Item(i).Name.ToUpper)
            Next
        Else
            mnuLtyp.DropDownItems.Clear()
            mnuLtyp.DropDownItems.Add("CONTINUOUS")
        End If
    End Sub

    Private Sub mnuLbreite_ButtonClick(sender As Object, e As EventArgs) Handles mnuLbreite.ButtonClick
        W.Select()
        Call mnuBreiteSetzen(sender)
        Call ListeSchreiben()
    End Sub

    Private Sub mnuLbreite_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mnuLbreite.DropDownItemClicked
        W.Select()
        Call mnuBreiteSetzen(e.ClickedItem)
        ' As with colours, the button keeps the chosen width so ButtonClick can reapply it.
        mnuLbreite.Text = e.ClickedItem.Text
        mnuLbreite.Tag = e.ClickedItem.Tag
        Call ListeSchreiben()
    End Sub

    Private Sub mnuLErstellen_Click(sender As Object, e As EventArgs) Handles mnuLErstellen.Click
        Call Anhalten(0.5)
        ' The registry is written before Layer.Setzen runs, so the selected row index refers to
        ' saved data. A row must be selected, or SelectedRows(0) throws.
        Call ListeSchreiben()
        Call Anhalten(0.5)
        If CAD.Start(False, True) Then Layer.Setzen(L.SelectedRows(0).Index)
    End Sub

    Private Sub mnuLreset_Click(sender As Object, e As EventArgs) Handles mnuLreset.Click
        If MsgBox(Sp.La(27), vbYesNo + vbQuestion, Me.Text) = vbYes Then
            Call Anhalten(0.1)
            W.Select()
            Call Anhalten(0.1)
            ' True overwrites all sixteen entries with the built-in defaults, and ListeEinlesen
            ' then shows them.
            Call LayerVorgaben(True)
            Call Anhalten(0.1)
            Call ListeEinlesen()
        End If
    End Sub

    '       Proceduren

    Private Sub mnuFarbeSetzen(sender As Object)
        ' Writes the clicked item's Tag into the colour column of the selected row for the active
        ' variant W. With no selected row, Item(0) throws. For a W outside 1 to 3, nothing
        ' changes.
        Dim f = Reg.Lesen(Key, "W")
        If f = 1 Then
            L.SelectedRows.Item(0).Cells("L_FA1").Value = sender.Tag.ToString
        ElseIf f = 2 Then
            L.SelectedRows.Item(0).Cells("L_FA2").Value = sender.Tag.ToString
        ElseIf f = 3 Then
            L.SelectedRows.Item(0).Cells("L_FA3").Value = sender.Tag.ToString
        End If
    End Sub

    Private Sub mnuLtypSetzen(sender As Object)
        W.Select()
        ' The line type name is stored in upper case, matching the names listed from the document.
        L.SelectedRows.Item(0).Cells("L_LS").Value = sender.Text.ToUpper
        mnuLtyp.Text = sender.Text.ToUpper
    End Sub

    Private Sub mnuBreiteSetzen(sender As Object)
        ' Uses the same mapping as LiniengruppeWählen: group 0 writes L_LB10, and group 4 writes
        ' L_LB25.
        Dim f = Reg.Lesen(Key, "LinieGruppe")
        If f = 0 Then
            L.SelectedRows.Item(0).Cells("L_LB10").Value = sender.Tag.ToString
        ElseIf f = 1 Then
            L.SelectedRows.Item(0).Cells("L_LB07").Value = sender.Tag.ToString
        ElseIf f = 2 Then
            L.SelectedRows.Item(0).Cells("L_LB05").Value = sender.Tag.ToString
        ElseIf f = 3 Then
            L.SelectedRows.Item(0).Cells("L_LB35").Value = sender.Tag.ToString
        ElseIf f = 4 Then
            L.SelectedRows.Item(0).Cells("L_LB25").Value = sender.Tag.ToString
        End If
    End Sub

    ''' <summary>
    ''' Clears and rebuilds exactly sixteen rows, so row index i always matches registry entry i and
    ''' layer number i.
    ''' </summary>
    Private Sub ListeEinlesen()
        L.Rows.Clear()
        Dim LI As Layer.LI, i As Short
        For i = 0 To 15
            LI = Layer.RegLesen(i)
            Dim zw As Short = L.Rows.Add()
            With L.Rows(zw)
                .Cells("L_Nr").Value = CStr(i)
                .Cells("L_NA").Value = LI.Namen
                .Cells("L_FA1").Value = LI.Farbe1
                .Cells("L_FA2").Value = LI.Farbe2
                .Cells("L_FA3").Value = LI.Farbe3
                .Cells("L_LS").Value = LI.LinienType
                .Cells("L_LB10").Value = LI.Linebreite10
                .Cells("L_LB07").Value = LI.Linebreite07
                .Cells("L_LB05").Value = LI.Linebreite05
                .Cells("L_LB35").Value = LI.Linebreite35
                .Cells("L_LB25").Value = LI.Linebreite25
                .Cells("L_DR").Value = LI.Drucken
                .Cells("L_TR").Value = LI.Tranzparenz
                .Cells("L_BE").Value = LI.Beschreibung
            End With
        Next
    End Sub

    ''' <summary>
    ''' Needs the sixteen rows from ListeEinlesen. Each row is joined in the field order of
    ''' LayerVorgaben (name, three colours, line type, five widths, transparency, print flag,
    ''' description). Empty cells become empty fields, so every entry keeps thirteen fields.
    ''' </summary>
    Private Sub ListeSchreiben()
        W.Select()
        L.Update()
        Dim z As String, i As Short
        For i = 0 To 15
            With L.Rows(i)
                z = .Cells("L_NA").Value & "|"
                z &= .Cells("L_FA1").Value & "|"
                z &= .Cells("L_FA2").Value & "|"
                z &= .Cells("L_FA3").Value & "|"
                z &= .Cells("L_LS").Value & "|"
                z &= .Cells("L_LB10").Value & "|"
                z &= .Cells("L_LB07").Value & "|"
                z &= .Cells("L_LB05").Value & "|"
                z &= .Cells("L_LB35").Value & "|"
                z &= .Cells("L_LB25").Value & "|"
                z &= .Cells("L_TR").Value & "|"
                z &= .Cells("L_DR").Value & "|"
                z &= .Cells("L_BE").Value
            End With
            ' Keys match ListeEinlesen and the file export, for example row 12 goes to L12.
            Call Reg.Schreiben(Key, "L" & i.ToString.PadLeft(2, "0"), z)
        Next
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Guarded so a change during Load does not store the state or rebuild the layout.
        If aktuall = True Then
            Call Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Call FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Call Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Call FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuAktuallisieren_Click(sender As Object, e As EventArgs) Handles mnuAktuallisieren.Click
        Call LayerErstellenUndAktuallisieren()
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Suppresses the Resize handler, so the minimized size is not saved as the window size.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub LSV_Click(sender As Object, e As EventArgs) Handles mnuLSV.Click
        Call StarteBefehl(StartCode, "O_LS", "")
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim s As String = "layerverwaltung.htm"
        Call HilfeDateiStart(s)
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Public Sub LayerVorgaben(ByVal überschreiben As Boolean)
        ' One default per layer number 0 to 15, with fields separated by pipes: name, colours for
        ' variants 1 to 3, line type, widths for groups 0 to 4, transparency, print flag and a
        ' localized description. The padding spaces are part of the stored text.
        Dim s() As String = {"-SONDERLAYER_____|253|253|253|  CONTINUOUS|0.00|0.00|0.00|0.00|0.00| 0| True|" & Sp.La(28),
                             "-SICHTBARE_KANTE_|  2|  5|250|  CONTINUOUS|1.00|0.70|0.50|0.35|0.25| 0| True|" & Sp.La(29),
                             "-GEWINDE_LINIE___|  1|  1|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(30),
                             "-VERDECKTE_KANTE_|  3|  3|251|    VERDECKT|0.70|0.50|0.35|0.25|0.18| 0| True|" & Sp.La(31),
                             "-SCHNITT_KANTE___|  2|  5|250|STRICHPUNKT2|1.00|0.70|0.50|0.35|0.25| 0| True|" & Sp.La(32),
                             "-MITTELLINIE_____|  1|  1|252| STRICHPUNKT|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(33),
                             "-SYMBOLE_________|  1|  1|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(34),
                             "-HILFSLINIE______|  6|  6|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0|False|" & Sp.La(35),
                             "-SCHRAFFUR_______|  7|  7|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(36),
                             "-BEMASSUNG_______|  7|  7|252|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(37),
                             "-TEXT_-2_5_______|  4|  4|253|  CONTINUOUS|0.35|0.25|0.18|0.13|0.09| 0| True|" & Sp.La(38),
                             "-TEXT_2_5________|  6|  6|253|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|" & Sp.La(39),
                             "-TEXT_3_5________|  1|  1|253|  CONTINUOUS|0.70|0.50|0.35|0.25|0.18| 0| True|" & Sp.La(40),
                             "-TEXT_5_0________|  3|  3|253|  CONTINUOUS|1.00|0.70|0.50|0.35|0.25| 0| True|" & Sp.La(41),
                             "-TEXT_7_0________|  2|  5|253|  CONTINUOUS|1.40|1.00|0.70|0.50|0.35| 0| True|" & Sp.La(42),
                             "-TEXT_10_0_______|  5|  2|253|  CONTINUOUS|2.00|1.40|1.00|0.70|0.50| 0| True|" & Sp.La(43)}
        Dim i As Short
        ' When überschreiben is True, every entry is replaced. When it is False, entries go
        ' through Reg.Vorgabe instead of Reg.Schreiben.
        If überschreiben = True Then
            For i = 0 To 15
                Call Reg.Schreiben(Key, "L" & i.ToString.PadLeft(2, "0"), s(i))
            Next
        Else
            For i = 0 To 15
                Call Reg.Vorgabe(Key, "L" & i.ToString.PadLeft(2, "0"), s(i))
            Next
        End If
    End Sub

    Private Sub LayerErstellenUndAktuallisieren()
        ' The status message is painted before the loop starts. It is cleared on success and
        ' replaced by message 33 if CAD.Start fails.
        mnuTsFehler.Text = Sp.Alle(38)
        mnuTS.Refresh()
        If CAD.Start(False, True) Then
            ' The background is chosen from the active colour variant W.
            Call Hintergrund(CInt(Reg.Lesen(Key, "W")))
            Dim als As AcadLayers = BCadObj.ActiveDocument.Layers
            Dim LSNP As LayerSeitenNamenPrüfung
            Dim i As Short
            ' Every layer in the document is checked by name. Those that LSV.SeitenNamenPrüfen
            ' reports as belonging to the layer system get the registry row numbered LSNP.LN.
            ' Other layers are left unchanged.
            For i = 0 To als.Count - 1
                LSNP = LSV.SeitenNamenPrüfen(als.Item(i).Name)
                If LSNP.LayerInPmLayerSystem = True Then Call Layer.Aktuallisieren(Layer.RegLesen(LSNP.LN), als.Item(i))
                If LSNP.LayerInPmLayerSystem = True Then Call Layer.Aktuallisieren(Layer.RegLesen(LSNP.LN), als.Item(i))
            Next
            ' After the layers, Layer.BM_Aktuallisieren runs and Regen is called.
            Call Layer.BM_Aktuallisieren()
            Call Regen()
            mnuTsFehler.Text = ""
        Else
            mnuTsFehler.Text = Sp.Alle(33)
        End If
    End Sub

    ''' <summary>
    ''' Hovering over the menus, the grid or the left splitter panel hands the form to
    ''' Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTsAus.MouseMove, mnuTS.MouseMove, mnuL.MouseMove, SC1.Panel1.MouseMove, L.MouseMove, W.MouseMove
        Call Fu.FormVordergrund(Me)
    End Sub

End Class
