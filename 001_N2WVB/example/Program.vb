''' <summary>
''' Reads a string, a position and a count from the first three command-line arguments and prints
''' the Left, Right and both Mid results, then DOT.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim s As String = args(0), i As Integer = args(1), n As Integer = args(2)
        Console.WriteLine(BasicStrings.Left(s, n))
        Console.WriteLine(BasicStrings.Right(s, n))
        Console.WriteLine(BasicStrings.Mid(s, i))
        Console.WriteLine(BasicStrings.Mid(s, i, n))
        Console.WriteLine(BasicStrings.DOT)
    End Sub
End Module
