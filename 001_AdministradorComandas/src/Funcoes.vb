''' <summary>
''' Deletes the named file and its .xml counterpart (every ".txt" in the name swapped for ".xml")
''' from the fixed response folder if they exist, rethrowing any error.
''' </summary>
Public Module Funcoes

    Public Sub EscreveArquivoResposta(Name As String)
        Try

            If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Name) Then
                Kill("C:\Ms\Comandas\Resp\" & Name)
            End If

            If System.IO.File.Exists("C:\Ms\Comandas\Resp\" & Replace(Name, ".txt", ".xml")) Then
                Kill("C:\Ms\Comandas\Resp\" & Replace(Name, ".txt", ".xml"))
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub

End Module
