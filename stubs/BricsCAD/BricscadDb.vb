' Stand-in for BricsCAD (a CAD system, not rebuilt here): the drawing database objects PellaTra calls.
' Entities keep their kind, layer, colour, points and values in memory; each change is logged.
Imports System.Runtime.InteropServices
Imports BricscadApp

Namespace BricscadDb

    ''' <summary>
    ''' Imitates the BricsCAD drawing database in memory. Each object gets a sequential hexadecimal
    ''' handle and keeps its properties in a case-insensitive key-value table. Values set through S
    ''' are logged with Protokoll.Schreiben. Entities hold their geometry as a list of x, y, z
    ''' points with one bulge per point. Moves, rotations, mirrors and scaling all run through
    ''' Umformen on those points. Blocks build entities, and Aufnehmen gives each one its document,
    ''' owner and the current layer before logging it in one line. Named collections look up or
    ''' create members by case-insensitive name, so adding a name that already exists returns the
    ''' old object.
    ''' </summary>
    Public Class AcadObject
        Friend Shared NächsterHandle As Integer = &H100
        Public ReadOnly Property Handle As String
        Public Property Document As AcadDocument
        Friend ReadOnly Werte As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend XDaten As New Dictionary(Of String, Object())(StringComparer.OrdinalIgnoreCase)
        Friend Gelöscht As Boolean

        Public Sub New()
            Handle = Hex(NächsterHandle)
            NächsterHandle += 1
        End Sub
        ''' <summary>
        ''' ObjectID here is just the handle read as a hexadecimal number, so handle "10A" gives
        ''' 266. In BricsCAD the object id is a separate value, not the handle's number.
        ''' </summary>
        Public ReadOnly Property ObjectID As Long
            Get
                Return Convert.ToInt64(Handle, 16)
            End Get
        End Property
        Public ReadOnly Property OwnerID As Long
            Get
                Dim E As AcadEntity = TryCast(Me, AcadEntity)
                Return If(E Is Nothing OrElse E.Besitzer Is Nothing, 0, E.Besitzer.ObjectID)
            End Get
        End Property
        Public Overridable ReadOnly Property ObjectName As String
            Get
                Return "AcDbObject"
            End Get
        End Property
        Public Overridable Property Name As String
            Get
                Return CStr(W("Name", ""))
            End Get
            Set(value As String)
                S("Name", value)
            End Set
        End Property
        Public ReadOnly Property Application As AcadApplication
            Get
                Return Document?.Application
            End Get
        End Property

        Friend Function W(Schlüssel As String, Optional Vorgabe As Object = Nothing) As Object
            Dim Wert As Object = Nothing
            If Werte.TryGetValue(Schlüssel, Wert) Then Return Wert
            Return Vorgabe
        End Function
        ''' <summary>Sets a value and logs it as a change of this object.</summary>
        Friend Sub S(Schlüssel As String, Wert As Object)
            Werte(Schlüssel) = Wert
            Protokoll.Schreiben("SET " & Handle & " " & Schlüssel & "=" & Protokoll.Text(Wert))
        End Sub

        ''' <summary>
        ''' Only marks the object and logs it. A deleted object still answers its properties and
        ''' calls here, whereas in BricsCAD using an erased object raises an error. Entities also
        ''' leave their block's list through the override.
        ''' </summary>
        Public Overridable Sub Delete()
            Gelöscht = True
            Protokoll.Schreiben("DEL " & Handle & " " & ObjectName)
        End Sub

        Public Sub SetXData(XDataType As Object, XDataValue As Object)
            Dim Typen As Array = CType(XDataType, Array), Daten As Array = CType(XDataValue, Array)
            Dim App As String = CStr(Daten.GetValue(0))
            Dim T(Typen.Length - 1) As Object, D(Typen.Length - 1) As Object
            For i As Integer = 0 To Typen.Length - 1
                T(i) = Typen.GetValue(i) : D(i) = Daten.GetValue(i)
            Next
            XDaten(App) = New Object() {T, D}
            Protokoll.Schreiben("XDATA " & Handle & " " & Protokoll.Text(D))
        End Sub

        ''' <summary>Gives back what SetXData stored under the application name; empty when none.</summary>
        Public Sub GetXData(AppName As String, ByRef XDataType As Object, ByRef XDataValue As Object)
            Dim Satz As Object() = Nothing
            If XDaten.TryGetValue(AppName, Satz) Then
                Dim T As Object() = CType(Satz(0), Object()), D As Object() = CType(Satz(1), Object())
                Dim Ts(T.Length - 1) As Short
                For i As Integer = 0 To T.Length - 1
                    Ts(i) = Convert.ToInt16(T(i))
                Next
                XDataType = Ts : XDataValue = D.Clone
            Else
                XDataType = Nothing : XDataValue = Nothing
            End If
        End Sub
    End Class

    Public Class AcadEntity
        Inherits AcadObject
        Friend Art As String
        ''' <summary>The entity's points (each x, y, z) and bulges of polyline segments.</summary>
        Friend Punkte As New List(Of Double())
        Friend Bögen As New List(Of Double)
        Friend Teile As New List(Of AcadEntity)

        Friend Sub New(Kind As String)
            Art = Kind
        End Sub
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Select Case Art
                    Case "LINE" : Return "AcDbLine"
                    Case "CIRCLE" : Return "AcDbCircle"
                    Case "ARC" : Return "AcDbArc"
                    Case "LWPOLYLINE" : Return "AcDbPolyline"
                    Case "POLYLINE" : Return "AcDb3dPolyline"
                    Case "INSERT" : Return "AcDbBlockReference"
                    Case "TEXT" : Return "AcDbText"
                    Case "MTEXT" : Return "AcDbMText"
                    Case "DIMENSION" : Return If(CStr(W("DimArt", "")) = "ANGULAR", "AcDb3PointAngularDimension", If(CStr(W("DimArt", "")) = "ALIGNED", "AcDbAlignedDimension", "AcDbRotatedDimension"))
                    Case "REGION" : Return "AcDbRegion"
                    Case "3DSOLID" : Return "AcDb3dSolid"
                    Case "HATCH" : Return "AcDbHatch"
                    Case "SPLINE" : Return "AcDbSpline"
                    Case "HELIX" : Return "AcDbHelix"
                    Case "MULTILEADER" : Return "AcDbMLeader"
                    Case "LEADER" : Return "AcDbLeader"
                    Case "ACAD_TABLE" : Return "AcDbTable"
                    Case Else : Return "AcDb" & Art
                End Select
            End Get
        End Property
        Public ReadOnly Property EntityName As String
            Get
                Return ObjectName
            End Get
        End Property
        Public ReadOnly Property EntityType As String
            Get
                Return Art
            End Get
        End Property

        Public Property Layer As String
            Get
                Return CStr(W("Layer", "0"))
            End Get
            Set(value As String)
                S("Layer", value)
            End Set
        End Property
        Public Property color As ACAD_COLOR
            Get
                Return CType(W("color", ACAD_COLOR.acByLayer), ACAD_COLOR)
            End Get
            Set(value As ACAD_COLOR)
                S("color", CInt(value))
            End Set
        End Property
        Public Property TrueColor As AcadAcCmColor
            Get
                Dim F As AcadAcCmColor = CType(W("TrueColor"), AcadAcCmColor)
                If F Is Nothing Then
                    F = New AcadAcCmColor With {.ColorIndex = color}
                    Werte("TrueColor") = F
                End If
                Return F
            End Get
            Set(value As AcadAcCmColor)
                S("TrueColor", value.Red & "," & value.Green & "," & value.Blue)
                Werte("TrueColor") = value
            End Set
        End Property
        Public Property Linetype As String
            Get
                Return CStr(W("Linetype", "BYLAYER"))
            End Get
            Set(value As String)
                S("Linetype", value)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return CBool(W("Visible", True))
            End Get
            Set(value As Boolean)
                S("Visible", value)
            End Set
        End Property

        ' -- points by kind
        Public Property StartPoint As Object
            Get
                Return If(Art = "ARC", BogenPunkt(StartAngle), Punkte(0).Clone)
            End Get
            Set(value As Object)
                Punkte(0) = Protokoll.Pt(value) : S("StartPoint", Punkte(0))
            End Set
        End Property
        Public Property EndPoint As Object
            Get
                Return If(Art = "ARC", BogenPunkt(EndAngle), Punkte(Punkte.Count - 1).Clone)
            End Get
            Set(value As Object)
                Punkte(Punkte.Count - 1) = Protokoll.Pt(value) : S("EndPoint", value)
            End Set
        End Property
        Public Property Center As Object
            Get
                Return Punkte(0).Clone
            End Get
            Set(value As Object)
                Punkte(0) = Protokoll.Pt(value) : S("Center", Punkte(0))
            End Set
        End Property
        Public Property InsertionPoint As Object
            Get
                Return Punkte(0).Clone
            End Get
            Set(value As Object)
                Punkte(0) = Protokoll.Pt(value) : S("InsertionPoint", Punkte(0))
            End Set
        End Property
        Public Property TextPosition As Object
            Get
                Return Punkte(Punkte.Count - 1).Clone
            End Get
            Set(value As Object)
                Punkte(Punkte.Count - 1) = Protokoll.Pt(value) : S("TextPosition", value)
            End Set
        End Property
        Public Property Radius As Double
            Get
                Return CDbl(W("Radius", 0.0))
            End Get
            Set(value As Double)
                S("Radius", value)
            End Set
        End Property
        Public Property StartAngle As Double
            Get
                Return CDbl(W("StartAngle", 0.0))
            End Get
            Set(value As Double)
                S("StartAngle", value)
            End Set
        End Property
        Public Property EndAngle As Double
            Get
                Return CDbl(W("EndAngle", 0.0))
            End Get
            Set(value As Double)
                S("EndAngle", value)
            End Set
        End Property
        Public ReadOnly Property TotalAngle As Double
            Get
                Dim A As Double = EndAngle - StartAngle
                If A < 0 Then A += 2 * Math.PI
                Return A
            End Get
        End Property
        ''' <summary>
        ''' Sums only the straight distances between consecutive points. Bulges and the closing
        ''' segment of a closed polyline are left out, and a circle or arc with its single centre
        ''' point gives 0. BricsCAD's Length of a polyline includes arc segments.
        ''' </summary>
        Public ReadOnly Property Length As Double
            Get
                Dim L As Double
                For i As Integer = 1 To Punkte.Count - 1
                    L += Abstand(Punkte(i - 1), Punkte(i))
                Next
                Return L
            End Get
        End Property
        Public Property Coordinates As Object
            Get
                Dim Dim3 As Boolean = Art <> "LWPOLYLINE"
                Dim L As New List(Of Double)
                For Each P As Double() In Punkte
                    L.Add(P(0)) : L.Add(P(1))
                    If Dim3 Then L.Add(P(2))
                Next
                Return L.ToArray
            End Get
            Set(value As Object)
                Dim A As Array = CType(value, Array), n As Integer = If(Art = "LWPOLYLINE", 2, 3)
                Punkte.Clear()
                For i As Integer = 0 To A.Length - 1 Step n
                    Punkte.Add(New Double() {Protokoll.Zahl(A.GetValue(i)), Protokoll.Zahl(A.GetValue(i + 1)), If(n = 3, Protokoll.Zahl(A.GetValue(i + 2)), 0)})
                Next
                While Bögen.Count < Punkte.Count : Bögen.Add(0) : End While
                S("Coordinates", value)
            End Set
        End Property
        Public Property Closed As Boolean
            Get
                Return CBool(W("Closed", False))
            End Get
            Set(value As Boolean)
                S("Closed", value)
            End Set
        End Property
        Public Function GetBulge(Index As Integer) As Double
            Return Bögen(Index)
        End Function
        Public Sub SetBulge(Index As Integer, Wert As Double)
            Bögen(Index) = Wert : S("Bulge" & Index, Wert)
        End Sub
        ''' <summary>
        ''' Averages the stored points rather than computing an area centroid as BricsCAD does. A
        ''' region made from a closed square (0,0), (2,0), (2,2), (0,2) also holds the repeated
        ''' start point from Umriss. So it gives (0.8, 0.8) here, not (1, 1).
        ''' </summary>
        Public ReadOnly Property Centroid As Object
            Get
                Dim M() As Double = {0, 0}
                For Each P As Double() In Punkte
                    M(0) += P(0) / Punkte.Count : M(1) += P(1) / Punkte.Count
                Next
                Return M
            End Get
        End Property

        ' -- texts, blocks, dimensions
        Public Property TextString As String
            Get
                Return CStr(W("TextString", ""))
            End Get
            Set(value As String)
                S("TextString", value)
            End Set
        End Property
        Public Property TextOverride As String
            Get
                Return CStr(W("TextOverride", ""))
            End Get
            Set(value As String)
                S("TextOverride", value)
            End Set
        End Property
        Public Property Height As Double
            Get
                Return CDbl(W("Height", 0.0))
            End Get
            Set(value As Double)
                S("Height", value)
            End Set
        End Property
        Public Property Rotation As Double
            Get
                Return CDbl(W("Rotation", 0.0))
            End Get
            Set(value As Double)
                S("Rotation", value)
            End Set
        End Property
        Public Property AttachmentPoint As AcAttachmentPoint
            Get
                Return CType(W("AttachmentPoint", AcAttachmentPoint.acAttachmentPointTopLeft), AcAttachmentPoint)
            End Get
            Set(value As AcAttachmentPoint)
                S("AttachmentPoint", CInt(value))
            End Set
        End Property
        Public Property StyleName As String
            Get
                Return CStr(W("StyleName", "Standard"))
            End Get
            Set(value As String)
                S("StyleName", value)
            End Set
        End Property
        Public ReadOnly Property TextStyleName As String
            Get
                Return CStr(W("TextStyleName", "Standard"))
            End Get
        End Property
        Public Property XScaleFactor As Double
            Get
                Return CDbl(W("XScaleFactor", 1.0))
            End Get
            Set(value As Double)
                S("XScaleFactor", value)
            End Set
        End Property
        Public ReadOnly Property EffectiveName As String
            Get
                Return Name
            End Get
        End Property
        Public ReadOnly Property HasAttributes As Boolean
            Get
                Return Teile.Exists(Function(T) T.Art = "ATTRIB")
            End Get
        End Property
        Public Function GetAttributes() As Object
            Return Teile.FindAll(Function(T) T.Art = "ATTRIB").ToArray
        End Function
        Public Property TagString As String
            Get
                Return CStr(W("TagString", ""))
            End Get
            Set(value As String)
                S("TagString", value)
            End Set
        End Property
        Public Property Measurement As Double
            Get
                Return CDbl(W("Measurement", 0.0))
            End Get
            Set(value As Double)
                S("Measurement", value)
            End Set
        End Property
        Public Property TextGap As Double
            Get
                Return CDbl(W("TextGap", 0.625))
            End Get
            Set(value As Double)
                S("TextGap", value)
            End Set
        End Property
        Public Property PatternName As String
            Get
                Return CStr(W("PatternName", ""))
            End Get
            Set(value As String)
                S("PatternName", value)
            End Set
        End Property
        Public Property PatternScale As Double
            Get
                Return CDbl(W("PatternScale", 1.0))
            End Get
            Set(value As Double)
                S("PatternScale", value)
            End Set
        End Property
        Public Property PatternAngle As Double
            Get
                Return CDbl(W("PatternAngle", 0.0))
            End Get
            Set(value As Double)
                S("PatternAngle", value)
            End Set
        End Property
        Public Sub AppendOuterLoop(Schleife As Object)
            For Each E As AcadEntity In CType(Schleife, Array)
                Teile.Add(E) : Punkte.AddRange(E.Punkte)
            Next
            Protokoll.Schreiben("SET " & Handle & " OuterLoop=" & Protokoll.Text(Schleife))
        End Sub
        Public Property TextHeight As Double
            Get
                Return CDbl(W("TextHeight", 0.0))
            End Get
            Set(value As Double)
                S("TextHeight", value)
            End Set
        End Property
        Public Property ScaleFactor As Double
            Get
                Return CDbl(W("ScaleFactor", 1.0))
            End Get
            Set(value As Double)
                S("ScaleFactor", value)
            End Set
        End Property
        Public Property ContentBlockName As String
            Get
                Return CStr(W("ContentBlockName", ""))
            End Get
            Set(value As String)
                S("ContentBlockName", value)
            End Set
        End Property
        Public Property PatternSpace As Double
            Get
                Return CDbl(W("PatternSpace", 1.0))
            End Get
            Set(value As Double)
                S("PatternSpace", value)
            End Set
        End Property
        Public Property PatternDouble As Boolean
            Get
                Return CBool(W("PatternDouble", False))
            End Get
            Set(value As Boolean)
                S("PatternDouble", value)
            End Set
        End Property
        Public Property HatchStyle As Integer
            Get
                Return CInt(W("HatchStyle", 0))
            End Get
            Set(value As Integer)
                S("HatchStyle", value)
            End Set
        End Property
        Public Property ExtLine1Suppress As Boolean
            Get
                Return CBool(W("ExtLine1Suppress", False))
            End Get
            Set(value As Boolean)
                S("ExtLine1Suppress", value)
            End Set
        End Property
        Public Property ExtLine2Suppress As Boolean
            Get
                Return CBool(W("ExtLine2Suppress", False))
            End Get
            Set(value As Boolean)
                S("ExtLine2Suppress", value)
            End Set
        End Property
        Public Property DimLine1Suppress As Boolean
            Get
                Return CBool(W("DimLine1Suppress", False))
            End Get
            Set(value As Boolean)
                S("DimLine1Suppress", value)
            End Set
        End Property
        Public Property DimLine2Suppress As Boolean
            Get
                Return CBool(W("DimLine2Suppress", False))
            End Get
            Set(value As Boolean)
                S("DimLine2Suppress", value)
            End Set
        End Property
        Public Property LinearScaleFactor As Double
            Get
                Return CDbl(W("LinearScaleFactor", 1.0))
            End Get
            Set(value As Double)
                S("LinearScaleFactor", value)
            End Set
        End Property
        Public Property HorizontalTextPosition As Integer
            Get
                Return CInt(W("HorizontalTextPosition", 0))
            End Get
            Set(value As Integer)
                S("HorizontalTextPosition", value)
            End Set
        End Property
        Public Property Lineweight As Integer
            Get
                Return CInt(W("Lineweight", -1))
            End Get
            Set(value As Integer)
                S("Lineweight", value)
            End Set
        End Property
        Public Sub AppendInnerLoop(Schleife As Object)
            For Each E As AcadEntity In CType(Schleife, Array)
                Teile.Add(E)
            Next
            Protokoll.Schreiben("SET " & Handle & " InnerLoop=" & Protokoll.Text(Schleife))
        End Sub
        Public Property Alignment As AcAttachmentPoint
            Get
                Return CType(W("Alignment", AcAttachmentPoint.acAttachmentPointBottomLeft), AcAttachmentPoint)
            End Get
            Set(value As AcAttachmentPoint)
                S("Alignment", CInt(value))
            End Set
        End Property
        Public Property TextAlignmentPoint As Object
            Get
                Return W("TextAlignmentPoint", Punkte(0))
            End Get
            Set(value As Object)
                S("TextAlignmentPoint", Protokoll.Pt(value))
            End Set
        End Property
        ''' <summary>
        ''' Evaluate, Update and Highlight have empty bodies in this stub. Nothing is recomputed,
        ''' redrawn or highlighted, whereas in BricsCAD they refresh a hatch, the display and the
        ''' highlighting.
        ''' </summary>
        Public Sub Evaluate()
        End Sub
        Public Sub Update()
        End Sub
        Public Sub Highlight(Ein As Boolean)
        End Sub

        ' -- geometry
        Public Sub Move(Von As Object, Nach As Object)
            Dim A() As Double = Protokoll.Pt(Von), B() As Double = Protokoll.Pt(Nach)
            Umformen(Function(P) New Double() {P(0) + B(0) - A(0), P(1) + B(1) - A(1), P(2) + B(2) - A(2)})
            Protokoll.Schreiben("MOVE " & Handle & " " & Protokoll.Text(A) & " " & Protokoll.Text(B))
        End Sub
        Public Sub Rotate(Basis As Object, Winkel As Double)
            Rotate3D(Basis, Plus(Protokoll.Pt(Basis), {0, 0, 1}), Winkel)
        End Sub
        ''' <summary>Turns the points about the axis through P1 and P2 (right hand rule).</summary>
        Public Sub Rotate3D(P1 As Object, P2 As Object, Winkel As Double)
            Dim A() As Double = Protokoll.Pt(P1), B() As Double = Protokoll.Pt(P2)
            Dim K() As Double = {B(0) - A(0), B(1) - A(1), B(2) - A(2)}
            Dim L As Double = Math.Sqrt(K(0) ^ 2 + K(1) ^ 2 + K(2) ^ 2)
            K = {K(0) / L, K(1) / L, K(2) / L}
            Dim c As Double = Math.Cos(Winkel), s As Double = Math.Sin(Winkel)
            Umformen(Function(P)
                         Dim V() As Double = {P(0) - A(0), P(1) - A(1), P(2) - A(2)}
                         Dim KxV() As Double = {K(1) * V(2) - K(2) * V(1), K(2) * V(0) - K(0) * V(2), K(0) * V(1) - K(1) * V(0)}
                         Dim KV As Double = K(0) * V(0) + K(1) * V(1) + K(2) * V(2)
                         Return New Double() {A(0) + V(0) * c + KxV(0) * s + K(0) * KV * (1 - c),
                                              A(1) + V(1) * c + KxV(1) * s + K(1) * KV * (1 - c),
                                              A(2) + V(2) * c + KxV(2) * s + K(2) * KV * (1 - c)}
                     End Function)
            If K(2) = 1 Then
                If Art = "ARC" Then StartAngle += Winkel : EndAngle += Winkel
                If Art = "INSERT" OrElse Art = "TEXT" Then Rotation += Winkel
            End If
            Protokoll.Schreiben("ROTATE " & Handle & " " & Protokoll.Text(A) & " " & Protokoll.Text(B) & " " & Protokoll.Text(Winkel))
        End Sub
        ''' <summary>A mirrored copy about the line P1-P2 (in the XY plane).</summary>
        Public Function Mirror(P1 As Object, P2 As Object) As AcadEntity
            ' Only the points and bulges of the copy change. An arc's start and end angles and a
            ' text's or block's rotation stay as they were, whereas BricsCAD's Mirror reflects the
            ' whole geometry.
            Dim A() As Double = Protokoll.Pt(P1), B() As Double = Protokoll.Pt(P2)
            Dim Kopie As AcadEntity = Copy()
            Dim dx As Double = B(0) - A(0), dy As Double = B(1) - A(1), L2 As Double = dx * dx + dy * dy
            Kopie.Umformen(Function(P)
                               Dim t As Double = ((P(0) - A(0)) * dx + (P(1) - A(1)) * dy) / L2
                               Dim Fx As Double = A(0) + t * dx, Fy As Double = A(1) + t * dy
                               Return New Double() {2 * Fx - P(0), 2 * Fy - P(1), P(2)}
                           End Function)
            For i As Integer = 0 To Kopie.Bögen.Count - 1
                Kopie.Bögen(i) = -Kopie.Bögen(i)
            Next
            Protokoll.Schreiben("MIRROR " & Handle & " -> " & Kopie.Handle)
            Return Kopie
        End Function
        Public Function Copy() As AcadEntity
            Return Besitzer.Kopieren(Me)
        End Function
        ''' <summary>
        ''' Scales the points and a stored Radius only. Text heights and block scale factors keep
        ''' their values, while BricsCAD's ScaleEntity scales them too.
        ''' </summary>
        Public Sub ScaleEntity(Basis As Object, Faktor As Double)
            Dim A() As Double = Protokoll.Pt(Basis)
            Umformen(Function(P) New Double() {A(0) + (P(0) - A(0)) * Faktor, A(1) + (P(1) - A(1)) * Faktor, A(2) + (P(2) - A(2)) * Faktor})
            If Werte.ContainsKey("Radius") Then Werte("Radius") = Radius * Faktor
            Protokoll.Schreiben("SCALE " & Handle & " " & Protokoll.Text(A) & " " & Protokoll.Text(Faktor))
        End Sub
        ''' <summary>
        ''' Uses the approximate outline from Umriss, so a text's box is estimated at 0.7 times its
        ''' height per character and a spline's box comes from its stored points. BricsCAD reports
        ''' the real extents instead.
        ''' </summary>
        Public Sub GetBoundingBox(ByRef MinPoint As Object, ByRef MaxPoint As Object)
            Dim Mi() As Double = {Double.MaxValue, Double.MaxValue, Double.MaxValue}, Ma() As Double = {Double.MinValue, Double.MinValue, Double.MinValue}
            For Each P As Double() In Umriss()
                For k As Integer = 0 To 2
                    Mi(k) = Math.Min(Mi(k), P(k)) : Ma(k) = Math.Max(Ma(k), P(k))
                Next
            Next
            MinPoint = Mi : MaxPoint = Ma
        End Sub
        Public Function Explode() As Object
            Dim Neu As New List(Of AcadEntity)
            For i As Integer = 0 To Punkte.Count - If(Closed, 1, 2)
                Neu.Add(Besitzer.AddLine(Punkte(i), Punkte((i + 1) Mod Punkte.Count)))
            Next
            Return Neu.ToArray
        End Function
        ''' <summary>Union (0), intersection (1) or subtraction (2) of solids; the other solid is used up.</summary>
        Public Sub [Boolean](Operation As Integer, Anderer As AcadEntity)
            ' Only records the other solid in Teile and removes it from its block. This solid's
            ' points stay unchanged, so no union, intersection or subtraction is actually
            ' computed, unlike BricsCAD.
            Teile.Add(Anderer)
            Anderer.Gelöscht = True
            Anderer.Besitzer?.Elemente.Remove(Anderer)
            Protokoll.Schreiben("BOOLEAN " & Handle & " " & {"UNION", "INTERSECT", "SUBTRACT"}(Operation) & " " & Anderer.Handle)
        End Sub
        ''' <summary>Points where the outlines meet; lines are extended as the option says.</summary>
        Public Function IntersectWith(Anderer As AcadEntity, Option_ As AcExtendOption) As Object
            ' Works on the point chains from Umriss, so points found on circles and arcs come from
            ' chords in 5 degree steps and lie near, not on, the true curve. Only lines can be
            ' extended. A crossing exactly at a shared chain vertex can be reported twice, once
            ' for each adjoining segment.
            Dim Erg As New List(Of Double)
            Dim A As List(Of Double()) = Umriss(), B As List(Of Double()) = Anderer.Umriss()
            Dim VerlA As Boolean = (Option_ = AcExtendOption.acExtendThisEntity OrElse Option_ = AcExtendOption.acExtendBoth) AndAlso Art = "LINE"
            Dim VerlB As Boolean = (Option_ = AcExtendOption.acExtendOtherEntity OrElse Option_ = AcExtendOption.acExtendBoth) AndAlso Anderer.Art = "LINE"
            For i As Integer = 1 To A.Count - 1
                For j As Integer = 1 To B.Count - 1
                    Dim P() As Double = Schnitt(A(i - 1), A(i), B(j - 1), B(j), VerlA, VerlB)
                    If P IsNot Nothing Then Erg.AddRange(P)
                Next
            Next
            Return Erg.ToArray
        End Function

        Friend Besitzer As AcadBlock

        Friend Sub Umformen(F As Func(Of Double(), Double()))
            For i As Integer = 0 To Punkte.Count - 1
                Punkte(i) = F(Punkte(i))
            Next
        End Sub
        Private Function BogenPunkt(Winkel As Double) As Double()
            Return {Punkte(0)(0) + Radius * Math.Cos(Winkel), Punkte(0)(1) + Radius * Math.Sin(Winkel), Punkte(0)(2)}
        End Function
        ''' <summary>The outline as a chain of points (circles and arcs in 5 degree steps).</summary>
        Friend Function Umriss() As List(Of Double())
            Dim L As New List(Of Double())
            Select Case Art
                Case "CIRCLE", "ARC"
                    Dim a0 As Double = If(Art = "ARC", StartAngle, 0), Ges As Double = If(Art = "ARC", TotalAngle, 2 * Math.PI)
                    Dim n As Integer = Math.Max(2, CInt(Math.Ceiling(Ges / (Math.PI / 36))))
                    For i As Integer = 0 To n
                        L.Add(BogenPunkt(a0 + Ges * i / n))
                    Next
                Case "TEXT"
                    ' The text's box from its insertion point: each character 0.7 times the text height wide
                    ' (%%u/%%o switch underline or overline and take no room, %%c, %%d and %%p are one sign).
                    Dim H As Double = CDbl(W("Height", 2.5))
                    Dim T As String = System.Text.RegularExpressions.Regex.Replace(CStr(W("TextString", "")), "%%[uo]", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                    T = System.Text.RegularExpressions.Regex.Replace(T, "%%.", "x")
                    L.Add(Punkte(0)) : L.Add({Punkte(0)(0) + T.Length * H * 0.7, Punkte(0)(1) + H, Punkte(0)(2)})
                Case Else
                    L.AddRange(Punkte)
                    If Closed AndAlso Punkte.Count > 2 Then L.Add(Punkte(0))
            End Select
            Return L
        End Function
        Private Shared Function Schnitt(A1 As Double(), A2 As Double(), B1 As Double(), B2 As Double(), VerlA As Boolean, VerlB As Boolean) As Double()
            Dim rx As Double = A2(0) - A1(0), ry As Double = A2(1) - A1(1), sx As Double = B2(0) - B1(0), sy As Double = B2(1) - B1(1)
            Dim Nenner As Double = rx * sy - ry * sx
            If Math.Abs(Nenner) < 0.000000001 Then Return Nothing
            Dim t As Double = ((B1(0) - A1(0)) * sy - (B1(1) - A1(1)) * sx) / Nenner
            Dim u As Double = ((B1(0) - A1(0)) * ry - (B1(1) - A1(1)) * rx) / Nenner
            Const e As Double = 0.000000001
            If Not VerlA AndAlso (t < -e OrElse t > 1 + e) Then Return Nothing
            If Not VerlB AndAlso (u < -e OrElse u > 1 + e) Then Return Nothing
            Return {A1(0) + t * rx, A1(1) + t * ry, A1(2) + t * (A2(2) - A1(2))}
        End Function
        Friend Shared Function Abstand(A As Double(), B As Double()) As Double
            Return Math.Sqrt((B(0) - A(0)) ^ 2 + (B(1) - A(1)) ^ 2 + (B(2) - A(2)) ^ 2)
        End Function
        Friend Shared Function Plus(A As Double(), B As Double()) As Double()
            Return {A(0) + B(0), A(1) + B(1), A(2) + B(2)}
        End Function

        Public Overrides Sub Delete()
            MyBase.Delete()
            Besitzer?.Elemente.Remove(Me)
        End Sub
        ''' <summary>Breite am Anfang und Ende des Segments SegmentIndex einer Polylinie.</summary>
        Public Sub SetWidth(SegmentIndex As Integer, StartWidth As Double, EndWidth As Double)
            S("Width" & SegmentIndex, New Double() {StartWidth, EndWidth})
        End Sub
        ''' <summary>Circle: twice the radius.</summary>
        Public Property Diameter As Double
            Get
                Return 2 * Radius
            End Get
            Set(value As Double)
                Radius = value / 2
            End Set
        End Property
        ''' <summary>Normal of a planar entity; (0,0,1) until set.</summary>
        Public Property Normal As Object
            Get
                Return CType(W("Normal", New Double() {0, 0, 1}), Double()).Clone
            End Get
            Set(value As Object)
                S("Normal", Protokoll.Pt(value))
            End Set
        End Property
        ''' <summary>Line: angle from start to end point in the XY plane, 0 to 2 pi.</summary>
        Public ReadOnly Property Angle As Double
            Get
                Dim A() As Double = Punkte(0), B() As Double = Punkte(Punkte.Count - 1)
                Dim Wi As Double = Math.Atan2(B(1) - A(1), B(0) - A(0))
                Return If(Wi < 0, Wi + 2 * Math.PI, Wi)
            End Get
        End Property

        ''' <summary>The points of a multileader's (only) leader line, x, y, z one after another.</summary>
        Public Function GetLeaderLineVertices(LeaderLineIndex As Integer) As Double()
            ' LeaderLineIndex is ignored and all points of the entity are returned. BricsCAD
            ' returns the vertices of the leader line with that index.
            Return Punkte.SelectMany(Function(P) P).ToArray
        End Function

        Public ReadOnly Property Hyperlinks As AcadHyperlinks
            Get
                Return New AcadHyperlinks With {.Element = Me}
            End Get
        End Property
        ''' <summary>For copies (AcadBlock.Kopieren makes the copy through the type's parameterless constructor).</summary>
        Friend Sub New()
        End Sub
    End Class

    ' The hyperlink of an entity; its values are kept (and logged) on the entity.
    Public Class AcadHyperlinks
        Friend Element As AcadEntity
        ''' <summary>
        ''' Name is stored under the key Hyperlink while URL reads the key URL, so URL stays empty
        ''' after Add here. In BricsCAD the name passed to Add becomes the hyperlink's URL.
        ''' Description and NamedLocation are ignored.
        ''' </summary>
        Public Function Add(Name As String, Optional Description As Object = Nothing, Optional NamedLocation As Object = Nothing) As AcadHyperlink
            Element.S("Hyperlink", Name)
            Return New AcadHyperlink With {.Element = Element}
        End Function
    End Class
    Public Class AcadHyperlink
        Friend Element As AcadEntity
        Public Property URL As String
            Get
                Return CStr(Element.W("URL", ""))
            End Get
            Set(value As String)
                Element.S("URL", value)
            End Set
        End Property
        Public Property URLDescription As String
            Get
                Return CStr(Element.W("URLDescription", ""))
            End Get
            Set(value As String)
                Element.S("URLDescription", value)
            End Set
        End Property
        Public Property URLNamedLocation As String
            Get
                Return CStr(Element.W("URLNamedLocation", ""))
            End Get
            Set(value As String)
                Element.S("URLNamedLocation", value)
            End Set
        End Property
    End Class

    Public Class AcadBlockReference
        Inherits AcadEntity
        Friend Sub New()
            MyBase.New("INSERT")
        End Sub
    End Class
    Public Class AcadRegion
        Inherits AcadEntity
        Friend Sub New()
            MyBase.New("REGION")
        End Sub
    End Class
    Public Class Acad3DSolid
        Inherits AcadEntity
        Friend Sub New()
            MyBase.New("3DSOLID")
        End Sub
    End Class
    Public Class AcadHelix
        Inherits AcadEntity
        Friend Sub New()
            MyBase.New("HELIX")
        End Sub
    End Class

    Public Class AcadTable
        Inherits AcadEntity
        Friend Sub New()
            MyBase.New("ACAD_TABLE")
        End Sub
        Public Sub SetColumnWidth(Spalte As Integer, Breite As Double)
            S("Spalte" & Spalte, Breite)
        End Sub
        Public Sub SetRowHeight(Zeile As Integer, Höhe As Double)
            S("Zeile" & Zeile, Höhe)
        End Sub
        Public Sub SetCellValue(Zeile As Integer, Spalte As Integer, Wert As Object)
            S("Zelle" & Zeile & "_" & Spalte, Wert)
        End Sub
        Public Sub SetText(Zeile As Integer, Spalte As Integer, Wert As String)
            S("Zelle" & Zeile & "_" & Spalte, Wert)
        End Sub
        Public Function GetText(Zeile As Integer, Spalte As Integer) As String
            Return CStr(W("Zelle" & Zeile & "_" & Spalte, ""))
        End Function
        Public Property Rows As Integer
            Get
                Return CInt(W("Rows", 0))
            End Get
            Set(value As Integer)
                S("Rows", value)
            End Set
        End Property
        Public Property Columns As Integer
            Get
                Return CInt(W("Columns", 0))
            End Get
            Set(value As Integer)
                S("Columns", value)
            End Set
        End Property
    End Class

    ''' <summary>A named list of objects (layers, blocks, layouts, ...), looked up by index or name.</summary>
    Public Class AcadSammlung(Of T As AcadObject)
        Implements IEnumerable
        Friend ReadOnly Liste As New List(Of T)
        Friend Dokument As AcadDocument
        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property
        Public Function Item(Index As Object) As T
            If TypeOf Index Is String Then
                Dim Fund As T = Liste.Find(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                If Fund Is Nothing Then Throw New COMException("Schlüssel nicht gefunden: " & CStr(Index))
                Return Fund
            End If
            Return Liste(Convert.ToInt32(Index))
        End Function
        Friend Function Neu(Name As String, Objekt As T) As T
            Dim Alt As T = Liste.Find(Function(x) String.Equals(x.Name, Name, StringComparison.OrdinalIgnoreCase))
            If Alt IsNot Nothing Then Return Alt
            Objekt.Document = Dokument
            Objekt.Werte("Name") = Name
            Liste.Add(Objekt)
            Protokoll.Schreiben("NEW " & Objekt.ObjectName & " " & Name)
            Return Objekt
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.ToArray.GetEnumerator
        End Function
    End Class

    Public Class AcadLayer
        Inherits AcadObject
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLayerTableRecord"
            End Get
        End Property
        Public Property color As AcColor
            Get
                Return CType(W("color", AcColor.acWhite), AcColor)
            End Get
            Set(value As AcColor)
                S("color", CInt(value))
            End Set
        End Property
        Public Property Linetype As String
            Get
                Return CStr(W("Linetype", "Continuous"))
            End Get
            Set(value As String)
                S("Linetype", value)
            End Set
        End Property
        Public Property LayerOn As Boolean
            Get
                Return CBool(W("LayerOn", True))
            End Get
            Set(value As Boolean)
                S("LayerOn", value)
            End Set
        End Property
        Public Property Freeze As Boolean
            Get
                Return CBool(W("Freeze", False))
            End Get
            Set(value As Boolean)
                S("Freeze", value)
            End Set
        End Property
        Public Property Lock As Boolean
            Get
                Return CBool(W("Lock", False))
            End Get
            Set(value As Boolean)
                S("Lock", value)
            End Set
        End Property
        Public Property Description As String
            Get
                Return CStr(W("Description", ""))
            End Get
            Set(value As String)
                S("Description", value)
            End Set
        End Property
        Public Property Lineweight As Integer
            Get
                Return CInt(W("Lineweight", -3))
            End Get
            Set(value As Integer)
                S("Lineweight", value)
            End Set
        End Property
        Public Property Plottable As Boolean
            Get
                Return CBool(W("Plottable", True))
            End Get
            Set(value As Boolean)
                S("Plottable", value)
            End Set
        End Property
    End Class
    Public Class AcadLayers
        Inherits AcadSammlung(Of AcadLayer)
        Public Function Add(Name As String) As AcadLayer
            Return Neu(Name, New AcadLayer)
        End Function
    End Class

    ''' <summary>A block definition; model and paper space are blocks too. Entities are kept in order.</summary>
    <Reflection.DefaultMember("Item")>
    Public Class AcadBlock
        Inherits AcadObject
        Implements IEnumerable
        Friend ReadOnly Elemente As New List(Of AcadEntity)
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbBlockTableRecord"
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Elemente.Count
            End Get
        End Property
        Public Function Item(Index As Object) As AcadEntity
            Return Elemente(Convert.ToInt32(Index))
        End Function
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Elemente.ToArray.GetEnumerator
        End Function
        ''' <summary>The layout whose space this block is (Nothing for a plain block).</summary>
        Public ReadOnly Property Layout As AcadLayout
            Get
                Return Document?.Layouts.Liste.Find(Function(L) L.Block Is Me)
            End Get
        End Property
        Public Property Origin As Object
            Get
                Return W("Origin", New Double() {0, 0, 0})
            End Get
            Set(value As Object)
                S("Origin", Protokoll.Pt(value))
            End Set
        End Property

        Friend Function Aufnehmen(Of T As AcadEntity)(E As T, Optional Vorsatz As String = "ADD") As T
            E.Document = Document : E.Besitzer = Me
            If Not E.Werte.ContainsKey("Layer") Then E.Werte("Layer") = If(Document Is Nothing, "0", CStr(Document.GetVariable("CLAYER")))
            Elemente.Add(E)
            Dim Zeile As String = Vorsatz & " " & E.Handle & " " & E.Art & " space=" & Name & " layer=" & E.Layer & " color=" & CInt(E.color) & " pts=" & Protokoll.Text(E.Punkte.ToArray)
            For Each Paar In E.Werte
                If Paar.Key <> "Layer" Then Zeile &= " " & Paar.Key & "=" & Protokoll.Text(Paar.Value)
            Next
            Protokoll.Schreiben(Zeile)
            Return E
        End Function
        Private Function Mit(Art As String, ParamArray Punkte As Object()) As AcadEntity
            Dim E As New AcadEntity(Art)
            For Each P As Object In Punkte : E.Punkte.Add(Protokoll.Pt(P)) : E.Bögen.Add(0) : Next
            Return E
        End Function

        Friend Function Kopieren(E As AcadEntity) As AcadEntity
            Dim Kopie As AcadEntity = CType(Activator.CreateInstance(E.GetType, True), AcadEntity)
            Kopie.Art = E.Art
            For Each P As Double() In E.Punkte : Kopie.Punkte.Add(CType(P.Clone, Double())) : Next
            Kopie.Bögen.AddRange(E.Bögen) : Kopie.Teile.AddRange(E.Teile)
            For Each Paar In E.Werte : Kopie.Werte(Paar.Key) = Paar.Value : Next
            For Each Paar In E.XDaten : Kopie.XDaten(Paar.Key) = Paar.Value : Next
            Return Aufnehmen(Kopie, "COPY " & E.Handle & " ->")
        End Function

        Public Function AddLine(StartPoint As Object, EndPoint As Object) As AcadEntity
            Return Aufnehmen(Mit("LINE", StartPoint, EndPoint))
        End Function
        Public Function AddCircle(Center As Object, Radius As Double) As AcadEntity
            Dim E As AcadEntity = Mit("CIRCLE", Center)
            E.Werte("Radius") = Radius
            Return Aufnehmen(E)
        End Function
        Public Function AddArc(Center As Object, Radius As Double, StartAngle As Double, EndAngle As Double) As AcadEntity
            Dim E As AcadEntity = Mit("ARC", Center)
            E.Werte("Radius") = Radius : E.Werte("StartAngle") = StartAngle : E.Werte("EndAngle") = EndAngle
            Return Aufnehmen(E)
        End Function
        Private Function Polylinie(Art As String, Koordinaten As Object, n As Integer) As AcadEntity
            Dim E As New AcadEntity(Art)
            Dim A As Array = CType(Koordinaten, Array)
            For i As Integer = 0 To A.Length - 1 Step n
                E.Punkte.Add(New Double() {Protokoll.Zahl(A.GetValue(i)), Protokoll.Zahl(A.GetValue(i + 1)), If(n = 3, Protokoll.Zahl(A.GetValue(i + 2)), 0)})
                E.Bögen.Add(0)
            Next
            Return E
        End Function
        Public Function AddLightWeightPolyline(VerticesList As Object) As AcadEntity
            Return Aufnehmen(Polylinie("LWPOLYLINE", VerticesList, 2))
        End Function
        Public Function Add3DPoly(PointsArray As Object) As AcadEntity
            Return Aufnehmen(Polylinie("POLYLINE", PointsArray, 3))
        End Function
        Public Function AddSpline(PointsArray As Object, StartTangent As Object, EndTangent As Object) As AcadEntity
            ' The tangents are ignored and the given points are kept as plain points. Length,
            ' outline and intersections therefore treat the spline as a chain of straight
            ' segments.
            Return Aufnehmen(Polylinie("SPLINE", PointsArray, 3))
        End Function
        ''' <summary>One region for each closed curve given.</summary>
        Public Function AddRegion(ObjectList As Object) As Object
            Dim Neu As New List(Of AcadRegion)
            For Each Kurve As AcadEntity In CType(ObjectList, Array)
                Dim R As New AcadRegion
                R.Punkte.AddRange(Kurve.Umriss) : R.Bögen.AddRange(Kurve.Bögen)
                R.Werte("Layer") = Kurve.Layer
                Neu.Add(Aufnehmen(R))
            Next
            Return Neu.ToArray
        End Function
        Private Function Körper(Profil As AcadEntity, Vorgang As String, ParamArray Werte As Object()) As Acad3DSolid
            Dim K As New Acad3DSolid
            K.Punkte.AddRange(Profil.Punkte) : K.Werte("Layer") = Profil.Layer
            K.Werte("Aus") = Vorgang & " " & Profil.Handle
            For i As Integer = 0 To Werte.Length - 2 Step 2
                K.Werte(CStr(Werte(i))) = Werte(i + 1)
            Next
            Return Aufnehmen(K)
        End Function
        Public Function AddExtrudedSolid(Profile As AcadEntity, Height As Double, TaperAngle As Double) As Acad3DSolid
            Return Körper(Profile, "EXTRUDE", "Height", Height, "TaperAngle", TaperAngle)
        End Function
        Public Function AddRevolvedSolid(Profile As AcadEntity, AxisPoint As Object, AxisDir As Object, Angle As Double) As Acad3DSolid
            Return Körper(Profile, "REVOLVE", "AxisPoint", Protokoll.Pt(AxisPoint), "AxisDir", Protokoll.Pt(AxisDir), "Angle", Angle)
        End Function
        Public Function AddExtrudedSolidAlongPath(Profile As AcadEntity, Path As AcadEntity) As Acad3DSolid
            Return Körper(Profile, "SWEEP", "Path", Path.Handle)
        End Function
        Public Function AddSphere(Center As Object, Radius As Double) As Acad3DSolid
            Dim K As New Acad3DSolid
            K.Punkte.Add(Protokoll.Pt(Center)) : K.Werte("Radius") = Radius : K.Werte("Form") = "SPHERE"
            Return Aufnehmen(K)
        End Function
        Public Function AddTorus(Center As Object, TorusRadius As Double, TubeRadius As Double) As Acad3DSolid
            Dim K As New Acad3DSolid
            K.Punkte.Add(Protokoll.Pt(Center)) : K.Werte("Radius") = TorusRadius : K.Werte("TubeRadius") = TubeRadius : K.Werte("Form") = "TORUS"
            Return Aufnehmen(K)
        End Function
        Public Function AddHelix(Center As Object, BaseRadius As Double, TopRadius As Double, Height As Double, Turns As Double, Twist As AcHelixTwistType) As AcadHelix
            Dim H As New AcadHelix
            H.Punkte.Add(Protokoll.Pt(Center))
            H.Werte("Radius") = BaseRadius : H.Werte("TopRadius") = TopRadius : H.Werte("HelixHeight") = Height
            H.Werte("Turns") = Turns : H.Werte("Twist") = Twist.ToString
            Return Aufnehmen(H)
        End Function
        Public Function AddText(TextString As String, InsertionPoint As Object, Height As Double) As AcadEntity
            Dim E As AcadEntity = Mit("TEXT", InsertionPoint)
            E.Werte("TextString") = TextString : E.Werte("Height") = Height
            Return Aufnehmen(E)
        End Function
        Public Function AddMText(InsertionPoint As Object, Width As Double, Text As String) As AcadEntity
            Dim E As AcadEntity = Mit("MTEXT", InsertionPoint)
            E.Werte("TextString") = Text : E.Werte("Width") = Width
            Return Aufnehmen(E)
        End Function
        Public Function AddDimRotated(ExtLine1Point As Object, ExtLine2Point As Object, DimLineLocation As Object, RotationAngle As Double) As AcadEntity
            Dim E As AcadEntity = Mit("DIMENSION", ExtLine1Point, ExtLine2Point, DimLineLocation)
            Dim A() As Double = E.Punkte(0), B() As Double = E.Punkte(1)
            E.Werte("Rotation") = RotationAngle
            E.Werte("Measurement") = Math.Abs((B(0) - A(0)) * Math.Cos(RotationAngle) + (B(1) - A(1)) * Math.Sin(RotationAngle))
            Return Aufnehmen(E)
        End Function
        Public Function AddDim3PointAngular(AngleVertex As Object, FirstEndPoint As Object, SecondEndPoint As Object, TextPoint As Object) As AcadEntity
            Dim E As AcadEntity = Mit("DIMENSION", AngleVertex, FirstEndPoint, SecondEndPoint, TextPoint)
            Dim M() As Double = E.Punkte(0), A() As Double = E.Punkte(1), B() As Double = E.Punkte(2)
            Dim W As Double = Math.Abs(Math.Atan2(B(1) - M(1), B(0) - M(0)) - Math.Atan2(A(1) - M(1), A(0) - M(0)))
            E.Werte("DimArt") = "ANGULAR" : E.Werte("Measurement") = If(W > Math.PI, 2 * Math.PI - W, W)
            Return Aufnehmen(E)
        End Function
        Public Function AddHatch(PatternType As Integer, PatternName As String, Associativity As Boolean) As AcadEntity
            ' PatternType and Associativity are ignored, and the hatch starts with no points. It
            ' gets its outline only from AppendOuterLoop.
            Dim E As New AcadEntity("HATCH")
            E.Werte("PatternName") = PatternName
            Return Aufnehmen(E)
        End Function
        Public Function AddLeader(PointsArray As Object, Annotation As AcadEntity, Type As Integer) As AcadEntity
            Dim E As AcadEntity = Polylinie("LEADER", PointsArray, 3)
            If Annotation IsNot Nothing Then E.Werte("Annotation") = Annotation.Handle
            Return Aufnehmen(E)
        End Function
        Public Function AddMLeader(PointsArray As Object, ByRef LeaderLineIndex As Integer) As AcadEntity
            LeaderLineIndex = 0
            Return Aufnehmen(Polylinie("MULTILEADER", PointsArray, 3))
        End Function
        Public Function InsertBlock(InsertionPoint As Object, Name As String, Xscale As Double, Yscale As Double, ZScale As Double, Rotation As Double) As AcadBlockReference
            ' A path is reduced to its file name without extension, and a block of that name is
            ' looked up or created empty. No drawing file is read, unlike BricsCAD, which inserts
            ' the file's contents. Scale factors and rotation are stored but applied to no
            ' geometry.
            Dim Blockname As String = IO.Path.GetFileNameWithoutExtension(Name.Replace("\", "/"))
            Dim B As New AcadBlockReference
            B.Punkte.Add(Protokoll.Pt(InsertionPoint)) : B.Bögen.Add(0)
            B.Werte("Name") = Blockname : B.Werte("XScaleFactor") = Xscale : B.Werte("YScaleFactor") = Yscale
            B.Werte("ZScaleFactor") = ZScale : B.Werte("Rotation") = Rotation
            If Document IsNot Nothing Then
                Dim Def As AcadBlock = Document.Blocks.Add(New Double() {0, 0, 0}, Blockname)
                For Each E As AcadEntity In Def.Elemente
                    If E.Art = "ATTDEF" Then
                        Dim A As New AcadEntity("ATTRIB")
                        A.Werte("TagString") = E.TagString : A.Werte("TextString") = E.TextString
                        A.Document = Document : B.Teile.Add(A)
                    End If
                Next
            End If
            Return Aufnehmen(B)
        End Function
        Public Function AddTable(InsertionPoint As Object, NumRows As Integer, NumColumns As Integer, RowHeight As Double, ColWidth As Double) As AcadTable
            Dim T As New AcadTable
            T.Punkte.Add(Protokoll.Pt(InsertionPoint))
            T.Werte("Rows") = NumRows : T.Werte("Columns") = NumColumns : T.Werte("RowHeight") = RowHeight : T.Werte("ColWidth") = ColWidth
            Return Aufnehmen(T)
        End Function
    End Class
    Public Class AcadModelSpace
        Inherits AcadBlock
    End Class
    Public Class AcadPaperSpace
        Inherits AcadBlock
    End Class
    Public Class AcadBlocks
        Inherits AcadSammlung(Of AcadBlock)
        Public Function Add(InsertionPoint As Object, Name As String) As AcadBlock
            Return Neu(Name, New AcadBlock)
        End Function
    End Class

    Public Class AcadLayout
        Inherits AcadObject
        Public Property Block As AcadBlock
        Public Property TabOrder As Integer
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbLayout"
            End Get
        End Property
    End Class
    Public Class AcadLayouts
        Inherits AcadSammlung(Of AcadLayout)
        Public Function Add(Name As String) As AcadLayout
            Return Neu(Name, New AcadLayout With {.Block = New AcadPaperSpace With {.Document = Dokument}, .TabOrder = Liste.Count})
        End Function
    End Class
    ''' <summary>A dimension style: the dimension variables (DIM...) it took over with CopyFrom.</summary>
    Public Class AcadDimStyle
        Inherits AcadObject
        Public Overrides ReadOnly Property ObjectName As String
            Get
                Return "AcDbDimStyleTableRecord"
            End Get
        End Property
        Public Sub CopyFrom(StyleSource As Object)
            ' Accepts only a document here, and any other source fails the cast. It copies the
            ' document's DIM variables except DIMSTYLE. BricsCAD's CopyFrom also takes a dimension
            ' or another dimension style as its source.
            Dim Doc As AcadDocument = CType(StyleSource, AcadDocument)
            For Each Paar In Doc.Variablen
                If Paar.Key.StartsWith("DIM", StringComparison.OrdinalIgnoreCase) AndAlso Paar.Key.ToUpper <> "DIMSTYLE" Then Werte(Paar.Key) = Paar.Value
            Next
            Protokoll.Schreiben("SET " & Handle & " CopyFrom=" & Doc.Name)
        End Sub
    End Class
    Public Class AcadDimStyles
        Inherits AcadSammlung(Of AcadDimStyle)
        Public Function Add(Name As String) As AcadDimStyle
            Return Neu(Name, New AcadDimStyle)
        End Function
    End Class
    Public Class AcadLineType
        Inherits AcadObject
        Public Property Description As String
    End Class
    Public Class AcadLineTypes
        Inherits AcadSammlung(Of AcadLineType)
        Public Function Add(Name As String) As AcadLineType
            Return Neu(Name, New AcadLineType)
        End Function
        Public Sub Load(Name As String, FileName As String)
            ' FileName is ignored and the file is never read. Any name is created as a new
            ' linetype, or the existing one is returned, whereas BricsCAD loads the definition
            ' from the file.
            Neu(Name, New AcadLineType)
        End Sub
    End Class
    Public Class AcadMaterial
        Inherits AcadObject
        Public Property Description As String
    End Class
    Public Class AcadMaterials
        Inherits AcadSammlung(Of AcadMaterial)
        Public Function Add(Name As String) As AcadMaterial
            Return Neu(Name, New AcadMaterial)
        End Function
    End Class
    Public Class AcadGroup
        Inherits AcadObject
        Friend ReadOnly Elemente As New List(Of AcadEntity)
        Public Sub AppendItems(Objects As Object)
            For Each E As AcadEntity In CType(Objects, Array)
                Elemente.Add(E)
            Next
            Protokoll.Schreiben("GROUP " & Name & " " & Protokoll.Text(Objects))
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return Elemente.Count
            End Get
        End Property
        Public Function Item(Index As Integer) As AcadEntity
            Return Elemente(Index)
        End Function
    End Class
    Public Class AcadGroups
        Inherits AcadSammlung(Of AcadGroup)
        Public Function Add(Name As String) As AcadGroup
            Return Neu(Name, New AcadGroup)
        End Function
    End Class
    Public Class AcadDictionary
        Inherits AcadObject
        Friend ReadOnly Einträge As New Dictionary(Of String, AcadObject)(StringComparer.OrdinalIgnoreCase)
        Public Function AddObject(Keyword As String, ObjectName As String) As AcadObject
            Dim O As AcadObject = If(ObjectName = "AcDbTableStyle", New AcadTableStyle, If(ObjectName = "AcDbMLeaderStyle", New AcadMLeaderStyle, New AcadObject))
            O.Document = Document : O.Werte("Name") = Keyword
            Einträge(Keyword) = O
            Protokoll.Schreiben("NEW " & ObjectName & " " & Keyword)
            Return O
        End Function
        Public Function GetObject(Name As String) As AcadObject
            Return Einträge(Name)
        End Function
    End Class
    Public Class AcadDictionaries
        Inherits AcadSammlung(Of AcadDictionary)
        Public Function Add(Name As String) As AcadDictionary
            Return Neu(Name, New AcadDictionary)
        End Function
    End Class
    Public Class AcadTableStyle
        Inherits AcadObject
        Public Property HeaderSuppressed As Boolean
            Get
                Return CBool(W("HeaderSuppressed", False))
            End Get
            Set(value As Boolean)
                S("HeaderSuppressed", value)
            End Set
        End Property
        Public Property TitleSuppressed As Boolean
            Get
                Return CBool(W("TitleSuppressed", False))
            End Get
            Set(value As Boolean)
                S("TitleSuppressed", value)
            End Set
        End Property
    End Class

    Public Class AcadMLeaderStyle
        Inherits AcadObject
        Public Property TextHeight As Double
            Get
                Return CDbl(W("TextHeight", 4.0))
            End Get
            Set(value As Double)
                S("TextHeight", value)
            End Set
        End Property
    End Class

    ''' <summary>The drawing's properties (title, subject, author, ... and custom keys).</summary>
    Public Class AcadSummaryInfo
        Inherits AcadObject
        Friend ReadOnly Eigene As New List(Of KeyValuePair(Of String, String))
        Public Property Author As String
            Get
                Return CStr(W("Author", ""))
            End Get
            Set(value As String)
                S("Author", value)
            End Set
        End Property
        Public Property Comments As String
            Get
                Return CStr(W("Comments", ""))
            End Get
            Set(value As String)
                S("Comments", value)
            End Set
        End Property
        Public Property Keywords As String
            Get
                Return CStr(W("Keywords", ""))
            End Get
            Set(value As String)
                S("Keywords", value)
            End Set
        End Property
        Public Property Subject As String
            Get
                Return CStr(W("Subject", ""))
            End Get
            Set(value As String)
                S("Subject", value)
            End Set
        End Property
        Public Property Title As String
            Get
                Return CStr(W("Title", ""))
            End Get
            Set(value As String)
                S("Title", value)
            End Set
        End Property
        Public Property LastSavedBy As String
            Get
                Return CStr(W("LastSavedBy", ""))
            End Get
            Set(value As String)
                S("LastSavedBy", value)
            End Set
        End Property
        Public Property RevisionNumber As String
            Get
                Return CStr(W("RevisionNumber", ""))
            End Get
            Set(value As String)
                S("RevisionNumber", value)
            End Set
        End Property
        Public Function NumCustomInfo() As Integer
            Return Eigene.Count
        End Function
        Public Sub GetCustomByIndex(Index As Integer, ByRef Key As String, ByRef Value As String)
            Key = Eigene(Index).Key : Value = Eigene(Index).Value
        End Sub
        Public Sub GetCustomByKey(Key As String, ByRef Value As String)
            Dim i As Integer = Eigene.FindIndex(Function(p) p.Key = Key)
            If i < 0 Then Throw New COMException("Schlüssel nicht gefunden: " & Key)
            Value = Eigene(i).Value
        End Sub
        Public Sub SetCustomByKey(Key As String, Value As String)
            Dim i As Integer = Eigene.FindIndex(Function(p) p.Key = Key)
            If i < 0 Then Throw New COMException("Schlüssel nicht gefunden: " & Key)
            Eigene(i) = New KeyValuePair(Of String, String)(Key, Value)
            Protokoll.Schreiben("SUMMARY " & Key & "=" & Value)
        End Sub
        Public Sub AddCustomInfo(Key As String, Value As String)
            Eigene.Add(New KeyValuePair(Of String, String)(Key, Value))
            Protokoll.Schreiben("SUMMARY " & Key & "=" & Value)
        End Sub
        Public Sub RemoveCustomByKey(Key As String)
            Eigene.RemoveAll(Function(p) p.Key = Key)
            Protokoll.Schreiben("SUMMARY " & Key & " removed")
        End Sub
    End Class

    Public Class AcadAcCmColor
        Public Property ColorMethod As AcColorMethod = AcColorMethod.acColorMethodByLayer
        Public Property ColorIndex As Integer
        Public Property Red As Integer
        Public Property Green As Integer
        Public Property Blue As Integer
        Public Sub SetRGB(R As Integer, G As Integer, B As Integer)
            Red = R : Green = G : Blue = B : ColorMethod = AcColorMethod.acColorMethodByRGB
        End Sub
    End Class
    Public Enum AcHelixTwistType
        acCCW = 0
        acCW = 1
    End Enum
    Public Enum AcSelect
        acSelectionSetWindow = 0
        acSelectionSetCrossing = 1
        acSelectionSetPrevious = 3
        acSelectionSetLast = 4
        acSelectionSetAll = 5
    End Enum
    Public Enum AcSaveAsType
        ac2010_dwg = 48
        ac2010_Template = 50
    End Enum
    Public Enum AcAttachmentPoint
        acAttachmentPointTopLeft = 1
        acAttachmentPointTopCenter = 2
        acAttachmentPointTopRight = 3
        acAttachmentPointMiddleLeft = 4
        acAttachmentPointMiddleCenter = 5
        acAttachmentPointMiddleRight = 6
        acAttachmentPointBottomLeft = 7
        acAttachmentPointBottomCenter = 8
        acAttachmentPointBottomRight = 9
    End Enum
    Public Enum AcColor
        acByBlock = 0
        acRed = 1
        acYellow = 2
        acGreen = 3
        acCyan = 4
        acBlue = 5
        acMagenta = 6
        acWhite = 7
        acByLayer = 256
    End Enum
    Public Enum ACAD_COLOR
        acByBlock = 0
        acRed = 1
        acYellow = 2
        acGreen = 3
        acCyan = 4
        acBlue = 5
        acMagenta = 6
        acWhite = 7
        acByLayer = 256
    End Enum
    Public Enum AcColorMethod
        acColorMethodByLayer = 192
        acColorMethodByBlock = 193
        acColorMethodByRGB = 194
        acColorMethodByACI = 195
    End Enum
    Public Enum AcRegenType
        acActiveViewport = 0
        acAllViewports = 1
    End Enum
    Public Enum AcExtendOption
        acExtendNone = 0
        acExtendThisEntity = 1
        acExtendOtherEntity = 2
        acExtendBoth = 3
    End Enum
    Public Enum AcActiveSpace
        acPaperSpace = 0
        acModelSpace = 1
    End Enum
    Public Enum AcCoordinateSystem
        acWorld = 0
        acUCS = 1
        acDisplayDCS = 2
        acPaperSpaceDCS = 3
        acOCS = 4
    End Enum

End Namespace
