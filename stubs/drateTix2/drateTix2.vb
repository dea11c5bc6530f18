' Stand-in for drateTix2.exe, the drateTix 2 launcher that this configurator sets up. The real
' launcher is another program, not part of this project; this one only says that it started and
' which Settings.dat it would read.
Module Launcher

    Sub Main()
        Dim DirProgram As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location)
        Console.WriteLine("drateTix2 started, settings: " & IO.Path.Combine(DirProgram, "Settings.dat"))
    End Sub

End Module
