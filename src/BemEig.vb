''' <summary>
''' Yes/no dialog that returns its answer through DialogResult. It also has a checkbox that is
''' loaded from the CAD_BemEig setting, saved back to it and mirrored onto Pos.HFnmA.
''' </summary>
Public Class BemEig

    ''' <summary>
    ''' Stays False until Load has restored the checkbox, so that restoring it does not trigger a
    ''' write back.
    ''' </summary>
    Private aktuell As Boolean

    Private Sub BemEig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Sp.Bem(34)
        Frage.Text = Sp.Bem(37)
        BemEigFenster.Text = Alle(43)

        BemEigFenster.Checked = CBool(Lesen("Einstellungen", "CAD_BemEig"))

        ' Set only after the checkbox is restored, so only later changes are saved.
        aktuell = True
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles Ja.Click
        DialogResult = DialogResult.Yes
        Close()
    End Sub

    Private Sub Nein_Click(sender As Object, e As EventArgs) Handles Nein.Click
        DialogResult = DialogResult.No
        Close()
    End Sub

    Private Sub BemEigFenster_CheckedChanged(sender As Object, e As EventArgs) Handles BemEigFenster.CheckedChanged
        If aktuell Then
            Schreiben("Einstellungen", "CAD_BemEig", BemEigFenster.Checked)
            Pos.HFnmA.Checked = BemEigFenster.Checked
        End If
    End Sub


End Class
