' Stand-in for the background rate module, the TargetAppFile that RateCheckerR starts from its
' program folder. It collects no rates: started, it takes the start-monitor file away, writes the
' time stamp file with the current date and time, and ends.
Module RateModule

    Sub Main()
        ' RateCheckerR starts it by a path joined with a backslash; under Mono that backslash is part
        ' of the path that the runtime sees, so the folder is taken from the path with it turned
        ' into the system's separator.
        Dim ProgramDir As String = IO.Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location.Replace("\"c, IO.Path.DirectorySeparatorChar))

        IO.File.Delete(IO.Path.Combine(ProgramDir, "StartMoniter.txt"))
        IO.File.WriteAllText(IO.Path.Combine(ProgramDir, "TimeStamp.txt"), Format(Now, "yyyy/MM/dd HH:mm:ss") & vbCrLf,
                             System.Text.Encoding.GetEncoding("Shift-JIS"))
    End Sub

End Module
