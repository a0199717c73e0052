Partial Module ModuleSystem

    Public Function FileExist(ByVal Path As String) As Boolean
        Return IO.File.Exists(Path)
    End Function

    ''' <summary>
    ''' OverWrite True rewrites the file whole; False appends the text.
    ''' </summary>
    Public Sub OutFile(ByVal Path As String, ByVal OverWrite As Boolean, ByVal Text As String)
        Dim Writer As New IO.StreamWriter(Path, Not OverWrite, System.Text.Encoding.Default)
        Writer.Write(Text)
        Writer.Close()
    End Sub

    ''' <summary>
    ''' Returns the text before the delimiter and removes it and the delimiter from Text. Without a
    ''' delimiter the whole text is returned and Text is left empty.
    ''' </summary>
    Public Function readElement(ByRef Text As String, ByVal Delimiter As String) As String
        Dim Pos As Integer = InStr(Text, Delimiter)
        If Pos = 0 Then
            readElement = Text
            Text = ""
        Else
            readElement = Mid(Text, 1, Pos - 1)
            Text = Mid(Text, Pos + Delimiter.Length)
        End If
    End Function

End Module

Public Class FileReader

    Private Reader As IO.StreamReader
    Public LineNumber As Integer

    Public Sub New(ByVal Path As String)
        LineNumber = IO.File.ReadAllLines(Path, System.Text.Encoding.Default).Length
        Reader = New IO.StreamReader(Path, System.Text.Encoding.Default)
    End Sub

    Public Function ReadLine() As String
        Return Reader.ReadLine()
    End Function

    Public Sub Close()
        Reader.Close()
    End Sub

End Class
