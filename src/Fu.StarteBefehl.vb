Partial Module Fu

    ''' <summary>
    ''' Opens the window or runs the command with the code Befehl (a StartCode, e.g. "UE" the palette,
    ''' "Z_BO" the holes dialog). Aufrufer tells who calls: "" the palette or the start; "*L" the
    ''' palette is not fixed and steps aside while the command runs; "*O" the palette stays as it is;
    ''' otherwise the StartCode of the dialog that calls. Befehl "*L" brings the palette back (a
    ''' dialog has closed, or a command run from the palette has ended). Aufgabe is handed on to the
    ''' command (second argument of the command line).
    ''' A code that no part of the program opens shows the message Te(44), Te(45).
    ''' </summary>
    Public Sub StarteBefehl(Aufrufer As String, Befehl As String, Optional Aufgabe As String = "")
        ' Only a palette that is already open is found here. With none open, Palette is Nothing
        ' and both uses below are skipped. The Übersicht.StartCode branch further down opens one
        ' through My.Forms instead.
        Dim Palette As Übersicht = Application.OpenForms.OfType(Of Übersicht)().FirstOrDefault()
        ' The palette is hidden before the command is chosen, so this happens for every Befehl.
        ' Aufrufer "*L" with Befehl "*L" hides it and then shows it again. With a code that no
        ' branch knows, it stays hidden after the message.
        If Aufrufer = "*L" AndAlso Palette IsNot Nothing Then FensterEinAus(Palette, False)

        ' Only the first matching Case runs, so a code listed in two branches reaches only the
        ' earlier one. Several branches take extra literal codes besides the form's StartCode, so
        ' "3_BO" opens the same holes window as Bohrungen.StartCode.
        Select Case Befehl
            Case "*L"
                ' Unlike the Übersicht.StartCode branch below, this only shows a palette that is
                ' already open and never creates one.
                If Palette IsNot Nothing Then FensterEinAus(Palette, True)
            Case Übersicht.StartCode
                ' My.Forms gives the default instance and makes a new one if none exists or the
                ' last one was disposed. Show leaves an already visible form as it is, and
                ' Activate brings it to the front.
                My.Forms.Übersicht.Show()
                My.Forms.Übersicht.Activate()

            ' ---- drawing features ----
            Case Bohrungen.StartCode, "3_BO"
                ' Show is modeless, so StarteBefehl returns at once while the window stays open.
                ' The same holds for every Show branch below.
                My.Forms.Bohrungen.Show() : My.Forms.Bohrungen.Activate()
            Case Gewinde.StartCode, "3_GE", "3_GZ"
                My.Forms.Gewinde.Show() : My.Forms.Gewinde.Activate()
            Case Nuten.StartCode, "3_NT"
                My.Forms.Nuten.Show() : My.Forms.Nuten.Activate()
            Case Senkungen.StartCode, "3_SE"
                My.Forms.Senkungen.Show() : My.Forms.Senkungen.Activate()
            Case Einstiche.StartCode, "3_EI"
                My.Forms.Einstiche.Show() : My.Forms.Einstiche.Activate()
            Case Schraffur.StartCode
                My.Forms.Schraffur.Show() : My.Forms.Schraffur.Activate()
            Case Freistich.StartCode, "3_FS"
                My.Forms.Freistich.Show() : My.Forms.Freistich.Activate()
            Case Rändeln.StartCode, "3_RA"
                My.Forms.Rändeln.Show() : My.Forms.Rändeln.Activate()
            Case Zentrierbohrung.StartCode, "3_ZB"
                My.Forms.Zentrierbohrung.Show() : My.Forms.Zentrierbohrung.Activate()
            Case GewindeEcht3D.StartCode
                My.Forms.GewindeEcht3D.Show() : My.Forms.GewindeEcht3D.Activate()
            ' This branch is matched by Key rather than by a StartCode. The Bohrbild3D list is
            ' read first, then the rename dialog opens modally, so this call does not return until
            ' that dialog is closed.
            Case Bohrbild3Dumbenennen.Key
                My.Forms.Bohrbild3D.ListeEinlesen()
                My.Forms.Bohrbild3Dumbenennen.ShowDialog()

            ' ---- edit and dimension ----
            Case Radius.StartCode : My.Forms.Radius.Show() : My.Forms.Radius.Activate()
            Case Fase.StartCode : My.Forms.Fase.Show() : My.Forms.Fase.Activate()
            Case Polylinie.StartCode : My.Forms.Polylinie.Show() : My.Forms.Polylinie.Activate()
            Case Bearbeitungstext.StartCode : My.Forms.Bearbeitungstext.Show() : My.Forms.Bearbeitungstext.Activate()
            Case Kantensymbol.StartCode : My.Forms.Kantensymbol.Show() : My.Forms.Kantensymbol.Activate()
            Case BemTxtBearbeitung.StartCode : My.Forms.BemTxtBearbeitung.Show() : My.Forms.BemTxtBearbeitung.Activate()
            Case Toleranzen.StartCode : My.Forms.Toleranzen.Show() : My.Forms.Toleranzen.Activate()
            Case ToleranzListe.StartCode : My.Forms.ToleranzListe.Show() : My.Forms.ToleranzListe.Activate()
            ' The B_ codes open no window: each calls its Bem routine directly and returns when
            ' that routine does.
            Case "B_LI" : Bem.Linear()
            Case "B_GE" : Bem.Ausgerichtet()
            Case "B_RA" : Bem.Radius()
            Case "B_DU" : Bem.Durchmesser()
            Case "B_WI" : Bem.Winkel()
            Case "B_WP" : Bem.WinkelP()
            Case "B_BO" : Bem.Bogen()
            Case "B_BA" : Bem.Basis()
            Case "B_WE" : Bem.Weiter()
            Case "B_HS" : Bem.HalbSchnittBemaßung()
            Case "B_L3" : Bem.Linear3D()
            Case "B_R3" : Bem.Radius3D()
            Case "B_D3" : Bem.Durchmesser3D()
            Case "B_W3" : Bem.Winkel3D()
            Case "B_SO" : Bem.Sort()

            ' ---- standard parts I ----
            Case Scheiben.StartCode
                My.Forms.Scheiben.Show()
                My.Forms.Scheiben.Activate()
            Case Muttern.StartCode
                My.Forms.Muttern.Show()
                My.Forms.Muttern.Activate()
            Case Sicherungen.StartCode
                My.Forms.Sicherungen.Show()
                My.Forms.Sicherungen.Activate()
            Case Sechskantschrauben.StartCode
                My.Forms.Sechskantschrauben.Show()
                My.Forms.Sechskantschrauben.Activate()
            Case Senkschrauben.StartCode
                My.Forms.Senkschrauben.Show()
                My.Forms.Senkschrauben.Activate()
            Case Gewindestift.StartCode
                My.Forms.Gewindestift.Show()
                My.Forms.Gewindestift.Activate()
            Case Sicherungsringe.StartCode
                My.Forms.Sicherungsringe.Show()
                My.Forms.Sicherungsringe.Activate()

            ' ---- standard parts II ----
            Case Federn.StartCode
                ' This opens the spring window, whose winding drawing and spring list reading run
                ' in the Federn form.
                My.Forms.Federn.Show()
                My.Forms.Federn.Activate()
            Case Wälzlager.StartCode
                My.Forms.Wälzlager.Show()
                My.Forms.Wälzlager.Activate()
            Case Zahnrad.StartCode
                My.Forms.Zahnrad.Show()
                My.Forms.Zahnrad.Activate()

            ' ---- drawing management ----
            Case Neu.StartCode
                My.Forms.Neu.Show()
                My.Forms.Neu.Activate()
            Case Rahmen.StartCode
                My.Forms.Rahmen.Show()
                My.Forms.Rahmen.Activate()
            Case Ansicht.StartCode
                My.Forms.Ansicht.Show()
                My.Forms.Ansicht.Activate()
            Case Pos.StartCode
                My.Forms.Pos.Show()
                My.Forms.Pos.Activate()
            Case PosSort.StartCode
                My.Forms.PosSort.Show()
                My.Forms.PosSort.Activate()
            Case Stk.StartCode
                My.Forms.Stk.Show()
                My.Forms.Stk.Activate()

            ' ---- project management ----
            Case ProjektVerwaltung.StartCode : My.Forms.ProjektVerwaltung.Show() : My.Forms.ProjektVerwaltung.Activate()
            Case DwgDatenEditor.StartCode : My.Forms.DwgDatenEditor.Show() : My.Forms.DwgDatenEditor.Activate()

            ' ---- programs ----
            Case TaEm.StartCode
                My.Forms.TaEm.Show()
                My.Forms.TaEm.Activate()
            Case ElementeReduzieren.StartCode
                My.Forms.ElementeReduzieren.Show()
                My.Forms.ElementeReduzieren.Activate()
            Case Stapelverarbeitung.StartCode
                My.Forms.Stapelverarbeitung.Show()
                My.Forms.Stapelverarbeitung.Activate()
            Case Bohrlochliste.StartCode
                My.Forms.Bohrlochliste.Show()
                My.Forms.Bohrlochliste.Activate()
            Case Design.StartCode
                My.Forms.Design.Show()
                My.Forms.Design.Activate()

            ' ---- options ----
            Case LV.StartCode : My.Forms.LV.Show() : My.Forms.LV.Activate()
            Case LSV.StartCode : My.Forms.LSV.Show() : My.Forms.LSV.Activate()
            Case Referenzliste.StartCode : My.Forms.Referenzliste.Show() : My.Forms.Referenzliste.Activate()
            Case Editor.StartCode : My.Forms.Editor.Show() : My.Forms.Editor.Activate()

            Case Else
                ' Te(44) and Te(45) fill the first two lines, and the third shows the code and
                ' Aufgabe separated by two spaces. So Befehl "XY" with no Aufgabe shows "XY"
                ' followed by two trailing spaces.
                MsgBox(Te(44) & vbNewLine & Te(45) & vbNewLine & Befehl & "  " & Aufgabe, vbInformation, "PM-Info")
        End Select
    End Sub

End Module
