' Window for choosing a set-screw norm, thread type, view, size and nominal length, and then
' drawing that screw through the CAD helper. The selection for every norm and thread-type pair
' lives in AkWahl. WahlvonRegLes loads it from the "Wahl" registry string at load time, and
' WahlInRegSch writes it back when the form closes. The tree L, the radio buttons GW_1/GW_2, the
' size list L1, the grid L2 and the length list L3 all read and update the active record, while
' ListeEinlesen and BrowserAnzeige rebuild the lists and the tree from it. OK reads the selected
' grid row and length, builds a 2D view or a 3D solid at the origin, and inserts every entity
' created between two LetztesElement readings as one object. The public flag aktuall must be False
' whenever the code itself changes controls, so that event handlers neither write settings nor
' call back into each other.
Option Strict Off
Option Explicit On
Imports System.ComponentModel

Partial Public Class Gewindestift
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Registry section for this form's window, display and selection settings. It is also handed
    ''' to the Fu window helpers and to resizeUndSplitterSichern, so they store their values under
    ''' the same section.
    ''' </summary>
    Public Const Key As String = "Gewindestift"

    ''' <summary>
    ''' Gate checked by the handlers that write settings, save the window or move the selection. It
    ''' is False during Form_Load, around list and tree rebuilds, during minimizing and from the
    ''' start of closing, and True otherwise. Code that changes controls programmatically sets it
    ''' False around the change and restores it afterwards, so the change events do not overwrite
    ''' the record being restored.
    ''' </summary>
    Public aktuall As Boolean

    ''' <summary>
    ''' Selection state. Daten holds one record per norm and thread-type pair: norm name, thread
    ''' type number, view number, grid row index and length index. AKDatenSatz is the index of the
    ''' active record, and the tree, list and drawing code all read
    ''' AkWahl.Daten(AkWahl.AKDatenSatz), so it must stay inside the Daten bounds. Flankenwinkel is
    ''' filled by OK from the grid row just before the 3D thread uses it.
    ''' </summary>
    Private AkWahl As Definitionen.Wahl

    ''' <summary>
    ''' Code passed to Fu.FensterAnpassen on load and on toolstrip changes, and with "*L" to
    ''' Fu.StarteBefehl when the form closes.
    ''' </summary>
    Public Const StartCode = "M_GS"
    '############################################################################
    'Form überwacht auch die Resize Ereignisse
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    ''' <summary>
    ''' Builds the form in a fixed order. Registry defaults come first so that the following
    ''' Reg.Lesen calls find values. Localized texts and tooltips follow, then the saved selection
    ''' (WahlvonRegLes) before WahlAselect and ListeEinlesen, which both index AkWahl.Daten. aktuall
    ''' stays False throughout, so setting radios and check boxes here neither writes back to the
    ''' registry nor triggers GW. The tree is not filled here; that happens in Gewindestift_Shown.
    ''' </summary>
    Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Cleared first so that Move and Resize events raised while the window is being set up do
        ' not save position or size.
        aktuall = False
        '############################################################################
        'Fenstereinstellungen
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 360)
        Reg.Vorgabe(Key, "Wmax", 720)
        Reg.Vorgabe(Key, "Hmin", 700)
        Reg.Vorgabe(Key, "Hmax", 700)
        ' BrowserAnzeigeArt, TsErw and TsFix are read back later in this form (in Shown,
        ' BrowserAnzeigeArtSetzen and the toolstrip check marks below), so their defaults have to
        ' be registered before those reads.
        Reg.Vorgabe(Key, "BrowserAnzeigeArt", 2)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        '############################################################################
        Me.Text = Sp.GS(0) & Definitionen.Programm.Überschrift
        Text_1.Text = Sp.GS(1)
        Text_3.Text = Sp.GS(2)
        mnuText.Text = Sp.Alle(12)
        mnuTextUndBilder.Text = Sp.Alle(13)
        mnuErweitern.Text = Sp.Alle(14)
        mnuReduzieren.Text = Sp.Alle(15)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)
        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mG.Text = Sp.Alle(3)
        mH.Text = Sp.Alle(4)

        Me.Visible = False

        '############################################################################
        'Tooltip
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            Me.ControlBox = True
            TT.Active = True
            TT.SetToolTip(GW_1, Sp.Alle(16))
            TT.SetToolTip(GW_2, Sp.Alle(17))
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            mnuTsOK.ToolTipText = Sp.GS(8)

            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            Me.ControlBox = False
            TT.Active = False
        End If
        '############################################################################

        WahlvonRegLes()
        ' Sets the thread type radio from the loaded record while aktuall is False, so GW does not
        ' run. ListeEinlesen then fills L1, L2 and L3 from the same record and restores its saved
        ' row and length.
        WahlAselect()
        ListeEinlesen()
        ' The check boxes are stored as the integer value of CheckState and assigned back with
        ' implicit conversion under Option Strict Off. Because aktuall is still False, their
        ' change handlers do not write the values again.
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mG.CheckState = Reg.Lesen("Einstellungen", "mG")
        mH.CheckState = Reg.Lesen("Einstellungen", "mH")

        ' Option aB2 is disabled in the Pneumatik and B0 program types and enabled in
        ' Grundeinstellung. Any other program type leaves its designer state unchanged.
        Select Case Definitionen.Programm.ProgArtWahl
            Case ProgArt.Pneumatik
                aB2.Enabled = False
            Case ProgArt.B0
                aB2.Enabled = False
            Case ProgArt.Grundeinstellung
                aB2.Enabled = True
        End Select
        ' Restores the insert-mode radio from the same aB value that OK reads after drawing. A
        ' value other than 0, 1 or 2 leaves all three buttons in their designer state.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select

        mnuTS.Cursor = Cursors.Hand
        ' The toolstrip check marks come from Booleans stored under Key by mnuTsErw_Click and
        ' mnuTsFix_Click, and are restored before the layout call below.
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")


        ' Same call as in mnuTsErw_Click and mnuTsFix_Click. aktuall becomes True only after it,
        ' so window changes made by this call are not saved through Form_Move or
        ' Gewindestift_Resize.
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)

        aktuall = True
    End Sub
    ''' <summary>
    ''' Builds the tree only now, through the same menu handlers a user would click. Each handler
    ''' writes BrowserAnzeigeArt back and calls BrowserAnzeigeArtSetzen, which rebuilds the tree and
    ''' selects the node of the active record. A stored value other than 1 or 2 leaves the tree
    ''' empty. Afterwards the tree gets the focus and the grid is scrolled to the saved row.
    ''' </summary>
    Private Sub Gewindestift_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Select Case CInt(Reg.Lesen(Key, "BrowserAnzeigeArt"))
            Case 1
                mnuText_Click(sender, e)
            Case 2
                mnuTextUndBilder_Click(sender, e)
        End Select
        L.Select()
        ' Indexdatenliste is the row that ListeEinlesen already selected. The guard below skips
        ' scrolling when the grid reports -1, which the DataGridView returns when no row is
        ' displayed.
        Dim AkNodeitem As Short = AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then
            L2.FirstDisplayedScrollingRowIndex = AkNodeitem
        End If

    End Sub
