' Lets the user pick a screw by norm name (ISO2009, ISO2010 or ISO10642), thread type, view and
' size row, then draws it through the CAD and Layer helpers as a 2D side view, a 2D top view or a
' revolved solid. The selection lives in AkWahl: Form_Load fills it from the registry string
' "Wahl" through WahlvonRegLes. The tree L, the radio buttons and the lists then move AKDatenSatz
' between its records, and Form_Closing writes it back through WahlInRegSch. ListeEinlesen
' rebuilds the grid L2 and the lists L1 and L3 for the current record, and OK reads the chosen row
' and length from them to compute point arrays. Every handler shares the field aktuall: code that
' changes controls itself clears it first, so handlers neither write settings nor rebuild lists
' partway through.
Option Explicit On

Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Math

Public Class Senkschrauben
    ''' <summary>
    ''' Registry section for this form's own values: window bounds, list mode, toolbar toggles and
    ''' the "Wahl" selection string. Shared settings such as mM, vZ, mG and aB go to the
    ''' "Einstellungen" section instead.
    ''' </summary>
    Public Const Key As String = "SchraubenSS"
    ''' <summary>
    ''' Gate for every change handler: while it is False they return at once. Form_Load keeps it
    ''' False until its last line. The callers of ListeEinlesen, BrowserAnzeigeArtSetzen, TabKopf,
    ''' L2_SelectionChanged and mnuTsMin_Click clear it around their own control changes and set it
    ''' again afterwards. This keeps events raised by a rebuild from overwriting the saved row and
    ''' length indexes.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Current selection: AKDatenSatz indexes Daten, and each record holds Normnamen, GewindeartNr,
    ''' AnsichsNr, Indexdatenliste and Indexlägenliste. Flankenwinkel is filled from the grid when
    ''' OK runs and is read back for the thread profiles of view 3.
    ''' </summary>
    Dim AkWahl As Definitionen.Wahl
    Public Const StartCode As String = "M_SS"  'Kennung für Aufruf-Schnittstelle (Doppelaufruf verhindern)
    Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable

    '*****************************************************************************************
    '*****************************************************************************************
    Private Sub Form_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Me.Load

        ' Several of the keys seeded here under Key are read back later in this form:
        ' BrowserAnzeigeArt in Senkschrauben_Shown and BrowserAnzeigeArtSetzen, and TsErw and
        ' TsFix for the two toolbar toggles further down.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 325)
        Reg.Vorgabe(Key, "Wmax", 650)
        Reg.Vorgabe(Key, "Hmin", 465)
        Reg.Vorgabe(Key, "Hmax", 465)
        Reg.Vorgabe(Key, "BrowserAnzeigeArt", 2)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        'Alle Beschriftungen holen
        '*********************************************************************************************
        Me.Text = Sp.SS(0) & Definitionen.Programm.Überschrift
        '** Senkschrauben

        aB0.Text = Sp.Alle(44) ' auf Anforderung
        aB1.Text = Sp.Alle(46) ' Eine Zeichnungsebene
        aB2.Text = Sp.Alle(48) ' Abmessungen einfügen

        mM.Text = Sp.Alle(1) ' Mittellinie
        mG.Text = Sp.Alle(3) ' Mittelgewinde
        vZ.Text = Sp.Alle(0) ' verdeckte Kanten

        Text_1.Text = Sp.SI(1)
        Text_3.Text = "L"

        mnuText.Text = Sp.Alle(12) ' Textanzeige in der Liste
        mnuTextUndBilder.Text = Sp.Alle(13) ' Text und Bilder in der Liste
        mnuErweitern.Text = Sp.Alle(14) ' Erweitern
        mnuReduzieren.Text = Sp.Alle(15) ' Reduzieren

        Me.Visible = False

        'Anlesen der Erläuterungen
        If Reg.Lesen("Einstellungen", "mTT") Then
            ' The "mTT" setting controls both the tooltips and the control box. When it is on, the
            ' tooltip component is activated and every tooltip text below is assigned; when it is
            ' off, no tooltip text is set at all.
            ControlBox = True
            TT.Active = True

            TT.SetToolTip(aB0, Sp.Alle(45)) ' Abmessungen auf Anforderung einfügen oder nicht einfügen Vorgabe
            TT.SetToolTip(aB1, Sp.Alle(47)) ' Nur Symbol in Zeichnung einfügen entsprechend der Vorgabe "L"
            TT.SetToolTip(aB2, Sp.Alle(49)) ' Abmessungen einfügen entsprechend der Vorgabe "L"
            TT.SetToolTip(GW_1, Sp.Alle(16)) 'Grobgewinde
            TT.SetToolTip(GW_2, Sp.Alle(17)) 'Feingewinde
            TT.SetToolTip(InfoBild, Sp.Alle(67)) ' Bild vergrößern und drehen
            mnuTsOK.ToolTipText = Sp.SS(2) ' 	Holt diese Abmessungen in die Zeichnung
            mnuTsErw.ToolTipText = Sp.Alle(25) ' Eigenschaften des Programms
            mnuTsFix.ToolTipText = Sp.Alle(26) ' Form festhalten
            mnuTsMin.ToolTipText = Sp.Alle(27) ' Minimieren
            mnuTsHilf.ToolTipText = Sp.Alle(28) ' Hilfe
            mnuTsAus.ToolTipText = Sp.Alle(29) ' Abbrechen und zurück
        Else
            ControlBox = False
            TT.Active = False
        End If

        '*****************************
        WahlvonRegLes() ' die Wahl an die richtige Stelle
        ' Order matters: WahlvonRegLes must fill AkWahl before WahlAselect and ListeEinlesen index
        ' AkWahl.Daten(AkWahl.AKDatenSatz). WahlAselect checks GW_1 or GW_2 while aktuall is still
        ' False, so their handlers return without calling GW.
        WahlAselect()
        aktuall = False

        ' Builds the grid columns and rows for the restored norm and thread type, then re-selects
        ' the saved row and length indexes. Because aktuall is still False, the selection events
        ' this raises do not overwrite those indexes.
        ListeEinlesen()

        ' Restores the check states from the shared settings. Because aktuall is False, the check
        ' handlers return and nothing is written back.
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mG.CheckState = Reg.Lesen("Einstellungen", "mG")

        ' Only ProgArtWahl 2 enables the third insertion option; 0 and 1 disable it, and any other
        ' value leaves Enabled as the designer set it.
        Select Case Definitionen.Programm.ProgArtWahl
            Case 0
                Me.aB2.Enabled = False
                '************************************************************************************
            Case 1
                Me.aB2.Enabled = False
                '************************************************************************************
            Case 2
                Me.aB2.Enabled = True
        End Select

        ' Restores the insertion option from the shared "aB" value; a value outside 0 to 2 leaves
        ' all three unchecked. OK reads the same value again to choose how the drawn entities are
        ' inserted. aB2 can end up checked even when the block above has disabled it.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                Me.aB0.Checked = True
            Case 1
                Me.aB1.Checked = True
            Case 2
                Me.aB2.Checked = True
        End Select

        mnuTS.Cursor = Cursors.Hand

        ' Toolbar toggle states come from this form's section. Once they are set,
        ' Fu.FensterAnpassen is called with the same arguments that mnuTsErw_Click and
        ' mnuTsFix_Click use.
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)

        ' From here on the change, move, resize and splitter handlers are live.
        aktuall = True

    End Sub

    '*****************************************************************************************
    '*****************************************************************************************
    Private Sub Senkschrauben_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

        ' The tree is built only through these two menu handlers, which write the mode and call
        ' BrowserAnzeigeArtSetzen. With a stored mode other than 1 or 2, neither handler runs
        ' here.
        Select Case CInt(Reg.Lesen(Key, "BrowserAnzeigeArt"))
            Case 1
                mnuText_Click(sender, e)
            Case 2
                mnuTextUndBilder_Click(sender, e)
        End Select
        L.Select()

        ' Scrolls the grid so the saved row is on top. The guard sets the property only when the
        ' grid reports a displayed row, that is, an index of 0 or more.
        Dim a As Short = AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then
            L2.FirstDisplayedScrollingRowIndex = a
        End If

    End Sub

    '*****************************************************************************************
    '*****************************************************************************************
    Private Sub HelpButton_Clicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' Both this handler and mnuTsHilf_Click pass the same help page name to
        ' Fu.HilfeDateiStart.
        Dim a As String = "senkschrauben.html"

        Fu.HilfeDateiStart(a)
    End Sub

    '*****************************************************************************************
    '*****************************************************************************************
    Private Sub Form_Closing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        aktuall = False ' beim Freigeben leert das Raster seine Auswahl; L2_SelectionChanged bleibt dann still

        ' Saves the whole of AkWahl, every record plus the current index, so the next Form_Load
        ' restores norm, thread type, view, row index and length index for each record.
        WahlInRegSch()

        Fu.StarteBefehl(StartCode, "*L", "") '			für doppelklick auf icon froher oder anderer Ansicht
    End Sub

    Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub

    ''' <summary>
    ''' Writes the check state to the shared settings only once loading is done; otherwise the value
    ''' restored in Form_Load would be written straight back.
    ''' </summary>
    Private Sub mM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckStateChanged
        If Not aktuall Then Exit Sub
        '*******************************************
        '*******************************************
        Reg.Schreiben("Einstellungen", "mM", mM.CheckState)
    End Sub

    ''' <summary>
    ''' Same gate as for mM. In OK the stored vZ state chooses between layers 1 and 2 (unchecked)
    ''' and layer 3 (checked).
    ''' </summary>
    Private Sub vZ_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles vZ.CheckStateChanged
        If Not aktuall Then Exit Sub
        '*******************************************
        '*******************************************
        Reg.Schreiben("Einstellungen", "vZ", vZ.CheckState)
    End Sub

    ''' <summary>
    ''' Handles CheckedChanged rather than CheckStateChanged but stores CheckState the same way.
    ''' WahlAselect disables this box for view "2", and the view-2 cases in OK never read mG.
    ''' </summary>
    Private Sub mG_CheckedChanged(sender As Object, e As EventArgs) Handles mG.CheckedChanged
        If Not aktuall Then Exit Sub
        '*******************************************
        '*******************************************
        Reg.Schreiben("Einstellungen", "mG", mG.CheckState)
    End Sub

    ''' <summary>
    ''' Each option stores its fixed number under "aB" whenever its Checked value changes after
    ''' loading; OK reads that value back as 0, 1 or 2.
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
    ''' Window moves are passed to Fu.FormMove only after loading, so any move during Form_Load,
    ''' including one caused by Fu.FensterAnpassen, is ignored.
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If Not aktuall Then Exit Sub
        Fu.FormMove(Me)
    End Sub
    ''' <summary>
    ''' Splitter and size changes go to Fu.resizeUndSplitterSichern with Key once loading is done.
    ''' mnuTsMin_Click clears aktuall around minimizing, so the minimized size is not passed on.
    ''' </summary>
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If Not aktuall Then Exit Sub
        Fu.resizeUndSplitterSichern(Me, Key)
    End Sub
    Private Sub Senkschrauben_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Not aktuall Then Exit Sub
        Fu.resizeUndSplitterSichern(Me, Key)
    End Sub

    ''' <summary>
    ''' Reacts to a tree selection. BrowserAnzeige names each node as norm, "_" and view number, so
    ''' splitting on "_" gives the norm in element 0 and the view in element 1. For example,
    ''' "ISO10642_3" gives "ISO10642" and "3". The heading node of each norm carries view "0".
    ''' </summary>
    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        If Not aktuall Then Exit Sub
        '*******************************************
        '*******************************************

        Dim i As Short, wahlNr As Short

        Dim n As TreeNode = e.Node

        Dim nameArt As Array = n.Name.Split("_")


        ' DIN gleich geblieben, nur Ansichtenwechsel
        If nameArt(0) = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen Then
            ' Same norm as the current record, so only the view changes. WahlAselect then updates
            ' mG; the lists stay as they are because their rows depend only on norm and thread
            ' type.
            AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = nameArt(1)

            WahlAselect()

            Exit Sub
        End If

        'DIN wurde gewechselt ,
        'herausfinden ,welches GW gewesen ist, 


        Select Case True
            ' A new norm keeps the thread type, so wahlNr comes from whichever radio button is
            ' checked. If neither is checked, wahlNr stays 0, no record matches and AKDatenSatz is
            ' left unchanged.
            Case GW_1.Checked
                wahlNr = 1
            Case GW_2.Checked
                wahlNr = 2
        End Select

        ' Takes the first record with the new norm and the same thread type. With the default
        ' "Wahl" string, moving from ISO2009 with thread type 2 to ISO2010 stops at index 3, the
        ' entry "ISO2010|2|1|0|0".
        For i = 0 To AkWahl.Daten.Length - 1
            If nameArt(0) = AkWahl.Daten(i).Normnamen Then
                If wahlNr = AkWahl.Daten(i).GewindeartNr Then
                    AkWahl.AKDatenSatz = i
                    Exit For
                End If
            End If
        Next

        ' The view is stored in the record just chosen, so each norm and thread pair keeps its own
        ' view, row index and length index.
        AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr = nameArt(1)

        WahlAselect() 'Radiodbutton aselect

        ' The rebuild runs with aktuall False. Clearing and refilling L2 and L3 raises their
        ' selection events, which would otherwise store passing indexes in the new record before
        ' ListeEinlesen restores the saved ones.
        aktuall = False
        ListeEinlesen()
        aktuall = True

    End Sub
    ''' <summary>
    ''' Brings the controls into line with the current record: checks the radio button that matches
    ''' GewindeartNr and enables mG only for views "1" and "3". For view "2" and any other value,
    ''' such as "0" from a heading node, m keeps its initial False. Setting Checked to the value it
    ''' already has raises no event. The callers either run with aktuall False or have picked a
    ''' record whose thread type is already checked, so GW is not triggered from here.
    ''' </summary>
    Private Sub WahlAselect()
        '*******************************************
        '*******************************************
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1
                GW_1.Checked = True
            Case 2
                GW_2.Checked = True
        End Select

        Dim m As Boolean
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr
            Case "1"
                m = True
            Case "2"
                m = False
            Case "3"
                m = True
        End Select

        mG.Enabled = m

    End Sub

    ''' <summary>
    ''' View "0" is a norm heading and cannot be drawn. OK itself also returns for level-0 nodes and
    ''' for nodes tagged "2D".
    ''' </summary>
    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr
            Case "0"
                Exit Sub
        End Select
        OK()  'ins ACAD hineindrucken starten
    End Sub
    ''' <summary>
    ''' The mode is stored first because BrowserAnzeigeArtSetzen reads it back from the registry
    ''' instead of taking a parameter.
    ''' </summary>
    Private Sub mnuText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuText.Click
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
        Call BrowserAnzeigeArtSetzen()
    End Sub
    Private Sub mnuTextUndBilder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTextUndBilder.Click
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
        Call BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuErweitern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuErweitern.Click
        L.ExpandAll()
    End Sub

    Private Sub mnuReduzieren_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuReduzieren.Click
        L.CollapseAll()
    End Sub

    '***********************************************************************************
    Private Sub BrowserAnzeigeArtSetzen()
        '***********************************************************************************

        Select Case Reg.Lesen(Key, "BrowserAnzeigeArt")

            ' Mode 1 shows text only, with no image list, 20-pixel rows and an 8-point font. Mode
            ' 2 uses ImagelistFürListe with 32-pixel rows and a 10-point font. A new Font is built
            ' because a font's size cannot be changed in place; name, style and unit are kept.
            Case 1
                Call Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
                mnuText.Checked = True
                mnuTextUndBilder.Checked = False

                L.ImageList = Nothing
                L.ItemHeight = 20
                L.Indent = 0
                L.Font = New Font(L.Font.Name, 8, L.Font.Style, L.Font.Unit)
            Case 2
                Call Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
                mnuTextUndBilder.Checked = True
                mnuText.Checked = False

                L.ImageList = ImagelistFürListe
                L.ItemHeight = 32
                L.Indent = 0
                L.Font = New Font(L.Font.Name, 10, L.Font.Style, L.Font.Unit)
        End Select

        ' Clearing and refilling the tree and setting SelectedNode raise AfterSelect. With aktuall
        ' False, L_AfterSelect returns, so the rebuild does not alter the current record.
        aktuall = False

        Call BrowserAnzeige()
        L.Refresh()

        With AkWahl.Daten(AkWahl.AKDatenSatz)
            ' Searches the whole tree for the node named after the current record, for example
            ' "ISO2010_2". For views other than "0", Expand is called on the found node before it
            ' is selected.
            Dim t() As TreeNode = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count <> 0 Then
                If .AnsichsNr <> "0" Then t(0).Expand()
                L.SelectedNode = t(0)
            End If
        End With

        aktuall = True
    End Sub

    '***********************************************************************************
    Private Sub BrowserAnzeige()
        '***********************************************************************************
        Dim knoten As TreeNode, Name As String

        ' Rebuilds the tree from scratch. Each of the three norms gets a heading named norm & "_0"
        ' and children "_1" to "_3" with the texts Sp.SS(4) to Sp.SS(6). Image indexes run in
        ' threes per norm (0–2, 3–5, 6–8), and each heading shares its first child's image. Every
        ' block adds nodes only when GewindeartNr is 1 or 2, so any other thread type leaves the
        ' tree empty.
        L.Nodes.Clear()

        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Name = "ISO2009"
                knoten = L.Nodes.Add(Name & "_0", Name & " (DIN 963)", 0, 0)
                knoten.Nodes.Add(Name & "_" & "1", Sp.SS(4), 0, 0)
                knoten.Nodes.Add(Name & "_" & "2", Sp.SS(5), 1, 1)
                knoten.Nodes.Add(Name & "_" & "3", Sp.SS(6), 2, 2)
                ' With ProgArtWahl 0, the last child added (view "3") is greyed and tagged "2D".
                ' OK returns for any node that has a Tag, so that view cannot be drawn in this
                ' mode.
                If Definitionen.Programm.ProgArtWahl = 0 Then
                    knoten.Nodes(knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    knoten.Nodes(knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select

        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Name = "ISO2010"
                knoten = L.Nodes.Add(Name & "_0", Name & " (DIN 964)", 3, 3)
                knoten.Nodes.Add(Name & "_" & "1", Sp.SS(4), 3, 3)
                knoten.Nodes.Add(Name & "_" & "2", Sp.SS(5), 4, 4)
                knoten.Nodes.Add(Name & "_" & "3", Sp.SS(6), 5, 5)
                If Definitionen.Programm.ProgArtWahl = 0 Then
                    knoten.Nodes(knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    knoten.Nodes(knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select

        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr
            Case 1, 2
                Name = "ISO10642"
                knoten = L.Nodes.Add(Name & "_0", Name & " (DIN 7991)", 6, 6)
                knoten.Nodes.Add(Name & "_" & "1", Sp.SS(4), 6, 6)
                knoten.Nodes.Add(Name & "_" & "2", Sp.SS(5), 7, 7)
                knoten.Nodes.Add(Name & "_" & "3", Sp.SS(6), 8, 8)
                If Definitionen.Programm.ProgArtWahl = 0 Then
                    knoten.Nodes(knoten.Nodes.Count - 1).ForeColor = Color.Gray
                    knoten.Nodes(knoten.Nodes.Count - 1).Tag = "2D"
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Only the button that becomes checked calls GW. The button being cleared also raises
    ''' CheckedChanged but fails the Checked test, so a switch calls GW once.
    ''' </summary>
    Private Sub GW_1_CheckedChanged(sender As Object, e As EventArgs) Handles GW_1.CheckedChanged
        If Not (aktuall And GW_1.Checked) Then Exit Sub
        '*******************************************
        '*******************************************
        Call GW(1)
    End Sub

    Private Sub GW_2_CheckedChanged(sender As Object, e As EventArgs) Handles GW_2.CheckedChanged
        If Not (aktuall And GW_2.Checked) Then Exit Sub
        '*******************************************
        '*******************************************
        Call GW(2)
    End Sub

    ''' <summary>
    ''' Switches to the record with the same norm and thread type WahlNr, shows that record's node
    ''' in the tree and rebuilds the lists. If no record matches, AKDatenSatz stays where it was.
    ''' </summary>
    Private Sub GW(ByVal WahlNr As Short)
        '*******************************************
        '*******************************************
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
            Dim t() As TreeNode = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
            If L.Nodes.Count <> 0 Then
                If .AnsichsNr <> "0" Then t(0).Expand()
                ' SelectedNode is set while aktuall is still True, so L_AfterSelect runs. It sees
                ' the same norm as the record and only reapplies the view through WahlAselect.
                L.SelectedNode = t(0)
            End If
        End With

        aktuall = False
        ListeEinlesen()
        aktuall = True

    End Sub

    ''' <summary>
    ''' Mirrors a pick in L1 into the grid. Selecting the row raises L2_SelectionChanged, which
    ''' stores the row index in the record. Exceptions from an index with no matching row, such as
    ''' -1, are caught and ignored.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        '*******************************************
        '*******************************************
        If Not aktuall Then Exit Sub
        Try
            L2.Rows.Item(L1.SelectedIndex).Selected = True
            L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
        Catch ex As Exception

        End Try
    End Sub

    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        '*******************************************
        '*******************************************
        If Not aktuall OrElse L2.SelectedRows.Count = 0 Then Exit Sub ' ein Klick leert die Auswahl, bevor er die neue Zeile wählt

        ' aktuall is cleared while L1.Text is set, so L1_SelectedIndexChanged does not push the
        ' choice back into the grid and re-enter this handler.
        aktuall = False

        ' ListeEinlesen adds grid rows and L1 items together in the same loop, so a row index is
        ' also a valid L1 item index.
        AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste = L2.SelectedRows(0).Index
        L1.Text = L1.Items(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste)

        aktuall = True

    End Sub
    ''' <summary>
    ''' Only views above 0 are drawn, matching L_DoubleClick's refusal of view "0".
    ''' </summary>
    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        '*******************************************
        '*******************************************
        If AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr > 0 Then
            OK()
        End If
    End Sub

    ''' <summary>
    ''' Stores the length index in the current record only after loading. ListeEinlesen's callers
    ''' clear aktuall before L3 is refilled, so a rebuild does not overwrite it.
    ''' </summary>
    Private Sub L3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L3.SelectedIndexChanged
        '*******************************************
        '*******************************************
        If aktuall Then AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste = L3.SelectedIndex
    End Sub

    ''' <summary>
    ''' Fills the grid L2 and the lists L1 and L3 for the current record. Each norm case sets the
    ''' grid headers through TabKopf, the picture, the lengths for L3 and a size table of
    ''' "♪"-separated entries with "|"-separated fields. Rows are kept only for table sizes found in
    ''' the thread list for GewindeartNr. d, d1, P and the flank angle come from that list, and the
    ''' remaining fields come from the table. Callers must clear aktuall first, because clearing and
    ''' filling the controls raises their change events.
    ''' </summary>
    Private Sub ListeEinlesen()
        '*******************************************
        '*******************************************
        Dim liste_Denso, liste_ROHA, BF As String
        Dim Norm As Definitionen.LiGe, n, i, x As Short

        liste_Denso = ""
        liste_ROHA = ""
        BF = ""

        Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
            Case "ISO2009"
                BF = "M"

                ' TabKopf also uses each header text as the column name, which is how "Fw" is
                ' found by name later. Headers line up with table fields: field n of an entry
                ' lands in column n+3, so here field 1 goes under "lmin" and field 9 under "t".
                TabKopf(Sp.SS(1), "d", "d1", "P", "lmin", "lmax", "b", "bmin", "bmax", "dk", "k", "n", "t", "Fw", "", "")

                ' The first field of each entry is the size key, matched after Trim against the
                ' thread list's nd; the spaces only align the text. Example: in the entry starting
                ' "     5", "  8" goes to column 4 ("lmin"), "50" to column 5 ("lmax") and " 9.3"
                ' to column 9 ("dk"). Values are stored as text, spaces included, and converted in
                ' OK.
                liste_Denso = "   1,6|2.5|16| -| -| -|   3|  1|0.4|0.5" & "♪" &
                              "     2|  3|20| -| -| -| 3.8|1.2|0.5|0.6" & "♪" &
                              "   2,5|  4|25| -| -| -| 4.7|1.5|0.6|0.8" & "♪" &
                              "     3|  5|30| -| -| -| 5.5|1.7|0.8|0.9" & "♪" &
                              "3x0,35|  5|30| -| -| -| 5.5|1.7|0.8|0.9" & "♪" &
                              "     3|  5|30| -| -| -| 5.5|1.7|0.8|0.9" & "♪" &
                              "     4|  6|40| -| -| -| 8.4|2.7|1.2|1.3" & "♪" &
                              " 4x0,5|  6|40| -| -| -| 8.4|2.7|1.2|1.3" & "♪" &
                              "     5|  8|50|38|50|50| 9.3|2.7|1.2|1.4" & "♪" &
                              " 5x0,5|  8|50|38|50|50| 9.3|2.7|1.2|1.4" & "♪" &
                              "     6|  8|60|38|50|60|11.3|3.3|1.6|1.6" & "♪" &
                              "     8| 10|80|38|50|80|15.8|4.7|2.0|2.3" & "♪" &
                              "    10| 12|80|38|50|80|18.3|  5|2.5|2.6"

                Fu.BildAnzeigen("Senkschraube2009.WMF", InfoBild)

                liste_ROHA = "2.5|3|4|5|6|8|10|12|16|20|25|30|35|40|45|50|55|60|65|70|80"
            Case "ISO2010"
                BF = "M"

                ' ISO2010 has one more table field, placed under "f" in column 13. This is why the
                ' flank angle is addressed by name rather than by position.
                TabKopf(Sp.SS(1), "d", "d1", "P", "lmin", "lmax", "b", "bmin", "bmax", "dk", "k", "n", "t", "f", "Fw", "")

                liste_Denso = "   1,6|2.5|16| -| -| -|   3|  1|0.4|0.5|0.4" & "♪" &
                              "     2|  3|20| -| -| -| 3.8|1.2|0.5|0.6|0.5" & "♪" &
                              "   2,5|  4|25| -| -| -| 4.7|1.5|0.6|0.8|0.6" & "♪" &
                              "     3|  5|30| -| -| -| 5.5|1.7|0.8|0.9|0.7" & "♪" &
                              "3x0,35|  5|30| -| -| -| 5.5|1.7|0.8|0.9|0.7" & "♪" &
                              "     4|  6|40| -| -| -| 8.4|2.7|1.2|1.3|  1" & "♪" &
                              " 4x0,5|  6|40| -| -| -| 8.4|2.7|1.2|1.3|  1" & "♪" &
                              "     5|  8|50|38|50|50| 9.3|2.7|1.2|1.4|1.2" & "♪" &
                              " 5x0,5|  8|50|38|50|50| 9.3|2.7|1.2|1.4|1.2" & "♪" &
                              "     6|  8|60|38|50|60|11.3|3.3|1.6|1.6|1.4" & "♪" &
                              "     8| 10|80|38|50|80|15.8|4.7|2.0|2.3|  2" & "♪" &
                              "    10| 12|80|38|50|80|18.3|  5|2.5|2.6|2.3"

                Fu.BildAnzeigen("Senkschraube2010.WMF", InfoBild)

                liste_ROHA = "2.5|3|4|5|6|8|10|12|16|20|25|30|35|40|45|50|55|60|65|70|80"
            Case "ISO10642"
                BF = "M"

                ' For ISO10642, fields 3 to 9 go under "SW", "dk", "k", "b", "bl", "l1" and "l1L"
                ' (columns 6 to 12), the same order in which OK reads them.
                TabKopf(Sp.SS(1), "d", "d1", "P", "lmin", "lmax", "SW", "dk", "k", "b", "bl", "l1", "l1L", "Fw", "", "")

                liste_Denso = "     3| 8| 30|  2| 5.5| 1.9|18| 30|1.5|25" & "♪" &
                              "3x0,35| 8| 30|  2| 5.5| 1.9|18| 30|1.5|25" & "♪" &
                              "     4| 8| 40|2.5| 7.5| 2.5|20| 30|2.1|25" & "♪" &
                              " 4x0,5| 8| 40|2.5| 7.5| 2.5|20| 30|2.1|25" & "♪" &
                              "     5| 8| 50|  3| 9.4| 3.1|22| 35|2.4|30" & "♪" &
                              " 5x0,5| 8| 50|  3| 9.4| 3.1|22| 35|2.4|30" & "♪" &
                              "     6| 8| 60|  4|11.3| 3.7|24| 40|  3|35" & "♪" &
                              "     8|10| 80|  5|15.2|   5|28| 50|3.8|45" & "♪" &
                              "    10|12|100|  6|19.2| 6.2|32| 55|4.5|50" & "♪" &
                              "    12|20|100|  8|23.2| 7.4|36| 65|5.3|60" & "♪" &
                              "    16|30|100| 10|  29| 8.8|44| 80|  6|70" & "♪" &
                              "    20|35|100| 12|  36|10.2|52|100|7.5|90"

                Fu.BildAnzeigen("Senkschraube10642.WMF", InfoBild)

                liste_ROHA = "8|10|12|16|20|25|30|35|40|45|50|55|60|65|70|80|90|100"

            Case Else
                MsgBox("nix gewählt")

        End Select

        '
        Norm = Listen.GewindeListen(AkWahl.Daten(AkWahl.AKDatenSatz).GewindeartNr)

        L1.Items.Clear() 'Listen leeren
        L2.Rows.Clear()
        L3.Items.Clear()


        '***********************    L1
        Dim liste As Array = liste_Denso.Split("♪"), z As Array
        Dim nd As String
        Dim r As Short
        ' Norm, set just above from Listen.GewindeListen for the record's thread type, supplies
        ' the keys nd, the count Anzahl and the d, d1, P and flank angle values. For each table
        ' entry the list is scanned for the same key. On the first match, one L1 item and one grid
        ' row are added and the scan stops. Entries with no match add nothing, so row numbers
        ' count matched entries only.
        For i = 0 To liste.Length - 1
            z = liste(i).Split("|")
            For x = 0 To Norm.Anzahl - 1
                nd = z(0).ToString.Trim
                If nd = Norm.LG(x).nd Then '12,8x1
                    L1.Items.Add(BF & " " & nd)  'M12
                    '
                    ' Liste 2
                    '
                    Dim Z_max As Short = z.Length - 1
                    r = L2.Rows.Add()
                    L2.Rows(r).Cells(0).Value = BF & " " & nd
                    L2.Rows(r).Cells(1).Value = Norm.LG(x).MutterAußen ' d
                    L2.Rows(r).Cells(2).Value = Norm.LG(x).BolzenAußen ' d1
                    L2.Rows(r).Cells(3).Value = Norm.LG(x).P ' P
                    ' Field n goes to column n+3, so an entry must not have more fields than there
                    ' are columns after column 3.
                    For n = 1 To Z_max
                        L2.Rows(r).Cells(n + 3).Value = z(n)
                    Next
                    ' Set by name after the loop because its column position differs between
                    ' norms.
                    L2.Rows(r).Cells("Fw").Value = Norm.LG(x).Flankenwinkel
                    Exit For
                End If
            Next x
        Next i

        ' Restores the record's saved row. The index must be lower than the number of rows just
        ' built, since L1.Items.Item(n) and L2.Rows(n) are indexed directly.
        n = AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste
        L1.Text = L1.Items.Item(n).ToString
        L2.Rows(n).Selected = True

        ' Scrolls only when the grid reports a displayed row, as in Senkschrauben_Shown.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then
            L2.FirstDisplayedScrollingRowIndex = n
        End If

        '*********************** LL
        liste = liste_ROHA.Split("|")
        For i = 0 To liste.Length - 1
            L3.Items.Add(liste(i).ToString)
        Next

        ' The saved length index must likewise be lower than the number of lengths for this norm.
        ' The L3 handler does not store it back because aktuall is False.
        n = AkWahl.Daten(AkWahl.AKDatenSatz).Indexlägenliste
        L3.Text = L3.Items.Item(n)

    End Sub

    ''' <summary>
    ''' Replaces all grid columns with new ones built from the header arguments, each named after
    ''' its header text. Each column is made non-sortable by position, so non-empty arguments must
    ''' come first and without gaps. Every caller passes empty strings only at the end.
    ''' </summary>
    Private Sub TabKopf(ByVal W1 As String, ByVal W2 As String, ByVal W3 As String, ByVal W4 As String, ByVal W5 As String, ByVal W6 As String, ByVal W7 As String, ByVal W8 As String, ByVal W9 As String, ByVal W10 As String, ByVal W11 As String, ByVal W12 As String, ByVal W13 As String, ByVal W14 As String, ByVal W15 As String, ByVal W16 As String)
        '*******************************************
        '*******************************************
        Dim b As System.Windows.Forms.DataGridViewColumnCollection, sw As Boolean

        ' Saves and restores aktuall rather than setting it True, so a caller that had it off
        ' keeps it off, and the grid handlers stay quiet while the columns change.
        sw = aktuall : aktuall = False

        b = L2.Columns
        b.Clear() ' alle Kolonnen löschen

        If W1 <> "" Then
            b.Add(W1, W1)
            b(0).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W2 <> "" Then
            b.Add(W2, W2)
            b(1).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W3 <> "" Then
            b.Add(W3, W3)
            b(2).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W4 <> "" Then
            b.Add(W4, W4)
            b(3).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W5 <> "" Then
            b.Add(W5, W5)
            b(4).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W6 <> "" Then
            b.Add(W6, W6)
            b(5).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W7 <> "" Then
            b.Add(W7, W7)
            b(6).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W8 <> "" Then
            b.Add(W8, W8)
            b(7).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W9 <> "" Then
            b.Add(W9, W9)
            b(8).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W10 <> "" Then
            b.Add(W10, W10)
            b(9).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W11 <> "" Then
            b.Add(W11, W11)
            b(10).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W12 <> "" Then
            b.Add(W12, W12)
            b(11).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W13 <> "" Then
            b.Add(W13, W13)
            b(12).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W14 <> "" Then
            b.Add(W14, W14)
            b(13).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W15 <> "" Then
            b.Add(W14, W14)
            b(14).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        If W15 <> "" Then
            b.Add(W15, W15)
            b(15).SortMode = DataGridViewColumnSortMode.NotSortable
        End If

        b = Nothing

        aktuall = sw
    End Sub

    ''' <summary>
    ''' Stores the toggled state and reapplies the window layout; of the two toggles, only this one
    ''' is gated by aktuall.
    ''' </summary>
    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsErw.Click
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)

    End Sub

    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Minimizing with aktuall off keeps the Resize handler from passing the minimized size to
    ''' Fu.resizeUndSplitterSichern.
    ''' </summary>
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        WindowState = System.Windows.Forms.FormWindowState.Minimized
        aktuall = True

    End Sub

    Private Sub mnuTsOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub
    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsHilf.Click
        Dim a As String = "senkschrauben.html"

        Fu.HilfeDateiStart(a)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Parses the "Wahl" string. The part before the first "♪" is AKDatenSatz, and every further
    ''' part is one record "norm|thread|view|row index|length index". The default seeds six records
    ''' with index 1 current, "ISO2009|2|1|0|0". Text fields are converted to numbers implicitly on
    ''' assignment.
    ''' </summary>
    Private Sub WahlvonRegLes()
        '*******************************************
        '*******************************************
        Dim i As Short, z As Array, Teil As Array


        Reg.Vorgabe(Key, "Wahl",
                    "1" & "♪" &
                    "ISO2009|1|1|0|0" & "♪" &
                    "ISO2009|2|1|0|0" & "♪" &
                    "ISO2010|1|1|0|0" & "♪" &
                    "ISO2010|2|1|0|0" & "♪" &
                    "ISO10642|1|1|0|0" & "♪" &
                    "ISO10642|2|1|0|0")

        '	Reg-Eintrag zerlegen
        z = Reg.Lesen(Key, "Wahl").ToString.Split("♪")

        '	die einzelnen Einträge in Liste aufteilen
        AkWahl.AKDatenSatz = z(0)
        ' One record per part after the first: the default string splits into 7 parts, giving
        ' Daten(0 To 5).
        ReDim AkWahl.Daten(0 To z.Length - 2)

        '	Array füllen
        For i = 1 To z.Length - 1
            Teil = z(i).ToString.Split("|")
            AkWahl.Daten(i - 1).Normnamen = Teil(0)
            AkWahl.Daten(i - 1).GewindeartNr = Teil(1)
            AkWahl.Daten(i - 1).AnsichsNr = Teil(2)
            AkWahl.Daten(i - 1).Indexdatenliste = Teil(3)
            AkWahl.Daten(i - 1).Indexlägenliste = Teil(4)
        Next
    End Sub
    ''' <summary>
    ''' Writes AkWahl back in the same layout that WahlvonRegLes reads.
    ''' </summary>
    Private Sub WahlInRegSch()
        '*******************************************
        '*******************************************
        Dim i As Short, w As String

        ' w ist der String, der in die Registry geschrieben wird
        ' am Anfang als erstes den Datensatz
        w = AkWahl.AKDatenSatz.ToString & "♪"

        For i = 0 To AkWahl.Daten.Length - 1
            w = w & AkWahl.Daten(i).Normnamen & "|"	' die einzelnen Einträge aneinander
            w = w & AkWahl.Daten(i).GewindeartNr & "|"	' die einzelnen Einträge aneinander
            w = w & AkWahl.Daten(i).AnsichsNr & "|"	' die einzelnen Einträge aneinander
            w = w & AkWahl.Daten(i).Indexdatenliste & "|"	' die einzelnen Einträge aneinander
            w = w & AkWahl.Daten(i).Indexlägenliste & "♪"	' die einzelnen Einträge aneinander
        Next

        ' The loop ends every record with "♪". Trimming the last one keeps the next split from
        ' producing an empty trailing part that WahlvonRegLes would try to read as a record. Two
        ' records give "1♪A|1|1|0|0♪B|2|1|0|0".
        Reg.Schreiben(Key, "Wahl", w.TrimEnd("♪"))
    End Sub
    ''' <summary>
    ''' Draws the current selection. It reads the size row saved in the record and the length from
    ''' L3, and checks the length against the row's limits. Inside the CAD.Start branch it saves the
    ''' coordinate system and parameters and computes point arrays around the base point Einfügen
    ''' for the view Teileart. It then draws and tags the entities and passes the range of new
    ''' entities to CAD.InsertMR according to the "aB" setting. Both the paper-space exits and the
    ''' normal end restore the saved state and call Fu.FensterEinAus(Me, True).
    ''' </summary>
    Private Sub OK()

        Dim bl_k, Ib, DK, K, N, T, lf, SW, bl, l_1, l_1L, x, y As Double
        Dim TS, TT, Ip As Double, Ansicht As Boolean
        Dim row As DataGridViewRow

        If L.SelectedNode.Level = 0 Then
            Exit Sub ' wenn es nur eine OVerschrift ist, mach nix
        End If
        ' Only the greyed view-3 nodes from BrowserAnzeige carry a Tag ("2D"), so this check
        ' refuses exactly those.
        If L.SelectedNode.Tag IsNot Nothing Then
            Exit Sub ' wenn es die Fehlermeldung gibt, kann sie ja nicht eingefügt werden
        End If


        ' The row comes from the record's saved index, not from the grid's current selection; the
        ' two agree because L2_SelectionChanged stores each selection. For all three norms, cells
        ' 4 and 5 sit under the "lmin" and "lmax" headers.
        row = L2.Rows(AkWahl.Daten(AkWahl.AKDatenSatz).Indexdatenliste)
        TS = Fu.StringInDouble(CStr(row.Cells(4).Value))
        TT = Fu.StringInDouble(CStr(row.Cells(5).Value))

        Ip = Fu.StringInDouble(L3.Text) 'aktuelle Schraubenlänge

        ' The flank angle is kept in AkWahl for the thread profiles of view 3.
        AkWahl.Flankenwinkel = Fu.StringInDouble(CStr(row.Cells("Fw").Value))


        'vorher Längenprüfung

        If Ip < TS Then	'*** (1) formale Falscheingabe
            '
            If MsgBox(Sp.Alle(21) & vbNewLine & vbNewLine &
                      vbTab & "L=" & CStr(Ip) & vbTab & "Lmin=" & CStr(TS) & vbNewLine & vbNewLine &
                      Sp.Alle(23),
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal,
                      Sp.Fe(2) & Definitionen.Programm.Überschrift) = MsgBoxResult.Yes Then
                ' Too short: Yes clamps the length to the minimum and draws; No leaves Ansicht
                ' False, so nothing is drawn and the form is shown. Example: L=4 with lmin 8 and
                ' Yes draws with L=8.
                Ansicht = True : Ip = TS
            Else
                Me.Visible = True : Ansicht = False
            End If
            '
        ElseIf Ip > TT Then
            '
            If MsgBox(Sp.Alle(22) & vbNewLine & vbNewLine &
                      vbTab & "L=" & CStr(Ip) & vbTab & "Lmax=" & CStr(TT) & vbNewLine & vbNewLine &
                      Sp.Alle(24),
                      MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.SystemModal,
                      Sp.Fe(2) & Definitionen.Programm.Überschrift) = MsgBoxResult.Yes Then
                ' Too long: the same choice against the maximum, so Yes with L=80 and lmax 50
                ' draws with L=50.
                Ansicht = True : Ip = TT
            Else
                Me.Visible = True : Ansicht = False
            End If
            '
        Else : Ansicht = True
        End If

        If Ansicht Then

            If CAD.Start(True, True) Then

                ' ZurückAnfang here pairs with ZurückEnde at the end, just as BksSichernWsetzen
                ' and AltParameterSichern pair with BksSetzen and AltParameterSetzen. The
                ' paper-space exits in the view-3 cases repeat the closing calls for this reason.
                CAD.ZurückAnfang()

                Fu.FensterEinAus(Me, False)
                Dim Massstab As Double = Fu.MassstabSkalierungAsDouble(2)
                Call CAD.BksSichernWsetzen()
                Call CAD.AltParameterSichern()

                ' BKS is the scaled "MlÜs" setting. The centreline points (rows 1 and 2 in view 1,
                ' rows 1 to 4 in view 2, Einfügen2 rows 0 and 1 in view 3) reach this far past the
                ' part.
                Dim BKS As Double = Reg.Lesen("Einstellungen", "MlÜs") * Massstab
                Dim Ib1 As Double
                Dim asten, pasten As Integer
                ' A single base point at the origin. Every profile point below is an offset from
                ' it, and Rotate turns the view-3 entities around it.
                Dim Einfügen(,) As Double = New Double(0, 2) {}

                Einfügen(0, 0) = 0 : Einfügen(0, 1) = 0 : Einfügen(0, 2) = 0

                Dim Bezeichnung As String = CStr(row.Cells(0).Value)
                Dim d As Double = Fu.StringInDouble(CStr(row.Cells(1).Value))
                Dim d1 As Double = Fu.StringInDouble(CStr(row.Cells(2).Value))
                Dim P As Double = Fu.StringInDouble(CStr(row.Cells(3).Value))

                Dim bl2 As Object = Nothing
                Dim Artikelnummer As String = ""
                ' Example: a row labelled "M 5" with length 20 gives "M5x20". This text is
                ' attached to tagged entities and passed to InsertMR.
                Dim Zusatzangaben As String = Bezeichnung.Replace(" ", "") & "x" & Ip.ToString
                Dim Zeitweise As Double = 0
                Dim Teileart As String

                ' Cells are read by position, matching each norm's TabKopf headers. For ISO2009
                ' and ISO2010, b, bmin, bmax, dk, k, n and t go to bl_k, Ib, Ib1, DK, K, N and T,
                ' and ISO2010 adds f as lf. ISO10642 reads SW, dk, k, b, bl, l1 and l1L. lf stays
                ' 0 for the other norms, which lets the ISO2010 formulas also serve ISO2009.
                Select Case AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen
                    Case "ISO2009"
                        bl_k = Fu.StringInDouble(CStr(row.Cells(6).Value))
                        Ib = Fu.StringInDouble(CStr(row.Cells(7).Value))
                        Ib1 = Fu.StringInDouble(CStr(row.Cells(8).Value))
                        DK = Fu.StringInDouble(CStr(row.Cells(9).Value))
                        K = Fu.StringInDouble(CStr(row.Cells(10).Value))
                        N = Fu.StringInDouble(CStr(row.Cells(11).Value))
                        T = Fu.StringInDouble(CStr(row.Cells(12).Value))
                        Artikelnummer = "OBVAZA|002009"

                    Case "ISO2010"
                        bl_k = Fu.StringInDouble(CStr(row.Cells(6).Value))
                        Ib = Fu.StringInDouble(CStr(row.Cells(7).Value))
                        Ib1 = Fu.StringInDouble(CStr(row.Cells(8).Value))
                        DK = Fu.StringInDouble(CStr(row.Cells(9).Value))
                        K = Fu.StringInDouble(CStr(row.Cells(10).Value))
                        N = Fu.StringInDouble(CStr(row.Cells(11).Value))
                        T = Fu.StringInDouble(CStr(row.Cells(12).Value))
                        lf = Fu.StringInDouble(CStr(row.Cells(13).Value))
                        Artikelnummer = "OBVAZA|002010"

                    Case "ISO10642"
                        SW = Fu.StringInDouble(CStr(row.Cells(6).Value))
                        DK = Fu.StringInDouble(CStr(row.Cells(7).Value))
                        K = Fu.StringInDouble(CStr(row.Cells(8).Value))
                        bl_k = Fu.StringInDouble(CStr(row.Cells(9).Value))
                        bl = Fu.StringInDouble(CStr(row.Cells(10).Value))
                        l_1 = Fu.StringInDouble(CStr(row.Cells(11).Value))
                        l_1L = Fu.StringInDouble(CStr(row.Cells(12).Value))
                        Artikelnummer = "OBVAZA|010642"
                End Select

                ' asten marks the last entity before drawing. Together with pasten it bounds the
                ' entities this call creates, for Rotate and InsertMR.
                asten = CAD.LetztesElement()

                Teileart = AkWahl.Daten(AkWahl.AKDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.AKDatenSatz).AnsichsNr

                Select Case Teileart
                    Case "ISO2009_1", "ISO2010_1"

                        ' Zeitweise is passed to InsertMR: 270 for the side views and 0 for the
                        ' others.
                        Zeitweise = 270

                        ' Side view with the head top at y=0 and the shank running down. ds, ds1
                        ' and ds2 are halves of dk, d and d1, t2 is half of n, and T05 is 2.5
                        ' pitches. Each row of Einfügen1 is a point (x, y, z) plus column 3. The
                        ' closed outline is later drawn through rows 3 to 20 in order, so rows 0–2
                        ' and 21–24 are helper points.
                        Dim ds As Double = DK / 2, ds1 As Double = d / 2, ds2 As Double = d1 / 2, t2 As Double = N / 2, w As Double = PI / 180,
                            T05 As Double = P * 2.5, Einfügen1(,) As Double = New Double(24, 3) {}

                        Einfügen1(0, 0) = Einfügen(0, 0)
                        Einfügen1(0, 1) = Einfügen(0, 1)
                        Einfügen1(0, 2) = Einfügen(0, 2)

                        Einfügen1(1, 0) = Einfügen1(0, 0)
                        Einfügen1(1, 1) = Einfügen1(0, 1) + BKS
                        Einfügen1(1, 2) = Einfügen1(0, 2)

                        Einfügen1(2, 0) = Einfügen1(0, 0)
                        Einfügen1(2, 1) = Einfügen1(0, 1) - Ip - BKS
                        Einfügen1(2, 2) = Einfügen1(0, 2)

                        ' Rows 3 and 4 form one side of the slot: row 3 at half of n across and
                        ' depth T, row 4 at the same x on the head top. Rows 19 and 20 mirror
                        ' them.
                        Einfügen1(3, 0) = Einfügen1(0, 0) + t2
                        Einfügen1(3, 1) = Einfügen1(0, 1) - T
                        Einfügen1(3, 2) = Einfügen1(0, 2)

                        Einfügen1(4, 0) = Einfügen1(3, 0)
                        Einfügen1(4, 1) = Einfügen1(0, 1)
                        Einfügen1(4, 2) = Einfügen1(0, 2)


                        ' For ISO2009 the head edge (row 5) lies on the top line. ISO2010 lowers
                        ' it and the head bottom (row 7) by lf, and its head arc is added further
                        ' down as column-3 values.
                        If Teileart <> "ISO2010_1" Then
                            Einfügen1(5, 0) = Einfügen1(0, 0) + ds
                            Einfügen1(5, 1) = Einfügen1(4, 1)
                            Einfügen1(5, 2) = Einfügen1(0, 2)

                            Einfügen1(7, 0) = Einfügen1(0, 0) + ds2
                            Einfügen1(7, 1) = Einfügen1(4, 1) - K
                            Einfügen1(7, 2) = Einfügen1(0, 2)

                        Else

                            Einfügen1(5, 0) = Einfügen1(0, 0) + ds
                            Einfügen1(5, 1) = Einfügen1(4, 1) - lf
                            Einfügen1(5, 2) = Einfügen1(0, 2)

                            Einfügen1(7, 0) = Einfügen1(0, 0) + ds2
                            Einfügen1(7, 1) = Einfügen1(4, 1) - K - lf
                            Einfügen1(7, 2) = Einfügen1(0, 2)

                        End If


                        ' Row 6 is the point CAD.Inters returns for row 5 with 270° and row 7 with
                        ' 45° (w converts degrees to radians). Row 17 reuses its y for the
                        ' mirrored side.
                        Dim Schnittpunkt As Array = CAD.Inters(Einfügen1, 5, Nothing, 270 * w, 7, Nothing, 45 * w, 3)
                        Einfügen1(6, 0) = Schnittpunkt(0)
                        Einfügen1(6, 1) = Schnittpunkt(1)
                        Einfügen1(6, 2) = Schnittpunkt(2)

                        ' Rows 10 and 11 are the tip: row 11 sits Ip below row 5 at the d1 half,
                        ' and row 10 sits at the d half, raised by the difference of the halves.
                        ' Example: d=5, d1=4 and Ip=20 give row 11 at y=-20 and row 10 at y=-19.5
                        ' for ISO2009.
                        Einfügen1(10, 0) = Einfügen1(0, 0) + ds1
                        Einfügen1(10, 1) = Einfügen1(5, 1) - Ip + ds1 - ds2
                        Einfügen1(10, 2) = Einfügen1(0, 2)

                        Einfügen1(11, 0) = Einfügen1(0, 0) + ds2
                        Einfügen1(11, 1) = Einfügen1(5, 1) - Ip
                        Einfügen1(11, 2) = Einfügen1(0, 2)

                        ' Thread end. When Ib applies, the thread runs bl_k plus 2.5 pitches up
                        ' from the tip; otherwise row 8 sits 0.01 below row 7, next to the head.
                        ' Example with Ip=50, Ib=50, bl_k=38, P=1 and row 11 at -50: row 8 lands
                        ' at -9.5 and row 9 at -12.
                        If Ip >= Ib And Ib <> 0 Then 'Ib aus Liste
                            Einfügen1(8, 0) = Einfügen1(7, 0)
                            Einfügen1(8, 1) = Einfügen1(11, 1) + bl_k + T05
                            Einfügen1(8, 2) = Einfügen1(0, 2)
                        Else
                            Einfügen1(8, 0) = Einfügen1(7, 0)
                            Einfügen1(8, 1) = Einfügen1(7, 1) - 0.01
                            Einfügen1(8, 2) = Einfügen1(0, 2)
                        End If

                        Einfügen1(9, 0) = Einfügen1(0, 0) + ds1
                        Einfügen1(9, 1) = Einfügen1(8, 1) - T05
                        Einfügen1(9, 2) = Einfügen1(0, 2)


                        ' Rows 12 to 20 mirror the right-hand points to negative x in reverse
                        ' order. The outline therefore runs down the right side, across the tip
                        ' and back up the left.
                        Einfügen1(12, 0) = Einfügen1(0, 0) - ds2
                        Einfügen1(12, 1) = Einfügen1(11, 1)
                        Einfügen1(12, 2) = Einfügen1(0, 2)

                        Einfügen1(13, 0) = Einfügen1(0, 0) - ds1
                        Einfügen1(13, 1) = Einfügen1(10, 1)
                        Einfügen1(13, 2) = Einfügen1(0, 2)

                        Einfügen1(14, 0) = Einfügen1(13, 0)
                        Einfügen1(14, 1) = Einfügen1(9, 1)
                        Einfügen1(14, 2) = Einfügen1(0, 2)

                        Einfügen1(16, 0) = Einfügen1(0, 0) - ds2
                        Einfügen1(16, 1) = Einfügen1(7, 1)
                        Einfügen1(16, 2) = Einfügen1(0, 2)

                        Einfügen1(15, 0) = Einfügen1(16, 0)
                        Einfügen1(15, 1) = Einfügen1(8, 1)
                        Einfügen1(15, 2) = Einfügen1(0, 2)

                        Einfügen1(17, 0) = Einfügen1(0, 0) - ds
                        Einfügen1(17, 1) = Einfügen1(6, 1)
                        Einfügen1(17, 2) = Einfügen1(0, 2)

                        Einfügen1(18, 0) = Einfügen1(17, 0)
                        Einfügen1(18, 1) = Einfügen1(5, 1)
                        Einfügen1(18, 2) = Einfügen1(0, 2)

                        Einfügen1(19, 0) = Einfügen1(0, 0) - t2
                        Einfügen1(19, 1) = Einfügen1(4, 1)
                        Einfügen1(19, 2) = Einfügen1(0, 2)

                        Einfügen1(20, 0) = Einfügen1(19, 0)
                        Einfügen1(20, 1) = Einfügen1(3, 1)
                        Einfügen1(20, 2) = Einfügen1(0, 2)


                        ' Rows 21 and 22 are rows 7 and 16 moved inward by a tenth of d1. The line
                        ' between them is drawn on the thread layer (2, or 3 with vZ).
                        Einfügen1(21, 0) = Einfügen1(7, 0) - d1 / 10
                        Einfügen1(21, 1) = Einfügen1(7, 1)
                        Einfügen1(21, 2) = Einfügen1(0, 2)

                        Einfügen1(22, 0) = Einfügen1(16, 0) + d1 / 10
                        Einfügen1(22, 1) = Einfügen1(16, 1)
                        Einfügen1(22, 2) = Einfügen1(0, 2)

                        Einfügen1(23, 0) = Einfügen1(19, 0)
                        Einfügen1(23, 1) = Einfügen1(17, 1)
                        Einfügen1(23, 2) = Einfügen1(0, 2)

                        Einfügen1(24, 0) = Einfügen1(4, 0)
                        Einfügen1(24, 1) = Einfügen1(23, 1)
                        Einfügen1(24, 2) = Einfügen1(0, 2)

                        ' bei der runden ISO2010 die Ausbuchtung des Kopfes
                        If "ISO2010_1" = Teileart Then
                            ' Only for ISO2010, rows 5 and 19 get a column-3 value from
                            ' CAD.AbstandInAusbuchtung, computed from rows 4–5 and 18–19 with a
                            ' fixed fraction of DK and then negated. All other rows keep 0.
                            Einfügen1(5, 3) = -CAD.AbstandInAusbuchtung(Einfügen1, 4, 5, DK * 0.028950819)
                            Einfügen1(19, 3) = -CAD.AbstandInAusbuchtung(Einfügen1, 18, 19, DK * 0.028950819)
                        End If


                        ' The outline layer is 1 normally and 3 when vZ is checked. Thread lines
                        ' use 2 or 3 the same way, and the centreline always uses 5.
                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        bl2 = CAD.AddLwPolyline(Einfügen1, 3, 20, True)

                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        '*********************************

                        bl2 = CAD.AddLine(Einfügen1, 17, 23, 0, 0)
                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        '*********************************

                        bl2 = CAD.AddLine(Einfügen1, 24, 6, 0, 0)
                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        '*********************************

                        CAD.AddLine(Einfügen1, 10, 13, 0, 0)

                        If mG.CheckState = CheckState.Checked Then
                            CAD.AddLine(Einfügen1, 9, 14, 0, 0)
                            If vZ.CheckState = CheckState.Unchecked Then
                                Layer.NummerSeiteSetzen(2, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            End If

                            CAD.AddLine(Einfügen1, 8, 11, 0, 0)
                            CAD.AddLine(Einfügen1, 12, 15, 0, 0)
                        End If

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(2, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        CAD.AddLine(Einfügen1, 21, 22, 0, 0)

                        ' Centreline from row 1 to row 2, reaching BKS above the head top and BKS
                        ' below the tip.
                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Einfügen1, 1, 2, 0, 0)
                        End If

                    Case "ISO10642_1"

                        Zeitweise = 270

                        ' TEIL and TEIL2 are derived from SW with fixed factors and place the
                        ' socket lines at ±TEIL2 and ±TEIL. T05 is 2.5 pitches, as in the other
                        ' views.
                        Dim ds As Double = DK / 2, ds1 As Double = d / 2, ds2 As Double = d1 / 2, w As Double = PI / 180,
                        TEIL As Double = SW * 0.5774 / 2, TEIL2 As Double = SW * 1.1544 / 2, T05 As Double = P * 2.5

                        ' T is not read from the table for this norm; it is set to two thirds of
                        ' the head height K, so K=3 gives T=2.
                        T = K / 3 * 2

                        Dim Einfügen1(,) As Double = New Double(30, 3) {}

                        Einfügen1(0, 0) = Einfügen(0, 0)
                        Einfügen1(0, 1) = Einfügen(0, 1)
                        Einfügen1(0, 2) = Einfügen(0, 2)

                        Einfügen1(1, 0) = Einfügen1(0, 0)
                        Einfügen1(1, 1) = Einfügen1(0, 1) + BKS
                        Einfügen1(1, 2) = Einfügen1(0, 2)

                        Einfügen1(2, 0) = Einfügen1(0, 0)
                        Einfügen1(2, 1) = Einfügen1(0, 1) - Ip - BKS
                        Einfügen1(2, 2) = Einfügen1(0, 2)

                        ' Head and tip follow the ISO2009 pattern without a slot. Row 3 is the
                        ' head edge on the top line, row 5 the d half at depth K, and row 4 the
                        ' point CAD.Inters returns for them. Rows 6 and 7 form the tip and rows 8
                        ' to 12 the mirrored left side; the closed outline runs through rows 3 to
                        ' 12.
                        Einfügen1(3, 0) = Einfügen1(0, 0) + ds
                        Einfügen1(3, 1) = Einfügen1(0, 1)
                        Einfügen1(3, 2) = Einfügen1(0, 2)

                        Einfügen1(5, 0) = Einfügen1(0, 0) + ds1
                        Einfügen1(5, 1) = Einfügen1(0, 1) - K
                        Einfügen1(5, 2) = Einfügen1(0, 2)

                        Dim Schnittpunkt As Array = CAD.Inters(Einfügen1, 3, Nothing, 270 * w, 5, Nothing, 45 * w, 3)
                        Einfügen1(4, 0) = Schnittpunkt(0)
                        Einfügen1(4, 1) = Schnittpunkt(1)
                        Einfügen1(4, 2) = Schnittpunkt(2)

                        Einfügen1(6, 0) = Einfügen1(0, 0) + ds1
                        Einfügen1(6, 1) = Einfügen1(0, 1) - Ip + ds1 - ds2
                        Einfügen1(6, 2) = Einfügen1(0, 2)

                        Einfügen1(7, 0) = Einfügen1(0, 0) + ds2
                        Einfügen1(7, 1) = Einfügen1(0, 1) - Ip
                        Einfügen1(7, 2) = Einfügen1(0, 2)

                        Einfügen1(8, 0) = Einfügen1(0, 0) - ds2
                        Einfügen1(8, 1) = Einfügen1(7, 1)
                        Einfügen1(8, 2) = Einfügen1(0, 2)

                        Einfügen1(9, 0) = Einfügen1(0, 0) - ds1
                        Einfügen1(9, 1) = Einfügen1(6, 1)
                        Einfügen1(9, 2) = Einfügen1(0, 2)

                        Einfügen1(10, 0) = Einfügen1(9, 0)
                        Einfügen1(10, 1) = Einfügen1(5, 1)
                        Einfügen1(10, 2) = Einfügen1(0, 2)

                        Einfügen1(11, 0) = Einfügen1(0, 0) - ds
                        Einfügen1(11, 1) = Einfügen1(4, 1)
                        Einfügen1(11, 2) = Einfügen1(0, 2)

                        Einfügen1(12, 0) = Einfügen1(11, 0)
                        Einfügen1(12, 1) = Einfügen1(3, 1)
                        Einfügen1(12, 2) = Einfügen1(0, 2)

                        ' Rows 13 to 16 form the socket's open profile: down at −TEIL2, across at
                        ' depth T and up at +TEIL2. Rows 17 to 20 are the two inner lines at
                        ' ±TEIL.
                        Einfügen1(13, 0) = Einfügen1(0, 0) - TEIL2
                        Einfügen1(13, 1) = Einfügen1(3, 1)
                        Einfügen1(13, 2) = Einfügen1(0, 2)

                        Einfügen1(14, 0) = Einfügen1(13, 0)
                        Einfügen1(14, 1) = Einfügen1(13, 1) - T
                        Einfügen1(4, 2) = Einfügen1(0, 2)

                        Einfügen1(15, 0) = Einfügen1(0, 0) + TEIL2
                        Einfügen1(15, 1) = Einfügen1(14, 1)
                        Einfügen1(15, 2) = Einfügen1(0, 2)

                        Einfügen1(16, 0) = Einfügen1(15, 0)
                        Einfügen1(16, 1) = Einfügen1(13, 1)
                        Einfügen1(16, 2) = Einfügen1(0, 2)

                        Einfügen1(17, 0) = Einfügen1(0, 0) - TEIL
                        Einfügen1(17, 1) = Einfügen1(13, 1)
                        Einfügen1(17, 2) = Einfügen1(0, 2)

                        Einfügen1(18, 0) = Einfügen1(17, 0)
                        Einfügen1(18, 1) = Einfügen1(14, 1)
                        Einfügen1(18, 2) = Einfügen1(0, 2)

                        Einfügen1(19, 0) = Einfügen1(0, 0) + TEIL
                        Einfügen1(19, 1) = Einfügen1(13, 1)
                        Einfügen1(19, 2) = Einfügen1(0, 2)

                        Einfügen1(20, 0) = Einfügen1(19, 0)
                        Einfügen1(20, 1) = Einfügen1(14, 1)
                        Einfügen1(20, 2) = Einfügen1(0, 2)

                        Einfügen1(21, 0) = Einfügen1(5, 0) - d1 / 10
                        Einfügen1(21, 1) = Einfügen1(5, 1)
                        Einfügen1(21, 2) = Einfügen1(0, 2)

                        Einfügen1(22, 0) = Einfügen1(10, 0) + d1 / 10
                        Einfügen1(22, 1) = Einfügen1(10, 1)
                        Einfügen1(22, 2) = Einfügen1(0, 2)

                        ' Thread length: from bl upward the table value b is kept, and up to l1L
                        ' it becomes Ip − K − l1. A length between l1L and bl matches neither case
                        ' and keeps b. Example with the size-5 row (k 3.1, b 22, bl 35, l1 2.4,
                        ' l1L 30): Ip=25 gives 19.5, while Ip=40 and Ip=32 give 22.
                        Select Case Ip
                            Case Is >= bl
                                bl_k = bl_k
                            Case Is <= l_1L
                                bl_k = Ip - K - l_1
                        End Select

                        ' Rows 23 to 30 are the thread lines. Row 23 sits at the tip on the d1
                        ' half, row 24 bl_k above it, and row 25 on the d half another 2.5 pitches
                        ' up. Rows 26 to 28 mirror them, and rows 29–30 are the cross line at row
                        ' 24's height drawn when mG is checked.
                        Einfügen1(23, 0) = Einfügen1(7, 0)
                        Einfügen1(23, 1) = Einfügen1(7, 1)
                        Einfügen1(23, 2) = Einfügen1(0, 2)

                        Einfügen1(24, 0) = Einfügen1(23, 0)
                        Einfügen1(24, 1) = Einfügen1(23, 1) + bl_k
                        Einfügen1(24, 2) = Einfügen1(0, 2)

                        Einfügen1(25, 0) = Einfügen1(5, 0)
                        Einfügen1(25, 1) = Einfügen1(24, 1) + T05
                        Einfügen1(25, 2) = Einfügen1(0, 2)

                        Einfügen1(26, 0) = Einfügen1(8, 0)
                        Einfügen1(26, 1) = Einfügen1(8, 1)
                        Einfügen1(26, 2) = Einfügen1(0, 2)

                        Einfügen1(27, 0) = Einfügen1(26, 0)
                        Einfügen1(27, 1) = Einfügen1(24, 1)
                        Einfügen1(27, 2) = Einfügen1(0, 2)

                        Einfügen1(28, 0) = Einfügen1(10, 0)
                        Einfügen1(28, 1) = Einfügen1(25, 1)
                        Einfügen1(28, 2) = Einfügen1(0, 2)

                        Einfügen1(29, 0) = Einfügen1(28, 0)
                        Einfügen1(29, 1) = Einfügen1(27, 1)
                        Einfügen1(29, 2) = Einfügen1(0, 2)

                        Einfügen1(30, 0) = Einfügen1(25, 0)
                        Einfügen1(30, 1) = Einfügen1(24, 1)
                        Einfügen1(30, 2) = Einfügen1(0, 2)

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        bl2 = CAD.AddLwPolyline(Einfügen1, 3, 12, True)

                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        '*********************************

                        bl2 = CAD.AddLine(Einfügen1, 9, 6, 0, 0)
                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        '*********************************

                        bl2 = CAD.AddLine(Einfügen1, 4, 11, 0, 0)
                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        '*********************************

                        If mG.CheckState = CheckState.Checked Then
                            CAD.AddLine(Einfügen1, 29, 30, 0, 0)
                        End If

                        ' The socket lines are drawn only when vZ is unchecked, and then on layer
                        ' 3.
                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(3, "ME", False)

                            CAD.AddLwPolyline(Einfügen1, 13, 16, False)
                            CAD.AddLine(Einfügen1, 17, 18, 0, 0)
                            CAD.AddLine(Einfügen1, 19, 20, 0, 0)
                        End If

                        If mG.CheckState = CheckState.Checked Then
                            If vZ.CheckState = CheckState.Unchecked Then
                                Layer.NummerSeiteSetzen(2, "ME", False)
                            Else
                                Layer.NummerSeiteSetzen(3, "ME", False)
                            End If

                            CAD.AddLwPolyline(Einfügen1, 23, 25, False)
                            CAD.AddLwPolyline(Einfügen1, 26, 28, False)
                        End If

                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Einfügen1, 1, 2, 0, 0)
                        End If

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(2, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        CAD.AddLine(Einfügen1, 21, 22, 0, 0)

                    Case "ISO2009_2", "ISO2010_2"
                        Zeitweise = 0


                        ' Top view: DM is where the slot edges at ±t2 meet the head circle of
                        ' radius ds (Pythagoras). Example: DK=9.3 and N=1.2 give ds=4.65, t2=0.6
                        ' and DM≈4.611.
                        Dim DM As Double = Sqrt((DK / 2) ^ 2 - (N / 2) ^ 2), ds As Double = DK / 2, t2 As Double = N / 2,
                        Einfügen1(,) As Double = New Double(16, 3) {}

                        Einfügen1(0, 0) = Einfügen(0, 0)
                        Einfügen1(0, 1) = Einfügen(0, 1)
                        Einfügen1(0, 2) = Einfügen(0, 2)

                        ' Rows 1 to 4 are the two centrelines, each reaching BKS past the head
                        ' circle on both sides.
                        Einfügen1(1, 0) = Einfügen1(0, 0) - BKS - ds
                        Einfügen1(1, 1) = Einfügen1(0, 1)
                        Einfügen1(1, 2) = Einfügen1(0, 2)

                        Einfügen1(2, 0) = Einfügen1(0, 0) + BKS + ds
                        Einfügen1(2, 1) = Einfügen1(0, 1)
                        Einfügen1(2, 2) = Einfügen1(0, 2)

                        Einfügen1(3, 0) = Einfügen1(0, 0)
                        Einfügen1(3, 1) = Einfügen1(0, 1) + BKS + ds
                        Einfügen1(3, 2) = Einfügen1(0, 2)

                        Einfügen1(4, 0) = Einfügen1(0, 0)
                        Einfügen1(4, 1) = Einfügen1(0, 1) - BKS - ds
                        Einfügen1(4, 2) = Einfügen1(0, 2)

                        ' Rows 5 to 13 form the closed polyline, with row 13 repeating row 5. Rows
                        ' 6 and 10 get column-3 values from CAD.AbstandInAusbuchtung with ds −
                        ' N/2. The slot edges 5–6 and 10–9 are drawn again as separate lines, and
                        ' the 5–6 line is tagged.
                        Einfügen1(5, 0) = Einfügen1(0, 0) - DM
                        Einfügen1(5, 1) = Einfügen1(0, 1) + t2
                        Einfügen1(5, 2) = Einfügen(0, 2)

                        Einfügen1(6, 0) = Einfügen1(0, 0) + DM
                        Einfügen1(6, 1) = Einfügen1(0, 1) + t2
                        Einfügen1(6, 2) = Einfügen(0, 2)

                        Einfügen1(7, 0) = Einfügen1(0, 0) + ds - t2
                        Einfügen1(7, 1) = Einfügen1(5, 1)
                        Einfügen1(7, 2) = Einfügen(0, 2)

                        Einfügen1(8, 0) = Einfügen1(7, 0)
                        Einfügen1(8, 1) = Einfügen1(0, 1) - t2
                        Einfügen1(8, 2) = Einfügen(0, 2)

                        Einfügen1(9, 0) = Einfügen1(6, 0)
                        Einfügen1(9, 1) = Einfügen1(8, 1)
                        Einfügen1(9, 2) = Einfügen(0, 2)

                        Einfügen1(10, 0) = Einfügen1(5, 0)
                        Einfügen1(10, 1) = Einfügen1(8, 1)
                        Einfügen1(10, 2) = Einfügen(0, 2)

                        Einfügen1(11, 0) = Einfügen1(0, 0) - ds + t2
                        Einfügen1(11, 1) = Einfügen1(8, 1)
                        Einfügen1(11, 2) = Einfügen(0, 2)

                        Einfügen1(12, 0) = Einfügen1(11, 0)
                        Einfügen1(12, 1) = Einfügen1(5, 1)
                        Einfügen1(12, 2) = Einfügen(0, 2)

                        Einfügen1(13, 0) = Einfügen1(5, 0)
                        Einfügen1(13, 1) = Einfügen1(5, 1)
                        Einfügen1(13, 2) = Einfügen1(5, 2)

                        Einfügen1(6, 3) = -CAD.AbstandInAusbuchtung(Einfügen1, 5, 6, ds - N / 2)
                        Einfügen1(10, 3) = -CAD.AbstandInAusbuchtung(Einfügen1, 9, 10, ds - N / 2)


                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        bl2 = CAD.AddLwPolyline(Einfügen1, 5, 13, True)

                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        '*********************************

                        bl2 = CAD.AddLine(Einfügen1, 5, 6, 0, 0)
                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        '*********************************

                        CAD.AddLine(Einfügen1, 10, 9, 0, 0)

                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Einfügen1, 1, 2, 0, 0)
                            CAD.AddLine(Einfügen1, 3, 4, 0, 0)
                        End If

                    ' Top view as two entities from the base point: a circle from row 5 with ds in
                    ' column 3, and the hexagon from row 6 with SW in column 3. Only the circle is
                    ' tagged.
                    Case "ISO10642_2"
                        Zeitweise = 0

                        Dim ds As Double = DK / 2, Einfügen1(,) As Double = New Double(16, 3) {}

                        Einfügen1(0, 0) = Einfügen(0, 0)
                        Einfügen1(0, 1) = Einfügen(0, 1)
                        Einfügen1(0, 2) = Einfügen(0, 2)

                        Einfügen1(1, 0) = Einfügen1(0, 0) - BKS - ds
                        Einfügen1(1, 1) = Einfügen1(0, 1)
                        Einfügen1(1, 2) = Einfügen1(0, 2)

                        Einfügen1(2, 0) = Einfügen1(0, 0) + BKS + ds
                        Einfügen1(2, 1) = Einfügen1(0, 1)
                        Einfügen1(2, 2) = Einfügen1(0, 2)

                        Einfügen1(3, 0) = Einfügen1(0, 0)
                        Einfügen1(3, 1) = Einfügen1(0, 1) + BKS + ds
                        Einfügen1(3, 2) = Einfügen1(0, 2)

                        Einfügen1(4, 0) = Einfügen1(0, 0)
                        Einfügen1(4, 1) = Einfügen1(0, 1) - BKS - ds
                        Einfügen1(4, 2) = Einfügen1(0, 2)

                        Einfügen1(5, 0) = Einfügen1(0, 0)
                        Einfügen1(5, 1) = Einfügen1(0, 1)
                        Einfügen1(5, 2) = Einfügen(0, 2)
                        Einfügen1(5, 3) = ds

                        Einfügen1(6, 0) = Einfügen1(0, 0)
                        Einfügen1(6, 1) = Einfügen1(0, 1)
                        Einfügen1(6, 2) = Einfügen(0, 2)
                        Einfügen1(6, 3) = SW

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        bl2 = CAD.AddCircle(Einfügen1, 5)

                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        '*********************************

                        CAD.AddPolygon6(Einfügen1, 6, "P") ' fest P oder F

                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Einfügen1, 1, 2, 0, 0)
                            CAD.AddLine(Einfügen1, 3, 4, 0, 0)
                        End If

                    Case "ISO2009_3", "ISO2010_3"
                        Zeitweise = 0

                        ' Solids are built only in model space. In paper space the saved state is
                        ' restored, the form is shown again and nothing is drawn.
                        If CAD.ImPapierbereich() Then
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.ZurückEnde()
                            Fu.FensterEinAus(Me, True)
                            Exit Sub
                        End If
                        Dim ds As Double = DK / 2, ds1 As Double = d / 2, ds2 As Double = d1 / 2, w As Double = PI / 180,
                            t2 As Double = N / 2, T05 As Double = P * 2.5

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        ' Half profile for the revolved body. Row 0 is (0, 1, 0) and stays outside
                        ' the region rows 1 to 10; row indexes 1 and 0 are passed to
                        ' AddRevolvedSolid along with the array. Row 10 repeats row 1 to close the
                        ' profile.
                        Dim Einfügen1(,) As Double = New Double(10, 3) {}, Einfügen2(,) As Double

                        Einfügen1(0, 0) = 0 ' Nicht Einfügen!!
                        Einfügen1(0, 1) = 1
                        Einfügen1(0, 2) = 0

                        Einfügen1(1, 0) = Einfügen(0, 0)
                        Einfügen1(1, 1) = Einfügen(0, 1)
                        Einfügen1(1, 2) = Einfügen(0, 2)

                        ' Rows 2 to 4 follow the side view with lf applied, and row 3 is the
                        ' result of CAD.Inters for rows 2 and 4. For ISO2009, lf is 0.
                        Einfügen1(2, 0) = Einfügen1(1, 0) + ds
                        Einfügen1(2, 1) = Einfügen1(1, 1) - lf
                        Einfügen1(2, 2) = Einfügen1(1, 2)

                        Einfügen1(4, 0) = Einfügen1(1, 0) + ds2
                        Einfügen1(4, 1) = Einfügen1(1, 1) - K - lf
                        Einfügen1(4, 2) = Einfügen1(1, 2)

                        Dim Schnittpunkt As Array = CAD.Inters(Einfügen1, 2, Nothing, 270 * w, 4, Nothing, 45 * w, 3)

                        Einfügen1(3, 0) = Schnittpunkt(0)
                        Einfügen1(3, 1) = Schnittpunkt(1)
                        Einfügen1(3, 2) = Schnittpunkt(2)


                        ' Thread end as in the side view, but measured from row 1 and including
                        ' lf. With Ip=50, lf=0, bl_k=38 and P=1, row 5 lands at −9.5.
                        If Ip >= Ib And Ib <> 0 Then

                            Einfügen1(5, 0) = Einfügen1(4, 0)
                            Einfügen1(5, 1) = Einfügen1(1, 1) - Ip - lf + bl_k + T05
                            Einfügen1(5, 2) = Einfügen1(1, 2)
                        Else
                            Einfügen1(5, 0) = Einfügen1(4, 0)
                            Einfügen1(5, 1) = Einfügen1(4, 1) - 0.01
                            Einfügen1(5, 2) = Einfügen1(1, 2)
                        End If

                        Einfügen1(6, 0) = Einfügen1(1, 0) + ds1
                        Einfügen1(6, 1) = Einfügen1(5, 1) - T05
                        Einfügen1(6, 2) = Einfügen1(1, 2)

                        Einfügen1(7, 0) = Einfügen1(6, 0)
                        Einfügen1(7, 1) = Einfügen1(1, 1) - Ip - lf + ds1 - ds2
                        Einfügen1(7, 2) = Einfügen1(1, 2)

                        Einfügen1(8, 0) = Einfügen1(4, 0)
                        Einfügen1(8, 1) = Einfügen1(1, 1) - Ip - lf
                        Einfügen1(8, 2) = Einfügen1(1, 2)

                        Einfügen1(9, 0) = Einfügen1(1, 0)
                        Einfügen1(9, 1) = Einfügen1(8, 1)
                        Einfügen1(9, 2) = Einfügen1(1, 2)

                        Einfügen1(10, 0) = Einfügen1(1, 0)
                        Einfügen1(10, 1) = Einfügen1(1, 1)
                        Einfügen1(10, 2) = Einfügen1(1, 2)

                        If "ISO2010_3" = Teileart Then
                            Einfügen1(2, 3) = -CAD.AbstandInAusbuchtung(Einfügen1, 1, 2, DK * 0.028950819)
                        End If

                        bl2 = CAD.AddRevolvedSolid(CAD.AddRegion(Einfügen1, 1, 10), Einfügen1, 1, 0)

                        If mG.CheckState = CheckState.Checked Then
                            'Mittelgewinde
                            Dim TDG As Double = (d - d1) / 2 ' der Teildurchmesser Gewindegrund
                            ' For the thread cut, bl_k becomes Ip − K − lf − T05 − TDG unless Ib
                            ' applies; TDG is the depth between the d and d1 halves. Example:
                            ' Ip=20, K=2.7, lf=0, P=1 (T05=2.5) and d−d1=1 (TDG=0.5) give 14.3.
                            If Ip >= Ib And Ib <> 0 Then
                                bl_k = bl_k
                            Else
                                bl_k = Ip - K - lf - T05 - TDG
                            End If

                            '****************Grobgewinde******************
                            Dim Wh As Short = 6
                            ' UpWh is the last start row of the tooth pattern: four rows per whole
                            ' pitch over bl_k − TDG + T05, starting at row Wh=6. Example: bl_k=38,
                            ' TDG=0.5, T05=2.5 and P=1 give 40 pitches and UpWh=166.
                            Dim UpWh As Short = CShort(Fix((bl_k - TDG + T05) / P) * 4 + Wh)
                            '****************************
                            Dim Fw As Double = AkWahl.Flankenwinkel
                            ' Flankenhöhe is the axial run of one flank of depth TDG at half the
                            ' flank angle. Together with the two S3_zu2 pieces, each loop pass
                            ' advances x by exactly P.
                            Dim Flankenhöhe As Double = Tan(PI / 180 * Fw / 2) * TDG

                            Dim S3_zu2 As Double = P / 2 - Flankenhöhe

                            ' The array is resized for the groove profile. Rows 2 to 5 frame its
                            ' top, outer side and bottom, the loop adds teeth from row 6, and row
                            ' UpWh+1 closes the region. ReDim without Preserve discards the body
                            ' profile, which bl2 already holds as a solid.
                            ReDim Einfügen1(UpWh + Wh + 1, 3)
                            Einfügen1(0, 0) = 0 ' Nicht Einfügen!!
                            Einfügen1(0, 1) = 1
                            Einfügen1(0, 2) = 0

                            Einfügen1(1, 0) = Einfügen(0, 0)
                            Einfügen1(1, 1) = Einfügen(0, 1)
                            Einfügen1(1, 2) = Einfügen(0, 2)

                            Einfügen1(2, 0) = Einfügen(0, 0) + ds1
                            Einfügen1(2, 1) = Einfügen(0, 1) - Ip - lf + T05 + bl_k
                            Einfügen1(2, 2) = Einfügen(0, 2)

                            Einfügen1(3, 0) = Einfügen1(2, 0) + 1
                            Einfügen1(3, 1) = Einfügen1(2, 1)
                            Einfügen1(3, 2) = Einfügen1(2, 2)

                            Einfügen1(4, 0) = Einfügen1(3, 0)
                            Einfügen1(4, 1) = Einfügen1(3, 1) - bl_k - T05 + TDG
                            Einfügen1(4, 2) = Einfügen1(2, 2)

                            Einfügen1(5, 0) = Einfügen1(2, 0)
                            Einfügen1(5, 1) = Einfügen1(4, 1)
                            Einfügen1(5, 2) = Einfügen1(2, 2)

                            ' Each pass writes four rows that alternate between the d and d1
                            ' halves, with y measured up from row 5 by the running x. x starts at
                            ' 0 because it is assigned only in this loop.
                            For i As Short = Wh To UpWh Step 4
                                x = x + S3_zu2
                                Einfügen1(i, 0) = Einfügen(0, 0) + ds1
                                Einfügen1(i, 1) = Einfügen1(Wh - 1, 1) + x
                                Einfügen1(i, 2) = Einfügen1(1, 2)

                                x = x + Flankenhöhe
                                Einfügen1(i + 1, 0) = Einfügen(0, 0) + ds2
                                Einfügen1(i + 1, 1) = Einfügen1(Wh - 1, 1) + x
                                Einfügen1(i + 1, 2) = Einfügen1(1, 2)

                                x = x + S3_zu2
                                Einfügen1(i + 2, 0) = Einfügen(0, 0) + ds2
                                Einfügen1(i + 2, 1) = Einfügen1(Wh - 1, 1) + x
                                Einfügen1(i + 2, 2) = Einfügen1(1, 2)

                                x = x + Flankenhöhe
                                Einfügen1(i + 3, 0) = Einfügen(0, 0) + ds1
                                Einfügen1(i + 3, 1) = Einfügen1(Wh - 1, 1) + x
                                Einfügen1(i + 3, 2) = Einfügen1(1, 2)
                            Next i

                            ' Row 2 is nudged outward by 0.1 and copied to row UpWh+1. This
                            ' overwrites the second row of the last pass, so the region closes on
                            ' its start point.
                            Einfügen1(2, 0) = Einfügen1(2, 0) + 0.1
                            Einfügen1(UpWh + 1, 0) = Einfügen1(2, 0)
                            Einfügen1(UpWh + 1, 1) = Einfügen1(2, 1)
                            Einfügen1(UpWh + 1, 2) = Einfügen1(2, 2)

                            ' The groove profile is revolved and subtracted from the body; bl2
                            ' then refers to the result.
                            bl2 = CAD.Subtraction3D(bl2, CAD.AddRevolvedSolid(CAD.AddRegion(Einfügen1, 2, UpWh + 1), Einfügen1, 1, 0))

                        End If

                        ' Einfügen2 holds the centreline (rows 0 and 1, BKS past both ends) and,
                        ' in rows 2 to 6, the slot rectangle at z = −t2, DK wide and T deep. The
                        ' rectangle is extruded by N and cut from the head.
                        Einfügen2 = New Double(6, 3) {}
                        Einfügen2(0, 0) = Einfügen(0, 0)
                        Einfügen2(0, 1) = Einfügen(0, 1) + BKS
                        Einfügen2(0, 2) = Einfügen(0, 2)

                        Einfügen2(1, 0) = Einfügen(0, 0)
                        Einfügen2(1, 1) = Einfügen(0, 1) - Ip - BKS
                        Einfügen2(1, 2) = Einfügen(0, 2)

                        Einfügen2(2, 0) = Einfügen(0, 0) - ds
                        Einfügen2(2, 1) = Einfügen(0, 1)
                        Einfügen2(2, 2) = Einfügen(0, 2) - t2

                        Einfügen2(3, 0) = Einfügen2(2, 0) + DK
                        Einfügen2(3, 1) = Einfügen2(2, 1)
                        Einfügen2(3, 2) = Einfügen2(2, 2)

                        Einfügen2(4, 0) = Einfügen2(3, 0)
                        Einfügen2(4, 1) = Einfügen2(2, 1) - T
                        Einfügen2(4, 2) = Einfügen2(2, 2)

                        Einfügen2(5, 0) = Einfügen2(2, 0)
                        Einfügen2(5, 1) = Einfügen2(4, 1)
                        Einfügen2(5, 2) = Einfügen2(2, 2)

                        Einfügen2(6, 0) = Einfügen2(2, 0)
                        Einfügen2(6, 1) = Einfügen2(2, 1)
                        Einfügen2(6, 2) = Einfügen2(2, 2)

                        ' Schlitz aus dem Kopf herausschneiden
                        CAD.Subtraction3D(bl2, CAD.AddExtruded(CAD.AddRegion(Einfügen2, 2, 6), N, 0))

                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Einfügen2, 0, 1, 0, 0)
                        End If

                        ' Rotate turns every entity from asten to pasten by 90° about X around the
                        ' base point.
                        pasten = CAD.LetztesElement() 'der Index in der Liste muss gemerkt werden

                        CAD.Rotate(asten, pasten, Einfügen, "X"c, 90 * (PI / 180))

                    Case "ISO10642_3"
                        Zeitweise = 0

                        If CAD.ImPapierbereich() Then
                            CAD.AltParameterSetzen()
                            CAD.BksSetzen()
                            CAD.ZurückEnde()
                            Fu.FensterEinAus(Me, True)
                            Exit Sub
                        End If
                        Dim ds As Double = DK / 2, ds1 As Double = d / 2, ds2 As Double = d1 / 2, w As Double = PI / 180,
                            TEIL As Double = SW * 0.5774 / 2, TEIL2 As Double = SW * 1.1544 / 2, T05 As Double = P * 2.5

                        T = K / 3 * 2

                        If vZ.CheckState = CheckState.Unchecked Then
                            Layer.NummerSeiteSetzen(1, "ME", False)
                        Else
                            Layer.NummerSeiteSetzen(3, "ME", False)
                        End If

                        Dim Einfügen2(,) As Double

                        ' Without mG, the body is the plain half profile in rows 1 to 8, with row
                        ' 7 on the axis at the tip and row 8 back at the start. With mG, the tooth
                        ' pattern is built into the body profile itself instead of being
                        ' subtracted.
                        If mG.CheckState = CheckState.Unchecked Then
                            Dim Einfügen1(,) As Double = New Double(30, 3) {}

                            Einfügen1(0, 0) = 0 ' Nicht Einfügen!!
                            Einfügen1(0, 1) = 1
                            Einfügen1(0, 2) = 0

                            Einfügen1(1, 0) = Einfügen(0, 0)
                            Einfügen1(1, 1) = Einfügen(0, 1)
                            Einfügen1(1, 2) = Einfügen(0, 2)

                            Einfügen1(2, 0) = Einfügen1(1, 0) + ds
                            Einfügen1(2, 1) = Einfügen1(1, 1)
                            Einfügen1(2, 2) = Einfügen1(1, 2)

                            Einfügen1(4, 0) = Einfügen1(1, 0) + ds1
                            Einfügen1(4, 1) = Einfügen1(1, 1) - K
                            Einfügen1(4, 2) = Einfügen1(1, 2)

                            Dim Schnittpunkt As Array = CAD.Inters(Einfügen1, 2, Nothing, 270 * w, 4, Nothing, 45 * w, 3)
                            Einfügen1(3, 0) = Schnittpunkt(0)
                            Einfügen1(3, 1) = Schnittpunkt(1)
                            Einfügen1(3, 2) = Schnittpunkt(2)

                            Einfügen1(5, 0) = Einfügen1(1, 0) + ds1
                            Einfügen1(5, 1) = Einfügen1(1, 1) - Ip + ds1 - ds2
                            Einfügen1(5, 2) = Einfügen1(1, 2)

                            Einfügen1(6, 0) = Einfügen1(1, 0) + ds2
                            Einfügen1(6, 1) = Einfügen1(1, 1) - Ip
                            Einfügen1(6, 2) = Einfügen1(1, 2)

                            Einfügen1(7, 0) = Einfügen1(1, 0)
                            Einfügen1(7, 1) = Einfügen1(6, 1)
                            Einfügen1(7, 2) = Einfügen1(1, 2)

                            Einfügen1(8, 0) = Einfügen1(1, 0)
                            Einfügen1(8, 1) = Einfügen1(1, 1)
                            Einfügen1(8, 2) = Einfügen1(1, 2)

                            bl2 = CAD.AddRevolvedSolid(CAD.AddRegion(Einfügen1, 1, 8), Einfügen1, 1, 0)
                        Else
                            Dim TDG As Double = (d - d1) / 2 ' der Teildurchmesser Gewindegrund
                            Dim Fw As Double = AkWahl.Flankenwinkel
                            Dim Flankenhöhe As Double = Tan(PI / 180 * Fw / 2) * TDG
                            Dim S3_zu2 As Double = P / 2 - Flankenhöhe
                            Dim Wh As Short = 6
                            Dim UpWh As Short
                            Dim Einfügen1(,) As Double
                            Dim Schnittpunkt As Array

                            Select Case Ip
                                Case Is >= bl
                                    bl_k = bl_k
                                Case Is <= l_1L
                                    bl_k = Ip - K - l_1
                            End Select

                            ' Like ISO2009_3 but without T05: four rows per whole pitch over bl_k
                            ' − TDG, starting at row 6. Example: bl_k=22, TDG=0.5 and P=1 give 21
                            ' pitches and UpWh=90, in an array of rows 0 to 96.
                            UpWh = CShort(Fix((bl_k - TDG) / P) * 4 + Wh)

                            Einfügen1 = New Double(UpWh + Wh, 3) {}

                            Einfügen1(0, 0) = 0 ' Nicht Einfügen!!
                            Einfügen1(0, 1) = 1
                            Einfügen1(0, 2) = 0

                            Einfügen1(1, 0) = Einfügen(0, 0)
                            Einfügen1(1, 1) = Einfügen(0, 1)
                            Einfügen1(1, 2) = Einfügen(0, 2)

                            Einfügen1(2, 0) = Einfügen1(1, 0) + ds
                            Einfügen1(2, 1) = Einfügen1(1, 1)
                            Einfügen1(2, 2) = Einfügen1(1, 2)

                            Einfügen1(4, 0) = Einfügen1(1, 0) + ds1
                            Einfügen1(4, 1) = Einfügen1(1, 1) - K
                            Einfügen1(4, 2) = Einfügen1(1, 2)

                            Schnittpunkt = CAD.Inters(Einfügen1, 2, Nothing, 270 * w, 4, Nothing, 45 * w, 3)
                            Einfügen1(3, 0) = Schnittpunkt(0)
                            Einfügen1(3, 1) = Schnittpunkt(1)
                            Einfügen1(3, 2) = Schnittpunkt(2)

                            Einfügen1(5, 0) = Einfügen1(1, 0) + ds1
                            Einfügen1(5, 1) = Einfügen1(1, 1) - Ip + T05 + bl_k
                            Einfügen1(5, 2) = Einfügen1(1, 2)

                            Einfügen1(6, 0) = Einfügen1(1, 0) + ds2
                            Einfügen1(6, 1) = Einfügen1(1, 1) - Ip + bl_k
                            Einfügen1(6, 2) = Einfügen1(1, 2)

                            ' The tip and closing rows sit after the pattern. UpWh+1 and UpWh+2
                            ' are the tip on the d and d1 halves, UpWh+3 is the axis at the tip,
                            ' and UpWh+4 is the start point. The region runs from row 1 to UpWh+4.
                            Einfügen1(UpWh + 3, 0) = Einfügen1(1, 0)
                            Einfügen1(UpWh + 3, 1) = Einfügen1(1, 1) - Ip
                            Einfügen1(UpWh + 3, 2) = Einfügen1(1, 2)

                            Einfügen1(UpWh + 1, 0) = Einfügen1(1, 0) + ds1
                            Einfügen1(UpWh + 1, 1) = Einfügen1(1, 1) - Ip + ds1 - ds2
                            Einfügen1(UpWh + 1, 2) = Einfügen1(1, 2)

                            Einfügen1(UpWh + 2, 0) = Einfügen1(1, 0) + ds2
                            Einfügen1(UpWh + 2, 1) = Einfügen1(UpWh + 3, 1)
                            Einfügen1(UpWh + 2, 2) = Einfügen1(1, 2)

                            Einfügen1(UpWh + 4, 0) = Einfügen1(1, 0)
                            Einfügen1(UpWh + 4, 1) = Einfügen1(1, 1)
                            Einfügen1(UpWh + 4, 2) = Einfügen1(1, 2)

                            ' Fills the teeth backwards from row UpWh down to row 7 while y climbs
                            ' from the tip, four rows per pass alternating between the d1 and d
                            ' halves. Row 6, set above, joins the pattern to the head. With
                            ' UpWh=90 the passes start at 90, 86, … 10.
                            For i As Short = UpWh To Wh + 1 Step -4
                                y = y + Flankenhöhe
                                Einfügen1(i, 0) = Einfügen1(UpWh + 2, 0)
                                Einfügen1(i, 1) = Einfügen1(UpWh + 1, 1) + y
                                Einfügen1(i, 2) = Einfügen1(1, 2)

                                y = y + S3_zu2
                                Einfügen1(i - 1, 0) = Einfügen1(UpWh + 2, 0)
                                Einfügen1(i - 1, 1) = Einfügen1(UpWh + 1, 1) + y
                                Einfügen1(i - 1, 2) = Einfügen1(1, 2)

                                y = y + Flankenhöhe
                                Einfügen1(i - 2, 0) = Einfügen1(UpWh + 1, 0)
                                Einfügen1(i - 2, 1) = Einfügen1(UpWh + 1, 1) + y
                                Einfügen1(i - 2, 2) = Einfügen1(1, 2)

                                y = y + S3_zu2
                                Einfügen1(i - 3, 0) = Einfügen1(UpWh + 1, 0)
                                Einfügen1(i - 3, 1) = Einfügen1(UpWh + 1, 1) + y
                                Einfügen1(i - 3, 2) = Einfügen1(1, 2)
                            Next i

                            bl2 = CAD.AddRevolvedSolid(CAD.AddRegion(Einfügen1, 1, UpWh + 4), Einfügen1, 1, 0)
                        End If

                        ' Rows 0 and 1 are the centreline, reaching BKS past the head top and the
                        ' tip. Row 2, the base point with SW in column 3, is used for the hexagon
                        ' below.
                        Einfügen2 = New Double(2, 3) {}
                        Einfügen2(0, 0) = Einfügen(0, 0)
                        Einfügen2(0, 1) = Einfügen(0, 1) + BKS
                        Einfügen2(0, 2) = Einfügen(0, 2)

                        Einfügen2(1, 0) = Einfügen(0, 0)
                        Einfügen2(1, 1) = Einfügen(0, 1) - Ip - BKS
                        Einfügen2(1, 2) = Einfügen(0, 2)

                        Einfügen2(2, 0) = Einfügen(0, 0)
                        Einfügen2(2, 1) = Einfügen(0, 1)
                        Einfügen2(2, 2) = Einfügen(0, 2)
                        Einfügen2(2, 3) = SW

                        If mM.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(5, "ME", False)
                            CAD.AddLine(Einfügen2, 0, 1, 0, 0)
                        End If

                        pasten = CAD.LetztesElement() 'der Index in der Liste muss gemerkt werden

                        ' Here the rotation comes before the socket is cut. The hexagon from row 2
                        ' is extruded by −2K/3, the same depth as T, and subtracted afterwards, so
                        ' it is created outside the range passed to Rotate. It is included in
                        ' InsertMR's range only because pasten is read again after the Select.
                        CAD.Rotate(asten, pasten, Einfügen, "X"c, 90 * (PI / 180))

                        ' Innensechskant aus dem Kopf herausschneiden
                        bl2 = CAD.Subtraction3D(bl2, CAD.AddExtruded(CAD.AddPolygon6(Einfügen2, 2, "R"), -K / 3 * 2, 0))

                        CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                End Select

                ' pasten is taken again after all cases, so the range for InsertMR covers every
                ' entity just drawn.
                pasten = CAD.LetztesElement()

                Try

                    ' Setting "aB": 0 only calls InsertMR. 1 and 2 call Layer.NullSetzen first and
                    ' afterwards tag the entity at LetztesElement() − 1 of CAD.Bereich(). Any
                    ' exception in this block is caught and ignored, so the restore calls after it
                    ' still run.
                    Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                        Case 0
                            CAD.InsertMR(asten, pasten, "ZENDERO_SENKSCHRAUBEN_", Zeitweise, Artikelnummer, Zusatzangaben, False, -1)
                        Case 1
                            Layer.NullSetzen()
                            CAD.InsertMR(asten, pasten, "ZENDERO_SENKSCHRAUBEN_", Zeitweise, Artikelnummer, Zusatzangaben, False, -1)
                            bl2 = CAD.Bereich().item(CAD.LetztesElement() - 1)
                            CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben
                            '*********************************
                        Case 2
                            Layer.NullSetzen()
                            CAD.InsertMR(asten, pasten, "ZENDERO_SENKSCHRAUBEN_", Zeitweise, Artikelnummer, Zusatzangaben, False, -1)
                            bl2 = CAD.Bereich().item(CAD.LetztesElement() - 1)
                            CAD.OBVAZA_TeileNrSchreiben(bl2, Artikelnummer, Zusatzangaben, 0, 0, 0) 'OBVAZA_Teilenummer schreiben

                    End Select

                Catch ex As Exception

                End Try

                ' Restores the parameters and coordinate system saved at the start, closes the
                ' ZurückAnfang bracket and shows the form again.
                CAD.AltParameterSetzen()
                CAD.BksSetzen()
                CAD.ZurückEnde()

                Fu.FensterEinAus(Me, True)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Any mouse movement over these controls calls Fu.FormVordergrund(Me).
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBild.MouseMove, L2.MouseMove, SC1.Panel1.MouseMove, _
       L.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove


        Fu.FormVordergrund(Me)
    End Sub
End Class
