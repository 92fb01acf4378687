' Stand-in for Microsoft.VisualBasic's MkDir, compiled into the program: under Mono, MkDir("a\b")
' makes one folder literally named "a\b", so the backslashes become the system's separator.
Module MkDirStandIn
    Public Sub MkDir(Path As String)
        FileSystem.MkDir(Path.Replace("\"c, IO.Path.DirectorySeparatorChar))
    End Sub
End Module
