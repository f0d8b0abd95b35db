' Stand-in for Scripting.FileSystemObject (Microsoft Scripting Runtime, scrrun.dll): the file operations the code calls, done with System.IO.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Scripting

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        ' A destination ending with a separator is a folder: the file keeps its name there.
        Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
            If Destination.EndsWith("\") OrElse Destination.EndsWith(Path.DirectorySeparatorChar) Then
                Destination = Path.Combine(Destination, Path.GetFileName(Source))
            End If
            IO.File.Copy(Source, Destination, OverWriteFiles)
        End Sub

        Public Function GetFile(ByVal FilePath As String) As File
            If Not IO.File.Exists(FilePath) Then Throw New FileNotFoundException("File not found", FilePath)
            Return New File(Me, New FileInfo(FilePath).FullName)
        End Function

        Public Function GetFolder(ByVal FolderPath As String) As Folder
            If Not Directory.Exists(FolderPath) Then Throw New DirectoryNotFoundException("Path not found: " & FolderPath)
            ' The caller's own spelling is kept when it differs from the full path only by its
            ' separators (Mono gives "/" where the caller wrote "\"), so paths compare as written.
            Dim full As String = New DirectoryInfo(FolderPath).FullName
            Dim g As String = FolderPath.TrimEnd("\"c, "/"c)
            Return New Folder(If(g <> "" AndAlso g.Replace("\"c, "/"c) = full.TrimEnd("\"c, "/"c).Replace("\"c, "/"c), g, full))
        End Function
    End Class

    Public Class FileSystemObjectClass
        Inherits FileSystemObject
    End Class

    Public Class File
        Private ReadOnly fso As FileSystemObject
        Private ReadOnly fullPath As String

        Friend Sub New(ByVal owner As FileSystemObject, ByVal p As String)
            fso = owner
            fullPath = p
        End Sub

        Public Sub Copy(ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
            fso.CopyFile(fullPath, Destination, OverWriteFiles)
        End Sub
    End Class

    ' Path is the full folder path without a trailing separator (except for a root).
    Public Class Folder
        Private ReadOnly fullPath As String

        Friend Sub New(ByVal p As String)
            fullPath = p
        End Sub

        Public ReadOnly Property Path() As String
            Get
                If fullPath.Length > 1 AndAlso fullPath <> IO.Path.GetPathRoot(fullPath) Then Return fullPath.TrimEnd(IO.Path.DirectorySeparatorChar)
                Return fullPath
            End Get
        End Property
    End Class

End Namespace
