' Stands in for the Scripting Runtime's FileSystemObject (COM ProgId Scripting.FileSystemObject),
' which the program creates with CreateObject: CreateTextFile and GetFile.
Namespace Scripting

    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function CreateTextFile(ByVal FileName As String, Optional ByVal Overwrite As Boolean = True) As TextStream
            Return New TextStream(New IO.StreamWriter(New IO.FileStream(FileName, If(Overwrite, IO.FileMode.Create, IO.FileMode.CreateNew)), New System.Text.UTF8Encoding(False)))
        End Function

        ' Raises for a missing file, as the Scripting Runtime does.
        Public Function GetFile(ByVal FilePath As String) As File
            If Not IO.File.Exists(FilePath) Then Throw New IO.FileNotFoundException("File not found", FilePath)
            Return New File(FilePath)
        End Function
    End Class

    Public Class TextStream
        Private ReadOnly Writer As IO.StreamWriter

        Friend Sub New(ByVal Writer As IO.StreamWriter)
            Me.Writer = Writer
        End Sub

        Public Sub Write(ByVal Text As String)
            Writer.Write(Text)
        End Sub

        Public Sub Close()
            Writer.Close()
        End Sub
    End Class

    Public Class File
        Private ReadOnly Path As String

        Friend Sub New(ByVal Path As String)
            Me.Path = Path
        End Sub

        Public Sub Delete()
            IO.File.Delete(Path)
        End Sub
    End Class
End Namespace
