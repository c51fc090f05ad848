' Standard parts I: the dialogs' layout comes from their .resx; under Mono every control of the
' left panel (size and length lists, check boxes, thread-type buttons, insert options) must lie inside it.
Public Class StandardteileIFensterTests

    <Fact>
    Public Sub Dialoge_BedienelementeLiegenImFenster()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Programmstart.Init()
        Sp.AktuelleSpracheEinlesen()
        NeuesCadLog()
        For Each Code In {"M_SC", "M_MU", "M_SSI", "M_SA", "M_SS", "M_GS", "M_SR"}
            Fu.StarteBefehl("", Code, "")
            Application.DoEvents()
            Dim F As Form = Application.OpenForms.Cast(Of Form)().Last()
            Dim Links As Control = CType(F.Controls.Find("SC1", False)(0), SplitContainer).Panel1
            Dim Prüfen As Action(Of Control) = Nothing
            Prüfen = Sub(Behälter)
                         For Each C As Control In Behälter.Controls
                             Assert.True(Behälter.ClientRectangle.Contains(C.Bounds), Code & " " & C.Name & " " & C.Bounds.ToString & " in " & Behälter.ClientSize.ToString)
                             If TypeOf C Is Panel Then Prüfen(C)
                         Next
                     End Sub
            Prüfen(Links)
            F.Close()
            Application.DoEvents()
        Next
    End Sub

End Class
