''' <summary>
''' Renames a drawing's files. On load, the item selected in Bohrbild3D.ListeErstellen becomes both
''' the starting input and the saved old name. OK renames the .wmf, .txt and .dwg files with that
''' old name, in the folder read from the registry under "Pfad"/"DWG3D", to the typed name.
''' Characters are filtered on every edit only once aktuall is set at the end of Load, so the name
''' filled in during Load stays unfiltered. The dialog returns OK even if a rename failed.
''' </summary>
Public Class Bohrbild3Dumbenennen
    Public Const Key = "3_BB"
    Dim aktuall As Boolean 'vermeidung Eventenkette
    Dim EingabeAlt As String

    Private Sub Bohrbild3Dumbenennen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Bohrbild-Zeichnung umbenennen"
        Hinweis.Text = "Neuer Zeichnungsnamen eingeben umbenennen"
        Frage.Text = "Möchten Sie den Zeichnungsnamen umbenennen?"
        Eingabe.Text = Bohrbild3D.ListeErstellen.SelectedItem
        EingabeAlt = Eingabe.Text
        OK_Button.Text = Sp.Alle(36)
        Cancel_Button.Text = Sp.Alle(37)

        aktuall = True
    End Sub

    Private Sub Bohrbild3Dumbenennen_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Fu.Anhalten(0.1)
        Eingabe.Focus()
    End Sub

    '-----------------------------------------------------------------------------
    ' Verzweigen der Buttons
    '-----------------------------------------------------------------------------
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' The name is appended straight to DirWeb, so the stored path must already end with a
        ' separator.
        Dim DirWeb As String = Reg.Lesen("Pfad", "DWG3D")
        Dim NeuerName As String = Eingabe.Text

        Try
            ' Failures on the .wmf and .txt files are swallowed; only a failure on the .dwg shows
            ' a message.
            My.Computer.FileSystem.RenameFile(DirWeb & EingabeAlt & ".wmf", NeuerName & ".wmf")
        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.RenameFile(DirWeb & EingabeAlt & ".txt", NeuerName & ".txt")
        Catch ex As Exception
        End Try
        Try
            My.Computer.FileSystem.RenameFile(DirWeb & EingabeAlt & ".dwg", NeuerName & ".dwg")
        Catch ex As Exception
            MsgBox("Fehler beim Umbenennen eines Zeichnungsnamens" & vbCrLf + vbCrLf + ex.Message, 65616, Me.Text)
        End Try
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Eingabe_TextChanged(sender As Object, e As EventArgs) Handles Eingabe.TextChanged
        ' The caret position is taken before filtering, because assigning Text resets it.
        Dim CaretPos As Int16 = Eingabe.SelectionStart
        Dim s As String = Eingabe.Text


        If aktuall = True Then
            s = Fu.SonderZeichenEntfernenErsetzen(s, "")
            ' A length difference means the filter removed something; the caret then moves back
            ' one place, e.g. from 4 to 3, and the assignment raises TextChanged again.
            If Eingabe.Text.Length <> s.Length Then
                Eingabe.Text = s
                Eingabe.SelectionStart = Math.Max(0, CaretPos - 1)
                Eingabe.SelectionLength = 0
            End If
        End If
    End Sub
End Class
