' Drives the display side of the overview window: menu-item visibility, icon size, column count
' label, background grey and colour scheme, all backed by values kept through Reg under Key.
' AnzeigeAK reads one stored flag per menu item, shows or hides the item, and then derives a
' summary flag per group that it ticks in the tree L and writes back. The three scroll handlers
' each store the new slider value first and then call a matching Anpassen routine, and the
' icon-size and background routines read their value back from Reg. Because of that, any caller
' must write "IG" or "HG" before calling the matching routine, as DunklesFarbschema does for "HG".
' Several item groups depend on Programm.ProgArtWahl, and mouse movement over the menu or the tool
' strip is routed to Fu.FormVordergrund.
Partial Friend Class Übersicht
    Inherits Form

    ''' <summary>
    ''' Applies the stored per-item flags to the menu groups Z, 3, S, B, M, Ä, V, P and O in turn.
    ''' Each group key such as "A_Z_" is both a child node of the tree's first root node and a
    ''' stored value. After every group, that node is ticked and "A_x_" is stored as True when at
    ''' least one item of the group is visible, otherwise False. For example, if only "A_Z_6" reads
    ''' True, the Z node is ticked and "A_Z_" is written True.
    ''' </summary>
    Private Sub AnzeigeAK()

        ' Reg.Lesen's result is assigned straight to the Boolean Visible property, so each stored
        ' item value is converted implicitly.
        mnuZ_Bohrung.Visible = Reg.Lesen(Key, "A_Z_1")
        mnuZ_Gewinde.Visible = Reg.Lesen(Key, "A_Z_2")
        mnuZ_Nuten.Visible = Reg.Lesen(Key, "A_Z_3")
        mnuZ_Senkungen.Visible = Reg.Lesen(Key, "A_Z_4")
        mnuZ_Einstiche.Visible = Reg.Lesen(Key, "A_Z_5")
        mnuZ_Mittellinie.Visible = Reg.Lesen(Key, "A_Z_6")
        mnuZ_Schraffur.Visible = Reg.Lesen(Key, "A_Z_7")

        If mnuZ_Bohrung.Visible Or mnuZ_Gewinde.Visible Or mnuZ_Nuten.Visible Or mnuZ_Senkungen.Visible Or mnuZ_Einstiche.Visible _
            Or mnuZ_Mittellinie.Visible Or mnuZ_Schraffur.Visible Then
            L.Nodes.Item(0).Nodes.Item("A_Z_").Checked = True
            Reg.Schreiben(Key, "A_Z_", True)
        Else
            L.Nodes.Item(0).Nodes.Item("A_Z_").Checked = False
            Reg.Schreiben(Key, "A_Z_", False)
        End If

        ' The 3-group is read only when ProgArtWahl is exactly 2. For any other value, neither
        ' these items nor the "A_3_" node and stored flag are touched.
        If Programm.ProgArtWahl = 2 Then
            mnu3_Bohrung.Visible = Reg.Lesen(Key, "A_3_1")
            mnu3_Gewinde.Visible = Reg.Lesen(Key, "A_3_2")
            mnu3_GewindeZapfen.Visible = Reg.Lesen(Key, "A_3_3")
            mnu3_NutenTaschen.Visible = Reg.Lesen(Key, "A_3_4")
            mnu3_Senkungen.Visible = Reg.Lesen(Key, "A_3_5")
            mnu3_Einstich.Visible = Reg.Lesen(Key, "A_3_6")
            mnu3_Text.Visible = Reg.Lesen(Key, "A_3_7")
            mnu3_Freistich.Visible = Reg.Lesen(Key, "A_3_8")
            mnu3_Rändeln.Visible = Reg.Lesen(Key, "A_3_9")
            mnu3_Zentrierbohrung.Visible = Reg.Lesen(Key, "A_3_10")
            mnu3_Bohrbild.Visible = Reg.Lesen(Key, "A_3_11")
            mnu3_ListePos.Visible = Reg.Lesen(Key, "A_3_12")
            mnu3_GewindeEcht.Visible = Reg.Lesen(Key, "A_3_13")

            If mnu3_Bohrung.Visible Or mnu3_Gewinde.Visible Or mnu3_GewindeZapfen.Visible Or mnu3_NutenTaschen.Visible Or
                mnu3_Senkungen.Visible Or mnu3_Einstich.Visible Or mnu3_Text.Visible Or mnu3_Freistich.Visible Or
                mnu3_Rändeln.Visible Or mnu3_Zentrierbohrung.Visible Or mnu3_Bohrbild.Visible _
                Or mnu3_GewindeEcht.Visible Or mnu3_ListePos.Visible Then
                L.Nodes.Item(0).Nodes.Item("A_3_").Checked = True
                Reg.Schreiben(Key, "A_3_", True)
            Else
                L.Nodes.Item(0).Nodes.Item("A_3_").Checked = False
                Reg.Schreiben(Key, "A_3_", False)
            End If
        End If

        mnuS_OFZ.Visible = Reg.Lesen(Key, "A_S_1")
        mnuS_TEXT.Visible = Reg.Lesen(Key, "A_S_2")
        mnuS_FLT.Visible = Reg.Lesen(Key, "A_S_3")
        mnuS_SCHweisszeichen.Visible = Reg.Lesen(Key, "A_S_4")
        mnuS_Kantensymbol.Visible = Reg.Lesen(Key, "A_S_5")
        mnuS_Freistich.Visible = Reg.Lesen(Key, "A_S_6")
        mnuS_Rändeln.Visible = Reg.Lesen(Key, "A_S_7")
        mnuS_Zentrierbohrung.Visible = Reg.Lesen(Key, "A_S_8")

        If mnuS_OFZ.Visible Or mnuS_TEXT.Visible Or mnuS_FLT.Visible Or mnuS_SCHweisszeichen.Visible Or _
            mnuS_Kantensymbol.Visible Or mnuS_Freistich.Visible Or mnuS_Rändeln.Visible Or mnuS_Zentrierbohrung.Visible Then
            L.Nodes.Item(0).Nodes.Item("A_S_").Checked = True
            Reg.Schreiben(Key, "A_S_", True)
        Else
            L.Nodes.Item(0).Nodes.Item("A_S_").Checked = False
            Reg.Schreiben(Key, "A_S_", False)
        End If

        mnuB_LinearHorVer.Visible = Reg.Lesen(Key, "A_B_1")
        mnuB_LinearGedr.Visible = Reg.Lesen(Key, "A_B_2")
        mnuB_Radius.Visible = Reg.Lesen(Key, "A_B_3")
        mnuB_Durchmesser.Visible = Reg.Lesen(Key, "A_B_4")
        mnuB_Winkel.Visible = Reg.Lesen(Key, "A_B_5")
        mnuB_WinkelP.Visible = Reg.Lesen(Key, "A_B_6")
        mnuB_Bogen.Visible = Reg.Lesen(Key, "A_B_7")
        mnuB_Basis.Visible = Reg.Lesen(Key, "A_B_8")
        mnuB_Weiter.Visible = Reg.Lesen(Key, "A_B_9")
        mnuB_HalbSchnitt.Visible = Reg.Lesen(Key, "A_B_10")
        ' Items 11 to 14 are read only from ProgArtWahl 1 upward. The group test below still
        ' includes them, using whatever Visible state they already have when the value is 0.
        If Programm.ProgArtWahl >= 1 Then
            mnuB_Linear3D.Visible = Reg.Lesen(Key, "A_B_11")
            mnuB_Radius3D.Visible = Reg.Lesen(Key, "A_B_12")
            mnuB_Durchmesser3D.Visible = Reg.Lesen(Key, "A_B_13")
            mnuB_Winkel3D.Visible = Reg.Lesen(Key, "A_B_14")
        End If
        mnuB_Sort.Visible = Reg.Lesen(Key, "A_B_15")
        mnuB_Textbearbeitung.Visible = Reg.Lesen(Key, "A_B_16")
        mnuB_Toleranz.Visible = Reg.Lesen(Key, "A_B_17")
        mnuB_ToleranzListe.Visible = Reg.Lesen(Key, "A_B_18")

        If mnuB_LinearHorVer.Visible Or mnuB_LinearGedr.Visible Or mnuB_Radius.Visible Or mnuB_Durchmesser.Visible Or
            mnuB_Winkel.Visible Or mnuB_WinkelP.Visible Or mnuB_Bogen.Visible Or mnuB_Basis.Visible Or
            mnuB_Weiter.Visible Or mnuB_HalbSchnitt.Visible Or
            mnuB_Linear3D.Visible Or mnuB_Radius3D.Visible Or mnuB_Durchmesser3D.Visible Or mnuB_Winkel3D.Visible Or
            mnuB_Textbearbeitung.Visible Or mnuB_Toleranz.Visible Or mnuB_ToleranzListe.Visible Or mnuB_Sort.Visible Then

            L.Nodes.Item(0).Nodes.Item("A_B_").Checked = True
            Reg.Schreiben(Key, "A_B_", True)
        Else
            L.Nodes.Item(0).Nodes.Item("A_B_").Checked = False
            Reg.Schreiben(Key, "A_B_", False)
        End If

        mnuM_Scheibe.Visible = Reg.Lesen(Key, "A_M_1")
        mnuM_Sicherung.Visible = Reg.Lesen(Key, "A_M_2")
        mnuM_Mutter.Visible = Reg.Lesen(Key, "A_M_3")
        mnuM_Zylinderschraube.Visible = Reg.Lesen(Key, "A_M_4")
        mnuM_Sechskantschraube.Visible = Reg.Lesen(Key, "A_M_5")
        mnuM_Senkschrauben.Visible = Reg.Lesen(Key, "A_M_6")
        mnuM_GeStift.Visible = Reg.Lesen(Key, "A_M_7")
        mnuM_Sicherungsringe.Visible = Reg.Lesen(Key, "A_M_8")
        mnuM_Feder.Visible = Reg.Lesen(Key, "A_M_9")
        mnuM_Profil.Visible = Reg.Lesen(Key, "A_M_10")
        mnuM_Kugellager.Visible = Reg.Lesen(Key, "A_M_11")
        mnuM_Bolzen.Visible = Reg.Lesen(Key, "A_M_12")
        mnuM_Zahn.Visible = Reg.Lesen(Key, "A_M_13")


        If mnuM_Scheibe.Visible Or mnuM_Sicherung.Visible Or mnuM_Mutter.Visible Or mnuM_Zylinderschraube.Visible Or
            mnuM_Sechskantschraube.Visible Or mnuM_Senkschrauben.Visible Or mnuM_GeStift.Visible Or mnuM_Sicherungsringe.Visible _
            Or mnuM_Feder.Visible Or mnuM_Profil.Visible Or mnuM_Kugellager.Visible Or mnuM_Bolzen.Visible Or mnuM_Zahn.Visible Then

            L.Nodes.Item(0).Nodes.Item("A_M_").Checked = True
            Reg.Schreiben(Key, "A_M_", True)
        Else
            L.Nodes.Item(0).Nodes.Item("A_M_").Checked = False
            Reg.Schreiben(Key, "A_M_", False)
        End If

        mnuÄ_Text.Visible = Reg.Lesen(Key, "A_Ä_1")
        mnuÄ_Radius.Visible = Reg.Lesen(Key, "A_Ä_2")
        mnuÄ_Fase.Visible = Reg.Lesen(Key, "A_Ä_3")
        mnuÄ_Polyline.Visible = Reg.Lesen(Key, "A_Ä_4")
        mnuÄ_Verdecken.Visible = Reg.Lesen(Key, "A_Ä_5")

        If mnuÄ_Text.Visible Or mnuÄ_Radius.Visible Or mnuÄ_Fase.Visible Or
            mnuÄ_Polyline.Visible Or mnuÄ_Verdecken.Visible Then
            L.Nodes.Item(0).Nodes.Item("A_Ä_").Checked = True
            Reg.Schreiben(Key, "A_Ä_", True)
        Else
            L.Nodes.Item(0).Nodes.Item("A_Ä_").Checked = False
            Reg.Schreiben(Key, "A_Ä_", False)
        End If

        mnuV_Neu.Visible = Reg.Lesen(Key, "A_V_1")
        mnuV_Rahmen.Visible = Reg.Lesen(Key, "A_V_2")
        ' "A_V_3" is read only when ProgArtWahl is 1 or higher, but mnuV_Ansicht still counts in
        ' the V-group test with its current state.
        If Programm.ProgArtWahl >= 1 Then
            mnuV_Ansicht.Visible = Reg.Lesen(Key, "A_V_3")
        End If
        mnuV_Öffnen.Visible = Reg.Lesen(Key, "A_V_4")
        mnuV_DatenEditor.Visible = Reg.Lesen(Key, "A_V_5")
        mnuV_Pos.Visible = Reg.Lesen(Key, "A_V_6")
        mnuV_PosSort.Visible = Reg.Lesen(Key, "A_V_7")
        mnuV_STK.Visible = Reg.Lesen(Key, "A_V_8")

        If mnuV_Neu.Visible Or mnuV_Rahmen.Visible Or mnuV_Ansicht.Visible Or mnuV_Öffnen.Visible Or
        mnuV_Pos.Visible Or mnuV_DatenEditor.Visible Or mnuV_PosSort.Visible Or mnuV_STK.Visible Then

            L.Nodes.Item(0).Nodes.Item("A_V_").Checked = True
            Reg.Schreiben(Key, "A_V_", True)
        Else
            L.Nodes.Item(0).Nodes.Item("A_V_").Checked = False
            Reg.Schreiben(Key, "A_V_", False)
        End If

        mnuP_Blockverwaltung.Visible = Reg.Lesen(Key, "A_P_1")
        mnuP_TAEM.Visible = Reg.Lesen(Key, "A_P_2")
        mnuP_ElementeRedu.Visible = Reg.Lesen(Key, "A_P_3")
        mnuP_Stapelverarbeitung.Visible = Reg.Lesen(Key, "A_P_4")
        mnuP_Bohrlochliste.Visible = Reg.Lesen(Key, "A_P_5")
        mnuP_AttListe.Visible = Reg.Lesen(Key, "A_P_6")
        ' "A_P_7" is read only for ProgArtWahl 2, while mnuP_Design always takes part in the
        ' P-group test.
        If Programm.ProgArtWahl = 2 Then
            mnuP_Design.Visible = Reg.Lesen(Key, "A_P_7")
        End If
        If mnuP_Blockverwaltung.Visible Or mnuP_TAEM.Visible Or mnuP_ElementeRedu.Visible Or mnuP_Stapelverarbeitung.Visible Or
            mnuP_Bohrlochliste.Visible _
            Or mnuP_AttListe.Visible Or mnuP_Design.Visible Then
            L.Nodes.Item(0).Nodes.Item("A_P_").Checked = True
            Reg.Schreiben(Key, "A_P_", True)
        Else
            L.Nodes.Item(0).Nodes.Item("A_P_").Checked = False
            Reg.Schreiben(Key, "A_P_", False)
        End If

        mnuO_Layer.Visible = Reg.Lesen(Key, "A_O_1")
        mnuO_LayerSeite.Visible = Reg.Lesen(Key, "A_O_2")
        mnuO_Einstellungen.Visible = Reg.Lesen(Key, "A_O_3")
        mnuO_Maßstab.Visible = Reg.Lesen(Key, "A_O_4")
        mnuO_RefListe.Visible = Reg.Lesen(Key, "A_O_5")
        mnuO_Editor.Visible = Reg.Lesen(Key, "A_O_6")
        If mnuO_Layer.Visible Or mnuO_LayerSeite.Visible Or mnuO_Einstellungen.Visible Or
            mnuO_Maßstab.Visible Or mnuO_RefListe.Visible Or
            mnuO_Editor.Visible Then

            L.Nodes.Item(0).Nodes.Item("A_O_").Checked = True
            Reg.Schreiben(Key, "A_O_", True)
        Else
            L.Nodes.Item(0).Nodes.Item("A_O_").Checked = False
            Reg.Schreiben(Key, "A_O_", False)
        End If


    End Sub

    ''' <summary>
    ''' Stopping first makes each start of the timer run this reset exactly once. It then sets every
    ''' top-level item of the overview menu back to a transparent background, which undoes any
    ''' colour set on an item before.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Dim i0 As Int16

        For i0 = 0 To mnuÜbersicht.Items.Count - 1
            mnuÜbersicht.Items(i0).BackColor = Color.Transparent
        Next
    End Sub

    ''' <summary>
    ''' The aktuall guard means scroll events write nothing and resize nothing while it is False.
    ''' The value is stored before IconGrößeAnpasen runs, because that routine takes the size from
    ''' Reg and not from the slider.
    ''' </summary>
    Private Sub IconGröße_Scroll(sender As Object, e As EventArgs) Handles IconGröße.Scroll
        If aktuall Then
            Reg.Schreiben(Key, "IG", IconGröße.Value)
            IconGrößeAnpasen()
        End If
    End Sub

    ''' <summary>
    ''' Reads "IG" both as text for the label and as the pixel edge of a square image scaling size.
    ''' For example, a stored 32 gives 32x32 images and items, and the label ends in "(", a tab,
    ''' then "32x32)". Items whose width is exactly 2000 keep their size, and every other item is
    ''' resized to the square.
    ''' </summary>
    Public Sub IconGrößeAnpasen()
        Dim IG As String
        Dim widthheight As Size
        Dim i0 As Int16
        IG = Reg.Lesen(Key, "IG")
        widthheight.Width = Reg.Lesen(Key, "IG")
        widthheight.Height = widthheight.Width

        mnuÜbersicht.ImageScalingSize = widthheight

        For i0 = 0 To mnuÜbersicht.Items.Count - 1
            If mnuÜbersicht.Items(i0).Width <> 2000 Then
                mnuÜbersicht.Items(i0).Size = widthheight
            End If
        Next
        IconGrößeT.Text = Sp.Ues(10) + "  (" & vbTab & IG + "x" + IG + ")"

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the icon slider: guarded by aktuall, the value is stored as
    ''' "AS", and then the label is refreshed.
    ''' </summary>
    Private Sub AnzahlSpalten_Scroll(sender As Object, e As EventArgs) Handles AnzahlSpalten.Scroll
        If aktuall Then
            Reg.Schreiben(Key, "AS", AnzahlSpalten.Value)
            AnzahlSpaltenAnpassen()
        End If
    End Sub

    ''' <summary>
    ''' Builds the label from the slider's current value, not from the stored "AS", so it shows
    ''' whatever the slider holds even when nothing was written.
    ''' </summary>
    Private Sub AnzahlSpaltenAnpassen()

        AnzahlSpaltenT.Text = Sp.Ues(13) + " (" + AnzahlSpalten.Value.ToString + ")"

    End Sub

    ''' <summary>
    ''' Guarded by aktuall, the value is stored as "HG" before HinterGrundFarbeAnpasen, which reads
    ''' the grey level back from Reg.
    ''' </summary>
    Private Sub HinterGrundFarbe_Scroll(sender As Object, e As EventArgs) Handles HinterGrundFarbe.Scroll
        If aktuall Then
            Reg.Schreiben(Key, "HG", HinterGrundFarbe.Value)
            HinterGrundFarbeAnpasen()
        End If
    End Sub

    Public Sub HinterGrundFarbeAnpasen()

        ' --------------------------------------------------------------
        ' HinterGrundFarbe
        ' --------------------------------------------------------------

        Dim BC As Int32 = Reg.Lesen(Key, "HG")
        ' The one stored level is used for red, green and blue, giving a grey: 1 is almost black,
        ' 128 mid grey and 255 white. Color.FromArgb throws for any value outside 0 to 255.
        Dim bc1 As Color
        bc1 = Color.FromArgb(BC, BC, BC)
        mnuÜbersicht.BackColor = bc1

    End Sub

    ''' <summary>
    ''' Stops AppStart.TimerWerbung, then picks the info button's image from the result of
    ''' InternetOk before showing the Informationen form.
    ''' </summary>
    Private Sub mnuTsInfo_Click(sender As Object, e As EventArgs) Handles mnuTsInfo.Click
        AppStart.TimerWerbung.Stop()
        If InternetOk() Then
            mnuTsInfo.Image = My.Resources.mnuTsLayEIN
        Else
            mnuTsInfo.Image = My.Resources.mnuTsLayAUS
        End If
        Informationen.Show()
    End Sub

    Private Sub HilfeStart()

        ' Maps ProgArtWahl 0 to 4 to one help page each. Any other value matches no case, so no
        ' help file is started.
        Select Case Programm.ProgArtWahl
            Case 0
                HilfeDateiStart("pm_mechanical_2d.html")
            Case 1
                HilfeDateiStart("pm_mechanical_3d.html")
            Case 2
                HilfeDateiStart("pm_mechanical_3d2.html")
            Case 3
                HilfeDateiStart("b-s_manager_beschreibung.html")
            Case 4
                HilfeDateiStart("tablett-emulator_beschreibung.html")
        End Select

    End Sub

    ''' <summary>
    ''' A True "FensterDunkel" in the "Einstellungen" section selects palette index 0 and grey level
    ''' 1. Otherwise it selects index 1 and level 255. "HG" is written before
    ''' HinterGrundFarbeAnpasen because that routine reads the level from Reg.
    ''' </summary>
    Private Sub DunklesFarbschema()

        Dim BeFa As Int16
        If Reg.Lesen("Einstellungen", "FensterDunkel") Then
            BeFa = 0
            Reg.Schreiben(Key, "HG", 1)
            HinterGrundFarbeAnpasen()
        Else
            BeFa = 1
            Reg.Schreiben(Key, "HG", 255)
            HinterGrundFarbeAnpasen()
        End If
        ' The chosen CoTe.HD entry supplies BC1 and FC1 for the tree and the three labels, BC2 for
        ' the three track bars, and BC3 for the tool strip.
        With CoTe
            L.BackColor = .HD(BeFa).BC1 ' BackColor TreeView
            L.ForeColor = .HD(BeFa).FC1 ' ForeColor TreeView
            AnzahlSpaltenT.BackColor = .HD(BeFa).BC1 ' BackColor Label AnzahlSpalten
            AnzahlSpaltenT.ForeColor = .HD(BeFa).FC1 ' ForeColor Label AnzahlSpalten
            AnzahlSpalten.BackColor = .HD(BeFa).BC2 ' BackColor TrackBar AnzahlSpalten

            HinterGrundFarbeT.BackColor = .HD(BeFa).BC1 ' BackColor Label HinterGrundFarbe
            HinterGrundFarbeT.ForeColor = .HD(BeFa).FC1 ' ForeColor Label HinterGrundFarbe
            HinterGrundFarbe.BackColor = .HD(BeFa).BC2 ' BackColor TrackBar HinterGrundFarbe

            IconGrößeT.BackColor = .HD(BeFa).BC1 ' BackColor Label IconGröße
            IconGrößeT.ForeColor = .HD(BeFa).FC1 ' ForeColor Label IconGröße
            IconGröße.BackColor = .HD(BeFa).BC2 ' BackColor TrackBar IconGröße

            mnuTS.BackColor = .HD(BeFa).BC3 ' BackColor ToolStrip
        End With

    End Sub

    ''' <summary>
    ''' One handler for mouse movement over the overview menu, all of its listed items and the tool
    ''' strip. Each such event passes this form to Fu.FormVordergrund.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles _
        mnuÜbersicht.MouseMove,
        mnuV_Neu.MouseMove, mnuV_Rahmen.MouseMove, mnuV_Ansicht.MouseMove, mnuV_Öffnen.MouseMove, mnuV_DatenEditor.MouseMove,
        mnuV_Pos.MouseMove, mnuV_PosSort.MouseMove, mnuV_STK.MouseMove,
        mnuP_Blockverwaltung.MouseMove, mnuP_TAEM.MouseMove, mnuP_ElementeRedu.MouseMove, mnuP_Stapelverarbeitung.MouseMove,
        mnuP_Bohrlochliste.MouseMove, mnuP_AttListe.MouseMove, mnuP_Design.MouseMove,
        mnuO_Layer.MouseMove, mnuO_LayerSeite.MouseMove, mnuO_Einstellungen.MouseMove, mnuO_Maßstab.MouseMove, mnuO_RefListe.MouseMove,
        mnuO_Editor.MouseMove,
        mnuZ_Bohrung.MouseMove, mnuZ_Gewinde.MouseMove, mnuZ_Nuten.MouseMove, mnuZ_Senkungen.MouseMove, mnuZ_Einstiche.MouseMove,
        mnuZ_Mittellinie.MouseMove, mnuZ_Schraffur.MouseMove,
        mnu3_Bohrung.MouseMove, mnu3_Gewinde.MouseMove, mnu3_NutenTaschen.MouseMove, mnu3_Senkungen.MouseMove, mnu3_Bohrbild.MouseMove,
        mnu3_Zentrierbohrung.MouseMove, mnu3_Rändeln.MouseMove, mnu3_Freistich.MouseMove, mnu3_Einstich.MouseMove,
        mnu3_Text.MouseMove, mnu3_ListePos.MouseMove,
        mnu3_GewindeEcht.MouseMove, mnu3_GewindeZapfen.MouseMove,
        mnuS_OFZ.MouseMove, mnuS_TEXT.MouseMove, mnuS_FLT.MouseMove, mnuS_SCHweisszeichen.MouseMove, mnuS_Kantensymbol.MouseMove,
        mnuS_Freistich.MouseMove, mnuS_Rändeln.MouseMove, mnuS_Zentrierbohrung.MouseMove,
        mnuB_LinearHorVer.MouseMove, mnuB_LinearGedr.MouseMove, mnuB_Radius.MouseMove, mnuB_HalbSchnitt.MouseMove,
        mnuB_Textbearbeitung.MouseMove, mnuB_Durchmesser.MouseMove, mnuB_Winkel.MouseMove, mnuB_Bogen.MouseMove, mnuB_Weiter.MouseMove,
        mnuB_Basis.MouseMove, mnuB_Linear3D.MouseMove, mnuB_Radius3D.MouseMove, mnuB_Durchmesser3D.MouseMove, mnuB_Winkel3D.MouseMove,
        mnuB_Toleranz.MouseMove, mnuB_Sort.MouseMove, mnuB_ToleranzListe.MouseMove, mnuB_WinkelP.MouseMove,
        mnuM_GeStift.MouseMove, mnuM_Scheibe.MouseMove, mnuM_Mutter.MouseMove,
        mnuM_Zylinderschraube.MouseMove, mnuM_Sechskantschraube.MouseMove, mnuM_Sicherungsringe.MouseMove, mnuM_Feder.MouseMove,
        mnuM_Profil.MouseMove,
        mnuM_Senkschrauben.MouseMove, mnuM_Kugellager.MouseMove, mnuM_Bolzen.MouseMove, mnuM_Sicherung.MouseMove, mnuM_Zahn.MouseMove,
        mnuÄ_Text.MouseMove, mnuÄ_Radius.MouseMove, mnuÄ_Fase.MouseMove, mnuÄ_Polyline.MouseMove, mnuÄ_Verdecken.MouseMove,
        mnuTS.MouseMove
        Fu.FormVordergrund(Me)
    End Sub


End Class
