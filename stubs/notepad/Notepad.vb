' Stand-in for Windows Notepad, a host program this machine lacks: it shows the text of the file
' that it is given on standard output.
Module Notepad
    Sub Main(args As String())
        Console.Write(IO.File.ReadAllText(args(0)))
    End Sub
End Module
