Imports BricscadDb

''' <summary>
''' Daten des Programms an Zeichnungselementen (erweiterte Elementdaten unter AppName1..11).
''' </summary>
Partial Module CAD

    ''' <summary>
    ''' Hängt die Werte unter dem Anwendungsnamen an (Text 1000, Ganzzahl/Wahrheitswert 1070, Zahl 1040);
    ''' ohne Element (Nothing, wie Wälzlager es für die Kreise des Schnitts gibt) bleibt es dabei.
    ''' </summary>
    Private Sub XDatenSchreiben(Objekt As Object, Anwendung As String, ParamArray Werte As Object())
        If Objekt Is Nothing Then Exit Sub
        ' Both arrays get Werte.Length + 1 slots because VB array bounds are inclusive. Slot 0
        ' holds the application name under group code 1001, and value i goes to slot i + 1. For
        ' example, three values fill indices 0 to 3.
        Dim Typen(Werte.Length) As Short, Daten(Werte.Length) As Object
        Typen(0) = 1001 : Daten(0) = Anwendung
        For i As Integer = 0 To Werte.Length - 1
            Dim W As Object = Werte(i)
            ' Select Case True runs the first Case whose test is true. Boolean is therefore tested
            ' before the integer types. Types not listed, such as Long or Byte, fall through to
            ' the text branch.
            Select Case True
                Case TypeOf W Is Boolean : Typen(i + 1) = 1070 : Daten(i + 1) = CShort(If(CBool(W), 1, 0))
                ' An Integer outside Short's range makes CShort throw an OverflowException.
                Case TypeOf W Is Short OrElse TypeOf W Is Integer : Typen(i + 1) = 1070 : Daten(i + 1) = CShort(W)
                Case TypeOf W Is Double OrElse TypeOf W Is Single OrElse TypeOf W Is Decimal : Typen(i + 1) = 1040 : Daten(i + 1) = CDbl(W)
                ' A Nothing value is stored as an empty string, so a reader gets "" back, not
                ' Nothing.
                Case Else : Typen(i + 1) = 1000 : Daten(i + 1) = If(W Is Nothing, "", W.ToString)
            End Select
        Next
        Objekt.SetXData(Typen, Daten)
    End Sub

    ''' <summary>Die Werte unter dem Anwendungsnamen (ohne den Namen); Nothing, wenn keine da sind.</summary>
    Private Function XDatenLesen(Objekt As Object, Anwendung As String) As Object()
        ' Typen and Daten are filled by reference. They stay Nothing when the object has no data
        ' under this application name.
        Dim Typen As Object = Nothing, Daten As Object = Nothing
        Try
            Objekt.GetXData(Anwendung, Typen, Daten)
        Catch ex As Exception
            Return Nothing
        End Try
        If Daten Is Nothing Then Return Nothing
        ' Daten still carries the application name at index 0, so Werte is one element shorter. A
        ' Daten of length 6 gives five values copied from index 1. If only the name is present,
        ' the bound is -1 and the result is an empty array.
        Dim Werte(CType(Daten, Array).Length - 2) As Object
        Array.Copy(CType(Daten, Array), 1, Werte, 0, Werte.Length)
        Return Werte
    End Function

    Private Function XDatenText(Objekt As Object, Anwendung As String) As String
        Dim W As Object() = XDatenLesen(Objekt, Anwendung)
        ' Only the first value is returned. The single-string writers in this module store their
        ' text there, so any non-empty result means the object carries that data.
        If W Is Nothing OrElse W.Length = 0 Then Return ""
        Return CStr(W(0))
    End Function

    Public Sub OBVAZA_TeileNrSchreiben(Objekt As Object, TeileNr As String, Maß As String, Länge As Double, Breite As Double, Höhe As Double)
        ' The argument order fixes the read positions 0 to 4 used by OBVAZA_TeileNrLesen. The
        ' three dimensions are stored as 1040 numbers.
        XDatenSchreiben(Objekt, AppName2, TeileNr, Maß, Länge, Breite, Höhe)
    End Sub

    ''' <summary>Liest Teilenummer, Maß und Abmessungen in TI; True (Fehler), wenn das Objekt keine hat.</summary>
    Public Function OBVAZA_TeileNrLesen(Objekt As Object, ByRef TI As PosNrSatz) As Boolean
        Dim W As Object() = XDatenLesen(Objekt, AppName2)
        If W Is Nothing Then Return True
        ' Expects at least five values, taken in the order OBVAZA_TeileNrSchreiben writes them.
        TI.TeileNr = W(0) : TI.TeileMaß = W(1) : TI.Länge = W(2) : TI.Breite = W(3) : TI.Höhe = W(4)
        Return False
    End Function

    Public Sub OBVAZA_ZeichNrSchreiben(Objekt As Object, ZeichNr As String, Bezeichnung1 As String, Bezeichnung2 As String, Wärmebehandlung As String, Oberfläche As String, Maßstab As String, Werkstoff As String, Gewicht As Object)
        ' Gewicht is turned into a string first, so it is always stored as text under 1000,
        ' whatever type is passed in.
        XDatenSchreiben(Objekt, AppName4, ZeichNr, Bezeichnung1, Bezeichnung2, Wärmebehandlung, Oberfläche, Maßstab, Werkstoff, CStr(Gewicht))
    End Sub

    ''' <summary>Liest Zeichnungsnummer, Bezeichnungen, Werkstoff und Gewicht in TI; True (Fehler), wenn das Objekt keine hat.</summary>
    Public Function OBVAZA_ZeichNrLesen(Objekt As Object, ByRef TI As PosNrSatz) As Boolean
        Dim W As Object() = XDatenLesen(Objekt, AppName4)
        If W Is Nothing Then Return True
        ' Positions 3 to 5 (Wärmebehandlung, Oberfläche, Maßstab) are skipped. Position 6 is
        ' Werkstoff and position 7 is Gewicht.
        TI.ZeichnungNr = W(0) : TI.Bezeichnung1 = W(1) : TI.Bezeichnung2 = W(2) : TI.Material = W(6)
        Dim Gewicht As Double
        ' If the stored text is not a number in the current culture, TI.Gewicht is left unchanged.
        If Double.TryParse(CStr(W(7)), Gewicht) Then TI.Gewicht = Gewicht
        Return False
    End Function

    Public Sub OBVAZA_PosNrSchreiben(Objekt As Object, Positionsnummer As String, ZeichnungNr As String, Bezeichnung1 As String, Bezeichnung2 As String,
                                     Stückzahl As Short, Länge As Double, Breite As Double, Höhe As Double, LängenEinheit As String,
                                     Gewicht As Double, GewichtsEinheit As String, PreisStück As Double, PreisStückEinheit As String,
                                     PreisLGF As Double, PreisLGFEinheit As String, Bemerkung As String, TeileNr As String, TeileMaß As String,
                                     Texthöhe As Double, WahlPositionsText As String, TextPosition As Short, Symbol As Short, Trennzeichen As String,
                                     Umranden As Boolean, FarbeAnpassen As Boolean, UmrandungsArt As Short, Volumen As Double, VolumenEinheit As String,
                                     Dichte As Double, DichteEinheit As String, Material As String, Objekthöhe As Double)
        ' The argument order defines indices 0 to 31 as read back by OBVAZA_PosNrLesen, so both
        ' lists must change together. Stückzahl and the Boolean flags go in as 1070 shorts.
        XDatenSchreiben(Objekt, AppName1, Positionsnummer, ZeichnungNr, Bezeichnung1, Bezeichnung2, Stückzahl, Länge, Breite, Höhe, LängenEinheit,
                        Gewicht, GewichtsEinheit, PreisStück, PreisStückEinheit, PreisLGF, PreisLGFEinheit, Bemerkung, TeileNr, TeileMaß,
                        Texthöhe, WahlPositionsText, TextPosition, Symbol, Trennzeichen, Umranden, FarbeAnpassen, UmrandungsArt, Volumen,
                        VolumenEinheit, Dichte, DichteEinheit, Material, Objekthöhe)
    End Sub

    ''' <summary>Die Positionsdaten des Objekts; Fehler = True, wenn es keine hat.</summary>
    Public Function OBVAZA_PosNrLesen(Objekt As Object) As PosNrSatz
        Dim TI As PosNrSatz
        TI.Objekt = Objekt
        Dim W As Object() = XDatenLesen(Objekt, AppName1)
        ' Fewer than the 32 written values counts as missing data. TI is returned with only Objekt
        ' and Fehler set.
        If W Is Nothing OrElse W.Length < 32 Then
            TI.Fehler = True
            Return TI
        End If
        With TI
            .Positionsnummer = W(0) : .ZeichnungNr = W(1) : .Bezeichnung1 = W(2) : .Bezeichnung2 = W(3) : .Stückzahl = W(4)
            .Länge = W(5) : .Breite = W(6) : .Höhe = W(7) : .LängenEinheit = W(8) : .Gewicht = W(9) : .GewichtsEinheit = W(10)
            .PreisStück = W(11) : .PreisStückEinheit = W(12) : .PreisLGF = W(13) : .PreisLGFEinheit = W(14) : .Bemerkung = W(15)
            .TeileNr = W(16) : .TeileMaß = W(17) : .Texthöhe = W(18) : .WahlPositionsText = W(19) : .TextPosition = W(20)
            ' Booleans were stored as 1070 shorts 0 or 1, so they are rebuilt by comparing with 0.
            .Symbol = W(21) : .Trennzeichen = W(22) : .Umranden = CShort(W(23)) <> 0 : .FarbeAnpassen = CShort(W(24)) <> 0
            .UmrandungsArt = W(25) : .Volumen = W(26) : .VolumenEinheit = W(27) : .Dichte = W(28) : .DichteEinheit = W(29)
            .Material = W(30) : .Objekthöhe = W(31)
            .PosAnzeige = .Positionsnummer
            .Fehler = False
        End With
        Return TI
    End Function

    Public Sub OBVAZA_CNC_BohrlochDatenSchreiben(Objekt As Object, Daten As String)
        ' Bohrlochliste writes "PosNr" on labels and "CNC-Verlauf Pos…" on paths. Because any
        ' non-empty value reads back as non-empty, its cleanup removes both kinds.
        XDatenSchreiben(Objekt, AppName5, Daten)
    End Sub

    ''' <summary>Die Bohrlochdaten des Objekts, "" wenn es keine hat.</summary>
    Public Function OBVAZA_CNC_BohrlochDatenLesen(Objekt As Object) As String
        Return XDatenText(Objekt, AppName5)
    End Function

    Public Sub OBVAZA3D_Schreiben(Objekt As Object, Daten As String)
        XDatenSchreiben(Objekt, AppName6, Daten)
    End Sub

    Public Function OBVAZA3D_Lesen(Objekt As Object) As String
        Return XDatenText(Objekt, AppName6)
    End Function

    Public Sub OBVAZA_ZahnradInfoSchreiben(Index As Integer, Objekt As Object, z As Double, m As Double, Sollradius As Double)
        ' Index is stored as text ("Zahnrad " & Index). z, m and Sollradius follow as 1040
        ' numbers.
        XDatenSchreiben(Objekt, AppName7, "Zahnrad " & Index, z, m, Sollradius)
    End Sub

    Public Sub OBVAZA_AnsichtSchreiben(Objekt As Object, Ansicht As String)
        XDatenSchreiben(Objekt, AppName9, Ansicht)
    End Sub

    Public Function OBVAZA_AnsichtLesen(Objekt As Object) As String
        Return XDatenText(Objekt, AppName9)
    End Function

    Public Sub OBVAZA_SkalierungSchreiben(Objekt As Object, Faktor As Double)
        XDatenSchreiben(Objekt, AppName11, Faktor)
    End Sub

    ''' <summary>
    ''' Liest den Maßstab der Zeichnung (Eigenschaft ZK_MA, z. B. "1:2", sonst 1:1): gibt {Art, "1", "2"}
    ''' zurück und legt den Skalierungsfaktor (2) unter CAD/SC ab.
    ''' </summary>
    Public Function OBVAZA_DwgDatenLesen(Art As String) As Array
        Dim Maßstab As String = ""
        Try
            ' A failing lookup, for example when the property is missing, leaves Maßstab empty.
            BCadObj.ActiveDocument.SummaryInfo.GetCustomByKey("ZK_MA", Maßstab)
        Catch ex As Exception
        End Try
        ' An empty string splits into one part, which fails the length check and falls back to
        ' 1:1. A zero first part is also rejected, so the division below never divides by zero.
        Dim Teile As String() = Maßstab.Split(":"c)
        If Teile.Length <> 2 OrElse Not IsNumeric(Teile(0)) OrElse Not IsNumeric(Teile(1)) OrElse CDbl(Teile(0)) = 0 Then Teile = New String() {"1", "1"}
        ' The factor is the second part over the first. "1:2" stores 2 and "2:1" stores 0.5.
        Reg.Schreiben("CAD", "SC", CDbl(Teile(1)) / CDbl(Teile(0)))
        ' The parts are trimmed only in the returned array. CDbl above already accepts surrounding
        ' spaces.
        Return New String() {Art, Teile(0).Trim, Teile(1).Trim}
    End Function

End Module
