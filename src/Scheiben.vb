' Lets the user choose one of six ISO and DIN standards for ring-shaped parts, and a view of that
' part, from the tree L, then pick a size row from the table L2 or the list L1, and draws the part
' through CAD calls. Form_Load turns the "Wahl" value read under Key into AkWahl and fills the
' table with ListeEinlesen; Form_Closing writes AkWahl back in the same layout. L_AfterSelect
' parses node keys of the form "Norm_View" into AkWahl and reloads the table when the standard
' changes, while the L1 and L2 handlers keep the record's PosListe equal to the selected row. OK
' reads d1, d2, s (and c for DIN6916) from that row, builds point arrays for the chosen view and
' inserts the result according to the shared aB value. The aktuall flag must be False whenever
' code itself changes controls; otherwise the change handlers write settings or row indices in the
' middle of an update.
Imports System.Windows.Forms

Partial Public Class Scheiben
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' First argument of every Reg call for this form's own values (window bounds, browser mode,
   ''' Wahl, TsErw, TsFix), and also passed to the Fu window helpers; values shared with other forms
   ''' use "Einstellungen" instead.
   ''' </summary>
   Public Const Key As String = "Scheiben1"
   ''' <summary>
   ''' Guard tested by every change handler: while it is False they ignore their events. For that
   ''' reason, code that fills the tree, table or list, minimises the form or closes it sets the
   ''' flag False first and back afterwards, and Form_Load sets it True only at its very end.
   ''' </summary>
   Public aktuall As Boolean
   ''' <summary>
   ''' Current selection: one Datensatz per standard plus the index of the active one. It is parsed
   ''' from and saved to the "Wahl" value, and ListeEinlesen, AnzeigeAK, BrowserAnzeigeArtSetzen and
   ''' OK all read it.
   ''' </summary>
   Public AkWahl As ListenWahl
   ''' <summary>
   ''' Passed to Fu.FensterAnpassen on every layout call and to Fu.StarteBefehl when the form
   ''' closes.
   ''' </summary>
   Public Const StartCode As String = "M_SC"
   Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

   Private Sub Form_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
      ' Each name that this form later reads with Reg.Lesen(Key, ...) is first passed to
      ' Reg.Vorgabe here, together with a starting value, before any of them is read.
      Reg.Vorgabe(Key, "L", 0)
      Reg.Vorgabe(Key, "T", 0)
      Reg.Vorgabe(Key, "Wmin", 365)
      Reg.Vorgabe(Key, "Wmax", 605)
      Reg.Vorgabe(Key, "Hmin", 510)
      Reg.Vorgabe(Key, "Hmax", 560)
      Reg.Vorgabe(Key, "BrowserAnzeigeArt", 2)
      '* Wahl- PosDatenSatz
      '*         | ISO7089|Posliste
      '*         | ISO7090|Posliste
      '*         | ISO7091|Posliste
      '*         | ISO7092|Posliste
      '*         | ISO7093|Posliste
      '*         | DIN6916|Posliste
      Reg.Vorgabe(Key, "Wahl", "0♪ISO7089|1|14♪ISO7090|1|14♪ISO7091|1|4♪ISO7092|1|14♪ISO7093|1|9♪DIN6916|1|0")
      Reg.Vorgabe(Key, "TsErw", False)
      Reg.Vorgabe(Key, "TsFix", False)
      ' The "Wahl" string has the form index♪record♪record…, and each record is
      ' Normnamen|AnsichsNr|PosListe. With the starting value, Wahlen(0) is "0", so the ISO7089
      ' record is active, and Wahlen(1) = "ISO7089|1|14" means view 1 with row 14 of its table
      ' selected.
      Dim Wahlen() As String = Reg.Lesen(Key, "Wahl").ToString.Split("♪"c)
      '-------------------------------------------------------------
      AkWahl.PosDatenSatz = Wahlen(0)
      ' Wahlen holds the index plus one element per record, so Length - 2 is the last record
      ' index. The starting value has seven parts, which gives Daten(0 To 5).
      ReDim AkWahl.Daten(Wahlen.Length - 2)
      ' The three check boxes take their state from the shared values. Their CheckStateChanged
      ' handlers write back only when aktuall is True, so these assignments are not stored again.
      mM.CheckState = Reg.Lesen("Einstellungen", "mM")
      vZ.CheckState = Reg.Lesen("Einstellungen", "vZ")
      mBo.CheckState = Reg.Lesen("Einstellungen", "mBo")
      Dim i As Short
      Dim S() As String
      ' Record i of the string goes into Daten(i - 1), because element 0 of Wahlen is the active
      ' index rather than a record. S(1) stays text, and S(2) is converted to Short for PosListe.
      For i = 1 To Wahlen.Length - 1
         S = Wahlen(i).ToString.Split("|"c)
         With AkWahl.Daten(i - 1)
            .Normnamen = S(0)
            .AnsichsNr = S(1)
            .PosListe = S(2)
         End With
      Next

      ' ListeEinlesen selects a row in L2 and sets L1.Text; with the guard off, those changes
      ' cannot overwrite PosListe through the selection handlers.
      aktuall = False    'Steuerelemente-Changed nicht auswerten
      Call ListeEinlesen()
      ' ProgArtWahl 0 and 1 disable aB2 and 2 enables it; any other value leaves Enabled as the
      ' designer set it.
      Select Case Definitionen.Programm.ProgArtWahl
         Case 0
            aB2.Enabled = False
         Case 1
            aB2.Enabled = False
         Case 2
            aB2.Enabled = True
      End Select
      ' The stored aB value 0, 1 or 2 checks the matching radio button; OK reads the same value to
      ' choose how the drawing is inserted.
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
      Me.Text = Sp.Sch(0) & Definitionen.Programm.Überschrift
      mM.Text = Sp.Alle(1)                      'mindestens 1 Zeichnung
      vZ.Text = Sp.Alle(0)                      'vollständige Zeichnung
      mBo.Text = Sp.Alle(5)                     'mit Bohrung
      aB0.Text = Sp.Alle(44)
      aB1.Text = Sp.Alle(46)
      aB2.Text = Sp.Alle(48)
      Text_1.Text = Sp.Sch(5)
      '--------------------------------browser ContextMenü
      mnuText.Text = Sp.Alle(12)   '"Browser Text anzeigen")
      mnuTextUndBilder.Text = Sp.Alle(13)   '"Browser Text und Bild anzeigen")
      mnuErweitern.Text = Sp.Alle(14)    '"Knoten erweitern")
      mnuReduzieren.Text = Sp.Alle(15)   '"Knoten reduzieren")
      ' Tooltips and the window control box appear only when the shared mTT value is set;
      ' otherwise both stay off.
      Me.Visible = False
      If Reg.Lesen("Einstellungen", "mTT") Then
         Me.ControlBox = True
         TT.Active = True
         TT.SetToolTip(aB0, Sp.Alle(45))
         TT.SetToolTip(aB1, Sp.Alle(47))
         TT.SetToolTip(aB2, Sp.Alle(49))
         L2.Columns(0).HeaderText = Sp.Sch(5)
         TT.SetToolTip(InfoBild, Sp.Alle(67))
         '------------------------tooltip mnuTS
         mnuTsOK.ToolTipText = Sp.Sch(6)
         mnuTsErw.ToolTipText = Sp.Alle(25)
         mnuTsFix.ToolTipText = Sp.Alle(26)
         mnuTsMin.ToolTipText = Sp.Alle(27)
         mnuTsHilf.ToolTipText = Sp.Alle(28)
         mnuTsAus.ToolTipText = Sp.Alle(29)
      Else
         Me.ControlBox = False
         TT.Active = False
      End If
      ' Enables or disables mBo for the restored view before the window is laid out.
      Call AnzeigeAK()
      ' mnuTsErw_Click and mnuTsFix_Click repeat this same call after they change their stored
      ' flags.
      Call Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
      aktuall = True
   End Sub

   Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
      ' Replays the stored browser mode through the menu handlers, which write the mode back and
      ' build the tree. A stored value other than 1 or 2 leaves the tree empty, because only
      ' BrowserAnzeigeArtSetzen calls BrowserAnzeige.
      Select Case CInt(Reg.Lesen(Key, "BrowserAnzeigeArt"))
         Case 1
            Call mnuText_Click(sender, e)
         Case 2
            Call mnuTextUndBilder_Click(sender, e)
      End Select
      ' Gives the freshly built tree the keyboard focus.
      L.Select()
   End Sub

   Private Sub Form_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
      aktuall = False ' beim Freigeben leert das Raster seine Auswahl; L2_SelectionChanged bleibt dann still
      ' Rebuilds the "Wahl" string in the layout that Form_Load parses: the active index, then one
      ' Normnamen|AnsichsNr|PosListe record per entry, each followed by ♪. For example,
      ' "0♪ISO7089|1|14♪…♪DIN6916|1|0♪" loses its final ♪ before it is written.
      Dim W1 As String = AkWahl.PosDatenSatz.ToString & "♪"
      With AkWahl
         For i As Short = 0 To .Daten.Length - 1
            With .Daten(i)
               W1 = W1 & .Normnamen & "|"
               W1 = W1 & .AnsichsNr & "|"
               W1 = W1 & CStr(.PosListe) & "♪"
            End With
         Next
      End With
      Reg.Schreiben(Key, "Wahl", W1.TrimEnd("♪"c))
      Call Fu.StarteBefehl(StartCode, "*L", "")
   End Sub

   Private Sub HelpButton_Clicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
      Dim HilfeDatei As String = "scheiben.htm"
      ' The title-bar help button and mnuTsHilf open the same file name.
      Call Fu.HilfeDateiStart(HilfeDatei)
   End Sub

   Private Sub Form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
      ' Skipped while aktuall is False, so moves that happen during loading or minimising are not
      ' passed to Fu.FormMove.
      If Me.aktuall Then Call Fu.FormMove(Me)
   End Sub

   Private Sub InfoBild_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoBild.Click
      ' Passes InfoBild.Tag and the back colour; the picture in InfoBild changes with the standard
      ' in ListeEinlesen.
      Call Fu.ZoomBildAnzeigen(CStr(InfoBild.Tag), InfoBild.BackColor)
   End Sub

   Private Sub mM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mM.CheckStateChanged
      ' The check state is stored as its integer value (Unchecked 0, Checked 1, Indeterminate 2),
      ' the same form that Form_Load assigns back to CheckState.
      If Me.aktuall Then Reg.Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
   End Sub

   Private Sub vZ_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles vZ.CheckStateChanged
      If Me.aktuall Then Reg.Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
   End Sub

   Private Sub mBo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mBo.CheckStateChanged
      If Me.aktuall Then Reg.Schreiben("Einstellungen", "mBo", CInt(mBo.CheckState))
   End Sub

   Private Sub aB0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles aB0.CheckedChanged
      ' The handler does not test Checked, so it writes 0 whenever aB0 changes state in either
      ' direction; the same holds for aB1 and aB2.
      If Me.aktuall Then Reg.Schreiben("Einstellungen", "aB", 0)
   End Sub

   Private Sub aB1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles aB1.CheckedChanged
      If Me.aktuall Then Reg.Schreiben("Einstellungen", "aB", 1)
   End Sub

   Private Sub aB2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles aB2.CheckedChanged
      If aktuall Then Reg.Schreiben("Einstellungen", "aB", 2)
   End Sub

   Private Sub SC1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SC1.SplitterMoved
      ' Splitter moves and resizes both go to Fu.resizeUndSplitterSichern with Key, and only once
      ' aktuall is True; mnuTsMin_Click clears aktuall so that minimising does not reach this
      ' call.
      If Me.aktuall Then Call Fu.resizeUndSplitterSichern(Me, Key)
   End Sub

   Private Sub Scheiben_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
      If Me.aktuall Then Call Fu.resizeUndSplitterSichern(Me, Key)
   End Sub

   Private Sub mnuTsErw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsErw.Click
      ' The stored flag follows the menu item's Checked state, and the window is then laid out
      ' again with the same call as in Form_Load.
      If Me.aktuall Then
         Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
         Call Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
      End If
   End Sub

   Private Sub mnuTsFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsFix.Click
      Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
      Call Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
   End Sub

   Private Sub mnuTsOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsOK.Click
      Call OK()
   End Sub

   Private Sub mnuTsMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsMin.Click
      ' The guard is off during the state change so that the Resize and Move handlers raised by
      ' minimising do not store the minimised size or position.
      Me.aktuall = False
      Me.WindowState = FormWindowState.Minimized
      Me.aktuall = True
   End Sub

   Private Sub mnuTsHilf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsHilf.Click
      Dim HilfeDatei As String = "scheiben.htm"
      Call Fu.HilfeDateiStart(HilfeDatei)
   End Sub

   Private Sub mnuTsAus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTsAus.Click
      Me.Close()
   End Sub

   Private Sub L_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles L.AfterSelect
      ' Child node names are "Norm_View" and top-level names are just "Norm" (see BrowserAnzeige),
      ' so Split returns two parts or one.
      If aktuall Then
         Dim Posnr() As String
         Dim AkNode As TreeNode
         AkNode = e.Node
         Posnr = AkNode.Name.Split("_"c)
         If Posnr.Length > 1 Then
            ' When the node belongs to the same standard, only the view changes; the table already
            ' shows the right data, so it is not reloaded.
            If Posnr(0) = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
               'normal ansicht anzeigen
               AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = Posnr(1)
            Else
               'ansicht andere norm anzeigen
               For i As Short = 0 To AkWahl.Daten.Length - 1
                  ' Finds the record whose Normnamen equals the node's prefix. For example,
                  ' clicking "ISO7092_2" while ISO7089 is active finds index 3; view "2" is then
                  ' stored there, and the ISO7092 table is read with that record's own saved row.
                  If Posnr(0) = AkWahl.Daten(i).Normnamen Then
                     AkWahl.PosDatenSatz = i
                     Exit For
                  End If
               Next
               AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = Posnr(1)
               ' ListeEinlesen selects a row in L2 and sets L1.Text; with aktuall False, the
               ' selection handlers do not write that row back into PosListe while the table is
               ' being replaced.
               Me.aktuall = False
               Call ListeEinlesen()
               Me.aktuall = True
            End If
         Else
            ' A top-level node switches the active standard but leaves that record's AnsichsNr as
            ' it was. StartsWith takes the first record whose name begins with the node name, and
            ' nothing is reloaded when that standard is already active.
            If Posnr(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
               For j As Short = 0 To AkWahl.Daten.Length - 1
                  If AkWahl.Daten(j).Normnamen.StartsWith(Posnr(0)) Then
                     AkWahl.PosDatenSatz = j
                     Me.aktuall = False
                     ListeEinlesen()
                     Me.aktuall = True
                     Exit For
                  End If
               Next
            End If
         End If
         ' mBo follows the view, which may have changed, in every branch.
         Call AnzeigeAK()
      End If
   End Sub

   Private Sub L_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles L.DoubleClick
      ' Double-clicking draws only when the active record's view is not "0"; OK itself still
      ' returns early for top-level or tagged nodes.
      Dim W1 As String = AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
      If W1 <> "0" Then Call OK()
   End Sub

   Private Sub mnuText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuText.Click
      ' The mode is stored first because BrowserAnzeigeArtSetzen reads it back to decide the
      ' layout.
      Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
      Call BrowserAnzeigeArtSetzen()
   End Sub

   Private Sub mnuTextUndBilder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTextUndBilder.Click
      Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
      Call BrowserAnzeigeArtSetzen()
   End Sub

   Private Sub mnuErweitern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuErweitern.Click
      'alle knoten aufklappen
      L.ExpandAll()
   End Sub

   Private Sub mnuReduzieren_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuReduzieren.Click
      'alle knoten zuklappen
      L.CollapseAll()
   End Sub

   Private Sub BrowserAnzeigeArtSetzen()
      ' Mode 1 shows text only, with 20-pixel rows and an 8-point font; mode 2 attaches
      ' ImagelistFürListe, with 32-pixel rows and a 10-point font. A new Font is created each time
      ' because a Font's size cannot be changed in place.
      Select Case Reg.Lesen(Key, "BrowserAnzeigeArt")
         Case 1
            Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
            mnuText.Checked = True
            mnuTextUndBilder.Checked = False
            L.ImageList = Nothing
            L.ItemHeight = 20
            L.Indent = 0
            L.Font = New System.Drawing.Font(L.Font.Name, 8.0!, L.Font.Style, L.Font.Unit)
         Case 2
            Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
            mnuTextUndBilder.Checked = True
            mnuText.Checked = False
            L.ImageList = ImagelistFürListe
            L.ItemHeight = 32
            L.Indent = 0
            L.Font = New System.Drawing.Font(L.Font.Name, 10.0!, L.Font.Style, L.Font.Unit)
      End Select
      'Collapse setzen
      aktuall = False
      ' The tree is rebuilt with aktuall False because setting L.SelectedNode below raises
      ' AfterSelect, which would otherwise run the selection logic and reload the table.
      Call BrowserAnzeige()
      L.Refresh()
      With AkWahl.Daten(AkWahl.PosDatenSatz)
         ' Find searches all levels for the active record's child key, such as "ISO7089_1". No key
         ' ends in "_0", so when AnsichsNr is "0" nothing is found and no node is selected.
         Dim PosNrKnoten() As Windows.Forms.TreeNode = L.Nodes.Find(.Normnamen & "_" & .AnsichsNr, True)
         If PosNrKnoten.Length <> 0 Then
            If .AnsichsNr <> "0" Then
               PosNrKnoten(0).Expand()
            End If
            L.SelectedNode = PosNrKnoten(0)
         End If
      End With
      aktuall = True
   End Sub

   Private Sub BrowserAnzeige()
      ' Builds six top-level nodes keyed by the standard name, each with children keyed
      ' "Name_View". L_AfterSelect splits these keys and BrowserAnzeigeArtSetzen searches for
      ' them, so they must match Datensatz.Normnamen and AnsichsNr exactly. ISO7090 and DIN6916
      ' have views 1 to 4; the others have 1, 2 and 4.
      L.Nodes.Clear()
      Dim W As String
      Dim Ebene As System.Windows.Forms.TreeNode
      W = "ISO7089"
      ' The image index pairs run from 0 to 19 in order, and each top-level node reuses the image
      ' of its first child.
      Ebene = L.Nodes.Add(W, W & " (DIN 125A)", 0, 0)
      Ebene.Nodes.Add(W & "_1", Sp.Sch(1), 0, 0)   'ISO7089 1
      Ebene.Nodes.Add(W & "_2", Sp.Sch(2), 1, 1)   'ISO7089 2
      Ebene.Nodes.Add(W & "_4", Sp.Sch(4), 2, 2)   'ISO7089 4
      ' When ProgArtWahl is 0, the last child just added (view 4) is greyed and tagged "2D", and
      ' the same check follows each standard. OK returns at once for any node that has a Tag, so
      ' those views cannot be drawn.
      If Definitionen.Programm.ProgArtWahl = 0 Then
         Ebene.Nodes(Ebene.Nodes.Count - 1).ForeColor = Color.Gray
         Ebene.Nodes(Ebene.Nodes.Count - 1).Tag = "2D"
      End If
      W = "ISO7090"   '       (DIN 125B)
      Ebene = L.Nodes.Add(W, W & " (DIN 125B)", 3, 3)
      Ebene.Nodes.Add(W & "_1", Sp.Sch(1), 3, 3)   'ISO7090 1
      Ebene.Nodes.Add(W & "_2", Sp.Sch(2), 4, 4)   'ISO7090 2
      Ebene.Nodes.Add(W & "_3", Sp.Sch(3), 5, 5)   'ISO7090 3
      Ebene.Nodes.Add(W & "_4", Sp.Sch(4), 6, 6)   'ISO7090 4
      If Definitionen.Programm.ProgArtWahl = 0 Then
         Ebene.Nodes(Ebene.Nodes.Count - 1).ForeColor = Color.Gray
         Ebene.Nodes(Ebene.Nodes.Count - 1).Tag = "2D"
      End If
      W = "ISO7091"
      Ebene = L.Nodes.Add(W, W & " (DIN 126)", 7, 7)
      Ebene.Nodes.Add(W & "_1", Sp.Sch(1), 7, 7)   'ISO7091 1
      Ebene.Nodes.Add(W & "_2", Sp.Sch(2), 8, 8)   'ISO7091 2
      Ebene.Nodes.Add(W & "_4", Sp.Sch(4), 9, 9)   'ISO7091 4
      If Definitionen.Programm.ProgArtWahl = 0 Then
         Ebene.Nodes(Ebene.Nodes.Count - 1).ForeColor = Color.Gray
         Ebene.Nodes(Ebene.Nodes.Count - 1).Tag = "2D"
      End If
      W = "ISO7092"
      Ebene = L.Nodes.Add(W, W & " (DIN 433)", 10, 10)
      Ebene.Nodes.Add(W & "_1", Sp.Sch(1), 10, 10)   'ISO7092 1
      Ebene.Nodes.Add(W & "_2", Sp.Sch(2), 11, 11)   'ISO7092 2
      Ebene.Nodes.Add(W & "_4", Sp.Sch(4), 12, 12)   'ISO7092 4
      If Definitionen.Programm.ProgArtWahl = 0 Then
         Ebene.Nodes(Ebene.Nodes.Count - 1).ForeColor = Color.Gray
         Ebene.Nodes(Ebene.Nodes.Count - 1).Tag = "2D"
      End If
      W = "ISO7093"
      Ebene = L.Nodes.Add(W, W & " (DIN 9021)", 13, 13)
      Ebene.Nodes.Add(W & "_1", Sp.Sch(1), 13, 13)    'ISO7093 1
      Ebene.Nodes.Add(W & "_2", Sp.Sch(2), 14, 14)    'ISO7093 2
      Ebene.Nodes.Add(W & "_4", Sp.Sch(4), 15, 15)    'ISO7093 4
      If Definitionen.Programm.ProgArtWahl = 0 Then
         Ebene.Nodes(Ebene.Nodes.Count - 1).ForeColor = Color.Gray
         Ebene.Nodes(Ebene.Nodes.Count - 1).Tag = "2D"
      End If
      W = "DIN6916"
      Ebene = L.Nodes.Add(W, W, 16, 16)
      Ebene.Nodes.Add(W & "_1", Sp.Sch(1), 16, 16)   'DIN6916 1
      Ebene.Nodes.Add(W & "_2", Sp.Sch(2), 17, 17)   'DIN6916 2
      Ebene.Nodes.Add(W & "_3", Sp.Sch(3), 18, 18)   'DIN6916 3
      Ebene.Nodes.Add(W & "_4", Sp.Sch(4), 19, 19)   'DIN6916 4
      If Definitionen.Programm.ProgArtWahl = 0 Then
         Ebene.Nodes(Ebene.Nodes.Count - 1).ForeColor = Color.Gray
         Ebene.Nodes(Ebene.Nodes.Count - 1).Tag = "2D"
      End If
   End Sub

   Private Sub L1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L1.SelectedIndexChanged
      ' Selecting an entry in L1 selects and scrolls to the same row index in L2, which in turn
      ' runs L2_SelectionChanged to store PosListe. Any exception is discarded, including the one
      ' from Rows(-1) when L1 has no selection.
      Try
         If aktuall Then
            L2.Rows(L1.SelectedIndex).Selected = True
            L2.FirstDisplayedScrollingRowIndex = L1.SelectedIndex
         End If
      Catch ex As Exception
      End Try
   End Sub

   Private Sub L2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles L2.SelectionChanged
      If Me.aktuall AndAlso L2.SelectedRows.Count > 0 Then ' ein Klick leert die Auswahl, bevor er die neue Zeile wählt
         ' Clearing aktuall while L1.Text is set keeps L1_SelectedIndexChanged from selecting the
         ' row again and calling back into this handler.
         aktuall = False
         AkWahl.Daten(AkWahl.PosDatenSatz).PosListe = L2.SelectedRows(0).Index
         L1.Text = CStr(L1.Items.Item(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe))
         aktuall = True
      End If
   End Sub

   Private Sub L2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L2.MouseDoubleClick
      ' AnsichsNr is converted to Double here, so views "1" to "4" pass and "0" does not.
      Dim Modul As Double = AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
      If Modul > 0 Then Call OK()
   End Sub

   Private Sub ListeEinlesen()
      Dim Liste As String = ""
      ' Each case sets the column headers and a table string in which ♪ separates rows and |
      ' separates cells, with the padding spaces kept. The header count must cover the cells in
      ' each row: four for the ISO tables, and five for DIN6916 with its extra c column.
      Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
         Case "ISO7089"
            Call TabKopf("M", "d1", "d2", "s", "", "", "", "", "", "", "", "", "", "", "")
            Liste = "M 1,6| 1,7|  4,0| 0,3♪M 1,7| 1,8|  4,5| 0,3♪M 2  | 2,2|  5,0| 0,3♪M 2,3| 2,5|  6,0| 0,5♪M 2,5| 2,7|  6,5| 0,5♪M 2,6| 2,8|  7,0| 0,5♪M 3  | 3,2|  7,0| 0,5♪M 3,5| 3,7|  8,0| 0,5♪M 4  | 4,3|  9,0| 0,8♪M 5  | 5,3| 10,0| 1,0♪M 6  | 6,4| 12,5| 1,6♪M 7  | 7,4| 14,0| 1,6♪M 8  | 8,4| 17,0| 1,6♪M 10 |10,5| 21,0| 2,0♪M 12 |  13| 24,0| 2,5♪M 14 |  15| 28,0| 2,5♪M 16 |  17| 30,0| 3,0♪M 18 |  19| 34,0| 3,0♪M 20 |  21| 37,0| 3,0♪M 22 |  23| 39,0| 3,0♪M 24 |  25| 44,0| 4,0♪M 26 |  27| 50,0| 4,0♪M 27 |  28| 50,0| 4,0♪M 28 |  29| 50,0| 4,0♪M 30 |  31| 56,0| 4,0♪M 32 |  33| 60,0| 5,0♪M 33 |  34| 60,0| 5,0♪M 35 |  36| 66,0| 5,0♪M 36 |  37| 66,0| 5,0♪M 38 |  39| 72,0| 6,0♪M 39 |  40| 72,0| 6,0♪M 40 |  41| 72,0| 6,0♪M 42 |  43| 78,0| 7,0♪M 45 |  46| 85,0| 7,0♪M 48 |  50| 92,0| 8,0♪M 50 |  52| 92,0| 8,0♪M 52 |  54| 98,0| 8,0♪M 55 |  57|105,0| 9,0♪M 56 |  58|105,0| 9,0♪M 58 |  60|110,0| 9,0♪M 60 |  62|110,0| 9,0♪M 64 |  66|115,0| 9,0♪M 68 |  70|120,0|10,0♪M 72 |  74|125,0|10,0♪M 76 |  78|135,0|10,0♪M 80 |  82|140,0|12,0♪M 85 |  87|145,0|12,0♪M 90 |  93|160,0|12,0♪M 95 |  98|165,0|12,0♪M 100| 104|175,0|14,0♪M 105| 109|180,0|14,0♪M 110| 114|185,0|14,0♪M 115| 119|200,0|14,0♪M 120| 124|210,0|16,0♪M 125| 129|220,0|16,0♪M 130| 134|220,0|16,0♪M 135| 139|230,0|16,0♪M 140| 144|240,0|18,0♪M 145| 149|250,0|18,0♪M 150| 155|250,0|18,0"
            Call Fu.BildAnzeigen("Scheiben125A.WMF", InfoBild)
         Case "ISO7090"
            Call TabKopf("M", "d1", "d2", "s", "", "", "", "", "", "", "", "", "", "", "")
            Liste = "M 1,6| 1,7|  4,0| 0,3♪M 1,7| 1,8|  4,5| 0,3♪M 2  | 2,2|  5,0| 0,3♪M 2,3| 2,5|  6,0| 0,5♪M 2,5| 2,7|  6,5| 0,5♪M 2,6| 2,8|  7,0| 0,5♪M 3  | 3,2|  7,0| 0,5♪M 3,5| 3,7|  8,0| 0,5♪M 4  | 4,3|  9,0| 0,8♪M 5  | 5,3| 10,0| 1,0♪M 6  | 6,4| 12,5| 1,6♪M 7  | 7,4| 14,0| 1,6♪M 8  | 8,4| 17,0| 1,6♪M 10 |10,5| 21,0| 2,0♪M 12 |  13| 24,0| 2,5♪M 14 |  15| 28,0| 2,5♪M 16 |  17| 30,0| 3,0♪M 18 |  19| 34,0| 3,0♪M 20 |  21| 37,0| 3,0♪M 22 |  23| 39,0| 3,0♪M 24 |  25| 44,0| 4,0♪M 26 |  27| 50,0| 4,0♪M 27 |  28| 50,0| 4,0♪M 28 |  29| 50,0| 4,0♪M 30 |  31| 56,0| 4,0♪M 32 |  33| 60,0| 5,0♪M 33 |  34| 60,0| 5,0♪M 35 |  36| 66,0| 5,0♪M 36 |  37| 66,0| 5,0♪M 38 |  39| 72,0| 6,0♪M 39 |  40| 72,0| 6,0♪M 40 |  41| 72,0| 6,0♪M 42 |  43| 78,0| 7,0♪M 45 |  46| 85,0| 7,0♪M 48 |  50| 92,0| 8,0♪M 50 |  52| 92,0| 8,0♪M 52 |  54| 98,0| 8,0♪M 55 |  57|105,0| 9,0♪M 56 |  58|105,0| 9,0♪M 58 |  60|110,0| 9,0♪M 60 |  62|110,0| 9,0♪M 64 |  66|115,0| 9,0♪M 68 |  70|120,0|10,0♪M 72 |  74|125,0|10,0♪M 76 |  78|135,0|10,0♪M 80 |  82|140,0|12,0♪M 85 |  87|145,0|12,0♪M 90 |  93|160,0|12,0♪M 95 |  98|165,0|12,0♪M 100| 104|175,0|14,0♪M 105| 109|180,0|14,0♪M 110| 114|185,0|14,0♪M 115| 119|200,0|14,0♪M 120| 124|210,0|16,0♪M 125| 129|220,0|16,0♪M 130| 134|220,0|16,0♪M 135| 139|230,0|16,0♪M 140| 144|240,0|18,0♪M 145| 149|250,0|18,0♪M 150| 155|250,0|18,0"
            Call Fu.BildAnzeigen("Scheiben125B.WMF", InfoBild)
         Case "ISO7091"
            Call TabKopf("M", "d1", "d2", "s", "", "", "", "", "", "", "", "", "", "", "")
            Liste = "M 5 | 5,5|10|1,0♪M 6 | 6,6|12|1,6♪M 8 | 9,0|16|1,6♪M 10|11,0|20|2,0♪M 12|13,5|24|2,5♪M 14|15,5|28|2,5♪M 16|17,5|30|3,0♪M 18|20,0|34|3,0♪M 20|22,0|37|3,0♪M 22|24,0|39|3,0♪M 27|26,0|44|4,0♪M 30|30,0|50|4,0♪M 33|33,0|56|4,0♪M 36|36,0|60|5,0♪M 39|39,0|66|5,0♪M 42|42,0|72|6,0♪M 45|45,0|78|7,0♪M 48|48,0|85|7,0♪M 52|52,0|92|8,0"
            Call Fu.BildAnzeigen("Scheiben7091.WMF", InfoBild)
         Case "ISO7092"
            Call TabKopf("M", "d1", "d2", "s", "", "", "", "", "", "", "", "", "", "", "")
            Liste = "M 1,4| 1,5| 3,0|0,3♪M 1,6| 1,7| 3,5|0,3♪M 1,8| 1,9| 4,0|0,3♪M 2  | 2,2| 4,5|0,3♪M 2,3| 2,5| 5,0|0,5♪M 2,5| 2,7| 5,0|0,5♪M 2,6| 2,8| 5,0|0,5♪M 3  | 3,2| 6,0|0,5♪M 3,5| 3,7| 7,0|0,5♪M 4  | 4,3| 8,0|0,5♪M 5  | 5,3| 9,0|1,0♪M 6  | 6,4|11,0|1,6♪M 8  | 8,4|15,0|1,6♪M 10 |10,5|18,0|1,6♪M 12 |13,0|20,0|2,0♪M 14 |15,0|24,0|2,5♪M 16 |17,0|28,0|2,5♪M 18 |19,0|30,0|2,5♪M 20 |21,0|34,0|3,0"
            Call Fu.BildAnzeigen("Scheiben7092.WMF", InfoBild)
         Case "ISO7093"
            Call TabKopf("M", "d1", "d2", "s", "", "", "", "", "", "", "", "", "", "", "")
            Liste = "M 2,5| 2,7| 8,0|0,8♪M 3  | 3,2| 9,0|0,8♪M 3,5| 3,7|11,0|0,8♪M 4  | 4,3|12,0|1,0♪M 5  | 5,3|15,0|1,6♪M 6  | 6,4|18,0|1,6♪M 7  | 7,4|22,0|2,0♪M 8  | 8,4|25,0|2,0♪M 10 |10,5|30,0|2,5♪M 12 |13,0|40,0|3,0♪M 14 |15,0|45,0|3,0♪M 16 |17,0|50,0|3,0♪M 18 |19,0|56,0|4,0♪M 20 |21,0|60,0|4,0♪M 24 |26,0|72,0|5,0♪M 30 |33,0|92,0|6,0"
            Call Fu.BildAnzeigen("Scheiben9021A.WMF", InfoBild)
         Case "DIN6916"
            Call TabKopf("M", "d1", "d2", "s", "c", "", "", "", "", "", "", "", "", "", "")
            Liste = "M 12|13|24|3|1,6♪M 16|17|30|4|1,6♪M 20|21|37|4|2,0♪M 22|23|39|4|2,0♪M 24|25|44|4|2,0♪M 27|28|50|5|2,5♪M 30|31|56|5|2,5"
            Call Fu.BildAnzeigen("Scheiben6916.WMF", InfoBild)
         Case Else
            Call MsgBox("nix gewählt")
      End Select
      ' Old items and rows are removed before refilling, and automatic sizing is switched off
      ' while rows are added and on again afterwards.
      L1.Items.Clear()
      L2.Rows.Clear()
      L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
      L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
      Dim W1() As String = Liste.Split("♪"c)
      Dim RR As Short
      Dim IsoZeile() As String
      ' Each row adds its trimmed first cell to L1 and all of its cells, untrimmed, to a new L2
      ' row, so an L1 index always equals the L2 row index; the two selection handlers rely on
      ' that. For "M 10 |10,5| 21,0| 2,0", L1 gets "M 10" and L2 gets four cells.
      For ii As Short = 0 To W1.Length - 1
         IsoZeile = W1(ii).ToString.Split("|"c)
         L1.Items.Add(CStr(IsoZeile(0).ToString.Trim))
         RR = L2.Rows.Add
         For jj As Short = 0 To IsoZeile.Length - 1
            L2.Rows(RR).Cells(jj).Value = CStr(IsoZeile(jj).ToString)
         Next
      Next
      L2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
      L2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
      ' Restores the record's saved row. PosListe must be below the row count of the table just
      ' read; for example, the starting value 9 for ISO7093 falls within its 16 rows.
      Dim Index As Short = AkWahl.Daten(AkWahl.PosDatenSatz).PosListe
      L1.Text = L1.Items.Item(Index).ToString
      L2.Rows(Index).Selected = True
      ' FirstDisplayedScrollingRowIndex is -1 while no row is displayed, for instance before the
      ' form is visible, so the scroll position is set only once rows are shown.
      If L2.FirstDisplayedScrollingRowIndex >= 0 Then L2.FirstDisplayedScrollingRowIndex = Index
   End Sub

   Private Sub TabKopf(ByRef W1 As String, ByRef W2 As String, ByRef W3 As String, ByRef W4 As String,
                       ByRef W5 As String, ByRef W6 As String, ByRef W7 As String, ByRef W8 As String,
                       ByRef W9 As String, ByRef W10 As String, ByRef W11 As String, ByRef W12 As String,
                       ByRef W13 As String, ByRef W14 As String, ByRef W15 As String)
      ' Saves aktuall and clears it while the columns are cleared and added, because removing
      ' every column also empties L2's rows and selection, which can raise L2_SelectionChanged.
      ' The caller's value is restored at the end.
      Dim akval As Boolean = Me.aktuall
      Me.aktuall = False
      With L2.Columns
         .Clear()
         ' Only non-empty names produce a column. Each column uses its name as both key and header
         ' and is made unsortable, so the row order stays aligned with the order of L1's items.
         If W1 <> "" Then
            .Add(W1, W1)
            .Item(0).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W2 <> "" Then
            .Add(W2, W2)
            .Item(1).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W3 <> "" Then
            .Add(W3, W3)
            .Item(2).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W4 <> "" Then
            .Add(W4, W4)
            .Item(3).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W5 <> "" Then
            .Add(W5, W5)
            .Item(4).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W6 <> "" Then
            .Add(W6, W6)
            .Item(5).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W7 <> "" Then
            .Add(W7, W7)
            .Item(6).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W8 <> "" Then
            .Add(W8, W8)
            .Item(7).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W9 <> "" Then
            .Add(W9, W9)
            .Item(8).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W10 <> "" Then
            .Add(W10, W10)
            .Item(9).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W11 <> "" Then
            .Add(W11, W11)
            .Item(10).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W12 <> "" Then
            .Add(W12, W12)
            .Item(11).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W13 <> "" Then
            .Add(W13, W13)
            .Item(12).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W14 <> "" Then
            .Add(W14, W14)
            .Item(13).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
         If W15 <> "" Then
            .Add(W14, W14)
            .Item(14).SortMode = DataGridViewColumnSortMode.NotSortable
         End If
      End With
      Me.aktuall = akval
   End Sub

   Private Sub AnzeigeAK()
      ' AnsichsNr is converted to Integer. Views 1 to 3 allow mBo, view 4 disables it, and any
      ' other value leaves mBo as it was.
      Dim AK1 As Integer = AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
      Select Case AK1
         Case 1, 2, 3
            mBo.Enabled = True
         Case 4
            mBo.Enabled = False
      End Select
   End Sub

   Private Sub OK()
      ' Returns before any other work for a top-level node, for a node tagged "2D" by
      ' BrowserAnzeige, or when CAD.Start returns False; these exits come before Fu.FensterEinAus,
      ' so nothing needs undoing.
      If L.SelectedNode.Level <= 0 Then Exit Sub
      If L.SelectedNode.Tag IsNot Nothing Then Exit Sub
      If Not CAD.Start(True, True) Then Exit Sub
      CAD.ZurückAnfang()
      Dim AnstehendeEbene As Integer
      Dim Zeiger As Object, Block As Integer
      Dim BasisPunkt1(,) As Double = {{0, 0, 0}}
      Dim Winkel As Double = 0
      ' ZZZ is the shared MlÜs value scaled by Fu.MassstabSkalierungAsDouble(2). In every view it
      ' is how far the axis lines reach past the part on each side.
      Dim Skal As Double = Fu.MassstabSkalierungAsDouble(2)
      Dim ZZZ As Double = Reg.Lesen("Einstellungen", "MlÜs") * Skal
      'Reihe aus der Tabelle
      Dim Reihe As DataGridViewRow = L2.Rows(AkWahl.Daten(AkWahl.PosDatenSatz).PosListe)
      '------------------------------------------------ 
      Dim Ganz As String
      Dim d1 As Double
      Dim d2 As Double
      Dim s As Double
      Dim d3 As Double
      Dim ImportNr As String
      ' The form is switched off and CAD state is saved here. Every path from this point on must
      ' call CAD.AltParameterSetzen, CAD.BksSetzen, CAD.ZurückEnde and Fu.FensterEinAus(Me, True),
      ' as the paper-space exits and the end of this method do.
      Call Fu.FensterEinAus(Me, False)
      CAD.BksSichernWsetzen()
      CAD.AltParameterSichern()

      ' Read before anything is drawn; together with Block, which is read after drawing, it is
      ' passed to CAD.Rotate and CAD.InsertMR.
      AnstehendeEbene = CAD.LetztesElement
      Dim Zweig As String = ""
      ' d1 is still 0 here; each of the six cases below replaces this value.
      Dim Normnummer As String = d1.ToString
      ' All six cases read cells 1 to 3 as d1, d2 and s. For the ISO standards, Normnummer is the
      ' first cell without its "M", so "M 10 " becomes "10"; for DIN6916 it is d1 as text, and the
      ' fifth cell gives d3. d3 stays 0 for the ISO standards.
      Select Case AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen
         Case "ISO7089"
            Zweig = "OBVAZA|007089"
            Ganz = Reihe.Cells(0).Value
            d1 = Fu.StringInDouble(Reihe.Cells(1).Value)
            d2 = Fu.StringInDouble(Reihe.Cells(2).Value)
            s = Fu.StringInDouble(Reihe.Cells(3).Value)
            Normnummer = Ganz.Replace("M", "").Trim
         Case "ISO7090"
            Zweig = "OBVAZA|007090"
            Ganz = Reihe.Cells(0).Value
            d1 = Fu.StringInDouble(Reihe.Cells(1).Value)
            d2 = Fu.StringInDouble(Reihe.Cells(2).Value)
            s = Fu.StringInDouble(Reihe.Cells(3).Value)
            Normnummer = Ganz.Replace("M", "").Trim
         Case "ISO7091"
            Zweig = "OBVAZA|007091"
            Ganz = Reihe.Cells(0).Value
            d1 = Fu.StringInDouble(Reihe.Cells(1).Value)
            d2 = Fu.StringInDouble(Reihe.Cells(2).Value)
            s = Fu.StringInDouble(Reihe.Cells(3).Value)
            Normnummer = Ganz.Replace("M", "").Trim
         Case "ISO7092"
            Zweig = "OBVAZA|007092"
            Ganz = Reihe.Cells(0).Value
            d1 = Fu.StringInDouble(Reihe.Cells(1).Value)
            d2 = Fu.StringInDouble(Reihe.Cells(2).Value)
            s = Fu.StringInDouble(Reihe.Cells(3).Value)
            Normnummer = Ganz.Replace("M", "").Trim
         Case "ISO7093"
            Zweig = "OBVAZA|007093"
            Ganz = Reihe.Cells(0).Value
            d1 = Fu.StringInDouble(Reihe.Cells(1).Value)
            d2 = Fu.StringInDouble(Reihe.Cells(2).Value)
            s = Fu.StringInDouble(Reihe.Cells(3).Value)
            Normnummer = Ganz.Replace("M", "").Trim
         Case "DIN6916"
            Zweig = "OBVAZA|006916"
            Ganz = Reihe.Cells(0).Value
            d1 = Fu.StringInDouble(Reihe.Cells(1).Value)
            d2 = Fu.StringInDouble(Reihe.Cells(2).Value)
            s = Fu.StringInDouble(Reihe.Cells(3).Value)
            d3 = Fu.StringInDouble(Reihe.Cells(4).Value)
            Normnummer = d1.ToString
      End Select
      ' ImportNr joins standard and view the way the tree keys do, e.g. "ISO7089_1". Each case
      ' below fills BP with x, y and z in columns 0 to 2 around a base point at the origin; column
      ' 3 is used only for circles.
      ImportNr = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen & "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
      Select Case ImportNr
         ' View 1 is a cross-section: points 0 to 3 form the d2 by s rectangle, and points 4 to 7
         ' the two edges at ±d1/2. For d1 = 10.5, d2 = 21 and s = 2, BP(0) to BP(3) are (-10.5,0),
         ' (10.5,0), (10.5,-2) and (-10.5,-2), and the edge lines run at x = ±5.25 from y = 0 to
         ' -2.
         Case "ISO7089_1", "ISO7091_1", "ISO7092_1", "ISO7093_1"     'Ansicht 1
            Dim BP(,) As Double = New Double(9, 3) {}
            Winkel = 270
            BP(0, 0) = BasisPunkt1(0, 0) - (d2 / 2)
            BP(0, 1) = BasisPunkt1(0, 1)
            BP(0, 2) = 0
            BP(1, 0) = BP(0, 0) + d2
            BP(1, 1) = BP(0, 1)
            BP(1, 2) = 0
            BP(2, 0) = BP(1, 0)
            BP(2, 1) = BP(1, 1) - s
            BP(2, 2) = 0
            BP(3, 0) = BP(0, 0)
            BP(3, 1) = BP(0, 1) - s
            BP(3, 2) = 0
            BP(4, 0) = BasisPunkt1(0, 0) - (d1 / 2)
            BP(4, 1) = BasisPunkt1(0, 1)
            BP(4, 2) = 0
            BP(5, 0) = BP(4, 0)
            BP(5, 1) = BP(4, 1) - s
            BP(5, 2) = 0
            BP(6, 0) = BasisPunkt1(0, 0) + (d1 / 2)
            BP(6, 1) = BasisPunkt1(0, 1)
            BP(6, 2) = 0
            BP(7, 0) = BP(6, 0)
            BP(7, 1) = BP(6, 1) - s
            BP(7, 2) = 0
            BP(8, 0) = BasisPunkt1(0, 0)
            BP(8, 1) = BasisPunkt1(0, 1) + ZZZ
            BP(8, 2) = 0
            BP(9, 0) = BasisPunkt1(0, 0)
            BP(9, 1) = BasisPunkt1(0, 1) - s - ZZZ
            BP(9, 2) = 0
            ' vZ picks layer number 1 when unchecked and 3 when checked for the outline; the mBo
            ' lines use 3 and the axis line uses 5, whatever vZ is.
            If vZ.CheckState = CheckState.Unchecked Then
               Call Layer.NummerSeiteSetzen(1, "ME", False)
            Else
               Call Layer.NummerSeiteSetzen(3, "ME", False)
            End If
            Zeiger = CAD.AddLwPolyline(BP, 0, 3, True)
            Call CAD.OBVAZA_TeileNrSchreiben(Zeiger, Zweig, Normnummer, 0, 0, 0)
            If mBo.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(3, "ME", False)
               Call CAD.AddLine(BP, 4, 5, 0, 0)
               Call CAD.AddLine(BP, 6, 7, 0, 0)
            End If
            If mM.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(5, "ME", False)
               Call CAD.AddLine(BP, 8, 9, 0, 0)
            End If
         Case "ISO7090_1"     'Ansicht 1
            ' The same section with both top corners cut at 45° by Lauf = s/2. For d2 = 21 and s =
            ' 2, the outline runs (-9.5,0), (9.5,0), (10.5,-1), (10.5,-2), (-10.5,-2), (-10.5,-1),
            ' so points 0 to 5 form it and points 6 to 9 are the edges at ±d1/2.
            Dim Lauf As Double = s / 2
            Dim BP(,) As Double = New Double(11, 3) {}
            Winkel = 270
            BP(0, 0) = BasisPunkt1(0, 0) - (d2 / 2) + Lauf
            BP(0, 1) = BasisPunkt1(0, 1)
            BP(0, 2) = 0
            BP(1, 0) = BP(0, 0) + d2 - Lauf - Lauf
            BP(1, 1) = BP(0, 1)
            BP(1, 2) = 0
            BP(2, 0) = BP(1, 0) + Lauf
            BP(2, 1) = BP(1, 1) - Lauf
            BP(2, 2) = 0
            BP(3, 0) = BP(2, 0)
            BP(3, 1) = BP(2, 1) - Lauf
            BP(3, 2) = 0
            BP(4, 0) = BP(3, 0) - d2
            BP(4, 1) = BP(3, 1)
            BP(4, 2) = 0
            BP(5, 0) = BP(4, 0)
            BP(5, 1) = BP(4, 1) + Lauf
            BP(5, 2) = 0
            BP(6, 0) = BasisPunkt1(0, 0) - (d1 / 2)
            BP(6, 1) = BasisPunkt1(0, 1)
            BP(6, 2) = 0
            BP(7, 0) = BP(6, 0)
            BP(7, 1) = BP(6, 1) - s
            BP(7, 2) = 0
            BP(8, 0) = BasisPunkt1(0, 0) + (d1 / 2)
            BP(8, 1) = BasisPunkt1(0, 1)
            BP(8, 2) = 0
            BP(9, 0) = BP(8, 0)
            BP(9, 1) = BP(8, 1) - s
            BP(9, 2) = 0
            BP(10, 0) = BasisPunkt1(0, 0)
            BP(10, 1) = BasisPunkt1(0, 1) + ZZZ
            BP(10, 2) = 0
            BP(11, 0) = BasisPunkt1(0, 0)
            BP(11, 1) = BasisPunkt1(0, 1) - s - ZZZ
            BP(11, 2) = 0
            If vZ.CheckState = CheckState.Unchecked Then
               Call Layer.NummerSeiteSetzen(1, "ME", False)
            Else
               Call Layer.NummerSeiteSetzen(3, "ME", False)
            End If
            Zeiger = CAD.AddLwPolyline(BP, 0, 5, True)
            Call CAD.OBVAZA_TeileNrSchreiben(Zeiger, Zweig, Normnummer, 0, 0, 0)
            If mBo.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(3, "ME", False)
               Call CAD.AddLine(BP, 6, 7, 0, 0)
               Call CAD.AddLine(BP, 8, 9, 0, 0)
            End If
            If mM.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(5, "ME", False)
               Call CAD.AddLine(BP, 10, 11, 0, 0)
            End If
         Case "DIN6916_1"     'Ansicht 1
            Dim Lauf As Double = s / 2
            Dim BP(,) As Double = New Double(13, 3) {}
            Winkel = 270
            BP(0, 0) = BasisPunkt1(0, 0) - (d2 / 2) + Lauf
            BP(0, 1) = BasisPunkt1(0, 1)
            BP(0, 2) = 0
            BP(1, 0) = BP(0, 0) + d2 - Lauf - Lauf
            BP(1, 1) = BP(0, 1)
            BP(1, 2) = 0
            BP(2, 0) = BP(1, 0) + Lauf
            BP(2, 1) = BP(1, 1) - Lauf
            BP(2, 2) = 0
            BP(3, 0) = BP(2, 0)
            BP(3, 1) = BP(2, 1) - Lauf
            BP(3, 2) = 0
            BP(4, 0) = BP(3, 0) - d2
            BP(4, 1) = BP(3, 1)
            BP(4, 2) = 0
            BP(5, 0) = BP(4, 0)
            BP(5, 1) = BP(4, 1) + Lauf
            BP(5, 2) = 0
            BP(6, 0) = BasisPunkt1(0, 0) - (d1 / 2) - d3
            BP(6, 1) = BasisPunkt1(0, 1)
            BP(6, 2) = 0
            BP(7, 0) = BasisPunkt1(0, 0) - (d1 / 2)
            BP(7, 1) = BasisPunkt1(0, 1) - d3
            BP(7, 2) = 0
            BP(8, 0) = BP(7, 0)
            BP(8, 1) = BP(6, 1) - s
            BP(8, 2) = 0
            BP(9, 0) = BasisPunkt1(0, 0) + (d1 / 2) + d3
            BP(9, 1) = BP(6, 1)
            BP(9, 2) = 0
            BP(10, 0) = BasisPunkt1(0, 0) + (d1 / 2)
            BP(10, 1) = BP(7, 1)
            BP(10, 2) = 0
            BP(11, 0) = BP(10, 0)
            BP(11, 1) = BP(8, 1)
            BP(11, 2) = 0
            BP(12, 0) = BasisPunkt1(0, 0)
            BP(12, 1) = BasisPunkt1(0, 1) + ZZZ
            BP(12, 2) = 0
            BP(13, 0) = BasisPunkt1(0, 0)
            BP(13, 1) = BasisPunkt1(0, 1) - s - ZZZ
            BP(13, 2) = 0
            If vZ.CheckState = CheckState.Unchecked Then
               Call Layer.NummerSeiteSetzen(1, "ME", False)    'Bohrungstechnische Zeichnung
            Else
               Call Layer.NummerSeiteSetzen(3, "ME", False)
            End If
            Zeiger = CAD.AddLwPolyline(BP, 0, 5, True)
            Call CAD.OBVAZA_TeileNrSchreiben(Zeiger, Zweig, Normnummer, 0, 0, 0)
            If mBo.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(3, "ME", False)
               Call CAD.AddLwPolyline(BP, 6, 8, False)
               Call CAD.AddLwPolyline(BP, 9, 11, False)
               Call CAD.AddLine(BP, 7, 10, 0, 0)
            End If
            If mM.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(5, "ME", False)
               Zeiger = CAD.AddLine(BP, 12, 13, 0, 0)
            End If
         ' View 2 is the top view. Column 3 of rows 4 to 7 holds d2/2, d1/2, d2/2 - Lauf and d1/2
         ' + d3, all centred on the origin, and CAD.AddCircle receives the row index. Rows 0 to 3
         ' are the two axis lines, each reaching ZZZ beyond d2/2.
         Case "ISO7089_2", "ISO7090_2", "ISO7090_3", "ISO7091_2", "ISO7092_2", "ISO7093_2", "DIN6916_2", "DIN6916_3"   'Ansicht 2
            Dim BP(,) As Double = New Double(7, 3) {}
            Dim Lauf As Double = s / 2
            Winkel = 270
            BP(0, 0) = BasisPunkt1(0, 0) - (d2 / 2) - ZZZ
            BP(0, 1) = BasisPunkt1(0, 1)
            BP(0, 2) = 0
            BP(1, 0) = BasisPunkt1(0, 0) + (d2 / 2) + ZZZ
            BP(1, 1) = BasisPunkt1(0, 1)
            BP(1, 2) = 0
            BP(2, 0) = BasisPunkt1(0, 0)
            BP(2, 1) = BasisPunkt1(0, 1) + (d2 / 2) + ZZZ
            BP(2, 2) = 0
            BP(3, 0) = BasisPunkt1(0, 0)
            BP(3, 1) = BasisPunkt1(0, 1) - (d2 / 2) - ZZZ
            BP(3, 2) = 0
            BP(4, 0) = BasisPunkt1(0, 0)
            BP(4, 1) = BasisPunkt1(0, 1)
            BP(4, 2) = 0
            BP(4, 3) = d2 / 2
            BP(5, 0) = BasisPunkt1(0, 0)
            BP(5, 1) = BasisPunkt1(0, 1)
            BP(5, 2) = 0
            BP(5, 3) = d1 / 2
            BP(6, 0) = BasisPunkt1(0, 0)
            BP(6, 1) = BasisPunkt1(0, 1)
            BP(6, 2) = 0
            BP(6, 3) = (d2 / 2) - Lauf
            BP(7, 0) = BasisPunkt1(0, 0)
            BP(7, 1) = BasisPunkt1(0, 1)
            BP(7, 2) = 0
            BP(7, 3) = (d1 / 2) + d3
            If vZ.CheckState = CheckState.Unchecked Then
               Call Layer.NummerSeiteSetzen(1, "ME", False)
            Else
               Call Layer.NummerSeiteSetzen(3, "ME", False)
            End If
            Zeiger = CAD.AddCircle(BP, 4)
            Call CAD.OBVAZA_TeileNrSchreiben(Zeiger, Zweig, Normnummer, 0, 0, 0)
            ' With mBo checked, the d1/2 circle is added, and DIN6916 views also get the d1/2 + d3
            ' circle, on layer number 3 in view 3; without mBo, none of these circles appear.
            If mBo.CheckState = CheckState.Checked Then
               Call CAD.AddCircle(BP, 5)
               Select Case ImportNr
                  Case "DIN6916_2"
                     Call CAD.AddCircle(BP, 7)
                  Case "DIN6916_3"
                     Call Layer.NummerSeiteSetzen(3, "ME", False)
                     Call CAD.AddCircle(BP, 7)
               End Select
            End If
            ' ISO7090 and DIN6916 always get the d2/2 - Lauf circle: on layer number 3 in view 3,
            ' and on whatever layer is current in view 2.
            Select Case ImportNr
               Case "ISO7090_2", "DIN6916_2"
                  Call CAD.AddCircle(BP, 6)
               Case "ISO7090_3", "DIN6916_3"
                  Call Layer.NummerSeiteSetzen(3, "ME", False)
                  Call CAD.AddCircle(BP, 6)
            End Select
            If mM.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(5, "ME", False)
               Call CAD.AddLine(BP, 0, 1, 0, 0)
               Call CAD.AddLine(BP, 2, 3, 0, 0)
            End If
         ' View 4 builds a solid, so when CAD.ImPapierbereich is True it restores what was saved
         ' above and leaves without drawing.
         Case "ISO7089_4", "ISO7091_4", "ISO7092_4", "ISO7093_4"   'Ansicht 4
            Dim BP(,) As Double = New Double(8, 3) {}
            Winkel = 0
            If CAD.ImPapierbereich() Then
               Call CAD.AltParameterSetzen()
               CAD.BksSetzen()
               CAD.ZurückEnde()
               Call Fu.FensterEinAus(Me, True)
               Exit Sub
            End If
            ' Points 0 to 4 form a closed half-section from x = d1/2 to d2/2 and y = 0 to -s, with
            ' point 4 repeating point 0. CAD.AddRegion receives them, and CAD.AddRevolvedSolid
            ' gets point 7 (the origin) and point 8 = (0,1,0) as its axis arguments.
            BP(0, 0) = BasisPunkt1(0, 0) + (d1 / 2)
            BP(0, 1) = BasisPunkt1(0, 1)
            BP(0, 2) = BasisPunkt1(0, 2)
            BP(1, 0) = BasisPunkt1(0, 0) + (d2 / 2)
            BP(1, 1) = BP(0, 1)
            BP(1, 2) = BasisPunkt1(0, 2)
            BP(2, 0) = BP(1, 0)
            BP(2, 1) = BP(1, 1) - s
            BP(2, 2) = BasisPunkt1(0, 2)
            BP(3, 0) = BP(0, 0)
            BP(3, 1) = BP(2, 1)
            BP(3, 2) = BasisPunkt1(0, 2)
            BP(4, 0) = BP(0, 0)
            BP(4, 1) = BP(0, 1)
            BP(4, 2) = BasisPunkt1(0, 2)
            BP(5, 0) = BasisPunkt1(0, 0)
            BP(5, 1) = BasisPunkt1(0, 1) + ZZZ
            BP(5, 2) = 0
            BP(6, 0) = BasisPunkt1(0, 0)
            BP(6, 1) = BasisPunkt1(0, 1) - s - ZZZ
            BP(6, 2) = 0
            BP(7, 0) = BasisPunkt1(0, 0)
            BP(7, 1) = BasisPunkt1(0, 1)
            BP(7, 2) = 0
            BP(8, 0) = 0
            BP(8, 1) = 1
            BP(8, 2) = 0
            If vZ.CheckState = CheckState.Unchecked Then
               Call Layer.NummerSeiteSetzen(1, "ME", False)
            Else
               Call Layer.NummerSeiteSetzen(3, "ME", False)
            End If

            Zeiger = CAD.AddRevolvedSolid(CAD.AddRegion(BP, 0, 4), BP, 7, 8)
            Call CAD.OBVAZA_TeileNrSchreiben(Zeiger, Zweig, Normnummer, 0, 0, 0)
            If mM.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(5, "ME", False)
               Call CAD.AddLine(BP, 5, 6, 0, 0)
            End If
            Block = CAD.LetztesElement
            ' The elements from AnstehendeEbene to Block are rotated about X by 1.5707964, roughly
            ' π/2, around the base point.
            Call CAD.Rotate(AnstehendeEbene, Block, BasisPunkt1, "X"c, 1.5707964!)
         Case "ISO7090_4"  'Ansicht 4
            Dim BP(,) As Double = New Double(9, 3) {}
            Dim Lauf As Double = s / 2
            Winkel = 0
            If CAD.ImPapierbereich() Then
               Call CAD.AltParameterSetzen()
               CAD.BksSetzen()
               CAD.ZurückEnde()
               Call Fu.FensterEinAus(Me, True)
               Exit Sub
            End If
            ' Same as the plain view 4, except that the outer top corner is cut by Lauf = s/2,
            ' which adds one point: points 0 to 5 close the profile, and points 8 and 9 are the
            ' axis arguments.
            BP(0, 0) = BasisPunkt1(0, 0) + (d1 / 2)
            BP(0, 1) = BasisPunkt1(0, 1)
            BP(0, 2) = 0
            BP(1, 0) = BasisPunkt1(0, 0) + (d2 / 2) - Lauf
            BP(1, 1) = BasisPunkt1(0, 1)
            BP(1, 2) = BasisPunkt1(0, 2)
            BP(2, 0) = BP(1, 0) + Lauf
            BP(2, 1) = BP(1, 1) - Lauf
            BP(2, 2) = BasisPunkt1(0, 2)
            BP(3, 0) = BP(2, 0)
            BP(3, 1) = BP(2, 1) - Lauf
            BP(3, 2) = BasisPunkt1(0, 2)
            BP(4, 0) = BP(0, 0)
            BP(4, 1) = BP(3, 1)
            BP(4, 2) = BasisPunkt1(0, 2)
            BP(5, 0) = BP(0, 0)
            BP(5, 1) = BP(0, 1)
            BP(5, 2) = BasisPunkt1(0, 2)
            BP(6, 0) = BasisPunkt1(0, 0)
            BP(6, 1) = BasisPunkt1(0, 1) + ZZZ
            BP(6, 2) = 0
            BP(7, 0) = BasisPunkt1(0, 0)
            BP(7, 1) = BasisPunkt1(0, 1) - s - ZZZ
            BP(7, 2) = 0
            BP(8, 0) = BasisPunkt1(0, 0)
            BP(8, 1) = BasisPunkt1(0, 1)
            BP(8, 2) = 0
            BP(9, 0) = 0
            BP(9, 1) = 1
            BP(9, 2) = 0
            If vZ.CheckState = CheckState.Unchecked Then
               Call Layer.NummerSeiteSetzen(1, "ME", False)
            Else
               Call Layer.NummerSeiteSetzen(3, "ME", False)
            End If
            Zeiger = CAD.AddRevolvedSolid(CAD.AddRegion(BP, 0, 5), BP, 8, 9)
            Call CAD.OBVAZA_TeileNrSchreiben(Zeiger, Zweig, Normnummer, 0, 0, 0)
            If mM.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(5, "ME", False)
               Call CAD.AddLine(BP, 6, 7, 0, 0)
            End If
            Block = CAD.LetztesElement
            Zeiger = CAD.Rotate(AnstehendeEbene, Block, BasisPunkt1, "X"c, 1.5707964!)
         Case "DIN6916_4"  'Ansicht 4
            Dim BP(,) As Double = New Double(10, 3) {}
            Dim Lauf As Double = s / 2
            Winkel = 0
            If CAD.ImPapierbereich() Then
               Call CAD.AltParameterSetzen()
               CAD.BksSetzen()
               CAD.ZurückEnde()
               Call Fu.FensterEinAus(Me, True)
               Exit Sub
            End If
            ' The DIN6916 profile starts at (d1/2 + d3, 0), crosses the cut outer corner down to y
            ' = -s, returns to x = d1/2, rises to (d1/2, -d3) and closes at the start, so points 0
            ' to 6 form it.
            BP(0, 0) = BasisPunkt1(0, 0) + (d1 / 2) + d3
            BP(0, 1) = BasisPunkt1(0, 1)
            BP(0, 2) = 0
            BP(1, 0) = BasisPunkt1(0, 0) + (d2 / 2) - Lauf
            BP(1, 1) = BP(0, 1)
            BP(1, 2) = 0
            BP(2, 0) = BP(1, 0) + Lauf
            BP(2, 1) = BP(1, 1) - Lauf
            BP(2, 2) = 0
            BP(3, 0) = BP(2, 0)
            BP(3, 1) = BP(2, 1) - Lauf
            BP(3, 2) = 0
            BP(4, 0) = BasisPunkt1(0, 0) + (d1 / 2)
            BP(4, 1) = BP(3, 1)
            BP(4, 2) = 0
            BP(5, 0) = BP(4, 0)
            BP(5, 1) = BP(0, 1) - d3
            BP(5, 2) = 0
            BP(6, 0) = BP(0, 0)
            BP(6, 1) = BP(0, 1)
            BP(6, 2) = 0
            BP(7, 0) = BasisPunkt1(0, 0)
            BP(7, 1) = BasisPunkt1(0, 1) + ZZZ
            BP(7, 2) = 0
            BP(8, 0) = BasisPunkt1(0, 0)
            BP(8, 1) = BasisPunkt1(0, 1) - s - ZZZ
            BP(8, 2) = 0
            BP(9, 0) = BasisPunkt1(0, 0)
            BP(9, 1) = BasisPunkt1(0, 1)
            BP(9, 2) = 0
            BP(10, 0) = 0
            BP(10, 1) = 1
            BP(10, 2) = 0
            If vZ.CheckState = CheckState.Unchecked Then
               Call Layer.NummerSeiteSetzen(1, "ME", False)
            Else
               Call Layer.NummerSeiteSetzen(3, "ME", False)
            End If
            Zeiger = CAD.AddRevolvedSolid(CAD.AddRegion(BP, 0, 6), BP, 9, 10)
            Call CAD.OBVAZA_TeileNrSchreiben(Zeiger, Zweig, Normnummer, 0, 0, 0)
            If mM.CheckState = CheckState.Checked Then
               Call Layer.NummerSeiteSetzen(5, "ME", False)
               Call CAD.AddLine(BP, 7, 8, 0, 0)
            End If
            Block = CAD.LetztesElement
            Zeiger = CAD.Rotate(AnstehendeEbene, Block, BasisPunkt1, "X"c, 1.5707964!)
      End Select
      ' Block is read again after drawing, and this value is the one passed to CAD.InsertMR.
      Block = CAD.LetztesElement
      Try
         ' Values 1 and 2 run the same steps: Layer.NullSetzen, then, after insertion, the part
         ' number is written to the element just before the last one. Any exception is discarded
         ' so that the restore calls after the Try always run.
         Select Case CInt(Reg.Lesen("Einstellungen", "aB"))
            Case 0    'mit Basispunkt einfügen
               Call CAD.InsertMR(AnstehendeEbene, Block, "ZENDERO_SCHEIBEN_", Winkel, Zweig, Normnummer, False, -1)
            Case 1    'mit 0-Punkt einfügen 
               Call Layer.NullSetzen()
               Call CAD.InsertMR(AnstehendeEbene, Block, "ZENDERO_SCHEIBEN_", Winkel, Zweig, Normnummer, False, -1)
               Zeiger = CAD.Bereich.item(CAD.LetztesElement - 1)
               Call CAD.OBVAZA_TeileNrSchreiben(Zeiger, Zweig, Normnummer, 0, 0, 0)
            Case 2    'als Abbild einfügen
               Call Layer.NullSetzen()
               Call CAD.InsertMR(AnstehendeEbene, Block, "ZENDERO_SCHEIBEN_", Winkel, Zweig, Normnummer, False, -1)
               Zeiger = CAD.Bereich.item(CAD.LetztesElement - 1)
               Call CAD.OBVAZA_TeileNrSchreiben(Zeiger, Zweig, Normnummer, 0, 0, 0)
         End Select
      Catch ex As Exception
      End Try
      Call CAD.AltParameterSetzen()
      CAD.BksSetzen()
      CAD.ZurückEnde()
      Call Fu.FensterEinAus(Me, True)
   End Sub

   Private Sub FormVordergrund(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L2.MouseMove, L.MouseMove, SC1.Panel1.MouseMove, InfoBild.MouseMove, mnuTsAus.MouseMove, mnuTS.MouseMove
      ' Mouse movement over the tree, the table, the splitter panel, the picture and the menu
      ' items all passes this form to Fu.FormVordergrund.
      Call Fu.FormVordergrund(Me)
   End Sub

   ''' <summary>
   ''' One entry per standard. Normnamen must equal a top-level tree key and a case in ListeEinlesen
   ''' and OK. AnsichsNr is the view suffix "1" to "4" of the child keys, kept as text. PosListe is
   ''' the row index that L1 and L2 share.
   ''' </summary>
   Public Structure Datensatz
      Public Normnamen As String
      Public AnsichsNr As String
      Public PosListe As Short
   End Structure

   ''' <summary>
   ''' Daten holds the entries in the order of the "Wahl" string, and PosDatenSatz is the index of
   ''' the active entry; every lookup goes through AkWahl.Daten(AkWahl.PosDatenSatz).
   ''' </summary>
   Public Structure ListenWahl
      Public Daten() As Datensatz
      Public PosDatenSatz As Short
   End Structure
End Class
