' Shows six norm tables (DIN471, DIN471-S, DIN471-S06, DIN471-S30, DIN472, DIN472-S), each with
' four view nodes in L. It fills L1 and L2 with the dimension rows of the chosen norm, and on OK
' it computes a point array from the chosen row and draws it through CAD as flat outlines with
' holes, side or hatched views, or extrusions. The shared state is AkWahl: one record per norm
' holding its last view and row, plus the index of the active record. Form_Load parses AkWahl from
' the stored "Wahl" text and Form_Closing writes it back. Selecting in L switches the active
' record and reloads the table through ListeEinlesen, while the L1 and L2 handlers keep PosListe
' in step. The aktuall flag stays False during loading, rebuilds and programmatic selections, so
' the event handlers then neither store settings nor call back into each other.
Option Explicit On
Imports System.Math
Imports PellaTra.Sonstige_Funktionen
Imports PellaTra.OBVAZA_CAD_Funktionen
Imports PellaTra.OBVAZA_Windows_Funktionen

Imports System.ComponentModel
Imports PellaTra.Definitionen


Partial Public Class Sicherungsringe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Name under which this window's own entries (Wahl, BrowserAnzeigeArt, TsErw, TsFix and the
    ''' window values) are written and read; it is also handed to FensterAnpassen and
    ''' resizeUndSplitterSichern so those helpers use the same entry group.
    ''' </summary>
    Public Const Key = "Sicherungsringe"
    ''' <summary>
    ''' Guard flag read by nearly every event handler here: settings are stored and controls
    ''' synchronised only while it is True. It stays False until Form_Load finishes, and code
    ''' switches it off around its own changes to controls (rebuilding L, refilling L2, minimizing,
    ''' closing), so the events those changes raise do nothing.
    ''' </summary>
    Public aktuall As Boolean

    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- Form - Load -------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Keeps every guarded handler idle while the controls below are set from stored values;
        ' only the last line of this method turns it back on.
        aktuall = False
        ' Seeds the entries under Key that later code reads: Wahl right below, BrowserAnzeigeArt
        ' in Form_Shown, and TsErw and TsFix near the end of this method.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 425)
        Reg.Vorgabe(Key, "Wmax", 730)
        Reg.Vorgabe(Key, "Hmin", 560)
        Reg.Vorgabe(Key, "Hmax", 560)
        Reg.Vorgabe(Key, "BrowserAnzeigeArt", 2)
        ' Wahl layout: the index of the active record first, then one
        ' "Normnamen|AnsichsNr|PosListe" record per norm, all separated by ♪. In this value the
        ' active index is 0, and the first record is DIN471 with view 1 and table row 17.
        Reg.Vorgabe(Key, "Wahl", "0♪DIN471|1|17♪DIN471-S|4|6♪DIN471-S06|1|0♪DIN471-S30|4|2♪DIN472|1|12♪DIN472-S|1|0")
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' All captions and tooltips come from the Sp.SiRi and Sp.Alle tables by index, and the
        ' window title also gets Programm.Überschrift appended.
        Me.Text = Sp.SiRi(0) & Programm.Überschrift
        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mH.Text = Sp.Alle(4)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)
        Text_1.Text = Sp.SiRi(1)
        mnuText.Text = Sp.Alle(12)
        mnuTextUndBilder.Text = Sp.Alle(13)
        mnuErweitern.Text = Sp.Alle(14)
        mnuReduzieren.Text = Sp.Alle(15)
        Me.Visible = False
        ' The "mTT" setting switches between two states: when it is set, the control box and
        ' tooltips are shown; otherwise both are off and no tooltip texts are assigned.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) = True Then
            Me.ControlBox = True
            TT.Active = True
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))
            mnuTsOK.ToolTipText = Sp.SiRi(3)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
            TT.SetToolTip(InfoBild, Sp.Alle(67))
        Else
            Me.ControlBox = False
            TT.Active = False
        End If
        ' Splitting the Wahl text on ♪ gives the active index in element 0 and one record in each
        ' later element. With the default value this gives 7 elements, and "0" becomes
        ' PosDatenSatz.
        Dim daten As System.Array = Reg.Lesen(Key, "Wahl").ToString().Split("♪")
        AkWahl.PosDatenSatz = daten(0)
        ' One slot per record after the leading index, so 7 elements give Daten(0 To 5). The text
        ' must contain at least PosDatenSatz + 1 records, because ListeEinlesen indexes
        ' Daten(PosDatenSatz) straight after this loop.
        ReDim AkWahl.Daten(daten.Length - 2)
        Dim subdaten As System.Array
        ' Element a fills slot a - 1. Each record must have three "|" fields, or the subdaten
        ' index throws. The third field is converted implicitly to Short for PosListe.
        For a As Short = 1 To daten.Length - 1
            subdaten = daten(a).ToString().Split("|")
            With AkWahl.Daten(a - 1)
                .Normnamen = subdaten(0) 'Normnamen und Oberbegriff
                .AnsichsNr = subdaten(1) 'Bildnummer
                .PosListe = subdaten(2) 'Position in der Datenliste
            End With
        Next

        ' Filling the table while aktuall is still False means that selecting the saved row inside
        ' ListeEinlesen does not write back through L2_SelectionChanged.
        ListeEinlesen()
        ' Must come after ListeEinlesen, because TabKopf inside it clears and recreates the
        ' columns; set earlier, this header text would be lost.
        L2.Columns(0).HeaderText = Sp.Sch(5)

        ' The mM, vZ and mH check states are stored as CheckState numbers by their handlers below
        ' and restored here. OK later reads these check states directly when it draws.
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mH.CheckState = Reg.Lesen("Einstellungen", "mH")
        ' aB2 is enabled only when Programm.ProgArtWahl is 2; for 0 and 1 it stays disabled. The
        ' stored "aB" choice is still restored into it below.
        Select Case Programm.ProgArtWahl
            Case 0 '3D
                aB2.Enabled = False
            Case 1 '3D
                aB2.Enabled = False
            Case 2 '2D
                aB2.Enabled = True
        End Select
        ' Restores the insertion choice 0, 1 or 2 that the aB handlers store and that OK reads
        ' back when it inserts the drawn elements.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0 : aB0.Checked = True
            Case 1 : aB1.Checked = True
            Case 2 : aB2.Checked = True
        End Select
        mnuTS.Cursor = Cursors.Hand
        ' The toolbar check marks are restored before FensterAnpassen runs. The same
        ' FensterAnpassen call is repeated after either mark changes in mnuTsErw_Click and
        ' mnuTsFix_Click.
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        aktuall = True
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- Form - Aktivieren -------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Applies the saved display mode through the same click handlers the menu uses, so the
        ' mode is written back, L is built and the active record's node is selected. For any other
        ' stored value neither handler runs, and L is not filled here.
        Select Case CInt(Reg.Lesen(Key, "BrowserAnzeigeArt"))
            Case 1 : mnuText_Click(sender, e)
            Case 2 : mnuTextUndBilder_Click(sender, e)
        End Select
        L.Select()
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- Form - Schliessen -------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub Form_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        aktuall = False ' beim Freigeben leert das Raster seine Auswahl; L2_SelectionChanged bleibt dann still
        ' Serialises AkWahl back into the layout parsed in Form_Load. For example, index 0 and one
        ' record DIN471/1/17 give "0♪DIN471|1|17♪"; the loop ends every record with ♪.
        Dim daten As String = AkWahl.PosDatenSatz.ToString() & "♪"
        For a As Short = 0 To AkWahl.Daten.Length - 1
            With AkWahl.Daten(a)
                daten = daten & .Normnamen & "|"
                daten = daten & .AnsichsNr & "|"
                daten = daten & .PosListe & "♪"
            End With
        Next
        ' TrimEnd strips the trailing ♪ so the stored text has exactly one separator between
        ' elements, matching the Split in Form_Load.
        Reg.Schreiben(Key, "Wahl", daten.TrimEnd("♪"))

        Fu.StarteBefehl(StartCode, "*L", "")


    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- Form - Help Button Clicked ----------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub HelpButton_Clicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        ' The same help page is opened by mnuTsHilf_Click.
        Dim name As String = "sicherungsringe.htm"
        Fu.HilfeDateiStart(name)
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- Form -  Verschieben -----------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub Form_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Moves that happen while the window is being set up or minimized are not passed to
        ' Fu.FormMove.
        If aktuall = True Then
            Fu.FormMove(Me)
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- Button1 -Info -----------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub InfoBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- Einfügen RadioButton ----------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub aB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aB2.CheckedChanged
        ' Each aB button stores its own number under "aB" whenever its state changes after
        ' loading. OK reads this value to choose between the three insertion branches at its end.
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "aB", 2)
        End If
    End Sub

    Private Sub aB0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aB0.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "aB", 0)
        End If
    End Sub

    Private Sub aB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aB1.CheckedChanged
        If aktuall = True Then
            Reg.Schreiben("Einstellungen", "aB", 1)
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- Check Boxen -------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub mM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckStateChanged
        ' Stores the CheckState number (0, 1 or 2) under "Einstellungen" so that Form_Load can
        ' restore it. The guard keeps that restore from writing the same value back.
        If aktuall = True Then Reg.Schreiben("Einstellungen", "mM", mM.CheckState)
    End Sub
    Private Sub vZ_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vZ.CheckStateChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "vZ", vZ.CheckState)
    End Sub
    Private Sub mH_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mH.CheckStateChanged
        If aktuall = True Then Reg.Schreiben("Einstellungen", "mH", mH.CheckState)
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- Splitter, Dialog  verschieben -------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub SC1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SC1.SplitterMoved
        ' Layout is saved only after loading has finished, so the sizes applied while the window
        ' opens are not stored again.
        If aktuall = True Then Fu.resizeUndSplitterSichern(Me, Key)
    End Sub
    Private Sub Sicherungsringe_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Guarded like the splitter handler. mnuTsMin_Click turns aktuall off while minimizing, so
        ' the minimized size is not saved here.
        If aktuall = True Then Fu.resizeUndSplitterSichern(Me, Key)
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------- ToolStrip ---------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------

    '<<<<<<<<<<<<<<<<----------- Button Tools - erweitern

    Private Sub mnuTsErw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        ' Writes the new TsErw mark and then reapplies the window layout with the same arguments
        ' as in Form_Load.
        If aktuall = True Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    '<<<<<<<<<<<<<<<<----------- Button Tools - fixieren

    Private Sub mnuTsFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        ' Writes TsFix and reapplies the window layout. This handler has no aktuall check, so it
        ' also writes when clicked before loading has ended.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    '<<<<<<<<<<<<<<<<----------- Button Tools - OK

    Private Sub mnuTsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
        ' Same drawing path as a double-click on L or on L2; OK itself checks the selected node
        ' and the row count.
        OK()
    End Sub
    '<<<<<<<<<<<<<<<<----------- Button Tools - minimieren

    Private Sub mnuTsMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        ' With aktuall off, the Resize and Move events raised by minimizing neither save nor move
        ' anything; the flag is restored straight afterwards.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    '<<<<<<<<<<<<<<<<----------- Button Tools - help
    Private Sub mnuTsHilf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Dim name As String = "sicherungsringe.htm"
        Fu.HilfeDateiStart(name)
    End Sub
    '<<<<<<<<<<<<<<<<----------- Button Tools - aus
    Private Sub mnuTsAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        ' Closing runs Form_Closing, which saves the current selection.
        Me.Close()
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------- Liste/Browser -----------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------
    '----------------------------------------------------------------------------------------------------------------------

    Private Sub L_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles L.AfterSelect
        ' Programmatic selections in BrowserAnzeigeArtSetzen run with aktuall False, so only
        ' selections made by the user switch records or reload the table.
        If aktuall = True Then
            Dim knoten As System.Windows.Forms.TreeNode = e.Node
            ' Child node names are "Norm_View", for example "DIN471-S_3", which splits into
            ' {"DIN471-S", "3"}. Top nodes carry only the norm name and give a single element.
            Dim namen As System.Array = knoten.Name.Split("_")

            If namen.Length > 1 Then
                ' For a child of the norm already shown, only the view number changes; the table
                ' rows stay the same, so no reload is needed.
                If namen(0) = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                    AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = namen(1)
                Else
                    ' Finds the record whose Normnamen equals the node's norm exactly. If none
                    ' matches, PosDatenSatz is left unchanged.
                    For i As Short = 0 To AkWahl.Daten.Length - 1
                        If namen(0) = AkWahl.Daten(i).Normnamen Then
                            AkWahl.PosDatenSatz = i
                            Exit For
                        End If
                    Next i
                    AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = namen(1)
                    ' The table is refilled for the new norm with aktuall off, so the row
                    ' selection made inside ListeEinlesen restores the record's saved PosListe
                    ' instead of overwriting it.
                    aktuall = False : ListeEinlesen() : aktuall = True
                End If
            Else
                ' A top node only switches records, and keeps the view stored in that record. The
                ' match uses StartsWith and takes the first hit, so it depends on record order:
                ' "DIN472" finds the DIN472 record only while that record comes before DIN472-S,
                ' as in the default Wahl value.
                If namen(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                    For i As Short = 0 To AkWahl.Daten.Length - 1
                        If AkWahl.Daten(i).Normnamen.StartsWith(namen(0)) Then
                            AkWahl.PosDatenSatz = i
                            aktuall = False : ListeEinlesen() : aktuall = True
                            Exit For
                        End If
                    Next
                End If
            End If

        End If
        ' Runs even when the guard above is off, so mH follows the active record after
        ' programmatic selections too. AnsichsNr is a string compared numerically with 1, so only
        ' view 1 enables mH.
        If AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = 1 Then
            mH.Enabled = True
        Else
            mH.Enabled = False
        End If
    End Sub

    '----------------------------------------------------------------------------------------------
    Private Sub L_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L.DoubleClick
        ' A record whose view is "0" is not drawn; any other view goes to OK, which then checks
        ' the selected node itself.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            Case "0" : Exit Sub
            Case Else : OK()
        End Select
    End Sub

    '----------------------------------------------------------------------------------------------

    Private Sub mnuText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuText.Click
        ' Stores mode 1 and rebuilds; BrowserAnzeigeArtSetzen reads the mode back from the stored
        ' entry, not from the menu item.
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuTextUndBilder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTextUndBilder.Click
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuErweitern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuErweitern.Click
        L.ExpandAll()
    End Sub

    Private Sub mnuReduzieren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReduzieren.Click
        L.CollapseAll()
    End Sub
    ''' <summary>
    ''' Mode 1 shows text only, with no image list, 20-pixel rows and an 8-point font. Mode 2 uses
    ''' ImagelistFürListe, 45-pixel rows and a 10-point font. Each new Font keeps L's family, style
    ''' and unit and changes only the size.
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
                L.Font = New System.Drawing.Font(L.Font.Name, 8, L.Font.Style, L.Font.Unit)
            Case 2
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
                mnuTextUndBilder.Checked = True
                mnuText.Checked = False
                L.ImageList = ImagelistFürListe
                L.ItemHeight = 45
                L.Indent = 0
                L.Font = New System.Drawing.Font(L.Font.Name, 10, L.Font.Style, L.Font.Unit)
        End Select
        ' Clearing and refilling L raises selection events, and aktuall stays off until the end of
        ' this method so L_AfterSelect does not switch records during the rebuild.
        aktuall = False : BrowserAnzeige() : L.Refresh()
        With AkWahl.Daten(AkWahl.PosDatenSatz)
            ' Searches all levels for the node named after the active record. For example, record
            ' DIN472 with view 1 looks for "DIN472_1". Only children _1 to _4 exist, so a view
            ' outside that range finds nothing and no node is selected.
            Dim Treenode As System.Windows.Forms.TreeNode() =
                L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If Treenode.Length <> 0 Then
                ' A view of "0" is not expanded. Setting SelectedNode still raises L_AfterSelect,
                ' which with aktuall False only updates mH.
                If .AnsichsNr <> "0" Then Treenode(0).Expand()
                L.SelectedNode = Treenode(0)
            End If
        End With
        aktuall = True
    End Sub
    ''' <summary>
    ''' Rebuilds L from scratch: six top nodes named after the norms, each with four children "_1"
    ''' to "_4" whose texts are Sp.SiRi(2) to Sp.SiRi(5). The two image indexes per node select
    ''' pictures in the image list set by BrowserAnzeigeArtSetzen.
    ''' </summary>
    Private Sub BrowserAnzeige()
        L.Nodes.Clear()

        Dim NameNeu As String
        Dim OberBegriff As System.Windows.Forms.TreeNode
        NameNeu = "DIN471"
        OberBegriff = L.Nodes.Add(NameNeu, NameNeu & "   " & Sp.SiRi(6), 0, 0)
        OberBegriff.Nodes.Add(NameNeu & "_1", Sp.SiRi(2), 0, 0)
        OberBegriff.Nodes.Add(NameNeu & "_2", Sp.SiRi(3), 1, 1)
        OberBegriff.Nodes.Add(NameNeu & "_3", Sp.SiRi(4), 2, 2)
        OberBegriff.Nodes.Add(NameNeu & "_4", Sp.SiRi(5), 3, 3)
        ' When ProgArtWahl is 0, the "_4" child is greyed and tagged "2D". OK returns as soon as
        ' the selected node has any Tag, so these nodes cannot be drawn. The same step follows
        ' each of the six norms below.
        If Programm.ProgArtWahl = 0 Then '3D
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).ForeColor = Color.Gray
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).Tag = "2D"
        End If

        NameNeu = "DIN471-S"
        OberBegriff = L.Nodes.Add(NameNeu, NameNeu & "   " & Sp.SiRi(7), 8, 8)
        OberBegriff.Nodes.Add(NameNeu & "_1", Sp.SiRi(2), 8, 8)
        OberBegriff.Nodes.Add(NameNeu & "_2", Sp.SiRi(3), 9, 9)
        OberBegriff.Nodes.Add(NameNeu & "_3", Sp.SiRi(4), 10, 10)
        OberBegriff.Nodes.Add(NameNeu & "_4", Sp.SiRi(5), 3, 3)
        If Programm.ProgArtWahl = 0 Then '3D
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).ForeColor = Color.Gray
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).Tag = "2D"
        End If

        NameNeu = "DIN471-S06"
        OberBegriff = L.Nodes.Add(NameNeu, NameNeu & "   " & Sp.SiRi(8), 8, 8)
        OberBegriff.Nodes.Add(NameNeu & "_1", Sp.SiRi(2), 8, 8)
        OberBegriff.Nodes.Add(NameNeu & "_2", Sp.SiRi(3), 9, 9)
        OberBegriff.Nodes.Add(NameNeu & "_3", Sp.SiRi(4), 10, 10)
        OberBegriff.Nodes.Add(NameNeu & "_4", Sp.SiRi(5), 3, 3)
        If Programm.ProgArtWahl = 0 Then '3D
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).ForeColor = Color.Gray
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).Tag = "2D"
        End If

        NameNeu = "DIN471-S30"
        OberBegriff = L.Nodes.Add(NameNeu, NameNeu & "   " & Sp.SiRi(9), 14, 14)
        OberBegriff.Nodes.Add(NameNeu & "_1", Sp.SiRi(2), 14, 14)
        OberBegriff.Nodes.Add(NameNeu & "_2", Sp.SiRi(3), 9, 9)
        OberBegriff.Nodes.Add(NameNeu & "_3", Sp.SiRi(4), 16, 16)
        OberBegriff.Nodes.Add(NameNeu & "_4", Sp.SiRi(5), 15, 15)
        If Programm.ProgArtWahl = 0 Then '3D
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).ForeColor = Color.Gray
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).Tag = "2D"
        End If

        NameNeu = "DIN472"
        OberBegriff = L.Nodes.Add(NameNeu, NameNeu & "   " & Sp.SiRi(10), 4, 4)
        OberBegriff.Nodes.Add(NameNeu & "_1", Sp.SiRi(2), 4, 4)
        OberBegriff.Nodes.Add(NameNeu & "_2", Sp.SiRi(3), 5, 5)
        OberBegriff.Nodes.Add(NameNeu & "_3", Sp.SiRi(4), 6, 6)
        OberBegriff.Nodes.Add(NameNeu & "_4", Sp.SiRi(5), 7, 7)
        If Programm.ProgArtWahl = 0 Then '3D
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).ForeColor = Color.Gray
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).Tag = "2D"
        End If

        NameNeu = "DIN472-S"
        OberBegriff = L.Nodes.Add(NameNeu, NameNeu & "   " & Sp.SiRi(11), 11, 11)
        OberBegriff.Nodes.Add(NameNeu & "_1", Sp.SiRi(2), 11, 11)
        OberBegriff.Nodes.Add(NameNeu & "_2", Sp.SiRi(3), 12, 12)
        OberBegriff.Nodes.Add(NameNeu & "_3", Sp.SiRi(4), 13, 13)
        OberBegriff.Nodes.Add(NameNeu & "_4", Sp.SiRi(5), 7, 7)
        If Programm.ProgArtWahl = 0 Then '3D
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).ForeColor = Color.Gray
            OberBegriff.Nodes(OberBegriff.Nodes.Count - 1).Tag = "2D"
        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub L1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L1.SelectedIndexChanged
        ' L1 and L2 share row indexes, because ListeEinlesen adds one L1 item per L2 row. Any
        ' exception, for example from a SelectedIndex of -1, is caught and ignored.
        Try
            If aktuall = True Then
                L2.Rows(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub L2_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2.SelectionChanged
        If aktuall = True AndAlso L2.SelectedRows.Count > 0 Then ' ein Klick leert die Auswahl, bevor er die neue Zeile wählt
            ' With the guard off, setting L1.Text below cannot loop back through
            ' L1_SelectionChanged into another L2 selection.
            aktuall = False
            ' The selected row index becomes the active record's PosListe, which ListeEinlesen and
            ' OK use to find the row again.
            AkWahl.Daten(AkWahl.PosDatenSatz).PosListe = L2.SelectedRows(0).Index 'Position in der Datenliste
            L1.Text = L1.Items(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)
            aktuall = True
        End If
    End Sub

    Private Sub L2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L2.MouseDoubleClick
        ' The string AnsichsNr is compared numerically, so only views greater than 0 lead to OK.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            Case Is > 0 : OK()
        End Select
    End Sub

    Private Sub ListeEinlesen()
        ' Stays Nothing if the norm name matches none of the cases below.
        Dim ListenErg As LiEinstich = Nothing
        Dim TabellenkopfNr As String = ""
        Dim TeileNrMerker As String = ""
        Dim t1, t2, t3, t4, t5, t6, t7, t8, t9, t10, t11, t12, t13, t14, t15 As String
        ' Every norm gets the same nine headers, d1, d2, m, n, s, a, b, d5 and d4, followed by six
        ' empty ones. Some cases fill t15 down to t1 and pass them in reverse order, so TabKopf
        ' sees the same sequence. The first variable assigned in each case holds the norm name for
        ' Listen.EinstichListen before it is reused for a header.
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
            Case "DIN471"
                ListenErg = Listen.EinstichListen("DIN471")
                t1 = "d1"
                t2 = "d2"
                t3 = "m"
                t4 = "n"
                t5 = "s"
                t6 = "a"
                t7 = "b"
                t8 = "d5"
                t9 = "d4"
                t10 = ""
                t11 = ""
                t12 = ""
                t13 = ""
                t14 = ""
                t15 = ""

                TabKopf(t1, t2, t3, t4, t5, t6, t7, t8, t9, t10, t11, t12, t13, t14, t15)
                ' All DIN471 variants except S30 share one picture and both DIN472 norms share
                ' another; DIN471-S30 has its own.
                Fu.BildAnzeigen("SicherungsRing471.wmf", InfoBild)

            Case "DIN471-S"
                t15 = "DIN471-S"
                ListenErg = Listen.EinstichListen(t15)

                t15 = "d1"
                t14 = "d2"
                t13 = "m"
                t12 = "n"
                t11 = "s"
                t10 = "a"
                t9 = "b"
                t8 = "d5"
                t7 = "d4"
                t6 = ""
                t5 = ""
                t4 = ""
                t3 = ""
                t2 = ""
                t1 = ""

                TabKopf(t15, t14, t13, t12, t11, t10, t9, t8, t7, t6, t5, t4, t3, t2, t1)
                Fu.BildAnzeigen("SicherungsRing471.wmf", InfoBild)

            Case "DIN471-S06"
                t1 = "DIN471-S06"
                ListenErg = Listen.EinstichListen(t1)
                t1 = "d1"
                t2 = "d2"
                t3 = "m"
                t4 = "n"
                t5 = "s"
                t6 = "a"
                t7 = "b"
                t8 = "d5"
                t9 = "d4"
                t10 = ""
                t11 = ""
                t12 = ""
                t13 = ""
                t14 = ""
                t15 = ""

                TabKopf(t1, t2, t3, t4, t5, t6, t7, t8, t9, t10, t11, t12, t13, t14, t15)
                Fu.BildAnzeigen("SicherungsRing471.wmf", InfoBild)

            Case "DIN471-S30"
                t15 = "DIN471-S30"
                ListenErg = Listen.EinstichListen(t15)

                t15 = "d1"
                t14 = "d2"
                t13 = "m"
                t12 = "n"
                t11 = "s"
                t10 = "a"
                t9 = "b"
                t8 = "d5"
                t7 = "d4"
                t6 = ""
                t5 = ""
                t4 = ""
                t3 = ""
                t2 = ""
                t1 = ""

                TabKopf(t15, t14, t13, t12, t11, t10, t9, t8, t7, t6, t5, t4, t3, t2, t1)
                Fu.BildAnzeigen("SicherungsRing471-S30.wmf", InfoBild)

            Case "DIN472"
                t1 = "DIN472"
                ListenErg = Listen.EinstichListen(t1)

                t1 = "d1"
                t2 = "d2"
                t3 = "m"
                t4 = "n"
                t5 = "s"
                t6 = "a"
                t7 = "b"
                t8 = "d5"
                t9 = "d4"
                t10 = ""
                t11 = ""
                t12 = ""
                t13 = ""
                t14 = ""
                t15 = ""

                TabKopf(t1, t2, t3, t4, t5, t6, t7, t8, t9, t10, t11, t12, t13, t14, t15)
                Fu.BildAnzeigen("SicherungsRing472.wmf", InfoBild)

            Case "DIN472-S"
                t15 = "DIN472-S"
                ListenErg = Listen.EinstichListen(t15)

                t15 = "d1"
                t14 = "d2"
                t13 = "m"
                t12 = "n"
                t11 = "s"
                t10 = "a"
                t9 = "b"
                t8 = "d5"
                t7 = "d4"
                t6 = ""
                t5 = ""
                t4 = ""
                t3 = ""
                t2 = ""
                t1 = ""

                TabKopf(t15, t14, t13, t12, t11, t10, t9, t8, t7, t6, t5, t4, t3, t2, t1)
                Fu.BildAnzeigen("SicherungsRing472.wmf", InfoBild)

            Case Else
                MsgBox("nix gewählt")
        End Select

        ' Both controls are cleared before the empty-data exit below, so a norm without rows
        ' leaves them empty.
        L1.Items.Clear()
        L2.Rows.Clear()
        ' Eine Ausführung ohne Tabelle (Listen liefert Daten "") zeigt wie Case Else "nix gewählt"; die Liste bleibt leer.
        If ListenErg.Daten = "" Then
            ' In Visual Basic, comparing a Nothing string with "" gives True, so the test above
            ' also catches Daten = Nothing; this line lets only a real empty string show the
            ' message, and Nothing exits silently.
            If ListenErg.Daten IsNot Nothing Then MsgBox("nix gewählt")
            Exit Sub
        End If
        ' Autosizing is off while rows are added and is switched back on after the loop, so sizes
        ' are computed once over all rows instead of after each added row.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        ' Data format: rows separated by ♪, fields by "|". Field 0 of each row is the first column
        ' value and is also the text shown in L1.
        Dim DaZerleg As System.Array = ListenErg.Daten.Split("♪")
        Dim ZeilenZerleg As System.Array

        Dim i As Short
        For i = 0 To DaZerleg.Length - 1
            ZeilenZerleg = DaZerleg(i).Split("|")
            ' One L1 item per L2 row, in the same order. This keeps the shared index that
            ' L1_SelectedIndexChanged and L2_SelectionChanged rely on.
            L1.Items.Add(ZeilenZerleg(0).ToString().Trim)
            Dim index As Short = L2.Rows.Add()
            ' Field j goes into column j, so a row must not have more fields than the nine columns
            ' TabKopf created, or Cells(j) throws.
            For j As Short = 0 To ZeilenZerleg.Length - 1
                L2.Rows(index).Cells(j).Value = ZeilenZerleg(j).ToString() 'Zeile hinzufügen
            Next
            ' The last column's value is replaced by field 0 plus twice field 5, formatted with
            ' one decimal. For example, "10" and "0.6" give 11.2, shown with the current culture's
            ' separator. OK reads this cell as Cells(8) into d5.
            L2.Rows(index).Cells(L2.Rows(index).Cells.Count - 1).Value =
                            String.Format("{0:N1}", Fu.StringInDouble(ZeilenZerleg(0)) +
                                                    Fu.StringInDouble(ZeilenZerleg(5)) * 2) 'Wellendurchmesser
        Next
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        ' The active record's saved row is reselected. PosListe must be below the row count, or
        ' Items(L1Nr) and Rows(L1Nr) throw.
        Dim L1Nr As Short = AkWahl.Daten(AkWahl.PosDatenSatz).PosListe
        L1.Text = L1.Items(L1Nr).ToString

        L2.Rows(L1Nr).Selected = True 'markieren
        ' FirstDisplayedScrollingRowIndex is -1 while no row can be displayed, and the scroll is
        ' skipped in that case.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = L1Nr 'anzeigen
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub TabKopf(ByRef W1 As String, ByRef W2 As String, ByRef W3 As String, ByRef W4 As String,
                        ByRef W5 As String, ByRef W6 As String, ByRef W7 As String, ByRef W8 As String,
                        ByRef W9 As String, ByRef W10 As String, ByRef W11 As String, ByRef W12 As String,
                        ByRef W13 As String, ByRef W14 As String, ByRef W15 As String)

        ' Clearing columns also drops the rows and raises selection events. The caller's aktuall
        ' value is saved and restored, so the flag is left as it was found, whether True or False.
        Dim tmp As Boolean = aktuall
        aktuall = False

        With L2.Columns
            .Clear()

            ' Each header is written to a fixed column position, so .Item(n) exists only if every
            ' earlier header was non-empty. Callers must therefore put all non-empty headers
            ' first; all shown callers pass nine names followed by six empty strings.
            If W1 <> "" Then '1 
                .Add(W1, W1)
                .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W2 <> "" Then '2
                .Add(W2, W2)
                .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W3 <> "" Then '3
                .Add(W3, W3)
                .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W4 <> "" Then '4
                .Add(W4, W4)
                .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W5 <> "" Then '5
                .Add(W5, W5)
                .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W6 <> "" Then '6 
                .Add(W6, W6)
                .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W7 <> "" Then '7
                .Add(W7, W7)
                .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W8 <> "" Then '8
                .Add(W8, W8)
                .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W9 <> "" Then '9 
                .Add(W9, W9)
                .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W10 <> "" Then '10
                .Add(W10, W10)
                .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W11 <> "" Then '11
                .Add(W11, W11)
                .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W12 <> "" Then '12
                .Add(W12, W12)
                .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W13 <> "" Then '13
                .Add(W13, W13)
                .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W14 <> "" Then '14
                .Add(W14, W14)
                .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
            If W15 <> "" Then '15
                .Add(W14, W14)
                .Item(14).SortMode = DataGridViewColumnSortMode.NotSortable
            End If
        End With
        aktuall = tmp
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub OK()
        ' Only child nodes (Level 1) are drawn. A top node, a node tagged "2D" by BrowserAnzeige
        ' or an empty table returns before CAD is touched.
        If L.SelectedNode.Level > 0 Then
            If L.SelectedNode.Tag IsNot Nothing OrElse L2.RowCount = 0 Then Exit Sub ' leere Liste: nichts zu zeichnen
            ' If CAD.Start fails, nothing has been changed yet. After ZurückAnfang, every path out
            ' of this method ends with ZurückEnde.
            If Not CAD.Start(True, True) Then Exit Sub
            CAD.ZurückAnfang()

            Dim i As Integer
            Dim k As Integer
            Dim dWelle As Double
            Dim d1 As Double
            Dim m As Double
            Dim n As Double
            Dim B1 As Double
            Dim v As Double
            Dim d6 As Double
            Dim a As Double
            Dim d5 As Double
            Dim Winkel As Double
            Dim J1 As Double
            Dim w1 As Double
            Dim W2 As Double
            Dim u As Object = Nothing
            Dim uX As Object = Nothing
            Dim uY As Object = Nothing
            Dim uZ As Object = Nothing
            Dim u2 As Object
            ' Pkt rows are points: columns 0 to 2 are x, y and z. The ReDim in each branch adds
            ' column 3 for a per-point value: the radius for points passed to AddCircle, and the
            ' PunktInAusbuchtung result (or a fixed -1) for polyline vertices.
            Dim Pkt(0, 2) As Double
            Pkt(0, 0) = 0
            Pkt(0, 1) = 0
            Pkt(0, 2) = 0

            Dim SkalPos As Double = Fu.MassstabSkalierungAsDouble(2)
            ' P4 is the length by which the center lines ("Mittellinien") reach past the part's
            ' outline. It is the stored "MlÜs" value scaled by Fu.MassstabSkalierungAsDouble(2).
            Dim P4 As Double = Reg.Lesen("Einstellungen", "MlÜs") * SkalPos
            Dim TeileNummer As String = ""
            Dim TeileNummerzInfo As String = ""
            ' Reads the L2 row saved as the active record's PosListe, which is not necessarily the
            ' row L2 currently shows selected.
            With L2.Rows(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)

                ' Branch key built from norm and view, for example "DIN471-S30" with view "3"
                ' gives "DIN471-S30_3". It selects both the geometry group and the drawing variant
                ' below.
                Dim NumMit As String = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
#Region "Variabelen"
                ' From here on, every exit path (the three paper-space exits and the normal end)
                ' calls AltParameterSetzen, BksSetzen, ZurückEnde and FensterEinAus(Me, True) in
                ' that order. Any new exit must do the same.
                Fu.FensterEinAus(Me, False)
                'BKS_Que
                CAD.BksSichernWsetzen()
                CAD.AltParameterSichern()
                ' i, taken before drawing, and k, taken after it, mark the range of elements
                ' created here that InsertMR receives.
                i = CAD.LetztesElement()
                ' All six norms read the same nine cells; only TeileNummer differs. Cells(8) holds
                ' the value ListeEinlesen computed from fields 0 and 5. TeileNummerzInfo joins the
                ' first cell and B1, for example 10 and 1 give "10x1".
                Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
                    Case "DIN471"
                        TeileNummer = "OBVAZA|000471"
                        dWelle = Fu.StringInDouble(.Cells(0).Value) 'Welle 
                        d1 = Fu.StringInDouble(.Cells(1).Value) 'Durchmesser
                        m = Fu.StringInDouble(.Cells(2).Value)
                        n = Fu.StringInDouble(.Cells(3).Value)
                        B1 = Fu.StringInDouble(.Cells(4).Value)
                        v = Fu.StringInDouble(.Cells(5).Value)
                        d6 = Fu.StringInDouble(.Cells(6).Value)
                        a = Fu.StringInDouble(.Cells(7).Value)
                        d5 = Fu.StringInDouble(.Cells(8).Value)
                        TeileNummerzInfo = dWelle.ToString & "x" & B1.ToString
                    Case "DIN471-S"
                        TeileNummer = "OBVAZA|000471S"
                        dWelle = Fu.StringInDouble(.Cells(0).Value) 'Welle 
                        d1 = Fu.StringInDouble(.Cells(1).Value) 'Durchmesser
                        m = Fu.StringInDouble(.Cells(2).Value)
                        n = Fu.StringInDouble(.Cells(3).Value)
                        B1 = Fu.StringInDouble(.Cells(4).Value)
                        v = Fu.StringInDouble(.Cells(5).Value)
                        d6 = Fu.StringInDouble(.Cells(6).Value)
                        a = Fu.StringInDouble(.Cells(7).Value)
                        d5 = Fu.StringInDouble(.Cells(8).Value)
                        TeileNummerzInfo = dWelle.ToString & "x" & B1.ToString
                    Case "DIN471-S06"
                        TeileNummer = "OBVAZA|000471S06"
                        dWelle = Fu.StringInDouble(.Cells(0).Value) 'Welle 
                        d1 = Fu.StringInDouble(.Cells(1).Value) 'Durchmesser
                        m = Fu.StringInDouble(.Cells(2).Value)
                        n = Fu.StringInDouble(.Cells(3).Value)
                        B1 = Fu.StringInDouble(.Cells(4).Value)
                        v = Fu.StringInDouble(.Cells(5).Value)
                        d6 = Fu.StringInDouble(.Cells(6).Value)
                        a = Fu.StringInDouble(.Cells(7).Value)
                        d5 = Fu.StringInDouble(.Cells(8).Value)
                        TeileNummerzInfo = dWelle.ToString & "x" & B1.ToString
                    Case "DIN471-S30"
                        TeileNummer = "OBVAZA|000471S30"
                        dWelle = Fu.StringInDouble(.Cells(0).Value) 'Welle 
                        d1 = Fu.StringInDouble(.Cells(1).Value) 'Durchmesser
                        m = Fu.StringInDouble(.Cells(2).Value)
                        n = Fu.StringInDouble(.Cells(3).Value)
                        B1 = Fu.StringInDouble(.Cells(4).Value)
                        v = Fu.StringInDouble(.Cells(5).Value)
                        d6 = Fu.StringInDouble(.Cells(6).Value)
                        a = Fu.StringInDouble(.Cells(7).Value)
                        d5 = Fu.StringInDouble(.Cells(8).Value)
                        TeileNummerzInfo = dWelle.ToString & "x" & B1.ToString
                    Case "DIN472"
                        TeileNummer = "OBVAZA|000472"
                        dWelle = Fu.StringInDouble(.Cells(0).Value) 'Welle 
                        d1 = Fu.StringInDouble(.Cells(1).Value) 'Durchmesser
                        m = Fu.StringInDouble(.Cells(2).Value)
                        n = Fu.StringInDouble(.Cells(3).Value)
                        B1 = Fu.StringInDouble(.Cells(4).Value)
                        v = Fu.StringInDouble(.Cells(5).Value)
                        d6 = Fu.StringInDouble(.Cells(6).Value)
                        a = Fu.StringInDouble(.Cells(7).Value)
                        d5 = Fu.StringInDouble(.Cells(8).Value)
                        TeileNummerzInfo = dWelle.ToString & "x" & B1.ToString
                    Case "DIN472-S"
                        TeileNummer = "OBVAZA|000472S"
                        dWelle = Fu.StringInDouble(.Cells(0).Value) 'Welle 
                        d1 = Fu.StringInDouble(.Cells(1).Value) 'Durchmesser
                        m = Fu.StringInDouble(.Cells(2).Value)
                        n = Fu.StringInDouble(.Cells(3).Value)
                        B1 = Fu.StringInDouble(.Cells(4).Value)
                        v = Fu.StringInDouble(.Cells(5).Value)
                        d6 = Fu.StringInDouble(.Cells(6).Value)
                        a = Fu.StringInDouble(.Cells(7).Value)
                        d5 = Fu.StringInDouble(.Cells(8).Value)
                        TeileNummerzInfo = dWelle.ToString & "x" & B1.ToString
                End Select
#End Region
                ' Five geometry groups: 471-type front/3D (views 1 and 4), 471-type side/section
                ' (views 2 and 3, including S30), 472 front/3D, 472 side/section, and S30
                ' front/3D. A key that matches no group draws nothing and still runs the closing
                ' restore steps.
                Select Case NumMit
                    Case "DIN471_1", "DIN471-S_1", "DIN471-S06_1", "DIN471_4", "DIN471-S_4", "DIN471-S06_4"
                        ' ReDim without Preserve resets Pkt to zeros, so the base point Pkt(0) is
                        ' the origin in every branch. The self-assignments below keep that zero.
                        ReDim Pkt(19, 3)
                        Winkel = 270
                        Pkt(0, 0) = Pkt(0, 0) 'Basispunkt 
                        Pkt(0, 1) = Pkt(0, 1) 'Basispunkt 
                        Pkt(0, 2) = 0
                        ' Worked example with a = 1, d1 = 10, v = 2: Pkt2 = (-0.5, -5), Pkt3 =
                        ' (0.5, -5), Pkt1 = (-0.5, -7), Pkt4 = (0.5, -7), Pkt6 = (3, -5.5), Pkt7 =
                        ' (-3, -5.5), Pkt8 = (-2.5, -6.667), Pkt5 = (2.5, -6.667). Points 1 to 8
                        ' form the outline polyline.
                        Pkt(2, 0) = Pkt(0, 0) - a / 2
                        Pkt(2, 1) = Pkt(0, 1) - d1 / 2
                        Pkt(2, 2) = 0
                        Pkt(3, 0) = Pkt(0, 0) + a / 2
                        Pkt(3, 1) = Pkt(0, 1) - d1 / 2
                        Pkt(3, 2) = 0
                        Pkt(1, 0) = Pkt(2, 0)
                        Pkt(1, 1) = Pkt(2, 1) - v
                        Pkt(1, 2) = 0
                        Pkt(4, 0) = Pkt(3, 0)
                        Pkt(4, 1) = Pkt(3, 1) - v
                        Pkt(4, 2) = 0
                        Pkt(6, 0) = Pkt(0, 0) + 3 * a
                        Pkt(6, 1) = Pkt(0, 1) - (d1 / 2 + v / 2 - a / 2)
                        Pkt(6, 2) = 0
                        Pkt(7, 0) = Pkt(6, 0) - 6 * a
                        Pkt(7, 1) = Pkt(6, 1)
                        Pkt(7, 2) = 0
                        Pkt(8, 0) = Pkt(0, 0) - 2.5 * a
                        Pkt(8, 1) = Pkt(0, 1) - (d1 / 2 + v - a / 3)
                        Pkt(8, 2) = 0
                        Pkt(5, 0) = Pkt(8, 0) + 5 * a
                        Pkt(5, 1) = Pkt(8, 1)
                        Pkt(5, 2) = 0
                        ' Pkt9 repeats Pkt1 so that AddRegion over points 1 to 9 in the 3D branch
                        ' gets a closed loop.
                        Pkt(9, 0) = Pkt(1, 0)
                        Pkt(9, 1) = Pkt(1, 1)
                        Pkt(9, 2) = 0
                        ' Pkt17 is used first as a helper point at (0, d1/2) for the
                        ' PunktInAusbuchtung call below. It is overwritten later with the
                        ' center-line end, so this call must stay before that reassignment.
                        Pkt(17, 0) = Pkt(0, 0)
                        Pkt(17, 1) = Pkt(0, 1) + d1 / 2
                        Pkt(17, 2) = 0
                        ' Vertex 3 gets the negated PunktInAusbuchtung result and vertex 7 the
                        ' plain result. Pkt10 at (0, d1/2 + d6) is the third point for vertex 7's
                        ' call.
                        Pkt(3, 3) = -CAD.PunktInAusbuchtung(Pkt, 3, 2, 17)
                        Pkt(10, 0) = Pkt(0, 0)
                        Pkt(10, 1) = Pkt(0, 1) + d1 / 2 + d6
                        Pkt(10, 2) = 0
                        Pkt(7, 3) = CAD.PunktInAusbuchtung(Pkt, 7, 6, 10)
                        ' Centers of the two hole circles at x = ∓1.5·a and y = -d1/2 - v/2, with
                        ' radius a/2 in column 3. With a = 1, d1 = 10 and v = 2 they are (-1.5,
                        ' -6) and (1.5, -6), radius 0.5.
                        Pkt(11, 0) = Pkt(0, 0) - 1.5 * a
                        Pkt(11, 1) = Pkt(0, 1) - d1 / 2 - v / 2
                        Pkt(11, 2) = 0
                        Pkt(11, 3) = a / 2
                        Pkt(12, 0) = Pkt(0, 0) + 1.5 * a
                        Pkt(12, 1) = Pkt(11, 1)
                        Pkt(12, 2) = 0
                        Pkt(12, 3) = Pkt(11, 3)
                        ' Center-line ends: 13 to 14 is horizontal across d1 + 2·d6 plus P4 on
                        ' each side; 15 to 16 is vertical from P4 above Pkt10 to P4 below Pkt1.
                        Pkt(13, 0) = Pkt(0, 0) - d1 / 2 - d6 - P4
                        Pkt(13, 1) = Pkt(0, 1)
                        Pkt(13, 2) = 0
                        Pkt(14, 0) = Pkt(0, 0) + d1 / 2 + d6 + P4 'Ind= 3.2
                        Pkt(14, 1) = Pkt(0, 1)
                        Pkt(13, 2) = 0
                        Pkt(15, 0) = Pkt(0, 0)
                        Pkt(15, 1) = Pkt(10, 1) + P4
                        Pkt(14, 2) = 0
                        Pkt(16, 0) = Pkt(0, 0)
                        Pkt(16, 1) = Pkt(1, 1) - P4
                        Pkt(15, 2) = 0
                        ' Reuses Pkt17 and adds Pkt18 as the z-axis line used in view 4: it runs
                        ' from z = +P4 to z = -B1 - P4, covering the extrusion depth B1 plus P4 on
                        ' each side.
                        Pkt(17, 0) = Pkt(0, 0)
                        Pkt(17, 1) = Pkt(0, 1)
                        Pkt(17, 2) = Pkt(0, 2) + P4
                        Pkt(18, 0) = Pkt(0, 0)
                        Pkt(18, 1) = Pkt(0, 1)
                        Pkt(18, 2) = Pkt(0, 2) - B1 - P4
                        Pkt(19, 0) = Pkt(0, 0)
                        Pkt(19, 1) = Pkt(0, 1)
                        Pkt(19, 2) = Pkt(0, 2)
                        ' Pkt19 at the origin with radius d5/2 is the circle drawn on layer 7 when
                        ' mH is checked.
                        Pkt(19, 3) = d5 / 2

                        ' The outline layer depends only on vZ: 1 when it is unchecked, 3 when it
                        ' is checked. The other branches use the same rule.
                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        Select Case NumMit
                            Case "DIN471_1", "DIN471-S_1", "DIN471-S06_1"
                                ' View 1 draws the two hole circles, the closed outline through
                                ' points 1 to 8 with the part number, and then the optional center
                                ' lines on layer 5 and the d5 circle on layer 7.
                                CAD.AddCircle(Pkt, 11) 'Welle
                                CAD.AddCircle(Pkt, 12) 'Welle
                                u = CAD.AddLwPolyline(Pkt, 1, 8, True)  '2D=Links oben  
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                'Mittellinien
                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Pkt, 13, 14, 0, 0)
                                    CAD.AddLine(Pkt, 15, 16, 0, 0)
                                End If

                                If mH.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(7, "ME", False)
                                    CAD.AddCircle(Pkt, 19)
                                End If
                            Case "DIN471_4", "DIN471-S_4", "DIN471-S06_4"
                                ' In paper space no solid is built: the same four restore steps as
                                ' at the end of OK run, and OK returns early.
                                If CAD.ImPapierbereich() Then
                                    CAD.AltParameterSetzen()
                                    CAD.BksSetzen()
                                    CAD.ZurückEnde()
                                    Fu.FensterEinAus(Me, True)
                                    Exit Sub
                                End If
                                ' The outline region (points 1 to 9) and the two hole circles are
                                ' each extruded by -B1, and both hole solids are subtracted, so
                                ' the part number is written on the solid with holes.
                                uX = CAD.AddExtruded(CAD.AddRegion(Pkt, 1, 9), -B1, 0)
                                uY = CAD.AddExtruded(CAD.AddRegion(Pkt, 11, 11), -B1, 0)
                                uZ = CAD.AddExtruded(CAD.AddRegion(Pkt, 12, 12), -B1, 0)
                                uX = CAD.Subtraction3D(uX, uY)
                                uX = CAD.Subtraction3D(uX, uZ)
                                CAD.OBVAZA_TeileNrSchreiben(uX, TeileNummer, TeileNummerzInfo, 0, 0, 0)

                                'Mittellinien
                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Pkt, 17, 18, 0, 0)
                                End If
                        End Select
                    Case "DIN471_2", "DIN471_3", "DIN471-S_2", "DIN471-S_3", "DIN471-S06_2", "DIN471-S06_3", "DIN471-S30_2", "DIN471-S30_3"
                        ReDim Pkt(23, 3)
                        Winkel = 270
                        Pkt(0, 0) = Pkt(0, 0)
                        Pkt(0, 1) = Pkt(0, 1) + d6
                        Pkt(0, 2) = 0
                        Pkt(1, 0) = Pkt(0, 0) - B1 / 2
                        Pkt(1, 1) = Pkt(0, 1)
                        Pkt(1, 2) = 0
                        Pkt(2, 0) = Pkt(1, 0) + B1
                        Pkt(2, 1) = Pkt(0, 1)
                        Pkt(2, 2) = 0
                        Pkt(3, 0) = Pkt(2, 0)
                        Pkt(3, 1) = Pkt(0, 1) - d1 - d6 - v
                        Pkt(3, 2) = 0
                        Pkt(4, 0) = Pkt(1, 0)
                        Pkt(4, 1) = Pkt(3, 1)
                        Pkt(3, 2) = 0
                        Pkt(5, 0) = Pkt(1, 0)
                        Pkt(5, 1) = Pkt(1, 1) - d6
                        Pkt(5, 2) = 0
                        Pkt(6, 0) = Pkt(5, 0) + B1
                        Pkt(6, 1) = Pkt(5, 1)
                        Pkt(6, 2) = 0
                        Pkt(7, 0) = Pkt(1, 0)
                        Pkt(7, 1) = Pkt(5, 1) - d1
                        Pkt(7, 2) = 0
                        Pkt(8, 0) = Pkt(7, 0) + B1
                        Pkt(8, 1) = Pkt(7, 1)
                        Pkt(8, 2) = 0
                        ' Points 9 to 13 trace the top strip between y = Pkt1.y and y = 0, with
                        ' Pkt13 equal to Pkt1 to close it; this loop is the hatch boundary in
                        ' views 3.
                        Pkt(9, 0) = Pkt(1, 0)
                        Pkt(9, 1) = Pkt(1, 1)
                        Pkt(9, 2) = 0
                        Pkt(10, 0) = Pkt(2, 0)
                        Pkt(10, 1) = Pkt(2, 1)
                        Pkt(10, 2) = 0
                        Pkt(11, 0) = Pkt(6, 0)
                        Pkt(11, 1) = Pkt(6, 1)
                        Pkt(11, 2) = 0
                        Pkt(12, 0) = Pkt(5, 0)
                        Pkt(12, 1) = Pkt(5, 1)
                        Pkt(12, 2) = 0
                        Pkt(13, 0) = Pkt(1, 0)
                        Pkt(13, 1) = Pkt(1, 1)
                        Pkt(13, 2) = 0
                        Pkt(14, 0) = Pkt(1, 0) - P4
                        Pkt(14, 1) = Pkt(5, 1) - d1 / 2
                        Pkt(14, 2) = 0
                        Pkt(15, 0) = Pkt(2, 0) + P4
                        Pkt(15, 1) = Pkt(14, 1)
                        Pkt(15, 2) = 0
                        Pkt(16, 0) = Pkt(7, 0)
                        Pkt(16, 1) = Pkt(7, 1)
                        Pkt(16, 2) = 0
                        Pkt(17, 0) = Pkt(8, 0)
                        Pkt(17, 1) = Pkt(8, 1)
                        Pkt(17, 2) = 0
                        Pkt(18, 0) = Pkt(3, 0)
                        Pkt(18, 1) = Pkt(3, 1)
                        Pkt(18, 2) = 0
                        Pkt(19, 0) = Pkt(4, 0)
                        Pkt(19, 1) = Pkt(4, 1)
                        Pkt(19, 2) = 0
                        ' Two horizontal lines a apart, centred on the middle of the bottom strip
                        ' (y = -d1 - v/2). With d1 = 10, v = 2 and a = 1 they lie at y = -11.5 and
                        ' -10.5. Only view S30_3 draws them.
                        Pkt(22, 0) = Pkt(4, 0)
                        Pkt(22, 1) = Pkt(4, 1) + v / 2 - a / 2
                        Pkt(22, 2) = 0
                        Pkt(23, 0) = Pkt(3, 0)
                        Pkt(23, 1) = Pkt(22, 1)
                        Pkt(23, 2) = 0

                        Pkt(20, 0) = Pkt(22, 0)
                        Pkt(20, 1) = Pkt(22, 1) + a
                        Pkt(20, 2) = 0
                        Pkt(21, 0) = Pkt(23, 0)
                        Pkt(21, 1) = Pkt(23, 1) + a
                        Pkt(21, 2) = 0

                        ' Same rule as the other branches (checked gives layer 3, unchecked gives
                        ' layer 1), written with the test inverted.
                        If vZ.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        End If

                        Select Case NumMit
                            Case "DIN471_2", "DIN471-S_2", "DIN471-S06_2", "DIN471-S30_2"
                                ' View 2 is the full rectangle with the part number. The two
                                ' dividing lines are always put on layer 3, whatever vZ says.
                                u = CAD.AddLwPolyline(Pkt, 1, 4, True)
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                Layer.NummerSeiteSetzen(3, "ME", False)
                                CAD.AddLine(Pkt, 5, 6, 0, 0)
                                CAD.AddLine(Pkt, 7, 8, 0, 0)
                            Case "DIN471_3", "DIN471-S_3", "DIN471-S06_3"
                                ' View 3 draws the top and bottom strips as separate closed
                                ' polylines, each tagged with the part number, and then hatches
                                ' the top strip on layer 8 at 45 degrees.
                                u = CAD.AddLwPolyline(Pkt, 9, 12, True)
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                u = CAD.AddLwPolyline(Pkt, 16, 19, True)
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                Layer.NummerSeiteSetzen(8, "ME", False)
                                CAD.AddHatch(Pkt, 9, 13, -1, -1, 0.5F, 45.0F, False, 0)
                            Case "DIN471-S30_3"
                                u = CAD.AddLwPolyline(Pkt, 9, 12, True)
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                u = CAD.AddLwPolyline(Pkt, 16, 19, True)
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                u = CAD.AddLine(Pkt, 20, 21, 0, 0)
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                u = CAD.AddLine(Pkt, 22, 23, 0, 0)
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                Layer.NummerSeiteSetzen(8, "ME", False)
                                CAD.AddHatch(Pkt, 9, 13, -1, -1, 0.5F, 45.0F, False, 0)
                        End Select
                        'Mittellinien
                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Pkt, 14, 15, 0, 0)
                        End If
                    Case "DIN472_1", "DIN472-S_1", "DIN472_4", "DIN472-S_4"
                        ' J1 is twice the base x, so J1 - x mirrors a point about the vertical
                        ' axis through Pkt0. Points 6, 5, 4, 13 and 10 are the mirror images of 1,
                        ' 2, 3, 12 and 8. The angles are combined with Math.PI, so CAD.Angle and
                        ' CAD.Polar are used in radians here.
                        ReDim Pkt(22, 3)
                        Winkel = 270
                        Pkt(0, 0) = Pkt(0, 0) 'Punkt Mittelpunkt 10H
                        Pkt(0, 1) = Pkt(0, 1) 'Punkt Mittelpunkt 10H
                        Pkt(0, 2) = 0
                        J1 = Pkt(0, 0) + Pkt(0, 0) 'Ind = 2.2
                        ' With d1 = 20 and a = 1, Pkt14 = (-2, -10), and w1 is the direction from
                        ' the center towards it.
                        Pkt(14, 0) = Pkt(0, 0) - a * 2 'Ind = 3.2
                        Pkt(14, 1) = Pkt(0, 1) - d1 / 2
                        Pkt(14, 2) = 0
                        w1 = CAD.Angle(Pkt, 0, 14) 'Winkel Mittelpunkt 10H bis 13.2
                        Pkt(9, 0) = Pkt(0, 0) 'Ind = 3.1
                        Pkt(9, 1) = Pkt(0, 1) + d1 / 2 - d6
                        Pkt(9, 2) = 0
                        Pkt(11, 0) = Pkt(0, 0) 'Hilfspunkt 0
                        Pkt(11, 1) = Pkt(0, 1) + d1 / 2
                        Pkt(11, 2) = 0
                        ' Pkt1 lies on the circle of radius d1/2 in direction w1. With the numbers
                        ' above this is about (-1.961, -9.806), and its mirror Pkt6 is about
                        ' (1.961, -9.806).
                        u = CAD.Polar(Pkt, 0, w1, d1 / 2) 'Punkt auf der Oberkante des Kreises
                        Pkt(1, 0) = u(0) 'Ind = 4.1
                        Pkt(1, 1) = u(1)
                        Pkt(1, 2) = u(2)
                        Pkt(6, 0) = J1 - Pkt(1, 0) 'Ind = 4.6
                        Pkt(6, 1) = Pkt(1, 1)
                        Pkt(6, 2) = Pkt(1, 2)
                        ' Pkt2 moves v/2 from Pkt1 back towards the center. Pkt15 moves v/2
                        ' sideways from Pkt2, and its direction W2 from the center sets both Pkt3
                        ' (v from Pkt2) and the hole centers below.
                        u = CAD.Polar(Pkt, 1, w1 - Math.PI, v / 2) 'Ind = 4.2
                        Pkt(2, 0) = u(0)
                        Pkt(2, 1) = u(1)
                        Pkt(2, 2) = u(2)
                        Pkt(5, 0) = J1 - Pkt(2, 0) 'Ind = 4.5
                        Pkt(5, 1) = Pkt(2, 1)
                        Pkt(5, 2) = Pkt(2, 2)
                        u = CAD.Polar(Pkt, 2, w1 - Math.PI / 2, v / 2) 'Niedriegster Punkt
                        Pkt(15, 0) = u(0)
                        Pkt(15, 1) = u(1)
                        Pkt(15, 2) = u(2)
                        W2 = CAD.Angle(Pkt, 0, 15)
                        u = CAD.Polar(Pkt, 2, W2 - Math.PI / 2, v) 'Ind = 4.3
                        Pkt(3, 0) = u(0)
                        Pkt(3, 1) = u(1)
                        Pkt(3, 2) = u(2)
                        Pkt(4, 0) = J1 - Pkt(3, 0) 'Ind = 4.7
                        Pkt(4, 1) = Pkt(3, 1)
                        Pkt(4, 2) = Pkt(3, 2)
                        ' Hole centers lie on radius d1/2 - v/2 in direction W2 and its mirror,
                        ' with radius a/2 set in column 3 further down.
                        u = CAD.Polar(Pkt, 0, W2, d1 / 2 - v / 2)
                        Pkt(12, 0) = u(0)
                        Pkt(12, 1) = u(1)
                        Pkt(12, 2) = u(2)
                        Pkt(13, 0) = J1 - Pkt(12, 0)
                        Pkt(13, 1) = Pkt(12, 1)
                        Pkt(13, 2) = Pkt(12, 2)
                        ' Pkt7 repeats Pkt1, so the polyline and region over points 1 to 7 close
                        ' on the start point.
                        Pkt(7, 0) = Pkt(1, 0) 'Ind = 4.11
                        Pkt(7, 1) = Pkt(1, 1)
                        Pkt(7, 2) = Pkt(1, 2)
                        u = CAD.Polar(Pkt, 12, W2 - Math.PI, v / 2) 'Ind. = 4.4
                        Pkt(8, 0) = u(0)
                        Pkt(8, 1) = u(1)
                        Pkt(8, 2) = u(2)
                        Pkt(10, 0) = J1 - Pkt(8, 0)
                        Pkt(10, 1) = Pkt(8, 1)
                        Pkt(10, 2) = Pkt(8, 2)

                        ' Center-line ends 16 to 19 reach P4 past the circle of radius d1/2.
                        ' Points 20 and 21 form the z-axis line for view 4, spanning the depth B1
                        ' plus P4 on each side.
                        Pkt(16, 0) = Pkt(0, 0) - d1 / 2 - P4
                        Pkt(16, 1) = Pkt(0, 1)
                        Pkt(16, 2) = 0
                        Pkt(17, 0) = Pkt(0, 0) + d1 / 2 + P4 'Ind= 3.2
                        Pkt(17, 1) = Pkt(0, 1)
                        Pkt(17, 2) = 0
                        Pkt(18, 0) = Pkt(0, 0)
                        Pkt(18, 1) = Pkt(0, 1) + d1 / 2 + P4
                        Pkt(18, 2) = 0
                        Pkt(19, 0) = Pkt(0, 0)
                        Pkt(19, 1) = Pkt(0, 1) - d1 / 2 - P4
                        Pkt(19, 2) = 0
                        Pkt(20, 0) = Pkt(0, 0)
                        Pkt(20, 1) = Pkt(0, 1)
                        Pkt(20, 2) = Pkt(0, 2) + P4
                        Pkt(21, 0) = Pkt(0, 0)
                        Pkt(21, 1) = Pkt(0, 1)
                        Pkt(21, 2) = Pkt(0, 2) - B1 - P4
                        ' Per-vertex values for the outline: vertices 3 and 5 share one result and
                        ' vertex 4 takes the negated value of its own call, so the mirrored halves
                        ' match.
                        Pkt(3, 3) = CAD.PunktInAusbuchtung(Pkt, 2, 3, 8)
                        Pkt(4, 3) = -CAD.PunktInAusbuchtung(Pkt, 3, 4, 9)
                        Pkt(5, 3) = Pkt(3, 3)
                        Pkt(7, 3) = CAD.PunktInAusbuchtung(Pkt, 6, 7, 11)
                        Pkt(12, 3) = a / 2
                        Pkt(13, 3) = a / 2
                        Pkt(22, 0) = Pkt(0, 0)
                        Pkt(22, 1) = Pkt(0, 1)
                        Pkt(22, 2) = Pkt(0, 2)
                        Pkt(22, 3) = d5 / 2

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        Select Case NumMit
                            Case "DIN472_1", "DIN472-S_1"
                                ' View 1 draws the hole circles 12 and 13, the outline through
                                ' points 1 to 7 and the optional center lines and d5 circle, like
                                ' the DIN471 front view.
                                CAD.AddCircle(Pkt, 12) 'Welle
                                CAD.AddCircle(Pkt, 13) 'Welle
                                u = CAD.AddLwPolyline(Pkt, 1, 7, True) '2D=Rechts unten
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Pkt, 16, 17, 0, 0)
                                    CAD.AddLine(Pkt, 18, 19, 0, 0)
                                End If
                                If mH.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(7, "ME", False)
                                    CAD.AddCircle(Pkt, 22)
                                End If
                            Case "DIN472_4", "DIN472-S_4"
                                If CAD.ImPapierbereich() Then
                                    CAD.AltParameterSetzen()
                                    CAD.BksSetzen()
                                    CAD.ZurückEnde()
                                    Fu.FensterEinAus(Me, True)
                                    Exit Sub
                                End If
                                ' The outline region and the two hole regions are extruded by -B1
                                ' and the holes are subtracted, as in the DIN471 3D branch.
                                uX = CAD.AddExtruded(CAD.AddRegion(Pkt, 1, 7), -B1, 0)
                                uY = CAD.AddExtruded(CAD.AddRegion(Pkt, 12, 12), -B1, 0)
                                uZ = CAD.AddExtruded(CAD.AddRegion(Pkt, 13, 13), -B1, 0)
                                uX = CAD.Subtraction3D(uX, uY)
                                uX = CAD.Subtraction3D(uX, uZ)
                                CAD.OBVAZA_TeileNrSchreiben(uX, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                'Mittellinien
                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Pkt, 20, 21, 0, 0)
                                End If
                        End Select
                    Case "DIN472_2", "DIN472-S_2", "DIN472_3", "DIN472-S_3"
                        ReDim Pkt(16, 3)
                        Winkel = 270
                        Pkt(0, 0) = Pkt(0, 0) 'Punkt Mittelpunkt 10H
                        Pkt(0, 1) = Pkt(0, 1)  'Punkt Mittelpunkt 10H
                        Pkt(0, 2) = 0
                        Pkt(1, 0) = Pkt(0, 0) - B1 / 2
                        Pkt(1, 1) = Pkt(0, 1)
                        Pkt(1, 2) = 0
                        Pkt(2, 0) = Pkt(1, 0) + B1
                        Pkt(2, 1) = Pkt(0, 1)
                        Pkt(2, 2) = 0
                        Pkt(3, 0) = Pkt(2, 0)
                        Pkt(3, 1) = Pkt(0, 1) - d1
                        Pkt(3, 2) = 0
                        Pkt(4, 0) = Pkt(1, 0)
                        Pkt(4, 1) = Pkt(3, 1)
                        Pkt(3, 2) = 0
                        Pkt(5, 0) = Pkt(1, 0)
                        Pkt(5, 1) = Pkt(1, 1) - d6
                        Pkt(5, 2) = 0
                        Pkt(6, 0) = Pkt(5, 0) + B1
                        Pkt(6, 1) = Pkt(5, 1)
                        Pkt(6, 2) = 0
                        Pkt(7, 0) = Pkt(1, 0)
                        Pkt(7, 1) = Pkt(4, 1) + v + 1.23
                        Pkt(7, 2) = 0
                        Pkt(8, 0) = Pkt(7, 0) + B1
                        Pkt(8, 1) = Pkt(7, 1)
                        Pkt(8, 2) = 0
                        Pkt(9, 0) = Pkt(1, 0)
                        Pkt(9, 1) = Pkt(1, 1)
                        Pkt(9, 2) = 0
                        Pkt(10, 0) = Pkt(2, 0)
                        Pkt(10, 1) = Pkt(2, 1)
                        Pkt(10, 2) = 0
                        Pkt(11, 0) = Pkt(6, 0)
                        Pkt(11, 1) = Pkt(6, 1)
                        Pkt(11, 2) = 0
                        Pkt(12, 0) = Pkt(5, 0)
                        Pkt(12, 1) = Pkt(5, 1)
                        Pkt(12, 2) = 0
                        Pkt(13, 0) = Pkt(1, 0)
                        Pkt(13, 1) = Pkt(1, 1)
                        Pkt(13, 2) = 0
                        Pkt(14, 0) = Pkt(1, 0) - P4
                        Pkt(14, 1) = Pkt(1, 1) - d1 / 2
                        Pkt(14, 2) = 0
                        Pkt(15, 0) = Pkt(2, 0) + P4
                        Pkt(15, 1) = Pkt(14, 1)
                        Pkt(15, 2) = 0

                        ' Pkt16 is placed halfway along the diagonal from Pkt9 to Pkt11, using the
                        ' angle and half the distance between them.
                        u2 = CAD.Polar(Pkt, 9, CAD.Angle(Pkt, 9, 11), CAD.Distance(Pkt, 9, 11) / 2)
                        Pkt(16, 0) = u2(0)
                        Pkt(16, 1) = u2(1)
                        Pkt(16, 2) = u2(2)

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        ' Both views draw the rectangle with the part number before the
                        ' view-specific lines.
                        u = CAD.AddLwPolyline(Pkt, 1, 4, True)
                        CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)

                        Select Case NumMit
                            Case "DIN472_2", "DIN472-S_2"
                                Layer.NummerSeiteSetzen(3, "ME", False)
                                CAD.AddLine(Pkt, 5, 6, 0, 0)
                                CAD.AddLine(Pkt, 7, 8, 0, 0)
                            Case "DIN472_3", "DIN472-S_3"
                                ' In view 3 the dividing lines stay on the layer chosen by vZ;
                                ' only view 2 moves them to layer 3. The top strip is hatched on
                                ' layer 8.
                                CAD.AddLine(Pkt, 5, 6, 0, 0)
                                CAD.AddLine(Pkt, 7, 8, 0, 0)
                                Layer.NummerSeiteSetzen(8, "ME", False)
                                CAD.AddHatch(Pkt, 9, 13, -1, -1, 0.5F, 45.0F, False, 0)
                        End Select

                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Pkt, 14, 15, 0, 0)
                        End If
                    Case "DIN471-S30_1", "DIN471-S30_4" 'Sicherungsringe DIN 471 S30 mit Absatz
                        ' DIN471-S30 front and 3D: points 1 to 7 are center-line ends and the d5
                        ' circle, and points 8 to 23 build the outline.
                        ReDim Pkt(23, 3)
                        Winkel = 270
                        Pkt(0, 0) = Pkt(0, 0) 'Punkt Mittelpunkt 10H
                        Pkt(0, 1) = Pkt(0, 1) 'Punkt Mittelpunkt 10H
                        Pkt(0, 2) = Pkt(0, 2) 'Punkt Mittelpunkt 10H
                        Pkt(1, 0) = Pkt(0, 0) - d1 / 2 - d6 - P4 'Ind= 3.2
                        Pkt(1, 1) = Pkt(0, 1)
                        Pkt(1, 2) = 0
                        Pkt(2, 0) = Pkt(0, 0) + d1 / 2 + d6 + P4
                        Pkt(2, 1) = Pkt(0, 1)
                        Pkt(2, 2) = 0
                        Pkt(3, 0) = Pkt(0, 0)
                        Pkt(3, 1) = Pkt(0, 1) + d1 / 2 + d6 + P4
                        Pkt(3, 2) = 0
                        Pkt(4, 0) = Pkt(0, 0)
                        Pkt(4, 1) = Pkt(0, 1) - d5 / 2 - P4
                        Pkt(4, 2) = 0
                        Pkt(5, 0) = Pkt(0, 0)
                        Pkt(5, 1) = Pkt(0, 1)
                        Pkt(5, 2) = Pkt(0, 2) + P4
                        Pkt(6, 0) = Pkt(0, 0)
                        Pkt(6, 1) = Pkt(0, 1)
                        Pkt(6, 2) = Pkt(0, 2) - B1 - P4
                        Pkt(7, 0) = Pkt(0, 0)
                        Pkt(7, 1) = Pkt(0, 1)
                        Pkt(7, 2) = Pkt(0, 2)
                        Pkt(7, 3) = d5 / 2

                        Pkt(8, 0) = Pkt(0, 0)
                        Pkt(8, 1) = Pkt(0, 1) + d1 / 2
                        Pkt(8, 2) = 0
                        Pkt(9, 0) = Pkt(0, 0)
                        Pkt(9, 1) = Pkt(0, 1) + d1 / 2 + d6
                        Pkt(9, 2) = 0
                        ' Profile traced with a = 1, d1 = 10, v = 2: 11 = (-0.5, -7), 12 = (-0.5,
                        ' -6.5), 13 = (-0.5, -5.5), 14 = (-0.5, -5), 15 = (0.5, -5), 16 = (0.5,
                        ' -5.5), 17 = (0.5, -6.5), 18 = (0.5, -7).
                        Pkt(11, 0) = Pkt(0, 0) - a / 2
                        Pkt(11, 1) = Pkt(0, 1) - d1 / 2 - v
                        Pkt(11, 2) = 0
                        Pkt(12, 0) = Pkt(11, 0)
                        Pkt(12, 1) = Pkt(11, 1) + v / 2 - a / 2
                        Pkt(12, 2) = 0

                        Pkt(13, 0) = Pkt(11, 0)
                        Pkt(13, 1) = Pkt(12, 1) + a
                        Pkt(13, 2) = 0
                        Pkt(14, 0) = Pkt(11, 0)
                        Pkt(14, 1) = Pkt(0, 1) - d1 / 2
                        Pkt(14, 2) = 0
                        Pkt(15, 0) = Pkt(0, 0) + a / 2
                        Pkt(15, 1) = Pkt(14, 1)
                        Pkt(15, 2) = 0

                        Pkt(16, 0) = Pkt(15, 0)
                        Pkt(16, 1) = Pkt(13, 1) 'ist der Punkt auf der Linie
                        Pkt(16, 2) = 0

                        Pkt(17, 0) = Pkt(16, 0)
                        Pkt(17, 1) = Pkt(12, 1)
                        Pkt(17, 2) = 0
                        Pkt(18, 0) = Pkt(17, 0)
                        Pkt(18, 1) = Pkt(11, 1)
                        Pkt(18, 2) = 0

                        ' Points 19 to 22 follow the same formulas as points 5 to 8 of the DIN471
                        ' front view.
                        Pkt(20, 0) = Pkt(0, 0) + 3 * a
                        Pkt(20, 1) = Pkt(0, 1) - (d1 / 2 + v / 2 - a / 2)
                        Pkt(20, 2) = 0
                        Pkt(21, 0) = Pkt(20, 0) - 6 * a
                        Pkt(21, 1) = Pkt(20, 1)
                        Pkt(21, 2) = 0
                        Pkt(22, 0) = Pkt(0, 0) - 2.5 * a
                        Pkt(22, 1) = Pkt(0, 1) - (d1 / 2 + v - a / 3)
                        Pkt(22, 2) = 0
                        Pkt(19, 0) = Pkt(22, 0) + 5 * a
                        Pkt(19, 1) = Pkt(22, 1)
                        Pkt(19, 2) = 0

                        ' Pkt23 repeats Pkt11 to close the region used for the 3D view.
                        Pkt(23, 0) = Pkt(11, 0)
                        Pkt(23, 1) = Pkt(11, 1)
                        Pkt(23, 2) = 0

                        ' Vertex 15 gets the negated PunktInAusbuchtung result with helper point
                        ' 8, and vertex 21 the plain result with point 9. Vertices 13 and 17 get a
                        ' fixed -1.
                        Pkt(15, 3) = -CAD.PunktInAusbuchtung(Pkt, 14, 15, 8)
                        Pkt(21, 3) = CAD.PunktInAusbuchtung(Pkt, 20, 21, 9)

                        Pkt(13, 3) = -1
                        Pkt(17, 3) = -1

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        Select Case NumMit
                            Case "DIN471-S30_1"
                                u = CAD.AddLwPolyline(Pkt, 11, 22, True)
                                CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                                'Mittellinien
                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Pkt, 1, 2, 0, 0)
                                    CAD.AddLine(Pkt, 3, 4, 0, 0)
                                End If

                                If mH.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(7, "ME", False)
                                    CAD.AddCircle(Pkt, 7)
                                End If
                            Case "DIN471-S30_4"
                                If CAD.ImPapierbereich() Then
                                    CAD.AltParameterSetzen()
                                    CAD.BksSetzen()
                                    CAD.ZurückEnde()
                                    Fu.FensterEinAus(Me, True)
                                    Exit Sub
                                End If
                                ' Only the outline region is extruded; unlike the DIN471 and
                                ' DIN472 3D branches, no hole solids are subtracted.
                                uX = CAD.AddExtruded(CAD.AddRegion(Pkt, 11, 23), -B1, 0)
                                CAD.OBVAZA_TeileNrSchreiben(uX, TeileNummer, TeileNummerzInfo, 0, 0, 0)

                                'Mittellinien
                                If mM.CheckState = CheckState.Checked Then
                                    Layer.NummerSeiteSetzen(5, "ME", False)
                                    CAD.AddLine(Pkt, 5, 6, 0, 0)
                                End If
                        End Select
                End Select
            End With
            ' k marks the last element after drawing; together with i it gives InsertMR the range
            ' of new elements.
            k = CAD.LetztesElement()
            Try
                ' The stored "aB" value picks how the drawn elements are inserted: 0 inserts
                ' directly, while 1 and 2 first call Layer.NullSetzen and then tag the element
                ' before the last one with the part number. Because the Catch is empty, a failure
                ' here still reaches the restore calls below.
                Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                    Case 0
                        CAD.InsertMR(i, k, "ZENDERO_SICHERUNGSRING_", Winkel, TeileNummer, TeileNummerzInfo, False, -1)

                    Case 1 'Layer 0
                        Layer.NullSetzen()
                        CAD.InsertMR(i, k, "ZENDERO_SICHERUNGSRING_", Winkel, TeileNummer, TeileNummerzInfo, False, -1)
                        u = CAD.Bereich().item(CAD.LetztesElement() - 1) 'oberster Layer
                        CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                    Case 2 'Uzeigen
                        Layer.NullSetzen()
                        CAD.InsertMR(i, k, "ZENDERO_SICHERUNGSRING_", Winkel, TeileNummer, TeileNummerzInfo, False, -1)
                        u = CAD.Bereich().item(CAD.LetztesElement() - 1) 'oberster Layer
                        CAD.OBVAZA_TeileNrSchreiben(u, TeileNummer, TeileNummerzInfo, 0, 0, 0)
                End Select
            Catch ex As Exception

            End Try

            ' Restores the parameters and the BKS saved at the start, ends CAD, and re-enables the
            ' window; this is the normal-path copy of the early-exit sequence.
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
        End If
    End Sub
    ''' <summary>
    ''' Moving the mouse over the toolbar, the info picture, L, L2 or the splitter's first panel
    ''' calls Fu.FormVordergrund for this window.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            mnuTS.MouseMove, mnuTsAus.MouseMove, InfoBild.MouseMove, L.MouseMove, L2.MouseMove, SC1.Panel1.MouseMove
        Fu.FormVordergrund(Me)
    End Sub


    '----------------------------------------------------------------------------------------------------------------------
    Structure Datensatz
        ''' <summary>
        ''' One entry per norm: Normnamen matches the tree node names, AnsichsNr is the view number
        ''' stored as text, and PosListe is the L2 row index of that norm's last selection.
        ''' </summary>
        Public Normnamen As String
        Public AnsichsNr As String
        Public PosListe As Short
    End Structure
    ''' <summary>
    ''' Daten holds one Datensatz per norm, and PosDatenSatz indexes the active one. Every handler
    ''' that reads AkWahl.Daten(AkWahl.PosDatenSatz) assumes that index is within Daten.
    ''' </summary>
    Structure ListenWahl
        Public Daten() As Datensatz ' Datensatz
        Public PosDatenSatz As Short
        'Aktuell angezeigter Datensatz
    End Structure

    ''' <summary>
    ''' Single selection state shared by all handlers: filled in Form_Load, changed by L, L1 and L2
    ''' selections, and saved in Form_Closing.
    ''' </summary>
    Dim AkWahl As ListenWahl


#Region "Deklarationen"
    ''' <summary>
    ''' Passed to Fu.FensterAnpassen and to Fu.StarteBefehl when the window closes.
    ''' </summary>
    Public Const StartCode = "M_SR"
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable
#End Region

End Class
