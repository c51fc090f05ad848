Option Strict Off
Option Explicit On

Imports BricscadDb

''' <summary>
''' Das Layersystem: 16 Layer (Nummer 0 bis 15), beschrieben in der Layerverwaltung (LV,
''' Registry "Layerverwaltung", L00 bis L15). Ein Layer in der Zeichnung heißt
''' Nummer (2 Ziffern) &amp; Namen &amp; Seite (2 Ziffern), z.B. "01-SICHTBARE_KANTE_00". Die Seiten
''' stehen im Abschnitt "LSNr": NZ ist die Arbeitsseite, die Programmteile haben eigene (ME, ZE,
''' SY, 3E, BS, PN, RS ...).
''' </summary>
Module Layer

    Private Const Key As String = "Layerverwaltung"
    Private Const LinDatei As String = "CalraVio.lin"

    ''' <summary>Ein Eintrag der Layerverwaltung, dazu die Werte für die aktuelle Wahl.</summary>
    Public Structure LI
        Dim Layernummer As String       ' "00" bis "15"
        Dim Namen As String
        Dim Farbe1 As String            ' SH
        Dim Farbe2 As String            ' WH
        Dim Farbe3 As String            ' 3D
        Dim LinienType As String
        Dim Linebreite10 As String
        Dim Linebreite07 As String
        Dim Linebreite05 As String
        Dim Linebreite35 As String
        Dim Linebreite25 As String
        Dim Tranzparenz As String
        Dim Drucken As Boolean
        Dim Beschreibung As String
        ''' <summary>Farbe der gewählten Darstellung (Layerverwaltung W: 1 SH, 2 WH, 3 3D).</summary>
        Dim AKFarbe As Short
        ''' <summary>Linienbreite der gewählten Liniengruppe in 1/100 mm.</summary>
        Dim AKLinienbreite As Integer
        ''' <summary>Layername auf der Arbeitsseite (LSNr NZ).</summary>
        Dim AKNamen As String
    End Structure

    ''' <summary>Die Nummern der Layer, wie sie LV.LayerVorgaben anlegt.</summary>
    Public Enum LayerName As Short
        Sonderlayer = 0
        SichtbareKante = 1
        Gewindelinie = 2
        VerdeckteKante = 3
        SchnittKante = 4
        Mittellinie = 5
        Symbole = 6
        cnc = 6
        Hilfslinie = 7
        Schraffur = 8
        Bemassung = 9
    End Enum

    ''' <summary>Liest den Eintrag Nr (0 bis 15) der Layerverwaltung.</summary>
    Public Function RegLesen(ByVal Nr As Short) As LI
        Dim z As String = CStr(Reg.Lesen(Key, "L" & Nr.ToString.PadLeft(2, "0"c)))
        If z Is Nothing OrElse z = "" Then
            LV.LayerVorgaben(False)
            z = CStr(Reg.Lesen(Key, "L" & Nr.ToString.PadLeft(2, "0"c)))
        End If
        Dim f() As String = (z & "|||||||||||||").Split("|"c)
        Dim L As LI
        L.Layernummer = Nr.ToString.PadLeft(2, "0"c)
        L.Namen = f(0).Trim
        L.Farbe1 = f(1).Trim
        L.Farbe2 = f(2).Trim
        L.Farbe3 = f(3).Trim
        L.LinienType = f(4).Trim
        L.Linebreite10 = f(5).Trim
        L.Linebreite07 = f(6).Trim
        L.Linebreite05 = f(7).Trim
        L.Linebreite35 = f(8).Trim
        L.Linebreite25 = f(9).Trim
        L.Tranzparenz = f(10).Trim
        L.Drucken = f(11).Trim <> "False"
        L.Beschreibung = f(12).Trim
        Select Case CInt(Val(Reg.Lesen(Key, "W")))
            Case 2 : L.AKFarbe = CShort(Val(L.Farbe2))
            Case 3 : L.AKFarbe = CShort(Val(L.Farbe3))
            Case Else : L.AKFarbe = CShort(Val(L.Farbe1))
        End Select
        Dim b() As String = {L.Linebreite10, L.Linebreite07, L.Linebreite05, L.Linebreite35, L.Linebreite25}
        Dim g As Integer = CInt(Val(Reg.Lesen(Key, "LinieGruppe")))
        If g < 0 Or g > 4 Then g = 0
        L.AKLinienbreite = CInt(Math.Round(Fu.StringInDouble(b(g)) * 100))
        L.AKNamen = LayerNamen(L, SeitenNummer("NZ"))
        Return L
    End Function

    ''' <summary>Die Seite des Programmteils Code als 2 Ziffern; fehlt sie, gilt "00".</summary>
    Private Function SeitenNummer(ByVal Code As String) As String
        Reg.Vorgabe("LSNr", Code, "00")
        Return CStr(Reg.Lesen("LSNr", Code)).Trim.PadLeft(2, "0"c)
    End Function

    Private Function LayerNamen(ByVal L As LI, ByVal Seite As String) As String
        Return L.Layernummer & L.Namen & Seite.PadLeft(2, "0"c)
    End Function

    ''' <summary>Die Seite des Programmteils Code als Zahl.</summary>
    Public Function LayerSeitenNamenVorgabeSuchen(ByVal Code As String) As Short
        Return CShort(Val(SeitenNummer(Code)))
    End Function

    ''' <summary>Legt Layer Nr auf der Arbeitsseite an (bzw. frischt ihn auf) und setzt ihn aktuell.</summary>
    Public Sub Setzen(ByVal Nr As Short)
        LayerSetzen(RegLesen(Nr), SeitenNummer("NZ"), False)
    End Sub

    ''' <summary>
    ''' Legt Layer Nr auf der Seite des Programmteils Code an und setzt ihn aktuell; Farbe3D nimmt
    ''' die 3D-Farbe statt der der gewählten Darstellung.
    ''' </summary>
    Public Sub NummerSeiteSetzen(ByVal Nr As Short, ByVal Code As String, ByVal Farbe3D As Boolean)
        LayerSetzen(RegLesen(Nr), SeitenNummer(Code), Farbe3D)
    End Sub

    Public Sub SeiteSetzen(ByVal Nr As Short, ByVal Code As String)
        NummerSeiteSetzen(Nr, Code, False)
    End Sub

    Private Function LayerSetzen(ByVal L As LI, ByVal Seite As String, ByVal Farbe3D As Boolean) As AcadLayer
        If Farbe3D Then L.AKFarbe = CShort(Val(L.Farbe3))
        Dim Name As String = LayerNamen(L, Seite)
        Dim AL As AcadLayer = BCadObj.ActiveDocument.Layers.Add(Name)
        Aktuallisieren(L, AL)
        AL.LayerOn = True
        AL.Freeze = False
        CAD.ParameterSet("CLAYER", Name)
        Return AL
    End Function

    ''' <summary>Überträgt Farbe, Linientyp, Linienbreite, Drucken und Beschreibung von L auf den Layer.</summary>
    Public Sub Aktuallisieren(ByVal L As LI, ByVal AL As AcadLayer)
        If L.AKFarbe > 0 Then AL.color = CType(L.AKFarbe, AcColor)
        If L.LinienType <> "" Then
            LinenTypLaden(L.LinienType)
            AL.Linetype = L.LinienType
        End If
        AL.Lineweight = L.AKLinienbreite
        AL.Plottable = L.Drucken
        AL.Description = L.Beschreibung
    End Sub

    ''' <summary>Lädt den Linientyp aus der Linientypendatei, wenn die Zeichnung ihn noch nicht hat.</summary>
    Public Sub LinenTypLaden(ByVal LinienTyp As String)
        Dim LT As AcadLineTypes = BCadObj.ActiveDocument.Linetypes
        For i As Integer = 0 To LT.Count - 1
            If String.Equals(LT.Item(i).Name, LinienTyp, StringComparison.OrdinalIgnoreCase) Then Exit Sub
        Next
        Try
            LT.Load(LinienTyp, LinDatei)
        Catch ex As Exception
            ' Ein fehlender Linientyp lässt den Layer bei seinem bisherigen.
        End Try
    End Sub

    ''' <summary>Layer "0" wird aktuell.</summary>
    Public Sub NullSetzen()
        CAD.ParameterSet("CLAYER", "0")
    End Sub

    ''' <summary>Schaltet Layer Nr der Seite SeitenNr ein (und taut ihn auf) oder aus.</summary>
    Public Sub Seite(ByVal Ein As Boolean, ByVal Nr As Short, ByVal SeitenNr As Short)
        Dim Name As String = LayerNamen(RegLesen(Nr), SeitenNr.ToString.PadLeft(2, "0"c))
        For Each AL As AcadLayer In BCadObj.ActiveDocument.Layers
            If String.Equals(AL.Name, Name, StringComparison.OrdinalIgnoreCase) Then
                AL.LayerOn = Ein
                If Ein Then AL.Freeze = False
            End If
        Next
    End Sub

    ''' <summary>Schaltet Layer Nr auf der Seite des Programmteils Code ein oder aus.</summary>
    Public Sub NummerSeiteEin(ByVal Ein As Boolean, ByVal Nr As Short, ByVal Code As String)
        Seite(Ein, Nr, LayerSeitenNamenVorgabeSuchen(Code))
    End Sub

    ''' <summary>Schaltet Layer Nr der Arbeitsseite aus.</summary>
    Public Sub Aus(ByVal Nr As Short)
        Seite(False, Nr, CShort(Val(SeitenNummer("NZ"))))
    End Sub

    ''' <summary>
    ''' Ein (True): Layer Name anlegen, ein und aktuell. Aus (False): Layer "0" aktuell, Name aus.
    ''' </summary>
    Public Sub LayerSpezial(ByVal Ein As Boolean, ByVal Name As String)
        Dim AL As AcadLayer = BCadObj.ActiveDocument.Layers.Add(Name)
        If Ein Then
            AL.LayerOn = True
            AL.Freeze = False
            AL.Lock = False
            CAD.ParameterSet("CLAYER", Name)
        Else
            NullSetzen()
            AL.LayerOn = False
        End If
    End Sub

    ''' <summary>Die Layer der gewählten Objekte werden ein, aufgetaut und entsperrt.</summary>
    Public Sub Tempholen(ByVal Auswahl As Object)
        Dim Namen As New List(Of String)
        For i As Integer = 0 To Auswahl.Count - 1
            Namen.Add(CStr(Auswahl.Item(i).Layer))
        Next
        For Each AL As AcadLayer In BCadObj.ActiveDocument.Layers
            If Namen.Contains(AL.Name) Then
                AL.LayerOn = True
                AL.Freeze = False
                AL.Lock = False
            End If
        Next
    End Sub

    ''' <summary>Alle Objekte des Modellbereichs nehmen Farbe, Linientyp und Linienbreite vom Layer.</summary>
    Public Sub vonLayerSetzen()
        If Not CAD.Start(False, True) Then Exit Sub
        For Each E As Object In BCadObj.ActiveDocument.ModelSpace
            E.color = AcColor.acByLayer
            E.Linetype = "BYLAYER"
            E.Lineweight = -1  ' acLnWtByLayer
        Next
    End Sub

    ''' <summary>Die Bemaßung (Linien und Text) nimmt die Farbe ihres Layers (Layer 9).</summary>
    Public Sub BM_Aktuallisieren()
        CAD.ParameterSet("DIMCLRD", 256)
        CAD.ParameterSet("DIMCLRE", 256)
        CAD.ParameterSet("DIMCLRT", 256)
        CAD.ParameterSet("DIMLWD", -1)
        CAD.ParameterSet("DIMLWE", -1)
    End Sub

    ''' <summary>
    ''' Der Hintergrund der Zeichnung passend zur Farbwahl W der Layerverwaltung: 1 SH schwarz,
    ''' 2 WH weiß, 3 3D grau.
    ''' </summary>
    Public Sub Hintergrund(ByVal W As Integer)
        Select Case W
            Case 1 : CAD.ParameterSet("BKGCOLOR", 250)
            Case 2 : CAD.ParameterSet("BKGCOLOR", 255)
            Case 3 : CAD.ParameterSet("BKGCOLOR", 252)
        End Select
    End Sub

    '-----------------------------
    ' Seiten (Layerseitenverwaltung)
    '-----------------------------

    ''' <summary>Nummer des Layers im System, wenn Name ein Layer der Seite ist; sonst -1.</summary>
    Private Function NummerAufSeite(ByVal Name As String, ByVal Seite As String) As Short
        If Name.Length < 4 OrElse Not Name.EndsWith(Seite.PadLeft(2, "0"c)) Then Return -1
        For i As Short = 0 To 15
            If String.Equals(Name, LayerNamen(RegLesen(i), Seite), StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>Legt alle 16 Layer der Seite an und macht sie zur Arbeitsseite (LSNr NZ).</summary>
    Public Sub SeiteAlleLayerSetzen(ByVal Seite As String)
        Seite = Seite.Trim.PadLeft(2, "0"c)
        Reg.Schreiben("LSNr", "NZ", Seite)
        For i As Short = 15 To 0 Step -1
            LayerSetzen(RegLesen(i), Seite, False)
        Next
    End Sub

    Public Sub SeiteAlleLayerEin(ByVal Seite As String)
        For Each AL As AcadLayer In BCadObj.ActiveDocument.Layers
            If NummerAufSeite(AL.Name, Seite) >= 0 Then
                AL.LayerOn = True
                AL.Freeze = False
            End If
        Next
    End Sub

    Public Sub SeiteAlleLayerAus(ByVal Seite As String)
        For Each AL As AcadLayer In BCadObj.ActiveDocument.Layers
            If NummerAufSeite(AL.Name, Seite) >= 0 Then AL.LayerOn = False
        Next
    End Sub

    ''' <summary>Nur die Seite bleibt sichtbar: ihre Layer ein, die aller anderen Seiten aus.</summary>
    Public Sub SeiteAlleLayerUmblättern(ByVal Seite As String)
        Seite = Seite.Trim.PadLeft(2, "0"c)
        Reg.Schreiben("LSNr", "NZ", Seite)
        Dim Namen As New List(Of String)
        For i As Short = 0 To 15
            Namen.Add(RegLesen(i).Layernummer & RegLesen(i).Namen)
        Next
        ' Layer "0" wird aktuell, damit der aktuelle Layer ausgeschaltet werden kann.
        NullSetzen()
        For Each AL As AcadLayer In BCadObj.ActiveDocument.Layers
            If AL.Name.Length > 2 AndAlso Namen.Contains(AL.Name.Substring(0, AL.Name.Length - 2)) Then
                Dim ein As Boolean = AL.Name.EndsWith(Seite)
                AL.LayerOn = ein
                If ein Then AL.Freeze = False
            End If
        Next
    End Sub

End Module
