' Tests of the options: layer manager, layer pages, reference list, text editor with
' find/replace and print, online library.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection

Public Class OptionenTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this setup runs before each one. It reads
    ''' language 0 and asserts that the read succeeds, then closes every open form except Übersicht.
    ''' Öffnen relies on that cleanup, because its Single call throws if an earlier test left a
    ''' second form of the same type open.
    ''' </summary>
    Public Sub New()
        Programmstart.Init()
        Reg.Schreiben("Einstellungen", "SpracheNr", 0)
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Lizenz.VersionsArtPrüfen(True)
        For Each F In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not TypeOf x Is Übersicht).ToList()
            F.Close()
        Next
    End Sub

    ''' <summary>
    ''' Starts a command by its code, lets the message loop run so the form loads and shows, then
    ''' returns the only open form of type T. It fails if that form did not open or is open twice.
    ''' </summary>
    Private Shared Function Öffnen(Of T As Form)(Code As String) As T
        Fu.StarteBefehl("", Code, "")
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>
    ''' Clears the drawing object first, so CAD.Start makes a new connection, and asserts that the
    ''' connection succeeded.
    ''' </summary>
    Private Shared Sub Verbinden()
        Definitionen.BCadObj = Nothing
        Assert.True(CAD.Start(False, True))
    End Sub

    ''' <summary>
    ''' Puts the layer options into a known state before each layer test.
    ''' </summary>
    Private Shared Sub LayerGrundstellung()
        Definitionen.BCadObj = Nothing ' a new, empty drawing: the layers made here are not there yet
        ' True rewrites every layer preset, including ones changed in the registry, as
        ' Layervorgaben_NurFehlendeOderAlleNeu shows.
        PellaTra.My.MyProject.Forms.LV.LayerVorgaben(True)
        ' Background choice 1 is what later produces BKGCOLOR=250 in the log.
        Reg.Schreiben(LV.Key, "W", 1)
        Reg.Schreiben(LV.Key, "LinieGruppe", 0)
        ' Page number "00" is why the layer names created in these tests end in 00.
        Reg.Schreiben("LSNr", "NZ", "00")
    End Sub

    <Fact>
    Public Sub Layerverwaltung_LiniengruppeUndLayerErstellen()
        LayerGrundstellung()
        Dim Log = NeuesCadLog()
        Dim F = Öffnen(Of LV)(LV.StartCode)
        Try
            ' Line group 2 (GR050): the drawing is reached, background for choice 1 (SH).
            F.LG_2.Checked = True
            ' Checking the radio button is enough to store the line group; no other step is
            ' needed.
            Assert.Equal(2, CInt(Reg.Lesen(LV.Key, "LinieGruppe")))
            Assert.Contains("VAR BKGCOLOR=250", CadLogZeilen(Log))
            ' Row 3 (hidden edge) and row 5 (centre line) become layers on the working page.
            For Each Nr In {3, 5}
                ' Each row is selected and created in turn, so two separate create runs are
                ' logged.
                F.L.Rows(Nr).Selected = True
                F.mnuLErstellen.PerformClick()
            Next
            Dim Z = CadLogZeilen(Log)
            Assert.Contains("NEW AcDbLayerTableRecord 03-VERDECKTE_KANTE_00", Z)
            ' The two rows get different lineweights, 35 and 25, so both values must appear.
            Assert.Contains(Z, Function(x) x.EndsWith(" Lineweight=35"))
            Assert.Contains(Z, Function(x) x.EndsWith(" Lineweight=25"))
            Assert.Contains("NEW AcDbLayerTableRecord 05-MITTELLINIE_____00", Z)
            ' The current layer follows the last layer created, here row 5.
            Assert.Equal("VAR CLAYER=05-MITTELLINIE_____00", Z.Last(Function(x) x.StartsWith("VAR CLAYER")))
            ' Choice 2 (WH) updates the layers in the drawing: white background.
            GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.W, {New ToolStripItemClickedEventArgs(F.W2)})
            Assert.Equal(2, CInt(Reg.Lesen(LV.Key, "W")))
            Assert.Equal("VAR BKGCOLOR=255", CadLogZeilen(Log).Last(Function(x) x.StartsWith("VAR BKGCOLOR")))
        Finally
            ' Closing in Finally keeps later tests' Single lookups from finding this form.
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Layerverwaltung_ErstellenGleichNachDemÖffnen()
        LayerGrundstellung()
        Dim Log = NeuesCadLog()
        Dim F = Öffnen(Of LV)(LV.StartCode)
        Try
            ' Nothing has reached the drawing before: Erstellen connects itself.
            F.L.Rows(3).Selected = True
            F.mnuLErstellen.PerformClick()
            Assert.Contains("NEW AcDbLayerTableRecord 03-VERDECKTE_KANTE_00", CadLogZeilen(Log))
            Assert.Equal("VAR CLAYER=03-VERDECKTE_KANTE_00", CadLogZeilen(Log).Last(Function(x) x.StartsWith("VAR CLAYER")))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Layerseiten_NeueSeiteUndSetzen()
        LayerGrundstellung()
        Dim Log = NeuesCadLog()
        ' The layer page form is only opened after an explicit connection.
        Verbinden()
        Dim F = Öffnen(Of LSV)(LSV.StartCode)
        Try
            ' Setting SelectedItem runs the selection handler, which creates the whole page.
            ' Sixteen layer records are logged, all ending in the page number 03.
            F.L_Neu.SelectedItem = "03"
            Dim Neu = CadLogZeilen(Log).Where(Function(x) x.StartsWith("NEW AcDbLayerTableRecord")).ToList()
            Assert.Equal(16, Neu.Count)
            Assert.All(Neu, Sub(x) Assert.EndsWith("03", x))
            Assert.Equal("03", CStr(Reg.Lesen("LSNr", "NZ")))
            ' A newly created page is then offered in the list for setting pages.
            Assert.Contains("03", F.L_Setzen.Items.Cast(Of String)())
            F.L_Neu.SelectedItem = "07"
            ' Choosing page 07 makes that page's special layer current.
            Assert.Equal("VAR CLAYER=00-SONDERLAYER_____07", CadLogZeilen(Log).Last(Function(x) x.StartsWith("VAR CLAYER")))
            F.L_Setzen.SelectedItem = "03"
            ' L_Setzen only switches the current layer to page 03, and NZ afterwards reads 03.
            Assert.Equal("VAR CLAYER=00-SONDERLAYER_____03", CadLogZeilen(Log).Last(Function(x) x.StartsWith("VAR CLAYER")))
            Assert.Equal("03", CStr(Reg.Lesen("LSNr", "NZ")))
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Referenzliste_TeileEintragenDoppelteUndZuordnen()
        ' A unique folder per run keeps KundenRefListe.txt from an earlier run out of this test.
        Dim Ordner = Path.Combine(Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N"))
        ' The old data path is kept so Finally can restore it for other tests.
        Dim Pfad = Reg.Lesen("Pfad", "ProgrammDaten")
        ' The path is stored with a trailing backslash.
        Reg.Schreiben("Pfad", "ProgrammDaten", Ordner & "\")
        Reg.Schreiben(Referenzliste.Key, "RefKunden", 1)
        ' "*" is the answer the later entity pick receives.
        Dim Log = NeuesCadLog("*")
        Verbinden()
        ' The line's Handle identifies it in the XDATA log entry checked at the end.
        Dim Linie = BCadObj.ActiveDocument.ModelSpace.AddLine(New Double() {0, 0, 0}, New Double() {20, 0, 0})
        Dim F = Öffnen(Of Referenzliste)(Referenzliste.StartCode)
        Try
            Dim G = F.KuListeTeile
            ' Goes through the same cell edit steps a user's typing takes, so the grid's
            ' validation and save handlers run.
            Dim Eintragen = Sub(Zeile As Integer, Spalte As String, Wert As String)
                                G.CurrentCell = G.Rows(Zeile).Cells(Spalte)
                                G.BeginEdit(True)
                                G.EditingControl.Text = Wert
                                G.EndEdit()
                            End Sub
            ' The length is typed with a decimal comma; the file then holds 20.5 with a point.
            Eintragen(0, "KuTeileNr", "4711") : Eintragen(0, "KuTeileMaß", "M8x20") : Eintragen(0, "KuLänge", "20,5")
            Eintragen(1, "KuTeileNr", "4712") : Eintragen(1, "KuTeileMaß", "M10x30")
            Dim Datei = Path.Combine(Ordner, "KundenRefListe.txt")
            ' Each finished row is already in the file when the edits are done: one line per part,
            ' fields separated by tabs.
            Dim Z = File.ReadAllLines(Datei)
            Assert.Equal(2, Z.Length)
            Assert.StartsWith("4711" & vbTab & "M8x20", Z(0))
            Assert.Contains(vbTab & "20.5" & vbTab, Z(0))
            Assert.StartsWith("4712" & vbTab & "M10x30", Z(1))
            ' A part number already in the list is refused.
            Eintragen(2, "KuTeileMaß", "M12")
            ' Meldung returns the message the action shows. The duplicate 4711 gives the Ref(18)
            ' text, and the cell is set to "???".
            Assert.Equal(Sp.Ref(18), Meldung(Sub() Eintragen(2, "KuTeileNr", "4711")))
            Assert.Equal("???", G.Rows(2).Cells("KuTeileNr").Value)
            ' The selected part number goes to the entities the user picks ("*": all).
            G.ClearSelection() : G.Rows(0).Selected = True
            F.mnuTsOK.PerformClick()
            ' The XDATA holds number, size and length joined by blanks, with the length again
            ' written with a point.
            Assert.Contains(CadLogZeilen(Log), Function(x) x.StartsWith("XDATA " & Linie.Handle) AndAlso x.Contains("4711 M8x20 20.5"))
        Finally
            F.Close()
            Reg.Schreiben("Pfad", "ProgrammDaten", Pfad)
        End Try
    End Sub

    <Fact>
    Public Sub Referenzliste_KundenlisteBleibtBeimÖffnenUndSchließen()
        Dim Ordner = Path.Combine(Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N"))
        Dim Pfad = Reg.Lesen("Pfad", "ProgrammDaten")
        Reg.Schreiben("Pfad", "ProgrammDaten", Ordner & "\")
        Directory.CreateDirectory(Ordner)
        Dim Datei = Path.Combine(Ordner, "KundenRefListe.txt")
        ' The file exists before the form opens, so the grid is filled from it.
        File.WriteAllLines(Datei, {"KT-4711" & vbTab & "M8x40"}, System.Text.Encoding.UTF8)
        Dim F = Öffnen(Of Referenzliste)(Referenzliste.StartCode)
        Try
            ' Neither reading the list on opening nor closing the window writes the file anew.
            Assert.Equal("KT-4711", F.KuListeTeile.Rows(0).Cells("KuTeileNr").Value)
            F.Close()
            ' After opening and closing, the file still holds its single original line.
            Assert.StartsWith("KT-4711" & vbTab & "M8x40", File.ReadAllLines(Datei).Single())
        Finally
            F.Close()
            Reg.Schreiben("Pfad", "ProgrammDaten", Pfad)
        End Try
    End Sub

    <Fact>
    Public Sub Editor_SuchenErsetzenUndDrucken()
        Dim F = Öffnen(Of Editor)(Editor.StartCode)
        Try
            F.rtbDoc.Text = "Schraube M8x20 DIN 912" & vbLf & "Mutter M8 DIN 934" & vbLf & "Scheibe 8,4 DIN 125"
            ' Art "E" opens the dialog in replace mode; the Suchen test below uses "S" and the
            ' replace box is hidden there.
            Reg.Schreiben("EdSE", "Art", "E")
            Reg.Schreiben("EdSE", "EText", "")
            Dim S = PellaTra.My.MyProject.Forms.SuchenErsetzen
            S.Show()
            S.Such.Text = "M8"
            S.Ersetz.Text = ""
            ' An empty replacement text is refused with a message and nothing changes.
            S.ErsetzenB.PerformClick()
            Assert.Equal("Kein Text zum ersetzen vorhanden", S.FehlerText.Text)
            S.Ersetz.Text = "M10"
            ' "M8" occurs twice, so two clicks replace and the third reaches the end of the
            ' document.
            For i = 1 To 3
                S.ErsetzenB.PerformClick()
            Next
            Assert.Equal("Schraube M10x20 DIN 912" & vbLf & "Mutter M10 DIN 934" & vbLf & "Scheibe 8,4 DIN 125", F.rtbDoc.Text)
            Assert.Equal("Das Ende des Dokuments wurde erreicht", S.FehlerText.Text)
            ' The replacement text used is stored in the registry.
            Assert.Equal("M10", CStr(Reg.Lesen("EdSE", "EText")))
            S.Close()

            ' Printing goes page by page until every character is out.
            F.rtbDoc.Text = String.Join(vbLf, Enumerable.Range(1, 200).Select(Function(n) "Position " & n))
            Dim Seiten As Integer, Nächstes As Integer
            ' A bitmap's Graphics serves as the page surface, so no printer is needed.
            Using Bild As New Bitmap(850, 1100), G = Graphics.FromImage(Bild)
                Do
                    Dim e As New PrintPageEventArgs(G, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New PageSettings)
                    Dim Vorher = Nächstes
                    ' Print returns the index of the first character not yet printed. The next
                    ' page starts there, and the assertion stops the loop if a page prints
                    ' nothing.
                    Nächstes = F.rtbDoc.Print(Nächstes, F.rtbDoc.TextLength, e)
                    Assert.True(Nächstes > Vorher)
                    Seiten += 1
                Loop While Nächstes < F.rtbDoc.TextLength
            End Using
            Assert.True(Seiten > 1)
            ' When the loop ends, every character has been printed: the last index equals the text
            ' length.
            Assert.Equal(F.rtbDoc.TextLength, Nächstes)
        Finally
            F.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Ersetzen_AndereSchreibweiseUndTrefferDirektDahinter()
        Dim F = Öffnen(Of Editor)(Editor.StartCode)
        Try
            ' Matching ignores case. After "m8" is replaced, the next match starts right after the
            ' inserted text, giving "M10M10".
            F.rtbDoc.Text = "m8M8 DIN 912"
            Reg.Schreiben("EdSE", "Art", "E")
            Dim S = PellaTra.My.MyProject.Forms.SuchenErsetzen
            S.Show()
            S.Such.Text = "M8"
            S.Ersetz.Text = "M10"
            For i = 1 To 3
                S.ErsetzenB.PerformClick()
            Next
            Assert.Equal("M10M10 DIN 912", F.rtbDoc.Text)
            S.Close()
        Finally
            F.Close()
        End Try
    End Sub

    ''' <summary>Needs the local server of stubs/sftp/start.sh (started by .ci/run) and its settings.</summary>
    <Fact>
    Public Sub OnlineBibliothek_OrdnerListeVorschauUndDemo()
        ' "PM" reappears as the "PM-Daten" part of the server paths in the block tags.
        Reg.Schreiben("OB", "Programm", "PM")
        Dim Temp = Path.Combine(Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Temp)
        Dim Pfad = Reg.Lesen("Pfad", "Temp")
        ' The preview is downloaded to TEMP.WMF in this temp path.
        Reg.Schreiben("Pfad", "Temp", Temp & "\")
        Dim F = PellaTra.My.MyProject.Forms.OnlineBibliothek
        Try
            F.Show()
            ' Lets the form's load code fill the tree from the server before it is read.
            Application.DoEvents()
            Dim Ordner = F.L.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToList()
            Assert.Equal({"Flansche", "Wellen"}, Ordner)
            Assert.Equal("Flansch", F.L.Nodes(0).Nodes(0).Text)
            ' A block node's Tag holds the server path of its file.
            Assert.Equal("Download/PM-Daten/Wellen/ObvazaPbl_Welle.wmf", F.L.Nodes(1).Nodes(0).Tag)
            ' Selecting a block fetches its preview from the server.
            F.L.SelectedNode = F.L.Nodes(1).Nodes(0)
            Assert.True(File.Exists(Path.Combine(Temp, "TEMP.WMF")))
            ' The demo copies no block files.
            F.L.Nodes(1).Checked = True
            Assert.Equal(Sp.Fe(6), Meldung(Sub() F.mnuTsOK1.PerformClick()))
        Finally
            F.Close()
            Reg.Schreiben("Pfad", "Temp", Pfad)
        End Try
    End Sub

    <Fact>
    Public Sub Layervorgaben_NurFehlendeOderAlleNeu()
        Reg.Schreiben(LV.Key, "L03", "-EIGENER_LAYER__|  1|  1|  1|  CONTINUOUS|0.50|0.35|0.25|0.18|0.13| 0| True|x")
        ' False adds only missing presets, so the own entry for layer 3 stays.
        PellaTra.My.MyProject.Forms.LV.LayerVorgaben(False)
        Assert.Equal("-EIGENER_LAYER__", Layer.RegLesen(3).Namen)
        ' True replaces it with the default name and line type.
        PellaTra.My.MyProject.Forms.LV.LayerVorgaben(True)
        Assert.Equal("-VERDECKTE_KANTE_", Layer.RegLesen(3).Namen)
        Assert.Equal("VERDECKT", Layer.RegLesen(3).LinienType)
    End Sub

    ''' <summary>
    ''' Layer page names are checked by parts: the first two characters give LN, the last two give
    ''' LSN, and the part between must be a known layer name. "15-TEXT_10_0_______99" gives 15 and
    ''' 99. "03-UNBEKANNT_07" still yields 3 and 7 but is not in the system. "XY-…" gives LN 0 and
    ''' LSN 7. "0" gives zeros throughout.
    ''' </summary>
    <Theory>
    <InlineData("03-VERDECKTE_KANTE_07", True, 3, 7)>
    <InlineData("15-TEXT_10_0_______99", True, 15, 99)>
    <InlineData("03-UNBEKANNT_07", False, 3, 7)>
    <InlineData("0", False, 0, 0)>
    <InlineData("XY-VERDECKTE_KANTE_07", False, 0, 7)>
    Public Sub Layerseiten_NamenPrüfen(Name As String, ImSystem As Boolean, Nr As Integer, Seite As Integer)
        ' Loads the default presets, which the middle part of each name is compared against.
        PellaTra.My.MyProject.Forms.LV.LayerVorgaben(True)
        Dim P = PellaTra.My.MyProject.Forms.LSV.SeitenNamenPrüfen(Name)
        Assert.Equal(ImSystem, P.LayerInPmLayerSystem)
        Assert.Equal(Nr, P.LN)
        Assert.Equal(Seite, P.LSN)
    End Sub

    <Fact>
    Public Sub Suchen_OhneErsetzenBisZumEnde()
        Dim F = Öffnen(Of Editor)(Editor.StartCode)
        Try
            F.rtbDoc.Text = "DIN 912, DIN 934"
            Reg.Schreiben("EdSE", "Art", "S")
            Dim S = PellaTra.My.MyProject.Forms.SuchenErsetzen
            S.Show()
            Assert.False(S.Ersetz.Visible)
            ' The search ignores case: "din" finds "DIN".
            S.Such.Text = "din"
            S.SuchenB.PerformClick()
            Assert.Equal(0, F.rtbDoc.SelectionStart)
            S.SuchenB.PerformClick()
            ' The second DIN starts at index 9, after "DIN 912, " (9 characters).
            Assert.Equal(9, F.rtbDoc.SelectionStart)
            S.SuchenB.PerformClick()
            ' A third search finds nothing more; the text is left unchanged.
            Assert.Equal("Das Ende des Dokuments wurde erreicht", S.FehlerText.Text)
            Assert.Equal("DIN 912, DIN 934", F.rtbDoc.Text)
            S.Close()
        Finally
            F.Close()
        End Try
    End Sub

End Class
