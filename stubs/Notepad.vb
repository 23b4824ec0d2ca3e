''' <summary>
''' Stand-in for Windows Notepad, which Linux lacks: FILE > VIEW FILE AS TEXT starts "Notepad" with
''' a temporary file. This prints the file's path and its text.
''' </summary>
Module Notepad

    Sub Main(ByVal args() As String)
        Console.WriteLine(args(0))
        Console.WriteLine(IO.File.ReadAllText(args(0), System.Text.Encoding.Default))
    End Sub

End Module
