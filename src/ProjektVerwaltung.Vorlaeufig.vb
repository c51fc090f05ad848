' Vorläufig, bis die Formulare SuchenErsetzen und OnlineBibliothek (Teil "Optionen", issue 12) im
' Bau sind: leere Teil-Deklarationen, damit ProjektVerwaltung und DwgDatenEditor, die sie aufrufen,
' schon bauen. Mit den echten Formularen verschmelzen sie ohne Wirkung; dann diese Datei löschen.
Partial Class SuchenErsetzen
    Inherits System.Windows.Forms.Form
End Class

Partial Class OnlineBibliothek
    Inherits System.Windows.Forms.Form
End Class
