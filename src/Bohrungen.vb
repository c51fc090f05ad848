''' <summary>
''' Lets the user enter the geometry of a simple or stepped hole, checks and stores each value, and
''' then draws the chosen view through CAD. Load restores the stored values into the controls and
''' ends by setting aktuall. Each edit handler writes its value under Key and, for dimensions, runs
''' EingabePrüfen, which clamps and recomputes the dependent lengths and writes them back.
''' WahlAktive enables only the inputs the chosen view (1 to 10) uses. OK reads the stored values,
''' builds a point table for that view, adds the entities and dimensions, inserts the result and
''' restores the CAD state on every exit path.
''' </summary>
Friend Class Bohrungen
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prefix for every per-form value this form stores and reads through Reg; shared settings use
    ''' the separate "Einstellungen" section instead.
    ''' </summary>
    Public Const Key As String = "Bohrung"
    ''' <summary>
    ''' Passed to Fu.FensterAnpassen on load and on the toolstrip toggles, and to Fu.StarteBefehl
    ''' when the form closes.
    ''' </summary>
    Public Const StartCode As String = "Z_BO"
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
    ''' <summary>
    ''' Guard flag for every event handler. It is False until Load finishes, and EingabePrüfen,
    ''' TabKopf and mnuTsMin clear it for a moment so that controls they change programmatically do
    ''' not write back or recompute.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Restores the whole form from stored values. Every control is filled while aktuall is still
    ''' False, so none of the ValueChanged or CheckedChanged handlers write or call EingabePrüfen
    ''' during loading.
    ''' </summary>
    Private Sub Bohrungen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Views 4 and 8 (the two that build revolved solids in OK) and insertion mode aB2 are
        ' enabled only for ProgArtWahl 1 or 2 (aB2 only for 2). Any other value leaves the
        ' designer's Enabled state unchanged.
        Select Case Definitionen.Programm.ProgArtWahl
            Case 0
                Wahl4.Enabled = False
                Wahl8.Enabled = False
                aB2.Enabled = False
            Case 1
                Wahl4.Enabled = True
                Wahl8.Enabled = True
                aB2.Enabled = False
            Case 2
                Wahl4.Enabled = True
                Wahl8.Enabled = True
                aB2.Enabled = True
        End Select

        ' The L/T and data entries go through Reg.Vorgabe, but the four width and height limits
        ' are written with Reg.Schreiben on every load. Those four therefore end as 345, 550, 485
        ' and 485 whatever was stored before.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 345)
        Reg.Schreiben(Key, "Wmax", 550)
        Reg.Schreiben(Key, "Hmin", 485)
        Reg.Schreiben(Key, "Hmax", 485)

        ' These keys are the full set the rest of the form reads back: the view number, both
        ' diameters, tolerances, lengths, tip-angle list indexes, length-mode flags, list column
        ' choice, list row and the two toolstrip flags.
        Reg.Vorgabe(Key, "AnsichtsWahl", 1)
        Reg.Vorgabe(Key, "D1", 10.0)
        Reg.Vorgabe(Key, "T1", "")
        Reg.Vorgabe(Key, "D2", 5.0)
        Reg.Vorgabe(Key, "T2", "")
        Reg.Vorgabe(Key, "Lg1", 10.0)
        Reg.Vorgabe(Key, "Ls1", 13.0043030951378)
        Reg.Vorgabe(Key, "Lg2", 20.0)
        Reg.Vorgabe(Key, "Ls2", 21.5021515475689)
        Reg.Vorgabe(Key, "SwP1", 0)
        Reg.Vorgabe(Key, "SwP2", 0)
        Reg.Vorgabe(Key, "LgW1", 0)
        Reg.Vorgabe(Key, "LgW2", 0)
        Reg.Vorgabe(Key, "REIHE", 0)
        Reg.Vorgabe(Key, "PosL", 0)
        Reg.Vorgabe(Key, "TsErw", CType(False, Object))
        Reg.Vorgabe(Key, "TsFix", CType(False, Object))

        Text = Sp.Bo(0) & Definitionen.Programm.Überschrift
        Me.Visible = False
        ' Tooltips and the control box exist only when the mTT setting is on. The ToolTipText of
        ' the Wahl items is also the description string OK passes to CAD.InsertMR, so with mTT off
        ' that text is whatever the designer left.
        If CType(Reg.Lesen("Einstellungen", "mTT"), Boolean) Then
            Me.ControlBox = True
            TT.Active = True
            Wahl1.ToolTipText = Sp.Bo(1) & Sp.Alle(53) & Sp.Alle(51)
            Wahl2.ToolTipText = Sp.Bo(1) & Sp.Alle(54) & Sp.Alle(51)
            Wahl4.ToolTipText = Sp.Bo(1) & Sp.Alle(53) & Sp.Alle(52)
            Wahl5.ToolTipText = Sp.Bo(2) & Sp.Alle(53) & Sp.Alle(51)
            Wahl6.ToolTipText = Sp.Bo(2) & Sp.Alle(54) & Sp.Alle(51)

            Wahl3.ToolTipText = Sp.Bo(1) & Sp.Alle(53) & Sp.Alle(50) & Sp.Alle(40)
            Wahl9.ToolTipText = Sp.Bo(1) & Sp.Alle(54) & Sp.Alle(50) & Sp.Alle(40)

            Wahl8.ToolTipText = Sp.Bo(2) & Sp.Alle(53) & Sp.Alle(52)
            Wahl7.ToolTipText = Sp.Bo(2) & Sp.Alle(53) & Sp.Alle(50) & Sp.Alle(40)
            Wahl10.ToolTipText = Sp.Bo(2) & Sp.Alle(54) & Sp.Alle(50) & Sp.Alle(40)

            TT.SetToolTip(Sw1, Sp.Sw(0))
            TT.SetToolTip(Lg1T, Sp.Alle(10))
            TT.SetToolTip(Ls1T, Sp.Alle(11))
            TT.SetToolTip(D1M, Sp.Alle(8))
            TT.SetToolTip(Lg1M, Sp.Alle(8))
            TT.SetToolTip(Ls1M, Sp.Alle(8))

            TT.SetToolTip(Sw2, Sp.Sw(0))
            TT.SetToolTip(D2M, Sp.Alle(8))
            TT.SetToolTip(Lg2M, Sp.Alle(8))
            TT.SetToolTip(Ls2M, Sp.Alle(8))

            TT.SetToolTip(InfoBild, Sp.Alle(67))

            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))

            TT.SetToolTip(DatenKopieren, Sp.Bo(3))

            TT.SetToolTip(REIHE_0, Sp.Alle(55))
            TT.SetToolTip(REIHE_1, Sp.Alle(56))
            TT.SetToolTip(REIHE_2, Sp.Alle(57))

            mnuTsOK.ToolTipText = Sp.Bo(5)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ' With mTT off the tooltip component is deactivated, so the SetToolTip texts above are
            ' never assigned.
            Me.ControlBox = False
            TT.Active = False
        End If

        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mB.Text = Sp.Alle(2)
        mH.Text = Sp.Alle(4)

        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)

        ' These three labels match the column names f, m and g that DatenInEingabe looks up in the
        ' list grid.
        REIHE_0.Text = "f"
        REIHE_1.Text = "m"
        REIHE_2.Text = "g"

        ' WahlAktive runs before the numeric fields are filled. It also writes AnsichtsWahl back
        ' and reads LgW1/LgW2 to decide which length field is editable.
        WahlAktive(CType(Reg.Lesen(Key, "AnsichtsWahl"), Short))
        Wahl.Cursor = Cursors.Hand

        ' Text is set from stored objects, not Value. The numeric controls parse it, and aktuall
        ' is still False, so EingabePrüfen does not run yet.
        D1.Text = Reg.Lesen(Key, "D1")
        T1T.Text = Sp.Bo(4)
        Lg1.Text = Reg.Lesen(Key, "Lg1")
        Ls1.Text = Reg.Lesen(Key, "Ls1")
        D2.Text = Reg.Lesen(Key, "D2")
        T2T.Text = Sp.Bo(4)
        Lg2.Text = Reg.Lesen(Key, "Lg2")
        Ls2.Text = Reg.Lesen(Key, "Ls2")

        Dim i As Short
        ' The leading separator makes Split return an empty first item, so both tolerance lists
        ' begin with a blank choice. TolText turns a blank into no tolerance text.
        Dim ToleranzWerte As String = "|H6|H7|H8|H9|H10|H11|H12|H13|H14|F6|F7|F8|F9|F10|±0,01|±0,05|±0,1|±0,2|±0,5|+0,01|+0,05|+0,1|+0,2|+0,5|-0,01|-0,05|-0,1|-0,2|-0,5"
        Dim TW As Array = ToleranzWerte.Split(CType("|", Char))
        For i = 0 To CType(TW.Length - 1, Short)
            T1.Items.Add(TW(i).ToString)
            T2.Items.Add(TW(i).ToString)
        Next i
        ' Restores the stored tolerance text directly, so a stored value that is not in the list
        ' still shows.
        T1.Text = Reg.Lesen(Key, "T1")
        T2.Text = Reg.Lesen(Key, "T2")

        ' LagerwerteBohrung
        Select Case Reg.Lesen(Key, "LgW1")
            ' 0 checks the Lg radio and 1 the Ls radio. Setting Checked does not raise the Click
            ' handlers, so nothing is written back. Any other stored value leaves both radios
            ' unchecked.
            Case 0
                Lg1T.Checked = True
            Case 1
                Ls1T.Checked = True
        End Select
        Select Case Reg.Lesen(Key, "LgW2")
            Case 0
                Lg2T.Checked = True
            Case 1
                Ls2T.Checked = True
        End Select
        ' Einstellungen einlesen
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mB.CheckState = Reg.Lesen("Einstellungen", "mB")
        mH.CheckState = Reg.Lesen("Einstellungen", "mH")
        ' The stored mode 0, 1 or 2 checks the matching radio. Its CheckedChanged handlers are
        ' inert here because aktuall is still False.
        Select Case CType(Reg.Lesen("Einstellungen", "aB"), Integer)
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select

        Select Case Reg.Lesen(Key, "REIHE")
            Case 0
                REIHE_0.Checked = True
            Case 1
                REIHE_1.Checked = True
            Case 2
                REIHE_2.Checked = True
        End Select


        ' The grid is filled before the tip-angle lists, and TabKopf inside it saves and restores
        ' aktuall, which is still False at this point.
        ListeEinlesenUndAnzeigen()
        ' SwP1 and SwP2 are list indexes written by the SelectedIndexChanged handlers. They must
        ' stay within the list Listen.SpitzenwinkleListe fills, or the Items lookup throws.
        Listen.SpitzenwinkleListe(Sw1)
        Sw1.Text = CType(Sw1.Items(Reg.Lesen(Key, "SwP1")), String)
        Listen.SpitzenwinkleListe(Sw2)
        Sw2.Text = CType(Sw2.Items(Reg.Lesen(Key, "SwP2")), String)

        mnuTS.Cursor = Cursors.Hand
        ' Restores the checked state of the two toolstrip toggles before FensterAnpassen runs with
        ' the same Key.
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)

        ' Set last, so only user actions after this point trigger writes and recalculation.
        aktuall = True
    End Sub
    ''' <summary>
    ''' Opens the same help page as mnuTsHilf.
    ''' </summary>
    Private Sub Bohrungen_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Fu.HilfeDateiStart("bohrungen.htm")
    End Sub
    ''' <summary>
    ''' Runs on every close, including the one started by mnuTsAus.
    ''' </summary>
    Private Sub Bohrungen_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub

    ''' <summary>
    ''' Passes the picture's Tag and background colour to Fu.ZoomBildAnzeigen.
    ''' </summary>
    Private Sub InfoBild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(CType(InfoBild.Tag, String), InfoBild.BackColor)
    End Sub

    ''' <summary>
    ''' Skipped while aktuall is False, during load and while mnuTsMin minimises the form.
    ''' </summary>
    Private Sub Form_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
        If aktuall Then Fu.FormMove(Me)
    End Sub

    ''' <summary>
    ''' Double-clicking the view strip draws the currently selected view at once.
    ''' </summary>
    Private Sub Wahl_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        OK()
    End Sub
    ''' <summary>
    ''' Each strip item's Tag must convert to a view number from 1 to 10.
    ''' </summary>
    Private Sub Wahl_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        WahlAktive(CType(e.ClickedItem.Tag, Short))
    End Sub
    ''' <summary>
    ''' Checks exactly one Wahl item, stores the view number and enables the inputs that view uses.
    ''' Nr is expected to be 1 to 10; for other values Freigabe stays empty and the flag lookups
    ''' below fail.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Short)
        Dim Freigabe As String = ""
        If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
        If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
        If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
        If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
        If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
        If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
        If Nr = 7 Then Wahl7.Checked = True Else Wahl7.Checked = False
        If Nr = 8 Then Wahl8.Checked = True Else Wahl8.Checked = False
        If Nr = 9 Then Wahl9.Checked = True Else Wahl9.Checked = False
        If Nr = 10 Then Wahl10.Checked = True Else Wahl10.Checked = False
        ' Written before the flags are applied, so OK and DatenInEingabe always read the view that
        ' is shown.
        Reg.Schreiben(Key, "AnsichtsWahl", Nr)
        ' Six flags in this order: D2 group, first length group, second length group, Sw1, Sw2 and
        ' mH. For example, view 2 gives 0|1|0|0|0|1: D2 off, first lengths on, second lengths off,
        ' both tip angles off and mH on.
        Select Case Nr
            Case 1
                Freigabe = " 0|  1|  0|  1|  0| 1"
            Case 2
                Freigabe = " 0|  1|  0|  0|  0| 1"
            Case 3
                Freigabe = " 0|  1|  0|  1|  0| 0"
            Case 4
                Freigabe = " 0|  1|  0|  1|  0| 0"
            Case 5
                Freigabe = " 1|  1|  1|  1|  1| 1"
            Case 6
                Freigabe = " 1|  1|  1|  1|  0| 1"
            Case 7
                Freigabe = " 1|  1|  1|  1|  1| 0"
            Case 8
                Freigabe = " 1|  1|  1|  1|  1| 0"
            Case 9
                Freigabe = " 0|  1|  0|  0|  0| 0"
            Case 10
                Freigabe = " 1|  1|  1|  1|  0| 0"
        End Select
        ' Removing the padding spaces leaves the strings "0" and "1", which the Boolean
        ' conversions below accept.
        Dim FreiGab As Array = Freigabe.Replace(" ", "").Split(CType("|", Char))

        ' Flag 1 controls the Lg1/Ls1 pair.
        If FreiGab(1).ToString = "1" Then
            Select Case Nr
                ' Views 2 and 9 force length entry through Lg1 and lock out Ls1. This only checks
                ' the radio on screen and does not change the stored LgW1.
                Case 2, 9
                    Lg1T.Enabled = True
                    Lg1.Enabled = True
                    Lg1M.Enabled = True
                    Lg1T.Checked = True
                    Ls1T.Enabled = False
                    Ls1.Enabled = False
                    Ls1M.Enabled = False
                ' For the other views the stored mode decides: 0 edits Lg1, 1 edits Ls1. Both
                ' radios stay enabled so the user can switch.
                Case Else
                    Select Case Reg.Lesen(Key, "LgW1")
                        Case 0
                            Lg1T.Enabled = True
                            Lg1.Enabled = True
                            Lg1M.Enabled = True
                            Ls1T.Enabled = True
                            Ls1.Enabled = False
                            Ls1M.Enabled = False
                        Case 1
                            Lg1T.Enabled = True
                            Lg1.Enabled = False
                            Lg1M.Enabled = False
                            Ls1T.Enabled = True
                            Ls1.Enabled = True
                            Ls1M.Enabled = True
                    End Select
            End Select
        Else
            ' With the flag off, every control of the pair is disabled whatever mode is stored.
            Lg1T.Enabled = False
            Lg1.Enabled = False
            Lg1M.Enabled = False
            Ls1T.Enabled = False
            Ls1.Enabled = False
            Ls1M.Enabled = False
        End If

        ' Same scheme for the second step, with views 6 and 10 forcing Lg2.
        If FreiGab(2).ToString = "1" Then
            Select Case Nr
                Case 6, 10
                    Lg2T.Enabled = True
                    Lg2.Enabled = True
                    Lg2M.Enabled = True
                    Lg2T.Checked = True
                    Ls2T.Enabled = False
                    Ls2.Enabled = False
                    Ls2M.Enabled = False
                Case Else
                    Select Case Reg.Lesen(Key, "LgW2")
                        Case 0
                            Lg2T.Enabled = True
                            Lg2.Enabled = True
                            Lg2M.Enabled = True
                            Ls2T.Enabled = True
                            Ls2.Enabled = False
                            Ls2M.Enabled = False
                        Case 1
                            Lg2T.Enabled = True
                            Lg2.Enabled = False
                            Lg2M.Enabled = False
                            Ls2T.Enabled = True
                            Ls2.Enabled = True
                            Ls2M.Enabled = True
                    End Select
            End Select
        Else
            Lg2T.Enabled = False
            Lg2.Enabled = False
            Lg2M.Enabled = False
            Ls2T.Enabled = False
            Ls2.Enabled = False
            Ls2M.Enabled = False
        End If

        ' CType turns "1" into True and "0" into False, so each flag directly sets Enabled.
        D2T.Enabled = CType(FreiGab(0).ToString, Boolean)
        D2.Enabled = CType(FreiGab(0).ToString, Boolean)
        D2M.Enabled = CType(FreiGab(0).ToString, Boolean)
        Sw1T.Enabled = CType(FreiGab(3).ToString, Boolean)
        Sw1.Enabled = CType(FreiGab(3).ToString, Boolean)
        Sw2T.Enabled = CType(FreiGab(4).ToString, Boolean)
        Sw2.Enabled = CType(FreiGab(4).ToString, Boolean)
        mH.Enabled = CType(FreiGab(5).ToString, Boolean)

        ' Views 1–4 and 9 show the single-diameter picture; views 5–8 and 10 show the stepped one.
        Select Case Nr
            Case 1, 2, 3, 4, 9
                Fu.BildAnzeigen("Bohrung.wmf", InfoBild)
            Case 5, 6, 7, 8, 10
                Fu.BildAnzeigen("StufenBohrung.wmf", InfoBild)
        End Select
    End Sub

    'D1
    Private Sub D1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles D1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "D1", D1.Value)
            EingabePrüfen()
        End If
    End Sub
    ''' <summary>
    ''' Stores the chosen tolerance text. OK reads it back for the dimension text and the data
    ''' record.
    ''' </summary>
    Private Sub T1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "T1", T1.SelectedItem.ToString)
        End If
    End Sub
    ''' <summary>
    ''' Hands D1 to CAD.Eingabe_Messen together with this form.
    ''' </summary>
    Private Sub D1M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D1M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, D1)
    End Sub
    'D2
    Private Sub D2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles D2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "D2", D2.Value)
            EingabePrüfen()
        End If
    End Sub
    Private Sub T2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "T2", T2.SelectedItem.ToString)
        End If
    End Sub
    Private Sub D2M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D2M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, D2)
    End Sub
    'Lg1
    Private Sub Lg1T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lg1T.Click
        If aktuall Then
            Reg.Schreiben(Key, "LgW1", 0)
            Lg1.Enabled = True
            Lg1M.Enabled = True
            Ls1.Enabled = False
            Ls1M.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Any change to a length goes through EingabePrüfen, which can overwrite the other length of
    ''' the same pair.
    ''' </summary>
    Private Sub Lg1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lg1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "Lg1", Lg1.Value)
            EingabePrüfen()
        End If
    End Sub
    Private Sub Lg1M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lg1M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Lg1)
    End Sub
    'Ls1
    Private Sub Ls1T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ls1T.Click
        If aktuall Then
            Reg.Schreiben(Key, "LgW1", 1)
            Lg1.Enabled = False
            Lg1M.Enabled = False
            Ls1.Enabled = True
            Ls1M.Enabled = True
        End If
    End Sub
    Private Sub Ls1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ls1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "Ls1", Ls1.Value)
            EingabePrüfen()
        End If
    End Sub
    Private Sub Ls1M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ls1M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Ls1)
    End Sub
    'Lg2
    Private Sub Lg2T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lg2T.Click
        If aktuall Then
            Reg.Schreiben(Key, "LgW2", 0)
            Lg2.Enabled = True
            Lg2M.Enabled = True
            Ls2.Enabled = False
            Ls2M.Enabled = False
        End If
    End Sub
    Private Sub Lg2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lg2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "Lg2", Lg2.Value)
            EingabePrüfen()
        End If
    End Sub
    Private Sub Lg2M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lg2M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Lg2)
    End Sub
    'Ls2
    Private Sub Ls2T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ls2T.Click
        If aktuall Then
            Reg.Schreiben(Key, "LgW2", 1)
            Lg2.Enabled = False
            Lg2M.Enabled = False
            Ls2.Enabled = True
            Ls2M.Enabled = True
        End If
    End Sub
    Private Sub Ls2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ls2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "Ls2", Ls2.Value)
            EingabePrüfen()
        End If
    End Sub
    Private Sub Ls2M_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ls2M.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Ls2)
    End Sub
    ''' <summary>
    ''' Stores the list index for Load and recomputes, because the tip angle changes the cone
    ''' heights h1 and h2.
    ''' </summary>
    Private Sub Sw1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sw1.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "SwP1", Sw1.SelectedIndex)
            EingabePrüfen()
        End If
    End Sub
    Private Sub Sw2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sw2.SelectedIndexChanged
        If aktuall Then
            Reg.Schreiben(Key, "SwP2", Sw2.SelectedIndex)
            EingabePrüfen()
        End If
    End Sub
    ''' <summary>
    ''' Stores the integer value of the CheckState in the shared settings, which OK checks to decide
    ''' which extras to draw.
    ''' </summary>
    Private Sub mM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
    End Sub
    Private Sub vZ_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vZ.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
    End Sub
    Private Sub mB_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mB.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mB", CInt(mB.CheckState))
    End Sub
    Private Sub mH_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mH.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mH", CInt(mH.CheckState))
    End Sub
    ''' <summary>
    ''' Unlike the REIHE handlers these do not test Checked, so each change, checking or unchecking,
    ''' writes that button's own number.
    ''' </summary>
    Private Sub aB0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aB0.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 0)
    End Sub
    Private Sub aB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aB1.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 1)
    End Sub
    Private Sub aB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aB2.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 2)
    End Sub

    ''' <summary>
    ''' Makes all six dimensions consistent. It clamps the diameters and lengths, derives the length
    ''' of each step from the other with the cone height of its tip angle, and keeps the second step
    ''' below the first. It then writes the results to the controls and to Reg.
    ''' </summary>
    Private Sub EingabePrüfen()
        ' Cleared so that the Value assignments at the end do not re-enter this method through the
        ' ValueChanged handlers.
        aktuall = False
        Dim R, a, h1, h2, Tiefe1 As Double
        ' Fixed bounds for the first step. MinLg2 and MinLs2 are replaced further down by limits
        ' that depend on the first step.
        Dim MinLg1 As Double = 0.1
        Dim MaxLg1 As Double = 9999
        Dim MinLs1 As Double = 0.2
        Dim MaxLs1 As Double = 9999
        Dim MinLg2 As Double = 0.3
        Dim MaxLg2 As Double = 19999
        Dim MinLs2 As Double = 0.4
        Dim MaxLs2 As Double = 19999
        ' Reads the current control values rather than the stored ones, because the calling
        ' handler has only just written its own value.
        Dim d1w As Double = Convert.ToDouble(D1.Value)
        Dim lg1w As Double = Convert.ToDouble(Lg1.Value)
        Dim ls1w As Double = Convert.ToDouble(Ls1.Value)
        ' The first three characters of the list text, trimmed, must parse as the tip angle in
        ' degrees. For example, an item beginning " 90" gives 90.
        Dim sw1w As Double = CType(Sw1.Text.Substring(0, 3).Trim(" "c), Double)
        ' Length mode of each step: 0 means Lg is entered and Ls derived, 1 the reverse.
        Dim LgW1 As Short = CType(Reg.Lesen(Key, "LgW1"), Short)
        Dim d2w As Double = Convert.ToDouble(D2.Value)
        Dim lg2w As Double = Convert.ToDouble(Lg2.Value)
        Dim ls2w As Double = Convert.ToDouble(Ls2.Value)
        Dim sw2w As Double = CType(Sw2.Text.Substring(0, 3).Trim(" "c), Double)
        Dim LgW2 As Short = CType(Reg.Lesen(Key, "LgW2"), Short)
        ' Diameters are clamped to the controls' own Minimum and Maximum.
        If d1w > CType(D1.Maximum, Double) Then d1w = CType(D1.Maximum, Double) Else If d1w < CType(D1.Minimum, Double) Then d1w = CType(D1.Minimum, Double)
        If d2w > CType(D2.Maximum, Double) Then d2w = CType(D2.Maximum, Double) Else If d2w < CType(D2.Minimum, Double) Then d2w = CType(D2.Minimum, Double)
        ' The second diameter must stay below the first. For example, d1 = 5 and d2 = 5 gives d2 =
        ' 4.99.
        If d1w <= d2w Then d2w = d1w - 0.01
        ' Lengths are clamped to the local bounds, not the controls' ranges.
        If lg1w > MaxLg1 Then lg1w = MaxLg1 Else If lg1w < MinLg1 Then lg1w = MinLg1
        If ls1w > MaxLs1 Then ls1w = MaxLs1 Else If ls1w < MinLs1 Then ls1w = MinLs1
        ' Berechnungen Strich 1
        R = d1w / 2 / Math.Sin(sw1w / 2 * (Math.PI / 180))
        a = d1w / 2
        h1 = Math.Sqrt(R * R - a * a)
        ' Mode 0 with Lg1 = 10 and h1 = 5 gives Ls1 = 15. Mode 1 with Ls1 = 15 gives Lg1 = 10.
        Select Case LgW1
            Case 0
                ls1w = lg1w + h1
            Case 1
                lg1w = ls1w - h1
                ' When Ls1 is shorter than the tip allows, Lg1 is lifted to its minimum and Ls1 is
                ' rebuilt from it, so Ls1 − Lg1 always equals h1.
                If lg1w < MinLg1 Then
                    lg1w = MinLg1
                    ls1w = lg1w + h1
                End If
        End Select
        ' b1 is the radial step between the diameters, and Tiefe1 is the axial depth of the
        ' shoulder cone cut by the first tip angle. Example: d1 = 10, d2 = 5 and 90° give b1 = 2.5
        ' and Tiefe1 = 2.5.
        Dim b1 As Double = (d1w - d2w) / 2
        Tiefe1 = b1 / Math.Tan(Fu.GradInBogenmass(sw1w / 2))

        ' Berechnungen Strich 2
        R = d2w / 2 / Math.Sin(sw2w / 2 * (Math.PI / 180))
        a = d2w / 2
        h2 = Math.Sqrt(R * R - a * a)

        ' The second step must begin at least 0.1 below the shoulder. Continuing the example, Lg1
        ' = 10 and Tiefe1 = 2.5 give MinLg2 = 12.6, and with h2 = 2.5 MinLs2 = 15.1.
        MinLg2 = lg1w + Tiefe1 + 0.1
        MinLs2 = MinLg2 + h2

        ' Upper bounds are fixed, lower bounds come from the first step.
        If lg2w > MaxLg2 Then lg2w = MaxLg2 Else If lg2w < MinLg2 Then lg2w = MinLg2
        If ls2w > MaxLs2 Then ls2w = MaxLs2 Else If ls2w < MinLs2 Then ls2w = MinLs2

        ' In both modes the result satisfies Ls2 = Lg2 + h2. Mode 1 takes Lg2 from Ls2 and then
        ' rebuilds Ls2 from it.
        Select Case LgW2
            Case 0
                ls2w = lg2w + h2
            Case 1
                lg2w = ls2w - h2
                ls2w = lg2w + h2
        End Select

        ' Each value goes to its control and is stored at once. OK reads the stored values, not
        ' the controls.
        D1.Value = CType(d1w, Decimal) : Reg.Schreiben(Key, "D1", D1.Value)
        Lg1.Value = CType(lg1w, Decimal) : Reg.Schreiben(Key, "Lg1", Lg1.Value)
        Ls1.Value = CType(ls1w, Decimal) : Reg.Schreiben(Key, "Ls1", Ls1.Value)

        D2.Value = CType(d2w, Decimal) : Reg.Schreiben(Key, "D2", D2.Value)
        Lg2.Value = CType(lg2w, Decimal) : Reg.Schreiben(Key, "Lg2", Lg2.Value)
        Ls2.Value = CType(ls2w, Decimal) : Reg.Schreiben(Key, "Ls2", Ls2.Value)
        ' Handlers are active again only after every control holds its corrected value.
        aktuall = True
    End Sub

    ''' <summary>
    ''' Stores the new check state and reapplies the window layout. This runs only after Load has
    ''' finished.
    ''' </summary>
    Private Sub mnuTsErw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Unlike mnuTsErw this has no aktuall test, so it stores and reapplies the layout at any time.
    ''' </summary>
    Private Sub mnuTsFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub
    ''' <summary>
    ''' aktuall is off while minimising, so the Move raised by the state change skips Fu.FormMove.
    ''' </summary>
    Private Sub mnuTsMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("bohrungen.htm")
    End Sub
    ''' <summary>
    ''' Closing raises FormClosing, which runs the closing command.
    ''' </summary>
    Private Sub mnuTsAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub
    ''' <summary>
    ''' Draws the selected view at the origin from the stored values, then inserts the created
    ''' elements with the chosen insertion mode. It does nothing unless CAD.Start succeeds.
    ''' </summary>
    Private Sub OK()
        Dim SkWi As Double
        ' Nothing after this runs when CAD.Start returns False, so the form stays as it is.
        If CAD.Start(True, True) Then
            ' FensterEinAus(Me, False) is paired with FensterEinAus(Me, True) on every exit. This
            ' includes the two early paper-space exits, which repeat the whole closing sequence.
            Fu.FensterEinAus(Me, False)
            Dim Wert As String
            Dim PL As String = ""
            CAD.ZurückAnfang()
            CAD.StatusAnzeige(Sp.Bo(0), False)
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()
            ' The three spacing settings are multiplied by the same factor, so centre-line
            ' overhang and dimension offsets follow the scale.
            Dim fakt As Double = Fu.MassstabSkalierungAsDouble(0)
            ' bE marks the last element before drawing. bE and lE bound the new elements for
            ' Rotate and InsertMR.
            Dim bE As Integer = CAD.LetztesElement()
            Dim lE As Integer
            Dim MlÜs As Double = CType(Reg.Lesen("Einstellungen", "MlÜs"), Double) * fakt
            Dim AbVollBem As Double = CType(Reg.Lesen("Einstellungen", "AbVollBem"), Double) * fakt
            Dim AbBemBem As Double = CType(Reg.Lesen("Einstellungen", "AbBemBem"), Double) * fakt

            ' Dimensions come from the stored values written by EingabePrüfen. The tip angles are
            ' parsed again from the list text.
            Dim d1w As Double = CType(Reg.Lesen(Key, "D1"), Double)
            Dim toleranz1 As String = CType(Reg.Lesen(Key, "T1"), String)
            Dim lg1w As Double = CType(Reg.Lesen(Key, "Lg1"), Double)
            Dim ls1w As Double = CType(Reg.Lesen(Key, "Ls1"), Double)
            Dim sw1w As Double = CType(Sw1.Text.Substring(0, 3).Trim(" "c), Double)

            Dim d2w As Double = CType(Reg.Lesen(Key, "D2"), Double)
            Dim toleranz2 As String = CType(Reg.Lesen(Key, "T2"), String)
            Dim lg2w As Double = CType(Reg.Lesen(Key, "Lg2"), Double)
            Dim ls2w As Double = CType(Reg.Lesen(Key, "Ls2"), Double)
            Dim sw2w As Double = CType(Sw2.Text.Substring(0, 3).Trim(" "c), Double)

            ' t is the shoulder depth, as Tiefe1 in EingabePrüfen. Views 5, 6 and 8 place the
            ' second diameter's start at lg1 + t.
            Dim B As Double = (d1w - d2w) / 2
            Dim t As Double
            Dim Nr As Short
            Dim bsp(,), oPt(,) As Double
            Dim Ra1, Ra2, pd As Double
            t = B / Math.Tan(Fu.GradInBogenmass(sw1w / 2))
            ' The stored view number chooses the drawing branch and later the description and data
            ' record.
            Nr = CType(Reg.Lesen(Key, "AnsichtsWahl"), Short)
            ' bsp is the insertion base point at (0, 0, 0). Every point below is offset from it.
            ReDim bsp(0, 2)
            bsp(0, 0) = 0.0# : bsp(0, 1) = 0.0# : bsp(0, 2) = 0.0#
            ' Room for up to 14 points with x, y, z and a fourth column that holds the radius for
            ' AddCircle.
            ReDim oPt(13, 3)
            Ra1 = d1w / 2
            Ra2 = d2w / 2

            Select Case Nr
                Case 1
                    ' SkWi goes to InsertMR as an angle. Side views use 270, top views and solids
                    ' use 0.
                    SkWi = 270
                    ' Side section of a hole with a tip, axis along y and downwards negative.
                    ' Example: d1 = 10, lg1 = 10, ls1 = 15 and MlÜs = 2 give (−5, 0), (−5, −10),
                    ' (0, −15), (5, −10) and (5, 0), with the centre line from (0, 2) to (0, −17).
                    oPt(0, 0) = bsp(0, 0) - Ra1 : oPt(0, 1) = bsp(0, 1) : oPt(0, 2) = 0.0#
                    oPt(1, 0) = oPt(0, 0) : oPt(1, 1) = oPt(0, 1) - lg1w : oPt(1, 2) = 0.0#
                    oPt(2, 0) = bsp(0, 0) : oPt(2, 1) = bsp(0, 1) - ls1w : oPt(2, 2) = 0.0#
                    oPt(3, 0) = oPt(1, 0) + d1w : oPt(3, 1) = oPt(1, 1) : oPt(3, 2) = 0.0#
                    oPt(4, 0) = oPt(3, 0) : oPt(4, 1) = oPt(0, 1) : oPt(4, 2) = 0.0#
                    oPt(5, 0) = bsp(0, 0) : oPt(5, 1) = bsp(0, 1) + MlÜs : oPt(5, 2) = 0.0#
                    oPt(6, 0) = bsp(0, 0) : oPt(6, 1) = bsp(0, 1) - ls1w - MlÜs : oPt(6, 2) = 0.0#
                    ' Outline layer number 1 by default, 3 when vZ is checked. Every branch uses
                    ' the same choice.
                    If vZ.CheckState = CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    ' Points 0 through 4 form the wall-and-tip outline.
                    CAD.AddLwPolyline(oPt, 0, 4, False)
                    If sw1w <> 180.0 Then CAD.AddLine(oPt, 1, 3, 0.0, 0.0)
                    ' Layer 5 centre line, extended by MlÜs beyond both ends.
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(oPt, 5, 6, 0.0, 0.0)
                    End If
                    ' Layer 9 dimensions: depth 0–1, the diameter with tolerance text, and then
                    ' either tip angle plus total depth or, for a flat tip, depth to point 3.
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(oPt, 0, 1, CType(-AbVollBem, Single), "V", "")
                        CAD.AddDimLinear(oPt, 0, 4, CType(AbVollBem, Single), "H", "%%c<>" & TolText(toleranz1))
                        If sw1w <> 180.0 Then
                            CAD.AddDimAngular(oPt, 1, 2, 3, CType(-AbVollBem, Single), "")
                            CAD.AddDimLinear(oPt, 4, 2, CType(AbVollBem, Single), "V", "")
                        Else
                            CAD.AddDimLinear(oPt, 4, 3, CType(AbVollBem, Single), "V", "")
                        End If
                    End If
                    ' Layer 7 line closing the top of the hole.
                    If mH.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(7, "ZE", False)
                        CAD.AddLine(oPt, 0, 4, 0.0, 0.0)
                    End If
                ' Side view with two parallel walls and no tip, so point 2 is never set.
                Case 2
                    SkWi = 270
                    oPt(0, 0) = bsp(0, 0) - Ra1 : oPt(0, 1) = bsp(0, 1) : oPt(0, 2) = 0.0#
                    oPt(1, 0) = oPt(0, 0) : oPt(1, 1) = oPt(0, 1) - lg1w : oPt(1, 2) = 0.0#
                    oPt(3, 0) = oPt(1, 0) + d1w : oPt(3, 1) = oPt(1, 1) : oPt(3, 2) = 0.0#
                    oPt(4, 0) = oPt(3, 0) : oPt(4, 1) = oPt(0, 1) : oPt(4, 2) = 0.0#
                    oPt(5, 0) = bsp(0, 0) : oPt(5, 1) = bsp(0, 1) + MlÜs : oPt(5, 2) = 0.0#
                    oPt(6, 0) = bsp(0, 0) : oPt(6, 1) = bsp(0, 1) - lg1w - MlÜs : oPt(6, 2) = 0.0#
                    If vZ.CheckState = CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    ' Only the two walls are drawn. With mH both the top and the bottom are
                    ' closed.
                    CAD.AddLine(oPt, 0, 1, 0.0, 0.0)
                    CAD.AddLine(oPt, 3, 4, 0.0, 0.0)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(oPt, 5, 6, 0.0, 0.0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(oPt, 0, 1, CType(-AbVollBem, Single), "V", "")
                        CAD.AddDimLinear(oPt, 0, 4, CType(AbVollBem, Single), "H", "%%c<>" & TolText(toleranz1))
                    End If
                    If mH.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(7, "ZE", False)
                        CAD.AddLine(oPt, 0, 4, 0.0, 0.0)
                        CAD.AddLine(oPt, 1, 3, 0.0, 0.0)
                    End If
                ' Top view: one circle of radius Ra1, with two centre lines overhanging the circle
                ' by MlÜs.
                Case 3, 9
                    SkWi = 0
                    oPt(0, 0) = bsp(0, 0) - Ra1 - MlÜs : oPt(0, 1) = bsp(0, 1) : oPt(0, 2) = 0.0#
                    oPt(1, 0) = bsp(0, 0) + Ra1 + MlÜs : oPt(1, 1) = bsp(0, 1) : oPt(1, 2) = 0.0#
                    oPt(2, 0) = bsp(0, 0) : oPt(2, 1) = bsp(0, 1) + Ra1 + MlÜs : oPt(2, 2) = 0.0#
                    oPt(3, 0) = bsp(0, 0) : oPt(3, 1) = bsp(0, 1) - Ra1 - MlÜs : oPt(3, 2) = 0.0#
                    oPt(4, 0) = bsp(0, 0) - Ra1 : oPt(4, 1) = bsp(0, 1) : oPt(4, 2) = 0.0#
                    oPt(5, 0) = bsp(0, 0) + Ra1 : oPt(5, 1) = bsp(0, 1) : oPt(5, 2) = 0.0#
                    ' Column 3 of point 6 carries the radius that AddCircle reads.
                    oPt(6, 0) = bsp(0, 0) : oPt(6, 1) = bsp(0, 1) : oPt(6, 2) = 0.0# : oPt(6, 3) = Ra1
                    If vZ.CheckState = CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    CAD.AddCircle(oPt, 6)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(oPt, 0, 1, 0.0, 0.0)
                        CAD.AddLine(oPt, 2, 3, 0.0, 0.0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        ' The dimension points lie on the centre line, so Ra1 is added to place
                        ' the dimension line outside the circle. For example, Ra1 = 5 and
                        ' AbVollBem = 10 give 15.
                        CAD.AddDimLinear(oPt, 4, 5, CType(AbVollBem + Ra1, Single), "H", "%%c<>" & TolText(toleranz1))
                    End If
                ' Solid view built from a half profile that is revolved and then turned upright.
                Case 4
                    SkWi = 0
                    ' In paper space nothing is drawn. The same cleanup as at the end of OK runs
                    ' before leaving.
                    If CAD.ImPapierbereich() Then
                        CAD.StatusAnzeige("", False)
                        CAD.AltParameterSetzen()
                        CAD.BksSetzen()
                        CAD.ZurückEnde()
                        Fu.FensterEinAus(Me, True)
                        Exit Sub
                    End If
                    ' Punkte und Linien hinzufügen
                    oPt(0, 0) = bsp(0, 0) : oPt(0, 1) = bsp(0, 1) : oPt(0, 2) = 0.0#
                    ' Half profile on the +x side: axis point 0, radius 1, wall bottom 2, tip 3 on
                    ' the axis, back to 4 at point 0. Points 8 and 9 mirror the wall for the
                    ' dimensions only.
                    oPt(1, 0) = bsp(0, 0) + Ra1 : oPt(1, 1) = bsp(0, 1) : oPt(1, 2) = 0.0#
                    oPt(2, 0) = oPt(1, 0) : oPt(2, 1) = oPt(1, 1) - lg1w : oPt(2, 2) = 0.0#
                    oPt(3, 0) = bsp(0, 0) : oPt(3, 1) = bsp(0, 1) - ls1w : oPt(3, 2) = 0.0#
                    oPt(4, 0) = oPt(0, 0) : oPt(4, 1) = oPt(0, 1) : oPt(4, 2) = 0.0#
                    ' Point 5 is passed with point 0 to AddRevolvedSolid as the axis.
                    oPt(5, 0) = 0.0# : oPt(5, 1) = 1.0# : oPt(5, 2) = 0.0#
                    oPt(6, 0) = bsp(0, 0) : oPt(6, 1) = bsp(0, 1) + MlÜs : oPt(0, 2) = 0.0#
                    oPt(7, 0) = bsp(0, 0) : oPt(7, 1) = bsp(0, 1) - ls1w - MlÜs : oPt(7, 2) = 0.0#
                    oPt(8, 0) = bsp(0, 0) - Ra1 : oPt(8, 1) = bsp(0, 1) : oPt(8, 2) = 0.0#
                    oPt(9, 0) = oPt(8, 0) : oPt(9, 1) = oPt(8, 1) - lg1w : oPt(9, 2) = 0.0#
                    If vZ.CheckState = CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    '                Erstellung des Solids:
                    CAD.AddRevolvedSolid(CAD.AddRegion(oPt, 0, 4), oPt, 0, 5)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(oPt, 6, 7, 0.0, 0.0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(oPt, 1, 2, CType(AbVollBem, Single), "V", "")
                        CAD.AddDimLinear(oPt, 8, 1, CType(AbVollBem, Single), "H", "%%c<>" & TolText(toleranz1))
                        CAD.AddDimLinear(oPt, 8, 3, CType(-AbVollBem, Single), "V", "")
                        If sw1w <> 180.0 Then
                            CAD.AddDimAngular(oPt, 9, 3, 2, CType(-AbVollBem, Single), "")
                        End If
                    End If
                    ' Everything created since bE, solid and dimensions alike, is turned by π/2
                    ' about X around bsp.
                    lE = CAD.LetztesElement()
                    CAD.Rotate(bE, lE, bsp, "X"c, CType(Math.PI / 2, Single))
                ' Stepped section. The polyline 1→9 runs down the left wall, across the shoulder
                ' to the second diameter, down to the second tip (5) and back up the right side.
                Case 5
                    SkWi = 270
                    'Hinzufügen von Punkten und Linien
                    oPt(0, 0) = bsp(0, 0) : oPt(0, 1) = bsp(0, 1) : oPt(0, 2) = 0.0#
                    ' Point 3 sits at depth lg1 + t at radius Ra2, where the shoulder cone meets
                    ' the second bore.
                    oPt(1, 0) = oPt(0, 0) - Ra1 : oPt(1, 1) = oPt(0, 1) : oPt(1, 2) = 0.0#
                    oPt(2, 0) = oPt(1, 0) : oPt(2, 1) = oPt(0, 1) - lg1w : oPt(2, 2) = 0.0#
                    oPt(3, 0) = oPt(0, 0) - Ra2 : oPt(3, 1) = oPt(2, 1) - t : oPt(3, 2) = 0.0#
                    oPt(4, 0) = oPt(3, 0) : oPt(4, 1) = oPt(0, 1) - lg2w : oPt(4, 2) = 0.0#
                    oPt(5, 0) = oPt(0, 0) : oPt(5, 1) = oPt(0, 1) - ls2w : oPt(5, 2) = 0.0#
                    oPt(6, 0) = oPt(0, 0) + Ra2 : oPt(6, 1) = oPt(4, 1) : oPt(6, 2) = 0.0#
                    oPt(7, 0) = oPt(6, 0) : oPt(7, 1) = oPt(3, 1) : oPt(7, 2) = 0.0#
                    oPt(9, 0) = oPt(0, 0) + Ra1 : oPt(9, 1) = oPt(0, 1) : oPt(9, 2) = 0.0#
                    oPt(8, 0) = oPt(9, 0) : oPt(8, 1) = oPt(2, 1) : oPt(8, 2) = 0.0#
                    ' Point 10 is the apex the first tip cone would reach on the axis (depth ls1).
                    ' It is used only for the angle dimension and the mH lines.
                    oPt(10, 0) = oPt(0, 0) : oPt(10, 1) = oPt(0, 1) - ls1w : oPt(10, 2) = 0.0#

                    ' The centre line runs from MlÜs above the top to MlÜs below the second tip.
                    oPt(11, 0) = oPt(0, 0) : oPt(11, 1) = oPt(0, 1) + MlÜs : oPt(11, 2) = 0.0#
                    oPt(12, 0) = oPt(0, 0) : oPt(12, 1) = oPt(5, 1) - MlÜs : oPt(11, 2) = 0.0#
                    If vZ.CheckState = CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    ' The two cross lines mark where each cone begins. They are skipped for a 180°
                    ' angle, where they would lie on the outline.
                    CAD.AddLwPolyline(oPt, 1, 9, False)
                    If sw1w <> 180.0 Then CAD.AddLine(oPt, 2, 8, 0.0, 0.0)
                    CAD.AddLine(oPt, 3, 7, 0.0, 0.0)
                    If sw2w <> 180.0 Then CAD.AddLine(oPt, 4, 6, 0.0, 0.0)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(oPt, 11, 12, 0.0, 0.0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        ' pd stacks parallel dimensions. Each further one moves out by AbBemBem.
                        ' Example: AbVollBem = 10 and AbBemBem = 7 give offsets 10, 17, 24 and so
                        ' on.
                        pd = AbVollBem
                        'Durchmesser D2
                        CAD.AddDimLinear(oPt, 3, 7, CType(lg1w + t + pd, Single), "H", "%%c<>" & TolText(toleranz2))
                        'Durmesser D1
                        pd += AbBemBem
                        CAD.AddDimLinear(oPt, 1, 9, CType(pd, Single), "H", "%%c<>" & TolText(toleranz1))
                        'Winkel SW1
                        pd += AbBemBem
                        ' The shoulder angle is measured between the walls through apex 10, set
                        ' below the step by ls1w plus the stacked offset.
                        If sw1w <> 180.0 Then CAD.AddDimAngular(oPt, 2, 10, 8, CType(ls1w + pd, Single), "")
                        'Längen von Lg_
                        pd = AbVollBem
                        ' The vertical chain restarts at AbVollBem and measures from point 9 down
                        ' to each level in turn.
                        CAD.AddDimLinear(oPt, 9, 8, CType(pd, Single), "V", "")
                        If sw1w <> 180.0 Then
                            pd += AbBemBem
                            CAD.AddDimLinear(oPt, 9, 7, CType(pd, Single), "V", "")
                        End If
                        pd += AbBemBem
                        CAD.AddDimLinear(oPt, 9, 6, CType(pd, Single), "V", "")
                        ' The apex depth is dimensioned only with mH on, because only then are the
                        ' lines to point 10 drawn.
                        If sw1w <> 180.0 Then
                            If mH.CheckState = CheckState.Checked Then
                                pd += AbBemBem
                                CAD.AddDimLinear(oPt, 9, 10, CType(pd, Single), "V", "")
                            End If
                        End If
                        If sw1w <> 180.0 Then
                            pd += AbBemBem
                            CAD.AddDimLinear(oPt, 9, 5, CType(pd, Single), "V", "")
                        End If
                        ' The second tip angle is placed on the opposite side, at −AbVollBem.
                        If sw2w <> 180.0 Then
                            CAD.AddDimAngular(oPt, 4, 5, 6, CType(-AbVollBem, Single), "")
                        End If
                    End If
                    ' Layer 7 closes the top and, for a pointed first tip, draws the first cone to
                    ' its apex.
                    If mH.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(7, "ZE", False)
                        CAD.AddLine(oPt, 1, 9, 0.0, 0.0)
                        If sw1w <> 180.0 Then
                            CAD.AddLine(oPt, 3, 10, 0.0, 0.0)
                            CAD.AddLine(oPt, 10, 7, 0.0, 0.0)
                        End If
                    End If
                ' Stepped section whose second diameter ends without a tip. Point 5 is unused, and
                ' the two sides are separate polylines.
                Case 6
                    SkWi = 270
                    'Hinzufügen von Punkten und Linien
                    oPt(0, 0) = bsp(0, 0) : oPt(0, 1) = bsp(0, 1) : oPt(0, 2) = 0.0#
                    oPt(1, 0) = oPt(0, 0) - Ra1 : oPt(1, 1) = oPt(0, 1) : oPt(1, 2) = 0.0#
                    oPt(2, 0) = oPt(1, 0) : oPt(2, 1) = oPt(0, 1) - lg1w : oPt(2, 2) = 0.0#
                    oPt(3, 0) = oPt(0, 0) - Ra2 : oPt(3, 1) = oPt(2, 1) - t : oPt(3, 2) = 0.0#
                    oPt(4, 0) = oPt(3, 0) : oPt(4, 1) = oPt(0, 1) - lg2w : oPt(4, 2) = 0.0#
                    oPt(6, 0) = oPt(0, 0) + Ra2 : oPt(6, 1) = oPt(4, 1) : oPt(6, 2) = 0.0#
                    oPt(7, 0) = oPt(6, 0) : oPt(7, 1) = oPt(3, 1) : oPt(7, 2) = 0.0#
                    oPt(9, 0) = oPt(0, 0) + Ra1 : oPt(9, 1) = oPt(0, 1) : oPt(9, 2) = 0.0#
                    oPt(8, 0) = oPt(9, 0) : oPt(8, 1) = oPt(2, 1) : oPt(8, 2) = 0.0#
                    oPt(10, 0) = oPt(0, 0) : oPt(10, 1) = oPt(0, 1) - ls1w : oPt(10, 2) = 0.0#
                    oPt(11, 0) = oPt(0, 0) : oPt(11, 1) = oPt(0, 1) + MlÜs : oPt(11, 2) = 0.0#
                    oPt(12, 0) = oPt(0, 0) : oPt(12, 1) = oPt(4, 1) - MlÜs : oPt(11, 2) = 0.0#
                    If vZ.CheckState = CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    CAD.AddLwPolyline(oPt, 1, 4, False)
                    CAD.AddLwPolyline(oPt, 6, 9, False)
                    If sw1w <> 180.0 Then CAD.AddLine(oPt, 2, 8, 0.0, 0.0)
                    CAD.AddLine(oPt, 3, 7, 0.0, 0.0)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(oPt, 11, 12, 0.0, 0.0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        'Durchmesser D2
                        CAD.AddDimLinear(oPt, 3, 7, CType(lg1w + t + AbVollBem, Single), "H", "%%c<>" & TolText(toleranz2))
                        'Durmesser D1
                        CAD.AddDimLinear(oPt, 1, 9, CType(AbVollBem + AbBemBem, Single), "H", "%%c<>" & TolText(toleranz1))
                        'Längen von Lg_
                        pd = AbVollBem + AbBemBem
                        ' The vertical chain starts one step further out than in view 5, because
                        ' the D1 dimension already uses AbVollBem + AbBemBem.
                        CAD.AddDimLinear(oPt, 9, 8, CType(pd, Single), "V", "")
                        If sw1w <> 180.0 Then
                            pd += AbBemBem
                            CAD.AddDimLinear(oPt, 9, 7, CType(pd, Single), "V", "")
                            If mH.CheckState = CheckState.Checked Then
                                pd += AbBemBem
                                CAD.AddDimLinear(oPt, 9, 10, CType(pd, Single), "V", "")
                            End If
                        End If

                        pd += AbBemBem
                        CAD.AddDimLinear(oPt, 9, 6, CType(pd, Single), "V", "")
                        'Winkel SW1
                        If sw1w <> 180.0 Then CAD.AddDimAngular(oPt, 3, 10, 7, CType(AbVollBem + ls1w + AbBemBem + AbBemBem, Single), "")
                    End If
                    ' Layer 7 closes the top and bottom and draws the first cone to its apex for a
                    ' pointed tip.
                    If mH.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(7, "ZE", False)
                        CAD.AddLine(oPt, 1, 9, 0.0, 0.0)
                        CAD.AddLine(oPt, 4, 6, 0.0, 0.0)
                        If sw1w <> 180.0 Then
                            CAD.AddLine(oPt, 3, 10, 0.0, 0.0)
                            CAD.AddLine(oPt, 10, 7, 0.0, 0.0)
                        End If
                    End If
                ' Top view of the stepped hole: two concentric circles with shared centre lines.
                Case 7, 10
                    SkWi = 0
                    oPt(0, 0) = bsp(0, 0) - Ra1 - MlÜs : oPt(0, 1) = bsp(0, 1) : oPt(0, 2) = 0.0#
                    oPt(1, 0) = bsp(0, 0) + Ra1 + MlÜs : oPt(1, 1) = bsp(0, 1) : oPt(1, 2) = 0.0#
                    oPt(2, 0) = bsp(0, 0) : oPt(2, 1) = bsp(0, 1) + Ra1 + MlÜs : oPt(2, 2) = 0.0#
                    oPt(3, 0) = bsp(0, 0) : oPt(3, 1) = bsp(0, 1) - Ra1 - MlÜs : oPt(3, 2) = 0.0#

                    oPt(4, 0) = bsp(0, 0) - (d1w / 2) : oPt(4, 1) = bsp(0, 1) : oPt(4, 2) = 0.0#
                    oPt(5, 0) = bsp(0, 0) + (d1w / 2) : oPt(5, 1) = bsp(0, 1) : oPt(5, 2) = 0.0#
                    oPt(6, 0) = bsp(0, 0) : oPt(6, 1) = bsp(0, 1) : oPt(6, 2) = 0.0# : oPt(6, 3) = Ra1

                    oPt(7, 0) = bsp(0, 0) - Ra2 : oPt(7, 1) = bsp(0, 1) : oPt(7, 2) = 0.0#
                    oPt(8, 0) = bsp(0, 0) + Ra2 : oPt(8, 1) = bsp(0, 1) : oPt(8, 2) = 0.0#
                    oPt(9, 0) = bsp(0, 0) : oPt(9, 1) = bsp(0, 1) : oPt(9, 2) = 0.0# : oPt(9, 3) = Ra2
                    If vZ.CheckState = CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    CAD.AddCircle(oPt, 6)
                    CAD.AddCircle(oPt, 9)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(oPt, 0, 1, 0.0, 0.0)
                        CAD.AddLine(oPt, 2, 3, 0.0, 0.0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        ' The D1 dimension is placed one AbBemBem further out than the D2
                        ' dimension, so the two do not overlap.
                        CAD.AddDimLinear(oPt, 4, 5, CType(AbVollBem + AbBemBem + Ra1, Single), "H", "%%c<>" & TolText(toleranz1))
                        CAD.AddDimLinear(oPt, 7, 8, CType(AbVollBem + Ra1, Single), "H", "%%c<>" & TolText(toleranz2))
                    End If
                ' Revolved solid of the stepped hole, with the same paper-space exit and final
                ' rotation as view 4.
                Case 8
                    SkWi = 0
                    If CAD.ImPapierbereich() Then
                        CAD.StatusAnzeige("", False)
                        CAD.AltParameterSetzen()
                        CAD.BksSetzen()
                        CAD.ZurückEnde()
                        Fu.FensterEinAus(Me, True)
                        Exit Sub
                    End If
                    ' Punkte und Linien hinzufügen
                    oPt(0, 0) = bsp(0, 0) : oPt(0, 1) = bsp(0, 1) : oPt(0, 2) = 0.0#
                    ' Half profile: axis 0, radius 1, first wall 2, shoulder 3 at depth lg1 + t,
                    ' second wall 4, tip 5, and back to the axis at 6. Points 10–13 mirror the
                    ' profile for the dimensions only.
                    oPt(1, 0) = bsp(0, 0) + Ra1 : oPt(1, 1) = bsp(0, 1) : oPt(1, 2) = 0.0#
                    oPt(2, 0) = oPt(1, 0) : oPt(2, 1) = oPt(1, 1) - lg1w : oPt(2, 2) = 0.0#
                    oPt(3, 0) = bsp(0, 0) + Ra2 : oPt(3, 1) = bsp(0, 1) - lg1w - t : oPt(3, 2) = 0.0#
                    oPt(4, 0) = oPt(0, 0) + Ra2 : oPt(4, 1) = bsp(0, 1) - lg2w : oPt(4, 2) = 0.0#
                    oPt(5, 0) = oPt(0, 0) : oPt(5, 1) = oPt(0, 1) - ls2w : oPt(5, 2) = 0.0#
                    oPt(6, 0) = oPt(0, 0) : oPt(6, 1) = oPt(0, 1) : oPt(6, 2) = 0.0#
                    oPt(7, 0) = 0.0# : oPt(7, 1) = 1.0# : oPt(7, 2) = 0.0#
                    oPt(8, 0) = bsp(0, 0) : oPt(8, 1) = bsp(0, 1) + MlÜs : oPt(8, 2) = 0.0#
                    oPt(9, 0) = bsp(0, 0) : oPt(9, 1) = bsp(0, 1) - ls2w - MlÜs : oPt(9, 2) = 0.0#
                    oPt(10, 0) = bsp(0, 0) - Ra1 : oPt(10, 1) = bsp(0, 1) : oPt(10, 2) = 0.0#
                    oPt(11, 0) = bsp(0, 0) - Ra2 : oPt(11, 1) = oPt(3, 1) : oPt(11, 2) = 0.0#
                    oPt(12, 0) = oPt(0, 0) : oPt(12, 1) = oPt(0, 1) - ls1w : oPt(5, 2) = 0.0#
                    oPt(13, 0) = oPt(0, 0) - Ra2 : oPt(13, 1) = bsp(0, 1) - lg2w : oPt(13, 2) = 0.0#
                    ' The region of points 0–6 is revolved about the axis through points 0 and 7.
                    If vZ.CheckState = CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    '                Erstellung des Solids:
                    CAD.AddRevolvedSolid(CAD.AddRegion(oPt, 0, 6), oPt, 0, 7)
                    If mM.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(oPt, 8, 9, 0.0, 0.0)
                    End If
                    If mB.CheckState = CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        ' Both diameters are measured between mirrored points at the shoulder and
                        ' at the top, followed by a stacked chain of depths from point 1.
                        CAD.AddDimLinear(oPt, 3, 11, CType(AbVollBem + t + lg1w, Single), "H", "%%c<>" & TolText(toleranz2))
                        CAD.AddDimLinear(oPt, 1, 10, CType(AbVollBem + AbBemBem, Single), "H", "%%c<>" & TolText(toleranz1))

                        CAD.AddDimLinear(oPt, 1, 2, CType(AbVollBem, Single), "V", "")
                        CAD.AddDimLinear(oPt, 1, 3, CType(AbVollBem + AbBemBem, Single), "V", "")
                        CAD.AddDimLinear(oPt, 1, 4, CType(AbVollBem + AbBemBem + AbBemBem, Single), "V", "")
                        CAD.AddDimLinear(oPt, 1, 5, CType(AbVollBem + AbBemBem + AbBemBem + AbBemBem, Single), "V", "")

                        If sw1w <> 180.0 Then CAD.AddDimAngular(oPt, 11, 12, 3, CType(AbVollBem + ls1w + AbBemBem + AbBemBem, Single), "")
                        If sw2w <> 180.0 Then
                            CAD.AddDimAngular(oPt, 13, 5, 4, CType(-AbVollBem, Single), "")
                        End If
                    End If
                    ' Everything from bE on is rotated by π/2 about X around bsp, as in view 4.
                    lE = CAD.LetztesElement()
                    CAD.Rotate(bE, lE, bsp, "X"c, CType(Math.PI / 2, Single))
            End Select

            ' Taken again here, so for the flat views it covers all the entities just added.
            lE = CAD.LetztesElement()
            ' The description given to InsertMR is the tooltip text of the selected view.
            Select Case Nr
                Case 1 : PL = Wahl1.ToolTipText
                Case 2 : PL = Wahl2.ToolTipText
                Case 3 : PL = Wahl3.ToolTipText
                Case 4 : PL = Wahl4.ToolTipText
                Case 5 : PL = Wahl5.ToolTipText
                Case 6 : PL = Wahl6.ToolTipText
                Case 7 : PL = Wahl7.ToolTipText
                Case 8 : PL = Wahl8.ToolTipText
                Case 9 : PL = Wahl9.ToolTipText
                Case 10 : PL = Wahl10.ToolTipText
            End Select
            ' Any failure during insertion is caught and reported. The cleanup below therefore always runs
            ' and the form always comes back.
            Try
                ' Insertion mode from the shared settings. Only modes 1 and 2 attach a data record
                ' to the inserted element.
                Select Case CType(Reg.Lesen("Einstellungen", "aB"), Integer)
                    Case 0
                        ' Mode 0 inserts with the last argument True and no data record.
                        CAD.InsertMR(bE, lE, "ZENDERO_BOHRUNG_", SkWi, PL, "", True, -1)
                    Case 1, 2
                        ' Modes 1 and 2 call Layer.NullSetzen first and insert with the last
                        ' argument False. A data record is written only when the insert returns
                        ' True.
                        Layer.NullSetzen()
                        If CAD.InsertMR(bE, lE, "ZENDERO_BOHRUNG_", SkWi, PL, "", False, -1) Then
                            Select Case Nr
                                Case 3
                                    ' Pipe-delimited record with a view tag. Numbers are joined
                                    ' with & and so use the current culture's format. For example,
                                    ' view 9 with d1 = 8, H7 and lg1 = 12 gives "B2|8|H7|12".
                                    Wert = "B1|" & d1w & "|" & toleranz1 & "|" & lg1w & "|" & ls1w & "|" & sw1w
                                    ' The record goes to the element just before the last element
                                    ' of CAD.Bereich().
                                    CAD.OBVAZA_CNC_BohrlochDatenSchreiben(CAD.Bereich().item(CAD.LetztesElement() - 1), Wert)
                                Case 9
                                    Wert = "B2|" & d1w & "|" & toleranz1 & "|" & lg1w
                                    CAD.OBVAZA_CNC_BohrlochDatenSchreiben(CAD.Bereich().item(CAD.LetztesElement() - 1), Wert)
                                Case 7
                                    Wert = "B3|" & d1w & "|" & toleranz1 & "|" & lg1w & "|" & ls1w & "|" & sw1w & "|" & d2w & "|" & toleranz2 & "|" & lg2w & "|" & ls2w & "|" & sw2w
                                    CAD.OBVAZA_CNC_BohrlochDatenSchreiben(CAD.Bereich().item(CAD.LetztesElement() - 1), Wert)
                                Case 10
                                    Wert = "B4|" & d1w & "|" & toleranz1 & "|" & lg1w & "|" & ls1w & "|" & sw1w & "|" & d2w & "|" & toleranz2 & "|" & lg2w
                                    CAD.OBVAZA_CNC_BohrlochDatenSchreiben(CAD.Bereich().item(CAD.LetztesElement() - 1), Wert)
                                ' View 8 is listed but writes no record. All other view numbers
                                ' fall through without one.
                                Case 8 ' Keine Werte in XData
                            End Select
                        End If
                End Select
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            End Try
            ' Same closing sequence as the paper-space exits, in the same order, so the CAD state
            ' and the form are restored after every insert.
            CAD.StatusAnzeige("", False)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()
            Fu.FensterEinAus(Me, True)
        End If
    End Sub

    ''' <summary>
    ''' Builds the formatting suffix for a tolerance from its first character. "H7" gives
    ''' "\A1;{\H0.3x;\H2.367x;\SH7^;}", "-0,1" gives "\A0;{\H0.3x;\H2.367x;\S^-0,1;}", and "±0,05"
    ''' has no \S part. An empty or other first character gives "".
    ''' </summary>
    Private Function TolText(Text As String) As String
        TolText = ""
        If Text <> "" Then
            ' "+", "H" and "F" put the text before the ^, "-" puts it after, and "±" uses \A1
            ' without any stacking code.
            Select Case Text.Substring(0, 1)
                Case "-" : TolText = ("\A0;{\H0.3x;\H2.367x;\S^" & Text & ";}")
                Case "±" : TolText = ("\A1;{\H0.3x;\H2.367x;" & Text & "}")
                Case "+", "H", "F" : TolText = ("\A1;{\H0.3x;\H2.367x;\S" & Text & "^;}")
            End Select
        End If
    End Function


    ''' <summary>
    ''' Double-clicking a row copies its diameter into the input, as the copy button does.
    ''' </summary>
    Private Sub L2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles L2.CellDoubleClick
        DatenInEingabe()
    End Sub
    Private Sub DatenKopieren_Click(sender As Object, e As EventArgs) Handles DatenKopieren.Click
        DatenInEingabe()
    End Sub
    ''' <summary>
    ''' Only the newly checked button writes, so the stored column choice is 0, 1 or 2 for f, m or
    ''' g.
    ''' </summary>
    Private Sub REIHE_0_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_0.CheckedChanged
        If aktuall And REIHE_0.Checked Then Reg.Schreiben(Key, "REIHE", 0)
    End Sub
    Private Sub REIHE_1_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_1.CheckedChanged
        If aktuall And REIHE_1.Checked Then Reg.Schreiben(Key, "REIHE", 1)
    End Sub
    Private Sub REIHE_2_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_2.CheckedChanged
        If aktuall And REIHE_2.Checked Then Reg.Schreiben(Key, "REIHE", 2)
    End Sub

    ''' <summary>
    ''' Stores the clicked row so that ListeEinlesenUndAnzeigen selects it again on the next load.
    ''' </summary>
    Private Sub L2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles L2.CellContentClick
        If aktuall Then Reg.Schreiben(Key, "PosL", e.RowIndex)
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from Listen.BohrungsListen: Überschrift holds column names separated by
    ''' "|", and Daten holds rows separated by "♪" with cells separated by "|".
    ''' </summary>
    Private Sub ListeEinlesenUndAnzeigen()
        Dim Liste As Definitionen.LiBohr
        Liste = Listen.BohrungsListen()
        L2.Rows.Clear()
        L2.Columns.Clear()
        ' Auto-sizing is off while the rows are added and switched on once at the end, so the
        ' sizes are computed only once.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        ' Each row's fields fill the columns in order. A row with more fields than there are
        ' columns fails at the Cells index.
        Dim DatenA As Array = Liste.Daten.Split(CType("♪", Char))
        TabKopf(Liste.Überschrift)
        Dim E1, D, E2 As Short
        For E1 = 0 To CType(DatenA.Length - 1, Short)
            Dim DA As Array = DatenA(E1).Split("|")
            D = CType(L2.Rows.Add(), Short)
            For E2 = 0 To CType(DA.Length - 1, Short)
                ' The first cell is trimmed and given an "M" prefix. For example, " 6" becomes
                ' "M6".
                If E2 = 0 Then
                    L2.Rows(D).Cells(E2).Value = "M" & DA(E2).ToString.Trim
                Else
                    L2.Rows(D).Cells(E2).Value = DA(E2).ToString
                End If
            Next E2
        Next E1
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

        ' The stored row must exist in the new list, or Rows(PosL) throws.
        Dim PosL As Short = CType(Reg.Lesen(Key, "PosL"), Short)
        L2.Rows(PosL).Selected = True
        ' Scrolls to the row only when the grid already shows a first displayed row.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = PosL
    End Sub

    ''' <summary>
    ''' Adds one column per "|" field, using the same text as the column name and the header.
    ''' DatenInEingabe relies on this to find the columns f, m and g by name.
    ''' </summary>
    Private Sub TabKopf(Üb As String)
        ' The previous value is restored rather than forced to True, because Load calls this while
        ' aktuall is still False.
        Dim Vorher As Boolean = aktuall
        aktuall = False
        Dim Spalte As String
        Dim T As Short
        Dim Daten As Array = Üb.Split(CType("|", Char))
        For T = 0 To CType(Daten.Length - 1, Short)
            Spalte = Daten(T).ToString
            L2.Columns.Add(Spalte, Spalte)
            ' Only column 0 is made non-sortable, and it is set again on every pass.
            L2.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        Next T
        aktuall = Vorher
    End Sub

    ''' <summary>
    ''' Copies a diameter from the selected grid row, from the f, m or g column chosen by REIHE,
    ''' into D1 for single views or D2 for stepped views. The new value then goes through
    ''' D1_ValueChanged or D2_ValueChanged and EingabePrüfen.
    ''' </summary>
    Public Sub DatenInEingabe()
        Dim SelR As DataGridViewRow
        Dim Art As Short = CType(Reg.Lesen(Key, "REIHE"), Short)
        ' Needs at least one selected row. This lookup is outside the Try blocks below.
        SelR = L2.SelectedRows(0)

    Select Case Reg.Lesen(Key, "AnsichtsWahl")
        ' Single-diameter views take the value as D1. A cell that cannot be converted or is out of
        ' range is silently ignored by the empty Catch.
        Case 1, 2, 3, 4, 9
            Try
                Select Case Art
                    Case 0
                        D1.Value = SelR.Cells("f").Value
                    Case 1
                        D1.Value = SelR.Cells("m").Value
                    Case 2
                        D1.Value = SelR.Cells("g").Value
                End Select
            Catch ex As Exception
            End Try
        ' Stepped views take the value as the smaller diameter D2. The next EingabePrüfen still
        ' keeps D2 below D1.
        Case 5, 6, 7, 8, 10
            Try
                Select Case Art
                    Case 0
                        D2.Value = SelR.Cells("f").Value
                    Case 1
                        D2.Value = SelR.Cells("m").Value
                    Case 2
                        D2.Value = SelR.Cells("g").Value
                End Select
            Catch ex As Exception
            End Try
    End Select
    End Sub
    ''' <summary>
    ''' Calls Fu.FormVordergrund on every mouse move over the toolstrip, the view strip or the first
    ''' splitter panel.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As System.EventArgs) Handles mnuTS.MouseMove, Wahl.MouseMove, SC1.Panel1.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

End Class
