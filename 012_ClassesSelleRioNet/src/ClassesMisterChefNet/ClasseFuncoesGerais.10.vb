' Loads counter ("Balcão") settings from the database into the shared Configuracoes.Config object,
' plus the web service flag from the network settings. LerConfiguracoesBalcao runs two stored
' procedures through RetornaDataSet. For each one it reads only the first row of the first table
' and copies each non-null column into a matching Config property. Each query has its own Try
' block, so a failure in the first still lets the second run. Errors are logged through
' cErro.GravaLogErro and never passed back to the caller.
Imports System.Net.Mail
Imports System.Data.SqlClient
Imports System.Management
Imports System.Drawing.Printing
Imports System.Transactions
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Funções Diversas"
    ''' <summary>
    ''' ConexaoBD is passed straight to RetornaDataSet for both queries. CrgWeb decides whether
    ''' TemWEB may be overwritten. Properties whose column is null, or whose query returns no rows,
    ''' keep whatever value they already had, so defaults must be set before this runs.
    ''' </summary>
    Private Sub LerConfiguracoesBalcao(ByVal ConexaoBD As String, ByVal CrgWeb As Boolean)
        Try
            ' The dataset is typed as Object, so Tables, Rows and Item are resolved by late
            ' binding at run time. The Using block disposes the dataset when the block ends, even
            ' if an exception is thrown.
            Using dsBalcaoConfiguracoes As Object = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Balcao_Seleciona", False, True)
                ' With zero rows every counter setting is left unchanged. Rows after the first are
                ' ignored.
                If dsBalcaoConfiguracoes.Tables(0).Rows.Count <> 0 Then
                    ' Each line follows the same pattern: a DBNull is skipped, otherwise the value
                    ' goes through Convert.ToString and then CBool. "True" or "False" text parses
                    ' directly, and numeric text is accepted as well, for example "1" gives True
                    ' and "0" gives False. Any other text, or a column name missing from the
                    ' result, throws. That exception jumps to the Catch, so the assignments
                    ' already made stay in place and every later line in this block is skipped.
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Bar Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Bar = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Bar Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa2 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa2 = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa2 Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa3 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa3 = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa3 Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Cozinha Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Cozinha = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Cozinha Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Gravar Cancelamentos Histórico F9 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Gravar_Historico_F9 = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Gravar Cancelamentos Histórico F9 Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Pedir Senha Cancelamentos F8 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Pedir_Senha_Cancelamento_F8 = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Pedir Senha Cancelamentos F8 Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Pedir Senha Cancelamentos F9 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Pedir_Senha_Cancelamento_F9 = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Pedir Senha Cancelamentos F9 Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Perguntar Nomes Recebimento Balcão")) = False Then Configuracoes.Config.Config_Balcao_Perguntar_Nomes_Recebimento = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Perguntar Nomes Recebimento Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Tickets 1 a 1 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Tickets_1_a_1 = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Tickets 1 a 1 Balcão")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Não Usar Observação em Touch")) = False Then Configuracoes.Config.Config_Balcao_Nao_Usar_Observacao_Touch = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Não Usar Observação em Touch")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Todos Produtos no Relançamento")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Todos_Produtos_Relancamento = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Todos Produtos no Relançamento")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Conferência de Produtos ao Suspender Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Conferencia_ao_Fazer_Pedido_Pendente = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Conferência de Produtos ao Suspender Balcão")))
                    ' This is the only counter setting stored as text, so it is copied without
                    ' CBool. An empty string is assigned as is.
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Palavra Chave Ticket 1 a 1")) = False Then Configuracoes.Config.Config_Balcao_Palavra_Chave_Ticket_1_a_1 = Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Palavra Chave Ticket 1 a 1"))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Bloquear Pedido Pendente")) = False Then Configuracoes.Config.Config_Balcao_Bloquear_Pedido_Pendente = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Bloquear Pedido Pendente")))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Digitacao por Codigo no Touch")) = False Then Configuracoes.Config.Config_Balcao_Digitacao_Codigo_Touch = CBool(Convert.ToString(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Digitacao por Codigo no Touch")))
                    ' From here on, CBool is applied to the raw column object without
                    ' Convert.ToString. The result therefore depends on the column's runtime type.
                    ' A Boolean passes through unchanged and a nonzero number gives True, while a
                    ' string still goes through text parsing.
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa4 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa4 = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa4 Balcão"))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa5 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa5 = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa5 Balcão"))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa6 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa6 = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa6 Balcão"))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa7 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa7 = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa7 Balcão"))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa8 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa8 = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa8 Balcão"))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa9 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa9 = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa9 Balcão"))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa10 Balcão")) = False Then Configuracoes.Config.Config_Balcao_Imprimir_Copa10 = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Imprimir Copa10 Balcão"))
                    ' This value is read from the same counter row as the others, but it is stored
                    ' in a property outside the Config_Balcao_ group.
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("MotivoCancelamentoTouchScreen")) = False Then Configuracoes.Config.Config_MotivoCancelamentoTouchScreen = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("MotivoCancelamentoTouchScreen"))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Solicitar_CPF_No_Recebimento_Touch")) = False Then Configuracoes.Config.Config_Balcao_Solicitar_CPF_No_Recebimento_Touch = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("Solicitar_CPF_No_Recebimento_Touch"))
                    If IsDBNull(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("PedirAtendenteAgente")) = False Then Configuracoes.Config.Config_Balcao_PedirAtendenteAgente = CBool(dsBalcaoConfiguracoes.Tables(0).Rows(0).Item("PedirAtendenteAgente"))
                End If
            End Using
        Catch ex As Exception
            ' The error is logged and swallowed so that execution falls through to the network
            ' settings block below.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try

        ' This block is kept separate from the one above so that TemWEB can still be loaded when
        ' reading the counter settings failed part way.
        Try
            ' This query runs even when CrgWeb is False. In that case its result is simply not
            ' used.
            Using dsBalcaoConfiguracoesRede As Object = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Rede", False, True)
                If dsBalcaoConfiguracoesRede.Tables(0).Rows.Count <> 0 Then
                    ' When CrgWeb is False, TemWEB keeps its previous value no matter what the
                    ' database holds.
                    If CrgWeb = True Then
                        ' For example, a "Usar Web Service" value of "True" sets TemWEB to True,
                        ' while a null leaves TemWEB unchanged.
                        If IsDBNull(dsBalcaoConfiguracoesRede.Tables(0).Rows(0).Item("Usar Web Service")) = False Then Configuracoes.Config.TemWEB = CBool(Convert.ToString(dsBalcaoConfiguracoesRede.Tables(0).Rows(0).Item("Usar Web Service")))
                    End If
                End If
            End Using
        Catch ex As Exception
            ' Any failure here is logged the same way, so the method always returns normally to
            ' its caller.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
#End Region

End Class
End Namespace
