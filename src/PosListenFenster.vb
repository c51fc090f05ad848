''' <summary>
''' Offers the position numbers from 1 to 1000 that are still unused. On load it reads the numbers
''' already present in MTEXT and MULTILEADER objects and lists every other number. Choosing one
''' copies it into Pos.E_1 and closes the window.
''' </summary>
Public Class PosListenFenster
    Private Sub PosListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Top = Pos.PosListe.Top + Pos.Top + 50
        Me.Left = Pos.PosListe.Left + Pos.Left + 25
        Me.Width = 75
        Me.Height = 107

        L.Items.Clear()
        L.Items.Add(Sp.Alle(39))

        If CAD.Start(False, True) = False Then
            Exit Sub
        End If


        Dim Sel As Object = CAD.AuswahlsatzAlles("MTEXT,MULTILEADER")
        ' Numbers are framed by pipes, for example 3 and 7 give "|3|7|", so a search for "|3|"
        ' cannot match 30.
        Dim PosNrList As String = "|"
        Dim i As Short
        For i = 0 To Sel.count - 1
            Dim PosNrSatz As PosNrSatz = CAD.OBVAZA_PosNrLesen(Sel.Item(i))
            If PosNrSatz.Fehler = False Then
                PosNrList = PosNrList & PosNrSatz.Positionsnummer & "|"
            End If
        Next i


        For i = 1 To 1000
            If InStr(PosNrList, "|" & i.ToString & "|", vbTextCompare) = 0 Then
                L.Items.Add(i.ToString)
            End If
        Next i

    End Sub

    Private Sub L_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L.SelectedIndexChanged
        ' Index 0 holds the heading text, which is never copied, yet any selection still closes
        ' the window.
        If L.SelectedIndex > 0 Then
            Pos.E_1.Text = L.SelectedItem.ToString
        End If
        Me.Close()
    End Sub
End Class
