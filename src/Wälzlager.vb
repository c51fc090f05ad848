' Runs a rolling-bearing selection window: a tree of ISO standards and their views, a list and
' grid of entries, a search box and filter options, each persisted through Schreiben under Key or
' under "Einstellungen". Form_Load restores stored settings and parses the stored selection into
' AkWahl. Shown fills the list and then builds the tree in the stored display mode. Form_Closing
' writes AkWahl back in the same format. The shared flag aktuall is cleared whenever code changes
' controls itself, so the change handlers neither write settings nor reload the list halfway
' through. Tree and grid selections update AkWahl before ListeEinlesen and AnzeigeAK refresh the
' display, and double-clicks call OK.
Imports System.ComponentModel

Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Settings section for this window; values stored under "Einstellungen" instead are shared
    ''' beyond it.
    ''' </summary>
    Public Const Key As String = "Lager"
    ''' <summary>
    ''' True only while the window is idle and user-driven; every code path that changes controls,
    ''' the tree or the list clears it first and sets it again afterwards, and the guarded handlers
    ''' return early while it is False.
    ''' </summary>
    Public aktuall As Boolean

    ''' <summary>
    ''' Current selection: Daten holds one record per standard (name, view number, list row) and
    ''' PosDatenSatz indexes the active record.
    ''' </summary>
    Dim AkWahl As ListenWahl
    Public Const StartCode As String = "M_KU"


    ''' <summary>
    ''' The radio button aB2 is enabled only when ProgArtWahl is 2; for 0 and 1 it is disabled, and
    ''' any other value leaves it as designed.
    ''' </summary>
    Private Sub Form_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        Select Case Programm.ProgArtWahl
            Case 0
                aB2.Enabled = False
            Case 1
                aB2.Enabled = False
            Case 2
                aB2.Enabled = True
        End Select

        Vorgabe(Key, "L", 0)
        Vorgabe(Key, "T", 0)

        Vorgabe(Key, "Wmin", 380)
        Vorgabe(Key, "Wmax", 840)
        Vorgabe(Key, "Hmin", 610)
        Vorgabe(Key, "Hmax", 610)
        Vorgabe(Key, "BrowserAnzeigeArt", 2)                    '1:Text 2:Text_Bilder

        ' Selection format: the active record index, then one "name|view|row" group per standard,
        ' all separated by ♪; the order of the groups fixes each standard's index in AkWahl.Daten.
        Vorgabe(Key, "Wahl", "0♪ISO15|1|1♪ISO104|1|1♪ISO335|1|1♪ISO2795J|1|1♪ISO2795V|1|1")
        Vorgabe(Key, "FilterEin", 0)
        Vorgabe(Key, "RiKuAusf", "")             'damit alles angezeigt wird
        Vorgabe(Key, "NGZ", 0)
        Vorgabe(Key, "SuchEingabe", "?")

        Vorgabe(Key, "aeT", 1)

        Vorgabe(Key, "TsErw", False)
        Vorgabe(Key, "TsFix", False)

        Vorgabe(Key, "SC2", 240)

        ' With the default string, the split gives 6 parts: "0" sets PosDatenSatz 0, and the other
        ' five fill Daten(0) to Daten(4), e.g. "ISO104|1|1" gives Normnamen "ISO104", AnsichsNr
        ' "1", PosListe 1.
        Dim Werte() As String = Lesen(Key, "Wahl").ToString.Split(CChar("♪"))
        AkWahl.PosDatenSatz = CShort(Werte(0))
        ' The upper bound is Length-2 because part 0 is the index, so Daten gets one element per
        ' group.
        ReDim AkWahl.Daten(Werte.Length - 2)
        Dim Werte1() As String
        Dim i As Short
        For i = 1 To CShort(Werte.Length - 1)
            Werte1 = Werte(i).Split(CChar("|"))

            With AkWahl.Daten(i - 1)
                .Normnamen = Werte1(0)
                .AnsichsNr = Werte1(1)
                .PosListe = CShort(Werte1(2))
            End With

        Next


        ' Held False through the restoring below so that setting check states and the layout fires
        ' no handler that writes settings back.
        aktuall = False

        Text = Sp.Wälz(0) & Programm.Überschrift
        KurzBez.Text = "?"

        Text_1.Text = Sp.Wälz(18)
        RiKuAusf_0.Text = Sp.Wälz(19)

        mnuText.Text = Sp.Alle(12)
        mnuTextUndBilder.Text = Sp.Alle(13)
        mnuErweitern.Text = Sp.Alle(14)
        mnuReduzieren.Text = Sp.Alle(15)

        vZ.Text = Sp.Alle(0)
        mM.Text = Sp.Alle(1)
        NurGanzeSpalte.Text = Sp.Wälz(15)
        FilterEin.Text = Sp.Wälz(16)
        Ein3Dteil.Text = Sp.Wälz(17)

        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)


        ' The ToolTip component is switched on and the captions are assigned only when the shared
        ' "mTT" setting is true; in that case the control box is shown as well.
        Visible = False
        If CBool(Lesen("Einstellungen", "mTT")) = True Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(KurzBez, "")
            TT.SetToolTip(AnzahlKugellager, Sp.Wälz(13))
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsOK.ToolTipText = Sp.Wälz(14)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
        Else
            ControlBox = False
            TT.Active = False
        End If


        ' Stored values other than the five listed leave every RiKuAusf option as designed.
        Select Case Lesen(Key, "RiKuAusf")
            Case ""
                RiKuAusf_0.Checked = True
            Case "Z"
                RiKuAusf_1.Checked = True
            Case "2Z"
                RiKuAusf_2.Checked = True
            Case "RS"
                RiKuAusf_3.Checked = True
            Case "2RS"
                RiKuAusf_4.Checked = True
        End Select

        mM.CheckState = CType(CInt(Lesen("Einstellungen", "mM")), CheckState)
        vZ.CheckState = CType(CInt(Lesen("Einstellungen", "vZ")), CheckState)
        Select Case CInt(Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select
        FilterEin.CheckState = CType(CInt(Lesen(Key, "FilterEin")), CheckState)
        SuchEingabe.Text = CStr(Lesen(Key, "SuchEingabe"))

        NurGanzeSpalte.CheckState = CType(CInt(Lesen(Key, "NGZ")), CheckState)

        Ein3Dteil.CheckState = CType(CInt(Lesen(Key, "aeT")), CheckState)

        mnuTS.Cursor = System.Windows.Forms.Cursors.Hand
        mnuTsErw.Checked = CBool(Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Lesen(Key, "TsFix"))


        ' Restores size and splitter positions; the Move, Resize and splitter handlers stay silent
        ' here because aktuall is still False.
        FensterAnpassen(Me, Key, 4, StartCode, SC2, Nothing, Nothing, Nothing)

        aktuall = True
    End Sub

    Private Sub Wälzlager_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Filling the list and building the tree select rows and nodes, so the handlers are muted
        ' until the end.
        aktuall = False
        ListeEinlesen()
        FilterAnzeigeAK()
        AnzeigeAK()

        ' Calling the menu handler both records the mode and rebuilds the tree, so the tree is
        ' first drawn here, after the list exists.
        Select Case CInt(Lesen(Key, "BrowserAnzeigeArt"))
            Case 1
                mnuText_Click(sender, e)
            Case 2
                mnuTextUndBilder_Click(sender, e)
        End Select

        aktuall = True
    End Sub

    Private Sub HelpButton_Clicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Dim t As String = "walzlager.html"
        HilfeDateiStart(t)
    End Sub


    Private Sub Form_Closing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        aktuall = False ' beim Freigeben leert das Raster seine Auswahl; L2_SelectionChanged bleibt dann still
        Dim s As String
        ' Writes the same format Form_Load parses, e.g. "1♪ISO15|1|1♪ISO104|3|1♪…"; the trailing ♪
        ' left by the loop is trimmed before saving.
        s = AkWahl.PosDatenSatz.ToString & "♪"
        For i As Short = 0 To CShort(AkWahl.Daten.Length - 1)
            With AkWahl.Daten(i)
                s = s & .Normnamen & "|"
                s = s & .AnsichsNr & "|"
                s = s & CStr(.PosListe) & "♪"
            End With
        Next
        Schreiben(Key, "Wahl", s.TrimEnd(CChar("♪")))

        ' Runs only after the selection has been saved.
        StarteBefehl(StartCode, "*L", "")
    End Sub



    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Moves during Load or while code is changing things are not recorded.
        If aktuall = False Then Exit Sub
        FormMove(Me)
    End Sub

    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall = False Then Exit Sub
        resizeUndSplitterSichern(Me, Key)
    End Sub

    Private Sub Wälzlager_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall = False Then Exit Sub
        resizeUndSplitterSichern(Me, Key)
    End Sub

    Private Sub SplitContainer2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC2.SplitterMoved
        If aktuall = False Then Exit Sub
        ' Only this splitter's distance is stored directly; SC1 and the window size go through
        ' resizeUndSplitterSichern.
        Schreiben(Key, "SC2", SC2.SplitterDistance)
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor)
    End Sub

    Private Sub mM_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckStateChanged
        If aktuall = False Then Exit Sub
        ' mM and vZ are stored under "Einstellungen", not under Key.
        Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
    End Sub
    Private Sub Ein3Dteil_CheckedChanged(sender As Object, e As EventArgs) Handles Ein3Dteil.CheckedChanged
        If aktuall = False Then Exit Sub
        Schreiben(Key, "aeT", CInt(Ein3Dteil.CheckState))
    End Sub

    Private Sub vZ_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckStateChanged
        If aktuall = False Then Exit Sub
        Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
    End Sub

    ''' <summary>
    ''' Each of the three handlers writes its own fixed number; Form_Load maps 0, 1 and 2 back to
    ''' aB0, aB1 and aB2.
    ''' </summary>
    Private Sub aB0_CheckedChanged(sender As Object, e As EventArgs) Handles aB0.CheckedChanged
        If aktuall = False Then Exit Sub
        Schreiben("Einstellungen", "aB", 0)
    End Sub
    Private Sub aB1_CheckedChanged(sender As Object, e As EventArgs) Handles aB1.CheckedChanged
        If aktuall = False Then Exit Sub
        Schreiben("Einstellungen", "aB", 1)
    End Sub
    Private Sub aB2_CheckedChanged(sender As Object, e As EventArgs) Handles aB2.CheckedChanged
        If aktuall = False Then Exit Sub
        Schreiben("Einstellungen", "aB", 2)
    End Sub

    ''' <summary>
    ''' A filter change reloads the list and also refreshes the filter display, unlike the search
    ''' and column options.
    ''' </summary>
    Private Sub FilterEin_CheckedChanged(sender As Object, e As EventArgs) Handles FilterEin.CheckedChanged
        If aktuall = False Then Exit Sub
        Schreiben(Key, "FilterEin", CInt(FilterEin.CheckState))
        ListeEinlesen()
        FilterAnzeigeAK()
        AnzeigeAK()

    End Sub

    Private Sub SuchEingabe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles SuchEingabe.KeyPress
        ' Enter searches at once: the pending timer is cancelled so the same text is not read a
        ' second time.
        If e.KeyChar <> ChrW(13) Then Exit Sub
        TimerEingabe.Stop()
        Schreiben(Key, "SuchEingabe", SuchEingabe.Text)
        ListeEinlesen()
        AnzeigeAK()
    End Sub
    ''' <summary>
    ''' Each keystroke saves the text and restarts the timer, so the list reloads only once typing
    ''' pauses for one interval.
    ''' </summary>
    Private Sub SuchEingabe_TextChanged(sender As Object, e As EventArgs) Handles SuchEingabe.TextChanged
        If aktuall = False Then Exit Sub
        TimerEingabe.Stop()
        Schreiben(Key, "SuchEingabe", SuchEingabe.Text)
        TimerEingabe.Start()
    End Sub

    Private Sub NurGanzeSpalte_CheckedChanged(sender As Object, e As EventArgs) Handles NurGanzeSpalte.CheckedChanged
        If aktuall = False Then Exit Sub
        Schreiben(Key, "NGZ", CInt(NurGanzeSpalte.CheckState))
        ListeEinlesen()
        AnzeigeAK()
    End Sub

    Private Sub TimerEingabe_Tick(sender As Object, e As EventArgs) Handles TimerEingabe.Tick
        ' One-shot: the timer is stopped before reloading, so it fires once per pause.
        TimerEingabe.Stop()
        ListeEinlesen()
        AnzeigeAK()
    End Sub

    Private Sub L_Afterselect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        'damit bei Wechsel RiKuAusf--> normname unterdrückt wird
        If aktuall = False Then Exit Sub

        Dim aPos As TreeNode = e.Node
        ' Node names have the form "norm_view", e.g. "ISO335_4" gives s = {"ISO335", "4"}; view 0
        ' is the standard's own top-level node.
        Dim s() As String = Split(aPos.Name, "_")
        If s.Length > 1 Then
            ' Same standard: only the view changes, and the list is not reloaded.
            If s(0) = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = s(1)
            Else
                Dim i As Short
                ' Another standard: the record with that exact name becomes active and takes the
                ' view; the list is then reloaded while the handlers are muted.
                For i = 0 To CShort(AkWahl.Daten.Length - 1)

                    If s(0) = AkWahl.Daten(i).Normnamen Then
                        AkWahl.PosDatenSatz = i
                        Exit For
                    End If
                Next

                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = s(1)

                aktuall = False

                ListeEinlesen()
                aktuall = True
            End If

        Else
            ' A name without "_" selects the first record whose name starts with it, e.g.
            ' "ISO2795" picks ISO2795J before ISO2795V.
            If s(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                'Wechsel auf neue Zeile über Sr. Leiste
                For i As Short = 0 To CShort(AkWahl.Daten.Length - 1)
                    If AkWahl.Daten(i).Normnamen.StartsWith(CStr(s(0))) Then
                        AkWahl.PosDatenSatz = i
                        aktuall = False
                        ListeEinlesen()
                        aktuall = True
                        Exit For
                    End If
                Next
            End If

        End If

        ' Runs for every node selected while aktuall is True, whether or not the list was
        ' reloaded.
        AnzeigeAK()
    End Sub


    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        'natürliches Ereigniss der Knoten
        OK()

    End Sub

    Private Sub mnuText_Click(sender As Object, e As EventArgs) Handles mnuText.Click
        Schreiben(Key, "BrowserAnzeigeArt", 1)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuTextUndBilder_Click(sender As Object, e As EventArgs) Handles mnuTextUndBilder.Click
        Schreiben(Key, "BrowserAnzeigeArt", 2)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuErweitern_Click(sender As Object, e As EventArgs) Handles mnuErweitern.Click
        L.ExpandAll()
    End Sub

    Private Sub mnuReduzieren_Click(sender As Object, e As EventArgs) Handles mnuReduzieren.Click
        L.CollapseAll()
    End Sub


    ''' <summary>
    ''' Rebuilds the whole tree: one top-level node per standard and one child per view. Image
    ''' indices run 0 to 29 through all nodes in order, so they must follow the order of
    ''' ImagelistFürListe.
    ''' </summary>
    Private Sub BrowserAnzeige()
        L.Nodes.Clear()
        Dim aeP As TreeNode
        Dim Norm_AnsNr As String
        Norm_AnsNr = "ISO15"
        ' Names must match the Normnamen values in AkWahl.Daten, because L_Afterselect and
        ' BrowserAnzeigeArtSetzen find records and nodes by them.
        aeP = L.Nodes.Add(Norm_AnsNr & "_0", Sp.Wälz(1) & "  " & Norm_AnsNr & " (DIN625)", 0, 0)
        aeP.Nodes.Add(Norm_AnsNr & "_1", Sp.Wälz(2), 1, 1)
        aeP.Nodes.Add(Norm_AnsNr & "_2", Sp.Wälz(3), 2, 2)
        aeP.Nodes.Add(Norm_AnsNr & "_3", Sp.Wälz(4), 3, 3)
        aeP.Nodes.Add(Norm_AnsNr & "_4", Sp.Wälz(5), 4, 4)
        aeP.Nodes.Add(Norm_AnsNr & "_5", Sp.Wälz(6), 5, 5)
        If Programm.ProgArtWahl = 0 Then
            'nur Listeneinträge schwarz anzeigen, wo auch Datenbankeinträge sind.
            aeP.Nodes(aeP.Nodes.Count - 1).ForeColor = Color.Gray
            aeP.Nodes(aeP.Nodes.Count - 1).Tag = "2D"
        End If


        Norm_AnsNr = "ISO104"
        aeP = L.Nodes.Add(Norm_AnsNr & "_0", Sp.Wälz(7) & "  " & Norm_AnsNr & " (DIN711)", 6, 6)
        aeP.Nodes.Add(Norm_AnsNr & "_1", Sp.Wälz(2), 7, 7)
        aeP.Nodes.Add(Norm_AnsNr & "_2", Sp.Wälz(3), 8, 8)
        aeP.Nodes.Add(Norm_AnsNr & "_3", Sp.Wälz(4), 9, 9)
        aeP.Nodes.Add(Norm_AnsNr & "_4", Sp.Wälz(5), 10, 10)
        aeP.Nodes.Add(Norm_AnsNr & "_5", Sp.Wälz(6), 11, 11)
        If Programm.ProgArtWahl = 0 Then
            'nur Listeneinträge schwarz anzeigen, wo auch Datenbankeinträge sind.
            aeP.Nodes(aeP.Nodes.Count - 1).ForeColor = Color.Gray
            aeP.Nodes(aeP.Nodes.Count - 1).Tag = "2D"
        End If

        Norm_AnsNr = "ISO335"
        aeP = L.Nodes.Add(Norm_AnsNr & "_0", Sp.Wälz(8) & "  " & Norm_AnsNr & " (DIN720)", 12, 12)
        aeP.Nodes.Add(Norm_AnsNr & "_1", Sp.Wälz(2), 13, 13)
        aeP.Nodes.Add(Norm_AnsNr & "_2", Sp.Wälz(11), 14, 14)
        aeP.Nodes.Add(Norm_AnsNr & "_3", Sp.Wälz(12), 15, 15)
        aeP.Nodes.Add(Norm_AnsNr & "_4", Sp.Wälz(4), 16, 16)
        aeP.Nodes.Add(Norm_AnsNr & "_5", Sp.Wälz(5), 17, 17)
        aeP.Nodes.Add(Norm_AnsNr & "_6", Sp.Wälz(6), 18, 18)
        If Programm.ProgArtWahl = 0 Then
            'nur Listeneinträge schwarz anzeigen, wo auch Datenbankeinträge sind.
            aeP.Nodes(aeP.Nodes.Count - 1).ForeColor = Color.Gray
            aeP.Nodes(aeP.Nodes.Count - 1).Tag = "2D"
        End If

        Norm_AnsNr = "ISO2795J"
        aeP = L.Nodes.Add(Norm_AnsNr & "_0", Sp.Wälz(9) & "  " & Norm_AnsNr & " (DIN1850-3)", 19, 19)
        aeP.Nodes.Add(Norm_AnsNr & "_1", Sp.Wälz(2), 20, 20)
        aeP.Nodes.Add(Norm_AnsNr & "_2", Sp.Wälz(3), 21, 21)
        aeP.Nodes.Add(Norm_AnsNr & "_3", Sp.Wälz(4), 22, 22)
        aeP.Nodes.Add(Norm_AnsNr & "_4", Sp.Wälz(6), 23, 23)
        If Programm.ProgArtWahl = 0 Then
            'nur Listeneinträge schwarz anzeigen, wo auch Datenbankeinträge sind.
            aeP.Nodes(aeP.Nodes.Count - 1).ForeColor = Color.Gray
            aeP.Nodes(aeP.Nodes.Count - 1).Tag = "2D"
        End If

        Norm_AnsNr = "ISO2795V"
        aeP = L.Nodes.Add(Norm_AnsNr & "_0", Sp.Wälz(10) & "  " & Norm_AnsNr & " (DIN1850-3)", 24, 24)
        aeP.Nodes.Add(Norm_AnsNr & "_1", Sp.Wälz(2), 25, 25)
        aeP.Nodes.Add(Norm_AnsNr & "_2", Sp.Wälz(11), 26, 26)
        aeP.Nodes.Add(Norm_AnsNr & "_3", Sp.Wälz(12), 27, 27)
        aeP.Nodes.Add(Norm_AnsNr & "_4", Sp.Wälz(4), 28, 28)
        aeP.Nodes.Add(Norm_AnsNr & "_5", Sp.Wälz(6), 29, 29)
        If Programm.ProgArtWahl = 0 Then
            'nur Listeneinträge schwarz anzeigen, wo auch Datenbankeinträge sind.
            aeP.Nodes(aeP.Nodes.Count - 1).ForeColor = Color.Gray
            aeP.Nodes(aeP.Nodes.Count - 1).Tag = "2D"
        End If
    End Sub


    Private Sub BrowserAnzeigeArtSetzen()
        ' Mode 1 removes the images and uses smaller rows and font; mode 2 attaches
        ' ImagelistFürListe with 40-pixel rows and a 10-point font. Any other stored value changes
        ' no appearance but still rebuilds the tree.
        Select Case Lesen(Key, "BrowserAnzeigeArt")
            Case 1
                Schreiben(Key, "BrowserAnzeigeArt", 1)
                mnuText.Checked = True
                mnuTextUndBilder.Checked = False
                L.ImageList = Nothing
                L.ItemHeight = 20
                L.Indent = 0
                L.Font = New Font(L.Font.Name, 8, L.Font.Style, L.Font.Unit)
            Case 2
                Schreiben(Key, "BrowserAnzeigeArt", 2)
                mnuTextUndBilder.Checked = True
                mnuText.Checked = False
                L.ImageList = ImagelistFürListe
                L.ItemHeight = 40
                L.Indent = 0
                L.Font = New Font(L.Font.Name, 10, L.Font.Style, L.Font.Unit)
        End Select
        ' Rebuilding and reselecting fire AfterSelect, which must not change the selection or
        ' reload the list here.
        aktuall = False
        BrowserAnzeige()
        L.Refresh()
        With AkWahl.Daten(AkWahl.PosDatenSatz)
            ' Searches the rebuilt tree, including child nodes, for the active record's node, e.g.
            ' "ISO104_3".
            Dim nodes() As TreeNode = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count <> 0 Then
                ' Only a view node is expanded; a stored view of "0" means the standard's own node
                ' is selected.
                If .AnsichsNr <> "0" Then nodes(0).Expand()
                L.SelectedNode = nodes(0)
            End If
        End With
        aktuall = True
    End Sub

    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        If aktuall = False Then Exit Sub
        'Suchgebrauch
        Try
            ' The list index doubles as the grid row index; an index outside the grid's rows
            ' throws, and the catch then leaves the grid unchanged.
            L2.Rows(L1.SelectedIndex).Selected = True
            L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
        Catch ex As Exception

        End Try
    End Sub

    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        If aktuall = False OrElse L2.SelectedRows.Count = 0 Then Exit Sub ' ein Klick leert die Auswahl, bevor er die neue Zeile wählt
        ' Muted so that changing the list text below does not start L1_SelectedIndexChanged and
        ' reselect the grid.
        aktuall = False
        ' The grid row is stored as the active standard's list position, which Form_Closing saves.
        AkWahl.Daten(AkWahl.PosDatenSatz).PosListe = CShort(L2.SelectedRows(0).Index)

        Try
            L1.Enabled = True
            ' The list is synced to the same index; if no item exists there, the list is disabled
            ' rather than left showing another entry.
            L1.Text = CStr(L1.Items(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe))
        Catch ex As Exception
            L1.Enabled = False
        End Try

        AnzeigeAK()
        aktuall = True
    End Sub

    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        ' Only views numbered above 0 confirm with OK; a double-click while the standard's own
        ' node is selected does nothing.
        If CDbl(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr) > 0 Then
            OK()
        End If
    End Sub



End Class
