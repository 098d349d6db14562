' Loads the multi-store settings from one row returned by the Configuracoes_Multilojas procedure
' and copies each column into a field of Config, which other code then reads in place of the
' database. Each column follows one of three null rules: keep the field's current value, write a
' fixed default (True, False or an empty string), or, for two columns, be read only when
' ComparaVersaoMC("01,26") returns True. Values are assigned as strings or raw objects and
' converted to each field's type at run time, which depends on Option Strict Off and on Ds being
' late-bound As Object. Fields are written in order with no rollback, so a failure partway leaves
' earlier fields updated and later ones unchanged.
Option Strict Off
Imports System.Data.SqlClient
Imports RalreTix.Models
Imports Util
Imports System.Xml
Imports System.Net.Mail
Imports System.Web.Script.Serialization
Imports ECF
Imports ECF.Bematech
Imports System.Transactions
Imports Bematech.TerminalService
Imports WinForms = System.Windows.Forms
Imports NFCe.Modelo
Imports NFCe.ACBr
Imports NFCe.Classes.Financeiro
Imports DevExpress.XtraEditors

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Fills Config from the database named by ConexaoBD and returns nothing. Failures are reported
    ''' only through cErro.GravaLogErro. If it runs more than once, any field whose column is null
    ''' and whose rule is keep-on-null still holds what an earlier run set.
    ''' </summary>
    Private Sub LerConfiguracoesMultiloja(ByVal ConexaoBD As String)
        Try
            ' The data set is disposed when the block ends. Only Tables(0) is read, so any further
            ' tables the call returns are ignored.
            Using Ds As Object = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Multilojas", False, True)
                ' With no rows, no field is touched and Config keeps its earlier or initial
                ' values; with several rows, only Rows(0) is used. Item throws ArgumentException
                ' for a column name the row lacks, which jumps to the Catch and skips every later
                ' assignment.
                If Not Ds.Tables(0).Rows.Count = 0 Then
                    ' Null leaves the field as it was rather than resetting it. The same
                    ' keep-on-null rule applies to the next three product-import columns, unlike
                    ' the later "Não Importar" columns, which fall back to True.
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Gerar Contas a Pagar na Transferência de Mercadorias")) Then
                        ' Convert.ToString turns the column value into text first, so the field
                        ' receives that text and depends on run-time conversion to its own type.
                        Config.Config_MultiLojas_Gerar_Contas_Pagar_Transferencia_Estoque = Convert.ToString(Ds.Tables(0).Rows(0).Item("Gerar Contas a Pagar na Transferência de Mercadorias"))
                    End If

                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Preço Venda")) Then
                        Config.Config_MultiLojas_Nao_Importar_Preco_Venda = Convert.ToString(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Preço Venda"))
                    End If

                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Tributos")) Then
                        Config.Config_MultiLojas_Nao_Importar_Tributos = Convert.ToString(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Tributos"))
                    End If

                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Local Impressão")) Then
                        Config.Config_MultiLojas_Nao_Importar_Local_Impressao = Convert.ToString(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Local Impressão"))
                    End If

                    ' From here through Mapa Resumo, a null column sets the field to True and a
                    ' non-null one goes through Convert.ToString. For a Boolean column that gives
                    ' "True" or "False", which is converted back to the field's type on
                    ' assignment. Text that cannot be converted raises an exception that ends the
                    ' load at this field.
                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Caixa")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Caixa = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Caixa = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Caixa")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Comissao")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Comissao = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Comissao = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Comissao")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Desconto")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Desconto = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Desconto = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Desconto")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Produto")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Produto = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Produto = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Produto")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Contra Vale Emitido")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Contra_Vale_Emitido = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Contra_Vale_Emitido = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Contra Vale Emitido")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Conciliacao de Caixa")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Conciliacao_Caixa = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Conciliacao_Caixa = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Conciliacao de Caixa")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Cartoes Ocorrencias")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Cartao_Ocorrencia = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Cartao_Ocorrencia = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Cartoes Ocorrencias")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Cartoes Pagos")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Cartao_Pago = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Cartao_Pago = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Cartoes Pagos")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Conta Cancelada")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Conta_Cancelada = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Conta_Cancelada = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Conta Cancelada")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Pedido Cancelado")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Pedido_Cancelado = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Pedido_Cancelado = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Pedido Cancelado")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Conta Corrente Assinada")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Conta_Corrente_Assinada = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Conta_Corrente_Assinada = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Conta Corrente Assinada")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Livro Fiscal")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Livro_Fiscal = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Livro_Fiscal = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Livro Fiscal")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Conta Reimpressa")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Conta_Reimpressa = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Conta_Reimpressa = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Conta Reimpressa")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Giro de Mesa")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Giro_Mesa = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Giro_Mesa = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Giro de Mesa")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Transferencia Mesa")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Transferencia_Mesa = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Transferencia_Mesa = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Transferencia Mesa")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Inventario")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Inventario = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Inventario = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Inventario")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Sangrias")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Sangrias = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Sangrias = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Sangrias")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Tabela Mapa Resumo")) Then
                        Config.Config_MultiLojas_Importar_Tabela_Mapa_Resumo = True
                    Else
                        Config.Config_MultiLojas_Importar_Tabela_Mapa_Resumo = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Importar Tabela Mapa Resumo")))
                    End If

                    ' Keep-on-null again: a null "Envia Arquivo XML" or "Grupo Franquia" leaves
                    ' the previous value in place.
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Envia Arquivo XML")) Then
                        Config.Config_MultiLojas_Envia_Caixa_XML = Convert.ToString(Ds.Tables(0).Rows(0).Item("Envia Arquivo XML"))
                    End If

                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Grupo Franquia")) Then
                        Config.Config_MultiLojas_Grupo_Franquia = Convert.ToString(Ds.Tables(0).Rows(0).Item("Grupo Franquia"))
                    End If

                    ' Null means False here. The non-null value is assigned as the raw column
                    ' object without Convert.ToString, so the run-time conversion acts on whatever
                    ' type the column returns.
                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Atualizar Preço de Compra na Transferencia")) Then
                        Config.Config_MultiLojas_Atualizar_Preco_Compra_Transferencia = False
                    Else
                        Config.Config_MultiLojas_Atualizar_Preco_Compra_Transferencia = Ds.Tables(0).Rows(0).Item(("Atualizar Preço de Compra na Transferencia"))
                    End If

                    ' The e-mail settings that follow default to an empty string on null, so a
                    ' blank recipient, sender, password, server or port after this point can come
                    ' either from the database or from a null column. Non-null values are assigned
                    ' as raw objects.
                    If IsDBNull(Ds.Tables(0).Rows(0).Item("EmailNotificacao")) Then
                        Config.Config_MultiLojas_Notificao_Email_Destinatario = ""
                    Else
                        Config.Config_MultiLojas_Notificao_Email_Destinatario = Ds.Tables(0).Rows(0).Item(("EmailNotificacao"))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("EmailNotificacaoRemetente")) Then
                        Config.Config_MultiLojas_Notificao_Email_Remetente = ""
                    Else
                        Config.Config_MultiLojas_Notificao_Email_Remetente = Ds.Tables(0).Rows(0).Item(("EmailNotificacaoRemetente"))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("EmailNotificacaoSenha")) Then
                        Config.Config_MultiLojas_Notificao_Senha = ""
                    Else
                        Config.Config_MultiLojas_Notificao_Senha = Ds.Tables(0).Rows(0).Item(("EmailNotificacaoSenha"))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("EmailNotificacaoServidor")) Then
                        Config.Config_MultiLojas_Notificao_Servidor_SMTP = ""
                    Else
                        Config.Config_MultiLojas_Notificao_Servidor_SMTP = Ds.Tables(0).Rows(0).Item(("EmailNotificacaoServidor"))
                    End If

                    ' Null gives "" here as for the other e-mail columns, even though this is the
                    ' port; the non-null value is assigned raw and converted to the field's type
                    ' at run time.
                    If IsDBNull(Ds.Tables(0).Rows(0).Item("EmailNotificacaoPorta")) Then
                        Config.Config_MultiLojas_Notificao_Porta = ""
                    Else
                        Config.Config_MultiLojas_Notificao_Porta = Ds.Tables(0).Rows(0).Item(("EmailNotificacaoPorta"))
                    End If

                    ' SSL defaults to False on null, the opposite of the table-import flags above.
                    If IsDBNull(Ds.Tables(0).Rows(0).Item("EmailNotificacaoSSL")) Then
                        Config.Config_MultiLojas_Notificao_SSL = False
                    Else
                        Config.Config_MultiLojas_Notificao_SSL = Ds.Tables(0).Rows(0).Item(("EmailNotificacaoSSL"))
                    End If


                    ' The two columns inside this block are read only when
                    ' ComparaVersaoMC("01,26") returns True. Otherwise their Item calls never run,
                    ' so the fields keep their earlier values and an absent column cannot raise an
                    ' error here. Every other column in the method is read unconditionally.
                    If ComparaVersaoMC("01,26") Then
                        If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Bloquear Cadastro de Ruas e CEP")) Then
                            Config.Config_MultiLojas_Bloquear_Cadastro_Ruas_CEP = Convert.ToString(Ds.Tables(0).Rows(0).Item("Bloquear Cadastro de Ruas e CEP"))
                        End If

                        If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Importar Pontos Cliente")) Then
                            Config.Config_MultiLojas_Importar_Ponto_Cliente = Convert.ToString(Ds.Tables(0).Rows(0).Item("Importar Pontos Cliente"))
                        End If
                    End If

                    ' These later product "Não Importar" columns default to True on null, whereas
                    ' the four at the top of the method keep their old value. For example, a null
                    ' "Cadastro Produtos Não Importar Fornecedor" sets
                    ' Config_MultiLojas_Nao_Importar_Fornecedor to True, but a null "Cadastro
                    ' Produtos Não Importar Tributos" leaves
                    ' Config_MultiLojas_Nao_Importar_Tributos unchanged.
                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Adicionais")) Then
                        Config.Config_MultiLojas_Nao_Importar_Adicionais = True
                    Else
                        Config.Config_MultiLojas_Nao_Importar_Adicionais = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Cadastro Produtos Não Importar Adicionais")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Promoções")) Then
                        Config.Config_MultiLojas_Nao_Importar_Promocoes = True
                    Else
                        Config.Config_MultiLojas_Nao_Importar_Promocoes = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Cadastro Produtos Não Importar Promoções")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Ordenação Touch")) Then
                        Config.Config_MultiLojas_Nao_Importar_Ordenacao_touch = True
                    Else
                        Config.Config_MultiLojas_Nao_Importar_Ordenacao_touch = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Cadastro Produtos Não Importar Ordenação Touch")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Mais Vendidos")) Then
                        Config.Config_MultiLojas_Nao_Importar_Mais_Vendidos = True
                    Else
                        Config.Config_MultiLojas_Nao_Importar_Mais_Vendidos = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Cadastro Produtos Não Importar Mais Vendidos")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Fornecedor")) Then
                        Config.Config_MultiLojas_Nao_Importar_Fornecedor = True
                    Else
                        Config.Config_MultiLojas_Nao_Importar_Fornecedor = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Cadastro Produtos Não Importar Fornecedor")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Nao Exibir Cardapio")) Then
                        Config.Config_MultiLojas_Nao_Importar_Nao_Exibir_Cardapio = True
                    Else
                        Config.Config_MultiLojas_Nao_Importar_Nao_Exibir_Cardapio = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Cadastro Produtos Não Importar Nao Exibir Cardapio")))
                    End If

                    If IsDBNull(Ds.Tables(0).Rows(0).Item("Cadastro Produtos Não Importar Codigo Referencia")) Then
                        Config.Config_MultiLojas_Nao_Importar_Codigo_Referencia = True
                    Else
                        Config.Config_MultiLojas_Nao_Importar_Codigo_Referencia = Convert.ToString(Ds.Tables(0).Rows(0).Item(("Cadastro Produtos Não Importar Codigo Referencia")))
                    End If

                    ' Both replication columns keep the previous value on null, while
                    ' ReplicarCadastro below defaults to True.
                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Replicacao_Por_Loja")) Then
                        Config.Config_MultiLojas_Replicacao_Por_Loja = Convert.ToString(Ds.Tables(0).Rows(0).Item("Replicacao_Por_Loja"))
                    End If

                    If Not IsDBNull(Ds.Tables(0).Rows(0).Item("Replicacao_Por_Mix")) Then
                        Config.Config_MultiLojas_Replicacao_Por_Mix = Convert.ToString(Ds.Tables(0).Rows(0).Item("Replicacao_Por_Mix"))
                    End If

                    ' This is the last assignment, so an exception on any earlier line means this
                    ' field is never updated on that run.
                    If IsDBNull(Ds.Tables(0).Rows(0).Item("ReplicarCadastro")) Then
                        Config.Config_MultiLojas_ReplicarCadastro = True
                    Else
                        Config.Config_MultiLojas_ReplicarCadastro = Convert.ToString(Ds.Tables(0).Rows(0).Item(("ReplicarCadastro")))
                    End If

                End If
            End Using
        Catch ex As Exception
            ' Any exception, whether from the query, a missing column or a failed conversion, is
            ' handed to cErro.GravaLogErro and not rethrown. Callers therefore continue with
            ' Config partly updated and cannot tell from this method that the load failed.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
End Namespace
