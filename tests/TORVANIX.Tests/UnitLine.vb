''' <summary>Puts the unit stand-in on COM1 with the given settings file lines, for one test.</summary>
Friend Module UnitLine
    Friend Sub PlaceUnit(ByVal ParamArray lines() As String)
        Dim file As String = Path.Combine(Path.GetTempPath(), "torvanix-unit-" & Guid.NewGuid().ToString("N") & ".ini")
        Dim sourceLines As New List(Of String)(IO.File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "unit.ini")))
        sourceLines.AddRange(lines)
        IO.File.WriteAllLines(file, sourceLines)
        Environment.SetEnvironmentVariable("STDCOMM_UNIT", file)
    End Sub
End Module
