' Routes mouse movement over six of this form's controls into one shared handler, which passes the
' form instance to Fu.FormVordergrund on each MouseMove event, so the call repeats as long as the
' pointer keeps moving.
Partial Class Muttern
    Inherits System.Windows.Forms.Form

    ' -------------------------------------------------------------------------------------------------------------------------
    ' Normale Funktionen
    ' Normale Funktionen
    ' Normale Funktionen
    ' -------------------------------------------------------------------------------------------------------------------------
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles mnuTS.MouseMove,
                                                                      mnuTsAus.MouseMove,
                                                                      InfoBild.MouseMove,
                                                                      L.MouseMove,
                                                                      L2.MouseMove,
                                                                      SC1.MouseMove
        ' Passes only Me, the current form; sender and e are ignored, so the call is the same
        ' whichever of the six controls raised the event.
        Call Fu.FormVordergrund(Me)
    End Sub
    ' -------------------------------------------------------------------------------------------------------------------------


End Class
