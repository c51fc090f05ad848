' Lets the user pick a size from the DIN127A, DIN127B, DIN7980 and DIN6797A/J/V tables and a view
' from a tree, then draws that part through the CAD helper. Form_Load parses the saved "Wahl"
' setting into AkWahl and fills the size table. Form_Shown builds the tree and only then opens the
' aktuall gate. Tree clicks change the current record and view, ListeEinlesen refills the table,
' and AnzeigeAK adjusts which options apply. OK reads the chosen row, computes points into VB for
' the Normnamen_AnsichsNr case and creates the entities, and Form_Closing writes AkWahl back in
' the format Form_Load reads.
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Public Class Sicherungen
    ''' <summary>
    ''' One saved choice per standard. Normnamen must equal a top-level node key built in
    ''' BrowserAnzeige and a Case label in ListeEinlesen and OK. AnsichsNr is the view suffix of a
    ''' child node key, for example "3" in "DIN127A_3", and joins Normnamen to pick the drawing case
    ''' in OK. PosListe is a row index into that standard's size table, kept per standard so each
    ''' one returns to its own last row.
    ''' </summary>
    Public Structure Datensatz
        Dim Normnamen As String
        Dim AnsichsNr As String
    dim PosListe As Short
    End Structure
    ''' <summary>
    ''' Daten holds one record per standard, in the order of the Wahl setting. PosDatenSatz indexes
    ''' the current record. Every method that reads or changes the current choice goes through
    ''' AkWahl.Daten(AkWahl.PosDatenSatz), so the index must stay within Daten's bounds.
    ''' </summary>
    Structure ListenWahl
    dim Daten() As Datensatz
    Dim PosDatenSatz As short
    End structure

    ''' <summary>
    ''' Section name under which this form's own settings are read and written, also handed to the
    ''' window and command helpers; Key carries the same text.
    ''' </summary>
    Public Const StartCode As String = "M_SSI"
    Public Const Key As String = StartCode
    ''' <summary>
    ''' Gate for the event handlers. It is False while the form loads, rebuilds the tree or the
    ''' table, minimizes or closes, so handlers raised by those changes neither store settings nor
    ''' reload lists. Form_Shown sets it True once the first display is done; code that clears it
    ''' briefly sets it True again afterwards, except TabKopf, which restores the value it found.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Current selection state, filled from the Wahl setting in Form_Load, changed by tree and grid
    ''' selections, and written back in Form_Closing.
    ''' </summary>
    Dim AkWahl As ListenWahl
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

    Private Sub Form_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load

        ' Each key this form later reads under StartCode (mLG, BrowserAnzeigeArt, Wahl, AzFak,
        ' TsErw, TsFix) gets a default here. The keys read under Einstellungen get no default in
        ' this form.
        Reg.Vorgabe(StartCode, "L", 0)
        Reg.Vorgabe(StartCode, "T", 0)
        Reg.Vorgabe(StartCode, "Wmin", 340)
        Reg.Vorgabe(StartCode, "Wmax", 690)
        Reg.Vorgabe(StartCode, "Hmin", 490)
        Reg.Vorgabe(StartCode, "Hmax", 490)
        Reg.Vorgabe(StartCode, "mLG", 0)
        Reg.Vorgabe(StartCode, "BrowserAnzeigeArt", 2)
        ' Wahl format: the current record index, then one Normnamen|AnsichsNr|PosListe group per
        ' standard, all separated by ♪. With this default, index 2 picks the third group, DIN7980
        ' with view 1 and table row 4, which is the fifth row, M6.
        Reg.Vorgabe(StartCode, "Wahl", "2♪DIN127A|3|7♪DIN127B|1|7♪DIN7980|1|4♪DIN6797A|4|4♪DIN6797J|4|4♪DIN6797V|4|4")
        Reg.Vorgabe(StartCode, "AzFak", "0")
        Reg.Vorgabe(StartCode, "TsErw", False)
        Reg.Vorgabe(StartCode, "TsFix", False)

        'Textzuweisungen
        Text = Sp.SSI(0) & Programm.Überschrift
        mLG.Text = Sp.Alle(41)


        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mBo.Text = Sp.Alle(5)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)
        Text_1.Text = Sp.SSI(1)

        mnuText.Text = Sp.Alle(12)
        mnuTextUndBilder.Text = Sp.Alle(13)
        mnuErweitern.Text = Sp.Alle(14)
        mnuReduzieren.Text = Sp.Alle(15)
        AzGe_T.Text = "Gesamtanzahl der Zähne"


        'Fensterposition
        Visible = False

        'tooltippanzeige
        If Reg.Lesen("Einstellungen", "mTT") Then
            ' ControlBox and the tooltips follow the same global mTT setting; when it is off the
            ' tooltip texts are never assigned.
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
            mnuTsOK.ToolTipText = Sp.SSI(6)
        Else
            ControlBox = False
            TT.Active = False
        End If


        ' Splitting on ♪ gives the record index first and one group per standard after it, so
        ' Daten needs Length - 1 entries, and ReDim takes the upper bound Length - 2. The default
        ' string splits into 7 parts, giving 6 records with upper bound 5. The text parts convert
        ' implicitly to Short and String.
        Dim sTrennZfl() As String = Reg.Lesen(StartCode, "Wahl").ToString.Split("♪"c)
        Dim sParameter() As String
        With AkWahl
            .PosDatenSatz = sTrennZfl(0)
            ReDim .Daten(sTrennZfl.Length - 2)
        End With
        ' Part i fills record i - 1. Each group must have at least three | separated fields, and
        ' the third must convert to Short for PosListe.
        For i As Short = 1 To sTrennZfl.Length - 1
            sParameter = sTrennZfl(i).ToString.Split("|"c)
            With AkWahl.Daten(i - 1)

                .Normnamen = sParameter(0)
                .AnsichsNr = sParameter(1)
                .PosListe = sParameter(2)

            End With
        Next

        ' aktuall stays False until Form_Shown. Filling the table and restoring the check boxes
        ' below therefore do not reach the write-back and reload parts of the handlers.
        aktuall = False
        ' The table is filled before the tree exists; the tree is built later in Form_Shown
        ' through BrowserAnzeigeArtSetzen.
        ListeEinlesen()
        ' The first column's caption is set after ListeEinlesen, because TabKopf inside it
        ' recreates all columns with the raw header texts.
        L2.Columns(0).HeaderText = Sp.SSI(1)

        ' Restoring these states raises their change handlers, which store nothing yet because
        ' aktuall is False.
        mLG.CheckState = Reg.Lesen(StartCode, "mLG")
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mBo.CheckState = Reg.Lesen("Einstellungen", "mBo")

        ' aB2 is enabled only when ProgArtWahl is 2, and disabled for 0 and 1. For any other value
        ' it keeps its designer state. Its checked state is restored below either way.
        Select Case Programm.ProgArtWahl
            Case 0
                aB2.Enabled = False
            Case 1
                aB2.Enabled = False
            Case 2
                aB2.Enabled = True
        End Select

        ' The stored aB value 0, 1 or 2 checks the matching option. OK reads the same setting
        ' again to choose how the drawn part is inserted.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select

        ' The stored tooth-count addition is shown here. OK later reads the setting, not this
        ' control.
        AzFak.Text = Reg.Lesen(StartCode, "AzFak")

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(StartCode, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(StartCode, "TsFix")

        ' The same call with the same arguments follows the TsErw and TsFix menu changes.
        Fu.FensterAnpassen(Me, StartCode, 4, StartCode, Nothing, Nothing, Nothing, Nothing)

    End Sub


    ''' <summary>
    ''' Second phase of startup. It builds the tree through the same handlers the menu uses, focuses
    ''' it, updates which options apply, and only then opens the aktuall gate.
    ''' </summary>
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' A stored mode of 1 or 2 picks the plain or the imaged tree. Each path writes the setting
        ' again and rebuilds the tree. Any other stored value leaves the tree empty.
        Select Case CInt(Reg.Lesen(StartCode, "BrowserAnzeigeArt"))
            Case 1
                mnuText_Click(sender, e)
            Case 2
                mnuTextUndBilder_Click(sender, e)
        End Select
        L.Select()

        ' AnzeigeAK runs while aktuall is still False; it only sets enabled states and labels, so
        ' the gate does not matter to it.
        AnzeigeAK()
        aktuall = True
    End Sub

    Private Sub Form_Closing(eventSender As System.Object, eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        aktuall = False ' beim Freigeben leert das Raster seine Auswahl; L2_SelectionChanged bleibt dann still
        ' Serializes AkWahl in the format Form_Load parses. For example, index 2 and a first
        ' record DIN127A/3/7 start as "2♪DIN127A|3|7♪". TrimEnd then drops the final ♪, so the
        ' next Split yields no empty trailing group, which would lack the fields the parsing loop
        ' reads.
        Dim sParameter As String = AkWahl.PosDatenSatz & "♪"
        For i As Short = 0 To AkWahl.Daten.Length - 1
            With AkWahl.Daten(i)
                sParameter &= .Normnamen & "|"
                sParameter &= .AnsichsNr & "|"
                sParameter &= .PosListe & "♪"
            End With
        Next
        Reg.Schreiben(StartCode, "Wahl", sParameter.TrimEnd("♪"c))
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub
    Private Sub HelpButton_Clicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("schraubensicherungen.html")
    End Sub
    ''' <summary>
    ''' Moves are passed on only while aktuall is True, so moves during loading and minimizing are
    ''' ignored.
    ''' </summary>
    Private Sub Form_Move(sender As System.Object, e As System.EventArgs) Handles Me.Move
        If aktuall Then Fu.FormMove(Me)
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub

    ''' <summary>
    ''' Each option handler stores the new state only for user changes (aktuall True). mLG is stored
    ''' under StartCode, while mM, vZ, mBo and aB go to the shared Einstellungen section.
    ''' </summary>
    Private Sub fLg_CheckedChanged(sender As Object, e As EventArgs) Handles mLG.CheckedChanged
        If aktuall Then Reg.Schreiben(StartCode, "mLG", mLG.CheckState)
    End Sub

    Private Sub mM_CheckStateChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles mM.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mM", mM.CheckState)
    End Sub

    Private Sub vZ_CheckStateChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles vZ.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "vZ", vZ.CheckState)
    End Sub
    Private Sub mBo_CheckStateChanged(eventSender As System.Object, eventArgs As System.EventArgs) Handles mBo.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mBo", mBo.CheckState)
    End Sub
    ''' <summary>
    ''' Each aB option writes its own fixed number to Einstellungen/aB, the value OK reads to choose
    ''' the insert mode.
    ''' </summary>
    Private Sub aB0_CheckedChanged(sender As Object, e As EventArgs) Handles aB0.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 0)
    End Sub
    Private Sub aB1_CheckedChanged(sender As Object, e As EventArgs) Handles aB1.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 1)
    End Sub
    Private Sub aB2_CheckedChanged(sender As Object, e As EventArgs) Handles aB2.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 2)
    End Sub

    ''' <summary>
    ''' Splitter moves and window resizes go through the same helper, which receives the form and
    ''' its settings section.
    ''' </summary>
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then Fu.resizeUndSplitterSichern(Me, StartCode)
    End Sub
    Private Sub Sicherungen_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall Then Fu.resizeUndSplitterSichern(Me, StartCode)
    End Sub
    ''' <summary>
    ''' The tooth-count addition is stored as text, and the Az min label is recomputed from the
    ''' selected row.
    ''' </summary>
    Private Sub AzFak_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AzFak.SelectedIndexChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(StartCode, "AzFak", AzFak.Text)
        AnzeigeAK()
    End Sub
    ''' <summary>
    ''' The extended-window flag is stored and the window is refitted only after loading. TsFix
    ''' below stores and refits without checking aktuall.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If Not aktuall Then Exit Sub
        Reg.Schreiben(StartCode, "TsErw", mnuTsErw.Checked)
        Fu.FensterAnpassen(Me, StartCode, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(StartCode, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, StartCode, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is off while minimizing because changing WindowState raises Resize and Move.
        ' Otherwise the minimized bounds would be stored as the window size or position.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("schraubensicherungen.html")
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        If Not aktuall Then Exit Sub
        ' Node keys have the form Normnamen_AnsichsNr for views and plain Normnamen for standards,
        ' so the length of the split tells which kind was clicked. For example, "DIN6797V_4"
        ' splits into "DIN6797V" and "4".
        Dim nodes As TreeNode = e.Node
        Dim sNorm() As String = nodes.Name.Split("_"c)
        If sNorm.Length > 1 Then
            ' Same standard as the current record: only the view number changes, and the table
            ' stays as it is.
            If sNorm(0) = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = sNorm(1)
            Else
                ' A view of another standard: its record is found by exact name, becomes current
                ' and takes the view number. The table is then reloaded with aktuall off, so the
                ' rows added and selected during the reload do not overwrite the record's stored
                ' PosListe.
                For i As Short = 0 To AkWahl.Daten.Length - 1
                    If sNorm(0) = AkWahl.Daten(i).Normnamen Then
                        AkWahl.PosDatenSatz = i
                        Exit For
                    End If
                Next
                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = sNorm(1)
                aktuall = False
                ListeEinlesen()
                aktuall = True
            End If
        Else
            ' A standard node: if it differs from the current one, the first record whose name
            ' starts with the node key becomes current and keeps its stored view, and the table is
            ' reloaded. Clicking the current standard's own node changes only the enabled states.
            If sNorm(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                For i As Short = 0 To AkWahl.Daten.Length - 1
                    If AkWahl.Daten(i).Normnamen.StartsWith(sNorm(0)) Then
                        AkWahl.PosDatenSatz = i
                        aktuall = False
                        ListeEinlesen()
                        aktuall = True
                        Exit For
                    End If
                Next
            End If

        End If
        ' Runs for every accepted selection, after aktuall is back on.
        AnzeigeAK()
    End Sub
    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        ' A view number of "0" suppresses drawing on double-click. OK itself also returns for
        ' standard nodes and tagged nodes.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            Case "0"
            Case Else
                OK()
        End Select
    End Sub

    Private Sub mnuText_Click(sender As Object, e As EventArgs) Handles mnuText.Click
        ' Both display menus store their mode and then let BrowserAnzeigeArtSetzen apply it and
        ' rebuild the tree.
        Reg.Schreiben(StartCode, "BrowserAnzeigeArt", 1)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuTextUndBilder_Click(sender As Object, e As EventArgs) Handles mnuTextUndBilder.Click
        Reg.Schreiben(StartCode, "BrowserAnzeigeArt", 2)
        BrowserAnzeigeArtSetzen()
    End Sub
    Private Sub mnuErweitern_Click(sender As Object, e As EventArgs) Handles mnuErweitern.Click
        L.ExpandAll()
    End Sub
    Private Sub mnuReduzieren_Click(sender As Object, e As EventArgs) Handles mnuReduzieren.Click
        L.CollapseAll()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole tree from fixed keys. These keys must match Normnamen in the Wahl records
    ''' and the Normnamen_AnsichsNr cases in OK; otherwise a selection finds no record or draws
    ''' nothing. The last two numbers of each Add are image indices, which only show when the imaged
    ''' mode assigns an ImageList.
    ''' </summary>
    Private Sub BrowserAnzeige()

        L.Nodes.Clear()
        Dim N_Name As String = "DIN127A"
        Dim oNode As TreeNode = L.Nodes.Add(N_Name, N_Name, 3, 3)
        oNode.Nodes.Add(N_Name & "_1", Sp.SSI(2), 0, 0)
        oNode.Nodes.Add(N_Name & "_2", Sp.SSI(3), 1, 1)
        oNode.Nodes.Add(N_Name & "_3", Sp.SSI(4), 2, 2)
        oNode.Nodes.Add(N_Name & "_4", Sp.SSI(5), 3, 3)
        ' When ProgArtWahl is 0, the last child just added, the _4 view, is greyed and tagged
        ' "2D". OK returns at once for any node with a Tag, so that view cannot be drawn.
        If Programm.ProgArtWahl = 0 Then
            oNode.Nodes(oNode.Nodes.Count - 1).ForeColor = Color.Gray
            oNode.Nodes(oNode.Nodes.Count - 1).Tag = "2D"
        End If

        N_Name = "DIN127B"
        oNode = L.Nodes.Add(N_Name, N_Name, 3, 3)
        oNode.Nodes.Add(N_Name & "_1", Sp.SSI(2), 1, 1)
        oNode.Nodes.Add(N_Name & "_2", Sp.SSI(3), 1, 1)
        oNode.Nodes.Add(N_Name & "_3", Sp.SSI(4), 2, 2)
        oNode.Nodes.Add(N_Name & "_4", Sp.SSI(5), 3, 3)
        If Programm.ProgArtWahl = 0 Then
            oNode.Nodes(oNode.Nodes.Count - 1).ForeColor = Color.Gray
            oNode.Nodes(oNode.Nodes.Count - 1).Tag = "2D"
        End If


        N_Name = "DIN7980"
        oNode = L.Nodes.Add(N_Name, N_Name, 3, 3)
        oNode.Nodes.Add(N_Name & "_1", Sp.SSI(2), 1, 1)
        oNode.Nodes.Add(N_Name & "_2", Sp.SSI(3), 1, 1)
        oNode.Nodes.Add(N_Name & "_3", Sp.SSI(4), 2, 2)
        oNode.Nodes.Add(N_Name & "_4", Sp.SSI(5), 3, 3)
        If Programm.ProgArtWahl = 0 Then
            oNode.Nodes(oNode.Nodes.Count - 1).ForeColor = Color.Gray
            oNode.Nodes(oNode.Nodes.Count - 1).Tag = "2D"
        End If

        ' The DIN6797 standards get only a _4 node, and OK has drawing cases for these standards
        ' only in view 4.
        N_Name = "DIN6797A"
        oNode = L.Nodes.Add(N_Name, N_Name, 4, 4)
        oNode.Nodes.Add(N_Name & "_4", Sp.SSI(5), 4, 4)
        If Programm.ProgArtWahl = 0 Then
            oNode.Nodes(oNode.Nodes.Count - 1).ForeColor = Color.Gray
            oNode.Nodes(oNode.Nodes.Count - 1).Tag = "2D"
        End If

        N_Name = "DIN6797J"
        oNode = L.Nodes.Add(N_Name, N_Name, 5, 5)
        oNode.Nodes.Add(N_Name & "_4", Sp.SSI(5), 5, 5)
        If Programm.ProgArtWahl = 0 Then
            oNode.Nodes(oNode.Nodes.Count - 1).ForeColor = Color.Gray
            oNode.Nodes(oNode.Nodes.Count - 1).Tag = "2D"
        End If

        N_Name = "DIN6797V"
        oNode = L.Nodes.Add(N_Name, N_Name, 6, 6)
        oNode.Nodes.Add(N_Name & "_4", Sp.SSI(5), 6, 6)
        If Programm.ProgArtWahl = 0 Then
            oNode.Nodes(oNode.Nodes.Count - 1).ForeColor = Color.Gray
            oNode.Nodes(oNode.Nodes.Count - 1).Tag = "2D"
        End If

    End Sub

    ''' <summary>
    ''' Applies the stored display mode to the tree's image list, row height and font size, rebuilds
    ''' the tree, and then reselects the node of the current record and view.
    ''' </summary>
    Private Sub BrowserAnzeigeArtSetzen()
        Dim Ant As Object = Reg.Lesen(StartCode, "BrowserAnzeigeArt")
        ' Ant is compared late-bound, so the case matches whether Reg.Lesen returns the number or
        ' its text. A value other than 1 or 2 changes no look but still rebuilds the tree.
        Select Case True
            Case Ant = 1
                Reg.Schreiben(StartCode, "BrowserAnzeigeArt", 1)
                mnuText.Checked = True
                mnuTextUndBilder.Checked = False
                L.ImageList = Nothing
                L.ItemHeight = 20
                L.Indent = 0
                L.Font = New Drawing.Font(L.Font.Name, 8, L.Font.Style, L.Font.Unit)

            Case Ant = 2
                Reg.Schreiben(StartCode, "BrowserAnzeigeArt", 2)
                mnuTextUndBilder.Checked = True
                mnuText.Checked = False
                L.ImageList = ImagelistFürListe
                L.ItemHeight = 35
                L.Indent = 0
                L.Font = New Drawing.Font(L.Font.Name, 10, L.Font.Style, L.Font.Unit)

        End Select
        ' The rebuild runs with aktuall off. Clearing and refilling the tree and setting
        ' SelectedNode raise AfterSelect, which must not change AkWahl or reload the table here.
        aktuall = False
        BrowserAnzeige()
        L.Refresh()
        With AkWahl.Daten(AkWahl.PosDatenSatz)
            ' Find searches all levels for the view key, for example "DIN7980_1". If no node has
            ' that key, nothing is selected.
            Dim nod() As TreeNode = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If nod.Length > 0 Then
                If .AnsichsNr <> "0" Then
                    nod(0).Expand()
                End If
                L.SelectedNode = nod(0)
            End If

        End With
        aktuall = True
    End Sub
    ''' <summary>
    ''' Mirrors a choice in L1 onto the grid row with the same index and scrolls to it. Both lists
    ''' are filled in the same order, so the indices correspond. Selecting the row raises
    ''' L2_SelectionChanged, which stores it as PosListe. Exceptions are dropped, for example when
    ''' the index is -1.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged

        Try
            If aktuall Then
                L2.Rows(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        If Not aktuall OrElse L2.SelectedRows.Count = 0 Then Exit Sub ' ein Klick leert die Auswahl, bevor er die neue Zeile wählt
        ' aktuall is off while L1's text is set, so L1_SelectedIndexChanged does not push the
        ' index back into the grid and re-enter this handler.
        aktuall = False
        ' The selected grid row becomes the current record's PosListe, which OK and Form_Closing
        ' read later.
        AkWahl.daten(AkWahl.PosDatenSatz).PosListe = L2.SelectedRows(0).Index
        L1.Text = L1.Items(AkWahl.daten(AkWahl.PosDatenSatz).posliste)
        AnzeigeAK()
        aktuall = True
    End Sub
    Private Sub L2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L2.MouseDoubleClick
        ' Draws on double-click for any view number above 0, matching the exclusion of "0" in
        ' L_DoubleClick.
        If CDbl(AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr) > 0 Then
            OK()
        End If

    End Sub

    ''' <summary>
    ''' Fills the size table for the current record. It picks the header, data string and picture by
    ''' Normnamen, rebuilds L1 and the grid row by row in the same order, then reselects the
    ''' record's PosListe row. Callers run it with aktuall off, so the selection changes inside
    ''' never reach the handlers.
    ''' </summary>
    Private Sub ListeEinlesen()
        Dim Aufl As String = ""
        Dim Titel As String = ""
        Dim sBild As String = ""

        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            Case "DIN127A"
                TabKopf("für|d1|d2|s|r|h")
                ' Rows are separated by ♪ and fields by |, one field per header column. Values
                ' keep their padding spaces and use both . and , as decimal separators. L1
                ' receives the trimmed first field, the grid the raw text, and OK reads the
                ' numbers through Fu.StringInDouble.
                Aufl = "  M2|  2.1|  3.9| 0.5|0.2| 1.0♪M2,3|  2.4|  4,4| 0.6|0.2| 1.2♪M2,6|  2.7|  4,7| 0.6|0.2| 1.2♪" & _
                        "  M3|  3.1|  5.7| 0.8|0.2| 1.6♪M3,5|  3.6|  6.2| 0.8|0.4| 1.9♪  M4|  4.1|  7.1| 0.9|0.4| 2.1♪" & _
                        "  M5|  5.1|  8.7| 1.2|0.4| 2.7♪  M6|  6.1| 11.1| 1.6|0.5| 3.6♪  M8|  8.2| 14.2| 2.0|0.8| 4.6♪" & _
                        " M10| 10.2| 17.2| 2.2|0.8| 5.0♪ M12| 12.2| 20.2| 2.5|1.2| 5.8♪ M14| 14.2| 23.2| 3.0|1.2| 6.8♪" & _
                        " M16| 16.2| 26.2| 3.5|1.2| 7.8♪ M18| 18.2| 28.2| 3.5|1.2| 7.8♪ M20| 20.2| 32.2| 4.0|1.2| 8.8♪" & _
                        " M22| 22.5| 34.5| 4.5|1.2| 9.8♪ M24| 24.5| 38.5| 5.0|2.0|11.0♪ M27| 27.5| 41.5| 5.0|2.0|11.0♪" & _
                        " M30| 30.5| 46.5| 6.0|2.0|11.6♪ M32| 32.5| 48,5| 6.0|2.0|12.6♪ M33| 33.5| 53,5| 6.0|2.0|13.6♪" & _
                        " M36| 36.5| 56.5| 6.0|2.0|13.6♪ M42| 42.5| 66.5| 7.0|2.0|15.6♪ M48| 49.0| 73.0| 7.0|2.5|15.6♪" & _
                        " M52| 53.0| 81.0| 8.0|2.5|18.0♪ M56| 57.0| 85.0| 8.0|2.5|18.0♪ M64| 65.0| 93.0| 8.0|2.5|18.0♪" & _
                        " M80| 81.0|109.0| 8.0|2.5|18.0♪ M90| 91.0|119.0| 8.0|2.5|18.0♪M100|101.0|129.0| 8.0|2.5|18.0"


                ' DIN127A, DIN127B and DIN7980 all show the same picture file; the DIN6797 case
                ' builds the file name from the standard's name.
                Fu.BildAnzeigen("Federinge7980.WMF", InfoBild)

            Case "DIN127B"
                TabKopf("für|d1|d2|s|r|h")
                Aufl = "  M2|  2.1|  3.9| 0.5|0.2| 1.0♪M2,3|  2.4|  4,4| 0.6|0.2| 1.2♪M2,6|  2.7|  4,7| 0.6|0.2| 1.2♪" & _
                        "  M3|  3.1|  5.7| 0.8|0.2| 1.6♪M3,5|  3.6|  6.2| 0.8|0.4| 1.6♪  M4|  4.1|  7.1| 0.9|0.4| 1.8♪" & _
                        "  M5|  5.1|  8.7| 1.2|0.4| 2.4♪  M6|  6.1| 11.1| 1.6|0.5| 3.2♪  M8|  8.2| 14.2| 2.0|0.8| 4.0♪" & _
                        " M10| 10.2| 17.2| 2.2|0.8| 4.4♪ M12| 12.2| 20.2| 2.5|1.2| 5.0♪ M14| 14.2| 23.2| 3.0|1.2| 6.0♪" & _
                        " M16| 16.2| 26.2| 3.5|1.2| 7.0♪ M18| 18.2| 28.2| 3.5|1.2| 7.0♪ M20| 20.2| 32.2| 4.0|1.2| 8.0♪" & _
                        " M22| 22.5| 34.5| 4.5|1.2| 9.0♪ M24| 24.5| 38.5| 5.0|2.0|10.0♪ M27| 27.5| 41.5| 5.0|2.0|10.0♪" & _
                        " M30| 30.5| 46.5| 6.0|2.0|12.0♪ M32| 32.5| 48,5| 6.0|2.0|12.0♪ M33| 33.5| 53,5| 6.0|2.0|12.0♪" & _
                        " M36| 36.5| 56.5| 6.0|2.0|12.0♪ M42| 42.5| 66.5| 7.0|2.0|14.0♪ M48| 49.0| 73.0| 7.0|2.5|14.0♪" & _
                        " M52| 53.0| 81.0| 8.0|2.5|16.0♪ M56| 57.0| 85.0| 8.0|2.5|16.0♪ M64| 65.0| 93.0| 8.0|2.5|16.0♪" & _
                        " M80| 81.0|109.0| 8.0|2.5|16.0♪ M90| 91.0|119.0| 8.0|2.5|16.0♪M100|101.0|129.0| 8.0|2.5|16.0"

                Fu.BildAnzeigen("Federinge7980.WMF", InfoBild)

            Case "DIN7980"
                ' DIN7980 rows have seven fields, one more than the DIN127 tables, and OK reads
                ' them with a different cell mapping.
                TabKopf("für|d1|d2|hmin|hmax|s|r")
                Aufl = "  M3| 3.1| 5.6| 2.0| 2.36|1.0|0.2♪M3,5| 3.6| 6.1| 2.0| 2.36|1.0|0.2♪  M4| 4.1| 7.0| 2.4| 2.83|1.2|0.2♪" & _
                        "  M5| 5.1| 8.8| 3.2| 3.78|1.6|0.2♪  M6| 6.1| 9.9| 3.2| 3.78|1.6|0.3♪  M8| 8.1|12.7| 4.0| 4.72|2.0|0.5♪" & _
                        " M10|10.2|16.0| 5.0| 5.90|2.5|0.8♪ M12|12.2|18.0| 5.0| 5.90|2.5|0.8♪ M14|14.2|21.1| 6.0| 7.10|3.0|1.0♪" & _
                        " M16|16.2|24.4| 7.0| 8.25|3.5|1.0♪ M18|18.2|26.4| 7.0| 8.25|3.5|1.0♪ M20|20.2|30.6| 9.0|10.60|4.5|1.0♪" & _
                        " M22|22.5|32.9| 9.0|10.60|4.5|1.0♪ M24|24.5|35.9|10.0|11.80|5.0|1.6♪ M27|27.5|38.9|10.0|11.80|5.0|1.6♪" & _
                        " M30|30.5|44.1|12.0|14.20|6.0|1.6♪ M33|33.5|47.1|12.0|14.20|6.0|1.6♪ M36|36.5|52.2|14.0|16.50|7.0|1.6♪" & _
                        " M42|42.5|60.2|16.0|18.90|8.0|2.0♪ M48|49.0|67.0|16.0|18.90|8.0|2.0"

                Fu.BildAnzeigen("Federinge7980.WMF", InfoBild)

            Case "DIN6797A", "DIN6797J", "DIN6797V"
                If AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797V" Then
                    TabKopf("für|d1|d2|s|Az min")
                Else
                    TabKopf("für|d1|d2|s|Az min")
                End If
                ' One table serves all three DIN6797 standards and has eight fields per row. The
                ' loop below keeps five of them depending on the standard, and a "-" in the fourth
                ' field marks a size that DIN6797V skips.
                Aufl = " M1,6| 1,7| 3,6|  - | 0,3|  -  | 6| -♪ M1,7| 1,8| 3,8|  - | 0,3|  -  | 6| -♪ M1,8| 1,9| 4,0|  - | 0,3|  -  | 6| -♪" & _
                       " M2  | 2,2| 4,5| 4,2| 0,3| 0,20| 6| 6♪ M2,3| 2,5| 5,0|  - | 0,4| 0,20| 6| -♪ M2,5| 2,7| 5,5| 5,1| 0,4| 0,20| 6| 6♪ M2,6| 2,8| 5,5|  - | 0,4| 0,20| 6| -♪" & _
                       " M3  | 3,2| 6,0| 6,0| 0,4| 0,20| 6| 6♪ M3,5| 3,7| 7,0| 7,0| 0,5| 0,25| 6| 6♪" & _
                       " M4  | 4,3| 8,0| 8,0| 0,5| 0,25| 8| 8♪ M5  | 5,1| 9,0|  - | 0,5|  -  | 8| -♪ M5  | 5,3|10,0| 9,8| 0,6| 0,30| 8| 8♪ M6  | 6,4|11,0|11,8| 0,7| 0,40| 8|10♪" & _
                       " M7  | 7,4|12,5|  - | 0,8|  -  | 8| -♪ M8  | 8,2|14,0|  - | 0,8|  -  | 8| -♪ M8  | 8,4|15,0|15,3| 0,8| 0,40| 8|10♪" & _
                       " M10 |10,5|18,0|19,0| 0,9| 0,50| 9|10♪ M12 |12,5|20,5|23,0| 1,0| 0,50|10|10♪" & _
                       " M14 |14,5|24,0|26,2| 1,0| 0,60|10|12♪ M16 |16,5|26,0|30,2| 1,2| 0,60|12|12♪ M18 |19,0|30,0|  - | 1,4|  -  |12| -♪ M20 |21,0|33,0|  - | 1,4|  -  |12| -♪" & _
                       " M22 |23,0|36,0|  - | 1,5|  -  |14| -♪ M24 |25,0|38,0|  - | 1,5|  -  |14| -♪ M27 |28,0|44,0|  - | 1,6|  -  |14| -♪ M30 |31,0|48,0|  - | 1,6|  -  |14| -"
                ' For example, DIN6797J gives the picture name "ZahnscheibenDIN6797J.WMF".
                Fu.BildAnzeigen("Zahnscheiben" & AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & ".WMF", InfoBild)

            Case Else
                ' An unknown Normnamen shows a message and leaves Aufl empty.
                MsgBox("nix gewählt")

        End Select

        ' Both lists are cleared together, so list index i and grid row i always come from the
        ' same data row.
        L1.Items.Clear()
        L2.Rows.Clear()


        Dim Aufl_T() As String = Aufl.Split("♪"c)
        Dim Datenbank() As String


        Dim i, j, a, PosListeB As Short
        Dim Bas As Boolean

        If AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797A" _
            OrElse AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797J" _
            OrElse AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797V" Then
            ' The DIN6797 rows are cut down to the five header columns. DIN6797V skips rows whose
            ' fourth field is "-" and drops fields 2, 4 and 6; A and J drop fields 3, 5 and 7. The
            ' row " M2 | 2,2| 4,5| 4,2| 0,3| 0,20| 6| 6" gives M2, 2,2, 4,5, 0,3, 6 for A and J,
            ' and M2, 2,2, 4,2, 0,20, 6 for V.
            For i = 0 To Aufl_T.Length - 1
                Datenbank = Aufl_T(i).Split("|"c)
                Bas = True
                If Bas = True And AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797V" Then
                    If Datenbank(3).Trim = "-" Then Continue For
                End If
                If AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen = "DIN6797V" Then
                    L1.Items.Add(Datenbank(0).ToString.Trim)
                    ' j counts target columns separately from the source field r, so each kept
                    ' field lands in the next free column.
                    a = L2.Rows.Add
                    j = 0
                    For r As Short = 0 To Datenbank.Length - 1
                        Select Case r
                            Case 2, 4, 6
                                Continue For
                        End Select
                        L2.Rows(a).Cells(j).Value = Datenbank(r).ToString
                        j += 1
                    Next
                Else
                    L1.Items.Add(Datenbank(0).ToString.Trim)
                    a = L2.Rows.Add
                    j = 0
                    For r As Short = 0 To Datenbank.Length - 1
                        Select Case r
                            Case 3, 5, 7
                                Continue For
                        End Select
                        L2.Rows(a).Cells(j).Value = Datenbank(r).ToString
                        j += 1
                    Next
                End If
            Next
        Else
            ' The other standards copy field j into column j, so the header passed to TabKopf must
            ' have at least as many columns as each row has fields.
            For i = 0 To Aufl_T.Length - 1
                Datenbank = Aufl_T(i).Split("|"c)
                L1.Items.Add(Datenbank(0).ToString.Trim)
                a = L2.Rows.Add
                For j = 0 To Datenbank.Length - 1
                    L2.Rows(a).Cells(j).value = Datenbank(j).ToString
                Next
            Next
        End If

        ' PosListe must be a valid row index for this table: 30 rows for DIN127A and DIN127B, 20
        ' for DIN7980, 26 for DIN6797A and J, and 12 for DIN6797V, whose skipped sizes are not
        ' counted.
        PosListeB = AkWahl.daten(AkWahl.PosDatenSatz).PosListe
        L1.Text = L1.Items(PosListeB).ToString
        L2.Rows(PosListeB).Selected = True
        ' The scroll position is set only when the grid reports a first displayed row; it reports
        ' -1 while no row is displayed.
        If Not L2.FirstDisplayedScrollingRowIndex < 0 Then L2.FirstDisplayedScrollingRowIndex = PosListeB
    End Sub


    ''' <summary>
    ''' Replaces all grid columns with one per |-separated header text, using the text as both
    ''' column name and caption. Sorting is turned off so that row i stays the i-th entry of the
    ''' data string, which L1, PosListe and OK rely on.
    ''' </summary>
    Private Sub TabKopf(Üb As String)
        ' The previous aktuall value is restored rather than set to True, so a caller that has
        ' already switched the gate off keeps it off.
        Dim aktuell_ As Boolean = aktuall
        aktuall = False
        Dim sSp As String
        dim i As short
        Dim sSp_T() As String = Üb.Split("|"c)
        L2.Columns.Clear()
        For i = 0 To sSp_T.Length - 1
            sSp = sSp_T(i).ToString
            L2.Columns.Add(sSp, sSp)
            L2.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        aktuall = aktuell_

    End Sub
    ''' <summary>
    ''' Updates which drawing options apply to the current standard and view, and the tooth-count
    ''' label, from AkWahl and the selected grid row.
    ''' </summary>
    Private Sub AnzeigeAK()
        Dim buo As Boolean

        Dim Normnamen As String = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
        Dim AnsichsNr As String = AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr

        ' mBo is changed only for DIN7980: enabled for views 1 and 2, disabled for 3 and 4. For
        ' any other view buo keeps its initial False. For the other standards mBo keeps whatever
        ' state it had.
        Select Case Normnamen
            Case "DIN7980"
                Select Case AnsichsNr
                    Case "1", "2"
                        buo = True
                    Case "3"
                        buo = False
                    Case "4"
                        buo = False
                End Select
                mBo.Enabled = buo
        End Select

        ' vZ is disabled on a standard node and for view 4, and enabled for the other views. The
        ' Case 4 test compares the text view number with a number, which matches "4". Without a
        ' selected node the property access throws, and the Catch disables vZ.
        Try
            If L.SelectedNode.Level = 0 Then
                buo = False
            Else
                Select Case AnsichsNr
                    Case 4
                        buo = False
                    Case Else
                        buo = True
                End Select
            End If
            vZ.Enabled = buo

        Catch ex As Exception
            vZ.Enabled = False
        End Try

        Select Case Normnamen
            Case "DIN6797A", "DIN6797J", "DIN6797V"
                AzPanel.Visible = True
                ' Az min is grid column 4 of the selected row, so a row must be selected, which
                ' ListeEinlesen ensures. For example, Az min 8 and AzFak "2" show " + 8 Az min =
                ' 10".
                Dim AzMin As Short = CInt(L2.SelectedRows(0).Cells(4).Value.ToString.Trim)
                AzFak_T.Text = " + " & AzMin.ToString & " Az min = " & (AzMin + CInt(AzFak.Text))
            Case Else
                AzPanel.Visible = False

        End Select

    End Sub

    ''' <summary>
    ''' One MouseMove handler for the tree, picture, grid, splitter panel and menu items, all
    ''' forwarding the form to the same helper.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles L.MouseMove, InfoBild.MouseMove, L2.MouseMove, SC1.Panel1.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

    ''' <summary>
    ''' Draws the selected part. It checks the node, starts the CAD session, reads the table row,
    ''' computes points into VB for the Normnamen_AnsichsNr case, creates and tags the entities,
    ''' then inserts the range of new entities and restores the CAD state. VB rows are points with
    ''' x, y and z in columns 0 to 2; some cases put an extra value into column 3.
    ''' </summary>
    Private Sub OK()
        Dim Drawing As Object
        Dim Rahmen(0, 2) As Double
        Dim VB(16, 3) As Double
        Dim AnsichtRad As Double
        Dim Anz As Integer
        Dim r As Double
        Dim m, dm, d1, d2 As Double
        Dim d2Halbe, d1Halbe, dmHalbe, d1dmHalbe As Double
        Dim Winkel5, DCahseHM5M7, j As Double
        Dim Titel As String
        Dim AzMin As Short
        Dim Körper1, Körper2 As Object
        Dim Ergebnis, Punkt As Object
        ' A Checked or Indeterminate state converts to True. Pfad chooses the L or R part number
        ' and mirrors the asymmetric parts of every drawing case.
        Dim Pfad As Boolean = mLG.CheckState
        Dim AzFak_ As Double
        ' Nothing is drawn for a standard node (level 0) or for a node with a Tag, which
        ' BrowserAnzeige sets on greyed 2D-only nodes.
        If L.SelectedNode.Level <= 0 Then Exit Sub
        If L.SelectedNode.Tag IsNot Nothing Then
            Exit Sub
        End If

        '' Starten
        If CAD.Start(True, True) = False Then Exit Sub
        ' Once Start has succeeded, these steps must be undone. The paper-space exits and the end
        ' of the method repeat the same AltParameterSetzen, BksSetzen, StatusAnzeige, ZurückEnde
        ' and FensterEinAus sequence, so any change here must be kept in step with them.
        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.SSI(0), False)
        Fu.FensterEinAus(Me, False)

        ' Rahmen is the base point at the origin. All points are built relative to it, and Rotate
        ' turns the finished entities around it.
        Rahmen(0, 0) = 0.0
        Rahmen(0, 1) = 0.0
        Rahmen(0, 2) = 0.0

        Dim Massstab As Double = Fu.MassstabSkalierungAsDouble(2)
        ' Mlo is the Einstellungen value MlÜs times the drawing scale. The optional centre lines
        ' reach this far beyond the part's outline.
        Dim Mlo As Double = Reg.Lesen("Einstellungen", "MlÜs") * Massstab

        ' The row comes from the record's PosListe, not from the grid selection; the two agree
        ' because each user selection writes PosListe.
        Dim DateBank As DataGridViewRow = L2.Rows(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)

        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()

        ' The last entity before drawing. Together with Anz, taken after drawing, it brackets the
        ' new entities passed to Rotate and InsertMR.
        Dim AnzahlElement As Integer = CAD.LetztesElement()
        Dim Bildnr As String = ""
        ' m is still 0 here, so Normmaß starts as "0"; each of the standard cases below replaces
        ' it.
        Dim Normmaß As String = m.ToString
        ' The tooth-count addition is read from the stored setting, which
        ' AzFak_SelectedIndexChanged keeps current.
        AzFak_ = Fu.StringInDouble(Reg.Lesen(StartCode, "AzFak"))

        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            Case "DIN127A"
                If Pfad Then Bildnr = "OBVAZA|000127AL" Else Bildnr = "OBVAZA|000127AR"

                ' For DIN127 the variables do not follow the column headers: m takes d1, dm takes
                ' d2, d1 takes s, d2 takes r, and r takes h. For DIN127A M8 this gives m 8.2, dm
                ' 14.2, d1 2.0, d2 0.8 and r 4.6, so below d2Halbe is 2.3, d1Halbe 1.15, dmHalbe
                ' 4.1 and d1dmHalbe 7.1.
                Titel = DateBank.Cells(0).Value
                m = Fu.StringInDouble(DateBank.Cells(1).Value)
                dm = Fu.StringInDouble(DateBank.Cells(2).Value)
                d1 = Fu.StringInDouble(DateBank.Cells(3).Value)
                d2 = Fu.StringInDouble(DateBank.Cells(4).Value)
                r = Fu.StringInDouble(DateBank.Cells(5).Value)

                ' Normmaß is the size without its M, so "M2,3" becomes "2,3".
                Normmaß = Titel.Replace("M", "").trim

                d2Halbe = r / 2
                d1Halbe = d2Halbe / 2
                dmHalbe = m / 2
                d1dmHalbe = dm / 2

            Case "DIN127B"
                If Pfad Then Bildnr = "OBVAZA|000127BL" Else Bildnr = "OBVAZA|000127BR"

                Titel = DateBank.Cells(0).Value
                m = Fu.StringInDouble(DateBank.Cells(1).Value)
                dm = Fu.StringInDouble(DateBank.Cells(2).Value)
                d1 = Fu.StringInDouble(DateBank.Cells(3).Value)
                d2 = Fu.StringInDouble(DateBank.Cells(4).Value)
                r = Fu.StringInDouble(DateBank.Cells(5).Value)

                Normmaß = Titel.Replace("M", "").trim

                d2Halbe = r / 2
                d1Halbe = d2Halbe / 2
                dmHalbe = m / 2
                d1dmHalbe = dm / 2

            Case "DIN7980"
                If Pfad Then Bildnr = "OBVAZA|007980L" Else Bildnr = "OBVAZA|007980R"

                ' For DIN7980, m takes d1, dm takes d2, r takes hmax, d1 takes s and d2 takes r;
                ' the hmin column is not read.
                Titel = DateBank.Cells(0).Value
                m = Fu.StringInDouble(DateBank.Cells(1).Value)
                dm = Fu.StringInDouble(DateBank.Cells(2).Value)
                r = Fu.StringInDouble(DateBank.Cells(4).Value)
                d1 = Fu.StringInDouble(DateBank.Cells(5).Value)
                d2 = Fu.StringInDouble(DateBank.Cells(6).Value)

                Normmaß = Titel.Replace("M", "").trim


                ' Half of hmax minus s. For DIN7980 M8 it is (4.72 - 2.0) / 2 = 1.36, giving
                ' d1Halbe 0.68, dmHalbe 4.05 and d1dmHalbe 6.35.
                d2Halbe = (r - d1) / 2
                d1Halbe = d2Halbe / 2
                dmHalbe = m / 2
                d1dmHalbe = dm / 2

            Case "DIN6797A", "DIN6797J", "DIN6797V"
                ' Substring(3) drops the first three characters of the standard name, so
                ' "DIN6797A" gives "OBVAZA|006797A", followed by L or R from mLG.
                Bildnr = "OBVAZA|00" & AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen.Substring(3)
                If Pfad Then Bildnr = Bildnr & "L" Else Bildnr = Bildnr & "R"

                ' m, dm, d1 and AzMin come from grid columns 1 to 4. For DIN6797V these columns
                ' hold the V-specific fields kept by ListeEinlesen. AzMin is a Short, so the
                ' Double result is converted on assignment.
                Titel = DateBank.Cells(0).Value.trim
                m = Fu.StringInDouble(DateBank.Cells(1).Value)
                dm = Fu.StringInDouble(DateBank.Cells(2).Value)
                d1 = Fu.StringInDouble(DateBank.Cells(3).Value)
                AzMin = Fu.StringInDouble(DateBank.Cells(4).Value)

                Normmaß = Titel.Replace("M", "").trim

        End Select

        ' The drawing case is chosen by the combined key, for example "DIN127B_2". DIN127A,
        ' DIN127B and DIN7980 share the geometry of views 1 to 4, while each DIN6797 standard has
        ' one 3D case.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            ' View 1 draws two closed four-point outlines, points 3 to 6 right of the vertical
            ' axis and 8 to 11 left of it, whose slanted edges swap direction with Pfad. With the
            ' DIN127A M8 numbers and Pfad set, point 4 is (7.1, 2.0) and point 6 is (0, -2.3).
            Case "DIN7980_1", "DIN127A_1", "DIN127B_1"
                AnsichtRad = 270

                VB(0, 0) = Rahmen(0, 0)
                VB(0, 1) = Rahmen(0, 1)
                VB(0, 2) = Rahmen(0, 2)

                VB(1, 0) = VB(0, 0)
                ' Points 1 and 2 span the outline's height, from -d2Halbe to d1 + d2Halbe, plus
                ' Mlo at each end. With the M8 numbers and an Mlo of 2 they lie at y 6.3 and -4.3.
                VB(1, 1) = VB(0, 1) + d1 + d2Halbe + Mlo
                VB(1, 2) = VB(0, 2)

                VB(2, 0) = VB(0, 0)
                VB(2, 1) = VB(0, 1) - d2Halbe - Mlo
                VB(2, 2) = VB(0, 2)
                If Pfad Then
                    VB(3, 0) = VB(0, 0) + d1Halbe
                    VB(3, 1) = VB(0, 1) + d1 - d2Halbe
                    VB(3, 2) = VB(0, 2)

                    VB(4, 0) = VB(0, 0) + d1dmHalbe
                    VB(4, 1) = VB(0, 1) + d1
                    VB(4, 2) = VB(0, 2)

                    VB(5, 0) = VB(4, 0)
                    VB(5, 1) = VB(0, 1)
                    VB(5, 2) = VB(0, 2)

                    VB(6, 0) = VB(0, 0)
                    VB(6, 1) = VB(0, 1) - d2Halbe
                    VB(6, 2) = VB(0, 2)

                    VB(8, 0) = VB(0, 0) - d1Halbe
                    VB(8, 1) = VB(0, 1) + d2Halbe
                    VB(8, 2) = VB(0, 2)

                    VB(9, 0) = VB(0, 0) - d1dmHalbe
                    VB(9, 1) = VB(0, 1)
                    VB(9, 2) = VB(0, 2)

                    VB(10, 0) = VB(9, 0)
                    VB(10, 1) = VB(4, 1)
                    VB(10, 2) = VB(0, 2)

                    VB(11, 0) = VB(0, 0)
                    VB(11, 1) = VB(0, 1) + d1 + d2Halbe
                    VB(11, 2) = VB(0, 2)

                    ' Points 12 and 7 come from CAD.Inters on the point pairs 3/6 with 9/5 and
                    ' 8/11 with 10/4. They must exist before the lines from and to them are drawn
                    ' below.
                    Ergebnis = CAD.Inters(VB, 3, 6, Nothing, 9, 5, Nothing, 3)
                    VB(12, 0) = Ergebnis(0)
                    VB(12, 1) = Ergebnis(1)
                    VB(12, 2) = Ergebnis(2)

                    Ergebnis = CAD.Inters(VB, 8, 11, Nothing, 10, 4, Nothing, 3)
                    VB(7, 0) = Ergebnis(0)
                    VB(7, 1) = Ergebnis(1)
                    VB(7, 2) = Ergebnis(2)

                Else
                    VB(3, 0) = VB(0, 0)
                    VB(3, 1) = VB(0, 1) + d1 + d2Halbe
                    VB(3, 2) = VB(0, 2)

                    VB(4, 0) = VB(0, 0) + d1dmHalbe
                    VB(4, 1) = VB(0, 1) + d1
                    VB(4, 2) = VB(0, 2)

                    VB(5, 0) = VB(4, 0)
                    VB(5, 1) = VB(0, 1)
                    VB(5, 2) = VB(0, 2)

                    VB(6, 0) = VB(0, 0) + d1Halbe
                    VB(6, 1) = VB(0, 1) + d2Halbe
                    VB(6, 2) = VB(0, 2)

                    VB(8, 0) = VB(0, 0)
                    VB(8, 1) = VB(0, 1) - d2Halbe
                    VB(8, 2) = VB(0, 2)

                    VB(9, 0) = VB(0, 0) - d1dmHalbe
                    VB(9, 1) = VB(0, 1)
                    VB(9, 2) = VB(0, 2)

                    VB(10, 0) = VB(9, 0)
                    VB(10, 1) = VB(4, 1)
                    VB(10, 2) = VB(0, 2)

                    VB(11, 0) = VB(0, 0) - d1Halbe
                    VB(11, 1) = VB(0, 1) + d1 - d2Halbe
                    VB(11, 2) = VB(0, 2)

                    Ergebnis = CAD.Inters(VB, 3, 6, Nothing, 10, 4, Nothing, 3)
                    VB(7, 0) = Ergebnis(0)
                    VB(7, 1) = Ergebnis(1)
                    VB(7, 2) = Ergebnis(2)

                    Ergebnis = CAD.Inters(VB, 11, 8, Nothing, 9, 5, Nothing, 3)
                    VB(12, 0) = Ergebnis(0)
                    VB(12, 1) = Ergebnis(1)
                    VB(12, 2) = Ergebnis(2)
                End If

                ' Points 13 to 16 form two vertical lines at ±dmHalbe from 0 to d1, drawn only
                ' when mBo is checked.
                VB(13, 0) = VB(0, 0) - dmHalbe
                VB(13, 1) = VB(0, 1) + d1
                VB(13, 2) = VB(0, 2)

                VB(14, 0) = VB(13, 0)
                VB(14, 1) = VB(0, 1)
                VB(14, 2) = VB(0, 2)

                VB(15, 0) = VB(0, 0) + dmHalbe
                VB(15, 1) = VB(13, 1)
                VB(15, 2) = VB(0, 2)

                VB(16, 0) = VB(15, 0)
                VB(16, 1) = VB(0, 1)
                VB(16, 2) = VB(0, 2)

                ' The outlines go on layer setting 1 when vZ is unchecked and 3 otherwise; the
                ' same choice is made again before the first edge lines.
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If

                ' The two outlines and the first two edge lines below carry the part number
                ' through OBVAZA_TeileNrSchreiben. The two lines drawn after switching to setting
                ' 3 stay untagged.
                Drawing = CAD.AddLwPolyline(VB, 3, 6, True)
                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)

                Drawing = CAD.AddLwPolyline(VB, 8, 11, True)
                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)

                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If

                ' Pfad swaps which pair of inner lines is tagged and which pair is drawn untagged
                ' with setting 3.
                If Pfad Then
                    Drawing = CAD.AddLine(VB, 4, 7, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                    Drawing = CAD.AddLine(VB, 12, 9, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    CAD.AddLine(VB, 7, 10, 0, 0)
                    CAD.AddLine(VB, 5, 12, 0, 0)


                Else
                    Drawing = CAD.AddLine(VB, 7, 10, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                    Drawing = CAD.AddLine(VB, 12, 5, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    CAD.AddLine(VB, 4, 7, 0, 0)
                    CAD.AddLine(VB, 9, 12, 0, 0)
                End If

                If mBo.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    CAD.AddLine(VB, 13, 14, 0, 0)
                    CAD.AddLine(VB, 15, 16, 0, 0)
                End If

                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(VB, 1, 2, 0, 0)
                End If

                ' Anz closes the range of new entities that InsertMR receives at the end.
                Anz = CAD.LetztesElement()

            Case "DIN7980_2", "DIN127A_2", "DIN127B_2"
                AnsichtRad = 270

                VB(0, 0) = Rahmen(0, 0)
                VB(0, 1) = Rahmen(0, 1)
                VB(0, 2) = Rahmen(0, 2)

                VB(1, 0) = VB(0, 0)
                VB(1, 1) = VB(0, 1) + d1 + d2Halbe + Mlo
                VB(1, 2) = VB(0, 2)

                VB(2, 0) = VB(0, 0)
                VB(2, 1) = VB(0, 1) - d2Halbe - Mlo
                VB(2, 2) = VB(0, 2)

                VB(3, 0) = VB(0, 0) - d1dmHalbe
                VB(3, 1) = VB(0, 1) + d1
                VB(3, 2) = VB(0, 2)

                VB(4, 0) = VB(0, 0) + d1dmHalbe
                VB(4, 1) = VB(3, 1)
                VB(4, 2) = VB(0, 2)

                VB(5, 0) = VB(4, 0)
                VB(5, 1) = VB(0, 1)
                VB(5, 2) = VB(0, 2)

                VB(6, 0) = VB(3, 0)
                VB(6, 1) = VB(5, 1)
                VB(6, 2) = VB(0, 2)

                If Pfad Then
                    ' With Pfad the upper ends of the slanted lines lie right of the axis, at
                    ' d1Halbe and 2·d1Halbe, and the lower ends left of it; without Pfad the signs
                    ' flip.
                    VB(7, 0) = VB(0, 0) + d1Halbe + d1Halbe
                    VB(7, 1) = VB(0, 1) + d1
                    VB(7, 2) = VB(0, 2)

                    VB(8, 0) = VB(0, 0) + d1Halbe
                    VB(8, 1) = VB(0, 1) + d1
                    VB(8, 2) = VB(0, 2)

                    VB(9, 0) = VB(0, 0) - d1Halbe
                    VB(9, 1) = VB(0, 0)
                    VB(9, 2) = VB(0, 2)

                    VB(10, 0) = VB(0, 0) - d1Halbe - d1Halbe
                    VB(10, 1) = VB(0, 0)
                    VB(10, 2) = VB(0, 2)
                Else
                    VB(7, 0) = VB(0, 0) - d1Halbe - d1Halbe
                    VB(7, 1) = VB(0, 1) + d1
                    VB(7, 2) = VB(0, 2)

                    VB(8, 0) = VB(0, 0) - d1Halbe
                    VB(8, 1) = VB(0, 1) + d1
                    VB(8, 2) = VB(0, 2)

                    VB(9, 0) = VB(0, 0) + d1Halbe
                    VB(9, 1) = VB(0, 0)
                    VB(9, 2) = VB(0, 2)

                    VB(10, 0) = VB(0, 0) + d1Halbe + d1Halbe
                    VB(10, 1) = VB(0, 0)
                    VB(10, 2) = VB(0, 2)
                End If

                VB(11, 0) = VB(0, 0) - dmHalbe
                VB(11, 1) = VB(0, 1) + d1
                VB(11, 2) = VB(0, 2)

                VB(12, 0) = VB(11, 0)
                VB(12, 1) = VB(0, 1)
                VB(12, 2) = VB(0, 2)

                VB(13, 0) = VB(0, 0) + dmHalbe
                VB(13, 1) = VB(11, 1)
                VB(13, 2) = VB(0, 2)

                VB(14, 0) = VB(13, 0)
                VB(14, 1) = VB(0, 1)
                VB(14, 2) = VB(0, 2)

                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If

                ' Here the outline and both slanted lines are tagged, and all three use the layer
                ' chosen by vZ.
                Drawing = CAD.AddLwPolyline(VB, 3, 6, True)
                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)

                Drawing = CAD.AddLine(VB, 7, 9, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                Drawing = CAD.AddLine(VB, 8, 10, 0, 0)
                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)

                If mBo.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    CAD.AddLine(VB, 11, 12, 0, 0)
                    CAD.AddLine(VB, 13, 14, 0, 0)
                End If

                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(VB, 1, 2, 0, 0)
                End If

                Anz = CAD.LetztesElement()

            Case "DIN7980_3", "DIN127A_3", "DIN127B_3"
                AnsichtRad = 0

                VB(0, 0) = Rahmen(0, 0)
                VB(0, 1) = Rahmen(0, 1)
                VB(0, 2) = Rahmen(0, 2)

                VB(1, 0) = VB(0, 0)
                VB(1, 1) = VB(0, 1) + d1dmHalbe + Mlo
                VB(1, 2) = VB(0, 2)

                VB(2, 0) = VB(0, 0)
                VB(2, 1) = VB(0, 1) - d1dmHalbe - Mlo
                VB(2, 2) = VB(0, 2)

                ' After these assignments, point 3 is (d1dmHalbe + Mlo, 0) and point 4 is
                ' (-d1dmHalbe - Mlo, 0), the ends of the horizontal centre line.
                VB(3, 0) = VB(0, 0) + d1dmHalbe + Mlo
                VB(4, 1) = VB(0, 1)
                VB(2, 2) = VB(0, 2)

                VB(4, 0) = VB(0, 0) - d1dmHalbe - Mlo
                VB(3, 1) = VB(0, 1)
                VB(3, 2) = VB(0, 2)

                VB(5, 0) = VB(0, 0)
                VB(5, 1) = VB(0, 1)
                VB(5, 2) = VB(0, 2)
                ' Rows 5 and 6 share the centre point; only their column 3 differs, dmHalbe and
                ' d1dmHalbe, and AddCircle receives each row with it.
                VB(5, 3) = dmHalbe

                VB(6, 0) = VB(0, 0)
                VB(6, 1) = VB(0, 1)
                VB(6, 2) = VB(0, 2)
                VB(6, 3) = d1dmHalbe

                ' Fixed angles for the segments. The negative values give points 7 to 10, and the
                ' same values with a positive sign give points 11 to 14, mirrored.
                Winkel5 = -0.08143326
                Dim GegenGk As Double = -0.16341289

                Ergebnis = CAD.Polar(VB, 5, Winkel5, dmHalbe)
                VB(7, 0) = Ergebnis(0)
                VB(7, 1) = Ergebnis(1)
                VB(7, 2) = Ergebnis(2)

                Ergebnis = CAD.Polar(VB, 5, Winkel5, d1dmHalbe)
                VB(8, 0) = Ergebnis(0)
                VB(8, 1) = Ergebnis(1)
                VB(8, 2) = Ergebnis(2)

                Ergebnis = CAD.Polar(VB, 5, GegenGk, dmHalbe)
                VB(9, 0) = Ergebnis(0)
                VB(9, 1) = Ergebnis(1)
                VB(9, 2) = Ergebnis(2)

                Ergebnis = CAD.Polar(VB, 5, GegenGk, d1dmHalbe)
                VB(10, 0) = Ergebnis(0)
                VB(10, 1) = Ergebnis(1)
                VB(10, 2) = Ergebnis(2)

                Winkel5 = 0.08143326
                GegenGk = 0.16341289

                Ergebnis = CAD.Polar(VB, 5, Winkel5, dmHalbe)
                VB(11, 0) = Ergebnis(0)
                VB(11, 1) = Ergebnis(1)
                VB(11, 2) = Ergebnis(2)

                Ergebnis = CAD.Polar(VB, 5, Winkel5, d1dmHalbe)
                VB(12, 0) = Ergebnis(0)
                VB(12, 1) = Ergebnis(1)
                VB(12, 2) = Ergebnis(2)

                Ergebnis = CAD.Polar(VB, 5, GegenGk, dmHalbe)
                VB(13, 0) = Ergebnis(0)
                VB(13, 1) = Ergebnis(1)
                VB(13, 2) = Ergebnis(2)

                Ergebnis = CAD.Polar(VB, 5, GegenGk, d1dmHalbe)
                VB(14, 0) = Ergebnis(0)
                VB(14, 1) = Ergebnis(1)
                VB(14, 2) = Ergebnis(2)

                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ME", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ME", False)
                End If

                Drawing = CAD.AddCircle(VB, 5)
                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                Drawing = CAD.AddCircle(VB, 6)
                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)

                ' Pfad chooses which mirrored pair of segments is tagged; the other pair is drawn
                ' untagged with setting 3.
                If Pfad Then
                    Drawing = CAD.AddLine(VB, 11, 12, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                    Drawing = CAD.AddLine(VB, 13, 14, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    CAD.AddLine(VB, 7, 8, 0, 0)
                    CAD.AddLine(VB, 9, 10, 0, 0)

                Else
                    Drawing = CAD.AddLine(VB, 7, 8, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                    Drawing = CAD.AddLine(VB, 9, 10, 0, 0)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                    Layer.NummerSeiteSetzen(3, "ME", False)
                    CAD.AddLine(VB, 11, 12, 0, 0)
                    CAD.AddLine(VB, 13, 14, 0, 0)
                End If

                ' Two centre lines here, vertical and horizontal, where views 1 and 2 draw one.
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(VB, 1, 2, 0, 0)
                    CAD.AddLine(VB, 3, 4, 0, 0)
                End If

                Anz = CAD.LetztesElement()


            Case "DIN7980_4", "DIN127A_4", "DIN127B_4"
                AnsichtRad = 270

                ' Solids are refused in paper space. This exit restores the CAD state in the same
                ' order as the end of OK, because Start has already succeeded.
                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.StatusAnzeige("", False)
                    CAD.ZurückEnde()
                    Fu.FensterEinAus(Me, True)
                    Exit Sub
                End If

                VB(0, 0) = Rahmen(0, 0)
                VB(0, 1) = Rahmen(0, 1)
                VB(0, 2) = Rahmen(0, 2)

                ' Points 1 to 7 are the closed profile that is revolved. For DIN127A M8 they are
                ' (7.1, 0), (7.1, -2.0), (4.9, -2.0), (4.1, -1.2), (4.1, -0.8), (4.9, 0) and back
                ' to (7.1, 0). Rows 4 and 6 carry a fixed value in column 3 that AddRegion
                ' receives with them.
                VB(1, 0) = VB(0, 0) + d1dmHalbe
                VB(1, 1) = VB(0, 1)
                VB(1, 2) = VB(0, 2)

                VB(2, 0) = VB(1, 0)
                VB(2, 1) = VB(0, 1) - d1
                VB(2, 2) = VB(0, 2)

                VB(3, 0) = VB(0, 0) + dmHalbe + d2
                VB(3, 1) = VB(2, 1)
                VB(3, 2) = VB(0, 2)

                VB(4, 0) = VB(0, 0) + dmHalbe
                VB(4, 1) = VB(0, 1) - d1 + d2
                VB(4, 2) = VB(0, 2)
                VB(4, 3) = -0.41421356

                VB(5, 0) = VB(4, 0)
                VB(5, 1) = VB(0, 1) - d2
                VB(5, 2) = VB(0, 2)

                VB(6, 0) = VB(3, 0)
                VB(6, 1) = VB(0, 1)
                VB(6, 2) = VB(0, 2)
                VB(6, 3) = -0.41421356

                VB(7, 0) = VB(1, 0)
                VB(7, 1) = VB(1, 1)
                VB(7, 2) = VB(1, 2)

                ' Row 8 holds (0, 1, 0) and is passed with point 0 as the pair for
                ' AddRevolvedSolid.
                VB(8, 0) = 0
                VB(8, 1) = 1
                VB(8, 2) = 0

                ' Points 9 to 13 outline the cut region at z = d1dmHalbe. Pfad chooses which of
                ' its ends lies at y 0 and which at -d1, and point 13 repeats 9 to close it.
                If Pfad Then
                    VB(9, 0) = VB(0, 0) - d1Halbe - d1Halbe
                    VB(9, 1) = VB(0, 1) - d1
                    VB(9, 2) = VB(0, 2) + d1dmHalbe

                    VB(10, 0) = VB(0, 0) - d1Halbe
                    VB(10, 1) = VB(0, 1) - d1
                    VB(10, 2) = VB(9, 2)

                    VB(11, 0) = VB(0, 0) + d1Halbe + d1Halbe
                    VB(11, 1) = VB(0, 1)
                    VB(11, 2) = VB(9, 2)

                    VB(12, 0) = VB(0, 0) + d1Halbe
                    VB(12, 1) = VB(0, 1)
                    VB(12, 2) = VB(9, 2)
                Else
                    VB(9, 0) = VB(0, 0) - d1Halbe - d1Halbe
                    VB(9, 1) = VB(0, 1)
                    VB(9, 2) = VB(0, 2) + d1dmHalbe

                    VB(10, 0) = VB(0, 0) - d1Halbe
                    VB(10, 1) = VB(0, 1)
                    VB(10, 2) = VB(9, 2)

                    VB(11, 0) = VB(0, 0) + d1Halbe + d1Halbe
                    VB(11, 1) = VB(0, 1) - d1
                    VB(11, 2) = VB(9, 2)

                    VB(12, 0) = VB(0, 0) + d1Halbe
                    VB(12, 1) = VB(0, 1) - d1
                    VB(12, 2) = VB(9, 2)

                End If
                VB(13, 0) = VB(9, 0)
                VB(13, 1) = VB(9, 1)
                VB(13, 2) = VB(9, 2)

                VB(14, 0) = VB(0, 0)
                VB(14, 1) = VB(0, 1) + Mlo
                VB(14, 2) = VB(0, 0)

                VB(15, 0) = VB(0, 0)
                VB(15, 1) = VB(0, 1) - d1 - Mlo
                VB(15, 2) = VB(0, 0)


                Körper1 = CAD.AddRevolvedSolid(CAD.AddRegion(VB, 1, 7), VB, 0, 8)
                ' The cut body is extruded by -(d1dmHalbe - dmHalbe + 1), which is -(7.1 - 4.1 +
                ' 1) = -4.0 for DIN127A M8, and then subtracted from the revolved body.
                Körper2 = CAD.AddExtruded(CAD.AddRegion(VB, 9, 13), -(d1dmHalbe - dmHalbe + 1), 0.0)
                Drawing = CAD.Subtraction3D(Körper1, Körper2)
                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(VB, 14, 15, 0, 0)
                End If

                Anz = CAD.LetztesElement()

                ' Every entity from AnzahlElement to Anz, including the optional centre line, is
                ' turned a quarter turn about X around Rahmen.
                CAD.Rotate(AnzahlElement, Anz, Rahmen, "X"c, Math.PI / 2.0)


            ' DIN6797A view 4: a flat ring solid with one tooth gap cut per pitch.
            Case "DIN6797A_4"
                AnsichtRad = 270

                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.StatusAnzeige("", False)
                    CAD.ZurückEnde()
                    Fu.FensterEinAus(Me, True)
                    Exit Sub
                End If

                ' Winkel5 is a quarter of the pitch angle for AzMin + AzFak_ teeth. With AzMin 8
                ' and AzFak 0 it is 2π / 8 / 4 = π/16, about 0.196 rad.
                Winkel5 = 2 * Math.PI / (AzMin + AzFak_) / 4
                VB(0, 0) = Rahmen(0, 0)
                VB(0, 1) = Rahmen(0, 1)
                VB(0, 2) = Rahmen(0, 2)

                ' Rows 1 and 2 carry m/2 and dm/2 in column 3. Each single-row region is extruded
                ' by d1, and the body from row 1 is subtracted from the body from row 2.
                VB(1, 0) = VB(0, 0)
                VB(1, 1) = VB(0, 1)
                VB(1, 2) = VB(0, 2)
                VB(1, 3) = m / 2

                VB(2, 0) = VB(1, 0)
                VB(2, 1) = VB(0, 1)
                VB(2, 2) = VB(0, 2)
                VB(2, 3) = dm / 2

                ' Point 3 lies on the y axis at dm/2 - (dm - m)/5. For A M4 (m 4.3, dm 8.0) that
                ' is 4.0 - 0.74 = 3.26.
                VB(3, 0) = VB(0, 0)
                VB(3, 1) = VB(2, 1) + dm / 2 - ((dm - m) / 5)
                VB(3, 2) = VB(0, 2)

                ' Points 4 and 5 come from CAD.Inters with angles on either side of the vertical
                ' axis, offset by Winkel5. Points 6 and 7 are placed a further (dm - m)/3 along
                ' those angles, and point 8 repeats 4, closing the cutter profile 4 to 8 at z =
                ' -d1.
                Punkt = CAD.Inters(VB, 1, Nothing, Math.PI / 2 - Winkel5, 3, Nothing, -Winkel5, 3)
                VB(4, 0) = Punkt(0)
                VB(4, 1) = Punkt(1)
                VB(4, 2) = -d1

                Punkt = CAD.Inters(VB, 1, Nothing, Math.PI / 2 + Winkel5, 3, Nothing, Math.PI + Winkel5, 3)
                VB(5, 0) = Punkt(0)
                VB(5, 1) = Punkt(1)
                VB(5, 2) = -d1

                Punkt = CAD.Polar(VB, 5, Math.PI / 2 + Winkel5, (dm - m) / 3)
                VB(6, 0) = Punkt(0)
                VB(6, 1) = Punkt(1)
                VB(6, 2) = -d1

                Punkt = CAD.Polar(VB, 4, Math.PI / 2 - Winkel5, (dm - m) / 3)
                VB(7, 0) = Punkt(0)
                VB(7, 1) = Punkt(1)
                VB(7, 2) = -d1

                VB(8, 0) = VB(4, 0)
                VB(8, 1) = VB(4, 1)
                VB(8, 2) = VB(4, 2)

                ' The distance from point 3 to point 5 is passed with points 4 and 5 to
                ' RadiusInAusbuchtung. Its negated result is stored in column 3 of row 5 for the
                ' region; DIN6797J stores it without the minus.
                DCahseHM5M7 = CAD.Distance(VB, 3, 5)

                VB(5, 3) = -CAD.RadiusInAusbuchtung(VB, 4, 5, DCahseHM5M7)

                VB(10, 0) = VB(0, 0)
                VB(10, 1) = VB(0, 1)
                VB(10, 2) = VB(0, 2) - Mlo
                VB(11, 1) = VB(0, 1)
                VB(11, 2) = VB(0, 0)
                VB(11, 2) = VB(0, 2) + d1 + Mlo

                Körper1 = CAD.AddExtruded(CAD.AddRegion(VB, 1, 1), d1, 0)
                Körper2 = CAD.AddExtruded(CAD.AddRegion(VB, 2, 2), d1, 0)

                Drawing = CAD.Subtraction3D(Körper2, Körper1)

                ' The cutter starts at z = -d1 and is extruded by three times d1, more than the
                ' ring's thickness of d1.
                Körper1 = CAD.AddExtruded(CAD.AddRegion(VB, 4, 8), d1 * 3, 0)

                ' The cutter is tilted about Y by 2.5·Winkel5; Pfad chooses the sign.
                If Pfad Then
                    CAD.RotateObjekt(Körper1, VB, 1, "Y", -Winkel5 * 2.5)
                Else
                    CAD.RotateObjekt(Körper1, VB, 1, "Y", Winkel5 * 2.5)
                End If

                ' Copies turned about Z by each multiple of 4·Winkel5, one pitch, are subtracted
                ' in turn. With 8 teeth the step is π/4 and j runs π/4, π/2 and on up to at most
                ' 2π. The cutter itself is then subtracted at its own position.
                For j = Winkel5 * 4 To 2 * Math.PI Step Winkel5 * 4
                    Körper2 = Körper1.copy
                    CAD.RotateObjekt(Körper2, VB, 1, "Z", j)
                    Drawing = CAD.Subtraction3D(Drawing, Körper2)
                Next

                Drawing = CAD.Subtraction3D(Drawing, Körper1)

                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)

                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(VB, 10, 11, 0, 0)
                End If
                Anz = CAD.LetztesElement()

                ' The finished ring and the optional centre line are turned half a turn about X
                ' around Rahmen.
                CAD.Rotate(AnzahlElement, Anz, Rahmen, "X"c, Math.PI)

            ' Same as DIN6797A, except the cutter profile is points 4 to 7, with point 6 at the
            ' centre and 7 closing on 4, and the column-3 value on row 5 keeps its sign.
            Case "DIN6797J_4"
                AnsichtRad = 270

                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.StatusAnzeige("", False)
                    CAD.ZurückEnde()
                    Fu.FensterEinAus(Me, True)
                    Exit Sub
                End If

                Winkel5 = 2 * Math.PI / (AzMin + AzFak_) / 4
                VB(0, 0) = Rahmen(0, 0)
                VB(0, 1) = Rahmen(0, 1)
                VB(0, 2) = Rahmen(0, 2)

                VB(1, 0) = VB(0, 0)
                VB(1, 1) = VB(0, 1)
                VB(1, 2) = VB(0, 2)
                VB(1, 3) = m / 2

                VB(2, 0) = VB(1, 0)
                VB(2, 1) = VB(0, 1)
                VB(2, 2) = VB(0, 2)
                VB(2, 3) = dm / 2

                VB(3, 0) = VB(0, 0)
                VB(3, 1) = VB(2, 1) + dm / 2 - ((dm - m) / 5)
                VB(3, 2) = VB(0, 2)

                Punkt = CAD.Inters(VB, 1, Nothing, Math.PI / 2 - Winkel5, 3, Nothing, -Winkel5, 3)
                VB(4, 0) = Punkt(0)
                VB(4, 1) = Punkt(1)
                VB(4, 2) = -d1

                Punkt = CAD.Inters(VB, 1, Nothing, Math.PI / 2 + Winkel5, 3, Nothing, Math.PI + Winkel5, 3)
                VB(5, 0) = Punkt(0)
                VB(5, 1) = Punkt(1)
                VB(5, 2) = VB(4, 2)

                VB(6, 0) = VB(0, 0)
                VB(6, 1) = VB(0, 1)
                VB(6, 2) = VB(4, 2)

                VB(7, 0) = VB(4, 0)
                VB(7, 1) = VB(4, 1)
                VB(7, 2) = VB(4, 2)

                DCahseHM5M7 = CAD.Distance(VB, 3, 5)

                VB(5, 3) = CAD.RadiusInAusbuchtung(VB, 4, 5, DCahseHM5M7)

                VB(10, 0) = VB(0, 0)
                VB(10, 1) = VB(0, 1)
                VB(10, 2) = VB(0, 2) - Mlo
                VB(11, 1) = VB(0, 1)
                VB(11, 2) = VB(0, 0)
                VB(11, 2) = VB(0, 2) + d1 + Mlo

                Körper1 = CAD.AddExtruded(CAD.AddRegion(VB, 1, 1), d1, 0)
                Körper2 = CAD.AddExtruded(CAD.AddRegion(VB, 2, 2), d1, 0)
                Drawing = CAD.Subtraction3D(Körper2, Körper1)

                Körper1 = CAD.AddExtruded(CAD.AddRegion(VB, 4, 7), d1 * 3, 0)

                If Pfad Then
                    CAD.RotateObjekt(Körper1, VB, 1, "Y", -Winkel5 * 2.5)
                Else
                    CAD.RotateObjekt(Körper1, VB, 1, "Y", Winkel5 * 2.5)
                End If

                For j = Winkel5 * 4 To 2 * Math.PI Step Winkel5 * 4
                    Körper2 = Körper1.copy
                    CAD.RotateObjekt(Körper2, VB, 1, "Z", j)
                    Drawing = CAD.Subtraction3D(Drawing, Körper2)
                Next

                Drawing = CAD.Subtraction3D(Drawing, Körper1)
                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)

                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(VB, 10, 11, 0, 0)
                End If
                Anz = CAD.LetztesElement()

                CAD.Rotate(AnzahlElement, Anz, Rahmen, "X"c, Math.PI)


            ' Like DIN6797A, but the ring uses radii m/2 and m/2 + d1 and is extruded by r = (dm -
            ' m - 2·d1) / 2 with a second argument of minus 45 degrees in radians. For the V row
            ' M4 (m 4.3, dm 8.0, d1 0.25), r is (8.0 - 4.3 - 0.5) / 2 = 1.6 and the outer radius
            ' is 2.4.
            Case "DIN6797V_4"
                AnsichtRad = 270
                r = (dm - m - d1 - d1) / 2

                If CAD.ImPapierbereich Then
                    CAD.AltParameterSetzen()
                    CAD.BksSetzen()
                    CAD.StatusAnzeige("", False)
                    CAD.ZurückEnde()
                    Fu.FensterEinAus(Me, True)
                    Exit Sub
                End If

                Winkel5 = 2 * Math.PI / (AzMin + AzFak_) / 4
                VB(0, 0) = Rahmen(0, 0)
                VB(0, 1) = Rahmen(0, 1)
                VB(0, 2) = Rahmen(0, 2)

                VB(1, 0) = VB(0, 0)
                VB(1, 1) = VB(0, 1)
                VB(1, 2) = VB(0, 2)
                VB(1, 3) = m / 2

                VB(2, 0) = VB(1, 0)
                VB(2, 1) = VB(0, 1)
                VB(2, 2) = VB(0, 2)
                VB(2, 3) = m / 2 + d1

                VB(3, 0) = VB(0, 0)
                VB(3, 1) = VB(2, 1) + dm / 2 - ((dm - m) / 5)
                VB(3, 2) = VB(0, 2)

                Punkt = CAD.Inters(VB, 1, Nothing, Math.PI / 2 - Winkel5, 3, Nothing, -Winkel5, 3)
                VB(4, 0) = Punkt(0)
                VB(4, 1) = Punkt(1)
                VB(4, 2) = -d1

                Punkt = CAD.Inters(VB, 1, Nothing, Math.PI / 2 + Winkel5, 3, Nothing, Math.PI + Winkel5, 3)
                VB(5, 0) = Punkt(0)
                VB(5, 1) = Punkt(1)
                VB(5, 2) = -d1

                Punkt = CAD.Polar(VB, 5, Math.PI / 2 + Winkel5, (dm - m) / 3)
                VB(6, 0) = Punkt(0)
                VB(6, 1) = Punkt(1)
                VB(6, 2) = -d1

                Punkt = CAD.Polar(VB, 4, Math.PI / 2 - Winkel5, (dm - m) / 3)
                VB(7, 0) = Punkt(0)
                VB(7, 1) = Punkt(1)
                VB(7, 2) = -d1

                VB(8, 0) = VB(4, 0)
                VB(8, 1) = VB(4, 1)
                VB(8, 2) = VB(4, 2)

                DCahseHM5M7 = CAD.Distance(VB, 3, 5)

                VB(5, 3) = -CAD.RadiusInAusbuchtung(VB, 4, 5, DCahseHM5M7)

                VB(10, 0) = VB(0, 0)
                VB(10, 1) = VB(0, 1)
                VB(10, 2) = VB(0, 2) - Mlo
                VB(11, 1) = VB(0, 1)
                VB(11, 2) = VB(0, 0)
                ' The centre line runs from -Mlo to r + Mlo along z, matching this ring's
                ' extrusion length r instead of d1.
                VB(11, 2) = VB(0, 2) + r + Mlo

                Körper1 = CAD.AddExtruded(CAD.AddRegion(VB, 1, 1), r, -Fu.GradInBogenmass(45))
                Körper2 = CAD.AddExtruded(CAD.AddRegion(VB, 2, 2), r, -Fu.GradInBogenmass(45))

                Drawing = CAD.Subtraction3D(Körper2, Körper1)

                ' The cutter length scales with r here, three times r, in the same way the other
                ' DIN6797 cases use three times d1.
                Körper1 = CAD.AddExtruded(CAD.AddRegion(VB, 4, 8), r * 3, 0)

                If Pfad Then
                    CAD.RotateObjekt(Körper1, VB, 1, "Y", -Winkel5 * 2.5)
                Else
                    CAD.RotateObjekt(Körper1, VB, 1, "Y", Winkel5 * 2.5)
                End If

                For j = Winkel5 * 4 To 2 * Math.PI Step Winkel5 * 4
                    Körper2 = Körper1.copy
                    CAD.RotateObjekt(Körper2, VB, 1, "Z", j)
                    Drawing = CAD.Subtraction3D(Drawing, Körper2)
                Next

                Drawing = CAD.Subtraction3D(Drawing, Körper1)

                CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ME", False)
                    CAD.AddLine(VB, 10, 11, 0, 0)
                End If
                Anz = CAD.LetztesElement()

                CAD.Rotate(AnzahlElement, Anz, Rahmen, "X"c, Math.PI)

        End Select

        'Verschieben und einsetzen

        CAD.StatusAnzeige(Sp.SSI(0), False)

        Try
            ' aB chooses the insert mode. With 0 the bracketed entities are inserted directly.
            ' With 1 and 2, Layer.NullSetzen runs first, and after InsertMR the entity before the
            ' last one in CAD.Bereich gets the part number. Exceptions here are dropped, so the
            ' restore steps below always run.
            Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                Case 0
                    CAD.InsertMR(AnzahlElement, Anz, "ZENDERO_SICHERUNGEN_", AnsichtRad, Bildnr, Normmaß, False, -1)
                Case 1
                    Layer.NullSetzen()
                    CAD.InsertMR(AnzahlElement, Anz, "ZENDERO_SICHERUNGEN_", AnsichtRad, Bildnr, Normmaß, False, -1)
                    Drawing = CAD.Bereich.item(CAD.LetztesElement - 1)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
                Case 2
                    Layer.NullSetzen()
                    CAD.InsertMR(AnzahlElement, Anz, "ZENDERO_SICHERUNGEN_", AnsichtRad, Bildnr, Normmaß, False, -1)
                    Drawing = CAD.Bereich.item(CAD.LetztesElement - 1)
                    CAD.OBVAZA_TeileNrSchreiben(Drawing, Bildnr, Normmaß, 0, 0, 0)
            End Select
        Catch ex As Exception
        End Try

        ' Restores what BksSichernWsetzen and AltParameterSichern saved, clears the status text,
        ' closes the sequence opened by ZurückAnfang and brings the form back. The paper-space
        ' exits use the same order.
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.StatusAnzeige("", False)
        CAD.ZurückEnde()
        Fu.FensterEinAus(Me, True)
    End Sub
End Class
