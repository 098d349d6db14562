' Inserts a new product or service record from the form's fields, then may add a marketing record
' and copy the new product to other stores. CadastroInsert first rejects a code that already
' exists for the current store. It then picks the tax codes from either the CST or the CSOSN boxes
' and reads the ISS fields through the three helpers in the Dados Fiscais region. Everything goes
' to ComCLS.EstoqueInsertProduto, and later steps run only if that insert returns True. The
' function returns True only when the whole chain finishes with no False result and no exception.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after the product insert, the optional marketing insert and the
    ''' replication branch have all run. Every early exit and every caught exception leaves the
    ''' result False.
    ''' </summary>
    Private Function CadastroInsert() As Boolean
        ' Setting False up front means each Exit Function below, and the Catch block, return False
        ' without assigning it again.
        CadastroInsert = False
        ' Becomes True only when the ini file asks for store selection, and is used only in the
        ' replication test.
        Dim Loja As Boolean = False
        ' Nullable so it can stay Nothing when neither txtCST nor txtCSOSN has text, and Nothing
        ' is then passed to the insert.
        Dim ProdutoComposto As Boolean?
        ' Same as ProdutoComposto, but driven by the ECF CST and CSOSN combos on UcDadosFiscais1.
        Dim ProdutoPrincipal As Boolean?
        Dim Aux_Codigo_CST As String = Nothing
        Dim Aux_Codigo_CST_ECF As String = Nothing

        Dim exigibilidadeIss As String
        Dim IncentivoFiscal As Boolean
        Dim CodigoServico As String
        Dim NaturezaOperacao As String

        Try

            ' The duplicate check runs Produtos_Verifica_Codigo_Existente with the formatted
            ' product code and ConfigLoja, so the same code can exist under another store. On a
            ' True (repeated) result, the code box goes to LimpaeFoco and the function leaves with
            ' False before anything is written.
            If ComCLS.VerificaCodigoRepetido(Config.ConexaoDados, "Código Produto", "Execute Produtos_Verifica_Codigo_Existente " & Formata_Numerico_Dados(txtCodigoProduto.Text) & "," & Formata_Numerico_Dados(ConfigLoja)) = True Then

                LimpaeFoco(txtCodigoProduto, False)

                Exit Function

            End If

            ' CST takes precedence over CSOSN. For example, CST "00" with CSOSN "102" gives
            ' Aux_Codigo_CST = "00" and ProdutoComposto = False. Only when CST is blank or
            ' whitespace is the CSOSN text used, with True.
            If String.IsNullOrWhiteSpace(txtCST.Text) = False Then
                Aux_Codigo_CST = txtCST.Text
                ProdutoComposto = False
            ElseIf String.IsNullOrWhiteSpace(txtCSOSN.Text) = False Then
                Aux_Codigo_CST = txtCSOSN.Text
                ProdutoComposto = True
            End If

            ' Same precedence for the ECF codes. The CST combo wins, and the CSOSN combo is used
            ' only when the CST combo text is blank.
            If String.IsNullOrWhiteSpace(UcDadosFiscais1.cbCST_DadosFiscais.Text) = False Then
                Aux_Codigo_CST_ECF = UcDadosFiscais1.cbCST_DadosFiscais.Text
                ProdutoPrincipal = False
            ElseIf String.IsNullOrWhiteSpace(UcDadosFiscais1.cbCSOSN_DadosFiscais.Text) = False Then
                Aux_Codigo_CST_ECF = UcDadosFiscais1.cbCSOSN_DadosFiscais.Text
                ProdutoPrincipal = True
            End If

            ' The ISS fields are read before the insert call so they can be passed as its last
            ' four arguments.
            IncentivoFiscal = GetIncentivoFiscal()
            exigibilidadeIss = GetExigibilidadeIss()
            CodigoServico = UcDadosFiscais1.txtCodigoServicoAbrasf.Text
            NaturezaOperacao = GetNaturezaOperacaoISSQN()

            ' The arguments are positional and must follow EstoqueInsertProduto's parameter order
            ' exactly, so adding or moving one means changing both sides. CInt on
            ' txtQuantidadeMaximaAdicionais throws when the text is not a whole number, for
            ' example empty. That exception skips the insert and lands in the Catch with a False
            ' result.
            If ComCLS.EstoqueInsertProduto(Config.ConexaoDados, _
                                           txtCodigoProduto.Text, _
                                           txtNomeProduto.Text, _
                                           Config.ConfigUsuarioNome, _
                                           txtEstoque.Text, _
                                           txtQuantidadeMinima.Text, _
                                           txtUnidadeVenda.Text, _
                                           txtGrupo.Text, _
                                           txtSubgrupo.Text, _
                                           chkProdutoComposto.Checked, _
                                           chkNaoExibirCardapio.Checked, _
                                           txtPrecoVenda.Text, _
                                           txtPrecoCompra.Text, _
                                           txtFornecedor.Text, _
                                           cbLocalImpressao.Text, _
                                           txtFator.Text, _
                                           txtUnidadeCompra.Text, _
                                           txtTeclaTerminal.Text, _
                                           chkPesavel.Checked, _
                                           chkProcessado.Checked, _
                                           UcDadosFiscais1.txtImposto.Text, _
                                           UCase(arzCodigoRefNFe), _
                                           chkAuditoria.Checked, _
                                           chkCobrarServico.Checked, _
                                           chkCobrarConsumacao.Checked, _
                                           txtPontosFidelidade.Text, _
                                           UcDadosFiscais1.cbTributo.Text, _
                                           txtSetor.Text, _
                                           txtValidade1.Text, _
                                           txtValidade2.Text, _
                                           txtReceita.Text, _
                                           txtCreditosPromoter.Text, _
                                           ConfigLoja, _
                                           txtQuantidadeMaximaVenda.Text, _
                                           txtDescricaoProduto.Text, _
                                           txtMargemLucro.Text, _
                                           UcDadosFiscais1.txtTextoFiscal.Text, _
                                           txtTextoBotao.Text, _
                                           chkPermitirVendaFracionada.Checked, _
                                           chkImprimir_Boqueta.Checked, _
                                           chkImprimir_Ticket_1a1.Checked,
                                           ChkComplemento.Checked,
                                           ChkDescontoAutomatico.Checked,
                                           ColorEdit1.Text,
                                           ColorEdit2.Text,
                                           ColorEdit3.Text, txtCfopCompra.Text,
                                           Aux_Codigo_CST,
                                           ProdutoComposto,
                                           txtIPI.Text, txtReducaoICMS.Text,
                                           chkExigeObservacao.Checked,
                                           cbTributoCompra.Text,
                                           txtTempoEntregaAdicional.Text,
                                           chkNaoEstoqueOnLine.Checked,
                                           chkInventario.Checked,
                                           chkDigitot.Checked,
                                           txtDigitotMedidor.Text,
                                           chkChoppControl.Checked,
                                           Config.TemWEB,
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
                                           txtOrdemSubgrupo.Text,
                                           chkMaisVendido.Checked,
                                           txtOrdemMaisVendido.Text,
                                           txtPlano1.Text, txtPlano2.Text,
                                           chkImprimirMonitor.Checked,
                                           UCase(arzCodFornecedorNFe),
                                           chkNaoVendavel.Checked,
                                           chkPromoHabilitado.Checked,
                                           txtPromoDataInicio.Text, txtPromoDataFim.Text,
                                           txtPromoHoraInicio.Text, txtPromoHoraFim.Text,
                                           chkPromoDomingo.Checked, chkPromoSegunda.Checked,
                                           chkPromoTerca.Checked, chkPromoQuarta.Checked,
                                           chkPromoQuinta.Checked, chkPromoSexta.Checked,
                                           chkPromoSabado.Checked, txtPromoPreco.Text,
                                           chkPromoPercentual.Checked, chkVenderEmPromocao.Checked,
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
                                           UcDadosFiscais1.cbTipoItem.SelectedValue,
                                           UcDadosFiscais1.txtCstPIS.Text,
                                           UcDadosFiscais1.txtAliquotaPISValor.Text,
                                           UcDadosFiscais1.cbTipoCalculoPIS.Text,
                                           UcDadosFiscais1.txtCstCOFINS.Text,
                                           UcDadosFiscais1.txtAliquotaCOFINSValor.Text,
                                           UcDadosFiscais1.cbTipoCalculoCOFINS.Text,
                                           UcDadosFiscais1.txtRedBaseICMS.Text,
                                           UcDadosFiscais1.txtCFOP_Entrada.Text,
                                           Aux_Codigo_CST_ECF,
                                           ProdutoPrincipal,
                                           txtCSTPISEntrada.Text, txtAliquotaPISValorEntrada.Text, txtAliquotaPISPerEntrada.Text,
                                           cbTipoCalculoPisEntrada.Text,
                                           txtCSTCOFINSEntrada.Text, txtAliquotaCOFINSValorEntrada.Text, txtAliquotaCOFINSPerEntrada.Text,
                                           cbTipoCalculoCofinsEntrada.Text,
                                           chkPermitirIdentificacao.Checked,
                                           chkExibiComoAdicional.Checked, txtCodigoExportacao.Text,
                                           chkCodigoBarras.Checked, chkExibirHappyHour.Checked,
                                           UcDadosFiscais1.txtNaturezaReceita.Text,
                                           CodigoServico,
                                           exigibilidadeIss, IncentivoFiscal, NaturezaOperacao) = False Then

                ' A False from the insert stops here, so no marketing record or replication is
                ' attempted.
                CadastroInsert = False

                Exit Function

            Else

                ' The marketing record is keyed by the same product code and uses
                ' ClasseFuncoesGerais.ConfigLoja for the store.
                If chkProdutoMarkentig.Checked = True Then
                    If ComCLS.ProdutoMarketInsert(Config.ConexaoDados, _
                                                  txtCodigoProduto.Text, _
                                                  txtnDiasProdutoMarketing.Text, _
                                                  ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, _
                                                  Config.TemWEB) = False Then

                        ' Returning False here does not undo the product insert, which has already
                        ' returned True.
                        CadastroInsert = False

                        Exit Function

                    End If
                End If
                ' Replication is considered only under a multi-store licence. Otherwise the
                ' function goes straight to True after the inserts.
                If Licenca_Multilojas = True Then
                    ' Reads the "Escolhe Loja" key of the "Produto" section with default "0". Only
                    ' the exact value "1" turns Loja on.
                    If ReadConfig("Produto", "Escolhe Loja", "0", "C:\ms\dravedex\dravedex.ini") = "1" Then
                        Loja = True
                    End If
                    ' Per-store replication wins when it is enabled together with Loja, or when
                    ' ReplicarCadastro is set. For example, ReplicarCadastro = True with Por_Mix =
                    ' True calls ReplicarInsertPorLojas and not the mix routine. Mix replication
                    ' runs only when the first test fails. If no setting matches, nothing is
                    ' replicated.
                    If ((Config.Config_MultiLojas_Replicacao_Por_Loja = True And Loja = True) Or (Config.Config_MultiLojas_ReplicarCadastro = True)) Then
                        ReplicarInsertPorLojas()
                    ElseIf (Config.Config_MultiLojas_Replicacao_Por_Mix = True) Then
                        ReplicarInsertPorMix()
                    End If
                End If

                ' Reached only when the insert and any marketing insert returned True and the
                ' replication call did not throw.
                CadastroInsert = True

            End If

        Catch ex As Exception
            ' Any exception from the steps above is shown as a message box and swallowed, so
            ' callers see only the False result.
            MsgBox(ex.Message)
        End Try
    End Function

#Region "Dados Fiscais"

    ''' <summary>
    ''' Returns the first character of the trimmed ISS exigibility text when that character is a
    ''' digit, otherwise "". For example, " 3 - text" gives "3" and "abc" gives "".
    ''' </summary>
    Private Function GetExigibilidadeIss() As String

        GetExigibilidadeIss = ""

        If SeVazio(UcDadosFiscais1.txtExigibilidadeIss.Text) = False Then
            If Char.IsDigit(UcDadosFiscais1.txtExigibilidadeIss.Text.Trim.Substring(0, 1)) Then
                GetExigibilidadeIss = UcDadosFiscais1.txtExigibilidadeIss.Text.Trim.Substring(0, 1)
            End If
        End If

    End Function

    ''' <summary>
    ''' Passes the incentive checkbox state through unchanged, so the insert receives a plain
    ''' Boolean.
    ''' </summary>
    Private Function GetIncentivoFiscal() As Boolean

        GetIncentivoFiscal = UcDadosFiscais1.chkIndicadorIncentivoFiscal.Checked

    End Function

    ''' <summary>
    ''' Uses the same rule as GetExigibilidadeIss on the ISSQN operation nature box. A leading digit
    ''' after trimming is returned alone, for example "1 - text" gives "1", and anything else gives
    ''' "".
    ''' </summary>
    Private Function GetNaturezaOperacaoISSQN() As String

        GetNaturezaOperacaoISSQN = ""

        If SeVazio(UcDadosFiscais1.txtNaturezaOperacaoISSQN.Text) = False Then
            If Char.IsDigit(UcDadosFiscais1.txtNaturezaOperacaoISSQN.Text.Trim.Substring(0, 1)) Then
                GetNaturezaOperacaoISSQN = UcDadosFiscais1.txtNaturezaOperacaoISSQN.Text.Trim.Substring(0, 1)
            End If
        End If

    End Function

#End Region

End Class
