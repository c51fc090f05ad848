Imports BricscadApp
Imports BricscadDb

''' <summary>
''' Verbindung zu BricsCAD: Start, Systemvariablen, Befehle, BKS, Zurück-Klammer, Status.
''' </summary>
Partial Module CAD

    ''' <summary>
    ''' Verbindet BCadObj mit BricsCAD (startet es, wenn keines läuft) und prüft, ob eine Zeichnung offen ist.
    ''' </summary>
    ''' <param name="Meldung">bei Fehlschlag einen Hinweis zeigen</param>
    ''' <param name="ZeichnungPrüfen">eine offene Zeichnung ist nötig</param>
    Public Function Start(Optional Meldung As Boolean = True, Optional ZeichnungPrüfen As Boolean = True) As Boolean
        If ObjektSuchen() = 0 Then
            Try
                Starten()
            Catch ex As Exception
                If Meldung Then MsgBox(Sp.CAD(6), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground)
                Return False
            End Try
        End If
        If ZeichnungPrüfen AndAlso ObjektSuchen() < 2 Then
            If Meldung Then MsgBox(Sp.CAD(6), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 0 = kein BricsCAD erreichbar, 1 = BricsCAD ohne Zeichnung, 2 = Zeichnung offen.
    ''' </summary>
    Public Function ObjektSuchen() As Short
        If BCadObj Is Nothing Then
            Try
                BCadObj = CType(GetObject(, BcadSchlüsselNamen), AcadApplication)
            Catch ex As Exception
                Return 0
            End Try
        End If
        Try
            Return If(BCadObj.Documents.Count > 0, 2S, 1S)
        Catch ex As Exception
            BCadObj = Nothing
            Return 0
        End Try
    End Function

    ''' <summary>Startet BricsCAD und verbindet BCadObj damit.</summary>
    Public Sub Starten()
        BCadObj = CType(CreateObject(BcadSchlüsselNamen), AcadApplication)
        BCadObj.Visible = True
    End Sub

    ''' <summary>Der Lizenzschlüssel der BricsCAD-Installation aus der Registry, sonst "".</summary>
    Public Function BricscadStartErmittelnLickey() As String
        Try
            Return CStr(My.Computer.Registry.GetValue(BCADKeyStart_64, "LICKEY", ""))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Sub DocOpen(Datei As String)
        BCadObj.Documents.Open(Datei)
    End Sub

    ''' <summary>Schließt die Zeichnung namens Name ohne zu speichern; Nothing = die aktive.</summary>
    Public Sub DocClose(Name As String)
        If Name Is Nothing Then
            BCadObj.ActiveDocument.Close(False)
        Else
            BCadObj.Documents.Item(Name).Close(False)
        End If
    End Sub

#Region "Systemvariablen"
    Public Sub ParameterSet(Name As String, Wert As Object)
        Try
            BCadObj.ActiveDocument.SetVariable(Name, Wert)
        Catch ex As Exception
        End Try
    End Sub

    Public Function ParameterGet(Name As String) As Object
        ' Callers may ask before they connect (TaEm paints its marks and only then looks for BCadObj):
        ' with no BricsCAD reached there is no value.
        If BCadObj Is Nothing AndAlso ObjektSuchen() = 0 Then Return Nothing
        Return BCadObj.ActiveDocument.GetVariable(Name)
    End Function

    ''' <summary>Sichert die Systemvariablen, die die Zeichenbefehle verändern, in DatenAltParameter.</summary>
    Public Sub AltParameterSichern()
        Try
            With DatenAltParameter
                .CLAYER = ParameterGet("CLAYER")
                .OSMODE = ParameterGet("OSMODE")
                .OSMODE3D = ParameterGet("3DOSMODE")
                .SNAPMODE = ParameterGet("SNAPMODE")
                .SNAPUNIT = ParameterGet("SNAPUNIT")
                .ATTREQ = ParameterGet("ATTREQ")
                .ATTDIA = ParameterGet("ATTDIA")
                .UCSICON = ParameterGet("UCSICON")
                .FILEDIA = ParameterGet("FILEDIA")
                .TEXTSTYLE = ParameterGet("TEXTSTYLE")
                .CMLEADERSTYLE = ParameterGet("CMLEADERSTYLE")
                .QUADDISPLAY = ParameterGet("QUADDISPLAY")
                .DYNMODE = ParameterGet("DYNMODE")
                .ROLLOVERTIPS = ParameterGet("ROLLOVERTIPS")
                .ORTHOMODE = ParameterGet("ORTHOMODE")
                .AUTOSNAP = ParameterGet("AUTOSNAP")
                .Fehler = False
            End With
        Catch ex As Exception
            DatenAltParameter.Fehler = True
        End Try
    End Sub

    ''' <summary>Setzt die mit AltParameterSichern gesicherten Systemvariablen zurück.</summary>
    Public Sub AltParameterSetzen()
        With DatenAltParameter
            If .Fehler OrElse .CLAYER Is Nothing Then Exit Sub
            ParameterSet("CLAYER", .CLAYER)
            ParameterSet("OSMODE", .OSMODE)
            ParameterSet("3DOSMODE", .OSMODE3D)
            ParameterSet("SNAPMODE", .SNAPMODE)
            ParameterSet("SNAPUNIT", .SNAPUNIT)
            ParameterSet("ATTREQ", .ATTREQ)
            ParameterSet("ATTDIA", .ATTDIA)
            ParameterSet("UCSICON", .UCSICON)
            ParameterSet("FILEDIA", .FILEDIA)
            ParameterSet("TEXTSTYLE", .TEXTSTYLE)
            ParameterSet("CMLEADERSTYLE", .CMLEADERSTYLE)
            ParameterSet("QUADDISPLAY", .QUADDISPLAY)
            ParameterSet("DYNMODE", .DYNMODE)
            ParameterSet("ROLLOVERTIPS", .ROLLOVERTIPS)
            ParameterSet("ORTHOMODE", .ORTHOMODE)
            ParameterSet("AUTOSNAP", .AUTOSNAP)
        End With
    End Sub

    Public Sub QuadDynmodeRollovertipsAus()
        ParameterSet("QUADDISPLAY", 0)
        ParameterSet("DYNMODE", 0)
        ParameterSet("ROLLOVERTIPS", 0)
    End Sub
#End Region

#Region "Befehle"
    ''' <summary>Schickt einen Befehl oder Lisp-Ausdruck an die Befehlszeile.</summary>
    Public Sub CommandSend(Befehl As String, Optional Warten As Boolean = False, Optional Echo As Boolean = False)
        BCadObj.ActiveDocument.SendCommand(Befehl)
    End Sub

    ''' <summary>Lädt den Lisp-Code (defun C:Name ...) und ruft den Befehl Name auf; False, wenn BricsCAD ihn nicht annimmt.</summary>
    Public Function LispCodeStart(LispCode As String, BefehlsName As String, Optional Art As Short = 0, Optional Warten As Boolean = True) As Boolean
        Try
            CommandSend(LispCode & " ")
            If BefehlsName.StartsWith("(") Then
                CommandSend(BefehlsName & " ")
            Else
                CommandSend("(C:" & BefehlsName & ") ")
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Bricht einen laufenden Befehl ab (zweimal Esc).</summary>
    Public Sub BefehlAbbruch()
        CommandSend(Chr(3) & Chr(3))
    End Sub

    Public Sub Bereinig(Art As String)
        CommandSend("(command ""_-PURGE"" """ & Art & """ ""*"" ""_N"") ")
    End Sub

    Public Sub Regen()
        BCadObj.ActiveDocument.Regen(AcRegenType.acAllViewports)
    End Sub

    Public Sub ZoomGrenzen()
        BCadObj.ZoomExtents()
    End Sub

    Public Sub ZoomVorher()
        BCadObj.ZoomPrevious()
    End Sub

    Public Sub ZoomFenster(Ecke1 As Object, Ecke2 As Object)
        BCadObj.ZoomWindow(Punkt(Ecke1), Punkt(Ecke2))
    End Sub

    ''' <summary>Schaltet eine schräge 3D-Ansicht auf Draufsicht; True, wenn umgeschaltet wurde (ZoomVorher stellt zurück).</summary>
    Public Function Ansicht3dKorrektur() As Boolean
        Dim Richtung As Double() = Punkt(ParameterGet("VIEWDIR"))
        If Richtung(0) = 0 AndAlso Richtung(1) = 0 Then Return False
        CommandSend("(command ""_-VIEW"" ""_TOP"") ")
        Return True
    End Function

    ''' <summary>Schreibt Text in die Befehlszeile; Art 2 beginnt eine neue Zeile.</summary>
    Public Sub Prompt(Text As String, Optional Art As Short = 0)
        BCadObj.ActiveDocument.Utility.Prompt(If(Art = 2, vbLf, "") & Text)
    End Sub

    ''' <summary>Zeigt Text in der Statuszeile von BricsCAD; Warten zeigt dazu die Sanduhr.</summary>
    Public Sub StatusAnzeige(Optional Text As String = "", Optional Warten As Boolean = False)
        ParameterSet("MODEMACRO", Text)
        Cursor.Current = If(Warten, Cursors.WaitCursor, Cursors.Default)
    End Sub
#End Region

#Region "BKS und Zurück"
    Private Const BksName As String = "ZENDERO_BKS"

    ''' <summary>Sichert das aktuelle BKS und setzt das Weltkoordinatensystem.</summary>
    Public Sub BksSichernWsetzen()
        CommandSend("(command ""_UCS"" ""_S"" """ & BksName & """) ")
        CommandSend("(command ""_UCS"" ""_W"") ")
    End Sub

    ''' <summary>Stellt das mit BksSichernWsetzen gesicherte BKS wieder her.</summary>
    Public Sub BksSetzen()
        CommandSend("(command ""_UCS"" ""_R"" """ & BksName & """) ")
    End Sub

    ''' <summary>Beginn einer Zurück-Gruppe: alles bis ZurückEnde nimmt ein Zurück wieder weg.</summary>
    Public Sub ZurückAnfang()
        BCadObj.ActiveDocument.StartUndoMark()
    End Sub

    Public Sub ZurückEnde()
        BCadObj.ActiveDocument.EndUndoMark()
    End Sub
#End Region

#Region "Bereich"
    ''' <summary>Der Bereich, in dem gezeichnet wird: Papierbereich im Layout, sonst Modellbereich.</summary>
    Public Function Bereich() As Object
        If ImPapierbereich() Then Return BCadObj.ActiveDocument.PaperSpace
        Return BCadObj.ActiveDocument.ModelSpace
    End Function

    ''' <summary>Anzahl der Elemente im Bereich; das nächste neue Element bekommt diesen Index.</summary>
    Public Function LetztesElement() As Integer
        Return Bereich().Count
    End Function

    Public Function ImPapierbereich() As Boolean
        Return BCadObj.ActiveDocument.ActiveSpace = AcActiveSpace.acPaperSpace
    End Function

    ''' <summary>True im Modellbereich; mit Meldung wird dann gebeten, im Layout zu arbeiten.</summary>
    Public Function ImModellbereich(Optional Meldung As Boolean = False) As Boolean
        If BCadObj.ActiveDocument.ActiveSpace <> AcActiveSpace.acModelSpace Then Return False
        If Meldung Then MsgBox(Sp.CAD(4), MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground)
        Return True
    End Function
#End Region

    ''' <summary>Neue Zeichnung aus der Vorlage Datei (*.dwt).</summary>
    Public Sub DocNew(Datei As String)
        BCadObj.Documents.Add(Datei)
    End Sub

    ''' <summary>Kopiert die Vorlagen (*.dwt) aus dem Vorlagenordner von BricsCAD (TEMPLATEPATH) in den Ordner ProgrammDaten; vorhandene bleiben.</summary>
    Public Sub VorlageDWTKopieren()
        Dim Quelle As String = CStr(ParameterGet("TEMPLATEPATH"))
        If String.IsNullOrEmpty(Quelle) OrElse Not IO.Directory.Exists(Quelle) Then Exit Sub
        For Each Datei As String In IO.Directory.GetFiles(Quelle, "*.dwt")
            Dim ZielDatei As String = IO.Path.Combine(CStr(Reg.Lesen("Pfad", "ProgrammDaten")), IO.Path.GetFileName(Datei))
            If Not IO.File.Exists(ZielDatei) Then IO.File.Copy(Datei, ZielDatei)
        Next
    End Sub

End Module
