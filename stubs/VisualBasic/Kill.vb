' Stands in for Microsoft.VisualBasic.FileSystem.Kill, which Mono's VB runtime cannot run on a
' Windows path (C:\Ms\Spool\x.txt): it looks for the whole path as a file name in the current
' folder and finds none. Linked into a project, this module's Kill is found before the runtime's:
' it deletes the named file, or every file matching a * or ? pattern in the named folder, and
' raises FileNotFoundException when nothing matches, as the runtime does.
Module FileSystemKill

    Public Sub Kill(ByVal PathName As String)
        Dim separador As Integer = Math.Max(PathName.LastIndexOf("\"c), PathName.LastIndexOf("/"c))
        Dim padrao As String = PathName.Substring(separador + 1)
        If padrao.IndexOfAny(New Char() {"*"c, "?"c}) < 0 Then
            If Not System.IO.File.Exists(PathName) Then Throw New System.IO.FileNotFoundException("No files found matching '" & PathName & "'.", PathName)
            System.IO.File.Delete(PathName)
            Exit Sub
        End If
        Dim pasta As String = If(separador < 0, ".", PathName.Substring(0, Math.Max(separador, 1)))
        Dim arquivos As String() = System.IO.Directory.GetFiles(pasta, padrao)
        If arquivos.Length = 0 Then Throw New System.IO.FileNotFoundException("No files found matching '" & PathName & "'.", PathName)
        For Each arquivo As String In arquivos
            System.IO.File.Delete(arquivo)
        Next
    End Sub

End Module
