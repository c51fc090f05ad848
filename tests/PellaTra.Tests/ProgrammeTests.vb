' Tests of the programs: bore list with CNC output (P_BL), element reduction (P_ER),
' batch processing (P_SV), design colours (P_DE), tablet emulator and its menu editor (P_TE). German number format, as the program is made for.
Imports System.Globalization
Imports System.Reflection
Imports System.Threading

Public Class ProgrammeTests
    Implements IDisposable

    Private ReadOnly Vorher As CultureInfo = Thread.CurrentThread.CurrentCulture
    Private ReadOnly ProgrammDaten As Object
    Private ReadOnly VorlagenPfad As Object

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Programmstart.Init()
        ProgrammDaten = Reg.Lesen("Pfad", "ProgrammDaten")
        VorlagenPfad = Reg.Lesen("Pfad", "Vorlagen")
        Sp.AktuelleSpracheEinlesen()
        Definitionen.BCadObj = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Bohrlochliste OrElse TypeOf x Is ElementeReduzieren OrElse TypeOf x Is Stapelverarbeitung OrElse TypeOf x Is Design OrElse TypeOf x Is TaEm).ToList
            F.Close()
        Next
        Reg.Schreiben("Pfad", "ProgrammDaten", ProgrammDaten)
        Reg.Schreiben("Pfad", "Vorlagen", VorlagenPfad)
        Thread.CurrentThread.CurrentCulture = Vorher
    End Sub

    Private Shared Function Öffnen(Of T As Form)(Code As String) As T
        Fu.StarteBefehl("", Code, "")
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

    ''' <summary>Connects to the stand-in (a new drawing) and draws circles: x, y, diameter each.</summary>
    Private Shared Sub Kreise(ParamArray Werte As Double())
        Assert.True(CAD.Start(False, True))
        For i As Integer = 0 To Werte.Length - 1 Step 3
            Definitionen.BCadObj.ActiveDocument.ModelSpace.AddCircle(New Double() {Werte(i), Werte(i + 1), 0}, Werte(i + 2) / 2)
        Next
    End Sub

    Private Shared Sub Bohrlochliste_Vorgaben(SoW As Integer)
        Reg.Schreiben("BL", "AWa", True) : Reg.Schreiben("BL", "SoW", SoW) : Reg.Schreiben("BL", "SRW", 0)
        Reg.Schreiben("BL", "NK", 2) : Reg.Schreiben("BL", "mP", True) : Reg.Schreiben("BL", "mV", True)
        Reg.Schreiben("BL", "LOB", "1|1|1|1|1|1|1|1|1|1|1") : Reg.Schreiben("BL", "LO2", "1|1|1")
        Reg.Schreiben("BL", "CncB1", "G81") : Reg.Schreiben("BL", "CncOpEn", "G00 X% Y% Z% M30")
    End Sub

    <Fact>
    Public Sub Bohrlochliste_KreiseWerdenListeCncUndZeichnung()
        Dim Log = NeuesCadLog()
        Kreise(30, 0, 8, 10, 0, 8, 20, 20, 5)
        Bohrlochliste_Vorgaben(1)
        Dim F = Öffnen(Of Bohrlochliste)(Bohrlochliste.StartCode)
        ' Shortest path from the start point (0,0): 10/0, then 30/0, then 20/20.
        Assert.Equal(3, F.L.Rows.Count)
        Assert.Equal({"10,00", "30,00", "20,00"}, F.L.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("L_X").Value)))
        Assert.Contains("G81 X10 Y0 Z0", F.CNC.Text)
        Assert.Contains("M30", F.CNC.Text)
        Dim Z = CadLogZeilen(Log)
        Assert.Contains(Z, Function(l) l.Contains("ZENDERO_CncNullPunkt"))
        Assert.Contains(Z, Function(l) l.StartsWith("ADD") AndAlso l.Contains("LWPOLYLINE"))
        ' OK writes the list as texts into one block.
        F.mnuTsOK.PerformClick()
        Z = CadLogZeilen(Log)
        Assert.Contains(Z, Function(l) l.StartsWith("ADD") AndAlso l.Contains("TEXT") AndAlso l.Contains("30,00"))
    End Sub

    <Fact>
    Public Sub Bohrlochliste_CncOhneNachkommastellenBehältGanzeZahlen()
        NeuesCadLog()
        Kreise(1000, 0, 8)
        Bohrlochliste_Vorgaben(1)
        Reg.Schreiben("BL", "NK", 0)
        Dim F = Öffnen(Of Bohrlochliste)(Bohrlochliste.StartCode)
        Assert.Contains("G81 X1000 Y0 Z0", F.CNC.Text)
    End Sub

    <Fact>
    Public Sub Bohrlochliste_NachDurchmesser_KleinsteZuerst_UndEinstellungenBleiben()
        NeuesCadLog()
        Kreise(30, 0, 8, 10, 0, 8, 20, 20, 5)
        Bohrlochliste_Vorgaben(2)
        Dim F = Öffnen(Of Bohrlochliste)(Bohrlochliste.StartCode)
        Assert.Equal({"5,00", "8,00", "8,00"}, F.L.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("L_D").Value)))
        Assert.Equal("1.1", CStr(F.L.Rows(0).Cells("L_POS").Value))
        ' Settings go to the registry; a column switched off in the tree is hidden and left out of LOB.
        F.SoW1.Checked = True
        F.SRW3.Checked = True
        F.NK.Value = 3
        F.LO.Nodes(0).Nodes("T").Checked = False
        Assert.Equal(1, CInt(Reg.Lesen("BL", "SoW")))
        Assert.Equal(3, CInt(Reg.Lesen("BL", "SRW")))
        Assert.Equal(3, CInt(Reg.Lesen("BL", "NK")))
        Assert.Equal("1|1|0|1|1|1|1|1|1|1|1", CStr(Reg.Lesen("BL", "LOB")))
        Assert.False(F.L.Columns("L_T").Visible)
    End Sub

    <Fact>
    Public Sub Bohrlochliste_Nullpunkt_VerschiebtBlock_EscLässtIhn()
        Dim Log = NeuesCadLog("5,5")
        Kreise(10, 0, 8)
        Bohrlochliste_Vorgaben(1)
        Dim F = Öffnen(Of Bohrlochliste)(Bohrlochliste.StartCode)
        Assert.Equal("10,00", CStr(F.L.Rows(0).Cells("L_X").Value))
        F.mnuTsNullpunkt.PerformClick()
        ' The list is read again relative to the moved zero point.
        Assert.Equal("5,00", CStr(F.L.Rows(0).Cells("L_X").Value))
        Assert.Equal("-5,00", CStr(F.L.Rows(0).Cells("L_Y").Value))
        ' No point given (Esc): the block stays.
        F.mnuTsNullpunkt.PerformClick()
        Assert.Equal("5,00", CStr(F.L.Rows(0).Cells("L_X").Value))
    End Sub

    ''' <summary>Draws a bore with Z_BO in view Ansicht as a block with its drill data; Werte are name, value pairs of its registry input.</summary>
    Private Shared Sub Bohrung(Ansicht As Integer, ParamArray Werte As Object())
        Reg.Schreiben("Einstellungen", "aB", 1)
        Reg.Schreiben(Bohrungen.Key, "AnsichtsWahl", Ansicht)
        For i As Integer = 0 To Werte.Length - 1 Step 2
            Reg.Schreiben(Bohrungen.Key, CStr(Werte(i)), Werte(i + 1))
        Next
        Dim F = Öffnen(Of Bohrungen)("Z_BO")
        F.mnuTsOK.PerformClick()
        F.aktuall = False
        F.Close()
    End Sub

    <Fact>
    Public Sub Bohrlochliste_BohrungenAusZ_BO_ZeigenIhreDaten()
        NeuesCadLog("50,50", "80,50")
        Bohrung(9, "D1", 10, "T1", "", "Lg1", 9)
        Bohrung(7, "D1", 12, "T1", "H7", "D2", 8, "T2", "H8")
        Bohrlochliste_Vorgaben(1)
        Dim F = Öffnen(Of Bohrlochliste)(Bohrlochliste.StartCode)
        ' Shortest path: the plain bore first, with the length it was drawn with.
        Assert.Equal("9,00", CStr(F.L.Rows(0).Cells("L_LG").Value))
        ' By diameter both steps of the through bore are listed, each with its own tolerance.
        F.SoW2.Checked = True
        F.mnuTsAktu.PerformClick()
        Dim Stufe2 = F.L.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("L_ART").Value) = "B3K")
        Assert.Contains("H8", CStr(Stufe2.Cells("L_BEM").Value))
    End Sub

    Private Shared Function Linien(ParamArray Werte As Double()) As String()
        Assert.True(CAD.Start(False, True))
        Dim H As New List(Of String)
        For i As Integer = 0 To Werte.Length - 1 Step 4
            H.Add(Definitionen.BCadObj.ActiveDocument.ModelSpace.AddLine(New Double() {Werte(i), Werte(i + 1), 0}, New Double() {Werte(i + 2), Werte(i + 3), 0}).Handle)
        Next
        Return H.ToArray
    End Function

    <Fact>
    Public Sub ElementeReduzieren_DoppelteLinieWirdGelöscht()
        Dim Log = NeuesCadLog("*")
        Linien(0, 0, 10, 0, 10, 0, 0, 0, 0, 5, 10, 5)
        Reg.Schreiben("ElementeReduzieren", "Tab", 0) : Reg.Schreiben("ElementeReduzieren", "DLE", 1)
        Reg.Schreiben("ElementeReduzieren", "LEK", 0)
        Dim F = Öffnen(Of ElementeReduzieren)(ElementeReduzieren.StartCode)
        F.mnuTsOK.PerformClick()
        Dim Z = CadLogZeilen(Log)
        Assert.Equal(1, Z.Count(Function(l) l.StartsWith("DEL")))
        Assert.Equal(2, Definitionen.BCadObj.ActiveDocument.ModelSpace.Count)
    End Sub

    <Fact>
    Public Sub ElementeReduzieren_LinienMitLückeBleibenUnverändert()
        Dim Log = NeuesCadLog("*")
        ' Two collinear lines with a gap between them, the second pair drawn in the other order.
        Linien(0, 0, 2, 0, 4, 0, 8, 0, 4, 5, 8, 5, 0, 5, 2, 5)
        Reg.Schreiben("ElementeReduzieren", "Tab", 0) : Reg.Schreiben("ElementeReduzieren", "DLE", 1)
        Reg.Schreiben("ElementeReduzieren", "LEK", 0)
        Dim F = Öffnen(Of ElementeReduzieren)(ElementeReduzieren.StartCode)
        F.mnuTsOK.PerformClick()
        Assert.DoesNotContain(CadLogZeilen(Log), Function(l) l.StartsWith("DEL") OrElse l.Contains("Point="))
        Assert.Equal(4, Definitionen.BCadObj.ActiveDocument.ModelSpace.Count)
    End Sub

    <Fact>
    Public Sub ElementeReduzieren_Demo_MehrAls20Objekte_WirdAbgelehnt()
        Dim Log = NeuesCadLog("*")
        Dim W As New List(Of Double)
        For i As Integer = 0 To 10
            W.AddRange({0, i, 10, i, 0, i, 10, i})
        Next
        Linien(W.ToArray)
        Reg.Schreiben("ElementeReduzieren", "Tab", 0) : Reg.Schreiben("ElementeReduzieren", "DLE", 1)
        Programm.LizenzArtNr = 0
        Dim F = Öffnen(Of ElementeReduzieren)(ElementeReduzieren.StartCode)
        Assert.Equal(Sp.ER(41), Meldung(Sub() F.mnuTsOK.PerformClick()))
        Assert.DoesNotContain(CadLogZeilen(Log), Function(l) l.StartsWith("DEL"))
        Assert.Equal(22, Definitionen.BCadObj.ActiveDocument.ModelSpace.Count)
    End Sub

    Private Shared Function Ordner(Name As String) As String
        Dim P = Path.Combine(Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N"), Name)
        Directory.CreateDirectory(P)
        Return P & Path.DirectorySeparatorChar
    End Function

    <Fact>
    Public Sub Stapelverarbeitung_VorlageLäuftÜberGewählteZeichnungen()
        Dim Log = NeuesCadLog()
        Dim Dwg = Ordner("dwg"), Daten = Ordner("daten")
        File.WriteAllText(Dwg & "A.DWG", "") : File.WriteAllText(Dwg & "B.DWG", "")
        File.WriteAllText(Daten & "Zoom.SVP", "; alles zeigen" & vbCrLf & "_zoom _e" & vbCrLf & vbCrLf & "_qsave" & vbCrLf)
        Reg.Schreiben("Stapelverarbeitung", "Vorgabe", Dwg) : Reg.Schreiben("Pfad", "ProgrammDaten", Daten) : Reg.Schreiben("Stapelverarbeitung", "DateiPos", 0)
        Assert.True(CAD.Start(False, False))
        Dim F = Öffnen(Of Stapelverarbeitung)(Stapelverarbeitung.StartCode)
        Assert.Equal(2, F.VerzeichnisListe.Rows.Count)
        F.VerzeichnisListe.SelectAll()
        F.mnuTsStart.PerformClick()
        Dim Z = CadLogZeilen(Log)
        Assert.Equal(2, Z.Count(Function(l) l.StartsWith("DOC OPEN")))
        Assert.Equal(2, Z.Count(Function(l) l.Contains("_zoom _e")))
        Assert.Equal(2, Z.Count(Function(l) l.Contains("_qsave")))
        Assert.DoesNotContain(Z, Function(l) l.Contains("alles zeigen"))
    End Sub

    <Fact>
    Public Sub Stapelverarbeitung_NachStopLäuftStartAusDemOrdnermenü()
        Dim Log = NeuesCadLog()
        Dim Dwg = Ordner("dwg"), Daten = Ordner("daten")
        File.WriteAllText(Dwg & "A.DWG", "")
        File.WriteAllText(Daten & "Zoom.SVP", "_zoom" & vbTab & "_e" & vbCrLf)
        Reg.Schreiben("Stapelverarbeitung", "Vorgabe", Dwg) : Reg.Schreiben("Pfad", "ProgrammDaten", Daten) : Reg.Schreiben("Stapelverarbeitung", "DateiPos", 0)
        Assert.True(CAD.Start(False, False))
        Dim F = Öffnen(Of Stapelverarbeitung)(Stapelverarbeitung.StartCode)
        F.mnuTsStop.Visible = True
        F.mnuTsStop.PerformClick()
        F.VerzeichnisListe.SelectAll()
        F.mnuVerzeichnisStart.PerformClick()
        Dim Z = CadLogZeilen(Log)
        Assert.Equal(1, Z.Count(Function(l) l.StartsWith("DOC OPEN")))
        ' A tab in a line is sent as a blank.
        Assert.Contains(Z, Function(l) l.Contains("_zoom _e"))
    End Sub

    <Fact>
    Public Sub Stapelverarbeitung_OhneGewählteZeichnung_LäuftNichts()
        Dim Log = NeuesCadLog()
        Dim Dwg = Ordner("dwg"), Daten = Ordner("daten")
        File.WriteAllText(Dwg & "A.DWG", "")
        File.WriteAllText(Daten & "Zoom.SVP", "_zoom _e" & vbCrLf)
        Reg.Schreiben("Stapelverarbeitung", "Vorgabe", Dwg) : Reg.Schreiben("Pfad", "ProgrammDaten", Daten) : Reg.Schreiben("Stapelverarbeitung", "DateiPos", 0)
        Assert.True(CAD.Start(False, False))
        Dim F = Öffnen(Of Stapelverarbeitung)(Stapelverarbeitung.StartCode)
        F.VerzeichnisListe.ClearSelection()
        F.mnuTsStart.PerformClick()
        Assert.DoesNotContain(CadLogZeilen(Log), Function(l) l.StartsWith("DOC OPEN"))
        Assert.Contains(Sp.SV(36), F.InfoListe.Items.Cast(Of Object).Select(Function(x) x.ToString.Trim))
    End Sub

    <Fact>
    Public Sub Design_FarbeWirdKörpernZugewiesen_OhneZeileMeldung()
        Dim Log = NeuesCadLog()
        Dim H = Linien(0, 0, 10, 0, 0, 5, 10, 5)
        File.WriteAllLines(Environment.GetEnvironmentVariable("PELLATRA_PICKS"), {H(0) & " " & H(1)})
        Reg.Schreiben("Des", "FKW", False) : Reg.Schreiben("Des", "FEA", False) : Reg.Schreiben("Des", "LP", 0)
        Dim F = Öffnen(Of Design)(Design.StartCode)
        Assert.True(F.L.Rows.Count > 0)
        Dim RGB = CStr(F.L.Rows(0).Cells("RGB").Value)
        F.mnuTsOk.PerformClick()
        Assert.Equal(2, CadLogZeilen(Log).Count(Function(l) l.Contains("TrueColor=" & RGB)))
        ' A filter that fits no colour leaves no row: the dialog says no colour was chosen.
        F.FilterEinAus.Checked = True
        F.FilterEingabe.Text = "keine solche Farbe"
        Assert.Equal(0, F.L.Rows.Count)
        Assert.Equal("Es wurde keine Farbe gewählt", Meldung(Sub() F.mnuTsOk.PerformClick()))
    End Sub

    ' ---- Tablet emulator (P_TE): a .mnu template is a description, a grid line name;columns;rows;xF1;yF1;xF2;yF2
    ' and areas name;S;Z;Xl;Yo;Xr;Yu, each followed by its commands (code TAB text), S per row.
    Private Const TeMenü As String = "Test" & vbCrLf & "☻☻☻Testmenü|Test menu;8;4;0,1;0,1;0,9;0,9" & vbCrLf &
        "☻☻☻#Fang|Snap;2;1;1;1;4;2" & vbCrLf & "#TE_OSNAPM 1;" & vbTab & "Endpunkt" & vbCrLf & "TE_OSNAPM 2;" & vbTab & "Mitte" & vbCrLf &
        "☻☻☻Zeichnen;2;2;5;1;8;4" & vbCrLf & "_LINE;" & vbTab & "Linie|Line" & vbCrLf & "_CIRCLE;" & vbTab & "Kreis" & vbCrLf &
        "TE_PMENU;" & vbTab & "Popup" & vbTab & "_ARC;" & vbTab & "Bogen" & vbCrLf & "_ARC;" & vbTab & "Bogen" & vbTab & "zuviel"

    ''' <summary>A template folder (given as the program keeps it, ending with "\") holding Test.mnu; returns the file.</summary>
    Private Shared Function Vorlage(Text As String, Optional Tooltip As Integer = 0) As String
        Dim V = Ordner("vorlagen")
        File.WriteAllText(V & "Test.mnu", Text)
        Reg.Schreiben("Pfad", "Vorlagen", V.TrimEnd(Path.DirectorySeparatorChar) & "\")
        Reg.Schreiben(TaEm.Key, "MENUNamen", "") : Reg.Schreiben(TaEm.Key, "Tooltip", Tooltip)
        Return V & "Test.mnu"
    End Function

    ''' <summary>Moves the mouse over grid cell (column, row) of the tablet and, with Taste, clicks there.</summary>
    Private Shared Sub Zelle(F As TaEm, Spalte As Double, Zeile As Double, Optional Taste As MouseButtons = MouseButtons.None)
        Dim X = CInt(F.Menü.Rx1 + F.Menü.SpaltenAbstand * (Spalte - 0.5)), Y = CInt(F.Menü.Ry1 + F.Menü.ZeilenAbstand * (Zeile - 0.5))
        Dim Art = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(Control).GetMethod("OnMouseMove", Art).Invoke(F.B, {New MouseEventArgs(MouseButtons.None, 0, X, Y, 0)})
        If Taste <> MouseButtons.None Then GetType(Control).GetMethod("OnMouseClick", Art).Invoke(F.B, {New MouseEventArgs(Taste, 1, X, Y, 0)})
    End Sub

    <Fact>
    Public Sub TaEm_MenüEditor_SpeichernLiestNeu_FehlerWirdGezeigt()
        Dim Datei = Vorlage(TeMenü)
        Dim F = Öffnen(Of TaEm)(TaEm.StartCode)
        Assert.Equal(8, F.Menü.Datei(0).Spalten)
        F.MnuÖffnen.PerformClick()
        Application.DoEvents()
        Dim E = Application.OpenForms.OfType(Of mnuEditor)().First()
        ' While the editor is open the list and its buttons rest and the tooltip names area, command and cell.
        Assert.False(F.MnuÖffnen.Enabled)
        Assert.Equal(3, F.Menü.ToolTipWahl)
        E.T.Text = E.T.Text.Replace(";8;4;", ";10;5;").Replace(vbCrLf, vbLf)
        E.mnuSpeichern.PerformClick()
        Assert.Contains("Testmenü|Test menu;10;5;0,1;0,1;0,9;0,9" & vbCrLf & "☻☻☻#Fang", File.ReadAllText(Datei))
        Assert.Equal(New Short() {10, 5}, {F.Menü.Datei(0).Spalten, F.Menü.Datei(0).Zeilen})
        ' A column count that is no number: TaEm marks the file red and the editor says why.
        E.T.Text = E.T.Text.Replace("Zeichnen;2;", "Zeichnen;x;")
        E.mnuSpeichern.PerformClick()
        Assert.Contains("""x""", E.Status.Text)
        Assert.Equal(Drawing.Color.Red, F.mnuListe.Rows(0).Cells(0).Style.ForeColor)
        E.mnuTsAus.PerformClick()
        Assert.True(F.MnuÖffnen.Enabled)
        Assert.True(F.TooltipWahl1.Enabled)
    End Sub

    <Fact>
    Public Sub TaEm_Einlesen_MarkierungSpracheUndZeilenprüfung()
        Vorlage(TeMenü)
        Dim F = Öffnen(Of TaEm)(TaEm.StartCode)
        With F.Menü.Datei(0)
            Assert.Equal("", .Fehler)
            Assert.Equal("Testmenü", .BereichsNamen)
            Assert.Equal({"Fang", "Zeichnen"}, .Bereich.Select(Function(b) b.Namen))
            ' "#" before an area or a code switches its mark on and is cut off.
            Assert.True(.Bereich(0).markierenprüfen)
            Assert.Equal({"TE_OSNAPM 1;", "TE_OSNAPM 2;"}, .Bereich(0).Befehle.Select(Function(b) b.Code))
            Assert.Equal({True, False}, .Bereich(0).Befehle.Select(Function(b) b.markierenprüfen))
            ' "German|English" gives the first part; three fields pass only for TE_PMENU, others are cleared with a hint.
            Assert.Equal({"_LINE;", "_CIRCLE;", "TE_PMENU;", ""}, .Bereich(1).Befehle.Select(Function(b) b.Code))
            Assert.Equal("Linie", .Bereich(1).Befehle(0).Bem)
            Assert.Contains(Sp.Te(34), .Hinweis)
        End With
    End Sub

    <Fact>
    Public Sub TaEm_Zelle_GibtBefehlZeilenweise_AußerhalbKeinen()
        Vorlage(TeMenü)
        Dim F = Öffnen(Of TaEm)(TaEm.StartCode)
        ' "Zeichnen" spans columns 5..8 and rows 1..4, S=2 and Z=2: each command covers 2x2 cells, row by row.
        Zelle(F, 5, 1)
        Assert.Equal("_LINE;", F.Menü.AktiverBefehle.Code)
        Zelle(F, 8, 2)
        Assert.Equal("_CIRCLE;", F.Menü.AktiverBefehle.Code)
        Zelle(F, 6, 3)
        Assert.Equal("TE_PMENU;", F.Menü.AktiverBefehle.Code)
        ' "Fang" (columns 1..4, one command per two columns); outside every area there is no command.
        Zelle(F, 3, 1)
        Assert.Equal("TE_OSNAPM 2;", F.Menü.AktiverBefehle.Code)
        Zelle(F, 2, 4)
        Assert.False(F.Menü.BereichGefunden)
        Assert.Null(F.Menü.AktiverBefehle.Code)
    End Sub

    <Fact>
    Public Sub TaEm_Demo_KlickFührtKeinenBefehlAus()
        Dim Log = NeuesCadLog()
        Vorlage(TeMenü)
        Programm.LizenzArtNr = 0
        Dim F = Öffnen(Of TaEm)(TaEm.StartCode)
        Assert.Equal(Sp.Fe(6), Meldung(Sub() Zelle(F, 5, 1, MouseButtons.Left)))
        Assert.DoesNotContain(CadLogZeilen(Log), Function(l) l.Contains("_LINE"))
    End Sub

    <Fact>
    Public Sub TaEm_RasterBearbeiten_EckenAlsAnteilInDieDatei()
        Dim Datei = Vorlage(TeMenü, 1)
        Dim F = Öffnen(Of TaEm)(TaEm.StartCode)
        ' Mode 1: a left click sets the top-left grid corner, a right click the bottom-right, as parts of the picture.
        Zelle(F, 2, 2, MouseButtons.Left)
        Dim X1 As Single = F.Menü.eX / F.Menü.W, Y1 As Single = F.Menü.eY / F.Menü.H
        Zelle(F, 5, 4, MouseButtons.Right)
        Dim X2 As Single = F.Menü.eX / F.Menü.W, Y2 As Single = F.Menü.eY / F.Menü.H
        Assert.Equal({X1, Y1, X2, Y2}, {F.Menü.Datei(0).xF1, F.Menü.Datei(0).yF1, F.Menü.Datei(0).xF2, F.Menü.Datei(0).yF2})
        Dim Zeile = File.ReadAllLines(Datei)(1).Split(";"c)
        Assert.Equal({"☻☻☻Testmenü|Test menu", "8", "4"}, Zeile.Take(3))
        Assert.Equal(X1, CDbl(Zeile(3)), 5)
        Assert.Equal(Y2, CDbl(Zeile(6)), 5)
    End Sub

End Class
