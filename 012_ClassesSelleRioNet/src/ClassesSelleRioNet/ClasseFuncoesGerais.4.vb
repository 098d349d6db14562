' Loads sales settings from the database into the shared Config object, and one cash-register flag
' from an INI file. LerConfiguracoesVendas runs a stored procedure through RetornaDataSet, reads
' only the first row of the first table, and copies each non-null column into its matching Config
' property; a null column, or an empty result, leaves that property as it was. The service rate
' depends on the charge flag read just before it, so that pair must stay in that order. When a row
' exists, the special-regime flag is forced to False whatever the database holds. Any exception
' stops the remaining reads and is only logged, so Config can end up partly updated.
Imports ClassesSelleRioNet.Configuracoes

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

  ''' <summary>
  ''' Works by side effect on Config rather than by returning values; ConexaoBD is passed straight
  ''' to RetornaDataSet. Callers never see a failure, because the Catch at the end swallows every
  ''' exception after logging it.
  ''' </summary>
  Private Sub LerConfiguracoesVendas(ByVal ConexaoBD As String)
    Try
      ' Holds only the INI value read near the end of the method; the database columns are
      ' assigned directly and never pass through it.
      Dim str As String
      ' Only Tables(0).Rows(0) is read below, so any further rows or tables the procedure returns
      ' are ignored.
      Dim myDatasetVendas As System.Data.DataSet = RetornaDataSet(ConexaoBD, "Execute Configuracoes_Vendas_Seleciona", False, True)

      ' The DataSet is disposed when this block ends, including when an exception jumps to the
      ' Catch.
      Using myDatasetVendas

        '07/03/2013
        If myDatasetVendas.Tables(0).Rows.Count <> 0 Then

          ' Each setting follows the same pattern. A DBNull column is skipped, so the property
          ' keeps whatever value it held before. A non-null value is turned into text and then
          ' implicitly converted to the property's type. A column name that is missing from the
          ' result makes the row indexer throw, which ends the whole method at the Catch.
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Cobrar Serviço")) = False Then
            Config.Config_Vendas_Cobrar_Servico = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Cobrar Serviço"))
          End If

          ' A null rate forces zero, even when charging is enabled.
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Valor Serviço")) Then
            Config.Config_Vendas_Valor_Servico = "0"
          Else
            ' Uses the charge flag set just above, or its earlier value if that column was null,
            ' so this block must stay after it. A stored rate of 10 becomes 10 / 100 = 0.1. When
            ' charging is off, the stored rate is ignored and the value is set to zero.
            If Config.Config_Vendas_Cobrar_Servico Then
              Config.Config_Vendas_Valor_Servico = CDbl(myDatasetVendas.Tables(0).Rows(0)("Valor Serviço")) / 100
            Else
              Config.Config_Vendas_Valor_Servico = "0"
            End If
          End If

          '06/07/2012
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Aplicar Desconto Padrão Somente Subtotal")) = False Then
            Config.Config_Aplicar_Desconto_Padrao_Somente_Subtotal = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Aplicar Desconto Padrão Somente Subtotal"))
          End If

          '06/07/2012
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Optar Por Repique")) = False Then
            Config.Config_Optar_Por_Repique = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Optar Por Repique"))
          End If

          '31/08/2012
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Pedir Atendente")) = False Then
            Config.Config_Vendas_Pedir_Atendente = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Pedir Atendente"))
          End If

          '26/02/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Usar Leitor Código Barras")) = False Then
            Config.Config_Vendas_Codigo_Barras = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Usar Leitor Código Barras"))
          End If

          '26/02/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Cobrar Frações Pelo Preço Maior")) = False Then
            Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Cobrar Frações Pelo Preço Maior"))
          End If

          '08/03/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Senha Para Cancelamentos")) = False Then
            Config.Config_Vendas_Pedir_Senha_Cancelamento = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Senha Para Cancelamentos"))
          End If

          '25/03/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Enter Para Cardápio")) = False Then
            Config.Config_Vendas_Enter_Para_Cardapio = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Enter Para Cardápio"))
          End If

          '11/04/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Não Imprimir Produtos F3")) = False Then
            Config.Config_Vendas_Nao_Imprimir_ProdutosF3 = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Não Imprimir Produtos F3"))
          End If

          '19/08/2012
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("ImpressaoPendente")) = False Then
            Config.Config_Vendas_ImpressaoPendente = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("ImpressaoPendente"))
          End If


          '09/04/2014
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Imprimir Cabeçalho Nos Pedidos")) = False Then
            Config.Config_Vendas_Cabecalho_Pedido = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Imprimir Cabeçalho Nos Pedidos"))
          End If

          '27/03/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Ocultar Detalhes Mapa")) = False Then
            Config.Config_Vendas_Ocultar_Detalhes_Mapa = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Ocultar Detalhes Mapa"))
          End If
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Bloquear Enter Para Mapa")) = False Then
            Config.Config_Vendas_Bloquear_Enter_Mapa = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Bloquear Enter Para Mapa"))
          End If

          '8/8/2014
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Controle de Tablita")) = False Then
            Config.Config_Vendas_Habilitar_Controle_Tablita = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Controle de Tablita"))
          End If

          '03/12/2015
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Não Arrendondar 1/3 Relatórios")) = False Then
            Config.Config_Vendas_Nao_Arrendondar_UmTerco_Relatorios = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Não Arrendondar 1/3 Relatórios"))
          End If

          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Número Dias Conta Assinada")) = False Then
            ' The day count goes through the same text conversion as the flags, and a null leaves
            ' the previous count in place.
            Config.Config_Vendas_NDiasPendura = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Número Dias Conta Assinada"))
          End If

          '17/09/2014
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Senha Para Conta Assinada")) = False Then
            Config.Config_Vendas_Senha_Para_Pendura = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Senha Para Conta Assinada"))
          End If

          '27/11/2014
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Busca Padrão Pendura")) = False Then
            Config.Config_Vendas_Busca_Padrao_Pedura = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Busca Padrão Pendura"))
          End If

          '19/05/2015
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Numeração Mesa Restrita Inicio")) = False Then
            ' The start and end of the restricted table numbering are read independently. A null
            ' in one column leaves only that bound at its earlier value while the other bound is
            ' still updated.
            Config.Config_Vendas_Numeracao_Inicial_Mesa = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Numeração Mesa Restrita Inicio"))
          End If
          '19/05/2015
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Numeração Mesa Restrita Fim")) = False Then
            Config.Config_Vendas_Numeracao_Final_Mesa = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Numeração Mesa Restrita Fim"))
          End If

          '03/05/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Baixar Estoque On Line")) = False Then
            Config.Config_Vendas_Baixar_Estoque_OnLine = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Baixar Estoque On Line"))
          End If

          ' 00/06/2013
          Config.Config_Vendas_Regime_Especial = False

          ' A null password column keeps the earlier value instead of clearing it, so a setting
          ' only changes here when the database holds a non-null value.
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Senha Para Cortesia")) = False Then
            Config.Config_Vendas_Senha_Para_Cortesia = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Senha Para Cortesia"))
          End If


          '29/05/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Texto Serviço")) = False Then
            Config.Config_Vendas_Texto_Servico = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Texto Serviço"))
          End If

          '26/06/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Checar Importação Tabela Produtos")) = False Then
            Config.Config_Vendas_Checar_Importacao_Tabela_Precos = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Checar Importação Tabela Produtos"))
          End If

          '26/06/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Checar Importação Clientes")) = False Then
            Config.Config_Vendas_Checar_Importacao_Clientes = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Checar Importação Clientes"))
          End If

          '18/09/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Usar Observações por Subgrupo")) = False Then
            Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Usar Observações por Subgrupo"))
          End If

          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Cortesia Exclusiva")) = False Then
            Config.Config_Vendas_Cortesia_Exclusiva = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Cortesia Exclusiva"))
          End If

          ' Column names are matched by their exact text, accents and the slash included, so
          ' renaming a column in the procedure without changing the name here makes this lookup
          ' throw.
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Imprimir Comprovante de Transferência de Mesa/Cartão")) = False Then
            Config.Config_Vendas_Imprimir_Transferencia_Numero = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Imprimir Comprovante de Transferência de Mesa/Cartão"))
          End If

          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Imprimir Comprovante de Transferência de Item")) = False Then
            Config.Config_Vendas_Imprimir_Transferencia_Item = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Imprimir Comprovante de Transferência de Item"))
          End If

          '31/12/2013
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Pedir Senha para Transferência de Item")) = False Then
            Config.Config_Vendas_Pedir_Senha_Transferencia_Item = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Pedir Senha para Transferência de Item"))
          End If

          '09/04/2014
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Procurar Observação Pelo Código")) = False Then
            Config.Config_Vendas_Procura_Observacao_Codigo = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Procurar Observação Pelo Código"))
          End If

          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Checar Importação Funcionários")) = False Then
            Config.Config_Vendas_Checar_Importacao_Funcionario = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Checar Importação Funcionários"))
          End If

          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Tecla de Atalho sem Quantidade")) = False Then
            Config.Config_Vendas_Atalho_Sem_Quantidade = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Tecla de Atalho sem Quantidade"))
          End If

          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Não Carrega Ultimo Atendente")) = False Then
            Config.Config_Vendas_Nao_Carrega_Ultimo_Atendente = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Não Carrega Ultimo Atendente"))
          End If

          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Pede Senha do Atendente")) = False Then
            Config.Config_Vendas_Pede_Senha_Atendente = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Pede Senha do Atendente"))
          End If

          '28/04/2017
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Trazer Itens Como Transferidos")) = False Then
            Config.Config_Trazer_Itens_Como_Transferidos = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Trazer Itens Como Transferidos"))
          End If

          '07/06/2017
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("Imprimir Comprovante Cancelamento F9")) = False Then
            Config.Config_Vendas_Imprimir_Comprovante_Cancelamento_F9 = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("Imprimir Comprovante Cancelamento F9"))
          End If

          '16/02/2018 -RS
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("RS_Obriga_ID_Consumidor")) = False Then
            Config.Config_Vendas_RS_Obriga_ID_Consumidor = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("RS_Obriga_ID_Consumidor"))
          End If

          '15/03/2018
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("PedirSomenteCPF")) = False Then
            Config.Config_Vendas_PedirSomenteCPF = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("PedirSomenteCPF"))
          End If

          '22/05/2018
          If IsDBNull(myDatasetVendas.Tables(0).Rows(0)("GravarServicoComoProduto")) = False Then
            ' This is the last column read. A column added to the procedure needs its own block
            ' here, because nothing loops over the columns.
            Config.Config_Vendas_GravarServicoComoProduto = Convert.ToString(myDatasetVendas.Tables(0).Rows(0)("GravarServicoComoProduto"))
          End If

        End If

        ' This read sits outside the row-count check, so it runs even when the procedure returns
        ' no rows. The third argument passes "0", which the test below treats as off.
        str = CampoRetornoINI("Caixa", "Zerar Cupom", "0", "C:\ms\sellerionet\sellerionet.ini")
            ' Only the exact text "1" turns the flag on; any other text, an empty string included,
            ' turns it off. Unlike the database settings, this flag is overwritten on every call
            ' rather than kept.
            If str = "1" Then
              Config.Config_Caixa_Zerar_Numero_Cupom = True
            Else
              Config.Config_Caixa_Zerar_Numero_Cupom = False
            End If

      End Using
    Catch ex As Exception
      ' Logs the error and does not rethrow it. Settings assigned before the failure keep their
      ' new values, while those after it, the INI flag included, keep their earlier ones, and the
      ' caller gets no signal.
      cErro.GravaLogErro(ex, Me, "", False)
    End Try
  End Sub

End Class
End Namespace
