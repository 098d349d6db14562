' Loads the account and bill settings into the shared Configuracoes.Config object. It runs the
' stored procedure Configuracoes_Conta_Seleciona through RetornaDataSet and reads only the first
' returned row. Each non-null column is copied with Convert.ToString onto its matching Config
' member. Two flags are instead read from a local INI file, and any exception is logged rather
' than passed to the caller.
Option Explicit On
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports ClassesMisterChefNet.BancoDados.AcessoDados

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' ConexaoBD is passed straight to RetornaDataSet. Members whose column is DBNull are not
    ''' assigned, so any value set before this call survives, whether it is a default or an earlier
    ''' load.
    ''' </summary>
    Private Sub LerConfiguracoesConta(ByVal ConexaoBD As String)
        Try
            ' Ds is typed Object, so Tables, Rows and the column lookups are late-bound at run
            ' time. A column name that is misspelled or missing from the procedure's result raises
            ' an exception when that line runs, not a compile error. The Using block disposes the
            ' result when the block exits, even on an exception.
            Using Ds As Object = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Conta_Seleciona", False, True)
                ' If the procedure returns no rows, nothing is assigned. That includes the two
                ' INI-based flags below, which sit inside this check and are refreshed only when a
                ' settings row exists.
                If Ds.Tables(0).Rows.Count <> 0 Then
                    ' Only Rows(0) is read, so any further rows are ignored. Each line follows the
                    ' same pattern: skip DBNull, otherwise convert the column to a string and
                    ' store it.
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Imprimir Comprovante Pagamento")) Then Configuracoes.Config.Config_Conta_Imprimir_Recibo_Pagamento = Convert.ToString(Ds.Tables(0).Rows(0)("Imprimir Comprovante Pagamento"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Permitir Receber Sem Imprimir Produtos")) Then Configuracoes.Config.Config_Conta_Receber_Sem_Imprimir_Produtos = Convert.ToString(Ds.Tables(0).Rows(0)("Permitir Receber Sem Imprimir Produtos"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("PerguntarDesejaImprimirProdutosPontoProducao")) Then Configuracoes.Config.Config_Conta_Deseja_Imprimir_Produtos_Ponto_Produção = Convert.ToString(Ds.Tables(0).Rows(0)("PerguntarDesejaImprimirProdutosPontoProducao"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Permitir Receber Sem Imprimir Conferência")) Then Configuracoes.Config.Config_Conta_Receber_Sem_Impressao_DeConferencia = Convert.ToString(Ds.Tables(0).Rows(0)("Permitir Receber Sem Imprimir Conferência"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Imprimir Frase Serviço Não Obrigatório")) Then Configuracoes.Config.Config_Conta_Frase_Servico_NaoObrigatoria = Convert.ToString(Ds.Tables(0).Rows(0)("Imprimir Frase Serviço Não Obrigatório"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Imprimir Produtos Preço Zero")) Then Configuracoes.Config.Config_Conta_Imprimir_Produtos_Preco_Zero = Convert.ToString(Ds.Tables(0).Rows(0)("Imprimir Produtos Preço Zero"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Não Permitir Fechamento F4")) Then Configuracoes.Config.Config_Conta_NaoPermitir_Fechamento_F4 = Convert.ToString(Ds.Tables(0).Rows(0)("Não Permitir Fechamento F4"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Não Permitir Fechamento F5")) Then Configuracoes.Config.Config_Conta_NaoPermitir_Fechamento_F5 = Convert.ToString(Ds.Tables(0).Rows(0)("Não Permitir Fechamento F5"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Exibir Todos Atendentes na Conta")) Then Configuracoes.Config.Config_Conta_Exibir_Todos_Atendentes_NaConta = Convert.ToString(Ds.Tables(0).Rows(0)("Exibir Todos Atendentes na Conta"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Senha para Fechar F6")) Then Configuracoes.Config.Config_Conta_Senha_Para_Fechar_F6 = Convert.ToString(Ds.Tables(0).Rows(0)("Senha para Fechar F6"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Exibir Mensagem Troco")) Then Configuracoes.Config.Config_Conta_Exibir_Msg_Troco = Convert.ToString(Ds.Tables(0).Rows(0)("Exibir Mensagem Troco"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Imprimir Via Cliente Conta Assinada")) Then Configuracoes.Config.Config_Conta_Imprimir_Via_Cliente_Pendura = Convert.ToString(Ds.Tables(0).Rows(0)("Imprimir Via Cliente Conta Assinada"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Pedir Dados Cheque")) Then Configuracoes.Config.Config_Conta_Pedir_Dados_Cheque = Convert.ToString(Ds.Tables(0).Rows(0)("Pedir Dados Cheque"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Imprimir Divisão Conta")) Then Configuracoes.Config.Config_Conta_Divisao = Convert.ToString(Ds.Tables(0).Rows(0)("Imprimir Divisão Conta"))
                    ' Like every column here, the numeric default head count is converted to text
                    ' first. For example, 4 becomes "4", and it is then assigned to the Config
                    ' member.
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Número Pessoas Padrão Conta")) Then Configuracoes.Config.Config_Conta_Numero_Pessoas_Padrao = Convert.ToString(Ds.Tables(0).Rows(0)("Número Pessoas Padrão Conta"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Contra Vale Obrigatório")) Then Configuracoes.Config.Config_Conta_Contra_Vale_Obrigatorio = Convert.ToString(Ds.Tables(0).Rows(0)("Contra Vale Obrigatório"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Valor Mínimo Contra Vale")) Then Configuracoes.Config.Config_Conta_Valor_Minimo_Contra_Vale = Convert.ToString(Ds.Tables(0).Rows(0)("Valor Mínimo Contra Vale"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Máximo Valor Repique")) Then Configuracoes.Config.Config_Conta_Maximo_Repique = Convert.ToString(Ds.Tables(0).Rows(0)("Máximo Valor Repique"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Mensagem Promocional Linha 1")) Then Configuracoes.Config.Config_Conta_Msg_Promocional1 = Convert.ToString(Ds.Tables(0).Rows(0)("Mensagem Promocional Linha 1"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Mensagem Promocional Linha 2")) Then Configuracoes.Config.Config_Conta_Msg_Promocional2 = Convert.ToString(Ds.Tables(0).Rows(0)("Mensagem Promocional Linha 2"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Mensagem Promocional Linha 3")) Then Configuracoes.Config.Config_Conta_Msg_Promocional3 = Convert.ToString(Ds.Tables(0).Rows(0)("Mensagem Promocional Linha 3"))
                    ' The column name contains two consecutive spaces. The lookup is by exact
                    ' name, so it must match the procedure's column alias character for character.
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Fechar Conta  Operador")) Then Configuracoes.Config.Config_Conta_Fechar_Para_Operador = Convert.ToString(Ds.Tables(0).Rows(0)("Fechar Conta  Operador"))
                    ' This column comes from the account settings row but is stored on a
                    ' Cartao-prefixed member of Config.
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Exibir Frações na Conta")) Then Configuracoes.Config.Config_Cartao_Exibir_Fracoes_Conta = Convert.ToString(Ds.Tables(0).Rows(0)("Exibir Frações na Conta"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Pedir Senha Reabertura de Conta")) Then Configuracoes.Config.Config_Conta_Senha_Para_Reabertura = Convert.ToString(Ds.Tables(0).Rows(0)("Pedir Senha Reabertura de Conta"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Exibir Primeiro Pedido")) Then Configuracoes.Config.Config_Conta_Exibir_Primeiro_Pedido = Convert.ToString(Ds.Tables(0).Rows(0)("Exibir Primeiro Pedido"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Exibir Tempo Permanência")) Then Configuracoes.Config.Config_Conta_Exibir_Tempo_Permanencia = Convert.ToString(Ds.Tables(0).Rows(0)("Exibir Tempo Permanência"))
                    ' The stored string is whatever the column holds. No validation or trimming is
                    ' applied before assignment.
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Senha Para Receber Sem Serviço")) Then Configuracoes.Config.Config_Conta_Senha_Para_Receber_Sem_Servico = Convert.ToString(Ds.Tables(0).Rows(0)("Senha Para Receber Sem Serviço"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Asterisco Recebe")) Then Configuracoes.Config.Config_Conta_Asterisco_Recebe = Convert.ToString(Ds.Tables(0).Rows(0)("Asterisco Recebe"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Imprime Produto 2 Linhas")) Then Configuracoes.Config.Config_Conta_Imprime_Produto_2_Linha = Convert.ToString(Ds.Tables(0).Rows(0)("Imprime Produto 2 Linhas"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Imprime Cupom Como Senha Expandido")) Then Configuracoes.Config.Config_Conta_Imprime_Cupom_Senha_Expandido = Convert.ToString(Ds.Tables(0).Rows(0)("Imprime Cupom Como Senha Expandido"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Imprime Observacao do Produto")) Then Configuracoes.Config.Config_Conta_Imprime_Observacao_Produto = Convert.ToString(Ds.Tables(0).Rows(0)("Imprime Observacao do Produto"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Identifica Consumidor")) Then Configuracoes.Config.Config_Conta_Identifica_Consumidor = Convert.ToString(Ds.Tables(0).Rows(0)("Identifica Consumidor"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Texto Identifica Consumidor")) Then Configuracoes.Config.Config_Conta_Texto_Identifica_Consumidor = Convert.ToString(Ds.Tables(0).Rows(0)("Texto Identifica Consumidor"))
                    ' The value comes from the INI file, not the dataset. Val reads the leading
                    ' numeric part, and "0" is the default when the key is absent. For example,
                    ' "1" and "1x" both give 1, so the flag is True, while "2", "abc" or a missing
                    ' key give False. Unlike the dataset lines, this flag is assigned in both
                    ' branches, so it is reset on every successful load.
                    If Val(Configuracoes.Config.LeDadoArquivoIni("Caixa", "Servico Destacado", "0", "C:\Ms\MisterChefNet\Misterchefnet.ini")) = 1 Then Configuracoes.Config.Config_Conta_Imprime_Servico_Destacado = True Else Configuracoes.Config.Config_Conta_Imprime_Servico_Destacado = False
                    ' This uses the same Val rule as the previous flag on the same INI section.
                    ' Only a leading value of exactly 1 sets it True; anything else sets it False.
                    If Val(Configuracoes.Config.LeDadoArquivoIni("Caixa", "Nao Agrupar Cancelados", "0", "C:\Ms\MisterChefNet\Misterchefnet.ini")) = 1 Then Configuracoes.Config.Config_Conta_Nao_Agrupar_Cancelados = True Else Configuracoes.Config.Config_Conta_Nao_Agrupar_Cancelados = False
                    ' From here on the values again come from the dataset row, using the
                    ' null-skipping pattern.
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("Alertar Repique Dinheiro")) Then Configuracoes.Config.Config_Conta_Alerta_Repique_Dinheiro = Convert.ToString(Ds.Tables(0).Rows(0)("Alertar Repique Dinheiro"))
                    ' The following four columns are address and telephone strings, copied without
                    ' any formatting.
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("EnderecoProcon")) Then Configuracoes.Config.Config_EnderecoProcon = Convert.ToString(Ds.Tables(0).Rows(0)("EnderecoProcon"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("EnderecoAlerj")) Then Configuracoes.Config.Config_EnderecoAlerj = Convert.ToString(Ds.Tables(0).Rows(0)("EnderecoAlerj"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("TelefoneProcon")) Then Configuracoes.Config.Config_TelefoneProcon = Convert.ToString(Ds.Tables(0).Rows(0)("TelefoneProcon"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("TelefoneAlerj")) Then Configuracoes.Config.Config_TelefoneAlerj = Convert.ToString(Ds.Tables(0).Rows(0)("TelefoneAlerj"))
                    ' The next two columns use compact names without spaces. The lookup is still
                    ' an exact name match, so renaming the procedure's columns breaks them.
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("ImprimirValoresConferenciaConta")) Then Configuracoes.Config.Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta = Convert.ToString(Ds.Tables(0).Rows(0)("ImprimirValoresConferenciaConta"))
                    If Not IsDBNull(Ds.Tables(0).Rows(0)("ImprimirSomenteNomeESaldoParaRecebimentoAssinada")) Then Configuracoes.Config.Config_Conta_ImprimirSomenteNomeESaldoParaRecebimentoAssinada = Convert.ToString(Ds.Tables(0).Rows(0)("ImprimirSomenteNomeESaldoParaRecebimentoAssinada"))
                End If
            End Using
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Sub

End Class
End Namespace
