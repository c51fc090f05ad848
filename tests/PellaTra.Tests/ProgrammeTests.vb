' Tests of the programs (issue 11): bore list with CNC output (P_BL), element reduction (P_ER),
' batch processing (P_SV), design colours (P_DE). German number format, as the program is made for.
Imports System.Globalization
Imports System.Reflection
Imports System.Threading

Public Class ProgrammeTests
    Implements IDisposable

    Private ReadOnly Vorher As CultureInfo = Thread.CurrentThread.CurrentCulture
    Private ReadOnly ProgrammDaten As Object

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Programmstart.Init()
        ProgrammDaten = Reg.Lesen("Pfad", "ProgrammDaten")
        Sp.AktuelleSpracheEinlesen()
        Definitionen.BCadObj = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Bohrlochliste OrElse TypeOf x Is ElementeReduzieren OrElse TypeOf x Is Stapelverarbeitung OrElse TypeOf x Is Design).ToList
            F.Close()
        Next
        Reg.Schreiben("Pfad", "ProgrammDaten", ProgrammDaten)
        Thread.CurrentThread.CurrentCulture = Vorher
    End Sub

    Private Shared Function Öffnen(Of T As Form)(Code As String) As T
        Fu.StarteBefehl("", Code, "")
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

    ''' <summary>Runs Aktion; the message box it shows is closed and its text returned.</summary>
    Private Shared Function Meldung(Aktion As Action) As String
        Dim Text As String = Nothing
        Dim Typ = GetType(MessageBox).GetNestedTypes(BindingFlags.NonPublic).First(Function(x) x.Name = "MessageBoxForm")
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 Dim F = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) Typ.IsInstanceOfType(x))
                                 If F Is Nothing Then Return
                                 Uhr.Stop()
                                 Text = CStr(Typ.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F))
                                 F.Close()
                             End Sub
        Uhr.Start()
        Aktion()
        Uhr.Dispose()
        Return Text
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

End Class
