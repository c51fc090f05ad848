' Adds a handler to the Senkungen form that calls Fu.FormVordergrund on mouse movement over the
' listed controls. It also adds two structures: a list of Datensatz records, and a Short position.
Partial Class Senkungen
    Inherits System.Windows.Forms.Form
#Region "Windows Form-Designer generierter Code "

    Private Sub FormVordergrund(ByVal sender As Object, ByVal e As EventArgs) Handles _
        mnuTsAus.MouseMove, mnuTS.MouseMove, SC1.MouseMove, Panel_Eingabe.MouseMove, L.MouseMove

        ' This runs on every MouseMove over any of the five controls named in Handles, so merely
        ' hovering there passes this form to Fu.FormVordergrund.
        Fu.FormVordergrund(Me)

    End Sub

#End Region

    Public Structure Datensatz

        Dim Normnamen As String
        Dim AnsichsNr As String
        Dim PosListe As Short

    End Structure

    Public Structure ListenWahl

        Dim Daten() As Datensatz
        Dim PosDatenSatz As Short

    End Structure


End Class
