''' <summary>
''' Program entry: reads command-line arguments into a Login object, then opens the browser. The
''' first element, the executable path, is skipped.
''' </summary>
Module Start

    Sub Main()
        Try
            Dim arguments As String() = System.Environment.GetCommandLineArgs()
            Dim itens As New Login
            Dim argum As String
            For i As Integer = 1 To arguments.Length - 1
                argum = arguments(i)
                ' Values are cut at a fixed position after the prefix, so the prefix must start
                ' the argument. Unknown arguments are ignored, and a repeated prefix keeps its
                ' last value.
                If InStr(argum, "us:") > 0 Then
                    itens.Usuario = Mid(argum, 4)
                ElseIf InStr(argum, "pw:") > 0 Then
                    itens.Senha = Mid(argum, 4)
                ElseIf InStr(argum, "usp:") > 0 Then
                    itens.UsuarioProxy = Mid(argum, 5)
                ElseIf InStr(argum, "pwp:") > 0 Then
                    itens.SenhaProxy = Mid(argum, 5)
                ElseIf InStr(argum, "dm:") > 0 Then
                    itens.DominioProxy = Mid(argum, 4)
                End If
            Next
            itens.ExibeBrowser()
        Catch ex As Exception
            GravaLogErro(ex)
        End Try
    End Sub

End Module
