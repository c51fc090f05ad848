' Lets the user pick a DIN 509 undercut size from one of four tables and either draws its profile
' into the CAD drawing or places a leader with its designation text. The Wahl setting (1 to 8)
' drives everything: ListeEinlesen loads the table for it, AnzeigeAK shows the picture and text
' for the selected row, and ok draws either geometry (1 to 4) or a text leader (5 to 8). The combo
' box L1 and the grid L2 show the same rows in the same order, so one index selects in both. The
' field aktuall is False while the code changes controls itself, which keeps their change handlers
' from writing settings or feeding back into each other. Settings are read from and written to Reg
' under Key, so the next load restores the last choice, row and text height.
Partial Public Class Freistich


    Public Const Key As String = NameOf(Freistich) 'wenn Fromname dann ist keine Übergabe möglich!!!

#Region "Deklarationen"
    ''' <summary>
    ''' False until Freistich_Load has finished and during programmatic list or selection changes;
    ''' the change handlers return early or skip work while it is False.
    ''' </summary>
    Public aktuall As Boolean
    Public weiter As Boolean
    ''' <summary>
    ''' Passed to FensterAnpassen as the window code and to StarteBefehl when the form closes.
    ''' </summary>
    Public Const StartCode As String = "S_FS"
    Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle
#End Region

#Region "Form"

    Private Sub Freistich_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        ' Values of ProgArtWahl other than 0, 1 and 2 leave aB2 as the designer set it.
        Select Case Programm.ProgArtWahl
            Case 0
                aB2.Enabled = False
            Case 1
                aB2.Enabled = False
            Case 2
                aB2.Enabled = True
        End Select

        ' The size limits below are passed to Reg.Schreiben on every load, while the user-facing
        ' settings go through Reg.Vorgabe.
        Reg.Vorgabe(Key, "L", 0)  'Vorgabe Fensterposition
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 362)  'Mindestmasse bei Neustart oder Steuerung " Reset von Regs"
        Reg.Schreiben(Key, "Wmax", 700)
        Reg.Schreiben(Key, "Hmin", 355)  'Mindestmasse bei Neustart oder Steuerung " Reset von Regs"
        Reg.Schreiben(Key, "Hmax", 500)
        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "Lpos", 1)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "TextHöhe", 2)
        Reg.Vorgabe(Key, "FarbeAnpassen", True)

        Dim i As Short, t As String = "    -   "

        Text = Sp.Fre(0) & Programm.Überschrift

        L1T.Text = Sp.Fre(11) & "-" & Sp.Fre(12)


        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)

        FarbeAnpassen.Text = Sp.Alle(6)
        Visible = False

#Region "ToolTips"
        ' When the mTT setting is off, both the tooltips and the control box are switched off, and
        ' with the control box the title-bar help button goes too.
        If Reg.Lesen("Einstellungen", "mTT") Then
            ControlBox = True
            TT.Active = True

            ' Each tooltip joins three texts with t: Wahl1 to Wahl4 use Sp.Fre(5), Wahl5 to Wahl8
            ' use Sp.Fre(6), and each of the four table letters gets its own text from Sp.Fre(1)
            ' to Sp.Fre(4) and Sp.Fre(7) to Sp.Fre(10).
            Wahl1.ToolTipText = Sp.Fre(1) & t & Sp.Fre(5) & t & Sp.Fre(7)
            Wahl2.ToolTipText = Sp.Fre(2) & t & Sp.Fre(5) & t & Sp.Fre(8)
            Wahl3.ToolTipText = Sp.Fre(3) & t & Sp.Fre(5) & t & Sp.Fre(9)
            Wahl4.ToolTipText = Sp.Fre(4) & t & Sp.Fre(5) & t & Sp.Fre(10)
            Wahl5.ToolTipText = Sp.Fre(1) & t & Sp.Fre(6) & t & Sp.Fre(7)
            Wahl6.ToolTipText = Sp.Fre(2) & t & Sp.Fre(6) & t & Sp.Fre(8)
            Wahl7.ToolTipText = Sp.Fre(3) & t & Sp.Fre(6) & t & Sp.Fre(9)
            Wahl8.ToolTipText = Sp.Fre(4) & t & Sp.Fre(6) & t & Sp.Fre(10)

            ' Expects TextHöhe to have at least eight items; each one's tooltip adds its own
            ' caption to Sp.Text(18).
            For i = 0 To 7
                TextHöhe.Items(i).ToolTipText = Sp.Text(18) & " " & TextHöhe.Items(i).Text
            Next

            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))

            TT.SetToolTip(InfoBild, Sp.Alle(67))
            mnuTsOK.ToolTipText = Sp.Fre(15)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
            TextHöhe.ShowItemToolTips = False
        End If
#End Region

        TextHöhe.Cursor = Cursors.Hand
        L1.Cursor = Cursors.Hand
        L2.Cursor = Cursors.Hand
        ' TextHöheAk ticks the stored entry and writes the same value straight back to Reg.
        Call TextHöheAk(Reg.Lesen(Key, "TextHöhe"))
        ' Must run before WahlAktive, because WahlAktive calls AnzeigeAK, which reads the selected
        ' row of L2 that this fills and selects.
        Call ListeEinlesen()

        FarbeAnpassen.Checked = Reg.Lesen(Key, "FarbeAnpassen")


        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Wahl.Cursor = Cursors.Hand
        Call WahlAktive(Reg.Lesen(Key, "Wahl"))

        Call SkalierungButtonAnzeigeAK()

        ' Runs while aktuall is still False, so setting a radio button here does not write the
        ' value back through its CheckedChanged handler.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select

        ' Layout comes last so it works on fully filled controls; aktuall is set only afterwards,
        ' so window moves caused by this call do not reach FormMove.
        Call FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        aktuall = True
    End Sub
    Private Sub Freistich_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim LText As String = "freistich.html"
        HilfeDateiStart(LText)
    End Sub
    ''' <summary>
    ''' Closing hands StartCode to StarteBefehl together with "*L".
    ''' </summary>
    Private Sub Freistich_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        StarteBefehl(StartCode, "*L", "")
    End Sub
    Private Sub Form_Move(sender As Object, e As System.EventArgs) Handles Me.Move
        ' Skipped while aktuall is False, so moves during loading or minimizing from mnuTsMin are
        ' not passed to FormMove.
        If aktuall Then Call FormMove(Me)
    End Sub
    Private Sub InfoBild_Click(sender As Object, e As EventArgs) Handles InfoBild.Click
        ' The picture file name that BildAnzeigen stores in InfoBild.Tag is passed on together
        ' with the current background colour.
        Call ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor)
    End Sub
