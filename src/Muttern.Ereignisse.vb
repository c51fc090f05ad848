' Handles the events of the Muttern form. Form_Load sets defaults under Key and applies the Sp
' texts and tooltips. It then restores check boxes, radio buttons and window layout from stored
' values, and Shown applies the stored display mode to the tree L. The shared flag aktuall gates
' nearly every handler: code sets it False around programmatic control changes so that the change
' events neither write settings nor reload anything. The current tree node is kept as
' KeyBrowserAk, a node name plus "_G" and the GW value, which later handlers split at "_" to
' decide on reloading, expanding, confirming via OK and where to store the chosen L2 row.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Partial Friend Class Muttern
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code "
	Public WithEvents SC1 As System.Windows.Forms.SplitContainer
	Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
	Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
	Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
	Public WithEvents mnuTsOK As System.Windows.Forms.ToolStripButton
	Public WithEvents aB2 As System.Windows.Forms.RadioButton
	Public WithEvents aB0 As System.Windows.Forms.RadioButton
	Public WithEvents aB1 As System.Windows.Forms.RadioButton
#End Region

    Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Reg.Vorgabe runs for every key before anything below or in Shown reads them back through
        ' Reg.Lesen; the KeyBrowserAk value "DIN439A_1_G1" splits into "DIN439A", "1" and "G1".
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 330)
        Reg.Vorgabe(Key, "Wmax", 600)
        Reg.Vorgabe(Key, "Hmin", 690)
        Reg.Vorgabe(Key, "Hmax", 690)
        Reg.Vorgabe(Key, "BrowserAnzeigeArt", 2)
        Reg.Vorgabe(Key, "KeyBrowserAk", "DIN439A_1_G1")
        Reg.Vorgabe(Key, "GW", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.Mu(0) & Programm.Überschrift

        mnuText.Text = Sp.Alle(12)
        mnuTextUndBilder.Text = Sp.Alle(13)
        mnuErweitern.Text = Sp.Alle(14)
        mnuReduzieren.Text = Sp.Alle(15)

        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mG.Text = Sp.Alle(3)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)
        Text_0.Text = Sp.Sch(5)

        Visible = False

        ' The ControlBox and all tooltips depend on the single "mTT" setting; when it is off, TT
        ' is deactivated and no tooltip texts are assigned.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(GW_1, Sp.Alle(16))
            TT.SetToolTip(GW_2, Sp.Alle(17))
            TT.SetToolTip(GW_3, Sp.Alle(18))
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            mnuTsOK.ToolTipText = Sp.Mu(6)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' aB2 is enabled only when ProgArtWahl is 2; any other value outside 0 to 2 leaves its
        ' Enabled state unchanged.
        Select Case Programm.ProgArtWahl
            Case 0
                aB2.Enabled = False
            Case 1
                aB2.Enabled = False
            Case 2
                aB2.Enabled = True
        End Select
        ' A stored value outside 0 to 2, or outside 1 to 3 for GW, leaves every button of that
        ' group unchecked.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select
        Select Case CInt(Reg.Lesen(Key, "GW"))
            Case 1
                GW_1.Checked = True
            Case 2
                GW_2.Checked = True
            Case 3
                GW_3.Checked = True
        End Select
        ' aktuall is False from here to the end of Form_Load, so restoring check states, toolbar
        ' buttons and window layout fires the handlers below without writing anything back.
        aktuall = False
        ListeEinlesen()

        ' Option Strict Off lets the stored value convert implicitly to CheckState.
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mG.CheckState = Reg.Lesen("Einstellungen", "mG")
        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        FensterAnpassen(Me, Key, 4, StartCode)
        aktuall = True
    End Sub

    Private Sub Muttern_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Shown applies the stored mode through the same handlers the menu uses; any value other
        ' than 1 or 2 leaves the tree unchanged.
        Select Case CInt(Reg.Lesen(Key, "BrowserAnzeigeArt"))
            Case 1
                mnuText_Click(sender, e)
            Case 2
                mnuTextUndBilder_Click(sender, e)
        End Select
        L.Select()
    End Sub

    Private Sub HelpButton_Clicked(sender As System.Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("muttern.htm")
    End Sub

    Private Sub Form_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        aktuall = False ' beim Freigeben leert das Raster seine Auswahl; L2_SelectionChanged bleibt dann still
        StarteBefehl(StartCode, "*L")
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As System.EventArgs) Handles InfoBild.Click
        ' The CType needs Tag to be a String or Nothing; the picture box's BackColor is passed
        ' along with it.
        ZoomBildAnzeigen(CType(InfoBild.Tag, String), InfoBild.BackColor)
    End Sub

    Private Sub mM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckStateChanged
        ' CInt of a CheckState stores 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
        If aktuall Then Reg.Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
    End Sub

    Private Sub vZ_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vZ.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
    End Sub

    Private Sub mG_CheckedChanged(sender As Object, e As System.EventArgs) Handles mG.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mG", CInt(mG.CheckState))
    End Sub

    Private Sub aB0_CheckedChanged(sender As Object, e As System.EventArgs) Handles aB0.CheckedChanged
        ' These handlers do not test Checked, so a button being unchecked also writes its own
        ' number.
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 0)
    End Sub

    Private Sub aB1_CheckedChanged(sender As Object, e As System.EventArgs) Handles aB1.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 1)
    End Sub

    Private Sub aB2_CheckedChanged(sender As Object, e As System.EventArgs) Handles aB2.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 2)
    End Sub

    Private Sub SC1_SplitterMoved(ByVal sender As Object, ByVal e As SplitterEventArgs) Handles SC1.SplitterMoved
        ' Layout is stored only while aktuall is True, so size changes made during load or by
        ' minimizing are not saved.
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub

    Private Sub Muttern_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub

    Private Sub Form_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        If aktuall Then FormMove(Me)
    End Sub

