''' <summary>
''' Fenster-Ereignisse der Bohrlochliste: Laden, Anzeigen, Schließen, Lage und Größe, dazu die
''' Einstellungen (Reihenfolge, Auswahl, Nachkommastellen, Spalten, CNC-Befehle), die unter Key
''' in der Registry bleiben.
''' </summary>
Partial Public Class Bohrlochliste

#Region "Load-Shown-Closing"
    ''' <summary>
    ''' Each setting that this method later reads from Key with Reg.Lesen (SoW, SRW, AWa, mP, mV,
    ''' NK, the Cnc texts, LOB, LO2, Tab, TsErw and TsFix) gets a Reg.Vorgabe call here first. The
    ''' "Einstellungen" value mTT read below is not given one.
    ''' </summary>
    Private Sub Bohrlochliste_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' aktuall bleibt aus, bis Shown die Liste gelesen hat: die Änderungs-Ereignisse schreiben
        ' beim Vorbesetzen nichts zurück.
        aktuall = False
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 820)
        Reg.Vorgabe(Key, "Wmax", 1100)
        Reg.Vorgabe(Key, "Hmin", 615)
        Reg.Vorgabe(Key, "Hmax", 615)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "SoW", 1)
        Reg.Vorgabe(Key, "SRW", 0)
        Reg.Vorgabe(Key, "AWa", True)
        Reg.Vorgabe(Key, "mP", True)
        Reg.Vorgabe(Key, "mV", True)
        Reg.Vorgabe(Key, "NK", 2)
        Reg.Vorgabe(Key, "LOB", "1|1|1|1|1|1|1|1|1|1|1")    ' Spalten POS ... BEM, 1 = sichtbar
        Reg.Vorgabe(Key, "LO2", "1|1|1")                    ' XYZ, Bem, Nnull
        Reg.Vorgabe(Key, "CncB1", CncB1.Text)
        Reg.Vorgabe(Key, "CncB2", CncB2.Text)
        Reg.Vorgabe(Key, "CncOpEn", "G00 X% Y% Z% " & CncOpEn.Text)
        Reg.Vorgabe(Key, "Tab", 0)

        ' Sp.BL(0) is the caption prefix and BL(1) to BL(11) are the eleven column titles. The
        ' loop gives column i the text BL(i + 1), so column 0 gets BL(1) and column 10 gets
        ' BL(11), and the node with the same index in the first LO group gets the same text.
        Text = Sp.BL(0) & Programm.Überschrift
        Dim i As Short
        For i = 0 To 10
            L.Columns(i).HeaderText = Sp.BL(i + 1)
            LO.Nodes(0).Nodes(i).Text = Sp.BL(i + 1)
        Next
        Tab1.Text = Sp.BL(12) : Tab2.Text = Sp.BL(13)
        SortPanel.Text = Sp.BL(14) : SoW1.Text = Sp.BL(15) : SoW2.Text = Sp.BL(16)
        SortZusatzPanel.Text = Sp.BL(17)
        SRW0.Text = Sp.BL(18) : SRW1.Text = Sp.BL(19) : SRW2.Text = Sp.BL(20) : SRW3.Text = Sp.BL(21) : SRW4.Text = Sp.BL(22)
        AWa.Text = Sp.BL(23) : NKT.Text = Sp.BL(24) : mP.Text = Sp.BL(25) : mV.Text = Sp.BL(26)
        CncPanel.Text = Sp.BL(27)
        LO.Nodes(0).Text = Sp.BL(28) : LO.Nodes(1).Text = Sp.BL(29)
        LO.Nodes(1).Nodes("XYZ").Text = Sp.BL(30)
        LO.Nodes(1).Nodes("Bem").Text = Sp.BL(31)
        LO.Nodes(1).Nodes("Nnull").Text = Sp.BL(32)
        Hinweis.Text = ""
        Hinweis.Visible = False
        mnuTsFehler.Text = ""

        ' ControlBox and the tooltips depend on the global setting mTT. When it is off, the
        ' title-bar buttons are hidden, so HelpButtonClicked cannot be raised either.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True
            TT.Active = True
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
            mnuTsAktu.ToolTipText = Sp.BL(33)
            mnuTsNullpunkt.ToolTipText = Sp.BL(34)
            mnuTsStartpunkt.ToolTipText = Sp.BL(35)
            mnuTsNachUnten.ToolTipText = Sp.BL(36)
            mnuTsNachOben.ToolTipText = Sp.BL(37)
            mnuTsLöschen.ToolTipText = Sp.BL(38)
            mnuTsAkNurEinst.ToolTipText = Sp.BL(39)
            mnuTsOK.ToolTipText = Sp.BL(40)
            mnuTsSpeichern.ToolTipText = Sp.BL(41)
            mnuTsDrucken.ToolTipText = Sp.BL(42)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' Any stored value other than 2 selects SoW1, so the default 1 or a corrupt value both
        ' give SoW1. For SRW, any value outside 1 to 4 gives SRW0.
        Select Case CInt(Reg.Lesen(Key, "SoW"))
            Case 2 : SoW2.Checked = True
            Case Else : SoW1.Checked = True
        End Select
        Select Case CInt(Reg.Lesen(Key, "SRW"))
            Case 1 : SRW1.Checked = True
            Case 2 : SRW2.Checked = True
            Case 3 : SRW3.Checked = True
            Case 4 : SRW4.Checked = True
            Case Else : SRW0.Checked = True
        End Select
        AWa.Checked = CBool(Reg.Lesen(Key, "AWa"))
        mP.Checked = CBool(Reg.Lesen(Key, "mP"))
        mV.Checked = CBool(Reg.Lesen(Key, "mV"))
        NK.Value = CDec(Reg.Lesen(Key, "NK"))
        CncB1.Text = CStr(Reg.Lesen(Key, "CncB1"))
        CncB2.Text = CStr(Reg.Lesen(Key, "CncB2"))
        CncOpEn.Text = CStr(Reg.Lesen(Key, "CncOpEn"))
        ' LOB needs at least eleven pipe-separated fields and LO2 at least three, or Ein(i) is out
        ' of range. Only the exact text "1" counts as checked, so "1|0|1|…" hides the second
        ' column.
        Dim Ein() As String = Reg.Lesen(Key, "LOB").ToString.Split("|"c)
        For i = 0 To 10
            ' Setting Checked raises LO_AfterCheck. Its column branch sets L.Columns(i).Visible
            ' even while aktuall is False, and this is how the stored column visibility reaches
            ' the table.
            LO.Nodes(0).Nodes(i).Checked = (Ein(i) = "1")
        Next
        Ein = Reg.Lesen(Key, "LO2").ToString.Split("|"c)
        For i = 0 To 2
            LO.Nodes(1).Nodes(i).Checked = (Ein(i) = "1")
        Next
        LO.ExpandAll()
        Tab.SelectedIndex = CInt(Reg.Lesen(Key, "Tab"))

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        Visible = False
        ' aktuall is still False here, so Move and Resize events raised while the window is placed
        ' do not reach Fu.FormMove or Fu.resizeUndSplitterSichern.
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub Bohrlochliste_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Liest die Bohrungen, sobald BricsCAD erreichbar ist; sonst steht der Fehler in der Statuszeile.
        mnuTsCADaktive(True)
        ' Only from this point do changes to settings, position, size and splitter get written
        ' back under Key.
        aktuall = True
    End Sub

    Private Sub Bohrlochliste_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("bohrlochliste.html")
    End Sub

    Private Sub Bohrlochliste_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' e.Cancel is set if an earlier handler in the closing chain cancelled the close. Only a
        ' close that goes ahead stops saving and the timer before Fu.StarteBefehl runs.
        If Not e.Cancel Then
            aktuall = False
            TimerObenUnten.Stop()
            Fu.StarteBefehl(StartCode, "*L", "")
        End If
    End Sub

    Private Sub Bohrlochliste_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Fu.FormMove(Me)
    End Sub

    ''' <summary>
    ''' The form's Resize and SC1's SplitterMoved share this handler, so a moved splitter is stored
    ''' by the same call as a new size.
    ''' </summary>
    Private Sub Bohrlochliste_Resize(sender As Object, e As EventArgs) Handles Me.Resize, SC1.SplitterMoved
        If aktuall Then Fu.resizeUndSplitterSichern(Me, Key)
    End Sub
