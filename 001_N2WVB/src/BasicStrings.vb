''' <summary>
''' Provides 1-based Left, Right and Mid string slicing that clamps out-of-range counts or positions
''' to a shorter or empty result instead of throwing.
''' </summary>
Public Class BasicStrings
    Public Const DOT As String = "."

    Public Shared Function Left(s As String, n As Integer) As String
        If n > s.Length Then Return s
        If n < 1 Then Return ""
        Return s.Substring(0, n)
    End Function

    Public Shared Function Right(s As String, n As Integer) As String
        If n > s.Length Then Return s
        If n < 1 Then Return ""
        Return s.Substring(s.Length - n, n)
    End Function

    Public Shared Function Mid(s As String, n As Integer) As String
        ' The position is 1-based, so Mid("abc", 2) returns "bc".
        If n >= 1 And n <= s.Length Then Return s.Substring(n - 1)
        Return ""
    End Function

    Public Shared Function Mid(s As String, i As Integer, n As Integer) As String
        If i >= 1 And i <= s.Length Then
            ' This caps the length at the characters left from position i, so Mid("abcde", 4, 10)
            ' returns "de".
            If n > s.Length - i + 1 Then n = s.Length - i + 1
            If n < 1 Then n = 0
            Return s.Substring(i - 1, n)
        Else
            Return ""
        End If
    End Function

End Class
