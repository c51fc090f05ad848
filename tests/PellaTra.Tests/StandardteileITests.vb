' Tests of standard parts I: each dialog opened through Fu.StarteBefehl as the palette does, a size
' chosen through the registry values it reads, OK, and the BricsCAD stand-in's log read; then the rules the
' jobs rest on. The program works in German number format (decimal comma in its tables).
Public Class StandardteileITests

    Private Shared Function Vorbereiten(ParamArray picks() As String) As String
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Programmstart.Init()
        Sp.AktuelleSpracheEinlesen()
        Reg.Schreiben("Einstellungen", "aB", 0)
        Reg.Schreiben("Einstellungen", "mM", 0)
        Reg.Schreiben("Einstellungen", "vZ", 0)
        Definitionen.BCadObj = Nothing
        Return NeuesCadLog(picks)
    End Function

    ''' <summary>Presses OK in the dialog's tool strip, closes it and returns the ADD lines of the log.</summary>
    Private Shared Function OkUndLog(F As Form, Log As String) As String()
        CType(F.Controls.Find("mnuTS", True)(0), ToolStrip).Items("mnuTsOK").PerformClick()
        Schließen(F)
        Return CadLogZeilen(Log).Where(Function(z) z.StartsWith("ADD ")).ToArray
    End Function

    Private Shared Sub Schließen(F As Form)
        F.Close()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Scheiben_ZeichnetGewählteGrößeUndAnsicht()
        Dim Log = Vorbereiten("100,50")
        ' ISO 7089 view 1, row 14 of its table (M 12: d2 24, s 2.5).
        Reg.Schreiben("Scheiben1", "Wahl", "0♪ISO7089|1|14♪ISO7090|1|14♪ISO7091|1|4♪ISO7092|1|14♪ISO7093|1|9♪DIN6916|1|0")
        Dim F = Öffnen(Of Scheiben)("M_SC")
        Assert.Equal("M 12", F.L1.Text)
        Dim Zeilen = OkUndLog(F, Log)
        Assert.Contains(Zeilen, Function(z) z.Contains("LWPOLYLINE") AndAlso z.Contains("pts=((-12 0 0) (12 0 0) (12 -2,5 0) (-12 -2,5 0))".Replace(",", ".")))
        Assert.Contains(CadLogZeilen(Log), Function(z) z.Contains("ZENDERO_TEILE_NR OBVAZA|007089 12"))
        Assert.Contains(CadLogZeilen(Log), Function(z) z.Contains(" INSERT ") AndAlso z.Contains("ZENDERO_SCHEIBEN_") AndAlso z.Contains("(100 50 0)"))
    End Sub

    <Fact>
    Public Sub Muttern_ZeichnetGrößeDerGewindeliste()
        Dim Log = Vorbereiten("0,0")
        ' DIN 934, view 2, coarse thread; the saved row 9 of the rows matching thread list 1 is M 12 (m 10, Sw 19).
        Reg.Schreiben("Muttern", "KeyBrowserAk", "DIN934_2_G1")
        Reg.Schreiben("Muttern", "GW", 1)
        Reg.Schreiben("Muttern", "DIN934_G1", 9)
        Dim F = Öffnen(Of Muttern)("M_MU")
        Assert.Equal("M 12", F.L1.Text)
        Dim Zeilen = OkUndLog(F, Log)
        Assert.NotEmpty(Zeilen)
        ' View 2 is the side view across the flats: half-width Sw/2 = 9.5, height m = 10.
        Assert.Contains(Zeilen, Function(z) z.Contains("LWPOLYLINE") AndAlso z.Contains("(9.5 10 0)"))
    End Sub

    <Fact>
    Public Sub Sicherungen_ZeichnetVorgabe()
        Dim Log = Vorbereiten("0,0")
        Reg.Schreiben("M_SSI", "Wahl", "0♪DIN127A|1|7♪DIN127B|1|7♪DIN7980|1|4♪DIN6797A|4|4♪DIN6797J|4|4♪DIN6797V|4|4")
        Dim F = Öffnen(Of Sicherungen)("M_SSI")
        Dim Zeilen = OkUndLog(F, Log)
        Assert.NotEmpty(Zeilen)
        Assert.Contains(CadLogZeilen(Log), Function(z) z.StartsWith("NEW AcDbBlockTableRecord ZENDERO_"))
    End Sub

    <Fact>
    Public Sub Sechskantschrauben_ZeichnetGrößeUndLänge()
        Dim Log = Vorbereiten("0,0")
        ' ISO 4014, view 1, row 10 (M 12, k 7.5, s 18), length entry 18 (80).
        Reg.Schreiben("Sechskantschrauben", "Wahl", "0♪ISO4014|1|10|18♪ISO4017|1|9|22♪ISO7417|1|0|6♪ISO8076|1|2|2♪ISO8765|1|2|2")
        Dim F = Öffnen(Of Sechskantschrauben)("M_SA")
        Assert.Equal("M 12", F.L1.Text)
        Assert.Equal("80", F.L3.Text)
        Dim Zeilen = OkUndLog(F, Log)
        ' The shank (d/2 = 6) is chamfered to the thread core d3/2 = 4.9265 at -80; the corner size
        ' e = 1.1544 * 18 gives the head's half-width 20.779 / 2.
        Assert.Contains(Zeilen, Function(z) z.Contains("LWPOLYLINE") AndAlso z.Contains("(6 -78.9265 0) (4.9265 -80 0)") AndAlso z.Contains("(10.3895 7.109 0)"))
    End Sub

    <Fact>
    Public Sub Sechskantschrauben_KopfschnittOhneÜberkreuzung()
        Dim Log = Vorbereiten("0,0")
        ' ISO 7417, view 3 (section through the head), row 0: the bearing face Dw 20 is 1 high.
        Reg.Schreiben("Sechskantschrauben", "Wahl", "2♪ISO4014|1|10|18♪ISO4017|1|9|22♪ISO7417|3|0|6♪ISO8076|1|2|2♪ISO8765|1|2|2")
        Dim F = Öffnen(Of Sechskantschrauben)("M_SA")
        Dim Zeilen = OkUndLog(F, Log)
        ' The outline runs down the right side, round the bearing face and up the left side.
        Assert.Contains(Zeilen, Function(z) z.Contains("LWPOLYLINE") AndAlso z.Contains("(12.6985 1 0) (10 1 0) (10 0 0) (-10 0 0) (-10 1 0) (-12.6985 1 0)"))
    End Sub

    <Fact>
    Public Sub Senkschrauben_ZeichnetGrößeUndLänge()
        Dim Log = Vorbereiten("0,0")
        ' ISO 2009, coarse thread, view 1, row 4 and length entry 5 (inside lmin..lmax).
        Reg.Schreiben("SchraubenSS", "Wahl", "0♪ISO2009|1|1|4|5♪ISO2009|2|1|0|0♪ISO2010|1|1|0|0♪ISO2010|2|1|0|0♪ISO10642|1|1|0|0♪ISO10642|2|1|0|0")
        Dim F = Öffnen(Of Senkschrauben)("M_SS")
        Dim Länge As String = F.L3.Text
        Dim Zeilen = OkUndLog(F, Log)
        Assert.Contains(Zeilen, Function(z) z.Contains("LWPOLYLINE") AndAlso z.Contains(" -" & Länge & " 0)"))
    End Sub

    <Fact>
    Public Sub Gewindestift_ZeichnetVorgabe()
        Dim Log = Vorbereiten("0,0")
        Reg.Schreiben("Gewindestift", "Wahl", "0♪ISO4026|1|1|7|7♪ISO4026|2|1|0|5♪ISO4027|1|1|7|7♪ISO4027|2|1|0|5♪ISO4028|1|1|7|7♪ISO4028|2|1|0|5♪ISO4029|1|1|7|7♪ISO4029|2|1|0|5♪ISO4766|1|1|0|0♪ISO4766|2|1|0|0♪ISO7434|1|1|0|0♪ISO7434|2|1|0|0♪ISO7435|1|1|0|0♪ISO7435|2|1|0|0♪ISO7436|1|1|0|0♪ISO7436|2|1|0|0♪ISO2342|1|1|0|0♪ISO2342|2|1|0|0")
        Dim F = Öffnen(Of Gewindestift)("M_GS")
        ' View 1 is drawn as the side view (the outline with the length), view 2 as the top view.
        Assert.Equal({"Seitenansicht", "Draufsicht"}, {F.L.Nodes.Find("ISO4026_1", True)(0).Text, F.L.Nodes.Find("ISO4026_2", True)(0).Text})
        Dim Zeilen = OkUndLog(F, Log)
        Assert.Contains(Zeilen, Function(z) z.Contains("LWPOLYLINE"))
    End Sub

    <Fact>
    Public Sub Gewindestift_SchlitzlinienTragenTeilenummer()
        Dim Log = Vorbereiten("0,0")
        ' ISO 4766 (record 8), view 2: the top view, whose slot is two lines.
        Reg.Schreiben("Gewindestift", "Wahl", "8♪ISO4026|1|1|7|7♪ISO4026|2|1|0|5♪ISO4027|1|1|7|7♪ISO4027|2|1|0|5♪ISO4028|1|1|7|7♪ISO4028|2|1|0|5♪ISO4029|1|1|7|7♪ISO4029|2|1|0|5♪ISO4766|1|2|0|0♪ISO4766|2|1|0|0♪ISO7434|1|1|0|0♪ISO7434|2|1|0|0♪ISO7435|1|1|0|0♪ISO7435|2|1|0|0♪ISO7436|1|1|0|0♪ISO7436|2|1|0|0♪ISO2342|1|1|0|0♪ISO2342|2|1|0|0")
        Dim F = Öffnen(Of Gewindestift)("M_GS")
        Dim Linien = OkUndLog(F, Log).Where(Function(z) z.Contains(" LINE ")).Select(Function(z) z.Split(" "c)(1)).ToArray
        Assert.Equal(2, Linien.Length)
        Assert.All(Linien, Sub(h) Assert.Contains(CadLogZeilen(Log), Function(z) z.StartsWith("XDATA " & h & " ") AndAlso z.Contains("OBVAZA|004766")))
    End Sub

    <Fact>
    Public Sub Sicherungsringe_ZeichnetRingAusDerEinstichtabelle()
        Dim Log = Vorbereiten("0,0")
        ' DIN 471, view 1, row 4 (d1 14, d5 1.7).
        Reg.Schreiben("Sicherungsringe", "Wahl", "0♪DIN471|1|4♪DIN471-S|4|6♪DIN471-S06|1|0♪DIN471-S30|4|2♪DIN472|1|12♪DIN472-S|1|0")
        Dim F = Öffnen(Of Sicherungsringe)("M_SR")
        Assert.Equal("14", F.L1.Text)
        ' The last column is d1 + 2 a: 14 + 2 * 3.5 = 21.
        Assert.Equal("21,0", F.L2.Rows(4).Cells(8).Value)
        Dim Zeilen = OkUndLog(F, Log)
        Assert.Contains(Zeilen, Function(z) z.Contains("CIRCLE") AndAlso z.Contains("Radius=0.85"))
    End Sub

    ' ---- rules the jobs rest on ----

    <Fact>
    Public Sub Dialoge_SchließenUndWiederÖffnen()
        ' Under Mono the size grid raises SelectionChanged while the closing form is freed; the dialog
        ' must still be disposed, so the palette item opens a new one.
        Vorbereiten()
        Reg.Schreiben("Sicherungsringe", "Wahl", "0♪DIN471|1|4♪DIN471-S|4|6♪DIN471-S06|1|0♪DIN471-S30|4|2♪DIN472|1|12♪DIN472-S|1|0")
        For Each Code In {"M_SC", "M_MU", "M_SSI", "M_SA", "M_SS", "M_GS", "M_SR"}
            Dim Erst As Form = Öffnen(Of Form)(Code)
            Schließen(Erst)
            Assert.True(Erst.IsDisposed, Code)
            Assert.DoesNotContain(Erst, Application.OpenForms.Cast(Of Form))
            Dim Zweit As Form = Öffnen(Of Form)(Code)
            Assert.NotSame(Erst, Zweit)
            Assert.Equal(Erst.GetType, Zweit.GetType)
            Schließen(Zweit)
        Next
    End Sub

    <Fact>
    Public Sub Sicherungsringe_AusführungOhneTabelleLiestLeer()
        ' The heavy and special ring types have no table: the list reads empty, which the dialog
        ' shows as an empty size list (no throw), and OK then draws nothing.
        For Each Norm In {"DIN471-S", "DIN471-S06", "DIN471-S30", "DIN472-S"}
            Assert.Equal("", Listen.EinstichListen(Norm).Daten)
        Next
    End Sub

    <Fact>
    Public Sub Scheiben_NormknotenZeichnetNichts()
        Dim Log = Vorbereiten("0,0")
        Dim F = Öffnen(Of Scheiben)("M_SC")
        F.L.SelectedNode = F.L.Nodes(0)
        Assert.Empty(OkUndLog(F, Log))
    End Sub

    <Fact>
    Public Sub Muttern_ListetNurGrößenDerGewindeart()
        Vorbereiten()
        Reg.Schreiben("Muttern", "KeyBrowserAk", "DIN934_1_G2")
        Reg.Schreiben("Muttern", "GW", 2)
        Dim F = Öffnen(Of Muttern)("M_MU")
        ' Fine thread: only the "d x P" rows of DIN 934 are listed.
        Assert.True(F.L1.Items.Count > 0)
        Assert.All(F.L1.Items.Cast(Of String), Sub(s) Assert.Contains("x", s))
        Schließen(F)
    End Sub

    <Fact>
    Public Sub Gewindelisten_RegelFeinRohr()
        Dim Regel = Listen.GewindeListen(Listen.Gewindeart.DIN13)
        Dim M12 = Regel.LG.First(Function(g) g.nd = "12")
        Assert.Equal(1.75, M12.P)
        Assert.Equal(12 - 1.226869 * 1.75, M12.BolzenAußen, 3)
        Assert.Equal(12 - 1.082532 * 1.75, M12.MutterKern, 3)
        Assert.Contains(Listen.GewindeListen(Listen.Gewindeart.DIN13Fein).LG, Function(g) g.nd = "10x1,25" AndAlso g.P = 1.25)
        Dim R1 = Listen.GewindeListen(Listen.Gewindeart.ISO1).LG.First(Function(g) g.nd = "1")
        Assert.Equal(33.249, R1.MutterAußen, 3)
        Assert.Equal(55, R1.Flankenwinkel)
    End Sub

End Class
