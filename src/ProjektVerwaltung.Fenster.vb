' Sets up, checks and saves the state of a project window whose settings are kept through Reg
' under Key. On Load it passes each setting name with an initial value to Reg.Vorgabe and fills
' texts and tooltips from Sp. It then restores the L1 column order from "SS" and builds one L2 row
' per LI entry from the flags in "SE". On Shown it checks that the stored project root "PV"
' exists, asking for a folder and closing the form on cancel, and then sets aktuall to True. The
' move, resize, splitter and L0 selection handlers write settings only once aktuall is True, and
' FormClosing writes the current column order back to "SS".
Option Explicit On
Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    Private Sub Öffnen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The names given to Reg.Vorgabe here are the same ones later read with Reg.Lesen and
        ' written with Reg.Schreiben, so renaming one means changing every use.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 715)
        Reg.Vorgabe(Key, "Wmax", 1070)
        Reg.Vorgabe(Key, "Hmin", 370)
        Reg.Vorgabe(Key, "Hmax", 530)

        ' SC2 and SC3 are also the names under which SC2_SplitterMoved and SC3_SplitterMoved store
        ' SplitterDistance.
        Reg.Vorgabe(Key, "SC2", 160)
        Reg.Vorgabe(Key, "SC3", 110)

        ' The initial project root comes from the "DWG" value under the separate "Pfad" key, not
        ' from Key.
        Reg.Vorgabe(Key, "PV", Reg.Lesen("Pfad", "DWG"))
        Reg.Vorgabe(Key, "PVak", "Projekt\Antrieb\")

        ' Both strings hold twelve "|"-separated entries, and entry i belongs to LI(i): in "SE" it
        ' is the checkbox of L2 row i, in "SS" the DisplayIndex of column LI(i).
        Reg.Vorgabe(Key, "SE", "1|1|1|1|1|1|1|1|1|1|1|1")
        Reg.Vorgabe(Key, "SS", "1|2|3|4|5|6|7|8|9|10|11|12")

        Reg.Vorgabe(Key, "L1_Sort", 0)
        Reg.Vorgabe(Key, "L1_Sort_ColumnNamen", "L1_DateiNamen")

        Reg.Vorgabe(Key, "SuchText", "Welle")
        Reg.Vorgabe(Key, "SuchTextListe", "Welle")

        ' Values 0 to 3 choose the top, left, right or bottom panel in the two Select Case blocks
        ' at the end of Load.
        Reg.Vorgabe(Key, "L0_MenuPos", 3)
        Reg.Vorgabe(Key, "L1_MenuPos", 3)

        Reg.Vorgabe(Key, "OpBild", True)
        Reg.Vorgabe(Key, "OpVerz", True)

        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.ZPv(0) & Definitionen.Programm.Überschrift

        L0Meldung.Text = Sp.Alle(38)
        L1Meldung.Text = Sp.Alle(38)

        L1.Columns("L1_S").HeaderText = "↓↓"
        L1.Columns("L1_S").ToolTipText = Sp.ZPv(22)
        L1.Columns("L1_DateiNamen").HeaderText = Sp.ZPv(1)
        L1.Columns("L1_CadBezeichnung1").HeaderText = Sp.ZPv(3)
        L1.Columns("L1_CadBezeichnung2").HeaderText = Sp.ZPv(4)
        L1.Columns("L1_CadZeichnungsNamen").HeaderText = Sp.ZPv(2)
        L1.Columns("L1_CadErstellerNamen").HeaderText = Sp.ZPv(5)
        L1.Columns("L1_CadErstellDatum").HeaderText = Sp.ZPv(6)
        L1.Columns("L1_CadWaermebehandlung").HeaderText = Sp.ZPv(63)
        L1.Columns("L1_CadOberflaeche").HeaderText = Sp.ZPv(64)
        L1.Columns("L1_CadMassstab").HeaderText = Sp.ZPv(65)
        L1.Columns("L1_CadWerkstoff").HeaderText = Sp.ZPv(66)
        L1.Columns("L1_CadGewicht").HeaderText = Sp.ZPv(67)
        L1.Columns("L1_Bemerkung").HeaderText = Sp.ZPv(68)

        '-------------------L1 -------------------
        L1_CMS_L1_Dateinamen_Über.Text = Sp.ZPv(69)
        L1_CMS_L1_Dateinamen_Button.Text = Sp.ZPv(73)

        L1_CMS_L1_CadBezeichnung1_Über.Text = Sp.ZPv(70)
        L1_CMS_L1_CadBezeichnung1_Button.Text = Sp.ZPv(73)

        L1_CMS_L1_CadBezeichnung2_Über.Text = Sp.ZPv(71)
        L1_CMS_L1_CadBezeichnung2_Button.Text = Sp.ZPv(73)

        L1_CMS_L1_CadZeichnungsNamen_Über.Text = Sp.ZPv(72)
        L1_CMS_L1_CadZeichnungsNamen_Button.Text = Sp.ZPv(73)

        L1_Ts_Edit.Text = Sp.DE(0)

        '-------------------VorSchau-------------------
        L2_T.Text = Sp.ZPv(25)
        L2_TsAlleEin.Text = Sp.ZPv(74)
        L2_TsAlleAus.Text = Sp.ZPv(76)
        OP_BildEin.Text = Sp.ZPv(78)
        OP_VerzeichnissEin.Text = Sp.ZPv(79)
        OP_ZeichnungPfadÖffnen.Text = Sp.ZPv(45)
        OP_ZeichnungPfadÖffnen.Text = Sp.ZPv(45)
        OP_Aktuallisieren.Text = Sp.ZPv(81)
        XDWGFADECTL_text.Text = Sp.ZPv(85)

        mnuTsInfo.Text = ""

        Visible = False
        '------------------------ToolTipText setzen------------------------
        If CType(Reg.Lesen("Einstellungen", "mTT"), Boolean) = True Then

            ControlBox = True
            TT.Active = True

            TT.SetToolTip(VorSchauBild, Sp.Alle(67))

            L0_Ts_NeuesProjekt.ToolTipText = Sp.ZPv(99)
            L0_Ts_NeueProjektEbene.ToolTipText = Sp.ZPv(27)
            L0_Ts_Umbenennen.ToolTipText = Sp.ZPv(17)
            L0_Ts_Löschen.ToolTipText = Sp.ZPv(18)
            ' This shows "PV" as it was read during Load; Öffnen_Shown sets this tooltip again if
            ' a new folder is chosen there.
            L0_Ts_ProjektPfadÄndern.ToolTipText = Sp.ZPv(19) & vbCrLf & Reg.Lesen(Key, "PV")
            L0_Ts_Download.ToolTipText = Sp.OB(0) & vbCrLf & Sp.OB(17)

            L1_Ts_Öffnen.ToolTipText = Sp.ZPv(21)
            L1_Ts_Schließen.ToolTipText = Sp.ZPv(62)

            L1_Ts_DWT.ToolTipText = Sp.ZPv(9) & vbCrLf & vbCrLf & Sp.ZPv(10)
            L1_Ts_Kopieren.ToolTipText = Sp.ZPv(11) & vbCrLf & vbCrLf & Sp.ZPv(12)
            L1_Ts_Anlegen.ToolTipText = Sp.ZPv(87) & vbCrLf & vbCrLf & Sp.ZPv(88)
            L1_Ts_BaugruppeAnlegen.ToolTipText = Sp.ZPv(15) & vbCrLf & vbCrLf & Sp.ZPv(16)
            L1_Ts_KonstruktionsElementHinzu.ToolTipText = Sp.ZPv(13) & vbCrLf & vbCrLf & Sp.ZPv(14)
            L1_Ts_KonstruktionsElementAktualisieren.ToolTipText = Sp.ZPv(28)
            L1_Ts_Einfügen.ToolTipText = Sp.ZPv(23)
            L1_Ts_EinfügenMB.ToolTipText = Sp.ZPv(26)
            L1_Ts_Umbenennen.ToolTipText = Sp.ZPv(17)
            L1_Ts_Löschen.ToolTipText = Sp.ZPv(18)
            L1_Ts_VorschauErstellen.ToolTipText = Sp.ZPv(61)

            L2_TsAlleEin.ToolTipText = Sp.ZPv(75)
            L2_TsAlleAus.ToolTipText = Sp.ZPv(77)
            TT.SetToolTip(OP_Anzahl, Sp.ZPv(80))
            TT.SetToolTip(OP_Aktuallisieren, Sp.ZPv(82) & vbCrLf & vbCrLf & Sp.ZPv(83) & vbCrLf & Sp.ZPv(84))
            TT.SetToolTip(XDWGFADECTL, Sp.ZPv(86) & vbCrLf & Sp.ZPv(89))
            TT.SetToolTip(XDWGFADECTL_text, Sp.ZPv(86) & vbCrLf & Sp.ZPv(89))

            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

        Else

            ControlBox = False
            TT.Active = False

        End If

        L0_Ts.Cursor = Cursors.Hand
        L1_Ts.Cursor = Cursors.Hand

        L1_CMS_L1_Dateinamen.Cursor = Cursors.Hand
        L1_CMS_L1_CadBezeichnung1.Cursor = Cursors.Hand
        L1_CMS_L1_CadBezeichnung2.Cursor = Cursors.Hand
        L1_CMS_L1_CadZeichnungsNamen.Cursor = Cursors.Hand

        Dim s As Short
        Dim g As Array, zb As Array

        ' Entry i is converted to Integer and becomes the DisplayIndex of column LI(i); with the
        ' default "1|2|...|12", column LI(0) gets index 1 and LI(11) gets index 12.
        g = CType(Reg.Lesen(Key, "SS").ToString, String).Split(CType("|", Char))
        For s = 0 To g.Length - 1
            L1.Columns.Item(LI(s)).DisplayIndex = CType(g(s), Integer)
        Next s

        zb = Reg.Lesen(Key, "SE").ToString.Split(CType("|", Char))

        ' Clearing first leaves exactly the twelve rows added below. Each row holds the flag from
        ' "SE", a caption, and in cell 2 the column name LI(i) that the row belongs to.
        With L2.Rows
            .Clear()

            .Add()
            ' Converting the string "1" to Boolean gives True and "0" gives False, so the default
            ' "SE" checks every row.
            .Item(.Count - 1).Cells(0).Value = CType(zb(0), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(1)
            .Item(.Count - 1).Cells(2).Value = LI(0)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(1), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(3)
            .Item(.Count - 1).Cells(2).Value = LI(1)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(2), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(4)
            .Item(.Count - 1).Cells(2).Value = LI(2)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(3), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(2)
            .Item(.Count - 1).Cells(2).Value = LI(3)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(4), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(5)
            .Item(.Count - 1).Cells(2).Value = LI(4)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(5), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(6)
            .Item(.Count - 1).Cells(2).Value = LI(5)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(6), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(63)
            .Item(.Count - 1).Cells(2).Value = LI(6)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(7), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(64)
            .Item(.Count - 1).Cells(2).Value = LI(7)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(8), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(65)
            .Item(.Count - 1).Cells(2).Value = LI(8)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(9), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(66)
            .Item(.Count - 1).Cells(2).Value = LI(9)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(10), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(67)
            .Item(.Count - 1).Cells(2).Value = LI(10)

            .Add()
            .Item(.Count - 1).Cells(0).Value = CType(zb(11), Boolean)
            .Item(.Count - 1).Cells(1).Value = Sp.ZPv(68)
            .Item(.Count - 1).Cells(2).Value = LI(11)

        End With

        OP_BildEin.Checked = CType(Reg.Lesen(Key, "OpBild"), Boolean)
        OP_VerzeichnissEin.Checked = CType(Reg.Lesen(Key, "OpVerz"), Boolean)

        OP_EinAus()

        L2_Ts.Cursor = Cursors.Hand

        L2_AnzeigeAK()

        mnuTsErw.Checked = CType(Reg.Lesen(Key, "TsErw"), Boolean)
        mnuTsFix.Checked = CType(Reg.Lesen(Key, "TsFix"), Boolean)

        Fu.FensterAnpassen(Me, Key, 4, StartCode, SC2, SC3, Nothing, Nothing)

        ' A stored value outside 0 to 3 matches no Case, and L0_Ts is then not added to any panel.
        Select Case CType(Reg.Lesen(Key, "L0_MenuPos"), Integer)
            Case 0
                L0_TSC.TopToolStripPanel.Controls.Add(L0_Ts)
            Case 1
                L0_TSC.LeftToolStripPanel.Controls.Add(L0_Ts)
            Case 2
                L0_TSC.RightToolStripPanel.Controls.Add(L0_Ts)
            Case 3
                L0_TSC.BottomToolStripPanel.Controls.Add(L0_Ts)
        End Select

        Select Case CType(Reg.Lesen(Key, "L1_MenuPos"), Integer)

            Case 0
                L1_TSC.TopToolStripPanel.Controls.Add(L1_Ts)
            Case 1
                L1_TSC.LeftToolStripPanel.Controls.Add(L1_Ts)
            Case 2
                L1_TSC.RightToolStripPanel.Controls.Add(L1_Ts)
            Case 3
                L1_TSC.BottomToolStripPanel.Controls.Add(L1_Ts)
        End Select

        DBL_Event_Ausführen = True

    End Sub

    Private Sub Öffnen_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Dim st As String
        Dim afd As New FolderBrowserDialog

        Fu.Anhalten(0.1)

        st = CType(Reg.Lesen(Key, "PV"), String)

        ' When the stored root folder is missing, the user is warned and must pick one; this runs
        ' before aktuall is set, so the handlers gated by it still do nothing.
        If IO.Directory.Exists(st) = False Then

            MsgBox(Sp.ZPv(90) & vbCrLf & Sp.ZPv(91) & vbCrLf & vbCrLf & Sp.ZPv(92) & vbCrLf & Sp.ZPv(93), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, Text)

            afd.SelectedPath = CType(Reg.Lesen(Key, "PV"), String)
            afd.Description = Sp.ZPv(43)

            ' Cancel closes the form and leaves Shown, so aktuall stays False; Öffnen_FormClosing
            ' still runs and saves the column order.
            If afd.ShowDialog = DialogResult.Cancel Then
                Close()
                Exit Sub
            Else
                ' TrimEnd followed by "\" leaves exactly one trailing backslash: both "C:\Proj"
                ' and "C:\Proj\" are stored as "C:\Proj\".
                Reg.Schreiben(Key, "PV", afd.SelectedPath.TrimEnd(CType("\", Char)) & "\")

                Dim ll As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

                ' The first entry of the recursive listing becomes the stored subfolder; when the
                ' chosen folder has no subfolders, "PVak" is emptied.
                ll = My.Computer.FileSystem.GetDirectories(afd.SelectedPath, FileIO.SearchOption.SearchAllSubDirectories)
                If ll.Count = 0 Then
                    Reg.Schreiben(Key, "PVak", "")
                Else
                    ' Removing the chosen path keeps the leading separator: "C:\Proj\A" minus
                    ' "C:\Proj" is "\A", stored as "\A\". TrimEnd without arguments strips only
                    ' white space here, not backslashes.
                    Reg.Schreiben(Key, "PVak", ll(0).Replace(afd.SelectedPath.TrimEnd, "") & "\")
                End If

                ' Refreshed because "PV" and "PVak" may have just changed after Load set these
                ' tooltips.
                L0_Ts_ProjektPfadÄndern.ToolTipText = Sp.ZPv(19) & vbCrLf & Reg.Lesen(Key, "PV")
                L0_Ts_ProjektPfadÖffnen.ToolTipText = Sp.ZPv(20) & L0_GewähltesProjektVerzeichnis()
                TT.SetToolTip(OP_ZeichnungPfadÖffnen, Sp.ZPv(45) & vbCrLf & L0_GewähltesProjektVerzeichnis())

            End If

        End If

        ' A second check covers a stored subfolder that no longer exists; "PVak" is then cleared
        ' even when the root itself was valid.
        st = L0_GewähltesProjektVerzeichnis()

        If IO.Directory.Exists(st) = False Then
            Reg.Schreiben(Key, "PVak", "")
        End If

        '----------------------------------------------
        L0_VerZeichnisAK()
        L0.Focus()
        ' Only from here on do the move, resize, splitter and L0 selection handlers write
        ' settings.
        aktuall = True

        DB_DateiVorhandenMitAbfrage()

    End Sub

    Private Sub Öffnen_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("projektverwaltung.html")
    End Sub

    Private Sub Öffnen_FormClosing(ByVal eventSender As Object, ByVal eventArgs As FormClosingEventArgs) Handles Me.FormClosing

        Dim s As Short, xx As String = ""
        ' Builds the "SS" string in LI order, the same order Load reads it in: display indexes 0,
        ' 2, 1 give "0|2|1|", and the trailing separator is trimmed off to leave "0|2|1".
        For s = 0 To CType(LI.Length - 1, Short)
            xx = xx & L1.Columns.Item(LI(s)).DisplayIndex.ToString & "|"
        Next s

        xx = xx.Trim(CType("|", Char))
        Reg.Schreiben(Key, "SS", xx)

        Fu.StarteBefehl(StartCode, "*L", "")

    End Sub

    Private Sub Form_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        If aktuall = True Then
            Fu.FormMove(Me)
        End If
    End Sub

    Private Sub SC2_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SC2.SplitterMoved
        If aktuall = True Then
            ' Stored under the same name that Load passes to Reg.Vorgabe for SC2, so the next Load
            ' starts from this value.
            Reg.Schreiben(Key, "SC2", CType(SC2.SplitterDistance, Integer))
        End If
    End Sub

    Private Sub SC3_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SC3.SplitterMoved
        If aktuall = True Then
            Reg.Schreiben(Key, "SC3", CType(SC3.SplitterDistance, Integer))
        End If
    End Sub

    Private Sub SC1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall = True Then
            Fu.resizeUndSplitterSichern(Me, Key)
        End If
    End Sub

    Private Sub Form_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If aktuall = True Then
            Fu.resizeUndSplitterSichern(Me, Key)
            ' PB is kept 150 pixels narrower than mnuTS; a width of 800 gives 650.
            PB.Width = CType(mnuTS.Width - 150, Integer)
        End If
    End Sub

    Private Sub VorSchauBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VorSchauBild.Click
        Fu.ZoomBildAnzeigen(CType(VorSchauBild.Tag, String), VorSchauBild.BackColor)
    End Sub

    Public Sub BildVorschauAnzeigen()
        Try
            ' The path is the directory from L0_GewähltesProjektVerzeichnis followed by the
            ' L1_DateiNamen cell of the first selected row; if this throws, for example when no
            ' row is selected, an empty path is passed instead.
            Fu.BildAnzeigen(L0_GewähltesProjektVerzeichnis() & L1.SelectedRows(0).Cells("L1_DateiNamen").Value.ToString, VorSchauBild)
        Catch ex As Exception
            Fu.BildAnzeigen("", VorSchauBild)
        End Try
    End Sub

    Private Sub L0_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles L0.AfterSelect
        If aktuall = True Then
            ' Any leading backslashes of the node name are removed before it is stored as "PVak".
            ' Both Path properties and the check after them use the directory obtained after this
            ' write.
            Reg.Schreiben(Key, "PVak", e.Node.Name.TrimStart(CType("\", Char)))
            Dim st As String = L0_GewähltesProjektVerzeichnis()
            DWL_VerzeichnisPrüfen.Path = st
            DBL_VerzeichnisPrüfen.Path = st
            DB_DateiVorhandenMitAbfrage()
        End If
        ' This runs even while aktuall is False, so the tooltip follows the selection during
        ' startup too.
        L0_Ts_ProjektPfadÖffnen.ToolTipText = Sp.ZPv(20) & vbCrLf & L0_GewähltesProjektVerzeichnis()
    End Sub

End Class
