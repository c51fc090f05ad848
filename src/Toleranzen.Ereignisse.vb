' Runs the event side of a tolerance dialog. On Load it seeds settings in the Reg store, sets
' captions and tooltips from Sp, and restores the last inputs, tree node, mode, text height,
' decimal option and list letter. On Shown it builds the table and reselects the stored L2 row.
' The shared flag aktuall is set only at the end of Shown, so the guarded handlers (text changes,
' tree selection, moves, TsErw) write nothing while the form fills its own controls. WahlAktive
' switches between the eight Wahl modes by showing the Eingabe, Browser, Liste or Tabelle panel,
' and the OK item and double-clicks on the toolbar or tree each call OK().
Partial Friend Class Toleranzen
    Inherits System.Windows.Forms.Form

    Public WithEvents Wahl As System.Windows.Forms.ToolStrip
    Public WithEvents Wahl1 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl2 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl3 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl4 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl5 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl6 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl7 As System.Windows.Forms.ToolStripButton
    Public WithEvents Wahl8 As System.Windows.Forms.ToolStripButton
    Public WithEvents nurIso As System.Windows.Forms.CheckBox

    Private Sub Toleranzen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' These four size limits use Schreiben rather than Vorgabe, so their stored values are
        ' overwritten every time the form loads.
        Reg.Schreiben(Key, "Wmin", 305)
        Reg.Schreiben(Key, "Wmax", 655)
        Reg.Schreiben(Key, "Hmin", 425)
        Reg.Schreiben(Key, "Hmax", 425)
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "Ein_0", "H7")
        Reg.Vorgabe(Key, "Ein_1", "±0,1")
        Reg.Vorgabe(Key, "Ein_2", "f6")
        ' Each Liste_n value holds pipe-separated entries that ListeAdd splits into the drop-down
        ' items of Eingabe_0 to Eingabe_2; for example, Liste_2 gives f6, f7 and h6.
        Reg.Vorgabe(Key, "Liste_0", "H7|H8|F7|+0,1")
        Reg.Vorgabe(Key, "Liste_1", "±0,5|±0,2|±0,1")
        Reg.Vorgabe(Key, "Liste_2", "f6|f7|h6")
        Reg.Vorgabe(Key, "KeyBrowserAk", "+")
        Reg.Vorgabe(Key, "WahlC", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "LW", 0)
        Reg.Vorgabe(Key, "SHW", 3.5)
        Reg.Vorgabe(Key, "LNK", "N4")

        Reg.Vorgabe(Key, "nurIso", True)
        Reg.Vorgabe(Key, "L1pos", "H")
        Reg.Vorgabe(Key, "L2pos", 10)

        Text = Sp.Tol(0) & Programm.Überschrift

        mnuTolListe.Text = Sp.Tol(23)
        mnuTsText.Text = Sp.BT(0)
        mnuErweitern.Text = Sp.Alle(14)
        mnuReduzieren.Text = Sp.Alle(15)
        TolListeInDWG.Text = Sp.Tol(21)

        SP1.HeaderText = Sp.Tol(11)
        SP2.HeaderText = ""
        EingabeText_3.Text = Sp.Tol(20)
        EingabeText_4.Text = Sp.Tol(16)
        EingabeText_5.Text = Sp.Tol(17)

        LW1.Text = Sp.Tol(18)
        LW2.Text = Sp.Tol(19)
        nurIso.Text = Sp.Tol(9)
        ZeichnungsOP.Text = Sp.Tol(10)
        ListenOP.Text = Sp.Tol(51)

        Visible = False

        ' With mTT on, each Wahl button gets Sp.Tol(1) to Sp.Tol(8), the same indices WahlAktive
        ' later copies to mnuTsOK; with it off, the OK item's tooltip is cleared.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True

            Wahl1.ToolTipText = Sp.Tol(1)
            Wahl2.ToolTipText = Sp.Tol(2)
            Wahl3.ToolTipText = Sp.Tol(3)
            Wahl4.ToolTipText = Sp.Tol(4)
            Wahl5.ToolTipText = Sp.Tol(5)
            Wahl6.ToolTipText = Sp.Tol(6)
            Wahl7.ToolTipText = Sp.Tol(7)
            Wahl8.ToolTipText = Sp.Tol(8)

            WahlC1.ToolTipText = Sp.Tol(43)
            WahlC2.ToolTipText = Sp.Tol(44)
            WahlC3.ToolTipText = Sp.Tol(45)
            WahlC4.ToolTipText = Sp.Tol(46)
            WahlC5.ToolTipText = Sp.Tol(47)
            WahlC6.ToolTipText = Sp.Tol(48)
            WahlC7.ToolTipText = Sp.Tol(49)
            WahlC8.ToolTipText = Sp.Tol(50)

            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)

            mnuTsOK.ToolTipText = Sp.Tol(42)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)

            TT.SetToolTip(Eingabe_0, Sp.Tol(54))
            TT.SetToolTip(Eingabe_1, Sp.Tol(55))
            TT.SetToolTip(Eingabe_2, Sp.Tol(56))
        Else
            ControlBox = False
            TT.Active = False
            mnuTsOK.ToolTipText = ""
        End If

        ' Restoring these texts raises TextChanged, but aktuall is still False, so nothing is
        ' written back.
        Eingabe_0.Text = Reg.Lesen(Key, "Ein_0")
        Eingabe_1.Text = Reg.Lesen(Key, "Ein_1")
        Eingabe_2.Text = Reg.Lesen(Key, "Ein_2")

        ListeAdd(Eingabe_0, "Liste_0")
        ListeAdd(Eingabe_1, "Liste_1")
        ListeAdd(Eingabe_2, "Liste_2")

        BrowserAnzeige()
        ' Find searches every level by node Name, which is the value L_AfterSelect stores; the
        ' first match is expanded and selected, and an unknown key leaves the tree unselected.
        Dim retFind() As TreeNode = Browser.Nodes.Find(Reg.Lesen(Key, "KeyBrowserAk"), True)
        If retFind.Length <> 0 Then
            retFind(0).Expand()
            Browser.SelectedNode = retFind(0)
        End If

        ' Only LW 0 and 1 choose captions for SP3 and SP4; any other value leaves them as they
        ' were.
        Select Case Reg.Lesen(Key, "LW")
            Case 0
                SP3.HeaderText = Sp.Tol(12) : SP4.HeaderText = Sp.Tol(13)
            Case 1
                SP3.HeaderText = Sp.Tol(14) : SP4.HeaderText = Sp.Tol(15)
        End Select

        Wahl.Cursor = Cursors.Hand
        ' WahlAktive stores the number it is given, so this writes back the value just read.
        WahlAktive(CShort(Reg.Lesen(Key, "Wahl")))

        For i As Short = 1 To 255
            mnuFarbeEingabe.Items.Add(CStr(i))
        Next
        WahlC.Cursor = Cursors.Hand
        WahlAktive3(CShort(Reg.Lesen(Key, "WahlC")))

        Select Case Reg.Lesen(Key, "LW").ToString
            Case "0" : LW1.Checked = True
            Case "1" : LW2.Checked = True
        End Select

        ' Only these five heights check a button; another stored value leaves the SHW buttons
        ' unchanged.
        Select Case Reg.Lesen(Key, "SHW")
            Case 2.5 : SHW_25.Checked = True
            Case 3.5 : SHW_35.Checked = True
            Case 5.0 : SHW_50.Checked = True
            Case 7.0 : SHW_70.Checked = True
            Case 10.0 : SHW_100.Checked = True
        End Select

        EingabeText_6.Text = Sp.Tol(24)

        Select Case Reg.Lesen(Key, "LNK")
            Case "N1" : Liste_NK_1.Checked = True
            Case "N2" : Liste_NK_2.Checked = True
            Case "N3" : Liste_NK_3.Checked = True
            Case "N4" : Liste_NK_4.Checked = True
            Case "N5" : Liste_NK_5.Checked = True
        End Select

        nurIso.Checked = CBool(Reg.Lesen(Key, "nurIso"))

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)

        ' The uppercase entries are bare letters while the lowercase ones keep a trailing space,
        ' so a stored L1pos matches an item only in that form, e.g. the default H but "h " with
        ' its space.
        Dim Werte As String = "A|B|C|CD|D|E|EF|F|FG|G|H|J|JS|K|M|N|P|R|S|T|U|V|X|Y|Z|ZA|ZB|ZC|a |b |c |cd |d |e |ef |f |fg |g |h |j |js |k |m |n |p |r |s |t |u |v |x |y |z |za |zb |zc "
        Dim Listet() As String = Werte.Split("|"c)

        For i As Short = 0 To Listet.Length - 1
            L1.Items.Add(Listet(i).ToString)
        Next
        L1.Text = Reg.Lesen(Key, "L1pos")

        ' The four panels share the height of SC1 below the Wahl toolbar, and each mode in
        ' WahlAktive shows one of them.
        Eingabe.Height = SC1.Height - Wahl.Height
        Browser.Height = SC1.Height - Wahl.Height
        Liste.Height = SC1.Height - Wahl.Height
        Tabelle.Height = SC1.Height - Wahl.Height

    End Sub

    Private Sub Toleranzen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim L2pos As Short

        Fu.Anhalten(0.1)

        TabellelErstellen()

        ' A stored L2pos outside the rows made by TabellelErstellen throws, and the catch stores 1
        ' and selects row 1 instead; for example, a stored 10 with only eight rows falls back to
        ' row 1.
        Try
            L2pos = Reg.Lesen(Key, "L2pos")
            L2.Rows(L2pos).Selected = True
            L2.FirstDisplayedScrollingRowIndex = L2pos
        Catch ex As Exception
            Reg.Schreiben(Key, "L2pos", 1)
            L2.Rows(1).Selected = True
        End Try

        ' Only from here on do the handlers guarded by aktuall persist changes.
        aktuall = True

    End Sub

    Private Sub Toleranzen_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeStarten()
    End Sub

    Private Sub Toleranzen_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Fu.StarteBefehl(StartCode, "*L", "")
        ' Mono's grid raises SelectionChanged without a row while it is disposed; a closing form stores nothing.
        aktuall = False

    End Sub

    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

        ' Moves made while aktuall is False, during setup or during mnuTsMin's minimise, are not
        ' passed to FormMove.
        If aktuall Then Fu.FormMove(Me)

    End Sub

    Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        OK()
    End Sub

    Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' The clicked button's Tag must hold its number from 1 to 8, because CShort throws on a
        ' non-numeric Tag.
        WahlAktive(CShort(e.ClickedItem.Tag))
    End Sub

    ''' <summary>
    ''' Checks only button Nr and shows the matching panel: 6 shows the tree, 7 shows the list after
    ''' ListeAK refreshes it, and 8 shows the table. The number is stored even while aktuall is
    ''' False, and a number outside 1 to 8 unchecks every button and leaves the panels unchanged.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Short)

        Reg.Schreiben(Key, "Wahl", Nr)

        If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
        If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
        If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
        If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
        If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
        If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
        If Nr = 7 Then Wahl7.Checked = True Else Wahl7.Checked = False
        If Nr = 8 Then Wahl8.Checked = True Else Wahl8.Checked = False

        ' Modes 1 to 5 all use Eingabe and differ in which of the three input boxes show; for
        ' example, mode 3 shows Eingabe_1 alone, and mode 5 shows none of them with the TolA_2
        ' picture.
        Select Case Nr
            Case 1
                Eingabe.Visible = True
                Anzeige.Image = My.Resources.TolA_1
                Eingabe_0.Visible = True : Eingabe_1.Visible = False : Eingabe_2.Visible = True
                Browser.Visible = False
                Liste.Visible = False
                Tabelle.Visible = False
            Case 2
                Eingabe.Visible = True
                Anzeige.Image = My.Resources.TolA_1
                Eingabe_0.Visible = True : Eingabe_1.Visible = False : Eingabe_2.Visible = False
                Browser.Visible = False
                Liste.Visible = False
                Tabelle.Visible = False
            Case 3
                Eingabe.Visible = True
                Anzeige.Image = My.Resources.TolA_1
                Eingabe_0.Visible = False : Eingabe_1.Visible = True : Eingabe_2.Visible = False
                Browser.Visible = False
                Liste.Visible = False
                Tabelle.Visible = False
            Case 4
                Eingabe.Visible = True
                Anzeige.Image = My.Resources.TolA_1
                Eingabe_0.Visible = False : Eingabe_1.Visible = False : Eingabe_2.Visible = True
                Browser.Visible = False
                Liste.Visible = False
                Tabelle.Visible = False
            Case 5
                Eingabe.Visible = True
                Anzeige.Image = My.Resources.TolA_2
                Eingabe_0.Visible = False : Eingabe_1.Visible = False : Eingabe_2.Visible = False
                Browser.Visible = False
                Liste.Visible = False
                Tabelle.Visible = False
            Case 6
                Eingabe.Visible = False
                Browser.Visible = True
                Liste.Visible = False
                Tabelle.Visible = False
            Case 7
                ListeAK()
                Eingabe.Visible = False
                Browser.Visible = False
                Liste.Visible = True
                Tabelle.Visible = False
            Case 8
                Eingabe.Visible = False
                Browser.Visible = False
                Liste.Visible = False
                Tabelle.Visible = True
        End Select

        ' mnuTsOK's tooltip follows the mode, using the same Sp.Tol index as the Wahl button
        ' tooltips set in Load.
        If Reg.Lesen("Einstellungen", "mTT") Then mnuTsOK.ToolTipText = Sp.Tol(Nr)

    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click

        ' Unlike mnuTsFix, this only stores and reapplies the window layout once aktuall is set.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If

    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub

    Private Sub Tol_liste_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTolListe.Click
        ' This call passes *L as its first argument, where the other StarteBefehl calls pass
        ' StartCode.
        Fu.StarteBefehl("*L", "B_TL", "")
    End Sub

    Private Sub mnuTsText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsText.Click
        Fu.StarteBefehl(StartCode, "B_TB", "")
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the minimise so the Move event it raises is not passed to
        ' Fu.FormMove.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        HilfeStarten()
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub Eingabe_0_TextChanged(sender As Object, e As EventArgs) Handles Eingabe_0.TextChanged
        ' Each input box stores its text under its own Ein_n key once aktuall is set, and Load
        ' reads it back on the next start.
        If aktuall Then Reg.Schreiben(Key, "Ein_0", Eingabe_0.Text)
    End Sub

    Private Sub Eingabe_1_TextChanged(sender As Object, e As EventArgs) Handles Eingabe_1.TextChanged
        If aktuall Then Reg.Schreiben(Key, "Ein_1", Eingabe_1.Text)
    End Sub

    Private Sub Eingabe_2_TextChanged(sender As Object, e As EventArgs) Handles Eingabe_2.TextChanged
        If aktuall Then Reg.Schreiben(Key, "Ein_2", Eingabe_2.Text)
    End Sub

    ''' <summary>
    ''' obj is late-bound and must expose Items; its list is cleared and refilled from the
    ''' pipe-separated value under RegKey, so ±0,5|±0,2|±0,1 gives three items.
    ''' </summary>
    Private Sub ListeAdd(ByVal obj As Object, ByVal RegKey As String)

        obj.Items.Clear()
        Dim Listet() As String = Reg.Lesen(Key, RegKey).ToString.Split("|"c)

        For i As Short = 0 To Listet.Length - 1
            obj.Items.Add(Listet(i).ToString)
        Next

    End Sub

    ''' <summary>
    ''' Keeps a most-recent-first list under RegKey. A text already in the list exits with nothing
    ''' changed; otherwise the text is put in front of the old entries and the combo is refilled
    ''' through ListeAdd.
    ''' </summary>
    Private Sub RegAdd(ByVal obj As Object, ByVal RegKey As String)

        Dim Listet() As String = Reg.Lesen(Key, RegKey).ToString.Split("|"c)
        Dim Towrite As String = obj.text

        Dim neue As String = ""

        For i As Short = 0 To Listet.Length - 1
            If Listet(i) = Towrite Then Exit Sub
        Next

        Dim max As Short
        ' An old list longer than 10 keeps only indices 0 to 9, and a shorter one keeps all its
        ' entries, so the result holds at most 11; for example, adding ±0,3 to the default Liste_1
        ' gives ±0,3|±0,5|±0,2|±0,1.
        If Listet.Length > 10 Then max = 9 Else max = Listet.Length - 1

        neue = Towrite

        For i As Short = 0 To max
            neue = neue & "|" & Listet(i)
        Next

        Reg.Schreiben(Key, RegKey, neue)
        ListeAdd(obj, RegKey)

    End Sub

    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles Browser.AfterSelect
        ' The stored node Name is what Load passes to Nodes.Find to reselect this node on the next
        ' start.
        If aktuall Then Reg.Schreiben(Key, "KeyBrowserAk", e.Node.Name)
    End Sub

    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles Browser.DoubleClick
        OK()
    End Sub

    Private Sub mnuErweitern_Click(sender As Object, e As EventArgs) Handles mnuErweitern.Click
        Browser.ExpandAll()
    End Sub

    Private Sub mnuReduzieren_Click(sender As Object, e As EventArgs) Handles mnuReduzieren.Click
        Browser.CollapseAll()
    End Sub

End Class
