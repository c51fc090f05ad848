' Fills a tree of ready-made tolerance entries, hands the form's list, colour, line and option
' choices to Reg.Schreiben under Key, and turns the current choice into a formatted text for
' TextÄndern. Pickable tree nodes carry Tag True and grouping nodes Tag False. OK relies on that
' flag and on the node text when the stored choice "Wahl" is 6. The colour number that WahlAktive3
' writes as "WahlC" is read back by OK and placed after the \C code of each text it builds. Most
' handlers act only while the shared flag aktuall is True, so code that refills controls can
' switch that flag off to silence their change events.
Partial Friend Class Toleranzen
    Inherits System.Windows.Forms.Form


#Region "Browser"
    ''' <summary>
    ''' Rebuilds the tree from scratch, and Clear drops earlier nodes, so calling it again does not
    ''' duplicate entries. Every node meant to be picked gets Tag True and the bold font. Every
    ''' grouping node gets Tag False and the default font. OK uses only Text and Tag of the selected
    ''' node, not its key. A pickable text must therefore start with a sign or tolerance letter, or
    ''' contain one "/", to produce any output.
    ''' </summary>
    Private Sub BrowserAnzeige()
        ' One Font instance is shared by all bold nodes; the trailing 0 is the GDI character set
        ' argument of the Font constructor.
        Dim FontFett As New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold, GraphicsUnit.Point, 0)
        Dim Trenner As String = " - "
        Dim T1 As TreeNode
        Dim T2 As TreeNode
        Dim T3 As TreeNode
        Browser.Nodes.Clear()
        Dim antext As String = "+"
        ' The sign stays the first character of every child text, and OK uses it to pick the
        ' layout: "+" gives an upper stacked value, so "+0,1" becomes \S+0,1^; in the text.
        T1 = Browser.Nodes.Add(antext, antext)
        T1.Tag = False

        T2 = T1.Nodes.Add(antext + "_1", "+0,05")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_2", "+0,15")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_3", "+0,1")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_4", "+0,2")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_5", "+0,3")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_6", "+0,5")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_7", "+0,8")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_8", "+1,0")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_9", "+1,2")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_10", "+1,5")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_11", "+2,0")
        T2.Tag = True
        T2.NodeFont = FontFett

        antext = "-"
        ' Children starting with "-" are written by OK as lower stacked values, for example
        ' \S^-0,2; for "-0,2".
        T1 = Browser.Nodes.Add(antext, antext)
        T1.Tag = False

        T2 = T1.Nodes.Add(antext + "_1", "-0,05")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_2", "-0,15")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_3", "-0,1")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_4", "-0,2")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_5", "-0,3")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_6", "-0,5")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_7", "-0,8")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_8", "-1,0")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_9", "-1,2")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_10", "-1,5")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_11", "-2,0")
        T2.Tag = True
        T2.NodeFont = FontFett

        antext = "±"
        ' Children starting with "±" are written by OK unstacked, as plain text in the middle
        ' position.
        T1 = Browser.Nodes.Add(antext, antext)
        T1.Tag = False

        T2 = T1.Nodes.Add(antext + "_1", "±0,05")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_2", "±0,15")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_3", "±0,1")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_4", "±0,2")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_5", "±0,3")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_6", "±0,5")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_7", "±0,8")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_8", "±1,0")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_9", "±1,2")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_10", "±1,5")
        T2.Tag = True
        T2.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_11", "±2,0")
        T2.Tag = True
        T2.NodeFont = FontFett

        antext = "H/h"
        T1 = Browser.Nodes.Add(antext, antext)
        T1.Tag = False

        ' The H row gives upper values in OK (first letter "H") and the h row below gives lower
        ' values (first letter "h"), so "H7" and "h7" land on opposite sides of the stack.
        T2 = T1.Nodes.Add(antext, "H")
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_1", "H4")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_2", "H5")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_3", "H6")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_4", "H7")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_5", "H8")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_6", "H9")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_7", "H10")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_8", "H11")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_9", "H12")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_10", "H13")
        T3.Tag = True
        T3.NodeFont = FontFett


        T2 = T1.Nodes.Add(antext, "h")
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_2_1", "h4")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_2", "h5")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_3", "h6")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_4", "h7")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_5", "h8")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_6", "h9")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_7", "h10")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_8", "h11")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_9", "h12")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_10", "h13")
        T3.Tag = True
        T3.NodeFont = FontFett

        antext = "F/f"
        ' Same split as H/h: texts starting with "F" become upper values and those starting with
        ' "f" become lower values.
        T1 = Browser.Nodes.Add(antext, antext)
        T1.Tag = False

        T2 = T1.Nodes.Add(antext + "_1", "F")
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_1_1", "F5")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_2", "F6")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_3", "F7")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_4", "F8")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_5", "F9")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_6", "F10")
        T3.Tag = True
        T3.NodeFont = FontFett


        T2 = T1.Nodes.Add(antext + "_2", "f")
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_2_1", "f5")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_2", "f6")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_3", "f7")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_4", "f8")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_5", "f9")
        T3.Tag = True
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_2_6", "f10")
        T3.Tag = True
        T3.NodeFont = FontFett

        ' From here on the pickable texts are fit pairs such as "H7/s6"; OK splits them at "/" and
        ' stacks the first part over the second.
        antext = Sp.Tol(26)
        T1 = Browser.Nodes.Add(antext, antext)
        T1.Tag = False

        T2 = T1.Nodes.Add(antext + "_1", Sp.Tol(29))
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_1_1", "H8/x8")
        T3.Tag = True
        ' Only the tooltips, not the node texts, carry the bounds <= 24 and > 24 that tell the two
        ' H8 fits apart; OK ignores them.
        T3.ToolTipText = "<= 24"
        T3.NodeFont = FontFett

        T3 = T2.Nodes.Add(antext + "_1_2", "H8/u8")
        T3.Tag = True
        T3.ToolTipText = "> 24"
        T3.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_2", Sp.Tol(30))
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_2_1", "H7/s6")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_2_1", "H7/r6")
        T3.Tag = True
        T3.NodeFont = FontFett

        antext = Sp.Tol(27)
        T1 = Browser.Nodes.Add(antext, antext)
        T1.Tag = False

        T2 = T1.Nodes.Add(antext + "_1", Sp.Tol(31))
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_1_1", "H7/n6")
        T3.Tag = True
        T3.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_2", Sp.Tol(32))
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_2_1", "H7/k6")
        T3.Tag = True
        T3.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_3", Sp.Tol(33))
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_3_1", "H7/j6")
        T3.Tag = True
        T3.NodeFont = FontFett

        antext = Sp.Tol(28)
        T1 = Browser.Nodes.Add(antext, antext)
        T1.Tag = False

        T2 = T1.Nodes.Add(antext + "_1", Sp.Tol(34))
        T2.Tag = False

        ' Example: choosing "H7/h6" with colour 3 makes OK write
        ' \A1;{\H0.3x;\H2.367x;\C3;\SH7^h6;}.
        T3 = T2.Nodes.Add(antext + "_1_1", "H7/h6")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_1_2", "H7/h9")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_1_3", "H11/h9")
        T3.Tag = True
        T3.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_2", Sp.Tol(35))
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_2_1", "G7/h6")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_2_2", "H7/g6")
        T3.Tag = True
        T3.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_3", Sp.Tol(36))
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_3_1", "H7/f7")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_3_2", "F8/h6")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_3_3", "H8/f7")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_3_4", "F8/h9")
        T3.Tag = True
        T3.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_4", Sp.Tol(37))
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_4_1", "H8/e8")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_4_2", "E9/h9")
        T3.Tag = True
        T3.NodeFont = FontFett

        T2 = T1.Nodes.Add(antext + "_5", Sp.Tol(38))
        T2.Tag = False

        T3 = T2.Nodes.Add(antext + "_5_1", "H8/d9")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_5_2", "D10/h9")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_5_3", "H11/d9")
        T3.Tag = True
        T3.NodeFont = FontFett
        T3 = T2.Nodes.Add(antext + "_5_4", "D10/h11")
        T3.Tag = True
        T3.NodeFont = FontFett


    End Sub
#End Region

    Private Sub TolListeInDWG_Click(sender As Object,
                                    e As EventArgs) Handles TolListeInDWG.Click

        ListeInDWG()

    End Sub

    Private Sub L1_SelectedIndexChanged_1(sender As Object,
                                          e As EventArgs) Handles L1.SelectedIndexChanged

        ' aktuall is cleared during the rebuild, so change handlers that test it, such as
        ' L2_SelectionChanged, do nothing while TabellelErstellen runs; it is set back afterwards.
        If aktuall Then

            aktuall = False

            ' The selected item itself, not its index, is stored as "L1pos".
            Reg.Schreiben(Key, "L1pos", L1.SelectedItem)

            TabellelErstellen()

            aktuall = True

        End If

    End Sub


    Private Sub L2_SelectionChanged(sender As Object,
                                    e As EventArgs) Handles L2.SelectionChanged

        If aktuall AndAlso L2.SelectedRows.Count > 0 Then

            ' Writes nothing while no row is selected. The row index is stored, so it only points at the
            ' same entry if the table is rebuilt in the same order.
            Reg.Schreiben(Key, "L2pos", L2.SelectedRows.Item(0).Index)

        End If

    End Sub

    Private Sub WahlC_Click(sender As Object,
                            e As EventArgs) Handles WahlC.Click

        ' Items map to colour numbers counted from 1, so the first item gives 1. If several items
        ' are selected, WahlAktive3 runs for each in turn, and the last one's number is what
        ' remains stored.
        Dim a As Int16
        For a = 0 To WahlC.Items.Count - 1
            If WahlC.Items(a).Selected Then
                WahlAktive3(a + 1)
            End If
        Next

    End Sub

    Private Sub mnuFarbeEingabe_SelectedIndexChanged(sender As Object,
                                                     e As EventArgs) Handles mnuFarbeEingabe.SelectedIndexChanged

        ' SelectedIndex counts from 0 while colour numbers start at 1. An index of -1 gives Nr 0,
        ' which unchecks all eight WahlC items and stores 0.
        If aktuall Then
            WahlAktive3(mnuFarbeEingabe.SelectedIndex + 1)
        End If

    End Sub

    ''' <summary>
    ''' Keeps the eight WahlC items and mnuFarbeEingabe in step with one colour number and stores it
    ''' as "WahlC". For 1 to 8 exactly one item ends up checked and the box shows the number. Above
    ''' 8 all items are unchecked and only the box shows the number. At 0 or below all items are
    ''' unchecked and the box keeps its text.
    ''' </summary>
    Private Sub WahlAktive3(Nr As System.Int16)

        If Nr = 1 Then
            WahlC1.Checked = True
            mnuFarbeEingabe.Text = 1
        Else
            WahlC1.Checked = False
        End If
        If Nr = 2 Then
            WahlC2.Checked = True
            mnuFarbeEingabe.Text = 2
        Else
            WahlC2.Checked = False
        End If
        If Nr = 3 Then
            WahlC3.Checked = True
            mnuFarbeEingabe.Text = 3
        Else
            WahlC3.Checked = False
        End If
        If Nr = 4 Then
            WahlC4.Checked = True
            mnuFarbeEingabe.Text = 4
        Else
            WahlC4.Checked = False
        End If
        If Nr = 5 Then
            WahlC5.Checked = True
            mnuFarbeEingabe.Text = 5
        Else
            WahlC5.Checked = False
        End If
        If Nr = 6 Then
            WahlC6.Checked = True
            mnuFarbeEingabe.Text = 6
        Else
            WahlC6.Checked = False
        End If
        If Nr = 7 Then
            WahlC7.Checked = True
            mnuFarbeEingabe.Text = 7
        Else
            WahlC7.Checked = False
        End If
        If Nr = 8 Then
            WahlC8.Checked = True
            mnuFarbeEingabe.Text = 8
        Else
            WahlC8.Checked = False
        End If

        If Nr > 8 Then
            mnuFarbeEingabe.Text = Nr
        End If

        ' Stored for every Nr, including values outside 1 to 8; OK reads it back as the \C value.
        Reg.Schreiben(Key, "WahlC", Nr)

        Dim Color As Drawing.Color

        Select Case Nr
            Case 1
                Color = Drawing.Color.Red
            Case 2
                Color = Drawing.Color.Yellow
            Case 3
                Color = Drawing.Color.Green
            Case 4
                Color = Drawing.Color.Cyan
            Case 5
                Color = Drawing.Color.Blue
            Case 6
                Color = Drawing.Color.Magenta
            Case 7
                Color = Drawing.Color.Black
            Case 8
                Color = Drawing.Color.Gray
            Case 9
                Color = Drawing.Color.Silver
            Case Else
                Color = Drawing.Color.Black
        End Select

    End Sub

    Private Sub LW1_CheckedChanged(sender As Object,
                                       e As EventArgs) Handles LW1.CheckedChanged

        ' CheckedChanged fires both for the option being left and for the one being chosen, and
        ' testing sender.checked lets only the newly chosen one act. And evaluates both sides, and
        ' sender.checked is late-bound on Object. L3 is emptied before the captions change and
        ' ListeAK runs; "LW" is stored as 0 here and as 1 in LW2_CheckedChanged.
        If aktuall And sender.checked Then
            L3.Rows.Clear()
            Reg.Schreiben(Key, "LW", 0)
            SP3.HeaderText = Sp.Tol(12)
            SP4.HeaderText = Sp.Tol(13)
            ListeAK()
        End If

    End Sub

    Private Sub LW2_CheckedChanged(sender As Object,
                                   e As EventArgs) Handles LW2.CheckedChanged

        If aktuall And sender.checked Then
            L3.Rows.Clear()
            Reg.Schreiben(Key, "LW", 1)
            SP3.HeaderText = Sp.Tol(14)
            SP4.HeaderText = Sp.Tol(15)
            ListeAK()
        End If

    End Sub

    Private Sub SHW_25_CheckedChanged(sender As Object,
                                e As EventArgs) Handles SHW_25.CheckedChanged

        ' The five SHW options share the setting "SHW" with the values 2.5, 3.5, 5.0, 7.0 and
        ' 10.0. Unlike the LNK and LW options, they call no ListeAK afterwards.
        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "SHW", 2.5)
        End If

    End Sub

    Private Sub SHW_35_CheckedChanged(sender As Object,
                                e As EventArgs) Handles SHW_35.CheckedChanged

        If aktuall And sender.checked Then

            Reg.Schreiben(Key, "SHW", 3.5)

        End If

    End Sub

    Private Sub SHW_50_CheckedChanged(sender As Object,
                                e As EventArgs) Handles SHW_50.CheckedChanged

        If aktuall And sender.checked Then

            Reg.Schreiben(Key, "SHW", 5.0)

        End If

    End Sub

    Private Sub SHW_70_CheckedChanged(sender As Object,
                                e As EventArgs) Handles SHW_70.CheckedChanged

        If aktuall And sender.checked Then

            Reg.Schreiben(Key, "SHW", 7.0)

        End If

    End Sub

    Private Sub SHW_100_CheckedChanged(sender As Object,
                                e As EventArgs) Handles SHW_100.CheckedChanged

        If aktuall And sender.checked Then

            Reg.Schreiben(Key, "SHW", 10.0)

        End If

    End Sub

    Private Sub Liste_NK_1_CheckedChanged(sender As Object,
                                          e As EventArgs) Handles Liste_NK_1.CheckedChanged

        ' The five Liste_NK options store "N1" to "N5" under "LNK". Each writes its value before
        ' calling ListeAK.
        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "LNK", "N1")
            ListeAK()
        End If

    End Sub

    Private Sub Liste_NK_2_CheckedChanged(sender As Object,
                                      e As EventArgs) Handles Liste_NK_2.CheckedChanged

        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "LNK", "N2")
            ListeAK()
        End If

    End Sub

    Private Sub Liste_NK_3_CheckedChanged(sender As Object,
                                      e As EventArgs) Handles Liste_NK_3.CheckedChanged

        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "LNK", "N3")
            ListeAK()
        End If

    End Sub

    Private Sub Liste_NK_4_CheckedChanged(sender As Object,
                                      e As EventArgs) Handles Liste_NK_4.CheckedChanged

        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "LNK", "N4")
            ListeAK()
        End If

    End Sub

    Private Sub Liste_NK_5_CheckedChanged(sender As Object,
                                      e As EventArgs) Handles Liste_NK_5.CheckedChanged

        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "LNK", "N5")
            ListeAK()
        End If

    End Sub


    Private Sub nurIso_CheckedChanged(sender As Object,
                                e As EventArgs) Handles nurIso.CheckedChanged

        ' This is a check box, so both states are stored; it does not use the sender.checked
        ' filter of the option handlers.
        If aktuall Then
            Reg.Schreiben(Key, "nurIso", nurIso.Checked)
            ListeAK()
        End If

    End Sub

    ''' <summary>
    ''' Builds the text for TextÄndern from the stored choice "Wahl" (1 to 8) and the colour
    ''' "WahlC". The three inputs go to RegAdd first for every choice, even for 5, which clears the
    ''' text. An exception raised inside the Select ends in the empty Catch, and the method returns.
    ''' </summary>
    Private Sub OK()

        ' Both values are converted implicitly. The colour stays a string because it is
        ' concatenated straight after \C.
        Dim Nr As System.Int16 = Reg.Lesen(Key, "Wahl")
        Dim Color As String = Reg.Lesen(Key, "WahlC")

        RegAdd(Eingabe_0, "Liste_0")
        RegAdd(Eingabe_1, "Liste_1")
        RegAdd(Eingabe_2, "Liste_2")

        Try

            Select Case Nr
                Case 1 'Toleranzwerten
                    ' Example: Eingabe_0 "+0,1", Eingabe_2 "-0,05" and colour 1 give
                    ' \A1;{\H0.3x;\H2.367x;\C1;\S+0,1^-0,05;}. Here \S stacks the text before ^
                    ' over the text after it up to the ";".
                    TextÄndern("\A1;{\H0.3x;\H2.367x;\C" + Color + ";\S" + Eingabe_0.Text + "^" +
                               Eingabe_2.Text + ";}")
                Case 2 'oberer Wert
                    ' Nothing follows ^, so only the upper line of the stack carries text.
                    TextÄndern("\A1;{\H0.3x;\H2.367x;\C" + Color + ";\S" + Eingabe_0.Text + "^;}")
                Case 3 'mittlerer Wert
                    ' There is no \S here, so the middle value is written as one plain line.
                    TextÄndern("\A1;{\H0.3x;\H2.367x;\C" + Color + ";" + Eingabe_1.Text + "}")
                Case 4 'unterer Wert
                    ' \A0 replaces \A1 and the stack has an empty upper part, so only the lower
                    ' value shows.
                    TextÄndern("\A0;{\H0.3x;\H2.367x;\C" + Color + ";\S^" + Eingabe_2.Text + ";}")
                Case 5 'alles löschen
                    TextÄndern("")
                Case 6

                    ' Grouping nodes carry Tag False and produce nothing. With no node selected,
                    ' SelectedNode is Nothing and the resulting exception goes to the Catch.
                    If Browser.SelectedNode.Tag Then

                        ' One part means a single tolerance such as "h7"; two parts mean a fit
                        ' such as "H7/s6".
                        Dim vTeil As Array = Browser.SelectedNode.Text.Split("/")

                        Select Case vTeil.Length
                            Case 1
                                ' The first character picks the layout as Cases 2, 3 and 4 do:
                                ' "+", "H" and "F" are upper values, "±" is plain, and "-", "h"
                                ' and "f" are lower values. Every single-part text from
                                ' BrowserAnzeige starts with one of these; for example "h7" gives
                                ' \A0;{\H0.3x;\H2.367x;\C<colour>;\S^h7;}.
                                Select Case vTeil(0).ToString.Substring(0, 1)
                                    Case "+", "H", "F"
                                        TextÄndern("\A1;{\H0.3x;\H2.367x;\C" + Color + ";\S" + vTeil(0).ToString + "^;}")
                                    Case "±"
                                        TextÄndern("\A1;{\H0.3x;\H2.367x;\C" + Color + ";" + vTeil(0).ToString + "}")
                                    Case "-", "h", "f"
                                        TextÄndern("\A0;{\H0.3x;\H2.367x;\C" + Color + ";\S^" + vTeil(0).ToString + ";}")
                                End Select
                            Case 2
                                ' Example: "G7/h6" gives \SG7^h6;, with G7 on top and h6 below.
                                TextÄndern("\A1;{\H0.3x;\H2.367x;\C" +
                                           Color + ";\S" + vTeil(0).ToString + "^" + vTeil(1).ToString + ";}")
                        End Select

                    End If

                ' Choice 7 writes no text and only reruns ListeAK.
                Case 7
                    ListeAK()
                Case 8
                    Fu.StarteBefehl("*L", "B_TL", "")

            End Select

        Catch ex As Exception

        End Try

    End Sub

End Class
