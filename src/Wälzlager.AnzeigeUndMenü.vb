' Builds the Wälzlager form's table headings and updates the short designation and menu states
' from the current standard and the selected table row. It also toggles the filter inputs, handles
' the toolbar menu, and computes where two circles intersect. The form-level flag aktuall is
' shared state: code that changes controls programmatically sets it False so handlers that test
' it, such as mnuTsErw_Click, skip their work. AnzeigeAK reads the active data record through
' AkWahl and the selection in the grid L2, so it gives useful text only after L2 has been filled
' and a row selected.
Option Strict Off
Option Explicit On
Imports System.Math
Partial Public Class Wälzlager
    Inherits System.Windows.Forms.Form

    '****************************************************************************************
    '**
    '**  ##   ##   ####    ##       ####     ####                               
    '**  ##   ##  ##  ##   ##      ##  ##   ##  ##                              
    '**  ##   ##  ##  ##   ##      ##  ##   ##  ##                              
    '**  ### ###  ######   ##      ######   ######           
    '**  #######  ##  ##   ##      ##  ##   ##  ##      
    '**   #####   ##  ##   ##      ##  ##   ##  ##     
    '**                                                    
    '********************************************************

    ' Neu ab 8.6.2020, war vorher vererbt auf alle Formulare der Klasse ListenWahl


    Private Sub TabKopf(ByRef W1 As String, ByRef W2 As String, ByRef W3 As String, ByRef W4 As String, ByRef W5 As String, ByRef W6 As String, ByRef W7 As String, ByRef W8 As String, ByRef W9 As String, ByRef W10 As String, ByRef W11 As String, ByRef W12 As String, ByRef W13 As String, ByRef W14 As String, ByRef W15 As String, ByRef W16 As String, ByRef W17 As String, ByRef W18 As String, ByRef W19 As String)
        ' The current aktuall value is saved and restored rather than set back to True, so a
        ' caller that had already switched suppression off keeps it off after the columns are
        ' rebuilt.
        Dim x As Boolean
        x = aktuall
        aktuall = False
        With L2.Columns
            ' Every column is removed first, so the grid ends up with only the headings passed in
            ' this call and none left from an earlier standard.
            .Clear()
            ' Each non-empty heading becomes one column whose name and header text are the same
            ' string. The blocks address their column by a fixed position, so headings are
            ' expected as an unbroken run starting at W1.
            If W1 <> "" Then
                .Add(W1, W1)
                ' Sorting by header click is switched off so rows keep the order they were loaded
                ' in, and cells are right-aligned.
                .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W2 <> "" Then
                .Add(W2, W2)
                .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W3 <> "" Then
                .Add(W3, W3)
                .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W4 <> "" Then
                .Add(W4, W4)
                .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W5 <> "" Then
                .Add(W5, W5)
                .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W6 <> "" Then
                .Add(W6, W6)
                .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W7 <> "" Then
                .Add(W7, W7)
                .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W8 <> "" Then
                .Add(W8, W8)
                .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W9 <> "" Then
                .Add(W9, W9)
                .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W10 <> "" Then
                .Add(W10, W10)
                .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W11 <> "" Then
                .Add(W11, W11)
                .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W12 <> "" Then
                .Add(W12, W12)
                .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W13 <> "" Then
                .Add(W13, W13)
                .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W14 <> "" Then
                .Add(W14, W14)
                .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W15 <> "" Then
                .Add(W15, W15)
                .Item(14).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W16 <> "" Then
                .Add(W16, W16)
                .Item(15).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W17 <> "" Then
                .Add(W17, W17)
                .Item(16).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W18 <> "" Then
                .Add(W18, W18)
                .Item(17).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
            If W19 <> "" Then
                .Add(W19, W19)
                .Item(18).SortMode = DataGridViewColumnSortMode.NotSortable
                .Item(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
        End With
        aktuall = x
    End Sub

    Private Sub AnzeigeAK()
        'Warum mit Case? Kann evtl. noch erweitert werden?
        Dim AkNormName As String
        ' The norm name and view number come from the record at AkWahl.PosDatenSatz, so AkWahl
        ' must already point at a valid record when this runs.
        AkNormName = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
        Dim AkAnzeigenr As String
        AkAnzeigenr = AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
        Dim KurzText As String
        KurzText = ""
        ' A norm name that matches no case leaves KurzText empty and does not change RiKuWahl,
        ' Text_0, vZ or mnuTsOK.
        Select Case AkNormName

            Case "ISO15"
                'Legt den Text für die erste Zeile je nach Form fest
                'Für jede Form dürfen nur die gewünschten Kopfzeilen ausgegeben werden.
                'Kopfzeilen werden zur Filterung der Daten verwendet.
                'Anzeigen/Abschnitt 0-ISO15, 1-ISO104, 2-ISO355, 3-ISO2795J, 4-ISO2795V, 5-SKF Standard, 6-KunstoffSKF
                RiKuWahl.Visible = True
                Text_0.Text = "KZ"

                Dim selec As DataGridViewCellCollection
                ' With no selected row, SelectedRows(0) throws, and a cell holding Nothing throws
                ' on ToString. Either way the Catch leaves the designation empty instead of
                ' letting the error reach the form.
                Try
                    selec = L2.SelectedRows(0).Cells

                    KurzText = selec(0).Value.ToString.Trim

                    ' A non-empty stored "RiKuAusf" value is appended after a hyphen. Example:
                    ' cells "A1", "20", "47", "14.00" with "2RS" stored give "A1-2RS   20 x 47 x
                    ' 14".
                    If Reg.Lesen(Key, "RiKuAusf").ToString <> "" Then KurzText = KurzText & "-" & Reg.Lesen(Key, "RiKuAusf")

                    ' The fourth cell is trimmed of trailing zeros and then of a trailing dot, so
                    ' "14.00" becomes "14." and then "14", and "12.50" becomes "12.5".
                    KurzText = KurzText & "   " & selec(1).Value.ToString.Trim & " x " & selec(2).Value.ToString.Trim & " x " & selec(3).Value.ToString.TrimEnd("0"c).TrimEnd("."c).Trim
                Catch ex As Exception
                    KurzText = ""
                End Try

                ' AkAnzeigenr is a String. Under Option Strict Off it is converted to a number for
                ' each Case comparison, and a view number not listed leaves vZ as it was.
                Select Case AkAnzeigenr

                    Case 0
                        vZ.Enabled = True
                    Case 1
                        vZ.Enabled = True
                    Case 2
                        vZ.Enabled = True
                    Case 3
                        vZ.Enabled = False
                    Case 4
                        vZ.Enabled = False
                    Case 5
                        vZ.Enabled = True
                End Select
                ' OK stays disabled for view 0 or an empty grid. Or evaluates both sides, which is
                ' harmless here because neither has side effects.
                If AkAnzeigenr = 0 Or L2.RowCount = 0 Then mnuTsOK.Enabled = False Else mnuTsOK.Enabled = True
            Case "ISO104"
                RiKuWahl.Visible = False
                Text_0.Text = "KZ"

                Dim selec As DataGridViewCellCollection
                Try
                    selec = L2.SelectedRows(0).Cells

                    KurzText = selec(0).Value.ToString.Trim & "   " & selec(1).Value.ToString.Trim & " x " & selec(2).Value.ToString.Trim & " x " & selec(3).Value.ToString.TrimEnd("0"c).TrimEnd("."c).Trim
                Catch ex As Exception
                    KurzText = ""
                End Try

                Select Case AkAnzeigenr

                    Case 0
                        vZ.Enabled = True
                    Case 1
                        vZ.Enabled = True
                    Case 2
                        vZ.Enabled = True
                    Case 3
                        vZ.Enabled = False
                    Case 4
                        vZ.Enabled = False
                    Case 5
                        vZ.Enabled = True
                End Select
                ' Same OK rule as the other branches. Only the view numbers that disable vZ differ
                ' from case to case.
                If AkAnzeigenr = 0 Or L2.RowCount = 0 Then mnuTsOK.Enabled = False Else mnuTsOK.Enabled = True

            Case "ISO335"
                RiKuWahl.Visible = False
                Text_0.Text = "KZ"

                Dim selec As DataGridViewCellCollection
                Try
                    selec = L2.SelectedRows(0).Cells
                    ' Uses the same four-column layout as ISO104, with a space-padded key first
                    ' and then three dimensions.
                    KurzText = selec(0).Value.ToString.Trim & "   " & selec(1).Value.ToString.Trim & " x " & selec(2).Value.ToString.Trim & " x " & selec(3).Value.ToString.TrimEnd("0"c).TrimEnd("."c).Trim
                Catch ex As Exception
                    KurzText = ""
                End Try

                Select Case AkAnzeigenr

                    Case 0
                        vZ.Enabled = True
                    Case 1
                        vZ.Enabled = True
                    Case 2
                        vZ.Enabled = True
                    Case 3
                        vZ.Enabled = True
                    Case 4
                        vZ.Enabled = False
                    Case 5
                        vZ.Enabled = False
                    Case 6
                        vZ.Enabled = True
                End Select
                If AkAnzeigenr = 0 Or L2.RowCount = 0 Then mnuTsOK.Enabled = False Else mnuTsOK.Enabled = True

            Case "ISO2795J"
                RiKuWahl.Visible = False
                Text_0.Text = "d1"
                Dim selec As DataGridViewCellCollection
                Try
                    selec = L2.SelectedRows(0).Cells
                    ' Form J has no leading key column, so the three dimensions are read from
                    ' cells 0, 1 and 2, with the form letter put in front.
                    KurzText = "Form J   " & selec(0).Value.ToString.Trim & " x " & selec(1).Value.ToString.Trim & " x " & selec(2).Value.ToString.TrimEnd("0"c).TrimEnd("."c).Trim
                Catch ex As Exception
                    KurzText = ""
                End Try
                Select Case AkAnzeigenr

                    Case 0
                        vZ.Enabled = True
                    Case 1
                        vZ.Enabled = True
                    Case 2
                        vZ.Enabled = True
                    Case 3
                        vZ.Enabled = False
                    Case 4
                        vZ.Enabled = True
                End Select
                If AkAnzeigenr = 0 Or L2.RowCount = 0 Then mnuTsOK.Enabled = False Else mnuTsOK.Enabled = True

            Case "ISO2795V"
                RiKuWahl.Visible = False
                Text_0.Text = "d1"
                Dim selec As DataGridViewCellCollection
                Try
                    selec = L2.SelectedRows(0).Cells

                    ' Form V reads cells 0, 1 and 3 and skips cell 2, so the third figure shown
                    ' comes from the fourth grid column.
                    KurzText = "Form V   " & selec(0).Value.ToString.Trim & " x " & selec(1).Value.ToString.Trim & " x " & selec(3).Value.ToString.TrimEnd("0"c).TrimEnd("."c).Trim
                Catch ex As Exception
                    KurzText = ""
                End Try
                Select Case AkAnzeigenr
                    Case 0
                        vZ.Enabled = True
                    Case 1
                        vZ.Enabled = True
                    Case 2
                        vZ.Enabled = True
                    Case 3
                        vZ.Enabled = True
                    Case 4
                        vZ.Enabled = False
                    Case 5
                        vZ.Enabled = True
                End Select
                If AkAnzeigenr = 0 Or L2.RowCount = 0 Then mnuTsOK.Enabled = False Else mnuTsOK.Enabled = True

        End Select

        ' The label and its tooltip get the same text, so a designation too long for the label can
        ' still be read on hover. An empty KurzText clears both.
        KurzBez.Text = KurzText
        TT.SetToolTip(KurzBez, KurzText)

    End Sub

    Private Sub FilterAnzeigeAK()
        Dim fb As Boolean
        ' Only a fully checked box counts. CheckState.Indeterminate disables the search inputs
        ' just as Unchecked does.
        If FilterEin.CheckState = CheckState.Checked Then fb = True Else fb = False
        SuchEingabe.Enabled = fb
        NurGanzeSpalte.Enabled = fb
    End Sub

    Private Sub mnuTsErw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
        ' The aktuall guard stops the setting from being saved and the window from being re-laid
        ' out when the check state changes during initialisation or another programmatic update.
        If aktuall = True Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            ' The window is re-laid out right after saving, so FensterAnpassen can pick up the new
            ' "TsErw" value under the same Key.
            Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    Private Sub mnuTsFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
        ' Unlike mnuTsErw_Click, this handler has no aktuall guard, so it saves and re-lays out
        ' the window on every click.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub

    Private Sub mnuTsMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared around the minimise so resize handlers that check it skip their work.
        ' It is then set to True, not restored to an earlier value.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Dim hilfestr As String
        hilfestr = "walzlager.html"
        ' Only the help file name is passed; Fu.HilfeDateiStart resolves and opens it.
        Fu.HilfeDateiStart(hilfestr)
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Row IndexKugel of P holds the first circle and row IndexDurchmesser the second: column 0 is
    ''' x, column 1 is y, and column 3 enters the circle equations as the radius. Subtracting one
    ''' circle equation from the other gives the straight line x − X1·y = Satke through both
    ''' intersection points. Substituting y into the first circle gives a quadratic in x, solved
    ''' with T1, T2, T3. Example: centres (0,0) and (7,1), both with value 5, give Satke 50/14, X1
    ''' −1/7 and the points (4,−3) and (3,4).
    ''' </summary>
    Public Function SchnittPunkt2Kreis(ByRef P As System.Array, ByRef IndexKugel As Short, ByRef IndexDurchmesser As Short) As KreisDaten
        Try
            Dim Am As Double = P(IndexKugel, 0)
            Dim Bm As Double = P(IndexKugel, 1)
            Dim KugelDurchmesser As Double = P(IndexKugel, 3)
            Dim Au As Double = P(IndexDurchmesser, 0)
            Dim Bu As Double = P(IndexDurchmesser, 1)
            Dim KreisDurchmesser As Double = P(IndexDurchmesser, 3)
            Dim Satke As Double = (KugelDurchmesser ^ 2 - KreisDurchmesser ^ 2 - Am ^ 2 + Au ^ 2 - Bm ^ 2 + Bu ^ 2) / (2 * Au - 2 * Am)
            ' Double division by zero and Sqrt of a negative value return Infinity or NaN without
            ' throwing, so centres with equal x or equal y, or circles that do not meet, are
            ' caught by the check on the results and end with Fehler True.
            Dim X1 As Double = (Bm - Bu) / (Au - Am)

            ' The quadratic is T1·x² − T2·x + T3 = 0. In the example T1 = 50, T2 = 350 and T3 =
            ' 600, so x = 3.5 ± √(12.25 − 12) = 3.5 ± 0.5.
            Dim T1 As Double = 1 + 1 / (X1 ^ 2)
            Dim T2 As Double = 2 * Am + 2 * Bm / X1 + 2 * Satke / (X1 ^ 2)
            Dim T3 As Double = Am ^ 2 + Satke ^ 2 / (X1 ^ 2) + 2 * Bm * Satke / X1 + Bm ^ 2 - KugelDurchmesser ^ 2
            'Ergebnis 
            SchnittPunkt2Kreis.X1 = T2 / T1 / 2 + Sqrt((T2 / T1) ^ 2 / 4 - T3 / T1)
            SchnittPunkt2Kreis.X2 = T2 / T1 / 2 - Sqrt((T2 / T1) ^ 2 / 4 - T3 / T1)
            ' Each y comes from the straight line y = (x − Satke)/X1, so the two points are
            ' paired: (X1, Y1) and (X2, Y2).
            SchnittPunkt2Kreis.Y1 = 1 / X1 * SchnittPunkt2Kreis.X1 - Satke / X1
            SchnittPunkt2Kreis.Y2 = 1 / X1 * SchnittPunkt2Kreis.X2 - Satke / X1
            ' Fehler is True as soon as any of the four coordinates is NaN or infinite. Callers
            ' should read the coordinates only when Fehler is False.
            SchnittPunkt2Kreis.Fehler = Not (Endlich(SchnittPunkt2Kreis.X1) AndAlso Endlich(SchnittPunkt2Kreis.X2) AndAlso Endlich(SchnittPunkt2Kreis.Y1) AndAlso Endlich(SchnittPunkt2Kreis.Y2))
        Catch exp As Exception
            ' This path covers exceptions thrown while reading P, for example an index outside the
            ' array or a cell that cannot be converted to Double.
            SchnittPunkt2Kreis.Fehler = True
        End Try
    End Function

    ''' <summary>
    ''' Returns True only for a finite number, so NaN, positive infinity and negative infinity all
    ''' give False.
    ''' </summary>
    Private Shared Function Endlich(ByVal w As Double) As Boolean
        Return Not (Double.IsNaN(w) OrElse Double.IsInfinity(w))
    End Function

End Class
