' Dialog form that keeps a set of dimensions and drawing options in Reg, fills a grid and a length
' list from a table picked in L3, and on OK draws a rectangular profile with optional extra lines
' and linear dimensions through CAD and Layer. The change handlers write their values straight
' back to Reg, and OK reads the numeric inputs and the choices from Reg, while the four check
' boxes mM, vZ, mB and mH are read from the controls. The aktuall flag gates the write-back
' handlers: it is False while Nuten_Load and ListeEinlesen set controls in code, and True
' otherwise. OK records the last element number before and after drawing, may move that range
' along X, and then passes the same range to CAD.InsertMR.
Imports System.ComponentModel

Friend Class Nuten

    ''' <summary>
    ''' Section name passed as the first argument to Reg for this form's own values; values under
    ''' "Einstellungen" are kept apart from it.
    ''' </summary>
    Public Const Key$ = "Nut"
    ''' <summary>
    ''' False from construction until ListeEinlesen finishes inside Nuten_Load, and again during a
    ''' list reload and during mnuTsMin_Click; the handlers test it so that changes made in code are
    ''' neither written to Reg nor passed to FormMove.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Passed to FensterAnpassen and to StarteBefehl when the form closes.
    ''' </summary>
    Public Const StartCode$ = "Z_NU"
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    ''' <summary>
    ''' Runs with aktuall still False, so every control value set below raises its change handler
    ''' without any write to Reg; the order matters because ListeEinlesen must fill L1 and L2 before
    ''' LängeMinMax reads them.
    ''' </summary>
    Private Sub Nuten_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' ProgArtWahl 0 disables both aB2 and Wahl6, 1 enables only Wahl6, and 2 enables both;
        ' Wahl6 is the choice that OK draws as an extruded solid, and any other value leaves the
        ' designer state.
        Select Case Programm.ProgArtWahl
            Case 0
                aB2.Enabled = False
                Wahl6.Enabled = False
            Case 1
                aB2.Enabled = False
                Wahl6.Enabled = True
            Case 2
                aB2.Enabled = True
                Wahl6.Enabled = True
        End Select

        ' L and T go through Reg.Vorgabe, while the four limits are written with Reg.Schreiben on
        ' every load: Wmin 275, Wmax 605, and Hmin and Hmax both 485.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 275)
        Reg.Schreiben(Key, "Wmax", 605)
        Reg.Schreiben(Key, "Hmin", 485)
        Reg.Schreiben(Key, "Hmax", 485)

        ' Starting values for the inputs, read back below and in OK; with these numbers OK draws a
        ' length of 20 + 5 = 25, because Lw 0 makes it add Ein_0 to Ein_1.
        Reg.Vorgabe(Key, "Wahl1", 1)
        Reg.Vorgabe(Key, "Wahl2", 1)
        Reg.Vorgabe(Key, "Ein_0", 5)
        Reg.Vorgabe(Key, "Ein_1", 20)
        Reg.Vorgabe(Key, "Ein_2", 10)
        Reg.Vorgabe(Key, "Ein_3", 7)
        Reg.Vorgabe(Key, "Ein_4", 3)
        Reg.Vorgabe(Key, "Ein_5", 20)
        Reg.Vorgabe(Key, "Lw", 0)
        Reg.Vorgabe(Key, "Tw", 0)
        Reg.Vorgabe(Key, "SC2", 200)
        Reg.Vorgabe(Key, "L3Pos", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        Text = Sp.Nu(0) & Programm.Überschrift
        Visible = False

        ' mTT controls both the control box and every tooltip; OK later uses the Wahl1–Wahl8
        ' tooltip text as InfoText, so when mTT is off these assignments are skipped and OK gets
        ' whatever text the items already carry.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.Nu(1) & Sp.Alle(51)
            Wahl2.ToolTipText = Sp.Nu(1) & Sp.Alle(51)
            Wahl3.ToolTipText = Sp.Nu(1) & Sp.Alle(51)
            Wahl4.ToolTipText = Sp.Nu(1) & Sp.Alle(51)
            Wahl5.ToolTipText = Sp.Nu(1) & Sp.Alle(50)
            Wahl6.ToolTipText = Sp.Nu(1) & Sp.Alle(52)
            Wahl7.ToolTipText = Sp.Nu(1) & Sp.Alle(51)
            Wahl8.ToolTipText = Sp.Nu(1) & Sp.Alle(51)
            Wahl_B0.ToolTipText = Sp.Nu(2)
            Wahl_B1.ToolTipText = Sp.Nu(3)
            Wahl_B2.ToolTipText = Sp.Nu(4)
            Wahl_B3.ToolTipText = Sp.Nu(5)
            Wahl_B4.ToolTipText = Sp.Nu(6)
            Wahl_B5.ToolTipText = Sp.Nu(7)

            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))

            TT.SetToolTip(Messen_0, Sp.Alle(8))
            TT.SetToolTip(Messen_1, Sp.Alle(8))
            TT.SetToolTip(Messen_2, Sp.Alle(8))
            TT.SetToolTip(Messen_5, Sp.Alle(8))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            TT.SetToolTip(DatenKopieren, Sp.Nu(11))
            mnuTsOK.ToolTipText = Sp.Nu(12)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' Three entries, indexes 0–2, which are the Art values that ListeEinlesen passes to
        ' NutenListen; the stored L3Pos is applied while aktuall is False, so
        ' L3_SelectedIndexChanged does nothing here and the list is loaded explicitly further
        ' down.
        L3.Items.Add(Sp.Nu(8))
        L3.Items.Add(Sp.Nu(9))
        L3.Items.Add(Sp.Nu(10))
        L3.SelectedIndex = Reg.Lesen(Key, "L3Pos")

        ' Texte übertragen
        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mB.Text = Sp.Alle(2)
        mH.Text = Sp.Alle(4)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)

        ' WahlAktive1 and WahlAktive2 have no aktuall check, so they write the value they were
        ' given back to Reg unchanged, and they set the matching enabled states.
        WahlAktive1(Reg.Lesen(Key, "Wahl1"))
        WahlAktive2(Reg.Lesen(Key, "Wahl2"))
        ' Assigned while aktuall is False, so the ValueChanged handlers skip their writes.
        Eingabe_0.Text = Reg.Lesen(Key, "Ein_0")
        Eingabe_1.Text = Reg.Lesen(Key, "Ein_1")
        Eingabe_2.Text = Reg.Lesen(Key, "Ein_2")
        Eingabe_3.Text = Reg.Lesen(Key, "Ein_3")
        Eingabe_4.Text = Reg.Lesen(Key, "Ein_4")
        Eingabe_5.Text = Reg.Lesen(Key, "Ein_5")
        ' An Lw value other than 0 or 1 leaves both buttons unchecked; OK only tests Lw against 0,
        ' so it treats any nonzero value like 1.
        Select Case Reg.Lesen(Key, "Lw")
            Case 0 : Lw_0.Checked = True
            Case 1 : Lw_1.Checked = True
        End Select
        ' True makes AnzeigeAkTiefe also check the matching tw button, which is harmless here
        ' because the tw handlers only write when aktuall is set.
        AnzeigeAkTiefe(True)

        ' Stored as integer CheckState values by the mM, vZ, mB and mH handlers.
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mB.CheckState = Reg.Lesen("Einstellungen", "mB")
        mH.CheckState = Reg.Lesen("Einstellungen", "mH")
        ' An aB value outside 0–2 leaves all three buttons unchecked, and OK's aB switch then
        ' matches none of its cases.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select


        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        BildAnzeigen("NUT.WMF", InfoBild)

        Wahl_A.Cursor = Cursors.Hand
        Wahl_B.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand

        Refresh()  'Erst jetzt wird die Schaltfläche richtig angezeigt, warum auch immer.

        ' ListeEinlesen sets aktuall to True when it ends, so the move and splitter handlers are
        ' already active while FensterAnpassen positions the window below.
        ListeEinlesen(Reg.Lesen(Key, "L3Pos"))
        LängeMinMax()

        ' Fenster positionieren
        FensterAnpassen(Me, Key, 1, StartCode, SC2, Nothing, Nothing, Nothing)

        aktuall = True

    End Sub

    ''' <summary>
    ''' Opens the same help page as mnuTsHilf_Click.
    ''' </summary>
    Private Sub Nuten_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles MyBase.HelpButtonClicked

        Dim ext$ = "nuten.html"
        HilfeDateiStart(ext)

    End Sub

    Private Sub Nuten_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles MyBase.FormClosing

        StarteBefehl(StartCode, "*L", "")
        ' Nicht in Window-Dispose, da sonst beim Beenden Excel aktiviert wird

    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click

        ZoomBildAnzeigen(Me.InfoBild.Tag, InfoBild.BackColor)

    End Sub

    ''' <summary>
    ''' FormMove is skipped while aktuall is False, which covers the early part of loading, the list
    ''' reloads and the minimize in mnuTsMin_Click.
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        If aktuall Then FormMove(Me)
    End Sub

    Private Sub SC2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC2.SplitterMoved
        ' The stored distance defaults to 200.
        If aktuall Then Reg.Schreiben(Key, "SC2", SC2.SplitterDistance)
    End Sub

    ''' <summary>
    ''' A double-click draws at once with the values currently stored in Reg.
    ''' </summary>
    Private Sub Wahl_A_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl_A.MouseDoubleClick
        OK()
    End Sub

    Private Sub Wahl_A_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl_A.ItemClicked
        ' The Tag of the clicked item carries its number, converted to Short by the parameter of
        ' WahlAktive1.
        WahlAktive1(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Checks exactly the Wahl item numbered Nr, stores Nr as Wahl1, and enables the panels that
    ''' the chosen shape uses in OK. For example, Nr 2 gives halt = True, False, True, False, False:
    ''' Panel_L, mH, Wahl_B and Panel_N are disabled, which matches OK, where choices 2, 4 and 8
    ''' never use Wi, the aw shift or the Rw-1/3/7 mH test.
    ''' </summary>
    Private Sub WahlAktive1(Nr As Short)
        ' Index 0 is Panel_B, 1 Panel_L, 2 Panel_T, 3 mH, and 4 both Wahl_B and Panel_N.
        Dim halt(4) As Boolean
        If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
        If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
        If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
        If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
        If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
        If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
        If Nr = 7 Then Wahl7.Checked = True Else Wahl7.Checked = False
        If Nr = 8 Then Wahl8.Checked = True Else Wahl8.Checked = False
        Reg.Schreiben(Key, "Wahl1", Nr)
        ' An Nr outside 1–8 matches no case, so every halt entry stays False and all five targets
        ' are disabled.
        Select Case Nr
            Case 1 : halt(0) = False : halt(1) = True : halt(2) = True : halt(3) = False : halt(4) = True
            Case 2 : halt(0) = True : halt(1) = False : halt(2) = True : halt(3) = False : halt(4) = False
            Case 3 : halt(0) = False : halt(1) = True : halt(2) = True : halt(3) = True : halt(4) = True
            Case 4 : halt(0) = True : halt(1) = False : halt(2) = True : halt(3) = True : halt(4) = False
            Case 5 : halt(0) = True : halt(1) = True : halt(2) = False : halt(3) = False : halt(4) = True
            Case 6 : halt(0) = True : halt(1) = True : halt(2) = True : halt(3) = False : halt(4) = True
            Case 7 : halt(0) = False : halt(1) = True : halt(2) = True : halt(3) = True : halt(4) = True
            Case 8 : halt(0) = True : halt(1) = False : halt(2) = True : halt(3) = True : halt(4) = False
        End Select
        Panel_B.Enabled = halt(0)
        Panel_L.Enabled = halt(1)
        Panel_T.Enabled = halt(2)
        ' mH is enabled only for 3, 4, 7 and 8, the only Rw values whose branches in OK test mH.
        mH.Enabled = halt(3)
        ' Wahl_B is disabled for 2, 4 and 8, and those are exactly the Rw values for which OK
        ' skips the aw move.
        Wahl_B.Enabled = halt(4)
        Panel_N.Enabled = halt(4)

    End Sub

    Private Sub Wahl_B_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl_B.MouseDoubleClick
        OK()
    End Sub
    Private Sub Wahl_B_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl_B.ItemClicked
        WahlAktive2(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Checks exactly the Wahl_B item numbered Nr and stores Nr as Wahl2; in OK, values 0, 2, 3, 4
    ''' and 5 move the drawing and 1 leaves it in place.
    ''' </summary>
    Private Sub WahlAktive2(Nr As Short)
        If Nr = 0 Then Wahl_B0.Checked = True Else Wahl_B0.Checked = False
        If Nr = 1 Then Wahl_B1.Checked = True Else Wahl_B1.Checked = False
        If Nr = 2 Then Wahl_B2.Checked = True Else Wahl_B2.Checked = False
        If Nr = 3 Then Wahl_B3.Checked = True Else Wahl_B3.Checked = False
        If Nr = 4 Then Wahl_B4.Checked = True Else Wahl_B4.Checked = False
        If Nr = 5 Then Wahl_B5.Checked = True Else Wahl_B5.Checked = False
        Reg.Schreiben(Key, "Wahl2", Nr)
    End Sub

    ''' <summary>
    ''' Each input writes its own key; OK reads these keys from Reg and not from the controls, so a
    ''' value reaches the drawing only through this write.
    ''' </summary>
    Private Sub Eingabe_0_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_0.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Ein_0", Eingabe_0.Value)
    End Sub
    Private Sub Eingabe_1_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_1.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Ein_1", Eingabe_1.Value)
    End Sub
    Private Sub Eingabe_2_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_2.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Ein_2", Eingabe_2.Value)
    End Sub
    Private Sub Eingabe_3_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_3.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Ein_3", Eingabe_3.Value)
    End Sub
    Private Sub Eingabe_4_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_4.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Ein_4", Eingabe_4.Value)
    End Sub
    Private Sub Eingabe_5_ValueChanged(sender As Object, e As EventArgs) Handles Eingabe_5.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Ein_5", Eingabe_5.Value)
    End Sub
    Private Sub Messen_0_Click(sender As Object, e As EventArgs) Handles Messen_0.Click
        If aktuall Then Eingabe_Messen(Me, Eingabe_0)
    End Sub
    Private Sub Messen_1_Click(sender As Object, e As EventArgs) Handles Messen_1.Click
        If aktuall Then Eingabe_Messen(Me, Eingabe_1)
    End Sub
    ''' <summary>
    ''' Targets the depth input that Tw makes visible, by the same mapping AnzeigeAkTiefe and OK
    ''' use: 0 is Eingabe_2, 1 is Eingabe_3, and 2 is Eingabe_4.
    ''' </summary>
    Private Sub Messen_2_Click(sender As Object, e As EventArgs) Handles Messen_2.Click
        If aktuall Then
            Select Case CShort(Reg.Lesen(Key, "Tw"))
                Case 0 : Eingabe_Messen(Me, Eingabe_2)
                Case 1 : Eingabe_Messen(Me, Eingabe_3)
                Case 2 : Eingabe_Messen(Me, Eingabe_4)
            End Select
        End If
    End Sub
    Private Sub Messen_5_Click(sender As Object, e As EventArgs) Handles Messen_5.Click
        If aktuall Then Eingabe_Messen(Me, Eingabe_5)
    End Sub
    ''' <summary>
    ''' Lw is read in OK, where 0 adds Ein_0 to the length.
    ''' </summary>
    Private Sub Lw_0_CheckedChanged(sender As Object, e As EventArgs) Handles Lw_0.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "Lw", 0)
    End Sub
    Private Sub Lw_1_CheckedChanged(sender As Object, e As EventArgs) Handles Lw_1.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "Lw", 1)
    End Sub
    ''' <summary>
    ''' Tw is written before AnzeigeAkTiefe runs because that method reads Tw from Reg and not from
    ''' the buttons; False keeps it from checking the button again.
    ''' </summary>
    Private Sub tw_0_CheckedChanged(sender As Object, e As EventArgs) Handles tw_0.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "Tw", 0)
            AnzeigeAkTiefe(False)
        End If
    End Sub
    Private Sub tw_1_CheckedChanged(sender As Object, e As EventArgs) Handles tw_1.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "Tw", 1)
            AnzeigeAkTiefe(False)
        End If
    End Sub
    Private Sub tw_2_CheckedChanged(sender As Object, e As EventArgs) Handles tw_2.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "Tw", 2)
            AnzeigeAkTiefe(False)
        End If
    End Sub
    Private Sub mM_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckStateChanged
        ' Stored as the integer CheckState and read back the same way in Nuten_Load.
        If aktuall Then Reg.Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
    End Sub
    Private Sub vZ_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
    End Sub
    Private Sub mB_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mB.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mB", CInt(mB.CheckState))
    End Sub
    Private Sub mH_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mH.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mH", CInt(mH.CheckState))
    End Sub
    Private Sub aB0_CheckedChanged(sender As Object, e As EventArgs) Handles aB0.CheckedChanged
        ' aB selects the InsertMR variant in OK: 0 passes True, while 1 and 2 first call
        ' Layer.NullSetzen and pass False.
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 0)
    End Sub
    Private Sub aB1_CheckedChanged(sender As Object, e As EventArgs) Handles aB1.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 1)
    End Sub
    Private Sub aB2_CheckedChanged(sender As Object, e As EventArgs) Handles aB2.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 2)
    End Sub
    ''' <summary>
    ''' The row index is stored under a key made from the current L3Pos, e.g. L1Pos_2 for the third
    ''' list, so each list keeps its own row; the SelectedRows test skips moments when the grid has
    ''' no selection.
    ''' </summary>
    Private Sub L1_SelectionChanged(sender As Object, e As EventArgs) Handles L1.SelectionChanged
        If aktuall AndAlso L1.SelectedRows.Count > 0 Then
            Dim L3 As String = Reg.Lesen(Key, "L3Pos")
            Reg.Schreiben(Key, "L1Pos_" & L3, L1.SelectedRows(0).Index)
            LängeMinMax()
        End If
    End Sub

    Private Sub L2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L2.SelectedIndexChanged
        If aktuall Then
            ' L3Pos is read from Reg rather than from L3, so it must be written before the user
            ' can change L2 again.
            Dim L3 As String = Reg.Lesen(Key, "L3Pos")
            Reg.Schreiben(Key, "L2Pos_" & L3, L2.SelectedIndex)
            LängeMinMax()
        End If
    End Sub
    ''' <summary>
    ''' The list is reloaded and checked before L3Pos is stored; the L1 and L2 handlers build their
    ''' keys from the stored L3Pos, so this write keeps their per-list keys in step with the table
    ''' now shown.
    ''' </summary>
    Private Sub L3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L3.SelectedIndexChanged
        If aktuall Then
            Dim Nr As Short = L3.SelectedIndex
            ListeEinlesen(Nr)
            LängeMinMax()
            Reg.Schreiben(Key, "L3Pos", Nr)
        End If
    End Sub
    ''' <summary>
    ''' Copies the selected row into the inputs: cell 1 goes to Eingabe_0, the L2 length to
    ''' Eingabe_1, and cells 2, 3 and 4 to Eingabe_2, Eingabe_3 and Eingabe_4. Lw_1 is then checked,
    ''' so OK uses the L2 length as it stands instead of adding Ein_0 to it.
    ''' </summary>
    Private Sub DatenKopieren_Click(sender As Object, e As EventArgs) Handles DatenKopieren.Click
        Dim R As DataGridViewRow = L1.SelectedRows(0)
        Eingabe_0.Value = R.Cells(1).Value
        Eingabe_1.Value = CInt(L2.Text)
        Eingabe_2.Value = R.Cells(2).Value
        Eingabe_3.Value = R.Cells(3).Value
        Eingabe_4.Value = R.Cells(4).Value
        Lw_1.Checked = True
    End Sub
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Unlike mnuTsFix_Click, this writes only after loading has finished; both then re-run
        ' FensterAnpassen so that the new menu state takes effect.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the state change so that the resulting Move event does not
        ' reach FormMove.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim ext$ = "nuten.html"
        HilfeDateiStart(ext)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads every input from Reg, builds the points in koord for the chosen shape Rw, and draws
    ''' them with CAD on layers chosen with Layer. It then moves the new elements along X by the
    ''' Wahl2 choice and passes them with InfoText to CAD.InsertMR, and finally restores the CAD
    ''' state it saved at the start.
    ''' </summary>
    Private Sub OK()

        ' Sämtliche Variablen
        Dim Wi#, BezugsPunkt#, InfoText$, Skal#

        ' koord holds 14 points (rows 0–13) of 4 columns: columns 0–2 are X, Y and Z, and column 3
        ' is set only on points 1 and 3 in the Rw 5/6 branch. Rows 0–7 are used for Rw 1, 3 and 7,
        ' rows 0–5 for 2, 4 and 8, and rows 0–13 for 5 and 6.
        Dim koord#(13, 3), KopPunkt#(2), hinzu#(2), Br#, ElementeNr1%, ElementeNr2% _
            , BHinzu# _
            , ETiefe#, AbVollBemaßung#, AbBemBem#, NTiefe# _
            , Ra#
        Dim Rw As Short, gl As Short, aw As Short, weg As Boolean
        Dim Rr As Object

        ' Leaves before the window is hidden or any CAD state is saved, so nothing needs restoring
        ' on this path.
        If CAD.Start(True, True) = False Then Exit Sub

        FensterEinAus(Me, False)

        InfoText = ""
        ' Each save here has a matching restore at the end of the method: ZurückAnfang with
        ' ZurückEnde, BksSichernWsetzen with BksSetzen, and AltParameterSichern with
        ' AltParameterSetzen.
        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.Nu(0), False)
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern() ' für Textbemaßung

        ' Skal scales only Br and the two dimension offsets, not the entered sizes, so the
        ' geometry stays at its true size while the extras follow the drawing scale.
        Skal = MassstabSkalierungAsDouble(0)

        Br = Reg.Lesen("Einstellungen", "MlÜs") * Skal
        BHinzu = Reg.Lesen(Key, "Ein_0")
        Wi = Reg.Lesen(Key, "Ein_1")
        gl = Reg.Lesen(Key, "Lw")
        ETiefe = Reg.Lesen(Key, "Ein_3")
        ' Same Tw mapping as AnzeigeAkTiefe and Messen_2: Tw 2 takes the depth from Ein_4, and
        ' with the defaults Tw 0 gives NTiefe = 10.
        Select Case CShort(Reg.Lesen(Key, "Tw"))
            Case 0
                NTiefe = Reg.Lesen(Key, "Ein_2")
            Case 1
                NTiefe = Reg.Lesen(Key, "Ein_3")
            Case 2
                NTiefe = Reg.Lesen(Key, "Ein_4")
        End Select
        Ra = Reg.Lesen(Key, "Ein_5")
        AbVollBemaßung = Reg.Lesen("Einstellungen", "AbVollBem") * Skal
        AbBemBem = Reg.Lesen("Einstellungen", "AbBemBem") * Skal
        Rw = CInt(Reg.Lesen(Key, "Wahl1"))
        aw = Reg.Lesen(Key, "Wahl2")

        ' gl is a Short, so this tests gl = 0: with Lw 0, Ein_1 = 20 and Ein_0 = 5, Wi becomes 25;
        ' with Lw 1 it stays 20.
        If gl = False Then Wi = Wi + BHinzu

        ' Taken before anything is drawn, so the range from ElementeNr1 to ElementeNr2 covers
        ' every outline, line and dimension added below.
        ElementeNr1 = CAD.LetztesElement()

        ' Side view with the top-left corner at the origin. With Wi 25 and NTiefe 10, points 0–3
        ' are (0,0), (0,-10), (25,-10) and (25,0).
        Select Case Rw
            Case 1, 3, 7
                BezugsPunkt = 0

                koord(0, 0) = 0
                koord(0, 1) = 0
                koord(0, 2) = 0

                koord(1, 0) = koord(0, 0)
                koord(1, 1) = koord(0, 1) - NTiefe
                koord(1, 2) = 0

                koord(2, 0) = koord(1, 0) + Wi
                koord(2, 1) = koord(1, 1)
                koord(2, 2) = 0

                koord(3, 0) = koord(2, 0)
                koord(3, 1) = koord(0, 1)
                koord(3, 2) = 0

                ' Points 4–7 form two vertical lines inset BHinzu/2 from each end and reaching Br
                ' past the top and bottom: with BHinzu 5 they run at x = 2.5 and x = 22.5 from Br
                ' down to -10 - Br.
                koord(4, 0) = koord(0, 0) + BHinzu / 2
                koord(4, 1) = koord(0, 1) + Br
                koord(4, 2) = 0

                koord(5, 0) = koord(4, 0)
                koord(5, 1) = koord(1, 1) - Br
                koord(5, 2) = 0

                koord(6, 0) = koord(3, 0) - BHinzu / 2
                koord(6, 1) = koord(4, 1)
                koord(6, 2) = 0

                koord(7, 0) = koord(6, 0)
                koord(7, 1) = koord(5, 1)
                koord(7, 2) = 0

                ' Layer 1 is used when vZ is unchecked and layer 3 otherwise; the same test opens
                ' the other two shape branches.
                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ZE", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ZE", False)
                End If
                ' 1 draws the closed polyline 0–3, 3 draws it open, and 7 draws only the two
                ' vertical sides; with mH checked, the open edges are added as lines on layer 7.
                Select Case Rw
                    Case 1 'Rechteck
                        CAD.AddLwPolyline(koord, 0, 3, True)
                    Case 3 'Rechteck halb
                        CAD.AddLwPolyline(koord, 0, 3, False)
                        If mH.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(7, "ZE", False)
                            Rr = CAD.AddLine(koord, 0, 3, 0, 0)
                        End If
                    Case 7 'Rechteck doppelt
                        CAD.AddLine(koord, 0, 1, 0, 0)
                        CAD.AddLine(koord, 2, 3, 0, 0)
                        If mH.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(7, "ZE", False)
                            Rr = CAD.AddLine(koord, 1, 2, 0, 0)
                            Rr = CAD.AddLine(koord, 0, 3, 0, 0)
                        End If
                End Select
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ZE", False)
                    CAD.AddLine(koord, 4, 5, 0, 0)
                    CAD.AddLine(koord, 6, 7, 0, 0)
                End If
                ' With mM checked, the overall horizontal dimension moves out by a further
                ' AbBemBem and gets the text "(<>)", and a second dimension between points 4 and 6
                ' is placed at AbVollBemaßung - Br so that it starts from the line tops at height
                ' Br.
                If mB.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(9, "ZE", False)
                    CAD.AddDimLinear(koord, 0, 1, -AbVollBemaßung, "V", "")
                    If mM.CheckState = CheckState.Checked Then
                        CAD.AddDimLinear(koord, 0, 3, AbVollBemaßung + AbBemBem, "H", "(<>)")
                        CAD.AddDimLinear(koord, 4, 6, AbVollBemaßung - Br, "H", "")
                    Else
                        CAD.AddDimLinear(koord, 0, 3, AbVollBemaßung, "H", "")
                    End If
                End If

            ' Cross-section centred on x = 0 that uses only BHinzu and NTiefe: with BHinzu 5 and
            ' NTiefe 10, points 0–3 are (-2.5,0), (-2.5,-10), (2.5,-10) and (2.5,0), and points
            ' 4–5 form a single line at x = 0; this is the only branch that sets BezugsPunkt to
            ' 270.
            Case 2, 4, 8
                BezugsPunkt = 270

                koord(0, 0) = -BHinzu / 2
                koord(0, 1) = 0
                koord(0, 2) = 0

                koord(1, 0) = koord(0, 0)
                koord(1, 1) = koord(0, 1) - NTiefe
                koord(1, 2) = 0

                koord(2, 0) = koord(1, 0) + BHinzu
                koord(2, 1) = koord(1, 1)
                koord(2, 2) = 0

                koord(3, 0) = koord(2, 0)
                koord(3, 1) = koord(0, 1)
                koord(3, 2) = 0

                koord(4, 0) = koord(0, 0) + BHinzu / 2
                koord(4, 1) = koord(0, 1) + Br
                koord(4, 2) = 0

                koord(5, 0) = koord(4, 0)
                koord(5, 1) = koord(1, 1) - Br
                koord(5, 2) = 0

                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ZE", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ZE", False)
                End If
                Select Case Rw
                    Case 2 'Rechteck
                        CAD.AddLwPolyline(koord, 0, 3, True)
                    Case 4 'Rechteck halb
                        CAD.AddLwPolyline(koord, 0, 3, False)
                        If mH.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(7, "ZE", False)
                            Rr = CAD.AddLine(koord, 0, 3, 0, 0)
                        End If
                    Case 8 'Rechteck doppelt
                        CAD.AddLine(koord, 0, 1, 0, 0)
                        CAD.AddLine(koord, 2, 3, 0, 0)
                        If mH.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(7, "ZE", False)
                            Rr = CAD.AddLine(koord, 1, 2, 0, 0)
                            Rr = CAD.AddLine(koord, 0, 3, 0, 0)
                        End If
                End Select
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ZE", False)
                    Rr = CAD.AddLine(koord, 4, 5, 0, 0)
                End If
                If mB.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(9, "ZE", False)
                    CAD.AddDimLinear(koord, 0, 1, -AbVollBemaßung, "V", "")
                    CAD.AddDimLinear(koord, 0, 3, AbVollBemaßung, "H", "")
                End If

            ' Top view centred on the line y = 0. With Wi 25 and BHinzu 5, points 0–3 are
            ' (2.5,2.5), (2.5,-2.5), (22.5,-2.5) and (22.5,2.5), so the corners sit BHinzu/2 in
            ' from each end of the length.
            Case 5, 6
                koord(0, 0) = +BHinzu / 2
                koord(0, 1) = +BHinzu / 2
                koord(0, 2) = 0

                koord(1, 0) = koord(0, 0)
                koord(1, 1) = koord(0, 1) - BHinzu
                koord(1, 2) = 0
                ' Column 3 is set to 1 only here and on point 3; every other point keeps 0 from
                ' the Dim.
                koord(1, 3) = 1

                koord(2, 0) = koord(0, 0) + Wi - BHinzu
                koord(2, 1) = koord(1, 1)
                koord(2, 2) = 0

                koord(3, 0) = koord(2, 0)
                koord(3, 1) = koord(0, 1)
                koord(3, 2) = 0
                koord(3, 3) = 1

                ' Point 4 repeats point 0, so that AddRegion over points 0–4 for Rw 6 gets a
                ' closed outline.
                koord(4, 0) = koord(0, 0)
                koord(4, 1) = koord(0, 1)
                koord(4, 2) = 0

                ' Points 11–13 carry the full length on the axis: (0,0), (25,0) and (25,-10) with
                ' NTiefe 10; 11–12 is the horizontal dimension and 12–13 the depth dimension for
                ' the solid.
                koord(11, 0) = koord(0, 0) - BHinzu / 2
                koord(11, 1) = koord(0, 1) - BHinzu / 2
                koord(11, 2) = 0

                koord(12, 0) = koord(11, 0) + Wi
                koord(12, 1) = koord(11, 1)
                koord(12, 2) = 0

                koord(13, 0) = koord(12, 0)
                koord(13, 1) = koord(12, 1) - NTiefe
                koord(13, 2) = 0

                ' Points 5 and 6 make an axis line running Br past both ends of the full length:
                ' from (-Br,0) to (25 + Br,0).
                koord(5, 0) = koord(11, 0) - Br
                koord(5, 1) = koord(11, 1)
                koord(4, 2) = 0

                koord(6, 0) = koord(12, 0) + Br
                koord(6, 1) = koord(5, 1)
                koord(5, 2) = 0

                ' Points 7–10 make two vertical lines through the corner X values, reaching Br
                ' beyond y = ±2.5.
                koord(7, 0) = koord(0, 0)
                koord(7, 1) = koord(0, 1) + Br
                koord(7, 2) = 0

                koord(8, 0) = koord(1, 0)
                koord(8, 1) = koord(1, 1) - Br
                koord(8, 2) = 0

                koord(9, 0) = koord(3, 0)
                koord(9, 1) = koord(3, 1) + Br
                koord(9, 2) = 0

                koord(10, 0) = koord(2, 0)
                koord(10, 1) = koord(2, 1) - Br
                koord(10, 2) = 0

                If vZ.CheckState = CheckState.Unchecked Then
                    Layer.NummerSeiteSetzen(1, "ZE", False)
                Else
                    Layer.NummerSeiteSetzen(3, "ZE", False)
                End If
                Select Case Rw
                    Case 5
                        CAD.AddLwPolyline(koord, 0, 3, True)
                        BezugsPunkt = 0
                        If mB.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(9, "ZE", False)
                            ' The dimension runs from point 1 to point 0, and its offset carries
                            ' an extra BHinzu/2 because these points lie that far from x = 0.
                            CAD.AddDimLinear(koord, 1, 0, -BHinzu / 2 - AbVollBemaßung, "V", "")
                            If mM.CheckState = CheckState.Checked Then
                                CAD.AddDimLinear(koord, 11, 12, BHinzu / 2 + AbVollBemaßung + AbBemBem, "H", "(<>)")
                                CAD.AddDimLinear(koord, 7, 9, AbVollBemaßung - Br, "H", "")
                            Else
                                CAD.AddDimLinear(koord, 11, 12, BHinzu / 2 + AbVollBemaßung, "H", "")
                            End If
                        End If

                    Case 6 '3D
                        ' The region from points 0–4 is extruded by -NTiefe, so the solid reaches
                        ' down to the depth of point 13.
                        CAD.AddExtruded(CAD.AddRegion(koord, 0, 4), -NTiefe, 0)
                        BezugsPunkt = 0
                        If mB.CheckState = CheckState.Checked Then
                            Layer.NummerSeiteSetzen(9, "ZE", False)
                            CAD.AddDimLinear(koord, 1, 0, -BHinzu / 2 - AbVollBemaßung, "V", "")
                            If mM.CheckState = CheckState.Checked Then
                                CAD.AddDimLinear(koord, 11, 12, BHinzu / 2 + AbVollBemaßung + AbBemBem, "H", "(<>)")
                                CAD.AddDimLinear(koord, 7, 9, AbVollBemaßung - Br, "H", "")
                                ' The depth dimension is drawn in the XY plane and then rotated by
                                ' π/2 about X at point 12.
                                CAD.RotateObjekt(CAD.AddDimLinear(koord, 12, 13, AbVollBemaßung, "V", ""), koord, 12, "X", Math.PI / 2)
                            Else
                                CAD.AddDimLinear(koord, 11, 12, BHinzu / 2 + AbVollBemaßung, "H", "")
                                CAD.RotateObjekt(CAD.AddDimLinear(koord, 12, 13, AbVollBemaßung, "V", ""), koord, 12, "X", Math.PI / 2)
                            End If
                        End If
                End Select
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "ZE", False)
                    CAD.AddLine(koord, 5, 6, 0, 0)
                    CAD.AddLine(koord, 7, 8, 0, 0)
                    CAD.AddLine(koord, 9, 10, 0, 0)
                End If

        End Select

        ' Taken after the last drawing call, whichever branch ran.
        ElementeNr2 = CAD.LetztesElement()

        ' Nut verschieben innerhalb der Länge

        ReDim KopPunkt(2), hinzu(2)
        weg = False

        ' X shift with Wi 25, BHinzu 5 and Ra 20: aw 0 gives -20, aw 2 gives 2.5, aw 3 gives 22.5,
        ' aw 4 gives 25, and aw 5 gives 45. aw 1, and every Rw of 2, 4 or 8, leave weg False and
        ' nothing is moved.
        Select Case Rw
            Case 1, 3, 5, 6, 7
                Select Case aw
                    Case 0
                        hinzu(0) = hinzu(0) - Ra
                        weg = True
                    Case 2
                        hinzu(0) = BHinzu / 2
                        weg = True
                    Case 3
                        hinzu(0) = Wi - BHinzu / 2
                        weg = True
                    Case 4
                        hinzu(0) = Wi
                        weg = True
                    Case 5
                        hinzu(0) = hinzu(0) + Wi + Ra
                        weg = True
                End Select
            Case Else
                weg = False
        End Select
        If weg = True Then
            ' The selection covers the element range from before and after drawing, so only the
            ' elements just created are moved.
            Dim ssS = CAD.AuswahlSatzErstellen(ElementeNr1, ElementeNr2)
            CAD.Move(ssS, hinzu, KopPunkt)
        End If

        ' Takes the tooltip text of the chosen Wahl item, which is set in Nuten_Load only when mTT
        ' is on.
        Select Case Rw
            Case 1 : InfoText = Wahl1.ToolTipText
            Case 2 : InfoText = Wahl2.ToolTipText
            Case 3 : InfoText = Wahl3.ToolTipText
            Case 4 : InfoText = Wahl4.ToolTipText
            Case 5 : InfoText = Wahl5.ToolTipText
            Case 6 : InfoText = Wahl6.ToolTipText
            Case 7 : InfoText = Wahl7.ToolTipText
            Case 8 : InfoText = Wahl8.ToolTipText
        End Select

        ' An exception from InsertMR or NullSetzen ends only this block, so the restore calls
        ' below still run and the window is shown again.
        Try
            Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                Case 0 'Auto
                    CAD.InsertMR(ElementeNr1, ElementeNr2, "ZENDERO_NUT_", BezugsPunkt, InfoText, "", True, -1)
                Case 1, 2 'Einfügung in Layer
                    Layer.NullSetzen()
                    CAD.InsertMR(ElementeNr1, ElementeNr2, "ZENDERO_NUT_", BezugsPunkt, InfoText, "", False, -1)
            End Select
        Catch ex As Exception

        End Try


        ' Undoes the saves made at the start, in the reverse order.
        CAD.StatusAnzeige("", False)
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        FensterEinAus(Me, True)

    End Sub

    ''' <summary>
    ''' Rebuilds L1 and L2 from table Art while aktuall is False, then restores the row and length
    ''' last chosen for that table. An empty Daten string leaves both controls as they were, but
    ''' aktuall is still set True at the end.
    ''' </summary>
    Private Sub ListeEinlesen(Art As Short)
        Dim I, II As Short
        Dim Dat As LiNuten = NutenListen(Art)
        If Dat.Daten <> "" Then

            aktuall = False

            L1.Rows.Clear()
            L1.Columns.Clear()
            L2.Items.Clear()

            Dim Spa%
            ' Columns are named by position: a header of "a|b|c" gives LD_00, LD_01 and LD_02, the
            ' names the row loop below uses to find its cells.
            Dim Ueber() = Dat.Überschrift.Split("|")
            For I = 0 To Ueber.Length - 1
                Spa = L1.Columns.Add("LD_" & I.ToString.PadLeft(2, "0"), Ueber(I).ToString)
                L1.Columns(Spa).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next
            ' Auto-sizing is turned off while rows are added and set back to AllCells once all the
            ' data is in.
            L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            L1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            ' Rows are separated by "♪" and cells by "|"; cell II of a row goes into column LD_
            ' with II padded to two digits.
            Dim Dat1() = Dat.Daten.Split("♪")
            For I = 0 To Dat1.Length - 1
                Dim T1() = Dat1(I).Split("|")
                Spa = L1.Rows.Add
                For II = 0 To T1.Length - 1
                    L1.Rows(Spa).Cells("LD_" & II.ToString.PadLeft(2, "0")).Value = T1(II).ToString
                Next
            Next
            L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            L1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

            ' Akt. Pos vergeben
            Reg.Vorgabe(Key, "L1Pos_" & Art.ToString, 0)
            Spa = Reg.Lesen(Key, "L1Pos_" & Art.ToString)
            ' A stored -1 is turned into row 0.
            If Spa = -1 Then Spa = 0

            L1.Rows(Spa).Selected = True
            L1.FirstDisplayedScrollingRowIndex = Spa

            ' Längenliste
            Dim Dat2() As String = Dat.Länge.Split("|")
            For I = 0 To Dat2.Length - 1
                L2.Items.Add(Dat2(I).ToString)
            Next
            Reg.Vorgabe(Key, "L2Pos_" & Art.ToString, 0)
            Spa = Reg.Lesen(Key, "L2Pos_" & Art.ToString)
            If Spa = -1 Then Spa = 0
            L2.SelectedIndex = Spa

        End If
        ' Set even when Daten was empty, and also at the end of the load-time call, which enables
        ' the handlers from this point on.
        aktuall = True
    End Sub

    ''' <summary>
    ''' Shows exactly one depth input chosen by Tw: 0 shows Eingabe_2, 1 Eingabe_3, and 2 Eingabe_4.
    ''' Start also checks the matching tw button, which only Nuten_Load needs.
    ''' </summary>
    Private Sub AnzeigeAkTiefe(Start As Boolean)
        Select Case CShort(Reg.Lesen(Key, "Tw"))
            Case 0
                If Start Then tw_0.Checked = True
                Eingabe_2.Visible = True
                Eingabe_3.Visible = False
                Eingabe_4.Visible = False
            Case 1
                If Start Then tw_1.Checked = True
                Eingabe_2.Visible = False
                Eingabe_3.Visible = True
                Eingabe_4.Visible = False
            Case 2
                If Start Then tw_2.Checked = True
                Eingabe_2.Visible = False
                Eingabe_3.Visible = False
                Eingabe_4.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Compares the chosen length with the range in cells 5 and 6 of the selected row, bounds
    ''' included: with 6 and 50, a length of 20 or 50 stays black, while 60 turns L2 and Text_2 red
    ''' and sets the warning tooltip on both; back in range, the tooltips are cleared.
    ''' </summary>
    Private Sub LängeMinMax()
        Dim R As DataGridViewRow = L1.SelectedRows(0)
        Dim V1 As Short = R.Cells(5).Value
        Dim V2 As Short = R.Cells(6).Value
        ' The L2 text is converted with CInt and then stored in a Short, as are the two bounds
        ' from the cell values.
        Dim Selected As Short = CInt(L2.Text)
        If Selected >= V1 And Selected <= V2 Then
            L2.ForeColor = Color.Black
            Text_2.ForeColor = Color.Black
            TT.SetToolTip(Text_2, "")
            TT.SetToolTip(L2, "")
        Else
            L2.ForeColor = Color.Red
            Text_2.ForeColor = Color.Red
            TT.SetToolTip(Text_2, "Länge enstprich nicht der DIN")
            TT.SetToolTip(L2, "Länge enstprich nicht der DIN")
        End If
    End Sub

    ''' <summary>
    ''' Wired to MouseMove of the menu strip, its exit item, the first SC1 panel and Wahl_A, so
    ''' moving the mouse over them calls Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTS.MouseMove, mnuTsAus.MouseMove, SC1.Panel1.MouseMove, Wahl_A.MouseMove
        Call Fu.FormVordergrund(Me)
    End Sub

End Class
