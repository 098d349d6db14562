''' <summary>
''' Offers two text helpers. Le_Arquivo_Texto returns a file's whole content, or an empty string on
''' any failure. PrimeiroDigitoUP maps "KG" in any case to "kg"; otherwise it capitalizes the first
''' character and lowercases the rest, e.g. "UN" becomes "Un". Empty input, or input that raises an
''' error, is returned unchanged.
''' </summary>
Module FuncoesGeraisECF

    Public Function Le_Arquivo_Texto(ByVal Arquivo As String) As String
        Try
            Dim stRetorno As System.IO.StreamReader = New System.IO.StreamReader(Arquivo)
            Le_Arquivo_Texto = stRetorno.ReadToEnd
            stRetorno.Close()
        Catch ex As Exception
            Le_Arquivo_Texto = ""
        End Try
    End Function

    ''' <summary>
    ''' Função responsável pela formatação da unidade de medida permitida pelo Bematech MP-4200
    ''' </summary>
    Public Function PrimeiroDigitoUP(ByVal Texto As String) As String
        Try

            If Texto.Length = 0 Then Return Texto

            If UCase(Texto) = "KG" Then

                Return "kg"

            Else
                PrimeiroDigitoUP = UCase(Mid(Texto, 1, 1)) + LCase(Mid(Texto, 2, Texto.Length - 1))

            End If

        Catch ex As Exception
            Return Texto
        End Try
    End Function

End Module
