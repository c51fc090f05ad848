' Builds a helical thread solid in BricsCAD, either on a shaft (DIN13W, DIN103W) or inside a
' through or blind hole (DIN13GD, DIN13GS). The node chosen in L1 fixes the kind, L2 lists the
' rows of the matching GewindeListen table, and the numeric fields give the length, the chamfers,
' the run-out and the number of starts. Every user change is written at once through Reg.Schreiben
' and read back on the next load. The field aktuall gates all change handlers, so updates made by
' the code itself never re-enter them. EingabePrüfen keeps the length fields consistent, AnzeigeAK
' enables only the fields the chosen kind uses, and Erstellen dispatches to ErstellenWelle or
' ErstellenGewinde, which sketch a profile in a Pkt table, sweep it along a helix, trim it and add
' run-out, chamfers and helper geometry.
Imports PellaTra.Fu3D
''' <summary>
''' Persistent state lives in Reg, under Key for this form and under the Einstellungen section for
''' Ha3D, Ma3D, mH3D, De3D, mTT and MlÜs; the form itself keeps only aktuall.
''' </summary>
Public Class GewindeEcht3D
    '-------------------------------------------------Variablen-----------------------------------------------------------
    Public Const Key As String = "3DGC"
    ''' <summary>
    ''' Starts False, so nothing is stored while Load fills the controls. Code that sets control
    ''' values itself clears it, and every handler that stores or recomputes checks it first.
    ''' </summary>
    Public aktuall As Boolean   'Eingabefelder aktuell?
    '--------------------------------------------------------------------------------------------------------------------------
    Public Const StartCode As String = "3_GC"
    Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    '-------------------------------------------------Subroutinen--------------------------------------------------------------
    Private Sub GewindeEcht3D_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' Each Vorgabe call pairs a key under Key with a starting value; every key that Load later
        ' reads under Key appears here, and the lengths are strings with a decimal comma such as
        ' "5,0".
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 450)
        Reg.Vorgabe(Key, "Wmax", 780)
        Reg.Vorgabe(Key, "Hmin", 630)
        Reg.Vorgabe(Key, "Hmax", 650)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "LGe", False)
        Reg.Vorgabe(Key, "POS_Browser", ("DIN13W"))
        ' The key name is built from the stored POS_Browser value, so this call must follow the
        ' POS_Browser call. Each tree node gets its own KBEZ_ key, for example KBEZ_DIN13W, which
        ' holds the L2 index last chosen for that node.
        Reg.Vorgabe(Key, "KBEZ_" & Reg.Lesen(Key, "POS_Browser"), 0)
        Reg.Vorgabe(Key, "LGe", False)
        Reg.Vorgabe(Key, "LG", "5,0")
        Reg.Vorgabe(Key, "LGG", "10,0")
        Reg.Vorgabe(Key, "LGS", "15,0")
        Reg.Vorgabe(Key, "GA", 0)
        Reg.Vorgabe(Key, "F1", "0,0")
        Reg.Vorgabe(Key, "F2", "0,0")
        Reg.Vorgabe(Key, "BrowserAnzeigeArt", 2)
        Reg.Vorgabe(Key, "aGG", 1)

        ' Captions are taken from fixed positions of Sp.GC3, Sp.Alle and Sp.AL3; only the two
        ' bore-length labels and the F2 suffix are literal text.
        Me.Text = Sp.GC3(0) & Programm.Überschrift
        L2_T.Text = Sp.GC3(1)
        Lg_T.Text = Sp.GC3(2)
        Lg_BG_T.Text = "Bohrungslänge bis Grund (BG)"
        Lg_BS_T.Text = "Bohrungslänge bis Spitze  (BS)"
        GA.Text = Sp.GC3(3)
        GA0.Text = Sp.GC3(5)
        GA1.Text = Sp.GC3(7)
        GA2.Text = Sp.GC3(9)
        LGe.Text = Sp.GC3(11)
        F1_T.Text = Sp.GC3(12)
        F2_T.Text = Sp.GC3(14) & " (am Einfügepunkt)"
        aGG_T.Text = Sp.GC3(16)
        mnuText.Text = Sp.Alle(12)
        mnuTextUndBilder.Text = Sp.Alle(13)
        Ha.Text = Sp.AL3(0)
        Ma.Text = Sp.AL3(1)
        mH.Text = Sp.AL3(2)
        DezAnzeigeT.Text = Sp.AL3(4)

        ' The form stays hidden while its controls are filled. The Einstellungen flag mTT decides
        ' whether the control box is shown and whether TT is active and given a text for each
        ' control.
        Me.Visible = False
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(L1, Sp.GC3(19))
            TT.SetToolTip(GA, Sp.GC3(4))
            TT.SetToolTip(GA0, Sp.GC3(6))
            TT.SetToolTip(GA1, Sp.GC3(8))
            TT.SetToolTip(GA2, Sp.GC3(10))
            TT.SetToolTip(F1_T, Sp.GC3(13))
            TT.SetToolTip(F2_T, Sp.GC3(15))
            TT.SetToolTip(aGG_T, Sp.GC3(17))
            TT.SetToolTip(InfoBild, Sp.Alle(67))
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsOK.ToolTipText = Sp.GC3(18)
            mnuTsWählen.ToolTipText = Sp.AL3(5)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' The order matters here. BrowserAnzeige selects the L1 node that GewindeListeLaden and
        ' AnzeigeAK read, and GewindeListeLaden fills L2 before it applies the stored index.
        ' Because aktuall is still False, the selection events raised here store nothing.
        BrowserAnzeige()

        LGe.Checked = Reg.Lesen(Key, "LGe")
        GewindeListeLaden()
        Lg.Value = Reg.Lesen(Key, "LG")
        Lg_BG.Value = Reg.Lesen(Key, "LGG")
        Lg_BS.Value = Reg.Lesen(Key, "LGS")

        ' A stored GA value outside 0 to 2 leaves all three radio buttons unchecked.
        Select Case CInt(Reg.Lesen(Key, "GA"))
            Case 0 : GA0.Checked = True
            Case 1 : GA1.Checked = True
            Case 2 : GA2.Checked = True
        End Select
        ' These assignments raise ValueChanged, but with aktuall False none of them triggers
        ' EingabePrüfen or a write.
        F1.Value = Reg.Lesen(Key, "F1")
        F2.Value = Reg.Lesen(Key, "F2")
        aGG.Value = Reg.Lesen(Key, "aGG")

        Ha.Checked = Reg.Lesen("Einstellungen", "Ha3D")
        Ma.Checked = Reg.Lesen("Einstellungen", "Ma3D")
        mH.Checked = Reg.Lesen("Einstellungen", "mH3D")
        De.Value = Reg.Lesen("Einstellungen", "De3D")

        mnuTS.Cursor = Cursors.Hand

        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' Applies the De3D decimal places to the five length fields before the form is shown.
        DezimalstellenAnzeigeEinstellen()

        '*************************
        Select Case CInt(Reg.Lesen(Key, "BrowserAnzeigeArt"))
            Case 1 : mnuText_Click(eventSender, eventArgs)
            Case 2 : mnuTextUndBilder_Click(eventSender, eventArgs)
        End Select
        AnzeigeAK()

        ' The window layout is applied while aktuall is still False, so the Move and Resize
        ' handlers do not store intermediate sizes. User changes are saved only from the next line
        ' on.
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        aktuall = True
    End Sub

    Private Sub GewindeEcht3D_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Switches the helper and centre lines only after the form is visible. The form is
        ' disabled and shows a wait cursor meanwhile, so no input arrives during the switch.
        Cursor = Cursors.WaitCursor
        Me.Enabled = False
        HilfslinieEinAus(Ha)
        MittellinieEinAus(Ma)
        Me.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub GewindeEcht3D_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' The title-bar help opens 3d2_echtgewinde.html, while the menu help button opens
        ' 3d2_gewinde.html.
        Dim HelpFile As String = "3d2_echtgewinde.html"
        Call HilfeDateiStart(HelpFile)
    End Sub
    Private Sub Gewinde3DFormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles MyBase.FormClosing
        Call StarteBefehl(StartCode, "*L", "")
    End Sub

    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        ' Geometry is saved only once Load has finished. mnuTsMin also clears aktuall, so a
        ' minimized window is never stored.
        If aktuall Then FormMove(Me)
    End Sub
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub
    Private Sub GewindeEcht3D_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub

    Private Sub BrowserAnzeige()
        ' Rebuilds the four fixed nodes. Each node's Name is the value stored as POS_Browser and
        ' matched against throughout the form. The two numbers choose the node's image in
        ' text-with-images mode.
        L1.Nodes.Clear()
        L1.Nodes.Add("DIN13W", Sp.Alle(16) & " - Welle", 0, 0)
        L1.Nodes.Add("DIN13GD", Sp.Alle(16) & " - Durchgangsgewinde", 2, 2)
        L1.Nodes.Add("DIN13GS", Sp.Alle(16) & " - Sacklochgewinde", 3, 3)
        L1.Nodes.Add("DIN103W", Sp.Alle(60) & " - Welle", 1, 1)

        Dim NodesListe As String = Reg.Lesen(Key, "POS_Browser")
        ' Find searches all levels for the stored name. If nothing matches, the result is empty,
        ' L1sn(0) throws, and the Catch block falls back to the first node.
        Try
            Dim L1sn() As TreeNode = L1.Nodes.Find(NodesListe, True)
            L1.SelectedNode = L1sn(0)
        Catch ex As Exception
            ' aktuall is cleared around the fallback so AfterSelect does not reload the list or
            ' store inputs. It is then restored to its old value, which is False during Load.
            Dim aktuallAlt As Boolean = aktuall
            aktuall = False
            L1.SelectedNode = L1.Nodes(0)
            Reg.Schreiben(Key, "POS_Browser", L1.SelectedNode.Name)
            aktuall = aktuallAlt
        End Try
    End Sub
    ''' <summary>
    ''' When the user picks a new kind, the handler remembers it, refills L2 from that kind's table
    ''' with its own saved size index, adjusts the enabled fields and recomputes the bore lengths
    ''' and chamfer caps. Setting L2.SelectedIndex inside GewindeListeLaden can also raise
    ''' L2_SelectedIndexChanged, which runs EingabePrüfen(3) a second time.
    ''' </summary>
    Private Sub L1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L1.AfterSelect
        If aktuall Then
            Reg.Schreiben(Key, "POS_Browser", L1.SelectedNode.Name)
            GewindeListeLaden()
            AnzeigeAK()
            EingabePrüfen(3)
        End If
    End Sub
    Private Sub L1_DoubleClick(sender As Object, e As EventArgs) Handles L1.DoubleClick
        ' A double click builds the thread at once, the same as mnuTsOK, with no object selection.
        Erstellen(False)
    End Sub

    Private Sub mnuText_Click(sender As Object, e As EventArgs) Handles mnuText.Click
        ' Both menu handlers only store the mode; BrowserAnzeigeArtSetzen reads it back and
        ' applies it.
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
        BrowserAnzeigeArtSetzen()
    End Sub
    Private Sub mnuTextUndBilder_Click(sender As Object, e As EventArgs) Handles mnuTextUndBilder.Click
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
        BrowserAnzeigeArtSetzen()
    End Sub
    Private Sub BrowserAnzeigeArtSetzen()
        ' Mode 1 removes the images and uses item height 20 with font size 8. Mode 2 uses
        ' ImageListGewindeEcht with item height 50 and font size 10. The new font keeps the old
        ' name, style and unit; only the size changes. Any other stored value changes nothing.
        Select Case CInt(Reg.Lesen(Key, "BrowserAnzeigeArt"))
            Case 1
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
                mnuText.Checked = True
                mnuTextUndBilder.Checked = False
                L1.ImageList = Nothing
                L1.ItemHeight = 20
                L1.Indent = 0
                L1.Font = New Font(L1.Font.Name, 8, L1.Font.Style, L1.Font.Unit)
            Case 2
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
                mnuTextUndBilder.Checked = True
                mnuText.Checked = False
                L1.ImageList = ImageListGewindeEcht
                L1.ItemHeight = 50
                L1.Indent = 0
                L1.Font = New Font(L1.Font.Name, 10, L1.Font.Style, L1.Font.Unit)
        End Select
    End Sub

    Private Sub LGe_CheckedChanged(sender As Object, e As EventArgs) Handles LGe.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "LGe", LGe.Checked)
    End Sub
    Private Sub L2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L2.SelectedIndexChanged
        If aktuall Then
            ' The index is stored per kind under KBEZ_ plus the current POS_Browser, so switching
            ' kinds restores each kind's own size. Case 3 then recomputes the blind-hole tip depth
            ' and caps the chamfers for the new size.
            Reg.Schreiben(Key, "KBEZ_" & Reg.Lesen(Key, "POS_Browser"), L2.SelectedIndex)
            EingabePrüfen(3)
        End If
    End Sub

    Private Sub Lg_ValueChanged(sender As Object, e As EventArgs) Handles Lg.ValueChanged
        ' Each length field passes its own case number to EingabePrüfen: 0 for Lg, 1 for Lg_BG, 2
        ' for Lg_BS, 4 for F1 and 5 for F2.
        If aktuall Then EingabePrüfen(0)
    End Sub
    Private Sub G1_M1_Click(sender As Object, e As EventArgs) Handles G1_M1.Click
        ' Eingabe_Messen fills Lg from a measurement. Unlike the bore-length buttons, no explicit
        ' EingabePrüfen call follows here.
        If aktuall Then Eingabe_Messen(Me, Lg)
    End Sub
    Private Sub Lg_BG_ValueChanged(sender As Object, e As EventArgs) Handles Lg_BG.ValueChanged
        If aktuall Then EingabePrüfen(1)
    End Sub
    Private Sub Lg_BG_M_Click(sender As Object, e As EventArgs) Handles Lg_BG_M.Click
        If aktuall Then
            Eingabe_Messen(Me, Lg_BG)
            ' Called explicitly after measuring so that Lg_BS follows the new Lg_BG.
            EingabePrüfen(1)
        End If
    End Sub
    Private Sub Lg_BS_ValueChanged(sender As Object, e As EventArgs) Handles Lg_BS.ValueChanged
        If aktuall Then EingabePrüfen(2)
    End Sub
    Private Sub Lg_BS_M_Click(sender As Object, e As EventArgs) Handles Lg_BS_M.Click
        If aktuall Then
            Eingabe_Messen(Me, Lg_BS)
            EingabePrüfen(2)
        End If
    End Sub
    Private Sub G1_M2_Click(sender As Object, e As EventArgs) Handles G1_M2.Click
        If aktuall Then Eingabe_Messen(Me, F1)
    End Sub
    Private Sub G1_M3_Click(sender As Object, e As EventArgs) Handles G1_M3.Click
        If aktuall Then Eingabe_Messen(Me, F2)
    End Sub

    Private Sub GA0_CheckedChanged(sender As Object, e As EventArgs) Handles GA0.CheckedChanged
        ' Only the button that becomes checked stores its index, so a switch writes GA once.
        ' AnzeigeAK then enables F1 only while GA0 is checked.
        If aktuall And GA0.Checked Then
            Reg.Schreiben(Key, "GA", 0)
            AnzeigeAK()
        End If
    End Sub
    Private Sub GA1_CheckedChanged(sender As Object, e As EventArgs) Handles GA1.CheckedChanged
        If aktuall And GA1.Checked Then
            Reg.Schreiben(Key, "GA", 1)
            AnzeigeAK()
        End If
    End Sub
    Private Sub GA2_CheckedChanged(sender As Object, e As EventArgs) Handles GA2.CheckedChanged
        If aktuall And GA2.Checked Then
            Reg.Schreiben(Key, "GA", 2)
            AnzeigeAK()
        End If
    End Sub
    Private Sub F1_ValueChanged(sender As Object, e As EventArgs) Handles F1.ValueChanged
        If aktuall Then EingabePrüfen(4)
    End Sub

    Private Sub F2_ValueChanged(sender As Object, e As EventArgs) Handles F2.ValueChanged
        If aktuall Then EingabePrüfen(5)
    End Sub

    Private Sub aGG_ValueChanged(sender As Object, e As EventArgs) Handles aGG.ValueChanged
        ' aGG is stored without any cross-check. Both build methods divide by it and unite aGG − 1
        ' rotated copies of the thread.
        If aktuall Then Reg.Schreiben(Key, "aGG", aGG.Value)
    End Sub

    Private Sub ha_CheckedChanged(sender As Object, e As EventArgs) Handles Ha.CheckedChanged
        If aktuall Then
            ' Ha3D, Ma3D, mH3D and De3D are kept in the Einstellungen section, not under Key.
            Reg.Schreiben("Einstellungen", "Ha3D", Ha.Checked)
            HilfslinieEinAus(Ha)
        End If
    End Sub
    Private Sub Ma_CheckedChanged(sender As Object, e As EventArgs) Handles Ma.CheckedChanged
        If aktuall Then
            Reg.Schreiben("Einstellungen", "Ma3D", Ma.Checked)
            MittellinieEinAus(Ma)
        End If
    End Sub
    Private Sub mH_CheckedChanged(sender As Object, e As EventArgs) Handles mH.CheckedChanged
        If aktuall Then Reg.Schreiben("Einstellungen", "mH3D", mH.Checked)
    End Sub
    Private Sub GewindeEcht3D_InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ' Opens the zoom view with the value in InfoBild's Tag and InfoBild's back colour.
        ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub
    Private Sub De_ValueChanged(sender As Object, e As EventArgs) Handles De.ValueChanged
        If aktuall Then
            Reg.Schreiben("Einstellungen", "De3D", De.Value)
            DezimalstellenAnzeigeEinstellen()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the length fields consistent after the field named by Art changed: 0 Lg, 1 Lg_BG, 2
    ''' Lg_BS, 3 kind or size, 4 F1, 5 F2. It looks up the selected row in the current node's table,
    ''' derives Strecke, the tip height of a 118° cone on the nut core diameter, applies that case's
    ''' rule, and then stores all five fields.
    ''' </summary>
    Private Sub EingabePrüfen(Art As Short)
        Dim BG As Double = Lg_BG.Value
        Dim BS As Double = Lg_BS.Value
        Dim MuAD As Double
        Dim MxD As Double       'Mutterkerndurchmesser
        Dim LiGePa As LiGe
        Dim Wa As Double

        Dim Radius As Double
        Dim Strecke As Double

        ' A fresh LiGe stands in until a node name matches; all four current node names are
        ' covered by the Select.
        LiGePa = New LiGe()
        Wa = 118

        Select Case L1.SelectedNode.Name
            Case "DIN13W", "DIN13GD", "DIN13GS"
                LiGePa = GewindeListen(Gewindeart.DIN13)
            Case "DIN103W"
                LiGePa = GewindeListen(Gewindeart.TR_DIN103)
        End Select
        ' The table row comes from L2.SelectedIndex, so L2 must be filled and have a selection
        ' before any check runs.
        MxD = LiGePa.LG(L2.SelectedIndex).MutterKern
        MuAD = LiGePa.LG(L2.SelectedIndex).MutterAußen / 2

        ' Radius is the slant side, MxD/2 divided by sin 59°, and Pythagoras then gives the cone
        ' height, which equals MxD/2 divided by tan 59°. For example, MxD = 10 gives Radius ≈
        ' 5.833 and Strecke ≈ √(34.02 − 25) ≈ 3.004.
        Radius = MxD / 2 / Math.Sin(Wa / 2 * (Math.PI / 180))
        Strecke = MxD / 2
        Strecke = (Math.Sqrt((Radius * Radius) - (Strecke * Strecke)))

        ' Cleared so that the assignments below do not fire the ValueChanged handlers and recurse
        ' into this method; it is set again at the end.
        aktuall = False
        Try
            Select Case Art
                Case 0      'Lg
                    ' In case 0 a longer thread pushes the bore bottom down with it and keeps
                    ' Lg_BS = Lg_BG + Strecke. The thread is also never shorter than both chamfers
                    ' together: F1 = 1 and F2 = 1.5 raise Lg = 2 to 2.5.
                    If Lg.Value > Lg_BG.Value Then
                        Lg_BG.Value = Lg.Value
                        Lg_BS.Value = Lg_BG.Value + Strecke
                    End If
                    If (F1.Value + F2.Value) > Lg.Value Then Lg.Value = F1.Value + F2.Value
                ' Cases 1 and 2 keep the tip exactly Strecke below the bore bottom, whichever
                ' field was edited. With Strecke ≈ 3.004, Lg_BG = 20 gives Lg_BS ≈ 23.004, and
                ' Lg_BS = 25 gives Lg_BG ≈ 21.996.
                Case 1 : Lg_BS.Value = Lg_BG.Value + Strecke
                Case 2 : Lg_BG.Value = Lg_BS.Value - Strecke
                ' Case 3 follows a change of kind or size. Strecke may have changed, and each
                ' chamfer is capped at MuAD, which is half the MutterAußen value.
                Case 3
                    Lg_BS.Value = Lg_BG.Value + Strecke
                    If MuAD < F1.Value Then F1.Value = MuAD
                    If MuAD < F2.Value Then F2.Value = MuAD
                Case 4
                    If MuAD < F1.Value Then F1.Value = MuAD
                Case 5
                    If MuAD < F2.Value Then F2.Value = MuAD
            End Select
        Catch ex As Exception
            Lg.Value = Reg.Lesen(Key, "Lg")
            Lg_BG.Value = Reg.Lesen(Key, "LgG")
            Lg_BS.Value = Reg.Lesen(Key, "LgS")
            F1.Value = Reg.Lesen(Key, "F1")
            F2.Value = Reg.Lesen(Key, "F2")
        End Try

        ' All five fields are written in every case, so Reg holds what the fields show after each
        ' check.
        Reg.Schreiben(Key, "Lg", Lg.Value)
        Reg.Schreiben(Key, "LgG", Lg_BG.Value)
        Reg.Schreiben(Key, "LgS", Lg_BS.Value)
        Reg.Schreiben(Key, "F1", F1.Value)
        Reg.Schreiben(Key, "F2", F2.Value)

        aktuall = True
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            ' Stores the menu check and lets FensterAnpassen rebuild the window with the new
            ' state.
            FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        Erstellen(False)
    End Sub
    Private Sub mnuTsWählen_Click(sender As Object, e As EventArgs) Handles mnuTsWählen.Click
        Erstellen(True)
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is off while the window minimizes, so Move and Resize do not save the minimized
        ' geometry.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim HelpFile As String = "3d2_gewinde.html"
        Call HilfeDateiStart(HelpFile)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Chooses the table and the info picture for the selected node, lists every table row in L2 as
    ''' "M " or "TR " plus its nd value, and restores the index stored for this node. DIN103W shows
    ''' the same picture file as DIN13W.
    ''' </summary>
    Public Sub GewindeListeLaden()
        Dim GW As Short
        Dim n As Short
        Dim Gewinde As String = ""
        Dim LiGePa As LiGe = New LiGe()

        L2.Items.Clear()

        Select Case L1.SelectedNode.Name
            Case "DIN13W"
                GW = Gewindeart.DIN13
                BildAnzeigen("EchtgewindeDIN13_W.wmf", InfoBild)
            Case "DIN13GD"
                GW = Gewindeart.DIN13
                BildAnzeigen("EchtgewindeDIN13_BD.wmf", InfoBild)
            Case "DIN13GS"
                GW = Gewindeart.DIN13
                BildAnzeigen("EchtgewindeDIN13_BS.wmf", InfoBild)
            Case "DIN103W"
                GW = Gewindeart.TR_DIN103
                BildAnzeigen("EchtgewindeDIN13_W.wmf", InfoBild)
        End Select

        LiGePa = GewindeListen(GW)

        ' Anzahl is the row count. Row n of LiGePa.LG becomes item n of L2, so L2.SelectedIndex is
        ' used elsewhere as a direct LG index.
        For n = 0 To LiGePa.Anzahl - 1
            Select Case GW
                Case Gewindeart.DIN13
                    Gewinde = "M " & LiGePa.LG(n).nd
                Case Gewindeart.ISO1
                    Gewinde = "M " & LiGePa.LG(n).nd
                Case Gewindeart.TR_DIN103
                    Gewinde = "TR " & LiGePa.LG(n).nd
            End Select
            L2.Items.Add(Gewinde)
        Next

        ' The stored index is applied as read. When aktuall is True, this raises
        ' L2_SelectedIndexChanged, which writes the index back and runs EingabePrüfen(3).
        L2.SelectedIndex = Reg.Lesen(Key, "KBEZ_" & Reg.Lesen(Key, "POS_Browser"))
    End Sub
    ''' <summary>
    ''' Enables the input groups the selected kind uses. N holds five flags: 0 the F1 group, 1 the
    ''' F2 group, 2 the GA run-out options, 3 the Lg_BG group, 4 the Lg_BS group. For both shaft
    ''' kinds F1 is usable only with GA0 checked and the bore lengths stay off. A through hole
    ''' always allows F1 but has no run-out. A blind hole has no F1 but enables both bore lengths.
    ''' </summary>
    Public Sub AnzeigeAK()
        Dim N As Boolean() = New Boolean() {Me.GA0.Checked, True, True, False, False}

        Select Case L1.SelectedNode.Name
            Case "DIN13W"
            Case "DIN13GD"
                N(0) = True
                N(2) = False
            Case "DIN13GS"
                N(0) = False
                N(3) = True
                N(4) = True
            Case "DIN103W"
        End Select

        F1_T.Enabled = N(0)
        G1_M2.Enabled = N(0)
        F1.Enabled = N(0)
        F2_T.Enabled = N(1)
        G1_M3.Enabled = N(1)
        F2.Enabled = N(1)
        GA.Enabled = N(2)
        Lg_BG_T.Enabled = N(3)
        Lg_BG.Enabled = N(3)
        Lg_BG_M.Enabled = N(3)
        Lg_BS_T.Enabled = N(4)
        Lg_BS.Enabled = N(4)
        Lg_BS_M.Enabled = N(4)
    End Sub

    Public Sub DezimalstellenAnzeigeEinstellen()
        Dim De1 As Decimal
        ' Reads De3D from Reg rather than from De, which gives the same value during Load because
        ' De's handler stores nothing until aktuall is set.
        De1 = Reg.Lesen("Einstellungen", "De3D")

        Lg.DecimalPlaces = CInt(De1)
        F1.DecimalPlaces = CInt(De1)
        F2.DecimalPlaces = CInt(De1)
        Lg_BG.DecimalPlaces = CInt(De1)
        Lg_BS.DecimalPlaces = CInt(De1)
    End Sub
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.Panel1.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove _
        , L1.MouseMove, GA.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

    ''' <summary>
    ''' Dispatches on the stored POS_Browser value, which BrowserAnzeige and L1_AfterSelect keep
    ''' equal to the selected node. Both shaft kinds go to ErstellenWelle and both hole kinds go to
    ''' ErstellenGewinde with the DIN13 table. mitAuswahl is True only when called from mnuTsWählen,
    ''' and it is passed on to erstellenEnde.
    ''' </summary>
    Private Sub Erstellen(ByVal mitAuswahl As Boolean)
        Dim ArGe As String
        ArGe = Reg.Lesen(Key, "POS_Browser")

        Select Case ArGe
            Case "DIN13W" : Call ErstellenWelle(mitAuswahl, GewindeListen(Gewindeart.DIN13), ArGe)
            Case "DIN13GD" : Call ErstellenGewinde(mitAuswahl, GewindeListen(Gewindeart.DIN13), ArGe)
            Case "DIN13GS" : Call ErstellenGewinde(mitAuswahl, GewindeListen(Gewindeart.DIN13), ArGe)
            Case "DIN103W" : Call ErstellenWelle(mitAuswahl, GewindeListen(Gewindeart.TR_DIN103), ArGe)
            Case Else : MsgBox("Fehler in der Art")
        End Select
    End Sub

    ''' <summary>
    ''' Builds an external thread. A tooth profile is drawn in Pkt, stood upright and placed at the
    ''' MuAD radius. It is then swept along a helix, trimmed to Lg1, repeated for aGG starts, and
    ''' given an optional tapered run-out at the lower end and chamfer rings. The axis line and
    ''' optional helper circles follow. Pkt rows hold x, y, z in columns 0 to 2; column 3 carries an
    ''' extra size, MuAD-based for rows 20 to 28 and RadiusInAusbuchtung results for profile rows.
    ''' </summary>
    Private Sub ErstellenWelle(ByVal mitAuswahl As Boolean, LI As LiGe, Art As String)
        Dim N As Short
        Dim Z As Short
        Dim F As Integer
        Dim hm As Double
        Dim hW, hl As Double
        Dim Zeile As String
        Dim Zeile1, Zeile2 As Array
        Dim PXLd As String
        Dim Ieb As String
        Dim MlÜs As Double
        Dim Pkt(30, 3) As Double

        Dim D2 As Double
        Dim D3 As Double
        Dim Lg1 As Double

        Dim Radius As Double
        Dim Strecke As Double
        Dim Hr As Double
        Dim Alp As Double

        Dim Ergebnis As Object
        Dim Sw As Double
        Dim Art1 As String

        '*******************
        Dim F1w As Double
        Dim F2w As Double
        Dim Fau As Boolean
        Dim Fin As Boolean
        Dim GA0w As Boolean
        Dim MuAD As Double
        Dim MiAD As Double
        Dim BoAD As Double
        Dim BoiD As Double

        Dim eX As Double
        Dim Polkreisradius As Double
        Dim PolkreisradiusL As Double
        Dim Schritt As Double

        Dim BiReg1 As BricscadDb.AcadRegion
        Dim Helix As BricscadDb.AcadHelix
        Dim Has1, Has2, Has3 As BricscadDb.Acad3DSolid
        Dim LGeHs As BricscadDb.AcHelixTwistType
        '*********************
        N = L2.SelectedIndex
        Art1 = ""
        ' When F is −1 the method jumps to Schluss before anything is drawn; the point rows are
        ' still filled first.
        F = ErstellenStart(Me, mnuTsFix)

        ' MlÜs is how far the axis line reaches past each end, scaled by
        ' MassstabSkalierungAsDouble(0).
        MlÜs = CDbl(Reg.Lesen("Einstellungen", "MlÜs")) * MassstabSkalierungAsDouble(0)

        ' The four radii are halves of the diameters in the row chosen by L2.
        MuAD = LI.LG(N).MutterAußen / 2
        MiAD = LI.LG(N).MutterKern / 2
        BoAD = LI.LG(N).BolzenAußen / 2
        BoiD = LI.LG(N).BolzenKern / 2

        Lg1 = Lg.Value
        F1w = F1.Value
        F2w = F2.Value

        Schritt = LI.LG(N).P
        Polkreisradius = Schritt / 2
        ' Polkreisradius is half a pitch, and PolkreisradiusL is the pitch-proportional distance
        ' used for the DIN13 tooth points; pitch 2 gives 0.2886.
        PolkreisradiusL = 0.1443 * Schritt
        ' eX is the helix turn count. The helix covers Lg1 + Schritt and rises Schritt × aGG per
        ' turn. For example, Lg1 = 20 and Schritt = 2.5 give 9 turns with aGG = 1 and 4.5 turns
        ' with aGG = 2.
        eX = (Lg1 + Schritt) / Schritt / aGG.Value

        ' Fau, the run-out, is True whenever GA0 is unchecked. The lower chamfer Fin needs F1 ≠ 0
        ' and no run-out, which matches AnzeigeAK disabling F1 unless GA0 is checked. GA0w marks
        ' an upper chamfer for F2 ≠ 0.
        If Not GA0.Checked Then Fau = True Else Fau = False
        If F1.Value = 0 Or Fau Then Fin = False Else Fin = True
        If F2.Value = 0 Then GA0w = False Else GA0w = True

        ' A checked LGe gives a clockwise helix twist and, further down, the "-L" label suffix.
        If LGe.Checked Then LGeHs = BricscadDb.AcHelixTwistType.acCW Else LGeHs = BricscadDb.AcHelixTwistType.acCCW

        ' The array is newly created, so Pkt(0, …) is still all zero here; rows 20 to 28 copy that
        ' origin, and the Pkt(0) line below only adds its MuAD column. Along z, rows 20 and 28 sit
        ' at the top, rows 21, 22 and 27 at −Lg1, row 23 at −F2w, row 24 at −Lg1 + F1w, and rows
        ' 25 and 26 are the axis ends MlÜs beyond.
        Pkt(20, 0) = Pkt(0, 0) : Pkt(20, 1) = Pkt(0, 1) : Pkt(20, 2) = Pkt(0, 2) : Pkt(20, 3) = MuAD * 2
        Pkt(21, 0) = Pkt(0, 0) : Pkt(21, 1) = Pkt(0, 1) : Pkt(21, 2) = Pkt(0, 2) - Lg1 : Pkt(21, 3) = MuAD * 2
        Pkt(22, 0) = Pkt(0, 0) : Pkt(22, 1) = Pkt(0, 1) : Pkt(22, 2) = Pkt(0, 2) - Lg1 : Pkt(22, 3) = MuAD
        Pkt(23, 0) = Pkt(0, 0) : Pkt(23, 1) = Pkt(0, 1) : Pkt(23, 2) = Pkt(0, 2) - F2w : Pkt(23, 3) = MuAD + 0.1
        Pkt(24, 0) = Pkt(0, 0) : Pkt(24, 1) = Pkt(0, 1) : Pkt(24, 2) = Pkt(0, 2) - Lg1 + F1w : Pkt(24, 3) = MuAD + 0.1
        Pkt(25, 0) = Pkt(0, 0) : Pkt(25, 1) = Pkt(0, 1) : Pkt(25, 2) = Pkt(0, 2) + MlÜs
        Pkt(26, 0) = Pkt(0, 0) : Pkt(26, 1) = Pkt(0, 1) : Pkt(26, 2) = Pkt(0, 2) - Lg1 - MlÜs
        Pkt(27, 0) = Pkt(0, 0) : Pkt(27, 1) = Pkt(0, 1) : Pkt(27, 2) = Pkt(0, 2) - Lg1 : Pkt(27, 3) = MuAD
        Pkt(28, 0) = Pkt(0, 0) : Pkt(28, 1) = Pkt(0, 1) : Pkt(28, 2) = Pkt(0, 2) : Pkt(28, 3) = MuAD
        Pkt(0, 0) = 0 : Pkt(0, 1) = 0 : Pkt(0, 2) = 0 : Pkt(0, 3) = MuAD

        If F = -1 Then GoTo Schluss
        MlÜs = CDbl(Reg.Lesen("Einstellungen", "MlÜs")) * MassstabSkalierungAsDouble(0)

        StatusAnzeige("Fügt das 3D² Echtgewinde an einem zylindrischen Festkörper ein.   Bitte warten...", False)
        ParameterSet("3DOSMODE", 0)   'Objektfang aus
        ParameterSet("OSMODE", 0)   'Objektfang aus
        Select Case Art
            Case "DIN13W"
                ' Sketches the DIN13 tooth in the XY plane. Pkt(1) sits (MuAD − BoAD) −
                ' PolkreisradiusL below the origin, and points 3 and 4 lie PolkreisradiusL from it
                ' at 210° and −30°. As the Inters arguments pair them, the line through the origin
                ' at 180° meets the line from 3 at 120° in point 2 and the line from 4 at 60° in
                ' point 5. Points 1, 6 and 7 are then moved to PolkreisradiusL / 2 so the outline
                ' closes above the x axis.
                Pkt(1, 0) = Pkt(0, 0) : Pkt(1, 1) = Pkt(0, 1) - (MuAD - BoAD) + PolkreisradiusL
                Ergebnis = CAD.Polar(Pkt, 1, GradInBogenmass(210), PolkreisradiusL)
                Pkt(3, 0) = Ergebnis(0)
                Pkt(3, 1) = Ergebnis(1)
                Ergebnis = CAD.Polar(Pkt, 1, GradInBogenmass(-30), PolkreisradiusL)
                Pkt(4, 0) = Ergebnis(0)
                Pkt(4, 1) = Ergebnis(1)
                Ergebnis = CAD.Inters(Pkt, 0, Nothing, GradInBogenmass(180), 3, Nothing, GradInBogenmass(120), 3)
                Pkt(2, 0) = Ergebnis(0)
                Pkt(2, 1) = Ergebnis(1)
                Ergebnis = CAD.Inters(Pkt, 0, Nothing, GradInBogenmass(180), 4, Nothing, GradInBogenmass(60), 3)
                Pkt(5, 0) = Ergebnis(0)
                Pkt(5, 1) = Ergebnis(1)
                Pkt(1, 0) = Pkt(2, 0) : Pkt(1, 1) = Pkt(0, 1) + PolkreisradiusL / 2
                Pkt(7, 0) = Pkt(1, 0) : Pkt(7, 1) = Pkt(1, 1)
                Pkt(6, 0) = Pkt(5, 0) : Pkt(6, 1) = Pkt(0, 1) + PolkreisradiusL / 2
                ' Column 3 of row 4 takes RadiusInAusbuchtung's result for the segment from 3 to
                ' 4. It must be set before AddRegion reads rows 1 to 7.
                Pkt(4, 3) = CAD.RadiusInAusbuchtung(Pkt, 3, 4, PolkreisradiusL)
                BiReg1 = CAD.AddRegion(Pkt, 1, 7)
                ' Quarter turns about X and then Y through the origin stand the profile up in the
                ' XZ plane. The move from Pkt(0) to Pkt(8) then places it at x = MuAD, half a
                ' pitch above z = 0.
                CAD.RotateObjekt(BiReg1, Pkt, 0, "X", Math.PI / 2)
                CAD.RotateObjekt(BiReg1, Pkt, 0, "Y", Math.PI / 2)   'Drehung auf Y 
                Pkt(8, 0) = Pkt(0, 0) + MuAD : Pkt(8, 1) = Pkt(0, 1) : Pkt(8, 2) = Pkt(0, 2) + Polkreisradius
                Pkt(9, 0) = Pkt(0, 0) : Pkt(9, 1) = Pkt(0, 1) : Pkt(9, 2) = Pkt(0, 2) + Polkreisradius
                CAD.MoveObjekt(BiReg1, Pkt, 0, 8)
                ' The x value of the region's centroid serves as both helix radii, so the helix
                ' runs through the profile's centroid.
                hW = BiReg1.Centroid(0)
                ' entlast returns the newest entity, so PMen1 must be captured right after the
                ' region exists and PMen2 right after the helix. _SWEEP then sweeps PMen1 along
                ' PMen2, with the empty string ending the object selection.
                Zeile = "(setq PMen1(entlast)) " : CAD.CommandSend(Zeile, False, False)
                ' The helix starts at Pkt(9), z = +Polkreisradius, and runs Lg1 + Schritt
                ' downward, so it overshoots each end by half a pitch; the trimming below removes
                ' the overshoot.
                Helix = CAD.AddHelix(Pkt, 9, hW, hW, -Lg1 - Schritt, eX, LGeHs)
                Zeile = "(setq PMen2(entlast)) " : CAD.CommandSend(Zeile, False, False)
                Zeile = "(command""_SWEEP""PMen1""""PMen2) " : CAD.CommandSend(Zeile, False, False)
                ' Only the swept result is kept. The profile and the helix are deleted, and any
                ' delete error is ignored.
                Try : BiReg1.Delete() : Catch Fehler As Exception : End Try
                Try : Helix.Delete() : Catch Fehler As Exception : End Try
                Art1 = "DIN13 M"
            Case "DIN103W"
                ' Pitch table: fields are separated by |, rows by ♪, with decimal commas. The loop
                ' scans from the last row down and takes the first row whose first field is at
                ' most the pitch, 2 × Polkreisradius, setting Radius, Strecke and hl from the next
                ' three fields. Pitch 6 skips 44,0 and 12,0 and takes the 5,0 row, giving 0,25,
                ' 0,125 and 0,25. Below 1,5 no row matches and all three stay 0.
                Zeile1 = " 1,5|0,15|0,075|0,15♪ 5,0|0,25|0,125|0,25♪12,0|0,50|0,250|0,50♪44,0|1,00|0,500|1,00".ToString().Split(CChar("♪"))
                For Z = Zeile1.Length - 1 To 0 Step -1
                    Zeile2 = Zeile1(Z).ToString().Split(CChar("|"))
                    If 2 * Polkreisradius >= StringInDouble(Zeile2(0).ToString().Trim()) Then
                        Radius = StringInDouble(Zeile2(1).ToString().Trim())
                        Strecke = StringInDouble(Zeile2(2).ToString().Trim())
                        hl = StringInDouble(Zeile2(3).ToString().Trim())
                        Exit For
                    End If
                Next
                ' D2 and D3 are Strecke and hl divided by hm; they set how far each corner point
                ' sits from its flank end.
                hm = 1.202855989
                D2 = Strecke / hm
                D3 = hl / hm
                ' Builds a trapezoid tooth. Pkt(13) lies one pitch left of the origin and Pkt(12)
                ' lies Polkreisradius + Radius below it, defining two horizontal lines. The flank
                ' line through Pkt(19) at 105°/285° and the one through Pkt(16), half a pitch to
                ' its right, at 255°/75°, each lean 15° from vertical. They meet the horizontals
                ' in points 18, 17, 14 and 15.
                Pkt(13, 0) = Pkt(0, 0) - Polkreisradius - Polkreisradius : Pkt(13, 1) = Pkt(0, 1) : Pkt(13, 2) = Pkt(0, 2)
                Pkt(12, 0) = Pkt(13, 0) : Pkt(12, 1) = Pkt(0, 1) - Polkreisradius - Radius : Pkt(12, 2) = Pkt(0, 2)
                Pkt(19, 0) = Pkt(0, 0) - Polkreisradius / 2 : Pkt(19, 1) = Pkt(0, 1) - Polkreisradius / 2 : Pkt(19, 2) = Pkt(0, 2)
                Ergebnis = CAD.Inters(Pkt, 19, Nothing, GradInBogenmass(105), 13, Nothing, GradInBogenmass(0), 3)
                Pkt(18, 0) = Ergebnis(0)
                Pkt(18, 1) = Ergebnis(1)
                Pkt(18, 2) = Ergebnis(2)
                Pkt(18, 3) = Strecke
                Ergebnis = CAD.Inters(Pkt, 19, Nothing, GradInBogenmass(285), 12, Nothing, GradInBogenmass(0), 3)
                Pkt(17, 0) = Ergebnis(0)
                Pkt(17, 1) = Ergebnis(1)
                Pkt(17, 2) = Ergebnis(2)
                Pkt(17, 3) = hl
                Pkt(16, 0) = Pkt(19, 0) + Polkreisradius : Pkt(16, 1) = Pkt(19, 1) : Pkt(16, 2) = Pkt(0, 2)
                Ergebnis = CAD.Inters(Pkt, 16, Nothing, GradInBogenmass(255), 13, Nothing, GradInBogenmass(0), 3)
                Pkt(14, 0) = Ergebnis(0)
                Pkt(14, 1) = Ergebnis(1)
                Pkt(14, 2) = Ergebnis(2)
                Pkt(14, 3) = Strecke
                Ergebnis = CAD.Inters(Pkt, 16, Nothing, GradInBogenmass(75), 12, Nothing, GradInBogenmass(0), 3)
                Pkt(15, 0) = Ergebnis(0)
                Pkt(15, 1) = Ergebnis(1)
                Pkt(15, 2) = Ergebnis(2)
                Pkt(15, 3) = hl
                ' Points 10, 7, 6 and 3 sit D2 or D3 along the horizontals from the flank ends,
                ' and points 9, 8, 5 and 4 sit the same distances along the flanks, so each corner
                ' is cut between a pair. RadiusInAusbuchtung then fills column 3 of rows 4 and 10
                ' from Strecke and of rows 6 and 8 from hl, with the last two negated.
                Pkt(10, 0) = Pkt(18, 0) - D2 : Pkt(10, 1) = Pkt(0, 1) : Pkt(10, 2) = Pkt(0, 2)
                Pkt(7, 0) = Pkt(17, 0) + D3 : Pkt(7, 1) = Pkt(17, 1) : Pkt(7, 2) = Pkt(0, 2)
                Pkt(6, 0) = Pkt(15, 0) - D3 : Pkt(6, 1) = Pkt(15, 1) : Pkt(6, 2) = Pkt(0, 2)
                Pkt(3, 0) = Pkt(14, 0) + D2 : Pkt(3, 1) = Pkt(14, 1) : Pkt(3, 2) = Pkt(0, 2)

                Ergebnis = CAD.Polar(Pkt, 18, -GradInBogenmass(75), D2)
                Pkt(9, 0) = Ergebnis(0)
                Pkt(9, 1) = Ergebnis(1)
                Pkt(9, 2) = Ergebnis(2)
                Ergebnis = CAD.Polar(Pkt, 17, GradInBogenmass(105), D3)
                Pkt(8, 0) = Ergebnis(0)
                Pkt(8, 1) = Ergebnis(1)
                Pkt(8, 2) = Ergebnis(2)
                Ergebnis = CAD.Polar(Pkt, 15, GradInBogenmass(75), D3)
                Pkt(5, 0) = Ergebnis(0)
                Pkt(5, 1) = Ergebnis(1)
                Pkt(5, 2) = Ergebnis(2)
                Ergebnis = CAD.Polar(Pkt, 14, -GradInBogenmass(105), D2)
                Pkt(4, 0) = Ergebnis(0)
                Pkt(4, 1) = Ergebnis(1)
                Pkt(4, 2) = Ergebnis(2)

                ' Pkt(1) lies 0.1 above point 10 and Pkt(2) above point 3, closing the outline
                ' over the top line. Pkt(11) repeats point 1, so rows 1 to 11 form a closed loop
                ' for AddRegion.
                Pkt(1, 0) = Pkt(10, 0) : Pkt(1, 1) = Pkt(10, 1) + 0.1 : Pkt(1, 2) = Pkt(0, 2)
                Pkt(2, 0) = Pkt(3, 0) : Pkt(2, 1) = Pkt(1, 1) : Pkt(2, 2) = Pkt(0, 2)
                Pkt(11, 0) = Pkt(1, 0) : Pkt(11, 1) = Pkt(1, 1) : Pkt(11, 2) = Pkt(1, 2)
                Pkt(4, 3) = CAD.RadiusInAusbuchtung(Pkt, 3, 4, Strecke)
                Pkt(6, 3) = -CAD.RadiusInAusbuchtung(Pkt, 5, 6, hl)
                Pkt(8, 3) = -CAD.RadiusInAusbuchtung(Pkt, 7, 8, hl)
                Pkt(10, 3) = CAD.RadiusInAusbuchtung(Pkt, 9, 10, Strecke)

                BiReg1 = CAD.AddRegion(Pkt, 1, 11)
                CAD.RotateObjekt(BiReg1, Pkt, 0, "X", Math.PI / 2)
                CAD.RotateObjekt(BiReg1, Pkt, 0, "Y", Math.PI / 2)   'Drehung auf Y 
                ' Placement, the entlast capture, the sweep and the clean-up repeat the DIN13W
                ' steps.
                Pkt(8, 0) = Pkt(0, 0) + MuAD : Pkt(8, 1) = Pkt(0, 1) : Pkt(8, 2) = Pkt(0, 2) + Polkreisradius
                Pkt(9, 0) = Pkt(0, 0) : Pkt(9, 1) = Pkt(0, 1) : Pkt(9, 2) = Pkt(0, 2) + Polkreisradius
                CAD.MoveObjekt(BiReg1, Pkt, 0, 8)
                hW = BiReg1.Centroid(0)
                Zeile = "(setq PMen1(entlast)) " : CAD.CommandSend(Zeile, False, False)
                Helix = CAD.AddHelix(Pkt, 9, hW, hW, -Lg1 - Schritt, eX, LGeHs)
                Zeile = "(setq PMen2(entlast)) " : CAD.CommandSend(Zeile, False, False)
                Zeile = "(command""_SWEEP""PMen1""""PMen2) " : CAD.CommandSend(Zeile, False, False)
                Try : BiReg1.Delete() : Catch Fehler As Exception : End Try
                Try : Helix.Delete() : Catch Fehler As Exception : End Try

                Art1 = "DIN103 TR"
        End Select

        ' Label for the solid. With several starts it reads Art1, the major diameter, the lead P ×
        ' aGG, the length, an optional -L and the pitch: aGG 2, MutterAußen 20, P 4 and Lg 30 give
        ' "DIN103 TR20x8x30 P4". With one start it reads Art1, nd, "x" and the length.
        If aGG.Value > 1 Then
            Ieb = Art1 & LI.LG(N).MutterAußen.ToString & "x" & (LI.LG(N).P * aGG.Value).ToString & "x" & Lg.Value.ToString
            If LGe.Checked Then Ieb &= "-L"
            If aGG.Value > 1 Then Ieb &= " P" & LI.LG(N).P.ToString
        Else
            Ieb = Art1 & LI.LG(N).nd & "x" & Lg.Value.ToString
            If LGe.Checked Then Ieb &= "-L"
        End If

        ' StrXdata combines Art, Sp.GC3(0) and the label, and its result is later handed to
        ' erstellenEnde as PXLd.
        Ieb = StrXdata(Art, Sp.GC3(0), Ieb, "", "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)

        Pkt(0, 3) = MuAD

        ' The swept thread is taken as the entity at LetztesElement() − 1 of CAD.Bereich(), so
        ' this relies on the sweep result being the newest entity. Two solids sized MuAD × 2 are
        ' then extruded up from z = 0 and down from z = −Lg1 and subtracted, cutting the
        ' half-pitch overshoot off both ends.
        Has1 = CAD.Bereich().Item(CAD.LetztesElement() - 1)
        Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 20, 20), MuAD, 0)
        Has1 = CAD.Subtraction3D(Has1, Has2)

        Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 21, 21), -MuAD, 0)
        Has1 = CAD.Subtraction3D(Has1, Has2)
        ' Multiple starts: each pass copies Has1, turns the copy by Alp = 2π / aGG about Z through
        ' Pkt(0), and unites it with Has1. aGG = 3 gives 120° and two passes; aGG = 1 gives no
        ' pass.
        Alp = 2 * Math.PI / aGG.Value

        For Z = 1 To aGG.Value - 1
            Has2 = Has1.Copy
            CAD.RotateObjekt(Has2, Pkt, 0, "Z", Alp * 1)
            CAD.Union3D(Has1, Has2)
        Next

        ' Run-out at the lower end: a region at Pkt(22), z = −Lg1, is extruded Sw with taper Hr
        ' and subtracted. GA1 gives Sw = 1.25 × pitch and GA2 gives 3.25 × pitch, with Hr =
        ' atan(0.6134 × pitch / Sw). Pitch 2 gives Sw 2.5 and Hr ≈ 26.1°, or Sw 6.5 and Hr ≈
        ' 10.7°. Pkt(27) moves up by Sw to mark where the run-out ends.
        If Fau Then
            Select Case True
                Case GA0.Checked
                Case GA1.Checked
                    Sw = Polkreisradius * 2 * 2.5 * 0.5
                    Hr = Math.Atan(0.6134 * Polkreisradius * 2 / Sw)
                    Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 22, 22), Sw, Hr)
                    Has1 = CAD.Subtraction3D(Has1, Has2)
                    Pkt(27, 2) = Pkt(27, 2) + Sw
                Case GA2.Checked
                    Sw = Polkreisradius * 2 * 2.5 * 1.3
                    Hr = Math.Atan(0.6134 * Polkreisradius * 2 / Sw)
                    Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 22, 22), Sw, Hr)
                    Has1 = CAD.Subtraction3D(Has1, Has2)
                    Pkt(27, 2) = Pkt(27, 2) + Sw
            End Select
        End If

        ' Upper chamfer: a straight extrusion at MuAD + 0.1, F2w + 0.1 long, minus a 45° tapered
        ' one at MuAD − 0.1, F2w long, is united with the thread. Pkt(23, 3) changes between the
        ' two AddRegion calls, so their order matters.
        If GA0w Then
            Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 23, 23), F2w + 0.1, 0)
            Pkt(23, 3) = MuAD - 0.1
            Has3 = CAD.AddExtruded(CAD.AddRegion(Pkt, 23, 23), F2w, Math.PI / 4)
            Has2 = CAD.Subtraction3D(Has2, Has3)
            Has1 = CAD.Union3D(Has1, Has2)
        End If
        ' The lower chamfer mirrors the upper one, starting from z = −Lg1 + F1w with negative
        ' heights.
        If Fin Then
            Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 24, 24), -F1w - 0.1, 0)
            Pkt(24, 3) = MuAD - 0.1
            Has3 = CAD.AddExtruded(CAD.AddRegion(Pkt, 24, 24), -F1w, Math.PI / 4)
            Has2 = CAD.Subtraction3D(Has2, Has3)
            Has1 = CAD.Union3D(Has1, Has2)
        End If

        PXLd = Ieb


        ' Layer 5 receives the axis line from 25 to 26, reaching MlÜs past both ends. With mH
        ' checked, layer 7 receives helper circles at the top and bottom, at the upper chamfer,
        ' and at either the run-out end or the lower chamfer.
        Layer.NummerSeiteSetzen(5, "3E", True)

        CAD.AddLine(Pkt, 25, 26, 0, 0)
        If mH.Checked Then
            Layer.NummerSeiteSetzen(7, "3E", True)
            CAD.AddCircle(Pkt, 28)
            CAD.AddCircle(Pkt, 22)
            If GA0w Then CAD.AddCircle(Pkt, 23)
            If Fau Then
                CAD.AddCircle(Pkt, 27)
            Else
                If Fin Then CAD.AddCircle(Pkt, 24)
            End If
        End If
        '*********************
        ParameterSet("3DOSMODE", 8)

        Call erstellenEnde(Me, mitAuswahl, PXLd, F)
