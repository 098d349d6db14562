' Emits a CF-e fiscal coupon for a delivery sale and handles the delivery form's menu and checkbox
' events. EmitirCFe reads the payment amounts from ComCLS and the customer data from the form, and
' builds the coupon's extra text. It sends everything through _CFe and stores the returned XML in
' SatEntregaAux. It then finishes any pending TEF transaction and records the combos, the coupon
' number and the loyalty points. The ClienteEcfNfe flags are shared state, set by the checkbox
' handlers and again at emission. GUIDVenda holds one GUID string per note-type index.
Imports System.Text
Imports ProcPAF
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports RenbeTia
Imports TecladoTouch
Imports Util.Conversoes.Converters

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Comandos CFe"

    ''' <summary>
    ''' Returns False when emission reports failure, or when emission, the XML read or the insert
    ''' throws; the error message box appears only in the throw case. The steps after the Try block
    ''' run only after a successful emission and are not guarded, so an exception there reaches the
    ''' caller even though the coupon was already issued and stored.
    ''' </summary>
    Private Function EmitirCFe(ByVal guidVendaGravar As String) As Boolean

        'Variaveis Locais
        Dim ValorA As String
        Dim CpfCnpj As String

        'Define valor de dinheiro para emitir
        Dim ValorDinheiro As String
        ' Each payment amount below follows the same rule: when C_decCampo of the ComCLS value is
        ' zero, the amount becomes 0, and otherwise the raw string is passed on unchanged.
        If C_decCampo(ComCLS.EntregaDINHEIRO) = 0 Then
            ValorDinheiro = 0 ' '321,45'
        Else
            ValorDinheiro = ComCLS.EntregaDINHEIRO
        End If

        'Define valor de cheque para emitir
        Dim ValorCheque As String
        If C_decCampo(ComCLS.EntregaCHEQUE) = 0 Then
            ValorCheque = 0 ' '321,45'
        Else
            ValorCheque = ComCLS.EntregaCHEQUE
        End If

        'Define valor de cartao para emitir
        Dim ValorCartao As String
        If C_decCampo(ComCLS.EntregaCARTAO) = 0 Then
            ValorCartao = 0 ' '321,45'
        Else
            ValorCartao = ComCLS.EntregaCARTAO
        End If

        'Define valor de ticket para emitir
        Dim ValorTicket As String
        If C_decCampo(ComCLS.EntregaTICKET) = 0 Then
            ValorTicket = 0 ' '321,45'
        Else
            ValorTicket = ComCLS.EntregaTICKET
        End If

        'Define valor de contravale para emitir
        Dim ValorContraVale As String
        If C_decCampo(ComCLS.EntregaCONTRAVALE) = 0 Then
            ValorContraVale = 0 ' '321,45'
        Else
            ValorContraVale = ComCLS.EntregaCONTRAVALE
        End If

        'Define valor de nota assinada para emitir
        Dim ValorNotaAssinada As String
        If C_decCampo(ComCLS.EntregaASSINADA) = 0 Then
            ValorNotaAssinada = 0 ' '321,45'
        Else
            ValorNotaAssinada = ComCLS.EntregaASSINADA
        End If

        'Define valor de cortesia para emitir
        Dim ValorCortesia As String
        If C_decCampo(ComCLS.EntregaCORTESIA) = 0 Then
            ValorCortesia = 0 ' '321,45'
        Else
            ValorCortesia = ComCLS.EntregaCORTESIA
        End If

        'Define valor de desconto no subtotal para emitir
        Dim SubtotalOuTotal As String = Me.txtDesconto.Text
        If C_decCampo(SubtotalOuTotal) <> 0 Then
            SubtotalOuTotal = C_decCampo(Me.txtDesconto.Text) / C_decCampo(C_decCampo(Me.txtSubtotal.Text) + C_decCampo(Me.txtTaxaEntrega.Text))
        End If

        ' These flags are overwritten from the checkboxes here so the emission sees their current
        ' state; PontosFidelidade is read again near the end to decide whether points are granted.
        ClienteEcfNfe.CPF = Me.txtCPF.Text
        ClienteEcfNfe.PontosFidelidade = Me.chkFidelidadeWeb.Checked
        ClienteEcfNfe.CpfNoCupomFiscal = Me.chkCpfNoCupomFiscal.Checked

        If Me.txtCPF.Text <> "" Then
            CpfCnpj = Me.txtCPF.Text
        ElseIf Me.txtCNPJ.Text <> "" Then
            CpfCnpj = Me.txtCNPJ.Text
        End If

        ' The third argument is true when FrmVenda, uppercased, contains "BALCÃO". The first table
        ' of the result becomes the coupon's item list.
        Dim sqlCupom As String = "Execute Pagamento_Seleciona_Produtos " & crtNumero(itemNumero) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja) & "," & crtBooleano(IIf(ComCLS.FrmVenda.ToUpper.Contains("BALCÃO") = True, True, False))

        Dim EmiCFe As New ClassesMisterChefNet.EmissaoCFe
        EmiCFe.ValorDinheiro = ValorDinheiro
        EmiCFe.ValorCheque = ValorCheque
        EmiCFe.ValorCartoes = CartoesCredito
        EmiCFe.ValorTicket = ValorTicket
        EmiCFe.ValorContraVale = ValorContraVale
        EmiCFe.ValorAssinada = ValorNotaAssinada
        EmiCFe.ValorCortesia = ValorCortesia
        EmiCFe.TaxaEntrega = txtTaxaEntrega.Text
        EmiCFe.DescontoSubtotal = txtDesconto.Text
        EmiCFe.GuidVendaGravar = guidVendaGravar
        ' Only a non-pickup sale marks home delivery; for pickup the property keeps whatever
        ' default EmissaoCFe gives it, and the recipient block further down depends on it.
        If Not itemRetiradaBalcao Then
            EmiCFe.EntregaADomicilio = True
        End If
        EmiCFe.Itens = ComCLS.RetornaDataSet(Config.ConexaoDados, sqlCupom).Tables(0)

        ' When ComCLS.CupomEntrega is null or whitespace, the order code comes from txtPedido.Tag
        ' instead. IIf evaluates both branches before choosing.
        Dim CupomEntregar As String = IIf(String.IsNullOrWhiteSpace(ComCLS.CupomEntrega), Me.txtPedido.Tag, ComCLS.CupomEntrega)

        ' The header is "<e>Pedido:" plus the first 13 characters of the code, for example
        ' "<e>Pedido:ABC - PAGO ONLINE</e>". It is skipped when the configuration hides internal
        ' codes or the code is blank. The online-payment check runs in both branches; for an empty
        ' code, LiteralCupom yields "" and the procedure gets no argument.
        If Not Config.Config_Perifericos_NaoImprimir_Codigo_Interno_NoCupom And Not String.IsNullOrWhiteSpace(CupomEntregar) Then
            ValorA &= "<e>Pedido:" & Mid(CupomEntregar, 1, 13)

            'Verifica PagoOnline
            Dim sqlVerificaEntrega As String = "VerificaEntregaPagamentoOnline " & LiteralCupom(CupomEntregar)
            ' AndAlso makes sure Retorno1 is read only after CampoOptional returned true for the
            ' "PagoOnline" column.
            If ComCLS.CampoOptional(Config.ConexaoDados, sqlVerificaEntrega, False, False, "PagoOnline") AndAlso CBool2(ComCLS.Retorno1) Then
                ValorA &= " - PAGO ONLINE"
            End If

            ValorA &= "</e>"

        Else
            'Verifica PagoOnline
            Dim sqlVerificaEntrega As String = "VerificaEntregaPagamentoOnline " & LiteralCupom(CupomEntregar)
            If ComCLS.CampoOptional(Config.ConexaoDados, sqlVerificaEntrega, False, False, "PagoOnline") AndAlso CBool2(ComCLS.Retorno1) Then
                ValorA &= "<e>PAGO ONLINE</e>"
            End If
        End If
        ' The phone line, cut to 11 characters, is added only when an order or paid-online line
        ' already exists.
        If ValorA <> "" Then
            ValorA &= vbNewLine & "<e>Telefone:" & Mid(Me.txtTelefone.Text, 1, 11) & "</e>"
        End If

        If lblExibicao.Text <> "" Then
            ' The courier name is cut to 29 characters on its own line. The delivery note is
            ' appended to that same line after " - ", with no length limit.
            ValorA &= vbNewLine & "Entregador:" & Mid(lblExibicao.Text, 1, 29)
        End If

        If Me.txtObs.Text <> "" Then
            ValorA &= " - Obs. Entr:" & Me.txtObs.Text
        End If

        ' Each non-empty promotional message and the reseller phrase is trimmed and passed through
        ' crtTextoFixo with arguments 40 and 2. Each one starts on a new line.
        If Config.Config_Conta_Msg_Promocional1 <> "" Then
            ValorA &= vbNewLine & crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional1), 40, 2)
        End If
        If Config.Config_Conta_Msg_Promocional2 <> "" Then
            ValorA &= vbNewLine & crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional2), 40, 2)
        End If
        If Config.Config_Conta_Msg_Promocional3 <> "" Then
            ValorA &= vbNewLine & crtTextoFixo(Trim(Config.Config_Conta_Msg_Promocional3), 40, 2)
        End If

        If Config.ConfigFraseRevenda <> "" Then
            ValorA &= vbNewLine & crtTextoFixo(Trim(Config.ConfigFraseRevenda), 40, 2)
        End If

        EmiCFe.InformacaoAdicional = ValorA

        ' Recipient data is sent for home delivery, or whenever a CPF or CNPJ was typed, with CPF
        ' preferred over CNPJ. Convert.ToInt32 throws if txtCodigo is empty or not numeric, and
        ' this happens before the Try block.
        If EmiCFe.EntregaADomicilio Or Not String.IsNullOrWhiteSpace(txtCPF.Text) Or Not String.IsNullOrWhiteSpace(txtCNPJ.Text) Then
            EmiCFe.TipoPessoa = cbTipoPessoa.Text
            EmiCFe.CpfCnpjDestinatario = If(String.IsNullOrWhiteSpace(txtCPF.Text), txtCNPJ.Text, txtCPF.Text)
            EmiCFe.NomeDestinatario = Me.txtNome.Text
            EmiCFe.CodigoCliente = Convert.ToInt32(Me.txtCodigo.Text)
            EmiCFe.CodigoLojaCliente = Convert.ToInt32(itemLojaCliente)
        End If

        'Diferença de troco (DINHEIRO + TICKET)
        EmiCFe.Diferenca = C_decCampo(ComCLS.EntregaTrocoDINHEIRO) + C_decCampo(ComCLS.EntregaTrocoTICKET)

        'Verifica se deve imprimir de modo reduzido
        Dim usarImpressaoReduzida As Boolean = False
        ' The short-receipt question is asked only when the SAT settings enable it; otherwise the
        ' full receipt is used.
        If Config.ConfiguracoesSat.PerguntarImpressoReduzido Then
            If MessageBox.Show(Me, "Deseja emitir o extrato resumido?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                usarImpressaoReduzida = True
            End If
        End If
        EmiCFe.ImpressoReduzido = usarImpressaoReduzida
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''''''''' Busca resposta de emissão do cupom
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim CFeRet As ElroTor.RetornoEmissaoCFe

        ' Emission, reading the returned XML file and the insert share one handler. A failure
        ' shows the exception message and returns False.
        Try
            CFeRet = _CFe.EmitirCFe(EmiCFe)

            If CFeRet.Sucesso = False Then
                Return False
            End If

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''' Adiciona XML da entrega na tabela SatEntregaAux
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim XML As String = System.IO.File.ReadAllText(Config.ConfiguracoesSat.CaminhoRetorno & "AD" & CFeRet.ChaveCFe & ".xml", Encoding.UTF8)

            ' The XML is read as UTF-8 from CaminhoRetorno followed by "AD", the access key and
            ' ".xml", so CaminhoRetorno must end with a path separator.
            Dim sql As String = "INSERT INTO [SatEntregaAux]([GuidVenda], [ChaveCFe], [NumeroCFe], [NumeroSerieCFe], [XmlSat]) " &
                            "VALUES(@GuidVenda, @ChaveCFe, @NumeroCFe, @NumeroSerieCFe, @XmlSat)"

            Dim parametros As New List(Of SqlClient.SqlParameter)
            parametros.Add(New SqlClient.SqlParameter With {.ParameterName = "@GuidVenda", .Value = guidVendaGravar})
            ' The key is uppercased and every "CFE" is removed. A key written as "CFe" followed by
            ' digits is stored as the digits alone.
            parametros.Add(New SqlClient.SqlParameter With {.ParameterName = "@ChaveCFe", .Value = CFeRet.ChaveCFe.ToUpper().Replace("CFE", "")})
            parametros.Add(New SqlClient.SqlParameter With {.ParameterName = "@NumeroCFe", .Value = CFeRet.NumeroCFe})
            parametros.Add(New SqlClient.SqlParameter With {.ParameterName = "@NumeroSerieCFe", .Value = Config.Config_Perifericos_Serie_ECF})
            parametros.Add(New SqlClient.SqlParameter With {.ParameterName = "@XmlSat", .Value = XML})

            ' A fresh connection is opened for this single insert and disposed by Using. The
            ' parameter types are inferred from the assigned values.
            Using c As New SqlClient.SqlConnection(Config.ConexaoDados)
                c.Open()
                Using command As New SqlClient.SqlCommand(sql, c)

                    For Each item As SqlClient.SqlParameter In parametros
                        command.Parameters.Add(item)
                    Next
                    command.CommandType = CommandType.Text

                    Dim linhasafetadas As Int32 = command.ExecuteNonQuery()

                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''''''''' Chama gravação da entrega
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim CooNfce As String = CFeRet.NumeroCFe

        'Finaliza transação pendente.
        If _resultadoTransacao IsNot Nothing Then
            ' Only a successful pending TEF result is printed, with the CF-e number, and then
            ' concluded. The field is cleared afterwards so the next sale does not process it
            ' again. An unsuccessful result is left in place.
            If _resultadoTransacao.Sucesso Then
                ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", _resultadoTransacao, CFeRet.NumeroCFe)
                TEFFactory.GetInstance.ConcluirTransacaoPendente()
                _resultadoTransacao = Nothing
            End If
        End If

        ' Combos and the fiscal coupon record are written using the CF-e number as COO, the series
        ' from the configuration and the access key.
        GravarCombosVendidos(comboDesconto, "", "", CooNfce, 0, Guid.Parse(guidVendaGravar))

        ComCLS.EntregaFiscalInsertCOO(Config.ConexaoDados,
                                      CupomEntregar,
                                      True,
                                      False,
                                      CooNfce,
                                      Config.Config_Perifericos_Serie_ECF,
                                      "",
                                      Config.TemWEB,
                                      False,
                                      True,
                                      CFeRet.ChaveCFe)

        'Trata pontos fidelidade
        If Config.Config_Fidelidade_FidelidadeWeb And ClienteEcfNfe.PontosFidelidade Then
            ' Points are based on subtotal minus discount, so the delivery fee is excluded. For
            ' example, a subtotal of 100 with a discount of 10 gives 90.
            Dim ValorPonto As Decimal = FormataPreco(txtSubtotal.Text) - FormataPreco(txtDesconto.Text)
            FidelidadeWeb.CalcularPontosGanhos(ValorPonto)
            FidelidadeWeb.TrataPontoFidelidade(CooNfce, Guid.Parse(guidVendaGravar), Date.Now)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Wraps the code in single quotes and doubles any quote inside it, so O'K becomes 'O''K'. Null
    ''' or empty input gives "".
    ''' </summary>
    Private Shared Function LiteralCupom(ByVal cupom As String) As String
        If String.IsNullOrEmpty(cupom) Then Return ""
        Return "'" & cupom.Replace("'", "''") & "'"
    End Function

#End Region

    Private Sub cbTipoPessoa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbTipoPessoa.SelectedIndexChanged
        ' Any text other than "Física" is treated as a company. Both branches clear the document
        ' field so a value typed under the old mask is not kept.
        If cbTipoPessoa.Text = "Física" Then
            lblDocumento.Text = "CPF"
            txtDocumento.Text = ""
            txtDocumento.Formatacao = Controles.TextoNumerico.TipoFormatacao.cpf
        Else
            lblDocumento.Text = "CNPJ"
            txtDocumento.Text = ""
            txtDocumento.Formatacao = Controles.TextoNumerico.TipoFormatacao.cnpj
        End If
    End Sub

    Private Sub btnBNF_Receber_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBNF_Receber.ItemClick
        ' The BNF flag is raised only for the duration of the print call. Finally resets it even
        ' if printing throws, so later prints are not affected.
        Try
            m_GerarBNF = True
            btnMenuImprimir_ItemClick(Nothing, Nothing)
        Finally
            m_GerarBNF = False
        End Try
    End Sub

    Private Sub btnBNF_TEF_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBNF_TEF.ItemClick
        Try
            ' Same pattern as the receive button, but it finalizes the delivery through
            ' FinalizaEntrega.
            m_GerarBNF = True
            FinalizaEntrega(False, False, True, False, Nothing, False)
        Finally
            m_GerarBNF = False
        End Try
    End Sub

    'SAIDA PARA DIVERSAS
    Private Sub BarMenuDispedicio_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarMenuDispedicio.ItemClick
        ' A pending entry that fails validation cancels the action and clears the input field.
        If Not ValidaEmDigitacao() Then
            LimpaeFoco(txtInputDado)
            Exit Sub
        End If
        TelaSaidaAlmoxarifado(False, Config.TemWEB)
    End Sub

    'IMPRIMIR SALDO FIDELIDADE
    Private Sub btnMenuImprimirSaldoFidelidade_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirSaldoFidelidade.ItemClick
        If ValidaEmDigitacao() Then
            FidelidadeWeb.ConsultaPontosFidelidade(True, "", True)
        End If
    End Sub

    Private Sub btnMenuVisualizaEnvioPontoPendente_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVisualizaEnvioPontoPendente.ItemClick
        ' Any exception from the pending-points screen is swallowed. On failed validation only the
        ' focus moves, and the input is not cleared.
        Try
            If Not ValidaEmDigitacao() Then
                Me.txtInputDado.Focus()
                Exit Sub
            End If
            TelaVisualizaPendenciaEnvioPontoFidelidade(True)
            LimpaeFoco(txtInputDado)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuFidelidadeWeb_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFidelidadeWeb.ItemClick
        TrataItensFidelidadeWeb(True)
    End Sub

    ''' <summary>
    ''' Requires the FidelidadeWeb license. With exibirMensagem False, it runs silently: messages
    ''' are skipped and a not-started order does not stop the point loading.
    ''' </summary>
    Private Sub TrataItensFidelidadeWeb(Optional exibirMensagem As Boolean = True)

        If Config.Licenca_FidelidadeWeb Then

            Dim naoContemNFe As Boolean = False

            ' An order counts as having no products when the list is empty, or when it holds one
            ' row whose first cell starts with "-------".
            If lstProduto.Items.Count = 0 Then
                naoContemNFe = True
            ElseIf lstProduto.Items.Count = 1 And lstProduto.Items(0).SubItems.Item(0).Text.StartsWith("-------") Then
                naoContemNFe = True
            End If

            If (naoContemNFe Or lblOperacoes.Text <> "Código") And exibirMensagem Then
                MessageBox.Show(Me, "Pedido não iniciado!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Points are loaded for the typed CPF before permission is checked. This happens even
            ' for an empty order in silent mode.
            If ClienteEcfNfe.PontosFidelidade Then
                FidelidadeWeb.CarregarPontoFidelidade(txtCPF.Text)
            End If

            If Not naoContemNFe Then
                If FidelidadeWeb.VerificarPermissao(Me.txtCPF.Text, exibirMensagem) Then

                    If FidelidadeWeb.AbrirTelaSelecaoOfertaFidelidade(exibirMensagem, GuidVendaGravar, txtTotal.Text) = True Then

                        For Each ItensFidelidade As ItensFidelidadeOferta In FidelidadeWeb.listaOfertasFidelidade

                            ' Offers tied to a product sell that product, then record the
                            ' redemption under the next unique counter for itemNumero. If the sale
                            ' fails, the loop stops after a message. Other offers only record the
                            ' redemption, recalculate the combo discount if the insert succeeded,
                            ' and then recompute the totals.
                            If ItensFidelidade.CodigoProduto > 0 Then
                                If Not VendeItemProduto(True, False, True, False, 0, 0, "", ItensFidelidade) Then
                                    MessageBox.Show(Me, "Erro ao realizar a venda do produto!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    Exit Sub
                                End If

                                FidelidadeWeb.FidelidadeWebResgateInsert(GuidVendaGravar, ItensFidelidade.ID, ComCLS.ContadorUnicoRetorna(Config.ConexaoDados, itemNumero), ItensFidelidade.PontoTroca, ItensFidelidade.DescontoTroca, ItensFidelidade.ValorTroca)

                            Else
                                If FidelidadeWeb.FidelidadeWebResgateInsert(GuidVendaGravar, ItensFidelidade.ID, 0, ItensFidelidade.PontoTroca, ItensFidelidade.DescontoTroca, ItensFidelidade.ValorTroca) Then
                                    CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)
                                End If

                                ' If the totals cannot be recomputed, the form is erased and the
                                ' routine exits.
                                If Not PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, ComCLS.DescontoNormal, , , ComCLS.DescontoTrocaFidelidade) Then Call FrmErase() : Exit Sub
                            End If
                        Next

                    End If

                    ' When the service reports a zeroed discount, the totals are recomputed even
                    ' when no offer was chosen.
                    If FidelidadeWeb.DescontoZerado Then
                        If Not PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, ComCLS.DescontoNormal, , , ComCLS.DescontoTrocaFidelidade) Then Call FrmErase() : Exit Sub
                    End If

                End If
            End If

        Else
            If exibirMensagem = True Then
                MessageBox.Show(Me, "Função não disponível!", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the index of the first selected item. With none selected, the loop ends with Cont
    ''' equal to the item count: 3 items with no selection return 3, and an empty list returns 0.
    ''' </summary>
    Private Function GetSelectItem(ByVal Controle As ListView) As Integer

        Dim Cont As Integer

        For Cont = 0 To Controle.Items.Count - 1
            If Controle.Items.Item(Cont).Selected Then Exit For
        Next

        GetSelectItem = Cont

    End Function

    ''' <summary>
    ''' Keeps the shared customer flags in step with the checkboxes. EmitirCFe copies them again
    ''' before emitting.
    ''' </summary>
    Private Sub chkFidelidadeWeb_CheckedChanged(sender As Object, e As EventArgs) Handles chkFidelidadeWeb.CheckedChanged
        ClienteEcfNfe.PontosFidelidade = IIf(chkFidelidadeWeb.Checked, True, False)
    End Sub

    Private Sub chkCpfNoCupomFiscal_CheckedChanged(sender As Object, e As EventArgs) Handles chkCpfNoCupomFiscal.CheckedChanged
        ClienteEcfNfe.CpfNoCupomFiscal = IIf(chkCpfNoCupomFiscal.Checked, True, False)
    End Sub

    Private Sub btnMenuTelaCartaoTouch_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaCartaoTouch.ItemClick
        ClickTelaCartaoTouch()
    End Sub

    Private Sub btnMenuTelaMesaTouch_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaMesaTouch.ItemClick
        ClickTelaMesaTouch()
    End Sub

    Private Sub btnMenuTelaBalcaoTouch_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaBalcaoTouch.ItemClick
        ' The counter touch screen is refused when the ECF model setting is "G-ECF".
        If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
            MsgBox("Não é possível utilizar tela de balcão com G-ECF", MsgBoxStyle.Information, Config.paf_nome)
        Else
            ClickTelaBalcaoTouch()
        End If
    End Sub

End Class

''' <summary>
''' Holds eight entries: index 0 is an empty string and indexes 1 to 7 are new GUIDs made in the
''' constructor. As the default property, an instance is indexed directly by note type. An index
''' outside 0 to 7 throws from the List indexer, and the setter can only replace an existing entry.
''' </summary>
Public Class GUIDVenda

    Private listNfTip As New List(Of String)

    Public Sub New()
        listNfTip.Add(String.Empty)
        ' Runs 0 to 6 inclusive, so seven GUIDs follow the empty entry at index 0.
        For i As Int16 = 0 To 6
            listNfTip.Add(GerarGuid)
        Next
    End Sub

    Default Public Property GuidTipoNota(ByVal TipoNota As Int32) As String
        Get
            Return listNfTip.Item(TipoNota)
        End Get
        Set(ByVal value As String)
            listNfTip.Item(TipoNota) = value
        End Set
    End Property

    Private Function GerarGuid() As String
        Return Guid.NewGuid.ToString
    End Function

End Class
