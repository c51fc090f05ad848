' Any mouse movement over the ten controls in the Handles list passes this form to
' Fu.FormVordergrund, ignoring sender and event arguments.
Imports System.Drawing.Drawing2D
Partial Friend Class Federn
    Inherits System.Windows.Forms.Form

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles DF.MouseMove, L1.MouseMove, ZF.MouseMove, WahlA.MouseMove, SC1.MouseMove, PanelFilter.MouseMove, PanelEingabe.MouseMove, mnuTsAus.MouseMove, mnuTS.MouseMove, InfoBild.MouseMove
        Fu.FormVordergrund(Me)
    End Sub

End Class
