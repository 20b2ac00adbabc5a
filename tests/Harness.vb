Module Harness
    Sub Main(args As String())
        Console.WriteLine("harness")
    End Sub
End Module
