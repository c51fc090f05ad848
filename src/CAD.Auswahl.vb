Imports BricscadApp
Imports BricscadDb

''' <summary>
''' Auswahlsätze, Blöcke, Einfügen, Hinweislinien, Benutzereingaben.
''' </summary>
Partial Module CAD

    Private AuswahlsatzNummer As Integer

#Region "Eingaben"
    ''' <summary>Fragt einen Punkt ab (Gummiband von Basis, wenn gegeben); Nothing bei Esc.</summary>
    Public Function GetPoint(Basis As Object, Text As String) As Object
        Try
            If Basis Is Nothing Then Return BCadObj.ActiveDocument.Utility.GetPoint(, vbLf & Text)
            Return BCadObj.ActiveDocument.Utility.GetPoint(Punkt(Basis), vbLf & Text)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>Misst einen Abstand in der Zeichnung und trägt ihn in das Eingabefeld ein; Esc lässt den Wert.</summary>
    Public Sub Eingabe_Messen(Formular As Form, Feld As Object)
        If Not Start(True, True) Then Exit Sub
        Fu.FensterEinAus(Formular, False)
        Try
            Dim Abstand As Double = BCadObj.ActiveDocument.Utility.GetDistance(, vbLf & "Abstand messen")
            If TypeOf Feld Is NumericUpDown Then
                Feld.Value = CDec(Abstand)
            Else
                Feld.Text = Abstand.ToString
            End If
        Catch ex As Exception
        End Try
        Fu.FensterEinAus(Formular, True)
    End Sub
#End Region

#Region "Auswahlsätze"
    Private Function NeuerAuswahlsatz() As AcadSelectionSet
        AuswahlsatzNummer += 1
        Dim Name As String = AppName10 & AuswahlsatzNummer
        AuswahlsatzVorhandenLöschen(Name)
        Return BCadObj.ActiveDocument.SelectionSets.Add(Name)
    End Function

    Private Sub Filter(Typen As String, Layer As String, ByRef FilterTyp As Object, ByRef FilterDaten As Object)
        Dim T As New List(Of Short), D As New List(Of Object)
        If Typen <> "" Then T.Add(0) : D.Add(Typen)
        If Layer <> "" Then T.Add(8) : D.Add(Layer)
        If T.Count = 0 Then
            FilterTyp = Nothing : FilterDaten = Nothing
        Else
            FilterTyp = T.ToArray : FilterDaten = D.ToArray
        End If
    End Sub

    Public Sub AuswahlsatzVorhandenLöschen(Name As String)
        Try
            BCadObj.ActiveDocument.SelectionSets.Item(Name).Delete()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Die Elemente Anfang bis Ende - 1 des Bereichs als Auswahlsatz.</summary>
    Public Function AuswahlSatzErstellen(Anfang As Integer, Ende As Integer) As AcadSelectionSet
        Dim Satz As AcadSelectionSet = NeuerAuswahlsatz()
        Dim Raum As AcadBlock = Bereich()
        Dim Elemente As New List(Of AcadEntity)
        For i As Integer = Anfang To Ende - 1
            Elemente.Add(Raum.Item(i))
        Next
        If Elemente.Count > 0 Then Satz.AddItems(Elemente.ToArray)
        Return Satz
    End Function

    ''' <summary>Löscht die Elemente Anfang bis Ende - 1 des Bereichs.</summary>
    Public Sub AuswahlsatzLöschen(Anfang As Integer, Ende As Integer)
        Dim Raum As AcadBlock = Bereich()
        For i As Integer = Ende - 1 To Anfang Step -1
            Raum.Item(i).Delete()
        Next
    End Sub

    ''' <summary>Alle Elemente der Zeichnung der Typen (DXF-Namen, mit Komma getrennt).</summary>
    Public Function AuswahlsatzAlles(Typen As String) As AcadSelectionSet
        Dim Satz As AcadSelectionSet = NeuerAuswahlsatz()
        Dim FT As Object = Nothing, FD As Object = Nothing
        Filter(Typen, "", FT, FD)
        Satz.Select(AcSelect.acSelectionSetAll, , , FT, FD)
        Return Satz
    End Function

    ''' <summary>Der Benutzer wählt Elemente der Typen (und des Layers); der Satz kann leer sein (die Aufrufer prüfen Count).</summary>
    Public Function AuswahlsatzWählen(Typen As String, Optional Layer As String = "") As AcadSelectionSet
        Dim Satz As AcadSelectionSet = NeuerAuswahlsatz()
        Dim FT As Object = Nothing, FD As Object = Nothing
        Filter(Typen, Layer, FT, FD)
        Satz.SelectOnScreen(FT, FD)
        Return Satz
    End Function

    ''' <summary>Der Benutzer wählt Elemente (Typen "" = alle); der Satz kann leer sein.</summary>
    Public Function AuswahlsatzFenster(Typen As String) As AcadSelectionSet
        Dim Satz As AcadSelectionSet = NeuerAuswahlsatz()
        Dim FT As Object = Nothing, FD As Object = Nothing
        Filter(Typen, "", FT, FD)
        Satz.SelectOnScreen(FT, FD)
        Return Satz
    End Function

    ''' <summary>Die Elemente am Punkt.</summary>
    Public Function AuswahlsatzPunkt(Fangpunkt As Object) As AcadSelectionSet
        Dim Satz As AcadSelectionSet = NeuerAuswahlsatz()
        Satz.SelectAtPoint(Punkt(Fangpunkt))
        Return Satz
    End Function

    ''' <summary>Setzt die Farbe aller Elemente der Auswahl und/oder des einen Objekts.</summary>
    Public Sub FarbeÄndern(Auswahl As Object, Objekt As Object, Farbe As Integer)
        If Auswahl IsNot Nothing Then
            For Each E As Object In Auswahl
                E.color = Farbe
            Next
        End If
        If Objekt IsNot Nothing Then Objekt.color = Farbe
    End Sub
