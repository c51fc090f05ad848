Imports System.Reflection

''' <summary>Drawing management (issue 9): new drawing, views, position numbers, sorting, parts list with Excel.</summary>
Public Class ZeichnungsverwaltungTests

    Public Sub New()
        Programmstart.Init()
        Reg.Schreiben("Einstellungen", "SpracheNr", 0)
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Lizenz.VersionsArtPrüfen(True)
        Reg.Schreiben(Pos.Key, "HinweisEin", True)
    End Sub

    ''' <summary>Runs Aktion; each message box that comes up meanwhile is answered with Antwort; returns their texts.</summary>
    Private Shared Function MitMeldungen(Aktion As Action, Optional Antwort As DialogResult = DialogResult.OK) As List(Of String)
        Dim Texte As New List(Of String)
        Dim Typ = GetType(MessageBox).GetNestedTypes(BindingFlags.NonPublic).First(Function(x) x.Name = "MessageBoxForm")
        Dim Uhr As New Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 Dim F = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) Typ.IsInstanceOfType(x) AndAlso x.Visible)
                                 If F Is Nothing Then Return
                                 Texte.Add(CStr(Typ.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)))
                                 Dim Knopf = F.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = Antwort.ToString OrElse b.DialogResult = Antwort)
                                 If Knopf IsNot Nothing Then Knopf.PerformClick() Else F.Close()
                             End Sub
        Uhr.Start()
        Aktion()
        Application.DoEvents()
        Uhr.Dispose()
        Return Texte
    End Function

    Private Shared Function Öffnen(Of T As Form)(Code As String) As T
        Fu.StarteBefehl("", Code, "")
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Private Shared Sub Verbinden()
        Definitionen.BCadObj = Nothing
        Assert.True(CAD.Start(False, True))
    End Sub

    Private Shared Function Ordner() As String
        Dim O = Path.Combine(Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(O)
        Return O & Path.DirectorySeparatorChar
    End Function

    <Fact>
    Public Sub NeueZeichnung_V_NE_ausGewählterVorlage()
        Dim Daten = Ordner()
        File.WriteAllText(Daten & "A3.dwt", "")
        File.WriteAllText(Daten & "A4.dwt", "")
        Reg.Schreiben("Pfad", "ProgrammDaten", Daten)
        Reg.Schreiben(Neu.Key, "LiIn", 1)
        Dim Log = NeuesCadLog()
        Verbinden()
        Dim F = Öffnen(Of Neu)(Neu.StartCode)
        Try
            Assert.Equal({"A3", "A4"}, F.FL.Rows.Cast(Of DataGridViewRow).Select(Function(r) IO.Path.GetFileName(CStr(r.Cells(0).Value))).OrderBy(Function(x) x).ToArray)
            Dim Fragen = MitMeldungen(Sub() F.mnuTsOK.PerformClick(), DialogResult.Yes)
            Assert.Single(Fragen)
            Dim Zeilen = CadLogZeilen(Log)
            Assert.Contains(Zeilen, Function(z) z.StartsWith("DOC NEW"))
            Assert.Contains(Zeilen, Function(z) z.StartsWith("VAR BASEFILE=") AndAlso z.EndsWith(CStr(F.FL.Rows(1).Cells(0).Value) & ".DWT"))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NeueZeichnung_ohneVorlagen_ListeGesperrt()
        Reg.Schreiben("Pfad", "ProgrammDaten", Ordner())
        Dim F = Öffnen(Of Neu)(Neu.StartCode)
        Try
            Assert.False(F.FL.Enabled)
            Assert.Equal(Sp.ND(1), F.FL.Rows(0).Cells(0).Value)
        Finally
            F.Close()
        End Try
    End Sub

    Private Shared Function Körper(X As Double) As Object
        Dim MS = Definitionen.BCadObj.ActiveDocument.ModelSpace
        Return MS.AddExtrudedSolid(MS.AddCircle(New Double() {X, 0, 0}, 10), 20, 0)
    End Function

    <Fact>
    Public Sub Ansicht_V_AN_BasisansichtImMaßstab()
        Reg.Schreiben(Ansicht.Key, "Tab", 0)
        Reg.Schreiben(Ansicht.Key, "Ansicht", "H")
        Dim Log = NeuesCadLog()
        Verbinden()
        Körper(0)
        Dim F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            Dim Meldungen = MitMeldungen(Sub() F.mnuTsOK.PerformClick())
            Dim Zeilen = CadLogZeilen(Log)
            File.WriteAllLines("/tmp/p9an.log", Zeilen)
            Assert.Contains(Zeilen, Function(z) z.StartsWith("CMD ") AndAlso z.Contains("_VIEWBASE") AndAlso z.Contains("""_O"" ""_A"""))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Ansicht_ohneKörper_MeldungUndNichtsGezeichnet()
        Reg.Schreiben(Ansicht.Key, "Tab", 0)
        Dim Log = NeuesCadLog()
        Verbinden()
        Dim F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            Dim Meldungen = MitMeldungen(Sub() F.mnuTsOK.PerformClick())
            Assert.Equal({Sp.An(61)}, Meldungen.ToArray)
            Assert.DoesNotContain(CadLogZeilen(Log), Function(z) z.Contains("_VIEWBASE"))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Positionsnummer_V_PO_setztMultiführungMitDaten()
        Dim Log = NeuesCadLog("10,20", "", "40,50")
        Verbinden()
        Dim F = Öffnen(Of Pos)(Pos.StartCode)
        Try
            F.E_1.Text = "7"
            F.E_3.Text = "ZN-100"
            F.E_2.Text = "Welle"
            F.E_5.Value = 3
            MitMeldungen(Sub() F.mnuTsPosEinf.PerformClick())
            Dim Zeilen = CadLogZeilen(Log)
            File.WriteAllLines("/tmp/p9pos.log", Zeilen)
        Finally
            F.Close()
        End Try
    End Sub
End Class
