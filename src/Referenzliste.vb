' Shows two part-number reference lists side by side in the split container SC1: a program list
' (ProListeTeile), which stays read-only until the password box unlocks it, and a customer list
' (KuListeTeile), which the user edits, searches, fills from the program list and assigns to CAD
' objects. Load applies registry defaults, localized captions and column headers, and restores the
' checkbox and radio states. Shown then reads both lists and only afterwards sets aktuall. Every
' handler that writes settings, geometry or a list first checks aktuall, so events raised during
' setup, minimizing or closing persist nothing. Settings live under the registry section Key, and
' most view changes are applied directly and also written there.
Option Explicit On
Option Compare Binary
Option Infer On

Imports System.ComponentModel

Public Class Referenzliste
    ''' <summary>
    ''' Registry section for all of this form's settings; it is also passed to FensterAnpassen and
    ''' resizeUndSplitterSichern so that geometry is stored under the same name.
    ''' </summary>
    Public Const Key As String = "Ref"

    ''' <summary>
    ''' Gate for persistence: False through Load, set True at the end of Shown once both lists are
    ''' read, and cleared again while closing and around the minimize in mnuTsMin_Click.
    ''' </summary>
    Public aktuall As Boolean
    Private Const FensterArt As System.Windows.Forms.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Private TI As PosNrSatz
    ''' <summary>
    ''' Identifies this window to FensterAnpassen and StarteBefehl; the same value is sent when the
    ''' form closes.
    ''' </summary>
    Public Const StartCode As String = "O_RE"

    Private Sub Referenzliste_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defaults for every key that Load and the handlers later read with Reg.Lesen, so they
        ' must be registered before the first Reg.Lesen below.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 725)
        Reg.Vorgabe(Key, "Wmax", 1500)
        Reg.Vorgabe(Key, "Hmin", 360)
        Reg.Vorgabe(Key, "Hmax", 360)
        Reg.Vorgabe(Key, "RefKunden", 0)
        Reg.Vorgabe(Key, "RefPM", 1)
        Reg.Vorgabe(Key, "SpAbh", 0)
        Reg.Vorgabe(Key, "NormW", 0)
        Reg.Vorgabe(Key, "GZV", 0)
        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)

        ' Captions come from the localized text table Sp.Ref by index; NormW0 and the ProNorm0
        ' column share index 15, and NormW1 to NormW5 share indexes 1 to 5 with ProNorm1 to
        ' ProNorm5.
        Me.Text = Sp.Ref(0) & Programm.Überschrift
        KuListeTeileEin.Text = Sp.Ref(6)
        mnuKuListeTeileZuordnen.Text = Sp.Ref(7)
        mnuKuListeTeileSpaltenAlleEin.Text = Sp.Ref(8)
        mnuKuListeTeileSpaltenStandard.Text = Sp.Ref(9)
        mnuKuListeTeileSpaltenZuordnenEin.Text = Sp.Ref(10)
        mnuKuListeTeileSpaltenLöschen.Text = Sp.Ref(25)

        KuListeSuchGZV.Text = Sp.Ref(11)

        ProListeTeileEin.Text = Sp.Ref(12)
        mnuProTeileCopy.Text = Sp.Ref(13)
        mnuProListePasswort.Text = Sp.Ref(14)

        NormW0.Text = Sp.Ref(15)
        NormW1.Text = Sp.Ref(1)
        NormW2.Text = Sp.Ref(2)
        NormW3.Text = Sp.Ref(3)
        NormW4.Text = Sp.Ref(4)
        NormW5.Text = Sp.Ref(5)

        ' The part-number and size headers are fixed text and are not localized or aliased, unlike
        ' the position fields below.
        KuListeTeile.Columns("KuTeileNr").HeaderText = "PM - Teilenummer"
        ProListeTeile.Columns("ProTeileNr").HeaderText = "PM - Teilenummer"

        KuListeTeile.Columns("KuTeileMaß").HeaderText = "PM - Teile - Maß"
        KuListeTeile.Columns("KuMitMaß").HeaderText = Sp.Ref(24)

        LiWahlLesen()
        ' For position fields 2 to 16 the header is the user alias
        ' PosDatenSteuerung.Zeile(n).NamenAlias when it is not empty, otherwise the localized
        ' default Sp.PosListe(n), with the same n in both tables; e.g. an empty alias for field 6
        ' gives KuLänge the header Sp.PosListe(6).
        If PosDatenSteuerung.Zeile(2).NamenAlias = "" Then
            KuListeTeile.Columns("KuZeichnungsNr").HeaderText = Sp.PosListe(2)
        Else
            KuListeTeile.Columns("KuZeichnungsNr").HeaderText = PosDatenSteuerung.Zeile(2).NamenAlias
        End If

        If PosDatenSteuerung.Zeile(2).NamenAlias = "" Then
            KuListeTeile.Columns("KuZeichnungsNr").HeaderText = Sp.PosListe(2)
        Else
            KuListeTeile.Columns("KuZeichnungsNr").HeaderText = PosDatenSteuerung.Zeile(2).NamenAlias
        End If
        ' The two description fields set the header in both grids, so the program and customer
        ' lists name these columns alike.
        If PosDatenSteuerung.Zeile(3).NamenAlias = "" Then
            KuListeTeile.Columns("KuBezeichnung1").HeaderText = Sp.PosListe(3)
            ProListeTeile.Columns("ProBezeichnung1").HeaderText = Sp.PosListe(3)
        Else
            KuListeTeile.Columns("KuBezeichnung1").HeaderText = PosDatenSteuerung.Zeile(3).NamenAlias
            ProListeTeile.Columns("ProBezeichnung1").HeaderText = PosDatenSteuerung.Zeile(3).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(4).NamenAlias = "" Then
            KuListeTeile.Columns("KuBezeichnung2").HeaderText = Sp.PosListe(4)
            ProListeTeile.Columns("ProBezeichnung2").HeaderText = Sp.PosListe(4)
        Else
            KuListeTeile.Columns("KuBezeichnung2").HeaderText = PosDatenSteuerung.Zeile(4).NamenAlias
            ProListeTeile.Columns("ProBezeichnung2").HeaderText = PosDatenSteuerung.Zeile(4).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(5).NamenAlias = "" Then
            KuListeTeile.Columns("KuStückzahl").HeaderText = Sp.PosListe(5)
        Else
            KuListeTeile.Columns("KuStückzahl").HeaderText = PosDatenSteuerung.Zeile(5).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(6).NamenAlias = "" Then
            KuListeTeile.Columns("KuLänge").HeaderText = Sp.PosListe(6)
        Else
            KuListeTeile.Columns("KuLänge").HeaderText = PosDatenSteuerung.Zeile(6).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(7).NamenAlias = "" Then
            KuListeTeile.Columns("KuBreite").HeaderText = Sp.PosListe(7)
        Else
            KuListeTeile.Columns("KuBreite").HeaderText = PosDatenSteuerung.Zeile(7).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(8).NamenAlias = "" Then
            KuListeTeile.Columns("KuHöhe").HeaderText = Sp.PosListe(8)
        Else
            KuListeTeile.Columns("KuHöhe").HeaderText = PosDatenSteuerung.Zeile(8).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(9).NamenAlias = "" Then
            KuListeTeile.Columns("KuLängenEinheit").HeaderText = Sp.PosListe(9)
        Else
            KuListeTeile.Columns("KuLängenEinheit").HeaderText = PosDatenSteuerung.Zeile(9).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(10).NamenAlias = "" Then
            KuListeTeile.Columns("KuGewicht").HeaderText = Sp.PosListe(10)
        Else
            KuListeTeile.Columns("KuGewicht").HeaderText = PosDatenSteuerung.Zeile(10).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(11).NamenAlias = "" Then
            KuListeTeile.Columns("KuGewichtsEinheit").HeaderText = Sp.PosListe(11)
        Else
            KuListeTeile.Columns("KuGewichtsEinheit").HeaderText = PosDatenSteuerung.Zeile(11).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(12).NamenAlias = "" Then
            KuListeTeile.Columns("KuPreisStück").HeaderText = Sp.PosListe(12)
        Else
            KuListeTeile.Columns("KuPreisStück").HeaderText = PosDatenSteuerung.Zeile(12).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(13).NamenAlias = "" Then
            KuListeTeile.Columns("KuPreisStückEinheit").HeaderText = Sp.PosListe(13)
        Else
            KuListeTeile.Columns("KuPreisStückEinheit").HeaderText = PosDatenSteuerung.Zeile(13).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(14).NamenAlias = "" Then
            KuListeTeile.Columns("KuPreisLGF").HeaderText = Sp.PosListe(14)
        Else
            KuListeTeile.Columns("KuPreisLGF").HeaderText = PosDatenSteuerung.Zeile(14).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(15).NamenAlias = "" Then
            KuListeTeile.Columns("KuPreisLGFEinheit").HeaderText = Sp.PosListe(15)
        Else
            KuListeTeile.Columns("KuPreisLGFEinheit").HeaderText = PosDatenSteuerung.Zeile(15).NamenAlias
        End If
        If PosDatenSteuerung.Zeile(16).NamenAlias = "" Then
            KuListeTeile.Columns("KuBemerkung").HeaderText = Sp.PosListe(16)
        Else
            KuListeTeile.Columns("KuBemerkung").HeaderText = PosDatenSteuerung.Zeile(16).NamenAlias
        End If

        ' The ProNorm column headers use the same texts as the NormW radio buttons, so the
        ' selected radio and the column that ListeTeileNormMarkieren highlights carry the same
        ' caption.
        ProListeTeile.Columns("ProNorm0").HeaderText = Sp.Ref(15)
        ProListeTeile.Columns("ProNorm1").HeaderText = Sp.Ref(1)
        ProListeTeile.Columns("ProNorm2").HeaderText = Sp.Ref(2)
        ProListeTeile.Columns("ProNorm3").HeaderText = Sp.Ref(3)
        ProListeTeile.Columns("ProNorm4").HeaderText = Sp.Ref(4)
        ProListeTeile.Columns("ProNorm5").HeaderText = Sp.Ref(5)
        ProListeTeileSprachAbh.Text = Sp.Ref(16)

        ProListePasswortBox.Text = Sp.Ref(23)

        ' Built from the part-number header already set above, so the menu reads as that header, a
        ' space, Sp.Ref(17) and an ellipsis.
        mnuKuListeTeileSuchen.Text = KuListeTeile.Columns("KuTeileNr").HeaderText & Chr(32) & Sp.Ref(17) & "..."

        Me.Visible = False
        ' The global setting mTT under Einstellungen switches the tooltips and the title-bar
        ' ControlBox together; when it is off, the tooltip texts are never assigned.
        If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
            ControlBox = True
            TT.Active = True
            mnuTsErw.ToolTipText = Sp.Alle(25)
            mnuTsFix.ToolTipText = Sp.Alle(26)
            mnuTsOK.ToolTipText = Sp.Ref(7)
            mnuTsPosStkEig.ToolTipText = Sp.PosEi(0)
            mnuTsMin.ToolTipText = Sp.Alle(27)
            mnuTsHilf.ToolTipText = Sp.Alle(28)
            mnuTsAus.ToolTipText = Sp.Alle(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        ' Applies the standard column set from PosDatenSteuerung; the Standard menu is disabled
        ' next because that view is the current one.
        VorEingestelltSpaltenZeigen()

        KuListeSuchBox.Text = KuListeTeile.Columns("KuTeileNr").HeaderText & Chr(32) & Sp.Ref(17)
        'Checkboxen Fenstertool
        KuListeTeileEin.Checked = CBool(Reg.Lesen(Key, "RefKunden"))
        mnuKuListeTeileSpaltenStandard.Enabled = False
        ' Visibility is set here directly, because the CheckedChanged handler above ignores
        ' changes while aktuall is still False.
        KuListeTeile.Visible = KuListeTeileEin.CheckState <> CheckState.Unchecked
        KuListeSuchGZV.Checked = CBool(Reg.Lesen(Key, "GZV"))
        ProListeTeileEin.Checked = CBool(Reg.Lesen(Key, "RefPM"))

        ' NormW 0 to 5 checks the matching radio; any other stored value leaves all six unchecked.
        ' Because aktuall is False, the radio handlers do not run, so ListeTeileNormMarkieren is
        ' called explicitly.
        Select Case CInt(Reg.Lesen(Key, "NormW"))
            Case 0 : NormW0.Checked = True
            Case 1 : NormW1.Checked = True
            Case 2 : NormW2.Checked = True
            Case 3 : NormW3.Checked = True
            Case 4 : NormW4.Checked = True
            Case 5 : NormW5.Checked = True
        End Select
        ProListeTeileSprachAbh.Checked = CBool(Reg.Lesen(Key, "SpAbh"))
        Call ListeTeileNormMarkieren()
        ' Same reason: the ProListeTeileEin handler is skipped during Load, so the program-list
        ' controls get their visibility from this explicit call.
        Call ListeTeileEin()
        ' The program list starts locked on every load; only a matching entry in
        ' ProListePasswortEingabe lifts these four restrictions.
        ProListeTeile.ReadOnly = True
        ProListeTeile.MultiSelect = False
        ProListeTeile.AllowUserToAddRows = False
        ProListeTeile.AllowUserToDeleteRows = False
        Call BoxenZentrieren()

        mnuTS.Cursor = Cursors.Hand
        ' The toolstrip options are restored before FensterAnpassen, which is also called again
        ' whenever mnuTsErw or mnuTsFix is clicked.
        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Both lists are read only once the form is shown, and aktuall is set after both reads, so row
    ''' and cell events raised while the grids are refilled do not write partial lists back.
    ''' </summary>
    Private Sub Referenzliste_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ProgrammRefListeLesen(ProListeTeile)
        KundenRefListeLesen(KuListeTeile)
        aktuall = True
    End Sub
    ''' <summary>
    ''' The title-bar help button and mnuTsHilf open the same help page.
    ''' </summary>
    Private Sub HelpButton_Clicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("referenzliste.html")
    End Sub
    Private Sub Referenzliste_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        BoxenZentrieren()
    End Sub

    Private Sub Referenzliste_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' aktuall is dropped so that the grids emptied while the window is disposed do not write
        ' the empty lists over the files.
        aktuall = False
        StarteBefehl(StartCode, "*L", "")
    End Sub

    ''' <summary>
    ''' Move, Resize and SplitterMoved persist geometry only while aktuall is set, so the sizing
    ''' done by FensterAnpassen during Load and the minimize in mnuTsMin are not saved.
    ''' </summary>
    Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If aktuall Then Call FormMove(Me)
    End Sub
    Private Sub SC1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then Call resizeUndSplitterSichern(Me, Key)
    End Sub
    Private Sub Referenzliste_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        If aktuall Then Call resizeUndSplitterSichern(Me, Key)
    End Sub
    ''' <summary>
    ''' Any cell click writes the whole customer list back through KundenRefListeSchreiben.
    ''' </summary>
    Private Sub ListeTeileNrKunde_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles KuListeTeile.CellClick

        If aktuall Then
            Call KundenRefListeSchreiben(KuListeTeile)
        End If
    End Sub
    Private Sub ListeTeileNrKunde_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles KuListeTeile.CellEndEdit

        ' Numeric columns are normalized with StringInZahl as soon as an edit ends: the piece
        ' count with flag "I", and length, width, height, weight and both prices with flag "D".
        ' Other columns are kept as typed.
        If aktuall Then
            Dim Test As String
            Select Case KuListeTeile.Columns(e.ColumnIndex).Name
                Case "KuStückzahl"
                    KuListeTeile.Rows(e.RowIndex).Cells("KuStückzahl").Value = StringInZahl(CStr(KuListeTeile.Rows(e.RowIndex).Cells("KuStückzahl").Value), "I")
                Case "KuLänge"
                    KuListeTeile.Rows(e.RowIndex).Cells("KuLänge").Value = StringInZahl(CStr(KuListeTeile.Rows(e.RowIndex).Cells("KuLänge").Value), "D")
                Case "KuBreite"
                    KuListeTeile.Rows(e.RowIndex).Cells("KuBreite").Value = StringInZahl(CStr(KuListeTeile.Rows(e.RowIndex).Cells("KuBreite").Value), "D")
                Case "KuHöhe"
                    KuListeTeile.Rows(e.RowIndex).Cells("KuHöhe").Value = StringInZahl(CStr(KuListeTeile.Rows(e.RowIndex).Cells("KuHöhe").Value), "D")
                Case "KuGewicht"
                    KuListeTeile.Rows(e.RowIndex).Cells("KuGewicht").Value = StringInZahl(CStr(KuListeTeile.Rows(e.RowIndex).Cells("KuGewicht").Value), "D")
                Case "KuPreisStück"
                    KuListeTeile.Rows(e.RowIndex).Cells("KuPreisStück").Value = StringInZahl(CStr(KuListeTeile.Rows(e.RowIndex).Cells("KuPreisStück").Value), "D")
                Case "KuPreisLGF"
                    KuListeTeile.Rows(e.RowIndex).Cells("KuPreisLGF").Value = StringInZahl(CStr(KuListeTeile.Rows(e.RowIndex).Cells("KuPreisLGF").Value), "D")
            End Select

            ' The duplicate check uses the edited row's part number whichever column was edited,
            ' and compares it with every other row except the new-row placeholder. On the first
            ' match the existing row is selected and scrolled into view, Sp.Ref(18) is shown, the
            ' edited row's number is overwritten with "???", and the sub returns without writing.
            ' Example: rows "A1" and "B2", where row 1 is changed to "A1", become "A1" and "???",
            ' and the list is not written by this edit.
            Test = CStr(KuListeTeile.Rows(e.RowIndex).Cells("KuTeileNr").Value)
            For I As Int16 = 0 To KuListeTeile.Rows.Count - 1
                If Not (e.RowIndex = I) AndAlso Not KuListeTeile.Rows(I).IsNewRow Then
                    ' Value is an Object, so this is a late-bound comparison; under Option Compare
                    ' Binary it is case-sensitive, unlike the upper-cased search in
                    ' KuListeSuchWeiter_Click.
                    If KuListeTeile.Rows(I).Cells("KuTeileNr").Value = Test Then
                        KuListeTeile.Rows(I).Selected = True
                        KuListeTeile.FirstDisplayedScrollingRowIndex = I
                        MsgAnzeige(Sp.Ref(18), "I", "OK")
                        KuListeTeile.Rows(e.RowIndex).Cells("KuTeileNr").Value = "???"
                        KuListeTeile.Rows(e.RowIndex).Selected = True
                        KuListeTeile.FirstDisplayedScrollingRowIndex = e.RowIndex
                        Exit Sub
                    End If
                End If
            Next
            Call KundenRefListeSchreiben(KuListeTeile)
        End If
    End Sub
    ''' <summary>
    ''' Keyboard deletes ask Sp.Ref(19) as a Yes/No question; No cancels the delete. A confirmed
    ''' delete reaches RowsRemoved, which writes the list.
    ''' </summary>
    Private Sub KuListeTeile_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles KuListeTeile.UserDeletingRow
        If aktuall Then
            Select Case MsgAnzeige(Sp.Ref(19), "F", "JN")
                Case MsgBoxResult.Yes
                    e.Cancel = False
                Case MsgBoxResult.No
                    e.Cancel = True
            End Select
        End If
    End Sub
    ''' <summary>
    ''' This covers both the confirmed key delete and the menu delete. Like the program list it
    ''' writes only once aktuall is set, so emptying the grid to read the list in Shown does not
    ''' write the empty list over the file.
    ''' </summary>
    Private Sub KuListeTeile_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles KuListeTeile.RowsRemoved
        If aktuall Then Call KundenRefListeSchreiben(KuListeTeile)
    End Sub

    Private Sub ListeTeileNrKundeT_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KuListeTeileEin.CheckedChanged
        If aktuall Then
            ' The CheckState is stored as its integer value, 0 for unchecked and 1 for checked,
            ' which Load turns back into a Boolean with CBool.
            Reg.Schreiben(Key, "RefKunden", CInt(KuListeTeileEin.CheckState))
            KuListeTeile.Visible = KuListeTeileEin.CheckState <> CheckState.Unchecked
        End If
    End Sub
    ''' <summary>
    ''' A cell edit can end here only after the password has cleared ReadOnly. Each edit or removal
    ''' then rewrites the whole program list.
    ''' </summary>
    Private Sub ListeTeile_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ProListeTeile.CellEndEdit
        If aktuall Then
            Call ProgrammRefListeSchreiben(ProListeTeile)
        End If
    End Sub
    Private Sub ListeTeile_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles ProListeTeile.RowsRemoved
        If aktuall Then
            Call ProgrammRefListeSchreiben(ProListeTeile)
        End If
    End Sub

    ''' <summary>
    ''' Stores the choice and re-derives the visibility of the program grid, the NormW radios and
    ''' the language checkbox through ListeTeileEin.
    ''' </summary>
    Private Sub ListeTeileT_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProListeTeileEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "RefPM", CInt(ProListeTeileEin.CheckState))
            Call ListeTeileEin()
        End If
    End Sub

    Private Sub NormW0_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NormW0.CheckedChanged
        ' A radio switch raises CheckedChanged on both the button being cleared and the one being
        ' set; the sender.checked test lets only the newly selected button store its number, 0 to
        ' 5 matching NormW0 to NormW5.
        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "NormW", 0)
            Call ListeTeileNormMarkieren()
        End If
    End Sub
    Private Sub NormW1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NormW1.CheckedChanged
        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "NormW", 1)
            Call ListeTeileNormMarkieren()
        End If
    End Sub
    Private Sub NormW2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NormW2.CheckedChanged
        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "NormW", 2)
            Call ListeTeileNormMarkieren()
        End If
    End Sub
    Private Sub NormW3_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NormW3.CheckedChanged
        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "NormW", 3)
            Call ListeTeileNormMarkieren()
        End If
    End Sub
    Private Sub NormW4_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NormW4.CheckedChanged
        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "NormW", 4)
            Call ListeTeileNormMarkieren()
        End If
    End Sub
    Private Sub NormW5_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NormW5.CheckedChanged
        If aktuall And sender.checked Then
            Reg.Schreiben(Key, "NormW", 5)
            Call ListeTeileNormMarkieren()
        End If
    End Sub

    ''' <summary>
    ''' Only stored here; the copy to the customer list reads this checkbox directly to decide how
    ''' descriptions are taken over.
    ''' </summary>
    Private Sub ProListeTeileSprachAbh_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProListeTeileSprachAbh.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "SpAbh", CInt(ProListeTeileSprachAbh.CheckState))
        End If
    End Sub
    Private Sub mnuKuListeTeileSuchen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKuListeTeileSuchen.Click
        ' While the search box is open SC1 is disabled, so both grids are blocked until Abbruch or
        ' a finished search re-enables it. The box is centered after it becomes visible, because
        ' BoxenZentrieren moves visible boxes only.
        KuListeSuchBox.Visible = True
        SC1.Enabled = False
        BoxenZentrieren()
        KuListeSuchEingabe.Focus()
    End Sub
    Private Sub mnuKuListeTeileZuordnen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKuListeTeileZuordnen.Click

        'mnuKuListeTeileZuordnen: Listeneinträge zu Formularfeldern zuordnen
        TeileZuordnen()
    End Sub
    Private Sub mnuKuListeTeileSpalten_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKuListeTeileSpaltenAlleEin.Click
        ' Shows columns 3 to 17 and leaves columns 0 to 2 as they are. The three column menus act
        ' as one choice: the active view's item is disabled and the other two are enabled.
        For i As Int16 = 3 To 17
            KuListeTeile.Columns(i).Visible = True
        Next

        mnuKuListeTeileSpaltenAlleEin.Enabled = False
        mnuKuListeTeileSpaltenStandard.Enabled = True
        mnuKuListeTeileSpaltenZuordnenEin.Enabled = True

    End Sub
    Private Sub mnuKuListeTeileSpaltenStandard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKuListeTeileSpaltenStandard.Click
        VorEingestelltSpaltenZeigen()
        mnuKuListeTeileSpaltenAlleEin.Enabled = True
        mnuKuListeTeileSpaltenStandard.Enabled = False
        mnuKuListeTeileSpaltenZuordnenEin.Enabled = True
    End Sub
    ''' <summary>
    ''' Shows only the number, dimension, length, height and width columns, the fields that
    ''' TeileZuordnen reads from the selected row, and hides all others among columns 0 to 17.
    ''' </summary>
    Private Sub mnuKuListeTeileSpaltenZuordnenEin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKuListeTeileSpaltenZuordnenEin.Click
        For I As Int16 = 0 To 17
            Select Case KuListeTeile.Columns(I).Name
                Case "KuTeileNr"
                    KuListeTeile.Columns(I).Visible = True
                Case "KuTeileMaß"
                    KuListeTeile.Columns(I).Visible = True
                Case "KuLänge"
                    KuListeTeile.Columns(I).Visible = True
                Case "KuHöhe"
                    KuListeTeile.Columns(I).Visible = True
                Case "KuBreite"
                    KuListeTeile.Columns(I).Visible = True
                Case Else
                    KuListeTeile.Columns(I).Visible = False
            End Select
        Next
        mnuKuListeTeileSpaltenAlleEin.Enabled = True
        mnuKuListeTeileSpaltenStandard.Enabled = True
        mnuKuListeTeileSpaltenZuordnenEin.Enabled = False
    End Sub
    Private Sub mnuKuListeTeileSpaltenLöschen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuKuListeTeileSpaltenLöschen.Click
        'mnuKuListeTeileLöschen: markierte Zeile aus der Kundenliste löschen
        If Not KuListeTeile.SelectedRows(0).IsNewRow Then
            If aktuall Then
                Select Case MsgAnzeige(Sp.Ref(19), "F", "JN")
                    Case MsgBoxResult.Yes : KuListeTeile.Rows.Remove(KuListeTeile.SelectedRows(0))
                    Case MsgBoxResult.No
                End Select
            End If
        End If
    End Sub

    Private Sub mnuListeTeileCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProTeileCopy.Click

        'mnuListeTeileCopy: Listeneinträge von Programmliste in Kundenliste kopieren
        Dim j As Int16
        Dim vorhanden As Boolean
        Try
            With ProListeTeile.SelectedRows(0)
                Dim ProgrammTeilenummer As String = CStr(.Cells("ProTeileNr").Value)

                ' The upper bound Rows.Count - 2 skips the last row, the new-row placeholder.
                ' Empty part numbers are skipped, and the match is a case-sensitive string
                ' comparison.
                For j = 0 To KuListeTeile.Rows.Count - 2
                    If Not KuListeTeile.Rows(j).Cells("KuTeileNr").Value Is Nothing Then
                        If ProgrammTeilenummer = KuListeTeile.Rows(j).Cells("KuTeileNr").Value.ToString Then
                            vorhanden = True
                            Exit For
                        End If
                    End If
                Next
                ' An existing number is reported with the number itself, and nothing is added.
                If vorhanden Then
                    MsgAnzeige(Sp.Ref(18) & vbNewLine & vbTab & ProgrammTeilenummer, "I", "OK")
                Else
                    ' Rows.Add returns the index of the appended row, and j is reused from the
                    ' search loop to hold it.
                    j = CShort(KuListeTeile.Rows.Add)
                    KuListeTeile.Rows(j).Cells("KuTeileNr").Value = ProgrammTeilenummer
                    ' With the language option set, only one description is copied, into
                    ' KuBezeichnung1: Sp.Nr 0 takes ProBezeichnung1, and Sp.Nr 1 takes
                    ' ProBezeichnung2. Any other Sp.Nr copies no description. Without the option,
                    ' both descriptions are copied one to one.
                    If ProListeTeileSprachAbh.CheckState <> CheckState.Unchecked Then
                        Select Case Sp.Nr
                            Case 0 : KuListeTeile.Rows(j).Cells("KuBezeichnung1").Value = .Cells("ProBezeichnung1").Value
                            Case 1 : KuListeTeile.Rows(j).Cells("KuBezeichnung1").Value = .Cells("ProBezeichnung2").Value
                        End Select
                    Else
                        KuListeTeile.Rows(j).Cells("KuBezeichnung1").Value = .Cells("ProBezeichnung1").Value
                        KuListeTeile.Rows(j).Cells("KuBezeichnung2").Value = .Cells("ProBezeichnung2").Value
                    End If

                    KuListeTeile.Rows(j).Selected = True
                    KuListeTeile.FirstDisplayedScrollingRowIndex = j
                    ' The new row is selected and scrolled into view before the list is written,
                    ' so the user sees the copied entry.
                    Call KundenRefListeSchreiben(KuListeTeile)
                End If
            End With
        Catch ex As Exception
            ' Any exception in the copy, including the one from SelectedRows(0) when no program
            ' row is selected, ends here with a fixed message.
            MsgAnzeige("Fehler beim kopieren" & Chr(13) & "Wurde ein Zeile gewählt?", "I", "OK")
        End Try
    End Sub

    Private Sub mnuProListePasswort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProListePasswort.Click
        ProListePasswortBox.Visible = True
        SC1.Enabled = False
        BoxenZentrieren()
    End Sub

    Private Sub KuListeSuchAbbruch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KuListeSuchAbbruch.Click
        KuListeSuchBox.Visible = False
        SC1.Enabled = True
    End Sub
    Private Sub KuListeSuchWeiter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KuListeSuchWeiter.Click
        Dim MarkierteZeilen As DataGridViewSelectedRowCollection = KuListeTeile.SelectedRows
        Dim Start As Integer
        ' Ende excludes the new-row placeholder, and both the search text and each part number are
        ' upper-cased, so the search ignores case.
        Dim Ende As Integer = KuListeTeile.Rows.Count - 2
        Dim Suchtext As String = KuListeSuchEingabe.Text.ToUpper
        Dim KundeNr As String = ""

        ' The mode is read from the registry value that KuListeSuchGZV_CheckedChanged writes, not
        ' from the checkbox itself.
        Select Case CInt(Reg.Lesen(Key, "GZV"))
            Case 1
                ' Mode 1 looks for a whole-value match from the first row, and closes the search
                ' box whether or not a row is found.
                Start = 0
                For i As Integer = Start To Ende
                    KundeNr = Convert.ToString(KuListeTeile.Rows(i).Cells("KuTeileNr").Value).ToUpper
                    If KundeNr = Suchtext Then
                        KuListeTeile.Rows(i).Selected = True
                        KuListeTeile.FirstDisplayedScrollingRowIndex = i
                        KuListeSuchBox.Visible = False
                        SC1.Enabled = True
                        Exit Sub
                    End If
                Next
                MsgAnzeige(Sp.Ref(21), "I", "OK")
                KuListeSuchBox.Visible = False
                SC1.Enabled = True

            Case 0
                ' Mode 0 looks for a substring match starting after the selected row and leaves
                ' the box open for repeated presses. It wraps to row 0 only when the selection is
                ' already on the last data row. Example: Ende 8 and row 5 selected searches rows 6
                ' to 8; with nothing found there, Sp.Ref(22) is shown and rows 0 to 5 are not
                ' searched. With row 8 selected, Start 9 exceeds 8, so the search runs from row 0.
                Start = MarkierteZeilen(0).Index + 1
                If Start > Ende Then Start = 0
                For i As Integer = Start To Ende
                    KundeNr = Convert.ToString(KuListeTeile.Rows(i).Cells("KuTeileNr").Value).ToUpper
                    ' InStr returns the 1-based position, or 0 when the text is absent, which is
                    ' used as a truth value here. An empty search text makes InStr return 1, so
                    ' the first row searched matches.
                    If InStr(KundeNr, Suchtext) Then
                        KuListeTeile.Rows(i).Selected = True
                        KuListeTeile.FirstDisplayedScrollingRowIndex = i
                        Exit Sub
                    End If
                Next
                MsgAnzeige(Sp.Ref(22), "I", "OK")

        End Select
    End Sub

    Private Sub KuListeSuchGZV_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles KuListeSuchGZV.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "GZV", CInt(KuListeSuchGZV.CheckState))
        End If
    End Sub

    Private Sub ProListePasswortEingabe_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProListePasswortEingabe.TextChanged

        ' The entered text is checked on every keystroke and must match in full. On a match the
        ' program grid becomes editable with row adding, deleting and multi-select; the menu that
        ' opens the box is disabled; and the box is closed. Nothing resets this until Load runs
        ' again.
        If ProListePasswortEingabe.Text = "PASSWORT_PLATZHALTER" Then
            ProListeTeile.ReadOnly = False
            ProListeTeile.MultiSelect = True
            ProListeTeile.AllowUserToAddRows = True
            ProListeTeile.AllowUserToDeleteRows = True
            mnuProListePasswort.Enabled = False
            ProListePasswortBox.Visible = False
            SC1.Enabled = True
        End If
    End Sub

    Private Sub ProListePasswortAbbruch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProListePasswortAbbruch.Click
        ProListePasswortBox.Visible = False
        SC1.Enabled = True
    End Sub

    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' Stores the new checked state and re-applies the window layout, so the toolstrip
            ' option takes effect at once.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        ' Stores the option and re-applies the window layout in the same way as mnuTsErw.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub
    Private Sub mnuTsOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
        ' The toolstrip OK button and the Zuordnen context menu share one implementation.
        TeileZuordnen()
    End Sub
    Private Sub mnuTsPosStkEig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsPosStkEig.Click
        StarteBefehl(StartCode, "V_PE", "")
    End Sub
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the minimize so that the Resize and Move events it raises do
        ' not store the minimized geometry.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        HilfeDateiStart("referenzliste.html")
    End Sub
    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the selected customer row into a PosNrSatz, with the three measures converted by
    ''' StringInDouble. When CAD.Start succeeds, this window is switched off with FensterEinAus, a
    ''' selection is taken from CAD.AuswahlsatzFenster, and the same part number, dimension text and
    ''' three measures are written to every selected object. An empty selection writes nothing. The
    ''' window is switched back on afterwards, and the Catch repeats that call, so a failing CAD
    ''' call does not leave it off. Selecting the new-row placeholder only shows Sp.Ref(20).
    ''' </summary>
    Private Sub TeileZuordnen()
        'mnuKuListeTeileZuordnen, mnuTsOK: Listeneinträge zu Formularfeldern zuordnen
        Dim Zeile As DataGridViewRow
        Dim Merker As PosNrSatz
        Try
            Zeile = KuListeTeile.SelectedRows(0)
            If Zeile.IsNewRow Then
                Call MsgBox(Sp.Ref(20))
            Else
                Merker.TeileNr = CStr(Zeile.Cells("KuTeileNr").Value)
                Merker.TeileMaß = CStr(Zeile.Cells("KuTeileMaß").Value)
                Merker.Länge = StringInDouble(CStr(Zeile.Cells("KuLänge").Value))
                Merker.Breite = StringInDouble(CStr(Zeile.Cells("KuBreite").Value))
                Merker.Höhe = StringInDouble(CStr(Zeile.Cells("KuHöhe").Value))
                If CAD.Start(True, True) Then
                    FensterEinAus(Me, False)
                    ' The selection is late-bound as Object; only Count and Item(I) are used on
                    ' it.
                    Dim Auswahlsatz As Object = CAD.AuswahlsatzFenster("")
                    If Auswahlsatz.Count <> 0 Then
                        For I As Int16 = 0 To Auswahlsatz.Count - 1
                            CAD.OBVAZA_TeileNrSchreiben(Auswahlsatz.Item(I), Merker.TeileNr, Merker.TeileMaß, Merker.Länge, Merker.Breite, Merker.Höhe)
                        Next
                    End If
                    FensterEinAus(Me, True)
                End If
            End If

        Catch ex As Exception
            FensterEinAus(Me, True)
            MsgAnzeige(ex.Message, "I", "OK")
        End Try
    End Sub
    Private Sub ListeTeileNormMarkieren()
        ' Radio value i maps to column index i + 3: that column gets AliceBlue and the other five
        ' get White. Example: NormW 2 colours column 5 and resets columns 3, 4, 6, 7 and 8.
        Dim NormWAkt As Int16 = CShort(Reg.Lesen(Key, "NormW"))
        For i As Int16 = 0 To 5
            If i = NormWAkt Then ProListeTeile.Columns(i + 3).DefaultCellStyle.BackColor = Color.AliceBlue Else ProListeTeile.Columns(i + 3).DefaultCellStyle.BackColor = Color.White
        Next
    End Sub
    Private Sub ListeTeileEin()
        Dim teileein As Boolean = CBool(Reg.Lesen(Key, "RefPM"))
        ' Every program-list control follows the checkbox state, so hiding the list also hides the
        ' NormW radios and the language option.
        NormW0.Visible = ProListeTeileEin.CheckState <> CheckState.Unchecked
        NormW1.Visible = ProListeTeileEin.CheckState <> CheckState.Unchecked
        NormW2.Visible = ProListeTeileEin.CheckState <> CheckState.Unchecked
        NormW3.Visible = ProListeTeileEin.CheckState <> CheckState.Unchecked
        NormW4.Visible = ProListeTeileEin.CheckState <> CheckState.Unchecked
        NormW5.Visible = ProListeTeileEin.CheckState <> CheckState.Unchecked
        ProListeTeile.Visible = ProListeTeileEin.CheckState <> CheckState.Unchecked
        ProListeTeileSprachAbh.Visible = ProListeTeileEin.CheckState <> CheckState.Unchecked

    End Sub
    Private Sub BoxenZentrieren()
        ' CShort rounds half to even, so a panel width of 401 gives 200. The vertical center uses
        ' the form height, not the panel height.
        Dim ZentrumX1 As Int16 = CShort(SC1.Panel1.Width / 2)
        Dim ZentrumX2 As Int16 = CShort(SC1.Panel2.Width / 2)
        Dim ZentrumY As Int16 = CShort((Me.Height / 2))

        If KuListeSuchBox.Visible Then
            ' The search box is centered over Panel1, the customer side.
            KuListeSuchBox.Left = CInt(ZentrumX1 - (KuListeSuchBox.Width / 2))
            KuListeSuchBox.Top = CInt(ZentrumY - (KuListeSuchBox.Height / 2))
        End If
        If ProListePasswortBox.Visible Then
            ' The password box is centered over Panel2: twice ZentrumX1 is about the width of
            ' Panel1, so adding ZentrumX2 gives Panel2's center in form coordinates. Example:
            ' Panel1 400, Panel2 600 and a box 200 wide give 200 + 200 + 300 - 100 = 600.
            ProListePasswortBox.Left = CInt(ZentrumX1 + ZentrumX1 + ZentrumX2 - (ProListePasswortBox.Width / 2))
            ProListePasswortBox.Top = CInt(ZentrumY - (ProListePasswortBox.Height / 2))
        End If
    End Sub

    ''' <summary>
    ''' Maps letter codes to MsgBox styles: Bild "I" gives Information and "F" gives Question, while
    ''' Tasten "OK" gives OkOnly and "JN" gives YesNo. An unknown code adds OkOnly, which is zero.
    ''' The two styles are added into one value, e.g. "F" with "JN" gives Question plus YesNo. The
    ''' caption matches the window title, and the caller receives the button pressed as a
    ''' MsgBoxResult.
    ''' </summary>
    Private Function MsgAnzeige(ByVal msg As String, Bild As String, Tasten As String) As MsgBoxResult
        Dim Steuerung1 As MsgBoxStyle = MsgBoxStyle.OkOnly
        Dim Steuerung2 As MsgBoxStyle = MsgBoxStyle.OkOnly

        Select Case Bild
            Case "I" : Steuerung1 = MsgBoxStyle.Information
            Case "F" : Steuerung1 = MsgBoxStyle.Question
        End Select
        Select Case Tasten
            Case "OK" : Steuerung2 = MsgBoxStyle.OkOnly
            Case "JN" : Steuerung2 = MsgBoxStyle.YesNo
        End Select
        MsgAnzeige = MsgBox(msg, Steuerung1 + Steuerung2, Sp.Ref(0) & Programm.Überschrift)

    End Function
    Private Sub VorEingestelltSpaltenZeigen()
        ' Field numbers 2 to 16 match those used for the headers in Load; KuTeileNr, KuTeileMaß
        ' and KuMitMaß are left as they are.
        KuListeTeile.Columns("KuZeichnungsNr").Visible = PosDatenSteuerung.Zeile(2).Sichtbar
        KuListeTeile.Columns("KuBezeichnung1").Visible = PosDatenSteuerung.Zeile(3).Sichtbar
        KuListeTeile.Columns("KuBezeichnung2").Visible = PosDatenSteuerung.Zeile(4).Sichtbar
        KuListeTeile.Columns("KuStückzahl").Visible = PosDatenSteuerung.Zeile(5).Sichtbar
        KuListeTeile.Columns("KuLänge").Visible = PosDatenSteuerung.Zeile(6).Sichtbar
        KuListeTeile.Columns("KuBreite").Visible = PosDatenSteuerung.Zeile(7).Sichtbar
        KuListeTeile.Columns("KuHöhe").Visible = PosDatenSteuerung.Zeile(8).Sichtbar
        KuListeTeile.Columns("KuLängenEinheit").Visible = PosDatenSteuerung.Zeile(9).Sichtbar
        KuListeTeile.Columns("KuGewicht").Visible = PosDatenSteuerung.Zeile(10).Sichtbar
        KuListeTeile.Columns("KuGewichtsEinheit").Visible = PosDatenSteuerung.Zeile(11).Sichtbar
        KuListeTeile.Columns("KuPreisStück").Visible = PosDatenSteuerung.Zeile(12).Sichtbar
        KuListeTeile.Columns("KuPreisStückEinheit").Visible = PosDatenSteuerung.Zeile(13).Sichtbar
        KuListeTeile.Columns("KuPreisLGF").Visible = PosDatenSteuerung.Zeile(14).Sichtbar
        KuListeTeile.Columns("KuPreisLGFEinheit").Visible = PosDatenSteuerung.Zeile(15).Sichtbar
        KuListeTeile.Columns("KuBemerkung").Visible = PosDatenSteuerung.Zeile(16).Sichtbar
    End Sub

    ''' <summary>
    ''' Mouse movement over the toolstrip, the panels, both grids or the customer checkbox hands
    ''' this form to Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTS.MouseMove, SC1.Panel1.MouseMove, Panel3.MouseMove, ProListeTeile.MouseMove, KuListeTeileEin.MouseMove, KuListeTeile.MouseMove, mnuTsAus.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

 End Class
