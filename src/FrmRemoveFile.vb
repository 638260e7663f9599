''' <summary>
''' Deletes the program's folder under Program Files as soon as the form loads, then closes the
''' form. The work runs only when the user's application data folder exists.
''' </summary>
Public Class FrmRemoveFile

    Private Sub FrmRemoveFile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sAppdata, sPrefixPath, Path As String

        sAppdata = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        sPrefixPath = "\MinisipOrg"

        Dim strArr As Array
        Dim sProgramFolder As String = "\Race Queen Inc"
        Dim sProgramPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & sProgramFolder
        Path = Nothing
        strArr = Split(sProgramPath, "\")
        If System.IO.Directory.Exists(sAppdata) Then
            ' Rejoining the pieces with a backslash after each one except the last rebuilds
            ' exactly sProgramPath.
            For j = LBound(strArr) To UBound(strArr)
                If j = UBound(strArr) Then
                    Path = Path & strArr(j)
                Else
                    Path = Path & strArr(j) & "\"
                End If
            Next
            If System.IO.Directory.Exists(Path) Then
                ' The delete is recursive, so every file and subfolder goes with it.
                System.IO.Directory.Delete(Path, True)
            Else
                Me.Refresh()
            End If
            ' The path is shown whether or not the folder existed to delete.
            MsgBox(Path)
        End If
        ' This is reached even when the application data folder is missing, so the form never
        ' stays open.
        Me.Close()
    End Sub
End Class
