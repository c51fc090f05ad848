' Turns each click in the overview menu into one command code for Fu.StarteBefehl, choosing the
' code from the clicked item's Name. The form is disabled while the command is dispatched and
' enabled again afterwards. Before any branch runs, StartCode is written to the
' "Einstellungen"/"WinView" registry value. Most dimensioning entries (B_) depend on the mnuTsFix
' check state, sending either one call with "*O" or two calls starting with "*L". A few entries
' clear registry values before their command starts, and unknown names only show a message box.
Imports PellaTra.Reg
Imports PellaTra.Fu

Partial Friend Class Übersicht
    Inherits Form


    Private Sub mnuÜbersicht_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles mnuÜbersicht.ItemClicked
        ' While Enabled is False the form accepts no user input, so the menu cannot be clicked
        ' again before the dispatched command returns.
        Me.Enabled = False
        ' This runs for every click, including names that end in Case Else, because it comes
        ' before the Select.
        Reg.Schreiben("Einstellungen", "WinView", StartCode)

        ' Matching uses the designer Name, not the visible text, so renaming a menu item without
        ' updating its Case sends it to Case Else.
        Select Case e.ClickedItem.Name

            ' In the plain entries the first and third arguments are empty and only the code
            ' varies, for example "mnuZ_Bohrung" gives "Z_BO".
            Case "mnuZ_Bohrung" : Fu.StarteBefehl("", "Z_BO", "")
            Case "mnuZ_Gewinde" : Fu.StarteBefehl("", "Z_GE", "")
            Case "mnuZ_Nuten" : Fu.StarteBefehl("", "Z_NU", "")
            Case "mnuZ_Senkungen" : Fu.StarteBefehl("", "Z_SE", "")
            Case "mnuZ_Einstiche" : Fu.StarteBefehl("", "Z_EI", "")
            Case "mnuZ_Mittellinie" : Fu.StarteBefehl("", "Z_MI", "")
            Case "mnuZ_Schraffur" : Fu.StarteBefehl("", "Z_SR", "")

            ' The "3_" group follows the same pattern. Its codes are abbreviations that do not
            ' always match the item name, for example GewindeEcht gives "3_GC".
            Case "mnu3_Bohrung" : Fu.StarteBefehl("", "3_BO", "")
            Case "mnu3_Gewinde" : Fu.StarteBefehl("", "3_GE", "")
            Case "mnu3_GewindeZapfen" : Fu.StarteBefehl("", "3_GZ", "")
            Case "mnu3_NutenTaschen" : Fu.StarteBefehl("", "3_NT", "")
            Case "mnu3_Senkungen" : Fu.StarteBefehl("", "3_SE", "")
            Case "mnu3_Einstich" : Fu.StarteBefehl("", "3_EI", "")
            Case "mnu3_Text" : Fu.StarteBefehl("", "3_TE", "")
            Case "mnu3_Freistich" : Fu.StarteBefehl("", "3_FS", "")
            Case "mnu3_Rändeln" : Fu.StarteBefehl("", "3_RA", "")
            Case "mnu3_Zentrierbohrung" : Fu.StarteBefehl("", "3_ZB", "")
            Case "mnu3_Bohrbild" : Fu.StarteBefehl("", "3_BB", "")
            Case "mnu3_ListePos" : Fu.StarteBefehl("", "3_LP", "")
            Case "mnu3_GewindeEcht" : Fu.StarteBefehl("", "3_GC", "")

            ' Entries named with "Ä" send codes that start with "A_", not "Ä_".
            Case "mnuÄ_Text" : Fu.StarteBefehl("", "A_TE", "")
            Case "mnuÄ_Radius" : Fu.StarteBefehl("", "A_RA", "")
            Case "mnuÄ_Fase" : Fu.StarteBefehl("", "A_FA", "")
            Case "mnuÄ_Polyline" : Fu.StarteBefehl("", "A_PO", "")
            Case "mnuÄ_Verdecken" : Fu.StarteBefehl("", "A_VD", "")

            ' The "S_" group takes no extra arguments.
            Case "mnuS_OFZ" : Fu.StarteBefehl("", "S_OF", "")
            Case "mnuS_TEXT" : Fu.StarteBefehl("", "S_TE", "")
            Case "mnuS_FLT" : Fu.StarteBefehl("", "S_FL", "")
            Case "mnuS_SCHweisszeichen" : Fu.StarteBefehl("", "S_SC", "")
            Case "mnuS_Kantensymbol" : Fu.StarteBefehl("", "S_KS", "")
            Case "mnuS_Freistich" : Fu.StarteBefehl("", "S_FS", "")
            Case "mnuS_Rändeln" : Fu.StarteBefehl("", "S_RA", "")
            Case "mnuS_Zentrierbohrung" : Fu.StarteBefehl("", "S_ZB", "")

            ' In a single-line If, everything after Else belongs to the Else branch, so both calls
            ' after it run only when mnuTsFix is unchecked. For example, with it unchecked,
            ' mnuB_Radius calls StarteBefehl("*L","B_RA","") and then StarteBefehl("*O","*L","").
            ' With it checked, the only call is StarteBefehl("*O","B_RA","").
            Case "mnuB_LinearHorVer" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_LI", "") : Else : Fu.StarteBefehl("*L", "B_LI", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_LinearGedr" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_GE", "") : Else : Fu.StarteBefehl("*L", "B_GE", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Radius" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_RA", "") : Else : Fu.StarteBefehl("*L", "B_RA", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Durchmesser" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_DU", "") : Else : Fu.StarteBefehl("*L", "B_DU", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Winkel" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_WI", "") : Else : Fu.StarteBefehl("*L", "B_WI", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_WinkelP" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_WP", "") : Else : Fu.StarteBefehl("*L", "B_WP", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Bogen" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_BO", "") : Else : Fu.StarteBefehl("*L", "B_BO", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Basis" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_BA", "") : Else : Fu.StarteBefehl("*L", "B_BA", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Weiter" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_WE", "") : Else : Fu.StarteBefehl("*L", "B_WE", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_HalbSchnitt" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_HS", "") : Else : Fu.StarteBefehl("*L", "B_HS", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Linear3D" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_L3", "") : Else : Fu.StarteBefehl("*L", "B_L3", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Radius3D" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_R3", "") : Else : Fu.StarteBefehl("*L", "B_R3", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Durchmesser3D" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_D3", "") : Else : Fu.StarteBefehl("*L", "B_D3", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Winkel3D" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_W3", "") : Else : Fu.StarteBefehl("*L", "B_W3", "") : Fu.StarteBefehl("*O", "*L", "")
            Case "mnuB_Sort" : If mnuTsFix.Checked = True Then Fu.StarteBefehl("*O", "B_SO", "") : Else : Fu.StarteBefehl("*L", "B_SO", "") : Fu.StarteBefehl("*O", "*L", "")
            ' These three dimensioning entries ignore mnuTsFix and pass an empty first argument.
            Case "mnuB_Textbearbeitung" : Fu.StarteBefehl("", "B_TB", "")
            Case "mnuB_Toleranz" : Fu.StarteBefehl("", "B_TO", "")
            Case "mnuB_ToleranzListe" : Fu.StarteBefehl("", "B_TL", "")

            ' The part codes must be checked one by one when adding entries: Sicherung uses the
            ' three-letter "M_SSI", while Sicherungsringe uses "M_SR" and Zylinderschraube uses
            ' "M_SI".
            Case "mnuM_Scheibe" : Fu.StarteBefehl("", "M_SC", "")
            Case "mnuM_Mutter" : Fu.StarteBefehl("", "M_MU", "")
            Case "mnuM_Sicherung" : Fu.StarteBefehl("", "M_SSI", "")
            Case "mnuM_Zylinderschraube" : Fu.StarteBefehl("", "M_SI", "")
            Case "mnuM_Sechskantschraube" : Fu.StarteBefehl("", "M_SA", "")
            Case "mnuM_Senkschrauben" : Fu.StarteBefehl("", "M_SS", "")
            Case "mnuM_GeStift" : Fu.StarteBefehl("", "M_GS", "")
            Case "mnuM_Sicherungsringe" : Fu.StarteBefehl("", "M_SR", "")
            Case "mnuM_Feder" : Fu.StarteBefehl("", "M_FE", "")
            Case "mnuM_Profil" : Fu.StarteBefehl("", "M_PR", "")
            Case "mnuM_Kugellager" : Fu.StarteBefehl("", "M_KU", "")
            Case "mnuM_Bolzen" : Fu.StarteBefehl("", "M_BZ", "")
            Case "mnuM_Zahn" : Fu.StarteBefehl("", "M_ZA", "")

            ' The "V_" group follows the plain pattern. Öffnen maps to "V_OE".
            Case "mnuV_Neu" : Fu.StarteBefehl("", "V_NE", "")
            Case "mnuV_Rahmen" : Fu.StarteBefehl("", "V_RA", "")
            Case "mnuV_Ansicht" : Fu.StarteBefehl("", "V_AN", "")
            Case "mnuV_Öffnen" : Fu.StarteBefehl("", "V_OE", "")
            ' The registry value is emptied before StarteBefehl runs, so the started command reads
            ' the cleared value.
            Case "mnuV_DatenEditor" : Reg.Schreiben("DE", "asDialog", "") : Fu.StarteBefehl("", "V_DE", "") '  V_De*  kommt immer als DialogEditor 
            Case "mnuV_Pos" : Fu.StarteBefehl("", "V_PO", "")
            Case "mnuV_PosSort" : Fu.StarteBefehl("", "V_PS", "")
            Case "mnuV_STK" : Fu.StarteBefehl("", "V_ST", "")

            ' The "P_" codes do not always mirror the item name, for example Blockverwaltung gives
            ' "P_BS" and TAEM gives "P_TE".
            Case "mnuP_Blockverwaltung" : Fu.StarteBefehl("", "P_BS", "")
            Case "mnuP_TAEM" : Fu.StarteBefehl("", "P_TE", "")
            Case "mnuP_ElementeRedu" : Fu.StarteBefehl("", "P_ER", "")
            Case "mnuP_Stapelverarbeitung" : Fu.StarteBefehl("", "P_SV", "")
            Case "mnuP_Bohrlochliste" : Fu.StarteBefehl("", "P_BL", "")
            Case "mnuP_AttListe" : Fu.StarteBefehl("", "P_AL", "")
            Case "mnuP_Design" : Fu.StarteBefehl("", "P_DE", "")

            Case "mnuO_Layer" : Fu.StarteBefehl("", "O_LA", "")
            Case "mnuO_LayerSeite" : Fu.StarteBefehl("", "O_LS", "")
            Case "mnuO_Einstellungen" : Fu.StarteBefehl("", "O_EI", "")
            Case "mnuO_Maßstab" : Fu.StarteBefehl("", "O_MA", "")
            Case "mnuO_RefListe" : Fu.StarteBefehl("", "O_RE", "")
            ' Both "ED" values, Liste and Kopf, are emptied before "O_ED" starts, in the same
            ' order as the calls on this line.
            Case "mnuO_Editor" : Reg.Schreiben("ED", "Liste", "") : Reg.Schreiben("ED", "Kopf", "") : Fu.StarteBefehl("", "O_ED", "")

            ' This branch is reached by a menu item that has no Case, such as a newly added
            ' designer entry. It starts no command, but the WinView value from the start of the
            ' handler has already been written.
            Case Else : MsgBox("### Interner Fehler: in mnuÜbersicht_ItemClicked fehlt Befehslsnamen!")

        End Select
        ' This runs after every branch, including the message box, so the form becomes usable
        ' again once the dispatched call returns.
        Me.Enabled = True

    End Sub

End Class
