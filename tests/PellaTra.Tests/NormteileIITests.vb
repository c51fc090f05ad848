' Tests of standard parts II: springs (M_FE), rolling and plain bearings (M_KU), gears (M_ZA).
' The dialogs read their sizes with a decimal comma, as under the German settings the program is made for.
Imports System.Globalization
Imports System.Threading

Public Class NormteileIITests
    Implements IDisposable

    ''' <summary>
    ''' Field initialisers run before the constructor body, so this holds the culture from before
    ''' the switch to de-DE.
    ''' </summary>
    Private ReadOnly Vorher As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        ' Under de-DE, registry strings such as "1,00" and "50,5" read as 1 and 50.5.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy first, because each Close takes a form out of OpenForms while it is
        ' being walked.
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Federn OrElse TypeOf x Is Wälzlager OrElse TypeOf x Is Zahnrad).ToList
            F.Close()
        Next
        Thread.CurrentThread.CurrentCulture = Vorher
    End Sub

    ''' <summary>
    ''' Unlike the module's Öffnen, this one reruns Init, reloads the language and clears BCadObj,
    ''' because this class has no constructor that prepares them.
    ''' </summary>
    Private Shared Function Öffnen(Of T As Form)(Code As String) As T
        Programmstart.Init()
        Sp.AktuelleSpracheEinlesen()
        Definitionen.BCadObj = Nothing
        Fu.StarteBefehl("", Code, "")
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().First()
    End Function

    <Fact>
    Public Sub Federn_DruckfederWirdGezeichnet()
        Dim Log = NeuesCadLog()
        Reg.Schreiben("Feder", "WahlA", 1)
        Reg.Schreiben("Feder", "D_d", "1,00") : Reg.Schreiben("Feder", "D_Dm", 10)
        Reg.Schreiben("Feder", "D_Lg", 20) : Reg.Schreiben("Feder", "D_n", 5)
        Dim F = Öffnen(Of Federn)(Federn.StartCode)
        F.mnuTsOK.PerformClick()
        Dim Z = CadLogZeilen(Log)
        Assert.Contains(Z, Function(l) l.Contains("LWPOLYLINE"))
    End Sub

    ' Druckfeder als Körper: die Länge 50,5 geht mit Dezimalpunkt in den Lisp-Schnitt des Endes.
    <Fact>
    Public Sub Federn_KörperSchnittMitDezimalpunkt()
        Dim Log = NeuesCadLog()
        Reg.Schreiben("Feder", "WahlA", 3)
        Reg.Schreiben("Feder", "D_d", "1,00") : Reg.Schreiben("Feder", "D_Dm", 10)
        ' 50,5 read with a decimal comma has to reach the Lisp as -50.5 with a decimal point.
        Reg.Schreiben("Feder", "D_Lg", "50,5") : Reg.Schreiben("Feder", "D_n", 5)
        Dim F = Öffnen(Of Federn)(Federn.StartCode)
        F.mnuTsOK.PerformClick()
        Assert.Contains(CadLogZeilen(Log), Function(l) l.Contains("(list 0 0 -50.5) (list 0 0 0)"))
    End Sub

    <Fact>
    Public Sub Wälzlager_RillenkugellagerWirdGezeichnet()
        ' View 1 the front view, view 3 the section.
        For Each Ansicht In {"1", "3"}
            Dim Log = NeuesCadLog()
            ' Ansicht is placed in the field right after "ISO15|", so each loop pass draws the
            ' other view.
            Reg.Schreiben("Lager", "Wahl", "0♪ISO15|" & Ansicht & "|4♪ISO104|1|1♪ISO335|1|1♪ISO2795J|1|1♪ISO2795V|1|1")
            Reg.Schreiben("Lager", "FilterEin", 0)
            Dim F = Öffnen(Of Wälzlager)(Wälzlager.StartCode)
            Assert.Equal("6204", F.L1.Text)
            F.mnuTsOK.PerformClick()
            Dim Z = CadLogZeilen(Log)
            Assert.Contains(Z, Function(l) l.Contains("OBVAZA|000015"))
            ' Closed in the loop, so the next pass's Öffnen with First() gets the new dialog and
            ' not this one.
            F.Close()
        Next
    End Sub

    ' Kugellager im Schnitt: auch die beiden Kreise der Rillen tragen die Teilenummer.
    <Fact>
    Public Sub Wälzlager_SchnittKreiseTragenTeilenummer()
        Dim Log = NeuesCadLog()
        Reg.Schreiben("Lager", "Wahl", "0♪ISO15|3|4♪ISO104|1|1♪ISO335|1|1♪ISO2795J|1|1♪ISO2795V|1|1")
        Reg.Schreiben("Lager", "FilterEin", 0)
        Dim F = Öffnen(Of Wälzlager)(Wälzlager.StartCode)
        F.mnuTsOK.PerformClick()
        Dim Z = CadLogZeilen(Log)
        ' The second space-separated field of an ADD line is the new entity's handle.
        Dim Kreise = Z.Where(Function(l) l.StartsWith("ADD ") AndAlso l.Contains(" CIRCLE ")).Select(Function(l) l.Split(" "c)(1)).ToArray
        Assert.Equal(2, Kreise.Length)
        ' Each of the two circle handles needs its own XDATA line carrying the part number.
        Assert.All(Kreise, Sub(h) Assert.Contains(Z, Function(l) l.StartsWith("XDATA " & h & " ") AndAlso l.Contains("OBVAZA|000015")))
    End Sub

    ' Kegelrollenlager 30204 im Schnitt mit Draufsicht: die gespiegelte Kontur des Sprengrings hat
    ' die drei Rundungen der oberen (Bulge 2, 5 und 10), mit umgekehrtem Vorzeichen.
    <Fact>
    Public Sub Wälzlager_GespiegelterSprengringMitRundungen()
        Dim Log = NeuesCadLog("0,0")
        Reg.Schreiben("Lager", "Wahl", "2♪ISO15|1|4♪ISO104|1|1♪ISO335|5|1♪ISO2795J|1|1♪ISO2795V|1|1")
        Reg.Schreiben("Lager", "FilterEin", 0)
        Dim F = Öffnen(Of Wälzlager)(Wälzlager.StartCode)
        F.mnuTsOK.PerformClick()
        Dim Z = CadLogZeilen(Log)
        ' Single() fails unless exactly one added entity starts at (-45.75, -3.1); its handle then
        ' selects that entity's bulge settings.
        Dim h = Z.Single(Function(l) l.StartsWith("ADD ") AndAlso l.Contains("pts=((-45.75 -3.1 0)")).Split(" "c)(1)
        ' The third field is the SET assignment; 0.4142 is tan(22.5°), the bulge of a quarter
        ' circle.
        Assert.Equal({"Bulge2=0.4142", "Bulge5=0.4142", "Bulge10=-0.4142"}, Z.Where(Function(l) l.StartsWith("SET " & h & " Bulge")).Select(Function(l) l.Split(" "c)(2)).ToArray)
    End Sub

    ' Kugellager: eine Größe, die schon einmal gewählt war, wird wieder die gewählte Zeile und gezeichnet.
    <Fact>
    Public Sub Wälzlager_ZurückgewählteGrößeWirdGezeichnet()
        Dim Log = NeuesCadLog("0,0")
        Reg.Schreiben("Lager", "Wahl", "0♪ISO15|1|1♪ISO104|1|1♪ISO335|1|1♪ISO2795J|1|1♪ISO2795V|1|1")
        Reg.Schreiben("Lager", "FilterEin", 0)
        Dim F = Öffnen(Of Wälzlager)(Wälzlager.StartCode)
        F.L1.SelectedIndex = 2
        ' Selecting row 2 and then row 1 again must move the row selection in L2 back and draw
        ' 6201, not 6202.
        F.L1.SelectedIndex = 1
        Assert.Equal(1, F.L2.SelectedRows.Count)
        Assert.StartsWith("6201 ", F.KurzBez.Text)
        F.mnuTsOK.PerformClick()
        Assert.Contains(CadLogZeilen(Log), Function(l) l.Contains("OBVAZA|000015 6201 "))
    End Sub

    <Fact>
    Public Sub Zahnrad_StirnradWirdGezeichnet()
        Dim Log = NeuesCadLog()
        Reg.Schreiben("Zahnrad", "Wahl", "0♪ZA780|1♪ZAN780|1♪ZANN780|1♪ZI780|1♪ZS780|1♪ZSR780|1")
        Reg.Schreiben("Zahnrad", "m", "2") : Reg.Schreiben("Zahnrad", "z", "20")
        Dim F = Öffnen(Of Zahnrad)(Zahnrad.StartCode)
        F.mnuTsOK.PerformClick()
        Dim Z = CadLogZeilen(Log)
        Assert.Contains(Z, Function(l) l.StartsWith("ADD"))
    End Sub

    ' Zahnrad mit zwei Naben: die Teilenummer nennt beide Nabendurchmesser, ND1 und ND2.
    <Fact>
    Public Sub Zahnrad_ZweiNabenImTeiletext()
        Dim Log = NeuesCadLog("0,0")
        Reg.Schreiben("Zahnrad", "Wahl", "2♪ZA780|1♪ZAN780|1♪ZANN780|1♪ZI780|1♪ZS780|1♪ZSR780|1")
        Reg.Schreiben("Zahnrad", "m", "2") : Reg.Schreiben("Zahnrad", "z", "20")
        ' Two hub diameters, 20 and 25, which the part text must name in this order around NL.
        Reg.Schreiben("Zahnrad", "ND1", "20") : Reg.Schreiben("Zahnrad", "ND2", "25")
        Dim F = Öffnen(Of Zahnrad)(Zahnrad.StartCode)
        F.mnuTsOK.PerformClick()
        Assert.Contains(CadLogZeilen(Log), Function(l) l.StartsWith("XDATA ") AndAlso l.Contains("OBVAZA|ZANN780") AndAlso l.Contains("ND=20  NL=5  ND=25"))
    End Sub

    ' Druckfeder: Windungsdurchmesser mindestens 3 d, Länge mindestens 4 d, Windungen höchstens L/d - 1.
    <Fact>
    Public Sub Federn_DruckfederEingabeWirdKorrigiert()
        Reg.Schreiben("Feder", "WahlA", 1)
        Reg.Schreiben("Feder", "D_d", "2,00") : Reg.Schreiben("Feder", "D_Dm", 20)
        Reg.Schreiben("Feder", "D_Lg", 50) : Reg.Schreiben("Feder", "D_n", 8)
        Dim F = Öffnen(Of Federn)(Federn.StartCode)
        ' With d = 2 the smallest coil diameter is 3 × 2 = 6, so 4 is raised to 6.
        F.D_Dm.Value = 4
        Assert.Equal(6D, F.D_Dm.Value)
        ' The smallest length is 4 × 2 = 8, so 5 becomes 8; the largest coil count is then 8 / 2 −
        ' 1 = 3, so 8 drops to 3.
        F.D_Lg.Value = 5
        Assert.Equal(8D, F.D_Lg.Value)
        Assert.Equal(3D, F.D_n.Value)
        ' The corrected values are written back to the registry as well.
        Assert.Equal("6", CStr(Reg.Lesen("Feder", "D_Dm")))
        Assert.Equal("3", CStr(Reg.Lesen("Feder", "D_n")))
    End Sub

    ' Zugfeder: Länge mindestens 3 Windungsdurchmesser, Windungen höchstens (L - 2 D) / d - 1.
    <Fact>
    Public Sub Federn_ZugfederEingabeWirdKorrigiert()
        Reg.Schreiben("Feder", "WahlA", 2)
        Reg.Schreiben("Feder", "Z_d", "1,00") : Reg.Schreiben("Feder", "Z_Dm", 10)
        Reg.Schreiben("Feder", "Z_Lg", 40) : Reg.Schreiben("Feder", "Z_n", 4)
        Dim F = Öffnen(Of Federn)(Federn.StartCode)
        Assert.True(F.ZF.Visible)
        ' With D = 20 the smallest length is 3 × 20 = 60, so the length 40 is raised to 60.
        F.Z_Dm.Value = 20
        Assert.Equal(60D, F.Z_Lg.Value)
        ' With L = 60 the coil count may be at most (60 − 2 × 20) / 1 − 1 = 19, so 30 becomes 19.
        F.Z_n.Value = 30
        Assert.Equal(19D, F.Z_n.Value)
    End Sub

    ' Die Federliste: mit Filter und ganzer Zelle nur die gesuchte Feder; ohne Filter alle.
    <Fact>
    Public Sub Federn_ListeMitFilter()
        Reg.Schreiben("Feder", "WahlA", 1) : Reg.Schreiben("Feder", "FilterEin", 1)
        ' NGZ 1 demands a match of the whole cell, so only D-2004 itself is left.
        Reg.Schreiben("Feder", "NGZ", 1) : Reg.Schreiben("Feder", "SuchEingabe", "D-2004")
        Dim F = Öffnen(Of Federn)(Federn.StartCode)
        Assert.Equal("1", F.AnzahlFedern.Text)
        Assert.Equal("D-2004", CStr(F.L1.Rows(0).Cells(0).Value).Trim)
        F.FilterEin.Checked = False
        Assert.True(CInt(F.AnzahlFedern.Text) > 1000)
    End Sub

    ' Kugellager: Kurzzeichen mit Ausführung; ein Filter ohne Treffer leert die Liste und sperrt OK.
    <Fact>
    Public Sub Wälzlager_KurzzeichenUndLeererFilter()
        Dim Log = NeuesCadLog()
        Reg.Schreiben("Lager", "Wahl", "0♪ISO15|1|4♪ISO104|1|1♪ISO335|1|1♪ISO2795J|1|1♪ISO2795V|1|1")
        Reg.Schreiben("Lager", "FilterEin", 0) : Reg.Schreiben("Lager", "NGZ", 0)
        ' RiKuAusf adds a design suffix after the code; it is reset at the end so later tests read
        ' no "2RS".
        Reg.Schreiben("Lager", "RiKuAusf", "2RS")
        Dim F = Öffnen(Of Wälzlager)(Wälzlager.StartCode)
        Assert.Equal("6204-2RS   20.000 x 47.000 x 14", F.KurzBez.Text)
        Assert.True(F.mnuTsOK.Enabled)
        ' The search text is set before the filter is switched on, so switching it on filters
        ' right away.
        F.SuchEingabe.Text = "9999"
        F.FilterEin.Checked = True
        Assert.Equal(0, F.L2.RowCount)
        Assert.Equal("0", F.AnzahlKugellager.Text)
        Assert.False(F.mnuTsOK.Enabled)
        F.FilterEin.Checked = False
        ' Switching the filter off brings back all 17 rows of this series.
        Assert.Equal(17, F.L2.RowCount)
        Reg.Schreiben("Lager", "RiKuAusf", "")
        ' OK was never clicked, so nothing may have been drawn.
        Assert.DoesNotContain(CadLogZeilen(Log), Function(l) l.StartsWith("ADD"))
    End Sub

    ' Zahnrad: die Anzeige rechnet Kopfkreis m (z + 2) und Teilkreis m z.
    <Fact>
    Public Sub Zahnrad_BerechnungInDerAnzeige()
        Reg.Schreiben("ZahnRad", "Wahl", "0♪ZA780|1♪ZAN780|1♪ZANN780|1♪ZI780|1♪ZS780|1♪ZSR780|1")
        Reg.Schreiben("ZahnRad", "m", "2") : Reg.Schreiben("ZahnRad", "z", "20")
        Dim F = Öffnen(Of Zahnrad)(Zahnrad.StartCode)
        ' With m = 2 and z = 20: da = 2 × (20 + 2) = 44, shown with a decimal comma under de-DE;
        ' after z = 30 the display gives da = 64 and d = 60.
        Assert.Contains("da........: 44,0000", F.InfoText.Text)
        F.Z_E.Value = 30
        Assert.Contains("da........: 64,0000", F.InfoText.Text)
        Assert.Contains("d.........: 60,0000", F.InfoText.Text)
    End Sub

End Class
