' Stand-in for Scripting, the FileSystemObject of the Windows scripting runtime (COM), which does not
' exist off Windows. Only the members SQP calls are here, done on System.IO.
Namespace Scripting

    Public Class FileSystemObject

        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return IO.File.Exists(FileSpec)
        End Function

        ' As with the real object, deleting a missing file raises an error.
        Public Sub DeleteFile(ByVal FileSpec As String, Optional ByVal Force As Boolean = False)
            If Not IO.File.Exists(FileSpec) Then Throw New IO.FileNotFoundException("File not found", FileSpec)
            If Force Then IO.File.SetAttributes(FileSpec, IO.FileAttributes.Normal)
            IO.File.Delete(FileSpec)
        End Sub

    End Class

    Public Class FileSystemObjectClass
        Inherits FileSystemObject
    End Class

End Namespace
