''' <summary>
''' Checks whether FrmRemoveFile deletes the program folder and how many other forms it opens, under
''' three setups of that folder and AppData. RunForm drives the form on a real message loop, and
''' Dispose removes the folder after the base class clears AppData.
''' </summary>
Public Class FrmRemoveFileTests
    Inherits TempAppData

    ' Under Mono ProgramFiles is "", so with MONO_IOMAP=all the form's path lands at the root.
    Private Const ProgramFolder As String = "/Race Queen Inc"

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        If Directory.Exists(ProgramFolder) Then Directory.Delete(ProgramFolder, True)
    End Sub

    ' Runs the form as the program does, closing each message box it raises; returns their count.
    Private Shared Function RunForm() As Integer
        Dim boxes As New HashSet(Of Form)
        Dim mainForm As New FrmRemoveFile()
        Using closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick, Sub()
                                        ' Copies the matching forms first, since closing a form
                                        ' removes it from OpenForms while the loop is still
                                        ' running.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot FrmRemoveFile).ToList()
                                            box.Close()
                                            boxes.Add(box)
                                        Next
                                    End Sub
            closer.Start()
            ' Blocks until mainForm closes; the timer ticks on this same loop, so each box is
            ' closed without a user.
            Application.Run(mainForm)
        End Using
        Assert.True(mainForm.IsDisposed)
        Return boxes.Count
    End Function

    <Fact>
    Public Sub RemovesProgramFolderAndShowsItsPath()
        Directory.CreateDirectory(ProgramFolder & "/sub")
        File.WriteAllText(ProgramFolder & "/sub/file", "")
        Assert.Equal(1, RunForm())
        Assert.False(Directory.Exists(ProgramFolder))
    End Sub

    <Fact>
    Public Sub ShowsPathWhenThereIsNoFolder()
        Assert.Equal(1, RunForm())
    End Sub

    <Fact>
    Public Sub KeepsFolderAndShowsNothingWithoutAppData()
        ' AppData is still empty at this point, so a non-recursive delete is enough.
        Directory.Delete(AppData)
        Directory.CreateDirectory(ProgramFolder)
        Assert.Equal(0, RunForm())
        Assert.True(Directory.Exists(ProgramFolder))
    End Sub
End Class