#End Region

    Private Sub FarbeAnpassen_CheckedChanged(sender As Object, e As EventArgs) Handles FarbeAnpassen.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "FarbeAnpassen", FarbeAnpassen.Checked)
    End Sub

#Region "Wahl"
    Private Sub Wahl_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        Call ok()
    End Sub
    Private Sub Wahl_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        ' Each Wahl item's Tag holds its number 1 to 8; the previous value is read before
        ' WahlAktive overwrites it in Reg.
        Dim Nr As Short = e.ClickedItem.Tag
        Dim Aktiv As Short = Reg.Lesen(Key, "Wahl")
        Call WahlAktive(Nr)
        ' The table is reloaded only when the choice really changed. ListeEinlesen reads Wahl from
        ' Reg, so WahlAktive must store it first. aktuall stays False meanwhile so refilling the
        ' grid does not fire the selection handlers.
        If Nr <> Aktiv Then
            aktuall = False
            Call ListeEinlesen()
            Call AnzeigeAK()
            aktuall = True
        End If
    End Sub
    ''' <summary>
    ''' Stores the choice, ticks only the matching item of the eight and refreshes the display; a
    ''' number outside 1 to 8 leaves every item unticked.
    ''' </summary>
    Private Sub WahlAktive(Nr As Short)
        Call Reg.Schreiben(Key, "Wahl", Nr)
        If Nr = 1 Then Wahl1.Checked = True Else Wahl1.Checked = False
        If Nr = 2 Then Wahl2.Checked = True Else Wahl2.Checked = False
        If Nr = 3 Then Wahl3.Checked = True Else Wahl3.Checked = False
        If Nr = 4 Then Wahl4.Checked = True Else Wahl4.Checked = False
        If Nr = 5 Then Wahl5.Checked = True Else Wahl5.Checked = False
        If Nr = 6 Then Wahl6.Checked = True Else Wahl6.Checked = False
        If Nr = 7 Then Wahl7.Checked = True Else Wahl7.Checked = False
        If Nr = 8 Then Wahl8.Checked = True Else Wahl8.Checked = False
        AnzeigeAK()
    End Sub

#End Region

#Region "TextHöhe"

    Private Sub TextHöhe_DoubleClick(sender As Object, e As EventArgs) Handles TextHöhe.DoubleClick
        Call ok()
    End Sub

    Private Sub TextHöhe_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles TextHöhe.ItemClicked
        Dim Nr As Short = e.ClickedItem.Tag
        Call TextHöheAk(Nr)
    End Sub
    ''' <summary>
    ''' Ticks only the item whose number matches, then stores the number; ZeichenText later maps it
    ''' to a text height.
    ''' </summary>
    Private Sub TextHöheAk(Nr As Short)
        If Nr = 1 Then TextHöhe1.Checked = True Else TextHöhe1.Checked = False
        If Nr = 2 Then TextHöhe2.Checked = True Else TextHöhe2.Checked = False
        If Nr = 3 Then TextHöhe3.Checked = True Else TextHöhe3.Checked = False
        If Nr = 4 Then TextHöhe4.Checked = True Else TextHöhe4.Checked = False
        If Nr = 5 Then TextHöhe5.Checked = True Else TextHöhe5.Checked = False
        If Nr = 6 Then TextHöhe6.Checked = True Else TextHöhe6.Checked = False
        If Nr = 7 Then TextHöhe7.Checked = True Else TextHöhe7.Checked = False
        If Nr = 8 Then TextHöhe8.Checked = True Else TextHöhe8.Checked = False

        Call Reg.Schreiben(Key, "TextHöhe", Nr)
    End Sub

#End Region

#Region "auto Bereich"

    ''' <summary>
    ''' The three radio buttons share one setting, aB under Einstellungen (0, 1 or 2); ok reads it
    ''' when it has to call InsertMR.
    ''' </summary>
    Private Sub aB0_CheckedChanged(sender As Object, e As EventArgs) Handles aB0.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben("Einstellungen", "aB", 0)
    End Sub
    Private Sub aB1_CheckedChanged(sender As Object, e As EventArgs) Handles aB1.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben("Einstellungen", "aB", 1)
    End Sub
    Private Sub aB2_CheckedChanged(sender As Object, e As EventArgs) Handles aB2.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben("Einstellungen", "aB", 2)
    End Sub
#End Region

#Region "Toolstrip"


    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Writes the state and reapplies the window layout; only after loading is complete.
        If Not aktuall Then Exit Sub
        Call Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        Call FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Call Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Call FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        Call ok()
    End Sub
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is dropped around minimizing so the resulting Move event is not passed to
        ' FormMove.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim LText As String = "freistich.html"
        Call HilfeDateiStart(LText)
    End Sub
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

