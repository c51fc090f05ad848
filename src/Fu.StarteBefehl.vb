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
        Dim Palette As Übersicht = Application.OpenForms.OfType(Of Übersicht)().FirstOrDefault()
        If Aufrufer = "*L" AndAlso Palette IsNot Nothing Then FensterEinAus(Palette, False)

        Select Case Befehl
            Case "*L"
                If Palette IsNot Nothing Then FensterEinAus(Palette, True)
            Case Übersicht.StartCode
                My.Forms.Übersicht.Show()
                My.Forms.Übersicht.Activate()

            ' ---- issue 5: drawing features ----

            ' ---- issue 6: edit and dimension ----
            Case Radius.StartCode : My.Forms.Radius.Show() : My.Forms.Radius.Activate()
            Case Fase.StartCode : My.Forms.Fase.Show() : My.Forms.Fase.Activate()
            Case Polylinie.StartCode : My.Forms.Polylinie.Show() : My.Forms.Polylinie.Activate()
            Case Bearbeitungstext.StartCode : My.Forms.Bearbeitungstext.Show() : My.Forms.Bearbeitungstext.Activate()
            Case Kantensymbol.StartCode : My.Forms.Kantensymbol.Show() : My.Forms.Kantensymbol.Activate()
            Case BemTxtBearbeitung.StartCode : My.Forms.BemTxtBearbeitung.Show() : My.Forms.BemTxtBearbeitung.Activate()
            Case Toleranzen.StartCode : My.Forms.Toleranzen.Show() : My.Forms.Toleranzen.Activate()
            Case ToleranzListe.StartCode : My.Forms.ToleranzListe.Show() : My.Forms.ToleranzListe.Activate()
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

            ' ---- issue 7: standard parts I ----

            ' ---- issue 8: standard parts II ----

            ' ---- issue 9: drawing management ----

            ' ---- issue 10: project management ----

            ' ---- issue 11: programs ----

            ' ---- issue 12: options ----

            Case Else
                MsgBox(Te(44) & vbNewLine & Te(45) & vbNewLine & Befehl & "  " & Aufgabe, vbInformation, "PM-Info")
        End Select
    End Sub

End Module
