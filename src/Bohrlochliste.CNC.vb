' Builds a CNC program as RTF text from drill-hole records and reads the zero and start points
' from named block references in the active BricsCAD drawing. DatensatzInCNC turns one record into
' a numbered line and calls DatensatzInCNCWerkzeugwechsel first whenever the tool key changes.
' Output state (CNC_Rtf, CNC_N, CNC_X/Y/Z, CNC_BefehlVor, CNC_Werkzeug(0)) persists between calls,
' and modal output depends on it. The tool-change block reads Startpunkt, which StartpunktSetzen
' fills.
Imports System.Math
Imports System.Reflection
Imports BricscadApp
Imports Bricscad
Imports BricscadDb

Partial Public Class Bohrlochliste
    Inherits System.Windows.Forms.Form

    Private Sub DatensatzInCNC(ByVal item As Object)
        Dim NKString As String = NK.Value.ToString
        Dim X As String
        Dim y As String
        Dim Z As String
        Dim Index As Int16
        ' Art picks the tool slot and motion command; an unknown Art shows a message box and
        ' appends nothing.
        Select Case item.Art
            Case "KR", "B3K", "B3G", "B4K", "B4G", "B1", "B2", "G1K", "G2K"
                Index = 1
                CNC_BefehlAK = CncB1.Text
            Case "BO", "G1", "G2"
                Index = 2
                CNC_BefehlAK = CncB2.Text
            Case "S1B", "S2B"
                Index = 3
                CNC_BefehlAK = CncB1.Text
            Case "S1S", "S2S"
                Index = 1
                CNC_BefehlAK = CncB1.Text
            Case Else
                MsgBox(item.Art)
                Exit Sub
        End Select

        ' CNC_Werkzeug(0) holds the active key of slot text plus diameter, so a change in either
        ' slot or du emits a tool change before the drill line.
        If Not CNC_Werkzeug(0) = CNC_Werkzeug(Index) & " " & item.du.ToString Then
            CNC_Werkzeug(0) = CNC_Werkzeug(Index) & " " & item.du.ToString
            DatensatzInCNCWerkzeugwechsel(item, Index)
        End If
        ' Block numbers step by 10 and are padded to three digits, so 0 becomes "N010" and 90
        ' becomes "N100".
        CNC_N += 10
        CNC_Rtf = CNC_Rtf & "\cf1 N" & CNC_N.ToString.PadLeft(3, "0")

        ' NK sets the decimal places, and formatting uses the current culture, so the separator
        ' may be a comma or a point.
        X = String.Format("{0:F" & NKString & "}", item.X)
        y = String.Format("{0:F" & NKString & "}", item.y)
        Z = String.Format("{0:F" & NKString & "}", item.z)

        ' Strips trailing zeros, so "12.500" becomes "12.5" and "3.000" becomes "3". The NK > 0
        ' guard stops "10" with no decimals from losing its zero.
        If LO.Nodes.Item(1).Nodes.Item("Nnull").Checked = True AndAlso NK.Value > 0 Then
            X = X.TrimEnd("0").TrimEnd(",").TrimEnd(".")
            y = y.TrimEnd("0").TrimEnd(",").TrimEnd(".")
            Z = Z.TrimEnd("0").TrimEnd(",").TrimEnd(".")
        End If

        ' In modal mode, only a changed command or coordinate is written. The check compares the
        ' formatted strings with those of the previous line.
        If LO.Nodes.Item(1).Nodes.Item("XYZ").Checked = True Then
            If Not CNC_BefehlAK = CNC_BefehlVor Then
                CNC_Rtf = CNC_Rtf & " " & CNC_BefehlAK
                CNC_BefehlVor = CNC_BefehlAK
            End If
            If Not X = CNC_X Then CNC_Rtf = CNC_Rtf & " X" & X
            If Not y = CNC_Y Then CNC_Rtf = CNC_Rtf & " Y" & y
            If Not Z = CNC_Z Then CNC_Rtf = CNC_Rtf & " Z" & Z
        Else
            CNC_Rtf = CNC_Rtf & " " & CNC_BefehlAK & " X" & X & " Y" & y & " Z" & Z
        End If

        ' \cf1 and \cf2 select RTF colour-table entries, and \par ends the line.
        If LO.Nodes.Item(1).Nodes.Item("BEM").Checked = True Then
            CNC_Rtf = CNC_Rtf & "\tab \cf2 (" & item.bem & ") \par"
        Else
            CNC_Rtf = CNC_Rtf & " \par"
        End If

        ' These values are the reference for the next record's modal comparison.
        CNC_X = X
        CNC_Y = y
        CNC_Z = Z
    End Sub
    Private Sub DatensatzInCNCWerkzeugwechsel(ByVal item As Object, ByVal WerkZeugNummer As Int16)
        Dim X As String
        Dim y As String
        Dim Z As String
        Dim Zeile As String
        Dim NKString As String

        ' SoW1 suppresses the tool-change block, SoW2 writes a move to the start point, and with
        ' neither checked nothing is written.
        Select Case True
            Case SoW1.Checked
                Exit Sub
            Case SoW2.Checked

                CNC_N += 10

                NKString = NK.Value.ToString

                Zeile = CncB3.Text

                X = String.Format("{0:F" & NKString & "}", Startpunkt(0))
                y = String.Format("{0:F" & NKString & "}", Startpunkt(1))
                Z = String.Format("{0:F" & NKString & "}", Startpunkt(2))

                If LO.Nodes(1).Nodes("Nnull").Checked = True AndAlso NK.Value > 0 Then
                    X = X.TrimEnd("0").TrimEnd(",").TrimEnd(".")
                    y = y.TrimEnd("0").TrimEnd(",").TrimEnd(".")
                    Z = Z.TrimEnd("0").TrimEnd(",").TrimEnd(".")
                End If

                ' A placeholder is replaced only when a space follows it in the CncB3 template.
                Zeile = Zeile.Replace("X% ", "X" & X & " ")
                Zeile = Zeile.Replace("Y% ", "Y" & y & " ")
                Zeile = Zeile.Replace("Z% ", "Z" & Z & " ")
                Zeile = Zeile.Replace("T% ", "T" & WerkZeugNummer.ToString & "... ")
                Zeile = Zeile.Replace("(", "\cf2 (")
                ' The line number is prefixed after comments are coloured, so only the template's
                ' "(" gets \cf2.
                Zeile = "\cf1 N" & CNC_N.ToString.PadLeft(3, "0") & " " & Zeile & " \par"
                ' CNC_Werkzeug(0) already holds the new tool key, set by the caller just before
                ' this call.
                Zeile = Zeile.Replace("TB%", "T" & WerkZeugNummer.ToString & "... " & CNC_Werkzeug(0))

                CNC_Rtf = CNC_Rtf & Zeile

                ' The position and command are reset to the start point and G00, so the next drill
                ' line repeats whatever differs from them.
                CNC_X = X
                CNC_Y = y
                CNC_Z = Z

                CNC_BefehlVor = "G00"
        End Select
    End Sub

    Private Function BlockSuchen(ByVal Namen As String)
        Dim i As Integer
        Dim SSet As Object = Nothing
        Dim FilterType(0) As Short
        Dim FilterData(0) As Object
        Dim FilterTypeDescription As String = "Insert"

        ' DXF group code 0 with "Insert" limits the selection to block references. The loop keeps
        ' the last reference whose name matches, or Nothing if none does.
        FilterType(0) = 0
        FilterData(0) = FilterTypeDescription
        BlockSuchen = Nothing

        CAD.AuswahlsatzVorhandenLöschen("ZENDERO_BOHRLOCHLISTE")
        Dim Auswahlsatz As BricscadApp.AcadSelectionSet = Definitionen.BCadObj.ActiveDocument.SelectionSets.Add("ZENDERO_BOHRLOCHLISTE")
        Auswahlsatz.Select(BricscadDb.AcSelect.acSelectionSetAll, Missing.Value, Missing.Value, FilterType, FilterData)
        SSet = Auswahlsatz

        For i = 0 To SSet.count - 1
            With SSet.Item(i)
                If .objectName = "AcDbBlockReference" Then
                    If .Name.ToString = Namen Then
                        BlockSuchen = SSet.Item(i)
                    End If
                End If
            End With
        Next i
    End Function

    Private Sub NullpunktSetzen()
        Dim Block As Object
        Block = BlockSuchen("ZENDERO_CncNullPunkt")

        Nullpunkt(0) = Block.InsertionPoint(0)
        Nullpunkt(1) = Block.InsertionPoint(1)
        Nullpunkt(2) = Block.InsertionPoint(2)
    End Sub
    ''' <summary>
    ''' If the block is absent, Startpunkt keeps its previous values.
    ''' </summary>
    Private Sub StartpunktSetzen()
        Dim Block As Object
        Block = BlockSuchen("ZENDERO_CncStartPunkt")
        If Block Is Nothing Then Exit Sub

        Startpunkt(0) = Block.InsertionPoint(0)
        Startpunkt(1) = Block.InsertionPoint(1)
        Startpunkt(2) = Block.InsertionPoint(2)
    End Sub
End Class
