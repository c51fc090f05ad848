Imports System.Reflection

''' <summary>Drawing management: new drawing, views, position numbers, sorting, parts list with Excel.</summary>
Public Class ZeichnungsverwaltungTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this setup runs before each one: it writes
    ''' language number 0 and asserts that the language read succeeds. It also fixes the version
    ''' kind and stores HinweisEin as True under Pos.Key, so every test starts from the same stored
    ''' state.
    ''' </summary>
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
        ' The standard message box form is a non-public nested type, so it is found by reflection.
        ' First throws if MessageBox has no nested type of that name, and then this helper cannot
        ' run at all.
        Dim Typ = GetType(MessageBox).GetNestedTypes(BindingFlags.NonPublic).First(Function(x) x.Name = "MessageBoxForm")
        ' Tick has an Interval, so this is the Windows Forms timer, which fires on the UI thread.
        ' A modal message box runs its own message loop, so the ticks still arrive while Aktion is
        ' blocked inside the box; every 100 ms one visible box is read and answered.
        Dim Uhr As New Timer With {.Interval = 100}
        AddHandler Uhr.Tick, Sub()
                                 ' Only a visible box counts; when none is open the tick returns
                                 ' and waits for the next one.
                                 Dim F = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) Typ.IsInstanceOfType(x) AndAlso x.Visible)
                                 If F Is Nothing Then Return
                                 ' The shown text is read from the form's private field
                                 ' msgbox_text, because the box form does not expose it.
                                 Texte.Add(CStr(Typ.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)))
                                 ' A button matches if its caption equals the enum name (for
                                 ' example "Yes" for DialogResult.Yes) or if its DialogResult is
                                 ' Antwort. If no button matches, the box is closed, so Aktion
                                 ' never hangs.
                                 Dim Knopf = F.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = Antwort.ToString OrElse b.DialogResult = Antwort)
                                 If Knopf IsNot Nothing Then Knopf.PerformClick() Else F.Close()
                             End Sub
        Uhr.Start()
        ' Aktion runs synchronously on this thread; boxes it shows are caught by the ticks above.
        ' A box that only appears after Aktion has returned is not answered here.
        Aktion()
        Application.DoEvents()
        ' Disposing stops the timer, so it cannot answer a box that belongs to a later call or
        ' test.
        Uhr.Dispose()
        Return Texte
    End Function

    Private Shared Function Öffnen(Of T As Form)(Code As String) As T
        ' DoEvents lets the started command show its form before the lookup. Single throws if no
        ' form of type T is open or if more than one is, so every test must close its form in
        ' Finally.
        Fu.StarteBefehl("", Code, "")
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Connects to the BricsCAD stand-in and starts an empty drawing.</summary>
    Private Shared Sub Verbinden()
        ' The connection object is cleared first, so nothing from an earlier test carries over.
        ' The test then relies on CAD.Start returning True and on BCadObj being set again, because
        ' Documents.Add is called on it at once.
        Definitionen.BCadObj = Nothing
        Assert.True(CAD.Start(False, True))
        Definitionen.BCadObj.Documents.Add()
    End Sub

    Private Shared Function Ordner() As String
        ' Each call makes a new folder under the temp path, named by a GUID in "N" format (32 hex
        ' digits, no hyphens), so tests never see each other's files.
        Dim O = Path.Combine(Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(O)
        ' The trailing separator lets callers append file names directly, as in Daten & "A3.dwt".
        Return O & Path.DirectorySeparatorChar
    End Function

    <Fact>
    Public Sub NeueZeichnung_V_NE_ausGewählterVorlage()
        Dim Daten = Ordner()
        ' Two empty template files are enough, because the list is filled from the names found in
        ' the folder.
        File.WriteAllText(Daten & "A3.dwt", "")
        File.WriteAllText(Daten & "A4.dwt", "")
        Reg.Schreiben("Pfad", "ProgrammDaten", Daten)
        Reg.Schreiben(Neu.Key, "LiIn", 1)
        Dim Log = NeuesCadLog()
        Verbinden()
        Dim F = Öffnen(Of Neu)(Neu.StartCode)
        Try
            ' The cells hold paths without the .dwt extension, so GetFileName yields "A3" and
            ' "A4". The names are sorted before the comparison, so the order the rows were filled
            ' in does not matter.
            Assert.Equal({"A3", "A4"}, F.FL.Rows.Cast(Of DataGridViewRow).Select(Function(r) IO.Path.GetFileName(CStr(r.Cells(0).Value))).OrderBy(Function(x) x).ToArray)
            ' Clicking OK asks exactly one question, which is answered Yes.
            Dim Fragen = MitMeldungen(Sub() F.mnuTsOK.PerformClick(), DialogResult.Yes)
            Assert.Single(Fragen)
            Dim Zeilen = CadLogZeilen(Log)
            Assert.Contains(Zeilen, Function(z) z.StartsWith("DOC NEW"))
            ' The base file must end with the value in row index 1 plus ".DWT". Together with LiIn
            ' = 1 stored above, this expects the template in that row to be the one used.
            Assert.Contains(Zeilen, Function(z) z.StartsWith("VAR BASEFILE=") AndAlso z.EndsWith(CStr(F.FL.Rows(1).Cells(0).Value) & ".DWT"))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NeueZeichnung_ohneVorlagen_ListeGesperrt()
        ' A fresh, empty data folder means no template is found.
        Reg.Schreiben("Pfad", "ProgrammDaten", Ordner())
        Dim F = Öffnen(Of Neu)(Neu.StartCode)
        Try
            Assert.False(F.FL.Enabled)
            ' Without templates, row 0 holds the text Sp.ND(1) in place of a file, and the list
            ' cannot be used.
            Assert.Equal(Sp.ND(1), F.FL.Rows(0).Cells(0).Value)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NeueZeichnung_MaßstabslisteOhneEinheitImNamen()
        Reg.Schreiben("Pfad", "ProgrammDaten", Ordner())
        Reg.Schreiben(Neu.Key, "MassStabEin", True)
        Reg.Schreiben(Neu.Key, "IndexModel", 0)
        Reg.Schreiben(Neu.Key, "IndexLayout", 0)
        Dim Log = NeuesCadLog()
        Verbinden()
        Dim F = Öffnen(Of Neu)(Neu.StartCode)
        Try
            ' "Millimeter ohne MM" writes the factors of Millimeter under names without the unit.
            F.WahlListeModel.SelectedIndex = 3
            ' Last throws if the list was never read in, so this line also checks that the
            ' selection change triggered the read.
            Dim Liste = CadLogZeilen(Log).Last(Function(z) z.Contains("ZendeRo_MassstabListeEinlesen()"))
            ' VB doubles quotes inside literals, so the text looked for is "_A"" 1:2""1:2", with
            ' the scale named 1:2 and no unit.
            Assert.Contains("""_A"""" 1:2""""1:2""", Liste)
        Finally
            F.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A circle of radius 10 at (X, 0, 0) is extruded by height 20 with taper angle 0, giving one
    ''' solid in model space for the view commands to find.
    ''' </summary>
    Private Shared Function Körper(X As Double) As Object
        Dim MS = Definitionen.BCadObj.ActiveDocument.ModelSpace
        Return MS.AddExtrudedSolid(MS.AddCircle(New Double() {X, 0, 0}, 10), 20, 0)
    End Function

    <Fact>
    Public Sub Ansicht_V_AN_BasisansichtImMaßstab()
        ' The program kind and the stored tab and view choice are fixed before the form opens,
        ' because the form reads them while loading.
        Programm.ProgArtWahl = 3
        Reg.Schreiben(Ansicht.Key, "Tab", 0)
        Reg.Schreiben(Ansicht.Key, "Ansicht", "H")
        Dim Log = NeuesCadLog()
        Verbinden()
        Körper(0)
        Dim F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            Dim Meldungen = MitMeldungen(Sub() F.mnuTsOK.PerformClick())
            Dim Zeilen = CadLogZeilen(Log)
            ' A base view counts as made when a logged command line carries _VIEWBASE together
            ' with the "_O" "_A" arguments.
            Assert.Contains(Zeilen, Function(z) z.StartsWith("CMD ") AndAlso z.Contains("_VIEWBASE") AndAlso z.Contains("""_O"" ""_A"""))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Ansicht_LegtFehlendesLayoutPMan()
        Programm.ProgArtWahl = 3
        Reg.Schreiben(Ansicht.Key, "Tab", 0)
        Dim Log = NeuesCadLog()
        Verbinden()
        Körper(0)
        Dim F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            MitMeldungen(Sub() F.mnuTsOK.PerformClick())
            ' The exact line must be in the log: when OK is clicked and no layout PM exists, it is
            ' created.
            Assert.Contains("NEW AcDbLayout PM", CadLogZeilen(Log))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Ansicht_SchnittMitVersatz_JederPunktEinmal()
        Programm.ProgArtWahl = 3
        Reg.Schreiben(Ansicht.Key, "Tab", 1)
        Reg.Schreiben(Ansicht.Key, "SchnittWahl", 3)
        ' The picks are handed out in this order: three corner points, one empty entry, then
        ' 25,60.
        Dim Log = NeuesCadLog("0,0", "50,0", "50,30", "", "25,60")
        Verbinden()
        ' The current tab is set to Layout1, so the section is drawn from paper space.
        Definitionen.BCadObj.ActiveDocument.SetVariable("CTAB", "Layout1")
        Dim F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            MitMeldungen(Sub() F.mnuTsOK.PerformClick())
            ' Each picked point of the section line goes once into the command.
            Assert.Contains(CadLogZeilen(Log), Function(z) z.Contains("""_O""(List 0 0 0)(List 50 0 0)(List 50 30 0)""""(List 25 60 0)"))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Ansicht_ohneKörper_MeldungUndNichtsGezeichnet()
        Programm.ProgArtWahl = 3
        Reg.Schreiben(Ansicht.Key, "Tab", 0)
        Dim Log = NeuesCadLog()
        Verbinden()
        Dim F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            Dim Meldungen = MitMeldungen(Sub() F.mnuTsOK.PerformClick())
            ' Exactly one message comes up, and it is the text Sp.An(61); no second box follows.
            Assert.Equal({Sp.An(61)}, Meldungen.ToArray)
            Assert.DoesNotContain(CadLogZeilen(Log), Function(z) z.Contains("_VIEWBASE"))
        Finally
            F.Close()
        End Try
    End Sub

    ''' <summary>The last _VPLAYER line of the log from line Ab on that names Ebene.</summary>
    Private Shared Function VpLayer(Log As String, Ab As Integer, Ebene As String) As String
        ' Skip(Ab) limits the search to lines logged after index Ab, so a second opening is judged
        ' only by its own commands. The layer name is matched with its quotes, so a longer name
        ' that contains it does not count. Last throws if no line matches.
        Return CadLogZeilen(Log).Skip(Ab).Last(Function(z) z.StartsWith("CMD ") AndAlso z.Contains("_VPLAYER") AndAlso z.Contains("""" & Ebene & """"))
    End Function

    <Fact>
    Public Sub Ansicht_SichtbareTangentialkanten_TauenIhreEbeneAuchNachNeuemÖffnen()
        Programm.ProgArtWahl = 3
        ' Both tangent-edge options are stored off, so checking the box below is a real change.
        Reg.Schreiben(Ansicht.Key, "ST", False)
        Reg.Schreiben(Ansicht.Key, "VT", False)
        Dim Log = NeuesCadLog()
        Verbinden()
        Dim F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            ' Checking the box alone, without OK, already sends _VPLAYER commands: the visible
            ' tangent layer is thawed (_T) and the hidden one frozen (_F).
            F.SichtbarTangential.Checked = True
            Assert.Contains("""_T""", VpLayer(Log, 0, "BM_Tangent_Visible"))
            Assert.Contains("""_F""", VpLayer(Log, 0, "BM_Tangent_Hidden"))
        Finally
            F.Close()
        End Try
        ' Opened again, the form shows the stored choice and applies it once more.
        Dim Ab = CadLogZeilen(Log).Length
        F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            Assert.True(F.SichtbarTangential.Checked)
            Assert.False(F.VerdeckTangential.Checked)
            Assert.Contains("""_T""", VpLayer(Log, Ab, "BM_Tangent_Visible"))
            Assert.Contains("""_F""", VpLayer(Log, Ab, "BM_Tangent_Hidden"))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Ansicht_AnsichtsfensterAutomatisch_BleibtNachNeuemÖffnen()
        Programm.ProgArtWahl = 3
        Reg.Schreiben(Ansicht.Key, "AUTOVP", False)
        Dim Log = NeuesCadLog()
        Verbinden()
        Dim F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            F.OptionenAUTOVP.Checked = True
            ' Checking the option sets AUTOVPFITTING to 1 at once.
            Assert.Equal("VAR AUTOVPFITTING=1", CadLogZeilen(Log).Last(Function(z) z.StartsWith("VAR AUTOVPFITTING=")))
        Finally
            F.Close()
        End Try
        F = Öffnen(Of Ansicht)(Ansicht.StartCode)
        Try
            Assert.True(F.OptionenAUTOVP.Checked)
            ' Last finds the most recent value, so this fails if reopening writes AUTOVPFITTING
            ' back to 0 after the earlier 1.
            Assert.Equal("VAR AUTOVPFITTING=1", CadLogZeilen(Log).Last(Function(z) z.StartsWith("VAR AUTOVPFITTING=")))
        Finally
            F.Close()
        End Try
    End Sub

    ''' <summary>Sets one position number per pair of points (part, label) through the position dialog, numbers from Erste on.</summary>
    Private Shared Sub PositionenSetzen(Erste As Integer, ParamArray Punkte As String())
        Dim Picks As New List(Of String)
        ' Each pair gives three picks: the part point, an empty entry, then the label point. This
        ' is the same sequence as "10,20", "", "40,50" in the single-label test. An odd number of
        ' points throws at Punkte(i + 1).
        For i As Integer = 0 To Punkte.Length - 1 Step 2
            Picks.AddRange({Punkte(i), "", Punkte(i + 1)})
        Next
        ' WriteAllLines replaces any picks left in the file named by PELLATRA_PICKS.
        File.WriteAllLines(Environment.GetEnvironmentVariable("PELLATRA_PICKS"), Picks)
        Reg.Schreiben(Pos.Key, "PosAuto", True)
        Dim F = Öffnen(Of Pos)(Pos.StartCode)
        ' The first label gets the field's value plus one (field "6" gives number 7 in the test
        ' below), so Erste 1 is written as "0".
        F.E_1.Text = CStr(Erste - 1)
        ' The repeating command places labels until the picks run out.
        MitMeldungen(Sub() F.mnuTsPosEinfWiederholen.PerformClick())
        F.Close()
    End Sub

    <Fact>
    Public Sub Positionsnummer_V_PO_setztMultiführungMitDaten()
        ' With PosAuto on, the number goes up after each label instead of being reset.
        Reg.Schreiben(Pos.Key, "PosAuto", True)
        Dim Log = NeuesCadLog("10,20", "", "40,50")
        Verbinden()
        Dim F = Öffnen(Of Pos)(Pos.StartCode)
        Try
            ' With the field at 6, the label placed next gets number 7, as the XDATA check below
            ' expects.
            F.E_1.Text = "6"
            MitMeldungen(Sub() F.mnuTsPosEinf.PerformClick())
            ' Data typed after placing go to the new label, also after a pick of another label that found none.
            F.E_2.Text = "ZN-100"
            F.E_3.Text = "Welle"
            F.E_5.Value = 3
            ' Only three picks are logged, so this search for another label finds none.
            MitMeldungen(Sub() F.NeuePosWählen.PerformClick())
            F.E_1.Text = "8"
            Dim Zeilen = CadLogZeilen(Log)
            ' The leader runs from the part point (10,20) to the label point (40,50), with z 0
            ' added.
            Assert.Contains(Zeilen, Function(z) z.StartsWith("ADD ") AndAlso z.Contains(" MULTILEADER ") AndAlso z.Contains("pts=((10 20 0) (40 50 0))"))
            ' The text height is the start's default (only the absent item settings window writes it).
            Dim H = Zeilen.First(Function(z) z.StartsWith("ADD ") AndAlso z.Contains(" MULTILEADER ")).Split(" "c)(1)
            Assert.Contains("SET " & H & " TextHeight=5", Zeilen)
            ' The first label gets 7, one more than the 6 typed in.
            Assert.Contains(Zeilen, Function(z) z.Contains("XDATA") AndAlso z.Contains("(ZENDERO_POS_NR 7 "))
            Dim Letzte = Zeilen.Last(Function(z) z.Contains("(ZENDERO_POS_NR "))
            ' The two spaces between Welle and 3 are an empty field between the typed name and the
            ' count.
            Assert.Contains("(ZENDERO_POS_NR 8 ZN-100 Welle  3 ", Letzte)
            Assert.Contains(" 5 0|1|0|", Letzte)
            ' The label shows the changed number at once.
            Assert.Equal("SET " & H & " TextString=8", Zeilen.Last(Function(z) z.StartsWith("SET " & H & " TextString=")))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Positionsnummer_EscBeimPunkt_keineMultiführung()
        ' With PosAuto off and no picks logged, the first point request ends at once.
        Reg.Schreiben(Pos.Key, "PosAuto", False)
        Dim Log = NeuesCadLog()
        Verbinden()
        Dim F = Öffnen(Of Pos)(Pos.StartCode)
        Try
            F.E_1.Text = "6"
            MitMeldungen(Sub() F.mnuTsPosEinf.PerformClick())
            Assert.DoesNotContain(CadLogZeilen(Log), Function(z) z.Contains(" MULTILEADER "))
            ' Without PosAuto the number is reset for the next part.
            Assert.Equal("0", F.E_1.Text)
            Assert.True(F.Visible)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Positionsnummer_EscBeimAnsatzpunkt_OhneFehler()
        Reg.Schreiben(Pos.Key, "PosAuto", True)
        ' One point is given, so the request for the second point ends without a leader.
        Dim Log = NeuesCadLog("10,20")
        Verbinden()
        Dim F = Öffnen(Of Pos)(Pos.StartCode)
        Try
            ' Assert.Empty makes sure that ending here shows no error box.
            Assert.Empty(MitMeldungen(Sub() F.mnuTsPosEinf.PerformClick()))
            Assert.DoesNotContain(CadLogZeilen(Log), Function(z) z.Contains(" MULTILEADER "))
            Assert.True(F.Visible)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Positionsnummer_WiederholenEndetMitEsc_FangUndBksZurück()
        Reg.Schreiben(Pos.Key, "PosAuto", True)
        ' The three picks make exactly one label; the request for the next point then finds no
        ' pick.
        Dim Log = NeuesCadLog("10,20", "", "40,50")
        Verbinden()
        Dim F = Öffnen(Of Pos)(Pos.StartCode)
        Try
            MitMeldungen(Sub() F.mnuTsPosEinfWiederholen.PerformClick())
            Dim Zeilen = CadLogZeilen(Log)
            Assert.Single(Zeilen, Function(z) z.StartsWith("ADD ") AndAlso z.Contains(" MULTILEADER "))
            ' Esc at the next point ends repeating; object snap and UCS are set back as after a label.
            Assert.NotEqual("VAR OSMODE=512", Zeilen.Last(Function(z) z.StartsWith("VAR OSMODE=")))
            ' The last command must restore the UCS named ZENDERO_BKS.
            Assert.Equal("CMD (command ""_UCS"" ""_R"" ""ZENDERO_BKS"") ", Zeilen.Last(Function(z) z.StartsWith("CMD ")))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Positionsliste_LeereZeichnungBietetAlleNummern()
        NeuesCadLog()
        Verbinden()
        Dim F = Öffnen(Of Pos)(Pos.StartCode)
        Try
            ' Using disposes the list window even when an assertion fails.
            Using Liste As New PosListenFenster
                Liste.Show()
                ' The caption row and the free numbers 1 to 1000.
                Assert.Equal(1001, Liste.L.Items.Count)
            End Using
        Finally
            F.Close()
        End Try
    End Sub

    Private Shared Function Sortieren(Log As String, Auswahl As Integer, Optional Anfang As Integer = 0) As String()
        ' The choice, the sort kind and start number 11 are stored before the form opens, because
        ' it reads them while loading.
        Reg.Schreiben(PosSort.Key, "PosAuswahl", Auswahl)
        Reg.Schreiben(PosSort.Key, "SortWahl", 1)
        Reg.Schreiben(PosSort.Key, "PosNrAnfang", 11)
        ' The log is emptied, so the returned XDATA lines come only from this sort.
        File.WriteAllText(Log, "")
        Dim F = Öffnen(Of PosSort)(PosSort.StartCode)
        ' A start number typed (and confirmed), spun or wheeled into the field changes its value.
        If Anfang > 0 Then F.PosNrAnfang.Value = Anfang
        MitMeldungen(Sub() F.mnuTsOK.PerformClick())
        F.Close()
        ' Only XDATA lines are returned: one per renumbered label.
        Return CadLogZeilen(Log).Where(Function(z) z.StartsWith("XDATA ")).ToArray
    End Function

    <Fact>
    Public Sub PositionenSortieren_V_PS_vonObenNachUnten()
        Dim Log = NeuesCadLog()
        Verbinden()
        ' Three labels: part points (50,10), (10,80), (30,40), with label points (60,30),
        ' (20,110), (40,70).
        PositionenSetzen(1, "50,10", "60,30", "10,80", "20,110", "30,40", "40,70")
        ' H holds the leader handles in the order they were created.
        Dim H = CadLogZeilen(Log).Where(Function(z) z.Contains(" MULTILEADER ")).Select(Function(z) z.Split(" "c)(1)).ToArray
        Dim Zeilen = Sortieren(Log, 1)
        ' Top to bottom by the label point: y 110, 70, 30.
        Assert.Equal({H(1) & " (ZENDERO_POS_NR 11 ", H(2) & " (ZENDERO_POS_NR 12 ", H(0) & " (ZENDERO_POS_NR 13 "},
                     Zeilen.Select(Function(z) z.Substring(6, H(0).Length + 20)).ToArray)
    End Sub

    <Fact>
    Public Sub PositionenSortieren_mitAutomatik_AnfangHinterLetzterNummer()
        Dim Log = NeuesCadLog()
        Verbinden()
        ' Two labels get numbers 1 and 2.
        PositionenSetzen(1, "50,10", "60,30", "10,80", "20,110")
        Reg.Schreiben(PosSort.Key, "PosAuto", True)
        ' Starting at 5, the two labels become 5 and 6, giving one XDATA line each.
        Assert.Equal(2, Sortieren(Log, 1, 5).Length)
        ' With PosAuto on, the stored start moves to 7, one past the last number given.
        Assert.Equal(7, CInt(Reg.Lesen(PosSort.Key, "PosNrAnfang")))
    End Sub

    <Fact>
    Public Sub Stückliste_V_ST_ExcelMitSichtbarenSpalten()
        Dim Log = NeuesCadLog()
        Verbinden()
        ' Four points make two labels, so the list has two rows.
        PositionenSetzen(1, "10,10", "20,20", "30,30", "40,40")
        Dim Ziel = Ordner()
        Reg.Schreiben("Pfad", "Stücklisten", Ziel)
        ' Numbers kept in the registry are read in the culture they were written in.
        Reg.Schreiben(Stk.Key, "SpSk", 0.5)
        Reg.Schreiben(Stk.Key, "StkBreiteSkalieren", 187.0)
        Dim F = Öffnen(Of Stk)(Stk.StartCode)
        Try
            ' Two labels give two rows.
            Assert.Equal(2, F.StkListe.Rows.Count)
            F.U_ZN.Text = "ZN-7"
            F.StkListe.Columns("Bemerkung").Visible = False
            ' The Excel export writes a tab-separated file named after the drawing number typed
            ' into U_ZN, inside the parts-list folder.
            F.mnuTsExcel.PerformClick()
            Dim Blatt = File.ReadAllLines(Ziel & "ZN-7")
            Dim Sichtbar = F.StkListe.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.Index).Select(Function(c) c.HeaderText).ToArray
            ' The first line holds the headers of the visible columns in index order, so the
            ' hidden Bemerkung column is not there.
            Assert.Equal(String.Join(vbTab, Sichtbar), Blatt(0))
            ' Three lines: the header and one per row.
            Assert.Equal(3, Blatt.Length)
            ' The table in the drawing (put in paper space while model space is active) holds the same cells.
            F.mnuTsTabelle.PerformClick()
            Dim Zeilen = CadLogZeilen(Log)
            Dim Tabelle = Zeilen.Last(Function(z) z.Contains(" ACAD_TABLE ")).Split(" "c)(1)
            For r = 1 To 2
                Dim Werte = Blatt(r).Split(CChar(vbTab))
                For s = 0 To Werte.Length - 1
                    ' Line r of the file (after its header) matches table row r - 1, and each
                    ' value must be set in cell Zelle{row}_{column}.
                    Assert.Contains("SET " & Tabelle & " Zelle" & (r - 1) & "_" & s & "=" & Werte(s), Zeilen)
                Next
            Next
            ' As a drawing: the list is inserted as a block and the insert read back.
            F.mnuTsZeichnung.PerformClick()
            ' The inserted block's name contains ZENDERO_STK_.
            Assert.Contains(CadLogZeilen(Log), Function(z) z.Contains(" INSERT ") AndAlso z.Contains("ZENDERO_STK_"))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Stückliste_MultiführungOhnePositionsdatenIstKeineZeile()
        NeuesCadLog()
        Verbinden()
        PositionenSetzen(1, "10,10", "20,20")
        Dim Index As Integer
        ' This leader carries no position data; Index is only passed by reference to receive a
        ' value back.
        Definitionen.BCadObj.ActiveDocument.ModelSpace.AddMLeader(New Double() {30, 30, 0, 40, 40, 0}, Index)
        Dim F = Öffnen(Of Stk)(Stk.StartCode)
        Try
            ' Only the label placed with position data makes a row; the extra leader adds none.
            Assert.Equal(1, F.StkListe.Rows.Count)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Stückliste_SpalteRechtsbündigNachIhrerEinstellung()
        NeuesCadLog()
        Verbinden()
        ' Z06 and Z17 are given True in their third field; the test expects right alignment for
        ' exactly those two rows.
        Reg.Schreiben("PosListe", "Z06", "|True|False|True")
        Reg.Schreiben("PosListe", "Z17", "|True|False|True")
        Dim F = Öffnen(Of Stk)(Stk.StartCode)
        Try
            ' Only Länge (row 6) and Volumen (row 17) are set right-aligned.
            Assert.Equal(DataGridViewContentAlignment.MiddleLeft, F.StkListe.Columns("PositionsNr").DefaultCellStyle.Alignment)
            Assert.Equal(DataGridViewContentAlignment.MiddleRight, F.StkListe.Columns("Länge").DefaultCellStyle.Alignment)
            Assert.Equal(DataGridViewContentAlignment.MiddleRight, F.StkListe.Columns("Volumen").DefaultCellStyle.Alignment)
        Finally
            F.Close()
            ' The Finally block writes False back, so later tests see left-aligned columns.
            Reg.Schreiben("PosListe", "Z06", "|True|False|False")
            Reg.Schreiben("PosListe", "Z17", "|True|False|False")
        End Try
    End Sub

    <Fact>
    Public Sub Stückliste_StückzahlOhneZahl_ZeigtDenFehler()
        Dim Log = NeuesCadLog()
        Verbinden()
        PositionenSetzen(1, "10,10", "20,20")
        Dim F = Öffnen(Of Stk)(Stk.StartCode)
        Try
            ' The log is emptied, so the check below only sees writes caused by the edit.
            File.WriteAllText(Log, "")
            ' The grid keeps typed text as text (its columns have no value type), as after typing "abc".
            F.StkListe.Rows(0).Cells("Stückzahl").Value = "abc"
            ' OnCellEndEdit is protected, so it is called by reflection, as if the user had ended
            ' the edit.
            Dim Ende = GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim Text = Meldung(Sub() Ende.Invoke(F.StkListe, {New DataGridViewCellEventArgs(F.StkListe.Columns("Stückzahl").Index, 0)}))
            ' The shown text must exist and quote the bad input "abc"; no XDATA line may be
            ' written, so the count is not stored.
            Assert.NotNull(Text)
            Assert.Contains("abc", Text)
            Assert.DoesNotContain(CadLogZeilen(Log), Function(z) z.StartsWith("XDATA "))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Stückliste_GewichtSummieren_JedeEinheitInKg()
        NeuesCadLog()
        Verbinden()
        ' Eight points make four labels, giving four rows.
        PositionenSetzen(1, "10,10", "20,20", "30,30", "40,40", "50,50", "60,60", "70,70", "80,80")
        Dim F = Öffnen(Of Stk)(Stk.StartCode)
        Try
            Assert.Equal(4, F.StkListe.Rows.Count)
            ' One piece each: 500 mg, 250 g, 2 kg and 0,5 t.
            Dim Gewichte = {500.0, 250.0, 2.0, 0.5}
            Dim Einheiten = {"mg", "g", "kg", "t"}
            For i = 0 To 3
                F.StkListe.Rows(i).Cells("Gewicht").Value = Gewichte(i)
                F.StkListe.Rows(i).Cells("GewichtsEinheit").Value = Einheiten(i)
            Next
            Assert.Empty(MitMeldungen(Sub() F.U_RGB1.PerformClick()))
            ' In kilograms: 500 mg = 0.0005, 250 g = 0.25, 2 kg = 2, 0.5 t = 500, so the total is
            ' 502.2505. ToString uses the current culture, matching the decimal separator in the
            ' field.
            Assert.Equal(502.2505.ToString & " Kg", F.U_RG.Text)
        Finally
            F.Close()
        End Try
    End Sub

    Private Shared Function RahmenÖffnen() As Rahmen
        ' The folder ends with a backslash as on Windows; the dialog cuts the names at it.
        Dim Ordner1 = Ordner().TrimEnd(Path.DirectorySeparatorChar) & "\"
        ' Two frames, one title block with its attributes file (SCHR_DIN, SCHRATT) and one logo;
        ' empty files are enough for the lists, which are filled from the file names.
        For Each N In {"FOR_A4_H", "FOR_A3_H", "SCHR_DIN", "SCHRATT", "LOGO_PM"}
            File.WriteAllText(Ordner1 & N & ".DWG", "")
        Next
        Reg.Schreiben("Pfad", "Rahmen", Ordner1)
        ' F is declared outside the lambda so that the assignment made inside it is visible here.
        Dim F As Rahmen = Nothing
        ' Without printers the dialog says so while loading.
        MitMeldungen(Sub() F = Öffnen(Of Rahmen)(Rahmen.StartCode))
        Return F
    End Function

    ''' <summary>Picks the row of the list L whose drawing is Name ("" the first row, no drawing) as a click does.</summary>
    Private Shared Sub Wählen(L As DataGridView, Name As String)
        ' The drawing column is named after the list plus "_DNA". Every string ends with "", so
        ' Name "" picks the first row.
        Dim Z = L.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(L.Name & "_DNA").Value).EndsWith(Name))
        Z.Selected = True
        ' ToArray copies the selection before other rows are deselected, so the collection is not
        ' changed while it is being enumerated.
        For Each Andere In L.SelectedRows.Cast(Of DataGridViewRow).Where(Function(r) r IsNot Z).ToArray
            Andere.Selected = False
        Next
    End Sub

    <Fact>
    Public Sub Rahmen_V_RA_RahmenUndSchriftkopfEinfügen()
        Dim Log = NeuesCadLog()
        Verbinden()
        Dim F = RahmenÖffnen()
        Try
            ' In model space the blocks grow with the drawing's scale (1:2).
            Definitionen.BCadObj.ActiveDocument.SetVariable("CANNOSCALEVALUE", 0.5)
            Wählen(F.L0, "FOR_A4_H")
            Wählen(F.L0, "FOR_A3_H")
            Wählen(F.L1, "SCHR_DIN")
            Dim Zeilen = CadLogZeilen(Log)
            ' The handle of the A4 frame is kept, so the check below can find its deletion.
            Dim A4 = Zeilen.First(Function(z) z.StartsWith("ADD ") AndAlso z.Contains("Name=FOR_A4_H")).Split(" "c)(1)
            ' The second frame replaces the first.
            Assert.Contains(Zeilen, Function(z) z.StartsWith("DEL " & A4 & " "))
            Assert.Contains(Zeilen, Function(z) z.StartsWith("ADD ") AndAlso z.Contains(" INSERT ") AndAlso z.Contains("Name=FOR_A3_H") AndAlso z.Contains("XScaleFactor=2 "))
            Assert.Contains(Zeilen, Function(z) z.StartsWith("ADD ") AndAlso z.Contains(" INSERT ") AndAlso z.Contains("Name=SCHR_DIN"))
            ' SCHRATT is inserted as well, although only SCHR_DIN was chosen.
            Assert.Contains(Zeilen, Function(z) z.StartsWith("ADD ") AndAlso z.Contains(" INSERT ") AndAlso z.Contains("Name=SCHRATT"))
            ' The demo marks each inserted block with the maker's hyperlink.
            Assert.Contains(Zeilen, Function(z) z.EndsWith(" URLDescription=Muster Software Homepage"))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Rahmen_ListeBenenntRahmenNachFormat()
        NeuesCadLog()
        Verbinden()
        Dim F = RahmenÖffnen()
        Try
            ' Row 0 is "no frame"; FOR_A4_H reads as format A4 with binding margin.
            Assert.Equal({Sp.Ra(9), "A4    mit Heftrand", "A3    mit Heftrand"},
                         F.L0.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("L0_BEZ").Value)).ToArray)
            ' Row 0 has no drawing, and the other rows keep the bare file names without extension.
            Assert.Equal({"", "FOR_A4_H", "FOR_A3_H"}, F.L0.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("L0_DNA").Value)).ToArray)
            ' So is row 0 of the logos ("no logo").
            Assert.Equal({"", "LOGO_PM"}, F.L2.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("L2_DNA").Value)).ToArray)
        Finally
            F.Close()
        End Try
    End Sub
End Class
