''' <summary>
''' Hinweis beim Öffnen der Positionsnummern (Pos_Shown), solange "Hinweis am Anfang nicht anzeigen"
''' (PosEr/HinweisEin) aus ist.
''' </summary>
Public Class PosHinweis
    Inherits System.Windows.Forms.Form

    Private ReadOnly HinweisText As New Label
    Private WithEvents HFnmA As New CheckBox
    Private WithEvents OK As New Button

    Public Sub New()
        Text = Sp.PosER(0)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(360, 170)

        ' Bounds are fixed pixels inside the 360 by 170 client area, with the text on top, the
        ' checkbox below it and OK at the lower right.
        HinweisText.SetBounds(12, 12, 336, 100)
        HinweisText.Text = "Positionsnummer einfügen:" & vbCrLf &
                           "1. Daten der Position eingeben (Nr., Zeichnung, Bezeichnung, Stückzahl)." & vbCrLf &
                           "2. 'Position einfügen' wählen und den Punkt auf dem Teil anklicken." & vbCrLf &
                           "3. Die Lage der Nummer angeben. Abbruch mit ESC."
        HFnmA.SetBounds(12, 120, 250, 20)
        HFnmA.Text = "Hinweis am Anfang nicht anzeigen"
        OK.SetBounds(272, 135, 76, 24)
        OK.Text = "OK"
        ' Enter also raises OK.Click, so confirming by keyboard stores the checkbox state as well.
        AcceptButton = OK
        Controls.AddRange({HinweisText, HFnmA, OK})
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' The checked state is written under Pos.Key as "HinweisEin" only here. Closing the dialog
        ' through its title bar stores nothing and keeps the earlier value.
        Reg.Schreiben(Pos.Key, "HinweisEin", HFnmA.Checked)
        Close()
    End Sub
End Class