#End Region

#Region "Blöcke"
    Public Function AddInsert(Datei As String, P As Object, XFaktor As Double, YFaktor As Double, ZFaktor As Double, Winkel As Double) As AcadBlockReference
        Return Bereich().InsertBlock(Punkt(P), Datei, XFaktor, YFaktor, ZFaktor, Winkel)
    End Function

    ''' <summary>
    ''' Macht aus der Auswahl den Block Name (Basispunkt Basis, Nothing = 0,0,0) und schreibt sie,
    ''' wenn Datei gegeben, als Zeichnung Datei &amp; Name (mit Name ist Datei der Ordner); die
    ''' ausgewählten Elemente werden dabei entfernt.
    ''' </summary>
    Public Function AddWBlock(Auswahl As Object, Datei As String, Name As String, Basis As Object) As AcadBlock
        Dim Doc As AcadDocument = BCadObj.ActiveDocument
        Dim B As Double() = If(Basis Is Nothing, New Double() {0, 0, 0}, Punkt(Basis))
        Dim Elemente As New List(Of Object)
        For Each E As Object In Auswahl
            Elemente.Add(E)
        Next
        Dim Block As AcadBlock = Nothing
        If Name <> "" Then
            Block = Doc.Blocks.Add(B, Name)
            Doc.CopyObjects(Elemente.ToArray, Block)
        End If
        If Datei <> "" Then Doc.Wblock(Datei & Name, Auswahl)
        For Each E As Object In Elemente
            E.Delete()
        Next
        Return Block
    End Function

    ''' <summary>Der erste Blockverweis namens Name im Bereich; Nothing, wenn keiner da ist.</summary>
    Public Function SearchBlockRef(Name As String) As AcadBlockReference
        For Each E As AcadEntity In Bereich()
            If TypeOf E Is AcadBlockReference AndAlso String.Equals(CType(E, AcadBlockReference).Name, Name, StringComparison.OrdinalIgnoreCase) Then Return E
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Fügt die Elemente Anfang bis Ende - 1 des Bereichs zusammen ein: Art 1 als Gruppe Name,
    ''' sonst als neuer Block Name &amp; laufende Nummer mit Teilenummer. Der Benutzer gibt den
    ''' Einfügepunkt (mehrfach bis Esc, wenn Mehrfach); Winkel in Grad dreht, -1 = nicht drehen.
    ''' True, wenn mindestens einmal eingefügt wurde.
    ''' </summary>
    Public Function InsertMR(Anfang As Integer, Ende As Integer, Name As String, Winkel As Double, TeileNr As String, Maß As String, Mehrfach As Boolean, Art As Short) As Boolean
        Dim Doc As AcadDocument = BCadObj.ActiveDocument
        Dim Raum As AcadBlock = Bereich()
        If Ende <= Anfang Then Return False
        Dim Elemente As New List(Of AcadEntity)
        For i As Integer = Anfang To Ende - 1
            Elemente.Add(Raum.Item(i))
        Next
        Dim Null As Double() = {0, 0, 0}
        If Art = 1 Then
            Doc.Groups.Add(Name).AppendItems(Elemente.ToArray)
            Dim Ziel As Object = GetPoint(Nothing, "Einfügepunkt")
            If Ziel Is Nothing Then Return False
            For Each E As AcadEntity In Elemente
                E.Move(Null, Ziel)
            Next
            Return True
        End If
        Dim Nummer As Integer = 1
        Do While BlockVorhanden(Name & Nummer)
            Nummer += 1
        Loop
        Dim Blockname As String = Name & Nummer
        Doc.CopyObjects(Elemente.ToArray, Doc.Blocks.Add(Null, Blockname))
        For Each E As AcadEntity In Elemente
            E.Delete()
        Next
        Dim Eingefügt As Boolean = False
        Do
            Dim Ziel As Object = GetPoint(Nothing, "Einfügepunkt")
            If Ziel Is Nothing Then Exit Do
            Dim Verweis As AcadBlockReference = Raum.InsertBlock(Ziel, Blockname, 1, 1, 1, If(Winkel = -1, 0, Winkel * Math.PI / 180))
            If TeileNr <> "" Then OBVAZA_TeileNrSchreiben(Verweis, TeileNr, Maß, 0, 0, 0)
            Eingefügt = True
        Loop While Mehrfach
        Return Eingefügt
    End Function

    Private Function BlockVorhanden(Name As String) As Boolean
        Try
            BCadObj.ActiveDocument.Blocks.Item(Name)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Die Attribute des Blockverweises: BE = Bezeichnung, We = Wert; Anzahl = letzter Index.</summary>
    Public Function GetAttributes(Blockverweis As Object) As LiAtt
        Dim Liste As LiAtt
        Dim Attribute As Object() = Blockverweis.GetAttributes()
        ReDim Liste.La(Attribute.Length - 1)
        For i As Integer = 0 To Attribute.Length - 1
            Liste.La(i).BE = Attribute(i).TagString
            Liste.La(i).We = Attribute(i).TextString
            Liste.La(i).AF = ""
        Next
        Liste.Anzahl = Attribute.Length - 1
        Return Liste
    End Function

    ''' <summary>Schreibt die Werte der Liste in die gleichnamigen Attribute und als Zeichnungseigenschaften.</summary>
    Public Sub SetAttributesAndAcadSummaryInfo(Blockverweis As Object, Liste As LiAtt)
        Dim Info As AcadSummaryInfo = BCadObj.ActiveDocument.SummaryInfo
        For Each A As Object In Blockverweis.GetAttributes()
            For k As Integer = 0 To Liste.Anzahl
                If Liste.La(k).BE = A.TagString Then
                    A.TextString = Liste.La(k).We
                    Try
                        Info.SetCustomByKey(Liste.La(k).BE, Liste.La(k).We)
                    Catch ex As Exception
                        Info.AddCustomInfo(Liste.La(k).BE, Liste.La(k).We)
                    End Try
                End If
            Next
        Next
    End Sub
#End Region

#Region "Stile und Hinweislinien"
    ''' <summary>Legt den Textstil "PM mechanical" an und macht ihn aktuell.</summary>
    Public Sub TextStyle_PM()
        CommandSend("(command ""_-STYLE"" """ & StilNamen & """ ""isocp.shx"" 0 1 0 ""_N"" ""_N"" ""_N"") ")
        ParameterSet("TEXTSTYLE", StilNamen)
    End Sub

    ''' <summary>Macht den Bemaßungsstil "PM mechanical" aktuell; hat die Zeichnung ihn nicht, wird er mit den aktuellen Bemaßungseigenschaften angelegt.</summary>
    Public Function BemStyle_PM() As Boolean
        Dim Doc As AcadDocument = BCadObj.ActiveDocument
        Dim Stil As AcadDimStyle
        Try
            Stil = Doc.DimStyles.Item(StilNamen)
        Catch ex As Exception
            Stil = Doc.DimStyles.Add(StilNamen)
            Stil.CopyFrom(Doc)
        End Try
        Doc.ActiveDimStyle = Stil
        Return True
    End Function

    ''' <summary>Legt den Multiführungsstil Name mit der Texthöhe an und macht ihn aktuell.</summary>
    Public Sub addPmMleaderStandardStyle(Name As String, Texthöhe As Double)
        Dim Stile As AcadDictionary = BCadObj.ActiveDocument.Dictionaries.Add("ACAD_MLEADERSTYLE")
        Dim Stil As Object = Stile.AddObject(Name, "AcDbMLeaderStyle")
        Stil.TextHeight = Texthöhe
        ParameterSet("CMLEADERSTYLE", Name)
    End Sub

    ''' <summary>Der Benutzer gibt Pfeilspitze und Ansatz; Nothing bei Esc.</summary>
    Private Function MLeader(Von As Object, Farbe As Integer) As AcadEntity
        Dim Spitze As Object = If(Von, GetPoint(Nothing, "Pfeilspitze"))
        If Spitze Is Nothing Then Return Nothing
        Dim Ansatz As Object = GetPoint(Spitze, "Ansatzpunkt")
        If Ansatz Is Nothing Then Return Nothing
        Dim A As Double() = Punkt(Spitze), B As Double() = Punkt(Ansatz)
        Dim Index As Integer
        Dim L As AcadEntity = Bereich().AddMLeader(New Double() {A(0), A(1), A(2), B(0), B(1), B(2)}, Index)
        If Farbe >= 0 Then L.color = Farbe
        Return L
    End Function

    ''' <summary>Multiführung mit Text; Art 1 setzt den Text rechtsbündig.</summary>
    Public Function addMLeaderText(Text As String, Texthöhe As Double, Symbolhöhe As Double, Symbol As Object, Faktor As Double, Art As Integer, Farbe As Integer) As AcadEntity
        Dim L As AcadEntity = MLeader(Nothing, Farbe)
        If L Is Nothing Then Return Nothing
        L.TextString = Text
        L.TextHeight = Texthöhe * Faktor
        If Art = 1 Then L.AttachmentPoint = AcAttachmentPoint.acAttachmentPointTopRight
        Return L
    End Function

    ''' <summary>Multiführung mit dem Block Blockname als Inhalt.</summary>
    Public Function addMLeaderBlock(Blockname As String, Höhe As Double, Symbol As Object, Faktor As Double, Farbe As Integer, Umranden As Boolean, Art As Integer) As AcadEntity
        Dim L As AcadEntity = MLeader(Nothing, Farbe)
        If L Is Nothing Then Return Nothing
        L.ContentBlockName = Blockname
        L.ScaleFactor = Faktor
        Return L
    End Function

    ''' <summary>Positionsnummer als Multiführung vom Fangpunkt aus; Nothing bei Esc.</summary>
    Public Function addMLeaderPos(Fangpunkt As Object, Text As String, Texthöhe As Double, Umranden As Boolean, TextPosition1 As Integer, TextPosition2 As Integer, Symbolhöhe As Double, Symbol As Integer, Faktor As Double) As AcadEntity
        Dim L As AcadEntity = MLeader(Punkt(Fangpunkt), -1)
        If L Is Nothing Then Return Nothing
        L.TextString = Text
        L.TextHeight = Texthöhe * Faktor
        Return L
    End Function
#End Region

End Module
