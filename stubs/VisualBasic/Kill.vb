' Stands in for Microsoft.VisualBasic.FileSystem.Kill in the programs that link this file: Mono's
' Kill splits folder and file pattern at "/" only, so a Windows path with backslashes
' (C:\Ms\Comandas\x.txt) finds no file and throws. It hands on to the runtime's Kill with the path
' made whole as Mono's file calls make it (under the working folder, also for a path that begins
' with a backslash, as a file of the Windows system folder, whose name Mono leaves empty) and its
' separators as Mono writes them; a module of the program's own namespace is found before the
' imported Microsoft.VisualBasic.
Module KillMono
    Public Sub Kill(ByVal PathName As String)
        Microsoft.VisualBasic.FileSystem.Kill(IO.Path.GetFullPath(PathName).Replace("\"c, IO.Path.DirectorySeparatorChar))
    End Sub
End Module
