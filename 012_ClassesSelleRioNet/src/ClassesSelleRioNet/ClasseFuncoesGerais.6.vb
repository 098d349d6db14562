' Loads control settings from the database into the shared Config object. It is one piece of the
' ClasseFuncoesGerais partial class. LerConfiguracoesControles runs a stored procedure through
' RetornaDataSet and reads only the first row of the first table. It copies each non-null column
' into its matching Config property, so a NULL column leaves whatever value Config already held.
' Any exception is logged through cErro.GravaLogErro and swallowed, so callers get no signal that
' loading failed and keep Config's earlier values for anything not yet assigned.
Imports ClassesSelleRioNet.Configuracoes
Imports System.Security.Cryptography
Imports System.Management
Imports Util.Conversoes
Imports System.Web.Script.Serialization

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Configuração do Sistema"

    ''' <summary>
    ''' Takes the connection string to run against and has no result; its only effect is writing
    ''' Config properties. Columns are applied one at a time in the order below. If one step throws
    ''' part-way, the settings above it are already applied and those below it are not. For example,
    ''' a column name absent from the result makes DataRow.Item throw ArgumentException.
    ''' </summary>
    Private Sub LerConfiguracoesControles(ByVal ConexaoBD As String)
        Try
            ' The Using block disposes the DataSet when the block ends, normally or by exception.
            ' If the procedure returns no table at all, Tables(0) throws and the Catch below
            ' handles it.
            Using tbl As System.Data.DataSet = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Controles_Seleciona", False, True)
                ' Zero rows means nothing is assigned and every Config property keeps its current
                ' value. Rows after the first are never read.
                If tbl.Tables(0).Rows.Count <> 0 Then

                    ' Every setting uses the same guard: check for DBNull before assigning.
                    ' Converting DBNull.Value to a value type such as Boolean throws
                    ' InvalidCastException, which would skip all the settings that follow.
                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Solicitar_Sangria")) Then
                        ' No explicit conversion here, so the column's Object value is converted
                        ' to the property's type at runtime. A value that cannot convert throws
                        ' and ends the loading at this point.
                        Config.Config_Controle_Solicitar_Sangria = tbl.Tables(0).Rows(0).Item("Solicitar_Sangria")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Valor_Sangria")) Then
                        Config.Config_Controle_Valor_Sangria = tbl.Tables(0).Rows(0).Item("Valor_Sangria")
                    End If

                    ' These lookups use the procedure's column names, spaces and accents included,
                    ' so the names must match the result set exactly or DataRow.Item throws.
                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Não Usar Tela Mesas")) Then
                        Config.Config_Controle_Nao_Usar_Mesas = tbl.Tables(0).Rows(0).Item("Não Usar Tela Mesas")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Não Usar Tela Cartão")) Then
                        Config.Config_Controle_Nao_Usar_Cartao = tbl.Tables(0).Rows(0).Item("Não Usar Tela Cartão")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Não Usar Tela Balcão")) Then
                        Config.Config_Controle_Nao_Usar_Balcao = tbl.Tables(0).Rows(0).Item("Não Usar Tela Balcão")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Não Usar Tela Delivery")) Then
                        Config.Config_Controle_Nao_Usar_Delivery = tbl.Tables(0).Rows(0).Item("Não Usar Tela Delivery")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Controle de Fidelidade")) Then
                        Config.Config_Controle_Fidelidade = tbl.Tables(0).Rows(0).Item("Controle de Fidelidade")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Exibir Mensagem Pendura Bloqueada Delivery")) Then
                        Config.Config_Controle_Exibir_Mensagem_Pendura_Bloqueada = tbl.Tables(0).Rows(0).Item("Exibir Mensagem Pendura Bloqueada Delivery")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Usar Busca de Cliente por Loja")) Then
                        Config.Config_Controle_Usar_Busca_Cliente_Loja = tbl.Tables(0).Rows(0).Item("Usar Busca de Cliente por Loja")
                    End If

                    ' Copa 4 through Copa 10 are seven separate columns, each mapped to its own
                    ' property by its own block rather than by a loop.
                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Habilita Copa 4")) Then
                        Config.Config_Controle_Usar_Copa_4 = tbl.Tables(0).Rows(0).Item("Habilita Copa 4")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Habilita Copa 5")) Then
                        Config.Config_Controle_Usar_Copa_5 = tbl.Tables(0).Rows(0).Item("Habilita Copa 5")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Habilita Copa 6")) Then
                        Config.Config_Controle_Usar_Copa_6 = tbl.Tables(0).Rows(0).Item("Habilita Copa 6")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Habilita Copa 7")) Then
                        Config.Config_Controle_Usar_Copa_7 = tbl.Tables(0).Rows(0).Item("Habilita Copa 7")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Habilita Copa 8")) Then
                        Config.Config_Controle_Usar_Copa_8 = tbl.Tables(0).Rows(0).Item("Habilita Copa 8")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Habilita Copa 9")) Then
                        Config.Config_Controle_Usar_Copa_9 = tbl.Tables(0).Rows(0).Item("Habilita Copa 9")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Habilita Copa 10")) Then
                        Config.Config_Controle_Usar_Copa_10 = tbl.Tables(0).Rows(0).Item("Habilita Copa 10")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Copia Dados Local")) Then
                        ' Unlike the implicit assignments above, this value is turned into a
                        ' String with CStr and then passed to Converters.CBool2. The result
                        ' therefore follows CBool2's rules for the value's string form, not the
                        ' runtime's implicit conversion.
                        Config.Config_Controle_Copia_Dados_Local = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("Copia Dados Local")))
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Fornecedor Obrigatório no Cadastro de Produtos")) Then
                        Config.Config_Controle_Fornecedor_Obrigatorio_Cadastro_Produtos = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("Fornecedor Obrigatório no Cadastro de Produtos")))
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Bloqueia Produto")) Then
                        ' The three Bloqueia columns return to implicit assignment, unlike the
                        ' CBool2 settings around them.
                        Config.Config_Controle_Bloquear_Cadastro_Produto = tbl.Tables(0).Rows(0).Item("Bloqueia Produto")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Bloqueia Composição")) Then
                        Config.Config_Controle_Bloquear_Cadastro_Composicao = tbl.Tables(0).Rows(0).Item("Bloqueia Composição")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Bloqueia Especial")) Then
                        Config.Config_Controle_Bloquear_Cadastro_Especial = tbl.Tables(0).Rows(0).Item("Bloqueia Especial")
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Permitir Alterar Preço Compra Produto Composto")) Then
                        Config.Config_Controle_Permitir_Alterar_Preco_Compra_Produto_Composto = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("Permitir Alterar Preço Compra Produto Composto")))
                    End If

                    ' From here the column names use underscores instead of spaces, but they still
                    ' have to match the result set exactly.
                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("senha_teclado_virtual")) Then
                        Config.Config_Controle_Senha_Teclado_Virtual = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("senha_teclado_virtual")))
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("contabilizar_ticket_medio_produto")) Then
                        Config.Config_Controle_Contabilizar_Ticket_Medio_Produto = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("contabilizar_ticket_medio_produto")))
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("ticket_medio_na_tela")) Then
                        Config.Config_Controle_Ticket_Medio_Na_Tela = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("ticket_medio_na_tela")))
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Teclado_Virtual_Para_Buscar_Cliente_Assinada")) Then
                        Config.Config_Controle_Teclado_Virtual_Para_Buscar_Cliente_Assinada = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("Teclado_Virtual_Para_Buscar_Cliente_Assinada")))
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Adicionar_Cliente_Assinada_com_Tecla_Enter")) Then
                        Config.Config_Controle_Adicionar_Cliente_Assinada_com_Tecla_Enter = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("Adicionar_Cliente_Assinada_com_Tecla_Enter")))
                    End If

                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("Receber_Com_Enter_telas_Touch")) Then
                        Config.Config_Controle_Receber_Com_Enter_telas_Touch = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("Receber_Com_Enter_telas_Touch")))
                    End If

                    ' This property lacks the Config_Controle_ prefix the other settings share.
                    ' Its name is the column name unchanged.
                    If Not IsDBNull(tbl.Tables(0).Rows(0).Item("ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal")) Then
                        Config.Config_ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal = Converters.CBool2(CStr(tbl.Tables(0).Rows(0).Item("ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal")))
                    End If
                End If
            End Using
        Catch ex As Exception
            ' The exception is logged with this instance passed along and then swallowed, so the
            ' method returns normally. Config is left partly updated or not updated at all,
            ' depending on where the failure happened.
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region "Dados Empresa"

#End Region

End Class
End Namespace
