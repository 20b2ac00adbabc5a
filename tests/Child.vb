''' <summary>
''' Runs App.exe or the harness under Mono as a child process, with MONO_IOMAP=all and a HOME of
''' its own, so that Mono's registry and the documents folder are its own.
''' </summary>
Friend Module Child
    Function NewHome() As String
        Dim home As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(home)
        Return home
    End Function

    ''' <summary>
    ''' Returns what the child printed; one still running after a minute is ended.
    ''' </summary>
    Function Run(home As String, exe As String, ParamArray args As String()) As String
        Dim quoted As String = String.Join(" ", args.Select(Function(a) """" & a & """"))
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe) & """ " & quoted) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables("HOME") = home
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Using process As Process = Diagnostics.Process.Start(start)
            Dim output As Task(Of String) = process.StandardOutput.ReadToEndAsync()
            If Not process.WaitForExit(60000) Then process.Kill()
            Return output.Result
        End Using
    End Function
End Module
