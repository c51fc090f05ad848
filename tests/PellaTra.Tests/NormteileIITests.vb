' Tests of standard parts II: springs (M_FE), rolling and plain bearings (M_KU), gears (M_ZA).
' The dialogs read their sizes with a decimal comma, as under the German settings the program is made for.
Imports System.Globalization
Imports System.Threading

Public Class NormteileIITests
    Implements IDisposable

    Private ReadOnly Vorher As CultureInfo = Thread.CurrentThread.CurrentCulture

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is Federn OrElse TypeOf x Is Wälzlager OrElse TypeOf x Is Zahnrad).ToList
            F.Close()
        Next
        Thread.CurrentThread.CurrentCulture = Vorher
    End Sub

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
        Console.WriteLine(String.Join(vbLf, Z.Where(Function(l) Not l.StartsWith("VAR"))))
        Assert.Contains(Z, Function(l) l.Contains("LWPOLYLINE"))
    End Sub

    <Fact>
    Public Sub Wälzlager_RillenkugellagerWirdGezeichnet()
        Dim Log = NeuesCadLog()
        Reg.Schreiben("Lager", "Wahl", "0♪ISO15|1|4♪ISO104|1|1♪ISO335|1|1♪ISO2795J|1|1♪ISO2795V|1|1")
        Reg.Schreiben("Lager", "FilterEin", 0)
        Dim F = Öffnen(Of Wälzlager)(Wälzlager.StartCode)
        Assert.Equal("6204", F.L1.Text)
        F.mnuTsOK.PerformClick()
        Dim Z = CadLogZeilen(Log)
        Console.WriteLine(String.Join(vbLf, Z.Where(Function(l) Not l.StartsWith("VAR"))))
        Assert.Contains(Z, Function(l) l.Contains("OBVAZA|000015"))
    End Sub

    <Fact>
    Public Sub Zahnrad_StirnradWirdGezeichnet()
        Dim Log = NeuesCadLog()
        Reg.Schreiben("Zahnrad", "Wahl", "0♪ZA780|1♪ZAN780|1♪ZANN780|1♪ZI780|1♪ZS780|1♪ZSR780|1")
        Reg.Schreiben("Zahnrad", "m", "2") : Reg.Schreiben("Zahnrad", "z", "20")
        Dim F = Öffnen(Of Zahnrad)(Zahnrad.StartCode)
        F.mnuTsOK.PerformClick()
        Dim Z = CadLogZeilen(Log)
        Console.WriteLine(String.Join(vbLf, Z.Where(Function(l) Not l.StartsWith("VAR"))))
        Assert.Contains(Z, Function(l) l.StartsWith("ADD"))
    End Sub

End Class
