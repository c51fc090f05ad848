' Stand-in for BricsCAD (a CAD system, not rebuilt here): just the types and members PellaTra calls.
' Documents, layers, blocks and entities live in memory; each change is one line in the file named by
' PELLATRA_CADLOG, interactive input comes from the file named by PELLATRA_PICKS (one answer a line).
Imports System.Runtime.InteropServices
Imports BricscadDb

Namespace BricscadApp

    <ComVisible(True), ProgId("BricscadApp.AcadApplication.20.0")>
    Public Class AcadApplication
        Public ReadOnly Property Documents As AcadDocuments
        Public Property Caption As String = "BricsCAD"
        Public Property Visible As Boolean = True
        ''' <summary>
        ''' Version is fixed at "20.0" in this stub, while BricsCAD reports the version of the
        ''' running application.
        ''' </summary>
        Public ReadOnly Property Version As String = "20.0"

        Public Sub New()
            Documents = New AcadDocuments(Me)
            Protokoll.Schreiben("APP gestartet " & Version)
            Documents.Add()
        End Sub
        Public ReadOnly Property Application As AcadApplication
            Get
                Return Me
            End Get
        End Property
        Public Property ActiveDocument As AcadDocument
            Get
                If Documents.Aktiv Is Nothing Then Throw New COMException("Keine Zeichnung geöffnet")
                Return Documents.Aktiv
            End Get
            Set(value As AcadDocument)
                value.Activate()
            End Set
        End Property
        ''' <summary>
        ''' The zoom methods only log a line in this stub; BricsCAD changes the view of the active
        ''' viewport.
        ''' </summary>
        Public Sub ZoomExtents()
            Protokoll.Schreiben("ZOOM Grenzen")
        End Sub
        Public Sub ZoomPrevious()
            Protokoll.Schreiben("ZOOM Vorher")
        End Sub
        Public Sub ZoomAll()
            Protokoll.Schreiben("ZOOM Alles")
        End Sub
        Public Sub ZoomWindow(LowerLeft As Object, UpperRight As Object)
            Protokoll.Schreiben("ZOOM Fenster " & Protokoll.Text(LowerLeft) & " " & Protokoll.Text(UpperRight))
        End Sub
        ''' <summary>
        ''' Quit only logs in this stub; BricsCAD closes the application.
        ''' </summary>
        Public Sub Quit()
            Protokoll.Schreiben("APP beendet")
        End Sub
    End Class

    Public Class AcadDocuments
        Implements IEnumerable
        Private ReadOnly App As AcadApplication
        Friend ReadOnly Liste As New List(Of AcadDocument)
        Friend Aktiv As AcadDocument
        Friend Sub New(Anwendung As AcadApplication)
            App = Anwendung
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        ''' <summary>
        ''' A name that matches no drawing gives Nothing in this stub, unlike BricsCAD, which raises
        ''' an error.
        ''' </summary>
        Public Function Item(Index As Object) As AcadDocument
            If TypeOf Index Is String Then Return Liste.Find(Function(d) String.Equals(d.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
            Return Liste(Convert.ToInt32(Index))
        End Function
        Public Function Add(Optional TemplateName As Object = Nothing) As AcadDocument
            Return Öffnen("Zeichnung" & (Liste.Count + 1) & ".dwg", "NEW")
        End Function
        ''' <summary>
        ''' ReadOnly and Password are ignored and the file is neither read nor checked in this stub;
        ''' BricsCAD fails on a file that does not exist.
        ''' </summary>
        Public Function Open(FullName As String, Optional [ReadOnly] As Object = Nothing, Optional Password As Object = Nothing) As AcadDocument
            Return Öffnen(FullName, "OPEN")
        End Function
        Private Function Öffnen(Datei As String, Vorgang As String) As AcadDocument
            Dim D As New AcadDocument(App, Datei)
            Liste.Add(D)
            Aktiv = D
            Protokoll.Schreiben("DOC " & Vorgang & " " & Datei)
            Return D
        End Function
        Public Sub Close()
            For Each D As AcadDocument In Liste.ToArray
                D.Close()
            Next
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToArray.GetEnumerator
        End Function
    End Class

    Public Interface IAcadDocument
        Sub SaveAs(FullFileName As String, Optional SaveAsType As Object = Nothing, Optional vSecurityParams As Object = Nothing)
    End Interface

    ''' <summary>One drawing: spaces, tables, system variables, selection sets, user input.</summary>
    Public Class AcadDocument
        Implements IAcadDocument
        Public ReadOnly Property Application As AcadApplication
        Public ReadOnly Property FullName As String
        Public ReadOnly Property ModelSpace As New AcadModelSpace
        Public ReadOnly Property Blocks As New AcadBlocks
        Public ReadOnly Property Layers As New AcadLayers
        Public ReadOnly Property Linetypes As New AcadLineTypes
        Public ReadOnly Property Layouts As New AcadLayouts
        Public ReadOnly Property Groups As New AcadGroups
        Public ReadOnly Property Materials As New AcadMaterials
        Public ReadOnly Property Dictionaries As New AcadDictionaries
        Public ReadOnly Property TextStyles As New AcadSammlung(Of AcadObject)
        Public ReadOnly Property DimStyles As New AcadDimStyles
        Public ReadOnly Property SelectionSets As AcadSelectionSets
        Public ReadOnly Property SummaryInfo As New AcadSummaryInfo
        Public ReadOnly Property Utility As AcadUtility
        Public ReadOnly Property Viewports As New List(Of Object)
        Friend ReadOnly Variablen As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"CLAYER", "0"}, {"CTAB", "Model"}, {"OSMODE", 4133}, {"3DOSMODE", 0}, {"SNAPMODE", 0}, {"SNAPUNIT", New Double() {10, 10}},
            {"ATTREQ", 1}, {"ATTDIA", 0}, {"UCSICON", 3}, {"FILEDIA", 1}, {"TEXTSTYLE", "Standard"}, {"CMLEADERSTYLE", "Standard"},
            {"QUADDISPLAY", 0}, {"DYNMODE", 3}, {"ROLLOVERTIPS", 1}, {"ORTHOMODE", 0}, {"AUTOSNAP", 63}, {"INSUNITS", 4},
            {"DIMSTYLE", "Standard"}, {"CMDECHO", 1}, {"UCSNAME", ""}, {"VIEWDIR", New Double() {0, 0, 1}}, {"TILEMODE", 1},
            {"CVPORT", 2}, {"MEASUREMENT", 1}, {"LUNITS", 2}, {"LUPREC", 4},
            {"CPLOTSTYLE", "ByLayer"}}
        Friend ReadOnly Befehle As New List(Of String)

        Friend Sub New(Anwendung As AcadApplication, Datei As String)
            Application = Anwendung
            FullName = Datei
            SelectionSets = New AcadSelectionSets(Me)
            Utility = New AcadUtility(Me)
            For Each O As Object In New Object() {ModelSpace, SummaryInfo}
                CType(O, AcadObject).Document = Me
            Next
            ModelSpace.Werte("Name") = "*Model_Space"
            Blocks.Dokument = Me : Layers.Dokument = Me : Linetypes.Dokument = Me : Layouts.Dokument = Me : Groups.Dokument = Me
            Materials.Dokument = Me : Dictionaries.Dokument = Me : TextStyles.Dokument = Me : DimStyles.Dokument = Me
            Layers.Liste.Add(New AcadLayer With {.Document = Me}) : Layers.Liste(0).Werte("Name") = "0"
            Dim Modell As New AcadLayout With {.Document = Me, .Block = ModelSpace}
            Modell.Werte("Name") = "Model"
            Layouts.Liste.Add(Modell)
            Dim Papier As New AcadLayout With {.Document = Me, .Block = New AcadPaperSpace With {.Document = Me}, .TabOrder = 1}
            Papier.Werte("Name") = "Layout1" : Papier.Block.Werte("Name") = "*Paper_Space"
            Layouts.Liste.Add(Papier)
            Dictionaries.Liste.Add(New AcadDictionary With {.Document = Me}) : Dictionaries.Liste(0).Werte("Name") = "ACAD_TABLESTYLE"
            TextStyles.Liste.Add(New AcadObject With {.Document = Me}) : TextStyles.Liste(0).Werte("Name") = "Standard"
            DimStyles.Liste.Add(New AcadDimStyle With {.Document = Me}) : DimStyles.Liste(0).Werte("Name") = "Standard"
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return IO.Path.GetFileName(FullName.Replace("\", "/"))
            End Get
        End Property
        Public ReadOnly Property Path As String
            Get
                Dim i As Integer = FullName.Replace("\", "/").LastIndexOf("/"c)
                Return If(i < 0, "", FullName.Substring(0, i))
            End Get
        End Property
        Public ReadOnly Property ActiveLayout As AcadLayout
            Get
                Return Layouts.Item(CStr(GetVariable("CTAB")))
            End Get
        End Property
        Public ReadOnly Property PaperSpace As AcadPaperSpace
            Get
                Dim L As AcadLayout = ActiveLayout
                Return CType(If(L.Block Is ModelSpace, Layouts.Item(1).Block, L.Block), AcadPaperSpace)
            End Get
        End Property
        Public Property ActiveSpace As AcActiveSpace
            Get
                Return If(CInt(GetVariable("TILEMODE")) = 1 OrElse MSpace, AcActiveSpace.acModelSpace, AcActiveSpace.acPaperSpace)
            End Get
            Set(value As AcActiveSpace)
                SetVariable("TILEMODE", If(value = AcActiveSpace.acModelSpace, 1, 0))
            End Set
        End Property
        Public Property MSpace As Boolean
            Get
                Return CBool(Variablen.ContainsKey("MSPACE") AndAlso CBool(Variablen("MSPACE")))
            End Get
            Set(value As Boolean)
                SetVariable("MSPACE", value)
            End Set
        End Property
        Public Property ActiveDimStyle As AcadDimStyle
            Get
                Return DimStyles.Item(CStr(GetVariable("DIMSTYLE")))
            End Get
            Set(value As AcadDimStyle)
                SetVariable("DIMSTYLE", value.Name)
            End Set
        End Property
        Public Property ActiveLayer As AcadLayer
            Get
                Return Layers.Item(CStr(GetVariable("CLAYER")))
            End Get
            Set(value As AcadLayer)
                SetVariable("CLAYER", value.Name)
            End Set
        End Property

        ''' <summary>
        ''' An unknown name gives Nothing in this stub, unlike BricsCAD, which raises an error for a
        ''' system variable it does not know.
        ''' </summary>
        Public Function GetVariable(Name As String) As Object
            Dim Wert As Object = Nothing
            If Variablen.TryGetValue(Name, Wert) Then Return Wert
            Return Nothing
        End Function
        ''' <summary>
        ''' Any name and value are stored without checks in this stub; BricsCAD rejects unknown or
        ''' read-only variables and wrong value types.
        ''' </summary>
        Public Sub SetVariable(Name As String, Value As Object)
            Variablen(Name) = Value
            If String.Equals(Name, "CTAB", StringComparison.OrdinalIgnoreCase) Then Variablen("TILEMODE") = If(String.Equals(CStr(Value), "Model", StringComparison.OrdinalIgnoreCase), 1, 0)
            Protokoll.Schreiben("VAR " & Name.ToUpper & "=" & Protokoll.Text(Value))
        End Sub
        ''' <summary>Commands and Lisp code are recorded, not run.</summary>
        Public Sub SendCommand(Command As String)
            Befehle.Add(Command)
            Protokoll.Schreiben("CMD " & Command.Replace(vbCr, "\r").Replace(vbLf, "\n"))
            LispAusführen(Command)
        End Sub
        ''' <summary>
        ''' Regen only logs in this stub; BricsCAD regenerates the drawing display.
        ''' </summary>
        Public Sub Regen(WhichViewports As AcRegenType)
            Protokoll.Schreiben("REGEN")
        End Sub
        ''' <summary>
        ''' SaveAs and Save only log and write no file in this stub, while BricsCAD writes the
        ''' drawing to disk.
        ''' </summary>
        Public Sub SaveAs(FullFileName As String, Optional SaveAsType As Object = Nothing, Optional vSecurityParams As Object = Nothing) Implements IAcadDocument.SaveAs
            Protokoll.Schreiben("DOC SAVEAS " & FullFileName & If(SaveAsType Is Nothing, "", " " & SaveAsType.ToString))
        End Sub
        Public Sub Save()
            Protokoll.Schreiben("DOC SAVE " & FullName)
        End Sub
        ''' <summary>
        ''' SaveChanges and FileName are ignored, so nothing is saved on close in this stub, unlike
        ''' BricsCAD, which saves when SaveChanges is True.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional FileName As Object = Nothing)
            Dim Docs As AcadDocuments = Application.Documents
            Docs.Liste.Remove(Me)
            If Docs.Aktiv Is Me Then Docs.Aktiv = If(Docs.Liste.Count > 0, Docs.Liste(Docs.Liste.Count - 1), Nothing)
            Protokoll.Schreiben("DOC CLOSE " & FullName)
        End Sub
        Public Sub Activate()
            Application.Documents.Aktiv = Me
            Protokoll.Schreiben("DOC ACTIVATE " & FullName)
        End Sub
        ''' <summary>
        ''' Undo marks are only logged in this stub; BricsCAD groups the operations between them
        ''' into one undo step.
        ''' </summary>
        Public Sub StartUndoMark()
            Protokoll.Schreiben("UNDO Anfang")
        End Sub
        Public Sub EndUndoMark()
            Protokoll.Schreiben("UNDO Ende")
        End Sub
        ''' <summary>
        ''' PurgeAll only logs in this stub; BricsCAD removes unused named objects.
        ''' </summary>
        Public Sub PurgeAll()
            Protokoll.Schreiben("PURGE")
        End Sub
        ''' <summary>Writes the selection as a drawing file (.dwg added as BricsCAD does; the file holds handle and kind of each entity).</summary>
        Public Sub Wblock(FileName As String, SelectionSet As AcadSelectionSet)
            If Not FileName.EndsWith(".dwg", StringComparison.OrdinalIgnoreCase) Then FileName &= ".dwg"
            IO.File.WriteAllLines(FileName, SelectionSet.Elemente.Select(Function(E) E.Handle & " " & E.Art).ToArray)
            Protokoll.Schreiben("WBLOCK " & FileName & " " & Protokoll.Text(SelectionSet.Elemente.ToArray))
        End Sub
        ''' <summary>Copies the entities into the block Owner (model space when not given).</summary>
        Public Function CopyObjects(Objects As Object, Optional Owner As Object = Nothing) As Object
            Dim Ziel As AcadBlock = If(CType(Owner, AcadBlock), ModelSpace)
            Dim Kopien As New List(Of AcadEntity)
            For Each E As AcadEntity In CType(Objects, Array)
                Kopien.Add(Ziel.Kopieren(E))
            Next
            Return Kopien.ToArray
        End Function
        ''' <summary>
        ''' Only layout blocks, block definitions and their entities are searched in this stub;
        ''' BricsCAD also finds layers, styles and other objects by handle.
        ''' </summary>
        Public Function HandleToObject(Handle As String) As Object
            For Each Raum As AcadBlock In Räume()
                If Raum.Handle = Handle Then Return Raum
                Dim E As AcadEntity = Raum.Elemente.Find(Function(x) x.Handle = Handle)
                If E IsNot Nothing Then Return E
            Next
            Throw New COMException("Unbekannter Handle " & Handle)
        End Function
        ''' <summary>
        ''' The object ID is read as a hexadecimal handle in this stub; in BricsCAD an object ID is
        ''' a separate value from the handle.
        ''' </summary>
        Public Function ObjectIdToObject(ObjectID As Long) As Object
            Return HandleToObject(Hex(ObjectID))
        End Function
        Friend Function Räume() As List(Of AcadBlock)
            Dim L As New List(Of AcadBlock)
            For Each Lay As AcadLayout In Layouts.Liste
                L.Add(Lay.Block)
            Next
            L.AddRange(Blocks.Liste)
            Return L
        End Function

        ''' <summary>Lisp symbols set by (setq NAME(entlast)): the entity that was last added then.</summary>
        Private ReadOnly LispWerte As New Dictionary(Of String, AcadEntity)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>Lisp commands defined by (defun C:NAME ...), by NAME.</summary>
        Private ReadOnly LispBefehle As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>
        ''' Runs the two command forms the program sends to build a swept solid: (setq NAME(entlast)) keeps
        ''' the model space's last entity under NAME, (command "_SWEEP" PROFIL "" PFAD) sweeps PROFIL along
        ''' PFAD (as AddExtrudedSolidAlongPath); and a defined command (C:NAME) whose loop draws with
        ''' _dimlinear or _dimaligned. Everything else stays recorded only.
        ''' </summary>
        Private Sub LispAusführen(Command As String)
            Dim D = System.Text.RegularExpressions.Regex.Match(Command, "^\(defun\s+C:(\w+)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If D.Success Then LispBefehle(D.Groups(1).Value) = Command
            D = System.Text.RegularExpressions.Regex.Match(Command, "^\(C:(\w+)\)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If D.Success AndAlso LispBefehle.ContainsKey(D.Groups(1).Value) Then
                D = System.Text.RegularExpressions.Regex.Match(LispBefehle(D.Groups(1).Value), "\(command\s*""(_dimlinear|_dimaligned)""", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                If D.Success Then Bemaßen(D.Groups(1).Value.ToLower = "_dimaligned")
            End If
            Dim M = System.Text.RegularExpressions.Regex.Match(Command, "\(setq\s+(\w+)\s*\(entlast\)\)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If M.Success AndAlso ModelSpace.Elemente.Count > 0 Then
                LispWerte(M.Groups(1).Value) = ModelSpace.Elemente(ModelSpace.Elemente.Count - 1)
                Exit Sub
            End If
            M = System.Text.RegularExpressions.Regex.Match(Command, "\(command\s*""_SWEEP""\s*(\w+)\s*""""\s*(\w+)\s*\)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If M.Success AndAlso LispWerte.ContainsKey(M.Groups(1).Value) AndAlso LispWerte.ContainsKey(M.Groups(2).Value) Then
                ModelSpace.AddExtrudedSolidAlongPath(LispWerte(M.Groups(1).Value), LispWerte(M.Groups(2).Value))
            End If
        End Sub

        ''' <summary>
        ''' The user's loop of the dimension command: two points and the place of the dimension line each
        ''' time, until Esc. _dimlinear measures along X, or along Y where the place lies beside the two
        ''' points; _dimaligned measures along the line between them.
        ''' </summary>
        Private Sub Bemaßen(Ausgerichtet As Boolean)
            Do
                Dim A As String = Protokoll.Antwort(), B As String = If(A Is Nothing, Nothing, Protokoll.Antwort())
                Dim Ort As String = If(B Is Nothing, Nothing, Protokoll.Antwort())
                If Ort Is Nothing Then Exit Sub
                Dim P1 = Protokoll.Punkt(A), P2 = Protokoll.Punkt(B), Lage = Protokoll.Punkt(Ort)
                Dim Winkel As Double = 0
                If Ausgerichtet Then
                    Winkel = Math.Atan2(P2(1) - P1(1), P2(0) - P1(0))
                ElseIf Lage(1) > Math.Min(P1(1), P2(1)) AndAlso Lage(1) < Math.Max(P1(1), P2(1)) Then
                    Winkel = Math.PI / 2
                End If
                Dim Maß As AcadEntity = ModelSpace.AddDimRotated(P1, P2, Lage, Winkel)
                If Ausgerichtet Then Maß.Werte("DimArt") = "ALIGNED"
            Loop
        End Sub
    End Class

    ''' <summary>User input, answered from the PELLATRA_PICKS file; an empty file is the user pressing Esc.</summary>
    Public Class AcadUtility
        Private ReadOnly Dok As AcadDocument
        Friend Sub New(Dokument As AcadDocument)
            Dok = Dokument
        End Sub
        ''' <summary>
        ''' Prompt shows nothing in this stub; BricsCAD writes the message to the command line.
        ''' </summary>
        Public Sub Prompt(Message As String)
        End Sub
        ''' <summary>
        ''' Bits and keywords are ignored in this stub, so answers are never checked against them.
        ''' </summary>
        Public Sub InitializeUserInput(Bits As Integer, Optional KeyWordList As Object = Nothing)
        End Sub
        Public Function GetPoint(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Object
            Return Protokoll.Punkt(Protokoll.AntwortOderEsc())
        End Function
        Public Function GetCorner(Point As Object, Optional Prompt As Object = Nothing) As Object
            Return GetPoint(Point, Prompt)
        End Function
        Public Function GetString(HasSpaces As Integer, Optional Prompt As Object = Nothing) As String
            Return Protokoll.AntwortOderEsc()
        End Function
        Public Function GetKeyword(Optional Prompt As Object = Nothing) As String
            Return Protokoll.AntwortOderEsc()
        End Function
        Public Function GetInteger(Optional Prompt As Object = Nothing) As Integer
            Return CInt(Protokoll.Zahl(Protokoll.AntwortOderEsc()))
        End Function
        Public Function GetReal(Optional Prompt As Object = Nothing) As Double
            Return Protokoll.Zahl(Protokoll.AntwortOderEsc())
        End Function
        ''' <summary>An answer is a number, or a second point "x,y[,z]" whose distance from Point counts.</summary>
        Public Function GetDistance(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Double
            Dim A As String = Protokoll.AntwortOderEsc()
            If A.Contains(",") Then Return AcadEntity.Abstand(Protokoll.Pt(Point), Protokoll.Punkt(A))
            Return Protokoll.Zahl(A)
        End Function
        Public Function AngleFromXAxis(StartPoint As Object, EndPoint As Object) As Double
            Dim A() As Double = Protokoll.Pt(StartPoint), B() As Double = Protokoll.Pt(EndPoint)
            Dim W As Double = Math.Atan2(B(1) - A(1), B(0) - A(0))
            Return If(W < 0, W + 2 * Math.PI, W)
        End Function
        ''' <summary>
        ''' The point comes back unchanged in this stub, whichever coordinate systems are named,
        ''' while BricsCAD transforms it.
        ''' </summary>
        Public Function TranslateCoordinates(Point As Object, FromCoordSystem As AcCoordinateSystem, ToCoordSystem As AcCoordinateSystem, Displacement As Integer, Optional OCSNormal As Object = Nothing) As Object
            Return Protokoll.Pt(Point)
        End Function
        ''' <summary>An answer is the entity's handle, optionally followed by the pick point: "1A2 10,20".</summary>
        Public Sub GetEntity(ByRef [Object] As Object, ByRef PickedPoint As Object, Optional Prompt As Object = Nothing)
            Dim Teil() As String = Protokoll.AntwortOderEsc().Split(" "c)
            [Object] = Dok.HandleToObject(Teil(0))
            PickedPoint = If(Teil.Length > 1, Protokoll.Punkt(Teil(1)), New Double() {0, 0, 0})
        End Sub
        ''' <summary>
        ''' TransMatrix and ContextData are always Nothing in this stub; BricsCAD gives a matrix and
        ''' the containing entities for a nested pick.
        ''' </summary>
        Public Sub GetSubEntity(ByRef [Object] As Object, ByRef PickedPoint As Object, ByRef TransMatrix As Object, ByRef ContextData As Object, Optional Prompt As Object = Nothing)
            GetEntity([Object], PickedPoint, Prompt)
            TransMatrix = Nothing : ContextData = Nothing
        End Sub
    End Class

    Public Class AcadSelectionSets
        Implements IEnumerable
        Private ReadOnly Dok As AcadDocument
        Friend ReadOnly Liste As New List(Of AcadSelectionSet)
        Friend Sub New(Dokument As AcadDocument)
            Dok = Dokument
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        Public Function Item(Index As Object) As AcadSelectionSet
            If TypeOf Index Is String Then
                Dim S As AcadSelectionSet = Liste.Find(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If S Is Nothing Then Throw New COMException("Auswahlsatz nicht vorhanden: " & CStr(Index))
                Return S
            End If
            Return Liste(Convert.ToInt32(Index))
        End Function
        ''' <summary>A new named set; a name in use is an error, as in BricsCAD.</summary>
        Public Function Add(Name As String) As AcadSelectionSet
            If Liste.Exists(Function(x) String.Equals(x.Name, Name, StringComparison.OrdinalIgnoreCase)) Then Throw New COMException("Auswahlsatz schon vorhanden: " & Name)
            Dim S As New AcadSelectionSet(Dok, Name, Me)
            Liste.Add(S)
            Return S
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToArray.GetEnumerator
        End Function
    End Class

    Public Class AcadSelectionSet
        Implements IEnumerable
        Private ReadOnly Dok As AcadDocument
        Private ReadOnly Sätze As AcadSelectionSets
        Public ReadOnly Property Name As String
        Friend ReadOnly Elemente As New List(Of AcadEntity)
        Friend Sub New(Dokument As AcadDocument, SatzName As String, Sammlung As AcadSelectionSets)
            Dok = Dokument : Name = SatzName : Sätze = Sammlung
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Elemente.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Integer) As AcadEntity
            Get
                Return Elemente(Index)
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Elemente.ToArray.GetEnumerator
        End Function
        Public Sub AddItems(Items As Object)
            For Each E As AcadEntity In CType(Items, Array)
                Elemente.Add(E)
            Next
        End Sub
        Public Sub RemoveItems(Items As Object)
            For Each E As AcadEntity In CType(Items, Array)
                Elemente.Remove(E)
            Next
        End Sub
        Public Sub Clear()
            Elemente.Clear()
        End Sub
        Public Sub Delete()
            Sätze.Liste.Remove(Me)
        End Sub
        ''' <summary>Deletes the entities of the set from the drawing.</summary>
        Public Sub [Erase]()
            For Each E As AcadEntity In Elemente.ToArray
                E.Delete()
            Next
            Elemente.Clear()
        End Sub
        Public Sub Highlight(Ein As Boolean)
        End Sub
        ''' <summary>Takes the drawing's entities that fit the filter (DXF 0 kind, 8 layer, 2 block name).</summary>
        Public Sub [Select](Mode As AcSelect, Optional Point1 As Object = Nothing, Optional Point2 As Object = Nothing, Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            Dim Raum As AcadBlock = If(Dok.ActiveSpace = AcActiveSpace.acModelSpace, CType(Dok.ModelSpace, AcadBlock), Dok.PaperSpace)
            Dim Kandidaten As New List(Of AcadEntity)
            Select Case Mode
                Case AcSelect.acSelectionSetLast
                    If Raum.Elemente.Count > 0 Then Kandidaten.Add(Raum.Elemente(Raum.Elemente.Count - 1))
                ' Window and crossing are treated alike in this stub, taking only entities whose
                ' bounding box lies wholly inside; BricsCAD's crossing also takes entities that
                ' cross the edge.
                Case AcSelect.acSelectionSetWindow, AcSelect.acSelectionSetCrossing
                    Dim A() As Double = Protokoll.Pt(Point1), B() As Double = Protokoll.Pt(Point2)
                    For Each E As AcadEntity In Raum.Elemente
                        Dim Mi As Object = Nothing, Ma As Object = Nothing
                        E.GetBoundingBox(Mi, Ma)
                        Dim P1() As Double = CType(Mi, Double()), P2() As Double = CType(Ma, Double())
                        If P1(0) >= Math.Min(A(0), B(0)) AndAlso P2(0) <= Math.Max(A(0), B(0)) AndAlso P1(1) >= Math.Min(A(1), B(1)) AndAlso P2(1) <= Math.Max(A(1), B(1)) Then Kandidaten.Add(E)
                    Next
                ' Every other mode, previous and fence among them, takes all entities of the
                ' current space in this stub.
                Case Else
                    Kandidaten.AddRange(Raum.Elemente)
            End Select
            For Each E As AcadEntity In Kandidaten
                If Passt(E, FilterType, FilterData) Then Elemente.Add(E)
            Next
        End Sub
        ''' <summary>The user's pick: handles separated by blanks, or "*" for all that fit; none left = Esc.</summary>
        Public Sub SelectOnScreen(Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            Dim A As String = Protokoll.Antwort()
            If A Is Nothing Then Exit Sub
            If A = "*" Then
                [Select](AcSelect.acSelectionSetAll, Nothing, Nothing, FilterType, FilterData)
                Exit Sub
            End If
            For Each H As String In A.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim E As AcadEntity = CType(Dok.HandleToObject(H), AcadEntity)
                If Passt(E, FilterType, FilterData) Then Elemente.Add(E)
            Next
        End Sub
        Public Sub SelectAtPoint(Point As Object, Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            SelectOnScreen(FilterType, FilterData)
        End Sub
        ''' <summary>
        ''' Only DXF codes 0, 8 and 2 are tested in this stub; other filter codes are ignored,
        ''' unlike BricsCAD.
        ''' </summary>
        Private Shared Function Passt(E As AcadEntity, FilterType As Object, FilterData As Object) As Boolean
            If FilterType Is Nothing OrElse TypeOf FilterType Is Reflection.Missing Then Return True
            Dim T As Array = CType(FilterType, Array), D As Array = CType(FilterData, Array)
            For i As Integer = 0 To T.Length - 1
                Dim Wert As String = CStr(D.GetValue(i)).ToUpper
                Select Case Convert.ToInt32(T.GetValue(i))
                    Case 0 : If Not Protokoll.Passt(E.Art.ToUpper, Wert) Then Return False
                    Case 8 : If Not Protokoll.Passt(E.Layer.ToUpper, Wert) Then Return False
                    Case 2 : If Not Protokoll.Passt(E.Name.ToUpper, Wert) Then Return False
                End Select
            Next
            Return True
        End Function
    End Class

End Namespace
