' Shows an ISO 286 tolerance table in a form. A list of fundamental deviation letters picks the
' letter, and a grid shows the upper and lower deviations that ListenToleranzen returns for each
' nominal size range and grade. Load sets registry defaults and fills the letter list, Shown
' builds the grid and restores the saved row and letter, and a click on the letter list rebuilds
' the grid. Window size, splitter, position and selections are written to the registry under Key.
' The aktuall flag gates those writes: it stays False until Shown finishes and is cleared while
' the grid is rebuilt or the window is minimized, so changes made by the code itself are not
' stored.
Imports System.ComponentModel

Public Class ToleranzListe
   '************************************************************************************************************************************
   '*                                                                                                          Version vom  06.03.2020 *
   ' ***********************************************************************************************************************************
   ' * Beschreibung                                                                                                                     *
   ' ************************************************************************************************************************************
   ' *                                                                                                                                  *
   ' *   Toleranzliste nach ISO 286 zum Nachschlagen von Endmaßen, Bohrungen, Wellen usw.                                               *
   ' *                                                                                                                                  *
   '************************************************************************************************************************************

   '************************************************************************************************************************************
   '*                                                                                                      Modul-Deklarationsbereich   *
   '************************************************************************************************************************************
   '
   ' *************************
   ' * Konstantendeklaration *
   ' *************************
   '
   Public Const Key As String = "ToleranzListe"      ' Name des Formulars
   '
   ' *************************
   ' * Variablendeklaration  *
   ' *************************
   '
   Public aktuall As Boolean
   '
   Public Const StartCode As String = "B_TL"
   '
   ' *************************
   ' * Objektdeklaration     *
   ' *************************
   '
   Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable                  ' Fenster in der Größe veränderbar
   '

   '************************************************************************************************************************************
   '*                                                                                            Ereignisprozeduren PASSEN DER GRÖSSE  *
   '************************************************************************************************************************************
   '
   Private Sub ToleranzListe_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
      '
      ' *************************
      ' * Ini-Datei Vorgabewerte  *
      ' *************************
      '

      Reg.Vorgabe(Key, "T", 0)
      ' Vorgabe supplies a default value for each setting under Key; L1pos 17 and L2pos 10 are the
      ' starting grid row and letter index, and index 10 in the letter list built below is H.
      Reg.Vorgabe(Key, "L", 0)
      Reg.Vorgabe(Key, "Wmin", 955)
      Reg.Vorgabe(Key, "Wmax", 1160)
      Reg.Vorgabe(Key, "Hmin", 510)
      Reg.Vorgabe(Key, "Hmax", 710)
      Reg.Vorgabe(Key, "L1pos", 17)
      Reg.Vorgabe(Key, "L2pos", 10)
      Reg.Vorgabe(Key, "TsErw", True)
      Reg.Vorgabe(Key, "TsFix", False)
      '
      ' *****************************
      ' * Sprache anpassen          *
      ' *****************************
      '
      Me.Text = Sp.Tol(22) & Programm.Überschrift
      '
      BzAn.Text = Sp.Alle(38)
      '
      Me.Visible = False
      '
      ' Toolltip initialisieren
      If CBool(Reg.Lesen("Einstellungen", "mTT")) Then
         ' Tooltips and the control box follow the same setting mTT, so they are either both on or
         ' both off.
         Me.ControlBox = True
         TT.Active = True
         TT.SetToolTip(BzAn, Sp.Tol(52))
      Else
         Me.ControlBox = False
         TT.Active = False
      End If
      '
      ' ***************
      ' * Listview L2 *
      ' ***************
      '
      Dim DaNa As String = "A|B|C|CD|D|E|EF|F|FG|G|H|J|JS|K|M|N|P|R|S|T|U|V|X|Y|Z|ZA|ZB|ZC|a |b |c |cd |d |e |ef |f |fg |g |h |j |js |k |m |n |p |r |s |t |u |v |x |y |z |za |zb |zc "
      '
      Dim D As Array = DaNa.Split(CChar("|"))
      ' The split yields 56 entries: 28 upper-case hole letters, then 28 lower-case shaft letters.
      ' Each lower-case entry keeps a trailing space, which ListeErstellen removes with Trim
      ' before the lookup.
      For i As Int16 = 0 To D.Length - 1
         L2.Items.Add(D(i).ToString)
      Next i
      ' Selects the stored letter index, which is H with the default of 10; the grid itself is not
      ' built until Shown.
      L2.Items(Reg.Lesen(Key, "L2pos")).Selected = True
      '
      ' ***************
      ' * mnuTS  *
      ' ***************
      '
      Me.mnuTS.Cursor = Cursors.Hand
      '
      Me.mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
      Me.mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
      '
      ' Toolltips initialisieren
      Me.mnuTsErw.ToolTipText = Sp.Alle(25)
      Me.mnuTsFix.ToolTipText = Sp.Alle(26)
      Me.mnuTsMin.ToolTipText = Sp.Alle(27)
      Me.mnuTsHilf.ToolTipText = Sp.Alle(28)
      Me.mnuTsAus.ToolTipText = Sp.Alle(29)
      '
      ' *****************************
      ' * Fensteranpasssen          *
      ' *****************************
      '
      Call FensterAnpassen(Me, Key, 4, StartCode)
      '
      aktuall = False
      '
   End Sub
   '
   Private Sub ToleranzListe_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
      '
      ' ******************************
      ' * Listen erstellen und füllen   *
      ' ******************************
      '
      Call ListeErstellen()
      '
      ' *******************************************************************************************
      ' * Anstellen auf Ausgangsposition                                                     *
      ' *******************************************************************************************
      '
      Dim pos As Int16 = CShort(Reg.Lesen(Key, "L1pos"))
      ' The stored row index can lie beyond the grid, because the rows come from the table for the
      ' chosen letter; any failure here is swallowed and the selection stays as the grid was
      ' built.
      Try
         L1.Rows(pos).Selected = True
         L1.FirstDisplayedScrollingRowIndex = pos
         pos = CShort(Reg.Lesen(Key, "L2pos"))
         L2.Items(pos).Selected = True
      Catch ex As Exception
      End Try
      '
      ' **************************
      ' * LizenzArt              *
      ' **************************
      '
      Select Case Programm.LizenzArtNr
         ' License type 0 shows a message and closes the window right after it has appeared.
         Case 0     ' Test-Lizenz
            MsgBox(Sp.Fe(6), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, Sp.Fe(2) & Programm.Überschrift)
            Me.Close()
         Case Else
            '
      End Select
      '
      aktuall = True
      '
   End Sub
   '
   Private Sub ToleranzListe_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
      '
      'Hilfedatei anzeigen
      Call HilfeDateiStart("toleranz-tabelle_gross.html")
      '
   End Sub
   '
   Private Sub ToleranzListe_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
      '
      Call StarteBefehl(StartCode, "*L")
      '
   End Sub
   '
   Private Sub SC1_SplitterMoved(ByVal sender As Object, ByVal e As SplitterEventArgs) Handles SC1.SplitterMoved
      '
      If aktuall Then Call resizeUndSplitterSichern(Me, Key)
      '
   End Sub
   '
   Private Sub ToleranzListe_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
      '
      If aktuall Then Call resizeUndSplitterSichern(Me, Key)
      '
   End Sub
   '
   Private Sub ToleranzListe_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Move
      '
      If aktuall Then Call FormMove(Me)
      '
   End Sub

   '************************************************************************************************************************************
   '*                                                                                              Ereignisprozeduren DATAGRIDVIEWS    *
   '************************************************************************************************************************************
   '
   Private Sub ListeErstellen()
      Dim H1 As String
      Dim x0, y0 As Int16
      '
      H1 = L2.Items(Reg.Lesen(Key, "L2pos")).Text.ToString.Trim
      ' Called with fixed first and third arguments only to get T1.Liste, the layout string. Its
      ' parts are split on the note character: part 0 holds the pipe-separated nominal size
      ' bounds, and each later part starts with the grade name for one column.
      Dim T1 As Definitionen.Toleranz = ListenToleranzen("10", H1, "6")
      '
      BzAn.Text = H1
      '
      Dim A1 As Array = T1.Liste.Split(CChar("♪"))
      Dim A2 As Array
      '
      Dim A3 As Array = A1(0).split("|")       ' zweite Überschrift
      '
      L1.Rows.Clear()
      L1.Columns.Clear()
      L1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
      L1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
      '
      y0 = L1.Columns.Add("SP1", "")
      ' The label column is frozen so the range labels stay visible while scrolling across the
      ' grades.
      L1.Columns(y0).Frozen = True
      '
      ' 1. Zeile (Überschriften)
      For x0 = 1 To A1.Length - 1
         A2 = A1(x0).ToString.Split(CChar("|"))
         ' The first grade header is padded to 7 characters and the rest to 4.
         If x0 = 1 Then
            y0 = L1.Columns.Add(A2(0), A2(0).ToString.PadLeft(7))
         Else
            y0 = L1.Columns.Add(A2(0), A2(0).ToString.PadLeft(4))
         End If
      Next x0
      '
      For x0 = 0 To A3.Length - 1
         ' Streifenlinien
         y0 = L1.Rows.Add()
         L1.Rows(y0).Height = 1
         L1.Rows(y0).DefaultCellStyle.BackColor = Color.Silver
         '
         y0 = L1.Rows.Add()
         If x0 = 0 Then
            ' The first range has no previous bound in A3, so its lower-bound label uses the
            ' literal 1; later ranges use the previous entry. For example, with A3 = 3|6|10 the
            ' second range is labelled 3 and 6.
            L1.Rows(y0).Cells(0).Value = Sp.Tol(39).PadRight(5, CChar(" ")) & "1".PadLeft(4, CChar(" "))
         Else
            L1.Rows(y0).Cells(0).Value = Sp.Tol(40).PadRight(5, CChar(" ")) & A3(x0 - 1).ToString.PadLeft(4, CChar(" "))
         End If

         '
         y0 = L1.Rows.Add()
         L1.Rows(y0).Cells(0).Value = Sp.Tol(41).PadRight(5, CChar(" ")) & A3(x0).ToString.PadLeft(4, CChar(" "))
         '
         For I As Int16 = 1 To A1.Length - 1
            A2 = A1(I).ToString.Split(CChar("|"))
            '
            Dim tl As Definitionen.Toleranz
            '
            ' Abweichung bei N12 gibts bei der ISO-Norm: bei Nennmaßen = N12 siehe 8 von DIN_7154_5.pdf des Bearbeiters = N12 siehe 12 von ISO_286_2-2010 bzw. Tabelle D1
            tl = ListenToleranzen(A3(x0).ToString.Trim, H1, A2(0).ToString.Trim)
            '
            If tl.Fehler = False Then
               ' Deviations are multiplied by 1000 for display, so 0.025 shows as 25 and -0.01 as
               ' -10.
               L1.Rows(y0 - 1).Cells(I).Value = tl.OberesAbmaß * 1000
               L1.Rows(y0).Cells(I).Value = tl.UnteresAbmaß * 1000
            Else
               ' Where the lookup reports Fehler, a dash marks the first row and the second row
               ' stays empty.
               L1.Rows(y0 - 1).Cells(I).Value = "───"
               L1.Rows(y0).Cells(I).Value = ""
            End If
            '
         Next I
         '
      Next x0

      '
      ' Kolumnen Breite automatisch einstellen
      '
      For x0 = 0 To A1.Length - 1
         ' There are A1.Length columns, the label column plus one per grade, so this loop reaches
         ' every column. It runs after all cells are filled so the widths fit the full content.
         L1.Columns(x0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
         L1.Columns(x0).SortMode = DataGridViewColumnSortMode.NotSortable
      Next x0
      '
   End Sub
   '
   Private Sub L1_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles L1.SelectionChanged
      '
      If aktuall AndAlso L1.SelectedRows.Count > 0 Then Call Reg.Schreiben(Key, "L1pos", L1.SelectedRows(0).Index)
      '
   End Sub


   '************************************************************************************************************************************
   '*                                                                                           Ereignisprozeduren LISTBOX (UNTEN)     *
   '************************************************************************************************************************************
   '
   Private Sub L2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L2.Click
      '
      Dim I As Int16
      '
      If aktuall Then
         '
         aktuall = False
         '
         Reg.Schreiben(Key, "L2pos", L2.SelectedIndices(0))
         '
         ListeErstellen()
         ' ListeErstellen reads the letter back from L2pos in the registry, so the write above
         ' must come first. aktuall is set again only now, so the SelectionChanged events raised
         ' while the grid is cleared and refilled do not overwrite L1pos.
         aktuall = True
         '
      End If
      '
   End Sub
   '
   Private Sub L2_MouseMove(sender As Object, e As MouseEventArgs) Handles L2.MouseMove
      '
      L2.Select()
      '
   End Sub

   '************************************************************************************************************************************
   '*                                                                                             Ereignisprozeduren MENÜ (TARGET)    *
   '************************************************************************************************************************************
   '
   Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsFix.Click
      '
      '  Fenster fixiert, also in Größe und Lage nicht veränderbar
      '  Fenster nicht Fixiert, also in Größe und Lage veränderbar
      '
      Call Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
      ' Applies the window style again after the stored TsFix flag changes, with the same call and
      ' arguments used in Load.
      Call FensterAnpassen(Me, Key, 4, StartCode)
      '
   End Sub
   '
   Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsMin.Click
      '
      ' Fenster Minimieren
      '
      aktuall = False
      ' aktuall is cleared around minimizing so the Resize and Move handlers do not store the
      ' minimized size and position.
      Me.WindowState = FormWindowState.Minimized
      aktuall = True
      '
   End Sub
   '
   Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsHilf.Click
      '
      Call HilfeDateiStart("toleranz-tabelle_gross.html")
      '
   End Sub
   '
   Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsAus.Click
      '
      ' Fenster Schließen
      '
      Me.Close()
      '
   End Sub
   '
   Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTS.MouseMove, SC1.Panel1.MouseMove, mnuTsAus.MouseMove, L1.MouseMove, L2.MouseMove
      '
      Call Fu.FormVordergrund(Me)
      '
   End Sub
   '
End Class
