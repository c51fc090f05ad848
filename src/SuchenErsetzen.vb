Public Class SuchenErsetzen
    Private SuchPosition As Integer          'Position, an der der zu suchende Text aufgefunden wird

    Private Key As String = "EdSE"
    Private aktuall As Boolean

    Private Sub Suchen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'alle Programmschlüssel eintragen
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "SText", "")
        Reg.Vorgabe(Key, "SText", "")
        Reg.Vorgabe(Key, "EText", "")
        '
        Select Case Reg.Lesen(Key, "Art").ToString
            Case "S"
                Me.Text = Sp.Ed(0) & "  -  Texte suchen"
                Me.Height = 100
                Ersetz.Visible = False
                ErsetzenB.Visible = False
            Case "E"
                Me.Text = Sp.Ed(0) & "  -  Texte suchen und ersetzen"
                Me.Height = 135
        End Select
        FehlerText.Text = ""
        SuchenB.Text = "suchen..."
        ToolTip.SetToolTip(Such, "Suchen nach...")
        ErsetzenB.Text = "ersetzen..."
        ToolTip.SetToolTip(Ersetz, "Ersetzen durch...")

        Me.Left = Reg.Lesen(Key, "L")
        Me.Top = Reg.Lesen(Key, "T")
        Such.Text = Reg.Lesen(Key, "SText")
        Ersetz.Text = Reg.Lesen(Key, "EText")

        Editor.rtbDoc.SelectionLength = 0
        ' Set only after the stored texts are loaded, so filling the boxes does not write them
        ' back.
        aktuall = True
    End Sub

    Private Sub SuchenErsetzen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Reg.Schreiben(Key, "L", Me.Left)
        Reg.Schreiben(Key, "T", Me.Top)

    End Sub

    Private Sub SuchenB_Click(sender As Object, e As EventArgs) Handles SuchenB.Click
        an("S")
    End Sub

    Private Sub ErsetzenB_Click(sender As Object, e As EventArgs) Handles ErsetzenB.Click
        an("E")
    End Sub

    Private Sub Such_TextChanged(sender As Object, e As EventArgs) Handles Such.TextChanged
        If aktuall Then Reg.Schreiben(Key, "SText", Such.Text)
    End Sub

    Private Sub Ersetz_TextChanged(sender As Object, e As EventArgs) Handles Ersetz.TextChanged
        If aktuall Then Reg.Schreiben(Key, "EText", Ersetz.Text)
    End Sub

    Private Sub an(Art As String)
        FehlerText.Text = ""
        If Ersetz.Text = "" And Art = "E" Then
            FehlerText.Text = "Kein Text zum ersetzen vorhanden"
            Exit Sub
        End If
        Dim Abstand As Integer = 2
        If SuchPosition = 0 Then
            SuchPosition = 1
        Else
            If Art = "E" Then
                If String.Compare(Editor.rtbDoc.SelectedText, Such.Text, True) = 0 Then
                    ' The replacement is pasted over the selection via the clipboard, so the
                    ' clipboard holds Ersetz.Text afterwards.
                    Clipboard.SetText(Ersetz.Text)
                    Editor.rtbDoc.Paste()
                    Abstand = 1
                End If
            End If
            ' SelectionStart is zero-based and InStr one-based, so adding 2 resumes one character
            ' after the current match; with a match at SelectionStart 4 the search restarts at
            ' InStr position 6. After a replacement the caret sits behind the pasted text, so 1 is
            ' added instead.
            SuchPosition = Editor.rtbDoc.SelectionStart + Abstand 'Suchen nach dem Auftreten des Textes ab der Folgeposition
        End If
        ' InStr returns 0 when nothing is found, which also makes the next click start again from
        ' the beginning.
        SuchPosition = InStr(SuchPosition, Editor.rtbDoc.Text, Such.Text, CompareMethod.Text)   'Position wird festgestellt
        If SuchPosition = 0 Then
            FehlerText.Text = "Das Ende des Dokuments wurde erreicht"
        Else
            ' InStr's one-based result is moved back by one for Select.
            Editor.rtbDoc.Select(SuchPosition - 1, Such.Text.Length)  'Fehlermeldung, wenn nicht gefunden, sonst wird der Text markiert und ...
            Editor.rtbDoc.ScrollToCaret
            Editor.Focus
        End If
    End Sub
End Class
