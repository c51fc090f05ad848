' Stand-in for BricsCAD (a CAD system, not rebuilt here): the change log (file named by PELLATRA_CADLOG)
' and the user's answers (file named by PELLATRA_PICKS, one answer a line, taken from the top).
Imports System.Globalization
Imports System.IO

Friend Module Protokoll

    Friend Sub Schreiben(Zeile As String)
        Dim Datei As String = Environment.GetEnvironmentVariable("PELLATRA_CADLOG")
        If String.IsNullOrEmpty(Datei) Then Exit Sub
        File.AppendAllText(Datei, Zeile & Environment.NewLine)
    End Sub

    ''' <summary>Next answer of the user; Nothing when none is left (the user pressed Esc).</summary>
    Friend Function Antwort() As String
        Dim Datei As String = Environment.GetEnvironmentVariable("PELLATRA_PICKS")
        If String.IsNullOrEmpty(Datei) OrElse Not File.Exists(Datei) Then Return Nothing
        Dim Zeilen As New List(Of String)(File.ReadAllLines(Datei))
        If Zeilen.Count = 0 Then Return Nothing
        Dim Erste As String = Zeilen(0)
        Zeilen.RemoveAt(0)
        File.WriteAllLines(Datei, Zeilen.ToArray)
        Return Erste.Trim
    End Function

    ''' <summary>The answer, or the COM error BricsCAD raises when the user presses Esc.</summary>
    Friend Function AntwortOderEsc() As String
        Dim A As String = Antwort()
        If A Is Nothing Then Throw New Runtime.InteropServices.COMException("Abbruch durch Benutzer", &H80020009)
        Return A
    End Function

    Friend Function Zahl(Wert As Object) As Double
        If TypeOf Wert Is String Then Return Double.Parse(CStr(Wert), CultureInfo.InvariantCulture)
        Return Convert.ToDouble(Wert, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>"x,y[,z]" as a point.</summary>
    Friend Function Punkt(Text As String) As Double()
        Dim T() As String = Text.Split(","c)
        Return New Double() {Zahl(T(0)), Zahl(T(1)), If(T.Length > 2, Zahl(T(2)), 0)}
    End Function

    Friend Function Pt(Wert As Object) As Double()
        If Wert Is Nothing Then Return New Double() {0, 0, 0}
        If TypeOf Wert Is String Then Return Punkt(CStr(Wert))
        Dim A As Array = CType(Wert, Array)
        Return New Double() {Zahl(A.GetValue(0)), Zahl(A.GetValue(1)), If(A.Length > 2, Zahl(A.GetValue(2)), 0)}
    End Function

    Friend Function Text(Wert As Object) As String
        If Wert Is Nothing Then Return ""
        If TypeOf Wert Is Array AndAlso Not TypeOf Wert Is String Then
            Dim Teile As New List(Of String)
            For Each W As Object In CType(Wert, Array)
                Teile.Add(Text(W))
            Next
            Return "(" & String.Join(" ", Teile) & ")"
        End If
        If TypeOf Wert Is Double OrElse TypeOf Wert Is Single Then Return Convert.ToDouble(Wert).ToString("0.####", CultureInfo.InvariantCulture)
        If TypeOf Wert Is BricscadDb.AcadObject Then Return CType(Wert, BricscadDb.AcadObject).Handle
        Return Convert.ToString(Wert, CultureInfo.InvariantCulture)
    End Function

    Friend Function Passt(Name As String, Muster As String) As Boolean
        For Each M As String In Muster.Split(","c)
            If Name Like M.Trim.ToUpper Then Return True
        Next
        Return False
    End Function

End Module
