' Builds the nut-standard browser tree and the dimension table on this form. BrowserAnzeige fills
' tree L with one root per DIN standard allowed by the GW_1 to GW_3 checkboxes. Each root has four
' children. ListeEinlesen reads the stored "KeyBrowserAk" value and takes the standard name before
' its first underscore, which matches the tree keys' prefix. It picks that standard's embedded
' table, column headers and picture, joins the table rows with the thread list chosen by the
' stored "GW" value, and fills list L1 and grid L2. Both methods rely on the same DIN names, so a
' standard shown in the tree with no matching Case ends in Case Else.
Partial Friend Class Muttern
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds tree L from scratch. Each block adds a root keyed DIN &amp; "_0" and children keyed
    ''' "_1" to "_4", with texts from Sp.Mu(2) to Sp.Mu(5). Image indices advance in groups of four
    ''' per standard: 0–3 for DIN431A/B, 4–7 DIN439A, 8–11 DIN439B, 12–15 DIN934, 16–19 DIN936,
    ''' 20–23 DIN985 and 24–27 DIN1587. DIN6915 reuses 12–15.
    ''' </summary>
    Private Sub BrowserAnzeige()
        Dim tn As TreeNode
        Dim Trennung As String = " - "

        ' Clearing first keeps a repeated call from appending a second copy of every root.
        L.Nodes.Clear()
        ' GW_3 alone gates the two DIN431 standards, whose tables in ListeEinlesen use the "R"
        ' prefix instead of "M".
        If GW_3.Checked = True Then
            Dim DIN As String = "DIN431A"
            tn = L.Nodes.Add(DIN & "_0", DIN, 0, 0)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 0, 0)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 1, 1)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 2, 2)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 3, 3)
            ' When ProgArtWahl is 0, the child just added last (key "_4") is greyed and tagged
            ' "2D". Count - 1 finds it only because it was the last one added.
            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If

        If GW_3.Checked = True Then
            Dim DIN As String = "DIN431B"
            tn = L.Nodes.Add(DIN & "_0", DIN, 0, 0)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 0, 0)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 1, 1)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 2, 2)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 3, 3)
            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If

        ' DIN439A and DIN1587 appear when either GW_1 or GW_2 is checked. The other metric
        ' standards have separate GW_1 and GW_2 blocks that differ only in the ISO number in the
        ' root text.
        If GW_1.Checked = True Or GW_2.Checked = True Then
            Dim DIN As String = "DIN439A"
            tn = L.Nodes.Add(DIN & "_0", DIN, 4, 4)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 4, 4)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 5, 5)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 6, 6)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 7, 7)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If

        If GW_1.Checked = True Then
            Dim DIN As String = "DIN439B"
            ' Only the display text carries the ISO number. The key stays "DIN439B_0" under both
            ' GW_1 and GW_2, so ListeEinlesen selects the same table either way.
            tn = L.Nodes.Add(DIN & "_0", DIN & " (ISO 4035)", 8, 8)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 8, 8)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 9, 9)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 10, 10)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 11, 11)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If GW_2.Checked = True Then
            Dim DIN As String = "DIN439B"
            tn = L.Nodes.Add(DIN & "_0", DIN & " (ISO 8675)", 8, 8)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 8, 8)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 9, 9)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 10, 10)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 11, 11)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If

        If GW_1.Checked = True Then
            Dim DIN As String = "DIN934"
            ' For example, DIN934 shows "DIN934 (ISO 4032)" under GW_1 and "DIN934 (ISO 8673)"
            ' under GW_2, but both roots use key "DIN934_0" and images 12–15.
            tn = L.Nodes.Add(DIN & "_0", DIN & " (ISO 4032)", 12, 12)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 12, 12)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 13, 13)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 14, 14)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 15, 15)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If

        If GW_2.Checked = True Then
            Dim DIN As String = "DIN934"
            tn = L.Nodes.Add(DIN & "_0", DIN & " (ISO 8673)", 12, 12)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 12, 12)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 13, 13)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 14, 14)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 15, 15)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If GW_1.Checked = True Then
            Dim DIN As String = "DIN936"
            tn = L.Nodes.Add(DIN & "_0", DIN & " (ISO 4035)", 16, 16)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 16, 16)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 17, 17)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 18, 18)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 19, 19)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If GW_2.Checked = True Then
            Dim DIN As String = "DIN936"
            tn = L.Nodes.Add(DIN & "_0", DIN & " (ISO 8675)", 16, 16)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 16, 16)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 17, 17)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 18, 18)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 19, 19)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If

        If GW_1.Checked = True Then
            Dim DIN As String = "DIN985"
            tn = L.Nodes.Add(DIN & "_0", DIN & " (ISO 10511)", 20, 20)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 20, 20)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 21, 21)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 22, 22)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 23, 23)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If GW_2.Checked = True Then
            Dim DIN As String = "DIN985"
            tn = L.Nodes.Add(DIN & "_0", DIN & " (ISO 10512)", 20, 20)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 20, 20)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 21, 21)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 22, 22)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 23, 23)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        If GW_1.Checked = True Or GW_2.Checked = True Then
            Dim DIN As String = "DIN1587"
            tn = L.Nodes.Add(DIN & "_0", DIN, 24, 24)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 24, 24)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 25, 25)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 26, 26)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 27, 27)

            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If
        End If
        ' DIN6915 is shown only under GW_1 and shares image group 12–15 with DIN934.
        If GW_1.Checked Then
            Dim DIN As String = "DIN6915"
            tn = L.Nodes.Add(DIN & "_0", DIN, 12, 12)
            tn.Nodes.Add(DIN & "_1", Sp.Mu(2), 12, 12)
            tn.Nodes.Add(DIN & "_2", Sp.Mu(3), 13, 13)
            tn.Nodes.Add(DIN & "_3", Sp.Mu(4), 14, 14)
            tn.Nodes.Add(DIN & "_4", Sp.Mu(5), 15, 15)
            If Programm.ProgArtWahl = 0 Then
                tn.Nodes.Item(tn.Nodes.Count - 1).ForeColor = Color.Gray
                tn.Nodes.Item(tn.Nodes.Count - 1).Tag = "2D"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fills L1 and L2 for the standard named in the stored "KeyBrowserAk" value and the thread
    ''' type in the stored "GW" value. Afterwards it restores the row remembered for that
    ''' combination.
    ''' </summary>
    Private Sub ListeEinlesen()
        ' The stored value is split at "_", so a key such as "DIN934_2" selects case "DIN934"
        ' whichever child was chosen.
        Dim ZeileTeile As String = Lesen(Key, "KeyBrowserAk")
        Dim ZeileSplit As Array = ZeileTeile.Split(CChar("_"))
        Dim Tabelle As String = ""
        Dim Begriff As String = ""
        Dim LiGe As LiGe
        Dim Zeile1 As Array
        Dim i, ii, j As Short
        Dim Aussen As Double

        Dim idxneu As Short

        Select Case ZeileSplit(0).ToString
            Case "DIN431A"
                ' Begriff is the prefix written before each size, giving labels such as "R 1/2" or
                ' "M 10x1,25".
                Begriff = "R"
                ' Header names must line up with how the grid is filled below. Column 0 holds the
                ' label. Columns 1 to 3 (d, d1, P) take the thread list's outer diameter, core
                ' diameter and pitch. Next come the table fields in order, then e and Fw. The
                ' empty strings pad the unused slots.
                TabKopf(Sp.Mu(1), "d", "d1", "P", "d2", "m", "Sw", "e", "Fw", "", "", "", "", "")
                ' Rows are separated by "♪" and fields by "|". The first field is the size
                ' designation matched against the thread list; it is trimmed, so its padding
                ' spaces do not matter. Each row here has three more fields for d2, m and Sw.
                Tabelle = "  1/8| 18| 6| 19♪  1/4| 20| 6| 22♪  3/8| 25| 7| 27♪  1/2| 30| 8| 32♪  5/8| 30| 8| 32♪  3/4| 33| 9| 36♪  7/8| 38| 9| 41♪1    | 43|10| 46♪1 1/8| 47|10| 50♪1 1/4| 52|11| 55♪1 3/8| 52|11| 55♪1 1/2| 56|12| 60♪1 3/4| 65|13| 70♪2    | 70|13| 75♪2 1/4| 80|16| 85♪2 1/2| 90|16| 95♪3    |100|19|105♪4    |128|22|135♪5    |158|22|165♪6    |182|25|190"
                BildAnzeigen("Muttern431A.WMF", InfoBild)
            Case "DIN431B"
                Begriff = "R"
                TabKopf(Sp.Mu(1), "d", "d1", "P", "a", "d2", "m", "Sw", "e", "Fw", "", "", "", "")
                ' DIN431B has one more field per row than DIN431A, for column "a", so every
                ' following value moves one grid column to the right.
                Tabelle = "  1/8|  1| 18| 6| 19♪  1/4|  1| 20| 6| 22♪  3/8|  1| 25| 7| 27♪  1/2|1,5| 30| 8| 32♪  5/8|1,5| 30| 8| 32♪  3/4|1,5| 33| 9| 36♪  7/8|1,5| 38| 9| 41♪1    |1,5| 43|10| 46♪1 1/8|1,5| 47|10| 50♪1 1/4|  2| 52|11| 55♪1 3/8|  2| 52|11| 55♪1 1/2|  2| 56|12| 60♪1 3/4|  2| 65|13| 70♪2    |  2| 70|13| 75♪2 1/4|  2| 80|16| 85♪2 1/2|  2| 90|16| 95♪3    |  2|100|19|105♪4    |  2|128|22|135♪5    |  2|158|22|165♪6    |  2|182|25|190"
                BildAnzeigen("Muttern431B.WMF", InfoBild)
            Case "DIN439A"
                Begriff = "M"
                TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
                Tabelle = "1,6    | 1,0| 3,2♪1,8    | 1,1| 3,5♪2      | 1,2| 4,0♪2,5    | 1,6| 5,0♪3      | 1,8| 5,5♪3,5    | 2,0| 6,0♪4      | 2,2| 7,0♪5      | 2,7| 8,0♪6      | 3,2|10,0♪8      | 4,0|13,0♪8x1    | 4,0|13,0♪10     | 5,0|17,0♪10x1   | 5,0|17,0♪10x1,25| 5,0|17,0♪12     | 6,0|19,0♪12x1,25| 6,0|19,0♪12x1,5 | 6,0|19,0♪14     | 7,0|22,0♪14x1,5 | 7,0|22,0♪16     | 8,0|24,0♪16x1,5 | 8,0|24,0♪18     | 9,0|27,0♪18x1,5 | 9,0|27,0♪18x2   | 9,0|27,0♪20     |10,0|30,0♪20x1,5 |10,0|30,0♪20x2   |10,0|30,0♪22     |11,0|32,0♪22x1,5 |11,0|32,0♪22x2   |11,0|32,0♪24     |12,0|36,0♪24x1,5 |12,0|36,0♪24x2   |12,0|36,0♪27     |13,5|41,0♪27x1,5 |13,5|41,0♪27x2   |13,5|41,0♪30     |15,0|46,0♪30x1,5 |15,0|46,0♪30x2   |15,0|46,0♪36     |18,0|55,0♪36x1,5 |18,0|55,0♪36x2   |18,0|55,0♪36x3   |18,0|55,0"
                BildAnzeigen("Muttern439A.WMF", InfoBild)
            Case "DIN439B"
                Begriff = "M"
                TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
                ' DIN439B uses the same values as DIN439A, with added rows for sizes 42 and 48.
                Tabelle = "1,6    | 1,0| 3,2♪1,8    | 1,1| 3,5♪2      | 1,2| 4,0♪2,5    | 1,6| 5,0♪3      | 1,8| 5,5♪3,5    | 2,0| 6,0♪4      | 2,2| 7,0♪5      | 2,7| 8,0♪6      | 3,2|10,0♪8      | 4,0|13,0♪8x1    | 4,0|13,0♪10     | 5,0|17,0♪10x1   | 5,0|17,0♪10x1,25| 5,0|17,0♪12     | 6,0|19,0♪12x1,25| 6,0|19,0♪12x1,5 | 6,0|19,0♪14     | 7,0|22,0♪14x1,5 | 7,0|22,0♪16     | 8,0|24,0♪16x1,5 | 8,0|24,0♪18     | 9,0|27,0♪18x1,5 | 9,0|27,0♪18x2   | 9,0|27,0♪20     |10,0|30,0♪20x1,5 |10,0|30,0♪20x2   |10,0|30,0♪22     |11,0|32,0♪22x1,5 |11,0|32,0♪22x2   |11,0|32,0♪24     |12,0|36,0♪24x1,5 |12,0|36,0♪24x2   |12,0|36,0♪27     |13,5|41,0♪27x1,5 |13,5|41,0♪27x2   |13,5|41,0♪30     |15,0|46,0♪30x1,5 |15,0|46,0♪30x2   |15,0|46,0♪36     |18,0|55,0♪36x1,5 |18,0|55,0♪36x2   |18,0|55,0♪36x3   |18,0|55,0♪42     |21,0|65,0♪42x1,5 |21,0|65,0♪42x2   |21,0|65,0♪42x3   |21,0|65,0♪48     |24,0|75,0♪48x1,5 |24,0|75,0♪48x2   |24,0|75,0♪48x3   |24,0|75,0"
                BildAnzeigen("Muttern439B.WMF", InfoBild)
            Case "DIN934"
                Begriff = "M"
                TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
                Tabelle = "1,6    | 1,3| 3,2♪2      | 1,6| 4,0♪2,5    | 2,0| 5,0♪3      | 2,4| 5,5♪4      | 3,2| 7,0♪5      | 4,0| 8,0♪6      | 5,0|10,0♪8      | 6,5|13,0♪8x1    | 6,5|13,0♪10     | 8,0|17,0♪10x1   | 8,0|17,0♪10x1,25| 8,0|17,0♪12     |10,0|19,0♪12x1,25|10,0|19,0♪12x1,5 |10,0|19,0♪14     |11,0|22,0♪14x1,5 |11,0|22,0♪16     |13,0|24,0♪16x1,5 |13,0|24,0♪18     |15,0|27,0♪18x1,5 |15,0|27,0♪18x2   |15,0|27,0♪20     |16,0|30,0♪20x1,5 |16,0|30,0♪20x2   |16,0|30,0♪24     |19,0|36,0♪24x1,5 |19,0|36,0♪24x2   |19,0|36,0♪27     |22,5|41,0♪27x1,5 |22,5|41,0♪27x2   |22,5|41,0♪30     |24,0|46,0♪30x1,5 |24,0|46,0♪30x2   |24,0|46,0♪36     |29,0|55,0♪36x1,5 |29,0|55,0♪36x3   |29,0|55,0♪42     |34,0|65,0♪42x1,5 |34,0|65,0♪42x3   |34,0|65,0♪56     |45,0|85,0♪56x2   |45,0|85,0♪56x4   |45,0|85,0♪64     |51,0|95,0♪64x2   |51,0|95,0♪64x4   |51,0|95,0"
                BildAnzeigen("Muttern934.WMF", InfoBild)
            Case "DIN936"
                Begriff = "M"
                TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
                Tabelle = "8      | 5,0|13,0♪8x1    | 5,0|13,0♪10     | 6,0|17,0♪10x1   | 6,0|17,0♪10x1,25| 6,0|17,0♪12     | 7,0|19,0♪12x1,25| 7,0|19,0♪12x1,5 | 7,0|19,0♪14     | 8,0|22,0♪14x1,5 | 8,0|22,0♪16     | 8,0|24,0♪16x1,5 | 8,0|24,0♪18     | 9,0|27,0♪18x1,5 | 9,0|27,0♪18x2   | 9,0|27,0♪20     | 9,0|30,0♪20x1,5 | 9,0|30,0♪20x2   | 9,0|30,0♪22     |10,0|32,0♪22x1,5 |10,0|32,0♪22x2   |10,0|32,0♪24     |10,0|36,0♪24x1,5 |10,0|36,0♪24x2   |10,0|36,0♪27     |12,5|41,0♪27x1,5 |12,5|41,0♪27x2   |12,5|41,0♪30     |12,0|46,0♪30x1,5 |12,0|46,0♪30x2   |12,0|46,0♪36     |14,0|55,0♪36x1,5 |14,0|55,0♪36x2   |14,0|55,0♪36x3   |14,0|55,0♪42     |16,0|65,0♪42x1,5 |16,0|65,0♪42x2   |16,0|65,0♪42x3   |16,0|65,0♪48     |18,0|75,0♪48x1,5 |18,0|75,0♪48x2   |18,0|75,0♪48x3   |18,0|75,0"
                BildAnzeigen("Muttern936.WMF", InfoBild)
            Case "DIN985"
                Begriff = "M"
                ' DIN985 rows carry four fields after the size (m1, h, Sw, m2). Each row therefore
                ' fills grid columns 4 to 7, then e goes to 8 and Fw to 9.
                TabKopf(Sp.Mu(1), "d", "d1", "P", "m1", "h", "Sw", "m2", "e", "Fw", "", "", "", "")
                Tabelle = "3      | 2,7| 4,0| 5,5| 2,4♪4      | 3,2| 5,0| 7,0| 2,9♪5      | 3,5| 5,0| 8,0| 3,2♪6      | 4,5| 6,0|10,0| 4,0♪8      | 6,0| 8,0|13,0| 5,5♪8x1    | 6,0| 8,0|13,0| 5,5♪10     | 7,0|10,0|17,0| 6,5♪10x1   | 7,0|10,0|17,0| 6,5♪10x1,25| 7,0|10,0|17,0| 6,5♪12     | 9,0|12,0|19,0| 8,0♪12x1,25| 9,0|12,0|19,0| 8,0♪12x1,5 | 9,0|12,0|19,0| 8,0♪14     |10,0|14,0|22,0| 9,0♪14x1,5 |10,0|14,0|22,0| 9,0♪16     |11,0|16,0|24,0|10,5♪16x1,5 |11,0|16,0|24,0|10,5♪18     |14,0|18,5|27,0|13,0♪18x1,5 |14,0|18,5|27,0|13,0♪18x2   |14,0|18,5|27,0|13,0♪20     |15,0|20,0|30,0|14,0♪20x1,5 |15,0|20,0|30,0|14,0♪20x2   |15,0|20,0|30,0|14,0♪22     |16,0|22,0|32,0|15,0♪22x1,5 |16,0|22,0|32,0|15,0♪22x2   |16,0|22,0|32,0|15,0♪24     |16,0|24,0|36,0|15,0♪24x1,5 |16,0|24,0|36,0|15,0♪24x2   |16,0|24,0|36,0|15,0♪27     |19,0|27,0|41,0|17,0♪27x2   |19,0|27,0|41,0|17,0♪30     |23,0|30,0|46,0|19,0♪30x2   |23,0|30,0|46,0|19,0♪36     |28,0|36,0|55,0|25,0♪36x3   |28,0|36,0|55,0|25,0♪42     |33,0|42,0|65,0|29,0♪42x3   |33,0|42,0|65,0|29,0♪48     |38,0|48,0|75,0|36,0♪48x3   |38,0|48,0|75,0|36,0"
                BildAnzeigen("Muttern985.WMF", InfoBild)
            Case "DIN1587"
                Begriff = "M"
                TabKopf(Sp.Mu(1), "d", "d1", "P", "d2", "m", "h", "Sw", "t", "w", "x", "f", "e", "Fw")
                ' DIN1587 rows carry eight fields after the size, filling columns d2 to f (cells 4
                ' to 11). The computed e then lands in cell 12 and Flankenwinkel in cell 13,
                ' matching the thirteen header names.
                Tabelle = "4      | 6,5| 3,2|8,0 | 7,0| 5,5|2,0|1,75| 0,0♪5      | 7,5| 4,0|10,0| 8,0| 7,5|2,0|2,00| 0,0♪6      | 9,5| 5,0|12,0|10,0| 8,0|2,0|2,50| 0,0♪8      |12,5| 6,5|15,0|13,0|11,0|2,0|3,20| 0,0♪8x1    |12,5| 6,5|15,0|13,0|11,0|2,0|3,20| 0,0♪10     |16,0| 8,0|18,0|17,0|13,0|2,0|3,80| 0,0♪10x1   |16,0| 8,0|18,0|17,0|13,0|2,0|3,80| 0,0♪10x1,25|16,0| 8,0|18,0|17,0|13,0|2,0|3,80| 0,0♪12     |18,0|10,0|22,0|19,0|16,0|3,0|0,00| 7,0♪12x1,25|18,0|10,0|22,0|19,0|16,0|3,0|0,00| 7,0♪12x1,5 |18,0|10,0|22,0|19,0|16,0|3,0|0,00| 7,0♪14     |21,0|11,0|25,0|22,0|18,0|3,0|0,00| 8,0♪14x1,5 |21,0|11,0|25,0|22,0|18,0|3,0|0,00| 8,0♪16     |23,0|13,0|28,0|24,0|21,5|3,0|0,00| 8,0♪16x1,5 |23,0|13,0|28,0|24,0|21,5|3,0|0,00| 8,0♪18     |26,0|15,0|32,5|27,0|25,0|3,0|0,00|10,0♪18x1,5 |26,0|15,0|32,5|27,0|25,0|3,0|0,00|10,0♪18x2   |26,0|15,0|32,5|27,0|25,0|3,0|0,00|10,0♪20     |28,0|16,0|34,0|30,0|26,0|3,0|0,00|10,0♪20x1,5 |28,0|16,0|34,0|30,0|26,0|3,0|0,00|10,0♪20x2   |28,0|16,0|34,0|30,0|26,0|3,0|0,00|10,0♪22     |31,0|18,0|39,0|32,0|29,0|3,0|0,00|10,0♪22x1,5 |31,0|18,0|39,0|32,0|29,0|3,0|0,00|10,0♪22x2   |31,0|18,0|39,0|32,0|29,0|3,0|0,00|10,0♪24     |34,0|19,0|42,0|36,0|31,0|3,0|0,00|12,0♪24x2   |34,0|19,0|42,0|36,0|31,0|3,0|0,00|12,0"
                BildAnzeigen("Muttern1587.WMF", InfoBild)
            Case "DIN6915"
                Begriff = "M"
                TabKopf(Sp.Mu(1), "d", "d1", "P", "m", "Sw", "e", "Fw", "", "", "", "", "", "")
                ' DIN6915 has only coarse-thread sizes, and its Sw values are whole numbers.
                Tabelle = "12|10,0|22♪16|13,0|27♪20|16,0|32♪22|18,0|36♪24|19,0|41♪27|22,5|46♪30|24,0|50"
                BildAnzeigen("Muttern6915.WMF", InfoBild)
            ' After the message the method does not return. It continues with an empty Tabelle and
            ' an empty Begriff, and still clears and refills L1 and L2.
            Case Else
                MsgBox("nix gewählt")
        End Select

        ' The stored "GW" value, converted to Short, selects the thread list. Only the first
        ' LiGe.Anzahl entries of LG are searched below.
        LiGe = GewindeListen(CShort(Lesen(Key, "GW")))

        ' Both views are cleared together, so L1 item i and L2 row i always describe the same
        ' size. The stored index restored at the end relies on that.
        L1.Items.Clear()
        L2.Rows.Clear()

        Zeile1 = Tabelle.Split(CChar("♪"))
        For i = 0 To Zeile1.Length - 1   'i läuft über die Reihen
            Dim Zeile2 As Array = Zeile1(i).Split("|")
            ' A table row gets an entry only if its designation equals some nd in the thread list.
            ' The list therefore shows the sizes present in both, in table order, and Exit For
            ' stops at the first match.
            For ii = 0 To LiGe.Anzahl - 1
                Dim Auswahl As String = Zeile2(0).ToString.Trim
                If Auswahl = LiGe.LG(ii).nd Then
                    L1.Items.Add(Begriff & " " & Auswahl)
                    ' Rows.Add returns the index of the new row, which the following cell
                    ' assignments address.
                    idxneu = CShort(L2.Rows.Add)
                    L2.Rows(idxneu).Cells(0).Value = Begriff & " " & Auswahl
                    L2.Rows(idxneu).Cells(1).Value = LiGe.LG(ii).MutterAußen
                    L2.Rows(idxneu).Cells(2).Value = LiGe.LG(ii).MutterKern
                    L2.Rows(idxneu).Cells(3).Value = LiGe.LG(ii).P
                    ' Copies the table fields into cells 4 onward, so field j lands in cell j + 3
                    ' under the header given to TabKopf at the same position.
                    For j = 1 To Zeile2.Length - 1
                        L2.Rows(idxneu).Cells(j + 3).Value = Zeile2(j)
                        ' The column name is compared case-insensitively. The field is a string
                        ' such as "17,0", and VB's implicit conversion to Double reads it with the
                        ' current culture. Aussen is not reset between rows, but every header
                        ' above includes an Sw column, so each row sets it.
                        If L2.Columns(j + 3).Name.ToUpper = "Sw".ToUpper Then Aussen = Zeile2(j) * 1.1544
                    Next
                    ' After the loop, j equals Zeile2.Length. Cell Length + 3 is the column right
                    ' after the last table field (e), and Length + 4 is Fw. Example for DIN934 row
                    ' "10 | 8,0|17,0": there are three fields, so cells 4 and 5 get "8,0" and
                    ' "17,0". Aussen = 17 × 1.1544 = 19.6248 goes to cell 6, and Flankenwinkel
                    ' goes to cell 7.
                    L2.Rows(idxneu).Cells(j + 3).Value = Aussen
                    L2.Rows(idxneu).Cells(j + 4).Value = LiGe.LG(ii).Flankenwinkel
                    Exit For
                End If
            Next
        Next
        Try
            ' The key combines standard and thread type, for example "DIN934_G1". Each pair keeps
            ' its own remembered row.
            Dim KeyIndex As String = ZeileSplit(0).ToString & "_G" & Lesen(Key, "GW")
            ' Vorgabe is called with 0 for this key before the stored index is read back.
            Vorgabe(Key, KeyIndex, 0)
            Dim Index As Short = CShort(Lesen(Key, KeyIndex))
            ' Index must be a valid row of the lists just filled. A non-numeric or out-of-range
            ' stored value throws, and the empty Catch then leaves the lists without a restored
            ' selection.
            L1.Text = L1.Items(Index).ToString
            L2.Rows(Index).Selected = True
            L2.FirstDisplayedScrollingRowIndex = Index
        Catch ex As Exception

        End Try
    End Sub

End Class
