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

    Friend Function CadLogZeilen(log As String) As String()
        If Not File.Exists(log) Then Return New String() {}
        Return File.ReadAllLines(log)
    End Function
End Module
