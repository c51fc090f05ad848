' Handles the overview window's context-menu commands, sizes the window around its icon strip, and
' runs a checkbox tree that decides which strip groups are shown. The shared flag aktuall gates
' the Move, extended-view and tree-check handlers. Code that changes the window or the nodes
' itself clears the flag first, so those handlers skip their work, and sets it again afterwards.
' mnuTsAk derives size limits from the strip's enabled items, stores them with Schreiben and then
' calls FensterAnpassen. Tree node names (A_ plus a group letter) line up with strip item prefixes
' (mnu plus the same letter), and both the check handler and the hover highlight rely on this.
Partial Friend Class Übersicht
    Inherits System.Windows.Forms.Form

    Private Sub Übersicht_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' FormMove runs only while aktuall is set, so moves the code causes itself, such as
        ' minimizing in mnuTsMin, are not passed on.
        If aktuall Then Call FormMove(Me)
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' The check state is stored before mnuTsAk runs, because mnuTsAk reads "TsErw" back
            ' through Lesen to decide whether to recompute the size limits.
            Schreiben(Key, "TsErw", mnuTsErw.Checked)
            mnuTsAk()
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Schreiben(Key, "TsFix", mnuTsFix.Checked)
        ' Applies the window settings for this key again, right after the new fix state is stored.
        Call FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsLay_Click(sender As Object, e As EventArgs) Handles mnuTsLay.Click
        Call StarteBefehl("", "O_LA", "")
    End Sub

    Private Sub mnuTsInf_Click(sender As Object, e As EventArgs) Handles mnuTsInf.Click
        Call StarteBefehl("", "O_EI", "")
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Minimizing raises Move, and clearing aktuall keeps Übersicht_Move from calling FormMove
        ' for that position change.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Call HilfeStart()
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Recomputes the window size limits from the icon strip and stores them under Key. The
    ''' computation runs only when the extended view is off, but FensterAnpassen and the splitter
    ''' step run in both cases. Any exception ends the method silently, so later writes and the
    ''' resize can be skipped.
    ''' </summary>
    Public Sub mnuTsAk()
        Dim AnzahlSpalten As Int16 = 8
        Dim AnzahlSpaltenH As Int16
        ' New Int16(8) gives nine counters, indices 0 to 8, one for each separator-delimited
        ' group; index 0 counts the items before the first separator.
        Dim AnzahlZeilen As Int16() = New Int16(AnzahlSpalten) {}
        Dim BreiteMax As Int16
        Dim FensterBreiteFix As Int16
        Dim FensterHoeheFix As Int16
        Dim HoheIcon As Int16
        Dim RandInnen As Int16
        Dim SpaltenAbstand As Int16
        Dim i As Int16
        Dim MaxAnzahlIcon As Int16
        Dim MaxAnzahlIconProZeile As Int16

        ' "AS" is the maximum number of icons per row; it divides the group sizes in AnzahlZeile
        ' and caps the width.
        MaxAnzahlIconProZeile = CType(Lesen(Key, "AS"), Int16)

        ' Fixed pixel margins: 74 is added once to the height and 20 once to the width.
        RandInnen = 74
        SpaltenAbstand = 20

        Try
            If Not CType(Lesen(Key, "TsErw"), Boolean) Then

                ' The first strip item's height is also used as the button width, so buttons are
                ' taken to be square. Its preferred size is the size the strip lays it out at (the
                ' icon plus 4 px under Mono); Height still holds the icon size IconGrößeAnpasen set
                ' while the window is hidden.
                HoheIcon = CType(mnuÜbersicht.Items(0).GetPreferredSize(Size.Empty).Height, Int16)

                ' Kinds 0 to 2 size the window from the strip's contents; kinds 3 and 4 use fixed
                ' formulas with a 180 px height cap.
                Select Case Programm.ProgArtWahl
                    Case 0, 1, 2

                        ' Ermittlung von AnzahlSpaltenH
                        MaxAnzahlIcon = 0
                        AnzahlSpaltenH = 0
                        ' An item whose name ends in _Separator moves the count to the next group,
                        ' and other items count only when enabled. After each item MaxAnzahlIcon
                        ' is raised to the current group's count, so it ends as the largest group.
                        ' Example: items A, B, separator, C, all enabled, give AnzahlZeilen(0)=2,
                        ' AnzahlZeilen(1)=1 and MaxAnzahlIcon=2.
                        For i = 0 To mnuÜbersicht.Items.Count - 1
                            If mnuÜbersicht.Items(i).Name.EndsWith("_Separator") Then
                                AnzahlSpaltenH += 1
                            Else
                                If mnuÜbersicht.Items(i).Enabled Then
                                    AnzahlZeilen(AnzahlSpaltenH) += 1
                                End If
                            End If
                            MaxAnzahlIcon = Math.Max(MaxAnzahlIcon, AnzahlZeilen(AnzahlSpaltenH))
                        Next

                        ' Ermittlung der Fensterhöhe
                        FensterHoeheFix = 0
                        ' Each group starts on new rows, so the height adds up each group's rows
                        ' times the icon size. Example: icon 36, five per row, groups of 7 and 3
                        ' need 2 and 1 rows, giving 108, plus 74 = 182.
                        For i = 0 To AnzahlZeilen.Length - 1
                            FensterHoeheFix += HoheIcon * AnzahlZeile(AnzahlZeilen(i), MaxAnzahlIconProZeile)
                        Next
                        FensterHoeheFix += RandInnen

                        ' The height is clamped to the primary screen's working area, and a
                        ' system-modal message box tells the user.
                        If FensterHoeheFix > Screen.PrimaryScreen.WorkingArea.Height Then
                            FensterHoeheFix = CType(Screen.PrimaryScreen.WorkingArea.Height, Int16)
                            MsgBox(Sp.Ues(14) & vbNewLine & Sp.Ues(15), vbMsgBoxSetForeground + vbSystemModal + 128, Sp.Ues(0) & Programm.Überschrift)
                        End If

                        ' Keeps the old gap between the stored Wmax and Wmin, so the maximum width
                        ' moves along with the new minimum.
                        BreiteMax = CType(Lesen(Key, "Wmax") - Lesen(Key, "Wmin"), Int16)
                        ' The width fits the largest group on one row, capped at the per-row
                        ' maximum. Example: largest group 7, five per row, icon 36 gives 5*36+20 =
                        ' 200.
                        If MaxAnzahlIcon > MaxAnzahlIconProZeile Then MaxAnzahlIcon = MaxAnzahlIconProZeile
                        FensterBreiteFix = MaxAnzahlIcon * HoheIcon + SpaltenAbstand

                        Schreiben(Key, "Hmin", FensterHoeheFix)
                        Schreiben(Key, "Wmin", FensterBreiteFix)
                        Schreiben(Key, "Wmax", FensterBreiteFix + BreiteMax)

                    Case 3
                        ' Hides AnzahlSpaltenT and sets merge indexes for two items.
                        AnzahlSpaltenT.Visible = False
                        mnuÜbersicht.Items("mnuP_Blockverwaltung").MergeIndex = 1
                        mnuÜbersicht.Items("mnuV_Neu").MergeIndex = 2

                        Schreiben(Key, "Hmin", HoheIcon + RandInnen)
                        Schreiben(Key, "Hmax", 180)
                        ' Wmin leaves room for six buttons, each the icon plus 4 px wide: icon 32
                        ' gives 36*6+20 = 236.
                        Schreiben(Key, "Wmin", (HoheIcon + 4) * 6 + SpaltenAbstand)

                    Case 4
                        AnzahlSpaltenT.Visible = False

                        Schreiben(Key, "Hmin", HoheIcon + RandInnen)
                        Schreiben(Key, "Hmax", 180)
                        ' Same as kind 3 but with four buttons: icon 32 gives 36*4+20 = 164.
                        Schreiben(Key, "Wmin", (HoheIcon + 4) * 4 + SpaltenAbstand)

                End Select
            End If

            ' Called whether or not the extended view is on, so the stored limits are applied in
            ' both cases.
            Call FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
            ' The strip wraps its rows at the width of Panel1 (the splitter distance, 400 in the
            ' designer), which stays as the window narrows; Panel1 gets the window's width worked
            ' out above, Panel2 lies past the right edge (no minimum) until the extended view.
            If FensterBreiteFix > 0 Then SC1.Panel2MinSize = 0 : SC1.SplitterDistance = ClientSize.Width - SC1.SplitterWidth

        Catch ex As Exception
            ' keine Fehlermeldung ausgeben
        End Try
    End Sub

    ''' <summary>
    ''' Returns how many rows AnzahlIcon buttons fill at MaximaleAnzahlButtonsProZeile per row, a
    ''' ceiling division by repeated subtraction; zero or negative counts give 0. Example: 7 and 3
    ''' take i through 7, 4, 1 and -2, giving 3 rows.
    ''' </summary>
    Private Function AnzahlZeile(AnzahlIcon As Int16, MaximaleAnzahlButtonsProZeile As Int16) As Int16
        Dim i As Int16
        Dim j As Int16

        i = AnzahlIcon
        j = 0

        If i > 0 Then
            While i > 0
                i -= MaximaleAnzahlButtonsProZeile
                j += 1
            End While
        End If

        Return j
    End Function

    ''' <summary>
    ''' Passes a check from the root or a group node down to its leaves and stores each leaf's state
    ''' under its node name; checking a leaf stores only that leaf.
    ''' </summary>
    Private Sub L_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles L.AfterCheck
        If aktuall Then
            Dim En As Boolean
            Dim i As Int16
            Dim Gr As TreeNode() = {}

            ' aktuall is cleared while the child nodes change, because each Checked assignment
            ' raises AfterCheck again, and the guard at the top makes those nested calls do
            ' nothing. En restores the flag at the end.
            En = aktuall
            aktuall = False

            With e.Node
                Dim Liste As Boolean() = New Boolean(8) {}
                Select Case e.Node.Name
                    Case "A_"
                        ' The root "A_" selects all nine groups. Only the leaves below are stored;
                        ' the root's and groups' own states are not.
                        Liste = {True, True, True, True, True, True, True, True, True}
                    Case "A_Z_"
                        Liste(0) = True
                    Case "A_3_"
                        Liste(1) = True
                    Case "A_Ä_"
                        Liste(2) = True
                    Case "A_S_"
                        Liste(3) = True
                    Case "A_B_"
                        Liste(4) = True
                    Case "A_M_"
                        Liste(5) = True
                    Case "A_V_"
                        Liste(6) = True
                    Case "A_P_"
                        Liste(7) = True
                    Case "A_O_"
                        Liste(8) = True
                    ' Any other node, such as a leaf, is stored under its own name. No Liste entry
                    ' is set, so none of the group loops below runs.
                    Case Else
                        Schreiben(Key, .Name, .Checked)
                End Select

                If Liste(0) Then
                    ' Find searches the whole tree and the first match is used, so each group node
                    ' must exist or Gr(0) throws.
                    Gr = L.Nodes.Find("A_Z_", True)
                    For i = 0 To Gr(0).Nodes.Count - 1
                        Schreiben(Key, Gr(0).Nodes(i).Name, .Checked)
                        Gr(0).Nodes(i).Checked = .Checked
                    Next
                End If

                If Liste(1) Then
                    Gr = L.Nodes.Find("A_3_", True)
                    ' Only this group's loop catches exceptions: a missing "A_3_" node is skipped
                    ' quietly, while the other groups pass the exception to the caller.
                    Try
                        For i = 0 To Gr(0).Nodes.Count - 1
                            Schreiben(Key, Gr(0).Nodes(i).Name, .Checked)
                            Gr(0).Nodes(i).Checked = .Checked
                        Next
                    Catch ex As Exception
                    End Try
                End If

                If Liste(2) Then
                    Gr = L.Nodes.Find("A_Ä_", True)
                    For i = 0 To Gr(0).Nodes.Count - 1
                        Schreiben(Key, Gr(0).Nodes(i).Name, .Checked)
                        Gr(0).Nodes(i).Checked = .Checked
                    Next
                End If

                If Liste(3) Then
                    Gr = L.Nodes.Find("A_S_", True)
                    For i = 0 To Gr(0).Nodes.Count - 1
                        Schreiben(Key, Gr(0).Nodes(i).Name, .Checked)
                        Gr(0).Nodes(i).Checked = .Checked
                    Next
                End If

                If Liste(4) Then
                    Gr = L.Nodes.Find("A_B_", True)
                    For i = 0 To Gr(0).Nodes.Count - 1
                        Schreiben(Key, Gr(0).Nodes(i).Name, .Checked)
                        Gr(0).Nodes(i).Checked = .Checked
                    Next
                End If

                If Liste(5) Then
                    Gr = L.Nodes.Find("A_M_", True)
                    For i = 0 To Gr(0).Nodes.Count - 1
                        Schreiben(Key, Gr(0).Nodes(i).Name, .Checked)
                        Gr(0).Nodes(i).Checked = .Checked
                    Next
                End If

                If Liste(6) Then
                    Gr = L.Nodes.Find("A_V_", True)
                    For i = 0 To Gr(0).Nodes.Count - 1
                        Schreiben(Key, Gr(0).Nodes(i).Name, .Checked)
                        Gr(0).Nodes(i).Checked = .Checked
                    Next
                End If

                If Liste(7) Then
                    Gr = L.Nodes.Find("A_P_", True)
                    For i = 0 To Gr(0).Nodes.Count - 1
                        Schreiben(Key, Gr(0).Nodes(i).Name, .Checked)
                        Gr(0).Nodes(i).Checked = .Checked
                    Next
                End If

                If Liste(8) Then
                    Gr = L.Nodes.Find("A_O_", True)
                    For i = 0 To Gr(0).Nodes.Count - 1
                        Schreiben(Key, Gr(0).Nodes(i).Name, .Checked)
                        Gr(0).Nodes(i).Checked = .Checked
                    Next
                End If
                ' AnzeigeAK runs once, after all leaves are updated and while aktuall is still
                ' cleared.
                Call AnzeigeAK()
            End With
            aktuall = En
        End If
    End Sub

    ''' <summary>
    ''' Highlights the strip items that belong to the hovered node. All items are first reset to
    ''' transparent, then either all of them (root, name of at most two characters) or those whose
    ''' name starts with mnu plus the group letter are tinted. Leaf names share their group's
    ''' four-character prefix, so hovering a leaf tints its whole group.
    ''' </summary>
    Private Sub L_NodeMouseHover(sender As Object, e As TreeNodeMouseHoverEventArgs) Handles L.NodeMouseHover
        Dim i As Int16
        Dim s As Color = Color.LightSkyBlue
        Dim t As String

        t = e.Node.Name
        For i = 0 To mnuÜbersicht.Items.Count - 1
            mnuÜbersicht.Items(i).BackColor = Color.Transparent
        Next

        If t.Length <= 2 Then
            For i = 0 To mnuÜbersicht.Items.Count - 1
                mnuÜbersicht.Items(i).BackColor = s
            Next
        Else
            Select Case e.Node.Name.Substring(0, 4)
                Case "A_Z_"
                    For i = 0 To mnuÜbersicht.Items.Count - 1
                        If mnuÜbersicht.Items(i).Name.Substring(0, 5) = "mnuZ_" Then
                            mnuÜbersicht.Items(i).BackColor = s
                        End If
                    Next
                Case "A_3_"
                    For i = 0 To mnuÜbersicht.Items.Count - 1
                        If mnuÜbersicht.Items(i).Name.Substring(0, 5) = "mnu3_" Then
                            mnuÜbersicht.Items(i).BackColor = s
                        End If
                    Next
                Case "A_Ä_"
                    For i = 0 To mnuÜbersicht.Items.Count - 1
                        If mnuÜbersicht.Items(i).Name.Substring(0, 5) = "mnuÄ_" Then
                            mnuÜbersicht.Items(i).BackColor = s
                        End If
                    Next
                Case "A_S_"
                    For i = 0 To mnuÜbersicht.Items.Count - 1
                        If mnuÜbersicht.Items(i).Name.Substring(0, 5) = "mnuS_" Then
                            mnuÜbersicht.Items(i).BackColor = s
                        End If
                    Next
                Case "A_B_"
                    For i = 0 To mnuÜbersicht.Items.Count - 1
                        If mnuÜbersicht.Items(i).Name.Substring(0, 5) = "mnuB_" Then
                            mnuÜbersicht.Items(i).BackColor = s
                        End If
                    Next
                Case "A_M_"
                    For i = 0 To mnuÜbersicht.Items.Count - 1
                        If mnuÜbersicht.Items(i).Name.Substring(0, 5) = "mnuM_" Then
                            mnuÜbersicht.Items(i).BackColor = s
                        End If
                    Next
                Case "A_V_"
                    For i = 0 To mnuÜbersicht.Items.Count - 1
                        If mnuÜbersicht.Items(i).Name.Substring(0, 5) = "mnuV_" Then
                            mnuÜbersicht.Items(i).BackColor = s
                        End If
                    Next
                Case "A_P_"
                    For i = 0 To mnuÜbersicht.Items.Count - 1
                        If mnuÜbersicht.Items(i).Name.Substring(0, 5) = "mnuP_" Then
                            mnuÜbersicht.Items(i).BackColor = s
                        End If
                    Next
                Case "A_O_"
                    For i = 0 To mnuÜbersicht.Items.Count - 1
                        If mnuÜbersicht.Items(i).Name.Substring(0, 5) = "mnuO_" Then
                            mnuÜbersicht.Items(i).BackColor = s
                        End If
                    Next
            End Select
        End If

        ' Timer1 is started on each hover, and Refresh repaints the strip at once so the new
        ' colours show.
        Timer1.Start()
        mnuÜbersicht.Refresh()
    End Sub

    Private Sub mnuErweitern_Click(sender As Object, e As EventArgs) Handles mnuErweitern.Click
        L.ExpandAll()
    End Sub

    ''' <summary>
    ''' Expands everything first so the root is open, then collapses the nine group nodes, leaving
    ''' the group level visible. Each Find must return a node, or i(0) throws.
    ''' </summary>
    Private Sub mnuReduzieren_Click(sender As Object, e As EventArgs) Handles mnuReduzieren.Click
        Dim i As TreeNode()

        L.ExpandAll()

        i = L.Nodes.Find("A_Z_", True)
        i(0).Collapse()

        i = L.Nodes.Find("A_3_", True)
        i(0).Collapse()

        i = L.Nodes.Find("A_Ä_", True)
        i(0).Collapse()

        i = L.Nodes.Find("A_S_", True)
        i(0).Collapse()

        i = L.Nodes.Find("A_B_", True)
        i(0).Collapse()

        i = L.Nodes.Find("A_M_", True)
        i(0).Collapse()

        i = L.Nodes.Find("A_V_", True)
        i(0).Collapse()

        i = L.Nodes.Find("A_P_", True)
        i(0).Collapse()

        i = L.Nodes.Find("A_O_", True)
        i(0).Collapse()
    End Sub

End Class
