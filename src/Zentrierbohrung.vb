' Windows Forms dialog for picking a centre drill hole (R, A, B or C form, read from the ISO 6411
' lists) and drawing either its sectional symbol or a designation text into the CAD drawing. Each
' choice is written to the registry section named by Key and read back on the next load. The form
' flag aktuall stays False while the code itself changes controls, so event handlers neither write
' back nor redraw during that time. ListeEinlesen fills the table L2 and the list L1 from the
' record for the chosen form, and AnzeigeAK builds the designation from the selected row. ok then
' combines the form and output kind and hands off to ZeichenSymbol or ZeichenText.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Class Zentrierbohrung
    ''' <summary>
    ''' Registry section for all of this dialog's own settings; the shared options live in the
    ''' section "Einstellungen" instead.
    ''' </summary>
    Public Const Key As String = "Zentrierbohrung"
    ''' <summary>
    ''' aktuall is False until the end of the Load handler and is set False again around code-driven
    ''' control changes, which makes the handlers that test it do nothing in the meantime.
    ''' </summary>
    Public aktuall, weiter As Boolean
    ''' <summary>
    ''' Code passed to FensterAnpassen and StarteBefehl to identify this dialog.
    ''' </summary>
    Public Const StartCode As String = "S_ZB"

    Const FensterArt As System.Windows.Forms.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

    ''' <summary>
    ''' Sets defaults, captions and tooltips, then restores the saved choices in a fixed order.
    ''' aktuall is still False here, so setting Checked or CheckState on controls does not write to
    ''' the registry.
    ''' </summary>
    Private Sub Zentrierbohrung_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'Standartwerte setzen:Sp.Zen[0]
        Select Case Definitionen.Programm.ProgArtWahl
            ' Only ProgArtWahl 2 enables the third insertion option aB2; any other value leaves
            ' its Enabled state unchanged.
            Case 0
                aB2.Enabled = False
            Case 1
                aB2.Enabled = False
            Case 2
                aB2.Enabled = True
        End Select

        ' Vorgabe is used for the keys that hold user choices. Wahl starts at 1 (R form), Art at 1
        ' (symbol) and TextHöhe at 2 (3.5 in ZeichenText).
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' These four window size values go through Reg.Schreiben, the same call the handlers use
        ' to store choices, rather than Vorgabe, and they run on every load.
        Reg.Schreiben(Key, "Wmin", 402)
        Reg.Schreiben(Key, "Wmax", 710)
        Reg.Schreiben(Key, "Hmin", 440)
        Reg.Schreiben(Key, "Hmax", 550)
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "Art", 1)
        'Std-FensterBreite u. höhe
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "LT_pos", 5)
        Reg.Vorgabe(Key, "TextHöhe", 2)
        Reg.Vorgabe(Key, "FarbeAnpassen", True)
        Reg.Vorgabe(Key, "DINISO", 0)

        'Text der Labels und Buttons festlegen
        Dim Leerzeichen As String = "    -   "
        ' Sp.Zen, Sp.Alle and Sp.Text are indexed caption tables; the same indexes are reused for
        ' the tooltips and designations further down.
        Text = Sp.Zen(0) & Definitionen.Programm.Überschrift
        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mH.Text = Sp.Alle(4)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)
        FarbeAnpassen.Text = Sp.Alle(6)

        'Invisible um Blitzen zu vermeiden
        Visible = False

        'ToolTipps einstellen
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ' The control box and all tooltips depend on the shared mTT setting. Each tooltip is a
            ' heading line followed by lines indented with Leerzeichen.
            ControlBox = True
            TT.Active = True
            'WahlListeToolTipps setzen
            Wahl1.ToolTipText = Sp.Zen(1) & vbNewLine & Leerzeichen & Sp.Zen(7) & vbNewLine & Leerzeichen & Sp.Zen(8) & vbNewLine & Leerzeichen & Sp.Zen(15)
            Wahl2.ToolTipText = Sp.Zen(2) & vbNewLine & Leerzeichen & Sp.Zen(9) & vbNewLine & Leerzeichen & Sp.Zen(8) & vbNewLine & Leerzeichen & Sp.Zen(16)
            Wahl3.ToolTipText = Sp.Zen(3) & vbNewLine & Leerzeichen & Sp.Zen(9) & vbNewLine & Leerzeichen & Sp.Zen(10) & vbNewLine & Leerzeichen & Sp.Zen(17)
            Wahl4.ToolTipText = Sp.Zen(4) & vbNewLine & Leerzeichen & Sp.Zen(9) & vbNewLine & Leerzeichen & Sp.Zen(11)
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            'ArtListenToolTipps setzen
            Art1.ToolTipText = Sp.Zen(5)
            Art2.ToolTipText = Sp.Zen(6) + Leerzeichen + Sp.Zen(18) + vbNewLine + Leerzeichen + Sp.Zen(12)
            Art3.ToolTipText = Sp.Zen(6) + Leerzeichen + Sp.Zen(19) + vbNewLine + Leerzeichen + Sp.Zen(12)
            Art4.ToolTipText = Sp.Zen(6) + vbNewLine + Leerzeichen + Sp.Zen(13)
            Art5.ToolTipText = Sp.Zen(6) + Leerzeichen + Sp.Zen(18) + vbNewLine + Leerzeichen + Sp.Zen(14)
            Art6.ToolTipText = Sp.Zen(6) + Leerzeichen + Sp.Zen(19) + vbNewLine + Leerzeichen + Sp.Zen(14)
            'TextHöheToolTipps setzen
            Dim i As Short
            ' The loop covers indexes 0 to 7, the eight text heights that TextHöheAk and
            ' ZeichenText handle.
            For i = 0 To 7
                TextHöhe.Items(i).ToolTipText = Sp.Text(18) & " " & TextHöhe.Items(i).Text
            Next i
            mnuTsOK.ToolTipText = Sp.Zen(20)
            TT.SetToolTip(aB2, Sp.Alle(49))
            TT.SetToolTip(InfoBild, Sp.Alle(67))

            '--------------------------------------------------
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ' Without tooltips the title bar buttons are hidden as well, and the height menu shows
            ' no item tips.
            ControlBox = False
            TT.Active = False
            TextHöhe.ShowItemToolTips = False
        End If

        'Funktionswerte aus Registry auslesen, Reihenfolge wichtig, Listen vor Lpos setzen

        Select Case CInt(Reg.Lesen(Key, "DINISO"))
            ' DINISO 0 checks DIN and 1 checks ISO; any other stored value leaves both unchecked.
            Case 0
                DIN.Checked = True
            Case 1
                ISO.Checked = True
        End Select


        TextHöhe.Cursor = System.Windows.Forms.Cursors.Hand
        ' TextHöheAk writes the value it is given back to the registry, so on load it stores the
        ' same value again.
        TextHöheAk(Reg.Lesen(Key, "TextHöhe"))
        FarbeAnpassen.Checked = Reg.Lesen(Key, "FarbeAnpassen")

        mnuTS.Cursor = System.Windows.Forms.Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' The list has to be loaded before WahlAktive and ArtAktive, because both end in
        ' AnzeigeAK, which reads the selected row of L2.
        ListeEinlesen()

        Wahl.Cursor = System.Windows.Forms.Cursors.Hand
        WahlAktive(Reg.Lesen(Key, "Wahl"))

        Art.Cursor = System.Windows.Forms.Cursors.Hand
        ArtAktive(Reg.Lesen(Key, "Art"))

        ' These three check boxes and the aB radio group are stored under "Einstellungen", not
        ' under Key.
        mM.CheckState = Reg.Lesen("Einstellungen", "mM")
        vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
        mH.CheckState = Reg.Lesen("Einstellungen", "mH")
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select
        ' Enables or disables the scale button before the window is shown.
        SkalierungButtonAnzeigeAK()

        'Formhöhe, Breite und Position einstellen
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)

        ' From here on the handlers react to user changes.
        aktuall = True
    End Sub

    ''' <summary>
    ''' The title bar help button and the tool strip help item open the same help page.
    ''' </summary>
    Private Sub Zentrierbohrung_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Dim MeldungString As String
        MeldungString = "zentrierbohrung.html"
        Call HilfeDateiStart(MeldungString)
    End Sub

    Private Sub Zentrierbohrung_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Runs when the dialog closes, passing this dialog's StartCode.
        StarteBefehl(StartCode, "*L", "")

    End Sub


    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Window moves are only passed on after loading has finished.
        If aktuall Then FormMove(Me)
    End Sub
    Private Sub DIN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DIN.CheckedChanged
        ' Only the button that becomes checked writes DINISO, so a switch stores the value once
        ' and then refreshes the designation.
        If aktuall And DIN.Checked Then
            Reg.Schreiben(Key, "DINISO", 0)
            AnzeigeAK()
        End If
    End Sub
    Private Sub ISO_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ISO.CheckedChanged
        If aktuall And ISO.Checked Then
            Reg.Schreiben(Key, "DINISO", 1)
            AnzeigeAK()
        End If
    End Sub

    Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBild.Click
        ' Shows the current InfoBild enlarged, passing its Tag and background colour.
        Call Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor)
    End Sub

    Private Sub mM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckStateChanged
        ' CheckState is stored as its integer value (0 unchecked, 1 checked, 2 indeterminate) and
        ' read back the same way in Load.
        If aktuall Then Reg.Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
    End Sub

    Private Sub vZ_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vZ.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
    End Sub

    Private Sub mH_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mH.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mH", CInt(mH.CheckState))
    End Sub

    Private Sub aB0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles aB0.CheckedChanged
        ' Stores which insertion option is active. ZeichenSymbol reads this value when it groups
        ' the drawn symbol.
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 0)
    End Sub

    Private Sub aB1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles aB1.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 1)
    End Sub

    Private Sub aB2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles aB2.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "aB", 2)
    End Sub

    Private Sub FarbeAnpassen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FarbeAnpassen.CheckedChanged
        ' Controls whether ZeichenText recolours the drawn parts with the layer colour chosen for
        ' the text height.
        If aktuall Then Reg.Schreiben(Key, "FarbeAnpassen", FarbeAnpassen.Checked)
    End Sub

    Private Sub Wahl_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Wahl.MouseDoubleClick
        ' Double-clicking the form list, the output list, the height menu, the table or the OK
        ' menu item all draw at once through ok.
        ok()
    End Sub

    Private Sub Wahl_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        Dim Nr As Short, altNr As Short
        ' Each item's Tag holds its number 1 to 4. The old value is read before WahlAktive
        ' overwrites it.
        Nr = CShort(e.ClickedItem.Tag)
        altNr = CShort(Reg.Lesen(Key, "Wahl"))
        WahlAktive(Nr)
        ' The table is only reloaded when the form really changes. aktuall is False during the
        ' reload so the selection events raised by refilling L1 and L2 do not overwrite Lpos.
        ' AnzeigeAK runs again afterwards, because the call inside WahlAktive still saw the old
        ' table.
        If Nr <> altNr Then
            aktuall = False
            ListeEinlesen()
            AnzeigeAK()
            aktuall = True
        End If
    End Sub
    ''' <summary>
    ''' Stores Nr and checks exactly the matching item of the four. A value outside 1 to 4 leaves
    ''' all four unchecked.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Short)
        Reg.Schreiben(Key, "Wahl", Nr)
        If Nr = 1 Then
            Wahl1.Checked = True
        Else
            Wahl1.Checked = False
        End If
        If Nr = 2 Then
            Wahl2.Checked = True
        Else
            Wahl2.Checked = False
        End If
        If Nr = 3 Then
            Wahl3.Checked = True
        Else
            Wahl3.Checked = False
        End If
        If Nr = 4 Then
            Wahl4.Checked = True
        Else
            Wahl4.Checked = False
        End If
        AnzeigeAK()
    End Sub

    Private Sub Art_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Art.MouseDoubleClick
        ok()
    End Sub

    Private Sub Art_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Art.ItemClicked
        Dim Nr As Short, altNr As Short
        ' A change of output kind needs no table reload; ArtAktive only refreshes the designation
        ' and the enabled controls.
        Nr = CShort(e.ClickedItem.Tag)
        altNr = CShort(Reg.Lesen(Key, "Art"))
        ArtAktive(Nr)

    End Sub
    ''' <summary>
    ''' Same pattern as WahlAktive, for the six output kinds: 1 draws the symbol, 2 to 6 draw text
    ''' variants (see ok and AnzeigeAK).
    ''' </summary>
    Private Sub ArtAktive(ByVal Nr As Short)
        Reg.Schreiben(Key, "Art", Nr)
        If Nr = 1 Then
            Art1.Checked = True
        Else
            Art1.Checked = False
        End If
        If Nr = 2 Then
            Art2.Checked = True
        Else
            Art2.Checked = False
        End If
        If Nr = 3 Then
            Art3.Checked = True
        Else
            Art3.Checked = False
        End If
        If Nr = 4 Then
            Art4.Checked = True
        Else
            Art4.Checked = False
        End If
        If Nr = 5 Then
            Art5.Checked = True
        Else
            Art5.Checked = False
        End If
        If Nr = 6 Then
            Art6.Checked = True
        Else
            Art6.Checked = False
        End If
        AnzeigeAK()
    End Sub

    Private Sub TextHöhe_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextHöhe.DoubleClick
        ok()
    End Sub

    Private Sub TextHöhe_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TextHöhe.ItemClicked
        Dim NNr As Short
        ' Tag holds the height number 1 to 8.
        NNr = CShort(e.ClickedItem.Tag)
        TextHöheAk(NNr)
    End Sub
    ''' <summary>
    ''' Checks only the matching one of the eight height items and stores Nr. ZeichenText maps 1 to
    ''' 8 onto heights 2.5 to 30.
    ''' </summary>
    Private Sub TextHöheAk(ByVal Nr As Short)
        If Nr = 1 Then
            TextHöhe1.Checked = True
        Else
            TextHöhe1.Checked = False
        End If
        If Nr = 2 Then
            TextHöhe2.Checked = True
        Else
            TextHöhe2.Checked = False
        End If
        If Nr = 3 Then
            TextHöhe3.Checked = True
        Else
            TextHöhe3.Checked = False
        End If
        If Nr = 4 Then
            TextHöhe4.Checked = True
        Else
            TextHöhe4.Checked = False
        End If
        If Nr = 5 Then
            TextHöhe5.Checked = True
        Else
            TextHöhe5.Checked = False
        End If
        If Nr = 6 Then
            TextHöhe6.Checked = True
        Else
            TextHöhe6.Checked = False
        End If
        If Nr = 7 Then
            TextHöhe7.Checked = True
        Else
            TextHöhe7.Checked = False
        End If
        If Nr = 8 Then
            TextHöhe8.Checked = True
        Else
            TextHöhe8.Checked = False
        End If
        Reg.Schreiben(Key, "TextHöhe", Nr)
    End Sub
    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' Stores the item's state and lays the window out again with the same arguments as in
            ' Load.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        ' Unlike mnuTsErw, this handler does not test aktuall.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
        ok()
    End Sub
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared while minimizing so that Move and VisibleChanged do not run FormMove
        ' or MassstabLesen.
        aktuall = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Dim MeldungString As String
        MeldungString = "zentrierbohrung.html"
        Call HilfeDateiStart(MeldungString)
    End Sub
    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
    Private Sub SkalierungButton_Click(sender As Object, e As EventArgs) Handles SkalierungButton.Click
        ' The state is checked again at click time, and the command only starts when the button
        ' would be enabled.
        If SkalierungButtonAnzeigeAK() Then StarteBefehl("*L", "O_MA", "")
    End Sub
    ''' <summary>
    ''' The button is enabled only when ObjektSuchen returns 2. Otherwise it shows the default
    ''' caption Sp.Mass(0). The return value tells the caller whether it was enabled.
    ''' </summary>
    Public Function SkalierungButtonAnzeigeAK() As Boolean
        If ObjektSuchen() = 2 Then
            SkalierungButton.Enabled = True
            Return True
        Else
            SkalierungButton.Enabled = False
            SkalierungButton.Text = Sp.Mass(0)
            Return False
        End If
    End Function
    Private Sub OFZ_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Refreshes the scale caption whenever the window becomes visible or hidden, but only
        ' while the button is enabled.
        If aktuall And SkalierungButton.Enabled Then SkalierungButton.Text = MassstabLesen()
    End Sub

    Private Sub L1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L1.SelectedIndexChanged
        ' Selecting an entry in L1 selects and scrolls to the L2 row with the same index, and that
        ' in turn raises L2_SelectionChanged. With no entry selected, SelectedIndex is -1, Rows
        ' throws, and the empty Catch lets that pass.
        Try
            If aktuall Then
                L2.Rows(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub L2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2.SelectionChanged
        ' aktuall is cleared while L1.Text is set, so L1_SelectedIndexChanged does not echo the
        ' change back into L2. The row index is stored as Lpos for the next load.
        If aktuall AndAlso L2.SelectedRows.Count > 0 Then
            aktuall = False

            Dim index As Short
            index = L2.SelectedRows(0).Index
            L1.Text = L1.Items(index)

            Reg.Schreiben(Key, "Lpos", index)
            AnzeigeAK()
            aktuall = True
        End If

    End Sub

    Private Sub L2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L2.MouseDoubleClick
        ok()
    End Sub

    ''' <summary>
    ''' Picks the list record for the current form, rebuilds the columns from its header, then fills
    ''' L1 and L2 with one entry per data row. Finally it restores the stored row from Lpos.
    ''' </summary>
    Private Sub ListeEinlesen()

        Dim r As Definitionen.LiZentr = Nothing
        'Hole Recordliste
        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1
                ' Wahl 1 to 4 map to the R, A, B and C lists. For any other value r stays Nothing,
                ' and r.Überschrift below fails.
                r = Listen.ZentrierbohrungsListen("ISO6411R")
            Case 2
                r = Listen.ZentrierbohrungsListen("ISO6411A")
            Case 3
                r = Listen.ZentrierbohrungsListen("ISO6411B")
            Case 4
                r = Listen.ZentrierbohrungsListen("ISO6411C")
        End Select


        'Datagridview updaten
        Dim s As String
        Dim w As Short
        ' The columns must exist before rows are added. Their names come from the header text, and
        ' ZeichenSymbol and AnzeigeAK look up cells by those names (d1, d2, t, d3, b, d4, d5).
        TabKopf(r.Überschrift)
        'Füllen der Textliste
        s = r.Daten

        L1.Items.Clear()
        L2.Rows.Clear()

        ' Auto sizing is off while filling and switched back on once afterwards, so the grid is
        ' measured once instead of once per added row.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        Dim zeilen As System.Array
        ' Rows in Daten are separated by the character ♪ and fields within a row by |.
        zeilen = s.Split(New Char() {CChar("♪")})

        Dim ii As Short, j As Short
        Dim c As System.Array
        Dim zz As Short

        For ii = 0 To CShort(zeilen.Length - 1)
            c = zeilen(ii).Split("|")
            ' L1 shows the first two fields. For a row "2|4.25|…" it shows "2 - 4.25"; if the
            ' second field is "-" it shows "2 ->". Every row needs at least two fields.
            If c(1).ToString.Trim = "-" Then
                L1.Items.Add(c(0).ToString.Trim & " ->")
            Else
                L1.Items.Add(c(0).ToString.Trim & " - " & c(1).ToString.Trim)
            End If

            ' Rows.Add returns the index of the new row. Each field then goes into the column with
            ' the same position, so no row may have more fields than the header has columns.
            zz = L2.Rows.Add

            For j = 0 To CShort(c.Length - 1)
                L2.Rows.Item(zz).Cells(j).Value = c(j).ToString
            Next j

        Next ii

        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

        'Updaten der Zeilen und Funktionsauswahl
        w = CInt(Reg.Lesen(Key, "Lpos"))
        Try
            L1.Text = L1.Items(w).ToString
        Catch ex As Exception
            w = 0
            Reg.Schreiben(Key, "Lpos", w)
            L1.Text = L1.Items(w).ToString
        End Try

        ' Selecting the row here leaves L2 with a selected row, which AnzeigeAK and ZeichenSymbol
        ' read through SelectedRows(0).
        L2.Rows.Item(w).Selected = True
        ' FirstDisplayedScrollingRowIndex is -1 when no row is displayed, and the row is only
        ' scrolled into view when that value is 0 or greater.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = w

    End Sub


    ''' <summary>
    ''' Replaces all L2 columns with one per "|"-separated header field, each with name and header
    ''' text equal to that field and sorting switched off. aktuall is saved and cleared for the
    ''' rebuild, then restored.
    ''' </summary>
    Private Sub TabKopf(ByVal Üb As String)
        Dim w As Boolean
        Dim ueb2 As String
        Dim i As Short
        w = aktuall
        aktuall = False

        Dim spalten As System.Array

        spalten = Üb.Split(New Char() {CChar("|")})
        L2.Columns.Clear()


        For i = 0 To CShort(spalten.Length - 1)
            ueb2 = spalten(i).ToString
            L2.Columns.Add(ueb2, ueb2)
            L2.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next i
        aktuall = w
    End Sub

    ''' <summary>
    ''' Draws the current selection. The work is bracketed by pairs of calls that are opened in
    ''' order and closed in reverse: window off and on, ZurückAnfang and ZurückEnde, a status text
    ''' shown and cleared, BksSichernWsetzen and BksSetzen.
    ''' </summary>
    Private Sub ok()

        'Ist ein CadProgramm gestartet
        If Not Start(True, True) Then
            Exit Sub
        End If


        FensterEinAus(Me, False)
        ZurückAnfang()

        'Cadsteuerung
        StatusAnzeige("Radius ändern", False)
        BksSichernWsetzen()

        Dim s As String
        ' The form number and the output number are joined into one string, for example Wahl 3 and
        ' Art 1 give "31" and Wahl 2 and Art 4 give "24".
        s = Reg.Lesen(Key, "Wahl").ToString & Reg.Lesen(Key, "Art").ToString

        ' Option Strict Off compares the string against these numbers numerically. Output kind 1
        ' of any form draws the symbol; everything else draws text.
        Select Case s
            Case 11, 21, 31, 41
                ZeichenSymbol(s)
            Case Else
                ZeichenText(s)
        End Select

        AltParameterSichern()
        StatusAnzeige("", False)
        AltParameterSetzen()
        BksSetzen()
        ZurückEnde()
        FensterEinAus(Me, True)

    End Sub

    ''' <summary>
    ''' Draws the section of the selected hole, with its axis on the x axis and its opening at the
    ''' origin, using dimensions from the selected L2 row. The outline is one polyline, the cross
    ''' edges are lines, and the optional centre line and opening line come after. Everything
    ''' created between the two LetztesElement calls is then grouped by InsertMR.
    ''' </summary>
    Private Sub ZeichenSymbol(ByVal Wahl As String)
        Dim pk(,) As Double
        ' pk holds up to 21 points. Columns 0 to 2 are x, y and z, and column 3 carries a value
        ' that is only set for the R form. ReDim zeroes every entry.
        ReDim pk(20, 3)

        Dim resc As Object
        Dim a1 As Integer
        Dim DwgHandle As Integer
        Dim r As DataGridViewRow
        Dim zeile As Integer
        ' Needs a selected row in L2; ListeEinlesen makes sure there is one.
        zeile = L2.SelectedRows(0).Index
        r = L2.Rows.Item(zeile)

        Dim d1 As Double
        d1 = CDbl(r.Cells("d1").Value)
        Dim r2 As Double
        Dim d2 As Double
        d2 = CDbl(r.Cells("d2").Value)

        Dim d3 As Double
        Dim r3 As Double
        Dim d4 As Double
        Dim d5 As Double
        Dim r5 As Double
        Dim fa As Double
        Dim ta As Double
        Dim t As Double
        t = CDbl(r.Cells("t").Value)

        Dim b As Double
        Dim skal As Double
        Dim distu As Double

        ' r2 is half of d1 and r5 is half of d2.
        r2 = d1 / 2
        r5 = d2 / 2

        ' distu is how far the centre line runs past the hole at each end: the shared MlÜs setting
        ' times the drawing scale. For example, MlÜs 2 at scale factor 1 gives 2.
        skal = Fu.MassstabSkalierungAsDouble(0)
        distu = CDbl(Reg.Lesen("Einstellungen", "MlÜs")) * skal


        'Letztes Elementerkennung ermitteln(DwgHandle)
        a1 = LetztesElement()
        'Layer Mitte Nummer rücksetzen
        If vZ.CheckState = CheckState.Unchecked Then
            ' The vZ check box picks layer number 1 or 3 for the outline.
            Layer.NummerSeiteSetzen(1, "SY", False)
        Else
            Layer.NummerSeiteSetzen(3, "SY", False)
        End If


        Select Case Wahl
            Case "11"

                ' Forms R and A share this construction. Points 1 and 7 lie on the opening
                ' diameter d2 at x 0, point 4 is on the axis at depth t, and point 3 starts on
                ' diameter d1 at that depth.
                pk(0, 0) = 0
                pk(0, 1) = 0
                pk(0, 2) = 0

                pk(1, 0) = pk(0, 0)
                pk(1, 1) = pk(0, 1) + r5
                pk(1, 2) = pk(0, 2)

                pk(7, 0) = pk(0, 0)
                pk(7, 1) = pk(0, 1) - r5
                pk(7, 2) = pk(0, 2)

                pk(4, 0) = pk(0, 0) - t
                pk(4, 1) = pk(0, 1)
                pk(4, 2) = pk(0, 2)

                pk(3, 0) = pk(0, 0) - t
                pk(3, 1) = pk(0, 1) + r2
                pk(3, 2) = pk(0, 2)

                ' Inters takes point 4, 58 degrees converted by GradInBogenmass, and point 3. Its
                ' result replaces point 3, and point 5 mirrors that point to -r2 below the axis.
                resc = Inters(pk, 4, Nothing, GradInBogenmass(58), 3, Nothing, 0, 3)
                pk(3, 0) = resc(0)
                pk(3, 1) = resc(1)
                pk(3, 2) = resc(2)

                pk(5, 0) = pk(3, 0)
                pk(5, 1) = pk(0, 1) - r2
                pk(5, 2) = pk(0, 2)

                resc = Inters(pk, 1, Nothing, GradInBogenmass(30), 3, Nothing, 0, 3)
                pk(2, 0) = resc(0)
                pk(2, 1) = resc(1)
                pk(2, 2) = resc(2)

                pk(6, 0) = pk(2, 0)
                pk(6, 1) = pk(5, 1)
                pk(6, 2) = pk(0, 2)
                ' Only the R form sets this value on points 2 and 7, computed by
                ' RadiusInAusbuchtung from points 1 and 2 and d2. It is negated, and point 7 uses
                ' the same value.
                pk(2, 3) = -RadiusInAusbuchtung(pk, 1, 2, d2)
                pk(7, 3) = pk(2, 3)

                ' The centre line runs from depth t plus distu to distu in front of the opening.
                ' With t 5 and distu 2 it spans x -7 to 2.
                pk(8, 0) = pk(4, 0) - distu
                pk(8, 1) = pk(4, 1)
                pk(8, 2) = pk(4, 2)
                pk(9, 0) = pk(0, 0) + distu
                pk(9, 1) = pk(0, 1)
                pk(9, 2) = pk(0, 2)

                AddLwPolyline(pk, 1, 7, False)
                AddLine(pk, 3, 5, 0, 0)
                AddLine(pk, 2, 6, 0, 0)
                ' mM adds the centre line on layer number 5, and mH adds the opening line from
                ' point 1 to point 7 on layer number 7.
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "SY", False)
                    AddLine(pk, 8, 9, 0, 0)
                End If
                If mH.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(7, "SY", False)
                    AddLine(pk, 1, 7, 0, 0)
                End If
            Case "21"
                'L - Form
                pk(0, 0) = 0
                pk(0, 1) = 0
                pk(0, 2) = 0

                pk(1, 0) = pk(0, 0)
                pk(1, 1) = pk(0, 1) + r5
                pk(1, 2) = pk(0, 2)

                pk(7, 0) = pk(0, 0)
                pk(7, 1) = pk(0, 1) - r5
                pk(7, 2) = pk(0, 2)

                pk(4, 0) = pk(0, 0) - t
                pk(4, 1) = pk(0, 1)
                pk(4, 2) = pk(0, 2)

                pk(3, 0) = pk(0, 0) - t
                pk(3, 1) = pk(0, 1) + r2
                pk(3, 2) = pk(0, 2)

                resc = Inters(pk, 4, Nothing, GradInBogenmass(58), 3, Nothing, 0, 3)
                pk(3, 0) = resc(0)
                pk(3, 1) = resc(1)
                pk(3, 2) = resc(2)

                pk(5, 0) = pk(3, 0)
                pk(5, 1) = pk(0, 1) - r2
                pk(5, 2) = pk(0, 2)

                resc = Inters(pk, 1, Nothing, GradInBogenmass(30), 3, Nothing, 0, 3)
                pk(2, 0) = resc(0)
                pk(2, 1) = resc(1)
                pk(2, 2) = resc(2)

                pk(6, 0) = pk(2, 0)
                pk(6, 1) = pk(5, 1)
                pk(6, 2) = pk(0, 2)

                AddLwPolyline(pk, 1, 7, False)
                pk(8, 0) = pk(4, 0) - distu
                pk(8, 1) = pk(4, 1)
                pk(8, 2) = pk(4, 2)
                pk(9, 0) = pk(0, 0) + distu
                pk(9, 1) = pk(0, 1)
                pk(9, 2) = pk(0, 2)

                AddLine(pk, 3, 5, 0, 0)
                AddLine(pk, 2, 6, 0, 0)
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "SY", False)
                    AddLine(pk, 8, 9, 0, 0)
                End If
                If mH.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(7, "SY", False)
                    AddLine(pk, 1, 7, 0, 0)
                End If

            Case "31"
                'T - Form
                d3 = CDbl(r.Cells("d3").Value)
                b = CDbl(r.Cells("b").Value)

                r3 = d3 / 2

                pk(0, 0) = 0
                pk(0, 1) = 0
                pk(0, 2) = 0

                pk(1, 0) = pk(0, 0)
                pk(1, 1) = pk(0, 1) + r3
                pk(1, 2) = pk(0, 2)

                pk(2, 0) = pk(0, 0) - b
                pk(2, 1) = pk(0, 1) + r5
                pk(2, 2) = pk(0, 2)

                pk(8, 0) = pk(2, 0)
                pk(8, 1) = pk(0, 1) - r5
                pk(8, 2) = pk(0, 2)

                pk(9, 0) = pk(0, 0)
                pk(9, 1) = pk(0, 1) - r3
                pk(9, 2) = pk(0, 2)

                pk(5, 0) = pk(0, 0) - t
                pk(5, 1) = pk(0, 1)
                pk(5, 2) = pk(0, 2)

                pk(4, 0) = pk(0, 0) - t
                pk(4, 1) = pk(0, 1) + r2
                pk(4, 2) = pk(0, 2)

                ' Cone and edge points are built as in "11", but from points 5 and 2 instead of 4
                ' and 1.
                resc = Inters(pk, 5, Nothing, GradInBogenmass(58), 4, Nothing, 0, 3)
                pk(4, 0) = resc(0)
                pk(4, 1) = resc(1)
                pk(4, 2) = resc(2)


                pk(6, 0) = pk(4, 0)
                pk(6, 1) = pk(0, 1) - r2
                pk(6, 2) = pk(0, 2)

                resc = Inters(pk, 2, Nothing, GradInBogenmass(30), 4, Nothing, 0, 3)
                pk(3, 0) = resc(0)
                pk(3, 1) = resc(1)
                pk(3, 2) = resc(2)

                pk(7, 0) = pk(3, 0)
                pk(7, 1) = pk(6, 1)
                pk(7, 2) = pk(0, 2)

                AddLwPolyline(pk, 1, 9, False)

                ' Points 10 and 11 are the centre line ends, distu past the depth point and past
                ' the opening.
                pk(10, 0) = pk(5, 0) - distu
                pk(10, 1) = pk(5, 1)
                pk(10, 2) = pk(5, 2)
                pk(11, 0) = pk(0, 0) + distu
                pk(11, 1) = pk(0, 1)
                pk(11, 2) = pk(0, 2)

                AddLine(pk, 4, 6, 0, 0)
                AddLine(pk, 3, 7, 0, 0)
                AddLine(pk, 2, 8, 0, 0)
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "SY", False)
                    AddLine(pk, 10, 11, 0, 0)

                End If
                If mH.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(7, "SY", False)
                    AddLine(pk, 1, 9, 0, 0)
                End If
            Case "41"
                'TT - Form
                d4 = CDbl(r.Cells("d4").Value)
                d5 = CDbl(r.Cells("d5").Value)
                b = CDbl(r.Cells("b").Value)
                fa = d4 / 2
                ta = d5 / 2

                pk(0, 0) = 0
                pk(0, 1) = 0
                pk(0, 2) = 0

                pk(1, 0) = pk(0, 0)
                pk(1, 1) = pk(0, 1) + ta
                pk(1, 2) = pk(0, 2)

                pk(2, 0) = pk(0, 0) - b
                pk(2, 1) = pk(0, 1) + fa
                pk(2, 2) = pk(0, 2)

                pk(3, 0) = pk(2, 0)
                pk(3, 1) = pk(0, 1) + r5
                pk(3, 2) = pk(0, 2)

                pk(9, 0) = pk(3, 0)
                pk(9, 1) = pk(0, 1) - r5
                pk(9, 2) = pk(0, 2)

                pk(10, 0) = pk(2, 0)
                pk(10, 1) = pk(0, 1) - fa
                pk(10, 2) = pk(0, 2)

                pk(11, 0) = pk(0, 0)
                pk(11, 1) = pk(0, 1) - ta
                pk(11, 2) = pk(0, 2)

                pk(6, 0) = pk(0, 0) - t - b
                pk(6, 1) = pk(0, 1)
                pk(6, 2) = pk(0, 2)

                pk(5, 0) = pk(6, 0)
                pk(5, 1) = pk(0, 1) + r2
                pk(5, 2) = pk(0, 2)

                resc = Inters(pk, 6, Nothing, GradInBogenmass(58), 5, Nothing, 0, 3)
                pk(5, 0) = resc(0)
                pk(5, 1) = resc(1)
                pk(5, 2) = resc(2)

                pk(7, 0) = pk(5, 0)
                pk(7, 1) = pk(0, 1) - r2
                pk(6, 2) = pk(0, 2)

                resc = Inters(pk, 3, Nothing, GradInBogenmass(30), 5, Nothing, 0, 3)
                pk(4, 0) = resc(0)
                pk(4, 1) = resc(1)
                pk(4, 2) = resc(2)

                pk(8, 0) = pk(4, 0)
                pk(8, 1) = pk(7, 1)
                pk(8, 2) = pk(0, 2)

                AddLwPolyline(pk, 1, 11, False)

                pk(12, 0) = pk(6, 0) - distu
                pk(12, 1) = pk(6, 1)
                pk(12, 2) = pk(6, 2)
                pk(13, 0) = pk(0, 0) + distu
                pk(13, 1) = pk(0, 1)
                pk(13, 2) = pk(0, 2)

                AddLine(pk, 5, 7, 0, 0)
                AddLine(pk, 4, 8, 0, 0)
                AddLine(pk, 3, 9, 0, 0)
                If mM.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(5, "SY", False)
                    AddLine(pk, 12, 13, 0, 0)

                End If
                If mH.CheckState = CheckState.Checked Then
                    Layer.NummerSeiteSetzen(7, "SY", False)
                    AddLine(pk, 1, 11, 0, 0)
                End If
        End Select
        'Letztes Elementerkennung ermitteln(DwgHandle)
        DwgHandle = LetztesElement()

        ' The label is the general caption Sp.Zen(0) followed by the form name, Sp.Zen(1) to
        ' Sp.Zen(4).
        Dim bez As String = ""

        Select Case Wahl
            Case "11"
                bez = Sp.Zen(0) & " " & Sp.Zen(1)
            Case "21"
                bez = Sp.Zen(0) & " " & Sp.Zen(2)
            Case "31"
                bez = Sp.Zen(0) & " " & Sp.Zen(3)
            Case "41"
                bez = Sp.Zen(0) & " " & Sp.Zen(4)
        End Select

        Try
            ' Insertion option 0 passes True to InsertMR. Options 1 and 2 first call
            ' Layer.NullSetzen and pass False.
            Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                Case 0
                    Call InsertMR(a1, DwgHandle, "ZENDERO_ZENTRIERBOHRUNG_", 180, bez, "", True, -1)
                Case 1, 2
                    Call Layer.NullSetzen()
                    Call InsertMR(a1, DwgHandle, "ZENDERO_ZENTRIERBOHRUNG_", 180, bez, "", False, -1)
            End Select
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Draws the designation from AZ2 as an arrow with text (output 2/3), a multileader (4) or a
    ''' bar with an arrow and text (5/6). Outputs 3 and 6 mirror the arrow and text. The figure is
    ''' scaled from the chosen text height, and each part is recoloured when FarbeAnpassen is
    ''' checked.
    ''' </summary>
    Private Sub ZeichenText(ByVal wahl As String)
        Dim pk(,) As Double
        ReDim pk(20, 3)
        Dim res As Object
        Dim dwgHandle2 As Integer
        Dim dwgHandle As Integer
        ' Inside this method mH is a colour number and hides the form's mH check box.
        Dim mH As Integer
        Dim M23 As Double

        res = Nothing
        Dim skal As Double
        Dim TH As Double
        skal = Fu.MassstabSkalierungAsDouble(0)
        Dim str As String
        str = AZ2.Text
        ' The arrow marks that AnzeigeAK added are stripped. "|< DIN 332 - A2x5" loses | and then
        ' <, and the final Trim removes the leading space. "X >|" loses | and then >, leaving "X".
        str = str.Trim(New Char() {CChar("|")}).Trim(New Char() {CChar("<")}).Trim(New Char() {CChar(">")}).Trim()
        Dim DV As Object
        DV = Nothing
        'TEXTSTYLE Setzen
        TextStyle_PM()

        ' Height numbers 1 to 8 map to 2.5, 3.5, 5, 7, 10, 14, 20 and 30. The colour comes from
        ' layer entries 11 to 15, and heights 5 to 8 all use entry 15.
        Select Case CShort(Reg.Lesen(Key, "TextHöhe"))
            Case 1
                TH = 2.5
                mH = CInt(Layer.RegLesen(11).AKFarbe)
            Case 2
                TH = 3.5
                mH = CInt(Layer.RegLesen(12).AKFarbe)
            Case 3
                TH = 5
                mH = CInt(Layer.RegLesen(13).AKFarbe)
            Case 4
                TH = 7
                mH = CInt(Layer.RegLesen(14).AKFarbe)
            Case 5
                TH = 10
                mH = CInt(Layer.RegLesen(15).AKFarbe)
            Case 6
                TH = 14
                mH = CInt(Layer.RegLesen(15).AKFarbe)
            Case 7
                TH = 20
                mH = CInt(Layer.RegLesen(15).AKFarbe)
            Case 8
                TH = 30
                mH = CInt(Layer.RegLesen(15).AKFarbe)
        End Select

        ' M23 scales the figure with the text. TH 3.5 gives 0.35, so the arrow below reaches 4.2
        ' along x and 2.45 above and below the axis.
        M23 = TH / 10
        Layer.NummerSeiteSetzen(6, "SY", False)

        Select Case wahl
            Case "12", "22", "32", "42", "13", "23", "33", "43"
                'L-Form
                pk(0, 0) = 0
                pk(0, 1) = 0
                pk(0, 2) = 0
                pk(1, 0) = 12 * M23
                pk(1, 1) = 7 * M23
                pk(1, 2) = pk(0, 2)

                pk(2, 0) = pk(0, 0)
                pk(2, 1) = pk(0, 1)
                pk(2, 2) = pk(0, 2)

                pk(3, 0) = pk(1, 0)
                pk(3, 1) = pk(0, 1) - 7 * M23
                pk(3, 2) = pk(0, 2)

                pk(4, 0) = pk(3, 0)
                pk(4, 1) = pk(0, 0)
                pk(4, 2) = pk(0, 2)

                ' The handle of the last element before drawing is kept, so InsertMR can group
                ' everything created after it.
                dwgHandle2 = LetztesElement()

                res = AddLwPolyline(pk, 1, 3, False)
                If FarbeAnpassen.Checked Then
                    FarbeÄndern(Nothing, res, mH)
                End If

                Select Case wahl
                    ' For output 3 MIRRTEXT is set to 0, which keeps mirrored text readable. The
                    ' arrow and then the text are each passed to MirrorObjekt with point 0 and an
                    ' angle of π/2.
                    Case "13", "23", "33", "43"
                        ParameterSet("MIRRTEXT", 0)
                        'AZ2 vor Form spiegeln um andere Richtung zu erreichen

                        res = MirrorObjekt(res, pk, 0, Nothing, Math.PI / 2, True)
                        res = AddText(pk, 4, str, CSng(TH), "LM")
                        res.StyleName = "PM mechanical"
                        res = MirrorObjekt(res, pk, 0, Nothing, Math.PI / 2, True)
                    Case Else
                        res = AddText(pk, 4, str, CSng(TH), "LM")
                        res.StyleName = "PM mechanical"
                End Select
                If FarbeAnpassen.Checked Then
                    FarbeÄndern(Nothing, res, mH)
                End If

                dwgHandle = LetztesElement()

                Layer.NullSetzen()
                ' The arrow and text are grouped on layer zero, and no label is passed.
                InsertMR(dwgHandle2, dwgHandle, "ZENDERO_ZENTRIERBOHRUNG_", -1, "", "", False, -1)
            Case "14", "24", "34", "44"

                ' The multileader variant uses no pk points and no InsertMR grouping. The style is
                ' set up with 3.5, and the leader text gets TH and the scale.
                ParameterSet("OSMODE", 512)
                Layer.NummerSeiteSetzen(6, "SY", False)

                addPmMleaderStandardStyle("ZENTRIERBOHRUNG", 3.5F)
                res = addMLeaderText(str, TH, TH, 0, skal, -1, -1)
                If FarbeAnpassen.Checked Then
                    FarbeÄndern(Nothing, res, mH)
                End If

            Case "15", "25", "35", "45", "16", "26", "36", "46"

                'T - Form

                pk(0, 0) = 0
                pk(0, 1) = 0
                pk(0, 2) = 0

                pk(1, 0) = 3 * M23
                pk(1, 1) = 7 * M23
                pk(1, 2) = pk(0, 2)

                pk(2, 0) = pk(1, 0)
                pk(2, 1) = -(7 * M23)
                pk(2, 2) = pk(0, 2)

                pk(3, 0) = pk(0, 0) + (M23 * 15)
                pk(3, 1) = pk(1, 1)
                pk(3, 2) = pk(0, 2)

                pk(4, 0) = pk(1, 0)
                pk(4, 1) = pk(0, 0)
                pk(4, 2) = pk(0, 2)

                pk(5, 0) = pk(3, 0)
                pk(5, 1) = pk(2, 1)
                pk(5, 2) = pk(0, 2)

                pk(6, 0) = pk(3, 0)
                pk(6, 1) = pk(0, 0)
                pk(6, 2) = pk(0, 2)

                dwgHandle2 = LetztesElement()

                res = AddLine(pk, 1, 2, 0, 0)

                Select Case wahl
                    ' Output 6 mirrors the bar, the arrow and the text one after another, like
                    ' output 3. Each part is recoloured after mirroring.
                    Case "16", "26", "36", "46"
                        ParameterSet("MIRRTEXT", 0)
                        res = MirrorObjekt(res, pk, 0, Nothing, Math.PI / 2, True)
                        If FarbeAnpassen.Checked Then
                            FarbeÄndern(Nothing, res, mH)
                        End If
                        res = AddLwPolyline(pk, 3, 5, False)
                        res = MirrorObjekt(res, pk, 0, Nothing, Math.PI / 2, True)
                        If FarbeAnpassen.Checked Then
                            FarbeÄndern(Nothing, res, mH)
                        End If


                        res = AddText(pk, 6, str, CSng(TH), "LM")
                        res.StyleName = "PM mechanical"
                        res = MirrorObjekt(res, pk, 0, Nothing, Math.PI / 2, True)
                    Case Else
                        'hier keine Spiegelung - Zentrierbohrung für 1.Winkel A
                        If FarbeAnpassen.Checked Then
                            FarbeÄndern(Nothing, res, mH)
                        End If

                        res = AddLwPolyline(pk, 3, 5, False)
                        If FarbeAnpassen.Checked Then
                            FarbeÄndern(Nothing, res, mH)
                        End If
                        res = AddText(pk, 6, str, CSng(TH), "LM")
                        res.StyleName = "PM mechanical"

                End Select
                ' This recolours the last created part, which is the text in both variants.
                If FarbeAnpassen.Checked Then
                    FarbeÄndern(Nothing, res, mH)
                End If
                dwgHandle = LetztesElement()

                Layer.NullSetzen()
                InsertMR(dwgHandle2, dwgHandle, "ZENDERO_ZENTRIERBOHRUNG_", -1, "", "", False, -1)
        End Select

    End Sub

    ''' <summary>
    ''' Refreshes the preview picture and AZ2 from the current form, standard, output kind and
    ''' selected L2 row. It also switches the symbol options and the DIN/ISO choice on or off
    ''' depending on whether a symbol or a text is chosen.
    ''' </summary>
    Private Sub AnzeigeAK()
        'Layout für die Definitionen
        Dim Disable(1) As Boolean
        'Aktuelle Form-ZeichnungsAnzeige setzen
        Dim r As DataGridViewRow

        ' Throws if L2 has no selected row, so it may only run after ListeEinlesen.
        r = L2.Rows.Item(L2.SelectedRows(0).Index)

        Dim WahlN As String = CStr(CInt(Reg.Lesen(Key, "Wahl")))
        Dim ArtN As String = CStr(CInt(Reg.Lesen(Key, "Art")))

        Dim schnitt As String


        Dim Prof As String
        Dim Prof1 As String
        Prof = ""
        Prof1 = ""
        schnitt = ""
        Select Case WahlN
            Case "1"
                schnitt = "R"
                BildAnzeigen("Zentriebohrung_R.wmf", InfoBild)
            Case "2"
                schnitt = "A"
                BildAnzeigen("Zentriebohrung_A.wmf", InfoBild)
            Case "3"
                schnitt = "B"
                BildAnzeigen("Zentriebohrung_B.wmf", InfoBild)
            Case "4"
                schnitt = "C"
                BildAnzeigen("Zentriebohrung_C.wmf", InfoBild)
        End Select

        ' For form A with d1 2 and d2 4.25, DIN gives "DIN 332 - A2x4.25" and ISO gives "ISO 6411
        ' - A2/4.25".
        Select Case CInt(Reg.Lesen(Key, "DINISO"))

            Case 0 'DIN
                schnitt = "DIN 332 - " & schnitt & r.Cells("d1").Value.ToString.Trim & "x" & r.Cells("d2").Value.ToString.Trim
            Case 1 'ISO
                schnitt = "ISO 6411 - " & schnitt & r.Cells("d1").Value.ToString.Trim & "/" & r.Cells("d2").Value.ToString.Trim
        End Select
        Disable(0) = True
        ' Output 1 (symbol) enables the symbol options and disables DIN/ISO; outputs 2 to 6 do the
        ' reverse. The added marks <, >, |< and >| show the arrow direction and are trimmed off
        ' again in ZeichenText.
        Select Case ArtN
            Case "1"
                Disable(0) = True : Disable(1) = False
                AZ2.Text = schnitt
            Case "2"
                Disable(0) = False : Disable(1) = True
                AZ2.Text = "< " & schnitt
            Case "3"

                Disable(0) = False : Disable(1) = True
                AZ2.Text = schnitt & " >"
            Case "4"
                Disable(0) = False : Disable(1) = True
                AZ2.Text = schnitt
            Case "5"
                Disable(0) = False : Disable(1) = True
                AZ2.Text = "|< " & schnitt
            Case "6"
                Disable(0) = False : Disable(1) = True
                AZ2.Text = schnitt & " >|"
        End Select

        mM.Enabled = Disable(0)
        vZ.Enabled = Disable(0)
        mH.Enabled = Disable(0)
        Einfügen.Enabled = Disable(0)
        DIN.Enabled = Disable(1)
        ISO.Enabled = Disable(1)

    End Sub
    ''' <summary>
    ''' Moving the mouse over the panels or the menus passes the form to Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles SC1.Panel2.MouseMove, SC1.Panel1.MouseMove, mnuTS.MouseMove, Wahl.MouseMove, mnuTsAus.MouseMove, TextHöhe.MouseMove
        Fu.FormVordergrund(Me)
    End Sub


End Class
