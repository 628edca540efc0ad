' Stand-in for the game, which is not rebuilt here. Each start appends the command line it was
' given to FlatOut2.log beside it, one line a start, and exits.
Module Program
    Sub Main(ByVal args As String())
        System.IO.File.AppendAllText(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "FlatOut2.log"), _
            String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