#Region "HilfeButton Sub"
    ''' <summary>
    ''' Opens the same help page as the toolstrip help entry mnuTsHilf.
    ''' </summary>
    Private Sub HelpButton_Clicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.HelpButtonClicked
        Dim Helpfile As String
        Helpfile = "gewindestifte.html"
        Fu.HilfeDateiStart(Helpfile)
    End Sub
#End Region

    ''' <summary>
    ''' Saves the whole AkWahl array, not only the active record, so every norm and thread-type pair
    ''' keeps its own view, row and length for the next opening. StarteBefehl is then called with
    ''' StartCode and "*L".
    ''' </summary>
    Private Sub Form_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        aktuall = False ' beim Freigeben leert das Raster seine Auswahl; L2_SelectionChanged bleibt dann still

        WahlInRegSch()

        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub

    ''' <summary>
    ''' Shows the picture held in InfoBild.Tag enlarged, using the current back colour of InfoBild.
    ''' </summary>
    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub

    ''' <summary>
    ''' Position is saved only after loading has finished. It is also not saved during the minimize
    ''' done by mnuTsMin_Click, which holds aktuall False.
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall = True Then Fu.FormMove(Me)
    End Sub

    ''' <summary>
    ''' The four option check boxes are stored in the Einstellungen section rather than under Key.
    ''' Form_Load reads them back from there, and OK uses the live control states, not the stored
    ''' ones.
    ''' </summary>
    Private Sub mM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckStateChanged
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
        End If
    End Sub

    Private Sub vZ_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vZ.CheckStateChanged
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
        End If
    End Sub
    ''' <summary>
    ''' Handles CheckedChanged instead of CheckStateChanged, but writes the same integer form of
    ''' CheckState as the other three check boxes.
    ''' </summary>
    Private Sub mG_CheckedChanged(sender As Object, e As EventArgs) Handles mG.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "mG", CInt(mG.CheckState))
        End If
    End Sub

    Private Sub mH_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mH.CheckStateChanged
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "mH", CInt(mH.CheckState))
        End If
    End Sub
    ''' <summary>
    ''' The value written is the option's position, 0, 1 or 2. OK reads it after drawing to choose
    ''' how the created entities are inserted, and Form_Load uses it to check the matching button.
    ''' </summary>
    Private Sub aB0_CheckedChanged(sender As Object, e As EventArgs) Handles aB0.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "aB", 0)
        End If
    End Sub
    Private Sub aB1_CheckedChanged(sender As Object, e As EventArgs) Handles aB1.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "aB", 1)
        End If
    End Sub
    Private Sub aB2_CheckedChanged(sender As Object, e As EventArgs) Handles aB2.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "aB", 2)
        End If
    End Sub

    '############################################################################
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        ' Splitter moves and form resizes both save through one helper, and only while aktuall is
        ' True. Layout changes made during loading or by mnuTsMin_Click are therefore not stored.
        If aktuall = True Then Fu.resizeUndSplitterSichern(Me, Key)
    End Sub
    Private Sub Gewindestift_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        If aktuall = True Then Fu.resizeUndSplitterSichern(Me, Key)
    End Sub
    '############################################################################

    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        ' Node keys have the form Norm_View, so splitting on "_" gives the norm in AkName(0) and
        ' the view number in AkName(1); "ISO4028_3", for example, gives "ISO4028" and "3". A click
        ' inside the active norm only changes the view. A click on another norm must also move
        ' AKDatenSatz to that norm's record for the checked thread type, and then rebuild the
        ' lists.
        If aktuall = True Then
            Dim AkNode As TreeNode = e.Node
            Dim AkName As Array = AkNode.Name.Split("_")

            If AkName(0) = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen Then
                AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = AkName(1)
                'keine Listenänderung notwendig
                WahlAselect()
            Else
                ' Select Case True with Gleich = True matches the first radio whose Checked is
                ' True. If neither radio is checked, Gewindeartnr stays 0, no record matches in
                ' the loop below and AKDatenSatz is left unchanged.
                Dim Gleich As Boolean
                Dim Gewindeartnr As Short
                Gleich = True
                Select Case True
                    Case Gleich = GW_1.Checked
                        Gewindeartnr = 1
                    Case Gleich = GW_2.Checked
                        Gewindeartnr = 2
                End Select

                Dim j As Short
                ' Linear search over all records for the same norm and thread type. With the
                ' default Wahl string, ISO4028 with thread type 2 is found at index 5, because
                ' ISO4026 and ISO4027 each take two slots before it.
                For j = 0 To AkWahl.Daten.Length - 1
                    If AkName(0) = AkWahl.Daten(j).Normnamen Then
                        If Gewindeartnr = AkWahl.Daten(j).GewindeartNr Then
                            AkWahl.AKDatenSatz = j
                            Exit For
                        End If
                    End If
                Next

                ' The view is stored on the newly chosen record, so every norm and thread-type
                ' pair remembers its own last view.
                AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = AkName(1)
                WahlAselect()

                ' ListeEinlesen replaces the contents of L1, L2 and L3. With aktuall False, their
                ' change events cannot overwrite the record's stored indices before ListeEinlesen
                ' restores the selection from them.
                aktuall = False
                ListeEinlesen()
                aktuall = True
            End If
        End If

        ' This check runs even when aktuall is False, so programmatic node selections in
        ' BrowserAnzeigeArtSetzen and GW also update it. mH is enabled only while the active
        ' record is ISO2342, the only norm for which OK reads mH.
        If AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen = "ISO2342" Then
            mH.Enabled = True
        Else
            mH.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Copies the active record's thread type onto GW_1 or GW_2; a type other than 1 or 2 leaves
    ''' both radios unchanged. If this changes a radio while aktuall is True, the GW handlers run
    ''' GW, which looks up the record again and reloads the lists.
    ''' </summary>
    Private Sub WahlAselect()
        Dim BNode As ToolStripButton = Nothing

        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1
                GW_1.Checked = True

            Case 2
                GW_2.Checked = True

        End Select
    End Sub
    ''' <summary>
    ''' Each norm's root node has view number "0" and does not start a drawing. Any other view calls
    ''' OK directly.
    ''' </summary>
    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr
            Case "0"
                Exit Sub
            Case Else
                OK()
        End Select
    End Sub
    '############################################################################

    Private Sub mnuText_Click(sender As Object, e As EventArgs) Handles mnuText.Click
        ' Writes the mode first, because BrowserAnzeigeArtSetzen reads it back from the registry
        ' instead of taking a parameter. Mode 1 shows text only and mode 2 shows text with
        ' pictures.
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
        BrowserAnzeigeArtSetzen()
    End Sub
    Private Sub mnuTextUndBilder_Click(sender As Object, e As EventArgs) Handles mnuTextUndBilder.Click
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuErweitern_Click(sender As Object, e As EventArgs) Handles mnuErweitern.Click
        L.ExpandAll()
    End Sub
    Private Sub mnuReduzieren_Click(sender As Object, e As EventArgs) Handles mnuReduzieren.Click
        L.CollapseAll()
    End Sub
    ''' <summary>
    ''' Applies the stored display mode to the tree. Mode 1 removes the image list and uses row
    ''' height 20 with font size 8; mode 2 uses ImagelistFürListe with row height 32 and font size
    ''' 10. The tree is then rebuilt with aktuall False, and the node named by the active record's
    ''' norm and view is selected again. The node is expanded unless it is the norm root. The lookup
    ''' needs the stored view to name a node that BrowserAnzeige created.
    ''' </summary>
    Private Sub BrowserAnzeigeArtSetzen()
        Select Case Reg.Lesen(Key, "BrowserAnzeigeArt")
            Case 1
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
                mnuText.Checked = True
                mnuTextUndBilder.Checked = False
                L.ImageList = Nothing
                L.ItemHeight = 20
                L.Indent = 0
                ' The new Font keeps the name, style and unit of the current tree font and changes
                ' only the size.
                L.Font = New Font(L.Font.Name, 8, L.Font.Style, L.Font.Unit)

            Case 2
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
                mnuTextUndBilder.Checked = True
                mnuText.Checked = False
                L.ImageList = ImagelistFürListe
                L.ItemHeight = 32
                L.Indent = 0
                L.Font = New Font(L.Font.Name, 10, L.Font.Style, L.Font.Unit)
        End Select
        ' Held False through the rebuild and the node selection, so L_AfterSelect does not alter
        ' the record while the tree is refilled. Its closing ISO2342 check for mH still runs.
        aktuall = False
        BrowserAnzeige()
        L.Refresh()


        With AkWahl.Daten(AkWahl.AKDatenSatz)
            Dim ANode() As TreeNode
            ' Find searches the whole tree (second argument True) for the key Norm_View; ISO4026
            ' with view 1, for example, looks for "ISO4026_1".
            ANode = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            ' The check is on the tree's node count, so an empty tree, which BrowserAnzeige leaves
            ' for thread types other than 1 and 2, skips the selection.
            If L.Nodes.Count <> 0 Then
                If .AnsichsNr <> "0" Then
                    ANode(0).Expand()
                End If
                L.SelectedNode = ANode(0)
            End If
        End With

        aktuall = True

    End Sub
    '############################################################################
    Private Sub BrowserAnzeige()        'Baut neuen Browser auf
        '----------------------------------------------------------------------------
        L.Nodes.Clear()

        ' Clears the tree and refills it with one root per norm in a fixed order. Each root is
        ' keyed Norm_0 and holds four children keyed Norm_1 to Norm_4 with the view texts Sp.GS(4)
        ' to Sp.GS(7). L_AfterSelect splits these keys, and BrowserAnzeigeArtSetzen and GW search
        ' for them. Each block is guarded by thread type 1 or 2, so any other type leaves the tree
        ' empty.
        Dim ANode As TreeNode
        Dim Norm As String

        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Norm = "ISO4026"
                ' Arguments are key, text, image index and selected image index. The first four
                ' norms use images 0 to 3 for root and view 1 and add 4, 8 and 12 for views 2 to
                ' 4. The next four norms use 16 to 19 with the same steps, and ISO2342 uses 32 to
                ' 35.
                ANode = L.Nodes.Add(Norm & "_0", Norm & " (DIN 913)", 0, 0)
                ANode.Nodes.Add(Norm & "_1", Sp.GS(4), 0, 0)
                ANode.Nodes.Add(Norm & "_2", Sp.GS(5), 4, 4)
                ANode.Nodes.Add(Norm & "_3", Sp.GS(6), 8, 8)
                ANode.Nodes.Add(Norm & "_4", Sp.GS(7), 12, 12)

                ' In the Pneumatik program type, the last child (view 4) is shown grey and tagged
                ' "2D". OK draws nothing for a node with a Tag, so view 4 cannot be drawn in that
                ' program type.
                If Definitionen.Programm.ProgArtWahl = ProgArt.Pneumatik Then
                    ANode.Nodes(ANode.Nodes.Count - 1).ForeColor = Color.Gray
                    ANode.Nodes(ANode.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Norm = "ISO4027"
                ANode = L.Nodes.Add(Norm & "_0", Norm & " (DIN 914)", 1, 1)
                ANode.Nodes.Add(Norm & "_1", Sp.GS(4), 1, 1)
                ANode.Nodes.Add(Norm & "_2", Sp.GS(5), 5, 5)
                ANode.Nodes.Add(Norm & "_3", Sp.GS(6), 9, 9)
                ANode.Nodes.Add(Norm & "_4", Sp.GS(7), 13, 13)

                If Definitionen.Programm.ProgArtWahl = ProgArt.Pneumatik Then
                    ANode.Nodes(ANode.Nodes.Count - 1).ForeColor = Color.Gray
                    ANode.Nodes(ANode.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Norm = "ISO4028"
                ANode = L.Nodes.Add(Norm & "_0", Norm & " (DIN 915)", 2, 2)
                ANode.Nodes.Add(Norm & "_1", Sp.GS(4), 2, 2)
                ANode.Nodes.Add(Norm & "_2", Sp.GS(5), 6, 6)
                ANode.Nodes.Add(Norm & "_3", Sp.GS(6), 10, 10)
                ANode.Nodes.Add(Norm & "_4", Sp.GS(7), 14, 14)

                If Definitionen.Programm.ProgArtWahl = ProgArt.Pneumatik Then
                    ANode.Nodes(ANode.Nodes.Count - 1).ForeColor = Color.Gray
                    ANode.Nodes(ANode.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Norm = "ISO4029"
                ANode = L.Nodes.Add(Norm & "_0", Norm & " (DIN 916)", 3, 3)
                ANode.Nodes.Add(Norm & "_1", Sp.GS(4), 3, 3)
                ANode.Nodes.Add(Norm & "_2", Sp.GS(5), 7, 7)
                ANode.Nodes.Add(Norm & "_3", Sp.GS(6), 11, 11)
                ANode.Nodes.Add(Norm & "_4", Sp.GS(7), 15, 15)

                If Definitionen.Programm.ProgArtWahl = ProgArt.Pneumatik Then
                    ANode.Nodes(ANode.Nodes.Count - 1).ForeColor = Color.Gray
                    ANode.Nodes(ANode.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Norm = "ISO4766"
                ANode = L.Nodes.Add(Norm & "_0", Norm & " (DIN 551)", 16, 16)
                ANode.Nodes.Add(Norm & "_1", Sp.GS(4), 16, 16)
                ANode.Nodes.Add(Norm & "_2", Sp.GS(5), 20, 20)
                ANode.Nodes.Add(Norm & "_3", Sp.GS(6), 24, 24)
                ANode.Nodes.Add(Norm & "_4", Sp.GS(7), 28, 28)

                If Definitionen.Programm.ProgArtWahl = ProgArt.Pneumatik Then
                    ANode.Nodes(ANode.Nodes.Count - 1).ForeColor = Color.Gray
                    ANode.Nodes(ANode.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Norm = "ISO7434"
                ANode = L.Nodes.Add(Norm & "_0", Norm & " (DIN 553)", 17, 17)
                ANode.Nodes.Add(Norm & "_1", Sp.GS(4), 17, 17)
                ANode.Nodes.Add(Norm & "_2", Sp.GS(5), 21, 21)
                ANode.Nodes.Add(Norm & "_3", Sp.GS(6), 25, 25)
                ANode.Nodes.Add(Norm & "_4", Sp.GS(7), 29, 29)

                If Definitionen.Programm.ProgArtWahl = ProgArt.Pneumatik Then
                    ANode.Nodes(ANode.Nodes.Count - 1).ForeColor = Color.Gray
                    ANode.Nodes(ANode.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Norm = "ISO7435"
                ANode = L.Nodes.Add(Norm & "_0", Norm & " (DIN 417)", 18, 18)
                ANode.Nodes.Add(Norm & "_1", Sp.GS(4), 18, 18)
                ANode.Nodes.Add(Norm & "_2", Sp.GS(5), 22, 22)
                ANode.Nodes.Add(Norm & "_3", Sp.GS(6), 26, 26)
                ANode.Nodes.Add(Norm & "_4", Sp.GS(7), 30, 30)

                If Definitionen.Programm.ProgArtWahl = ProgArt.Pneumatik Then
                    ANode.Nodes(ANode.Nodes.Count - 1).ForeColor = Color.Gray
                    ANode.Nodes(ANode.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Norm = "ISO7436"
                ANode = L.Nodes.Add(Norm & "_0", Norm & " (DIN 438)", 19, 19)
                ANode.Nodes.Add(Norm & "_1", Sp.GS(4), 19, 19)
                ANode.Nodes.Add(Norm & "_2", Sp.GS(5), 23, 23)
                ANode.Nodes.Add(Norm & "_3", Sp.GS(6), 27, 27)
                ANode.Nodes.Add(Norm & "_4", Sp.GS(7), 31, 31)

                If Definitionen.Programm.ProgArtWahl = ProgArt.Pneumatik Then
                    ANode.Nodes(ANode.Nodes.Count - 1).ForeColor = Color.Gray
                    ANode.Nodes(ANode.Nodes.Count - 1).Tag = "2D"
                End If
        End Select

        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Norm = "ISO2342"
                ANode = L.Nodes.Add(Norm & "_0", Norm & " (DIN 427)", 32, 32)
                ANode.Nodes.Add(Norm & "_1", Sp.GS(4), 32, 32)
                ANode.Nodes.Add(Norm & "_2", Sp.GS(5), 33, 33)
                ANode.Nodes.Add(Norm & "_3", Sp.GS(6), 34, 34)
                ANode.Nodes.Add(Norm & "_4", Sp.GS(7), 35, 35)

                If Definitionen.Programm.ProgArtWahl = ProgArt.Pneumatik Then
                    ANode.Nodes(ANode.Nodes.Count - 1).ForeColor = Color.Gray
                    ANode.Nodes(ANode.Nodes.Count - 1).Tag = "2D"
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Checking one radio also clears the other, which raises CheckedChanged on both. Only the
    ''' radio that became checked calls GW, with its own thread type number.
    ''' </summary>
    Private Sub GW_1_CheckedChanged(sender As Object, e As EventArgs) Handles GW_1.CheckedChanged
        If aktuall = True And GW_1.Checked = True Then
            GW(1)
        End If
    End Sub
    Private Sub GW_2_CheckedChanged(sender As Object, e As EventArgs) Handles GW_2.CheckedChanged
        If aktuall = True And GW_2.Checked = True Then
            GW(2)
        End If
    End Sub
    ''' <summary>
    ''' Switches to the record with the same norm and the given thread type, keeping AKDatenSatz if
    ''' no such record exists. The tree selection is set to that record's own stored view while
    ''' aktuall is True. If the node changes, this raises L_AfterSelect, which for the same norm
    ''' only stores the view and calls WahlAselect. Finally the lists are rebuilt. With the default
    ''' Wahl string, for example, ISO4026 type 1 (row 7, length 7) moves to index 1 with row 0 and
    ''' length index 5.
    ''' </summary>
    Private Sub GW(ByVal WahlNr As Short)
        Dim i As Short
        Dim Norm As String = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
        For i = 0 To AkWahl.Daten.Length - 1
            If Norm = AkWahl.Daten(i).Normnamen Then
                If WahlNr = AkWahl.Daten(i).GewindeartNr Then
                    AkWahl.AKDatenSatz = i
                    Exit For
                End If
            End If
        Next

        With AkWahl.Daten(AkWahl.AKDatenSatz)
            Dim ANode() As TreeNode
            ANode = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count <> 0 Then
                If .AnsichsNr <> "0" Then
                    ANode(0).Expand()
                End If
                L.SelectedNode = ANode(0)
            End If
        End With

        ' The lists are rebuilt after the node selection, using the new record's row and length
        ' indices. With aktuall False, the rebuild cannot write those indices back.
        aktuall = False
        ListeEinlesen()
        aktuall = True

    End Sub
    '############################################################################
    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        ' Selecting a size in L1 selects the grid row with the same index and scrolls to it. This
        ' relies on ListeEinlesen adding L1 items and grid rows in step. The row selection raises
        ' L2_SelectionChanged, which stores the index in the record. Any exception in this handler
        ' is caught and ignored.
        Try
            If aktuall = True Then
                L2.Rows(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        If aktuall = True AndAlso L2.SelectedRows.Count > 0 Then ' ein Klick leert die Auswahl, bevor er die neue Zeile wählt
            ' The selected grid row becomes the record's Indexdatenliste, which OK later uses to
            ' pick the row to draw. aktuall is dropped while L1.Text is set, so
            ' L1_SelectedIndexChanged does not select the grid row again and call back into this
            ' handler.
            aktuall = False
            AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste = L2.SelectedRows(0).Index
            L1.Text = L1.Items(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste)
            aktuall = True
        End If
    End Sub
    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        ' Same rule as the tree double click: nothing happens while a norm root (view 0) is
        ' selected.
        If AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr > 0 Then
            OK()
        End If
    End Sub
    Private Sub L3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L3.SelectedIndexChanged
        If aktuall = True Then
            ' Stores the chosen length index for the next rebuild and for saving. OK reads the
            ' length from L3.Text, not from this index.
            AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste = L3.SelectedIndex
        End If
    End Sub

    '############################################################################
    Private Sub ListeEinlesen()
        ' Fills the size list L1, the dimension grid L2 and the length list L3 for the active
        ' record. Each norm case sets the grid columns through TabKopf, a table string with rows
        ' separated by "♪" and fields by "|", the info picture and the nominal lengths. Only sizes
        ' that also appear in the thread list for the record's thread type become rows, so L1 and
        ' L2 hold the same sizes in the same order. Callers hold aktuall False while it runs.
        Dim StringList As String = ""
        Dim Gruppe As String = ""
        Dim Lagen As String = ""

        Dim Listenmass As Definitionen.LiGe
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
            Case "ISO4026"
                '---------------------------------------------------------------
                Gruppe = "M"
                ' Column layout used by every norm. Name, d, d1 and P come from the thread list,
                ' the table fields fill lmin onward from column 4, and Fw is filled from the
                ' thread list by name. OK reads these columns by position (4 lmin, 5 lmax, 6 d2, 7
                ' s or n, 8 t, 9 z1, 10 z2, 11 r or b), so their order here must not change.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "Fw", "", "", "")
                ' Each row starts with the thread designation, padded for alignment and trimmed
                ' before matching. The first row gives lmin 2.5, lmax 6, d2 0.7, s 0.7, t 1.4, z1
                ' 0.10 and z2 0.35 in grid columns 4 to 10.
                StringList = "   1,4| 2.5| 6| 0.7| 0.7| 1.4|0.10|0.35♪" &
                             "   1,6| 2.5| 6| 0.7| 0.7| 1.5|0.10|0.45♪" &
                             "     2| 3.0|10| 1.0| 0.9| 1.6|0.15|0.50♪" &
                             "   2,5| 4.0|10| 1.5| 1.3| 2.0|0.20|0.50♪" &
                             "     3| 3.0|20| 2.0| 1.5| 2.0|0.25|0.50♪" &
                             "3x0,35| 3.0|20| 2.0| 1.5| 2.0|0.25|0.50♪" &
                             "     4| 4.0|20| 2.5| 2.0| 2.5|0.35|0.75♪" &
                             " 4x0,5| 4.0|20| 2.5| 2.0| 2.5|0.35|0.75♪" &
                             "     5| 6.0|25| 3.5| 2.5| 3.0|0.40|0.75♪" &
                             " 5x0,5| 6.0|25| 3.5| 2.5| 3.0|0.40|0.75♪" &
                             "     6| 8.0|35| 4.0| 3.0| 3.5|0.50|1.00♪" &
                             "     8| 8.0|40| 5.5| 4.0| 5.0|0.60|1.25♪" &
                             "    10|10.0|40| 7.0| 5.0| 6.0|0.80|1.50♪" &
                             "    12|14.0|40| 8.5| 6.0| 8.0|1.00|1.75♪" &
                             "    14|14.0|40|10.0| 6.0| 8.0|1.00|2.00♪" &
                             "    16|18.0|40|12.0| 8.0|10.0|1.10|2.00♪" &
                             "    18|20.0|40|13.0|10.0|12.0|1.20|2.50♪" &
                             "    20|20.0|50|15.0|10.0|12.0|1.20|2.50♪" &
                             "    22|25.0|50|17.0|12.0|15.0|1.50|2.50♪" &
                             "    24|25.0|60|18.0|12.0|15.0|1.50|3.00"
                ' The picture file name follows the norm number. Lagen lists the nominal lengths
                ' offered in L3 for this norm, and OK checks the chosen length against the row's
                ' lmin and lmax.
                Fu.BildAnzeigen("Gewindestift4026.WMF", InfoBild)
                Lagen = "2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            Case "ISO4027"
                '---------------------------------------------------------------
                Gruppe = "M"
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "Fw", "", "", "")
                StringList = "   1,4| 2.5| 6|0.04| 0.7| 1.4|0.10|0.70♪" &
                             "   1,6| 2.5| 6|0.04| 0.7| 1.5|0.10|0.80♪" &
                             "     2| 3.0|10|0.04| 0.9| 1.6|0.15|1.00♪" &
                             "   2,5| 4.0|10|0.04| 1.3| 2.0|0.20|1.25♪" &
                             "     3| 3.0|20|0.04| 1.5| 2.0|0.25|1.50♪" &
                             "3x0,35| 3.0|20|0.04| 1.5| 2.0|0.25|1.50♪" &
                             "     4| 4.0|20|0.04| 2.0| 2.5|0.35|2.00♪" &
                             " 4x0,5| 4.0|20|0.04| 2.0| 2.5|0.35|2.00♪" &
                             "     5| 6.0|25|0.04| 2.5| 3.0|0.40|2.50♪" &
                             " 5x0,5| 6.0|25|0.04| 2.5| 3.0|0.40|2.50♪" &
                             "     6| 8.0|35|1.00| 3.0| 3.5|0.50|2.50♪" &
                             "     8| 8.0|40|2.00| 4.0| 5.0|0.60|3.00♪" &
                             "    10|10.0|40|2.00| 5.0| 6.0|0.80|4.00♪" &
                             "    12|14.0|40|2.00| 6.0| 8.0|1.00|5.00♪" &
                             "    14|14.0|40|4.00| 6.0| 8.0|1.00|5.00♪" &
                             "    16|18.0|40|4.00| 8.0|10.0|1.10|6.00♪" &
                             "    18|20.0|40|5.00|10.0|12.0|1.20|6.50♪" &
                             "    20|20.0|50|6.00|10.0|12.0|1.20|7.00♪" &
                             "    22|25.0|50|6.00|12.0|15.0|1.50|8.00♪" &
                             "    24|25.0|60|8.00|12.0|15.0|1.50|8.00"
                Fu.BildAnzeigen("Gewindestift4027.WMF", InfoBild)
                Lagen = "2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            Case "ISO4028"
                '---------------------------------------------------------------
                Gruppe = "M"
                ' This norm has an extra r column before Fw, so the ninth field of each row lands
                ' in column 11. OK reads that column into DBT for ISO4028.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "r", "Fw", "", "")
                StringList = "   1,4| 3| 6| 0.7| 0.7| 1.4|0.10| 1.00|0.1♪" &
                             "   1,6| 3| 6| 0.7| 0.7| 1.5|0.10| 1.00|0.1♪" &
                             "     2| 4|10| 1.0| 0.9| 1.6|0.15| 1.50|0.1♪" &
                             "   2,5| 4|10| 1.2| 1.3| 2.0|0.20| 2.00|0.2♪" &
                             "     3| 5|20| 2.0| 1.5| 2.0|0.25| 2.50|0.3♪" &
                             "3x0,35| 5|20| 2.0| 1.5| 2.0|0.25| 2.50|0.3♪" &
                             "     4| 6|20| 2.5| 2.0| 2.5|0.35| 3.00|0.3♪" &
                             " 4x0,5| 6|20| 2.5| 2.0| 2.5|0.35| 3.00|0.3♪" &
                             "     5| 8|25| 3.5| 2.5| 3.0|0.40| 3.00|0.3♪" &
                             " 5x0,5| 8|25| 3.5| 2.5| 3.0|0.40| 3.00|0.3♪" &
                             "     6| 8|35| 4.0| 3.0| 3.5|0.50| 3.50|0.4♪" &
                             "     8|10|40| 5.5| 4.0| 5.0|0.60| 5.00|0.4♪" &
                             "    10|12|40| 7.0| 5.0| 6.0|0.80| 5.50|0.5♪" &
                             "    12|16|40| 8.5| 6.0| 8.0|1.00| 7.00|0.6♪" &
                             "    14|16|40|10.0| 6.0| 8.0|1.00| 7.00|0.8♪" &
                             "    16|20|40|12.0| 8.0|10.0|1.10| 9.00|0.8♪" &
                             "    18|25|40|13.0|10.0|12.0|1.20| 9.00|0.8♪" &
                             "    20|25|50|15.0|10.0|12.0|1.20| 9.00|1.0♪" &
                             "    22|30|50|17.0|12.0|15.0|1.50|11.00|1.0♪" &
                             "    24|30|60|18.0|12.0|15.0|1.50|11.00|1.0"
                Fu.BildAnzeigen("Gewindestift4028.WMF", InfoBild)
                Lagen = "2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            Case "ISO4029"
                '---------------------------------------------------------------
                Gruppe = "M"
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "Fw", "", "", "")
                StringList = "   1,4| 2.5| 6.0| 0.7| 0.7| 1.4|0.10|0.35♪" &
                             "   1,6| 2.5| 6.0| 0.8| 0.7| 1.5|0.10|0.40♪" &
                             "     2| 3.0|10.0| 1.0| 0.9| 1.6|0.15|0.50♪" &
                             "   2,5| 4.0|10.0| 1.2| 1.3| 2.0|0.20|0.65♪" &
                             "     3| 3.0|20.0| 1.4| 1.5| 2.0|0.25|0.80♪" &
                             "3x0,35| 3.0|20.0| 1.4| 1.5| 2.0|0.25|0.80♪" &
                             "     4| 4.0|20.0| 2.0| 2.0| 2.5|0.35|1.00♪" &
                             " 4x0,5| 4.0|20.0| 2.0| 2.0| 2.5|0.35|1.00♪" &
                             "     5| 6.0|25.0| 2.5| 2.5| 3.0|0.40|1.20♪" &
                             " 5x0,5| 6.0|25.0| 2.5| 2.5| 3.0|0.40|1.20♪" &
                             "     6| 8.0|35.0| 3.0| 3.0| 3.5|0.50|1.50♪" &
                             "     8| 8.0|40.0| 5.0| 4.0| 5.0|0.60|1.50♪" &
                             "    10|10.0|40.0| 6.0| 5.0| 6.0|0.80|2.00♪" &
                             "    12|14.0|40.0| 8.0| 6.0| 8.0|1.00|2.00♪" &
                             "    14|14.0|40.0| 8.0| 6.0| 8.0|1.00|3.00♪" &
                             "    16|18.0|40.0|10.0| 8.0|10.0|1.10|3.00♪" &
                             "    18|20.0|40.0|12.0|10.0|12.0|1.20|3.00♪" &
                             "    20|20.0|50.0|14.0|10.0|12.0|1.20|3.00♪" &
                             "    22|25.0|50.0|16.0|12.0|15.0|1.50|3.00♪" &
                             "    24|25.0|60.0|16.0|12.0|15.0|1.50|4.00"
                Fu.BildAnzeigen("Gewindestift4029.WMF", InfoBild)
                Lagen = "2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40|45|50|55|60"
            Case "ISO4766"
                '---------------------------------------------------------------
                Gruppe = "M"
                ' From this norm on, the seventh header is n instead of s. OK still reads column 7
                ' into S, whichever header it has.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "n", "t", "z1", "z2", "Fw", "", "", "")
                StringList = "     2|3| 6|1.0|0.25| 1.2|0.15|0.15♪" &
                             "   2,5|3| 8|1.5| 0.4| 1.3|0.20|0.20♪" &
                             "     3|3| 8|2.0| 0.4| 1.5|0.25|0.25♪" &
                             "3x0,35|3|10|2.0| 0.4| 1.8|0.25|0.25♪" &
                             "     4|4|10|2.5| 0.6| 1.8|0.35|0.35♪" &
                             " 4x0,5|4|12|2.5| 0.6| 2.1|0.35|0.35♪" &
                             "     5|4|12|3.5| 0.8| 2.1|0.40|0.40♪" &
                             " 5x0,5|4|16|3.5| 0.8| 2.3|0.40|0.40♪" &
                             "     6|5|20|4.0| 1.0| 2.9|0.50|0.50♪" &
                             "     8|6|25|5.5| 1.2| 3.6|0.60|0.60♪" &
                             "    10|8|30|7.0| 1.6| 4.2|0.80|0.80"
                Fu.BildAnzeigen("Gewindestift4766.WMF", InfoBild)
                Lagen = "3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30"
            Case "ISO7434"
                '---------------------------------------------------------------
                Gruppe = "M"
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "n", "t", "z1", "z2", "Fw", "", "", "")
                StringList = "     2| 3| 8|0.04|0.25| 1.2|0.15|1.00♪" &
                             "   2,5| 3| 8|0.04| 0.4| 1.3|0.20|1.25♪" &
                             "     3| 4|12|0.04| 0.4| 1.5|0.25|1.50♪" &
                             "3x0,35| 4|12|0.04| 0.4| 1.8|0.25|1.50♪" &
                             "     4| 6|16|0.04| 0.6| 1.8|0.35|2.05♪" &
                             " 4x0,5| 6|16|0.04| 0.6| 2.1|0.35|2.05♪" &
                             "     5| 8|20|0.04| 0.8| 2.1|0.40|2.35♪" &
                             " 5x0,5| 8|20|0.04| 0.8| 2.3|0.40|2.35♪" &
                             "     6| 8|20| 1.0| 1.0| 2.9|0.50|2.90♪" &
                             "     8|10|25| 2.5| 1.2| 3.6|0.60|3.60♪" &
                             "    10|12|35| 2.0| 1.6| 4.2|0.80|4.25"
                Fu.BildAnzeigen("Gewindestift7434.WMF", InfoBild)
                Lagen = "2.0|2.5|3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35"
            Case "ISO7435"
                '---------------------------------------------------------------
                Gruppe = "M"
                ' Like ISO4028, this norm has r in column 11, which OK reads into DBT.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "n", "t", "z1", "z2", "r", "Fw", "", "")
                StringList = "     3| 3|10| 2.0| 0.4| 1.5|0.25| 2.50|0.3♪" &
                             "3x0,35| 3|10| 2.0| 0.4| 1.5|0.25| 2.50|0.3♪" &
                             "     4| 4|12| 2.5| 0.6| 2.0|0.35| 3.00|0.3♪" &
                             " 4x0,5| 4|12| 2.5| 0.6| 2.0|0.35| 3.00|0.3♪" &
                             "     5| 5|16| 3.5| 0.8| 2.3|0.40| 3.00|0.3♪" &
                             " 5x0,5| 5|16| 3.5| 0.8| 2.3|0.40| 3.00|0.3♪" &
                             "     6| 6|20| 4.0| 1.0| 2.9|0.50| 3.50|0.4♪" &
                             "     8| 8|20| 5.5| 1.2| 3.6|0.60| 5.00|0.4"
                Fu.BildAnzeigen("Gewindestift7435.WMF", InfoBild)
                Lagen = "3|3.5|4|5|6|8|10|12|14|16|18|20"
            Case "ISO7436"
                '---------------------------------------------------------------
                Gruppe = "M"
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "s", "t", "z1", "z2", "Fw", "", "", "")
                StringList = "     3| 3.0|20.0|1.4|0.4|0.8|0.25|0.80♪" &
                             "3x0,35| 3.0|20.0|1.4|0.4|0.8|0.25|0.80♪" &
                             "     4| 4.0|20.0|2.0|0.6|1.1|0.35|1.00♪" &
                             " 4x0,5| 4.0|20.0|2.0|0.6|1.1|0.35|1.00♪" &
                             "     5| 6.0|25.0|2.5|0.8|1.3|0.40|1.20♪" &
                             " 5x0,5| 6.0|25.0|2.5|0.8|1.3|0.40|1.20♪" &
                             "     6| 8.0|35.0|3.0|1.0|1.6|0.50|1.50♪" &
                             "     8| 8.0|40.0|5.0|1.2|2.0|0.60|1.50"
                Fu.BildAnzeigen("Gewindestift7436.WMF", InfoBild)
                Lagen = "3|3.5|4|5|6|8|10|12|14|16|18|20|22|25|28|30|35|40"
            Case "ISO2342"
                '---------------------------------------------------------------
                Gruppe = "M"
                ' Column 11 is b here. OK reads it into DBT and uses it for the height of the
                ' thread end lines in view 1 and for the cylinder and circle positions in view 4.
                TabKopf(Sp.GS(1), "d", "d1", "P", "lmin", "lmax", "d2", "n", "t", "z1", "z2", "b", "Fw", "", "")
                StringList = "     3| 6|10|2.3|0.4|1.5|0.25|0.25|3.6♪" &
                             "3x0,35| 6|10|2.3|0.4|1.5|0.25|0.25|3.6♪" &
                             "     4| 8|12|3.1|0.6|2.0|0.35|0.35|4.8♪" &
                             " 4x0,5| 8|12|3.1|0.6|2.0|0.35|0.35|4.8♪" &
                             "     5|10|16|3.1|0.8|2.3|0.40|0.40|6.0♪" &
                             " 5x0,5|10|16|4.1|0.8|2.3|0.40|0.40|6.0♪" &
                             "     6|12|20|4.7|1.0|2.9|0.50|0.50|7.2♪" &
                             "     8|16|25|6.4|1.2|3.6|0.60|0.60|9.6"
                Fu.BildAnzeigen("Gewindestift2342.WMF", InfoBild)
                Lagen = "6|8|10|12|14|16|18|20|25"
            ' An unknown norm name only shows a message. StringList stays empty, so no table row
            ' matches the thread list below.
            Case Else
                MsgBox("nix gewählt")
        End Select

        ' Thread data for the record's thread type. Its LG entries supply nd, MutterAußen,
        ' BolzenAußen, P and Flankenwinkel for the matching table rows.
        Listenmass = Listen.GewindeListen(AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr)

        ' Every norm change reloads all three lists from scratch. All callers hold aktuall False,
        ' so the clearing and the later selection do not write indices back into the record.
        L1.Items.Clear()
        L2.Rows.Clear()
        L3.Items.Clear()

        '################################
        'Liste einlesen
        Dim Text1 As Array = StringList.Split("♪")
        Dim x As Short
        Dim Text2 As Array
        Dim n As Short
        ' The outer loop runs over the table rows and the inner loop over the thread list. The
        ' first thread entry whose nd equals the trimmed designation produces one grid row and one
        ' L1 item, and Exit For ends the search. A designation missing from the thread list
        ' produces no row, so row indices count only matched sizes; "3x0,35", for example, becomes
        ' "M 3x0,35" only if the thread list has that nd.
        For x = 0 To Text1.Length - 1
            Text2 = Text1(x).Split("|")
            For n = 0 To Listenmass.Anzahl - 1
                Dim Normname As String = Text2(0).ToString.Trim
                If Normname = Listenmass.LG(n).nd Then
                    L1.Items.Add(Gruppe & " " & Normname)
                    ' Rows.Add with no values returns the new row index, which is then used for
                    ' every cell of this row.
                    Dim zähler As Short = L2.Rows.Add
                    L2.Rows(zähler).Cells(0).Value = Gruppe & " " & Normname
                    L2.Rows(zähler).Cells(1).Value = Listenmass.LG(n).MutterAußen
                    L2.Rows(zähler).Cells(2).Value = Listenmass.LG(n).BolzenAußen
                    L2.Rows(zähler).Cells(3).Value = Listenmass.LG(n).P
                    Dim i As Short
                    ' Field i goes to cell i + 3, so the table fields start at column 4, after
                    ' name, d, d1 and P.
                    For i = 1 To Text2.Length - 1
                        L2.Rows(zähler).Cells(i + 3).Value = Text2(i)
                    Next
                    ' Written by column name rather than by index, because Fw sits in column 11 or
                    ' 12 depending on whether the norm has an r or b column.
                    L2.Rows(zähler).Cells("Fw").Value = Listenmass.LG(n).Flankenwinkel
                    Exit For
                End If
            Next
        Next x
        ' Restores the saved row. The stored index must be below the number of matched rows, or
        ' the L1 and grid indexers throw.
        Dim AkNodeitem As Short = AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste
        L1.Text = L1.Items(AkNodeitem).ToString

        L2.Rows(AkNodeitem).Selected = True
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then
            L2.FirstDisplayedScrollingRowIndex = AkNodeitem
        End If

        ' Text1 is reused for the length strings, which are split on "|" only.
        Text1 = Lagen.Split("|")
        '################################
        'Liste1 einlesen
        For x = 0 To Text1.Length - 1
            L3.Items.Add(Text1(x).ToString)
        Next

        ' Restores the saved length index in the same way. With the default ISO4026 type 1 record,
        ' index 7 selects "10".
        AkNodeitem = AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste
        L3.Text = L3.Items(AkNodeitem)

    End Sub
    ''' <summary>
    ''' Rebuilds the grid columns from up to fifteen header texts, using each text as both column
    ''' name and header; Cells("Fw") and OK's positional reads depend on this. An empty string skips
    ''' its column. The .Item index used for the sort mode assumes all earlier arguments were
    ''' non-empty, which holds because callers leave only trailing arguments empty. Non-sortable
    ''' columns keep the row order equal to L1's order and the stored row index. aktuall is saved
    ''' and restored, so the caller's state is kept.
    ''' </summary>
    Private Sub TabKopf(ByVal W1 As String, ByVal W2 As String, ByVal W3 As String, ByVal W4 As String, ByVal W5 As String, ByVal W6 As String, ByVal W7 As String, ByVal W8 As String, ByVal W9 As String, ByVal W10 As String, ByVal W11 As String, ByVal W12 As String, ByVal W13 As String, ByVal W14 As String, ByVal W15 As String)
        Dim aktuall_ As Boolean = aktuall
        aktuall = False

        With L2.Columns
            ' Clearing the columns also removes every row of the grid, so this step runs with
            ' aktuall False.
            .Clear()
            If W1 <> "" Then
                .Add(W1, W1)
                .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W2 <> "" Then
                .Add(W2, W2)
                .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W3 <> "" Then
                .Add(W3, W3)
                .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W4 <> "" Then
                .Add(W4, W4)
                .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W5 <> "" Then
                .Add(W5, W5)
                .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W6 <> "" Then
                .Add(W6, W6)
                .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W7 <> "" Then
                .Add(W7, W7)
                .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W8 <> "" Then
                .Add(W8, W8)
                .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W9 <> "" Then
                .Add(W9, W9)
                .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W10 <> "" Then
                .Add(W10, W10)
                .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W11 <> "" Then
                .Add(W11, W11)
                .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W12 <> "" Then
                .Add(W12, W12)
                .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W13 <> "" Then
                .Add(W13, W13)
                .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W14 <> "" Then
                .Add(W14, W14)
                .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W15 <> "" Then
                .Add(W14, W14)
                .Item(14).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
        End With

        aktuall = aktuall_

    End Sub
    '############################################################################
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Stores the check state and lays out the window again, but only after loading.
        ' mnuTsFix_Click does the same without the aktuall check.
        If aktuall = True Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is held False around minimizing, so Resize and Move do not store the minimized
        ' window's size and position.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        ' Runs the same drawing path as a double click, but without the view 0 check. OK itself
        ' draws nothing while a root node is selected.
        OK()
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim Helpfile As String
        Helpfile = "gewindestifte.html"
        Fu.HilfeDateiStart(Helpfile)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        ' Closing goes through Form_Closing, which saves the selection and calls StarteBefehl.
        Me.Close()
    End Sub
    '############################################################################

    Private Sub WahlvonRegLes()
        ' Stored format: the active record index, then one record per norm and thread type,
        ' separated by "♪". Each record has the form Norm|thread type|view|row index|length index.
        ' The default has active index 0 and eighteen records, nine norms times thread types 1 and
        ' 2.
        Reg.Vorgabe(Key,
                "Wahl",
                "0♪ISO4026|1|1|7|7♪ISO4026|2|1|0|5♪ISO4027|1|1|7|7♪ISO4027|2|1|0|5♪ISO4028|1|1|7|7♪ISO4028|2|1|0|5♪ISO4029|1|1|7|7♪ISO4029|2|1|0|5♪ISO4766|1|1|0|0♪ISO4766|2|1|0|0♪ISO7434|1|1|0|0♪ISO7434|2|1|0|0♪ISO7435|1|1|0|0♪ISO7435|2|1|0|0♪ISO7436|1|1|0|0♪ISO7436|2|1|0|0♪ISO2342|1|1|0|0♪ISO2342|2|1|0|0"
            )
        ' Splitting the default string gives nineteen parts. LV1(0) = "0" becomes AKDatenSatz, and
        ' Daten is sized to the eighteen remaining parts (upper bound 17). Each part must split
        ' into five fields, which are assigned with implicit conversion under Option Strict Off.
        Dim LV1 As Array = Reg.Lesen(Key, "Wahl").ToString.Split("♪")
        AkWahl.AKDatenSatz = LV1(0)
        ReDim AkWahl.Daten(LV1.Length - 2)
        Dim LV2 As Array
        For i As Short = 1 To LV1.Length - 1
            LV2 = LV1(i).ToString.Split("|")
            AkWahl.Daten(i - 1).Normnamen = LV2(0)
            AkWahl.Daten(i - 1).GewindeartNr = LV2(1)
            AkWahl.Daten(i - 1).AnsichsNr = LV2(2)
            AkWahl.Daten(i - 1).Indexdatenliste = LV2(3)
            AkWahl.Daten(i - 1).Indexlägenliste = LV2(4)
        Next
    End Sub
    ''' <summary>
    ''' Writes the inverse of WahlvonRegLes: the active index, then each record's five fields joined
    ''' by "|", with "♪" after every record. TrimEnd removes the trailing "♪", so reading the string
    ''' back yields exactly Daten.Length records. The record order is kept, so record indices stay
    ''' valid across sessions.
    ''' </summary>
    Private Sub WahlInRegSch()
        Const ZS2 As String = "♪"
        Const ZS3 As String = "|"
        Dim LL As String
        LL = AkWahl.AKDatenSatz.ToString & ZS2
        For i As Short = 0 To AkWahl.Daten.Length - 1
            LL = LL & AkWahl.Daten(i).Normnamen & ZS3
            LL = LL & AkWahl.Daten(i).GewindeartNr & ZS3
            LL = LL & AkWahl.Daten(i).AnsichsNr & ZS3
            LL = LL & AkWahl.Daten(i).Indexdatenliste & ZS3
            LL = LL & AkWahl.Daten(i).Indexlägenliste & ZS2
        Next
        Reg.Schreiben(Key, "Wahl", LL.TrimEnd(ZS2))
    End Sub

    ''' <summary>
    ''' Draws the selected screw. It proceeds only for a child node without a Tag, reads lmin and
    ''' lmax of the saved grid row and the length from L3, and offers to clamp an out-of-range
    ''' length. With the CAD started, it computes points relative to the origin Pkt in Bild, draws
    ''' the entities for the norm and view, and inserts everything created after the first
    ''' LetztesElement reading via InsertMR. The calls before drawing are matched by the calls at
    ''' the end, and the paper-space exit for view 4 repeats them.
    ''' </summary>
    Private Sub OK()
        Dim SchreibeLänge As Boolean
        '------------------------------------------------------------------
        Dim i As Short
        Dim unten, oben As Integer
        Dim Länge, Ls, Lmin, Lmax, D1, D, P, S, T, Fw, Z2, D2, Bk As Double
        'Länge = Schaftlänge                                            (mm)
        'Lmin = kleinste Nennlänge des Schraubenreihe                   (mm)
        'Lmax = größte Nennlänge der Schraubenreihe                     (mm)
        '----------------------------------------------------------------
        Dim PkR, DA, DB, DBT, DiL, DiT, DiL2, DiT2, DiTd, DiR As Double
        '----------------------------------------------------------------
        Dim Bild(40, 3) As Double
        ' Pkt is the single origin point, reset to zero below. Every coordinate in Bild is built
        ' from it, so all geometry is drawn relative to the origin.
        Dim Pkt(0, 2) As Double
        Dim Pkt0() As Double
        Dim SchraubeNr As String
        Dim BE1, BE2 As String
        Dim TM1, TM2 As Object

        Dim ObjID As Object = Nothing

        BE1 = ""

        ' Level 0 nodes are the norm roots, and a Tag is set only on view 4 nodes in the Pneumatik
        ' program type. In either case nothing is drawn.
        If L.SelectedNode.Level > 0 Then
            If L.SelectedNode.Tag Is Nothing Then
                ' The row index comes from the record, not from L2's current selection;
                ' L2_SelectionChanged keeps the two equal.
                Dim aktrow As DataGridViewRow = L2.Rows(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste)
                Lmin = Fu.StringInDouble(aktrow.Cells(4).Value)
                Lmax = Fu.StringInDouble(aktrow.Cells(5).Value)
                Länge = Fu.StringInDouble(L3.Text)

                ' An out-of-range length asks whether to use the limit instead. With ISO4026 M6
                ' (lmin 8, lmax 35), for example, a length of 5 offers 8 and a length of 40 offers
                ' 35. Answering No shows the form again and draws nothing. A length within range
                ' is used as it is.
                Select Case Länge
                    Case Is < Lmin
                        If MsgBox(Sp.Alle(21) & vbNewLine & vbNewLine _
                                    & vbTab & "L=" & Länge & vbTab & "Lmin=" & Lmin & vbNewLine & vbNewLine _
                                    & Sp.Alle(23), vbQuestion + vbYesNo + vbSystemModal + vbMsgBoxSetForeground, Sp.Fe(2) & Definitionen.Programm.Überschrift) = MsgBoxResult.Yes Then
                            SchreibeLänge = True
                            ' Länge is replaced by the limit and drawn with that value. BE2, built
                            ' later from Länge, then carries the limit too.
                            Länge = Lmin

                        Else
                            Me.Visible = True
                            SchreibeLänge = False
                        End If
                    Case Is > Lmax
                        If MsgBox(Sp.Alle(22) & vbNewLine & vbNewLine _
                                    & vbTab & "L=" & Länge & vbTab & "Lmax=" & Lmax & vbNewLine & vbNewLine _
                                    & Sp.Alle(24), vbQuestion + vbYesNo + vbSystemModal + vbMsgBoxSetForeground, Sp.Fe(2) & Definitionen.Programm.Überschrift) = MsgBoxResult.Yes Then
                            SchreibeLänge = True
                            Länge = Lmax
                        Else
                            Me.Visible = True
                            SchreibeLänge = False
                        End If
                    Case Else
                        SchreibeLänge = True
                End Select


                If SchreibeLänge = True Then
                    ' Nothing happens if the CAD cannot be started. The form stays as it is and no
                    ' restore calls are needed.
                    If CAD.Start(True, True) Then

                        CAD.ZurückAnfang()
                        Fu.FensterEinAus(Me, False)

                        ' T first holds a scale factor that is used only to scale the MlÜs
                        ' overhang into Ls. The grid's t column overwrites T a few steps later, so
                        ' Ls must be computed before that.
                        T = Fu.MassstabSkalierungAsDouble(2)

                        CAD.BksSichernWsetzen()
                        CAD.AltParameterSichern()

                        CAD.StatusAnzeige(Sp.GS(0) & "  -  " & Sp.Alle(38), False)

                        Pkt(0, 0) = 0
                        Pkt(0, 1) = 0
                        Pkt(0, 2) = 0
                        Bk = 0
                        Ls = Reg.Lesen("Einstellungen", "MlÜs") * T

                        ' Grid columns are read by position: 1 d, 2 d1, 3 P, 6 d2, 7 s or n, 8 t,
                        ' 9 z1 and 10 z2; columns 4 and 5 were read above. The variable Fw
                        ' receives column 9, while AkWahl.Flankenwinkel receives the column named
                        ' Fw, which only the 3D thread uses.
                        SchraubeNr = aktrow.Cells(0).Value
                        D = Fu.StringInDouble(aktrow.Cells(1).Value)
                        D1 = Fu.StringInDouble(aktrow.Cells(2).Value)
                        P = Fu.StringInDouble(aktrow.Cells(3).Value)
                        D2 = Fu.StringInDouble(aktrow.Cells(6).Value)
                        S = Fu.StringInDouble(aktrow.Cells(7).Value)
                        T = Fu.StringInDouble(aktrow.Cells(8).Value)
                        Fw = Fu.StringInDouble(aktrow.Cells(9).Value)
                        Z2 = Fu.StringInDouble(aktrow.Cells(10).Value)
                        AkWahl.Flankenwinkel = Fu.StringInDouble(aktrow.Cells("FW").Value)

                        ' Derived sizes, worked with the ISO4026 M6 row (d2 4.0, s 3.0, z1 0.50):
                        ' DB = 2.0, DiL2 = 3 × 0.5774 / 2 = 0.8661, DiTd = 3 × 1.1544 = 3.4632 and
                        ' DiT2 = 1.7316. DiT = 0.5 × 1.732050807 ≈ 0.866 and DiR = 2.0 /
                        ' 1.732050807 ≈ 1.155. DiL is π/2 and is passed as an angle.
                        PkR = D / 2
                        DB = D2 / 2
                        DA = D1 / 2
                        DiL = Math.PI / 2

                        DiL2 = S * 0.5774 / 2           '.5773503
                        DiTd = S * 1.1544
                        DiT2 = DiTd / 2

                        DiT = Fw * 1.732050807
                        DiR = DB / 1.732050807

                        ' Part label: "M 6" with length 20 becomes "M6x20". Together with BE1 it
                        ' is written to the labelled entities and passed to InsertMR.
                        BE2 = SchraubeNr.Replace(" ", "") & "x" & Länge.ToString

                        ' BE1 combines a fixed prefix with the six-digit norm number. DBT is read
                        ' from column 11 only for the three norms whose table has an r or b column
                        ' there; for all other norms it stays 0.
                        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
                            Case "ISO4026"
                                '------------------------------------------------------------------
                                BE1 = "OBVAZA|004026"
                            Case "ISO4027"
                                '------------------------------------------------------------------
                                BE1 = "OBVAZA|004027"
                            Case "ISO4028"
                                '------------------------------------------------------------------
                                BE1 = "OBVAZA|004028"
                                DBT = Fu.StringInDouble(aktrow.Cells(11).Value)
                            Case "ISO4029"
                                '------------------------------------------------------------------
                                BE1 = "OBVAZA|004029"
                            Case "ISO4766"
                                '------------------------------------------------------------------
                                BE1 = "OBVAZA|004766"
                            Case "ISO7434"
                                '------------------------------------------------------------------
                                BE1 = "OBVAZA|007434"
                            Case "ISO7435"
                                '------------------------------------------------------------------
                                BE1 = "OBVAZA|007435"
                                DBT = Fu.StringInDouble(aktrow.Cells(11).Value)
                            Case "ISO7436"
                                '------------------------------------------------------------------
                                BE1 = "OBVAZA|007436"
                            Case "ISO2342"
                                '------------------------------------------------------------------
                                BE1 = "OBVAZA|002342"
                                DBT = Fu.StringInDouble(aktrow.Cells(11).Value)

                        End Select
                        ' Index of the last entity before drawing. Together with oben, read after
                        ' the Select, it gives InsertMR the range of entities created by this
                        ' call.
                        unten = CAD.LetztesElement
                        ' The case key joins norm and view in the same way as the tree keys. View
                        ' 1 cases build a 2D outline downward along y with Bk 270, views 2 and 3
                        ' draw circles around the origin with Bk 0, and view 4 builds a solid. Bk
                        ' is passed to InsertMR.
                        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr
                            Case "ISO4026_1", "ISO4027_1", "ISO4029_1"
                                '======================================================
                                '------------------------------------------------------
                                Bk = 270
                                ' Outline points for view 1, with y running downward from the top.
                                ' Point 0 sits at y = Fw, the full-diameter points 4 and 9 at y =
                                ' 0, the bottom points 6 and 7 at Fw − Länge with half-width DB,
                                ' and points 5 and 8 at Z2 above the bottom. With Fw 0.5, Länge 20
                                ' and Z2 1.0, the top is at 0.5, the bottom at −19.5, and points 5
                                ' and 8 at −18.5. Points 3 and 10 lie DiT inside the full diameter
                                ' on the top line.
                                Bild(0, 0) = Pkt(0, 0)
                                Bild(0, 1) = Pkt(0, 1) + Fw
                                Bild(0, 2) = Pkt(0, 2)
                                Bild(1, 0) = Bild(0, 0)
                                Bild(1, 1) = Bild(0, 1) + Ls
                                Bild(1, 2) = Bild(0, 2)
                                Bild(2, 0) = Bild(0, 0)
                                Bild(2, 1) = Bild(0, 1) - Länge - Ls
                                Bild(2, 2) = Bild(0, 2)
                                Bild(4, 0) = Bild(0, 0) + PkR
                                Bild(4, 1) = Bild(0, 1) - Fw
                                Bild(4, 2) = Bild(0, 2)
                                Bild(3, 0) = Bild(4, 0) - DiT
                                Bild(3, 1) = Bild(0, 1)
                                Bild(3, 2) = Bild(0, 2)
                                Bild(6, 0) = Bild(0, 0) + DB
                                Bild(6, 1) = Bild(0, 1) - Länge
                                Bild(6, 2) = Bild(0, 2)
                                Bild(5, 0) = Bild(4, 0)
                                Bild(5, 1) = Bild(6, 1) + Z2
                                Bild(5, 2) = Bild(0, 2)
                                Bild(9, 0) = Bild(4, 0) - D
                                Bild(9, 1) = Bild(4, 1)
                                Bild(9, 2) = Bild(4, 2)
                                Bild(10, 0) = Bild(9, 0) + DiT
                                Bild(10, 1) = Bild(3, 1)
                                Bild(10, 2) = Bild(0, 2)
                                Bild(7, 0) = Bild(0, 0) - DB
                                Bild(7, 1) = Bild(6, 1)
                                Bild(7, 2) = Bild(0, 2)
                                Bild(8, 0) = Bild(9, 0)
                                Bild(8, 1) = Bild(5, 1)
                                Bild(8, 2) = Bild(0, 2)

                                Bild(20, 0) = Bild(0, 0) + DA    'Kreis 1
                                Bild(20, 1) = Bild(0, 1)
                                Bild(20, 2) = Bild(0, 2)

                                Bild(21, 0) = Bild(0, 0) - DA    'Kreis 2
                                Bild(21, 1) = Bild(0, 1)
                                Bild(21, 2) = Bild(0, 2)

                                'Schnitt 4 - 3 mit Kreis1
                                'Schnittpunkt ist Koordinate 22
                                Pkt0 = CAD.Inters(Bild, 4, 3, Nothing, 20, Nothing, DiL, 3)
                                Bild(22, 0) = Pkt0(0)
                                Bild(22, 1) = Pkt0(1)
                                Bild(22, 2) = Pkt0(2)

                                ' Points 26 to 29 form a three-segment polyline of width DiTd and
                                ' depth T below the top line, drawn with last argument False,
                                ' unlike the closed outline. Points 30 to 33 give two vertical
                                ' lines of the same depth at ±DiL2. These details are drawn only
                                ' when vZ is unchecked.
                                Bild(26, 0) = Bild(0, 0) - DiT2    'L2
                                Bild(26, 1) = Bild(3, 1)
                                Bild(26, 2) = Bild(0, 2)

                                Bild(27, 0) = Bild(26, 0)
                                Bild(27, 1) = Bild(26, 1) - T

                                Bild(27, 2) = Bild(0, 2)
                                Bild(28, 0) = Bild(0, 0) + DiT2
                                Bild(28, 1) = Bild(27, 1)
                                Bild(28, 2) = Bild(0, 2)

                                Bild(29, 0) = Bild(28, 0)
                                Bild(29, 1) = Bild(26, 1)
                                Bild(29, 2) = Bild(0, 2)

                                Bild(30, 0) = Bild(0, 0) - DiL2
                                Bild(30, 1) = Bild(26, 1)
                                Bild(30, 2) = Bild(0, 2)

                                Bild(31, 0) = Bild(30, 0)
                                Bild(31, 1) = Bild(27, 1)
                                Bild(31, 2) = Bild(0, 2)

                                Bild(32, 0) = Bild(0, 0) + DiL2
                                Bild(32, 1) = Bild(26, 1)
                                Bild(32, 2) = Bild(0, 2)
                                Bild(33, 0) = Bild(32, 0)
                                Bild(33, 1) = Bild(27, 1)
                                Bild(33, 2) = Bild(0, 2)

                                'Schnitt 6 - 5 mit Kreis1
                                'Schnittpunkt ist Koordinate 23
                                Pkt0 = CAD.Inters(Bild, 6, 5, Nothing, 20, Nothing, DiL, 3)
                                Bild(23, 0) = Pkt0(0)
                                Bild(23, 1) = Pkt0(1)
                                Bild(23, 2) = Pkt0(2)

                                'Schnitt 9 - 10 mit Kreis2
                                'Schnittpunkt ist Koordinate 24
                                Pkt0 = CAD.Inters(Bild, 9, 10, Nothing, 21, Nothing, DiL, 3)
                                Bild(24, 0) = Pkt0(0)
                                Bild(24, 1) = Pkt0(1)
                                Bild(24, 2) = Pkt0(2)

                                'Schnitt 8 - 7 mit Kreis2
                                'Schnittpunkt ist Koordinate 25
                                Pkt0 = CAD.Inters(Bild, 8, 7, Nothing, 21, Nothing, DiL, 3)
                                Bild(25, 0) = Pkt0(0)
                                Bild(25, 1) = Pkt0(1)
                                Bild(25, 2) = Pkt0(2)

                                ' Point 34 lies on the axis, DiR above the bottom; with DB 2.0
                                ' that is about 1.155. Only ISO4029_1 uses it here, drawing lines
                                ' to it from both bottom points 6 and 7.
                                Bild(34, 0) = Bild(0, 0)
                                Bild(34, 1) = Bild(6, 1) + DiR
                                Bild(34, 2) = Bild(0, 2)


                                ' vZ puts the outline on layer 3 instead of 1. Further down, the
                                ' thread lines likewise use layer 3 instead of 2, and the details
                                ' 26 to 33 are left out.
                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(1, "ME", False)
                                Else
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                End If
                                ' Closed polyline through points 3 to 10 in index order, so the
                                ' numbering defines the path: top right, right side, bottom, left
                                ' side, top left.
                                ObjID = CAD.AddLwPolyline(Bild, 3, 10, True)

                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 9, 4, 0, 0) 'L10 --> 4
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 8, 5, 0, 0) 'L8 --> 5
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                If AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = "ISO4029_1" Then
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                    CAD.AddLine(Bild, 6, 34, 0, 0)
                                    CAD.AddLine(Bild, 7, 34, 0, 0)
                                End If

                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(3, "ME", False)

                                    CAD.AddLwPolyline(Bild, 26, 29, False)
                                    CAD.AddLine(Bild, 30, 31, 0, 0)
                                    CAD.AddLine(Bild, 32, 33, 0, 0)
                                End If

                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Bild, 1, 2, 0, 0)
                                End If

                                ' mG adds the two thread lines found by the circle intersections,
                                ' on layer 2 normally or layer 3 with vZ.
                                If mG.CheckState = CheckState.Checked Then
                                    If vZ.CheckState = CheckState.Unchecked Then
                                        Layer.NummerSeiteSetzen(2, "ME", False)
                                    Else
                                        Layer.NummerSeiteSetzen(3, "ME", False)
                                    End If
                                    CAD.AddLine(Bild, 22, 23, 0, 0)
                                    CAD.AddLine(Bild, 24, 25, 0, 0)
                                End If
                                '======================================================
                                '------------------------------------------------------
                            Case "ISO4766_1", "ISO7434_1", "ISO7436_1", "ISO2342_1"
                                '======================================================
                                '------------------------------------------------------
                                Bk = 270
                                ' Same base points 0 to 10 as the first group. The next block adds
                                ' a rectangular cut at the top.
                                Bild(0, 0) = Pkt(0, 0)
                                Bild(0, 1) = Pkt(0, 1) + Fw
                                Bild(0, 2) = Pkt(0, 2)
                                Bild(1, 0) = Bild(0, 0)
                                Bild(1, 1) = Bild(0, 1) + Ls
                                Bild(1, 2) = Bild(0, 2)
                                Bild(2, 0) = Bild(0, 0)
                                Bild(2, 1) = Bild(0, 1) - Länge - Ls
                                Bild(2, 2) = Bild(0, 2)
                                Bild(4, 0) = Bild(0, 0) + PkR
                                Bild(4, 1) = Bild(0, 1) - Fw
                                Bild(4, 2) = Bild(0, 2)
                                Bild(3, 0) = Bild(4, 0) - DiT
                                Bild(3, 1) = Bild(0, 1)
                                Bild(3, 2) = Bild(0, 2)
                                Bild(6, 0) = Bild(0, 0) + DB
                                Bild(6, 1) = Bild(0, 1) - Länge
                                Bild(6, 2) = Bild(0, 2)
                                Bild(5, 0) = Bild(4, 0)
                                Bild(5, 1) = Bild(6, 1) + Z2
                                Bild(5, 2) = Bild(0, 2)
                                Bild(9, 0) = Bild(4, 0) - D
                                Bild(9, 1) = Bild(4, 1)
                                Bild(9, 2) = Bild(4, 2)
                                Bild(10, 0) = Bild(9, 0) + DiT
                                Bild(10, 1) = Bild(3, 1)
                                Bild(10, 2) = Bild(0, 2)
                                Bild(7, 0) = Bild(0, 0) - DB
                                Bild(7, 1) = Bild(6, 1)
                                Bild(7, 2) = Bild(0, 2)
                                Bild(8, 0) = Bild(9, 0)
                                Bild(8, 1) = Bild(5, 1)
                                Bild(8, 2) = Bild(0, 2)

                                ' Points 11 to 14 describe a cut of width S and depth T centred on
                                ' the top line. The closed polyline 3 to 14 runs through them
                                ' after point 10. Because the cut interrupts the line at y = 0,
                                ' that line is drawn in two pieces, 9–26 and 27–4, which end at
                                ' the sides of the cut.
                                Bild(11, 0) = Bild(0, 0) - S / 2
                                Bild(11, 1) = Bild(0, 1)
                                Bild(11, 2) = Bild(0, 2)

                                Bild(12, 0) = Bild(11, 0)
                                Bild(12, 1) = Bild(0, 1) - T

                                Bild(12, 2) = Bild(0, 2)
                                Bild(13, 0) = Bild(11, 0) + S
                                Bild(13, 1) = Bild(12, 1)
                                Bild(13, 2) = Bild(0, 2)
                                Bild(14, 0) = Bild(13, 0)
                                Bild(14, 1) = Bild(11, 1)
                                Bild(14, 2) = Bild(0, 2)

                                Bild(20, 0) = Bild(0, 0) + DA    'Kreis 1
                                Bild(20, 1) = Bild(0, 1)
                                Bild(20, 2) = Bild(0, 2)

                                Bild(21, 0) = Bild(0, 0) - DA    'Kreis 2
                                Bild(21, 1) = Bild(0, 1)
                                Bild(21, 2) = Bild(0, 2)

                                'Schnitt 4 - 3 mit Kreis1
                                'Schnittpunkt ist Koordinate 22
                                Pkt0 = CAD.Inters(Bild, 4, 3, Nothing, 20, Nothing, DiL, 3)
                                Bild(22, 0) = Pkt0(0)
                                Bild(22, 1) = Pkt0(1)
                                Bild(22, 2) = Pkt0(2)

                                'Schnitt 6 - 5 mit Kreis1
                                'Schnittpunkt ist Koordinate 23
                                Pkt0 = CAD.Inters(Bild, 6, 5, Nothing, 20, Nothing, DiL, 3)
                                Bild(23, 0) = Pkt0(0)
                                Bild(23, 1) = Pkt0(1)
                                Bild(23, 2) = Pkt0(2)

                                'Schnitt 9 - 10 mit Kreis2
                                'Schnittpunkt ist Koordinate 24
                                Pkt0 = CAD.Inters(Bild, 9, 10, Nothing, 21, Nothing, DiL, 3)
                                Bild(24, 0) = Pkt0(0)
                                Bild(24, 1) = Pkt0(1)
                                Bild(24, 2) = Pkt0(2)

                                'Schnitt 8 - 7 mit Kreis2
                                'Schnittpunkt ist Koordinate 25
                                Pkt0 = CAD.Inters(Bild, 8, 7, Nothing, 21, Nothing, DiL, 3)
                                Bild(25, 0) = Pkt0(0)
                                Bild(25, 1) = Pkt0(1)
                                Bild(25, 2) = Pkt0(2)

                                Bild(34, 0) = Bild(0, 0)
                                Bild(34, 1) = Bild(6, 1) + DiR
                                Bild(34, 2) = Bild(0, 2)

                                Bild(26, 0) = Bild(11, 0)    '----------
                                Bild(26, 1) = Bild(9, 1)
                                Bild(26, 2) = Bild(0, 2)

                                Bild(27, 0) = Bild(14, 0)
                                Bild(27, 1) = Bild(4, 1)
                                Bild(27, 2) = Bild(0, 2)

                                ' For ISO2342_1 the thread lines end DBT (column b) above the
                                ' bottom instead of at the circle intersections. With Fw 0.25,
                                ' Länge 10 and b 3.6, the bottom is at −9.75 and points 22, 24, 30
                                ' and 31 are at −6.15. Points 28 and 29 lie 1.5 P above that.
                                If AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = "ISO2342_1" Then
                                    Bild(22, 1) = Bild(6, 1) + DBT    'm4
                                    Bild(24, 1) = Bild(22, 1)    'm17
                                    Bild(30, 0) = Bild(4, 0)    'm18 Re und L1
                                    Bild(30, 1) = Bild(22, 1)
                                    Bild(30, 2) = Bild(0, 2)
                                    Bild(31, 0) = Bild(9, 0)    'm20 Li und L
                                    Bild(31, 1) = Bild(22, 1)
                                    Bild(31, 2) = Bild(0, 2)

                                    Bild(28, 0) = Bild(4, 0)    'm30 --> For nur Optik
                                    Bild(28, 1) = Bild(22, 1) + P * 1.5
                                    Bild(28, 2) = Bild(0, 2)
                                    Bild(29, 0) = Bild(9, 0)    'm30 --> For
                                    Bild(29, 1) = Bild(28, 1)
                                    Bild(29, 2) = Bild(0, 2)
                                End If

                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(1, "ME", False)
                                Else
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                End If
                                ObjID = CAD.AddLwPolyline(Bild, 3, 14, True)

                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 9, 26, 0, 0)   'L10 --> 26
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 27, 4, 0, 0)   'L10 --> 4
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 8, 5, 0, 0)    'L8 --> 5
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                If AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = "ISO2342_1" Then
                                    CAD.AddLine(Bild, 31, 30, 0, 0)   'L18 + L20
                                    If mG.CheckState = CheckState.Checked Then
                                        If vZ.CheckState = CheckState.Unchecked Then
                                            Layer.NummerSeiteSetzen(2, "ME", False)
                                        Else
                                            Layer.NummerSeiteSetzen(3, "ME", False)
                                        End If
                                        CAD.AddLine(Bild, 22, 23, 0, 0)

                                        CAD.AddLine(Bild, 22, 28, 0, 0)
                                        CAD.AddLine(Bild, 24, 25, 0, 0)
                                        CAD.AddLine(Bild, 24, 29, 0, 0)
                                    End If
                                Else
                                    If mG.CheckState = CheckState.Checked Then
                                        If vZ.CheckState = CheckState.Unchecked Then
                                            Layer.NummerSeiteSetzen(2, "ME", False)
                                        Else
                                            Layer.NummerSeiteSetzen(3, "ME", False)
                                        End If
                                        CAD.AddLine(Bild, 22, 23, 0, 0)
                                        CAD.AddLine(Bild, 24, 25, 0, 0)
                                    End If
                                End If

                                ' ISO7436_1 draws the same pair of lines to point 34 as ISO4029_1
                                ' does.
                                If AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = "ISO7436_1" Then
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                    CAD.AddLine(Bild, 6, 34, 0, 0)
                                    CAD.AddLine(Bild, 7, 34, 0, 0)
                                End If
                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Bild, 1, 2, 0, 0)
                                End If

                                '======================================================
                                '------------------------------------------------------
                            Case "ISO4028_1"
                                '======================================================
                                '------------------------------------------------------
                                Bk = 270
                                ' Outline with a shaped bottom. The full-diameter points are 4 and
                                ' 13 at y = 0. The bottom points 7 and 10 sit DBT above the bottom
                                ' at ±DB, and points 8 and 9 sit DBT inside at the bottom. Column
                                ' 3 of points 8 and 10 holds −DBT, which AddLwPolyline receives
                                ' with the points.
                                Bild(0, 0) = Pkt(0, 0)
                                Bild(0, 1) = Pkt(0, 1) + Fw
                                Bild(0, 2) = Pkt(0, 2)
                                Bild(1, 0) = Bild(0, 0)
                                Bild(1, 1) = Bild(0, 1) + Ls
                                Bild(1, 2) = Bild(0, 2)
                                Bild(2, 0) = Bild(0, 0)
                                Bild(2, 1) = Bild(0, 1) - Länge - Ls
                                Bild(2, 2) = Bild(0, 2)
                                Bild(4, 0) = Bild(0, 0) + PkR
                                Bild(4, 1) = Bild(0, 1) - Fw
                                Bild(4, 2) = Bild(0, 2)

                                Bild(13, 0) = Bild(0, 0) - PkR
                                Bild(13, 1) = Bild(4, 1)
                                Bild(13, 2) = Bild(0, 2)               '--

                                Bild(3, 0) = Bild(4, 0) - DiT
                                Bild(3, 1) = Bild(0, 1)
                                Bild(3, 2) = Bild(0, 2)

                                Bild(14, 0) = Bild(13, 0) + DiT      '--
                                Bild(14, 1) = Bild(0, 1)
                                Bild(14, 2) = Bild(0, 2)

                                Bild(8, 0) = Bild(0, 0) + DB - DBT
                                Bild(8, 1) = Bild(0, 1) - Länge
                                Bild(8, 2) = Bild(0, 2)
                                Bild(8, 3) = -DBT
                                Bild(9, 0) = Bild(0, 0) - DB + DBT
                                Bild(9, 1) = Bild(0, 1) - Länge
                                Bild(9, 2) = Bild(0, 2)
                                Bild(7, 0) = Bild(0, 0) + DB
                                Bild(7, 1) = Bild(8, 1) + DBT
                                Bild(7, 2) = Bild(0, 2)
                                Bild(10, 0) = Bild(0, 0) - DB
                                Bild(10, 1) = Bild(7, 1)
                                Bild(10, 2) = Bild(0, 2)
                                Bild(10, 3) = -DBT


                                Bild(5, 0) = Bild(4, 0)
                                Bild(5, 1) = Bild(8, 1) + Z2
                                Bild(5, 2) = Bild(0, 2)

                                Bild(12, 0) = Bild(13, 0)    'Li__Re
                                Bild(12, 1) = Bild(5, 1)    'Bo_Ob
                                Bild(12, 2) = Bild(0, 2)


                                ' Points 6 and 11 come from CAD.Inters with one angle DiL and the
                                ' other DiL / 90 × 210 or DiL / 90 × 330. DiL / 90 is one degree
                                ' in radians, so these angles are 210° and 330°.
                                Pkt0 = CAD.Inters(Bild, 7, Nothing, DiL, 5, Nothing, DiL / 90 * 210, 3)
                                Bild(6, 0) = Pkt0(0)
                                Bild(6, 1) = Pkt0(1)
                                Bild(6, 2) = Pkt0(2)


                                Pkt0 = CAD.Inters(Bild, 10, Nothing, DiL, 12, Nothing, DiL / 90 * 330, 3)
                                Bild(11, 0) = Pkt0(0)
                                Bild(11, 1) = Pkt0(1)
                                Bild(11, 2) = Pkt0(2)

                                ' Points 15 and 16 are points 11 and 6 moved DBT toward the axis.
                                ' The line between them is drawn on layer 2 only when vZ is
                                ' unchecked.
                                Bild(15, 0) = Bild(11, 0) + DBT
                                Bild(15, 1) = Bild(11, 1)
                                Bild(15, 2) = Bild(11, 2)

                                Bild(16, 0) = Bild(6, 0) - DBT
                                Bild(16, 1) = Bild(6, 1)
                                Bild(16, 2) = Bild(6, 2)


                                Bild(20, 0) = Bild(0, 0) + DA    'Kreis 1
                                Bild(20, 1) = Bild(0, 1)
                                Bild(20, 2) = Bild(0, 2)

                                Bild(21, 0) = Bild(0, 0) - DA    'Kreis 2
                                Bild(21, 1) = Bild(0, 1)
                                Bild(21, 2) = Bild(0, 2)

                                'Schnitt 4 - 3 mit Kreis1
                                'Schnittpunkt ist Koordinate 22
                                Pkt0 = CAD.Inters(Bild, 4, 3, Nothing, 20, Nothing, DiL, 3)
                                Bild(22, 0) = Pkt0(0)
                                Bild(22, 1) = Pkt0(1)
                                Bild(22, 2) = Pkt0(2)


                                Bild(26, 0) = Bild(0, 0) - DiT2    'L2
                                Bild(26, 1) = Bild(3, 1)
                                Bild(26, 2) = Bild(0, 2)

                                Bild(27, 0) = Bild(26, 0)
                                Bild(27, 1) = Bild(26, 1) - T

                                Bild(27, 2) = Bild(0, 2)
                                Bild(28, 0) = Bild(0, 0) + DiT2
                                Bild(28, 1) = Bild(27, 1)
                                Bild(28, 2) = Bild(0, 2)

                                Bild(29, 0) = Bild(28, 0)
                                Bild(29, 1) = Bild(26, 1)
                                Bild(29, 2) = Bild(0, 2)

                                Bild(30, 0) = Bild(0, 0) - DiL2
                                Bild(30, 1) = Bild(26, 1)
                                Bild(30, 2) = Bild(0, 2)

                                Bild(31, 0) = Bild(30, 0)
                                Bild(31, 1) = Bild(27, 1)
                                Bild(31, 2) = Bild(0, 2)

                                Bild(32, 0) = Bild(0, 0) + DiL2
                                Bild(32, 1) = Bild(26, 1)
                                Bild(32, 2) = Bild(0, 2)
                                Bild(33, 0) = Bild(32, 0)
                                Bild(33, 1) = Bild(27, 1)
                                Bild(33, 2) = Bild(0, 2)

                                'Schnitt 6 - 5 mit Kreis1
                                'Schnittpunkt ist Koordinate 23
                                Pkt0 = CAD.Inters(Bild, 6, 5, Nothing, 20, Nothing, DiL, 3)
                                Bild(23, 0) = Pkt0(0)
                                Bild(23, 1) = Pkt0(1)
                                Bild(23, 2) = Pkt0(2)

                                'Schnitt 13 - 14 mit Kreis2
                                'Schnittpunkt ist Koordinate 24
                                Pkt0 = CAD.Inters(Bild, 13, 14, Nothing, 21, Nothing, DiL, 3)
                                Bild(24, 0) = Pkt0(0)
                                Bild(24, 1) = Pkt0(1)
                                Bild(24, 2) = Pkt0(2)

                                'Schnitt 12 - 11 mit Kreis2
                                'Schnittpunkt ist Koordinate 25
                                Pkt0 = CAD.Inters(Bild, 12, 11, Nothing, 21, Nothing, DiL, 3)
                                Bild(25, 0) = Pkt0(0)
                                Bild(25, 1) = Pkt0(1)
                                Bild(25, 2) = Pkt0(2)


                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(1, "ME", False)
                                Else
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                End If
                                ' The closed polyline runs through points 3 to 14 in index order,
                                ' passing the shaped bottom at 6 to 11.
                                ObjID = CAD.AddLwPolyline(Bild, 3, 14, True)

                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 13, 4, 0, 0)   'L13 --> 4
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 12, 5, 0, 0)   'L12 --> 5
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)


                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                    CAD.AddLwPolyline(Bild, 26, 29, False)
                                    CAD.AddLine(Bild, 30, 31, 0, 0)
                                    CAD.AddLine(Bild, 32, 33, 0, 0)

                                    Layer.NummerSeiteSetzen(2, "ME", False)
                                    CAD.AddLine(Bild, 15, 16, 0, 0)

                                End If

                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Bild, 1, 2, 0, 0)
                                End If

                                If mG.CheckState = CheckState.Checked Then
                                    If vZ.CheckState = CheckState.Unchecked Then
                                        Layer.NummerSeiteSetzen(2, "ME", False)
                                    Else
                                        Layer.NummerSeiteSetzen(3, "ME", False)
                                    End If
                                    CAD.AddLine(Bild, 22, 23, 0, 0)
                                    CAD.AddLine(Bild, 24, 25, 0, 0)
                                End If
                                '======================================================
                                '------------------------------------------------------

                            Case "ISO7435_1"
                                '======================================================
                                '------------------------------------------------------
                                Bk = 270
                                Bild(0, 0) = Pkt(0, 0)
                                Bild(0, 1) = Pkt(0, 1) + Fw
                                Bild(0, 2) = Pkt(0, 2)
                                Bild(1, 0) = Bild(0, 0)
                                Bild(1, 1) = Bild(0, 1) + Ls
                                Bild(1, 2) = Bild(0, 2)
                                Bild(2, 0) = Bild(0, 0)
                                Bild(2, 1) = Bild(0, 1) - Länge - Ls
                                Bild(2, 2) = Bild(0, 2)
                                Bild(4, 0) = Bild(0, 0) + PkR
                                Bild(4, 1) = Bild(0, 1) - Fw
                                Bild(4, 2) = Bild(0, 2)

                                Bild(13, 0) = Bild(0, 0) - PkR
                                Bild(13, 1) = Bild(4, 1)
                                Bild(13, 2) = Bild(0, 2)               '--

                                Bild(3, 0) = Bild(4, 0) - DiT
                                Bild(3, 1) = Bild(0, 1)
                                Bild(3, 2) = Bild(0, 2)

                                Bild(14, 0) = Bild(13, 0) + DiT      '--
                                Bild(14, 1) = Bild(0, 1)
                                Bild(14, 2) = Bild(0, 2)

                                Bild(8, 0) = Bild(0, 0) + DB - DBT
                                Bild(8, 1) = Bild(0, 1) - Länge
                                Bild(8, 2) = Bild(0, 2)
                                Bild(8, 3) = -DBT
                                Bild(9, 0) = Bild(0, 0) - DB + DBT
                                Bild(9, 1) = Bild(0, 1) - Länge
                                Bild(9, 2) = Bild(0, 2)
                                Bild(7, 0) = Bild(0, 0) + DB
                                Bild(7, 1) = Bild(8, 1) + DBT
                                Bild(7, 2) = Bild(0, 2)
                                Bild(10, 0) = Bild(0, 0) - DB
                                Bild(10, 1) = Bild(7, 1)
                                Bild(10, 2) = Bild(0, 2)
                                Bild(10, 3) = -DBT

                                Bild(5, 0) = Bild(4, 0)
                                Bild(5, 1) = Bild(8, 1) + Z2
                                Bild(5, 2) = Bild(0, 2)

                                Bild(12, 0) = Bild(13, 0)    'Li__Re
                                Bild(12, 1) = Bild(5, 1)    'Bo_Ob
                                Bild(12, 2) = Bild(0, 2)

                                Pkt0 = CAD.Inters(Bild, 7, Nothing, DiL, 5, Nothing, DiL / 90 * 210, 3)
                                Bild(6, 0) = Pkt0(0)
                                Bild(6, 1) = Pkt0(1)
                                Bild(6, 2) = Pkt0(2)

                                Pkt0 = CAD.Inters(Bild, 10, Nothing, DiL, 12, Nothing, DiL / 90 * 330, 3)
                                Bild(11, 0) = Pkt0(0)
                                Bild(11, 1) = Pkt0(1)
                                Bild(11, 2) = Pkt0(2)

                                ' Points 15 to 18 add a cut of width S and depth T to the ISO4028
                                ' outline. The closed polyline therefore runs through 3 to 18, and
                                ' the line at y = 0 is split into 13–36 and 37–4 around the cut.
                                Bild(15, 0) = Bild(0, 0) - S / 2    '---
                                Bild(15, 1) = Bild(0, 1)
                                Bild(15, 2) = Bild(0, 2)

                                Bild(16, 0) = Bild(15, 0)
                                Bild(16, 1) = Bild(0, 1) - T
                                Bild(16, 2) = Bild(0, 2)

                                Bild(17, 0) = Bild(15, 0) + S
                                Bild(17, 1) = Bild(16, 1)
                                Bild(17, 2) = Bild(0, 2)

                                Bild(18, 0) = Bild(17, 0)
                                Bild(18, 1) = Bild(15, 1)
                                Bild(18, 2) = Bild(0, 2)

                                Bild(20, 0) = Bild(0, 0) + DA    'Kreis 1
                                Bild(20, 1) = Bild(0, 1)
                                Bild(20, 2) = Bild(0, 2)

                                Bild(21, 0) = Bild(0, 0) - DA    'Kreis 2
                                Bild(21, 1) = Bild(0, 1)
                                Bild(21, 2) = Bild(0, 2)

                                'Schnitt 4 - 3 mit Kreis1
                                'Schnittpunkt ist Koordinate 22
                                Pkt0 = CAD.Inters(Bild, 4, 3, Nothing, 20, Nothing, DiL, 3)
                                Bild(22, 0) = Pkt0(0)
                                Bild(22, 1) = Pkt0(1)
                                Bild(22, 2) = Pkt0(2)

                                Bild(26, 0) = Bild(0, 0) - DiT2    'L2
                                Bild(26, 1) = Bild(3, 1)
                                Bild(26, 2) = Bild(0, 2)

                                Bild(27, 0) = Bild(26, 0)
                                Bild(27, 1) = Bild(26, 1) - T

                                Bild(27, 2) = Bild(0, 2)
                                Bild(28, 0) = Bild(0, 0) + DiT2
                                Bild(28, 1) = Bild(27, 1)
                                Bild(28, 2) = Bild(0, 2)

                                Bild(29, 0) = Bild(28, 0)
                                Bild(29, 1) = Bild(26, 1)
                                Bild(29, 2) = Bild(0, 2)

                                Bild(30, 0) = Bild(0, 0) - DiL2
                                Bild(30, 1) = Bild(26, 1)
                                Bild(30, 2) = Bild(0, 2)

                                Bild(31, 0) = Bild(30, 0)
                                Bild(31, 1) = Bild(27, 1)
                                Bild(31, 2) = Bild(0, 2)

                                Bild(32, 0) = Bild(0, 0) + DiL2
                                Bild(32, 1) = Bild(26, 1)
                                Bild(32, 2) = Bild(0, 2)
                                Bild(33, 0) = Bild(32, 0)
                                Bild(33, 1) = Bild(27, 1)
                                Bild(33, 2) = Bild(0, 2)
                                ' Points 34 and 35 take the role that 15 and 16 have in ISO4028_1,
                                ' because 15 and 16 hold the cut here; 36 and 37 are the cut's
                                ' sides at y = 0.
                                Bild(34, 0) = Bild(11, 0) + DBT
                                Bild(34, 1) = Bild(11, 1)
                                Bild(34, 2) = Bild(11, 2)
                                Bild(35, 0) = Bild(6, 0) - DBT
                                Bild(35, 1) = Bild(6, 1)
                                Bild(35, 2) = Bild(6, 2)
                                Bild(36, 0) = Pkt(0, 0) - S / 2
                                Bild(36, 1) = Bild(13, 1)
                                Bild(36, 2) = Bild(0, 2)
                                Bild(37, 0) = Pkt(0, 0) + S / 2
                                Bild(37, 1) = Bild(4, 1)
                                Bild(37, 2) = Bild(0, 2)


                                'Schnitt 6 - 5 mit Kreis1
                                'Schnittpunkt ist Koordinate 23
                                Pkt0 = CAD.Inters(Bild, 6, 5, Nothing, 20, Nothing, DiL, 3)
                                Bild(23, 0) = Pkt0(0)
                                Bild(23, 1) = Pkt0(1)
                                Bild(23, 2) = Pkt0(2)

                                'Schnitt 13 - 14 mit Kreis2
                                'Schnittpunkt ist Koordinate 24
                                Pkt0 = CAD.Inters(Bild, 13, 14, Nothing, 21, Nothing, DiL, 3)
                                Bild(24, 0) = Pkt0(0)
                                Bild(24, 1) = Pkt0(1)
                                Bild(24, 2) = Pkt0(2)

                                'Schnitt 12 - 11 mit Kreis2
                                'Schnittpunkt ist Koordinate 25
                                Pkt0 = CAD.Inters(Bild, 12, 11, Nothing, 21, Nothing, DiL, 3)
                                Bild(25, 0) = Pkt0(0)
                                Bild(25, 1) = Pkt0(1)
                                Bild(25, 2) = Pkt0(2)


                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(1, "ME", False)
                                Else
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                End If
                                ObjID = CAD.AddLwPolyline(Bild, 3, 18, True)
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 13, 36, 0, 0)         'L13 --> 36
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 37, 4, 0, 0)         'L37 --> 4
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 12, 5, 0, 0)            'L12 --> 5
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(2, "ME", False)
                                    CAD.AddLine(Bild, 34, 35, 0, 0)
                                End If

                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Bild, 1, 2, 0, 0)
                                End If

                                If mG.CheckState = CheckState.Checked Then
                                    If vZ.CheckState = CheckState.Unchecked Then
                                        Layer.NummerSeiteSetzen(2, "ME", False)
                                    Else
                                        Layer.NummerSeiteSetzen(3, "ME", False)
                                    End If
                                    CAD.AddLine(Bild, 22, 23, 0, 0)
                                    CAD.AddLine(Bild, 24, 25, 0, 0)
                                End If
                                '======================================================
                                '------------------------------------------------------
                                '--------------------------------------------------------
                            Case "ISO4026_2", "ISO4027_2", "ISO4028_2", "ISO4029_2"
                                '======================================================
                                '------------------------------------------------------

                                Bk = 0

                                ' Top view for the first four norms: a centre cross 1–4 reaching
                                ' Ls beyond the circle of radius PkR, the AddPolygon6 shape with
                                ' size S at point 6, and with mG an arc between points 7 and 8 on
                                ' radius D1/2 at two fixed angles. Bild(8,3) carries a fixed value
                                ' for AddArc.
                                Bild(0, 0) = Pkt(0, 0)
                                Bild(0, 1) = Pkt(0, 1)
                                Bild(0, 2) = Pkt(0, 2)

                                Bild(1, 0) = Bild(0, 0)
                                Bild(1, 1) = Bild(0, 1) + PkR + Ls
                                Bild(1, 2) = Bild(0, 2)

                                Bild(2, 0) = Bild(0, 0)
                                Bild(2, 1) = Bild(0, 1) - PkR - Ls
                                Bild(2, 2) = Bild(0, 2)

                                Bild(3, 0) = Bild(0, 0) - PkR - Ls
                                Bild(3, 1) = Bild(0, 1)
                                Bild(3, 2) = Bild(0, 2)

                                Bild(4, 0) = Bild(0, 0) + PkR + Ls
                                Bild(4, 1) = Bild(0, 1)
                                Bild(4, 2) = Bild(0, 2)

                                Bild(5, 0) = Pkt(0, 0)
                                Bild(5, 1) = Pkt(0, 1)
                                Bild(5, 2) = Pkt(0, 2)
                                ' Column 3 carries the per-point value that the CAD calls read:
                                ' PkR for the circle at point 5, and S for the polygon at point 6.
                                Bild(5, 3) = PkR

                                Bild(6, 0) = Pkt(0, 0)
                                Bild(6, 1) = Pkt(0, 1)
                                Bild(6, 2) = Pkt(0, 2)
                                Bild(6, 3) = S

                                ' The result of CAD.Polar is kept briefly in ObjID and its first
                                ' two values become point 7 with z 0. ObjID is not an entity at
                                ' this point.
                                ObjID = CAD.Polar(Bild, 0, 4.494222823885399, D1 / 2)
                                Bild(7, 0) = ObjID(0)
                                Bild(7, 1) = ObjID(1)
                                Bild(7, 2) = 0

                                ObjID = CAD.Polar(Bild, 0, 3.3597588100890845, D1 / 2)
                                Bild(8, 0) = ObjID(0)
                                Bild(8, 1) = ObjID(1)
                                Bild(8, 2) = 0
                                Bild(8, 3) = 3.43084


                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(1, "ME", False)
                                Else
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                End If
                                ObjID = CAD.AddCircle(Bild, 5)
                                ' Only the circle gets the part label; the polygon and the arc are
                                ' drawn without it.
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                CAD.AddPolygon6(Bild, 6, "P")
                                If mG.CheckState = CheckState.Checked Then
                                    If vZ.CheckState = CheckState.Unchecked Then
                                        Layer.NummerSeiteSetzen(2, "ME", False)
                                    Else
                                        Layer.NummerSeiteSetzen(3, "ME", False)

                                    End If
                                    ObjID = CAD.AddArc(Bild, 7, 8)
                                End If
                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Bild, 1, 2, 0, 0)
                                    CAD.AddLine(Bild, 3, 4, 0, 0)
                                End If
                                '======================================================
                                '------------------------------------------------------
                                '--------------------------------------------------------
                            Case "ISO4766_2", "ISO7434_2", "ISO7435_2", "ISO7436_2", "ISO2342_2"

                                '======================================================
                                '------------------------------------------------------

                                Bk = 0
                                Dim BRo As Double = Math.Sqrt((D / 2) ^ 2 - (S / 2) ^ 2)

                                Bild(0, 0) = Pkt(0, 0)
                                Bild(0, 1) = Pkt(0, 1)
                                Bild(0, 2) = Pkt(0, 2)

                                Bild(1, 0) = Bild(0, 0)
                                Bild(1, 1) = Bild(0, 1) + PkR + Ls
                                Bild(1, 2) = Bild(0, 2)

                                Bild(2, 0) = Bild(0, 0)
                                Bild(2, 1) = Bild(0, 1) - PkR - Ls
                                Bild(2, 2) = Bild(0, 2)

                                Bild(3, 0) = Bild(0, 0) - PkR - Ls
                                Bild(3, 1) = Bild(0, 1)
                                Bild(3, 2) = Bild(0, 2)

                                Bild(4, 0) = Bild(0, 0) + PkR + Ls
                                Bild(4, 1) = Bild(0, 1)
                                Bild(4, 2) = Bild(0, 2)

                                Bild(5, 0) = Pkt(0, 0)
                                Bild(5, 1) = Pkt(0, 1)
                                Bild(5, 2) = Pkt(0, 2)
                                Bild(5, 3) = PkR

                                ObjID = CAD.Polar(Bild, 0, 4.494222823885399, D1 / 2)
                                Bild(6, 0) = ObjID(0)
                                Bild(6, 1) = ObjID(1)
                                Bild(6, 2) = 0

                                ObjID = CAD.Polar(Bild, 0, 3.3597588100890845, D1 / 2)
                                Bild(7, 0) = ObjID(0)
                                Bild(7, 1) = ObjID(1)
                                Bild(7, 2) = 0
                                Bild(7, 3) = 3.43084

                                Bild(8, 0) = Bild(0, 0) - BRo
                                Bild(8, 1) = Bild(0, 1) + S / 2
                                Bild(8, 2) = Pkt(0, 2)

                                Bild(9, 0) = Bild(0, 0) + BRo
                                Bild(9, 1) = Bild(8, 1)
                                Bild(9, 2) = Pkt(0, 2)

                                Bild(10, 0) = Bild(8, 0)
                                Bild(10, 1) = Bild(8, 1) - S
                                Bild(10, 2) = Pkt(0, 2)

                                Bild(11, 0) = Bild(9, 0)
                                Bild(11, 1) = Bild(10, 1)
                                Bild(11, 2) = Pkt(0, 2)


                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(1, "ME", False)
                                Else
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                End If

                                ObjID = CAD.AddCircle(Bild, 5)
                                ' The outer circle and both chord lines get the part label, unlike
                                ' the polygon in the first-group top view.
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 8, 9, 0, 0)
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddLine(Bild, 10, 11, 0, 0)
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)


                                If mG.CheckState = CheckState.Checked Then

                                    ' For ISO2342 with mG, a full circle of radius DA replaces the
                                    ' arc. Bild(5,3) is overwritten only after the outer circle at
                                    ' point 5 has been drawn, so that circle keeps radius PkR.
                                    If "ISO2342_2" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Then

                                        Layer.NummerSeiteSetzen(3, "ME", False)  'Gewindekreis bei Grobdarstellung
                                        Bild(5, 3) = DA                  'Gewindekreis bei Grobdarstellung
                                        CAD.AddCircle(Bild, 5)

                                    Else
                                        If vZ.CheckState = CheckState.Unchecked Then
                                            Layer.NummerSeiteSetzen(2, "ME", False)
                                        Else
                                            Layer.NummerSeiteSetzen(3, "ME", False)
                                        End If
                                        ObjID = CAD.AddArc(Bild, 6, 7)
                                    End If
                                End If


                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Bild, 1, 2, 0, 0)
                                    CAD.AddLine(Bild, 3, 4, 0, 0)
                                End If
                                '======================================================
                                '------------------------------------------------------
                            Case "ISO4026_3", "ISO4027_3", "ISO4028_3", "ISO4029_3", "ISO4766_3", "ISO7434_3", "ISO7435_3", "ISO7436_3", "ISO2342_3"
                                '======================================================
                                '------------------------------------------------------


                                Bk = 0

                                ' Bottom view for all norms: the labelled outer circle of radius
                                ' PkR, an unlabelled circle of radius DB at point 6, the optional
                                ' arc on D1/2 and the optional centre cross.
                                Bild(0, 0) = Pkt(0, 0)
                                Bild(0, 1) = Pkt(0, 1)
                                Bild(0, 2) = Pkt(0, 2)

                                Bild(1, 0) = Bild(0, 0)
                                Bild(1, 1) = Bild(0, 1) + PkR + Ls
                                Bild(1, 2) = Bild(0, 2)

                                Bild(2, 0) = Bild(0, 0)
                                Bild(2, 1) = Bild(0, 1) - PkR - Ls
                                Bild(2, 2) = Bild(0, 2)

                                Bild(3, 0) = Bild(0, 0) - PkR - Ls
                                Bild(3, 1) = Bild(0, 1)
                                Bild(3, 2) = Bild(0, 2)

                                Bild(4, 0) = Bild(0, 0) + PkR + Ls
                                Bild(4, 1) = Bild(0, 1)
                                Bild(4, 2) = Bild(0, 2)

                                Bild(5, 0) = Pkt(0, 0)
                                Bild(5, 1) = Pkt(0, 1)
                                Bild(5, 2) = Pkt(0, 2)
                                Bild(5, 3) = PkR

                                Bild(6, 0) = Pkt(0, 0)
                                Bild(6, 1) = Pkt(0, 1)
                                Bild(6, 2) = Pkt(0, 2)
                                Bild(6, 3) = DB

                                ObjID = CAD.Polar(Bild, 0, 4.494222823885399, D1 / 2)
                                Bild(7, 0) = ObjID(0)
                                Bild(7, 1) = ObjID(1)
                                Bild(7, 2) = 0

                                ObjID = CAD.Polar(Bild, 0, 3.3597588100890845, D1 / 2)
                                Bild(8, 0) = ObjID(0)
                                Bild(8, 1) = ObjID(1)
                                Bild(8, 2) = 0
                                Bild(8, 3) = 3.43084


                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(1, "ME", False)
                                Else
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                End If
                                ObjID = CAD.AddCircle(Bild, 5)
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                                ObjID = CAD.AddCircle(Bild, 6)

                                If mG.CheckState = CheckState.Checked Then
                                    If vZ.CheckState = CheckState.Unchecked Then
                                        Layer.NummerSeiteSetzen(2, "ME", False)
                                    Else
                                        Layer.NummerSeiteSetzen(3, "ME", False)

                                    End If
                                    ObjID = CAD.AddArc(Bild, 7, 8)
                                End If


                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Bild, 1, 2, 0, 0)
                                    CAD.AddLine(Bild, 3, 4, 0, 0)
                                End If
                                '======================================================
                                '------------------------------------------------------
                                '--------------------------------------------------------
                            Case "ISO4026_4", "ISO4027_4", "ISO4029_4", "ISO4766_4", "ISO7434_4", "ISO7436_4", "ISO2342_4", "ISO4028_4", "ISO7435_4"
                                '======================================================
                                '------------------------------------------------------

                                Bk = 0

                                ' View 4 creates solids only outside paper space. In paper space
                                ' the closing calls are repeated here and OK returns without
                                ' drawing, because Exit Sub skips the closing block at the end.
                                If CAD.ImPapierbereich Then
                                    CAD.AltParameterSetzen()
                                    CAD.BksSetzen()
                                    CAD.StatusAnzeige("", False)
                                    CAD.ZurückEnde()
                                    Fu.FensterEinAus(Me, True)
                                    Exit Sub
                                End If

                                '*********************************************************************************************
                                If vZ.CheckState = CheckState.Unchecked Then
                                    Layer.NummerSeiteSetzen(1, "ME", False)
                                Else
                                    Layer.NummerSeiteSetzen(3, "ME", False)
                                End If


                                '*********************************************************************************************
                                Dim FW_, FL, FH, FH30, FZKr, S_W As Double
                                ' Thread branch: one pitch is built from four stacked extrusions
                                ' and then copied along the axis. S_W is half the flank angle, FL
                                ' = (D − D1)/2, FH = tan(S_W) × FL and FH30 is half of what the
                                ' pitch leaves after two FH. With flank angle 60, D 6, D1 5 and P
                                ' 1: FL 0.5, FH ≈ 0.2887 and FH30 ≈ 0.2113, so FH + FH30 + FH +
                                ' FH30 = 1 = P.
                                If mG.CheckState <> CheckState.Unchecked Then
                                    '―――――――――――――――――――――――――――――――――――――――――――――――
                                    S_W = AkWahl.Flankenwinkel / 2
                                    FW_ = Fu.GradInBogenmass(S_W)
                                    FL = (D - D1) / 2
                                    FH = Math.Tan(FW_) * FL
                                    FH30 = (P - FH - FH) / 2

                                    ' FZKr = Länge / P sets the number of loop passes, each of
                                    ' which stacks one more copy of the pitch. With Länge 10 and P
                                    ' 1, ten copies are added above the first pitch.
                                    FZKr = Länge / P
                                    '―――――――――――――――――――――――――――――――――――――――――――――――
                                    Bild(0, 0) = Pkt(0, 0)
                                    Bild(0, 1) = Pkt(0, 1)
                                    ' Region 0 is placed FH above the bottom z = Fw − Länge and
                                    ' extruded −FH with taper π/2 − FW_, so it ends at the bottom.
                                    ' Regions 1, 2 and 3 follow upward at offsets +FH30, +FH and
                                    ' +FH30; regions 0 to 2 use radius PkR and region 3 uses D1/2.
                                    Bild(0, 2) = Pkt(0, 2) - Länge + Fw + FH                   'FH
                                    Bild(0, 3) = PkR

                                    Bild(1, 0) = Pkt(0, 0)
                                    Bild(1, 1) = Pkt(0, 1)
                                    Bild(1, 2) = Bild(0, 2)

                                    Bild(1, 3) = PkR

                                    Bild(2, 0) = Pkt(0, 0)
                                    Bild(2, 1) = Pkt(0, 1)
                                    Bild(2, 2) = Bild(1, 2) + FH30

                                    Bild(2, 3) = PkR

                                    Bild(3, 0) = Pkt(0, 0)
                                    Bild(3, 1) = Pkt(0, 1)
                                    Bild(3, 2) = Bild(2, 2) + FH            'FH

                                    Bild(3, 3) = D1 / 2

                                    Bild(4, 0) = Pkt(0, 0)
                                    Bild(4, 1) = Pkt(0, 1)
                                    Bild(4, 2) = Pkt(0, 2)

                                    Bild(5, 0) = Pkt(0, 0)
                                    Bild(5, 1) = Pkt(0, 1)
                                    Bild(5, 2) = Pkt(0, 2)

                                    ObjID = CAD.AddExtruded(CAD.AddRegion(Bild, 0, 0), -FH, Math.PI / 2 - FW_)
                                    TM1 = CAD.AddExtruded(CAD.AddRegion(Bild, 1, 1), FH30, 0)
                                    ObjID = CAD.Union3D(ObjID, TM1)
                                    TM1 = CAD.AddExtruded(CAD.AddRegion(Bild, 2, 2), FH, Math.PI / 2 - FW_)
                                    ObjID = CAD.Union3D(ObjID, TM1)

                                    TM1 = CAD.AddExtruded(CAD.AddRegion(Bild, 3, 3), FH30, 0)
                                    ObjID = CAD.Union3D(ObjID, TM1)

                                    ' TM1 keeps a copy of the single pitch. Each pass raises point
                                    ' 5 by P and moves a fresh copy from point 4 (the origin) to
                                    ' point 5, so pass i places its copy (i + 1)·P above the first
                                    ' pitch. The template copy is deleted after the loop.
                                    TM1 = ObjID.Copy

                                    For i = 0 To FZKr - 1
                                        Bild(5, 2) = Bild(5, 2) + P
                                        TM2 = TM1.Copy
                                        CAD.MoveObjekt(TM2, Bild, 4, 5)
                                        ObjID = CAD.Union3D(ObjID, TM2)
                                    Next i
                                    TM1.delete()

                                Else
                                    '―――――――――――――――――――――――――――――――――――――――――――――――
                                    Bild(0, 0) = Pkt(0, 0)
                                    Bild(0, 1) = Pkt(0, 1)
                                    Bild(0, 2) = Pkt(0, 2) + Fw
                                    Bild(0, 3) = PkR

                                    ' Without mG the body is a plain cylinder of radius PkR from z
                                    ' = Fw down by Länge.
                                    ObjID = CAD.AddExtruded(CAD.AddRegion(Bild, 0, 0), -Länge, 0)

                                End If

                                ' Top end for every view-4 norm. TM1 is a cylinder slightly wider
                                ' than the screw (PkR + 0.1), running from z = 3P down to z = 0.
                                ' From it the code subtracts an extrusion that starts at z = Fw
                                ' with radius PkR − DiT and runs −P with a −60° taper. Subtracting
                                ' TM1 then removes the body's material in that band outside the
                                ' tapered part.
                                Bild(0, 0) = Pkt(0, 0)
                                Bild(0, 1) = Pkt(0, 1)
                                Bild(0, 2) = Pkt(0, 2) + P * 3
                                Bild(0, 3) = PkR + 0.1

                                Bild(1, 0) = Pkt(0, 0)
                                Bild(1, 1) = Pkt(0, 1)
                                Bild(1, 2) = Pkt(0, 2) + Fw
                                Bild(1, 3) = PkR - DiT

                                TM1 = CAD.AddExtruded(CAD.AddRegion(Bild, 0, 0), -(P * 3), 0)         'L3


                                '―――――――――――――――――――――――――――――
                                TM2 = CAD.AddExtruded(CAD.AddRegion(Bild, 1, 1), -P, -Fu.GradInBogenmass(60))         'L4
                                TM1 = CAD.Subtraction3D(TM1, TM2)                                   'L5
                                ObjID = CAD.Subtraction3D(ObjID, TM1)                                  'L6

                                ' ISO2342_4 adds material on top of that: a 60° tapered extrusion
                                ' of height Fw from z = 0, a cylinder from z = 0 down to −Länge −
                                ' Fw + DBT + 2.5 P, and below it a tapered extrusion of length 2.5
                                ' P. Assuming P 0.5, with Länge 10, Fw 0.25 and b 3.6, the
                                ' cylinder ends at −5.40 and the tapered part at −6.65.
                                If "ISO2342_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Then

                                    Bild(0, 0) = Pkt(0, 0)
                                    Bild(0, 1) = Pkt(0, 1)
                                    Bild(0, 2) = Pkt(0, 2)
                                    Bild(0, 3) = PkR

                                    Bild(1, 0) = Pkt(0, 0)
                                    Bild(1, 1) = Pkt(0, 1)
                                    Bild(1, 2) = Pkt(0, 2) - Länge - Fw + DBT + 2.5 * P
                                    Bild(1, 3) = PkR

                                    TM1 = CAD.AddExtruded(CAD.AddRegion(Bild, 0, 0), Fw, Fu.GradInBogenmass(60))         'L20
                                    ObjID = CAD.Union3D(ObjID, TM1)                              'L21
                                    TM1 = CAD.AddExtruded(CAD.AddRegion(Bild, 0, 0), -Länge - Fw + DBT + 2.5 * P, 0)         'L44
                                    ObjID = CAD.Union3D(ObjID, TM1)
                                    TM1 = CAD.AddExtruded(CAD.AddRegion(Bild, 1, 1), -(2.5 * P), 0.38795524)         'L20
                                    ObjID = CAD.Union3D(ObjID, TM1)                              'L20

                                End If

                                ' The first four norms get the AddPolygon6 shape of size S (mode
                                ' "R") cut to depth T from z = Fw. All other norms get a slot of
                                ' width S across the full diameter D, built from the rectangle of
                                ' points 0 to 4, where point 4 repeats point 0.
                                If "ISO4026_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Or
                                   "ISO4027_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Or
                                   "ISO4028_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Or
                                   "ISO4029_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Then

                                    Bild(0, 0) = Pkt(0, 0)
                                    Bild(0, 1) = Pkt(0, 1)
                                    Bild(0, 2) = Pkt(0, 2) + Fw
                                    Bild(0, 3) = S

                                    ObjID = CAD.Subtraction3D(ObjID, CAD.AddExtruded(CAD.AddPolygon6(Bild, 0, "R"), -T, 0))

                                Else
                                    Bild(0, 0) = Pkt(0, 0) - PkR                'x 0
                                    Bild(0, 1) = Pkt(0, 1) + S / 2              'y 0
                                    Bild(0, 2) = Pkt(0, 2) + Fw                 'z 0
                                    Bild(0, 3) = 0                          'b 0

                                    Bild(1, 0) = Bild(0, 0) + D             'x 1
                                    Bild(1, 1) = Bild(0, 1)                 'y 1
                                    Bild(1, 2) = Bild(0, 2)                 'z 1
                                    Bild(1, 3) = 0                          'b 1

                                    Bild(2, 0) = Bild(1, 0)                 'x 2
                                    Bild(2, 1) = Bild(0, 1) - S             'y 2
                                    Bild(2, 2) = Bild(0, 2)                 'z 2
                                    Bild(2, 3) = 0                          'b 2

                                    Bild(3, 0) = Bild(0, 0)                 'x 3
                                    Bild(3, 1) = Bild(2, 1)                 'y 3
                                    Bild(3, 2) = Bild(0, 2)                 'z 3
                                    Bild(3, 3) = 0                          'b 3

                                    Bild(4, 0) = Bild(0, 0)                 'x 4
                                    Bild(4, 1) = Bild(0, 1)                 'y 4
                                    Bild(4, 2) = Bild(0, 2)                 'z 4
                                    Bild(4, 3) = 0                          'b 4

                                    ObjID = CAD.Subtraction3D(ObjID, CAD.AddExtruded(CAD.AddRegion(Bild, 0, 4), -T, 0))

                                End If

                                ' Bottom end, skipped for ISO2342_4, which has already built its
                                ' own. ISO4028_4 and ISO7435_4 subtract a revolved profile; the
                                ' other norms subtract a tapered ring.
                                If "ISO2342_4" <> AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Then


                                    If "ISO4028_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr OrElse
                                       "ISO7435_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Then

                                        ' Profile for the revolved cut, drawn in the XY plane at y
                                        ' = Fw − Länge. Points 0 to 3 run from DB − DBT out to PkR
                                        ' + 0.1 and up by Z2. Point 5 lies DBT up and out from
                                        ' point 0, and point 4 comes from CAD.Inters with 210° and
                                        ' DiL. Point 6 closes back to point 0 with
                                        ' −CAD.RadiusInAusbuchtung(0, 5, DBT) in column 3. Point 7
                                        ' is the origin and point 8 the Y direction used as the
                                        ' revolve axis.
                                        Bild(0, 0) = Pkt(0, 0) + DB - DBT
                                        Bild(0, 1) = Pkt(0, 1) - Länge + Fw
                                        Bild(0, 2) = Pkt(0, 2)
                                        Bild(0, 3) = 0

                                        Bild(1, 0) = Pkt(0, 0) + PkR + 0.1
                                        Bild(1, 1) = Bild(0, 1)
                                        Bild(1, 2) = Bild(0, 2)
                                        Bild(1, 3) = 0

                                        Bild(2, 0) = Bild(1, 0)
                                        Bild(2, 1) = Bild(1, 1) + Z2
                                        Bild(2, 2) = Bild(0, 2)
                                        Bild(2, 3) = 0

                                        Bild(3, 0) = Bild(2, 0) - 0.1
                                        Bild(3, 1) = Bild(2, 1)
                                        Bild(3, 2) = Bild(0, 2)
                                        Bild(3, 3) = 0

                                        Bild(5, 0) = Bild(0, 0) + DBT
                                        Bild(5, 1) = Bild(0, 1) + DBT
                                        Bild(5, 2) = Bild(0, 2)
                                        Bild(5, 3) = 0

                                        Pkt0 = CAD.Inters(Bild, 3, Nothing, Fu.GradInBogenmass(210), 5, Nothing, DiL, 3)
                                        Bild(4, 0) = Pkt0(0)
                                        Bild(4, 1) = Pkt0(1)
                                        Bild(4, 2) = Pkt0(2)
                                        Bild(4, 3) = 0

                                        Bild(6, 0) = Bild(0, 0)
                                        Bild(6, 1) = Bild(0, 1)
                                        Bild(6, 2) = Bild(0, 2)
                                        Bild(6, 3) = -CAD.RadiusInAusbuchtung(Bild, 0, 5, DBT)

                                        Bild(7, 0) = Pkt(0, 0)
                                        Bild(7, 1) = Pkt(0, 1)
                                        Bild(7, 2) = Pkt(0, 2)

                                        Bild(8, 0) = 0
                                        Bild(8, 1) = 1
                                        Bild(8, 2) = 0

                                        TM1 = CAD.AddRevolvedSolid(CAD.AddRegion(Bild, 0, 6), Bild, 7, 8)
                                        oben = CAD.LetztesElement
                                        ' oben is reused here as a temporary index and set again
                                        ' after the Select. The entities from oben − 1 to oben are
                                        ' rotated by 1.5707964, π/2 as a Single, about X through
                                        ' Pkt before the cut is subtracted.
                                        CAD.Rotate(oben - 1, oben, Pkt, "X"c, 1.5707964F)


                                        ObjID = CAD.Subtraction3D(ObjID, TM1)

                                    Else

                                        Bild(0, 0) = Pkt(0, 0)
                                        Bild(0, 1) = Pkt(0, 1)
                                        Bild(0, 2) = Pkt(0, 2) - Länge + Fw
                                        Bild(0, 3) = PkR + 0.1

                                        Bild(1, 0) = Bild(0, 0)
                                        Bild(1, 1) = Bild(0, 1)
                                        Bild(1, 2) = Bild(0, 2)
                                        Bild(1, 3) = DB

                                        ' TM1 is a cylinder of radius PkR + 0.1 and height 1.5 Z2
                                        ' from the bottom, and TM2 a tapered extrusion of radius
                                        ' DB. TM1 − TM2 is the ring outside the taper, which is
                                        ' then removed from the body. ISO4766 computes its taper
                                        ' as π/2 − atan(Z2 / ((D − D2)/2)): with D 6, D2 4.0 and
                                        ' Z2 0.5 that is π/2 − 0.4636 ≈ 1.1071. The other norms
                                        ' use 45°.
                                        TM1 = CAD.AddExtruded(CAD.AddRegion(Bild, 0, 0), Z2 * 1.5, 0)         'L3

                                        If "ISO4766_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Then
                                            TM2 = CAD.AddExtruded(CAD.AddRegion(Bild, 1, 1), Z2 * 1.5, -(DiL - Math.Atan(Z2 / ((D - D2) / 2))))
                                        Else
                                            TM2 = CAD.AddExtruded(CAD.AddRegion(Bild, 1, 1), Z2 * 1.5, -Fu.GradInBogenmass(45))         'L4
                                        End If

                                        TM1 = CAD.Subtraction3D(TM1, TM2)         'L3

                                        ' ISO4029_4 and ISO7436_4 also add a 60° tapered extrusion
                                        ' of radius DB and height Z2 to the cut body, so that
                                        ' volume is removed from the body as well.
                                        If "ISO4029_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr OrElse
                                        "ISO7436_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Then

                                            TM2 = CAD.AddExtruded(CAD.AddRegion(Bild, 1, 1), Z2, Fu.GradInBogenmass(60))        'L7
                                            TM1 = CAD.Union3D(TM1, TM2)         'L8
                                        End If


                                        ObjID = CAD.Subtraction3D(ObjID, TM1)         'L9

                                    End If

                                End If

                                ' The label is written once, on the final solid. ObjID is
                                ' reassigned by every Union3D and Subtraction3D call, so an
                                ' earlier label would sit on an intermediate object.
                                CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)



                                ' With the ISO2342 example values (Fw 0.25, Länge 10, b 3.6), the
                                ' circle lies at z = −6.15 with a radius just above PkR.
                                If mH.CheckState = CheckState.Checked And "ISO2342_4" = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr Then

                                    'Nur bei der ISO2342_4
                                    Bild(0, 0) = Pkt(0, 0)
                                    Bild(0, 1) = Pkt(0, 1)
                                    Bild(0, 2) = Pkt(0, 2) - Länge + Fw + DBT
                                    Bild(0, 3) = PkR + 0.0001
                                    Layer.NummerSeiteSetzen(7, "ME", False)    'Layer483 Kreis für Bohrung Mitte zwingend
                                    CAD.AddCircle(Bild, 0)
                                End If

                                '******************************************************
                        End Select
                        ' oben closes the range begun by unten, so InsertMR receives every entity
                        ' created by the chosen case.
                        oben = CAD.LetztesElement

                        CAD.StatusAnzeige(Sp.GS(0), False)

                        Try
                            ' Insert mode from the aB setting. Mode 0 only inserts. Modes 1 and 2
                            ' run the same code: Layer.NullSetzen first, then the insert, then the
                            ' part label on the entity at LetztesElement − 1 of CAD.Bereich. Any
                            ' exception in this block is caught and ignored, so the closing calls
                            ' below still run.
                            Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                                Case 0
                                    CAD.InsertMR(unten, oben, "ZENDERO_GEWINDESTIFT_", Bk, BE1, BE2, False, -1)
                                Case 1
                                    Layer.NullSetzen()
                                    CAD.InsertMR(unten, oben, "ZENDERO_GEWINDESTIFT_", Bk, BE1, BE2, False, -1)
                                    ObjID = CAD.Bereich.item(CAD.LetztesElement - 1)
                                    CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)
                                Case 2    'Nullpunkt eigenes Objekt
                                    Layer.NullSetzen()
                                    CAD.InsertMR(unten, oben, "ZENDERO_GEWINDESTIFT_", Bk, BE1, BE2, False, -1)
                                    ObjID = CAD.Bereich.item(CAD.LetztesElement - 1)
                                    CAD.OBVAZA_TeileNrSchreiben(ObjID, BE1, BE2, 0, 0, 0)

                            End Select
                        Catch ex As Exception
                        End Try

                        ' Closing sequence that matches the calls made before drawing;
                        ' Fu.FensterEinAus(Me, True) reverses the call made right after
                        ' ZurückAnfang.
                        CAD.AltParameterSetzen()
                        CAD.BksSetzen()
                        CAD.StatusAnzeige("", False)
                        CAD.ZurückEnde()

                        Fu.FensterEinAus(Me, True)
                    End If
                End If
            End If
        End If
        '######################################################################
    End Sub
#Region "FensterVordergrund"
    '############################################################################
    'Versuch daß sich Masken nicht überdecken  ===== Start =====
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.Panel1.MouseMove, L.MouseMove, L2.MouseMove, mnuTS.MouseMove, InfoBild.MouseMove, mnuTsAus.MouseMove
        ' Runs on every mouse move over the panel, tree, grid, toolstrip, its close entry and the
        ' info picture, so Fu.FormVordergrund is called repeatedly while the pointer moves over
        ' them.
        Fu.FormVordergrund(Me)
    End Sub
#End Region

End Class
