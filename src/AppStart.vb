''' <summary>
''' Main form of the application: it stays hidden and keeps the program running while the palette
''' and the dialogs are open (closing the palette closes it and ends the program). In the demo its
''' TimerWerbung brings up the news window (Informationen) once after half an hour.
''' </summary>
Public Class AppStart

    Protected Overrides Sub SetVisibleCore(value As Boolean)
        If Not IsHandleCreated Then CreateHandle()
        MyBase.SetVisibleCore(False)
    End Sub

    Private Sub AppStart_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Programm.LizenzArtNr = 0 Then TimerWerbung.Start()
    End Sub

    Private Sub TimerWerbung_Tick(sender As Object, e As EventArgs) Handles TimerWerbung.Tick
        TimerWerbung.Stop()
        Informationen.Show()
    End Sub

End Class
