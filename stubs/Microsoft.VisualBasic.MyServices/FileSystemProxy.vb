' A stand-in for the VB runtime's My.Computer.FileSystem (Microsoft.VisualBasic.MyServices.FileSystemProxy),
' compiled into ribbonpad.exe: Mono's runtime hands its DeleteFile(file, showUI, recycle) on to
' DeleteDirectory, which throws on a file. My.MyComputer (the compiler's My template, a Partial
' class) gives this proxy in its place; it holds the members that the program calls, each done by
' Microsoft.VisualBasic.FileIO.FileSystem, whose DeleteFile deletes the file.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New Global.Microsoft.VisualBasic.MyServices.FileSystemProxy
    End Class
End Namespace

Namespace Global.Microsoft.VisualBasic.MyServices
    Public Class FileSystemProxy
        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal overwrite As Boolean)
            FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, overwrite)
        End Sub

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub

        Public Function DirectoryExists(ByVal directory As String) As Boolean
            Return FileIO.FileSystem.DirectoryExists(directory)
        End Function

        Public Function GetFileInfo(ByVal file As String) As System.IO.FileInfo
            Return FileIO.FileSystem.GetFileInfo(file)
        End Function

        Public Function GetFiles(ByVal directory As String, ByVal searchType As FileIO.SearchOption, ByVal ParamArray wildcards() As String) As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            Return FileIO.FileSystem.GetFiles(directory, searchType, wildcards)
        End Function

        Public Function ReadAllText(ByVal file As String) As String
            Return FileIO.FileSystem.ReadAllText(file)
        End Function

        Public Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean)
            FileIO.FileSystem.WriteAllText(file, text, append)
        End Sub
    End Class
End Namespace
