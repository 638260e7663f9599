' Uninstall step that removes the MinisipOrg folder under the user's application data folder.
' RunInstaller(True) lets installer tools find this class. On uninstall the base installer runs
' first, and then that folder and everything in it is deleted if present.
Imports System.ComponentModel
Imports System.Configuration.Install

<RunInstaller(True)> _
Public Class InstClass
    Inherits System.Configuration.Install.Installer

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    'Installer overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Public Overrides Sub Uninstall(ByVal savedState As System.Collections.IDictionary)

        ' The base uninstall runs before the folder cleanup, so an exception from it skips the
        ' deletion.
        MyBase.Uninstall(savedState)
        Dim sAppdata, sPrefixPath, Path As String
        sAppdata = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        sPrefixPath = "\MinisipOrg"

        Dim sProgramFolder As String = "\Fennebex Inc"
        Dim strArr As Array
        Path = Nothing
        ' The split-and-rejoin loop below reproduces this combined path unchanged.
        strArr = Split(sAppdata & sPrefixPath, "\")
        If System.IO.Directory.Exists(sAppdata) Then
            For i = LBound(strArr) To UBound(strArr)
                If i = UBound(strArr) Then
                    Path = Path & strArr(i)
                Else
                    Path = Path & strArr(i) & "\"
                End If
            Next

            ' When the folder is missing, nothing is deleted and no error is raised.
            If System.IO.Directory.Exists(Path) Then
                ' The recursive delete removes all files and subfolders along with the folder
                ' itself.
                System.IO.Directory.Delete(Path, True)
            End If
        End If

    End Sub
End Class
