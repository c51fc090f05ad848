' Handles the gear window's menu commands, option switches, tree browser of gear kinds and views,
' and the input panel layout for the chosen kind. Choices are stored with Reg.Schreiben, either
' under "Einstellungen" or under the form's Key, and read back with Reg.Lesen. The shared flag
' aktuall gates most handlers, so changes the form makes to its own controls do not write settings
' or trigger a recalculation. A tree selection updates the current record in AkWahl, and
' AnzeigenAK then switches panels and calls ZahnradAnzeigeBerechnungAK. BrowserAnzeige builds node
' keys of the form Normnamen_AnsichsNr, and the selection handler and BrowserAnzeigeArtSetzen both
' rely on that form.
Option Explicit On

Partial Public Class Zahnrad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While False, every handler that tests it returns at once, so code can change controls
    ''' without writes or recalculation; code that clears it puts it back afterwards.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' Holds the data records (Normnamen, AnsichsNr), and PosDatenSatz is the index of the current
    ''' one; the tree handlers and AnzeigenAK read and change it.
    ''' </summary>
    Private AkWahl As ListenWahl

    ''' <summary>
    ''' Passed to Fu.FensterAnpassen whenever the menu state changes the window layout.
    ''' </summary>
    Public Const StartCode As String = "M_ZA"

    Private Sub ZS_LG_M_Click(sender As Object, e As EventArgs) Handles ZS_LG_M.Click
        If Not aktuall Then Exit Sub

        ' Takes a measured value through CAD for this input and then recomputes with the new
        ' value.
        CAD.Eingabe_Messen(Me, ZS_LG_M)
        ZahnradAnzeigeBerechnungAK()
    End Sub

    Private Sub vZ_CheckedChanged(sender As Object, e As EventArgs) Handles vZ.CheckedChanged
        If Not aktuall Then Exit Sub
        ' CheckState is stored as an integer, so all three states (0 unchecked, 1 checked, 2
        ' indeterminate) are kept, not just a Boolean.
        Reg.Schreiben("Einstellungen", "vZ", CInt(vZ.CheckState))
    End Sub

    Private Sub mM_CheckedChanged(sender As Object, e As EventArgs) Handles mM.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben("Einstellungen", "mM", CInt(mM.CheckState))
    End Sub

    Private Sub mH_CheckedChanged(sender As Object, e As EventArgs) Handles mH.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben("Einstellungen", "mH", CInt(mH.CheckState))
    End Sub

    Private Sub aB0_CheckedChanged(sender As Object, e As EventArgs) Handles aB0.CheckedChanged
        If Not aktuall Then Exit Sub
        ' aB0, aB1 and aB2 share the setting "aB"; each button writes its own index rather than
        ' reading Checked.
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

    Private Sub VR1_CheckedChanged(sender As Object, e As EventArgs) Handles VR1.CheckedChanged
        ' Acts only for the button that becomes checked. Clearing "m" makes ModulListeAnzeigen
        ' fall back to the first module of the newly chosen list.
        If aktuall And VR1.Checked Then
            Reg.Schreiben(Key, "VR", 1)
            Reg.Schreiben(Key, "m", "")

            ModulListeAnzeigen()
            ZahnradAnzeigeBerechnungAK()
        End If
    End Sub

    Private Sub VR2_CheckedChanged(sender As Object, e As EventArgs) Handles VR2.CheckedChanged
        If aktuall And VR2.Checked Then
            Reg.Schreiben(Key, "VR", 2)
            Reg.Schreiben(Key, "m", "")

            ModulListeAnzeigen()
            ZahnradAnzeigeBerechnungAK()
        End If
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        If Not aktuall Then Exit Sub

        ' Saves the menu check state first, because FensterAnpassen reads the stored settings when
        ' it rearranges the window.
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fu.FensterAnpassen(Me, Key, 4, StartCode, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK.Click
        OK()
    End Sub

    Private Sub AnimationStart_Click_1(sender As Object, e As EventArgs) Handles AnimationStart.Click
        ' Das Animationsfenster ist nicht Teil des Programms: Hinweis wie für ein nicht vorhandenes Modul.
        MsgBox(Te(44) & vbNewLine & Te(45) & vbNewLine & "ZahnradAnimation", vbInformation, "PM-Info")
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click

        ' Cleared while minimising so that handlers raised by the state change do nothing, then
        ' set again.
        aktuall = False

        Me.WindowState = FormWindowState.Minimized

        aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("zahnrader.html")
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

    Private Sub L_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L.AfterSelect

        If Not aktuall Then Exit Sub

        Dim nod As TreeNode = e.Node
        ' A view node key such as "ZAN780_2" splits into a name and a view number, while a group
        ' key such as "ZAN780" gives a single part.
        Dim Found As Array = nod.Name.Split("_")

        If Found.Length > 1 Then
            ' For the current record only the view number changes.
            If Found(0) = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = Found(1)
            Else
                ' Otherwise it looks for the record with that name. Example: "ZAN780_2" while
                ' ZA780 is current moves PosDatenSatz to the ZAN780 record and sets its view to
                ' "2". With no match, the current record keeps its position and receives the view.
                For i As Short = 0 To AkWahl.Daten.Length - 1
                    If Found(0) = AkWahl.Daten(i).Normnamen Then
                        AkWahl.PosDatenSatz = i
                        Exit For
                    End If
                Next
                AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr = Found(1)
            End If
        Else
            ' A group node changes the record only. AnsichsNr keeps its earlier value, and the
            ' first record whose name starts with the key is chosen.
            If Found(0) <> AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen Then
                For i As Short = 0 To AkWahl.Daten.Length - 1
                    If AkWahl.Daten(i).Normnamen.StartsWith(Found(0)) Then
                        AkWahl.PosDatenSatz = i
                        Exit For
                    End If
                Next i
            End If
        End If

        AnzeigenAK()
    End Sub

    Private Sub L_DoubleClick(sender As Object, e As EventArgs) Handles L.DoubleClick
        ' A view of "0" means no single view has been chosen, so a double-click does nothing; any
        ' other view is accepted through OK.
        Dim s As String = AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr
        If s = "0" Then Exit Sub

        OK()
    End Sub

#Region "Browser"

    Private Sub mnuText_Click(sender As Object, e As EventArgs) Handles mnuText.Click
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuTextUndBilder_Click(sender As Object, e As EventArgs) Handles mnuTextUndBilder.Click
        Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
        BrowserAnzeigeArtSetzen()
    End Sub

    Private Sub mnuErweitern_Click(sender As Object, e As EventArgs) Handles mnuErweitern.Click
        L.ExpandAll()
    End Sub

    Private Sub mnuReduzieren_Click(sender As Object, e As EventArgs) Handles mnuReduzieren.Click
        L.CollapseAll()
    End Sub

    Private Sub BrowserAnzeigeArtSetzen()

        ' The current aktuall value is saved so that rebuilding the tree and reselecting a node
        ' cannot run L_AfterSelect's work. The value is restored at the end.
        Dim a = aktuall

        ' Only 1 (text only) and 2 (text with pictures) change the tree's look; any other stored
        ' value leaves the tree's styling as it is.
        Select Case Reg.Lesen(Key, "BrowserAnzeigeArt")
            Case 1
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 1)
                mnuText.Checked = True
                mnuTextUndBilder.Checked = False
                L.ImageList = Nothing
                ' Rows are 20 high in text mode and 60 high when the image list is attached, so
                ' that the pictures fit.
                L.ItemHeight = 20
                L.Indent = 0
                L.Font = New Drawing.Font(L.Font.Name, 8, L.Font.Style, L.Font.Unit)
            Case 2
                Reg.Schreiben(Key, "BrowserAnzeigeArt", 2)
                mnuTextUndBilder.Checked = True
                mnuText.Checked = False
                L.ImageList = ImagelistFürListe
                L.ItemHeight = 60
                L.Indent = 0
                L.Font = New Drawing.Font(L.Font.Name, 10, L.Font.Style, L.Font.Unit)
        End Select

        aktuall = False
        BrowserAnzeige()
        L.Refresh()

        ' After the rebuild, the current record's node is looked up again so that the selection
        ' survives the change of display mode.
        With AkWahl.Daten(AkWahl.PosDatenSatz)
            ' Node keys have the form Normnamen_AnsichsNr, the same keys BrowserAnzeige builds, so
            ' the last chosen view is selected again. With a view of "0" the group key is used.
            Dim Nod() = L.Nodes.Find(If(.AnsichsNr = "0", .Normnamen, .Normnamen & "_" & .AnsichsNr), True)

            ' Find returns an empty array when no key matches; a nonzero length counts as True
            ' here.
            If Nod.Length Then
                ' Only a view node is expanded; a group node is simply selected.
                If .AnsichsNr <> "0" Then Nod(0).Expand()
                L.SelectedNode = Nod(0)
            End If
        End With

        aktuall = a

    End Sub

    Private Sub BrowserAnzeige()

        ' Rebuilds the tree: six groups, each with five child views "_1" to "_5". Image indexes
        ' come in blocks of five per group: the root takes the first, views 1 to 4 take the next
        ' four, and view 5 reuses the root's image. Example: ZAN780 uses root 5, views 6 to 9, and
        ' 5 again for view 5.
        L.Nodes.Clear()
        Dim RK As TreeNode

        Dim Nom As String

        Nom = "ZA780"
        RK = L.Nodes.Add(Nom, Sp.ZA(20), 0, 0)
        RK.Nodes.Add(Nom & "_1", Sp.ZA(26), 1, 1)
        RK.Nodes.Add(Nom & "_2", Sp.ZA(27), 2, 2)
        RK.Nodes.Add(Nom & "_3", Sp.ZA(28), 3, 3)
        RK.Nodes.Add(Nom & "_4", Sp.ZA(29), 4, 4)
        RK.Nodes.Add(Nom & "_5", Sp.ZA(30), 0, 0)
        ' When ProgArtWahl is 0, the last view added (_5) is shown in grey and tagged "2D". The
        ' same step is repeated for each group.
        If Definitionen.Programm.ProgArtWahl = 0 Then
            RK.Nodes.Item(RK.Nodes.Count - 1).ForeColor = Color.Gray
            RK.Nodes.Item(RK.Nodes.Count - 1).Tag = "2D"
        End If

        Nom = "ZAN780"
        RK = L.Nodes.Add(Nom, Sp.ZA(21), 5, 5)
        RK.Nodes.Add(Nom & "_1", Sp.ZA(26), 6, 6)
        RK.Nodes.Add(Nom & "_2", Sp.ZA(27), 7, 7)
        RK.Nodes.Add(Nom & "_3", Sp.ZA(28), 8, 8)
        RK.Nodes.Add(Nom & "_4", Sp.ZA(29), 9, 9)
        RK.Nodes.Add(Nom & "_5", Sp.ZA(30), 5, 5)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            RK.Nodes.Item(RK.Nodes.Count - 1).ForeColor = Color.Gray
            RK.Nodes.Item(RK.Nodes.Count - 1).Tag = "2D"
        End If

        Nom = "ZANN780"
        RK = L.Nodes.Add(Nom, Sp.ZA(22), 10, 10)
        RK.Nodes.Add(Nom & "_1", Sp.ZA(26), 11, 11)
        RK.Nodes.Add(Nom & "_2", Sp.ZA(27), 12, 12)
        RK.Nodes.Add(Nom & "_3", Sp.ZA(28), 13, 13)
        RK.Nodes.Add(Nom & "_4", Sp.ZA(29), 14, 14)
        RK.Nodes.Add(Nom & "_5", Sp.ZA(30), 10, 10)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            RK.Nodes.Item(RK.Nodes.Count - 1).ForeColor = Color.Gray
            RK.Nodes.Item(RK.Nodes.Count - 1).Tag = "2D"
        End If

        Nom = "ZI780"
        RK = L.Nodes.Add(Nom, Sp.ZA(23), 15, 15)
        RK.Nodes.Add(Nom & "_1", Sp.ZA(26), 16, 16)
        RK.Nodes.Add(Nom & "_2", Sp.ZA(27), 17, 17)
        RK.Nodes.Add(Nom & "_3", Sp.ZA(28), 18, 18)
        RK.Nodes.Add(Nom & "_4", Sp.ZA(29), 19, 19)
        RK.Nodes.Add(Nom & "_5", Sp.ZA(30), 15, 15)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            RK.Nodes.Item(RK.Nodes.Count - 1).ForeColor = Color.Gray
            RK.Nodes.Item(RK.Nodes.Count - 1).Tag = "2D"
        End If

        Nom = "ZS780"
        RK = L.Nodes.Add(Nom, Sp.ZA(24), 20, 20)
        RK.Nodes.Add(Nom & "_1", Sp.ZA(26), 21, 21)
        RK.Nodes.Add(Nom & "_2", Sp.ZA(27), 22, 22)
        RK.Nodes.Add(Nom & "_3", Sp.ZA(28), 23, 23)
        RK.Nodes.Add(Nom & "_4", Sp.ZA(29), 24, 24)
        RK.Nodes.Add(Nom & "_5", Sp.ZA(30), 20, 20)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            RK.Nodes.Item(RK.Nodes.Count - 1).ForeColor = Color.Gray
            RK.Nodes.Item(RK.Nodes.Count - 1).Tag = "2D"
        End If

        Nom = "ZSR780"
        RK = L.Nodes.Add(Nom, Sp.ZA(25), 25, 25)
        RK.Nodes.Add(Nom & "_1", Sp.ZA(26), 26, 26)
        RK.Nodes.Add(Nom & "_2", Sp.ZA(27), 27, 27)
        RK.Nodes.Add(Nom & "_3", Sp.ZA(28), 28, 28)
        RK.Nodes.Add(Nom & "_4", Sp.ZA(29), 29, 29)
        RK.Nodes.Add(Nom & "_5", Sp.ZA(30), 25, 25)
        If Definitionen.Programm.ProgArtWahl = 0 Then
            RK.Nodes.Item(RK.Nodes.Count - 1).ForeColor = Color.Gray
            RK.Nodes.Item(RK.Nodes.Count - 1).Tag = "2D"
        End If

    End Sub

