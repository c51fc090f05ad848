''' <summary>
''' Dialog that asks for a new component or block name and keeps it in the registry under section
''' Key, value "BGN". Load fills the labels and text box first and only then sets aktuall, so the
''' load-time value is not written back. Each edit is filtered and stored at once. OK reads the
''' stored name back and rejects a blank name, an existing .DWG file or an existing block reference
''' before returning DialogResult.Yes.
''' </summary>
Public Class ProjektVerwaltungBaugruppeNamen
    Public Const Key As String = "ProVer1"
    Private aktuall As Boolean

    Private Sub ProjektVerwaltungBaugruppeNamen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '--------------------------------------------------------------------
        Reg.Vorgabe(Key, "BGN", "NEU")

        Me.Text = ProjektVerwaltung.Text

        ' Values other than 1 or 2 leave the designer's Hinweis and Frage texts unchanged.
        Select Case CInt(Reg.Lesen(Key, "BaugruppeNamen"))
            Case 1
                Me.Hinweis.Text = "Geben Sie den Namen der Komponente ein"
                Me.Frage.Text = "Möchten Sie eine neue Komponente anlegen?"
            Case 2
                Me.Hinweis.Text = "Geben Sie den Blocknamen ein"
                Me.Frage.Text = "Möchten Sie einen neuen Block anlegen?"
        End Select

        Me.OK_Button.Text = Sp.Alle(36)
        Me.Cancel_Button.Text = Sp.Alle(37)


        ' This assignment raises TextChanged while aktuall is still False, so the handler neither
        ' filters nor stores it.
        Me.Eingabe.Text = CStr(Reg.Lesen(Key, "BGN"))

        aktuall = True

    End Sub

    Private Sub Eingabe_TextChanged(sender As Object, e As EventArgs) Handles Eingabe.TextChanged
        If aktuall Then

            Dim s As Short = CShort(Me.Eingabe.SelectionStart)
            Dim t As String = Me.Eingabe.Text

            ' eventuel korrigierungen vornehmen oder Reg.Schreiben
            If aktuall Then
                t = Fu.SonderZeichenEntfernenErsetzen(t, "")

                ' Assigning the shorter text re-enters this handler, and that second pass sees
                ' equal lengths and writes the value.
                If Me.Eingabe.Text.Length = t.Length Then
                Else
                    Me.Eingabe.Text = t
                    ' With one character removed, a caret at 5 lands at 4, just after the text
                    ' before it.
                    Me.Eingabe.SelectionStart = Math.Max(0, s - 1)
                    Me.Eingabe.SelectionLength = 0
                End If
            End If

            Reg.Schreiben(Key, "BGN", Me.Eingabe.Text)

        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '----------------------------------------------------------------------
        Dim bn As String
        Dim BVZ As String

        bn = CStr(Reg.Lesen(Key, "BGN"))
        If String.IsNullOrWhiteSpace(bn) Then
            MsgBox(Hinweis.Text, vbInformation + vbSystemModal + vbMsgBoxSetForeground, Me.Text)
            Exit Sub
        End If
        BVZ = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis()

        ' The name is appended straight onto the returned directory, so that directory must end in
        ' a separator.
        If IO.File.Exists(BVZ & bn & ".DWG") Then
            MsgBox("Namen ist schon als DWG-Datei vorhanden",
                   vbInformation + vbSystemModal + vbMsgBoxSetForeground, Me.Text)
        Else
            If CAD.SearchBlockRef(bn) Is Nothing Then
                Me.DialogResult = Windows.Forms.DialogResult.Yes
                Me.Close()
            Else
                MsgBox("Namen ist schon in der Zeichnung schon vorhanden",
                       vbInformation + vbSystemModal + vbMsgBoxSetForeground, Me.Text)
            End If

        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
