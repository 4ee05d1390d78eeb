' Stand-in for Scripting.FileSystemObject of the COM Scripting Runtime, which Mono does not
' have: the members the program calls, on System.IO.
Imports System.IO

Namespace Scripting
    Public Class FileSystemObject

        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return File.Exists(FileSpec)
        End Function

        Public Function FolderExists(ByVal FolderSpec As String) As Boolean
            Return Directory.Exists(FolderSpec)
        End Function

        Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
            File.Copy(Source, Destination, OverWriteFiles)
        End Sub

        Public Function CreateFolder(ByVal Path As String) As DirectoryInfo
            Return Directory.CreateDirectory(Path)
        End Function

        ''' <summary>
        ''' Removes the folder with all it holds. Under Mono a backslash is part of a file name, so
        ''' "...\Face\Texture - 0.dds" is a file beside the folder "...\Face": such files go too,
        ''' as they would with the Windows component.
        ''' </summary>
        Public Sub DeleteFolder(ByVal FolderSpec As String, Optional ByVal Force As Boolean = False)
            Directory.Delete(FolderSpec, True)
            Dim Parent As String = Path.GetDirectoryName(Path.GetFullPath(FolderSpec))
            Dim Prefix As String = Path.GetFileName(FolderSpec) & "\"
            For Each Entry As String In Directory.GetFileSystemEntries(Parent)
                If Path.GetFileName(Entry).StartsWith(Prefix, StringComparison.Ordinal) Then
                    If Directory.Exists(Entry) Then Directory.Delete(Entry, True) Else File.Delete(Entry)
                End If
            Next
        End Sub
    End Class
End Namespace
