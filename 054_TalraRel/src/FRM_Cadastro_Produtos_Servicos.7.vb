' Saves edits to an existing product from this form. CadastroUpdate reads the controls, picks the
' sale and entry tax codes, and joins every value into one positional call to the
' Estoque_Update_Registro_01_30 procedure. After a store-specific guard it runs that statement and
' then rewrites the product's marketing entry. Under a multi-store license it then calls one of
' two replication routines. Each step returns False as soon as it fails, and an exception is shown
' to the user and also yields False.
Imports System.Data.SqlClient

Imports System.Threading

Imports ClassesDraveDex.RetornoVenda
Imports SellerioHelpers
Imports MisterSAT

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function CadastroUpdate() As Boolean
        ' ret stays False on every early exit and in the Catch path. Only the final assignment
        ' after all database steps sets it to True.
        Dim ret As Boolean = False
        Try

            Dim strSQL As String
            Dim strSQL_Update_FiliaisAtivasPorProduto As String
            Dim strSQL_Update_StocksFiliais As String

            Dim PilotoFiscal As String = Nothing
            Dim IsCsosn As Boolean = False

            ' CST wins when both boxes are filled. For example, CST "60" with CSOSN "500" sends
            ' "60" with IsCsosn False. With both empty, PilotoFiscal stays Nothing and IsCsosn
            ' stays False.
            If Not String.IsNullOrWhiteSpace(txtCST.Text) Then 'CST
                PilotoFiscal = txtCST.Text
                IsCsosn = False
            ElseIf Not String.IsNullOrWhiteSpace(txtCSOSN.Text) Then 'Csosn
                PilotoFiscal = txtCSOSN.Text
                IsCsosn = True
            End If

            Dim PilotoFiscalEntrada As String = Nothing
            Dim IsCsosnEntrada As Boolean = False
            ' Repeats the same CST-before-CSOSN choice for the entry (purchase) codes on the
            ' fiscal user control. The result goes into the two entry slots near the end of the
            ' argument list.
            If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.cbCST_DadosFiscais.Text) Then 'CST
                PilotoFiscalEntrada = UcDadosFiscais1.cbCST_DadosFiscais.Text
                IsCsosnEntrada = False
            ElseIf Not String.IsNullOrWhiteSpace(UcDadosFiscais1.cbCSOSN_DadosFiscais.Text) Then 'Csosn
                PilotoFiscalEntrada = UcDadosFiscais1.cbCSOSN_DadosFiscais.Text
                IsCsosnEntrada = True
            End If

            ' These three helper results and the service code are computed once, before the
            ' statement is built. They fill the last four ISS-related arguments.
            Dim IncentivoFiscal As Boolean = GetIncentivoFiscal()

            Dim ExigibilidadeIss As String = GetExigibilidadeIss()
            Dim CodServiceIss As String = UcDadosFiscais1.txtCodigoServicoAbrasf.Text

            Dim NaturezaServicoIss As String = GetNaturezaOperacaoISSQN()

            ' Arguments are positional, so the order of the appends below must match the
            ' procedure's parameter list exactly. Inserting, dropping or moving one append shifts
            ' every later value into the wrong parameter.
            strSQL = "Execute Estoque_Update_Registro_01_30 "
            strSQL = strSQL & FuncoesDados.C_strCampo(txtNomeProduto.Text)
            ' The update timestamp is taken from the local clock at the moment the statement is
            ' built, not from the database server.
            strSQL = strSQL & "," & FuncoesDados.C_dateCampo(Now)
            ' The user name comes from the global configuration, not from a form control, so it
            ' records whoever is logged in.
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome)
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtEstoque.Text)
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtQuantidadeMinima.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtUnidadeVenda.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtGrupo.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtSubgrupo.Text)
            strSQL = strSQL & "," & C_boolCampo(chkProdutoComposto.Checked)
            strSQL = strSQL & "," & C_boolCampo(chkNaoExibirCardapio.Checked)
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtPrecoVenda.Text)
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtPrecoCompra.Text)
            ' This value and RefAnt below come from class fields, not from the visible controls.
            ' They carry whatever was stored in those fields before this method ran.
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(FornNomeAnt)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(cbLocalImpressao.Text)
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtFator.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtUnidadeCompra.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtTeclaTerminal.Text)
            strSQL = strSQL & "," & C_boolCampo(chkPesavel.Checked)
            strSQL = strSQL & "," & C_boolCampo(chkProcessado.Checked)
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(UcDadosFiscais1.txtImposto.Text)
            ' The reference is upper-cased before it is sent, so mixed-case input is stored in
            ' capitals.
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(UCase(RefAnt))
            strSQL = strSQL & "," & C_boolCampo(chkAuditoria.Checked)
            strSQL = strSQL & "," & C_boolCampo(chkCobrarServico.Checked)
            strSQL = strSQL & "," & C_boolCampo(chkCobrarConsumacao.Checked)
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtPontosFidelidade.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(UcDadosFiscais1.cbTributo.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtSetor.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtValidade1.Text)    'valida1
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtValidade2.Text)    'valida2
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtReceita.Text)      'Receita
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtCreditosPromoter.Text)      'Creditos do Promoter

            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtQuantidadeMaximaVenda.Text)      'QuantidadeMaximaVenda


            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtDescricaoProduto.Text)
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtMargemLucro.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(UcDadosFiscais1.txtTextoFiscal.Text)
            strSQL = strSQL & "," & FuncoesDados.C_strCampo(txtTextoBotao.Text)
            ' The same product code text is used again, unchanged, as the key for the marketing
            ' delete and insert after the update.
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(txtCodigoProduto.Text)
            ' The store number comes from general configuration. It is also passed to the
            ' marketing calls, so every write in this method targets the same store.
            strSQL = strSQL & "," & FuncoesDados.C_numCampo(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja)
            strSQL = strSQL & "," & C_boolCampo(chkPermitirVendaFracionada.Checked)
            strSQL = strSQL & "," & C_boolCampo(chkImprimir_Boqueta.Checked)
            strSQL = strSQL & "," & C_boolCampo(chkImprimir_Ticket_1a1.Checked)
            strSQL = strSQL & "," & C_boolCampo(ChkComplemento.Checked)
            strSQL = strSQL & "," & C_boolCampo(ChkDescontoAutomatico.Checked)
            ' The three color editor values are sent as their display text, not as numeric color
            ' values.
            strSQL = strSQL & "," & C_strCampo(ColorEdit1.Text)
            strSQL = strSQL & "," & C_strCampo(ColorEdit2.Text)
            strSQL = strSQL & "," & C_strCampo(ColorEdit3.Text)
            strSQL = strSQL & "," & C_numCampo(txtCfopCompra.Text, True)
            ' PilotoFiscal may be Nothing here when neither CST nor CSOSN was filled. The flag on
            ' the next line then goes out as False.
            strSQL = strSQL & "," & C_numCampo(PilotoFiscal, True)
            strSQL = strSQL + ("," & Util.Conversoes.Converters.C_boolCampo(IsCsosn, True))
            strSQL = strSQL & "," & C_numCampo(txtIPI.Text)  '-- 101

            strSQL = strSQL & "," & C_numCampo(txtReducaoICMS.Text)

            strSQL = strSQL & "," & C_boolCampo(chkExigeObservacao.Checked)

            strSQL = strSQL & "," & C_strCampo(cbTributoCompra.Text)

            strSQL = strSQL & "," & C_numCampo(txtTempoEntregaAdicional.Text)

            strSQL = strSQL & "," & C_boolCampo(chkNaoEstoqueOnLine.Checked)
            ' This slot always receives a constant False, whatever any checkbox on the form shows.
            strSQL = strSQL & "," & C_boolCampo(False) '-- 120 ProdutoAtivoWEB
            strSQL = strSQL & "," & C_boolCampo(chkInventario.Checked) 'PermitirInventario

            strSQL = strSQL & "," & C_boolCampo(chkDigitot.Checked) 'Digitot

            strSQL = strSQL & "," & C_numCampo(txtDigitotMedidor.Text, True) 'DigitotMedidor


            strSQL = strSQL & "," & C_boolCampo(chkChoppControl.Checked)    'ChoppControl

            strSQL = strSQL & "," & C_boolCampo(chkProdutoHappyHour.Checked)    'ProdutoHappyHour

            strSQL = strSQL & "," & C_boolCampo(chkAbateProdutoHappyHour.Checked)    'AbateProdutoHappyHour

            ' The happy-hour code is copied to a local first and then formatted like the other
            ' numeric fields.
            Dim codHappyHour As String = txtCodigoHappyHour.Text
            strSQL = strSQL & "," & C_numCampo(codHappyHour, True)    'CodigoHappyHour

            strSQL = strSQL & "," & C_boolCampo(chkMenorIdade.Checked)    'RestricaoMenorIdade

            '-- 140: Texto Pocket 
            strSQL = strSQL & "," & C_strCampo(txtTextoPocket.Text)
            '-- 141: Ponteira de Desconto
            strSQL = strSQL & "," & C_numCampo(txtPontoDesconto.Text)
            '-- 142: Bloqueio de Alteração de Preço
            strSQL = strSQL & "," & C_boolCampo(chkBloquearPreco.Checked)
            '-- 143: Data Atualização de Preço
            strSQL = strSQL & "," & C_dateCampo(txtDataAtualizacaoPreco.Text)
            '-- 144: Novo Preço
            strSQL = strSQL & "," & C_numCampo(txtNovoPreco.Text, True)
            '-- 145: Inventário ATual
            strSQL = strSQL & "," & C_strCampo(UcDadosFiscais1.cbIAT.Text)
            '-- 146: Classificação de Itens IPPT
            strSQL = strSQL & "," & C_strCampo(UcDadosFiscais1.cbIPPT.Text)
            '-- 147 Data_Atualização para Não Exibir no Cardápio
            strSQL = strSQL & "," & C_dateCampo(txtDataAtualizacaoNaoExibirnoCardapio.Text)
            '-- 148 Marcação de Check Atualizar Não Exibir no CArdápio
            strSQL = strSQL & "," & C_boolCampo(chkAtualizacaoNaoExibirCardapio.Checked)
            '-- 149 Periodicidade_Inventario
            strSQL = strSQL & "," & C_numCampo(txtPeriodicidadeInventario.Text, True)
            '-- 150: Ordem Subgrupo
            strSQL = strSQL & "," & C_numCampo(txtOrdemSubgrupo.Text, True)
            '-- 151: Mais Vendido
            strSQL = strSQL & "," & C_boolCampo(chkMaisVendido.Checked)

            '-- 152: Mais Vendido Ordem
            strSQL = strSQL & "," & C_numCampo(txtOrdemMaisVendido.Text, True)

            ' These two plan values sit between the ordered-best-seller slot and the
            ' print-to-monitor slot. Their position must stay fixed for the procedure call.
            strSQL = strSQL & "," & C_strCampo(txtPlano1.Text)

            strSQL = strSQL & "," & C_strCampo(txtPlano2.Text)

            '-- 153: Imprimir em Monitor 
            strSQL = strSQL & "," & C_boolCampo(chkImprimirMonitor.Checked)


            '-- ? Campo Código fantasia do fornecedor - Fornecedor_Codigo_Produto 159
            strSQL = strSQL & "," & C_numCampo(UCase(FornAnt), True)


            '-- 160 Não vendável
            strSQL = strSQL & "," & C_boolCampo(chkNaoVendavel.Checked)

            '-- 161 Promo_Habilitado
            strSQL = strSQL & "," & C_boolCampo(chkPromoHabilitado.Checked)

            '-- 162 Promo_Data_Inicio
            strSQL = strSQL & "," & C_dateCampo(txtPromoDataInicio.Text)

            '-- 163 Promo_Data_Fim
            strSQL = strSQL & "," & C_dateCampo(txtPromoDataFim.Text)

            '-- 164 Promo_Hora_Inicio
            strSQL = strSQL & "," & C_strCampo(txtPromoHoraInicio.Text, True)

            '-- 165 Promo_Hora_Fim
            strSQL = strSQL & "," & C_strCampo(txtPromoHoraFim.Text, True)

            '-- 166 Promo_Domingo
            strSQL = strSQL & "," & C_boolCampo(chkPromoDomingo.Checked)

            '-- 167 Promo_Segunda
            strSQL = strSQL & "," & C_boolCampo(chkPromoSegunda.Checked)

            '-- 168 Promo_Terca
            strSQL = strSQL & "," & C_boolCampo(chkPromoTerca.Checked)

            '-- 169 Promo_Quarta
            strSQL = strSQL & "," & C_boolCampo(chkPromoQuarta.Checked)

            '-- 170 Promo_Quinta
            strSQL = strSQL & "," & C_boolCampo(chkPromoQuinta.Checked)

            '-- 171 Promo_Sexta
            strSQL = strSQL & "," & C_boolCampo(chkPromoSexta.Checked)

            '-- 172 Promo_Sabado
            strSQL = strSQL & "," & C_boolCampo(chkPromoSabado.Checked)

            '-- 173 Promo_Preco
            strSQL = strSQL & "," & C_numCampo(txtPromoPreco.Text, True)


            '-- 174 Promo_Percentual
            strSQL = strSQL & "," & C_boolCampo(chkPromoPercentual.Checked)

            '-- 175 VenderEmPromocao
            strSQL = strSQL & "," & C_boolCampo(chkVenderEmPromocao.Checked)

            '-- 176 ExibeAdicional

            strSQL = strSQL & "," & C_boolCampo(chkExibeAdicional.Checked)


            '-- 177 AdicionalApenasEmCascata

            strSQL = strSQL & "," & C_boolCampo(chkAdicionalApenasCascata.Checked)


            '-- 178 ApenasUmPorAdicional

            strSQL = strSQL & "," & C_boolCampo(chkApenasUmAdicional.Checked)

            '-- 179 NaoVenderAdicional

            strSQL = strSQL & "," & C_boolCampo(chkNaoVenderAdicional.Checked)

            '-- 180 QuantidadeMaximaAdicionais


            strSQL = strSQL & "," & C_numCampo(txtQuantidadeMaximaAdicionais.Text, False)

            ' The NCM code is sent as text, so any leading zeros typed in the box are kept as
            ' entered.
            strSQL = strSQL & "," & C_strCampo(UcDadosFiscais1.txtNCM.Text)   'NCM 181

            strSQL = strSQL & "," & C_boolCampo(chkContabilizarTicketMedio.Checked)  'ContabilizarTicketMedio 182

            strSQL = strSQL & "," & C_numCampo(txtLinhaWisr.Text, True)  'ProdutoLinhaWisr 183


            '-----AJUSTE/IMPLEMENTAÇÃO DE CAMPOS PIS/COFINS/CST/CFOP NO CADASTRO DO PRODUTO............24-06-2014

            strSQL = strSQL & "," & C_numCampo(UcDadosFiscais1.txtAliquotaPISPer.Text, False)  'AliquotaPis 184

            strSQL = strSQL & "," & C_numCampo(UcDadosFiscais1.txtAliquotaCOFINSPer.Text, False)  'AliquotaCofins 185

            strSQL = strSQL & "," & C_numCampo(txtQuantidadeMinimaAdicionais.Text, False)  'QuantidadeMinimaAdicional 186

            ' Unlike the neighbouring fields, the item type is read from SelectedValue rather than
            ' Text, so the combo's bound value is sent, not its caption.
            strSQL = strSQL & "," & C_strCampo(UcDadosFiscais1.cbTipoItem.SelectedValue, False)  'Tipo 187

            strSQL = strSQL & "," & C_numCampo(UcDadosFiscais1.txtAliquotaPISValor.Text, False)  'AliquotaValorPis 188

            ' The PIS and COFINS calculation-type combos are formatted as numbers for the sale
            ' side. Their entry-side counterparts further down are formatted as text.
            strSQL = strSQL & "," & C_numCampo(UcDadosFiscais1.cbTipoCalculoPIS.Text, False)  'Pis Tipo Calculo 189

            strSQL = strSQL & "," & C_strCampo(UcDadosFiscais1.txtCstPIS.Text, False)  'Cst Pis 190

            strSQL = strSQL & "," & C_numCampo(UcDadosFiscais1.txtAliquotaCOFINSValor.Text, False)  'Valor Cofins 191

            strSQL = strSQL & "," & C_numCampo(UcDadosFiscais1.cbTipoCalculoCOFINS.Text, False)  'Cofins Tipo 192

            strSQL = strSQL & "," & C_strCampo(UcDadosFiscais1.txtCstCOFINS.Text, False)  'Cst Cofin 193

            strSQL = strSQL & "," & C_numCampo(UcDadosFiscais1.txtRedBaseICMS.Text, False)  'Reducao ICMS 194

            strSQL = strSQL & "," & C_strCampo(UcDadosFiscais1.txtCFOP_Entrada.Text, False)  'CFOP Entrada 195

            ' Carries the entry CST or CSOSN chosen at the top of the method. The flag on the next
            ' line tells which of the two it is.
            strSQL = strSQL & "," & C_strCampo(PilotoFiscalEntrada, False)  'CST ou CSOSN Entrada 196

            strSQL = strSQL + ("," & Util.Conversoes.Converters.C_boolCampo(IsCsosnEntrada, True))  'Flag se é CSOSN ou não 197

            strSQL = strSQL & "," & C_numCampo(txtAliquotaPISValorEntrada.Text, False)  'Aliquota Pis Entrada 198

            strSQL = strSQL & "," & C_numCampo(txtAliquotaPISPerEntrada.Text, False)  'Pis Per Entrada 199

            strSQL = strSQL & "," & C_strCampo(cbTipoCalculoPisEntrada.Text, False)  'Pis tipo Calculo Entrada 200

            strSQL = strSQL & "," & C_strCampo(txtCSTPISEntrada.Text, False)  'CST Pis Entrada 201

            strSQL = strSQL & "," & C_numCampo(txtAliquotaCOFINSValorEntrada.Text, False)  'Valor Cofins Entrada 202

            strSQL = strSQL & "," & C_numCampo(txtAliquotaCOFINSPerEntrada.Text, False)  'Cofins Per Entrada 203

            strSQL = strSQL & "," & C_strCampo(cbTipoCalculoCofinsEntrada.Text, False)  'Cofin Tipo Calculo Entrada 204

            strSQL = strSQL & "," & C_strCampo(txtCSTCOFINSEntrada.Text, False)  'Cst Cofin Entrada  205

            strSQL = strSQL & "," & C_boolCampo(chkPermitirIdentificacao.Checked)  'Permitir Identificação = 206

            strSQL = strSQL & "," & C_boolCampo(chkExibiComoAdicional.Checked)  'ExibirComoAdicional = 207


            'Código de Exportação = 208

            strSQL = strSQL & "," & C_strCampo(txtCodigoExportacao.Text, False)  'CodigoExportacao = 208

            ' These two flags are appended without a position number in their comments. They still
            ' occupy fixed slots between the export code and the revenue-nature code.
            strSQL = strSQL & "," & C_boolCampo(chkCodigoBarras.Checked)  'ControlaCBNET

            strSQL = strSQL & "," & C_boolCampo(chkExibirHappyHour.Checked)  'ExibirHAPPYHOUR


            'Codigo Natureza Receita =209

            strSQL = strSQL & "," & C_strCampo(UcDadosFiscais1.txtNaturezaReceita.Text, False)  ' 209

            'Codigo Servico Abrasf = 210

            strSQL = strSQL + "," + Util.Conversoes.Converters.C_strCampo(CodServiceIss, False)  ' 210

            'ISS Retido Tomador ISS = 211

            strSQL = strSQL + "," + Util.Conversoes.Converters.C_numCampo(ExigibilidadeIss, True)  ' 211

            ' The incentive flag uses the converter's False option, while the CSOSN flags above
            ' use True. The two call forms are not interchangeable here.
            strSQL = strSQL + ("," & Util.Conversoes.Converters.C_boolCampo(IncentivoFiscal, False))  'IncentivoFiscalIss = 212

            strSQL = strSQL + "," + Util.Conversoes.Converters.C_numCampo(NaturezaServicoIss, True) 'NaturezaServicoISS = 213

            ' This check runs after the statement is built but before it is executed, so rejecting
            ' here writes nothing. When the "Peltebex" setting is "1", products 5100 to 5103 cannot
            ' be saved unless inventory is checked. A missing setting defaults to "0" and skips
            ' the check.
            If FuncoesDados.ReadConfig("Dados do Cliente", "Peltebex", "0") = "1" Then
                ' The comparison is on the exact text of the code box. A value such as " 5100" or
                ' "05100" does not match and is allowed through.
                If Not chkInventario.Checked Then
                    If txtCodigoProduto.Text = "5100" Or txtCodigoProduto.Text = "5101" Or txtCodigoProduto.Text = "5102" Or txtCodigoProduto.Text = "5103" Then
                        ' The message title comes from the configured application name. After the
                        ' user closes it, the method returns the still-False ret.
                        MsgBox("Este produto é obrigatório para inventário no fechamento de caixa !", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                        Return ret
                    End If
                End If
            End If

            ' If the statement fails, the method stops before touching the marketing entry or
            ' replication, so those steps run only after a successful update.
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesDraveDex.Configuracoes.Config.ConexaoDados, strSQL, ClassesDraveDex.Configuracoes.Config.TemWEB, True) Then
                ret = False
                Return ret
            End If


            ' The marketing entry is always deleted first and re-created only when the checkbox is
            ' on. Unchecking the box therefore removes any existing entry. A False return from
            ' here on does not undo the product update already executed above.
            If Not FuncoesDados.ComCLS.ProdutoMarketDelete(ClassesDraveDex.Configuracoes.Config.ConexaoDados, txtCodigoProduto.Text, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                ret = False
                Return ret
            End If


            If chkProdutoMarkentig.Checked Then
                ' The number of days is passed as the raw text of its box, together with the same
                ' product code and store used for the delete.
                If Not FuncoesDados.ComCLS.ProdutoMarketInsert(ClassesDraveDex.Configuracoes.Config.ConexaoDados, txtCodigoProduto.Text, txtnDiasProdutoMarketing.Text, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                    ret = False
                    Return ret
                End If
            End If

            ' Replication is considered only under a multi-store license. Per-store replication
            ' needs both the global per-store setting and the local "Escolhe Loja" setting equal
            ' to "1", unless full-record replication is enabled on its own.
            If Licenca_Multilojas = True Then
                Dim EscolheLoja As Boolean = False
                If FuncoesDados.ReadConfig("Produto", "Escolhe Loja", "0") = "1" Then
                    EscolheLoja = True
                End If
                ' Example: with per-store replication True, "Escolhe Loja" left at its default
                ' "0", full replication False and per-mix True, the first test fails and
                ' ReplicarUpdatePorMix runs. With all three flags False, neither routine runs.
                If (ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Replicacao_Por_Loja = True And EscolheLoja = True) Or ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_ReplicarCadastro = True Then
                    ' The replication routines are called without checking any result, so their
                    ' outcome never changes ret.
                    ReplicarUpdatePorLojas()
                ElseIf ClassesDraveDex.Configuracoes.Config.Config_MultiLojas_Replicacao_Por_Mix = True Then
                    ReplicarUpdatePorMix()
                End If
            End If


            ' Reached only after the update and both marketing steps succeeded and replication, if
            ' any, has returned without throwing.
            ret = True
        Catch ex As Exception
            ' Any exception from building the string, the database calls or replication is shown
            ' as its bare message. The method then falls through with ret still False.
            MsgBox(ex.Message)
        End Try
        Return ret
    End Function

End Class
