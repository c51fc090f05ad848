''' <summary>
''' Check at the start (shown while Einstellungen\BeimStartPrüfen1 is 1): lists whether the files
''' and folders the program needs are there; the check box switches the check off.
''' </summary>
Public Class FA

    Private Sub FA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Liste.Items.Clear()
        Prüfe("Sprachdatei " & Sp.SprachDatei, IO.File.Exists(IO.Path.Combine(CStr(Reg.Lesen("Pfad", "App")), Sp.SprachDatei)))
        For Each Ordner As String In {"App", "ProgrammDaten", "Hilfe", "Temp"}
            Prüfe("Pfad " & Ordner & ": " & CStr(Reg.Lesen("Pfad", Ordner)), IO.Directory.Exists(CStr(Reg.Lesen("Pfad", Ordner))))
        Next
        BeimStart.Checked = (CInt(Reg.Lesen("Einstellungen", "BeimStartPrüfen1")) = 1)
    End Sub

    Private Sub Prüfe(Was As String, Ok As Boolean)
        Liste.Items.Add(If(Ok, "OK       ", "FEHLT    ") & Was)
    End Sub

    Private Sub BeimStart_CheckedChanged(sender As Object, e As EventArgs) Handles BeimStart.CheckedChanged
        Reg.Schreiben("Einstellungen", "BeimStartPrüfen1", If(BeimStart.Checked, 1, 0))
    End Sub

End Class
