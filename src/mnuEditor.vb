''' <summary>
''' Menu editor of the tablet emulator: shows the text of the .mnu file of the template TaEm shows
''' (TaEm opens it with MnuÖffnen or a double click on its list, having switched its tooltip to mode 3,
''' which names area, command and grid cell under the cursor, and its list and editing buttons off).
''' Speichern writes the text back and has TaEm read its templates again; the status shows what TaEm
''' found wrong in the file. Closing gives TaEm its buttons back.
''' </summary>
Public Class mnuEditor

    Private Pfad As String

    Private Sub mnuEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Pfad = TaEm.Menü.Datei(TaEm.Menü.aktiv).TextPfad
        Text = Sp.Te(0) & " - " & TaEm.Menü.Datei(TaEm.Menü.aktiv).Namen & ".mnu"
        mnuSpeichern.ToolTipText = Sp.Alle(36)
        mnuTsAus.ToolTipText = Sp.Alle(29)
        T.Text = My.Computer.FileSystem.ReadAllText(Pfad)
        T.Select(0, 0)
    End Sub

    Private Sub mnuSpeichern_Click(sender As Object, e As EventArgs) Handles mnuSpeichern.Click
        ' TaEm splits the areas at CR and reads the grid line up to CR LF, so every line is written
        ' with CR LF, whatever the text box gives.
        My.Computer.FileSystem.WriteAllText(Pfad, T.Text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf), False)
        TaEm.DatenEinlesen()
        TaEm.B.Refresh()
        With TaEm.Menü.Datei(TaEm.Menü.aktiv)
            If .Fehler <> "" Then
                Status.ForeColor = Color.Red
                Status.Text = .Fehler
            ElseIf .Hinweis <> "" Then
                Status.ForeColor = Color.Red
                Status.Text = .Hinweis
            Else
                Status.ForeColor = Color.Black
                Status.Text = "OK"
            End If
        End With
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub mnuEditor_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        TaEm.TooltipWahl1.Enabled = True
        TaEm.EditMenü(TaEm.Menü.Datei.Length > 0)
    End Sub
End Class