#End Region


    Private Sub SkalierungButton_Click(sender As Object, e As EventArgs) Handles SkalierungButton.Click
        ' Checks the state again before acting, so a click does nothing unless ObjektSuchen still
        ' returns 2.
        If Not SkalierungButtonAnzeigeAK() Then Exit Sub
        Call StarteBefehl("*L", "O_MA", "")
    End Sub
    Function SkalierungButtonAnzeigeAK() As Boolean
        ' The button is only usable when ObjektSuchen returns 2; otherwise it is disabled and
        ' shows the fixed text Sp.Mass(0).
        If ObjektSuchen() = 2 Then
            SkalierungButton.Enabled = True
            Return True
        Else
            SkalierungButton.Enabled = False
            SkalierungButton.Text = Sp.Mass(0)
            Return False
        End If

    End Function
    Private Sub OFZ_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Each time the form becomes visible, an enabled button gets the current text from
        ' MassstabLesen; during loading aktuall is False and this is skipped.
        If aktuall And SkalierungButton.Enabled Then SkalierungButton.Text = MassstabLesen()
    End Sub

    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        Try
            If Not aktuall Then Exit Sub
            ' Selecting the grid row with the same index fires L2_SelectionChanged, which stores
            ' the position and refreshes the display. An index of -1, e.g. from typed text that
            ' matches no entry, throws and is ignored.
            L2.Rows(L1.SelectedIndex).Selected = True
            L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
        Catch ex As Exception
        End Try

    End Sub

    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        If Not aktuall OrElse L2.SelectedRows.Count = 0 Then Exit Sub
        Dim i As Short
        ' aktuall is dropped so that setting L1.Text below does not come back through
        ' L1_SelectedIndexChanged.
        aktuall = False
        i = L2.SelectedRows.Item(0).Index
        L1.Text = L1.Items(i)
        ' The row index is stored as Lpos so ListeEinlesen can restore the same row next time.
        Reg.Schreiben(Key, "Lpos", i)
        Call AnzeigeAK()
        aktuall = True
    End Sub

    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        Call ok()
    End Sub

