' Loads the card-related settings from the database into the shared Config settings. A single call
' to the stored procedure Configuracoes_Cartao_Seleciona returns a result set. Only its first row
' is read, and each non-null column is copied as text into a matching Config member. Columns that
' are NULL, and every setting when no row comes back, keep whatever value Config already held, so
' earlier defaults or loads survive. Any failure is logged through cErro and not rethrown, so the
' caller continues with a possibly partial update.
Imports System.Data.SqlClient
Imports ElroTor
Imports Serialization
Imports ClassesSelleRioNet.Configuracoes
Imports System.Security.Cryptography
Imports System.Web.Script.Serialization
Imports RalreTix.Models
Imports System.Transactions
Imports ICSharpCode.SharpZipLib.Zip

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' ConexaoBD is passed straight to RetornaDataSet to reach the database. The method returns
    ''' nothing and reports nothing; its only effects are writes to Config and, on failure, a log
    ''' entry.
    ''' </summary>
    Private Sub LerConfiguracoesCartao(ByVal ConexaoBD As String)
        ' The Try covers both the query and every column read, so a failed connection and a
        ' mismatched column name end in the same Catch.
        Try
            ' The result is typed DataSet, but each column is looked up by name only at run
            ' time. A renamed or missing column raises an exception on its own line, not at
            ' compile time.
            Using DsImportacao As System.Data.DataSet = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Cartao_Seleciona", False, True)
                ' With zero rows no assignment runs, and Config is left exactly as it was before
                ' the call. Rows beyond the first are ignored.
                If DsImportacao.Tables(0).Rows.Count <> 0 Then
                    ' Each line follows the same rule: skip on DBNull, otherwise store
                    ' Convert.ToString of the value. For example, if "Cobrar Consumação" is NULL,
                    ' Config_Cartao_Cobrar_Consumacao keeps its previous value rather than
                    ' becoming an empty string. Each column name must match the result set text
                    ' exactly, including accents and spaces.
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Cobrar Consumação")) Then Config.Config_Cartao_Cobrar_Consumacao = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Cobrar Consumação"))
                    ' Convert.ToString formats numbers and dates with the thread's current
                    ' culture. A decimal 12.5 becomes "12,5" under a culture that uses a comma
                    ' separator and "12.5" under one that uses a dot. Code that parses these
                    ' strings back has to expect the same culture.
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Valor Consumação Homem")) Then Config.Config_ConsumacaoHomem = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Valor Consumação Homem"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Valor Consumação Mulher")) Then Config.Config_ConsumacaoMulher = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Valor Consumação Mulher"))
                    ' The limit switch and the two per-gender limit values below are read
                    ' independently. A NULL in one does not stop the others from updating.
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Limite Consumo")) Then Config.Config_Cartao_Limite = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Limite Consumo"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Valor Limite Homem")) Then Config.Config_Limite_Homem = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Valor Limite Homem"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Valor Limite Mulher")) Then Config.Config_Limite_Mulher = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Valor Limite Mulher"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Cadastro de Portaria")) Then Config.Config_Cartao_Cadastro_Portaria = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Cadastro de Portaria"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Necessário Gerar Cartões")) Then Config.Config_Cartao_Necessario_Gerar_Cartoes = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Necessário Gerar Cartões"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Ingresso Obrigatório Portaria")) Then Config.Config_Cartao_Ingresso_Obrigatorio_Portaria = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Ingresso Obrigatório Portaria"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Gerar Cartão Automático")) Then Config.Config_Cartao_Gerar_Cartoes_Automatico = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Gerar Cartão Automático"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Liberar Micro Terminal")) Then Config.Config_Cartao_Validar_Cartao_Micro_Terminal = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Liberar Micro Terminal"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Exibir Nomes Recebimento")) Then Config.Config_Cartao_Nomes_Recebimento = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Exibir Nomes Recebimento"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Bloquear Cartão Após Venda")) Then Config.Config_Cartao_Bloquear_Apos_Venda = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Bloquear Cartão Após Venda"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Cadastrar Mala Direta")) Then Config.Config_Cartao_Cadastrar_Clientes_Mala_Direta = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Cadastrar Mala Direta"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Não Cobrar Serviço Abaixo Consumação")) Then Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Não Cobrar Serviço Abaixo Consumação"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Não Exibir Total Cartão")) Then Config.Config_Cartao_NaoExibir_Total = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Não Exibir Total Cartão"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Entrar Mapa Sem Perguntar")) Then Config.Config_Cartao_Entrar_NoMapa_Sem_Perguntar = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Entrar Mapa Sem Perguntar"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Entregar na Mesa")) Then Config.Config_Cartao_Entregar_NaMesa = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Entregar na Mesa"))
                    ' The start and end are checked separately. If only one is NULL, the pair can
                    ' end up mixing a fresh value with one left from an earlier load.
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Happy Hour Inicio")) Then Config.Config_Happy_Hour_Hora_Inicio = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Happy Hour Inicio"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Happy Hour Fim")) Then Config.Config_Happy_Hour_Hora_Fim = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Happy Hour Fim"))
                    ' The restricted numbering start and end follow the same rule, each replaced
                    ' only when its own column is non-null. Two different spellings of the range
                    ' column names appear in the source, and each must match its column as the
                    ' procedure returns it.
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Numeracão Cartão Restrita Inicio")) Then Config.Config_Cartao_Numeracao_Inicial = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Numeracão Cartão Restrita Inicio"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Numeração Cartão Restrita Fim")) Then Config.Config_Cartao_Numeracao_Final = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Numeração Cartão Restrita Fim"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Consumação Individual por Cartão")) Then Config.Config_Cartao_Consumacao_Individual_Por_Cartao = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Consumação Individual por Cartão"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Foto Portaria")) Then Config.Config_Cartao_Foto_Portaria = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Foto Portaria"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Enter Para Agrupamento")) Then Config.Config_Cartao_Enter_Para_Agrupamento = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Enter Para Agrupamento"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Imprimir Free Pass")) Then Config.Config_Cartao_Imprimi_Free_Pass = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Imprimir Free Pass"))
                    ' The keyword is stored as received, with no trimming or case change, because
                    ' Convert.ToString only converts the value to text.
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Palavra Chave Free Pass")) Then Config.Config_Cartao_Palavra_Chave_Free_Pass = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Palavra Chave Free Pass"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("RG Obrigatório Portaria")) Then Config.Config_Cartao_RG_Obrigatorio_Portaria = Convert.ToString(DsImportacao.Tables(0).Rows(0)("RG Obrigatório Portaria"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Cobrar Serviço Sobre Consumação Mínima")) Then Config.Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Cobrar Serviço Sobre Consumação Mínima"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Imprimir Nome Cliente no Ponto Produção")) Then Config.Config_Cartao_Imprimir_Nome_Cliente_Ponto_Produca = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Imprimir Nome Cliente no Ponto Produção"))
                    ' This and the two following pre-paid settings are independent columns.
                    ' Reading one does not depend on the others having been set.
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Cartão Pré Pago")) Then Config.Config_Cartao_Pre_Pago = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Cartão Pré Pago"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Limpar Cadastro Portaria no Abatimento Pré Pago")) Then Config.Config_Cartao_Limpa_Cadastro_Abatimento_Pre_Pago = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Limpar Cadastro Portaria no Abatimento Pré Pago"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Imprimir Conferência no Recebimento Pré Pago")) Then Config.Config_Cartao_Imprimir_Conferencia_Recebimento_Pre_Pago = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Imprimir Conferência no Recebimento Pré Pago"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Busca Por Telefone na Portaria")) Then Config.Config_Cartao_Busca_Telefone_Portaria = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Busca Por Telefone na Portaria"))
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Imprimir Tickets 1 a 1 Cartão")) Then Config.Config_Cartao_Imprimir_Tickets_1_a_1 = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Imprimir Tickets 1 a 1 Cartão"))
                    ' The Happy Hour on/off flag is read after the start and end hours. An
                    ' exception on an earlier column therefore leaves this flag at its old value.
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Happy Hour Ativado")) Then Config.Config_Cartao_Happy_Hour = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Happy Hour Ativado"))
                    ' This is the final column. Assignments run top to bottom, so an error on any
                    ' column leaves all earlier settings updated and all later ones unchanged.
                    If Not IsDBNull(DsImportacao.Tables(0).Rows(0)("Controle de Menor Idade")) Then Config.Config_Cartao_Controle_Menor_Idade = Convert.ToString(DsImportacao.Tables(0).Rows(0)("Controle de Menor Idade"))
                End If
            End Using
        Catch ex As Exception
            ' The exception is logged and swallowed, so callers cannot tell a failed load from a
            ' successful one. Config then holds whatever mix of old and new values had been
            ' written before the failing line.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
End Namespace
