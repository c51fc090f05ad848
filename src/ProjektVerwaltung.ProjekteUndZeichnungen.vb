' Manages a project folder tree (L0) and a drawing list grid (L1) on the project management form.
' The project root is read and written under the key "PV" and the selected subfolder under "PVak",
' and L0_GewähltesProjektVerzeichnis joins the two. Handlers that create, delete or re-root
' folders change the disk or these keys first. They then call L0_VerZeichnisAK to rebuild the tree
' from disk, and that method calls L0_KeineVerzeichnisseMehr to enable buttons and reselect the
' node matching "PVak". The flag aktuall is cleared during these rebuilds so that
' L1_SelectionChanged does not save positions or redraw the preview midway. The L1 handlers find
' open documents on BCadObj whose names match a row's L1_DateiNamen plus ".DWG", and activate or
' close them.
#Region "Imports"
Imports System.Collections.ObjectModel
Imports System.IO
#End Region
#Region "Publics"
Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

#Region "Konstanten"
#End Region

#Region "L0 = Überschriften"

    ''' <summary>
    ''' After confirmation, creates the first free numbered folder directly under the "PV" root,
    ''' named root &amp; Sp.ZPv(41) &amp; number &amp; "\". Numbers are tried from 0 upward, so if
    ''' numbers 0 and 1 exist, number 2 is created. If 0 through 100 all exist, nothing is created,
    ''' but the tree is still rebuilt.
    ''' </summary>
    Private Sub L0_Ts_NeuesProjekt_Click(sender As Object, e As EventArgs) Handles L0_Ts_NeuesProjekt.Click
        Try
            Dim FN As String
            Dim NF As String
            If MsgBox(Sp.ZPv(29), MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.YesNo + MsgBoxStyle.Question, Sp.ZPv(0)) = vbYes Then
                FN = CType(Reg.Lesen(Key, "PV"), String)
                For NN As Int16 = 0 To 100
                    NF = FN & Sp.ZPv(41) & NN.ToString & "\"
                    If Directory.Exists(NF) Then
                    Else
                        IO.Directory.CreateDirectory(NF)
                        Exit For
                    End If
                Next
                L0_VerZeichnisAK()
            End If
        Catch ex As Exception
            ' Any failure, such as an unreadable root or a refused CreateDirectory, ends in a
            ' single message and no rebuild.
            MsgBox(Sp.ZPv(30), MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.ZPv(0))
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same numbering scheme as L0_Ts_NeuesProjekt_Click but with prefix Sp.ZPv(42),
    ''' inside the currently selected folder, so the new folder becomes a level below the selection.
    ''' It does nothing when the tree is empty.
    ''' </summary>
    Private Sub L0_Ts_NeueProjektEbene_Click(sender As Object, e As EventArgs) Handles L0_Ts_NeueProjektEbene.Click
        Try
            Dim FN As String
            Dim NF As String
            If L0.Nodes.Count > 0 Then
                If MsgBox(Sp.ZPv(31), MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.YesNo + MsgBoxStyle.Question, Sp.ZPv(0)) = vbYes Then
                    FN = L0_GewähltesProjektVerzeichnis()
                    For NN As Int16 = 0 To 100
                        NF = FN & Sp.ZPv(42) & NN.ToString & "\"
                        If Directory.Exists(NF) Then
                        Else
                            IO.Directory.CreateDirectory(NF)
                            Exit For
                        End If
                    Next
                    L0_VerZeichnisAK()
                End If
            End If
        Catch ex As Exception
            MsgBox(Sp.ZPv(32), MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Information, Sp.ZPv(0))
        End Try
    End Sub
    ''' <summary>
    ''' Stores "V1" for a top-level node or "V2" for a nested node under "UM1" before the modal
    ''' rename dialog opens. It needs a selected node and does nothing on an empty tree.
    ''' </summary>
    Private Sub L0_Ts_Umbenennen_Click(sender As Object, e As EventArgs) Handles L0_Ts_Umbenennen.Click
        If L0.Nodes.Count > 0 Then
            If L0.SelectedNode.Level = 0 Then
                Reg.Schreiben(Key, "UM1", "V1")
            Else
                Reg.Schreiben(Key, "UM1", "V2")
            End If
            ProjektVerwaltungUmbenennen.ShowDialog()
        End If
    End Sub
    Private Sub L0_Ts_Löschen_Click(sender As Object, e As EventArgs) Handles L0_Ts_Löschen.Click
        Dim FN As String
        Dim TX As String
        ' AV keeps the previous flag value so the Catch block can restore it if deletion or
        ' refresh fails partway.
        Dim AV As Boolean = aktuall
        If L0.Nodes.Count > 0 Then
            Try
                If L0.SelectedNode.Level = 0 Then
                    TX = Sp.ZPv(37)
                Else
                    TX = Sp.ZPv(38)
                End If
                If MsgBox(TX, MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.YesNo + MsgBoxStyle.Question, Sp.ZPv(0)) = vbYes Then
                    FN = L0_GewähltesProjektVerzeichnis()
                    ' Stored subpaths end in "\", so the trailing separator is removed before the
                    ' existence check and the recycle-bin delete.
                    FN = FN.TrimEnd("\"c)
                    If Directory.Exists(FN) Then
                        My.Computer.FileSystem.DeleteDirectory(FN, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                        ' Clearing aktuall stops the selection changes caused by removing the node
                        ' and refreshing the grid from running L1_SelectionChanged's save and
                        ' preview.
                        aktuall = False
                        Try
                            ' Picks the new current subpath from the previous visible node's key
                            ' with its leading "\" removed, so a key like "\A\B\" becomes "A\B\",
                            ' which is the "PVak" format. If that node is missing and the call
                            ' throws, the next sibling is used. If both are missing, an empty
                            ' subpath selects the root itself.
                            Reg.Schreiben(Key, "PVak", L0.SelectedNode.PrevVisibleNode.Name.TrimStart("\"c))
                        Catch ex As Exception
                            Try
                                Reg.Schreiben(Key, "PVak", L0.SelectedNode.NextNode.Name.TrimStart("\"c))
                            Catch ex2 As Exception
                                Reg.Schreiben(Key, "PVak", "")
                            End Try

                        End Try
                        ' The node is removed only after the replacement is chosen, because
                        ' PrevVisibleNode and NextNode are read from it.
                        L0.SelectedNode.Remove()
                        L0_KeineVerzeichnisseMehr()
                        ' FN is read again because L0_KeineVerzeichnisseMehr has just applied the
                        ' new "PVak".
                        FN = L0_GewähltesProjektVerzeichnis()
                        DWL_VerzeichnisPrüfen.Path = FN
                        DBL_VerzeichnisPrüfen.Path = FN
                        DB_DateiInListeAnzeigen()
                        DB_PosSetzen()
                        BildVorschauAnzeigen()
                        L1_MarkierenInListeSetzen()
                        aktuall = True
                    End If

                End If
            Catch ex As Exception
                aktuall = AV
                MsgBox(Sp.ZPv(39) & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Information, Sp.ZPv(0))
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Lets the user choose a new root and stores it with exactly one trailing backslash.
    ''' </summary>
    Private Sub L0_Ts_ProjektPfadÄndern_Click(sender As Object, e As EventArgs) Handles L0_Ts_ProjektPfadÄndern.Click
        Try
            Dim onlineOrdnerDialog As New System.Windows.Forms.FolderBrowserDialog()
            onlineOrdnerDialog.SelectedPath = CType(Reg.Lesen(Key, "PV"), String)
            onlineOrdnerDialog.Description = Sp.ZPv(43)
            If onlineOrdnerDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Reg.Schreiben(Key, "PV", onlineOrdnerDialog.SelectedPath.TrimEnd("\"c) & "\")
            ' The first folder of a recursive search becomes the current subpath, relative to the
            ' root and ending in "\". For example, root C:\P with first folder C:\P\A gives "A\".
            ' A root with no subfolders gives "".
            Dim DC As ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetDirectories(onlineOrdnerDialog.SelectedPath, FileIO.SearchOption.SearchAllSubDirectories)
            If DC.Count = 0 Then
                Reg.Schreiben(Key, "PVak", "")
            Else
                Reg.Schreiben(Key, "PVak", DC.Item(0).Replace(onlineOrdnerDialog.SelectedPath.TrimEnd("\"c) & "\", "") & "\")
            End If
            ' Tooltips are built after both keys are written, because they read the combined path
            ' back.
            L0_Ts_ProjektPfadÄndern.ToolTipText = Sp.ZPv(19) & vbNewLine & CType(Reg.Lesen(Key, "PV"), String)
            L0_Ts_ProjektPfadÖffnen.ToolTipText = Sp.ZPv(20) & L0_GewähltesProjektVerzeichnis()
            TT.SetToolTip(OP_ZeichnungPfadÖffnen, Sp.ZPv(45) & vbNewLine & L0_GewähltesProjektVerzeichnis())
            L0_VerZeichnisAK()
            DB_DateiInListeAnzeigen()
            DB_PosSetzen()
            BildVorschauAnzeigen()
            L0.Focus()
            aktuall = True
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground, Sp.ZPv(0))
        End Try
    End Sub
    Private Sub L0_Ts_ProjektPfadÖffnen_Click(sender As Object, e As EventArgs) Handles L0_Ts_ProjektPfadÖffnen.Click
        Dim N1 As String
        Dim PF As String
        Try
            ' The parent of the system directory is taken as the folder holding explorer.exe.
            N1 = New IO.DirectoryInfo(Environment.SystemDirectory).Parent.FullName
            PF = L0_GewähltesProjektVerzeichnis()
            ' The path is quoted so folders with spaces open correctly.
            Shell(N1 & "\explorer.exe /e, """ & PF & """", AppWinStyle.NormalFocus)
        Catch ex As Exception
            MsgBox(Sp.ND(41), MsgBoxStyle.SystemModal + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Information, Sp.ZPv(0))
        End Try
    End Sub

    Private Sub L0_Ts_Download_Click(sender As Object, e As EventArgs) Handles L0_Ts_Download.Click
        ' Writes "PM" under "OB"/"Programm" before the modal download dialog is shown.
        Reg.Schreiben("OB", "Programm", "PM")
        OnlineBibliothek.ShowDialog()
    End Sub
    ''' <summary>
    ''' Each directory's path relative to the root is split on "\". A single segment "A" becomes a
    ''' top-level node with key "\A\" and text "A". A path "A\B" looks up parent key "\A\" and adds
    ''' key "\A\B\" with text "B". The parent node must already exist when its child is processed,
    ''' so the parent's directory has to appear earlier in the collection.
    ''' </summary>
    Public Sub L0_VerZeichnisAK()
        ' alle Directories im Projektverzeichnis und einfügen in die erste Ebene von L0
        ' alle unteren Directories einfügen; der LevelWert ist im Node enthalten
        Dim AV As Boolean
        AV = aktuall
        ' The flag is cleared while nodes are cleared and added, and the caller's value is
        ' restored at the end.
        aktuall = False
        Dim ReadOnlyDirectories As ReadOnlyCollection(Of String)
        Dim AN As Array
        Dim AF As Array
        Dim NO As Windows.Forms.TreeNode
        Dim VO() As TreeNode = Nothing
        Dim FN As String
        Dim PN As String
        Dim DN As String
        Dim UN As String
        ' The root must end with "\" for Replace to leave a clean relative path. The path-change
        ' handler writes it that way.
        Dim Pa As String = CType(Reg.Lesen(Key, "PV"), String)
        Dim PAk As String = CType(Reg.Lesen(Key, "PVak"), String)
        ReadOnlyDirectories = My.Computer.FileSystem.GetDirectories(Pa, FileIO.SearchOption.SearchAllSubDirectories)
        Try
            L0.Nodes.Clear()
        Catch ex As Exception
        End Try
        For RD As Int16 = 0 To ReadOnlyDirectories.Count - 1
            FN = ReadOnlyDirectories.Item(RD).Replace(Pa, "").Trim("\"c)
            AF = FN.Split("\"c)
            PN = "\" & AF(0) & "\"
            DN = AF(AF.Length - 1)
            UN = "\"
            For N2 As Int16 = 0 To AF.Length - 2
                UN = UN & AF(N2) & "\"
            Next
            ' UN stays "\" only when the path has one segment, which means the folder sits
            ' directly under the root.
            If UN = "\" Then
                NO = L0.Nodes.Add(PN, DN)
            Else
                ' Find searches the whole tree by key, and the first match is taken as the parent.
                AN = L0.Nodes.Find(UN, True)
                NO = AN(0).Nodes.Add(UN & DN & "\", DN)
            End If
        Next
        L0_KeineVerzeichnisseMehr()
        aktuall = AV
    End Sub
    ''' <summary>
    ''' Joins root and subpath, for example "C:\P\" &amp; "A\B\" = "C:\P\A\B\". An empty "PVak"
    ''' yields the root.
    ''' </summary>
    Public Function L0_GewähltesProjektVerzeichnis() As String
        L0_GewähltesProjektVerzeichnis = CType(Reg.Lesen(Key, "PV"), String) & CType(Reg.Lesen(Key, "PVak"), String)
    End Function
    ''' <summary>
    ''' With an empty tree, shows the message, disables the actions that need a selection, hides the
    ''' preview and points both path checks at the root. Otherwise it points them at root plus
    ''' subpath and selects and expands the node whose key is "\" &amp; "PVak". If no node has that
    ''' key, both attempts throw, the errors are swallowed, and the selection is left as it was.
    ''' </summary>
    Private Sub L0_KeineVerzeichnisseMehr()
        Dim VO() As TreeNode = Nothing
        Dim Pa As String
        Dim PAk As String
        Pa = Reg.Lesen(Key, "PV")
        PAk = Reg.Lesen(Key, "PVak")
        If L0.Nodes.Count = 0 Then
            L0Meldung.Text = Sp.ZPv(40)
            L0Meldung.Visible = True
            L0_Ts_NeueProjektEbene.Enabled = False
            L0_Ts_Umbenennen.Enabled = False
            L0_Ts_Löschen.Enabled = False
            VorSchauBild.Visible = False
            DWL_VerzeichnisPrüfen.Path = Pa
            DBL_VerzeichnisPrüfen.Path = Pa
        Else
            L0Meldung.Visible = False
            L0_Ts_NeueProjektEbene.Enabled = True
            L0_Ts_Umbenennen.Enabled = True
            L0_Ts_Löschen.Enabled = True
            VorSchauBild.Visible = True
            DWL_VerzeichnisPrüfen.Path = Pa & PAk
            DBL_VerzeichnisPrüfen.Path = Pa & PAk
            Try
                VO = L0.Nodes.Find("\" & PAk, True)
                L0.SelectedNode = VO(0)
                L0.SelectedNode.Expand()
            Catch ex As Exception
                Try
                    L0.SelectedNode = VO(0)
                    L0.SelectedNode.Expand()
                Catch ex2 As Exception
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Saves the docked side as 0 top, 1 left, 2 right or 3 bottom, checking in that order, based
    ''' on which panel has any child. If no panel has children, the strip is put back on the side
    ''' saved last.
    ''' </summary>
    Private Sub L0_Ts_EndDrag(sender As Object, e As EventArgs) Handles L0_Ts.EndDrag
        ' Toolstrip Position speichern
        If L0_TSC.TopToolStripPanel.HasChildren = True Then
            Reg.Schreiben(Key, "L0_MenuPos", 0)
        ElseIf L0_TSC.LeftToolStripPanel.HasChildren = True Then
            Reg.Schreiben(Key, "L0_MenuPos", 1)
        ElseIf L0_TSC.RightToolStripPanel.HasChildren = True Then
            Reg.Schreiben(Key, "L0_MenuPos", 2)
        ElseIf L0_TSC.BottomToolStripPanel.HasChildren = True Then
            Reg.Schreiben(Key, "L0_MenuPos", 3)
        Else
            Select Case CType(Reg.Lesen(Key, "L0_MenuPos"), Int32)
                Case 0
                    L0_TSC.TopToolStripPanel.Controls.Add(L0_Ts)
                Case 1
                    L0_TSC.LeftToolStripPanel.Controls.Add(L0_Ts)
                Case 2
                    L0_TSC.RightToolStripPanel.Controls.Add(L0_Ts)
                Case 3
                    L0_TSC.BottomToolStripPanel.Controls.Add(L0_Ts)
            End Select
        End If
    End Sub
#End Region
#Region "L1 = Details"
    ''' <summary>
    ''' Acts only on the "L1_S" column and only for rows whose tag is non-zero. Tag 0 rows are left
    ''' to the double-click handler, which opens them. When CAD.ObjektSuchen returns 2, the matching
    ''' open document is activated and its window brought forward. Short pauses via Anhalten(0.1)
    ''' come before this form takes focus back. Errors are swallowed silently.
    ''' </summary>
    Private Sub L1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles L1.CellClick
        Dim FN As String
        Dim CN As String
        Try

            CN = L1.Columns(e.ColumnIndex).Name
            If CN = "L1_S" Then
                If L1.Rows(e.RowIndex).Cells("L1_S").Tag <> 0 Then
                    If CAD.ObjektSuchen = 2 Then
                        ' The name comes from the first selected row, not from e.RowIndex.
                        FN = (L1.SelectedRows(0).Cells("L1_DateiNamen").Value & ".DWG").ToUpper
                        For N3 As Int16 = 0 To BCadObj.Documents.Count - 1
                            If BCadObj.Documents.Item(N3).Name.ToUpper = FN Then
                                BCadObj.Documents.Item(N3).Activate()
                                Anhalten(0.1)
                                AppActivate(BCadObj.Caption)
                                Anhalten(0.1)
                                Focus()
                                Exit For
                            End If
                        Next
                    End If
                    L1_MarkierenInListeSetzen()
                End If
            End If
        Catch exc As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches on the "L1_S" tag of the first selected row. 0 opens the drawing, 1 to 4 each
    ''' show their own message, and any other value does nothing.
    ''' </summary>
    Private Sub L1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles L1.CellDoubleClick
        If L1.SelectedRows.Count = 0 Then Exit Sub
        Select Case CInt(L1.Rows(L1.SelectedRows(0).Index).Cells("L1_S").Tag)
            Case 0
                L1_ZeichnungÖffnen()
            Case 1
                MsgBox(Sp.ZPv(94), MsgBoxStyle.Information, Text)
            Case 2
                MsgBox(Sp.ZPv(95), MsgBoxStyle.Information, Text)
            Case 3
                MsgBox(Sp.ZPv(96), MsgBoxStyle.Information, Text)
            Case 4
                MsgBox(Sp.ZPv(97), MsgBoxStyle.Information, Text)
        End Select
    End Sub
    ''' <summary>
    ''' Runs only while aktuall is set, so rebuilds and deletions do not write positions or reload
    ''' the preview.
    ''' </summary>
    Private Sub L1_SelectionChanged(sender As Object, e As EventArgs) Handles L1.SelectionChanged
        If aktuall = True Then
            DB_PosSchreiben()
            BildVorschauAnzeigen()
        End If
    End Sub
    ''' <summary>
    ''' A click on the "L1_S" header jumps to the next active entry instead of sorting. For other
    ''' columns, the grid's current direction is saved as 0 or 1 along with the column name, and the
    ''' data file is then rebuilt from the displayed order.
    ''' </summary>
    Private Sub L1_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles L1.ColumnHeaderMouseClick
        Dim CN As String
        CN = L1.Columns(e.ColumnIndex).Name
        If CN = "L1_S" Then
            L1_SucheNächsteAktive()
            Exit Sub
        End If
        Select Case L1.SortOrder.ToString
            Case "Ascending"
                Reg.Schreiben(Key, "L1_Sort", 0)
            Case "Descending"
                Reg.Schreiben(Key, "L1_Sort", 1)
        End Select
        Reg.Schreiben(Key, "L1_Sort_ColumnNamen", L1.Columns(e.ColumnIndex).Name)
        DB_DateiVonAnzeigeErstellen()
        DB_PosSchreiben()
    End Sub
    Private Sub L1_Ts_Öffnen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Öffnen.Click
        L1_ZeichnungÖffnen()
    End Sub
    ''' <summary>
    ''' For each selected row, searches the open documents from last to first for a matching name.
    ''' Saved documents are closed. For unsaved ones, Cancel stops all remaining rows, No closes
    ''' without saving, and Yes saves and then closes. Exit For ends the inner search after each
    ''' close.
    ''' </summary>
    Private Sub L1_Ts_Schließen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Schließen.Click
        Dim DC As Object
        Dim SR As DataGridViewSelectedRowCollection
        Dim FN As String
        Dim ZN As String
        Try
            If CAD.ObjektSuchen = 2 Then
                DC = BCadObj.Documents
                SR = L1.SelectedRows
                For IZ As Int16 = 0 To SR.Count - 1
                    ZN = SR(IZ).Cells("L1_DateiNamen").Value & ".DWG"
                    ZN = ZN.ToUpper
                    For ID As Int16 = DC.Count - 1 To 0 Step -1
                        FN = DC.Item(ID).Name.ToUpper
                        If ZN = FN Then
                            If DC.Item(ID).Saved Then
                                DC.Item(ID).Close()
                                Exit For
                            Else
                                ' Any other result matches no Case, so the document stays open and
                                ' the search continues with lower indices.
                                Select Case MsgBox("Möchten Sie die Änderung speichern" & vbNewLine & vbNewLine & "(" & FN & ")", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground, Me.Text)
                                    Case vbCancel
                                        Exit Sub
                                    Case vbNo
                                        DC.Item(ID).Close()
                                        Exit For
                                    Case vbYes
                                        DC.Item(ID).Save()
                                        DC.Item(ID).Close()
                                        Exit For
                                End Select
                            End If
                        End If
                    Next
                Next
            End If
        Catch ex As Exception
            ' A failure on any document, such as an unavailable document collection, shows one
            ' message and leaves the remaining rows untouched.
            MsgBox(Sp.ZPv(98), MsgBoxStyle.Information, Me.Text)
        End Try
    End Sub
    Private Sub L1_Ts_DWT_Click(sender As Object, e As EventArgs) Handles L1_Ts_DWT.Click
        ' Shows an information box built from Te(44), Te(45) and a fixed name.
        MsgBox(Te(44) & vbNewLine & Te(45) & vbNewLine & "ProjektverwaltungNeuErstellenDWT", vbInformation, "PM-Info")
    End Sub
#End Region
End Class
#End Region
