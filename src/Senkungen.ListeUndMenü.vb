' Part of the Senkungen form that fills the navigation tree, loads one table into the list L1 and
' the grid L2, keeps the two in step, and handles the toolbar menu. ListeEinlesen takes a
' text-encoded table from SenkungsListen. It builds the grid columns through TabKopf, fills the
' rows, and then restores the row saved in AkWahl.Daten(AkWahl.PosDatenSatz).PosListe. The flag
' aktuall is shared by all handlers as a re-entry guard: code that changes L1 or L2 itself clears
' it, so the other control's handler does not echo the change back. Row index and L1 item index
' must stay equal, because both handlers map one control to the other by index alone.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic

Partial Friend Class Senkungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds tree L from scratch using the stored REIHE setting. Each root node gets four
    ''' children keyed root key plus "_1" to "_4", with texts from Sp.Sch(1..4). REIHE 0 shows all
    ''' 21 roots. REIHE 1 shows the 8 "f" roots, 2 shows the 11 "m" roots, and 3 shows the 2 "g"
    ''' roots. Any other value leaves the tree empty. The two numbers after each text are the image
    ''' index and the selected image index.
    ''' </summary>
    Private Sub BrowserAnzeige()
        Dim NReihe As TreeNode
        Dim hKey As String
        Dim DINReihe As Short
        ' Option Strict Off lets the value returned by Reg.Lesen be converted to Short here
        ' without an explicit cast.
        DINReihe = Reg.Lesen(Key, "REIHE")
        ' Clearing first keeps repeated calls from appending duplicate keys.
        L.Nodes.Clear()
        If DINReihe = 0 Or DINReihe = 1 Then
            hKey = "DIN9741f"
            NReihe = L.Nodes.Add(hKey, "DIN974-1 f", 4, 4) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 4, 4) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 11, 11)
            ' When ProgArtWahl is 0, the fourth child, being the last one added, is greyed and
            ' tagged "2D". Code that reads node tags can then tell it apart. Every block below
            ' repeats this step for its own root.
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN9741m"
            NReihe = L.Nodes.Add(hKey, "DIN 974-1 m", 4, 4) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 4, 4) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 11, 11)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 3 Then
            hKey = "DIN9741g"
            NReihe = L.Nodes.Add(hKey, "DIN 974-1 g", 4, 4) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 4, 4) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 11, 11)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 1 Then
            hKey = "DIN9742f"
            NReihe = L.Nodes.Add(hKey, "DIN 974-2 f", 2, 2) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 2, 2) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 10, 10)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN9742m"
            NReihe = L.Nodes.Add(hKey, "DIN 974-2 m", 2, 2) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 2, 2) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 10, 10)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 3 Then
            hKey = "DIN9742g"
            NReihe = L.Nodes.Add(hKey, "DIN 974-2 g", 2, 2) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 2, 2) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 10, 10)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        ' Some roots appear only for REIHE 0 or 2; the next one like this follows further down.
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "ISO7721m"
            NReihe = L.Nodes.Add(hKey, "ISO 7721 m (DIN 66)", 1, 1) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 1, 1) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 8, 8)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 1 Then
            hKey = "DIN74Af"
            NReihe = L.Nodes.Add(hKey, "DIN 74 A f", 0, 0) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 0, 0) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 8, 8)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN74Am"
            NReihe = L.Nodes.Add(hKey, "DIN 74 A m", 1, 1) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 1, 1) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 8, 8)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 1 Then
            hKey = "DIN74Bf"
            NReihe = L.Nodes.Add(hKey, "DIN 74 B f", 0, 0) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 0, 0) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 9, 9)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN74Bm"
            NReihe = L.Nodes.Add(hKey, "DIN 74 B m", 1, 1) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 1, 1) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 9, 9)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN74Em"
            NReihe = L.Nodes.Add(hKey, "DIN 74 E m", 13, 13) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 13, 13) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 10, 10)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN74Fm"
            NReihe = L.Nodes.Add(hKey, "DIN 74 F m", 1, 1) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 0, 0) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 10, 10)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 1 Then
            hKey = "DIN74Hf"
            NReihe = L.Nodes.Add(hKey, "DIN 74 H f", 2, 2) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 2, 2) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 10, 10)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN74Hm"
            NReihe = L.Nodes.Add(hKey, "DIN 74 H m", 2, 2) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 2, 2) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 10, 10)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 1 Then
            hKey = "DIN74Jf"
            NReihe = L.Nodes.Add(hKey, "DIN 74 J f", 3, 3) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 3, 3) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 10, 10)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN74Jm"
            NReihe = L.Nodes.Add(hKey, "DIN 74 J m", 3, 3) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 3, 3) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 10, 10)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 1 Then
            hKey = "DIN74Kf"
            NReihe = L.Nodes.Add(hKey, "DIN 74 K f", 4, 4) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 4, 4) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 11, 11)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN74Km"
            NReihe = L.Nodes.Add(hKey, "DIN 74 K m", 4, 4) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 4, 4) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 11, 11)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 1 Then
            hKey = "DIN74Rf"
            NReihe = L.Nodes.Add(hKey, "DIN 74 R f", 5, 5) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 5, 5) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 12, 12)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If DINReihe = 0 Or DINReihe = 2 Then
            hKey = "DIN74Rm"
            NReihe = L.Nodes.Add(hKey, "DIN 74 R m", 5, 5) : NReihe.Nodes.Add(hKey & "_1", Sp.Sch(1), 5, 5) : NReihe.Nodes.Add(hKey & "_2", Sp.Sch(2), 6, 6) : NReihe.Nodes.Add(hKey & "_3", Sp.Sch(3), 7, 7) : NReihe.Nodes.Add(hKey & "_4", Sp.Sch(4), 12, 12)
            If Programm.ProgArtWahl = 0 Then
                NReihe.Nodes(NReihe.Nodes.Count - 1).ForeColor = Color.Gray
                NReihe.Nodes(NReihe.Nodes.Count - 1).Tag = "2D"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors a choice in L1 onto the grid: it selects the row with the same index and scrolls it
    ''' to the top. This only happens while aktuall is True.
    ''' </summary>
    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged
        Try
            If aktuall Then
                L2.Rows.Item(L1.SelectedIndex).Selected = True
                L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors a grid selection back: it stores the row index as PosListe, sets L1 to the matching
    ''' item, and refreshes through AnzeigeAK(False).
    ''' </summary>
    Private Sub L2_SelectionChanged(sender As Object, e As EventArgs) Handles L2.SelectionChanged
        If aktuall = True AndAlso L2.SelectedRows.Count > 0 Then
            ' Clearing aktuall before setting L1.Text stops L1_SelectedIndexChanged from selecting
            ' the row again. Unlike TabKopf, the flag is then set to True instead of back to its
            ' earlier value.
            aktuall = False
            AkWahl.Daten(AkWahl.PosDatenSatz).PosListe = L2.SelectedRows(0).Index
            With AkWahl.Daten(AkWahl.PosDatenSatz)
                Dim pp = .PosListe
                L1.Text = L1.Items(pp)
            End With
            AnzeigeAK(False)
            aktuall = True
        End If
    End Sub


    ''' <summary>
    ''' A double-click confirms through OK, but only when AnsichsNr of the current record is above
    ''' 0.
    ''' </summary>
    Private Sub L2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles L2.MouseDoubleClick
        If AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr > 0 Then
            OK()
        End If
    End Sub


    ''' <summary>
    ''' Loads the table named by normNamen. Rows in LD.Daten are separated by "♪" and fields by "|".
    ''' For example "3 |6,4♪4|8,4" gives two rows. Their first cells are "M3" and "M4", matching the
    ''' L1 items "M3" and "M4", and their second cells are "6,4" and "8,4". An empty Daten still
    ''' produces one row reading "M". Each row may have no more fields than the header has columns,
    ''' since cells are addressed by position.
    ''' </summary>
    Private Sub ListeEinlesen(normNamen As String)
        Dim LD As LiSenk = SenkungsListen(normNamen)
        Dim NH As Short

        L1.Items.Clear()
        L2.Rows.Clear()
        L2.Columns.Clear()

        ' Automatic sizing is off while rows are added, so sizes are not recomputed for every
        ' cell. It is switched back on once, after the loop.
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        Dim ListenBlock As Array = LD.Daten.Split("♪")
        Dim SpalteBlock As Array
        ' Columns must exist before any row is added, because Rows.Add creates one cell per
        ' existing column.
        TabKopf(LD.Überschrift)
        Dim nRow As Short
        For nRow = 0 To ListenBlock.Length - 1
            SpalteBlock = ListenBlock(nRow).Split("|")
            ' Only the first field, trimmed and prefixed with "M", goes into L1. This keeps L1
            ' item n and grid row n paired.
            L1.Items.Add("M" & SpalteBlock(0).ToString.Trim)
            Dim RowInd As Short = L2.Rows.Add
            Dim nZelle As Short
            For nZelle = 0 To SpalteBlock.Length - 1
                If nZelle = 0 Then
                    L2.Rows(RowInd).Cells(nZelle).Value = "M" & SpalteBlock(nZelle).ToString.Trim
                Else
                    L2.Rows(RowInd).Cells(nZelle).Value = SpalteBlock(nZelle).ToString
                End If
            Next nZelle
        Next nRow
        L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

        ' Restores the row remembered in PosListe. PosListe must be a valid index for the new
        ' table, or the item and row lookups raise an error.
        NH = AkWahl.Daten(AkWahl.PosDatenSatz).PosListe
        L1.Text = L1.Items(NH).ToString
        L2.Rows(NH).Selected = True
        ' FirstDisplayedScrollingRowIndex is -1 when no row is displayed, for example when the
        ' grid is not yet shown, so scrolling is only attempted otherwise.
        If L2.FirstDisplayedScrollingRowIndex >= 0 Then
            L2.FirstDisplayedScrollingRowIndex = NH
        End If

        ' The check for empty text is needed because splitting "" would still give one blank
        ' entry. With no extra text, the list is hidden and its panel collapsed.
        If LD.FürSchrauben = "" Then
            InfoText.Visible = False : SC2.Panel1Collapsed = True
        Else
            InfoText.Items.Clear()
            ' Each "|"-separated part of FürSchrauben becomes one line of InfoText; nRow is reused
            ' as the loop counter.
            Dim SchraubenBlock As Array = LD.FürSchrauben.Split("|")
            For nRow = 0 To SchraubenBlock.Length - 1
                InfoText.Items.Add(SchraubenBlock(nRow))
            Next
            InfoText.Visible = True : SC2.Panel1Collapsed = False
        End If
    End Sub

    ''' <summary>
    ''' Creates one grid column per "|"-separated header text, using the text as both column name
    ''' and header. aktuall is held False while the columns are added and then restored to its
    ''' earlier value, so the grid's selection handler stays quiet.
    ''' </summary>
    Private Sub TabKopf(Üb As String)
        Dim Alt = aktuall
        aktuall = False
        Dim Spalte As Short
        Dim Formel As String

        Dim SpaltenNamen As Array = Üb.Split("|")
        For Spalte = 0 To SpaltenNamen.Length - 1
            Formel = SpaltenNamen(Spalte).ToString
            L2.Columns.Add(Formel, Formel)
            ' Sorting is disabled because reordering rows would break the index match between L1
            ' items and grid rows.
            L2.Columns(Spalte).SortMode = DataGridViewColumnSortMode.NotSortable
        Next Spalte
        aktuall = Alt
    End Sub

    ''' <summary>
    ''' Stores the checked state under "TsErw" and re-applies the window layout, but only while
    ''' aktuall is True.
    ''' </summary>
    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Stores "TsFix" and re-applies the layout. Unlike the handler above, this one does not check
    ''' aktuall.
    ''' </summary>
    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Menu shortcut for the same confirmation as a grid double-click, except that it does not
    ''' check AnsichsNr.
    ''' </summary>
    Private Sub mnuTsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub

    ''' <summary>
    ''' aktuall is False during the window-state change, so handlers guarded by it ignore events
    ''' raised while minimising.
    ''' </summary>
    Private Sub mnuTsMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    ''' <summary>
    ''' Opens the help page through Fu.HilfeDateiStart, passing only the file name.
    ''' </summary>
    Private Sub mnuTsHilf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
        Dim hFile = "senkungen.html"
        Fu.HilfeDateiStart(hFile)
    End Sub

    ''' <summary>
    ''' Closes the form; what happens on closing is decided by the form's closing handlers.
    ''' </summary>
    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub
End Class