#End Region

#Region "Einstellungen"
    Private Sub SoW_CheckedChanged(sender As Object, e As EventArgs) Handles SoW1.CheckedChanged, SoW2.CheckedChanged
        ' Die Suchart (1 kürzester Weg, 2 nach Durchmesser) gilt beim nächsten Aktualisieren.
        If aktuall AndAlso sender.Checked Then Reg.Schreiben(Key, "SoW", CInt(sender.Name.Substring(3)))
    End Sub

    Private Sub SRW_CheckedChanged(sender As Object, e As EventArgs) Handles SRW0.CheckedChanged, SRW1.CheckedChanged, SRW2.CheckedChanged, SRW3.CheckedChanged, SRW4.CheckedChanged
        ' Reihenfolge bei gleichem Abstand: SRW0 bis SRW4 geben SortiertArt 0 bis 4.
        If aktuall AndAlso sender.Checked Then Reg.Schreiben(Key, "SRW", CInt(sender.Name.Substring(3)))
    End Sub

    Private Sub Schalter_CheckedChanged(sender As Object, e As EventArgs) Handles AWa.CheckedChanged, mP.CheckedChanged, mV.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, sender.Name, sender.Checked)
    End Sub

    Private Sub NK_ValueChanged(sender As Object, e As EventArgs) Handles NK.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "NK", CInt(NK.Value))
    End Sub

    Private Sub Cnc_TextChanged(sender As Object, e As EventArgs) Handles CncB1.TextChanged, CncB2.TextChanged, CncOpEn.TextChanged
        If aktuall Then Reg.Schreiben(Key, sender.Name, sender.Text)
    End Sub

    Private Sub Tab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab.SelectedIndexChanged
        If aktuall Then Reg.Schreiben(Key, "Tab", Tab.SelectedIndex)
    End Sub

    Private Sub LO_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles LO.AfterCheck
        ' A node with no parent is a group node. Setting each child's Checked raises this handler
        ' again once per child, and that pass through the lower branch stores the whole group.
        If e.Node.Parent Is Nothing Then
            ' Ein Hauptknoten schaltet alle seine Einträge.
            For Each N As TreeNode In e.Node.Nodes
                N.Checked = e.Node.Checked
            Next
            Exit Sub
        End If
        ' The group is stored as one string of all its children in index order. With only the
        ' third column unchecked, the result is "1|1|0|1|1|1|1|1|1|1|1".
        Dim Werte As New List(Of String)
        For Each N As TreeNode In e.Node.Parent.Nodes
            Werte.Add(If(N.Checked, "1", "0"))
        Next
        ' Group 0 node indices equal column indices because Load filled them in the same loop. The
        ' second group is only stored here; the code in this file applies nothing for it.
        If e.Node.Parent.Index = 0 Then
            ' Spalten der Liste: sichtbar in Tabelle und Druck, gezeichnet nach LOB.
            L.Columns(e.Node.Index).Visible = e.Node.Checked
            If aktuall Then Reg.Schreiben(Key, "LOB", String.Join("|", Werte))
        ElseIf aktuall Then
            Reg.Schreiben(Key, "LO2", String.Join("|", Werte))
        End If
    End Sub
