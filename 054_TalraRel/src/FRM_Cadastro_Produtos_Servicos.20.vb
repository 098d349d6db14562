' Replicates a product that was just saved on this form into each store returned by the multistore
' lookup. ReplicarInsertPorLojas reads two INI flags and fetches the store list. For each store it
' checks whether the Estoque table already holds the product code: if so it calls the update
' command, and otherwise it calls ComandoInserirMultilojas, which gathers the form's fields and
' fiscal codes into one EstoqueInsertProduto call for that store. After a successful insert, the
' group and subgroup names are copied to that store when they are missing there, and a marketing
' record is added when both the checkbox and the INI flag allow it. The Boolean result tells
' whether the replication finished without an insert failure, and the loop stops at the first one.
Imports MenuPAF
Imports System.Data.SqlClient

Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Data

Imports TaldaviaMisterChefSkindefault
Imports ClassesMisterChefNet

Imports RenroNex.FornecedorPedidoHelper
Imports RenroNex.ProdutoMultilojaHelper
Imports RenroNex.PedidoHelper
Imports RenroNex.IntegracaoHelper
Imports RenroNex.Configuracoes

Imports RenroNex.CardapioWeb
Imports DevExpress.XtraEditors
Imports RalreTix.Models

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "+MULTILOJAS"

    '+MULTILOJAS 20/04/2015 agora aqui verifica se pode ter inserido toda as lojas, ou seja a variavel retorno boleana
    Private Function ReplicarInsertPorLojas() As Boolean
        ' Starts as True and becomes False when the stock insert or the marketing insert fails, or
        ' when an exception is caught. Update results do not change it.
        Dim retorno As Boolean = True
        ' The Try wraps the whole replication, so a failure anywhere, including inside the insert
        ' helper, ends the loop in the Catch below.
        Try
            ' bProdutoMarca comes from the INI key "Produto Marketing" in section "Produto", with
            ' a default of "1". A missing key therefore enables it, and any value other than
            ' exactly "1" disables it.
            Dim bProdutoMarca As Boolean
            ' FrmEvento is called on both branches, so it runs once after the read whatever the
            ' value is.
            If FuncoesDados.ReadConfig("Produto", "Produto Marketing", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                bProdutoMarca = True
                FuncoesDados.FrmEvento()
            Else
                bProdutoMarca = False
                FuncoesDados.FrmEvento()
            End If
            ' Read from the key "Marcado" under the same rules as bProdutoMarca: a default of "1",
            ' and only "1" counts as True.
            Dim bProdutoMarcado As Boolean
            If FuncoesDados.ReadConfig("Produto", "Marcado", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then
                bProdutoMarcado = True
                FuncoesDados.FrmEvento()
            Else
                bProdutoMarcado = False
                FuncoesDados.FrmEvento()
            End If

            ' The store list is held as Object, so the Tables and Rows accesses below are
            ' late-bound.
            Dim RsMultilojas As Object = FuncoesDados.ValidacoesMultilojasRetornaLojas(Me, False)
            ' When there is no store list, the function returns True, so a non-multistore setup
            ' counts as success.
            If RsMultilojas Is Nothing Then Return retorno

            ' An empty store table also returns True without touching any store.
            If RsMultilojas.Tables(0).Rows.Count = 0 Then Return retorno

            Dim i As Integer
            ' Each store row is handled on its own, and a failing insert or marketing insert
            ' leaves the stores before it already written.
            For i = 0 To RsMultilojas.Tables(0).Rows.Count - 1
                ' A row with a null store code is skipped, and this does not change the result.
                If IsDBNull(RsMultilojas.Tables(0).Rows(i)("Código Loja")) Then Continue For

                'ATUALIZA-SE SE JAH NAO TIVER ESTA LOJA CADASTRADA COMO SE FOSSE INSERIR, PARA TESTAR
                Dim cSQL As String
                ' Both the product code and the store code pass through C_numCampo, so they go
                ' into the WHERE clause as numeric values without quotes.
                cSQL = "SELECT [Nome Produto] FROM [Estoque] WHERE [Código Produto] = " & C_numCampo(txtCodigoProduto.Text, False) & " AND [Loja] = " & C_numCampo(RsMultilojas.Tables(0).Rows(i)("Código Loja"), False)
                ' A True result is taken to mean that the product already exists at this store,
                ' and the update path is chosen instead of an insert.
                If FuncoesDados.ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, cSQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB, False, "Nome Produto") Then
                    ' The update's outcome is not checked, so a failed update still leaves retorno
                    ' True.
                    ComandoAtualizarMultilojas(RsMultilojas.Tables(0).Rows(i)("Código Loja").ToString)
                Else
                    ' On a False result the loop exits at once. The group, subgroup and marketing
                    ' steps for this store are skipped, and so are all later stores.
                    If ComandoInserirMultilojas(RsMultilojas.Tables(0).Rows(i)("Código Loja").ToString) = False Then
                        retorno = False
                        Exit For
                    End If

                    ' Single quotes in the group name are doubled to keep the SQL literal intact.
                    ' For example, O'Brien becomes O''Brien. The group is replicated only after a
                    ' fresh insert, never on the update path.
                    cSQL = "SELECT [DESCRIÇÃO] FROM [Grupo Subgrupo] WHERE [Loja] = " & C_numCampo(RsMultilojas.Tables(0).Rows(i)("Código Loja"), False) & " 	AND ([DESCRIÇÃO] = '" & Replace(txtGrupo.Text, "'", "''") & "' AND [GRUPO] = 'GRUPO')"

                    'txtGrupo
                    If Not FuncoesDados.ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, cSQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB, False, "DESCRIÇÃO") Then : ReplicarGrupoSubgrupoMultilojas(RsMultilojas.Tables(0).Rows(i)("Código Loja"), txtGrupo.Text, "GRUPO") : End If

                    ' The subgroup is checked the same way, matching rows whose GRUPO column is
                    ' 'SUBGRUPO' rather than 'GRUPO'.
                    cSQL = "SELECT [DESCRIÇÃO] FROM [Grupo Subgrupo] WHERE [Loja] = " & C_numCampo(RsMultilojas.Tables(0).Rows(i)("Código Loja"), False) & " 	AND ([DESCRIÇÃO] = '" & Replace(txtSubgrupo.Text, "'", "''") & "' AND [GRUPO] = 'SUBGRUPO')"

                    'txtSubgrupo
                    If Not FuncoesDados.ComCLS.CampoOptional(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, cSQL, ClassesMisterChefNet.Configuracoes.Config.TemWEB, False, "DESCRIÇÃO") Then : ReplicarGrupoSubgrupoMultilojas(RsMultilojas.Tables(0).Rows(i)("Código Loja"), txtSubgrupo.Text, "SUBGRUPO") : End If

                    ' A marketing record needs both the form checkbox and the INI flag. The number
                    ' of days comes from txtnDiasProdutoMarketing, and the record is written per
                    ' store.
                    If chkProdutoMarkentig.Checked = True Then
                        If bProdutoMarca = True Then
                            ' A failed marketing insert turns the result False and stops the loop,
                            ' although the stock insert for this store has already succeeded.
                            If FuncoesDados.ComCLS.ProdutoMarketInsert(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, txtCodigoProduto.Text, txtnDiasProdutoMarketing.Text, RsMultilojas.Tables(0).Rows(i)("Código Loja"), ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                                retorno = False
                                Exit For
                            End If
                        End If

                    End If
                End If
            Next

        Catch Ex As Exception
            ' Any exception, including one raised inside ComandoInserirMultilojas, ends the loop
            ' and is shown in a message box without being rethrown. The function then returns
            ' False, and stores after the failing one are skipped.
            MsgBox(Ex.Message)
            retorno = False
        End Try
        ' The result is True when every store was updated or inserted without an insert failure or
        ' exception, and also when there were no stores to process.
        Return retorno
    End Function

    ''' <summary>
    ''' Writes one Estoque row for the given store from the current form values. It returns False
    ''' only when EstoqueInsertProduto returns False, while exceptions pass up to the caller's
    ''' Catch. For example, an empty txtQuantidadeMaximaAdicionais makes the CInt conversion throw
    ''' InvalidCastException before the insert runs.
    ''' </summary>
    Private Function ComandoInserirMultilojas(Loja As String) As Boolean
        '+MULTILOJAS 20/04/2015 agora aqui verifica se pode ter inserido toda as lojas, ou seja a variavel retorno boleana
        Dim retorno As Boolean = True

        ' These two values are the touch-screen ordering positions that the insert receives,
        ' computed separately for each store.
        Dim Maxima_Ordem_Touch As String
        Dim MaximaOrdem_LeitorProduto As String

        ' This order is scoped to the store and to the product's subgroup, with the third argument
        ' False.
        Maxima_Ordem_Touch = FuncoesDados.ComCLS.MaximaOrdemTouch(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Loja, False, txtSubgrupo.Text, False)
        ' The second order uses the flag True and no subgroup, so it is computed across the store
        ' as a whole.
        MaximaOrdem_LeitorProduto = FuncoesDados.ComCLS.MaximaOrdemTouch(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Loja, True, "", False)

        ' EmBranco receives the reader order only when the product is not marked as best-seller.
        ' Both order values are passed to the insert together with chkMaisVendido.Checked.
        If chkMaisVendido.Checked = False Then
            FuncoesDados.ComCLS.EmBranco(MaximaOrdem_LeitorProduto)
        End If


        '*******
        'Se nao ha CST OU CSOSN, vai um black, para nao forçar a inserir zero " Private Sub cbCST_DadosFiscais_Validating"
        Dim cstDadosFiscais As String = Nothing
        ' The Nullable flag uses three states: False means the code is a CST, True means it is a
        ' CSOSN, and Nothing together with a Nothing code means that neither field was filled.
        Dim cstDadosFiscais_CSOSN As System.Nullable(Of Boolean) = Nothing

        ' CST takes priority over CSOSN. If both fields are filled, txtCSOSN is ignored. If txtCST
        ' is blank and txtCSOSN holds "102", the result is "102" with the flag True.
        If Not String.IsNullOrWhiteSpace(txtCST.Text) Then
            cstDadosFiscais = txtCST.Text
            cstDadosFiscais_CSOSN = False
        ElseIf Not String.IsNullOrWhiteSpace(txtCSOSN.Text) Then
            cstDadosFiscais = txtCSOSN.Text
            cstDadosFiscais_CSOSN = True
        End If

        ' The entry codes follow the same three-state convention as the output codes, but are read
        ' from the fiscal-data user control's combo boxes.
        Dim cstEntrada As String = Nothing
        Dim cstEntrada_CSOSN As System.Nullable(Of Boolean) = Nothing

        ' Here too CST wins over CSOSN, and a whitespace-only combo text counts as empty.
        If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.cbCST_DadosFiscais.Text) Then
            cstEntrada = UcDadosFiscais1.cbCST_DadosFiscais.Text
            cstEntrada_CSOSN = False
        ElseIf Not String.IsNullOrWhiteSpace(UcDadosFiscais1.cbCSOSN_DadosFiscais.Text) Then
            cstEntrada = UcDadosFiscais1.cbCSOSN_DadosFiscais.Text
            cstEntrada_CSOSN = True
        End If

        '*******

        If FuncoesDados.ComCLS.EstoqueInsertProduto(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados,
                                                    txtCodigoProduto.Text,
                                                    txtNomeProduto.Text,
                                                    ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome,
                                                    "0",
                                                    txtQuantidadeMinima.Text,
                                                    txtUnidadeVenda.Text,
                                                    txtGrupo.Text,
                                                    txtSubgrupo.Text,
                                                    chkProdutoComposto.Checked,
                                                    chkNaoExibirCardapio.Checked,
                                                    txtPrecoVenda.Text,
                                                    txtPrecoCompra.Text,
                                                    txtFornecedor.Text,
                                                    cbLocalImpressao.Text,
                                                    txtFator.Text,
                                                    txtUnidadeCompra.Text,
                                                    txtTeclaTerminal.Text,
                                                    chkPesavel.Checked,
                                                    chkProcessado.Checked,
                                                    UcDadosFiscais1.txtImposto.Text,
                                                    UCase(arzCodigoRefNFe),
                                                    chkAuditoria.Checked,
                                                    chkCobrarServico.Checked,
                                                    chkCobrarConsumacao.Checked,
                                                    txtPontosFidelidade.Text,
                                                    UcDadosFiscais1.cbTributo.Text,
                                                    txtSetor.Text,
                                                    txtValidade1.Text,
                                                    txtValidade2.Text,
                                                    txtReceita.Text,
                                                    txtCreditosPromoter.Text,
                                                    Loja,
                                                    txtQuantidadeMaximaVenda.Text,
                                                    txtDescricaoProduto.Text,
                                                    txtMargemLucro.Text,
                                                    UcDadosFiscais1.txtTextoFiscal.Text,
                                                    txtTextoBotao.Text,
                                                    chkPermitirVendaFracionada.Checked,
                                                    chkImprimir_Boqueta.Checked,
                                                    chkImprimir_Ticket_1a1.Checked,
                                                    ChkComplemento.Checked,
                                                    ChkDescontoAutomatico.Checked,
                                                    ColorEdit1.Text,
                                                    ColorEdit2.Text,
                                                    ColorEdit3.Text,
                                                    txtCfopCompra.Text,
                                                    cstDadosFiscais, cstDadosFiscais_CSOSN,
                                                    txtIPI.Text,
                                                    txtReducaoICMS.Text,
                                                    chkExigeObservacao.Checked,
                                                    cbTributoCompra.Text,
                                                    txtTempoEntregaAdicional.Text,
                                                    chkNaoEstoqueOnLine.Checked,
                                                    chkInventario.Checked,
                                                    chkDigitot.Checked,
                                                    txtDigitotMedidor.Text,
                                                    chkChoppControl.Checked,
                                                    ClassesMisterChefNet.Configuracoes.Config.TemWEB,
                                                    chkProdutoHappyHour.Checked,
                                                    chkAbateProdutoHappyHour.Checked,
                                                    txtCodigoHappyHour.Text,
                                                    chkMenorIdade.Checked,
                                                    txtTextoPocket.Text,
                                                    txtPontoDesconto.Text,
                                                    chkBloquearPreco.Checked,
                                                    txtDataAtualizacaoPreco.Text,
                                                    txtNovoPreco.Text,
                                                    UcDadosFiscais1.cbIAT.Text,
                                                    UcDadosFiscais1.cbIPPT.Text,
                                                    txtDataAtualizacaoNaoExibirnoCardapio.Text,
                                                    chkAtualizacaoNaoExibirCardapio.Checked,
                                                    txtPeriodicidadeInventario.Text,
                                                    Maxima_Ordem_Touch,
                                                    chkMaisVendido.Checked,
                                                    MaximaOrdem_LeitorProduto,
                                                    txtPlano1.Text,
                                                    txtPlano2.Text,
                                                    chkImprimirMonitor.Checked,
                                                    UCase(arzCodFornecedorNFe),
                                                    chkNaoVendavel.Checked,
                                                    chkPromoHabilitado.Checked,
                                                    txtPromoDataInicio.Text,
                                                    txtPromoDataFim.Text,
                                                    txtPromoHoraInicio.Text,
                                                    txtPromoHoraFim.Text,
                                                    chkPromoDomingo.Checked,
                                                    chkPromoSegunda.Checked,
                                                    chkPromoTerca.Checked,
                                                    chkPromoQuarta.Checked,
                                                    chkPromoQuinta.Checked,
                                                    chkPromoSexta.Checked,
                                                    chkPromoSabado.Checked,
                                                    txtPromoPreco.Text,
                                                    chkPromoPercentual.Checked,
                                                    chkVenderEmPromocao.Checked,
                                                    chkExibeAdicional.Checked,
                                                    chkAdicionalApenasCascata.Checked,
                                                    chkApenasUmAdicional.Checked,
                                                    chkNaoVenderAdicional.Checked,
                                                    CInt(txtQuantidadeMaximaAdicionais.Text),
                                                    UcDadosFiscais1.txtNCM.Text,
                                                    chkContabilizarTicketMedio.Checked,
                                                    txtLinhaWisr.Text,
                                                    UcDadosFiscais1.txtAliquotaPISPer.Text,
                                                    UcDadosFiscais1.txtAliquotaCOFINSPer.Text,
                                                    txtQuantidadeMinimaAdicionais.Text,
                                                    CStr(UcDadosFiscais1.cbTipoItem.SelectedValue),
                                                    UcDadosFiscais1.txtCstPIS.Text,
                                                    UcDadosFiscais1.txtAliquotaPISValor.Text,
                                                    UcDadosFiscais1.cbTipoCalculoPIS.Text,
                                                    UcDadosFiscais1.txtCstCOFINS.Text,
                                                    UcDadosFiscais1.txtAliquotaCOFINSValor.Text,
                                                    UcDadosFiscais1.cbTipoCalculoCOFINS.Text,
                                                    UcDadosFiscais1.txtRedBaseICMS.Text,
                                                    UcDadosFiscais1.txtCFOP_Entrada.Text,
                                                    cstEntrada, cstEntrada_CSOSN,
                                                    txtCSTPISEntrada.Text,
                                                    txtAliquotaPISValorEntrada.Text,
                                                    txtAliquotaPISPerEntrada.Text,
                                                    cbTipoCalculoPisEntrada.Text,
                                                    txtCSTCOFINSEntrada.Text,
                                                    txtAliquotaCOFINSValorEntrada.Text,
                                                    txtAliquotaCOFINSPerEntrada.Text,
                                                    cbTipoCalculoCofinsEntrada.Text,
                                                    chkPermitirIdentificacao.Checked,
                                                    chkExibiComoAdicional.Checked,
                                                    txtCodigoExportacao.Text,
                                                    False, chkExibirHappyHour.Checked,
                                                    UcDadosFiscais1.txtNaturezaReceita.Text,
                                                    "", "", False, "") = False Then
            ' A False result from the insert is reported only through the return value. The caller
            ' then marks the whole replication False and stops processing stores.
            retorno = False
        End If
        ' Returns True unless the stock insert for this store reported failure.
        Return retorno
    End Function
#End Region

End Class
