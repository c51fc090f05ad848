' Tests of drawing features: each dialog opened through Fu.StarteBefehl as the palette does, its
' input given through the registry values it reads or its controls, OK, and the BricsCAD stand-in's log
' read; then the rules the jobs rest on. The program works in German number format.
Public Class ZeichnungsmerkmaleTests

    Private Shared Function Vorbereiten(ParamArray picks() As String) As String
        ' The de-DE culture makes decimal commas in registry strings such as "23,6052" parse as
        ' numbers. ProgArtWahl 2 is the 3D setting.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Programmstart.Init()
        Sp.AktuelleSpracheEinlesen()
        Programm.ProgArtWahl = 2
        ' The options aB, mM, vZ, mB and mH are all set to 0, so a value left by an earlier test
        ' cannot change what is drawn. Tests that need mB set it to 1 after this call.
        Reg.Schreiben("Einstellungen", "aB", 0)
        Reg.Schreiben("Einstellungen", "mM", 0)
        Reg.Schreiben("Einstellungen", "vZ", 0)
        Reg.Schreiben("Einstellungen", "mB", 0)
        Reg.Schreiben("Einstellungen", "mH", 0)
        ' BCadObj is cleared so the next CAD access connects anew and writes to the new log. The
        ' picks are answered in order: "100,50" becomes the insertion point (100 50 0).
        Definitionen.BCadObj = Nothing
        Return NeuesCadLog(picks)
    End Function

    ''' <summary>Presses OK in the tool strip, closes the dialog and returns the ADD lines of the log.</summary>
    Private Shared Function OkUndLog(F As Form, Log As String) As String()
        ' Find searches the whole control tree, so the OK item is found wherever the strip sits.
        ' Only ADD lines are returned. SET, CMD, VAR, XDATA and BOOLEAN lines are read with
        ' CadLogZeilen directly.
        CType(F.Controls.Find("mnuTS", True)(0), ToolStrip).Items("mnuTsOK").PerformClick()
        Schließen(F)
        Return CadLogZeilen(Log).Where(Function(z) z.StartsWith("ADD ")).ToArray
    End Function

    Private Shared Sub Schließen(F As Form)
        ' The late-bound call sets aktuall on whatever dialog type is passed. A form without that
        ' member would throw at run time. DoEvents then lets the close finish before the next
        ' step.
        CObj(F).aktuall = False
        F.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' All parts must occur in one and the same line. For example, "INSERT", "ZENDERO_BOHRUNG_" and
    ''' "(100 50 0)" match only an insert of that block at that point.
    ''' </summary>
    Private Shared Function Hat(Zeilen As String(), ParamArray Teile() As String) As Boolean
        Return Zeilen.Any(Function(z) Teile.All(Function(t) z.Contains(t)))
    End Function

    ' ---- one test a job ----

    <Fact>
    Public Sub Bohrungen_ZeichnetBohrungMitSpitzeUndFügtEin()
        Dim Log = Vorbereiten("100,50")
        ' mB is 1 only in the tests that check a dimension, such as the DIMENSION line asserted
        ' below.
        Reg.Schreiben("Einstellungen", "mB", 1)
        Reg.Schreiben(Bohrungen.Key, "AnsichtsWahl", 1)
        Reg.Schreiben(Bohrungen.Key, "LgW1", 0)
        Reg.Schreiben(Bohrungen.Key, "D1", 12)
        Reg.Schreiben(Bohrungen.Key, "Lg1", 20)
        Reg.Schreiben(Bohrungen.Key, "Ls1", "23,6052") ' Lg1 + Spitze bei 118°
        Dim Zeilen = OkUndLog(Öffnen(Of Bohrungen)("Z_BO"), Log)
        ' The depth to the tip is 20 + 6 / tan 59° = 20 + 6 / 1.6643 = 23.6052, so the tip lies
        ' 3.6052 below the bore depth.
        Assert.True(Hat(Zeilen, "LWPOLYLINE", "pts=((-6 0 0) (-6 -20 0) (0 -23.6052 0) (6 -20 0) (6 0 0))"))
        ' The point angle is dimensioned at the tip: 118° = 2.0595 rad.
        Assert.True(Hat(Zeilen, "DIMENSION", "pts=((0 -23.6052 0)", "DimArt=ANGULAR Measurement=2.0595"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_BOHRUNG_", "(100 50 0)"))
    End Sub

    <Fact>
    Public Sub Gewinde_ZeichnetKernbohrungUndGewindelinien()
        Dim Log = Vorbereiten("100,100")
        Reg.Schreiben(Gewinde.Key, "Wahl1", 1)
        Reg.Schreiben(Gewinde.Key, "GA", 0)
        Reg.Schreiben(Gewinde.Key, "GA0Pos", 4) ' M 8
        Reg.Schreiben(Gewinde.Key, "Lw", 0)
        Reg.Schreiben(Gewinde.Key, "Gl", 20)
        Reg.Schreiben(Gewinde.Key, "Lg", 25)
        Dim Zeilen = OkUndLog(Öffnen(Of Gewinde)("Z_GE"), Log)
        ' The bore outline reaches the bore depth Lg 25. The thread lines lie at the nominal
        ' radius 4 and run only over the thread length Gl 20.
        Assert.True(Hat(Zeilen, "LWPOLYLINE", "(-3.3235 0 0) (-3.3235 -25 0)"))
        Assert.True(Hat(Zeilen, "LINE", "02-GEWINDE_LINIE", "(-4 0 0) (-4 -20 0)"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_GEWINDE_", "(100 100 0)"))
    End Sub

    <Fact>
    Public Sub Nuten_ÜbernimmtTabellenzeileUndGetippteTiefe()
        Dim Log = Vorbereiten("50,200")
        Reg.Schreiben(Nuten.Key, "L3Pos", 0)
        Reg.Schreiben(Nuten.Key, "L1Pos_0", 2) ' DIN 6885-1, d 10 - 12: b 4, t1 2,5
        Reg.Schreiben(Nuten.Key, "L2Pos_0", 7) ' Länge 20
        Dim F = Öffnen(Of Nuten)("Z_NU")
        ' DatenKopieren fills the inputs from the selected table row. The depth is then typed over
        ' that filled value.
        F.DatenKopieren.PerformClick()
        ' The depth typed over the row's t1 and not confirmed is drawn, as the field shows it.
        F.Eingabe_2.Controls.OfType(Of TextBox)().First().Text = "3"
        Dim Zeilen = OkUndLog(F, Log)
        ' The length 20 comes from L2Pos_0 and the depth 3 from the typed text, not from the row's
        ' t1 of 2.5.
        Assert.True(Hat(Zeilen, "LWPOLYLINE", "pts=((0 0 0) (0 -3 0) (20 -3 0) (20 0 0))"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_NUT_", "(50 200 0)"))
    End Sub

    <Fact>
    Public Sub Nuten_ÜbernimmtEineGetippteZiffer()
        Dim Log = Vorbereiten("50,200")
        Reg.Schreiben(Nuten.Key, "Ein_2", 10)
        Dim F = Öffnen(Of Nuten)("Z_NU")
        ' One key typed over the depth shown and not confirmed, as Mono gets it: key down, then the character.
        Dim Feld = F.Eingabe_2.Controls.OfType(Of TextBox)().First()
        ' The whole text is selected first, so the typed 4 replaces the 10 instead of being added
        ' to it.
        Feld.SelectAll()
        Dim WndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Reading Feld.Handle creates the control's handle. The key-down and character messages
        ' then go straight to WndProc, as typed input arrives.
        WndProc.Invoke(Feld, New Object() {Message.Create(Feld.Handle, &H100, New IntPtr(Keys.D4), IntPtr.Zero)}) ' WM_KEYDOWN
        WndProc.Invoke(Feld, New Object() {Message.Create(Feld.Handle, &H102, New IntPtr(AscW("4"c)), IntPtr.Zero)}) ' WM_CHAR
        Dim Zeilen = OkUndLog(F, Log)
        Assert.True(Hat(Zeilen, "LWPOLYLINE", "(0 -4 0)"))
    End Sub

    <Fact>
    Public Sub Senkungen_ZeichnetSenkungDerGewähltenZeile()
        Dim Log = Vorbereiten("20,300")
        Dim F = Öffnen(Of Senkungen)("Z_SE")
        F.L1.Text = "M10" ' DIN 974-1 f: d1 10,5, d2 18, t1 11
        F.Lg.Value = 20
        Dim Zeilen = OkUndLog(F, Log)
        ' The countersink diameter d2 18 gives x = -9 down to t1 11. The bore d1 10.5 gives x =
        ' -5.25, running on to Lg 20.
        Assert.True(Hat(Zeilen, "LWPOLYLINE", "pts=((-9 0 0) (-9 -11 0) (-5.25 -11 0) (-5.25 -20 0))"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_SENKUNG_", "(20 300 0)"))
    End Sub

    <Fact>
    Public Sub Einstiche_ZeichnetWelleUndNut()
        Dim Log = Vorbereiten("300,300")
        Reg.Schreiben(Einstiche.Key, "Wahl1", "471_1")
        Reg.Schreiben(Einstiche.Key, "Ein_10", 20)
        Reg.Schreiben(Einstiche.Key, "Ein_11", 19)
        Reg.Schreiben("Einstellungen", "mB", 1)
        ' A user who never opened the tolerance dialog: its colour comes from the start.
        Using K = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSubKey & Toleranzen.Key, True)
            K?.DeleteValue("WahlC", False)
        End Using
        Programmstart.Init()
        Dim Zeilen = OkUndLog(Öffnen(Of Einstiche)("Z_EI"), Log)
        ' The shaft diameter 20 is drawn as a visible circle of radius 10. The groove diameter 19
        ' is drawn as a hidden circle of radius 9.5.
        Assert.True(Hat(Zeilen, "CIRCLE", "01-SICHTBARE_KANTE", "Radius=10"))
        Assert.True(Hat(Zeilen, "CIRCLE", "03-VERDECKTE_KANTE", "Radius=9.5"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_EINSTICH_", "(300 300 0)"))
        ' The tolerance in the dimension takes the colour of the tolerance dialog.
        Assert.True(Hat(CadLogZeilen(Log), "TextOverride=%%c<>\A0;{\H0.3x; \H2.367x;\C1;\S^f7;}"))
    End Sub

    <Fact>
    Public Sub Einstiche_AutomatischWirdDerAbstandNBemaßt()
        Dim Log = Vorbereiten("300,300")
        Reg.Schreiben(Einstiche.Key, "Wahl1", "471_2")
        Reg.Schreiben(Einstiche.Key, "Wahl2", 2)
        Reg.Schreiben("Einstellungen", "mB", 1)
        OkUndLog(Öffnen(Of Einstiche)("Z_EI"), Log)
        Assert.True(Hat(CadLogZeilen(Log), "TextOverride=(<> n)"))
    End Sub

    <Fact>
    Public Sub Schraffur_SetztMusterUndSchraffiertAmPunkt()
        Dim Log = Vorbereiten("10,10")
        ' The hatch spacing "3" becomes HPSPACE 3. The angle 45° is written in radians, 45 × π /
        ' 180 = 0.7854. The pick (10,10) is passed to _hatch as a LISP point list.
        Reg.Schreiben(Schraffur.Key, "Wahl", 1)
        Reg.Schreiben(Schraffur.Key, "Abstand", "3")
        Reg.Schreiben(Schraffur.Key, "Winkel", 45)
        OkUndLog(Öffnen(Of Schraffur)("Z_SR"), Log)
        Dim Zeilen = CadLogZeilen(Log)
        Assert.Contains("VAR HPSPACE=3", Zeilen)
        Assert.Contains("VAR HPANG=0.7854", Zeilen)
        Assert.True(Hat(Zeilen, "CMD", "_hatch", "(list 10.0 10.0 0.0)"))
    End Sub

    <Fact>
    Public Sub Schraffur_SkizzeMitFaktorNull_WirdGezeichnet()
        Dim Log = Vorbereiten("0,0", "10,0", "10,10")
        Reg.Schreiben(Schraffur.Key, "Wahl", 6)
        Reg.Schreiben(Schraffur.Key, "SkizzenFaktor", 0)
        Dim F = Öffnen(Of Schraffur)("Z_SR")
        ' OK is clicked directly here instead of through OkUndLog, so the check can confirm the
        ' dialog is still open afterwards. The sketch polyline then starts at the first of the
        ' three picks.
        CType(F.Controls.Find("mnuTS", True)(0), ToolStrip).Items("mnuTsOK").PerformClick()
        Assert.True(F.Visible)
        Schließen(F)
        Assert.True(Hat(CadLogZeilen(Log), "ADD ", "LWPOLYLINE", "pts=((0 0 0)"))
    End Sub

    <Fact>
    Public Sub Freistich_SetztKonturInDieGewählteEcke()
        Dim Log = Vorbereiten()
        Assert.True(CAD.Start(False, True))
        ' P holds one point per row, with x in column 0 and y in column 1. The two lines meet at
        ' (50,0): one runs from (0,0) to (50,0) and the other from (50,0) to (50,30).
        Dim P(2, 3) As Double
        P(1, 0) = 50 : P(2, 0) = 50 : P(2, 1) = 30
        Dim Waagrecht = CAD.AddLine(P, 0, 1, 0, 0)
        Dim Senkrecht = CAD.AddLine(P, 1, 2, 0, 0)
        ' The picks file named by PELLATRA_PICKS is overwritten. Each edge is picked by its handle
        ' together with a point on it.
        IO.File.WriteAllLines(Environment.GetEnvironmentVariable("PELLATRA_PICKS"), {Waagrecht.Handle & " 40,0", Senkrecht.Handle & " 50,10"})
        Reg.Schreiben(Freistich.Key, "Wahl", 1)
        Reg.Schreiben(Freistich.Key, "Lpos", 4) ' 18 - 80: R 0,8 x t1 0,3
        Dim Zeilen = OkUndLog(Öffnen(Of Freistich)("S_FS"), Log)
        Assert.True(Hat(Zeilen, "LWPOLYLINE", "01-SICHTBARE_KANTE"))
        Assert.True(Hat(CadLogZeilen(Log), "SET " & Waagrecht.Handle, "Visible=False"))
        Assert.True(Hat(CadLogZeilen(Log), "SET " & Senkrecht.Handle, "Visible=False"))
        ' Both picked edges are hidden and replaced by shortened lines. The horizontal line now
        ' ends at 49.5 and the vertical line at 2.5, which leaves the corner free for the undercut
        ' contour.
        Assert.True(Hat(Zeilen, " LINE ", "01-SICHTBARE_KANTE", "pts=((50 30 0) (50 2.5 0))"))
        Assert.True(Hat(Zeilen, " LINE ", "01-SICHTBARE_KANTE", "pts=((0 0 0) (49.5 0 0))"))
    End Sub

    <Fact>
    Public Sub Rändeln_SetztBezeichnungUndSchraffur()
        Dim Log = Vorbereiten("30,40", "50,60", "35,45")
        Reg.Schreiben(Rändeln.Key, "Wahl", 1)
        OkUndLog(Öffnen(Of Rändeln)("S_RA"), Log)
        Dim Zeilen = CadLogZeilen(Log)
        ' The first two picks, (30,40) and (50,60), become the leader's points.
        Assert.True(Hat(Zeilen, "ADD", "MULTILEADER", "(30 40 0) (50 60 0)"))
        Assert.True(Hat(Zeilen, "TextString=DIN 82-RAA"))
        Assert.True(Hat(Zeilen, "CMD", "_BHATCH"))
    End Sub

    <Fact>
    Public Sub Zentrierbohrung_ZeichnetFormRDerGewähltenZeile()
        Dim Log = Vorbereiten("500,500")
        Reg.Schreiben(Zentrierbohrung.Key, "Wahl", 1)
        Reg.Schreiben(Zentrierbohrung.Key, "Art", 1)
        Reg.Schreiben(Zentrierbohrung.Key, "Lpos", 5) ' d1 4, d2 8,5, t 8,9
        Dim Zeilen = OkUndLog(Öffnen(Of Zentrierbohrung)("S_ZB"), Log)
        ' The form-R contour spans ±4.25, half of d2 8.5, and runs to -8.9, the depth t, along
        ' negative x.
        Assert.True(Hat(Zeilen, "LWPOLYLINE", "(0 4.25 0)", "(-8.9 0 0)", "(0 -4.25 0)"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_ZENTRIERBOHRUNG_", "(500 500 0)"))
    End Sub

    <Fact>
    Public Sub Bohrungen_3D_DrehtDieKonturZumKörper()
        Dim Log = Vorbereiten("40,0,0")
        Reg.Schreiben(Bohrungen.Key, "AnsichtsWahl", 4)
        Reg.Schreiben(Bohrungen.Key, "D1", 20)
        Reg.Schreiben(Bohrungen.Key, "Lg1", 15)
        ' The tip depth is 15 + 10 / tan 59° = 15 + 6.0086 = 21.0086. The half-profile is revolved
        ' about the y axis.
        Reg.Schreiben(Bohrungen.Key, "Ls1", "21,0086")
        Dim Zeilen = OkUndLog(Öffnen(Of Bohrungen)("3_BO"), Log)
        Assert.True(Hat(Zeilen, "3DSOLID", "pts=((0 0 0) (10 0 0) (10 -15 0) (0 -21.0086 0)", "Aus=REVOLVE", "AxisDir=(0 1 0)"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_BOHRUNG_", "(40 0 0)"))
    End Sub

    <Fact>
    Public Sub Gewinde_3D_ZeichnetGewindeAlsKörper()
        Dim Log = Vorbereiten("0,0,0")
        Reg.Schreiben(Gewinde.Key, "Wahl1", 8)
        Dim Zeilen = OkUndLog(Öffnen(Of Gewinde)("3_GE"), Log)
        Assert.True(Hat(Zeilen, "3DSOLID", "Aus=REVOLVE"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_GEWINDE_"))
    End Sub

    <Fact>
    Public Sub GewindeEcht3D_ZiehtProfilEntlangDerWendelUndFügtBlockEin()
        Dim Log = Vorbereiten()
        Reg.Schreiben(GewindeEcht3D.Key, "POS_Browser", "DIN13W")
        Reg.Schreiben(GewindeEcht3D.Key, "KBEZ_DIN13W", 0) ' M 3
        Reg.Schreiben(GewindeEcht3D.Key, "LG", "5,0")
        Reg.Schreiben(GewindeEcht3D.Key, "aGG", 1)
        Dim Zeilen = OkUndLog(Öffnen(Of GewindeEcht3D)("3_GC"), Log)
        ' The helix handle is the second word of its ADD line. The sweep must name that handle as
        ' its path.
        Dim Wendel = Zeilen.First(Function(z) z.Contains(" HELIX ")).Split(" "c)(1)
        Assert.True(Hat(Zeilen, "3DSOLID", "Aus=SWEEP", "Path=" & Wendel))
        Assert.True(Hat(CadLogZeilen(Log), "BOOLEAN", "SUBTRACT"))
        ' The block file is written where _BMINSERT takes it from: the temp folder and the block name.
        Dim Datei As String = Reg.Lesen("Pfad", "Temp") & "ZENDERO__GewindeEcht3D_DIN13 M3x5_0"
        Assert.True(Hat(CadLogZeilen(Log), "CMD", "_BMINSERT", """" & Datei.Replace("\", "\\") & """"))
        Assert.True(Hat(CadLogZeilen(Log), "WBLOCK " & Datei & ".dwg "))
    End Sub

    ' ---- the rules the jobs rest on ----

    <Fact>
    Public Sub Bohrungen_ZweiteStufeBleibtKleinerAlsDieErste()
        Vorbereiten()
        Reg.Schreiben(Bohrungen.Key, "AnsichtsWahl", 5)
        Dim F = Öffnen(Of Bohrungen)("Z_BO")
        F.D1.Value = 16
        F.D2.Value = 20
        ' D2 is held just below D1: 16 - 0.01 = 15.99.
        Assert.Equal(15.99D, F.D2.Value)
        Assert.True(F.Lg2.Value >= F.Lg1.Value)
        Schließen(F)
    End Sub

    <Fact>
    Public Sub Bohrungen_TabellenzeileFülltD1()
        Vorbereiten()
        Reg.Schreiben(Bohrungen.Key, "AnsichtsWahl", 1)
        Reg.Schreiben(Bohrungen.Key, "REIHE", 0) ' fein
        Dim F = Öffnen(Of Bohrungen)("Z_BO")
        ' Row 5 of the fine series is M10. Copying it sets D1 to 10.5 and stores it in German
        ' format as "10,5".
        F.L2.CurrentCell = F.L2.Rows(5).Cells(0) ' M10: 10,5
        F.DatenKopieren.PerformClick()
        Assert.Equal(10.5D, F.D1.Value)
        Assert.Equal("10,5", CStr(Reg.Lesen(Bohrungen.Key, "D1")))
        Schließen(F)
    End Sub

    <Fact>
    Public Sub Gewinde_BohrtiefeWächstMitDerGewindelänge()
        Vorbereiten()
        Reg.Schreiben(Gewinde.Key, "Lw", 0)
        Dim F = Öffnen(Of Gewinde)("Z_GE")
        F.Lg.Value = 15
        ' Raising the thread length to 30 pulls the bore depth up to 30, and the drill depth stays
        ' greater than the bore depth.
        F.GL.Value = 30
        Assert.Equal(30D, F.Lg.Value)
        Assert.True(F.Ls.Value > F.Lg.Value)
        Schließen(F)
    End Sub

    <Fact>
    Public Sub Einstiche_NutdurchmesserHebtDenWellendurchmesser()
        Vorbereiten()
        Reg.Schreiben(Einstiche.Key, "Wahl1", "471_1")
        Dim F = Öffnen(Of Einstiche)("Z_EI")
        F.Eingabe_0.Value = 30
        ' The groove diameter 35 is larger than the shaft diameter 30, so the shaft is lifted to
        ' 35.001.
        F.Eingabe_1.Value = 35
        Assert.Equal(35.001D, F.Eingabe_0.Value)
        Schließen(F)
    End Sub

    <Fact>
    Public Sub Nuten_LängeAußerhalbDerNormWirdRotGezeigt()
        Vorbereiten()
        Reg.Schreiben(Nuten.Key, "L3Pos", 0)
        Reg.Schreiben(Nuten.Key, "L1Pos_0", 7) ' 38 - 44: l 28 bis 140
        Reg.Schreiben(Nuten.Key, "L2Pos_0", 0) ' 6
        Dim F = Öffnen(Of Nuten)("Z_NU")
        ' The length 6 lies outside the row's range of 28 to 140, so it is shown in red. Index 10
        ' is 28, which lies inside the range.
        Assert.Equal(Drawing.Color.Red, F.L2.ForeColor)
        F.L2.SelectedIndex = 10 ' 28
        Assert.Equal(Drawing.Color.Black, F.L2.ForeColor)
        Schließen(F)
    End Sub

    <Fact>
    Public Sub Senkungen_TiefeSenkungVerlängertDieBohrung()
        Vorbereiten()
        Dim F = Öffnen(Of Senkungen)("Z_SE")
        F.L1.Text = "M6"
        F.Lg.Value = 8
        ' A countersink depth of 16 forces the bore depth Lg to at least 16.
        F.t1.Value = 16
        Assert.True(F.Lg.Value >= 16D)
        Schließen(F)
    End Sub

    <Fact>
    Public Sub Freistich_OhneKantenWahlWirdDieKonturEingefügt()
        ' "keine" answers the edge prompt with no edge. The next pick, 70,70, then becomes the
        ' insertion point of the contour block.
        Dim Log = Vorbereiten("keine", "70,70")
        Reg.Schreiben(Freistich.Key, "Wahl", 1)
        Dim Zeilen = OkUndLog(Öffnen(Of Freistich)("S_FS"), Log)
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_Freistich_", "(70 70 0)"))
    End Sub

    <Fact>
    Public Sub Normtabellen_HabenDieSpaltenDieDieDialogeLesen()
        Sp.AktuelleSpracheEinlesen()
        For Each Norm In {"DIN509E", "DIN509F", "DIN509G", "DIN509H"}
            ' The column titles are compared as sets, so their order does not matter. Two of them
            ' are the language-dependent texts Fre(11) and Fre(12).
            Dim Kopf = Listen.FreistichListen(Norm).Überschrift.Split("|"c)
            Assert.Subset(New HashSet(Of String)(Kopf), New HashSet(Of String)({Sp.Fre(11), Sp.Fre(12), "R", "t1", "t2", "f"}))
        Next
        Assert.Contains("d3", Listen.ZentrierbohrungsListen("ISO6411B").Überschrift.Split("|"c))
        Assert.Contains("d5", Listen.ZentrierbohrungsListen("ISO6411C").Überschrift.Split("|"c))
        Assert.Equal({"G", "d1", "d2", "t1"}, Listen.SenkungsListen("DIN9741m").Überschrift.Split("|"c))
        Assert.Equal(7, Listen.NutenListen(1).Überschrift.Split("|"c).Length)
    End Sub

    <Fact>
    Public Sub Bohrbild3DUmbenennen_BenenntZeichnungBildUndTextUm()
        Vorbereiten()
        ' A GUID folder name keeps each run's files apart from earlier runs.
        Dim Ordner = IO.Path.Combine(IO.Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(Ordner)
        For Each Endung In {".dwg", ".wmf", ".txt"}
            IO.File.WriteAllText(Ordner & "Flansch" & Endung, Endung)
        Next
        Reg.Schreiben("Pfad", "DWG3D", Ordner)
        ' The timer hands the rename dialog over while 3_BB waits for it, the same way MitFenster
        ' does. It checks the suggested name, then appends "/DN50" and presses OK.
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 Dim D = Application.OpenForms.OfType(Of Bohrbild3Dumbenennen)().FirstOrDefault(Function(x) x.Visible)
                                 If D Is Nothing Then Return
                                 Uhr.Stop()
                                 Assert.Equal("Flansch", D.Eingabe.Text)
                                 D.Eingabe.AppendText("/DN50")
                                 D.OK_Button.PerformClick()
                             End Sub
        Uhr.Start()
        Fu.StarteBefehl("", "3_BB", "")
        Uhr.Dispose()
        ' The slash is no file-name character; the dialog drops it as it is typed.
        Assert.Equal({"FlanschDN50.dwg", "FlanschDN50.txt", "FlanschDN50.wmf"}, IO.Directory.GetFiles(Ordner).Select(Function(x) IO.Path.GetFileName(x)).OrderBy(Function(x) x).ToArray)
    End Sub

End Class
