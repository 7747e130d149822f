' Replacement for COM's Scripting.FileSystemObject, which is not to be had here. CreateObject finds
' it by its full name. Only the members that Koala Edit calls are present, done with System.IO; a
' missing file raises run-time error 53 ("File not found") as the COM object does.
Namespace Scripting

    Public Class FileSystemObject

        Public Function FileExists(ByVal FileSpec As String) As Boolean
            Return System.IO.File.Exists(FileSpec)
        End Function

        Public Function GetFile(ByVal FilePath As String) As File
            If Not System.IO.File.Exists(FilePath) Then Err.Raise(53)
            Return New File(FilePath)
        End Function

    End Class

    Public Class File
        Private ReadOnly FilePath As String

        Public Sub New(ByVal FilePath As String)
            Me.FilePath = FilePath
        End Sub

        ' IOMode 1 is ForReading; the format argument is taken as the system default.
        Public Function OpenAsTextStream(ByVal IOMode As Integer, ByVal Format As Integer) As TextStream
            Return New TextStream(New System.IO.StreamReader(FilePath, System.Text.Encoding.Default, True))
        End Function
    End Class

    Public Class TextStream
        Private ReadOnly Reader As System.IO.TextReader

        Public Sub New(ByVal Reader As System.IO.TextReader)
            Me.Reader = Reader
        End Sub

        Public Function ReadAll() As String
            Return Reader.ReadToEnd()
        End Function

        Public Sub Close()
            Reader.Close()
        End Sub
    End Class

End Namespace