Schluss:
    End Sub

    ''' <summary>
    ''' Builds the internal thread of a through hole (DIN13GD) or a blind hole (DIN13GS) using the
    ''' same profile, sweep and trimming idea as ErstellenWelle. The profile faces outward from the
    ''' nut core radius, and the DIN13 sweep runs as one LISP function. A core-hole cylinder is
    ''' added, with a 59° cone at Lg_BG for blind holes, along with chamfer cones and the run-out,
    ''' before the helper geometry is drawn.
    ''' </summary>
    Private Sub ErstellenGewinde(ByVal mitAuswahl As Boolean, LI As LiGe, Art As String)
        Dim Mufaw As Boolean
        Dim N As Short
        Dim Z As Short
        Dim F As Integer
        Dim hm As Double
        Dim hW, hl As Double
        Dim Zeile As String
        Dim Zeile1, Zeile2 As Array
        Dim Zeile4, Zeile5, Zeile6, Zeile7 As String
        Dim PXLd As String
        Dim Ieb As String
        Dim MlÜs As Double
        Dim Pkt(39, 3) As Double
        Dim Radius As Double
        Dim Strecke As Double
        Dim Hr1 As Double
        Dim Alp As Double
        Dim Ergebnis As Object
        Dim Sw, Sw1 As Double

        '*******************
        Dim D2 As Double
        Dim D3 As Double
        Dim Lg1 As Double
        Dim Lg2 As Double
        Dim Lg3 As Double
        Dim F1w As Double
        Dim F2w As Double
        Dim Art1 As String
        Dim Fau As Boolean
        Dim Fin As Boolean
        Dim GA0w As Boolean
        Dim MuAD As Double
        Dim MiAD As Double
        Dim BoAD As Double
        Dim BoiD As Double

        Dim eX As Double
        Dim Polkreisradius As Double
        Dim PolkreisradiusL As Double
        Dim Schritt As Double

        Dim BiReg1 As BricscadDb.AcadRegion
        Dim Helix As BricscadDb.AcadHelix
        Dim Has1, Has2, Has3 As BricscadDb.Acad3DSolid
        Dim LGeHs As BricscadDb.AcHelixTwistType
        '*********************
        N = L2.SelectedIndex
        Art1 = ""

        F = ErstellenStart(Me, mnuTsFix)

        MlÜs = CDbl(Reg.Lesen("Einstellungen", "MlÜs")) * MassstabSkalierungAsDouble(0)

        MuAD = LI.LG(N).MutterAußen / 2
        MiAD = LI.LG(N).MutterKern / 2
        BoAD = LI.LG(N).BolzenAußen / 2
        BoiD = LI.LG(N).BolzenKern / 2

        Lg1 = Lg.Value
        Lg2 = Lg_BG.Value
        Lg3 = Lg_BS.Value
        F1w = F1.Value
        F2w = F2.Value

        Schritt = LI.LG(N).P
        Polkreisradius = Schritt / 2
        PolkreisradiusL = 0.1443 * Schritt
        eX = (Lg1 + Schritt) / Schritt / aGG.Value

        Select Case Art
            ' Mufaw marks a through hole, which has no run-out and takes a lower chamfer if F1 ≠
            ' 0. A blind hole has no lower chamfer but gets a run-out unless GA0 is checked. Both
            ' kinds take an upper chamfer when F2 ≠ 0.
            Case "DIN13GD", "DIN103GD"
                Mufaw = True : Fau = False
                If F1.Value = 0 Then Fin = False Else Fin = True
                If F2.Value = 0 Then GA0w = False Else GA0w = True
            Case "DIN13GS", "DIN103GS"
                Mufaw = False
                If Not GA0.Checked Then Fau = True Else Fau = False
                Fin = False
                If F2.Value = 0 Then GA0w = False Else GA0w = True
        End Select

        If LGe.Checked Then LGeHs = BricscadDb.AcHelixTwistType.acCW Else LGeHs = BricscadDb.AcHelixTwistType.acCCW

        ' Pkt(0) is set first here. Rows 22, 29 and 30 carry BoAD at z = −Lg1, 0 and −Lg2, while
        ' rows 23 and 24 carry MuAD plus the chamfer at the top and bottom. Row 31 is the tip at
        ' −Lg3, and rows 32 to 35 are the four quadrant points of the BoAD circle at −Lg2, which
        ' lines later join to the tip. Rows 36 to 39 are the helper-circle rows.
        Pkt(0, 0) = 0 : Pkt(0, 1) = 0 : Pkt(0, 2) = 0 : Pkt(0, 3) = MuAD
        Pkt(20, 0) = Pkt(0, 0) : Pkt(20, 1) = Pkt(0, 1) : Pkt(20, 2) = Pkt(0, 2) : Pkt(20, 3) = MuAD * 2
        Pkt(21, 0) = Pkt(0, 0) : Pkt(21, 1) = Pkt(0, 1) : Pkt(21, 2) = Pkt(0, 2) - Lg1 : Pkt(21, 3) = MuAD * 2
        Pkt(22, 0) = Pkt(0, 0) : Pkt(22, 1) = Pkt(0, 1) : Pkt(22, 2) = Pkt(0, 2) - Lg1 : Pkt(22, 3) = BoAD
        Pkt(23, 0) = Pkt(0, 0) : Pkt(23, 1) = Pkt(0, 1) : Pkt(23, 2) = Pkt(0, 2) : Pkt(23, 3) = MuAD + F2w
        Pkt(24, 0) = Pkt(0, 0) : Pkt(24, 1) = Pkt(0, 1) : Pkt(24, 2) = Pkt(0, 2) - Lg1 : Pkt(24, 3) = MuAD + F1w
        Pkt(25, 0) = Pkt(0, 0) : Pkt(25, 1) = Pkt(0, 1) : Pkt(25, 2) = Pkt(0, 2) + MlÜs
        Pkt(26, 0) = Pkt(0, 0) : Pkt(26, 1) = Pkt(0, 1) : Pkt(26, 2) = Pkt(0, 2) - Lg1 - MlÜs
        Pkt(27, 0) = Pkt(0, 0) : Pkt(27, 1) = Pkt(0, 1) : Pkt(27, 2) = Pkt(0, 2) - Lg1 : Pkt(27, 3) = MuAD

        Pkt(29, 0) = Pkt(0, 0) : Pkt(29, 1) = Pkt(0, 1) : Pkt(29, 2) = Pkt(0, 2) : Pkt(29, 3) = BoAD
        Pkt(30, 0) = Pkt(0, 0) : Pkt(30, 1) = Pkt(0, 1) : Pkt(30, 2) = Pkt(0, 2) - Lg2 : Pkt(30, 3) = BoAD
        Pkt(31, 0) = Pkt(0, 0) : Pkt(31, 1) = Pkt(0, 1) : Pkt(31, 2) = Pkt(0, 2) - Lg3
        Pkt(32, 0) = Pkt(0, 0) - BoAD : Pkt(32, 1) = Pkt(0, 1) : Pkt(32, 2) = (Pkt(30, 2))
        Pkt(33, 0) = Pkt(0, 0) + BoAD : Pkt(33, 1) = Pkt(0, 1) : Pkt(33, 2) = (Pkt(30, 2))
        Pkt(34, 0) = Pkt(0, 0) : Pkt(34, 1) = Pkt(0, 1) - BoAD : Pkt(34, 2) = (Pkt(30, 2))
        Pkt(35, 0) = Pkt(0, 0) : Pkt(35, 1) = Pkt(0, 1) + BoAD : Pkt(35, 2) = (Pkt(30, 2))


        Pkt(36, 0) = Pkt(0, 0) : Pkt(36, 1) = Pkt(0, 1) : Pkt(36, 2) = Pkt(0, 2) : Pkt(36, 3) = MuAD
        Pkt(37, 0) = Pkt(0, 0) : Pkt(37, 1) = Pkt(0, 1) : Pkt(37, 2) = Pkt(0, 2) : Pkt(37, 3) = BoAD
        Pkt(38, 0) = Pkt(0, 0) : Pkt(38, 1) = Pkt(0, 1) : Pkt(38, 2) = Pkt(0, 2) - Lg1 : Pkt(38, 3) = BoAD
        Pkt(39, 0) = Pkt(0, 0) : Pkt(39, 1) = Pkt(0, 1) : Pkt(39, 2) = Pkt(0, 2) - Lg1 : Pkt(39, 3) = MuAD

        If F = -1 Then GoTo Schluss
        MlÜs = CDbl(Reg.Lesen("Einstellungen", "MlÜs")) * MassstabSkalierungAsDouble(0)

        StatusAnzeige("Fügt das 3D² Echtgewinde (Gewindebohrung , in einen Festkörper (Mutter) ein.   Bitte warten...", False)
        ParameterSet("3DOSMODE", 0)   'Objektfang aus
        ParameterSet("OSMODE", 0)   'Objektfang aus

        Select Case Art
            Case "DIN13GD", "DIN13GS"
                ' Same DIN13 tooth construction as on the shaft, but it is turned about Y by −90°
                ' instead of +90° and moved to x = MiAD, half the MutterKern value.
                Pkt(1, 0) = Pkt(0, 0) : Pkt(1, 1) = Pkt(0, 1) - (MuAD - BoAD) + PolkreisradiusL
                Ergebnis = CAD.Polar(Pkt, 1, GradInBogenmass(210), PolkreisradiusL)
                Pkt(3, 0) = Ergebnis(0)
                Pkt(3, 1) = Ergebnis(1)
                Ergebnis = CAD.Polar(Pkt, 1, GradInBogenmass(-30), PolkreisradiusL)
                Pkt(4, 0) = Ergebnis(0)
                Pkt(4, 1) = Ergebnis(1)
                Ergebnis = CAD.Inters(Pkt, 0, Nothing, GradInBogenmass(180), 3, Nothing, GradInBogenmass(120), 3)
                Pkt(2, 0) = Ergebnis(0)
                Pkt(2, 1) = Ergebnis(1)
                Ergebnis = CAD.Inters(Pkt, 0, Nothing, GradInBogenmass(180), 4, Nothing, GradInBogenmass(60), 3)
                Pkt(5, 0) = Ergebnis(0)
                Pkt(5, 1) = Ergebnis(1)
                Pkt(1, 0) = Pkt(2, 0) : Pkt(1, 1) = Pkt(0, 1) + PolkreisradiusL / 2
                Pkt(7, 0) = Pkt(1, 0) : Pkt(7, 1) = Pkt(1, 1)
                Pkt(6, 0) = Pkt(5, 0) : Pkt(6, 1) = Pkt(0, 1) + PolkreisradiusL / 2
                BiReg1 = CAD.AddRegion(Pkt, 1, 7)
                CAD.RotateObjekt(BiReg1, Pkt, 0, "X", Math.PI / 2)
                CAD.RotateObjekt(BiReg1, Pkt, 0, "Y", -Math.PI / 2)   'Drehung auf Y 
                Pkt(8, 0) = Pkt(0, 0) + MiAD : Pkt(8, 1) = Pkt(0, 1) : Pkt(8, 2) = Pkt(0, 2) + Polkreisradius
                Pkt(9, 0) = Pkt(0, 0) : Pkt(9, 1) = Pkt(0, 1) : Pkt(9, 2) = Pkt(0, 2) + Polkreisradius
                CAD.MoveObjekt(BiReg1, Pkt, 0, 8)
                hW = BiReg1.Centroid(0)
                ' Numbers are written with ToString, and any decimal comma is replaced by a point
                ' so LISP reads valid reals. Zeile7 is the helix axis end at z = −(Polkreisradius
                ' + Lg1), which gives the same Lg1 + Schritt length as AddHelix elsewhere.
                Zeile4 = "(list " & Pkt(9, 0).ToString().Replace(",", ".") & " " & Pkt(9, 1).ToString().Replace(",", ".") & " " & Pkt(9, 2).ToString().Replace(",", ".") & ")"
                Zeile7 = "(list " & Pkt(9, 0).ToString().Replace(",", ".") & " " & Pkt(9, 1).ToString().Replace(",", ".") & " " & (-(Pkt(9, 2) + Lg1)).ToString().Replace(",", ".") & ")"
                Zeile5 = hW.ToString().Replace(",", ".") : Zeile6 = eX.ToString().Replace(",", ".")
                ' A single LISP function captures the region as PMen1 and draws a helix from
                ' Zeile4 with radius hW at both ends, eX turns (_t) and axis end Zeile7 (_A). It
                ' captures the helix as PMen2, sweeps, and erases the profile and the helix.
                ' LispCodeStart receives the definition and the call "(PM_EchtGewinde)".
                Zeile = "(defun PM_EchtGewinde()" & "(setq PMen1(entlast))" & "(command""_helix""" & Zeile4 & Zeile5 & " " & Zeile5 & """_t""" & Zeile6 & """_A""" & Zeile7 & ")" & "(setq PMen2(entlast))" & "(command""_sweep""PMen1""""PMen2)" _
                    & "(command""_erase""PMen1 PMen2"""")(princ))"
                LispCodeStart(Zeile, "(PM_EchtGewinde)", 0, False)
                Art1 = "DIN13 M"
            Case "DIN103GD", "DIN103GS"
                ' Same pitch table, trapezoid profile, placement and sweep as the DIN103W shaft
                ' case.
                Zeile1 = " 1,5|0,15|0,075|0,15♪ 5,0|0,25|0,125|0,25♪12,0|0,50|0,250|0,50♪44,0|1,00|0,500|1,00".ToString().Split(CChar("♪"))
                For Z = Zeile1.Length - 1 To 0 Step -1
                    Zeile2 = Zeile1(Z).ToString().Split(CChar("|"))
                    If 2 * Polkreisradius >= StringInDouble(Zeile2(0).ToString().Trim()) Then
                        Radius = StringInDouble(Zeile2(1).ToString().Trim())
                        Strecke = StringInDouble(Zeile2(2).ToString().Trim())
                        hl = StringInDouble(Zeile2(3).ToString().Trim())
                        Exit For
                    End If
                Next
                hm = 1.202855989
                D2 = Strecke / hm
                D3 = hl / hm
                Pkt(13, 0) = Pkt(0, 0) - Polkreisradius - Polkreisradius : Pkt(13, 1) = Pkt(0, 1) : Pkt(13, 2) = Pkt(0, 2)
                Pkt(12, 0) = Pkt(13, 0) : Pkt(12, 1) = Pkt(0, 1) - Polkreisradius - Radius : Pkt(12, 2) = Pkt(0, 2)
                Pkt(19, 0) = Pkt(0, 0) - Polkreisradius / 2 : Pkt(19, 1) = Pkt(0, 1) - Polkreisradius / 2 : Pkt(19, 2) = Pkt(0, 2)
                Ergebnis = CAD.Inters(Pkt, 19, Nothing, GradInBogenmass(105), 13, Nothing, GradInBogenmass(0), 3)
                Pkt(18, 0) = Ergebnis(0)
                Pkt(18, 1) = Ergebnis(1)
                Pkt(18, 2) = Ergebnis(2)
                Pkt(18, 3) = Strecke
                Ergebnis = CAD.Inters(Pkt, 19, Nothing, GradInBogenmass(285), 12, Nothing, GradInBogenmass(0), 3)
                Pkt(17, 0) = Ergebnis(0)
                Pkt(17, 1) = Ergebnis(1)
                Pkt(17, 2) = Ergebnis(2)
                Pkt(17, 3) = hl
                Pkt(16, 0) = Pkt(19, 0) + Polkreisradius : Pkt(16, 1) = Pkt(19, 1) : Pkt(16, 2) = Pkt(0, 2)
                Ergebnis = CAD.Inters(Pkt, 16, Nothing, GradInBogenmass(255), 13, Nothing, GradInBogenmass(0), 3)
                Pkt(14, 0) = Ergebnis(0)
                Pkt(14, 1) = Ergebnis(1)
                Pkt(14, 2) = Ergebnis(2)
                Pkt(14, 3) = Strecke
                Ergebnis = CAD.Inters(Pkt, 16, Nothing, GradInBogenmass(75), 12, Nothing, GradInBogenmass(0), 3)
                Pkt(15, 0) = Ergebnis(0)
                Pkt(15, 1) = Ergebnis(1)
                Pkt(15, 2) = Ergebnis(2)
                Pkt(15, 3) = hl
                Pkt(10, 0) = Pkt(18, 0) - D2 : Pkt(10, 1) = Pkt(0, 1) : Pkt(10, 2) = Pkt(0, 2)
                Pkt(7, 0) = Pkt(17, 0) + D3 : Pkt(7, 1) = Pkt(17, 1) : Pkt(7, 2) = Pkt(0, 2)
                Pkt(6, 0) = Pkt(15, 0) - D3 : Pkt(6, 1) = Pkt(15, 1) : Pkt(6, 2) = Pkt(0, 2)
                Pkt(3, 0) = Pkt(14, 0) + D2 : Pkt(3, 1) = Pkt(14, 1) : Pkt(3, 2) = Pkt(0, 2)

                Ergebnis = CAD.Polar(Pkt, 18, -GradInBogenmass(75), D2)
                Pkt(9, 0) = Ergebnis(0)
                Pkt(9, 1) = Ergebnis(1)
                Pkt(9, 2) = Ergebnis(2)
                Ergebnis = CAD.Polar(Pkt, 17, GradInBogenmass(105), D3)
                Pkt(8, 0) = Ergebnis(0)
                Pkt(8, 1) = Ergebnis(1)
                Pkt(8, 2) = Ergebnis(2)
                Ergebnis = CAD.Polar(Pkt, 15, GradInBogenmass(75), D3)
                Pkt(5, 0) = Ergebnis(0)
                Pkt(5, 1) = Ergebnis(1)
                Pkt(5, 2) = Ergebnis(2)
                Ergebnis = CAD.Polar(Pkt, 14, -GradInBogenmass(105), D2)
                Pkt(4, 0) = Ergebnis(0)
                Pkt(4, 1) = Ergebnis(1)
                Pkt(4, 2) = Ergebnis(2)

                Pkt(1, 0) = Pkt(10, 0) : Pkt(1, 1) = Pkt(10, 1) + 0.1 : Pkt(1, 2) = Pkt(0, 2)
                Pkt(2, 0) = Pkt(3, 0) : Pkt(2, 1) = Pkt(1, 1) : Pkt(2, 2) = Pkt(0, 2)
                Pkt(11, 0) = Pkt(1, 0) : Pkt(11, 1) = Pkt(1, 1) : Pkt(11, 2) = Pkt(1, 2)
                Pkt(4, 3) = CAD.RadiusInAusbuchtung(Pkt, 3, 4, Strecke)
                Pkt(6, 3) = -CAD.RadiusInAusbuchtung(Pkt, 5, 6, hl)
                Pkt(8, 3) = -CAD.RadiusInAusbuchtung(Pkt, 7, 8, hl)
                Pkt(10, 3) = CAD.RadiusInAusbuchtung(Pkt, 9, 10, Strecke)

                BiReg1 = CAD.AddRegion(Pkt, 1, 11)
                CAD.RotateObjekt(BiReg1, Pkt, 0, "X", Math.PI / 2)
                CAD.RotateObjekt(BiReg1, Pkt, 0, "Y", Math.PI / 2)   'Drehung auf Y 
                Pkt(8, 0) = Pkt(0, 0) + MuAD : Pkt(8, 1) = Pkt(0, 1) : Pkt(8, 2) = Pkt(0, 2) + Polkreisradius
                Pkt(9, 0) = Pkt(0, 0) : Pkt(9, 1) = Pkt(0, 1) : Pkt(9, 2) = Pkt(0, 2) + Polkreisradius
                CAD.MoveObjekt(BiReg1, Pkt, 0, 8)
                hW = BiReg1.Centroid(0)
                Zeile = "(setq PMen1(entlast)) " : CAD.CommandSend(Zeile, False, False)
                Helix = CAD.AddHelix(Pkt, 9, hW, hW, -Lg1 - Schritt, eX, LGeHs)
                Zeile = "(setq PMen2(entlast)) " : CAD.CommandSend(Zeile, False, False)
                Zeile = "(command""_SWEEP""PMen1""""PMen2) " : CAD.CommandSend(Zeile, False, False)
                Try : BiReg1.Delete() : Catch Fehler As Exception : End Try
                Try : Helix.Delete() : Catch Fehler As Exception : End Try

                Art1 = "DIN103 TR"
        End Select

        ' The label is built exactly as in ErstellenWelle.
        If aGG.Value > 1 Then
            Ieb = Art1 & LI.LG(N).MutterAußen.ToString & "x" & (LI.LG(N).P * aGG.Value).ToString & "x" & Lg.Value.ToString
            If LGe.Checked Then Ieb &= "-L"
            If aGG.Value > 1 Then Ieb &= " P" & LI.LG(N).P.ToString
        Else
            Ieb = Art1 & LI.LG(N).nd & "x" & Lg.Value.ToString
            If LGe.Checked Then Ieb &= "-L"
        End If
        Ieb = StrXdata(Art, Sp.GC3(0), Ieb, "", "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1, "", -1)


        Pkt(0, 3) = MuAD
        ' Trimming of both ends and the aGG-start copies follow ErstellenWelle.
        Has1 = CAD.Bereich().Item(CAD.LetztesElement() - 1)
        Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 20, 20), MuAD, 0)
        Has1 = CAD.Subtraction3D(Has1, Has2)
        Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 21, 21), -MuAD, 0)
        Has1 = CAD.Subtraction3D(Has1, Has2)

        Alp = 2 * Math.PI / aGG.Value

        For Z = 1 To aGG.Value - 1
            Has2 = Has1.Copy
            CAD.RotateObjekt(Has2, Pkt, 0, "Z", Alp * 1)
            CAD.Union3D(Has1, Has2)
        Next

        ' Blind-hole run-out: Sw1 = 3.25 × pitch, GA1 takes half of it and GA2 takes 1.3 times it;
        ' pitch 1.5 gives Sw1 4.875 and Sw 2.4375 or 6.3375. A BoAD extrusion tapered by −Hr1 is
        ' taken out of a straight one sized MuAD × 2 at the bottom, and the remainder is
        ' subtracted from the thread.
        If Fau Then
            Sw1 = Polkreisradius * 2 * 2.5 * 1.3
            Select Case True
                Case GA0.Checked
                Case GA1.Checked
                    Sw = Sw1 * 0.5
                    Hr1 = Math.Atan(0.6134 * Polkreisradius * 2 / Sw)
                    Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 22, 22), Sw, -Hr1)
                    Has3 = CAD.AddExtruded(CAD.AddRegion(Pkt, 21, 21), Sw, 0)
                    Has2 = CAD.Subtraction3D(Has3, Has2)
                    Has1 = CAD.Subtraction3D(Has1, Has2)
                    Pkt(27, 2) = Pkt(27, 2) + Sw
                Case GA2.Checked
                    Sw = Sw1 * 1.3
                    Hr1 = Math.Atan(0.6134 * Polkreisradius * 2 / Sw)
                    Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 22, 22), Sw, -Hr1)
                    Has3 = CAD.AddExtruded(CAD.AddRegion(Pkt, 21, 21), Sw, 0)
                    Has2 = CAD.Subtraction3D(Has3, Has2)
                    Has1 = CAD.Subtraction3D(Has1, Has2)
                    Pkt(27, 2) = Pkt(27, 2) + Sw
            End Select
        End If
        ' Chamfer cones: regions at MuAD + F2w at the top or MuAD + F1w at the bottom are extruded
        ' 2 × F toward the other end with a 45° taper and united with the thread solid.
        If GA0w Then
            Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 23, 23), -F2w * 2, Math.PI / 4)
            Has1 = CAD.Union3D(Has1, Has2)
        End If
        If Fin Then
            Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 24, 24), F1w * 2, Math.PI / 4)
            Has1 = CAD.Union3D(Has1, Has2)
        End If

        ' The core hole is a BoAD cylinder over the full length Lg1 for a through hole. For a
        ' blind hole it is a cylinder down to Lg_BG plus a cone from Pkt(30) at 59°, half of the
        ' 118° angle that EingabePrüfen uses for Lg_BS.
        If Mufaw Then
            Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 29, 29), -Lg1, 0)
            Has1 = CAD.Union3D(Has1, Has2)
        Else
            Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 29, 29), -Lg2, 0)
            Has1 = CAD.Union3D(Has1, Has2)
            Has2 = CAD.AddExtruded(CAD.AddRegion(Pkt, 30, 30), -MuAD * 2, GradInBogenmass(59))
            Has1 = CAD.Union3D(Has1, Has2)
        End If

        PXLd = Ieb


        Layer.NummerSeiteSetzen(5, "3E", True)

        If mH.Checked Then
            Layer.NummerSeiteSetzen(7, "3E", True)
            ' In a single-line If, every colon-separated statement after Then is conditional. With
            ' an upper chamfer, circle 37 drops to −F2w and circle 36 grows by F2w.
            If GA0w Then Pkt(37, 2) = -F2w : Pkt(36, 3) = Pkt(36, 3) + F2w
            CAD.AddCircle(Pkt, 36)
            CAD.AddCircle(Pkt, 37)
            If Mufaw Then
                If Fin Then
                    Pkt(38, 2) = Pkt(38, 2) + F1w
                    Pkt(39, 3) = Pkt(39, 3) + F1w
                End If
                CAD.AddCircle(Pkt, 38) : CAD.AddCircle(Pkt, 39)
            Else
                ' For a blind hole, the axis end 26 is moved MlÜs beyond the tip before the axis
                ' is drawn. The bottom circles sit at −Lg1, plus a second pair Sw higher when
                ' there is a run-out. The BoAD circle at Lg_BG and four lines to the tip outline
                ' the cone.
                If GA0w Then Pkt(37, 3) = MuAD : CAD.AddCircle(Pkt, 37)
                Pkt(26, 2) = -Lg3 - MlÜs
                If Fau Then Pkt(38, 2) = Pkt(0, 2) - Lg1 : CAD.AddCircle(Pkt, 38) : Pkt(38, 2) = Pkt(38, 2) + Sw : Pkt(39, 2) = Pkt(38, 2) : CAD.AddCircle(Pkt, 38) : CAD.AddCircle(Pkt, 39) Else Pkt(38, 2) = Pkt(0, 2) - Lg1 : Pkt(39, 2) = Pkt(38, 2) : CAD.AddCircle(Pkt, 38) : CAD.AddCircle(Pkt, 39)
                CAD.AddCircle(Pkt, 30)
                CAD.AddLine(Pkt, 31, 32, 0, 0)
                CAD.AddLine(Pkt, 31, 33, 0, 0)
                CAD.AddLine(Pkt, 31, 34, 0, 0)
                CAD.AddLine(Pkt, 31, 35, 0, 0)
            End If
        End If

        ' Drawn last so that a blind hole's moved end point 26 is used.
        CAD.AddLine(Pkt, 25, 26, 0, 0)

        '*********************
        ParameterSet("3DOSMODE", 8)
        erstellenEnde(Me, mitAuswahl, PXLd, F)
Schluss:
    End Sub


End Class
