' Stand-in for Windows Explorer, a host program this machine lacks: it lists the folder that it is
' given on standard output, one entry a line in order of name.
Module Explorer
    Sub Main(args As String())
        Console.WriteLine(args(0))
        Dim entries = IO.Directory.GetFileSystemEntries(args(0))
        Array.Sort(entries, StringComparer.Ordinal)
        For Each entry In entries
            Console.WriteLine(IO.Path.GetFileName(entry))
        Next
    End Sub
End Module
