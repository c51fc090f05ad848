Imports System.Reflection
Public Class ZzSurvey
    <Fact>
    Public Sub Survey()
        Programmstart.Init()
        Reg.Schreiben("Einstellungen", "SpracheNr", 0)
        Sp.AktuelleSpracheEinlesen()
        Lizenz.VersionsArtPrüfen(True)
        Dim outp = "/tmp/p5survey.txt"
        IO.File.WriteAllText(outp, "")
        Dim Typ = GetType(MessageBox).GetNestedTypes(BindingFlags.NonPublic).First(Function(x) x.Name = "MessageBoxForm")
        Dim Uhr As New Timer With {.Interval = 300}
        AddHandler Uhr.Tick, Sub()
                                 For Each F In Application.OpenForms.Cast(Of Form)().ToList()
                                     If Typ.IsInstanceOfType(F) Then
                                         IO.File.AppendAllText(outp, "  MSG: " & CStr(Typ.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)) & vbLf)
                                         F.Close()
                                     End If
                                 Next
                             End Sub
        Uhr.Start()
        AddHandler Application.ThreadException, Sub(o, a) IO.File.AppendAllText(outp, "  THREADEX: " & a.Exception.ToString().Substring(0, Math.Min(1200, a.Exception.ToString().Length)) & vbLf)
        For Each c In (Environment.GetEnvironmentVariable("P5CODES") & "").Split(","c)
            If c = "" Then Continue For
            Dim log = Gemeinsam.NeuesCadLog(IO.File.ReadAllLines("/tmp/p5picks"))
            Try
                Fu.StarteBefehl("", c, "")
                Dim F = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso x.GetType().Name <> "Übersicht")
                IO.File.AppendAllText(outp, c & ": opened " & If(F Is Nothing, "-", F.GetType().Name) & vbLf)
                Dim okm = F.GetType().GetMethod("OK", BindingFlags.NonPublic Or BindingFlags.Instance)
                If okm IsNot Nothing AndAlso Environment.GetEnvironmentVariable("P5OK") = "1" Then
                    okm.Invoke(F, Nothing)
                    IO.File.WriteAllLines("/tmp/p5log_" & c & ".txt", Gemeinsam.CadLogZeilen(log)) : IO.File.AppendAllText(outp, "  OK ran; NEW: " & String.Join(", ", Gemeinsam.CadLogZeilen(log).Where(Function(z) z.StartsWith("NEW")).Select(Function(z) z.Split(" "c)(1)).GroupBy(Function(z) z).Select(Function(g) g.Key & "x" & g.Count())) & vbLf)
                End If
                F.Close()
            Catch ex As Exception
                IO.File.AppendAllText(outp, c & ": " & ex.ToString().Substring(0, Math.Min(1500, ex.ToString().Length)) & vbLf)
            End Try
        Next
        If Environment.GetEnvironmentVariable("P5PROBE") = "1" Then
            Try
                Gemeinsam.NeuesCadLog("5,5", "6,6")
                CAD.Start(True, True)
                Dim bE = CAD.LetztesElement()
                Dim P(1, 3) As Double : P(1, 0) = 10
                CAD.AddLine(P, 0, 1)
                Dim lE = CAD.LetztesElement()
                IO.File.AppendAllText(outp, "probe " & bE & " " & lE & vbLf)
                IO.File.AppendAllText(outp, "probe insert " & CAD.InsertMR(bE, lE, "X_", 270, "", "", True, -1) & vbLf)
            Catch ex As Exception
                IO.File.AppendAllText(outp, "PROBE: " & ex.ToString() & vbLf)
            End Try
        End If
        Uhr.Stop()
    End Sub
End Class
