' Makes random keys of letters and digits for the slide-show list that frmListCreation writes.
' The instance keeps one generator, so successive keys differ.
Public Class UniqueRandomString
    Private Const Chars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789"
    Private ReadOnly Rand As New Random()

    Public Function generate() As String
        Dim key As New System.Text.StringBuilder()
        For i As Integer = 1 To 10
            key.Append(Chars(Rand.Next(Chars.Length)))
        Next
        Return key.ToString()
    End Function
End Class
