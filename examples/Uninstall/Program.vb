' Stands in for InstallUtil /u, whose Mono build does not run an installer's Uninstall:
' it creates StreamProj's installer and calls Uninstall with no saved state, as that host would.
Module Program
    Sub Main()
        Using installer As New StreamProj.InstClass()
            installer.Uninstall(Nothing)
        End Using
    End Sub
End Module