#End Region

#Region "Anzeigen"

    Private Sub ModulListeAnzeigen()
        'ModulListe Modul_L. Text füllen
        'Reihe 1 und 2


        Dim ml As String = ""
        ' The stored VR chooses which module series fills the list. The values are kept as strings
        ' with decimal commas, exactly as displayed; any other VR leaves ml empty, and the split
        ' then gives one empty item.
        Select Case CInt(Reg.Lesen(Key, "VR"))
            Case 1
                ml = "0,1|0,12|0,16|0,2|0,25|0,3|0,4|0,5|0,6|0,7|0,8|0,9|1|1,25|1,5|2|2,5|3|4|5|6|8|10|12|16|20|25|32|40|50|60"
            Case 2
                ml = "0,11|0,14|0,18|0,22|0,28|0,35|0,45|0,55|0,65|0,75|0,85|0,95|1,125|1,375|1,75|2,25|2,75|3,5|4,5|5,5|7|9|11|14|18|22|28|36|45|55|70"
        End Select

        Dim d As Array = ml.Split("|")
        Dim i As Short

        Dim wert As String

        Modul_L.Items.Clear()
        For i = 0 To d.Length - 1
            Modul_L.Items.Add(d(i))
        Next i
        ' An empty stored module, for example just after VR changed, selects the first list entry
        ' and saves it back so the choice persists.
        wert = Reg.Lesen(Key, "m")
        If wert = "" Then
            Modul_L.Text = Modul_L.Items(0)
            Reg.Schreiben(Key, "m", Modul_L.Text)


        Else
            Modul_L.Text = wert
        End If


    End Sub

    Private Sub AnzeigenAK()
        ' Seven visibility flags, applied in fixed order to the panels below: outer, outer N,
        ' outer NN, inner, rack, tooth count, tip clearance.
        Dim bO() As Boolean

        Dim NrName As String = AkWahl.Daten(AkWahl.PosDatenSatz).Normnamen

        Select Case NrName
            Case "ZA780"
                bO = {True, False, False, False, False, True, True}
                Fu.BildAnzeigen("ZahnradZA780.WMF", InfoBild)
            Case "ZAN780"
                bO = {True, True, False, False, False, True, True}
                Fu.BildAnzeigen("ZahnradZAN780.WMF", InfoBild)
            Case "ZANN780"
                bO = {True, True, True, False, False, True, True}
                Fu.BildAnzeigen("ZahnradZANN780.WMF", InfoBild)
            Case "ZI780"
                bO = {False, False, False, True, False, True, False}
                Fu.BildAnzeigen("ZahnradZI780.WMF", InfoBild)
            Case "ZS780"
                ' Both rack variants relabel ZS_BD_T and only replace the ZI_B_E tooltip when the
                ' "mTT" setting is on.
                ZS_BD_T.Text = "B+H"
                If Reg.Lesen("Einstellungen", "mTT") Then TT.SetToolTip(ZI_B_E, Sp.ZA(31))
                bO = {False, False, False, False, True, False, False}
                Fu.BildAnzeigen("ZahnradZS780.WMF", InfoBild)
            Case "ZSR780"

                ZS_BD_T.Text = "D"
                If Reg.Lesen("Einstellungen", "mTT") Then TT.SetToolTip(ZI_B_E, Sp.ZA(32))
                bO = {False, False, False, False, True, False, False}
                Fu.BildAnzeigen("ZahnradZSR780.WMF", InfoBild)
        End Select

        ' Builds the same Normnamen_AnsichsNr key that BrowserAnzeige uses for the view nodes.
        NrName &= "_" & AkWahl.Daten(AkWahl.PosDatenSatz).AnsichsNr

        ' mH is disabled for these views: view 3 of the gear groups and view 1 of the two rack
        ' groups. Example: ZI780 with view "3" gives "ZI780_3", so mH is disabled.
        If NrName = "ZA780_3" Or NrName = "ZAN780_3" Or NrName = "ZANN780_3" Or NrName = "ZI780_3" Or NrName = "ZS780_1" Or NrName = "ZSR780_1" Then
            mH.Enabled = False
        Else
            mH.Enabled = True
        End If

        ZahnradAußenEingabe.Visible = bO(0)
        ZahnradAußenEingabeN.Visible = bO(1)
        ZahnradAußenEingabeNN.Visible = bO(2)
        ZahnradInnenEingabe.Visible = bO(3)
        ZahnstangeEingabe.Visible = bO(4)
        ZähnezahlEingabe.Visible = bO(5)
        KopfspielEingabe.Visible = bO(6)


        ' Recomputes once the visible inputs match the chosen kind.
        ZahnradAnzeigeBerechnungAK()

    End Sub

#End Region

End Class
