' Stand-in for Windows Explorer, a host program that this machine lacks. OpenContainerF in
' Module1 runs "explorer /select,PATH"; given /select,PATH as its one argument, this prints the
' folder that Explorer would open and that folder's entries, with PATH's entry marked.
' Building stubs/explorer.vbproj writes it as stubs/explorer, so stubs/ goes first on PATH.
Module Explorer
    Sub Main(ByVal args As String())
        Dim selected As String = args(0)
        If selected.StartsWith("/select,") Then selected = selected.Substring("/select,".Length)
        selected = IO.Path.GetFullPath(selected)
        Dim folder As String = IO.Path.GetDirectoryName(selected)
        Console.WriteLine("Explorer: " & folder)
        Dim entries As String() = IO.Directory.GetFileSystemEntries(folder)
        Array.Sort(entries)
        For Each entry As String In entries
            Console.WriteLine(If(entry = selected, " > ", "   ") & IO.Path.GetFileName(entry))
        Next
    End Sub
End Module