#End Region

#Region "Menü"
    Private Sub mnuTsAktu_Click(sender As Object, e As EventArgs) Handles mnuTsAktu.Click
        ' DatenAktuallisieren startet BricsCAD, wenn nötig; danach zeigt die Statuszeile den Stand.
        DatenAktuallisieren()
        mnuTsCADaktive(False)
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        ' aktuall is switched off around Fu.FensterAnpassen, so size and position changes made by
        ' that call are not stored as if the user had made them.
        aktuall = False
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, Nothing, Nothing, Nothing, Nothing)
        aktuall = True
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, FensterArt, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsNullpunkt_Click(sender As Object, e As EventArgs) Handles mnuTsNullpunkt.Click
        ' Wie mnuTsStartpunkt_Click, für den Nullpunkt; die Liste ist relativ zu ihm und wird neu gelesen.
        Dim Pos(1, 3) As Double
        Dim Block, Fpkt As Object
        If CAD.Start(True, True) = False Then Exit Sub
        Try
            FensterEinAus(Me, False)
            CAD.ZurückAnfang()
            CAD.StatusAnzeige(Sp.BL(54), False)
            CAD.BksSichernWsetzen()
            Block = BlockSuchen("ZENDERO_CncNullPunkt")
            If Block Is Nothing Then
                Layer.Setzen(6)
                Block = CAD.AddInsert(Reg.Lesen("Pfad", "App") & "ZENDERO_CncNullPunkt.DWG", Pos, 1, 1, 1, 0)
            End If
            Fpkt = CAD.GetPoint(Block.InsertionPoint, Sp.Eingabe(3))
            ' If GetPoint returns Nothing, the block is not moved, but a block inserted just
            ' before stays at the origin.
            If Fpkt IsNot Nothing Then
                For i As Short = 0 To 2
                    Pos(0, i) = Block.InsertionPoint(i)
                    Pos(1, i) = Fpkt(i)
                Next
                CAD.MoveObjekt(Block, Pos, 0, 1)
            End If
        Catch Fel As Exception
            MsgBox(Fel.Message)
        End Try
        ' These calls run after any exception has been caught and shown, so the status text,
        ' coordinate system, CAD calls and window state opened before the Try are always ended and
        ' restored.
        CAD.StatusAnzeige("", False)
        CAD.BksSetzen()
        CAD.ZurückEnde()
        FensterEinAus(Me, True)
        DatenAktuallisieren()
    End Sub
#End Region

End Class
