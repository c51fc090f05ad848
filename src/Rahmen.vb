' Lets the user choose a drawing frame (FOR_*), a title block (SCHR_*) and a logo (LOGO_*) from
' DWG files in a configured folder, and keeps the active BricsCAD drawing in step with that
' choice. Load seeds the registry defaults, fills the three grids with ListenEinlesen and the
' printer and paper lists, then calls BlöckeAnzeigenUndBlöckeAktuallisieren(True), which scans the
' drawing's inserts and selects the matching grid rows. Selection changes call the same method
' with False, which deletes the found blocks, inserts the chosen files and then sets limits, zoom,
' page number and plot settings. The shared flag aktuall keeps event handlers quiet while code
' changes controls. The RaDa fields and Attribute carry block references, sizes and attribute
' values between the scan and the reinsertion.
Imports BricscadDb
Imports BricscadApp
Imports System.Drawing.Printing
Imports System.IO

Friend Class Rahmen
    Public Const Key As String = "Rahmen1"
    ''' <summary>
    ''' Guard flag for the event handlers: while False, the selection, checkbox, combo, splitter,
    ''' move and resize handlers do nothing. Code therefore sets it False before it changes controls
    ''' and restores it afterwards, so filling lists, selecting rows or minimizing does not write
    ''' settings or reinsert blocks. Load sets it True only as its last step.
    ''' </summary>
    Public aktuall As Boolean

    ''' <summary>
    ''' Describes one placed block: ep is the insertion point, obj the block reference, and X and Y
    ''' the width and height taken from its bounding box.
    ''' </summary>
    Public Structure RaDa
        Dim ep As Double()
        Dim obj As Object
        Dim X As Double
        Dim Y As Double
    End Structure

    ''' <summary>
    ''' ap is the frame block, either found by the scan or just inserted. Its X and Y give the title
    ''' block and logo offsets, the plot window and the plot orientation.
    ''' </summary>
    Private ap As RaDa
    Private Schriftkopf As RaDa
    ''' <summary>
    ''' The SCHRATT block that carries the title block attributes. It is found by name prefix only
    ''' and has no grid row.
    ''' </summary>
    Private SchrAtt As RaDa
    Private Logo As RaDa

    ''' <summary>
    ''' Attribute values read by GetAttributes from the found frame or SCHRATT block and written by
    ''' SetAttributesAndAcadSummaryInfo onto newly inserted blocks, so the entries survive a change
    ''' of frame. Nothing clears it between scans, so it keeps the last values that were read.
    ''' </summary>
    Dim Attribute As LiAtt
    ''' <summary>
    ''' Used only to ask the printer named in PN for its paper sizes.
    ''' </summary>
    Private pd As New PrintDocument
    ''' <summary>
    ''' Folder of the FOR_, SCHR_ and LOGO_ drawings, read from registry section Pfad, value Rahmen,
    ''' each time the lists are built.
    ''' </summary>
    Private PfadDaten As String
    ''' <summary>
    ''' Identifier passed to Fu.FensterAnpassen and Fu.StarteBefehl, and stored in DE/asDialog while
    ''' the data editor is open.
    ''' </summary>
    Public Const StartCode As String = "V_RA"
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

