' Vorläufig, bis das Formular Pos (Teil "Zeichnungsverwaltung", issue 9) im Bau ist: BemEig schaltet
' dessen Häkchen HFnmA mit. Sobald Pos baut, diese Datei löschen (sonst ist HFnmA doppelt deklariert).
Partial Class Pos
    Inherits System.Windows.Forms.Form
    Friend WithEvents HFnmA As New System.Windows.Forms.CheckBox
End Class
