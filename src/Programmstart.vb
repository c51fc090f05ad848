''' <summary>
''' What the program does at its start before any window opens (called from My.MyApplication).
''' </summary>
Module Programmstart

    ''' <summary>
    ''' Sets the defaults the start reads (paths beside the program, the "Einstellungen" values of
    ''' the start), those that only the settings windows not held would write, the colour sets
    ''' of the windows and the program variant chosen last.
    ''' </summary>
    Public Sub Init()
        Dim App As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location) & "\"
        Reg.Vorgabe("Pfad", "App", App)
        Reg.Vorgabe("Pfad", "ProgrammDaten", App & "Daten\")
        Reg.Vorgabe("Pfad", "Hilfe", App & "Hilfe\")
        Reg.Vorgabe("Pfad", "Temp", IO.Path.GetTempPath().TrimEnd(IO.Path.DirectorySeparatorChar) & "\")
        For Each Ordner As String In {"DWG", "DWG3D", "Block", "Rahmen", "Vorlagen", "Stücklisten", "ProDaten", "Editor"}
            Reg.Vorgabe("Pfad", Ordner, App & "Daten\" & Ordner & "\")
            ' Die Datenordner legt sonst die Installation an.
            IO.Directory.CreateDirectory(CStr(Reg.Lesen("Pfad", Ordner)).Replace("\", IO.Path.DirectorySeparatorChar))
        Next

        Reg.Vorgabe("Einstellungen", "SpracheNr", 0)
        Reg.Vorgabe("Einstellungen", "BeimStartPrüfen1", 0)
        Reg.Vorgabe("Einstellungen", "WahlBe1", 0)
        Reg.Vorgabe("Einstellungen", "mTT", True)
        Reg.Vorgabe("Einstellungen", "FensterDunkel", False)
        Reg.Vorgabe("Einstellungen", "UpdatePrüfen", True)
        Reg.Vorgabe("Einstellungen", "UpZ", 0)
        Reg.Vorgabe("Einstellungen", "AkCode", "")
        Reg.Vorgabe("Einstellungen", "AkName", "")
        Reg.Vorgabe("Einstellungen", "WinView", "")
        Reg.Vorgabe("Einstellungen", "De3D", 2) ' Nachkommastellen der 3D-Namen (Fu3D.TU, NKSt)
        ' Sonst schreibt sie nur das Einstellungsfenster (O_EI):
        Reg.Vorgabe("Einstellungen", "MlÜs", 2)          ' Überstand der Mittellinien
        Reg.Vorgabe("Einstellungen", "AbVollBem", 10)    ' Abstand der ersten Maßlinie vom Körper
        Reg.Vorgabe("Einstellungen", "AbBemBem", 7)      ' Abstand der Maßlinien voneinander
        Reg.Vorgabe("Einstellungen", "FileFont", "isocp.shx")   ' Schrift des Textstils (CAD.TextStyle_PM)
        ' Sonst schreibt sie nur das Fenster der Positionseigenschaften (V_PE):
        Reg.Vorgabe("PosEi", "Texthöhe", 5)
        Reg.Vorgabe("PosEi", "TextPosition", 0)
        Reg.Vorgabe("PosEi", "Symbol", 0)
        Reg.Vorgabe("PosEi", "Trennzeichen", "/")
        Reg.Vorgabe("PosEi", "Umranden", False)
        Reg.Vorgabe("PosEi", "FarbeAnpassen", True)
        Reg.Vorgabe("PosEi", "WA", 2)                    ' Umrandung wie Pos "UmrandungsArt" (Kreis)
        ' Sonst erst beim ersten Öffnen des Toleranzfensters (B_TO); die Einstiche lesen sie für \C:
        Reg.Vorgabe("Toleranz", "WahlC", 1)              ' Farbe der Toleranzen (wie Toleranzen_Load)

        ' 0 dark, 1 light (see Übersicht.DunklesFarbschema).
        ReDim CoTe.HD(1)
        CoTe.HD(0).BC1 = Color.FromArgb(45, 45, 48)
        CoTe.HD(0).BC2 = Color.FromArgb(30, 30, 30)
        CoTe.HD(0).BC3 = Color.FromArgb(62, 62, 66)
        CoTe.HD(0).FC1 = Color.White
        CoTe.HD(1).BC1 = SystemColors.Control
        CoTe.HD(1).BC2 = SystemColors.Window
        CoTe.HD(1).BC3 = SystemColors.ControlLight
        CoTe.HD(1).FC1 = SystemColors.ControlText

        Programm.BcadArt = 20
        Programm.Communicator = 1
        Programm.ProgArtWahl = CShort(Reg.Lesen("Einstellungen", "WahlBe1"))
        Programm.LizenzArtNr = 0
    End Sub

    ''' <summary>
    ''' Opens again the window last worked from (Einstellungen\WinView, written by the palette);
    ''' False when there is none.
    ''' </summary>
    Public Function FixFensterÖffnen() As Boolean
        Dim Code As String = CStr(Reg.Lesen("Einstellungen", "WinView"))
        If Code = "" Then Return False
        Fu.StarteBefehl("", Code, "")
        Return True
    End Function

    ''' <summary>Forgets the window last worked from (a new start by another call takes over).</summary>
    Public Sub WinViewAllesLöschen()
        Reg.Schreiben("Einstellungen", "WinView", "")
    End Sub

End Module