#Disable Warning IDE1006 ' Benennungsstile
    ''' <summary>
    ''' Order matters here: defaults are seeded first, then captions, lists, printers and paper
    ''' sizes, then the stored options, and only then the drawing scan. aktuall stays False until
    ''' the end, so none of these steps triggers the handlers.
    ''' </summary>
    Private Sub Rahmen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
#Enable Warning IDE1006 ' Benennungsstile
        ' Defaultwerte
        Reg.Vorgabe(Key, "L", CType(0, Object))
        Reg.Vorgabe(Key, "T", CType(0, Object))
        Reg.Vorgabe(Key, "Wmin", CType(550, Object))
        Reg.Vorgabe(Key, "Wmax", CType(821, Object))
        Reg.Vorgabe(Key, "Hmin", CType(550, Object))
        Reg.Vorgabe(Key, "Hmax", CType(550, Object))
        ' SC2 is the splitter distance that SC2_SplitterMoved writes back under the same key.
        Reg.Vorgabe(Key, "SC2", CType(280, Object))
        Reg.Vorgabe(Key, "Op1", CType(True, Object))
        Reg.Vorgabe(Key, "Op2", CType(True, Object))
        Reg.Vorgabe(Key, "Op4", CType(True, Object))
        Reg.Vorgabe(Key, "Op5", CType(True, Object))

        ' These seeds back the two menu check states read a few steps below.
        Reg.Vorgabe(Key, "TsErw", CType(False, Object))
        Reg.Vorgabe(Key, "TsFix", CType(False, Object))

        ' Form Texte setzen
        Me.Text = Sp.Ra(0) & Programm.Überschrift
        DatenEdit.Text = Sp.Ra(1)

        Op_1.Text = Sp.Ra(2)
        OP_2.Text = Sp.Ra(3)
        OP_4.Text = Sp.Ra(4)
        OP_5.Text = Sp.Ra(5)


        PNT.Text = Sp.Ra(6)
        PST.Text = Sp.Ra(7)
        PTT.Text = Sp.Ra(8)

        ' The status item shows Sp.Alle(38) while work runs. BlöckeAnzeigenUndBlöckeAktuallisieren
        ' sets it again at its start and clears it on success or sets Sp.Alle(33) when no document
        ' is available.
        mnuTsFehler.Text = Sp.Alle(38)
        mnuTS.Refresh()

        OP_aktuall.Text = Sp.Ra(10)

        Hinweis.Text = Sp.Ra(11) & vbCrLf & Sp.Ra(12)

        CM0_ZeichnungÖffnen.Text = Sp.Ra(16)
        CM0_VerzeichnissÖffnen.Text = Sp.Ra(17)
        CM0_ZeichnungLöschen.Text = Sp.Ra(18)
        CM1_ZeichnungÖffnen.Text = Sp.Ra(16)
        CM1_VerzeichnissÖffnen.Text = Sp.Ra(17)
        CM1_ZeichnungLöschen.Text = Sp.Ra(18)
        CM2_ZeichnungÖffnen.Text = Sp.Ra(16)
        CM2_VerzeichnissÖffnen.Text = Sp.Ra(17)
        CM2_ZeichnungLöschen.Text = Sp.Ra(18)

        ' sichtbar AUS damit nicht in der Taskley erscheint
        Me.Visible = False
        '*************
        'ToolTipTexte
        '************

        If CBool(Reg.Lesen("Einstellungen", "mTT")) = True Then
            ' The tooltip setting also decides whether the title bar shows its control box, and
            ' with it the help button that Rahmen_HelpButtonClicked handles.
            Me.ControlBox = True
            TT.Active = True
            TT.SetToolTip(L0, Sp.Ra(13))
            TT.SetToolTip(L1, Sp.Ra(14))
            TT.SetToolTip(L2, Sp.Ra(15))
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsAktu.ToolTipText = Sp.Alle(34)
            mnuTsLayListe.ToolTipText = Sp.Ra(22) & vbCrLf & Sp.Ra(23)

            mnuTSRahmenDeaktivieren.ToolTipText = Sp.Ra(24) & vbCrLf & Sp.Ra(25)
            mnuTSRahmenAktivieren.ToolTipText = Sp.Ra(26) & vbCrLf & Sp.Ra(27)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

        Else
            Me.ControlBox = False
            TT.Active = False
        End If

        ' Must run before the drawing scan, because the scan finds blocks by comparing their names
        ' with the DNA column of these grids.
        ListenEinlesen()

        ' DruckerNamen einlesen
        Try
            Dim i As Short
            Dim myPrinters As PrinterSettings.StringCollection
            ' When no printer is installed, PN.Items(0) throws. The catch then stores Op5 as
            ' false, and OP_5 is read below, so it starts unchecked.
            myPrinters = Printing.PrinterSettings.InstalledPrinters
            PN.Items.Clear()
            For i = 0 To myPrinters.Count - 1
                PN.Items.Add(myPrinters(i).ToString)
            Next i
            ' The first installed printer is only the default. A name stored earlier is shown in
            ' PN even if that printer is no longer listed.
            Reg.Vorgabe(Key, "DruckerNamen", CType(PN.Items(0).ToString, Object))
            PN.Text = CType(Reg.Lesen(Key, "DruckerNamen"), String)
        Catch ex As Exception
            MsgBox(Sp.Ra(28) & vbCrLf & Sp.Ra(29), MsgBoxStyle.Information, Me.Text)
            Reg.Schreiben(Key, "Op5", "false")
        End Try

        'DruckerPapierFormat einlesen
        Try
            ' Uses PN.Text, so it must follow the printer block. An empty paper list makes
            ' PS.Items(0) throw, which again switches Op5 off.
            PapierGrößeAk()
            Reg.Vorgabe(Key, "DruckerPapierNamen", CType(PS.Items(0).ToString, Object))
            PS.Text = CType(Reg.Lesen(Key, "DruckerPapierNamen"), String)
        Catch ex As Exception
            MsgBox(Sp.Ra(30) & vbCrLf & Sp.Ra(29), MsgBoxStyle.Information, Me.Text)
            Reg.Schreiben(Key, "Op5", "false")
        End Try

        ' These assignments fire CheckedChanged, but aktuall is still False, so nothing is written
        ' back or replotted.
        Op_1.Checked = CBool(Reg.Lesen(Key, "Op1"))
        OP_2.Checked = CBool(Reg.Lesen(Key, "Op2"))
        OP_4.Checked = CBool(Reg.Lesen(Key, "Op4"))
        OP_5.Checked = CBool(Reg.Lesen(Key, "Op5"))

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        mnuTsLayListe.Visible = False

        Fu.FensterAnpassen(Me, Key, 1, StartCode, SC2)

        ' Enables or disables the printer controls according to OP_4 and fills the plot style list
        ' before the scan can use them.
        PlottEinstellenAK()

        ' True means display only: the scan selects the rows of the blocks already in the drawing
        ' and inserts nothing.
        BlöckeAnzeigenUndBlöckeAktuallisieren(True)

        ' From here on, user changes to the controls are saved and applied.
        aktuall = True
    End Sub

#Disable Warning IDE1006 ' Benennungsstile
    Private Sub Rahmen_HelpButtonClicked(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
#Enable Warning IDE1006 ' Benennungsstile

        Dim myHelpFile As String
        myHelpFile = "rahmen.htm"
        Fu.HilfeDateiStart(myHelpFile)
    End Sub

#Disable Warning IDE1006 ' Benennungsstile
    Private Sub Rahmen_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
#Enable Warning IDE1006 ' Benennungsstile
        aktuall = False ' beim Freigeben leeren die Listen ihre Auswahl; L0..L2_SelectionChanged bleiben dann still
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub

    ''' <summary>
    ''' Checked so that positioning during Load or a minimize does not get stored.
    ''' </summary>
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        If aktuall Then
            Fu.FormMove(Me)
        End If
    End Sub

    Private Sub SC1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then
            Fu.resizeUndSplitterSichern(Me, Key)
        End If
    End Sub

    Private Sub Rahmen_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If aktuall Then
            Fu.resizeUndSplitterSichern(Me, Key)
        End If
    End Sub

    Private Sub SC2_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SC2.SplitterMoved
        ' The splitter distance is saved only after Load, so the layout applied in Load does not
        ' overwrite the stored value.
        If aktuall = True Then Reg.Schreiben(Key, "SC2", SC2.SplitterDistance)
    End Sub

    Private Sub L0_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L0.SelectionChanged
        ' A user selection runs the apply mode, which replaces the inserted blocks with the chosen
        ' rows.
        If aktuall AndAlso L0.SelectedRows.Count > 0 Then ' Mono leert die Auswahl beim Klick zuerst
            BlöckeAnzeigenUndBlöckeAktuallisieren(False)
        End If

    End Sub

    Private Sub Anzeige_0_Click(sender As Object, e As EventArgs) Handles Anzeige_0.Click
        ' The preview image is the DPF path plus .WMF, so each preview sits next to its drawing
        ' under the same base name.
        Fu.ZoomBildAnzeigen(L0.SelectedRows(0).Cells("L0_DPF").Value.ToString & ".WMF", Anzeige_0.BackColor)
    End Sub

    Private Sub L1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L1.SelectionChanged
        If aktuall AndAlso L1.SelectedRows.Count > 0 Then ' Mono leert die Auswahl beim Klick zuerst
            BlöckeAnzeigenUndBlöckeAktuallisieren(False)
        End If
    End Sub

    Private Sub Anzeige_1_Click(sender As Object, e As EventArgs) Handles Anzeige_1.Click
        Fu.ZoomBildAnzeigen(L1.SelectedRows(0).Cells("L1_DPF").Value.ToString & ".WMF", Anzeige_1.BackColor)
    End Sub

    Private Sub L2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2.SelectionChanged
        If aktuall AndAlso L2.SelectedRows.Count > 0 Then ' Mono leert die Auswahl beim Klick zuerst
            BlöckeAnzeigenUndBlöckeAktuallisieren(False)
        End If
    End Sub

    Private Sub Anzeige_2_Click(sender As Object, e As EventArgs) Handles Anzeige_2.Click
        Fu.ZoomBildAnzeigen(L2.SelectedRows(0).Cells("L2_DPF").Value.ToString & ".WMF", Anzeige_2.BackColor)
    End Sub

    Private Sub CM0_ZeichnungÖffnen_Click(sender As Object, e As EventArgs) Handles CM0_ZeichnungÖffnen.Click
        ' Row 0 is the placeholder "none" row with an empty path, so opening is skipped for it.
        If L0.SelectedRows(0).Index <> 0 Then
            Dim Pfad As String
            Pfad = CStr(L0.SelectedRows(0).Cells("L0_DPF").Value)
            ' A .dwl2 file next to the drawing stops the open and shows the Sp.Ra(21) message
            ' instead.
            If File.Exists(Pfad & ".dwl2") Then
                MsgBox(Sp.Ra(21), MsgBoxStyle.Information, Me.Text)
            Else
                DocOpen(Pfad & ".dwg")
            End If
        End If
    End Sub


    Private Sub CM0_VerzeichnissÖffnen_Click(sender As Object, e As EventArgs) Handles CM0_VerzeichnissÖffnen.Click
        CM_ExplorerÖffnen()
    End Sub

    Private Sub CM0_ZeichnungLöschen_Click(sender As Object, e As EventArgs) Handles CM0_ZeichnungLöschen.Click
        CM_ZeichnungundWmfLöschen(CStr(L0.SelectedRows(0).Cells("L0_DPF").Value), L0)
    End Sub


    Private Sub CM1_ZeichnungÖffnen_Click(sender As Object, e As EventArgs) Handles CM1_ZeichnungÖffnen.Click
        If L1.SelectedRows(0).Index <> 0 Then
            Dim Pfad As String
            Pfad = CStr(L1.SelectedRows(0).Cells("L1_DPF").Value)
            If File.Exists(Pfad & ".dwl2") Then
                MsgBox(Sp.Ra(21), MsgBoxStyle.Information, Me.Text)
            Else
                DocOpen(Pfad & ".dwg")
            End If
        End If
    End Sub

    Private Sub CM1_VerzeichnissÖffnen_Click(sender As Object, e As EventArgs) Handles CM1_VerzeichnissÖffnen.Click
        CM_ExplorerÖffnen()
    End Sub

    Private Sub CM1_ZeichnungLöschen_Click(sender As Object, e As EventArgs) Handles CM1_ZeichnungLöschen.Click
        CM_ZeichnungundWmfLöschen(CStr(L1.SelectedRows(0).Cells("L1_DPF").Value), L1)
    End Sub

    Private Sub CM2_ZeichnungÖffnen_Click(sender As Object, e As EventArgs) Handles CM2_ZeichnungÖffnen.Click
        If L2.SelectedRows(0).Index <> 0 Then
            Dim Pfad As String
            Pfad = CStr(L2.SelectedRows(0).Cells("L2_DPF").Value)
            If File.Exists(Pfad & ".dwl2") Then
                MsgBox(Sp.Ra(21), MsgBoxStyle.Information, Me.Text)
            Else
                DocOpen(Pfad & ".dwg")
            End If
        End If
    End Sub

    Private Sub CM2_VerzeichnissÖffnen_Click(sender As Object, e As EventArgs) Handles CM2_VerzeichnissÖffnen.Click
        CM_ExplorerÖffnen()
    End Sub

    Private Sub CM2_ZeichnungLöschen_Click(sender As Object, e As EventArgs) Handles CM2_ZeichnungLöschen.Click
        CM_ZeichnungundWmfLöschen(CStr(L2.SelectedRows(0).Cells("L2_DPF").Value), L2)
    End Sub

    ''' <summary>
    ''' Opens the frame data folder, not the selected file. Each of the three context menus uses it
    ''' the same way.
    ''' </summary>
    Private Sub CM_ExplorerÖffnen()
        Try
            Const App As String = "/e,"
            Dim Executable As String
            Dim Pfad As String

            ' The Explorer path is built from the parent of the system directory: a system
            ' directory of C:\Windows\System32 gives C:\Windows\explorer.exe.
            Executable = Directory.GetParent(Environment.SystemDirectory).FullName & "\explorer.exe"
            Pfad = CStr(Reg.Lesen("Pfad", "Rahmen"))
            Shell(Executable & " " & App & Pfad, AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(Sp.ND(41), CType(MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal, MsgBoxStyle), Sp.ZPv(0))
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected drawing and its preview to the recycle bin and removes its grid row.
    ''' Row 0 cannot be deleted, and a .dwl2 file next to the drawing blocks the delete.
    ''' </summary>
    Private Sub CM_ZeichnungundWmfLöschen(Pfad As String, Obj As DataGridView)
        ' Removing the row and selecting a new one fires SelectionChanged. With the flag off, this
        ' does not reinsert blocks into the drawing.
        aktuall = False

        Dim Zeile As Short = CShort(Obj.SelectedRows(0).Index)
        If Zeile > 0 Then
            If MsgBox(Sp.Ra(19), CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal, MsgBoxStyle), Me.Text) = MsgBoxResult.Yes Then
                If File.Exists(Pfad & ".dwl2") Then
                    MsgBox(Sp.Ra(21), MsgBoxStyle.Information, Me.Text)
                Else
                    If File.Exists(Pfad & ".Dwg") Then My.Computer.FileSystem.DeleteFile(Pfad & ".Dwg", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                    If File.Exists(Pfad & ".wmf") Then My.Computer.FileSystem.DeleteFile(Pfad & ".wmf", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
                    Obj.Rows.Remove(Obj.SelectedRows(0))
                    ' Keeps the cursor at the same position, moved back to the last row if needed:
                    ' deleting row 3 of rows 0 to 3 leaves rows 0 to 2, and Min(3, 2) selects row
                    ' 2.
                    Obj.Rows(Math.Min(CInt(Zeile), Obj.Rows.Count - 1)).Selected = True
                End If
            End If
        End If


        aktuall = True
    End Sub

#Disable Warning IDE1006 ' Benennungsstile
    Private Sub DatenEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DatenEdit.Click
#Enable Warning IDE1006 ' Benennungsstile
        ' DE/asDialog holds StartCode only while the editor dialog is open. It is reset to empty
        ' afterwards, even when ShowDialog throws.
        Reg.Schreiben("DE", "asDialog", StartCode)
        Try
            DwgDatenEditor.ShowDialog()
            DwgDatenEditor.Close()
        Catch ex As Exception
            MsgBox(Sp.Ra(20) & vbCrLf & Sp.DE(0))
        End Try
        Reg.Schreiben("DE", "asDialog", "")
    End Sub

    ''' <summary>
    ''' The scale command starts only when SkalierungButtonAnzeigeAK finds a usable document.
    ''' </summary>
    Private Sub SkalierungButton_Click(sender As Object, e As EventArgs) Handles SkalierungButton.Click
        If SkalierungButtonAnzeigeAK() Then Fu.StarteBefehl("*L", "O_MA", "")
    End Sub

    ''' <summary>
    ''' Enables the scale button and returns True when ObjektSuchen() returns 2. Otherwise it
    ''' disables the button, resets its caption to Sp.Mass(0) and returns False. ObjektSuchen() = 2
    ''' is the same condition that every drawing action in this form requires.
    ''' </summary>
    Public Function SkalierungButtonAnzeigeAK() As Boolean
        If ObjektSuchen() = 2 Then
            SkalierungButton.Enabled = True
            Return True
        Else
            SkalierungButton.Enabled = False
            SkalierungButton.Text = Sp.Mass(0)
            Return False
        End If
    End Function

    ''' <summary>
    ''' When the form becomes visible again, the button caption is refreshed from Fu.MassstabLesen,
    ''' but only while the button is enabled.
    ''' </summary>
    Private Sub OFZ_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If aktuall And SkalierungButton.Enabled Then
            SkalierungButton.Text = Fu.MassstabLesen()
        End If
    End Sub

    ''' <summary>
    ''' Stores the menu check state and reapplies the window layout. The aktuall guard keeps the
    ''' Load-time check assignment from calling FensterAnpassen twice.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode)
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Minimizing raises Resize. With the flag off, the minimized size is not stored by
        ' resizeUndSplitterSichern.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    ''' <summary>
    ''' Re-reads the drawing in display mode after Start succeeds, then refreshes the scale button
    ''' and the plot controls.
    ''' </summary>
    Private Sub mnuTsAktu_Click(sender As Object, e As EventArgs) Handles mnuTsAktu.Click
        If Start(False, True) Then
            SkalierungButtonAnzeigeAK()
            BlöckeAnzeigenUndBlöckeAktuallisieren(True)
            PlottEinstellenAK()
        End If
    End Sub

    ''' <summary>
    ''' Switches the layout through the CTAB system variable and then applies the grid selection to
    ''' the new layout. Any exception is swallowed, so a failed switch leaves the menu unchanged.
    ''' </summary>
    Private Sub mnuTsLayListe1_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuTsLayListe.DropDownItemClicked
        Dim obj As Object
        Try
            If ObjektSuchen() = 2 Then
                mnuTsLayListe.Text = e.ClickedItem.Text
                obj = Nothing
                BCadObj.ActiveDocument.SetVariable("CTAB", e.ClickedItem.Text)
                BlöckeAnzeigenUndBlöckeAktuallisieren(False)
                PlottEinstellenAK()
                SkalierungButtonAnzeigeAK()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Hides frame parts from the scan by renaming their block definitions. Any block in the window
    ''' selection whose name starts with FOR_, SCHR_, SCHRATT or LOGO_ gets the prefix
    ''' RahmenDeaktive, the click's tick count and an underscore, so the prefix tests in the scan no
    ''' longer match.
    ''' </summary>
    Private Sub mnuTSRahmenDektivieren_Click(sender As Object, e As EventArgs) Handles mnuTSRahmenDeaktivieren.Click
        Dim selection As AcadSelectionSet
        Dim i As Short
        Dim cmd As String
        Dim blocName As String
        ' The tick count is taken once per click, so all blocks renamed in one click share the
        ' same stamp.
        Dim dt As String = CStr(System.DateTime.Now.Ticks)

        If Start(False, True) Then
            Fu.FensterEinAus(Me, False)
            selection = AuswahlsatzFenster("INSERT")
            For i = 0 To selection.Count - 1
                blocName = CStr(selection.Item(CType(i, Object)).Name)
                If blocName.ToString.StartsWith("FOR_") Or blocName.ToString.StartsWith("SCHR_") Or blocName.ToString.StartsWith("SCHRATT") Or blocName.ToString.StartsWith("LOGO_") Then
                    ' Builds a Lisp call of the form (Command"_-rename" "_B""old""new"). Chr(34)
                    ' supplies the quotes around each argument.
                    cmd = "(Command" & Chr(34) & "_-rename" & Chr(34) & " " & Chr(34) & "_B" & Chr(34) & Chr(34) & blocName & Chr(34) & Chr(34) & "RahmenDeaktive" & dt & "_" & blocName & Chr(34) & ") "
                    CommandSend(cmd, False, False)
                    CAD.Prompt("Rahmen deaktiviert - " & blocName, 2)
                End If
            Next i
            BlöckeAnzeigenUndBlöckeAktuallisieren(True)
            Fu.FensterEinAus(Me, True)
        End If
    End Sub

    ''' <summary>
    ''' Undoes the rename done by deactivation for any selected block whose name starts with
    ''' RahmenDeaktive.
    ''' </summary>
    Private Sub mnuTSRahmenAktivieren_Click(sender As Object, e As EventArgs) Handles mnuTSRahmenAktivieren.Click
        Dim selection As AcadSelectionSet
        Dim i As Short
        Dim cmd As String
        Dim blocName As String
        Dim blocNameNeu As String
        Dim dt As String = CStr(System.DateTime.Now.Ticks)

        If Start(False, True) Then
            Fu.FensterEinAus(Me, False)
            selection = AuswahlsatzFenster("INSERT")
            For i = 0 To selection.Count - 1
                blocName = CStr(selection.Item(CType(i, Object)).Name)
                If blocName.ToString.StartsWith("RahmenDeaktive") Then
                    ' InStr is 1-based, so Substring at that position starts just after the first
                    ' underscore. RahmenDeaktive123_FOR_A4_H has its first underscore at position
                    ' 18, and Substring(18) gives FOR_A4_H. A tick count holds no underscore, so
                    ' the first underscore is always the separator.
                    blocNameNeu = blocName.Substring(InStr(blocName, "_"))
                    cmd = "(Command" & Chr(34) & "_-rename" & Chr(34) & " " & Chr(34) & "_B" & Chr(34) & Chr(34) & blocName & Chr(34) & Chr(34) & blocNameNeu & Chr(34) & ") "
                    CommandSend(cmd, False, False)
                    CAD.Prompt("Rahmen wieder aktiviert - " & blocNameNeu, 2)
                End If
            Next i
            BlöckeAnzeigenUndBlöckeAktuallisieren(True)
            Fu.FensterEinAus(Me, True)
        End If
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim myHelpFile As String
        myHelpFile = "rahmen.htm"
        Fu.HilfeDateiStart(myHelpFile)
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub


    Private Sub Op_1_CheckedChanged(sender As Object, e As EventArgs) Handles Op_1.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "Op1", Op_1.Checked)
        End If
    End Sub

    Private Sub Op_2_CheckedChanged(sender As Object, e As EventArgs) Handles OP_2.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "Op2", OP_2.Checked)
            ' Besides storing the option, the page number is switched in the drawing at once when
            ' a document is available.
            If (ObjektSuchen() = 2) Then NummerSeiteEin(OP_2.Checked, 7, "RS")
        End If

    End Sub


    ''' <summary>
    ''' Re-running PlottEinstellenAK enables or disables the printer, paper, style and Op5 controls
    ''' to match.
    ''' </summary>
    Private Sub OP_4_CheckedChanged(sender As Object, e As EventArgs) Handles OP_4.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "Op4", OP_4.Checked)
            PlottEinstellenAK()
        End If
    End Sub

    ''' <summary>
    ''' A new printer has other paper sizes. The list is rebuilt first, then the stored paper is
    ''' overwritten with the new printer's first size, not only seeded as a default.
    ''' </summary>
    Private Sub PN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PN.SelectedIndexChanged
        If aktuall Then
            PapierGrößeAk()
            Reg.Schreiben(Key, "DruckerNamen", PN.Items(PN.SelectedIndex).ToString)
            Reg.Schreiben(Key, "DruckerPapierNamen", PS.Items(0).ToString)
            PS.Text = CType(Reg.Lesen(Key, "DruckerPapierNamen"), String)
        End If
    End Sub

    Private Sub PS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PS.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "DruckerPapierNamen", PS.Text)
        End If
    End Sub

    Private Sub PT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles PT.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "DruckerStilTabelle", PT.Text)
        End If
    End Sub

    Private Sub OP_5_CheckedChanged(sender As Object, e As EventArgs) Handles OP_5.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "Op5", OP_5.Checked)
        End If
    End Sub


    ''' <summary>
    ''' Applies the current grid choice to the drawing, then sends the _preview command when a
    ''' document is available.
    ''' </summary>
    Private Sub OP_aktuall_Click(sender As Object, e As EventArgs) Handles OP_aktuall.Click
        BlöckeAnzeigenUndBlöckeAktuallisieren(False)
        If (ObjektSuchen() = 2) Then
            Dim t1 As String
            t1 = "(Command" & Chr(34) & "_preview" & Chr(34) & ") "
            CommandSend(t1, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Builds the three grids from the data folder. Each grid gets a placeholder row 0 whose sort
    ''' key puts it first after sorting, and its caption is then replaced by Sp.Ra(9) in bold. All
    ''' other code relies on row 0 being this "none" row with empty DNA and DPF.
    ''' </summary>
    Private Sub ListenEinlesen()
        Dim Bezeichnung As String
        Dim dna As String
        Dim dpf As String
        Dim index As Short
        Dim zeile As Short
        Dim b As Font = New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold)
        Dim ZeilenHöhe As Short = 15
        Dim dtArray() As String

        PfadDaten = CStr(Reg.Lesen("Pfad", "Rahmen"))

        ' A missing or unreadable folder makes GetFiles throw, and this method has no catch.
        dtArray = Directory.GetFiles(PfadDaten, "FOR_*.DWG")
        L0.Rows.Clear()
        zeile = CShort(L0.Rows.Add)
        L0.Rows(zeile).Height = ZeilenHöhe
        ' The grid is sorted descending, and lowercase z sorts above the upper-cased captions, so
        ' this row stays first.
        L0.Rows(zeile).Cells("L0_BEZ").Value = "zzzzzzz"
        L0.Rows(zeile).Cells("L0_DNA").Value = ""
        L0.Rows(zeile).Cells("L0_DPF").Value = ""

        For index = 0 To dtArray.Length - 1
            ' Normalizes each file path. C:\daten\FOR_A4_H.dwg gives DPF C:\DATEN\FOR_A4_H and DNA
            ' FOR_A4_H. InStrRev is 1-based, so Substring at its result starts just after the last
            ' backslash.
            dpf = dtArray(index).ToString.ToUpper.Replace("/", "\")
            dna = dpf.Substring(InStrRev(dpf, "\")).Replace(".DWG", "")
            dpf = dpf.Substring(0, InStrRev(dpf, "\")).Replace(".DWG", "") + dna

            ' The caption is taken from fixed character positions, so the name needs at least 8
            ' characters. FOR_A4_H gives A4, then "mit Heftrand" for the H at position 7. FOR_A33_
            ' gives A3 followed by "x A3" from position 6. Any text after position 8 is appended,
            ' and such longer names later disable the title block and logo lists.
            Bezeichnung = dna.Substring(4, 2)

            If dna.Substring(6, 1) <> "_" Then Bezeichnung = Bezeichnung & "    x A" & dna.Substring(6, 1)
            If dna.Substring(7, 1) = "H" Then Bezeichnung = Bezeichnung & "    mit Heftrand"
            If dna.Length > 8 Then Bezeichnung = Bezeichnung & "    " & dna.Substring(8)

            zeile = CShort(L0.Rows.Add)
            L0.Rows(zeile).Height = ZeilenHöhe
            L0.Rows(zeile).Cells("L0_BEZ").Value = Bezeichnung
            L0.Rows(zeile).Cells("L0_DNA").Value = dna
            L0.Rows(zeile).Cells("L0_DPF").Value = dpf
        Next
        L0.Sort(L0.Columns("L0_BEZ"), System.ComponentModel.ListSortDirection.Descending)
        L0.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ' The caption is replaced only after sorting, so the localized text does not affect the
        ' row order.
        L0.Rows.Item(0).Cells("L0_BEZ").Value = Sp.Ra(9)
        L0.Rows.Item(0).Cells("L0_BEZ").Style.Font = b

        dtArray = Directory.GetFiles(PfadDaten, "SCHR_*.DWG")
        L1.Rows.Clear()
        zeile = CShort(L1.Rows.Add)
        L1.Rows(zeile).Height = ZeilenHöhe
        L1.Rows(zeile).Cells("L1_BEZ").Value = "AAAAAAAAAAAAAAAAA"
        L1.Rows(zeile).Cells("L1_DNA").Value = ""
        L1.Rows(zeile).Cells("L1_DPF").Value = ""

        For index = 0 To dtArray.Length - 1
            dpf = dtArray(index).ToString.ToUpper.Replace("/", "\")
            dna = dpf.Substring(InStrRev(dpf, "\")).Replace(".DWG", "")
            dpf = dpf.Substring(0, InStrRev(dpf, "\")).Replace(".DWG", "") + dna
            Bezeichnung = ""

            ' The two characters after SCHR_ choose a localized caption, so SCHR_F_X shows
            ' Sp.Alle(55). Other names show everything after SCHR_, and a name needs at least 7
            ' characters.
            Select Case dna.Substring(5, 2)
                Case "F_"
                    Bezeichnung = Sp.Alle(55)
                Case "M_"
                    Bezeichnung = Sp.Alle(56)
                Case "G_"
                    Bezeichnung = Sp.Alle(57)
                Case "SG"
                    Bezeichnung = Sp.Alle(58)
                Case "PN"
                    Bezeichnung = Sp.Ra(31)
                Case Else
                    Bezeichnung = dna.Substring(5)
            End Select


            zeile = CShort(L1.Rows.Add)
            L1.Rows(zeile).Height = ZeilenHöhe
            L1.Rows(zeile).Cells("L1_BEZ").Value = Bezeichnung
            L1.Rows(zeile).Cells("L1_DNA").Value = dna
            L1.Rows(zeile).Cells("L1_DPF").Value = dpf
        Next
        L1.Sort(L1.Columns("L1_BEZ"), System.ComponentModel.ListSortDirection.Ascending)
        L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L1.Rows.Item(0).Cells("L1_BEZ").Value = Sp.Ra(9)
        L1.Rows.Item(0).Cells("L1_BEZ").Style.Font = b

        dtArray = Directory.GetFiles(PfadDaten, "LOGO_*.DWG")
        L2.Rows.Clear()
        zeile = CShort(L2.Rows.Add)
        L2.Rows(zeile).Height = ZeilenHöhe
        ' Placeholder meant to sort first in the ascending sort, as in L1 (Mono sorts the empty
        ' L2_DNA of this row last); it is replaced by Sp.Ra(9) afterwards.
        L2.Rows(zeile).Cells("L2_BEZ").Value = "AAAAAAAAAAAAAAAAA"
        L2.Rows(zeile).Cells("L2_DNA").Value = ""
        L2.Rows(zeile).Cells("L2_DPF").Value = ""

        For index = 0 To dtArray.Length - 1
            dpf = dtArray(index).ToString.ToUpper.Replace("/", "\")
            dna = dpf.Substring(InStrRev(dpf, "\")).Replace(".DWG", "")
            dpf = dpf.Substring(0, InStrRev(dpf, "\")).Replace(".DWG", "") + dna

            ' A logo's caption is its name after LOGO_.
            Bezeichnung = dna.Substring(5)
            zeile = CShort(L2.Rows.Add)
            L2.Rows(zeile).Height = ZeilenHöhe
            L2.Rows(zeile).Cells("L2_BEZ").Value = Bezeichnung
            L2.Rows(zeile).Cells("L2_DNA").Value = dna
            L2.Rows(zeile).Cells("L2_DPF").Value = dpf
        Next
        L2.Sort(L2.Columns("L2_BEZ"), System.ComponentModel.ListSortDirection.Ascending)
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.Rows.Item(0).Cells("L2_BEZ").Value = Sp.Ra(9)
        L2.Rows.Item(0).Cells("L2_BEZ").Style.Font = b
    End Sub

    ''' <summary>
    ''' With nurAnzeigen True it only mirrors the drawing: it selects the rows of the found blocks
    ''' and shows their previews. With False it deletes the found frame, title block, SCHRATT and
    ''' logo, and inserts the selected files with scale F. Both modes then apply zoom, page number
    ''' and plot options, and the method needs an active document.
    ''' </summary>
    Private Sub BlöckeAnzeigenUndBlöckeAktuallisieren(nurAnzeigen As Boolean)

        mnuTsFehler.Text = Sp.Alle(38)
        mnuTS.Refresh()

        Dim obj As Object
        Dim item As AcadBlockReference
        Dim lay As AcadLayouts
        Dim index As Short
        Dim zeile As Short
        Dim rahmenzeile As Short
        Dim schrzeile As Short
        Dim logozeile As Short
        Dim rahmenmin As Object
        Dim rahmenmax As Object
        Dim F As Double
        Dim spalte() As Double
        Dim AK As Boolean


        ' The row selections made below would otherwise re-enter this method through
        ' SelectionChanged. AK restores the caller's state at the end and at each early exit.
        AK = aktuall
        aktuall = False

        ' Clears the references from the previous run, so the delete steps touch only blocks found
        ' in this scan.
        item = Nothing
        ap.obj = Nothing
        rahmenzeile = 0
        Schriftkopf.obj = Nothing
        schrzeile = 0
        Logo.obj = Nothing
        logozeile = 0
        SchrAtt.obj = Nothing

        If ObjektSuchen() = 2 Then
            mnuTsLayListe.DropDownItems.Clear()
            lay = BCadObj.ActiveDocument.Layouts
            ' Rebuilds the layout menu from the document's layouts and shows the current one as
            ' its caption.
            mnuTsLayListe.Text = CType(BCadObj.ActiveDocument.GetVariable("CTAB"), String)
            For index = 0 To lay.Count - 1
                mnuTsLayListe.DropDownItems.Add(lay.Item(index).Name)
            Next
            mnuTsLayListe.Visible = True

            'Skalierung selbst steuern
            Select Case BCadObj.ActiveDocument.ActiveSpace

                ' F is the scale for inserts and offsets: 1 in paper space, and the stored drawing
                ' scale in model space.
                Case AcActiveSpace.acPaperSpace
                    F = 1

                Case AcActiveSpace.acModelSpace
                    F = Fu.MassstabSkalierungAsDouble(2)

            End Select


            ' Scans every insert. Blocks are matched by EffectiveName against the DNA column, and
            ' the matching row index is remembered. The outer loop continues after a match, so a
            ' later block of the same kind replaces an earlier one.
            obj = AuswahlsatzAlles("Insert")
            For index = 0 To obj.Count - 1
                Try
                    item = obj.Item(index)
                    Select Case True
                        Case item.Name.ToString.StartsWith("FOR_")
                            ' Rahmen
                            For zeile = 1 To L0.RowCount - 1
                                If item.EffectiveName = L0.Rows(zeile).Cells("L0_DNA").Value Then
                                    ap.obj = item
                                    rahmenmin = Nothing
                                    rahmenmax = Nothing
                                    ' The size comes from the bounding box: a minimum of (0,0) and
                                    ' a maximum of (420,297) give X = 420 and Y = 297.
                                    item.GetBoundingBox(rahmenmin, rahmenmax)
                                    ap.X = rahmenmax(0) - rahmenmin(0)
                                    ap.Y = rahmenmax(1) - rahmenmin(1)
                                    If ap.obj.HasAttributes Then
                                        Attribute = GetAttributes(ap.obj)
                                    End If

                                    rahmenzeile = CShort(zeile)
                                    Exit For
                                End If
                            Next
                        Case item.Name.ToString.StartsWith("SCHR_")
                            'Schriftkopf
                            For zeile = 1 To L1.RowCount - 1
                                If item.EffectiveName = L1.Rows(zeile).Cells("L1_DNA").Value Then
                                    Schriftkopf.obj = item
                                    schrzeile = zeile
                                    Exit For
                                End If
                            Next
                        ' SCHRATT is tested after SCHR_, but its name does not start with SCHR_,
                        ' so the two cases cannot both match.
                        Case item.Name.ToString.StartsWith("SCHRATT")
                            SchrAtt.obj = item
                            If SchrAtt.obj.HasAttributes Then
                                Attribute = GetAttributes(SchrAtt.obj)
                            End If

                        Case item.Name.ToString.StartsWith("LOGO_")
                            ' Logo
                            For zeile = 1 To L2.RowCount - 1
                                If item.EffectiveName = L2.Rows(zeile).Cells("L2_DNA").Value Then
                                    Logo.obj = item
                                    logozeile = zeile
                                    Exit For
                                End If
                            Next
                    End Select
                Catch ex As Exception
                    MsgBox("fehller")
                End Try
            Next

            ' Display mode: a kind with no matching block selects row 0 and clears its preview.
            If nurAnzeigen Then
                L0.Rows(rahmenzeile).Selected = True                                        ' aktuelle Zeile in DgL
                L0.FirstDisplayedScrollingRowIndex = rahmenzeile                            ' und sichtbar machen
                Select Case rahmenzeile

                    Case 0
                        Fu.BildAnzeigen(Nothing, Anzeige_0)

                    Case Is > 0
                        Fu.BildAnzeigen(L0.Rows(rahmenzeile).Cells("L0_DPF").Value.ToString, Anzeige_0)

                End Select

                L1.Rows(schrzeile).Selected = True                                          ' aktuelle Zeile in DgL
                L1.FirstDisplayedScrollingRowIndex = schrzeile                              ' und sichtbar machen
                Select Case schrzeile
                    Case 0
                        Fu.BildAnzeigen(Nothing, Anzeige_1)

                    Case Is > 0
                        Fu.BildAnzeigen(L1.Rows(schrzeile).Cells("L1_DPF").Value.ToString, Anzeige_1)
                End Select


                L2.Rows(logozeile).Selected = True                                          ' aktuelle Zeile in DgL
                L2.FirstDisplayedScrollingRowIndex = logozeile                              ' und sichtbar machen

                Select Case logozeile
                    Case 0
                        Fu.BildAnzeigen(Nothing, Anzeige_2)


                    Case Is > 0
                        Fu.BildAnzeigen(L2.Rows(logozeile).Cells("L2_DPF").Value.ToString, Anzeige_2)
                End Select

            Else
                ' DwgDatei löschen
                Fu.BildAnzeigen(L0.SelectedRows(0).Cells("L0_DPF").Value.ToString, Anzeige_0)

                ' Removes the frame found by the scan. When there is none, ap.obj is Nothing and
                ' the exception is ignored.
                Try
                    ap.obj.Delete()
                Catch
                End Try

                ' Three cases follow. Row 0 inserts no frame and locks both other lists on their
                ' "none" row. A DNA longer than 8 characters inserts the frame alone with both
                ' lists locked. Any other frame is inserted with both lists enabled.
                If L0.SelectedRows(0).Index = 0 Then                                        'kein Rahmen gewählt, die Anzeigen deaktivieren
                    L1.Rows(0).Selected = True                                          ' aktuelle Zeile in DgL
                    L1.FirstDisplayedScrollingRowIndex = 0                                      ' und sichtbar machen
                    L1.Enabled = False
                    L2.Rows(0).Selected = True                                          ' aktuelle Zeile in DgL
                    L2.FirstDisplayedScrollingRowIndex = 0                                      ' und sichtbar machen
                    L2.Enabled = False
                ElseIf L0.SelectedRows(0).Cells("L0_DNA").Value.ToString.Length > 8 Then
                    L1.Rows(0).Selected = True                                          ' aktuelle Zeile in DgL
                    L1.FirstDisplayedScrollingRowIndex = 0                                      ' und sichtbar machen
                    L1.Enabled = False
                    L2.Rows(0).Selected = True                                          ' aktuelle Zeile in DgL
                    L2.FirstDisplayedScrollingRowIndex = 0                                      ' und sichtbar machen
                    L2.Enabled = False

                    spalte = {0, 0, 0}
                    item = Insert(L0.SelectedRows(0).Cells("L0_DPF").Value.ToString, spalte, F)                                     ' DwgDatei einfügen
                    ' Insert returns Nothing on failure, and the method then leaves early with the
                    ' guard flag restored.
                    If item Is Nothing Then
                        aktuall = AK
                        Exit Sub
                    End If
                    ap.obj = item
                    SetAttributesAndAcadSummaryInfo(item, Attribute)

                    ap.ep = item.InsertionPoint
                    rahmenmin = Nothing
                    rahmenmax = Nothing
                    item.GetBoundingBox(rahmenmin, rahmenmax)                                       ' Rahmen auslesen
                    ap.X = rahmenmax(0) - rahmenmin(0)                                              ' Breite
                    ap.Y = rahmenmax(1) - rahmenmin(1)                                              ' Höhe
                    ' Drawing limits are set from the frame's bounding box. Decimal commas become
                    ' points because the comma separates X from Y: 420,5 and 297 give "420.5,297".
                    ParameterSet("LIMMIN", rahmenmin(0).ToString.Replace(",", ".") & "," & rahmenmin(1).ToString.Replace(",", "."))
                    ParameterSet("LIMMAX", rahmenmax(0).ToString.Replace(",", ".") & "," & rahmenmax(1).ToString.Replace(",", "."))
                    BCadObj.ActiveDocument.SetVariable("GRIDMODE", 6)
                Else

                    L1.Enabled = True
                    L2.Enabled = True
                    ' DwgDatei einfügen
                    spalte = {0, 0, 0}
                    item = Insert(L0.SelectedRows(0).Cells("L0_DPF").Value.ToString, spalte, F)
                    If item Is Nothing Then
                        aktuall = AK
                        Exit Sub
                    End If
                    ap.obj = item
                    ap.ep = item.InsertionPoint
                    rahmenmin = Nothing
                    rahmenmax = Nothing
                    item.GetBoundingBox(rahmenmin, rahmenmax)
                    ap.X = rahmenmax(0) - rahmenmin(0)
                    ap.Y = rahmenmax(1) - rahmenmin(1)
                    SetAttributesAndAcadSummaryInfo(item, Attribute)

                    ParameterSet("LIMMIN", rahmenmin(0).ToString.Replace(",", ".") & "," & rahmenmin(1).ToString.Replace(",", "."))
                    ParameterSet("LIMMAX", rahmenmax(0).ToString.Replace(",", ".") & "," & rahmenmax(1).ToString.Replace(",", "."))
                    BCadObj.ActiveDocument.SetVariable("GRIDMODE", 6)

                End If

                ' The old title block and its SCHRATT block are removed even when no new one is
                ' chosen.
                Fu.BildAnzeigen(L1.SelectedRows(0).Cells("L1_DPF").Value.ToString, Anzeige_1)                     ' Anzeigen
                Try
                    Schriftkopf.obj.Delete()
                Catch
                End Try                     ' DwgDatei löschen
                Try
                    SchrAtt.obj.Delete()
                Catch
                End Try

                If L1.SelectedRows(0).Index > 0 Then                                                            ' Schriftkopffeld
                    ' The choice depends on ap.obj, which holds the frame inserted above when one
                    ' was chosen. The offset counts back from ap.X: with F = 1 and a width of 420
                    ' the title block goes to (415, 5).
                    If ap.obj Is Nothing Then
                        spalte = {187 * F, 0, 0}
                    Else
                        spalte = {ap.X - 5 * F, 5 * F, 0}
                    End If
                    item = Insert(L1.SelectedRows(0).Cells("L1_DPF").Value.ToString, spalte, F)                                     ' DwgDatei einfügen
                    Schriftkopf.ep = item.InsertionPoint
                    rahmenmin = Nothing
                    rahmenmax = Nothing
                    item.GetBoundingBox(rahmenmin, rahmenmax)
                    Schriftkopf.X = rahmenmax(0) - rahmenmin(0)
                    Schriftkopf.Y = rahmenmax(1) - rahmenmin(1)

                    Dim SchrKopfAtt As String
                    SchrKopfAtt = L1.SelectedRows(0).Cells("L1_DPF").Value.ToString
                    ' The attribute block lives in the same folder as the title block and is named
                    ' SCHRATT. C:\DATEN\SCHR_F_X gives C:\DATEN\SCHRATT, inserted at the same
                    ' point and scale, and it receives the attribute values.
                    SchrKopfAtt = SchrKopfAtt.Substring(0, InStrRev(SchrKopfAtt, "\")) & "SCHRATT"
                    item = Insert(SchrKopfAtt, spalte, F)
                    SetAttributesAndAcadSummaryInfo(item, Attribute)

                End If

                Fu.BildAnzeigen(L2.SelectedRows(0).Cells("L2_DPF").Value.ToString, Anzeige_2)                   ' Anzeigen
                Try
                    Logo.obj.Delete()
                Catch
                End Try                                                  ' DwgDatei löschen

                If L2.SelectedRows(0).Index > 0 Then                                                            ' Logo
                    If Not (ap.obj Is Nothing) Then
                        ' The logo sits left of the frame's right edge: with F = 1 and X = 420 it
                        ' goes to (326.6, 5).
                        spalte = {ap.X - 93.4 * F, 5 * F, 0}
                    ElseIf Not (Schriftkopf.obj Is Nothing) Then
                        spalte = {Schriftkopf.X - 88.4 * F, 0, 0}
                    Else
                        spalte = {0, 0, 0}
                    End If
                    item = Insert(L2.SelectedRows(0).Cells("L2_DPF").Value.ToString, spalte, F)
                End If

                SkalierungButtonAnzeigeAK()
            End If

            ' These options run in both modes and use the state left by the scan or the inserts.
            If OP_1.Checked Then ZoomGrenzen()
            NummerSeiteEin(OP_2.Checked, 7, "RS")
            If OP_4.Checked Then
                PlottEinstellenAK()
                PlotHintergrundSetzen()
            End If

            DatenEdit.Enabled = True
            Hinweis.Visible = True
            mnuTsFehler.Text = ""
        Else
            ' No usable document: editing is disabled, the hint and layout menu are hidden, and
            ' the status shows Sp.Alle(33).
            DatenEdit.Enabled = False
            Hinweis.Visible = False
            mnuTsLayListe.Visible = False
            mnuTsFehler.Text = Sp.Alle(33)

        End If
        ' Restores the flag saved at the start instead of setting it True, so a call made during
        ' Load leaves it False.
        aktuall = AK
    End Sub


    ''' <summary>
    ''' Inserts the DWG at path Pfad (without extension) at point Ep into the active space and
    ''' returns the block reference, or Nothing on error after showing a message.
    ''' </summary>
    Private Function Insert(Pfad As String, Ep As Double(), F As Double) As AcadBlockReference
        'ACHTUNG! üblicherweise darf die Einfügung von Blöcken nicht in .Net erfolgen (insert).
        'Das darf nur für MText, Bemaßung, EInfügung von DWG oder WMF erfolgen.
        Dim x0 As AcadBlockReference

        Try
            ' Layer.NullSetzen runs before every insert, so each block goes onto the layer it
            ' sets.
            Layer.NullSetzen()
            Pfad = Pfad & ".DWG"
            Select Case BCadObj.ActiveDocument.ActiveSpace

                Case AcActiveSpace.acPaperSpace
                    ' Leaves any floating viewport, so the block goes into paper space and not
                    ' into the model space of a viewport.
                    BCadObj.ActiveDocument.MSpace = False
                    x0 = CType(BCadObj.ActiveDocument.PaperSpace, AcadPaperSpace).InsertBlock(Ep, Pfad, 1, 1, 1, 0)

                Case AcActiveSpace.acModelSpace
                    ' Model space inserts are scaled by F on all axes, while paper space inserts
                    ' keep scale 1.
                    x0 = CType(BCadObj.ActiveDocument.ModelSpace, AcadModelSpace).InsertBlock(Ep, Pfad, F, F, F, 0)

                Case Else
                    x0 = Nothing

            End Select
            ' For licence types 0 and 1, each inserted block gets a hyperlink to UrlHomepage.
            Select Case Programm.LizenzArtNr
                Case 0, 1
                    Dim hypRahmen, hypRahmen0 As Object
                    hypRahmen = x0.Hyperlinks
                    hypRahmen0 = hypRahmen.Add("Muster Software")
                    hypRahmen0.URL = UrlHomepage
                    hypRahmen0.URLDescription = "Muster Software Homepage"
                    hypRahmen0.URLNamedLocation = "Max Mustermann"
            End Select

        Catch ex As Exception
            x0 = Nothing
            MsgBox("Fehler in Funktion: RahmenInsert")
        End Try

        Insert = x0
    End Function


    Private Sub PapierGrößeAk()
        Dim intCounter As Short

        ' Changing PrinterName makes PaperSizes report the sizes of the printer shown in PN.
        pd.PrinterSettings.PrinterName = PN.Text

        Dim papierGrößen As PrinterSettings.PaperSizeCollection = pd.PrinterSettings.PaperSizes
        PS.Items.Clear()
        ' The list holds paper names only. Callers take PS.Items(0) as the default, which fails
        ' when the list is empty.
        For intCounter = 0 To papierGrößen.Count - 1
            PS.Items.Add(papierGrößen(intCounter).PaperName.ToString())
        Next
    End Sub


    ''' <summary>
    ''' Enables the printer, paper, style and Op5 controls when OP_4 is checked, and fills PT with
    ''' the .ctb files from the plot style path in the BricsCAD profile. On any error, such as a
    ''' missing path or no .ctb file, all four controls are disabled whatever OP_4 says.
    ''' </summary>
    Private Sub PlottEinstellenAK()
        Dim t1 As String
        Dim item As Object
        Dim t2 As Object
        Dim aktiv As Boolean
        Dim ctbFiles As Object

        Try
            If OP_4.CheckState Then
                aktiv = True
            Else
                aktiv = False
            End If
            PN.Enabled = aktiv
            PS.Enabled = aktiv
            PT.Enabled = aktiv
            OP_5.Enabled = aktiv

            t1 = Reg.BcadProfilesLesen("Config", "PlotStylePath")

            ctbFiles = Directory.GetFiles(t1, "*.ctb")
            PT.Items.Clear()
            For CountFiles As Short = 0 To ctbFiles.Length - 1
                item = ctbFiles(CountFiles).ToString
                ' Keeps only the file name: C:\Stile\STIL.ctb gives STIL.ctb.
                t2 = item.Substring(InStrRev(CType(ctbFiles(CountFiles), String), "\"))
                PT.Items.Add(t2)
            Next

            ' The first style file is only the default. A style stored earlier is kept and shown.
            Reg.Vorgabe(Key, "DruckerStilTabelle", PT.Items(0).ToString)
            PT.Text = CType(Reg.Lesen(Key, "DruckerStilTabelle"), String)

        Catch ex As Exception
            aktiv = False
            PN.Enabled = aktiv
            PS.Enabled = aktiv
            PT.Enabled = aktiv
            OP_5.Enabled = aktiv
        End Try

    End Sub

    ''' <summary>
    ''' Stores plot settings for the current layout by sending one Lisp (command "_plot" ...) call
    ''' that answers the plot prompts in order. Inserting or removing an answer shifts every later
    ''' one. It uses ap.X and ap.Y, so it must run after the frame size has been read or inserted.
    ''' </summary>
    Private Sub PlotHintergrundSetzen()
        Dim layoutName As String        ' Layoutname
        Dim plotBereich As String       ' Plotbereich, untere linke Ecke
        Dim ausrichtung As String       ' Plotausrichtung
        Dim plotArt As String           ' Plotbereich: Fenster oder Limiten
        Dim befehl As String            ' Plotbefehl
        Dim plotFenster As String       ' Plotbereich, obere rechte Ecke
        Dim trenner As String
        Dim mitte As String

        ' 22 slots: paper space uses all of them, and model space uses 0 to 17 because it plots
        ' limits and needs no window corners.
        Dim argist() As String = New String(21) {}
        Dim pdr As String
        Dim pft As String
        Dim doc As AcadDocument = BCadObj.ActiveDocument

        layoutName = doc.ActiveLayout.Name                          'aktuelles layout

        ' Orientation follows the frame size: 420 by 297 is wider than high and gives _L, while
        ' 210 by 297 gives _P.
        If ap.X > ap.Y Then
            ausrichtung = "_L"
        Else
            ausrichtung = "_P"
        End If
        plotBereich = "0,0"
        ' The plot window runs from 0,0 to the frame size, written with points: 420 by 297 gives
        ' "420,297".
        plotFenster = ap.X.ToString().Replace(",", ".") & "," & ap.Y.ToString().Replace(",", ".")
        ' The answers are joined with quote, space, quote. The first answer carries the opening
        ' (command" and the last is followed by ") .
        trenner = Chr(34) & " " & Chr(34)
        mitte = (ap.X / 2).ToString().Replace(",", ".") & "," & (ap.Y / 2).ToString().Replace(",", ".")
        plotArt = ""
        befehl = ""

        ' A window is plotted in paper space and the limits in model space, which is why only the
        ' paper space list has the two window corners.
        Select Case doc.ActiveSpace                            ' Plotbereich => W oder L
            Case AcActiveSpace.acPaperSpace
                plotArt = "_w"                                   ' Fenster
            Case AcActiveSpace.acModelSpace
                plotArt = "_l"                                   ' Limiten
        End Select
        ' Backslashes are doubled because a Lisp string treats a backslash as an escape:
        ' \\server\printer becomes \\\\server\\printer.
        pdr = PN.Text.Replace("\", "\\")
        If OP_5.Checked Then
            pft = "_F"                                  'Papiergrösse
        Else
            pft = "1"
        End If

        Select Case doc.ActiveSpace

            Case AcActiveSpace.acPaperSpace
                ' After the printer, paper and units come orientation, window corners, pft, style
                ' table and the closing yes/no answers.
                argist(0) = "(command" & Chr(34) & "_plot"
                argist(1) = "_y"
                argist(2) = layoutName
                argist(3) = pdr
                argist(4) = PS.Text
                argist(5) = "_m"
                argist(6) = ausrichtung
                argist(7) = "_n"
                argist(8) = plotArt
                argist(9) = plotBereich
                argist(10) = plotFenster
                argist(11) = pft
                argist(12) = "_c"
                argist(13) = "_Y"
                argist(14) = PT.Text
                argist(15) = "_n"
                argist(16) = "_y"
                argist(17) = "_n"
                argist(18) = "_n"
                argist(19) = "_n"
                argist(20) = "_y"
                argist(21) = "_n"

                befehl = argist(0) & trenner & argist(1) & trenner & argist(2) & trenner & argist(3) & trenner & argist(4) & trenner &
                argist(5) & trenner & argist(6) & trenner & argist(7) & trenner & argist(8) & trenner & argist(9) & trenner &
                argist(10) & trenner & argist(11) & trenner & argist(12) & trenner & argist(13) & trenner & argist(14) & trenner &
                argist(15) & trenner & argist(16) & trenner & argist(17) & trenner & argist(18) & trenner & argist(19) & trenner &
                argist(20) & trenner & argist(21) & Chr(34) & ") "

                CommandSend(befehl, False, False)

            Case AcActiveSpace.acModelSpace
                ' Same order as in paper space, but the answer after the plot area is pft
                ' directly, because limits need no corners.
                argist(0) = "(command" & Chr(34) & "_plot"
                argist(1) = "_y"
                argist(2) = layoutName
                argist(3) = pdr
                argist(4) = PS.Text
                argist(5) = "_m"
                argist(6) = ausrichtung
                argist(7) = "_n"
                argist(8) = plotArt
                argist(9) = pft
                argist(10) = "_c"
                argist(11) = "_Y"
                argist(12) = PT.Text
                argist(13) = "_n"
                argist(14) = "_a"
                argist(15) = "_n"
                argist(16) = "_y"
                argist(17) = "_n"

                befehl = argist(0) & trenner & argist(1) & trenner & argist(2) & trenner & argist(3) & trenner & argist(4) & trenner &
                argist(5) & trenner & argist(6) & trenner & argist(7) & trenner & argist(8) & trenner & argist(9) & trenner &
                argist(10) & trenner & argist(11) & trenner & argist(12) & trenner & argist(13) & trenner & argist(14) & trenner &
                argist(15) & trenner & argist(16) & trenner & argist(17) & Chr(34) & ") "
                CommandSend(befehl, False, False)

        End Select

        doc = Nothing
    End Sub

#Disable Warning IDE1006 ' Benennungsstile
    ''' <summary>
    ''' Any mouse move over these controls calls Fu.FormVordergrund for this form.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles SC1.Panel2.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, SC1.Panel1.MouseMove, DatenEdit.MouseMove, Anzeige_0.MouseMove, Anzeige_1.MouseMove, Anzeige_2.MouseMove, L0.MouseMove, L1.MouseMove, L2.MouseMove
#Enable Warning IDE1006 ' Benennungsstile
        Fu.FormVordergrund(Me)
    End Sub

End Class