#Region "Liste"

    ''' <summary>
    ''' Fills L1 and L2 from the table for the current Wahl. Rows are split on "♪" and cells on "|".
    ''' Choices n and n+4 share a table: 1 and 5 both load DIN509E.
    ''' </summary>
    Private Sub ListeEinlesen()
        Dim D As String, i As Short, Pos As Short, j As Short
        Dim EA As Array, A As Array, L As Short
        Dim Data As LiFrei = Nothing


        Select Case CInt(Reg.Lesen(Key, "Wahl"))
            Case 1, 5
                Data = FreistichListen("DIN509E")
            Case 2, 6
                Data = FreistichListen("DIN509F")
            Case 3, 7
                Data = FreistichListen("DIN509G")
            Case 4, 8
                Data = FreistichListen("DIN509H")
        End Select

        ' Columns must exist before rows are added, since each cell is addressed by its index j.
        Call TabKopf(Data.Überschrift)

        D = Data.Daten

        L1.Items.Clear()
        L2.Rows.Clear()

        ' Auto sizing is off while rows are added and switched on once all rows are in, so sizes
        ' are worked out once instead of per row.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None

        EA = D.Split("♪")
        For i = 0 To EA.Length - 1
            A = DirectCast(EA.GetValue(i), String).Split("|") '  ***Aufteilen in die einzelnen Spalten
            ' L1 shows the first two cells as a range: cells "3" and "6" give "3 - 6", and a
            ' second cell of "-" gives "3 ->".
            If A.GetValue(1).ToString.Trim = "-" Then
                L1.Items.Add(A.GetValue(0).ToString.Trim & " ->")
            Else
                L1.Items.Add(A.GetValue(0).ToString.Trim & " - " & A.GetValue(1).ToString.Trim)
            End If
            Pos = L2.Rows.Add
            For j = 0 To A.Length - 1
                L2.Rows(Pos).Cells(j).Value = A.GetValue(j).ToString
            Next
        Next
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

        ' A stored position beyond the end of the new list, e.g. after switching to a shorter
        ' table, throws here; the position then falls back to 0 and that is stored.
        L = CInt(Reg.Lesen(Key, "Lpos"))
        Try
            L1.Text = L1.Items.Item(L).ToString
        Catch ex As Exception
            L = 0
            Reg.Schreiben(Key, "Lpos", L)
            L1.Text = L1.Items.Item(L).ToString
        End Try

        L2.Rows(L).Selected = True

        ' Scrolls only when the grid already reports a displayed row.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = L
    End Sub

    ''' <summary>
    ''' Rebuilds the grid columns from the header line, split on "|". Each header serves as both
    ''' column name and caption, which is why the code can read cells by names such as "R", "t1" and
    ''' "f".
    ''' </summary>
    Private Sub TabKopf(Üb As String)
        Dim aktuallH As Boolean = aktuall
        aktuall = False
        Dim S As String, i As Short, EA As Array
        EA = Üb.Split("|") '  ***Aufteilen in die einzelnen Spalten
        L2.Columns.Clear()
        For i = 0 To EA.Length - 1
            S = EA.GetValue(i).ToString
            L2.Columns.Add(S, S)
            ' Sorting is off because grid rows must stay in the same order as the L1 entries; both
            ' are matched by index.
            L2.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' Only the caption gets the colon; the column names stay unchanged, so lookups by
        ' Sp.Fre(11) and Sp.Fre(12) still work.
        L2.Columns.Item(Sp.Fre(11)).HeaderText = Sp.Fre(11) & ":"
        L2.Columns.Item(Sp.Fre(12)).HeaderText = Sp.Fre(12) & ":"
        ' The caller's aktuall is restored rather than set to True, so a call made while it is
        ' False leaves it False.
        aktuall = aktuallH
    End Sub
#End Region

    ''' <summary>
    ''' Builds the designation text and the range labels from the selected grid row and shows the
    ''' matching picture. Throws if L2 has no selected row, so it must run after ListeEinlesen has
    ''' selected one.
    ''' </summary>
    Private Sub AnzeigeAK()
        Dim L2D As DataGridViewRow, Wahl As Short, t As String
        L2D = L2.Rows(L2.SelectedRows.Item(0).Index)
        Wahl = CInt(Reg.Lesen(Key, "Wahl"))
        t = "DIN 509 - "
        Select Case Wahl
            Case 1, 5
                t = t & "E"
                BildAnzeigen("Freistich_E.wmf", InfoBild)
            Case 2, 6
                t = t & "F"
                BildAnzeigen("Freistich_F.wmf", InfoBild)
            Case 3, 7
                t = t & "G"
                BildAnzeigen("Freistich_G.wmf", InfoBild)
            Case 4, 8
                t = t & "H"
                BildAnzeigen("Freistich_H.wmf", InfoBild)
        End Select

        ' Letter, R and t1 form the designation: choice 2 with R 0.6 and t1 0.3 gives "DIN 509 -
        ' F0.6 x 0.3". This text is what ZeichenText places.
        t = t & L2D.Cells("R").Value.ToString & " x " & L2D.Cells("t1").Value.ToString

        AZ2.Text = t
        über.Text = Sp.Fre(11) & ":" & L2D.Cells.Item(Sp.Fre(11)).Value.ToString
        bis.Text = Sp.Fre(12) & ":" & L2D.Cells.Item(Sp.Fre(12)).Value.ToString

        ' A table with no eW column throws on the lookup and gets the same text as a row without
        ' "*".
        Try
            If L2D.Cells("eW").Value.ToString = "*" Then
                AZ3.Text = Sp.Fre(13)
            Else
                AZ3.Text = Sp.Fre(14)
            End If
        Catch ex As Exception
            AZ3.Text = Sp.Fre(14)
        End Try

        ' Text height and colour only matter for the leader choices 5 to 8, so they are disabled
        ' for the drawing choices 1 to 4.
        Select Case Wahl
            Case 1 To 4
                TextHöhe.Enabled = False
                FarbeAnpassen.Enabled = False
            Case 5 To 8
                TextHöhe.Enabled = True
                FarbeAnpassen.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Does the CAD work for the selected row. For choices 1 to 4 it builds the undercut profile as
    ''' a hidden polyline at the origin and then tries to fit it into a corner picked by the user.
    ''' For 5 to 8 it only places a leader. The save calls before the work are matched by restore
    ''' calls at the end.
    ''' </summary>
    Private Sub ok()
        ' Pa holds up to 21 points; columns 0 to 2 are X, Y and Z, and column 3 holds the value
        ' from RadiusInAusbuchtung for the arc ending at that point, or r for the circle in case
        ' 4.
        Dim Pa(20, 3) As Double
        Dim t1 As Double, t2 As Double, r As Double, f As Double
        Dim ak1a As Object = Nothing
        Dim ak2a As Object = Nothing
        Dim linie1b As Object = Nothing
        Dim linie2b As Object = Nothing
        Dim PL As Object = Nothing
        Dim LinieS As Object
        Dim r1 As Integer, r2 As Integer
        Dim Bogen As Double, Grad0 As Double, Grad90 As Double, Grad180 As Double, Grad270 As Double, Grad360 As Double
        Dim LI As Object, LeW As String
        Dim n As Boolean = False
        Dim Auswahl As Integer, Pos As Integer
        Dim L2D As DataGridViewRow

        ' Leaves at once if CAD.Start fails, before the form is hidden or any state is saved.
        If Not CAD.Start(True, True) Then Exit Sub
        Call FensterEinAus(Me, False)

        Call CAD.StatusAnzeige("Radius ändern", False)
        Call CAD.ZurückAnfang()
        Call CAD.BksSichernWsetzen()
        Call CAD.AltParameterSichern()
        Auswahl = Reg.Lesen(Key, "Wahl")
        Pos = L2.SelectedRows(0).Index
        L2D = L2.Rows(Pos)
        ' r1 and r2 are read before and after drawing; this pair goes to CAD.InsertMR when fitting
        ' fails.
        r1 = CAD.LetztesElement
        Select Case Auswahl
            Case 1
                ' Cells are read by column name and converted to Double. The profile is built
                ' around Pa(0) at the origin. With r 0.6 and t1 0.2, Pa(2) is (0, 0.4) and Pa(3)
                ' is (0.6, -0.2).
                r = L2D.Cells("R").Value
                t1 = L2D.Cells("t1").Value
                f = L2D.Cells("f").Value
                Pa(0, 0) = 0
                Pa(0, 1) = 0
                Pa(0, 2) = 0
                Pa(2, 0) = Pa(0, 0)
                Pa(2, 1) = Pa(0, 1) + r - t1
                Pa(2, 2) = Pa(0, 2)
                Pa(3, 0) = Pa(0, 0) + r
                Pa(3, 1) = Pa(0, 1) - t1
                Pa(3, 2) = Pa(0, 2)
                Pa(3, 3) = RadiusInAusbuchtung(Pa, 2, 3, r)
                Pa(6, 0) = Pa(0, 0) + f
                Pa(6, 1) = Pa(0, 1)
                Pa(6, 2) = Pa(0, 2)
                ' Pa(1) is first set from Inters of row 3 at angle 0 and row 6 at 195 degrees. It
                ' is then used as a reference point and overwritten by Inters of row 2 and row 1
                ' at 97.5 degrees.
                LI = Inters(Pa, 3, Nothing, 0, 6, Nothing, GradInBogenmass(195), 3)
                Pa(1, 0) = LI.GetValue(0)
                Pa(1, 1) = LI.GetValue(1)
                Pa(1, 2) = LI.GetValue(2)
                LI = Inters(Pa, 2, Nothing, 0, 1, Nothing, GradInBogenmass(97.5), 3)
                Pa(1, 0) = LI.GetValue(0)
                Pa(1, 1) = LI.GetValue(1)
                Pa(1, 2) = LI.GetValue(2)
                LI = Polar(Pa, 1, GradInBogenmass(270), r)
                Pa(4, 0) = LI.GetValue(0)
                Pa(4, 1) = LI.GetValue(1)
                Pa(4, 2) = LI.GetValue(2)
                LI = Polar(Pa, 1, GradInBogenmass(285), r)
                Pa(5, 0) = LI.GetValue(0)
                Pa(5, 1) = LI.GetValue(1)
                Pa(5, 2) = LI.GetValue(2)
                Pa(5, 3) = RadiusInAusbuchtung(Pa, 4, 5, r)
                ' The polyline starts hidden and is shown only once fitting is done or has failed.
                Layer.NummerSeiteSetzen(1, "SY", False)
                PL = CAD.AddLwPolyline(Pa, 2, 6, False)
                PL.visible = False
            Case 2
                r = L2D.Cells("R").Value
                t1 = L2D.Cells("t1").Value
                t2 = L2D.Cells("t2").Value
                f = L2D.Cells("f").Value
                Pa(0, 0) = 0
                Pa(0, 1) = 0
                Pa(0, 2) = 0
                ' Pa(1) is offset from the origin by t2 - r to the left and t1 - r downwards; with
                ' t2 0.2, t1 0.3 and r 0.6 it lands at (0.4, 0.3).
                Pa(1, 0) = Pa(0, 0) - t2 + r
                Pa(1, 1) = Pa(0, 1) - t1 + r
                Pa(1, 2) = Pa(0, 2)
                LI = Polar(Pa, 1, GradInBogenmass(172), r)
                Pa(3, 0) = LI.GetValue(0)
                Pa(3, 1) = LI.GetValue(1)
                Pa(3, 2) = LI.GetValue(2)
                Pa(4, 0) = Pa(1, 0)
                Pa(4, 1) = Pa(0, 1) - t1
                Pa(4, 2) = Pa(0, 2)
                Pa(4, 3) = RadiusInAusbuchtung(Pa, 3, 4, r)
                LI = Inters(Pa, 0, Nothing, 1.5707963267948966, 3, Nothing, GradInBogenmass(82), 3)
                Pa(2, 0) = LI.GetValue(0)
                Pa(2, 1) = LI.GetValue(1)
                Pa(2, 2) = LI.GetValue(2)
                Pa(7, 0) = Pa(0, 0) + f
                Pa(7, 1) = Pa(0, 1)
                Pa(7, 2) = Pa(0, 2)
                LI = Inters(Pa, 4, Nothing, 0, 7, Nothing, GradInBogenmass(195), 3)
                Pa(9, 0) = LI.GetValue(0)
                Pa(9, 1) = LI.GetValue(1)
                Pa(9, 2) = LI.GetValue(2)
                ' Pa(9) is moved onto a point r away at 97.5 degrees, then used as the base for
                ' Pa(5) and Pa(6), which lie r away at 270 and 285 degrees.
                LI = Polar(Pa, 9, GradInBogenmass(97.5), r)
                Pa(9, 0) = LI.GetValue(0)
                Pa(9, 1) = LI.GetValue(1)
                Pa(9, 2) = LI.GetValue(2)
                LI = Polar(Pa, 9, GradInBogenmass(270), r)
                Pa(5, 0) = LI.GetValue(0)
                Pa(5, 1) = LI.GetValue(1)
                Pa(5, 2) = LI.GetValue(2)
                LI = Polar(Pa, 9, GradInBogenmass(285), r)
                Pa(6, 0) = LI.GetValue(0)
                Pa(6, 1) = LI.GetValue(1)
                Pa(6, 2) = LI.GetValue(2)
                Pa(6, 3) = RadiusInAusbuchtung(Pa, 5, 6, r)
                Layer.NummerSeiteSetzen(1, "SY", False)
                PL = CAD.AddLwPolyline(Pa, 2, 7, False)
                PL.visible = False
            Case 3
                r = L2D.Cells("R").Value
                t1 = L2D.Cells("t1").Value
                t2 = L2D.Cells("t2").Value
                f = L2D.Cells("f").Value
                Pa(0, 0) = 0
                Pa(0, 1) = 0
                Pa(0, 2) = 0
                Pa(1, 0) = Pa(0, 0) - t2 + r
                Pa(1, 1) = Pa(0, 1) - t1 + r
                Pa(1, 2) = Pa(0, 2)
                LI = Polar(Pa, 1, GradInBogenmass(160), r)
                Pa(3, 0) = LI.GetValue(0)
                Pa(3, 1) = LI.GetValue(1)
                Pa(3, 2) = LI.GetValue(2)
                LI = Polar(Pa, 1, GradInBogenmass(285), r)
                Pa(4, 0) = LI.GetValue(0)
                Pa(4, 1) = LI.GetValue(1)
                Pa(4, 2) = LI.GetValue(2)
                Pa(4, 3) = RadiusInAusbuchtung(Pa, 3, 4, r)
                LI = Inters(Pa, 0, Nothing, 1.5707963267948966, 3, Nothing, GradInBogenmass(70), 3)
                Pa(2, 0) = LI.GetValue(0)
                Pa(2, 1) = LI.GetValue(1)
                Pa(2, 2) = LI.GetValue(2)
                Pa(5, 0) = Pa(0, 0) + f
                Pa(5, 1) = Pa(0, 1)
                Pa(5, 2) = Pa(0, 2)
                Layer.NummerSeiteSetzen(1, "SY", False)
                PL = CAD.AddLwPolyline(Pa, 2, 5, False)
                PL.visible = False
            Case 4
                r = L2D.Cells("R").Value
                t1 = L2D.Cells("t1").Value
                t2 = L2D.Cells("t2").Value
                f = L2D.Cells("f").Value
                Pa(0, 0) = 0
                Pa(0, 1) = 0
                Pa(0, 2) = 0
                Pa(1, 0) = Pa(0, 0) + r - t2
                Pa(1, 1) = Pa(0, 1) + r - t1
                Pa(1, 2) = Pa(0, 2)
                ' Pa(1,3) is set to r here, and AddCircle is given row 1; the vertical line from
                ' Pa(2) to Pa(3) lies on X = 0.
                Pa(1, 3) = r
                Pa(2, 0) = Pa(0, 0)
                Pa(2, 1) = Pa(1, 1)
                Pa(2, 2) = Pa(0, 2)
                Pa(3, 0) = Pa(0, 0)
                Pa(3, 1) = Pa(1, 1) + f
                Pa(3, 2) = Pa(0, 2)
                PL = CAD.AddCircle(Pa, 1)
                LinieS = CAD.AddLine(Pa, 2, 3, 0, 0)
                ' With acExtendThisEntity the intersection is sought on an extended first entity.
                ' The temporary circle and line are deleted right after, and only the first point
                ' found is used.
                LI = CAD.IntersectWith(PL, LinieS, BricscadDb.AcExtendOption.acExtendThisEntity)
                PL.delete()
                LinieS.delete()
                Pa(4, 0) = LI.GetValue(0)
                Pa(4, 1) = LI.GetValue(1)
                Pa(4, 2) = LI.GetValue(2)
                LI = Polar(Pa, 1, GradInBogenmass(-75), r)
                Pa(5, 0) = LI.GetValue(0)
                Pa(5, 1) = LI.GetValue(1)
                Pa(5, 2) = LI.GetValue(2)
                Pa(5, 3) = RadiusInAusbuchtung(Pa, 4, 5, r)
                Pa(6, 0) = Pa(0, 0) + f
                Pa(6, 1) = Pa(0, 1)
                Pa(6, 2) = Pa(0, 2)
                ' Pa(7) repeats Pa(4), but the polyline is built from rows 4 to 6 only.
                Pa(7, 0) = Pa(4, 0)
                Pa(7, 1) = Pa(4, 1)
                Pa(7, 2) = Pa(4, 2)
                Layer.NummerSeiteSetzen(1, "SY", False)
                PL = CAD.AddLwPolyline(Pa, 4, 6, False)
                PL.visible = False
        End Select
        r2 = CAD.LetztesElement
        ' Choices 5 to 8 created no geometry above, so r1 and r2 only matter for 1 to 4.
        Select Case Auswahl
            Case 1 To 4
                Try
                    ' The user picks two edges. GetEntity returns each entity and the picked
                    ' point; a cancel or a wrong pick throws and ends in the Catch below.
                    Call BCadObj.ActiveDocument.Utility.GetEntity(ak1a, linie1b, Sp.Alle(69))
                    Call BCadObj.ActiveDocument.Utility.GetEntity(ak2a, linie2b, Sp.Alle(70))

                    Call Prompt("", 2)
                    Grad0 = 0
                    Grad90 = 1.5707963267948966
                    Grad180 = 3.141592653589793
                    Grad270 = 4.71238898038469
                    Grad360 = 6.283185307179586
                    ' Bogen is the tolerance in radians (0.2) around each axis direction; any
                    ' picked angle outside every band sets n.
                    Bogen = 0.2
                    LeW = ""
                    ' Sorts each picked line by its angle. Horizontal lines go to Pa(4) and Pa(5)
                    ' with Pa(4) the left end (start at 0, end at 180). Vertical lines go to Pa(2)
                    ' and Pa(3) with Pa(2) the upper end.
                    With ak1a
                        Select Case CDbl(.Angle)
                            Case Grad0 - Bogen To Grad0 + Bogen, Grad360 - Bogen To Grad360 + Bogen
                                Pa(4, 0) = .StartPoint(0)
                                Pa(4, 1) = .StartPoint(1)
                                Pa(5, 0) = .EndPoint(0)
                                Pa(5, 1) = .EndPoint(1)
                            Case Grad90 - Bogen To Grad90 + Bogen
                                Pa(2, 0) = .EndPoint(0)
                                Pa(2, 1) = .EndPoint(1)
                                Pa(3, 0) = .StartPoint(0)
                                Pa(3, 1) = .StartPoint(1)
                            Case Grad180 - Bogen To Grad180 + Bogen
                                Pa(4, 0) = .EndPoint(0)
                                Pa(4, 1) = .EndPoint(1)
                                Pa(5, 0) = .StartPoint(0)
                                Pa(5, 1) = .StartPoint(1)
                            Case Grad270 - Bogen To Grad270 + Bogen
                                Pa(2, 0) = .StartPoint(0)
                                Pa(2, 1) = .StartPoint(1)
                                Pa(3, 0) = .EndPoint(0)
                                Pa(3, 1) = .EndPoint(1)
                            Case Else
                                n = True
                        End Select
                    End With

                    With ak2a
                        Select Case CDbl(.Angle)
                            Case Grad0 - Bogen To Grad0 + Bogen, Grad360 - Bogen To Grad360 + Bogen
                                Pa(4, 0) = .StartPoint(0)
                                Pa(4, 1) = .StartPoint(1)
                                Pa(5, 0) = .EndPoint(0)
                                Pa(5, 1) = .EndPoint(1)
                            Case Grad90 - Bogen To Grad90 + Bogen
                                Pa(2, 0) = .EndPoint(0)
                                Pa(2, 1) = .EndPoint(1)
                                Pa(3, 0) = .StartPoint(0)
                                Pa(3, 1) = .StartPoint(1)
                            Case Grad180 - Bogen To Grad180 + Bogen
                                Pa(4, 0) = .EndPoint(0)
                                Pa(4, 1) = .EndPoint(1)
                                Pa(5, 0) = .StartPoint(0)
                                Pa(5, 1) = .StartPoint(1)
                            Case Grad270 - Bogen To Grad270 + Bogen
                                Pa(2, 0) = .StartPoint(0)
                                Pa(2, 1) = .StartPoint(1)
                                Pa(3, 0) = .EndPoint(0)
                                Pa(3, 1) = .EndPoint(1)
                            Case Else
                                n = True
                        End Select
                    End With
                    ' Pa(1) becomes the corner where the two picked lines meet; from here on,
                    ' Pa(1) is the target of every MoveObjekt.
                    LI = Inters(Pa, 2, 3, Nothing, 4, 5, Nothing, 3)
                    Pa(1, 0) = LI.GetValue(0)
                    Pa(1, 1) = LI.GetValue(1)
                    Pa(1, 2) = LI.GetValue(2)
                    Pa(6, 0) = linie1b(0)
                    Pa(6, 1) = linie1b(1)
                    Pa(6, 2) = linie1b(2)
                    Pa(7, 0) = linie2b(0)
                    Pa(7, 1) = linie2b(1)
                    Pa(7, 2) = linie2b(2)
                    ' The direction from the corner to each picked point gives one letter: R near
                    ' 0 or 360 degrees, O near 90, L near 180, U near 270. The first pick gives
                    ' the first letter.
                    Select Case CAD.Angle(Pa, 1, 6)
                        Case Grad0 - Bogen To Grad0 + Bogen
                            LeW = "R"
                        Case Grad90 - Bogen To Grad90 + Bogen
                            LeW = "O"
                        Case Grad180 - Bogen To Grad180 + Bogen
                            LeW = "L"
                        Case Grad270 - Bogen To Grad270 + Bogen
                            LeW = "U"
                        Case Grad360 - Bogen To Grad360 + Bogen
                            LeW = "R"
                        Case Else
                            n = True
                    End Select

                    Select Case CAD.Angle(Pa, 1, 7)
                        Case Grad0 - Bogen To Grad0 + Bogen
                            LeW = LeW & "R"
                        Case Grad90 - Bogen To Grad90 + Bogen
                            LeW = LeW & "O"
                        Case Grad180 - Bogen To Grad180 + Bogen
                            LeW = LeW & "L"
                        Case Grad270 - Bogen To Grad270 + Bogen
                            LeW = LeW & "U"
                        Case Grad360 - Bogen To Grad360 + Bogen
                            LeW = LeW & "R"
                        Case Else
                            n = True
                    End Select
                    PL.visible = True

                    ' The two letters choose how the origin-based profile is mirrored or rotated
                    ' before being moved from Pa(0) to the corner Pa(1). Its first and last
                    ' vertices then replace the corner-side ends of the picked edges. For "OR" no
                    ' turn is needed, and Pa(3) and Pa(4) take the polyline's end vertices.
                    Select Case LeW
                        Case "OR"
                            PL = MoveObjekt(PL, Pa, 0, 1)
                            Pa(3, 0) = PL.Coordinates(0)
                            Pa(3, 1) = PL.Coordinates(1)
                            Pa(4, 0) = PL.Coordinates(PL.Coordinates.Length - 2)
                            Pa(4, 1) = PL.Coordinates(PL.Coordinates.Length - 1)

                        Case "UR"
                            PL = MirrorObjekt(PL, Pa, 0, Nothing, 0, True)
                            PL = MoveObjekt(PL, Pa, 0, 1)
                            Pa(2, 0) = PL.Coordinates(0)
                            Pa(2, 1) = PL.Coordinates(1)
                            Pa(4, 0) = PL.Coordinates(PL.Coordinates.Length - 2)
                            Pa(4, 1) = PL.Coordinates(PL.Coordinates.Length - 1)

                        Case "OL"
                            PL = MirrorObjekt(PL, Pa, 0, Nothing, Grad90, True)
                            PL = MoveObjekt(PL, Pa, 0, 1)
                            Pa(3, 0) = PL.Coordinates(0)
                            Pa(3, 1) = PL.Coordinates(1)
                            Pa(5, 0) = PL.Coordinates(PL.Coordinates.Length - 2)
                            Pa(5, 1) = PL.Coordinates(PL.Coordinates.Length - 1)
                        Case "UL"
                            PL = MirrorObjekt(PL, Pa, 0, Nothing, Grad90, True)
                            PL = MirrorObjekt(PL, Pa, 0, Nothing, Grad0, True)
                            PL = MoveObjekt(PL, Pa, 0, 1)
                            Pa(2, 0) = PL.Coordinates(0)
                            Pa(2, 1) = PL.Coordinates(1)
                            Pa(5, 0) = PL.Coordinates(PL.Coordinates.Length - 2)
                            Pa(5, 1) = PL.Coordinates(PL.Coordinates.Length - 1)


                        Case "RO"
                            PL = RotateObjekt(PL, Pa, 0, "Z", Grad90)
                            PL = MirrorObjekt(PL, Pa, 0, Nothing, Grad90, True)
                            PL = MoveObjekt(PL, Pa, 0, 1)
                            Pa(3, 0) = PL.Coordinates(PL.Coordinates.Length - 2)
                            Pa(3, 1) = PL.Coordinates(PL.Coordinates.Length - 1)
                            Pa(4, 0) = PL.Coordinates(0)
                            Pa(4, 1) = PL.Coordinates(1)

                        Case "RU"
                            PL = RotateObjekt(PL, Pa, 0, "Z", Grad270)
                            PL = MoveObjekt(PL, Pa, 0, 1)
                            Pa(4, 0) = PL.Coordinates(0)
                            Pa(4, 1) = PL.Coordinates(1)
                            Pa(2, 0) = PL.Coordinates(PL.Coordinates.Length - 2)
                            Pa(2, 1) = PL.Coordinates(PL.Coordinates.Length - 1)

                        Case "LO"
                            PL = RotateObjekt(PL, Pa, 0, "Z", Grad90)
                            PL = MoveObjekt(PL, Pa, 0, 1)
                            Pa(5, 0) = PL.Coordinates(0)
                            Pa(5, 1) = PL.Coordinates(1)
                            Pa(3, 0) = PL.Coordinates(PL.Coordinates.Length - 2)
                            Pa(3, 1) = PL.Coordinates(PL.Coordinates.Length - 1)

                        Case "LU"
                            PL = RotateObjekt(PL, Pa, 0, "Z", Grad90)
                            PL = MirrorObjekt(PL, Pa, 0, Nothing, Grad0, True)
                            PL = MoveObjekt(PL, Pa, 0, 1)
                            Pa(5, 0) = PL.Coordinates(0)
                            Pa(5, 1) = PL.Coordinates(1)
                            Pa(2, 0) = PL.Coordinates(PL.Coordinates.Length - 2)
                            Pa(2, 1) = PL.Coordinates(PL.Coordinates.Length - 1)

                        ' Pairs with no entry below, such as "RR", "OU" or a direction that
                        ' matched nothing, set n, yet the two lines below are still drawn.
                        Case Else
                            n = True
                    End Select

                    ' The two edges are redrawn with the shortened endpoints and the originals are
                    ' hidden, so the drawing shows the undercut in the corner.
                    CAD.AddLine(Pa, 2, 3, 0, 0)
                    CAD.AddLine(Pa, 4, 5, 0, 0)
                    ak1a.visible = False
                    ak2a.visible = False

                Catch ex As Exception
                    n = True
                End Try
                ' Set when any angle or direction fell outside the bands or the fitting threw. The
                ' profile is then shown and the entities from r1 to r2 go to CAD.InsertMR; with aB
                ' 1 or 2, Layer.NullSetzen runs first. Errors in this step are ignored.
                If n = True Then
                    PL.visible = True
                    Try
                        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                            Case 0
                                Call CAD.InsertMR(r1, r2, "ZENDERO_Freistich_", -1, "", "", False, -1)
                            Case 1, 2
                                Call Layer.NullSetzen()
                                Call CAD.InsertMR(r1, r2, "ZENDERO_Freistich_", -1, "", "", False, -1)
                        End Select
                    Catch ex As Exception
                    End Try
                End If
            Case 5 To 8
                Call ZeichenText()
        End Select

        ' Restores in reverse of the start: undo mark, status text, saved parameters, coordinate
        ' system, then shows the form again.
        Call CAD.ZurückEnde()
        Call CAD.StatusAnzeige("", False)
        Call CAD.AltParameterSetzen()
        Call CAD.BksSetzen()
        Call FensterEinAus(Me, True)
    End Sub


    ''' <summary>
    ''' Places a leader with the designation from AZ2 in the current drawing scale. The TextHöhe
    ''' setting maps 1 to 8 to heights 2.5, 3.5, 5, 7, 10, 14, 20 and 30 and picks a colour from
    ''' Layer.RegLesen entries 11 to 15; heights 5 to 8 all use entry 15.
    ''' </summary>
    Private Sub ZeichenText()
        Dim ML As Object
        Dim A As Double, Fa As Double, Net As Integer
        A = MassstabSkalierungAsDouble(0)
        Dim t As String = AZ2.Text
        Select Case CShort(Reg.Lesen(Key, "TextHöhe"))
            Case 1
                Fa = 2.5
                Net = Layer.RegLesen(11).AKFarbe
            Case 2
                Fa = 3.5
                Net = Layer.RegLesen(12).AKFarbe
            Case 3
                Fa = 5
                Net = Layer.RegLesen(13).AKFarbe
            Case 4
                Fa = 7
                Net = Layer.RegLesen(14).AKFarbe
            Case 5
                Fa = 10
                Net = Layer.RegLesen(15).AKFarbe
            Case 6
                Fa = 14
                Net = Layer.RegLesen(15).AKFarbe
            Case 7
                Fa = 20
                Net = Layer.RegLesen(15).AKFarbe
            Case 8
                Fa = 30
                Net = Layer.RegLesen(15).AKFarbe
        End Select
        Call CAD.ParameterSet("OSMODE", 512)
        Call Layer.NummerSeiteSetzen(6, "SY", False)

        ' The leader style is set up with the chosen height before the leader is added with it.
        Call CAD.addPmMleaderStandardStyle("FREISTICH", Fa)
        ML = CAD.addMLeaderText(t, Fa, Fa, 0, A, 0, -1)
        ' The colour from the chosen height entry is applied only when FarbeAnpassen is ticked;
        ' otherwise the leader keeps the colour it was created with.
        If FarbeAnpassen.Checked Then Call CAD.FarbeÄndern(Nothing, ML, Net)
    End Sub

    ''' <summary>
    ''' Moving the mouse over the main panel, the toolbar, the exit item, the choice list, the text
    ''' height list or Einfügen brings the form to the front through Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles SC1.Panel1.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, Wahl.MouseMove, TextHöhe.MouseMove, Einfügen.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
End Class
