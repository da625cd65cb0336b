' Stand-in for the COM scripting runtime (Scripting.FileSystemObject), absent here: only BuildPath,
' CreateTextFile, WriteLine and Close, which really write the file.
Imports System.IO

Namespace Scripting
    Public Class FileSystemObject
        Public Function BuildPath(ByVal Path As String, ByVal Name As String) As String
            If Path.EndsWith("\") Then Return Path & Name
            Return Path & "\" & Name
        End Function

        Public Function CreateTextFile(ByVal FileName As String, Optional ByVal Overwrite As Boolean = True) As TextStream
            If Not Overwrite AndAlso File.Exists(FileName) Then Throw New IOException("File already exists: " & FileName)
            ' Writes UTF-8 here; the scripting runtime's CreateTextFile writes ASCII unless its
            ' Unicode argument is True.
            Return New TextStream(New StreamWriter(FileName, False))
        End Function
    End Class

    Public Class TextStream
        Private ReadOnly Writer As StreamWriter

        Friend Sub New(ByVal Writer As StreamWriter)
            Me.Writer = Writer
        End Sub

        Public Sub WriteLine(Optional ByVal Text As String = "")
            Writer.Write(Text & vbCrLf)
        End Sub

        Public Sub Close()
            Writer.Close()
        End Sub
    End Class
End Namespace
