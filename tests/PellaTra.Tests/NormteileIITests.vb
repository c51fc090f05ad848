' Tests of standard parts II: springs (M_FE), rolling and plain bearings (M_KU), gears (M_ZA).
Public Class NormteileIITests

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
        F.Close()
        Dim Z = CadLogZeilen(Log)
        Console.WriteLine(String.Join(vbLf, Z))
        Assert.Contains(Z, Function(l) l.Contains("LWPOLYLINE"))
    End Sub

End Class
