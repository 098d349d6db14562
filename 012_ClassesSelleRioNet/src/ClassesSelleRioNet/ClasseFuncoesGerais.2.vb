' Loads the store's delivery settings into the shared Config object by running the
' "Configuracoes_Entrega" procedure and copying columns from the first returned row into matching
' Config fields. A first pass reads most settings through the connection string the caller
' supplies. A second pass runs only when the terminal is online: it runs the same procedure
' against the connection in ClassesSelleRioNet.Configuracoes.Config.ConexaoDados and reads just
' the four delivery-timing settings. Each pass has its own error handler, so a failure in the
' first pass still lets the second pass run, and neither pass raises an exception to the caller.
Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' Fills the delivery fields of Config from the database given by ConexaoBD, then reads the
    ''' timing fields from the shared data connection. Fields are only overwritten, never cleared,
    ''' so any column that is absent from the result or holds DBNull leaves the previous value in
    ''' place.
    ''' </summary>
    Private Sub LerConfiguracoesEntrega(ByVal ConexaoBD As String)

        Try

            ' The Using block disposes the DataSet as soon as the copying ends; the same procedure
            ' is run again further down on the other connection.
            Using DadosLoja = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Entrega", False, True)

                ' An empty result leaves every field in this block untouched, and any rows after
                ' the first are ignored.
                If DadosLoja.Tables(0).Rows.Count <> 0 Then

                    ' Each setting follows the same pattern: a DBNull check keeps the previous
                    ' value, and a column name that is not in the result makes Item throw, which
                    ' sends control to the Catch and skips every later setting in this pass.
                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Taxa Entrega")) Then
                        ' Convert.ToString formats numbers with the current culture, so a fee
                        ' stored as 3.5 becomes "3,5" on a machine whose decimal separator is a
                        ' comma; code that reads this field back has to parse it the same way.
                        Config.Config_Entrega_Taxa = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Taxa Entrega"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Taxa Entrega Porcentagem")) Then
                        Config.Config_Entrega_Taxa_Porcentagem = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Taxa Entrega Porcentagem"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Imprimir Dados Cliente no Pedido")) Then
                        Config.Config_Entrega_Imprimir_Dados_Cliente_Pedido = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Imprimir Dados Cliente no Pedido"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Imprimir Cupom na Expedição")) Then
                        Config.Config_Entrega_Imprimir_Cupom_Expedicao = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Imprimir Cupom na Expedição"))
                    End If

                    ' The default time limit and the two "change colour" thresholds that follow
                    ' are copied as text exactly as the database returns them; no unit or range is
                    ' checked here.
                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Tempo Limite Padrão")) Then
                        Config.Config_Entrega_Tempo_Limite_Padrao = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Tempo Limite Padrão"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Muda Cor Faltando Quanto para Padrão")) Then
                        Config.Config_Entrega_Muda_Cor_Faltando_Quanto_Para_Padrao = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Muda Cor Faltando Quanto para Padrão"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Muda Cor Faltando Quanto para Hora Combinada")) Then
                        Config.Config_Entrega_Muda_Cor_Faltando_Quanto_Hora_Combinada = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Muda Cor Faltando Quanto para Hora Combinada"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Identificador de Chamadas")) Then
                        Config.Config_Entrega_Identificador_Chamadas = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Identificador de Chamadas"))
                    End If

                    ' The serial value for the caller-ID device is stored even when the caller-ID
                    ' flag is off; the two settings are read independently.
                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Serial Identificador")) Then
                        Config.Config_Entrega_Identificador_Serial = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Serial Identificador"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Imprimir Comprovante Troco no Caixa")) Then
                        Config.Config_Entrega_Imprimir_Troco_Caixa = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Imprimir Comprovante Troco no Caixa"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Usar Cadastro de Ruas e CEP")) Then
                        Config.Config_Entrega_Usar_Cadastro_Rua_CEP = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Usar Cadastro de Ruas e CEP"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Imprimir Todos Produtos no Relançamento")) Then
                        Config.Config_Entrega_Imprimir_Todos_Produtos_Relancamento = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Imprimir Todos Produtos no Relançamento"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Usar Controle de Tempo de Pedidos")) Then
                        Config.Config_Entrega_Usar_Controle_Tempo_Pedido = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Usar Controle de Tempo de Pedidos"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Avisar Pontos do Cliente")) Then
                        Config.Config_Entrega_Avisar_Pontos_Cliente = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Avisar Pontos do Cliente"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Avisar Aniversariante do Mes")) Then
                        Config.Config_Entrega_Avisar_Aniversariante_Mes = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Avisar Aniversariante do Mes"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Avisar Cliente Inativo")) Then
                        Config.Config_Entrega_Avisar_Cliente_Inativo = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Avisar Cliente Inativo"))
                    End If

                    ' The inactive-client day count is stored as text. A value of 0 or a negative
                    ' number is passed on unchanged, because this method does no range checking.
                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Nº Dias Cliente Inativo")) Then
                        Config.Config_Entrega_Numero_Dias_Cliente_Inativo = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Nº Dias Cliente Inativo"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Usar Cadastro de Bairros")) Then
                        Config.Config_Entrega_Usar_Cadastro_Bairros = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Usar Cadastro de Bairros"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Imprimir Produtos Desagrupados")) Then
                        Config.Config_Entrega_Imprimir_Produtos_Desagrupados = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Imprimir Produtos Desagrupados"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Pedir Cartão de Crédito do Cliente")) Then
                        Config.Config_Entrega_Pedir_Cartao_Credito_Cliente = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Pedir Cartão de Crédito do Cliente"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Pedir Operador")) Then
                        Config.Config_Entrega_Pedir_Operador = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Pedir Operador"))
                    End If

                    ' This flag is forced to False whenever a row is found and is never read from
                    ' the result, so any value set earlier is lost each time this method finds
                    ' delivery data.
                    Config.Config_Entrega_Nao_Imprimir_Cupom_Entregador = False
                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Habilitar Pedido em Espera")) Then
                        Config.Config_Entrega_Habilitar_Pedido_Espera = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Habilitar Pedido em Espera"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Quantidade Taxa Entrega Padrao")) Then
                        ' The default quantity is read separately from the per-quantity fee just
                        ' below, so the two can end up out of step if only one of the columns
                        ' holds a value.
                        Config.Config_Entrega_Quantidade_Taxa_Padrao = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Quantidade Taxa Entrega Padrao"))
                    End If

                    'Adicionado em 21/07/2018
                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Taxa de Entrega por Quantidade")) Then
                        Config.Config_Entrega_Taxa_Quantidade = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Taxa de Entrega por Quantidade"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Usar Central de Entregas")) Then
                        ' The three central-delivery settings are read independently, so a store
                        ' can end up with "Esta é a Central" set while "Usar Central de Entregas"
                        ' is off; this method does not reconcile them.
                        Config.Config_Entrega_Central_de_Entrega_Habilitado = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Usar Central de Entregas"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Esta é a Central")) Then
                        Config.Config_Entrega_Central_de_Entrega_Central = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Esta é a Central"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Numero Loja Central")) Then
                        Config.Config_Entrega_Loja_Central = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Numero Loja Central"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Alerta Historico Cliente")) Then
                        Config.Config_Entrega_Alerta_Historico_Cliente = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Alerta Historico Cliente"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Habilitar Entrega Programada")) Then
                        Config.Config_Entrega_Habilitar_Entrega_Programada = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Habilitar Entrega Programada"))
                    End If
                    'Adicionado 29/11/2017
                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Imprimir_Conferencia_Finalizacao")) Then
                        ' Unlike the columns above, these two column names use underscores, so a
                        ' rename on the database side must match this exact spelling or the lookup
                        ' throws.
                        Config.Config_Entrega_Imprimir_Conferencia_Finalizacao = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Imprimir_Conferencia_Finalizacao"))
                    End If

                    If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Imprimir_Conferencia_Expedicao_Pedido")) Then
                        Config.Config_Entrega_Imprimir_Conferencia_ExpedicaoPedido = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Imprimir_Conferencia_Expedicao_Pedido"))
                    End If
                End If
            End Using

        Catch erro As Exception
            ' The error is logged and swallowed. Settings assigned before the failing column keep
            ' their new values, later ones keep their old values, and execution still continues
            ' into the online timing block.
            cErro.GravaLogErro(erro, Me, "", False)
        End Try

        ' Offline terminals skip this block, so they keep whatever timing values Config already
        ' holds.
        If TerminalOffLine = False Then

            Try

                ' This pass ignores the ConexaoBD parameter and uses the shared data connection
                ' instead, so the timing settings always come from that source even when the first
                ' pass used a different database.
                Using DadosLoja = RetornaDataSet(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, "Execute Configuracoes_Entrega", False, True)

                    If DadosLoja.Tables(0).Rows.Count <> 0 Then

                        ' The timing settings are read only in this pass, never in the first one,
                        ' so the results of the first pass never override them.
                        If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Tempo Entrega Padrão")) Then
                            Config.Config_Entrega_Tempo_Entrega_Padrao = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Tempo Entrega Padrão"))
                        End If

                        If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Numero de Pedidos Entregue no Tempo Padrão")) Then
                            ' Taken together with the default delivery time above and the extra
                            ' time that follows, this count is stored here as text only; any
                            ' estimate built from these values is worked out elsewhere.
                            Config.Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Numero de Pedidos Entregue no Tempo Padrão"))
                        End If

                        If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Tempo Adicional para Pedidos")) Then
                            Config.Config_Entrega_Tempo_Adicional_Pedidos = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Tempo Adicional para Pedidos"))
                        End If

                        If Not IsDBNull(DadosLoja.Tables(0).Rows(0).Item("Tempo Retorno Entregador")) Then
                            Config.Config_Entrega_Tempo_Retorno_Entregador = Convert.ToString(DadosLoja.Tables(0).Rows(0).Item("Tempo Retorno Entregador"))
                        End If

                    End If

                End Using

            Catch erro As Exception
                ' As in the first pass, the failure is only logged; the caller gets no sign that
                ' the timing settings may be stale or partly updated.
                cErro.GravaLogErro(erro, Me, "", False)
            End Try

        End If

    End Sub

End Class
End Namespace
