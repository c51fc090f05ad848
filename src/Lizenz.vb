''' <summary>
''' The licence of the program. There is no key scheme: no code is accepted, and the program runs
''' as the demo (LizenzArtNr 0) it starts as.
''' </summary>
Module Lizenz

    ''' <summary>
    ''' Sets the licence state (demo) and its title. With Prüfen the stored code (Einstellungen\AkCode)
    ''' is checked as well: any code is refused, and the error text is returned ("" when no code
    ''' is stored). Without Prüfen only the state and its texts are renewed (e.g. after a language
    ''' switch).
    ''' </summary>
    Public Function VersionsArtPrüfen(Prüfen As Boolean) As String
        Programm.LizenzArtNr = 0
        Programm.LizenzArt = "D"
        Programm.unbegrenzt = False
        Programm.LicKey = ""
        Programm.Überschrift = " - " & Sp.Regist(23)

        If Prüfen AndAlso CStr(Reg.Lesen("Einstellungen", "AkCode")) <> "" Then Return Sp.Regist(91)
        Return ""
    End Function

    ''' <summary>Text of how long the licence holds; the demo has no end date.</summary>
    Public Function AnzeigeAblaufDatum() As String
        If Programm.AblaufDatum = Date.MinValue Then Return Sp.Regist(23)
        Return Sp.Regist(12) & "  " & Programm.AblaufDatum.ToShortDateString
    End Function

    ''' <summary>
    ''' Request code sent with a code request (welcome dialog): program variant and computer name,
    ''' so the answer can be matched to the request.
    ''' </summary>
    Public Function AnCodeErstellen() As String
        Return "PM" & Programm.ProgArtWahl & "-" & Environment.MachineName.ToUpperInvariant
    End Function

End Module
