' Stand-in for the desktop's web browser, reached through xdg-open (which Process.Start runs under Mono for an
' address). It opens nothing: it appends the address it was given to a log, the file named by the environment
' variable XDG_OPEN_LOG or else opened.log beside this program.
Module XdgOpen
    Sub Main(args As String())
        Dim log = Environment.GetEnvironmentVariable("XDG_OPEN_LOG")
        If String.IsNullOrEmpty(log) Then log = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "opened.log")
        IO.File.AppendAllText(log, String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
