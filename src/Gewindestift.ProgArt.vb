Partial Public Class Gewindestift
    ''' <summary>
    ''' Werte von Definitionen.Programm.ProgArtWahl: 0 zeichnet nur 2D (Ansicht 4 grau),
    ''' 2 erlaubt das Einfügen als Abbild (aB2).
    ''' </summary>
    Private Enum ProgArt As Short
        Pneumatik = 0
        B0 = 1
        Grundeinstellung = 2
    End Enum
End Class
