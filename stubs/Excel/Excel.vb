' Stand-in for Excel (Microsoft.Office.Interop.Excel, not rebuilt here): just the members PellaTra calls.
' Workbooks and their sheets' cells live in memory; Workbook.SaveAs writes the active sheet's cells as
' tab-separated text (one line a row) to the path given.
Namespace Microsoft.Office.Interop.Excel

    Public Enum XlWindowState
        xlMaximized = -4137
        xlMinimized = -4140
        xlNormal = -4143
    End Enum

    Public Class Application
        Public Property WindowState As XlWindowState = XlWindowState.xlNormal
        Public Property Visible As Boolean
        Public Property SheetsInNewWorkbook As Integer = 1
        Public Property ActiveWorkbook As Workbook
        Public ReadOnly Property Workbooks As Workbooks

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        ' Die Blätter der aktiven Mappe
        Public ReadOnly Property Worksheets As Sheets
            Get
                Return ActiveWorkbook.Worksheets
            End Get
        End Property

        ' Ohne Dialog: der vorgeschlagene Name gilt als gewählt
        Public Function GetSaveAsFilename(Optional InitialFileName As Object = Nothing, Optional FileFilter As Object = Nothing) As Object
            ' Returns the suggested name at once without showing a dialog, so it never returns the
            ' False that real Excel gives when the user cancels the Save As dialog.
            Return InitialFileName
        End Function
    End Class

    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application
        Private ReadOnly Mappen As New List(Of Workbook)

        Friend Sub New(App As Application)
            Me.App = App
        End Sub

        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Dim Mappe As New Workbook(App.SheetsInNewWorkbook)
            Mappen.Add(Mappe)
            App.ActiveWorkbook = Mappe
            Return Mappe
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property Worksheets As New Sheets
        Public Property ActiveSheet As Object

        Friend Sub New(Anzahl As Integer)
            For i As Integer = 1 To Math.Max(Anzahl, 1)
                Worksheets.Blätter.Add(New Worksheet(Me, "Tabelle" & i))
            Next
            ActiveSheet = Worksheets(1)
        End Sub

        Public Sub SaveAs(Filename As Object)
            Dim Blatt As Worksheet = ActiveSheet
            Dim Zeilen As New System.Text.StringBuilder
            For r As Integer = 1 To Blatt.Werte.Keys.Select(Function(z) z.Item1).DefaultIfEmpty(0).Max()
                Dim Zeile As New List(Of String)
                For c As Integer = 1 To Blatt.Werte.Keys.Select(Function(z) z.Item2).DefaultIfEmpty(0).Max()
                    Dim Wert As Object = Nothing
                    Blatt.Werte.TryGetValue(Tuple.Create(r, c), Wert)
                    Zeile.Add(If(Wert Is Nothing, "", Wert.ToString))
                Next
                Zeilen.AppendLine(String.Join(vbTab, Zeile))
            Next
            ' Writes plain tab-separated text whatever the extension of the file name, where real
            ' Excel saves a workbook file in its default format.
            IO.File.WriteAllText(CStr(Filename), Zeilen.ToString)
        End Sub
    End Class

    Public Class Sheets
        Friend ReadOnly Blätter As New List(Of Worksheet)

        ' Index: Nummer ab 1 oder Blattname
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                ' An unknown sheet name or number throws a .NET exception here
                ' (InvalidOperationException or ArgumentOutOfRangeException), not the COM error
                ' that real Excel raises.
                If TypeOf Index Is String Then Return Blätter.First(Function(b) b.Name = CStr(Index))
                Return Blätter(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly Mappe As Workbook
        Public Property Name As String
        Friend ReadOnly Werte As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Friend ReadOnly Spaltenbreiten As New Dictionary(Of Integer, Double)

        Friend Sub New(Mappe As Workbook, Name As String)
            Me.Mappe = Mappe
            Me.Name = Name
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, -1, 0)
            End Get
        End Property

        Public Sub [Select]()
            Mappe.ActiveSheet = Me
        End Sub
    End Class

    ' Zeile 0: alle Zellen; Zeile -1: alle Spalten; Zeile > 0: eine Zelle; Spalte > 0 bei Zeile 0: eine Spalte
    Public Class Range
        Private ReadOnly Blatt As Worksheet
        Private ReadOnly Zeile As Integer
        Private ReadOnly Spalte As Integer

        Friend Sub New(Blatt As Worksheet, Zeile As Integer, Spalte As Integer)
            Me.Blatt = Blatt
            Me.Zeile = Zeile
            Me.Spalte = Spalte
        End Sub

        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                If Zeile = -1 Then Return New Range(Blatt, 0, CInt(RowIndex))
                Return New Range(Blatt, CInt(RowIndex), CInt(ColumnIndex))
            End Get
            Set(value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        Public Property Value As Object
            Get
                Dim Wert As Object = Nothing
                Blatt.Werte.TryGetValue(Tuple.Create(Zeile, Spalte), Wert)
                Return Wert
            End Get
            Set(value As Object)
                If TypeOf value Is Range Then value = CType(value, Range).Value
                Blatt.Werte(Tuple.Create(Zeile, Spalte)) = value
            End Set
        End Property

        Public Property ColumnWidth As Double
            Get
                Dim Breite As Double
                Return If(Blatt.Spaltenbreiten.TryGetValue(Spalte, Breite), Breite, 8.43)
            End Get
            Set(value As Double)
                Blatt.Spaltenbreiten(Spalte) = value
            End Set
        End Property
    End Class

End Namespace
