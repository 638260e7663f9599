''' <summary>
''' Checks that InstClass.Uninstall, called with no saved state, deletes the MinisipOrg folder under
''' AppData but leaves a sibling folder in place, and that it returns without an exception when that
''' folder is missing.
''' </summary>
Public Class InstClassTests
    Inherits TempAppData

    Private Sub Uninstall()
        Using installer As New InstClass()
            installer.Uninstall(Nothing)
        End Using
    End Sub

    <Fact>
    Public Sub UninstallRemovesItsAppDataFolder()
        Directory.CreateDirectory(Path.Combine(AppData, "MinisipOrg", "sub"))
        File.WriteAllText(Path.Combine(AppData, "MinisipOrg", "sub", "file"), "")
        Directory.CreateDirectory(Path.Combine(AppData, "Neighbour"))
        Uninstall()
        Assert.False(Directory.Exists(Path.Combine(AppData, "MinisipOrg")))
        Assert.True(Directory.Exists(Path.Combine(AppData, "Neighbour")))
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub UninstallEndsQuietlyWithoutTheFolder(withoutAppData As Boolean)
        ' With True, AppData itself is gone, not just the MinisipOrg folder inside it.
        If withoutAppData Then Directory.Delete(AppData)
        Uninstall()
    End Sub
End Class
