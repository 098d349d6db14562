' Loads the cash-register closing settings from the database into the shared Config object. A
' single private routine runs a stored procedure through RetornaDataSet and reads the first row of
' the first returned table. It copies each non-null column, converted to a string, into a matching
' Config property. A column holding DBNull leaves whatever value that Config property already
' held. Any failure during the read is logged through cErro.GravaLogErro rather than thrown, so
' callers get no signal that settings may be incomplete.
Imports Util
Imports System.Math
Imports System.Data.OleDb
Imports System.IO.Ports
Imports ElroTor
Imports System.Transactions
Imports ECF.Bematech
Imports System.Drawing.Printing
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' ConexaoBD is passed straight to RetornaDataSet as the connection to query. The routine
    ''' returns nothing and reports its outcome only through the values it leaves in Config.
    ''' </summary>
    Private Sub LerConfiguracoesFechamentoCaixa(ByVal ConexaoBD As String)
        ' The Try covers the whole read, so an exception from any column lookup stops the
        ' remaining assignments. Settings copied before that point stay changed, giving a partial
        ' update. For example, if the procedure stops returning the FTP column, the first three
        ' settings are updated and every later one keeps its old value.
        Try
            ' DS is declared as a DataSet, so the Using block can dispose it. The column lookups
            ' are resolved only at run time.
            Using DS As System.Data.DataSet = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Fechamento_Caixa", False, True)
                ' An empty result set leaves every Config setting untouched. Only row 0 is read,
                ' and any further rows the procedure returns are ignored. If the procedure returns
                ' no table at all, Tables(0) throws and the Catch below logs it.
                If DS.Tables(0).Rows.Count <> 0 Then
                    ' Each line follows the same pattern: skip the column when it is DBNull,
                    ' otherwise store Convert.ToString of its value. The column names, including
                    ' their spaces and accented letters such as in Conciliação Caixa, must match
                    ' what the procedure returns, or the row indexer throws.
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Fechamento Arquivo")) Then Config.Config_Caixa_Fechamento_Arquivo = Convert.ToString(DS.Tables(0).Rows(0)("Fechamento Arquivo"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Manter Vendas Local")) Then Config.Config_Caixa_Copia_Local = Convert.ToString(DS.Tables(0).Rows(0)("Manter Vendas Local"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Baixar Estoque Local")) Then Config.Config_Caixa_Baixar_Estoque_Local = Convert.ToString(DS.Tables(0).Rows(0)("Baixar Estoque Local"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("FTP")) Then Config.Config_Caixa_Fechamento_Arquivo_FTP = Convert.ToString(DS.Tables(0).Rows(0)("FTP"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("GerarArquivoFechamentoMDB")) Then Config.Config_Caixa_Fechamento_Gerar_Arquivo_MDB = Convert.ToString(DS.Tables(0).Rows(0)("GerarArquivoFechamentoMDB"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Arquivo")) Then Config.Config_Caixa_Fechamento_Arquivo_Arquivo = Convert.ToString(DS.Tables(0).Rows(0)("Arquivo"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Conciliação Caixa")) Then Config.Config_Caixa_Imprimir_Conciliacao = Convert.ToString(DS.Tables(0).Rows(0)("Conciliação Caixa"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprime Zera Caixa")) Then Config.Config_Caixa_Imprimir_Zera_Caixa = Convert.ToString(DS.Tables(0).Rows(0)("Imprime Zera Caixa"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Não Visualizar Fechamento")) Then Config.Config_Caixa_Nao_Visualiza_Fechamento = Convert.ToString(DS.Tables(0).Rows(0)("Não Visualizar Fechamento"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Reduzido")) Then Config.Config_Caixa_Imprimir_Reduzido = Convert.ToString(DS.Tables(0).Rows(0)("Reduzido"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Atualizar Preço de Compra na Importação")) Then Config.Config_Caixa_Atualizar_Preco_Compra = Convert.ToString(DS.Tables(0).Rows(0)("Atualizar Preço de Compra na Importação"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Controle de Envio de Fechamento Para Central")) Then Config.Config_Caixa_Controle_Envio_Fechamento_Central = Convert.ToString(DS.Tables(0).Rows(0)("Controle de Envio de Fechamento Para Central"))
                    ' This count goes through Convert.ToString like every other column, so a value
                    ' of 3 becomes the string "3" before it is assigned to the property.
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Numero de Fechamentos Pendentes Permitido")) Then Config.Config_Caixa_N_Fechamentos_Pendentes_Permitidos = Convert.ToString(DS.Tables(0).Rows(0)("Numero de Fechamentos Pendentes Permitido"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Sangrias")) Then Config.Config_Caixa_Imprimir_Detalhes_Sangria = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Sangrias"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Assinadas")) Then Config.Config_Caixa_Imprimir_Detalhes_Assinada = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Assinadas"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Créditos")) Then Config.Config_Caixa_Imprimir_Detalhes_Creditos = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Créditos"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Cortesias")) Then Config.Config_Caixa_Imprimir_Detalhes_Cortesia = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Cortesias"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Contas Canceladas")) Then Config.Config_Caixa_Imprimir_Detalhes_Contas_Canceladas = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Contas Canceladas"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Produtos Cancelados")) Then Config.Config_Caixa_Imprimir_Detalhes_Produtos_Cancelados = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Produtos Cancelados"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Produtos Vendidos")) Then Config.Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Produtos Vendidos"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Cupons Recebidos")) Then Config.Config_Caixa_Imprimir_Detalhes_Cupons_Recebidos = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Cupons Recebidos"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Total de Vendas por Setor")) Then Config.Config_Caixa_Imprimir_Detalhes_Total_Vendas_Por_Setor = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Total de Vendas por Setor"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Permitir Preenchimento do Bordero Automatico")) Then Config.Config_Caixa_Permitir_Preenchimento_Bordero_Automatico = Convert.ToString(DS.Tables(0).Rows(0)("Permitir Preenchimento do Bordero Automatico"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Produtos Vendidos Código")) Then Config.Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Produtos Vendidos Código"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Produtos Vendidos Fornecedores")) Then Config.Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos_Fornecedores = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Produtos Vendidos Fornecedores"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Contas Reimpressas")) Then Config.Config_Caixa_Imprimir_Detalhes_Contas_Reimpressas = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Contas Reimpressas"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Ticket Medio")) Then Config.Config_Caixa_Imprimir_Detalhes_Ticket_Medio = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Ticket Medio"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Venda Hora")) Then Config.Config_Caixa_Imprimir_Detalhes_Venda_Hora = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Venda Hora"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Copia 2 FTP")) Then Config.Config_Caixa_Copia_2_FTP = Convert.ToString(DS.Tables(0).Rows(0)("Copia 2 FTP"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Copia 3 FTP")) Then Config.Config_Caixa_Copia_3_FTP = Convert.ToString(DS.Tables(0).Rows(0)("Copia 3 FTP"))
                    ' The FTP targets are read as separate columns: FTP, Copia 2 FTP and Copia 3
                    ' FTP for the destinations, and Subdiretorio FTP with its two copy
                    ' counterparts for their folders. Each is set independently, so a null in one
                    ' leaves the others unaffected.
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Subdiretorio FTP")) Then Config.Config_Caixa_Subdiretorio_FTP = Convert.ToString(DS.Tables(0).Rows(0)("Subdiretorio FTP"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Copia Subdiretorio 2 FTP")) Then Config.Config_Caixa_Copia_Subdiretorio_2_FTP = Convert.ToString(DS.Tables(0).Rows(0)("Copia Subdiretorio 2 FTP"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Copia Subdiretorio 3 FTP")) Then Config.Config_Caixa_Copia_Subdiretorio_3_FTP = Convert.ToString(DS.Tables(0).Rows(0)("Copia Subdiretorio 3 FTP"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Imprimir Detalhes de Comissoes")) Then Config.Config_Caixa_Imprimir_Detalhes_Comissao = Convert.ToString(DS.Tables(0).Rows(0)("Imprimir Detalhes de Comissoes"))
                    If Not IsDBNull(DS.Tables(0).Rows(0)("Zerar Numero Cupom")) Then Config.Config_Caixa_Zerar_Numero_Cupom = Convert.ToString(DS.Tables(0).Rows(0)("Zerar Numero Cupom"))
                    ' This is the last setting read. A column added to the procedure is only
                    ' picked up if a matching line is added to this sequence.
                    If Not IsDBNull(DS.Tables(0).Rows(0)("GeraNFeReclassProd")) Then Config.Config_Caixa_Gera_NFe_Reclassificacao_Prod = Convert.ToString(DS.Tables(0).Rows(0)("GeraNFeReclassProd"))
                End If
            End Using
        Catch ex As Exception
            ' Errors are logged, not rethrown, so the caller continues with whatever mix of old
            ' and new settings Config holds after the failure.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
End Namespace
