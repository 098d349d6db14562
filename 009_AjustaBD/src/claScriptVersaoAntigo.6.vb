' Fills default values into NULL columns of the store database and seeds a few reference tables.
' DefaultCampos runs a long, fixed sequence of UPDATE statements through executeQuery. It then
' calls helper routines and reconciles configuration tables with values from the local INI file
' and with one interactive prompt. It shares class-wide state: lcConexao for reads through
' ComCls.CampoOptional, lojaConfig for the store number, and sourceConfig for the server holding
' the reference database. Most statements only touch rows where the column IS NULL, so a repeated
' run leaves data that is already filled alone.
Imports ClassesSelleRioNet
Imports Util.Conversoes
Imports Util.Booleano

Partial Public Class claScriptVersaoAntigo

    ''' <summary>
    ''' Returns True only when every step runs to the end. sRemoto skips the parts that read the
    ''' local INI file, and bd names the target database used when seeding tables. Any exception is
    ''' logged and leaves the result False.
    ''' </summary>
    Private Function DefaultCampos(ByVal sRemoto As Boolean, ByVal bd As String) As Boolean
        ' Starting from False means both the early Return and an exception inside the Try report
        ' failure; only the final assignment turns the result True.
        DefaultCampos = False
        ' Each statement below sets a default only where the column IS NULL, except where noted.
        ' Loja is filled from lojaConfig formatted by C_numCampo, and for Clientes also where it
        ' is 0 or empty. The two Data Venda updates are unconditional: every row is recomputed
        ' from Data/Hora Venda with style 120, and CHAR(10) keeps only the first 10 characters, so
        ' 'yyyy-mm-dd hh:mi:ss' becomes 'yyyy-mm-dd'. Nº Caixa, Preço Original, Quantidade
        ' Original, Nº Fechamento 2 and Repique copy a sibling column rather than a constant.
        Try
            'atualiza campo Loja
            executeQuery("UPDATE [Livros Fiscais] SET [Loja] = " & Converters.C_numCampo(lojaConfig, False) & " WHERE [Loja] IS NULL", False)
            'atualiza campo Grava no Movimento
            executeQuery("UPDATE [Livros Fiscais] SET [Gravar em Moviment] = 1 WHERE [Gravar em Moviment] IS NULL", False)
            'atualiza campo N° Caixa
            executeQuery("UPDATE [Livros Fiscais] SET [Nº Caixa] = [Nº ECF Estabelecimento] WHERE [Nº Caixa] IS NULL", False)
            'atualiza campo Emitir leitura mensal
            executeQuery("UPDATE [Livros Fiscais] SET [EmitirLeituraMensal] = 0 WHERE [EmitirLeituraMensal] IS NULL", False)
            'atualiza Exibir na Venda
            executeQuery("UPDATE [Grupo Subgrupo] SET [Exibir na Venda] = 0 WHERE [Exibir na Venda] IS NULL", False)
            'atualiza Pedido Completo
            executeQuery("UPDATE [Grupo Subgrupo] SET [Pedido Completo] = 0 WHERE [Pedido Completo] IS NULL", False)
            'atualiza Ordem
            executeQuery("UPDATE [Grupo Subgrupo] SET [Ordem] = 0 WHERE [Ordem] IS NULL", False)
            'atualiza Perc Esperado
            executeQuery("UPDATE [Plano de Contas] SET [Percentual Esperado] = 0 WHERE [Percentual Esperado] IS NULL", False)
            'atualiza Estoque Exige Observação
            executeQuery("UPDATE [Estoque] SET [Exige Observação] = 0 WHERE [Exige Observação] IS NULL", False)
            'atualiza Estoque Integracao Chopp Control
            executeQuery("UPDATE [Estoque] SET [Integracao Chopp Control] = 0 WHERE [Integracao Chopp Control] IS NULL", False)
            'atualiza Estoque Integracao Digitot
            executeQuery("UPDATE [Estoque] SET [Integracao Digitot] = 0 WHERE [Integracao Digitot] IS NULL", False)
            'atualiza Estoque Analise Fechamento
            executeQuery("UPDATE [Estoque] SET [Inventario no Fechamento] = 0 WHERE [Inventario no Fechamento] IS NULL", False)
            'atualiza Movimentação Cliente
            executeQuery("UPDATE [Clientes] SET [Atualizado] = 0 WHERE [Atualizado] IS NULL", False)
            'atualiza Estoque Nao_Exibir_No_Cardapio
            executeQuery("UPDATE [Estoque] SET [Atualização Não Exibir no Cardápio] = 0 WHERE [Atualização Não Exibir no Cardápio] IS NULL", False)
            'Clientes - Incluindo o campo para os clientes que foram inseridos manualmente no banco
            executeQuery("UPDATE [Clientes] SET [Loja] = " & Converters.C_numCampo(lojaConfig, False) & " WHERE Loja = 0 OR [Loja] = '' OR [Loja] IS NULL", False)
            'Conta Corrente Assinada - Atualiza Pre pago 
            executeQuery("UPDATE [Conta Corrente Assinada] SET [Pre Pago] = 0 WHERE [Pre Pago] IS NULL", False)
            'Cep - Atualiza Mapa
            executeQuery("UPDATE [CEP] SET [Mapa] = 0 WHERE [Mapa] IS NULL", False)
            'Produto - Atualiza data venda
            executeQuery("UPDATE [Produto] SET [Data Venda] = CONVERT(CHAR(10), [Data/Hora Venda], 120)", False)
            'Produto - Atualiza data venda local
            executeQuery("UPDATE [Produto Local] SET [Data Venda] = CONVERT(CHAR(10), [Data/Hora Venda], 120)", False)
            'Estoque - Produto Happy Hour
            executeQuery("UPDATE [Estoque] SET [Produto Happy Hour] = 0 WHERE [Produto Happy Hour] IS NULL", False)
            'Estoque - Abate Produto Happy Hour
            executeQuery("UPDATE [Estoque] SET [Abate Produto Happy Hour] = 0 WHERE [Abate Produto Happy Hour] IS NULL", False)
            'Fechamentos Recebidos - Nº Fechamento 2
            executeQuery("UPDATE [Fechamentos Recebidos] SET [Nº Fechamento 2] = [Nº Fechamento] WHERE [Nº Fechamento 2] IS NULL", False)

            'Estoque - Menor de Idade
            executeQuery("UPDATE [Estoque] SET [Menor de Idade] = 0 WHERE [Menor de Idade] IS NULL", False)
            'Funcionários - Perfil
            executeQuery("UPDATE [Funcionários] SET [Perfil] = 0 WHERE [Perfil] IS NULL", False)
            'Funcionários - Membro de Perfil
            executeQuery("UPDATE [Funcionários] SET [Membro de Perfil] = 0 WHERE [Membro de Perfil] IS NULL", False)
            'Movimentação - Preço Original
            executeQuery("UPDATE [Movimentação] SET [Preço Original] = [Preço] WHERE [Preço Original] IS NULL", False)
            'Movimentação - Quantidade Original
            executeQuery("UPDATE [Movimentação] SET [Quantidade Original] = [Quantidade] WHERE [Quantidade Original] IS NULL", False)

            'Altera fornecedor para FRANQUIA
            executeQuery("UPDATE [Produto] SET [Fornecedor] = 'FRANQUIA' WHERE [Fornecedor] = 'PRITAREL'", False)
            ' The rename is applied to Produto, Estoque and Fornecedores alike so supplier names
            ' stay consistent across tables. It must come before the Código Fornecedor sync
            ' further down, which joins Estoque to Fornecedores on the supplier name.
            executeQuery("UPDATE [Estoque] SET [Fornecedor] = 'FRANQUIA' WHERE [Fornecedor] = 'PRITAREL'", False)
            executeQuery("UPDATE [Fornecedores] SET [Nome Fornecedor]= 'FRANQUIA' WHERE [Nome Fornecedor]= 'PRITAREL'", False)
            'Altera fornecedor para FRANQUIA 2
            executeQuery("UPDATE [Produto] SET [Fornecedor] = 'FRANQUIA 2' WHERE [Fornecedor] = 'DORVOTRO'", False)
            ' Same three-table rename for the second supplier name; leaving out any one table
            ' would break the name join used below.
            executeQuery("UPDATE [Estoque] SET [Fornecedor] = 'FRANQUIA 2' WHERE [Fornecedor] = 'DORVOTRO'", False)
            executeQuery("UPDATE [Fornecedores] SET [Nome Fornecedor]= 'FRANQUIA 2' WHERE [Nome Fornecedor] = 'DORVOTRO'", False)
            'Funcionários - Repique
            executeQuery("UPDATE [Funcionários] SET [Repique] = [Comissão] WHERE [Repique] IS NULL", False)
            'Estoque - Imprimir Monitor
            executeQuery("UPDATE [Estoque] SET [Imprimir Monitor] = 1 WHERE [Imprimir Monitor] IS NULL", False)
            'Tabela Configurações periféricos - campo modelo ECF
            executeQuery("UPDATE [Configurações Periféricos] SET [Modelo ECF] = 'ELGIN LOGGER' WHERE [Modelo ECF] = 'ZPM'", False)
            'Tabela Configurações Controles - BLOQUEIA MOTIVO DO ALMOXARIFADO
            executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Motivo Almoxarifado] = 0 where [Bloqueia Motivo Almoxarifado] IS NULL", False)

            'Atualizando Codigo Fornecedor com o codigo correto
            executeQuery("UPDATE [Estoque] SET  [Estoque].[Código Fornecedor] = [Fornecedores].[Código Fornecedor]FROM  [Estoque]   INNER JOIN [Fornecedores] On [Estoque].[Fornecedor] = [Fornecedores].[Nome Fornecedor]", False)

            'Promoções
            executeQuery("UPDATE [Estoque] SET [Nao Vendavel] = 0 WHERE [Nao Vendavel] IS NULL", False)
            ' This and the following promotion flags default to 0 where NULL. The supplier-code
            ' sync just above has no IS NULL filter. On every run, each Estoque row whose
            ' Fornecedor matches a Nome Fornecedor gets that supplier's code overwritten, while
            ' rows with no matching name keep their current code.
            executeQuery("UPDATE [Estoque] SET [Promo Habilitado] = 0 WHERE [Promo Habilitado] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [Promo Domingo] = 0 WHERE [Promo Domingo] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [Promo Segunda] = 0 WHERE [Promo Segunda] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [Promo Terça] = 0 WHERE [Promo Terça] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [Promo Quarta] = 0 WHERE [Promo Quarta] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [Promo Quinta] = 0 WHERE [Promo Quinta] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [Promo Sexta] = 0 WHERE [Promo Sexta] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [Promo Sabado] = 0 WHERE [Promo Sabado] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [Promo Percentual] = 0 WHERE [Promo Percentual] IS NULL", False)

            'Estoque - Vender Apenas em Promo
            executeQuery("UPDATE [Estoque] SET [Vender Apenas em Promo] = 0 WHERE [Vender Apenas em Promo] IS NULL", False)
            'Estoque - Exibir Adicional
            executeQuery("UPDATE [Estoque] SET [Exibe Adicional] = 0 WHERE [Exibe Adicional] IS NULL", False)
            'Estoque - Exibe Adicional Em Cascata
            executeQuery("UPDATE [Estoque] SET [Exibe Adicional em Cascata] = 0 WHERE [Exibe Adicional em Cascata] IS NULL", False)
            'Estoque - Um Adicional
            executeQuery("UPDATE [Estoque] SET [Um Adicional] = 0 WHERE [Um Adicional] IS NULL", False)
            'Estoque - Plano de Contas
            executeQuery("UPDATE [Estoque] SET [Plano de Contas] = '' WHERE [Plano de Contas] IS NULL", False)
            'Estoque - Plano de Contas 2
            executeQuery("UPDATE [Estoque] SET [Plano de Contas2] = '' WHERE [Plano de Contas2] IS NULL", False)
            'Descontos Tipos - Todos Subgrupos
            executeQuery("UPDATE [Descontos Tipos] SET [Todos Subgrupos] = 0 WHERE [Todos Subgrupos] IS NULL", False)
            'Descontos Tipos - Codigo Validador
            executeQuery("UPDATE [Descontos Tipos] SET [Código Validador] = 0 WHERE [Código Validador] IS NULL", False)
            'Estoque - Não vender o adicional na promoção
            executeQuery("UPDATE [Estoque] SET [Nao Vender Adicional] = 0 WHERE [Nao Vender Adicional] IS NULL", False)
            'Tabela Configurações Controles - BLOQUEIA ESPECIAL
            executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Especial] = 0 where [Bloqueia Especial] IS NULL", False)
            ' (Tabela Pedidos Compras Entregues - Dividido Por)
            executeQuery("UPDATE [Pedidos Compras Entregues] SET [Dividido por] = (SELECT [Dividido por] FROM [Estoque] WHERE [Código Produto] = [Pedidos Compras Entregues].[Código Produto] AND [Loja] = [Pedidos Compras Entregues].[Loja]) WHERE [Dividido por] IS NULL", False)
            'IAT e IPPT para estoque
            executeQuery("UPDATE [Produto] SET [1/3] = 0 WHERE [1/3] IS NULL", False)
            ' IAT defaults to 'T'. IPPT is chosen from Produto Composto: 0 gives 'T' and 1 gives
            ' 'P', while a row whose Produto Composto is NULL or any other value keeps IPPT NULL.
            ' In the Dividido por update above, a row with no Estoque match on product code and
            ' store gets NULL from the subquery and stays NULL.
            executeQuery("UPDATE [Estoque] SET [IAT] = 'T' WHERE [IAT] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [IPPT] = 'T' WHERE [IPPT] IS NULL AND [Produto Composto] = 0", False)
            executeQuery("UPDATE [Estoque] SET [IPPT] = 'P' WHERE [IPPT] IS NULL AND [Produto Composto] = 1", False)
            executeQuery("UPDATE [Estoque] SET [Mais Vendidos] = 0 WHERE [Mais Vendidos] IS NULL", False)
            executeQuery("UPDATE [Estoque] SET [Mais Vendidos] = 0 WHERE [Mais Vendidos] IS NULL", False)
            ' Composições rows default to being shown in the sale (1), unlike most flags here,
            ' which default to 0.
            executeQuery("UPDATE [Composições] SET [Exibir Venda] = 1 WHERE [Exibir Venda] IS NULL", False)
            'Estoque - Quantidade Maxima Adicionais
            executeQuery("UPDATE [Estoque] SET [Quantidade Maxima Adicionais] = 0 WHERE [Quantidade Maxima Adicionais] IS NULL", False)
            'tabela lojas campo Propria
            executeQuery("update [lojas] set [propria] = 0 where [propria] is null", False)
            'tabela CEP - atualiza tabela de IBGE
            executeQuery("UPDATE [CEP] SET [IBGE UF] = [IBGE UF].[Codigo IBGE] FROM [CEP], [IBGE UF] WHERE [CEP].[UF] = [IBGE UF].[Sigla UF] AND [CEP].[IBGE UF] IS NULL", False)
            ' Cities are resolved only after the state pass above, because this join requires
            ' CEP.[IBGE UF] to be set. It must also equal the first two characters of the
            ' municipality code: a municipality coded 1234567 matches only a CEP row whose state
            ' code is 12. A city name that exists in several states is thus tied to the right one.
            executeQuery("UPDATE [CEP] SET [IBGE Cidade] = [IBGE Municipio].[Codigo IBGE] FROM [CEP], [IBGE Municipio] WHERE [CEP].Cidade = [IBGE Municipio].[Municipio] AND [CEP].[IBGE UF] IS NOT NULL AND [CEP].[IBGE UF] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [CEP].[IBGE Cidade] IS NULL", False)

            'tabela Clientes - atualiza tabela de IBGE
            executeQuery("UPDATE [Clientes] SET [Clientes].[IBGE UF] = [IBGE UF].[Codigo IBGE] FROM [Clientes], [IBGE UF] WHERE [Clientes].[Estado] = [IBGE UF].[Sigla UF] AND [Clientes].[IBGE UF] is null AND [Clientes].[Estado] IS NOT NULL AND [Clientes].[Estado] <> ''", False)
            ' Same two-step pattern for Clientes: the state code comes from Estado first, then the
            ' municipality. The municipality is matched only when state, city and state code are
            ' all present and non-empty.
            executeQuery("UPDATE [Clientes] SET [Clientes].[IBGE Municipio] = [IBGE Municipio].[Codigo IBGE] FROM [Clientes][Clientes], [IBGE Municipio] WHERE [Clientes].[Cidade] = [IBGE Municipio].[Municipio] AND [Clientes].[IBGE UF] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Clientes].[IBGE Municipio] IS NULL AND [Clientes].[IBGE UF] IS NOT NULL AND [Clientes].[Estado] IS NOT NULL AND [Clientes].[Estado] <> '' AND [Clientes].[Cidade] IS NOT NULL AND [Clientes].[Cidade] <> ''", False)
            ' Clientes Local gets only the municipality pass. Its IBGE UF is never filled in this
            ' method, so rows without a state code stay unmatched.
            executeQuery("UPDATE [Clientes Local] SET [Clientes Local].[IBGE Municipio] = [IBGE Municipio].[Codigo IBGE] FROM [Clientes Local], [IBGE Municipio] WHERE [Clientes Local].[Cidade] = [IBGE Municipio].[Municipio] AND [Clientes Local].[IBGE UF] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Clientes Local].[IBGE Municipio] IS NULL AND [Clientes Local].[IBGE UF] IS NOT NULL AND [Clientes Local].[Estado] IS NOT NULL AND [Clientes Local].[Estado] <> '' AND [Clientes Local].[Cidade] IS NOT NULL AND [Clientes Local].[Cidade] <> ''", False)

            'tabela Fornecedores - atualiza tabela de IBGE
            executeQuery("UPDATE [Fornecedores] SET [Fornecedores].[IBGE Estado] = [IBGE UF].[Codigo IBGE] FROM [Fornecedores], [IBGE UF] WHERE [Fornecedores].[Estado] = [IBGE UF].[Sigla UF] AND [Fornecedores].[IBGE Estado] IS NULL AND [Fornecedores].[Estado] IS NOT NULL AND [Fornecedores].[Estado] <> ''", False)
            ' Fornecedores keeps the state code in IBGE Estado, and the city pass compares that
            ' column with the municipality code prefix, so the state statement must run first.
            executeQuery("UPDATE [Fornecedores] SET [Fornecedores].[IBGE Cidade] = [IBGE Municipio].[Codigo IBGE] FROM [Fornecedores], [IBGE Municipio] WHERE [Fornecedores].[Cidade] = [IBGE Municipio].[Municipio] AND [Fornecedores].[IBGE Estado] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Fornecedores].[IBGE Cidade] IS NULL AND [Fornecedores].[IBGE Estado] IS NOT NULL AND [Fornecedores].[Estado] IS NOT NULL AND [Fornecedores].[Estado] <> '' AND [Fornecedores].[Cidade] IS NOT NULL AND [Fornecedores].[Cidade] <> ''", False)

            'tabela Funcionários - atualiza tabela de IBGE
            executeQuery("UPDATE [Funcionários] SET [Funcionários].[IBGE Estado] = [IBGE UF].[Codigo IBGE] FROM [Funcionários], [IBGE UF] WHERE [Funcionários].[Estado] = [IBGE UF].[Sigla UF] AND [Funcionários].[IBGE Estado] IS NULL AND [Funcionários].[Estado] IS NOT NULL AND [Funcionários].[Estado] <> ''", False)
            ' Same state-then-city order for Funcionários, keyed on IBGE Estado.
            executeQuery("UPDATE [Funcionários] SET [Funcionários].[IBGE Cidade] = [IBGE Municipio].[Codigo IBGE] FROM [Funcionários], [IBGE Municipio] WHERE [Funcionários].[Cidade] = [IBGE Municipio].[Municipio] AND [Funcionários].[IBGE Estado] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Funcionários].[IBGE Cidade] IS NULL AND [Funcionários].[IBGE Estado] IS NOT NULL AND [Funcionários].[Estado] IS NOT NULL AND [Funcionários].[Estado] <> '' AND [Funcionários].[Cidade] IS NOT NULL AND [Funcionários].[Cidade] <> ''", False)

            'tabela Lojas - atualiza tabela de IBGE
            executeQuery("UPDATE [Lojas] SET [Lojas].[IBGE Estado] = [IBGE UF].[Codigo IBGE] FROM [Lojas], [IBGE UF] WHERE [Lojas].[Estado] = [IBGE UF].[Sigla UF] AND [Lojas].[IBGE Estado] IS NULL AND [Lojas].[Estado] IS NOT NULL AND [Lojas].[Estado] <> ''", False)
            ' Same state-then-city order for Lojas, keyed on IBGE Estado.
            executeQuery("UPDATE [Lojas] SET [Lojas].[IBGE Cidade] = [IBGE Municipio].[Codigo IBGE] FROM [Lojas], [IBGE Municipio] WHERE [Lojas].[Cidade] = [IBGE Municipio].[Municipio] AND [Lojas].[IBGE Estado] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Lojas].[IBGE Cidade] IS NULL AND [Lojas].[IBGE Estado] IS NOT NULL AND [Lojas].[Estado] IS NOT NULL AND [Lojas].[Estado] <> '' AND [Lojas].[Cidade] IS NOT NULL AND [Lojas].[Cidade] <> ''", False)

            'Estoque contabilizar_ticket_medio
            executeQuery("UPDATE [Estoque] SET [contabilizar_ticket_medio] = 0 WHERE [contabilizar_ticket_medio] IS NULL", False)


            ' The helper routines run after all the column defaults above are applied;
            ' ajustaOrdemTouch is called once with False and once with True.
            ajustaOrdemTouch(False)
            ajustaOrdemTouch(True)
            ajustaPlanoContasCompras()
            ajustaCampoSerieECF(lcConexao)

            ' origem becomes the SQL literal written to Cartoes Gerados.Pre Pago. It is 1 only
            ' when the configuration field reads back as the text "True", and 0 when it is
            ' anything else or cannot be read.
            Dim origem As String

            If Not ComCls.CampoOptional(lcConexao, "SELECT [Cartão Pré Pago] FROM [Configurações Cartão]", False, True, "Cartão Pré Pago") Then
                origem = CStr(0)
            Else
                If ComCls.Retorno1 = "True" Then
                    origem = CStr(1)
                Else
                    origem = CStr(0)
                End If
            End If
            'Caso o Cartão seja Pré Pago
            'Salva a Informação na tabela de Cartão
            executeQuery("UPDATE [Cartoes Gerados] SET [Pre Pago] = " & origem & " WHERE [Pre Pago] IS NULL", False)

            'tabela configurações fechamento caixa campo numero do cupom fiscal
            If Not sRemoto Then
                'Verifica qual foi a ultima opção escolhida
                If Not ComCls.CampoOptional(lcConexao, "SELECT [Zerar Numero Cupom] FROM [Configurações Fechamento Caixa]", False, True, "Zerar Numero Cupom") Then
                    ' The INI value is used when the column cannot be read, or, in the next
                    ' branch, when it reads back blank; it comes from key Caixa/Zerar Cupom and
                    ' defaults to 0. A non-blank existing value is left untouched. The UPDATE has
                    ' no WHERE, so every row of the table receives it.
                    executeQuery("UPDATE [Configurações Fechamento Caixa] SET [Zerar Numero Cupom] = " & Converters.C_numCampo(ComCls.ReadConfig("Caixa", "Zerar Cupom", "0", "C:\ms\sellerionet\sellerionet.ini"), False), False)
                ElseIf Trim(ComCls.Retorno1) = "" Then
                    executeQuery("UPDATE [Configurações Fechamento Caixa] SET [Zerar Numero Cupom] = " & Converters.C_numCampo(ComCls.ReadConfig("Caixa", "Zerar Cupom", "0", "C:\ms\sellerionet\sellerionet.ini"), False), False)
                End If
            End If

            'Ação ao alterar produto
            If Not ComCls.CampoOptional(lcConexao, "SELECT COUNT([Código Produto]) As [Numero] FROM [Estoque] WHERE [Bloquear Preço] IS NULL", False, True, "Numero") OrElse ComCls.Retorno1 <> "0" Then
                ' Reached when any Estoque row still has Bloquear Preço NULL (count not "0") or
                ' when the count cannot be read. The run waits on this modal Yes/No prompt: Yes
                ' stores 1 and No stores 0 for all those rows. Once they are filled, later runs
                ' read a zero count and skip the question.
                If MsgBox("Se você exporta cadastro de produtos e define o preço de venda, escolha [Sim], caso contrário, escolha [Nao] !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = vbYes Then
                    executeQuery("UPDATE [Estoque] SET [Bloquear Preço] = 1 WHERE [Bloquear Preço] IS NULL", False)
                Else
                    executeQuery("UPDATE [Estoque] SET [Bloquear Preço] = 0 WHERE [Bloquear Preço] IS NULL", False)
                End If
            End If

            'Verifica o Modulo do FLI. 1=FLI , 0=FIS
            If ComCls.CampoOptional(lcConexao, "SELECT COUNT(*) As [Numero] FROM [Lojas] WHERE [usa_fli] IS NULL", False, True, "Numero") Then
                ' The update runs only when the count was read and is non-zero; the stored value
                ' is ComCls.FLI converted by banco.
                If ComCls.Retorno1 <> "0" Then
                    executeQuery("UPDATE [Lojas] SET [usa_fli] = " & banco(ComCls.FLI) & " WHERE [usa_fli] IS NULL", False)
                End If
            End If

            ' TEF settings are synced only for non-remote runs, reading keys from the fixed local
            ' INI path. Each field is rewritten when it cannot be read or differs from the INI
            ' value, so the INI value always prevails.
            If Not sRemoto Then
                Dim cAtualiza As String
                'tabela configurações períféricos Caminho Tef
                cAtualiza = ComCls.ReadConfig("TEF Padrao", "Caminho", "C:\TEF_DIAL\", "C:\ms\sellerionet\sellerionet.ini")

                ' UCase makes the comparison case-insensitive, so a path differing only in letter
                ' case is not rewritten.
                If Not ComCls.CampoOptional(lcConexao, "SELECT [Caminho TEF Discado] FROM [Configurações Periféricos]", False, True, "Caminho TEF Discado") OrElse UCase(ComCls.Retorno1) <> UCase(cAtualiza) Then
                    executeQuery("UPDATE [Configurações Periféricos] SET [Caminho TEF Discado] = " & Converters.C_strCampo(cAtualiza, False, 1, False), False)
                End If

                'tabela Dicar o novo Tef do Futuro
                cAtualiza = ComCls.ReadConfig("TEF Padrao", "Caminho", "C:\TEF_DIAL\", "C:\ms\sellerionet\sellerionet.ini")
                'Melhor campo para ser utilizada para DICA é a Caminho TEF Dedicado JÁ QUE ESTE NÃO SERÁ MAIS UTILIZADO AQUI.

                If Not ComCls.CampoOptional(lcConexao, "SELECT [Caminho TEF Dedicado] FROM [Configurações Periféricos]", False, True, "Caminho TEF Dedicado") OrElse UCase(ComCls.Retorno1) <> UCase(cAtualiza) Then
                    ' Caminho TEF Dedicado receives the same TEF Padrao path read again just
                    ' above, so both columns end up holding one value.
                    executeQuery("UPDATE [Configurações Periféricos] SET [Caminho TEF Dedicado] = " & Converters.C_strCampo(cAtualiza, False, 1, False), False)
                End If
                'Número de via
                cAtualiza = ComCls.ReadConfig("TEF Padrao", "Vias", "2", "C:\ms\sellerionet\sellerionet.ini")
                ' Vias are compared as numbers through C_dblCampo, so text such as "2" and "2.0"
                ' counts as equal and causes no write; the INI default is 2.
                If Not ComCls.CampoOptional(lcConexao, "SELECT [Número Vias TEF] FROM [Configurações Periféricos]", False, True, "Número Vias TEF") OrElse Converters.C_dblCampo(ComCls.Retorno1) <> Converters.C_dblCampo(cAtualiza) Then
                    executeQuery("UPDATE [Configurações Periféricos] SET [Número Vias TEF] = " & Converters.C_numCampo(cAtualiza, False), False)
                End If

                'tabela configurações períféricos Caminho Tef Hiper
                cAtualiza = ComCls.ReadConfig("TEF Hipercard", "Caminho", "C:\HiperTEF\", "C:\ms\sellerionet\sellerionet.ini")

                ' This path uses its own INI section, with its own default when the key is absent.
                If Not ComCls.CampoOptional(lcConexao, "SELECT [Caminho TEF Hipercard] FROM [Configurações Periféricos]", False, True, "Caminho TEF Hipercard") OrElse UCase(ComCls.Retorno1) <> UCase(cAtualiza) Then
                    executeQuery("UPDATE [Configurações Periféricos] SET [Caminho TEF Hipercard] = " & Converters.C_strCampo(cAtualiza, False, 1, False), False)
                End If
            End If

            'Tabelas a Copiar
            If Not ComCls.CampoOptional(lcConexao, "SELECT * FROM [Tabelas Copiar Local]", False, False, "Tabela") Then
                ' Runs when the read of Tabelas Copiar Local returns False. The column list from
                ' PreparaCamposInsert is used on both sides of INSERT ... SELECT so columns line
                ' up by name. Rows come from the reference database on the server named by
                ' sourceConfig, through a four-part name. Doubling ']' keeps bd and sourceConfig
                ' inside their bracketed identifiers.
                Dim campos_inserts As String = ComCls.PreparaCamposInsert(lcConexao, "Tabelas Copiar Local", False)
                'alterado para o banco SELLERIONET ORIGINAL
                executeQuery("INSERT INTO [" & bd.Replace("]", "]]") & "].dbo.[Tabelas Copiar Local] " & _
                             "(" & campos_inserts & ") SELECT " & campos_inserts & " FROM [" & sourceConfig.Replace("]", "]]") & "].[SELLERIONET ORIGINAL].dbo.[Tabelas Copiar Local]", False)
            End If

            ' Product and composition locks are defaulted only for non-remote runs, from the local
            ' INI file.
            If Not sRemoto Then
                'Bloqueia produto e composição de acordo com configurações 
                If Not ComCls.CampoOptional(lcConexao, "SELECT [Bloqueia Produto], [Bloqueia Composição] FROM [Configurações Controles]", False, True, "Bloqueia Produto", "Bloqueia Composição") Then
                    ' Failing to read these two columns ends the method with False at once,
                    ' without logging and without seeding Motivo Almoxarifado below.
                    Return False
                End If
                ' Retorno1 holds Bloqueia Produto and Retorno2 holds Bloqueia Composição, in the
                ' order the field names were passed; each is defaulted only when blank.
                If Trim(ComCls.Retorno1) = "" Then
                    ' The INI mapping is inverted: a key value of "0" stores 1 in the table, while
                    ' "1" (the default when absent) or any other value stores 0. The UPDATE has no
                    ' WHERE, so every row receives it.
                    If ComCls.ReadConfig("Cadastros", "Produtos", "1", "C:\ms\sellerionet\sellerionet.ini") = "0" Then
                        executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Produto] = 1 ", False)
                    Else
                        executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Produto] = 0 ", False)
                    End If
                End If
                If Trim(ComCls.Retorno2) = "" Then
                    ' Same inverted mapping for Composicao: "0" in the INI stores 1, and anything
                    ' else stores 0.
                    If ComCls.ReadConfig("Cadastros", "Composicao", "1", "C:\ms\sellerionet\sellerionet.ini") = "0" Then
                        executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Composição] = 1 ", False)
                    Else
                        executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Composição] = 0 ", False)
                    End If
                End If
            End If

            'Motivo Almoxarifado
            If Not ComCls.CampoOptional(lcConexao, "SELECT * FROM [Motivo Almoxarifado]", False, False, "Motivo") Then
                ' Seeded the same way as Tabelas Copiar Local: when its read returns False, rows
                ' are copied from the reference database on the sourceConfig server.
                Dim campos_inserts As String = ComCls.PreparaCamposInsert(lcConexao, "Motivo Almoxarifado", False)
                'alterado para o banco SELLERIONET ORIGINAL
                executeQuery("INSERT INTO [" & bd.Replace("]", "]]") & "].dbo.[Motivo Almoxarifado] " & _
                             "(" & campos_inserts & ") SELECT " & campos_inserts & " FROM [" & sourceConfig.Replace("]", "]]") & "].[SELLERIONET ORIGINAL].dbo.[Motivo Almoxarifado]", False)
            End If

            ' Reached only when no statement threw and the early Return was not taken.
            DefaultCampos = True

        Catch ex As Exception

            ' The exception is logged with this instance as context and then swallowed, so callers
            ' learn of the failure only through the False result.
            ComCls.cErro.GravaLogErro(ex, Me, "", True)

        End Try

    End Function

End Class
