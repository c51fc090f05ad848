' Holds small data-record classes for the Polylinie form and two form helpers: one deletes
' BricsCAD leader entities, with their annotation, whose annotation text begins with a given
' prefix; the other brings the form forward when the mouse moves over its controls.
Imports System.Net.Mail
Imports System.Data

Partial Public Class Polylinie
    Inherits System.Windows.Forms.Form

    Class Daten
        Public x As Double, y As Double, A As Double
    End Class

    Class DatenUnSort
        Public x1, y1, x2, y2, Au As Double
        Public ob As Object
    End Class

    Class DatenCNC
        Public N, G, X, Y, Z, I, JK, R As String
    End Class

    Class AusWahlSatz
        Public Obj As Object
    End Class

#Region "Löschen"

    ''' <summary>
    ''' Always returns Nothing; its effect is the deletion. Example: prefix "P1" removes a leader
    ''' annotated "P12" as well as one annotated "P1".
    ''' </summary>
    Private Function MleaderSuchen(ByVal Namen As String) As Object

        Dim i As Integer
        Dim objDocument As Object = Nothing
        Dim strName As String
        Dim intCodes(0) As Short
        Dim vntValues(0) As Object
        Dim objEnt As Object

        strName = "Leader"
        intCodes(0) = 0
        vntValues(0) = strName

        MleaderSuchen = Nothing
        Call AuswahlsatzVorhandenLöschen("ZENDERO_BS_LEADER")
        'Selektionssatz erstellen
        Dim objSelSet As BricscadApp.AcadSelectionSet = BCadObj.ActiveDocument.SelectionSets.Add("ZENDERO_BS_LEADER")
        ' Group code 0 with value "Leader" filters the whole drawing down to entities of type
        ' Leader.
        objSelSet.Select(BricscadDb.AcSelect.acSelectionSetAll, System.Reflection.Missing.Value, System.Reflection.Missing.Value, intCodes, vntValues)
        objDocument = objSelSet

        For i = 0 To objDocument.count - 1

            objEnt = objDocument.Item(i)

            Try

                ' Leaders without an annotation or text throw here; the empty Catch skips them and
                ' the loop goes on.
                If objEnt.Annotation.TextString.ToString.StartsWith(Namen) Then

                    objEnt.Annotation.delete()
                    objEnt.delete()

                End If

            Catch ex As Exception

            End Try

            objEnt = Nothing

        Next i

Ausstieg:

    End Function

#End Region

    Private Sub FormVordergrund(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SC1.MouseMove, mnuTS.MouseMove, Wahl.MouseMove, _
           PanelWahl1.MouseMove, PanelWahl2.MouseMove, PanelWahl3.MouseMove, PanelWahl4.MouseMove, PanelWahl5.MouseMove, mnuTsAus.MouseMove

        Fu.FormVordergrund(Me)
    End Sub

End Class
