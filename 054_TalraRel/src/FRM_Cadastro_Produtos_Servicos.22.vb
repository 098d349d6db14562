' Builds and runs one SQL UPDATE that copies the product being edited on this form onto its
' [Estoque] row for a single store, found by product code and store number. Each column is written
' only when ReadConfig for its key in the "Produto" section returns "1", so the set of columns
' changes with configuration; most keys are passed "1" as the third argument and a few are passed
' "0". Values come from the form's own controls and from the UcDadosFiscais1 fiscal panel,
' formatted by the C_*Campo helpers. Every assignment is joined with a trailing comma, and the
' last comma is trimmed before the WHERE clause. When the stock quantity column is part of the
' update, the old quantity is read before the statement runs, and a stock history entry is written
' after a successful update.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados
Imports ClassesDraveDex.BancoDados.Util
Imports ClassesDraveDex.Util
Imports ClassesDraveDex.Produtos.Produto.MapeamentoProduto
Imports RenroNex.FuncoesHelper
Imports Util.DataBase
Imports Util.Conversoes
Imports Util.Numero

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False only when DBUtil.QueryExecuteBD reports a failure. It returns True both after
    ''' a successful update and when no configurable column is enabled, in which case the user is
    ''' warned and nothing is executed. Loja is the store number used in the WHERE clause and in the
    ''' stock and best-seller lookups.
    ''' </summary>
    Private Function ComandoAtualizarMultilojas(ByVal Loja As String) As Boolean
        ' Holds the whole statement as text while it is built; nothing runs against the database
        ' until the end of the method.
        Dim SQL As String
        Dim Retorno As Boolean
        ' Set to True as soon as any configurable block runs. It starts False through the Boolean
        ' default and later decides between running the UPDATE and stopping with a warning.
        Dim Gravar As Boolean
        ' Filled only when the stock quantity key is enabled. If QtdEstoqueNovo is still empty at
        ' the end, no history entry is written.
        Dim QtdEstoqueAtual As String
        Dim QtdEstoqueNovo As String

        'Atributos do produto
        Retorno = True
        ' Empty strings are the "no stock change" marker that is tested after execution.
        QtdEstoqueAtual = ""
        QtdEstoqueNovo = ""

        'Comando SQL
        SQL = "UPDATE [Estoque] SET  "

        'Atualização dos Produtos Fixos
        If ReadConfig("Produto", "Nome Produto", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Nome Produto] = " & C_strCampo(txtNomeProduto.Text) & ","
        End If

        ' The update date and operator are appended unconditionally and do not set Gravar, so on
        ' their own they never cause a write. For example, with every key switched off, the SQL
        ' holds only these two assignments and the method stops at the warning.
        SQL = SQL & "[Data Atualização] = " & C_dateCampo(Now) & ","
        ' The operator is the user name from the current configuration, not a value taken from the
        ' form.
        SQL = SQL & "[Operador] = " & C_strCampo(Configuracoes.Config.ConfigUsuarioNome) & ","

        ' The stock quantity key is passed "0", unlike most keys. The same holds for Imposto,
        ' Tributo, the Digitot keys, Chopp Control, the happy-hour keys and linha_wisr.
        If ReadConfig("Produto", "Quantidade Estoque", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[Quantidade Estoque] = " & C_numCampo(txtEstoque.Text) & ","
            ' The current quantity is read here, before the UPDATE runs, so the history entry
            ' records the old value; reading it after the update would return the new one. This
            ' lookup is by product name and store, not by product code.
            QtdEstoqueAtual = ComCLS.GetQuantidadeAtualEstoque(Configuracoes.Config.ConexaoDados, txtNomeProduto.Text, Loja)
            ' The raw text box value is kept only for the history entry. If the box is empty, no
            ' history is recorded even though the column is still updated.
            QtdEstoqueNovo = txtEstoque.Text
        End If
        If ReadConfig("Produto", "Quantidade Mínima", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Quantidade Mínima] = " & C_numCampo(txtQuantidadeMinima.Text) & ","
        End If
        If ReadConfig("Produto", "Unidade", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Unidade] = " & C_strCampo(txtUnidadeVenda.Text) & ","
        End If
        If ReadConfig("Produto", "Grupo", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Grupo] = " & C_strCampo(txtGrupo.Text) & ","
        End If
        If ReadConfig("Produto", "SubGrupo", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[SubGrupo] = " & C_strCampo(txtSubgrupo.Text) & ","
        End If
        If ReadConfig("Produto", "Produto Composto", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Produto Composto] = " & C_boolCampo(chkProdutoComposto.Checked) & ","
        End If
        If ReadConfig("Produto", "Não Exibir no Cardápio", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Não Exibir no Cardápio] = " & C_boolCampo(chkNaoExibirCardapio.Checked) & ","
        End If
        If ReadConfig("Produto", "Preço Venda", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Preço Venda] = " & C_numCampo(txtPrecoVenda.Text) & ","
        End If
        If ReadConfig("Produto", "Preço Compra", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Preço Compra] = " & C_numCampo(txtPrecoCompra.Text) & ","
        End If
        If ReadConfig("Produto", "Fornecedor", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Fornecedor] = " & C_strCampo(txtFornecedor.Text) & ","
            ' The supplier code is taken from the Tag of the supplier box, not its text, so it
            ' reflects whatever the supplier selection stored there.
            SQL = SQL & "[Código Fornecedor] = " & C_numCampo(txtFornecedor.Tag, True) & ","
        End If
        If ReadConfig("Produto", "Local Impressão", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Local Impressão] = " & C_strCampo(cbLocalImpressao.Text) & ","
        End If
        If ReadConfig("Produto", "Dividido por", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Dividido por] = " & C_numCampo(txtFator.Text) & ","
        End If
        If ReadConfig("Produto", "Unidade Compra", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Unidade Compra] = " & C_strCampo(txtUnidadeCompra.Text) & ","
        End If
        If ReadConfig("Produto", "Tecla Terminal", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Tecla Terminal] = " & C_strCampo(txtTeclaTerminal.Text) & ","
        End If
        If ReadConfig("Produto", "Pesável", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Pesável] = " & C_boolCampo(chkPesavel.Checked) & ","
        End If
        If ReadConfig("Produto", "Processado", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Processado] = " & C_boolCampo(chkProcessado.Checked) & ","
        End If
        If ReadConfig("Produto", "Imposto", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[Imposto] = " & C_numCampo(UcDadosFiscais1.txtImposto.Text) & ","
        End If
        If ReadConfig("Produto", "Código Referência", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Código Referência] = " & C_strCampo(txtCodigoReferencia.Text) & ","
        End If
        If ReadConfig("Produto", "Auditoria", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Auditoria] = " & C_boolCampo(chkAuditoria.Checked) & ","
        End If
        If ReadConfig("Produto", "Cobrar Serviço", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Cobrar Serviço] = " & C_boolCampo(chkCobrarServico.Checked) & ","
        End If
        If ReadConfig("Produto", "Cobrar Consumação", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Cobrar Consumação] = " & C_boolCampo(chkCobrarConsumacao.Checked) & ","
        End If
        If ReadConfig("Produto", "Pontos", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Pontos] = " & C_numCampo(txtPontosFidelidade.Text) & ","
        End If
        If ReadConfig("Produto", "Tributo", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[Tributo] = " & C_strCampo(UcDadosFiscais1.cbTributo.Text) & ","
        End If
        If ReadConfig("Produto", "Setor", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Setor] = " & C_strCampo(txtSetor.Text) & ","
        End If
        If ReadConfig("Produto", "Validade1", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Validade1] = " & C_strCampo(txtValidade1.Text) & ","
        End If
        If ReadConfig("Produto", "Validade2", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Validade2] = " & C_strCampo(txtValidade2.Text) & ","
        End If
        If ReadConfig("Produto", "Receita", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Receita] = " & C_strCampo(txtReceita.Text) & ","
        End If
        If ReadConfig("Produto", "Créditos", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Créditos] = " & C_numCampo(txtCreditosPromoter.Text) & ","
        End If
        If ReadConfig("Produto", "Quantidade Venda", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Quantidade Venda] = " & C_numCampo(txtQuantidadeMaximaVenda.Text) & ","
        End If
        If ReadConfig("Produto", "Periodicidade Inventario", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Periodicidade Inventario] = " & C_numCampo(txtPeriodicidadeInventario.Text) & ","
        End If
        ' The best-seller flag and its display order are handled together in this block.
        If ReadConfig("Produto", "Mais Vendidos", "1") = "1" Then
            Gravar = True
            If chkMaisVendido.Checked Then
                ' Reads the current best-seller flag for this product and store. The result is
                ' left in ComCLS.Retorno1, which the next line inspects.
                ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Mais Vendidos] FROM [Estoque] WHERE [Código Produto]= " & C_numCampo(txtCodigoProduto.Text) & " AND [Loja] = " & C_numCampo(Loja), False, True, "Mais Vendidos")
                ' Only a product not yet marked gets flag 1 and a new order value from
                ' ComCLS.MaximaOrdemTouch for this store. When the product is already marked,
                ' neither column is written, so its existing order is kept; Gravar is still True
                ' even though nothing was appended.
                If Not CBool2(ComCLS.Retorno1) Then
                    SQL = SQL & "[Mais Vendidos] = 1, "
                    SQL = SQL & "[Ordem Mais Vendidos] = " & C_numCampo(c_double(ComCLS.MaximaOrdemTouch(Config.ConexaoDados, Loja, True, "", False)), True) & ","
                End If
            Else
                ' Unchecking the box clears the flag and sets the order column to Null.
                SQL = SQL & "[Mais Vendidos] = 0,"
                SQL = SQL & "[Ordem Mais Vendidos] = Null,"
            End If
        End If
        If ReadConfig("Produto", "Descrição Produto", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Descrição Produto] = " & C_strCampo(txtDescricaoProduto.Text) & ","
        End If
        If ReadConfig("Produto", "Margem Lucro", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Margem Lucro] = " & C_numCampo(txtMargemLucro.Text) & ","
        End If
        If ReadConfig("Produto", "Texto Fiscal", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Texto Fiscal] = " & C_strCampo(UcDadosFiscais1.txtTextoFiscal.Text) & ","
        End If
        If ReadConfig("Produto", "Texto Botão Touch", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Texto Botão Touch] = " & C_strCampo(txtTextoBotao.Text) & ","
        End If
        If ReadConfig("Produto", "Permitir Venda Fracionada", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Permitir Venda Fracionada] = " & C_boolCampo(chkPermitirVendaFracionada.Checked) & ","
        End If
        If ReadConfig("Produto", "Imprimir Boqueta", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Imprimir Boqueta] = " & C_boolCampo(chkImprimir_Boqueta.Checked) & ","
        End If
        If ReadConfig("Produto", "Imprimir Ticket 1 a 1", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Imprimir Ticket 1 a 1] = " & C_boolCampo(chkImprimir_Ticket_1a1.Checked) & ","
        End If
        If ReadConfig("Produto", "Complemento", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Complemento] = " & C_boolCampo(ChkComplemento.Checked) & ","
        End If
        If ReadConfig("Produto", "Desconto Automatico", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Desconto Automatico] = " & C_boolCampo(ChkDescontoAutomatico.Checked) & ","
        End If
        If ReadConfig("Produto", "Botao Touch Cor 1", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Botao Touch Cor 1] = " & C_strCampo(ColorEdit1.Text) & ","
        End If
        If ReadConfig("Produto", "Botao Touch Cor 2", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Botao Touch Cor 2]" & vbTab & "= " & C_strCampo(ColorEdit2.Text) & ","
        End If
        If ReadConfig("Produto", "Botao Touch Cor 3", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Botao Touch Cor 3]" & vbTab & "= " & C_strCampo(ColorEdit3.Text) & ","
        End If
        ' The "CFOP Compra" key writes the [CFOP] column from the purchase CFOP box. The sale CFOP
        ' is handled later under the CFOP_Venda key.
        If ReadConfig("Produto", "CFOP Compra", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[CFOP] = " & C_numCampo(txtCfopCompra.Text, True) & ","
        End If
        If ReadConfig("Produto", "CST", "1") = "1" Then
            ' [CST] and [CSOSN_Entrada] are written as a pair, filled from two boxes of which only
            ' one is used.
            Dim strCST As String = Nothing
            ' Nullable, so it can record three states: CST used, CSOSN used, or neither box
            ' filled.
            Dim IsCSOSN As Nullable(Of Boolean) = Nothing

            ' txtCST takes precedence when both boxes are filled. A filled CST box gives IsCSOSN
            ' False; only a filled CSOSN box gives True; both blank leaves strCST and IsCSOSN as
            ' Nothing.
            If Not String.IsNullOrWhiteSpace(txtCST.Text) Then
                strCST = txtCST.Text
                IsCSOSN = False
            ElseIf Not String.IsNullOrWhiteSpace(txtCSOSN.Text) Then
                strCST = txtCSOSN.Text
                IsCSOSN = True
            End If

            ' Gravar is set even when both boxes are blank, so the pair is then written from the
            ' Nothing values.
            Gravar = True
            SQL = SQL & "[CST] = " & C_numCampo(strCST, True) & ","
            ' Converters.C_boolCampo receives the Nullable IsCSOSN directly, with True as its
            ' second argument.
            SQL += "[CSOSN_Entrada] = " & Converters.C_boolCampo(IsCSOSN, True) & ","
        End If
        If ReadConfig("Produto", "IPI", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[IPI] = " & C_numCampo(txtIPI.Text) & ","
        End If
        If ReadConfig("Produto", "Redução ICMS", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Redução ICMS] = " & C_numCampo(txtReducaoICMS.Text) & ","
        End If
        If ReadConfig("Produto", "Exige Observação", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Exige Observação] = " & C_boolCampo(chkExigeObservacao.Checked) & ","
        End If
        If ReadConfig("Produto", "Tributo Compra", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Tributo Compra] = " & C_strCampo(cbTributoCompra.Text) & ","
        End If
        If ReadConfig("Produto", "Tempo Adicional Entrega", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Tempo Adicional Entrega] = " & C_numCampo(txtTempoEntregaAdicional.Text) & ","
        End If
        ' The value is the checked state of chkNaoEstoqueOnLine, written as is.
        If ReadConfig("Produto", "Estoque Online", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Estoque Online] = " & C_boolCampo(chkNaoEstoqueOnLine.Checked) & ","
        End If
        If ReadConfig("Produto", "Inventario no Fechamento", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Inventario no Fechamento] = " & C_boolCampo(chkInventario.Checked) & ","
        End If
        ' This key and the six that follow it are passed "0" as the third argument, like the stock
        ' quantity key.
        If ReadConfig("Produto", "Integracao Digitot", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[Integracao Digitot] = " & C_boolCampo(chkDigitot.Checked) & ","
        End If
        If ReadConfig("Produto", "Medidor Fluxo Digitot", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[Medidor Fluxo Digitot]" & vbTab & "= " & C_numCampo(txtDigitotMedidor.Text, True) & ","
        End If
        If ReadConfig("Produto", "Integracao Chopp Control", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[Integracao Chopp Control] = " & C_boolCampo(chkChoppControl.Checked) & ","
        End If
        If ReadConfig("Produto", "Produto Happy Hour", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[Produto Happy Hour] = " & C_boolCampo(chkProdutoHappyHour.Checked) & ","
        End If
        If ReadConfig("Produto", "Abate Produto Happy Hour", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[Abate Produto Happy Hour] = " & C_boolCampo(chkAbateProdutoHappyHour.Checked) & ","
        End If
        If ReadConfig("Produto", "Codigo Happy Hour", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[Codigo Happy Hour]" & vbTab & "= " & C_numCampo(txtCodigoHappyHour.Text, True) & ","
        End If
        If ReadConfig("Produto", "Menor de Idade", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Menor de Idade] = " & C_boolCampo(chkMenorIdade.Checked) & ","
        End If
        If ReadConfig("Produto", "Texto Botao Pocket", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Texto Botao Pocket] = " & C_strCampo(txtTextoPocket.Text) & ","
        End If
        If ReadConfig("Produto", "Pontos Para Troca", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Pontos Para Troca]" & vbTab & "= " & C_numCampo(txtPontoDesconto.Text) & ","
        End If
        If ReadConfig("Produto", "Bloquear Preço", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Bloquear Preço] = " & C_boolCampo(chkBloquearPreco.Checked) & ","
        End If
        If ReadConfig("Produto", "Atualizacao Preço", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Atualizacao Preço]" & vbTab & "= " & C_dateCampo(txtDataAtualizacaoPreco.Text) & ","
        End If
        If ReadConfig("Produto", "Novo Preço", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Novo Preço] = " & C_numCampo(txtNovoPreco.Text, True) & ","
        End If
        If ReadConfig("Produto", "IAT", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[IAT] = " & C_strCampo(UcDadosFiscais1.cbIAT.Text) & ","
        End If
        If ReadConfig("Produto", "IPPT", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[IPPT] = " & C_strCampo(UcDadosFiscais1.cbIPPT.Text) & ","
        End If
        If ReadConfig("Produto", "Data Atualização Não Exibir no Cardápio", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Data Atualização Não Exibir no Cardápio] = " & C_dateCampo(txtDataAtualizacaoNaoExibirnoCardapio.Text) & ","
        End If
        If ReadConfig("Produto", "Atualização Não Exibir no Cardápio", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Atualização Não exibir no Cardápio] = " & C_boolCampo(chkAtualizacaoNaoExibirCardapio.Checked) & ","
        End If
        If ReadConfig("Produto", "Plano de Contas", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Plano de Contas] = " & C_strCampo(txtPlano1.Text) & ","
        End If
        If ReadConfig("Produto", "Plano de Contas2", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Plano de Contas2] = " & C_strCampo(txtPlano2.Text) & ","
        End If
        If ReadConfig("Produto", "Imprimir Monitor", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Imprimir Monitor] = " & C_boolCampo(chkImprimirMonitor.Checked) & ","
        End If
        If ReadConfig("Produto", "Nao Vendavel", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Nao Vendavel] = " & C_boolCampo(chkNaoVendavel.Checked) & ","
        End If
        If ReadConfig("Produto", "Promo Habilitado", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Habilitado] = " & C_boolCampo(chkPromoHabilitado.Checked) & ","
        End If
        If ReadConfig("Produto", "Promo Data Inicio", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Data Inicio] = " & C_dateCampo(txtPromoDataInicio.Text) & ","
        End If
        If ReadConfig("Produto", "Promo Data Fim", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Data Fim] = " & C_dateCampo(txtPromoDataFim.Text) & ","
        End If
        If ReadConfig("Produto", "Promo Hora Inicio", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Hora Inicio] = " & C_strCampo(txtPromoHoraInicio.Text) & ","
        End If
        If ReadConfig("Produto", "Promo Hora Fim", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Hora Fim] = " & C_strCampo(txtPromoHoraFim.Text) & ","
        End If
        If ReadConfig("Produto", "Promo Domingo", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Domingo] = " & C_boolCampo(chkPromoDomingo.Checked) & ","
        End If
        If ReadConfig("Produto", "Promo Segunda", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Segunda] = " & C_boolCampo(chkPromoSegunda.Checked) & ","
        End If
        If ReadConfig("Produto", "Promo Terça", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Terça] = " & C_boolCampo(chkPromoTerca.Checked) & ","
        End If
        If ReadConfig("Produto", "Promo Quarta", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Quarta] = " & C_boolCampo(chkPromoQuarta.Checked) & ","
        End If
        If ReadConfig("Produto", "Promo Quinta", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Quinta] = " & C_boolCampo(chkPromoQuinta.Checked) & ","
        End If
        If ReadConfig("Produto", "Promo Sexta", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Sexta] = " & C_boolCampo(chkPromoSexta.Checked) & ","
        End If
        If ReadConfig("Produto", "Promo Sabado", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Sabado] = " & C_boolCampo(chkPromoSabado.Checked) & ","
        End If
        If ReadConfig("Produto", "Promo Preço", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Preço] = " & C_numCampo(txtPromoPreco.Text, True) & ","
        End If
        If ReadConfig("Produto", "Promo Percentual", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Promo Percentual] = " & C_boolCampo(chkPromoPercentual.Checked) & ","
        End If
        If ReadConfig("Produto", "Vender Apenas em Promo", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Vender Apenas em Promo] = " & C_boolCampo(chkVenderEmPromocao.Checked) & ","
        End If
        If ReadConfig("Produto", "Exibe Adicional", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Exibe Adicional] = " & C_boolCampo(chkExibeAdicional.Checked) & ","
        End If
        If ReadConfig("Produto", "Exibe Adicional em Cascata", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Exibe Adicional em Cascata] = " & C_boolCampo(chkAdicionalApenasCascata.Checked) & ","
        End If
        If ReadConfig("Produto", "Um Adicional", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Um Adicional] = " & C_boolCampo(chkApenasUmAdicional.Checked) & ","
        End If
        If ReadConfig("Produto", "Nao Vender Adicional", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Nao Vender Adicional] = " & C_boolCampo(chkNaoVenderAdicional.Checked) & ","
        End If
        If ReadConfig("Produto", "Quantidade Maxima Adicionais", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Quantidade Maxima Adicionais] = " & C_numCampo(txtQuantidadeMaximaAdicionais.Text) & ","
        End If
        If ReadConfig("Produto", "Quantidade Minima Adicionais", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[Quantidade Minima Adicionais] = " & C_numCampo(txtQuantidadeMinimaAdicionais.Text) & ","
        End If
        If ReadConfig("Produto", "COD_NCM", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[COD_NCM] = " & C_strCampo(UcDadosFiscais1.txtNCM.Text) & ","
        End If
        If ReadConfig("Produto", "contabilizar_ticket_medio", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[contabilizar_ticket_medio] = " & C_boolCampo(chkContabilizarTicketMedio.Checked) & ","
        End If
        If ReadConfig("Produto", "linha_wisr", "0") = "1" Then
            Gravar = True
            SQL = SQL & "[linha_wisr] = " & C_numCampo(txtLinhaWisr.Text, True) & ","
        End If
        If ReadConfig("Produto", "CodigoExportacao", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[CodigoExportacao] = " & C_strCampo(txtCodigoExportacao.Text) & ","
        End If
        If ReadConfig("Produto", "PIS", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[PIS] = " & C_numCampo(UcDadosFiscais1.txtAliquotaPISPer.Text) & ","
        End If
        If ReadConfig("Produto", "COFINS", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[COFINS] = " & C_numCampo(UcDadosFiscais1.txtAliquotaCOFINSPer.Text) & ","
        End If
        If ReadConfig("Produto", "PIS_valor", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[PIS_valor] = " & C_numCampo(UcDadosFiscais1.txtAliquotaPISValor.Text) & ","
        End If
        If ReadConfig("Produto", "PIS_Tipo_Calculo", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[PIS_Tipo_Calculo] = " & C_strCampo(UcDadosFiscais1.cbTipoCalculoPIS.Text) & ","
        End If
        If ReadConfig("Produto", "CST_PIS", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[CST_PIS] = " & C_strCampo(UcDadosFiscais1.txtCstPIS.Text) & ","
        End If
        If ReadConfig("Produto", "COFINS_valor", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[COFINS_valor] = " & C_numCampo(UcDadosFiscais1.txtAliquotaCOFINSValor.Text) & ","
        End If
        If ReadConfig("Produto", "COFINS_Tipo_Calculo", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[COFINS_Tipo_Calculo] = " & C_strCampo(UcDadosFiscais1.cbTipoCalculoCOFINS.Text) & ","
        End If
        If ReadConfig("Produto", "CST_COFINS", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[CST_COFINS] = " & C_strCampo(UcDadosFiscais1.txtCstCOFINS.Text) & ","
        End If
        If ReadConfig("Produto", "PER_REDUCAO_BC_ICMS", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[PER_REDUCAO_BC_ICMS] = " & C_numCampo(UcDadosFiscais1.txtRedBaseICMS.Text) & ","
        End If
        ' The CFOP_Venda column is filled from the fiscal panel's txtCFOP_Entrada box.
        If ReadConfig("Produto", "CFOP_Venda", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[CFOP_Venda] = " & C_strCampo(UcDadosFiscais1.txtCFOP_Entrada.Text) & ","
        End If
        ' Uses the same precedence as the purchase CST block: the CST combo wins over the CSOSN
        ' combo. [CSOSN] records which of the two supplied the code stored in [CST_CSOSN_Venda].
        If ReadConfig("Produto", "CST_CSOSN_Venda", "1") = "1" Then
            ' Gravar is set before either combo is checked, so both columns are written even when
            ' both combos are blank.
            Gravar = True
            Dim strCSOSN As String = Nothing
            Dim IsCSOSN As Nullable(Of Boolean) = Nothing

            ' With both combos blank, strCSOSN and IsCSOSN stay Nothing and are passed on to the
            ' helpers in that state.
            If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.cbCST_DadosFiscais.Text) Then
                strCSOSN = UcDadosFiscais1.cbCST_DadosFiscais.Text
                IsCSOSN = False
            ElseIf Not String.IsNullOrWhiteSpace(UcDadosFiscais1.cbCSOSN_DadosFiscais.Text) Then
                strCSOSN = UcDadosFiscais1.cbCSOSN_DadosFiscais.Text
                IsCSOSN = True
            End If

            ' The flag is appended before the code, and both always change together whenever this
            ' key is enabled.
            SQL += "[CSOSN] = " & Converters.C_boolCampo(IsCSOSN, True) & ","

            SQL = SQL & "[CST_CSOSN_Venda] = " & C_strCampo(strCSOSN) & ","
        End If
        If (ReadConfig("Produto", "TIPO_ITEM", "1") = "1") Then
            Gravar = True
            ' Uses the combo's SelectedValue rather than its displayed text.
            SQL = SQL & "[TIPO_ITEM] = " & C_strCampo(UcDadosFiscais1.cbTipoItem.SelectedValue) & ","
        End If

        If ReadConfig("Produto", "ExibirComoAdicional", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[ExibirComoAdicional] = " & C_boolCampo(chkExibiComoAdicional.Checked) & ","
        End If

        If ReadConfig("Produto", "ExibirComoHappyHour", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[ExibirComoHappyHour] = " & C_boolCampo(chkExibirHappyHour.Checked) & ","
        End If

        ' The NaturezaReceita key maps to the [CodigoNaturezaReceita] column.
        If ReadConfig("Produto", "NaturezaReceita", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[CodigoNaturezaReceita] = " & C_strCampo(UcDadosFiscais1.txtNaturezaReceita.Text) & ","
        End If

        If ReadConfig("Produto", "CodServicoAbrasf", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[CodServicoAbrasf] = " & Converters.C_strCampo(UcDadosFiscais1.txtCodigoServicoAbrasf.Text) & ","
        End If

        If ReadConfig("Produto", "IndicadorExigibilidadeISS", "1") = "1" Then
            Gravar = True
            ' The three ISS indicators come from helper methods on this form (GetExigibilidadeIss
            ' and the two below) rather than directly from controls.
            SQL = SQL & "[IndicadorExigibilidadeISS] = " & Converters.C_numCampo(GetExigibilidadeIss(), True) & ","
        End If

        If ReadConfig("Produto", "IndicadorIncentivoFiscal", "1") = "1" Then
            Gravar = True
            ' Unlike the other two ISS indicators, this one passes False as the second argument to
            ' its Converters helper.
            SQL += "[IndicadorIncentivoFiscal] = " & Converters.C_boolCampo(GetIncentivoFiscal(), False) & ","
        End If

        If ReadConfig("Produto", "IndicadorNaturezaOperacaoISSQN", "1") = "1" Then
            Gravar = True
            SQL = SQL & "[IndicadorNaturezaOperacaoISSQN] = " & Converters.C_numCampo(GetNaturezaOperacaoISSQN(), True) & ","
        End If

        'Excluir Virgula
        If Gravar Then
            ' Meio is called with start 1 and length Length - 1, which keeps all but the final
            ' character. That character is the trailing comma left by the last assignment.
            SQL = Meio(SQL, 1, SQL.Length - 1)
            'Adicionar Where
            SQL = SQL & " WHERE "
        Else
            ' Nothing has been sent to the database at this point. Returning True means this case
            ' cannot be told apart from a successful update by the return value alone.
            MsgBox("Nenhum campo habilitado para atualização !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
            Return Retorno
        End If

        'Código Produto
        SQL = SQL & " [Código Produto] = " & C_numCampo(txtCodigoProduto.Text) & " "

        'Loja
        SQL = SQL & " AND [Loja] = " & C_numCampo(Loja)

        'Executar o Comando
        If DBUtil.QueryExecuteBD(Config.ConexaoDados, SQL, Config.TemWEB, True, False) = False Then
            ' A failed UPDATE skips the history step, so stock history is recorded only for writes
            ' that succeeded.
            Retorno = False
        Else
            'Gravar no Histórico a mudança de Estoque Atual para Novo
            If Not QtdEstoqueNovo = "" Then

                ' Records the old and new quantities with fixed labels for the movement type and
                ' its origin. It is keyed by product name and store, matching the lookup made
                ' before the update.
                ComCLS.GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, txtNomeProduto.Text, QtdEstoqueAtual, QtdEstoqueNovo, "ENTRADA/SAIDA", "ATUALIZAR MULTILOJAS", Loja)

            End If
        End If

        ' Returns True unless execution failed.
        Return Retorno
    End Function

End Class