#Region "Browser"
    Private Sub L_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles L.AfterSelect
        If aktuall Then
            Dim aktItem As TreeNode = e.Node
            Dim KonvReg As Array = aktItem.Name.Split(CChar("_"))
            ' The previous KeyBrowserAk is read before the next line overwrites it; swapping the
            ' two steps would compare the node with itself and never reload.
            Dim KeyBrowserAkReg As Array = CType(Reg.Lesen(Key, "KeyBrowserAk").Split("_"), Array)
            Reg.Schreiben(Key, "KeyBrowserAk", aktItem.Name & "_G" & Reg.Lesen(Key, "GW"))
            ' Only a change of the part before the first "_" reloads the list: moving from
            ' "DIN439A_1_G1" to a node named "DIN439A_3" keeps it, while any other prefix runs
            ' ListeEinlesen with aktuall False so its control changes stay silent.
            If KonvReg(0) <> KeyBrowserAkReg(0) Then
                aktuall = False
                ListeEinlesen()
                aktuall = True
            End If
        End If
    End Sub

    Private Sub L_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L.DoubleClick
        Dim KeyBrowserAkReg As Array = Reg.Lesen(Key, "KeyBrowserAk").ToString().Split(CChar("_"))
        ' The second part of the stored key comes from the node name; "0" makes a double-click do
        ' nothing, every other value calls OK.
        Select Case KeyBrowserAkReg(1).ToString()    ' EbNR
            Case "0"
            Case Else
                OK()
        End Select
    End Sub

    Private Sub mnuText_Click(sender As Object, e As System.EventArgs) Handles mnuText.Click
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuTextUndBilder_Click(sender As Object, e As System.EventArgs) Handles mnuTextUndBilder.Click
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuErweitern_Click(sender As Object, e As System.EventArgs) Handles mnuErweitern.Click
        L.ExpandAll()
    End Sub

    Private Sub mnuReduzieren_Click(sender As Object, e As System.EventArgs) Handles mnuReduzieren.Click
        L.CollapseAll()
    End Sub

    ''' <summary>
    ''' Applies mode 1 (no images, 20-pixel rows, font size 8) or mode 2 (ImagelistFürListe,
    ''' 40-pixel rows, size 10), both in the current font unit, then rebuilds the tree and reselects
    ''' the node saved in KeyBrowserAk.
    ''' </summary>
    Private Sub BrowserAnzeigeArtSetzen()
        Dim KeyBrowserAkReg As Array
        Select Case Reg.Lesen(Key, "BrowserAnzeigeArt")
            Case 1
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
                mnuText.Checked = True
                mnuTextUndBilder.Checked = False
                L.ImageList = Nothing
                L.ItemHeight = 20
                L.Indent = 0
                L.Font = New Font(L.Font.Name, 8, L.Font.Style, L.Font.Unit)
            Case 2
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
                mnuTextUndBilder.Checked = True
                mnuText.Checked = False
                L.ImageList = ImagelistFürListe
                L.ItemHeight = 40
                L.Indent = 0
                L.Font = New Font(L.Font.Name, 10, L.Font.Style, L.Font.Unit)
        End Select
        ' aktuall stays False while BrowserAnzeige rebuilds L and SelectedNode is set, so
        ' L_AfterSelect neither rewrites KeyBrowserAk nor reloads the list.
        aktuall = False
        BrowserAnzeige()
        L.Refresh()
        KeyBrowserAkReg = Reg.Lesen(Key, "KeyBrowserAk").ToString().Split(CChar("_"))
        ' The search key drops the "_G" part: "DIN439A_1_G1" looks for a node named "DIN439A_1" on
        ' all levels; if none is found, the selection stays as BrowserAnzeige left it.
        Dim nodes() As TreeNode = L.Nodes.Find(CStr(KeyBrowserAkReg(0) & "_" & KeyBrowserAkReg(1)), True)
        If nodes.Length <> 0 Then
            ' A node whose second part is "0" is selected but not expanded.
            If KeyBrowserAkReg(1) <> "0" Then nodes(0).Expand()
            L.SelectedNode = nodes(0)
        End If
        aktuall = True
    End Sub

#End Region

    Private Sub GW_1_CheckedChanged(sender As Object, e As System.EventArgs) Handles GW_1.CheckedChanged
        ' Unchecking a radio button also raises CheckedChanged, so testing Checked makes GW run
        ' once per switch, for the newly checked button only.
        If aktuall And GW_1.Checked Then GW(1)
    End Sub

    Private Sub GW_2_CheckedChanged(sender As Object, e As System.EventArgs) Handles GW_2.CheckedChanged
        If aktuall And GW_2.Checked Then GW(2)
    End Sub

    Private Sub GW_3_CheckedChanged(sender As Object, e As System.EventArgs) Handles GW_3.CheckedChanged
        If aktuall And GW_3.Checked Then GW(3)
    End Sub

    ''' <summary>
    ''' Stores WahlNr as GW, rebuilds L, selects its first root node, saves that node's name as
    ''' KeyBrowserAk and reads the list again; BrowserAnzeige must leave at least one root node,
    ''' since Nodes.Item(0) is read unconditionally.
    ''' </summary>
    Private Sub GW(WahlNr As Short)
        aktuall = False
        Reg.Schreiben(Key, "GW", WahlNr)
        BrowserAnzeige()
        Dim aktItem As TreeNode = L.Nodes.Item(0)
        L.SelectedNode = aktItem
        ' GW was written just before, so the suffix here is the new choice, e.g. "_G3" after GW_3.
        Reg.Schreiben(Key, "KeyBrowserAk", aktItem.Name & "_G" & Reg.Lesen(Key, "GW"))
        ListeEinlesen()
        aktuall = True
    End Sub

    Private Sub L1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles L1.SelectedIndexChanged
        Try
            If aktuall Then
                ' Selects the L2 row with L1's index and scrolls it to the top; an index of -1 or
                ' past the last row throws, and the empty Catch drops it.
                L2.Rows.Item(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub L2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2.SelectionChanged
        If aktuall AndAlso L2.SelectedRows.Count > 0 Then ' ein Klick leert die Auswahl, bevor er die neue Zeile wählt
            ' Clearing aktuall keeps the L1.Text change below from running L1_SelectedIndexChanged
            ' back into L2.
            aktuall = False
            Dim KeyBrowserAkReg As Array = Reg.Lesen(Key, "KeyBrowserAk").ToString().Split(CChar("_"))
            Dim Index As Short = CShort(L2.SelectedRows(0).Index)
            ' The row index is stored under the first and third part of KeyBrowserAk: for
            ' "DIN439A_1_G1" the key is "DIN439A_G1", so each prefix keeps one row per GW value.
            Reg.Schreiben(Key, KeyBrowserAkReg(0) & "_" & KeyBrowserAkReg(2), Index)
            ' L1 needs an item at every row index L2 can select, and that index must fit in a
            ' Short.
            L1.Text = L1.Items.Item(Index).ToString
            aktuall = True
        End If
    End Sub

    Private Sub L2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L2.MouseDoubleClick
        Dim KeyBrowserAkReg As Array = Reg.Lesen(Key, "KeyBrowserAk").ToString().Split(CChar("_"))
        Select Case KeyBrowserAkReg(1).ToString()    ' EbNR
            Case "0"
            Case Else
                OK()
        End Select
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As System.EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' Stores the button's current Checked state, then FensterAnpassen reapplies the
            ' layout; the click is ignored while aktuall is False.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            FensterAnpassen(Me, Key, 4, StartCode)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As System.EventArgs) Handles mnuTsFix.Click
        ' Unlike mnuTsErw_Click, this runs regardless of aktuall.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, 4, StartCode)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As System.EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around minimizing so Muttern_Resize does not store the minimized
        ' size.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As System.EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("muttern.htm")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As System.EventArgs) Handles mnuTsAus.Click
        ' Close raises FormClosing, which runs Form_Closing above.
        Close()
    End Sub

End Class
