' Stand-in for the outside reading program, which cannot be had here. TwF runs it on Read.txt
' (CommandPrompt); it decodes the file from code page 932 and appends the text to Spoken.txt
' beside it, so a run shows what would have been spoken.
Module ReadStub
    Sub Main(ByVal args() As String)
        Dim text As String = System.IO.File.ReadAllText(args(0), System.Text.Encoding.GetEncoding(932))
        Dim dir As String = args(0).Substring(0, args(0).LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        System.IO.File.AppendAllText(dir & "Spoken.txt", text, System.Text.Encoding.UTF8)
    End Sub
End Module
