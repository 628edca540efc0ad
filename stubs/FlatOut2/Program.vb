' Stand-in for the game, which is not rebuilt here. Each start appends the command line it was
' given to FlatOut2.log in the folder it runs in (Button3 runs it in the game folder), one line a
' start, and exits.
Module Program
    Sub Main(ByVal args As String())
        System.IO.File.AppendAllText("FlatOut2.log", String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
