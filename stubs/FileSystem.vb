' Stand-in for one member of Visual Basic's run-time library, FileSystem.WriteLine, which fails
' here: Mono's copy writes an empty (Nothing) grid cell as "#ERROR 448#" and drops its comma, so
' saved lists no longer load. Empty values go out as empty strings, the rest is handed on.
Module FileSystemWriteLine
    Public Sub WriteLine(ByVal FileNumber As Integer, ByVal ParamArray Output() As Object)
        For i As Integer = 0 To Output.Length - 1
            If Output(i) Is Nothing Then Output(i) = ""
        Next
        Microsoft.VisualBasic.FileSystem.WriteLine(FileNumber, Output)
    End Sub
End Module
