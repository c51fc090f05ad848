Imports System.Reflection

''' <summary>Edit and dimension: radius, chamfer, polyline, machining text, edge symbol, dimensions, tolerances.</summary>
Public Class BearbeitenBemaßenTests

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts from the same state:
    ''' language 0, mTT and CAD_BemEig off, program type 0, an empty picks file and a CAD connection
    ''' to an open drawing.
    ''' </summary>
    Public Sub New()
        Programmstart.Init()
        Reg.Schreiben("Einstellungen", "SpracheNr", 0)
        Reg.Schreiben("Einstellungen", "mTT", False)
        Reg.Schreiben("Einstellungen", "CAD_BemEig", False)
        Assert.True(Sp.AktuelleSpracheEinlesen())
        Lizenz.VersionsArtPrüfen(True)
        Programm.ProgArtWahl = 0
        ' The fresh log has to exist before CAD.Start, so the start's lines and everything later
        ' go to this test's own file, which Log() reads.
        NeuesCadLog()
        ' With True as second argument, Start also needs an open drawing (CadTests shows it
        ' returns False without one).
        Assert.True(CAD.Start(False, True))
    End Sub

    ''' <summary>Opens the dialog of Code as the palette does and hands it back.</summary>
    Private Shared Function Öffnen(Of T As Form)(Code As String) As T
        ' This class member hides the module's Öffnen inside the class: it skips DoEvents, and
        ' Single() throws if none or more than one T is open, so every test closes its dialog.
        Fu.StarteBefehl("", Code, "")
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>A click on an item of a strip (as the mouse does it), so the strip's ItemClicked runs.</summary>
    Private Shared Sub Klick(Leiste As ToolStrip, Punkt As ToolStripItem)
        ' OnItemClicked is protected, so reflection calls it; the strip's ItemClicked handlers
        ' then run with Punkt as the clicked item, as after a mouse click.
        GetType(ToolStrip).GetMethod("OnItemClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Leiste, {New ToolStripItemClickedEventArgs(Punkt)})
    End Sub

    Private Shared Function Linie(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As String
        ' Lines lie at z 0; the handle is what the pick answers name, as in "handle x,y".
        Return BCadObj.ActiveDocument.ModelSpace.AddLine(New Double() {x1, y1, 0}, New Double() {x2, y2, 0}).Handle
    End Function

    Private Shared Function Maß(x1 As Double, x2 As Double) As String
        ' A horizontal dimension (rotation 0) from (x1,0) to (x2,0) with its line at y 10, so it
        ' measures x2 − x1; Maß(0, 12) measures 12.
        Return BCadObj.ActiveDocument.ModelSpace.AddDimRotated(New Double() {x1, 0, 0}, New Double() {x2, 0, 0}, New Double() {x1, 10, 0}, 0).Handle
    End Function

    Private Shared Sub Antworten(ParamArray Zeilen() As String)
        ' Overwrites the picks file that NeuesCadLog named; each argument becomes one line, one
        ' answer per pick the command asks for.
        File.WriteAllLines(Environment.GetEnvironmentVariable("PELLATRA_PICKS"), Zeilen)
    End Sub

    Private Shared Function Log() As String
        ' Joining with vbLf lets Assert.Matches patterns reach across lines with \n.
        Return String.Join(vbLf, CadLogZeilen(Environment.GetEnvironmentVariable("PELLATRA_CADLOG")))
    End Function

    ' ---- Radius (A_RA) ----

    <Fact>
    Public Sub Radius_rundet_zwei_gewählte_Linien_ab()
        ' The settings go into the registry before the dialog opens, so it starts with them:
        ' radius 8 and, with RN False, no zero radius.
        Reg.Schreiben(Radius.Key, "Wahl", 1) : Reg.Schreiben(Radius.Key, "R", 8)
        Reg.Schreiben(Radius.Key, "RN", "False") : Reg.Schreiben(Radius.Key, "mMW", "False")
        Dim A = Linie(0, 0, 10, 0), B = Linie(10, 0, 10, 10)
        ' Each answer is an entity handle plus the point picked on it; these points, (5,0) and
        ' (10,5), reappear as the List arguments of _FILLET.
        Antworten(A & " 5,0", B & " 10,5")
        Dim F = Öffnen(Of Radius)(Radius.StartCode)
        ' PerformClick runs the OK handler to the end, picks included, before the log is read.
        F.mnuTsOK.PerformClick()
        F.Close()
        Dim L = Log()
        Assert.Contains("VAR FILLETRAD=8", L)
        Assert.Contains("VAR TRIMMODE=1", L)
        Assert.Contains("CMD (Command""_FILLET"" (List 5 0 0)(List 10 5 0)) ", L)
    End Sub

    <Fact>
    Public Sub Radius_null_gibt_scharfe_Ecke_und_Esc_bricht_ab()
        ' With RN True the stored R of 8 must not reach FILLETRAD; the expected radius is 0 and
        ' trimming is off.
        Reg.Schreiben(Radius.Key, "Wahl", 2) : Reg.Schreiben(Radius.Key, "R", 8)
        Reg.Schreiben(Radius.Key, "RN", "True") : Reg.Schreiben(Radius.Key, "mMW", "False")
        Dim F = Öffnen(Of Radius)(Radius.StartCode)
        ' With a zero radius the radius field is locked.
        Assert.False(F.RadiusW.Enabled)
        F.mnuTsOK.PerformClick()   ' no pick given: the user pressed Esc
        F.Close()
        Dim L = Log()
        Assert.Contains("VAR FILLETRAD=0", L)
        Assert.Contains("VAR TRIMMODE=0", L)
        ' The cancel shows in the log as two Chr(3) characters, and no fillet follows.
        Assert.Contains("CMD " & Chr(3) & Chr(3), L)
        Assert.DoesNotContain("_FILLET", L)
    End Sub

    ' ---- Fase (A_FA) ----

    <Fact>
    Public Sub Fase_mit_zwei_Abständen()
        ' ABWAHL 1 with A1 2 and A2 3 gives the two-distance form: "_D" followed by "2" and "3",
        ' then the two pick points.
        Reg.Schreiben(Fase.Key, "ABWAHL", 1) : Reg.Schreiben(Fase.Key, "A1", 2) : Reg.Schreiben(Fase.Key, "A2", 3)
        Reg.Schreiben(Fase.Key, "mMW", False)
        Dim A = Linie(0, 0, 10, 0), B = Linie(10, 0, 10, 10)
        Antworten(A & " 5,0", B & " 10,5")
        Dim F = Öffnen(Of Fase)(Fase.StartCode)
        F.mnuTsOK.PerformClick()
        F.Close()
        Dim L = Log()
        Assert.Contains("VAR TRIMMODE=1", L)
        Assert.Contains("CMD (Command""_CHAMFER"" ""_D""""2""""3""(List 5 0 0)(List 10 5 0)) ", L)
    End Sub

    <Fact>
    Public Sub Fase_Länge_und_Winkel_ohne_Stutzen()
        Reg.Schreiben(Fase.Key, "ABWAHL", 1) : Reg.Schreiben(Fase.Key, "LG", 2.5) : Reg.Schreiben(Fase.Key, "W", 45)
        Reg.Schreiben(Fase.Key, "mMW", False)
        Dim A = Linie(0, 0, 10, 0), B = Linie(10, 0, 10, 10)
        Antworten(A & " 5,0", B & " 10,5")
        Dim F = Öffnen(Of Fase)(Fase.StartCode)
        Klick(F.Wahl, F.Wahl4)      ' length and angle, edges kept
        F.mnuTsOK.PerformClick()
        F.Close()
        Dim L = Log()
        ' Wahl4 switches trimming off even though ABWAHL 1 was stored.
        Assert.Contains("VAR TRIMMODE=0", L)
        ' Lisp reads numbers with a decimal point, whatever the culture.
        Assert.Contains("CMD (Command""_CHAMFER"" ""_A""""2.5""""45""(List 5 0 0)(List 10 5 0)) ", L)
    End Sub

    ' ---- Polylinie (A_PO) ----

    <Fact>
    Public Sub Polylinie_3D_wird_2D()
        Reg.Schreiben(Polylinie.Key, "Wahl", 1) : Reg.Schreiben(Polylinie.Key, "W1_Z", 0)
        ' The flat array holds x,y,z triples: (0,0,5), (10,0,5), (10,10,7); the z values differ on
        ' purpose.
        Dim P = BCadObj.ActiveDocument.ModelSpace.Add3DPoly(New Double() {0, 0, 5, 10, 0, 5, 10, 10, 7}).Handle
        Antworten(P)
        Dim F = Öffnen(Of Polylinie)(Polylinie.StartCode)
        ' Setting the target height on the control too makes it 0 whatever the dialog loaded.
        F.W1_Z.Value = 0
        F.mnuTsOK.PerformClick()
        F.Close()
        Dim L = Log()
        ' The 3D polyline is deleted and a lightweight one added with the same x,y and z 0, so
        ' both z 5 and z 7 end on height 0.
        Assert.Contains("DEL " & P, L)
        Assert.Matches("ADD \S+ LWPOLYLINE .*pts=\(\(0 0 0\) \(10 0 0\) \(10 10 0\)\)", L)
    End Sub

    <Fact>
    Public Sub Polylinie_CNC_Fräsen_schreibtBogenmitteInIundJ()
        Reg.Schreiben(Polylinie.Key, "Wahl", 5) : Reg.Schreiben(Polylinie.Key, "W5_GKE", False) : Reg.Schreiben(Polylinie.Key, "W5_NKN", True)
        Dim Pl = BCadObj.ActiveDocument.ModelSpace.AddLightWeightPolyline(New Double() {1000, 0, 1010, 0})
        ' Bulge 1 on segment 0 makes a half circle over the 10-long chord: radius 5, centre
        ' (1005,0), so I = 1005 − 1000 = 5 and J = 0; the positive bulge turns counterclockwise,
        ' hence G03.
        Pl.SetBulge(0, 1)
        Antworten(Pl.Handle)
        Dim F = Öffnen(Of Polylinie)(Polylinie.StartCode)
        F.mnuTsOK.PerformClick()
        F.Close()
        ' Milling: I is the centre's offset in X, J in Y; trailing zeros go, the thousands stay.
        Assert.Contains("N0001G03 X1010 Y0 Z0 I5 J0 R5", Log())
    End Sub

    ' ---- Bearbeitungstext (S_TE) ----

    <Fact>
    Public Sub Bearbeitungstext_setzt_Text_als_Gruppe()
        Reg.Schreiben(Bearbeitungstext.Key, "Art", 0) : Reg.Schreiben(Bearbeitungstext.Key, "TextHöhe", 3)
        ' One answer: the insertion point of the text.
        Antworten("40,20")
        Dim F = Öffnen(Of Bearbeitungstext)(Bearbeitungstext.StartCode)
        F.Eingabe1.Text = "geschliffen"
        F.mnuTsOK.PerformClick()
        F.Close()
        Dim L = Log()
        Assert.Matches("ADD \S+ MTEXT .*geschliffen", L)
        Assert.Contains("Height=5", L)
        ' The text is put in a group whose name starts with ZENDERO_TEXT__.
        Assert.Contains("GROUP ZENDERO_TEXT__", L)
    End Sub

    <Fact>
    Public Sub Bearbeitungstext_liest_die_Zeilen_nach_einer_mit_vier_Feldern()
        ' Kept so the Finally block can restore the real data folder.
        Dim Pfad = Reg.Lesen("Pfad", "ProgrammDaten")
        ' A unique folder per run; the trailing separator is needed because the file name is
        ' appended by plain concatenation.
        Dim Ordner = Path.Combine(Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(Ordner)
        ' Fields are split by "|"; the middle line has four fields, and the asserts show that the
        ' line after it is still read as the third row.
        File.WriteAllLines(Ordner & Bearbeitungstext.TextDateiNamen, {"geschliffen|Ra 0,8|", "gehärtet|60 HRC||alt", "poliert|Ra 0,2|"})
        Reg.Schreiben("Pfad", "ProgrammDaten", Ordner)
        Try
            Dim F = Öffnen(Of Bearbeitungstext)(Bearbeitungstext.StartCode)
            Assert.Equal(3, F.TextListe.Rows.Count)
            ' Item takes column then row: column 0 of the third row.
            Assert.Equal("poliert", F.TextListe.Item(0, 2).Value)
            F.Close()
            ' Lets the closing finish before the data path is switched back.
            Application.DoEvents()
        Finally
            Reg.Schreiben("Pfad", "ProgrammDaten", Pfad)
        End Try
    End Sub

    ' ---- Kantensymbol (S_KS) ----

    <Fact>
    Public Sub Kantensymbol_schreibt_größeren_Wert_oben()
        ' L2 -0,1 and L3 0,3 are kept as strings with decimal commas; both must come out as text
        ' unchanged.
        Reg.Schreiben(Kantensymbol.Key, "Ka", 0) : Reg.Schreiben(Kantensymbol.Key, "Gr", 0) : Reg.Schreiben(Kantensymbol.Key, "TextHöhe", 1)
        Reg.Schreiben(Kantensymbol.Key, "L2", "-0,1") : Reg.Schreiben(Kantensymbol.Key, "L3", "0,3")
        Antworten("50,50")
        Dim F = Öffnen(Of Kantensymbol)(Kantensymbol.StartCode)
        F.mnuTsOK.PerformClick()
        F.Close()
        Dim L = Log()
        Assert.Matches("ADD \S+ TEXT .*TextString=-0,1", L)
        Assert.Matches("ADD \S+ TEXT .*TextString=0,3", L)
        Assert.Contains("GROUP ZENDERO_KAN_", L)
    End Sub

    <Fact>
    Public Sub Kantensymbol_nimmt_Text_der_keine_Zahl_ist_unverändert()
        Reg.Schreiben(Kantensymbol.Key, "Ka", 0) : Reg.Schreiben(Kantensymbol.Key, "Gr", 0) : Reg.Schreiben(Kantensymbol.Key, "TextHöhe", 1)
        ' "x" is no number; it must still be written as it is, beside the numeric 0,3.
        Reg.Schreiben(Kantensymbol.Key, "L2", "x") : Reg.Schreiben(Kantensymbol.Key, "L3", "0,3")
        Antworten("50,50")
        Dim F = Öffnen(Of Kantensymbol)(Kantensymbol.StartCode)
        F.mnuTsOK.PerformClick()
        F.Close()
        Dim L = Log()
        Assert.Matches("ADD \S+ TEXT .*TextString=x", L)
        Assert.Matches("ADD \S+ TEXT .*TextString=0,3", L)
    End Sub

    ' ---- Bemaßung (B_LI ... B_SO) ----

    <Fact>
    Public Sub Bemaßung_linear_schickt_ihr_Lisp()
        ' The first two points are the extension points 30 apart vertically, the third places the
        ' dimension line; hence Rotation 1.5708 (π/2) and Measurement 30.
        Antworten("0,0", "0,30", "-10,15")
        ' Together the two calls put the Lisp definition and then its call into the log, as the
        ' asserts below expect.
        Fu.StarteBefehl("*L", "B_LI", "")
        Fu.StarteBefehl("*O", "*L", "")
        Dim L = Log()
        Assert.Contains("CMD (defun C:PM_Bem_Linear( / EP1 EP2 X)", L)
        Assert.Contains("(command""_dimlinear""ep1 ep2""\\"")", L)
        Assert.Contains("CMD (C:PM_Bem_Linear) ", L)
        Assert.Contains("VAR CMDECHO=0", L)
        ' \1 ties the SET line to the handle of the added dimension; (.*\n)* lets any lines lie
        ' between, which needs Log's vbLf joining.
        Assert.Matches("ADD (\w+) DIMENSION .*layer=09-BEMASSUNG.* Rotation=1.5708 Measurement=30\n(.*\n)*SET \1 ScaleFactor=1", L)
    End Sub

    <Fact>
    Public Sub Bemaßungen_sortieren_mit_den_Abständen_der_Vorgabe()
        ' Only the settings window (not held) would write the distances; the start gives them.
        Using K = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(AppSubKey & "Einstellungen", True)
            ' With False, DeleteValue does not throw when the value is already missing.
            K.DeleteValue("AbVollBem", False) : K.DeleteValue("AbBemBem", False)
        End Using
        ' Init again so the start writes its defaults into the now empty values; the Lisp then
        ' carries 10 and 7 with three decimals.
        Programmstart.Init()
        Fu.StarteBefehl("*L", "B_SO", "")
        Fu.StarteBefehl("*O", "*L", "")
        Assert.Contains("(setq AB1 10.000)(setq AB2 7.000)", Log())
    End Sub

    <Fact>
    Public Sub Bemaßung_3D_nur_ab_Programmart_1()
        ' The constructor set program type 0, so B_L3 sends no 3D command here.
        Fu.StarteBefehl("*O", "B_L3", "")
        Assert.DoesNotContain("PM_Bem_3D_Linear", Log())
        Programm.ProgArtWahl = 1
        Fu.StarteBefehl("*O", "B_L3", "")
        ' The call may appear with or without the C: prefix; the replacement makes both forms
        ' match.
        Assert.Contains("CMD (PM_Bem_3D_Linear)", Log().Replace("(C:PM_Bem_3D_Linear)", "(PM_Bem_3D_Linear)"))
    End Sub

    <Fact>
    Public Sub Bemaßungseigenschaften_fragt_und_setzt_Stil()
        Reg.Schreiben("Einstellungen", "CAD_BemEig", True)
        BCadObj.ActiveDocument.SetVariable("DIMSTYLE", "Standard")
        Dim Frage As String = Nothing, Ein As Boolean
        ' A Forms timer ticks on this thread's message loop, so it only fires while StarteBefehl
        ' waits on the dialog; it stops itself first so a second tick does not click again.
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 Dim F = Application.OpenForms.OfType(Of BemEig)().FirstOrDefault(Function(x) x.Visible)
                                 If F Is Nothing Then Return
                                 Uhr.Stop()
                                 Frage = F.Frage.Text : Ein = F.BemEigFenster.Checked
                                 F.Ja.PerformClick()
                             End Sub
        Uhr.Start()
        Fu.StarteBefehl("*O", "B_RA", "")
        Uhr.Dispose()
        Reg.Schreiben("Einstellungen", "CAD_BemEig", False)   ' other classes' dimension commands would ask too
        Dim L = Log()
        Assert.Equal(Sp.Bem(37), Frage)
        Assert.True(Ein)
        ' Answering Ja with the check box on switches the style to PM mechanical before the radius
        ' command runs.
        Assert.Contains("VAR DIMSTYLE=PM mechanical", L)
        Assert.Contains("CMD (C:PM_Bem_Radius) ", L)
    End Sub

    ' ---- Bemaßungstext (B_TB) ----

    <Fact>
    Public Sub Bemaßungstext_setzt_M_vor_das_Maß()
        ' With prüfen False every picked dimension gets "M" in front of <>, the measured value.
        Reg.Schreiben(BemTxtBearbeitung.Key, "Wahl", 1) : Reg.Schreiben(BemTxtBearbeitung.Key, "prüfen", False)
        Dim D = Maß(0, 12)
        Antworten(D)
        Dim F = Öffnen(Of BemTxtBearbeitung)(BemTxtBearbeitung.StartCode)
        F.mnuTsOK.PerformClick()
        F.Close()
        Assert.Contains("SET " & D & " TextOverride=M<>", Log())
    End Sub

    <Fact>
    Public Sub Bemaßungstext_prüft_Nenngewinde()
        Reg.Schreiben(BemTxtBearbeitung.Key, "Wahl", 1) : Reg.Schreiben(BemTxtBearbeitung.Key, "prüfen", True)
        Dim Gewinde = Maß(0, 12), Kein = Maß(0, 12.7)
        ' Both handles stand in one answer line, so both dimensions are handled in one run.
        Antworten(Gewinde & " " & Kein)
        Dim F = Öffnen(Of BemTxtBearbeitung)(BemTxtBearbeitung.StartCode)
        F.mnuTsOK.PerformClick()
        F.Close()
        Dim L = Log()
        Assert.Contains("SET " & Gewinde & " TextOverride=M<>", L)
        ' 12 passes the thread-size check, 12.7 does not, so only the first gets the prefix.
        Assert.DoesNotContain("SET " & Kein & " TextOverride", L)
    End Sub

    ' ---- Toleranzen (B_TO), Toleranzliste (B_TL) ----

    <Fact>
    Public Sub Toleranz_wird_an_das_Maß_gehängt()
        Reg.Schreiben(Toleranzen.Key, "Wahl", 1) : Reg.Schreiben(Toleranzen.Key, "WahlC", 1)
        Dim D = Maß(0, 20)
        Antworten(D)
        Dim F = Öffnen(Of Toleranzen)(Toleranzen.StartCode)
        F.Eingabe_0.Text = "+0,1" : F.Eingabe_2.Text = "-0,2"
        F.mnuTsOK.PerformClick()
        F.Close()
        ' The tolerances are put behind <> as a stacked pair, upper ^ lower, with their decimal
        ' commas kept.
        Assert.Contains("SET " & D & " TextOverride=<>\A1;{\H0.3x;\H2.367x;\C1;\S+0,1^-0,2;}", Log())
    End Sub

    <Fact>
    Public Sub Toleranz_ohne_Auswahl_ändert_nichts()
        ' No pick answer is given, so nothing is selected.
        Reg.Schreiben(Toleranzen.Key, "Wahl", 1)
        Dim F = Öffnen(Of Toleranzen)(Toleranzen.StartCode)
        F.Eingabe_0.Text = "+0,1" : F.Eingabe_2.Text = "-0,2"
        F.mnuTsOK.PerformClick()
        ' Without a selection OK leaves the dialog open and writes no text override.
        Assert.True(F.Visible)
        F.Close()
        Assert.DoesNotContain("TextOverride", Log())
    End Sub

    <Fact>
    Public Sub Toleranzliste_zeigt_ISO_Abmaße_und_in_der_Demo_die_Meldung()
        Reg.Schreiben(ToleranzListe.Key, "L2pos", 10)   ' "H"
        ' The message box form is private in WinForms; its type is found by name so open message
        ' boxes can be recognised.
        Dim Typ = GetType(MessageBox).GetNestedTypes(BindingFlags.NonPublic).First(Function(x) x.Name = "MessageBoxForm")
        Dim Text As String = Nothing, Titel As String = Nothing, Oben As Object = Nothing, Unten As Object = Nothing
        Dim Uhr As New Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 Dim M = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) Typ.IsInstanceOfType(x))
                                 If M Is Nothing Then Return
                                 Uhr.Stop()
                                 Dim F = Application.OpenForms.OfType(Of ToleranzListe)().Single()
                                 Titel = F.BzAn.Text
                                 ' The column named "7" holds tolerance grade 7, so with "H" this
                                 ' is H7.
                                 Dim Spalte = F.L1.Columns("7").Index
                                 ' Rows: separator, upper, lower per range; the second range is 3 .. 6 mm: H7 = +12 / 0 µm.
                                 Oben = F.L1.Rows(4).Cells(Spalte).Value : Unten = F.L1.Rows(5).Cells(Spalte).Value
                                 ' The shown text is read from the form's private field
                                 ' msgbox_text.
                                 Text = CStr(Typ.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(M))
                                 M.Close()
                             End Sub
        Uhr.Start()
        Fu.StarteBefehl("", ToleranzListe.StartCode, "")
        ' If the message box only appears after StarteBefehl returns, this keeps the message loop
        ' running, for at most 10 seconds, until the timer has read it.
        Dim Ende = Now.AddSeconds(10)
        Do While Text Is Nothing AndAlso Now < Ende
            Application.DoEvents()
        Loop
        Uhr.Dispose()
        Assert.Equal("H", Titel)
        Assert.Equal(12.0, CDbl(Oben), 3)
        Assert.Equal(0.0, CDbl(Unten), 3)
        Assert.Equal(Sp.Fe(6), Text)
        Application.DoEvents()
        ' Once the message is closed, no tolerance list may stay visible.
        Assert.DoesNotContain(Application.OpenForms.OfType(Of ToleranzListe)(), Function(x) x.Visible)
    End Sub
End Class
