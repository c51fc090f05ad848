' Handles the spring form's list selection, search and filter inputs, and toolbar menu.
' Double-clicking a list row copies its cells into either the D_ or the Z_ input fields, depending
' on which list kind was last read in. Search text and the filter options are saved through Reg
' under Key, then FederListeeinLesen reloads the list, either at once or after a TimerEingabe
' pause while typing. Most handlers act only while aktuall is True, which mnuTsMin clears while
' the window minimizes.
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    Private Sub L1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L1.MouseDoubleClick
        ' Exits when no row is selected, so Item(0) below always exists.
        If L1.SelectedRows.Count = 0 Then Exit Sub
        Dim OneRow As DataGridViewRow = L1.SelectedRows.Item(0)
        ' The two list kinds use different cell layouts: Z rows carry an angle in cell 3 and a
        ' length in cell 5.
        Select Case ListeFederArtEingelesen
            Case "D" ' Druckfedern
                D_d.Text = OneRow.Cells(1).Value.ToString.Trim
                D_Dm.Value = OneRow.Cells(2).Value
                D_Lg.Value = OneRow.Cells(3).Value
                D_n.Value = OneRow.Cells(4).Value
            Case "Z" ' Zugfedern
                Z_d.Text = OneRow.Cells(1).Value
                Z_Dm.Value = OneRow.Cells(2).Value
                ' Fix truncates toward zero, so a cell value of 10.7 sets 10.
                Z_n.Value = Fix(OneRow.Cells(4).Value)
                Z_Lg.Value = StringInDouble(OneRow.Cells(5).Value)
                ' Any angle other than 0, 90, 180 or 270 leaves the radio buttons as they were.
                Select Case OneRow.Cells(3).Value.ToString
                    Case "0" : Z_G0.Checked = True
                    Case "90" : Z_G90.Checked = True
                    Case "180" : Z_G180.Checked = True
                    Case "270" : Z_G270.Checked = True
                End Select
        End Select
    End Sub

    Private Sub FilterEin_CheckedChanged(sender As Object, e As EventArgs) Handles FilterEin.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "FilterEin", CInt(FilterEin.CheckState))
            FederListeeinLesen()
        End If
    End Sub

    Private Sub SuchEingabe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles SuchEingabe.KeyPress
        ' Enter reloads immediately and cancels any pending delayed reload.
        If e.KeyChar = Chr(13) Then
            TimerEingabe.Stop()
            Reg.Schreiben(Key, "SuchEingabe", SuchEingabe.Text)
            FederListeeinLesen()
        End If
    End Sub

    Private Sub SuchEingabe_TextChanged(sender As Object, e As EventArgs) Handles SuchEingabe.TextChanged
        If aktuall Then
            TimerEingabe.Stop()
            Reg.Schreiben(Key, "SuchEingabe", SuchEingabe.Text)
            ' CInt of a Checked state stores 1, so typing schedules a delayed reload only while
            ' the filter is checked; otherwise the text is saved and the list reloads only on
            ' Enter.
            If Reg.Lesen(Key, "FilterEin") = 1 Then TimerEingabe.Start()
        End If
    End Sub

    Private Sub NurGanzeSpalte_CheckedChanged(sender As Object, e As EventArgs) Handles NurGanzeSpalte.CheckedChanged
        If aktuall Then
            Reg.Schreiben(Key, "NGZ", CInt(NurGanzeSpalte.CheckState))
            FederListeeinLesen()
        End If
    End Sub

    Private Sub TimerEingabe_Tick(sender As Object, e As EventArgs) Handles TimerEingabe.Tick
        ' Stopping first makes each typing pause cause a single reload.
        TimerEingabe.Stop()
        FederListeeinLesen()
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Unlike mnuTsErw, this saves and re-lays out the window even while aktuall is False.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        FensterAnpassen(Me, Key, 1, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        FederZeichnen()
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Clearing aktuall keeps guarded handlers from saving settings or reloading while the
        ' window state changes.
        aktuall = False
        WindowState = FormWindowState.Minimized                                 ' verkleinern
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Dim HilfeDat As String
        HilfeDat = "federn.htm"
        HilfeDateiStart(HilfeDat)
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

End Class
