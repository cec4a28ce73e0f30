' Stand-in for the host programs that 019 starts with Shell (ACDSee, QuickTime, the calculator),
' which can't be had here. Copied under each name that Mono's Shell looks up (see run.sh), it
' prints the program it stands in for: the name it was started as, then the rest of the path,
' which Shell hands on as arguments.
Module HostProgram

    Sub Main(args() As String)
        Dim name = IO.Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location)
        Console.WriteLine("stand-in for " & String.Join(" ", {name}.Concat(args)))
    End Sub

End Module
