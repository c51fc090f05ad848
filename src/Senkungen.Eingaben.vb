' Drives a selection form for a list of stored standards. On load it seeds default settings,
' localises captions, rebuilds AkWahl from the stored "Wahl" string and restores the last inputs.
' On closing it writes AkWahl back in the same format. A tree selection runs BrowserAnzeigeWählen,
' which moves AkWahl.PosDatenSatz to the matching record and reloads its table, and then
' AnzeigeAK, which copies that table row into the inputs and keeps Lg long enough for t1. The
' shared flag aktuall is False while the code itself changes controls, so the change and selection
' handlers that test it store and recalculate only on user edits.
Option Strict Off
Option Explicit On

Imports System.ComponentModel

Partial Friend Class Senkungen
    Inherits System.Windows.Forms.Form


#Region "Vom Windows Form-Designer generierter Code "
#End Region

#Region "Init"
    ''' <summary>
    ''' Order matters here: defaults and captions first, then AkWahl, then the tree, then the
    ''' inputs. aktuall is set True only at the very end, so none of the programmatic assignments
    ''' reach Reg through the change handlers.
    ''' </summary>
    Private Sub Senkungen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim T1 As Array
        Dim T2 As Array = Nothing
        ' NameOf yields the identifier text as written, so NameOf(lg) gives "lg" and NameOf(SC2)
        ' gives "SC2"; the change handlers below must write under the same key names for these
        ' values to be read back.
        Reg.Vorgabe(Key, NameOf(L), 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 317)
        Reg.Vorgabe(Key, "Wmax", 577)
        Reg.Vorgabe(Key, "Hmin", 575)
        Reg.Vorgabe(Key, "Hmax", 575)
        Reg.Vorgabe(Key, NameOf(SC2), 70)
        Reg.Vorgabe(Key, NameOf(lg), 10.0)
        Reg.Vorgabe(Key, NameOf(t1), 10.0)
        Reg.Vorgabe(Key, NameOf(d2), 10.0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "BrowserAnzeigeArt", 2)
        ' Format: the field before the first ♪ is the index of the current record, and each later
        ' ♪-separated field is Normnamen|AnsichsNr|PosListe. The default gives 21 records at index
        ' 0, each on view 1 and list row 2.
        Reg.Vorgabe(Key, "Wahl",
            "0♪DIN9741f|1|2♪" &
            "DIN9741m|1|2♪" &
            "DIN9741g|1|2♪" &
            "DIN9742f|1|2♪" &
            "DIN9742m|1|2♪" &
            "DIN9742g|1|2♪" &
            "ISO7721m|1|2♪" &
            "DIN74Af|1|2♪" &
            "DIN74Am|1|2♪" &
            "DIN74Bf|1|2♪" &
            "DIN74Bm|1|2♪" &
            "DIN74Em|1|2♪" &
            "DIN74Fm|1|2♪" &
            "DIN74Hf|1|2♪" &
            "DIN74Hm|1|2♪" &
            "DIN74Jf|1|2♪" &
            "DIN74Jm|1|2♪" &
            "DIN74Kf|1|2♪" &
            "DIN74Km|1|2♪" &
            "DIN74Rf|1|2♪" &
            "DIN74Rm|1|2")
        Reg.Vorgabe(Key, "REIHE", 0)

        ' Captions come from the indexed text tables in Sp, so changing an index changes which
        ' localised string a control shows.
        Me.Text = Sp.Se(0) & Definitionen.Programm.Überschrift
        mnuText.Text = Sp.Alle(12)
        mnuTextUndBilder.Text = Sp.Alle(13)
        mnuErweitern.Text = Sp.Alle(14)
        mnuReduzieren.Text = Sp.Alle(15)
        L1T.Text = Sp.Se(4)
        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mB.Text = Sp.Alle(2)
        mH.Text = Sp.Alle(4)
        REIHE_0.Text = Sp.Alle(42)
        REIHE_1.Text = Sp.Alle(55)
        REIHE_2.Text = Sp.Alle(56)
        REIHE_3.Text = Sp.Alle(57)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)

        Me.Visible = False

        ' The stored "mTT" setting controls both the tooltips and whether the form shows its
        ' control box.
        If Reg.Lesen("Einstellungen", "mTT") Then
            Me.ControlBox = True
            TT.Active = True

            TT.SetToolTip(LgM, Sp.Alle(8))
            TT.SetToolTip(InfoBild, Sp.Alle(67))

            mnuTsOK.ToolTipText = Sp.Se(10)
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))
        Else
            Me.ControlBox = False
            TT.Active = False
        End If

        ' With the default string, Split gives 22 parts. ReDim Daten(20) then holds 21 records,
        ' and part i goes to Daten(i - 1) because part 0 is the position.
        T1 = Reg.Lesen(Key, "Wahl").ToString.Split("♪")
        AkWahl.PosDatenSatz = T1(0)
        ReDim AkWahl.Daten(T1.Length - 2) ' ohne Pos

        ' The loop bound is cast to Int16, so the record count has to fit that type.
        For i16 As Int16 = 1 To CType(T1.Length - 1, Int16)
            T2 = T1(i16).ToString.Split("|")
            With AkWahl.Daten(i16 - 1)
                .Normnamen = T2(0)
                .AnsichsNr = T2(1)
                .PosListe = T2(2)
            End With
        Next

        ' Each stored value from 0 to 3 checks the matching radio button; with aktuall still False
        ' their handlers do not rebuild the tree.
        Select Case Reg.Lesen(Key, "REIHE")
            Case 0
                REIHE_0.Checked = True
            Case 1
                REIHE_1.Checked = True
            Case 2
                REIHE_2.Checked = True
            Case 3
                REIHE_3.Checked = True
        End Select

        ' Fills and selects the tree before the numeric inputs are restored from Reg below.
        BrowserAnzeigeArtSetzen()

        Lg.Value = Reg.Lesen(Key, NameOf(lg))
        ' Me. is required because the local T1 array shadows the t1 control in Visual Basic's
        ' case-insensitive scope.
        Me.t1.Value = Reg.Lesen(Key, NameOf(t1))
        d2.Value = Reg.Lesen(Key, NameOf(d2))
        mM.CheckState = Reg.Lesen("Einstellungen", NameOf(mM))
        vZ.CheckState = Reg.Lesen("Einstellungen", NameOf(vZ))
        mB.CheckState = Reg.Lesen("Einstellungen", NameOf(mB))
        mH.CheckState = Reg.Lesen("Einstellungen", NameOf(mH))
        ' The third aB option can be chosen only when the program runs in Fenster mode.
        Select Case Definitionen.Programm.ProgArtWahl
            Case eProgArt.normal
                aB2.Enabled = False
            Case eProgArt.Pauschal
                aB2.Enabled = False
            Case eProgArt.Fenster
                aB2.Enabled = True
        End Select
        ' A stored value outside 0 to 2 leaves the radio buttons as the designer set them.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' SC2 is passed along with Key; its splitter distance is stored under "SC2", which
        ' defaults to 70 above.
        FensterAnpassen(Me, Key, 4, StartCode, SC2, Nothing, Nothing, Nothing)
        aktuall = True

    End Sub

    Private Sub Senkungen_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim H As String = "senkungen.html"
        HilfeDateiStart(H)
    End Sub

    ''' <summary>
    ''' Rebuilds the Load format from AkWahl. For example, position 3 with two records gives
    ''' "3♪DIN9741f|1|2♪DIN9741m|1|2♪" before the trim.
    ''' </summary>
    Private Sub Senkungen_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        Dim T1 As String = AkWahl.PosDatenSatz.ToString & "♪"

        For i16 As Int16 = 0 To CType(AkWahl.Daten.Length - 1, Int16)
            With AkWahl.Daten(i16)
                T1 = T1 & .Normnamen & "|"
                T1 = T1 & .AnsichsNr & "|"
                T1 = T1 & CStr(.PosListe) & "♪"
            End With
        Next

        ' Trimming the final ♪ keeps Load's Split from producing an empty last part, which would
        ' have no | fields to read.
        Reg.Schreiben(Key, "Wahl", T1.TrimEnd("♪"c))

        StarteBefehl(StartCode, "*L", "")

    End Sub

    ''' <summary>
    ''' Position changes are passed on only once loading has finished.
    ''' </summary>
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then FormMove(Me)
    End Sub

    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor)
    End Sub

