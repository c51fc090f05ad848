''' <summary>
''' Fills MSG1 with the Hinweis/MSG value from Lesen, then sizes the form to match it.
''' </summary>
Public Class HinweisBox

    Private Sub HinweisBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MSG1.Text = Lesen("Hinweis", "MSG")
        Height = MSG1.Height
        Width = MSG1.Width
    End Sub
End Class
