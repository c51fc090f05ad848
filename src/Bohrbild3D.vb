''' <summary>
''' Bohrbild-Liste (3D): die gespeicherten Bohrbild-Zeichnungen im Ordner Pfad/DWG3D.
''' Bohrbild3Dumbenennen nimmt den gewählten Eintrag als alten Namen.
''' </summary>
Friend Class Bohrbild3D
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListeErstellen As New ListBox

    Public Sub New()
        Controls.Add(ListeErstellen)
    End Sub

    ''' <summary>
    ''' Liest die Zeichnungsnamen (ohne .dwg) aus dem Ordner und wählt den ersten.
    ''' </summary>
    Public Sub ListeEinlesen()
        Dim DirWeb As String = Reg.Lesen("Pfad", "DWG3D")
        ListeErstellen.Items.Clear()
        If IO.Directory.Exists(DirWeb) Then
            For Each Datei As String In IO.Directory.GetFiles(DirWeb, "*.dwg")
                ListeErstellen.Items.Add(IO.Path.GetFileNameWithoutExtension(Datei))
            Next
        End If
        If ListeErstellen.Items.Count > 0 Then ListeErstellen.SelectedIndex = 0
    End Sub

End Class
