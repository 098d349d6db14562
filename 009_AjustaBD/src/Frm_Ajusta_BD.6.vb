' Normalises an existing database by filling NULL or outdated columns with defaults, copying
' values between related columns, and resolving IBGE state and city codes from names. A single
' private function on the Frm_Ajusta_BD form does all of it as a fixed sequence of statements run
' through Modulo.executeQuery. Some defaults come from the local configuration file through
' Modulo.ComCls.ReadConfig, and some come from the user through a Yes/No prompt. Existing values
' are read with Modulo.ComCls.CampoOptional, whose result text is then read from Retorno1 and
' Retorno2. Two lookup tables are seeded from the source database when they are empty.
Imports Util
Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Imports AcessoDados
Imports ClassesMisterChefNet.Geral

Partial Public Class Frm_Ajusta_BD
    Inherits System.Windows.Forms.Form


#Region "DEFAULTS CAMPOS"

    ''' <summary>
    ''' Returns True when every step runs. It returns False when the product/composition control row
    ''' cannot be read, or when an exception is caught. sRemoto = True skips the steps that read the
    ''' local config file (reset coupon number, TEF paths, product/composition locks). bd is the
    ''' target database name used in the two INSERT ... SELECT copies.
    ''' </summary>
    Private Function DefaultCampos(ByVal sRemoto As Boolean, ByVal bd As String) As Boolean
        Try
            'LIVROS FISCAIS
            Modulo.executeQuery("UPDATE [Livros Fiscais] SET [Loja] = " & Modulo.ComCls.C_numCampo(Modulo.lojaConfig, False) & " WHERE [Loja] IS NULL", False)
            Modulo.executeQuery("UPDATE [Livros Fiscais] SET [Gravar em Moviment] = 1 WHERE [Gravar em Moviment] IS NULL", False)
            ' The caixa number is copied from the establishment ECF number in the same row, and
            ' only where it is still NULL, so values set earlier are kept.
            Modulo.executeQuery("UPDATE [Livros Fiscais] SET [Nº Caixa] = [Nº ECF Estabelecimento] WHERE [Nº Caixa] IS NULL", False)
            Modulo.executeQuery("UPDATE [Livros Fiscais] SET [EmitirLeituraMensal] = 0 WHERE [EmitirLeituraMensal] IS NULL", False)
            'FIM LIVROS FISCAIS

            'GRUPO SUBGRUPO
            Modulo.executeQuery("UPDATE [Grupo Subgrupo] SET [Exibir na Venda] = 0 WHERE [Exibir na Venda] IS NULL", False)
            Modulo.executeQuery("UPDATE [Grupo Subgrupo] SET [Pedido Completo] = 0 WHERE [Pedido Completo] IS NULL", False)
            Modulo.executeQuery("UPDATE [Grupo Subgrupo] SET [Ordem] = 0 WHERE [Ordem] IS NULL", False)
            'FIM GRUPO SUBGRUPO

            'BANCOS
            Modulo.executeQuery("UPDATE [Plano de Contas] SET [Percentual Esperado] = 0 WHERE [Percentual Esperado] IS NULL", False)
            'FIM BANCOS

            'ESTOQUE
            Modulo.executeQuery("UPDATE [Estoque] SET [Exige Observação] = 0 WHERE [Exige Observação] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Integracao Chopp Control] = 0 WHERE [Integracao Chopp Control] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Integracao Digitot] = 0 WHERE [Integracao Digitot] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Inventario no Fechamento] = 0 WHERE [Inventario no Fechamento] IS NULL", False)
            Modulo.executeQuery("UPDATE [Clientes] SET [Atualizado] = 0 WHERE [Atualizado] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Atualização Não Exibir no Cardápio] = 0 WHERE [Atualização Não Exibir no Cardápio] IS NULL", False)
            ' Loja is compared with numeric zero, with an empty string and with NULL, so every
            ' form of "no store" is moved to the configured store.
            Modulo.executeQuery("UPDATE [Clientes] SET [Loja] = " & Modulo.ComCls.C_numCampo(Modulo.lojaConfig, False) & " WHERE Loja = 0 OR [Loja] = '' OR [Loja] IS NULL", False)
            Modulo.executeQuery("UPDATE [Conta Corrente Assinada] SET [Pre Pago] = 0 WHERE [Pre Pago] IS NULL", False)
            Modulo.executeQuery("UPDATE [CEP] SET [Mapa] = 0 WHERE [Mapa] IS NULL", False)
            ' This statement has no WHERE clause, so Data Venda is recomputed for every row on
            ' every run. CONVERT style 120 yields "yyyy-mm-dd hh:mi:ss", and CHAR(10) keeps only
            ' the first ten characters, the yyyy-mm-dd date part.
            Modulo.executeQuery("UPDATE [Produto Local] SET [Data Venda] = CONVERT(CHAR(10), [Data/Hora Venda], 120)", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Produto Happy Hour] = 0 WHERE [Produto Happy Hour] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Abate Produto Happy Hour] = 0 WHERE [Abate Produto Happy Hour] IS NULL", False)
            ' The secondary closing number is copied from the primary one where it is missing.
            Modulo.executeQuery("UPDATE [Fechamentos Recebidos] SET [Nº Fechamento 2] = [Nº Fechamento] WHERE [Nº Fechamento 2] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Menor de Idade] = 0 WHERE [Menor de Idade] IS NULL", False)
            Modulo.executeQuery("UPDATE [Funcionários] SET [Perfil] = 0 WHERE [Perfil] IS NULL", False)
            Modulo.executeQuery("UPDATE [Funcionários] SET [Membro de Perfil] = 0 WHERE [Membro de Perfil] IS NULL", False)
            ' The original price and quantity are copied from the current values, but only for
            ' rows that never had an original recorded.
            Modulo.executeQuery("UPDATE [Movimentação] SET [Preço Original] = [Preço] WHERE [Preço Original] IS NULL", False)
            Modulo.executeQuery("UPDATE [Movimentação] SET [Quantidade Original] = [Quantidade] WHERE [Quantidade Original] IS NULL", False)
            ' Two specific supplier names are replaced by generic franchise labels in Produto,
            ' Estoque and Fornecedores. All three tables are renamed so that name-based joins,
            ' such as the one a few lines below, still pair products with their supplier.
            Modulo.executeQuery("UPDATE [Produto] SET [Fornecedor] = 'FRANQUIA' WHERE [Fornecedor] = 'CHINA IN BOX'", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Fornecedor] = 'FRANQUIA' WHERE [Fornecedor] = 'CHINA IN BOX'", False)
            Modulo.executeQuery("UPDATE [Fornecedores] SET [Nome Fornecedor]= 'FRANQUIA' WHERE [Nome Fornecedor]= 'CHINA IN BOX'", False)
            Modulo.executeQuery("UPDATE [Produto] SET [Fornecedor] = 'FRANQUIA 2' WHERE [Fornecedor] = 'BREVITA'", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Fornecedor] = 'FRANQUIA 2' WHERE [Fornecedor] = 'BREVITA'", False)
            Modulo.executeQuery("UPDATE [Fornecedores] SET [Nome Fornecedor]= 'FRANQUIA 2' WHERE [Nome Fornecedor] = 'BREVITA'", False)
            ' Repique is copied from Comissão for employees that have no Repique value yet.
            Modulo.executeQuery("UPDATE [Funcionários] SET [Repique] = [Comissão] WHERE [Repique] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Imprimir Monitor] = 1 WHERE [Imprimir Monitor] IS NULL", False)
            ' One stored ECF model value is remapped to another. Rows with any other model are
            ' left as they are.
            Modulo.executeQuery("UPDATE [Configurações Periféricos] SET [Modelo ECF] = 'ELGIN LOGGER' WHERE [Modelo ECF] = 'ZPM'", False)
            Modulo.executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Motivo Almoxarifado] = 0 where [Bloqueia Motivo Almoxarifado] IS NULL", False)
            ' This runs after the renames above and has no NULL filter. Every Estoque row whose
            ' Fornecedor text equals a supplier name receives that supplier's code on each run.
            ' Rows with no matching name keep their current code.
            Modulo.executeQuery("UPDATE [Estoque] SET  [Estoque].[Código Fornecedor] = [Fornecedores].[Código Fornecedor]FROM  [Estoque]   INNER JOIN [Fornecedores] On [Estoque].[Fornecedor] = [Fornecedores].[Nome Fornecedor]", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Nao Vendavel] = 0 WHERE [Nao Vendavel] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Promo Habilitado] = 0 WHERE [Promo Habilitado] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Promo Domingo] = 0 WHERE [Promo Domingo] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Promo Segunda] = 0 WHERE [Promo Segunda] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Promo Terça] = 0 WHERE [Promo Terça] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Promo Quarta] = 0 WHERE [Promo Quarta] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Promo Quinta] = 0 WHERE [Promo Quinta] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Promo Sexta] = 0 WHERE [Promo Sexta] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Promo Sabado] = 0 WHERE [Promo Sabado] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Promo Percentual] = 0 WHERE [Promo Percentual] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Vender Apenas em Promo] = 0 WHERE [Vender Apenas em Promo] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Exibe Adicional] = 0 WHERE [Exibe Adicional] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Exibe Adicional em Cascata] = 0 WHERE [Exibe Adicional em Cascata] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Um Adicional] = 0 WHERE [Um Adicional] IS NULL", False)
            ' The two accounting-plan columns are filled with an empty string rather than 0,
            ' because they hold text.
            Modulo.executeQuery("UPDATE [Estoque] SET [Plano de Contas] = '' WHERE [Plano de Contas] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Plano de Contas2] = '' WHERE [Plano de Contas2] IS NULL", False)
            Modulo.executeQuery("UPDATE [Descontos Tipos] SET [Todos Subgrupos] = 0 WHERE [Todos Subgrupos] IS NULL", False)
            Modulo.executeQuery("UPDATE [Descontos Tipos] SET [Código Validador] = 0 WHERE [Código Validador] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Nao Vender Adicional] = 0 WHERE [Nao Vender Adicional] IS NULL", False)
            Modulo.executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Especial] = 0 where [Bloqueia Especial] IS NULL", False)
            ' A correlated subquery takes Dividido por from the Estoque row with the same product
            ' and store. If no such row exists, the subquery yields NULL and the column stays
            ' NULL.
            Modulo.executeQuery("UPDATE [Pedidos Compras Entregues] SET [Dividido por] = (SELECT [Dividido por] FROM [Estoque] WHERE [Código Produto] = [Pedidos Compras Entregues].[Código Produto] AND [Loja] = [Pedidos Compras Entregues].[Loja]) WHERE [Dividido por] IS NULL", False)
            Modulo.executeQuery("UPDATE [Produto] SET [1/3] = 0 WHERE [1/3] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [IAT] = 'T' WHERE [IAT] IS NULL", False)
            ' IPPT depends on Produto Composto: 0 gives 'T' and 1 gives 'P'. Rows where Produto
            ' Composto is NULL match neither statement and keep a NULL IPPT.
            Modulo.executeQuery("UPDATE [Estoque] SET [IPPT] = 'T' WHERE [IPPT] IS NULL AND [Produto Composto] = 0", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [IPPT] = 'P' WHERE [IPPT] IS NULL AND [Produto Composto] = 1", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Mais Vendidos] = 0 WHERE [Mais Vendidos] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Mais Vendidos] = 0 WHERE [Mais Vendidos] IS NULL", False)
            Modulo.executeQuery("UPDATE [Composições] SET [Exibir Venda] = 1 WHERE [Exibir Venda] IS NULL", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [Quantidade Maxima Adicionais] = 0 WHERE [Quantidade Maxima Adicionais] IS NULL", False)
            Modulo.executeQuery("update [lojas] set [propria] = 0 where [propria] is null", False)
            ' The state code is resolved first by matching the UF abbreviation. The city statement
            ' that follows needs that state code to be already set, so these two must stay in this
            ' order.
            Modulo.executeQuery("UPDATE [CEP] SET [IBGE UF] = [IBGE UF].[Codigo IBGE] FROM [CEP], [IBGE UF] WHERE [CEP].[UF] = [IBGE UF].[Sigla UF] AND [CEP].[IBGE UF] IS NULL", False)
            ' A municipality matches only when its name equals Cidade and the first two characters
            ' of its IBGE code equal the row's state code. For example, a code of 1234567 gives
            ' "12", which must equal IBGE UF. This keeps cities with the same name in different
            ' states apart.
            Modulo.executeQuery("UPDATE [CEP] SET [IBGE Cidade] = [IBGE Municipio].[Codigo IBGE] FROM [CEP], [IBGE Municipio] WHERE [CEP].Cidade = [IBGE Municipio].[Municipio] AND [CEP].[IBGE UF] IS NOT NULL AND [CEP].[IBGE UF] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [CEP].[IBGE Cidade] IS NULL", False)
            ' The same two-step state-then-city resolution is repeated for Clientes, Clientes
            ' Local, Fornecedores, Funcionários and Lojas. Rows with an empty or NULL Estado or
            ' Cidade are skipped explicitly.
            Modulo.executeQuery("UPDATE [Clientes] SET [Clientes].[IBGE UF] = [IBGE UF].[Codigo IBGE] FROM [Clientes], [IBGE UF] WHERE [Clientes].[Estado] = [IBGE UF].[Sigla UF] AND [Clientes].[IBGE UF] is null AND [Clientes].[Estado] IS NOT NULL AND [Clientes].[Estado] <> ''", False)
            Modulo.executeQuery("UPDATE [Clientes] SET [Clientes].[IBGE Municipio] = [IBGE Municipio].[Codigo IBGE] FROM [Clientes][Clientes], [IBGE Municipio] WHERE [Clientes].[Cidade] = [IBGE Municipio].[Municipio] AND [Clientes].[IBGE UF] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Clientes].[IBGE Municipio] IS NULL AND [Clientes].[IBGE UF] IS NOT NULL AND [Clientes].[Estado] IS NOT NULL AND [Clientes].[Estado] <> '' AND [Clientes].[Cidade] IS NOT NULL AND [Clientes].[Cidade] <> ''", False)
            Modulo.executeQuery("UPDATE [Clientes Local] SET [Clientes Local].[IBGE UF] = [IBGE UF].[Codigo IBGE] FROM [Clientes Local], [IBGE UF] WHERE [Clientes Local].[Estado] = [IBGE UF].[Sigla UF] AND [Clientes Local].[IBGE UF] IS NULL AND [Clientes Local].[Estado] IS NOT NULL AND [Clientes Local].[Estado] <> ''", False)
            Modulo.executeQuery("UPDATE [Clientes Local] SET [Clientes Local].[IBGE Municipio] = [IBGE Municipio].[Codigo IBGE] FROM [Clientes Local], [IBGE Municipio] WHERE [Clientes Local].[Cidade] = [IBGE Municipio].[Municipio] AND [Clientes Local].[IBGE UF] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Clientes Local].[IBGE Municipio] IS NULL AND [Clientes Local].[IBGE UF] IS NOT NULL AND [Clientes Local].[Estado] IS NOT NULL AND [Clientes Local].[Estado] <> '' AND [Clientes Local].[Cidade] IS NOT NULL AND [Clientes Local].[Cidade] <> ''", False)
            Modulo.executeQuery("UPDATE [Fornecedores] SET [Fornecedores].[IBGE Estado] = [IBGE UF].[Codigo IBGE] FROM [Fornecedores], [IBGE UF] WHERE [Fornecedores].[Estado] = [IBGE UF].[Sigla UF] AND [Fornecedores].[IBGE Estado] IS NULL AND [Fornecedores].[Estado] IS NOT NULL AND [Fornecedores].[Estado] <> ''", False)
            Modulo.executeQuery("UPDATE [Fornecedores] SET [Fornecedores].[IBGE Cidade] = [IBGE Municipio].[Codigo IBGE] FROM [Fornecedores], [IBGE Municipio] WHERE [Fornecedores].[Cidade] = [IBGE Municipio].[Municipio] AND [Fornecedores].[IBGE Estado] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Fornecedores].[IBGE Cidade] IS NULL AND [Fornecedores].[IBGE Estado] IS NOT NULL AND [Fornecedores].[Estado] IS NOT NULL AND [Fornecedores].[Estado] <> '' AND [Fornecedores].[Cidade] IS NOT NULL AND [Fornecedores].[Cidade] <> ''", False)
            Modulo.executeQuery("UPDATE [Funcionários] SET [Funcionários].[IBGE Estado] = [IBGE UF].[Codigo IBGE] FROM [Funcionários], [IBGE UF] WHERE [Funcionários].[Estado] = [IBGE UF].[Sigla UF] AND [Funcionários].[IBGE Estado] IS NULL AND [Funcionários].[Estado] IS NOT NULL AND [Funcionários].[Estado] <> ''", False)
            Modulo.executeQuery("UPDATE [Funcionários] SET [Funcionários].[IBGE Cidade] = [IBGE Municipio].[Codigo IBGE] FROM [Funcionários], [IBGE Municipio] WHERE [Funcionários].[Cidade] = [IBGE Municipio].[Municipio] AND [Funcionários].[IBGE Estado] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Funcionários].[IBGE Cidade] IS NULL AND [Funcionários].[IBGE Estado] IS NOT NULL AND [Funcionários].[Estado] IS NOT NULL AND [Funcionários].[Estado] <> '' AND [Funcionários].[Cidade] IS NOT NULL AND [Funcionários].[Cidade] <> ''", False)
            Modulo.executeQuery("UPDATE [Lojas] SET [Lojas].[IBGE Estado] = [IBGE UF].[Codigo IBGE] FROM [Lojas], [IBGE UF] WHERE [Lojas].[Estado] = [IBGE UF].[Sigla UF] AND [Lojas].[IBGE Estado] IS NULL AND [Lojas].[Estado] IS NOT NULL AND [Lojas].[Estado] <> ''", False)
            Modulo.executeQuery("UPDATE [Lojas] SET [Lojas].[IBGE Cidade] = [IBGE Municipio].[Codigo IBGE] FROM [Lojas], [IBGE Municipio] WHERE [Lojas].[Cidade] = [IBGE Municipio].[Municipio] AND [Lojas].[IBGE Estado] = left(cast([IBGE Municipio].[Codigo IBGE] as nvarchar),2) AND [Lojas].[IBGE Cidade] IS NULL AND [Lojas].[IBGE Estado] IS NOT NULL AND [Lojas].[Estado] IS NOT NULL AND [Lojas].[Estado] <> '' AND [Lojas].[Cidade] IS NOT NULL AND [Lojas].[Cidade] <> ''", False)
            Modulo.executeQuery("UPDATE [Estoque] SET [contabilizar_ticket_medio] = 0 WHERE [contabilizar_ticket_medio] IS NULL", False)

            'METODOS DEFAULTS
            ajustaOrdemTouch(False)
            ajustaOrdemTouch(True)
            ajustaPlanoContasCompras()
            ajustaCampoSerieECF(Modulo.lcConexao)

            'CARTAO PRE PAGO
            Dim flagPrePago As String
            ' If the card configuration cannot be read, the prepaid flag falls back to 0.
            ' Otherwise the flag is 1 only when Retorno1 is exactly the text "True"; any other
            ' text, including "true" in lower case, gives 0.
            If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT [Cartão Pré Pago] FROM [Configurações Cartão]", False, True, "Cartão Pré Pago", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                flagPrePago = 0
            Else
                If Modulo.ComCls.Retorno1 = "True" Then
                    flagPrePago = 1
                Else
                    flagPrePago = 0
                End If
            End If
            ' flagPrePago is a String holding "0" or "1". It is concatenated directly into the
            ' statement as a numeric literal.
            Modulo.executeQuery("UPDATE [Cartoes Gerados] SET [Pre Pago] = " & flagPrePago & " WHERE [Pre Pago] IS NULL", False)
            'FIM CARTAO PRE PAGO

            'ZERAR NUMERO CUPOM
            If Not sRemoto Then
                ' The coupon-reset setting is written from the config file's Caixa/Zerar Cupom key
                ' (default "0") in two cases: when the current value cannot be read, or when it is
                ' blank. A non-blank stored value is never overwritten. This UPDATE has no WHERE
                ' clause, so it touches every row of the table.
                If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT [Zerar Numero Cupom] FROM [Configurações Fechamento Caixa]", False, True, "Zerar Numero Cupom", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    Modulo.executeQuery("UPDATE [Configurações Fechamento Caixa] SET [Zerar Numero Cupom] = " & Modulo.ComCls.C_numCampo(Modulo.ComCls.ReadConfig("Caixa", "Zerar Cupom", "0", Modulo.ComCls.arqConfig), False), False)
                ElseIf Trim(Modulo.ComCls.Retorno1) = "" Then
                    Modulo.executeQuery("UPDATE [Configurações Fechamento Caixa] SET [Zerar Numero Cupom] = " & Modulo.ComCls.C_numCampo(Modulo.ComCls.ReadConfig("Caixa", "Zerar Cupom", "0", Modulo.ComCls.arqConfig), False), False)
                End If
            End If
            'FIM ZERAR NUMERO CUPOM

            'ESTOQUE BLOQUEADO PRECO
            If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT COUNT([Código Produto]) As [Numero] FROM [Estoque] WHERE [Bloquear Preço] IS NULL", False, True, "Numero", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") OrElse Modulo.ComCls.Retorno1 <> "0" Then
                If MsgBox("Se você exporta cadastro de produtos e define o preço de venda, escolha [Sim], caso contrário, escolha [Nao] !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Modulo.ComCls.paf_nome) = MsgBoxResult.Yes Then
                    Modulo.executeQuery("UPDATE [Estoque] SET [Bloquear Preço] = 1 WHERE [Bloquear Preço] IS NULL", False)
                Else
                    Modulo.executeQuery("UPDATE [Estoque] SET [Bloquear Preço] = 0 WHERE [Bloquear Preço] IS NULL", False)
                End If
            End If
            'FIM ESTOQUE BLOQUEADO PRECO

            'FLI LOJA
            If Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT COUNT(*) As [Numero] FROM [Lojas] WHERE [usa_fli] IS NULL", False, True, "Numero", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                If Modulo.ComCls.Retorno1 <> "0" Then
                    Modulo.executeQuery("UPDATE [Lojas] SET [usa_fli] = " & CType(Booleano.banco(Modulo.ComCls.FLI), String) & " WHERE [usa_fli] IS NULL", False)
                End If
            End If
            'FIM FLI LOJA

            'CAMPOS TEF
            If Not sRemoto Then
                ' The TEF path from the config file defaults to C:\TEF_DIAL\. It is written to the
                ' database when the stored value cannot be read or differs from it. The comparison
                ' uses UCase, so "c:\tef_dial\" and "C:\TEF_DIAL\" count as equal and trigger no
                ' write.
                Dim sConfig As String = Modulo.ComCls.ReadConfig("TEF Padrao", "Caminho", "C:\TEF_DIAL\", Modulo.ComCls.arqConfig)
                If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT [Caminho TEF Discado] FROM [Configurações Periféricos]", False, True, "Caminho TEF Discado", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") OrElse UCase(Modulo.ComCls.Retorno1) <> UCase(sConfig) Then
                    Modulo.executeQuery("UPDATE [Configurações Periféricos] SET [Caminho TEF Discado] = " & Modulo.ComCls.C_strCampo(sConfig, False, 1, False), False)
                End If

                ' This reads the same section and key as before, so the dial-up and dedicated TEF
                ' paths are both synchronised to the same configured path.
                sConfig = Modulo.ComCls.ReadConfig("TEF Padrao", "Caminho", "C:\TEF_DIAL\", Modulo.ComCls.arqConfig)
                If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT [Caminho TEF Dedicado] FROM [Configurações Periféricos]", False, True, "Caminho TEF Dedicado", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") OrElse UCase(Modulo.ComCls.Retorno1) <> UCase(sConfig) Then
                    Modulo.executeQuery("UPDATE [Configurações Periféricos] SET [Caminho TEF Dedicado] = " & Modulo.ComCls.C_strCampo(sConfig, False, 1, False), False)
                End If

                Dim sVias As String = Modulo.ComCls.ReadConfig("TEF Padrao", "Vias", "2", Modulo.ComCls.arqConfig)
                ' The number of receipt copies (default "2") is compared after C_dblCampo
                ' conversion rather than as text, and it is written back as a numeric literal.
                If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT [Número Vias TEF] FROM [Configurações Periféricos]", False, True, "Número Vias TEF", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") OrElse (Modulo.ComCls.C_dblCampo(Modulo.ComCls.Retorno1) <> Modulo.ComCls.C_dblCampo(sVias)) Then
                    Modulo.executeQuery("UPDATE [Configurações Periféricos] SET [Número Vias TEF] = " & Modulo.ComCls.C_numCampo(sVias, False), False)
                End If

                ' The card-specific TEF path comes from its own config section, with its own
                ' default directory, and follows the same case-insensitive rule as the other
                ' paths.
                sConfig = Modulo.ComCls.ReadConfig("TEF Hipercard", "Caminho", "C:\HiperTEF\", Modulo.ComCls.arqConfig)
                If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT [Caminho TEF Hipercard] FROM [Configurações Periféricos]", False, True, "Caminho TEF Hipercard", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") OrElse UCase(Modulo.ComCls.Retorno1) <> UCase(sConfig) Then
                    Modulo.executeQuery("UPDATE [Configurações Periféricos] SET [Caminho TEF Hipercard] = " & Modulo.ComCls.C_strCampo(sConfig, False, 1, False), False)
                End If
            End If
            'FIM CAMPOS TEF

            'TABELA COPIAR LOCAL
            If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT * FROM [Tabelas Copiar Local]", False, False, "Tabela", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                ' PreparaCamposInsert supplies the column list used on both sides of the INSERT
                ' ... SELECT, so source and target columns line up by name.
                Dim campos As String = Modulo.ComCls.PreparaCamposInsert(Modulo.lcConexao, "Tabelas Copiar Local")
                ' A "]" inside a database name is doubled so it can sit inside brackets; for
                ' example, bd = "A]B" becomes [A]]B]. The source is a four-part name whose first
                ' part is Modulo.sourceConfig and whose database is [MISTERCHEFNET ORIGINAL].
                Modulo.executeQuery("INSERT INTO [" & Replace(bd, "]", "]]") & "].dbo.[Tabelas Copiar Local] (" & campos & ") SELECT " & campos & " FROM [" & Replace(Modulo.sourceConfig, "]", "]]") & "].[MISTERCHEFNET ORIGINAL].dbo.[Tabelas Copiar Local]", False)
            End If
            'FIM TABELA COPIAR LOCAL

            'CADASTRO PRODUTO e COMPOSIÇÃO
            If Not sRemoto Then
                If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT [Bloqueia Produto], [Bloqueia Composição] FROM [Configurações Controles]", False, True, "Bloqueia Produto", "Bloqueia Composição", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                    ' Exiting here returns False and skips the Motivo Almoxarifado seeding below,
                    ' as well as the final Return True.
                    Return False
                Else
                    ' Each lock is set only when its stored value is blank, so values already
                    ' chosen are kept. A config value of "0" locks the register (1). Any other
                    ' value, including the default "1" used when the key is missing, unlocks it
                    ' (0). Both UPDATEs have no WHERE clause, so they set the column on every row.
                    If Trim(Modulo.ComCls.Retorno1) = "" Then
                        If (Modulo.ComCls.ReadConfig("Cadastros", "Produtos", "1", Modulo.ComCls.arqConfig) = "0") Then
                            Modulo.executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Produto] = 1 ", False)
                        Else
                            Modulo.executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Produto] = 0 ", False)
                        End If
                    End If

                    ' The composition lock follows the same rule, reading the Cadastros/Composicao
                    ' key and the second returned column, Retorno2.
                    If Trim(Modulo.ComCls.Retorno2) = "" Then
                        If (Modulo.ComCls.ReadConfig("Cadastros", "Composicao", "1", Modulo.ComCls.arqConfig) = "0") Then
                            Modulo.executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Composição] = 1 ", False)
                        Else
                            Modulo.executeQuery("UPDATE [Configurações Controles] SET [Bloqueia Composição] = 0 ", False)
                        End If
                    End If
                End If
            End If
            'FIM CADASTRO PRODUTO e COMPOSIÇÃO

            'MOTIVO ALMOXARIFADO
            If Not Modulo.ComCls.CampoOptional(Modulo.lcConexao, "SELECT * FROM [Motivo Almoxarifado]", False, False, "Motivo", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then
                Dim campos As String = Modulo.ComCls.PreparaCamposInsert(Modulo.lcConexao, "Motivo Almoxarifado")
                Modulo.executeQuery("INSERT INTO [" & Replace(bd, "]", "]]") & "].dbo.[Motivo Almoxarifado] (" & campos & ") SELECT " & campos & " FROM [" & Replace(Modulo.sourceConfig, "]", "]]") & "].[MISTERCHEFNET ORIGINAL].dbo.[Motivo Almoxarifado]", False)
            End If
            'FIM MOTIVO ALMOXARIFADO

            Return True
        Catch ex As Exception
            ' The error is logged against this form. The Catch block has no Return, so the
            ' function falls off its end and VB returns the default False. Statements that ran
            ' before the exception stay applied.
            Modulo.ComCls.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

#End Region

End Class
