' Stand-in for EstateCard.Launcher.exe, which the program starts when the user accepts an update. The real one
' downloads the zip named by its first argument and unpacks it; this one only appends its
' arguments, one line a start, to EstateCard.Launcher.log beside itself.
Module Program
    Sub Main(args As String())
        Dim log = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "EstateCard.Launcher.log")
        System.IO.File.AppendAllText(log, String.Join(" ", args.Select(Function(a) """" & a & """")) & Environment.NewLine)
    End Sub
End Module
