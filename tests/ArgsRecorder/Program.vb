' Test helper: stands as the downloaded build and records its arguments in args.txt in the current folder.
Module Program
    Sub Main(ByVal args() As String)
        IO.File.WriteAllText("args.txt", String.Join(" ", args))
    End Sub
End Module
