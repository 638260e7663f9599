' Points AppData (under Mono: $XDG_CONFIG_HOME) at a new temporary folder for each test.
Public MustInherit Class TempAppData
    Implements IDisposable

    Protected ReadOnly AppData As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub New()
        Directory.CreateDirectory(AppData)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", AppData)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(AppData) Then Directory.Delete(AppData, True)
    End Sub
End Class
