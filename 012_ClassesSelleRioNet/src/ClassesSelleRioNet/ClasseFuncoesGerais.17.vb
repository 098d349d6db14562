' Card maintenance routines that build an Execute statement for a stored procedure from the card
' number and a new value, then run it through a database helper. The consumption and limit changes
' are single calls. The sex switch first reads the card's row, then updates it on that same
' connection and logs an occurrence on the other. It relies on the Retorno fields read right after
' ProcuraCampos, so the read must come first.
Imports ClassesSelleRioNet.BancoDados.Util
Imports Util.Conversoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    Public Function TirarConsumacao(ByVal strConn As String, ByVal Cartao As String, ByVal Consumacao As Boolean) As Boolean


        ' False stays the result if the Try block throws, because the Catch only reports the error
        ' and never returns.
        TirarConsumacao = False

        Try


            Dim SQL As String

            SQL = ""
            SQL = SQL & "Execute Tira_Consumacao "
            SQL = SQL & Formata_Texto_Dados(Cartao)
            SQL = SQL & "," & Formata_Booelano_Dados(Consumacao)

            If InserirAtualizaRegistro(strConn, SQL, False) = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Public Function MudarLimite(ByVal strConn As String, ByVal Cartao As String, ByVal ValorNovoLimite As String) As Boolean

        MudarLimite = False
        Try


            Dim SQL As String

            SQL = ""
            SQL = SQL & "Execute Muda_Limite "
            SQL = SQL & Formata_Texto_Dados(Cartao)
            ' The new limit arrives as text and is formatted as a numeric SQL value.
            SQL = SQL & "," & Formata_Numerico_Dados(ValorNovoLimite)

            If InserirAtualizaRegistro(strConn, SQL, False) = False Then
                Return False
            End If


            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Public Function CartaoTrocaSexo(ByVal StringConnL As String, ByVal StringConnR As String, ByVal NumeroCartao As String) As Boolean
        CartaoTrocaSexo = False
        Try
            Dim ValorAtual As String
            ' The five column names appear to line up, in order, with Retorno1 to Retorno5 used
            ' below.
            If ProcuraCampos("Limite", "Valor Consumação", "Homem", "Valor Consumação Homem", "Valor Consumação Mulher", "", "", "", "", "", StringConnR, "Execute Cadastro_Portaria_Seleciona_Infos_Cartao " & Util.Conversoes.crtTexto(NumeroCartao), False) = False Then
                Return False
            End If

            Dim Sexo As Boolean
            ' This flips the current flag. A card marked Homem becomes False and takes the fifth
            ' value, the women's consumption; any other card becomes True and takes the fourth.
            If CBool(Retorno3) = True Then
                Sexo = False
                ValorAtual = Retorno5
            Else
                ValorAtual = Retorno4
                Sexo = True
            End If
            Dim SQL As String
            SQL = SQL & "Execute Muda_Sexo "
            SQL = SQL & Util.Conversoes.crtTexto(NumeroCartao)
            SQL = SQL & "," & Util.Conversoes.crtBooleano(Sexo)
            SQL = SQL & "," & Util.Conversoes.crtNumero(ValorAtual)
            If DBUtil.QueryExecuteBD(StringConnR, SQL, False, True, False) = False Then
                Return False
            End If
            ' The occurrence records the first two values that were read and the new consumption
            ' value.
            If OcorrenciaCartaoInsert(StringConnL, "MUDANÇAS DE SEXO", NumeroCartao, Retorno1, Retorno1, Retorno2, ValorAtual) = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    Public Function ImprimeListaCartoesGerados() As Boolean
        ImprimeListaCartoesGerados = False

        Try

            ImprimeListaCartoesGerados = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try
    End Function

End Class
End Namespace
