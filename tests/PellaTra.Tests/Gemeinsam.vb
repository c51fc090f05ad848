' Shared set-up for the tests: one test at a time (the program keeps its state in modules and the registry).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Gemeinsam
    ''' <summary>Points PELLATRA_CADLOG (and PELLATRA_PICKS, one answer a line) at fresh files; returns the log path.</summary>
    Friend Function NeuesCadLog(ParamArray picks() As String) As String
        Dim ordner = Path.Combine(Path.GetTempPath(), "pellatra-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(ordner)
        Dim log = Path.Combine(ordner, "cad.log")
        Dim pickDatei = Path.Combine(ordner, "picks")
        File.WriteAllLines(pickDatei, picks)
        Environment.SetEnvironmentVariable("PELLATRA_CADLOG", log)
        Environment.SetEnvironmentVariable("PELLATRA_PICKS", pickDatei)
        Return log
    End Function

    ''' <summary>Opens the dialog of Code as the palette item does, lets Load and Shown run and hands it back.</summary>
    Friend Function Öffnen(Of T As Form)(Code As String) As T
        Fu.StarteBefehl("", Code, "")
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function
    Friend Function CadLogZeilen(log As String) As String()
        If Not File.Exists(log) Then Return New String() {}
        Return File.ReadAllLines(log)
    End Function
    ''' <summary>Runs Aktion; the message box it shows is closed and its text returned.</summary>
    Friend Function Meldung(Aktion As Action) As String
        Dim Text As String = Nothing
        Dim Typ = GetType(MessageBox).GetNestedTypes(Reflection.BindingFlags.NonPublic).First(Function(x) x.Name = "MessageBoxForm")
        Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler Uhr.Tick, Sub()
                                 Dim F = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) Typ.IsInstanceOfType(x))
                                 If F Is Nothing Then Return
                                 Uhr.Stop()
                                 Text = CStr(Typ.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F))
                                 F.Close()
                             End Sub
        Uhr.Start()
        Aktion()
        Uhr.Dispose()
        Return Text
    End Function
End Module
