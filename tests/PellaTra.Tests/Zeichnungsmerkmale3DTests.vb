' Tests of the 3D palette codes that open the drawing-feature dialogs in their 3D views
' (3_GZ, 3_NT, 3_SE, 3_EI), then the rules the countersink and undercut tables rest on.
' 3_FS, 3_RA and 3_ZB open the same dialogs as S_FS, S_RA and S_ZB, which have no 3D view.
Partial Public Class ZeichnungsmerkmaleTests

    ' ---- one test a 3D job ----

    <Fact>
    Public Sub Gewinde_3D_ZapfenWirdZumKörperGedreht()
        Dim Log = Vorbereiten("100,100,0")
        Reg.Schreiben(Gewinde.Key, "Wahl1", 4)
        Reg.Schreiben(Gewinde.Key, "GA", 0)
        Reg.Schreiben(Gewinde.Key, "GA0Pos", 5) ' M 10
        Reg.Schreiben(Gewinde.Key, "Lw", 0)
        Reg.Schreiben(Gewinde.Key, "Gl", 20)
        Reg.Schreiben(Gewinde.Key, "Lg", 30)
        Dim Zeilen = OkUndLog(Öffnen(Of Gewinde)("3_GZ"), Log)
        Assert.True(Hat(Zeilen, "3DSOLID", "(4.188 -20 0) (4.188 -30 0) (0 -3", "Aus=REVOLVE"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_GEWINDE_", "(100 100 0)"))
    End Sub

    <Fact>
    Public Sub Nuten_3D_ExtrudiertDieTascheUmDieTiefe()
        Dim Log = Vorbereiten("200,100,0")
        Reg.Schreiben(Nuten.Key, "Wahl1", 6)
        Reg.Schreiben(Nuten.Key, "Wahl2", 1)
        Reg.Schreiben(Nuten.Key, "Lw", 0)
        Reg.Schreiben(Nuten.Key, "Tw", 0)
        Reg.Schreiben(Nuten.Key, "Ein_0", 8)
        Reg.Schreiben(Nuten.Key, "Ein_1", 40)
        Reg.Schreiben(Nuten.Key, "Ein_2", 4)
        Dim Zeilen = OkUndLog(Öffnen(Of Nuten)("3_NT"), Log)
        Reg.Schreiben(Nuten.Key, "Wahl1", 1)
        Assert.True(Hat(Zeilen, "3DSOLID", "pts=((4 4 0) (4 -4 0) (44 -4 0) (44 4 0)", "Aus=EXTRUDE", "Height=-4"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_NUT_", "(200 100 0)"))
    End Sub

    <Fact>
    Public Sub Senkungen_3D_DrehtDieKegelsenkungZumKörper()
        Dim Log = Vorbereiten("500,100,0")
        Dim Wahl = Reg.Lesen(Senkungen.Key, "Wahl")
        Dim F = Öffnen(Of Senkungen)("3_SE")
        F.L.SelectedNode = F.L.Nodes.Find("DIN74Em_4", True)(0)
        F.L1.Text = "M12" ' DIN 74 E m: d1 13,5, d2 24, 75°
        F.Lg.Value = 15
        Dim Zeilen = OkUndLog(F, Log)
        Reg.Schreiben(Senkungen.Key, "Wahl", Wahl)
        ' The cone keeps the table's 75°: depth 5,25 / tan 37,5° = 6,8419.
        Assert.True(Hat(Zeilen, "3DSOLID", "pts=((0 0 0) (12 0 0) (6.75 -6.8419 0) (6.75 -15 0) (0 -15 0)", "Aus=REVOLVE"))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_SENKUNG_", "(500 100 0)"))
    End Sub

    <Fact>
    Public Sub Einstiche_3D_ZiehtDenRingAbUndFügtEinenKörperEin()
        Dim Log = Vorbereiten("600,100,0")
        Reg.Schreiben(Einstiche.Key, "Wahl1", "471_4")
        Reg.Schreiben(Einstiche.Key, "Ein_10", 30)
        Reg.Schreiben(Einstiche.Key, "Ein_11", "28,5")
        Reg.Schreiben(Einstiche.Key, "Ein_12", "1,6")
        Dim Zeilen = OkUndLog(Öffnen(Of Einstiche)("3_EI"), Log)
        Assert.True(Hat(CadLogZeilen(Log), "BOOLEAN", "SUBTRACT"))
        ' The subtracted ring is used up; only the grooved shaft goes into the block.
        Assert.Single(CadLogZeilen(Log).Where(Function(z) z.StartsWith("COPY ") AndAlso z.Contains("space=ZENDERO_EINSTICH_")))
        Assert.True(Hat(Zeilen, "INSERT", "ZENDERO_EINSTICH_", "(600 100 0)"))
    End Sub

    ' ---- the rules the tables rest on ----

    <Fact>
    Public Sub Senkungen_JedeAngeboteneNormHatIhreTabelle()
        Vorbereiten()
        Dim Wahl = Reg.Lesen(Senkungen.Key, "Wahl")
        Dim F = Öffnen(Of Senkungen)("Z_SE")
        For Each Norm As TreeNode In F.L.Nodes.Cast(Of TreeNode)().ToArray
            F.L.SelectedNode = Norm.Nodes(Norm.Name & "_1")
            Assert.True(F.L2.Rows.Count > 0, Norm.Name)
            For Each Spalte In {"d1", "d2", "t1"}
                Assert.True(F.L2.Columns.Contains(Spalte), Norm.Name & " " & Spalte)
            Next
        Next
        Schließen(F)
        Reg.Schreiben(Senkungen.Key, "Wahl", Wahl)
    End Sub

    <Fact>
    Public Sub Freistich_FindetDenDurchmesserbereichAuchAufEnglisch()
        Dim Log = Vorbereiten("keine", "5,5,5")
        Reg.Schreiben("Einstellungen", "SpracheNr", 1)
        Try
            Sp.AktuelleSpracheEinlesen()
            Reg.Schreiben(Freistich.Key, "Wahl", 1)
            Reg.Schreiben(Freistich.Key, "Lpos", 4) ' 18 - 80
            Dim F = Öffnen(Of Freistich)("3_FS")
            Assert.Equal("over:18", F.über.Text)
            Assert.True(Hat(OkUndLog(F, Log), "INSERT", "ZENDERO_Freistich_", "(5 5 5)"))
        Finally
            Reg.Schreiben("Einstellungen", "SpracheNr", 0)
            Sp.AktuelleSpracheEinlesen()
        End Try
    End Sub

End Class
