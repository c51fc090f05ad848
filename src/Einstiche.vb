' Dialog for placing a groove drawing. The user chooses one of eight drawing variants (tags 471_1
' to 472_4), picks a size row from a list table and edits four input values, and OK then draws the
' geometry through the CAD module. Reg persists the selections, input values and list rows under
' Key, and the drawing options under Einstellungen, and Load restores them. WahlAktive1, AnzeigeAK
' and OK read the variant and placement mode back from Reg, not from the buttons. WahlAktive1
' loads the list and inputs for the variant's group, which is the first three characters of its
' tag, and ends in AnzeigeAK, which enables only the inputs that variant uses. The aktuall flag
' keeps event handlers idle while code sets control values itself, so restored values are neither
' re-checked nor written back.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Friend Class Einstiche
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reg section for every value that belongs to this form: selections, inputs, list rows and
    ''' toolbar states. General drawing options are read from the Einstellungen section instead.
    ''' </summary>
    Public Const Key As String = "Einstiche1"
    ''' <summary>
    ''' Guard flag. The input, check box, radio button, Messen and Form_Move handlers act only while
    ''' it is True. Code that fills controls clears it briefly so that the resulting change events
    ''' are ignored.
    ''' </summary>
    Public aktuall As Boolean
	''' <summary>
	''' Group ("471" or "472") whose list and inputs were last loaded. WahlAktive1 reloads the grid
	''' only when the new variant's group differs from it, and the W_ radio handlers set it to an
	''' empty string to force a reload.
	''' </summary>
	Dim LetzterAufruf As String
    ''' <summary>
    ''' Passed to Fu.FensterAnpassen, and to Fu.StarteBefehl when the form closes.
    ''' </summary>
    Public Const StartCode As String = "Z_EI"

    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

	''' <summary>
	''' Order matters here: defaults are stored before anything is read, captions before tooltips,
	''' and the variant and placement selections are restored before the check boxes and radio
	''' buttons.
	''' </summary>
	Private Sub Einstiche_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'Prüft Programmvariante um Optionen anzupassen
        Select Case Programm.ProgArtWahl
            Case 0
                aB2.Enabled = False
                Wahl471_4.Enabled = False
                Wahl472_4.Enabled = False
            Case 1
                aB2.Enabled = False
                Wahl472_4.Enabled = True
                Wahl471_4.Enabled = True
            Case 2
                aB2.Enabled = True
                Wahl472_4.Enabled = True
                Wahl471_4.Enabled = True
        End Select

        'Vorgabewerte setzen
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)

        ' The four size limits are passed to Reg.Schreiben on every load, unlike the Vorgabe
        ' defaults around them.
        Reg.Schreiben(Key, "Wmin", 310)
        Reg.Schreiben(Key, "Wmax", 515)
        Reg.Schreiben(Key, "Hmin", 430)
        Reg.Schreiben(Key, "Hmax", 500)

        Reg.Vorgabe(Key, "Wahl1", "471_1")
        ' One stored grid row index per list. The suffix is the W_471 value (1 to 4) or the W_472
        ' value (10 or 11), matching the keys that L0_MouseClick builds and WahlAktive1 reads.
        Reg.Vorgabe(Key, "LiPos_471_1", "1")
        Reg.Vorgabe(Key, "LiPos_471_2", "1")
        Reg.Vorgabe(Key, "LiPos_471_3", "1")
        Reg.Vorgabe(Key, "LiPos_471_4", "1")
        Reg.Vorgabe(Key, "LiPos_472_10", "1")
        Reg.Vorgabe(Key, "LiPos_472_11", "1")

        ' W_471 and W_472 choose which list each group shows. They are compared as the strings "1"
        ' to "4" and "10" or "11" in Load and WahlAktive1.
        Reg.Vorgabe(Key, "W_471", "1")
        Reg.Vorgabe(Key, "W_472", "10")

        ' Wahl2 is the placement mode (1 or 2 from the WahlB buttons). Ein_10 to Ein_13 hold the
        ' four inputs for group 471 and Ein_20 to Ein_23 those for group 472. The defaults already
        ' keep the ordering that the ValueChanged handlers enforce: 10 > 9.6 for 471 and 10 < 10.4
        ' for 472.
        Reg.Vorgabe(Key, "Wahl2", 1)
        Reg.Vorgabe(Key, "Ein_10", CDbl(10))
        Reg.Vorgabe(Key, "Ein_11", 9.6)
        Reg.Vorgabe(Key, "Ein_12", 1.1)
        Reg.Vorgabe(Key, "Ein_13", 0.6)
        Reg.Vorgabe(Key, "Ein_20", CDbl(10))
        Reg.Vorgabe(Key, "Ein_21", 10.4)
        Reg.Vorgabe(Key, "Ein_22", 1.1)
        Reg.Vorgabe(Key, "Ein_23", 0.6)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        'Schriftfelder mit eigenen Texte füllen
		Text = Sp.Eins(0) & Programm.Überschrift

        mM.Text = Sp.Alle(1)
        vZ.Text = Sp.Alle(0)
        mB.Text = Sp.Alle(2)
        mH.Text = Sp.Alle(4)
        aB0.Text = Sp.Alle(44)
        aB1.Text = Sp.Alle(46)
        aB2.Text = Sp.Alle(48)

        W_471_1.Text = Sp.Eins(6)
        W_471_2.Text = Sp.Eins(7)
        W_471_3.Text = Sp.Eins(8)
        W_471_4.Text = Sp.Eins(9)
        W_472_1.Text = Sp.Eins(6)
        W_472_2.Text = Sp.Eins(10)

        Visible = False

        'Tooltip
        If CType(Reg.Lesen("Einstellungen", "mTT"), Boolean) Then
			ControlBox = True
			TT.Active = True

            Wahl472_1.ToolTipText = Sp.Eins(1) & Sp.Alle(50)
            Wahl472_2.ToolTipText = Sp.Eins(1) & Sp.Alle(51)
            Wahl472_3.ToolTipText = Sp.Eins(1) & Sp.Alle(51)
            Wahl472_4.ToolTipText = Sp.Eins(1) & Sp.Alle(52)
            Wahl471_1.ToolTipText = Sp.Eins(2) & Sp.Alle(50)
            Wahl471_2.ToolTipText = Sp.Eins(2) & Sp.Alle(51)
            Wahl471_3.ToolTipText = Sp.Eins(2) & Sp.Alle(51)
            Wahl471_4.ToolTipText = Sp.Eins(2) & Sp.Alle(52)
            Wahl31.ToolTipText = Sp.Eins(3)
            Wahl32.ToolTipText = Sp.Eins(4)
            TT.SetToolTip(aB0, Sp.Alle(45))
            TT.SetToolTip(aB1, Sp.Alle(47))
            TT.SetToolTip(aB2, Sp.Alle(49))

            TT.SetToolTip(Messen_0, Sp.Alle(8))
            TT.SetToolTip(Messen_1, Sp.Alle(8))
            TT.SetToolTip(Messen_2, Sp.Alle(8))
            TT.SetToolTip(Messen_3, Sp.Alle(8))
            TT.SetToolTip(InfoBild, Sp.Alle(67))

            mnuTsOK.ToolTipText = Sp.Eins(5)

            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If
        WahlA.Cursor = System.Windows.Forms.Cursors.Hand
        WahlB.Cursor = System.Windows.Forms.Cursors.Hand
        mnuTS.Cursor = System.Windows.Forms.Cursors.Hand

        'zuletzt aktive Buttons anzeigen
        WahlAktive1(CStr(Reg.Lesen(Key, "Wahl1")))
        WahlAktive2(CShort(Reg.Lesen(Key, "Wahl2")))

        'Einstellungen
		mM.CheckState = CInt(Reg.Lesen("Einstellungen", "mM"))
		vZ.CheckState = CInt(Reg.Lesen("Einstellungen", "vZ"))
		mB.CheckState = CInt(Reg.Lesen("Einstellungen", "mB"))
		mH.CheckState = CInt(Reg.Lesen("Einstellungen", "mH"))

        ' A stored insert mode of 0, 1 or 2 checks the matching radio button. Any other value
        ' leaves all three as designed.
        Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0
                aB0.Checked = True
            Case 1
                aB1.Checked = True
            Case 2
                aB2.Checked = True
        End Select

        ' Reg.Lesen returns an Object, and with Option Strict Off each Case compares it with the
        ' string literal.
        Select Case Reg.Lesen(Key, "W_471")
            Case "1"
                W_471_1.Checked = True
            Case "2"
                W_471_2.Checked = True
            Case "3"
                W_471_3.Checked = True
            Case "4"
                W_471_4.Checked = True
        End Select

        Select Case Reg.Lesen(Key, "W_472")
            Case "10"
                W_472_1.Checked = True
            Case "11"
                W_472_2.Checked = True
        End Select

		mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
		mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))

        ' The toolbar's Erw and Fix handlers store TsErw or TsFix first and then call this again
        ' with the same arguments.
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)

		' From here on every guarded handler is active, if WahlAktive1 has not already made it so.
		aktuall = True
	End Sub


	Private Sub Einstiche_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
		' Same help page as the toolbar's Hilf item.
		Dim Help As String = "einstiche.html"
        Fu.HilfeDateiStart(Help)
	End Sub

	Private Sub Einstiche_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the toolbar's Aus item, which calls Close.
        Fu.StarteBefehl(StartCode, "*L", "")
    End Sub

	Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBild.Click
		' This form never assigns InfoBild.Tag itself. The Tag is passed on, together with the
		' picture's back colour, to Fu.ZoomBildAnzeigen.
		Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor)
	End Sub

	Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
		' Skipped while aktuall is False, which mnuTsMin_Click relies on to keep a minimize from
		' reaching Fu.FormMove.
		If aktuall Then Fu.FormMove(Me)
	End Sub

	''' <summary>
	''' Copies the four cells (columns L0_d1, L0_d2, L0_m, L0_n) of the first selected row into the
	''' inputs, then stores them under the active group together with the row index.
	''' </summary>
	Private Sub L0_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L0.MouseClick
		Dim LIN As DataGridViewSelectedRowCollection
		LIN = L0.SelectedRows

        ' Eingabe_0 is set through Value, so while aktuall is True its ValueChanged handler runs
        ' first. That handler may adjust Eingabe_1 before the next line overwrites that control's
        ' text.
        Eingabe_0.Value = CDec(LIN.Item(0).Cells.Item("L0_d1").Value.ToString)
        Eingabe_1.Text = LIN.Item(0).Cells.Item("L0_d2").Value.ToString
        Eingabe_2.Text = LIN.Item(0).Cells.Item("L0_m").Value.ToString
        Eingabe_3.Text = LIN.Item(0).Cells.Item("L0_n").Value.ToString

        ' The stored values are the controls' Text after these assignments. The row index is saved
        ' for the list now shown: W_471 = "3" gives the key LiPos_471_3 and W_472 = "10" gives
        ' LiPos_472_10, the key WahlAktive1 reads to reselect the row.
        Select Case Reg.Lesen(Key, "Wahl1").ToString.Substring(0, 3)
            Case "471"
                Reg.Schreiben(Key, "Ein_10", CStr(Eingabe_0.Text))
                Reg.Schreiben(Key, "Ein_11", CStr(Eingabe_1.Text))
                Reg.Schreiben(Key, "Ein_12", CStr(Eingabe_2.Text))
                Reg.Schreiben(Key, "Ein_13", CStr(Eingabe_3.Text))
                Reg.Schreiben(Key, "LiPos_471_" & Reg.Lesen(Key, "W_471").ToString, LIN.Item(0).Index)
            Case "472"
                Reg.Schreiben(Key, "Ein_20", CStr(Eingabe_0.Text))
                Reg.Schreiben(Key, "Ein_21", CStr(Eingabe_1.Text))
                Reg.Schreiben(Key, "Ein_22", CStr(Eingabe_2.Text))
                Reg.Schreiben(Key, "Ein_23", CStr(Eingabe_3.Text))
                Reg.Schreiben(Key, "LiPos_472_" & Reg.Lesen(Key, "W_472").ToString, LIN.Item(0).Index)
        End Select
    End Sub
    ''' <summary>
    ''' Double-clicking a list row, a variant button or a placement button draws at once through OK.
    ''' </summary>
    Private Sub L0_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles L0.MouseDoubleClick
        OK()
    End Sub

    Private Sub WahlA_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles WahlA.MouseDoubleClick
        OK()
    End Sub

    ''' <summary>
    ''' Tag holds the variant code, for example "471_2". It is stored first because AnzeigeAK,
    ''' reached through WahlAktive1, reads Wahl1 back from Reg.
    ''' </summary>
    Private Sub WahlA_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles WahlA.ItemClicked
        Reg.Schreiben(Key, "Wahl1", e.ClickedItem.Tag.ToString)
        WahlAktive1(e.ClickedItem.Tag)
    End Sub

    ''' <summary>
    ''' Applies a variant code. It checks the button whose code equals Nr and unchecks the others,
    ''' reloads the list, picture and inputs when the group changes, then refreshes enabling.
    ''' Switching within a group, for example from 471_1 to 471_3, only changes the checks and runs
    ''' AnzeigeAK, because the list depends on W_471 or W_472 and not on the variant.
    ''' </summary>
    Private Sub WahlAktive1(ByVal Nr As String)
        Dim Li As LiEinstich = Nothing
        Dim Daten As Array
        Dim AnzEl, a, b As Short
        Dim LiPos As Short
        Dim UpdatePnL As Boolean = False

        If Nr = "471_1" Then Wahl471_1.Checked = True Else Wahl471_1.Checked = False
        If Nr = "471_2" Then Wahl471_2.Checked = True Else Wahl471_2.Checked = False
        If Nr = "471_3" Then Wahl471_3.Checked = True Else Wahl471_3.Checked = False
        If Nr = "471_4" Then Wahl471_4.Checked = True Else Wahl471_4.Checked = False
        If Nr = "472_1" Then Wahl472_1.Checked = True Else Wahl472_1.Checked = False
        If Nr = "472_2" Then Wahl472_2.Checked = True Else Wahl472_2.Checked = False
        If Nr = "472_3" Then Wahl472_3.Checked = True Else Wahl472_3.Checked = False
        If Nr = "472_4" Then Wahl472_4.Checked = True Else Wahl472_4.Checked = False

        ' Nr needs at least three characters or Substring throws. A prefix other than 471 or 472
        ' leaves the grid as it is, because UpdatePnL stays False.
        Select Case Nr.Substring(0, 3)
            Case "471"
                If LetzterAufruf <> "471" Then
                    ' The list name and the stored row follow the W_471 radio choice. An unknown
                    ' value leaves Li as Nothing, and the fill loop below then stops at once,
                    ' leaving the grid empty.
                    Select Case Reg.Lesen(Key, "W_471")
                        Case "1"
                            Li = Listen.EinstichListen("DIN471")
                            LiPos = CShort(Reg.Lesen(Key, "LiPos_471_1"))
                        Case "2"
                            Li = Listen.EinstichListen("DIN471-S")
                            LiPos = CShort(Reg.Lesen(Key, "LiPos_471_2"))
                        Case "3"
                            Li = Listen.EinstichListen("DIN471-S06")
                            LiPos = CShort(Reg.Lesen(Key, "LiPos_471_3"))
                        Case "4"
                            Li = Listen.EinstichListen("DIN471-S30")
                            LiPos = CShort(Reg.Lesen(Key, "LiPos_471_4"))
                        Case Else
                            'Wenn kein Eintrag in der Reg dann Default setzen
                            Li = Nothing
                    End Select
                    Fu.BildAnzeigen("EinsticheA.WMF", InfoBild)
                    ' aktuall is cleared while the four inputs are restored, so their ValueChanged
                    ' handlers neither re-apply the diameter ordering nor write the values back.
                    ' It is set True afterwards even if it was False before the call.
                    aktuall = False
                    Eingabe_0.Text = CStr(Reg.Lesen(Key, "Ein_10"))
                    Eingabe_1.Text = CStr(Reg.Lesen(Key, "Ein_11"))
                    Eingabe_2.Text = CStr(Reg.Lesen(Key, "Ein_12"))
                    Eingabe_3.Text = CStr(Reg.Lesen(Key, "Ein_13"))
                    Panel472.Visible = False
                    Panel471.Visible = True
                    aktuall = True
                    UpdatePnL = True
                End If
                LetzterAufruf = "471"

            Case "472"
                If LetzterAufruf <> "472" Then
                    Select Case Reg.Lesen(Key, "W_472")
                        Case "10"
                            Li = Listen.EinstichListen("DIN472")
                            LiPos = CShort(Reg.Lesen(Key, "LiPos_472_10"))
                        Case "11"
                            Li = Listen.EinstichListen("DIN472-S")
                            LiPos = CShort(Reg.Lesen(Key, "LiPos_472_11"))
                        Case Else
                            'Wenn kein Eintrag in der Reg dann Default setzen
                            Li = Nothing
                    End Select
                    Fu.BildAnzeigen("EinsticheI.WMF", InfoBild)
                    aktuall = False
                    Eingabe_0.Text = CStr(Reg.Lesen(Key, "Ein_20"))
                    Eingabe_1.Text = CStr(Reg.Lesen(Key, "Ein_21"))
                    Eingabe_2.Text = CStr(Reg.Lesen(Key, "Ein_22"))
                    Eingabe_3.Text = CStr(Reg.Lesen(Key, "Ein_23"))
                    Panel471.Visible = False
                    Panel472.Visible = True
                    aktuall = True
                    UpdatePnL = True
                End If
                LetzterAufruf = "472"
            Case Else
                Li = Nothing
        End Select
        'Wenn neuer Sachverhalt dann füllen
        If UpdatePnL Then
            ' Autosizing is off while rows are added and back on afterwards, so sizes are computed
            ' once for the filled grid rather than after each added row.
            L0.Rows.Clear()
            L0.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            L0.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            Try
                ' Li.Daten holds the whole table, with rows separated by ChrW(9834) and fields by
                ' "|". The first four fields of each row fill the four columns. Any exception,
                ' such as Li being Nothing or a row with fewer than four fields, ends the filling
                ' silently and keeps the rows already added.
                Daten = Li.Daten.Split(ChrW(9834))
                AnzEl = CShort(Daten.Length - 1)
                For a = 0 To AnzEl
                    Dim SD As Array = Daten(a).Split("|")
                    Dim AZ As Short = CShort(L0.Rows.Add())
                    For b = 0 To 3
                        L0.Rows(AZ).Cells(b).Value = SD(b).ToString
                    Next
                Next
            Catch ex As Exception
            End Try
            L0.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            L0.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

            ' Reselects the stored row. FirstDisplayedScrollingRowIndex is -1 while no row is
            ' displayed, so scrolling is attempted only when the grid shows rows.
            L0.Rows(LiPos).Selected = True
            If L0.FirstDisplayedScrollingRowIndex >= 0 Then L0.FirstDisplayedScrollingRowIndex = LiPos
            ' Re-applies the stored placement mode after a reload. WahlAktive2 ends in AnzeigeAK,
            ' which the next line runs once more on every call.
            WahlAktive2(CShort(Reg.Lesen(Key, "Wahl2")))
        End If
        AnzeigeAK()
    End Sub

    Private Sub WahlB_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles WahlB.MouseDoubleClick
        OK()
    End Sub

    ''' <summary>
    ''' Tag is 1 or 2. It is written here as text, and WahlAktive2 writes it again as a Short.
    ''' </summary>
    Private Sub WahlB_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles WahlB.ItemClicked
        Reg.Schreiben(Key, "Wahl2", e.ClickedItem.Tag.ToString)
        WahlAktive2(CShort(e.ClickedItem.Tag))
    End Sub

    ''' <summary>
    ''' Stores the placement mode and checks the matching button: 1 checks Wahl31, 2 checks Wahl32,
    ''' and any other value unchecks both. Then it refreshes enabling.
    ''' </summary>
    Private Sub WahlAktive2(ByVal Nr As Short)
        Reg.Schreiben(Key, "Wahl2", Nr)

        If Nr = 1 Then Wahl31.Checked = True Else Wahl31.Checked = False
        If Nr = 2 Then Wahl32.Checked = True Else Wahl32.Checked = False
        AnzeigeAK()
    End Sub

    ''' <summary>
    ''' Derives enabling from the stored Wahl1 and Wahl2, not from the buttons. b(0) drives vZ, b(1)
    ''' drives mH, b(2) drives the WahlB buttons and the third input row, and b(5) drives the fourth
    ''' input row. b(4) marks the variants for which mode 2 enables that fourth row.
    ''' </summary>
    Private Sub AnzeigeAK()
        Dim b(5) As Boolean
        Dim Wahl11 As String = CStr(Reg.Lesen(Key, "Wahl1"))
        Dim Wahl12 As Short = CShort(Reg.Lesen(Key, "Wahl2"))


        ' A Wahl1 outside the eight codes leaves every flag False and so disables all of these
        ' controls.
        Select Case Wahl11
            Case "471_1"
                b(0) = True
                b(1) = False
                b(2) = False
                b(4) = False
            Case "471_2", "471_3"
                b(0) = True
                b(1) = True
                b(2) = True
                b(4) = True
            Case "471_4"
                b(0) = True
                b(1) = False
                b(2) = True
                b(4) = True
            Case "472_1"
                b(0) = True
                b(1) = False
                b(2) = False
                b(4) = False
            Case "472_2", "472_3"
                b(0) = False
                b(1) = True
                b(2) = True
                b(4) = True
            Case "472_4"
                b(0) = True
                b(1) = False
                b(2) = True
                b(4) = True
        End Select

        ' b(5) is True only in mode 2 with a variant that sets b(4). For example, 471_1 in mode 2
        ' keeps the fourth input disabled because b(4) is False for it, while 471_4 in mode 2
        ' enables it. Mode 1 disables that input for every variant.
        Select Case Wahl12
            Case 0 'Aus

            Case 1 'EIN
                b(5) = False
            Case 2 'Auto - nur bei Gewinde bezogen
                If b(4) Then b(5) = True Else b(5) = False
        End Select

        vZ.Enabled = b(0)
        mH.Enabled = b(1)
        WahlB.Enabled = b(2)
        Eingabe_2.Enabled = b(2)
        Text_2.Enabled = b(2)
        Messen_2.Enabled = b(2)
        Eingabe_3.Enabled = b(5)
        Text_3.Enabled = b(5)
        Messen_3.Enabled = b(5)
    End Sub

    ''' <summary>
    ''' Keeps the first input on the correct side of the second and stores both. For 471 the first
    ''' must be the larger: entering 9.5 while the second is 9.6 sets the second to 9.499. A value
    ''' at or below 0.001 is raised to 0.002. That assignment raises ValueChanged again and
    ''' re-enters this handler before the outer call stores the value.
    ''' </summary>
    Private Sub Eingabe_0_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Eingabe_0.ValueChanged
        If Not aktuall Then Exit Sub

        Select Case Reg.Lesen(Key, "Wahl1").ToString.Substring(0, 3)
            Case "471"
                With Eingabe_0
                    If .Value <= 0.001D Then
                        .Value = 0.002
                    ElseIf .Value <= Eingabe_1.Value Then
                        ' aktuall is cleared around the adjustment so the second input's handler
                        ' does not push a value back into this one.
                        aktuall = False
                        Eingabe_1.Value = .Value - 0.001
                        Reg.Schreiben(Key, "Ein_11", Eingabe_1.Value)
                        aktuall = True
                    End If
                    Reg.Schreiben(Key, "Ein_10", .Value)
                End With
            ' For 472 the second input must be the larger: entering 10.5 while it is 10.4 raises
            ' it to 10.501. A value of 0 or less becomes 0.001.
            Case "472"
                With Eingabe_0
                    If .Value <= 0 Then
                        .Value = 0.001
                    ElseIf .Value >= Eingabe_1.Value Then
                        aktuall = False
                        Eingabe_1.Value = .Value + 0.001
                        Reg.Schreiben(Key, "Ein_21", Eingabe_1.Value)
                        aktuall = True
                    End If
                    Reg.Schreiben(Key, "Ein_20", .Value)
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Mirror of the first input's handler. For 471, a second value at or above the first lifts the
    ''' first to that value plus 0.001: 10.2 against 10 makes the first 10.201. A value at or below
    ''' 0.001 is set to 0.001.
    ''' </summary>
    Private Sub Eingabe_1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Eingabe_1.ValueChanged
        If Not aktuall Then Exit Sub

        Select Case Reg.Lesen(Key, "Wahl1").ToString.Substring(0, 3)
            Case "471"
                With Eingabe_1
                    If .Value <= 0.001D Then
                        .Value = 0.001
                    ElseIf .Value >= Eingabe_0.Value Then
                        aktuall = False
                        Eingabe_0.Value = .Value + 0.001
                        Reg.Schreiben(Key, "Ein_10", Eingabe_0.Value)
                        aktuall = True
                    End If
                    Reg.Schreiben(Key, "Ein_11", .Value)
                End With
            Case "472"
                With Eingabe_1
                    ' For 472, a second value of exactly 0 resets the pair to 0.001 and 0.002.
                    ' aktuall stays True here, so both assignments re-enter the ValueChanged
                    ' handlers, which check and store the values again.
                    If .Value = 0 Then
                        Eingabe_0.Value = 0.001
                        Reg.Schreiben(Key, "Ein_20", Eingabe_0.Value)
                        Eingabe_1.Value = 0.002
                        Reg.Schreiben(Key, "Ein_21", Eingabe_1.Value)
                    ' Otherwise, a second value at or below the first pulls the first down to that
                    ' value minus 0.001: 9.9 against 10 gives 9.899.
                    ElseIf .Value <= Eingabe_0.Value Then
                        aktuall = False
                        Eingabe_0.Value = .Value - 0.001
                        Reg.Schreiben(Key, "Ein_20", Eingabe_0.Value)
                        aktuall = True
                    End If
                    Reg.Schreiben(Key, "Ein_21", .Value)
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Stores the third input under Ein_12 or Ein_22 for the active group. No range rule applies to
    ''' it here.
    ''' </summary>
    Private Sub Eingabe_2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Eingabe_2.ValueChanged
        If Not aktuall Then Exit Sub

        If Reg.Lesen(Key, "Wahl1").ToString.Substring(0, 3) = "471" Then
            Reg.Schreiben(Key, "Ein_12", Eingabe_2.Value)
        ElseIf Reg.Lesen(Key, "Wahl1").ToString.Substring(0, 3) = "472" Then
            Reg.Schreiben(Key, "Ein_22", Eingabe_2.Value)
        End If
    End Sub

    ''' <summary>
    ''' Stores the fourth input under Ein_13 or Ein_23. Only AnzeigeAK decides whether this input
    ''' can be edited.
    ''' </summary>
    Private Sub Eingabe_3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Eingabe_3.ValueChanged
        If Not aktuall Then Exit Sub

        If Reg.Lesen(Key, "Wahl1").ToString.Substring(0, 3) = "471" Then
            Reg.Schreiben(Key, "Ein_13", Eingabe_3.Value)
        ElseIf Reg.Lesen(Key, "Wahl1").ToString.Substring(0, 3) = "472" Then
            Reg.Schreiben(Key, "Ein_23", Eingabe_3.Value)
        End If
    End Sub

    ''' <summary>
    ''' Passes the form and the matching input control to CAD.Eingabe_Messen, but only while aktuall
    ''' is True.
    ''' </summary>
    Private Sub Messen_0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Messen_0.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Eingabe_0)
    End Sub

    Private Sub Messen_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Messen_1.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Eingabe_1)
    End Sub

    Private Sub Messen_2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Messen_2.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Eingabe_2)
    End Sub

    Private Sub Messen_3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Messen_3.Click
        If aktuall Then CAD.Eingabe_Messen(Me, Eingabe_3)
    End Sub

    ''' <summary>
    ''' These drawing options are stored under Einstellungen, not Key. OK reads the check states
    ''' directly from the controls.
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
	''' The insert mode number stored here is what OK reads to choose how CAD.InsertMR is called.
	''' </summary>
	Private Sub aB0_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles aB0.CheckedChanged
		If aktuall Then Reg.Schreiben("Einstellungen", "aB", 0)
	End Sub
	Private Sub aB1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles aB1.CheckedChanged
		If aktuall Then Reg.Schreiben("Einstellungen", "aB", 1)
	End Sub
	Private Sub aB2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles aB2.CheckedChanged
		If aktuall Then Reg.Schreiben("Einstellungen", "aB", 2)
	End Sub

    ''' <summary>
    ''' Acts only for the button that becomes checked, since unchecking its sibling also raises
    ''' CheckedChanged. Clearing LetzterAufruf makes WahlAktive1 reload the grid for the new list
    ''' even though the group has not changed.
    ''' </summary>
    Private Sub W_471_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_471_1.CheckedChanged
        If aktuall And W_471_1.Checked Then
            Reg.Schreiben(Key, "W_471", "1")
            LetzterAufruf = ""
            WahlAktive1(CStr(Reg.Lesen(Key, "Wahl1")))
        End If
    End Sub

    Private Sub W_471_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_471_2.CheckedChanged
        If aktuall And W_471_2.Checked Then
            Reg.Schreiben(Key, "W_471", "2")
            LetzterAufruf = ""
            WahlAktive1(CStr(Reg.Lesen(Key, "Wahl1")))
        End If
    End Sub
    Private Sub W_471_3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_471_3.CheckedChanged
        If aktuall And W_471_3.Checked Then
            Reg.Schreiben(Key, "W_471", "3")
            LetzterAufruf = ""
            WahlAktive1(CStr(Reg.Lesen(Key, "Wahl1")))
        End If
    End Sub
    Private Sub W_471_4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_471_4.CheckedChanged
        If aktuall And W_471_4.Checked Then
            Reg.Schreiben(Key, "W_471", "4")
            LetzterAufruf = ""
            WahlAktive1(CStr(Reg.Lesen(Key, "Wahl1")))
        End If
    End Sub

    ''' <summary>
    ''' Stores the code 10 rather than 1, to match the LiPos_472_10 key and the Case "10" tests. The
    ''' Object from Reg.Lesen reaches the String parameter by implicit conversion.
    ''' </summary>
    Private Sub W_472_1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_472_1.CheckedChanged
        If aktuall And W_472_1.Checked Then
            Reg.Schreiben(Key, "W_472", "10")
            LetzterAufruf = ""
            WahlAktive1(Reg.Lesen(Key, "Wahl1"))
        End If
    End Sub
    ''' <summary>
    ''' Stores the code 11 for the second 472 list, read through the LiPos_472_11 key.
    ''' </summary>
    Private Sub W_472_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles W_472_2.CheckedChanged
        If aktuall And W_472_2.Checked Then
            Reg.Schreiben(Key, "W_472", "11")
            LetzterAufruf = ""
            WahlAktive1(Reg.Lesen(Key, "Wahl1"))
        End If
    End Sub

    ''' <summary>
    ''' Stores mnuTsErw.Checked as it stands when Click runs, then re-fits the window with the same
    ''' arguments as Load.
    ''' </summary>
    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Unlike mnuTsErw_Click, this stores and re-fits without checking aktuall.
    ''' </summary>
    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub

    ''' <summary>
    ''' aktuall is False only while WindowState changes, so a Move raised by minimizing is not
    ''' passed on to Fu.FormMove.
    ''' </summary>
    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim Help As String = "einstiche.html"
        Fu.HilfeDateiStart(Help)
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which sends StartCode with "*L" to Fu.StarteBefehl.
    ''' </summary>
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Draws the selected variant. When CAD.Start succeeds, it hides the form, saves CAD state,
    ''' computes up to sixteen points from the four inputs, draws on numbered layers and moves the
    ''' new entities by the placement mode. It then hands them to CAD.InsertMR and restores the
    ''' saved state. If CAD.Start returns False, nothing happens.
    ''' </summary>
    Private Sub OK()
		Dim ZeichnungsWinkel, Radius0, Radius1 As Double
        Dim PunktA(0, 2) As Double
        Dim TxtName As String = ""

		If CAD.Start(True, True) Then
            ' Every path after this point has to restore what these calls save. The end of the
            ' method and the paper space exit in the _4 case both call StatusAnzeige with an empty
            ' text, AltParameterSetzen, BksSetzen, ZurückEnde and FensterEinAus(Me, True), in that
            ' order.
            Fu.FensterEinAus(Me, False)
            'Zurück zum Anfang merken
            CAD.ZurückAnfang()
            CAD.StatusAnzeige(Sp.Eins(0), False)
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()

            ' The gap and offset settings are multiplied by the drawing scale: an MlÜs of 2 at a
            ' factor of 0.5 gives an OffsetM of 1.
            Dim Skal As Double = Fu.MassstabSkalierungAsDouble(0)
            Dim First, Last As Integer
            Dim Wh5, Wh9
            ' Each row is a point, 0 to 15. Columns 0 to 2 hold x, y and z. In the circle-based
            ' variants, column 3 of rows 0 and 1 holds a radius.
            Dim Punkt(15, 3) As Double
            Dim Eingabe1 As Double = CDbl(Eingabe_0.Value)
            Dim Eingabe2 As Double = CDbl(Eingabe_1.Value)
            Dim Eingabe3 As Double = CDbl(Eingabe_2.Value)
            Dim Eingabe4 As Double = CDbl(Eingabe_3.Value)
            Dim OffsetM As Double = CDbl(Reg.Lesen("Einstellungen", "MlÜs")) * Skal
            Dim Wahl11 As String = CStr(Reg.Lesen(Key, "Wahl1"))
            Dim Wahl12 As Short = CShort(Reg.Lesen(Key, "Wahl2"))
            Dim OffsetZAB As Double = CDbl(Reg.Lesen("Einstellungen", "AbVollBem")) * Skal
            Dim OffsetPAB As Double = CDbl(Reg.Lesen("Einstellungen", "AbBemBem")) * Skal
            ' Read before drawing. If it is True, the view is restored with CAD.ZoomVorher once
            ' the entities exist.
            Dim BoolZuVor As Boolean = CAD.Ansicht3dKorrektur

            PunktA(0, 0) = 0
            PunktA(0, 1) = 0
            PunktA(0, 2) = 0 'Z-Koordinate

            'Für Relativ zum letzten Durchgang
            'Welche Zeichnung
            First = CAD.LetztesElement()
            Select Case Wahl11
                ' Plan view. Radius0 is the larger radius in both groups, because the ValueChanged
                ' handlers keep Eingabe1 above Eingabe2 for 471 and below it for 472. With the 471
                ' defaults 10 and 9.6, Radius0 is 5 and Radius1 is 4.8. With the 472 defaults 10
                ' and 10.4, they are 5.2 and 5.
                Case "471_1", "472_1" 'SR und NR / b  und j
                    ZeichnungsWinkel = 0
                    If Wahl11 = "472_1" Then 'SR
                        Radius0 = Eingabe2 / 2
                        Radius1 = Eingabe1 / 2
                    Else 'NR
                        Radius0 = Eingabe1 / 2
                        Radius1 = Eingabe2 / 2
                    End If
                    'Punkte
                    Punkt(0, 0) = PunktA(0, 0)
                    Punkt(0, 1) = PunktA(0, 1)
                    Punkt(0, 2) = 0
                    Punkt(0, 3) = Radius0
                    Punkt(1, 0) = Punkt(0, 0)
                    Punkt(1, 1) = Punkt(0, 1)
                    Punkt(1, 2) = 0
                    Punkt(1, 3) = Radius1
                    ' Rows 2 to 5 are the ends of two centre lines that reach OffsetM past the
                    ' larger circle. Rows 6 to 9 lie on the x axis at -Radius0, -Radius1, +Radius1
                    ' and +Radius0 and serve the diameter dimensions.
                    Punkt(2, 0) = Punkt(0, 0) - Radius0 - OffsetM
                    Punkt(2, 1) = Punkt(0, 1)
                    Punkt(2, 2) = 0
                    Punkt(3, 0) = Punkt(0, 0) + Radius0 + OffsetM
                    Punkt(3, 1) = Punkt(0, 1)
                    Punkt(3, 2) = 0
                    Punkt(4, 0) = Punkt(0, 0)
                    Punkt(4, 1) = Punkt(0, 1) + Radius0 + OffsetM
                    Punkt(4, 2) = 0
                    Punkt(5, 0) = Punkt(0, 0)
                    Punkt(5, 1) = Punkt(0, 1) - Radius0 - OffsetM
                    Punkt(5, 2) = 0
                    Punkt(6, 0) = Punkt(0, 0) - Radius0
                    Punkt(6, 1) = Punkt(0, 1)
                    Punkt(6, 2) = 0
                    Punkt(7, 0) = Punkt(0, 0) - Radius1
                    Punkt(7, 1) = Punkt(0, 1)
                    Punkt(7, 2) = 0
                    Punkt(8, 0) = Punkt(0, 0) + Radius1
                    Punkt(8, 1) = Punkt(0, 1)
                    Punkt(8, 2) = 0
                    Punkt(9, 0) = Punkt(0, 0) + Radius0
                    Punkt(9, 1) = Punkt(0, 1)
                    Punkt(9, 2) = 0

                    'Zeichne Kreis
                    If vZ.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                        If Wahl11 = "472_1" Then  'SR
                            Layer.NummerSeiteSetzen(3, "ZE", False)
                            CAD.AddCircle(Punkt, 0)
                            Layer.NummerSeiteSetzen(1, "ZE", False)
                            CAD.AddCircle(Punkt, 1)
                        End If
                        If Wahl11 = "471_1" Then  'NR
                            Layer.NummerSeiteSetzen(1, "ZE", False)
                            CAD.AddCircle(Punkt, 0)
                            Layer.NummerSeiteSetzen(3, "ZE", False)
                            CAD.AddCircle(Punkt, 1)
                        End If
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                        CAD.AddCircle(Punkt, 0)
                        CAD.AddCircle(Punkt, 1)
                    End If

                    ' The larger diameter (rows 6 to 9) sits further out than the smaller one
                    ' (rows 7 to 8) by OffsetPAB. %%c<> puts the diameter sign before the measured
                    ' value, followed by a stacked tolerance from BemTol, for example H11 for the
                    ' larger 472 diameter.
                    If mB.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        If Wahl11 = "472_1" Then  'SR
                            CAD.AddDimLinear(Punkt, 6, 9, CSng(OffsetZAB + OffsetPAB + Radius0), "H", "%%c<>" & BemTol("H11", ""))
                            CAD.AddDimLinear(Punkt, 7, 8, CSng(OffsetZAB + Radius0), "H", "%%c<>" & BemTol("H7", ""))
                        Else  'NR
                            CAD.AddDimLinear(Punkt, 6, 9, CSng(OffsetZAB + OffsetPAB + Radius0), "H", "%%c<>" & BemTol("", "f7"))
                            CAD.AddDimLinear(Punkt, 7, 8, CSng(OffsetZAB + Radius0), "H", "%%c<>" & BemTol("", "h11"))
                        End If
                    End If
                    If mM.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(Punkt, 2, 3, 0, 0)
                        CAD.AddLine(Punkt, 4, 5, 0, 0)
                    End If

                ' Section of the 472 groove with its axis along x. Rows 1 to 4 are the corners of
                ' a rectangle Eingabe3 wide and Eingabe2 high: with 10.4 and 1.1 it runs from (0,
                ' 5.2) to (1.1, -5.2). Rows 7 to 14 are bore edges at ±Eingabe1/2, from -Eingabe3
                ' to 0 and from Eingabe3 to Eingabe3+Eingabe4. Row 15 is (Eingabe3+Eingabe4, 0).
                Case "472_2", "472_3"  'I
                    ZeichnungsWinkel = 180
                    Punkt(0, 0) = PunktA(0, 0)
                    Punkt(0, 1) = PunktA(0, 1)
                    Punkt(0, 2) = 0
                    Punkt(1, 0) = Punkt(0, 0)
                    Punkt(1, 1) = Punkt(0, 1) + Eingabe2 / 2
                    Punkt(1, 2) = 0
                    Punkt(2, 0) = Punkt(0, 0) + Eingabe3
                    Punkt(2, 1) = Punkt(1, 1)
                    Punkt(2, 2) = 0
                    Punkt(3, 0) = Punkt(2, 0)
                    Punkt(3, 1) = Punkt(2, 1) - Eingabe2
                    Punkt(3, 2) = 0
                    Punkt(4, 0) = Punkt(1, 0)
                    Punkt(4, 1) = Punkt(3, 1)
                    Punkt(4, 2) = 0
                    'Rücksprung
                    Punkt(5, 0) = Punkt(0, 0) - OffsetM
                    Punkt(5, 1) = Punkt(0, 1)
                    Punkt(5, 2) = 0
                    Punkt(6, 0) = Punkt(2, 0) + OffsetM
                    Punkt(6, 1) = Punkt(0, 1)
                    Punkt(6, 2) = 0
                    Punkt(7, 0) = Punkt(0, 0) - Eingabe3
                    Punkt(7, 1) = Punkt(0, 1) + Eingabe1 / 2
                    Punkt(7, 2) = 0
                    Punkt(8, 0) = Punkt(1, 0)
                    Punkt(8, 1) = Punkt(7, 1)
                    Punkt(8, 2) = 0
                    Punkt(9, 0) = Punkt(2, 0)
                    Punkt(9, 1) = Punkt(7, 1)
                    Punkt(9, 2) = 0
                    Punkt(10, 0) = Punkt(2, 0) + Eingabe4
                    Punkt(10, 1) = Punkt(7, 1)
                    Punkt(10, 2) = 0
                    Punkt(11, 0) = Punkt(7, 0)
                    Punkt(11, 1) = Punkt(0, 1) - Eingabe1 / 2
                    Punkt(11, 2) = 0
                    Punkt(12, 0) = Punkt(8, 0)
                    Punkt(12, 1) = Punkt(11, 1)
                    Punkt(12, 2) = 0
                    Punkt(13, 0) = Punkt(9, 0)
                    Punkt(13, 1) = Punkt(11, 1)
                    Punkt(13, 2) = 0
                    Punkt(14, 0) = Punkt(10, 0)
                    Punkt(14, 1) = Punkt(11, 1)
                    Punkt(14, 2) = 0
                    Punkt(15, 0) = Punkt(0, 0) + Eingabe3 + Eingabe4
                    Punkt(15, 1) = Punkt(0, 1)
                    Punkt(15, 2) = 0

                    ' 472_2 draws the closed outline on layer 1 and 472_3 draws it on layer 3.
                    If Wahl11 = "472_2" Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    CAD.AddLwPolyline(Punkt, 1, 4, True)

                    If mM.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(Punkt, 5, 6, 0, 0)
                    End If
                    If mB.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        ' The width is dimensioned horizontally between rows 1 and 2. With mH, the
                        ' bore diameter (rows 10 to 14) takes the nearer position, and the groove
                        ' diameter moves out by OffsetPAB plus the groove width.
                        CAD.AddDimLinear(Punkt, 1, 2, CSng(OffsetZAB), "H", "<>" & BemTol("H13", ""))
                        If mH.CheckState = System.Windows.Forms.CheckState.Checked Then
                            CAD.AddDimLinear(Punkt, 10, 14, CSng(OffsetZAB), "V", "%%c<>" & BemTol("H7", ""))
                            CAD.AddDimLinear(Punkt, 2, 3, CSng(OffsetZAB + OffsetPAB + Eingabe3), "V", "%%c<>" & BemTol("H11", ""))
                        Else
                            CAD.AddDimLinear(Punkt, 2, 3, CSng(OffsetZAB), "V", "%%c<>" & BemTol("H11", ""))
                        End If
                        ' Mode 2 adds a horizontal dimension from row 15 to row 3, over
                        ' Eingabe3+Eingabe4, with its text in parentheses.
                        If Wahl12 = 2 Then CAD.AddDimLinear(Punkt, 15, 3, CSng(-OffsetZAB - (Eingabe2 / 2)), "H", "(<> n)")
                    End If
                    If mH.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(7, "ZE", False)
                        CAD.AddLine(Punkt, 7, 8, 0, 0)
                        CAD.AddLine(Punkt, 9, 10, 0, 0)
                        CAD.AddLine(Punkt, 11, 12, 0, 0)
                        CAD.AddLine(Punkt, 13, 14, 0, 0)
                    End If

                ' Section of the 471 groove. Row 1 is (0, Eingabe1/2), row 2 is (0, Eingabe2/2),
                ' row 3 is (Eingabe3, Eingabe2/2) and row 4 is (Eingabe3, Eingabe1/2), so with 10,
                ' 9.6 and 1.1 the profile steps from y 5 down to 4.8 and back. Rows 5 to 8 mirror
                ' this below the axis.
                Case "471_2", "471_3"
                    ZeichnungsWinkel = 180
                    Punkt(0, 0) = PunktA(0, 0)
                    Punkt(0, 1) = PunktA(0, 1)
                    Punkt(0, 2) = 0
                    Punkt(1, 0) = Punkt(0, 0)
                    Punkt(1, 1) = Punkt(0, 1) + Eingabe1 / 2
                    Punkt(1, 2) = 0
                    Punkt(2, 0) = Punkt(0, 0)
                    Punkt(2, 1) = Punkt(0, 1) + Eingabe2 / 2
                    Punkt(2, 2) = 0
                    Punkt(3, 0) = Punkt(2, 0) + Eingabe3
                    Punkt(3, 1) = Punkt(2, 1)
                    Punkt(3, 2) = 0
                    Punkt(4, 0) = Punkt(3, 0)
                    Punkt(4, 1) = Punkt(1, 1)
                    Punkt(4, 2) = 0
                    Punkt(5, 0) = Punkt(0, 0)
                    Punkt(5, 1) = Punkt(0, 1) - Eingabe1 / 2
                    Punkt(5, 2) = 0
                    Punkt(6, 0) = Punkt(0, 0)
                    Punkt(6, 1) = Punkt(0, 1) - Eingabe2 / 2
                    Punkt(6, 2) = 0
                    Punkt(7, 0) = Punkt(6, 0) + Eingabe3
                    Punkt(7, 1) = Punkt(6, 1)
                    Punkt(7, 2) = 0
                    Punkt(8, 0) = Punkt(7, 0)
                    Punkt(8, 1) = Punkt(5, 1)
                    Punkt(8, 2) = 0
                    Punkt(9, 0) = Punkt(0, 0) - OffsetM
                    Punkt(9, 1) = Punkt(0, 1)
                    Punkt(9, 2) = 0
                    Punkt(10, 0) = Punkt(3, 0) + OffsetM
                    Punkt(10, 1) = Punkt(0, 1)
                    Punkt(10, 2) = 0
                    Punkt(11, 0) = Punkt(1, 0) - Eingabe3
                    Punkt(11, 1) = Punkt(1, 1)
                    Punkt(11, 2) = 0
                    Punkt(12, 0) = Punkt(4, 0) + Eingabe4
                    Punkt(12, 1) = Punkt(4, 1)
                    Punkt(12, 2) = 0
                    Punkt(13, 0) = Punkt(5, 0) - Eingabe3
                    Punkt(13, 1) = Punkt(5, 1)
                    Punkt(13, 2) = 0
                    Punkt(14, 0) = Punkt(8, 0) + Eingabe4
                    Punkt(14, 1) = Punkt(8, 1)
                    Punkt(14, 2) = 0
                    Punkt(15, 0) = Punkt(0, 0) + Eingabe3 + Eingabe4
                    Punkt(15, 1) = Punkt(0, 1)
                    Punkt(15, 2) = 0

                    If vZ.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    If Wahl11 = "471_2" Then
                        CAD.AddLine(Punkt, 1, 5, 0, 0)
                        CAD.AddLine(Punkt, 4, 8, 0, 0)
                        CAD.AddLine(Punkt, 2, 3, 0, 0)
                        CAD.AddLine(Punkt, 6, 7, 0, 0)
                    Else
                        CAD.AddLwPolyline(Punkt, 1, 4, False)
                        CAD.AddLwPolyline(Punkt, 5, 8, False)
                    End If

                    If mM.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(Punkt, 9, 10, 0, 0)
                    End If
                    If mB.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        CAD.AddDimLinear(Punkt, 1, 4, CSng(OffsetZAB), "H", "<>" & BemTol("H13", ""))
                        If mH.CheckState = System.Windows.Forms.CheckState.Checked Then
                            CAD.AddDimLinear(Punkt, 3, 7, CSng(OffsetZAB + Eingabe3), "V", "%%c<>" & BemTol("", "h11"))
                            CAD.AddDimLinear(Punkt, 12, 14, CSng(OffsetZAB + OffsetPAB), "V", "%%c<>" & BemTol("", "f7"))
                        Else
                            CAD.AddDimLinear(Punkt, 3, 7, CSng(OffsetZAB), "V", "%%c<>" & BemTol("", "h11"))
                            CAD.AddDimLinear(Punkt, 4, 8, CSng(OffsetZAB + OffsetPAB), "V", "%%c<>" & BemTol("", "f7"))
                        End If
                        If Wahl12 = 2 Then CAD.AddDimLinear(Punkt, 15, 8, CSng(-OffsetZAB - Eingabe1), "H", "(<> n)")
                    End If
                    ' Edges outside the groove at ±Eingabe1/2, running from -Eingabe3 to 0 and
                    ' from Eingabe3 to Eingabe3+Eingabe4.
                    If mH.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(7, "ZE", False)
                        CAD.AddLine(Punkt, 11, 1, 0, 0)
                        CAD.AddLine(Punkt, 4, 12, 0, 0)
                        CAD.AddLine(Punkt, 13, 5, 0, 0)
                        CAD.AddLine(Punkt, 8, 14, 0, 0)
                    End If

                ' 3D variant, drawn only in model space. In paper space the saved state is
                ' restored and the method returns before any entity is created.
                Case "471_4", "472_4"  'E geht nur im MR 
                    ZeichnungsWinkel = 180
                    If CAD.ImPapierbereich() Then
                        CAD.StatusAnzeige("", False)
                        CAD.AltParameterSetzen()
                        CAD.BksSetzen()
                        CAD.ZurückEnde()
                        Fu.FensterEinAus(Me, True)
                        Exit Sub
                    End If
                    Select Case Wahl11
                        Case "471_4"
                            ' Same radius order as in the plan view: Radius0 is the larger of the
                            ' two.
                            Radius0 = Eingabe1 / 2
                            Radius1 = Eingabe2 / 2
                        Case "472_4"
                            Radius0 = Eingabe2 / 2
                            Radius1 = Eingabe1 / 2
                    End Select
                    'Punkte
                    Punkt(0, 0) = PunktA(0, 0)
                    Punkt(0, 1) = PunktA(0, 1)
                    Punkt(0, 2) = 0
                    Punkt(0, 3) = Radius0
                    Punkt(1, 0) = Punkt(0, 0)
                    Punkt(1, 1) = Punkt(0, 1)
                    Punkt(1, 2) = 0
                    Punkt(1, 3) = Radius1
                    ' Rows 2 and 3 lie on the axis along z for the centre line, from OffsetM above
                    ' the start plane to OffsetM below the depth Eingabe3. With OffsetM 1 and a
                    ' depth of 1.1, that is z 1 to -2.1.
                    Punkt(2, 0) = Punkt(0, 0)
                    Punkt(2, 1) = Punkt(0, 1)
                    Punkt(2, 2) = Punkt(0, 2) + OffsetM
                    Punkt(3, 0) = Punkt(0, 0)
                    Punkt(3, 1) = Punkt(0, 1)
                    Punkt(3, 2) = Punkt(0, 2) - Eingabe3 - OffsetM
                    Punkt(4, 0) = Punkt(0, 0) - Radius0
                    Punkt(4, 1) = Punkt(0, 1)
                    Punkt(4, 2) = 0
                    Punkt(5, 0) = Punkt(0, 0) - Radius1
                    Punkt(5, 1) = Punkt(0, 1)
                    Punkt(5, 2) = 0
                    Punkt(6, 0) = Punkt(0, 0) + Radius1
                    Punkt(6, 1) = Punkt(0, 1)
                    Punkt(6, 2) = 0
                    Punkt(7, 0) = Punkt(0, 0) + Radius0
                    Punkt(7, 1) = Punkt(0, 1)
                    Punkt(7, 2) = 0

                    If vZ.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                        Layer.NummerSeiteSetzen(1, "ZE", False)
                    Else
                        Layer.NummerSeiteSetzen(3, "ZE", False)
                    End If
                    'Gewinde
                    Wh9 = CAD.AddExtruded(CAD.AddRegion(Punkt, 0, 0), -Eingabe3, 0)
                    Wh5 = CAD.AddExtruded(CAD.AddRegion(Punkt, 1, 1), -Eingabe3, 0)
                    CAD.Subtraction3D(Wh9, Wh5)

                    If mB.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(9, "ZE", False)
                        If Wahl11 = "471_4" Then
                            CAD.AddDimLinear(Punkt, 4, 7, CSng(OffsetZAB + OffsetPAB + Radius0), "H", "%%c<>" & BemTol("", "f7"))
                            CAD.AddDimLinear(Punkt, 5, 6, CSng(OffsetZAB + Radius0), "H", "%%c<>" & BemTol("", "h11"))
                        Else
                            CAD.AddDimLinear(Punkt, 4, 7, CSng(OffsetZAB + OffsetPAB + Radius0), "H", "%%c<>" & BemTol("H11", ""))
                            CAD.AddDimLinear(Punkt, 5, 6, CSng(OffsetZAB + Radius0), "H", "%%c<>" & BemTol("H7", ""))
                        End If
                    End If
                    If mM.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Layer.NummerSeiteSetzen(5, "ZE", False)
                        CAD.AddLine(Punkt, 2, 3, 0, 0)
                    End If
            End Select

            'Einschreiben und bem
            Dim Min0() As Double = {0, 0, 0}
            Dim Make0() As Double = {0, 0, 0}
            Dim DoIt As Boolean = False

            Select Case Wahl12
                Case 1 'EIN
                    DoIt = True
                    Make0(0) = Eingabe3
                Case 2 'Auto
                    DoIt = True
                    Make0(0) = Eingabe3 + Eingabe4
            End Select

            ' Last is taken after drawing but before the move, so the range covers the entities
            ' drawn above.
            Last = CAD.LetztesElement
            If BoolZuVor Then CAD.ZoomVorher()
            If DoIt Then
                Dim Sel As Object = CAD.AuswahlSatzErstellen(First, Last)
                CAD.Move(Sel, Make0, Min0)
            End If
            ' The chosen variant button's tooltip text becomes the name passed to InsertMR.
            Select Case Wahl11
                Case "471_1" : TxtName = Wahl471_1.ToolTipText
                Case "471_2" : TxtName = Wahl471_2.ToolTipText
                Case "471_3" : TxtName = Wahl471_3.ToolTipText
                Case "471_4" : TxtName = Wahl471_4.ToolTipText
                Case "472_1" : TxtName = Wahl472_1.ToolTipText
                Case "472_2" : TxtName = Wahl472_2.ToolTipText
                Case "472_3" : TxtName = Wahl472_3.ToolTipText
                Case "472_4" : TxtName = Wahl472_4.ToolTipText
            End Select

            Try
                ' Mode 0 passes True as the seventh argument. Modes 1 and 2 call Layer.NullSetzen
                ' first and pass False. An exception from InsertMR is swallowed so the restore
                ' steps below still run.
                Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
                    Case 0
                        CAD.InsertMR(First, Last, "ZENDERO_EINSTICH_", ZeichnungsWinkel, TxtName, "", True, -1)
                    Case 1, 2
                        Layer.NullSetzen()
                        CAD.InsertMR(First, Last, "ZENDERO_EINSTICH_", ZeichnungsWinkel, TxtName, "", False, -1)
                End Select
            Catch ex As Exception
            End Try

            CAD.StatusAnzeige("", False)
            CAD.AltParameterSetzen()
            CAD.BksSetzen()
            CAD.ZurückEnde()

            Fu.FensterEinAus(Me, True)
        End If
	End Sub


    ''' <summary>
    ''' Builds the MText tolerance suffix appended to a dimension text. \S stacks TolWertOben over
    ''' TolWertUnten, and \C sets the colour chosen in the tolerance dialog (Toleranz\WahlC). The
    ''' alignment code is \A0 when no upper value is given and \A1 otherwise.
    ''' </summary>
    Private Function BemTol(ByRef TolWertOben As Object, ByRef TolWertUnten As Object) As Object
        Dim Check As String

        ' With Option Strict Off the Object is compared as text. For example, BemTol("", "f7")
        ' yields \A0;{\H0.3x; \H2.367x;\C followed by the stored WahlC value and ;\S^f7;}, while
        ' BemTol("H7", "") starts with \A1.
        If TolWertOben = "" Then
            Check = "0"
        Else
            Check = "1"
        End If
        BemTol = "\A" & Check & ";{\H0.3x; \H2.367x;\C" & Reg.Lesen("Toleranz", "WahlC") & ";\S" & TolWertOben & "^" & TolWertUnten & ";}"
    End Function
    ''' <summary>
    ''' Shared MouseMove handler for the variant strip, the toolbar, the input panel and the Aus
    ''' item. Each move calls Fu.FormVordergrund for this form.
    ''' </summary>
    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As System.EventArgs) Handles WahlA.MouseMove, mnuTS.MouseMove, Panel_Eingabe.MouseMove, mnuTsAus.MouseMove
        Fu.FormVordergrund(Me)
    End Sub
End Class