#End Region

#Region "Änderung einer Eingabe"
    ''' <summary>
    ''' Passing True makes AnzeigeAK skip copying the table row and run only the length rule against
    ''' the new value.
    ''' </summary>
    Private Sub Eingabe_0_ValueChanged(sender As Object, e As EventArgs) Handles Lg.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, NameOf(lg), Lg.Value)
            AnzeigeAK(True)
        End If
    End Sub

    Private Sub d2_ValueChanged(sender As Object, e As EventArgs) Handles d2.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "D2", d2.Value)
            AnzeigeAK(True)
        End If
    End Sub

    Private Sub t1_ValueChanged(sender As Object, e As EventArgs) Handles t1.ValueChanged
        If aktuall Then
            Reg.Schreiben(Key, "T1", t1.Value)
            AnzeigeAK(True)
        End If
    End Sub
#End Region

#Region "Eingaben messen"
    ''' <summary>
    ''' Each measure button hands its own numeric input to Eingabe_Messen, and only after loading.
    ''' </summary>
    Private Sub Messen_0_Click(sender As Object, e As EventArgs) Handles LgM.Click
        If aktuall Then Eingabe_Messen(Me, Lg)
    End Sub

    Private Sub d2M_Click(sender As Object, e As EventArgs) Handles d2M.Click
        If aktuall Then Eingabe_Messen(Me, d2)
    End Sub

    Private Sub t1M_Click(sender As Object, e As EventArgs) Handles t1M.Click
        If aktuall Then Eingabe_Messen(Me, t1)
    End Sub

#End Region

#Region "Anzeige"
    ''' <summary>
    ''' With NurEingabePrüfen False it first loads d1, d2 and t1 from the current record's table row
    ''' and enables the inputs that apply. In both modes it then raises Lg when t1 would not fit,
    ''' storing any raised value itself.
    ''' </summary>
    Private Sub AnzeigeAK(ByVal NurEingabePrüfen As Boolean)
        Dim d1 As Double
        Dim t2 As Double
        Dim dmmin As Double
        Dim dec(1) As Boolean

        ' The assignments to d2, t1 and Lg below would otherwise fire their ValueChanged handlers
        ' and call this method again.
        aktuall = False

        If Not NurEingabePrüfen Then
            With AkWahl.Daten(AkWahl.PosDatenSatz)
                ' The row is chosen by the record's PosListe, not by the grid's current selection.
                d1 = L2.Rows(.PosListe).Cells("d1").Value
                d2.Value = L2.Rows(.PosListe).Cells("d2").Value
                t1.Value = L2.Rows(.PosListe).Cells("t1").Value

                ' Case True takes the first matching prefix. For example, DIN74Rf turns d2 off and
                ' t1 on, while ISO7721m turns both off.
                Select Case True
                    Case .Normnamen.Substring(0, 7) = "DIN9741"
                        dec(0) = True
                        dec(1) = True
                    Case .Normnamen.Substring(0, 7) = "DIN9742"
                        dec(0) = True
                        dec(1) = True
                    Case .Normnamen.Substring(0, 7) = "ISO7721"
                        dec(0) = False
                        dec(1) = False
                    Case .Normnamen.Substring(0, 6) = "DIN74R"
                        dec(0) = False
                        dec(1) = True
                    Case Else
                        dec(1) = False
                        dec(1) = False
                End Select

                d2T.Enabled = dec(0)
                d2.Enabled = dec(0)
                d2M.Enabled = dec(0)
                t1T.Enabled = dec(1)
                t1.Enabled = dec(1)
                t1M.Enabled = dec(1)

                ' The view number controls mH and vZ: "1" enables both, "2" and "4" enable only
                ' vZ, and "3" enables neither. Any other value keeps the flags from the block
                ' above.
                Select Case .AnsichsNr
                    Case "1"
                        dec(0) = True
                        dec(1) = True
                    Case "2"
                        dec(0) = False
                        dec(1) = True
                    Case "3"
                        dec(0) = False
                        dec(1) = False
                    Case "4"
                        dec(0) = False
                        dec(1) = True
                End Select
                mH.Enabled = dec(0)
                vZ.Enabled = dec(1)
            End With
        End If

        Try
            ' Any exception while reading d3 (no selected row, no such column, or a value that
            ' cannot convert) counts as no d3.
            dmmin = L2.SelectedRows(0).Cells("d3").Value
        Catch ex As Exception
            dmmin = 0
        End Try

        ' Without a usable d3 the length must at least equal t1. With d3 the allowance is half the
        ' difference of d3 and d1. For example, d3 = 20 and d1 = 10 give t2 = 5, so t1 = 16
        ' against Lg = 10 fails (16 > 15) and Lg is raised to 11.
        If dmmin = 0 Then
            ' For example, t1 = 12 with Lg = 10 sets Lg to 12. The value is written to Reg here
            ' because aktuall is False and the handler does not store it.
            If t1.Value > Lg.Value Then
                Lg.Value = t1.Value
                Reg.Schreiben(Key, NameOf(lg), Lg.Value)
            End If
        Else
            ' In check-only mode d1 was not filled above, so it is read from the selected row
            ' instead.
            If NurEingabePrüfen Then d1 = L2.SelectedRows(0).Cells("d1").Value
            t2 = (dmmin - d1) / 2

            If t1.Value > Lg.Value + t2 Then
                Lg.Value = t1.Value - t2
                Reg.Schreiben(Key, NameOf(lg), Lg.Value)
            End If
        End If

        ' Re-enables the handlers only after every programmatic change is done.
        aktuall = True

    End Sub

    ''' <summary>
    ''' The check state is stored as its integer value, 0, 1 or 2, under the shared "Einstellungen"
    ''' key rather than the form's Key.
    ''' </summary>
    Private Sub mM_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mM.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", NameOf(mM), CInt(mM.CheckState))
    End Sub

    Private Sub vZ_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles vZ.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", NameOf(vZ), CInt(vZ.CheckState))
    End Sub

    Private Sub mB_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mB.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", NameOf(mB), CInt(mB.CheckState))
    End Sub

    Private Sub mH_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles mH.CheckStateChanged
        If aktuall Then Reg.Schreiben("Einstellungen", NameOf(mH), CInt(mH.CheckState))
    End Sub

    ''' <summary>
    ''' Each aB button stores its own index, so the last one checked decides the value Load
    ''' restores.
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

#Region "Splitter gemoved"
    ''' <summary>
    ''' Moving SC1 saves the form layout through resizeUndSplitterSichern, while SC2 stores only its
    ''' distance.
    ''' </summary>
    Private Sub SplitterMoved_Resize(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then resizeUndSplitterSichern(Me, Key)
    End Sub

    Private Sub Sp2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC2.SplitterMoved
        If aktuall Then Reg.Schreiben(Key, NameOf(SC2), SC2.SplitterDistance)
    End Sub
#End Region

#End Region

#Region "Liste"
    ''' <summary>
    ''' The record is switched first, so AnzeigeAK then reads the new record's table row.
    ''' </summary>
    Private Sub L_Afterselect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect
        If aktuall Then
            BrowserAnzeigeWählen(False)
            AnzeigeAK(False)
        End If
    End Sub

    ''' <summary>
    ''' View "0" means nothing to confirm. This handler does not check aktuall.
    ''' </summary>
    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        Select Case AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
            Case "0"
                Exit Sub
            Case Else
        End Select
        OK()
    End Sub

    ''' <summary>
    ''' Both menu entries store the choice and then rebuild the tree through
    ''' BrowserAnzeigeArtSetzen.
    ''' </summary>
    Private Sub mnuText_Click(sender As Object, e As EventArgs) Handles mnuText.Click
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
    ''' Only the button that becomes checked acts, so a change of series rebuilds the tree once, not
    ''' also for the button being unchecked.
    ''' </summary>
    Private Sub REIHE_0_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_0.CheckedChanged
        If aktuall And REIHE_0.Checked Then
            Reg.Schreiben(Key, "REIHE", 0)
            BrowserAnzeige()
            BrowserAnzeigeWählen(True)
        End If
    End Sub

    Private Sub REIHE_1_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_1.CheckedChanged
        If aktuall And REIHE_1.Checked Then
            Reg.Schreiben(Key, "REIHE", 1)
            BrowserAnzeige()
            BrowserAnzeigeWählen(True)
        End If
    End Sub

    Private Sub REIHE_2_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_2.CheckedChanged
        If aktuall And REIHE_2.Checked Then
            Reg.Schreiben(Key, "REIHE", 2)
            BrowserAnzeige()
            BrowserAnzeigeWählen(True)
        End If
    End Sub

    Private Sub REIHE_3_CheckedChanged(sender As Object, e As EventArgs) Handles REIHE_3.CheckedChanged
        If aktuall And REIHE_3.Checked Then
            Reg.Schreiben(Key, "REIHE", 3)
            BrowserAnzeige()
            BrowserAnzeigeWählen(True)
        End If
    End Sub

    ''' <summary>
    ''' Style 1 shows text without images at row height 20 and font size 8; style 2 uses
    ''' ImagelistFürListe at row height 40 and size 10. Any other stored value changes nothing and
    ''' does not rebuild the tree.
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
                L.Font = New Font(L.Font.Name, 8, L.Font.Style, L.Font.Unit)
                BrowserAnzeige()
                BrowserAnzeigeWählen(True)
            Case 2
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
                mnuTextUndBilder.Checked = True
                mnuText.Checked = False
                L.ImageList = ImagelistFürListe
                L.ItemHeight = 40
                L.Indent = 0
                L.Font = New Font(L.Font.Name, 10, L.Font.Style, L.Font.Unit)
                BrowserAnzeige()
                BrowserAnzeigeWählen(True)
        End Select
    End Sub
    ''' <summary>
    ''' Maps the selected tree node to an AkWahl record. A node name with an underscore gives the
    ''' record name and view number. A name without one selects the first record it prefixes.
    ''' WechselReihe forces a reload even when the record is unchanged.
    ''' </summary>
    Private Sub BrowserAnzeigeWählen(WechselReihe As Boolean)
        Dim T2 As Array
        Dim N As TreeNode

        N = L.SelectedNode
        If N Is Nothing Then
            ' Falls back to the first root node when nothing is selected.
            L.SelectedNode = L.Nodes(0)
            N = L.SelectedNode
        End If

        ' For example, "DIN74Rf_2" splits into the record name DIN74Rf and view "2".
        T2 = N.Name.Split("_")
        Dim Gesperrt As Boolean
        If T2.Length > 1 And Not Gesperrt Then
            If T2(0) = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = CType(T2(1), String)
            Else
                ' A linear search by exact name; if nothing matches, PosDatenSatz keeps its old
                ' value and that record gets the view number.
                For i16 As Int16 = 0 To CType(AkWahl.Daten.Length - 1, Int16)
                    If T2(0) = AkWahl.Daten(i16).Normnamen Then
                        AkWahl.PosDatenSatz = i16
                        Exit For
                    End If
                Next
                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = CType(T2(1), String)
                ' ListeEinlesen refills the table for the new record with the handlers suppressed.
                aktuall = False
                ListeEinlesen(AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen)
                aktuall = True
                ' The picture file name is built from the record name, for example
                ' "SenkungenDIN74Rf.wmf".
                BildAnzeigen("Senkungen" & AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & ".wmf", InfoBild)
            End If
        Else
            If T2(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Or WechselReihe Then
                For i16 As Int16 = 0 To CType(AkWahl.Daten.Length - 1, Int16)
                    ' A prefix match, so the first record in Daten order whose name begins with
                    ' the node name is taken.
                    If AkWahl.Daten(i16).Normnamen.StartsWith(T2(0)) Then
                        AkWahl.PosDatenSatz = i16
                        ' The earlier value is restored afterwards, so a call from Load, where
                        ' aktuall is False, leaves it False.
                        Dim vorherAktuall As Boolean = aktuall
                        aktuall = False
                        ListeEinlesen(AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen)
                        If WechselReihe Then
                            With AkWahl.Daten(AkWahl.PosDatenSatz)
                                N = L.Nodes(.Normnamen)
                                N.Expand()
                                ' After a series change the record's node is expanded and its
                                ' child for view 1 is selected, with AfterSelect held off by
                                ' aktuall.
                                L.SelectedNode = N.Nodes(.Normnamen & "_1")
                                L.Refresh()
                            End With
                        End If
                        aktuall = vorherAktuall
                        Exit For
                    End If
                Next
                BildAnzeigen("Senkungen" & AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & ".wmf", InfoBild)
            End If
        End If
    End Sub


#End Region

End Class
