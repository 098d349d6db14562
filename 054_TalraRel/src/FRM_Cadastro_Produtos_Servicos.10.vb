' Checks the product and service registration form before a save, covering the code and name,
' group and units, fiscal and tax codes, prices, promotion dates and hours, account plans,
' integration data and per-sector prices, in a fixed order. ValidaCampo stops at the first rule
' that fails. It sets Collapsed on the panel that holds the field where one is named, shows a
' message titled with Config.paf_nome, passes the control to LimpaeFoco and returns False. Some
' rules only ask for confirmation, and answering No ends the check the same way. The method also
' writes some values back into the form, so calling it changes the form even when it returns
' False.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports RenroNex
Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm
    Private Function ValidaCampo() As Boolean
        Dim retorno As Boolean = False
        Try
            ' Receives the TryParse result only, so that the code text is tested as a whole 64-bit
            ' integer; the parsed value is not used again.
            Dim cpf As Long
            ' The code is trimmed back into the text box, so the trimmed value is what later steps
            ' and the caller see.
            txtCodigoProduto.Text = txtCodigoProduto.Text.Trim
            If txtCodigoProduto.Text = "" Then
                MsgBox("Formato inválido: Código em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, False)
                GoTo fim
            ElseIf Not Long.TryParse(txtCodigoProduto.Text, cpf) Then
                MsgBox("Campo código do produto deve ser numérico e inteiro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCodigoProduto.Focus()
                GoTo fim
            ElseIf Util.Numero.c_double(txtCodigoProduto.Text) = 0 Then
                MsgBox("Código inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, False)
                GoTo fim
            ElseIf Trim(txtNomeProduto.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNomeProduto, False)
                GoTo fim
            ElseIf Trim(txtGrupo.Text) = "" Then
                MsgBox("Formato inválido: Grupo em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtGrupo, False)
                GoTo fim
            ElseIf Trim(txtSubgrupo.Text) = "" Then
                MsgBox("Formato inválido: Subgrupo em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtSubgrupo, False)
                GoTo fim
            ElseIf Trim(txtUnidadeVenda.Text) = "" Then
                ' The unit and factor fields are tied to OutlookPanelEstoque, so its Collapsed
                ' flag is set before the message for each of these three fields.
                OutlookPanelEstoque.Collapsed = True
                MsgBox("Unidade de venda em branco (pressione <F2> para escolher uma cadastrada) !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtUnidadeVenda, False)
                GoTo fim
            ElseIf Trim(txtUnidadeCompra.Text) = "" Then
                OutlookPanelEstoque.Collapsed = True
                MsgBox("Unidade de compra em branco (pressione <F2> para escolher uma cadastrada) !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtUnidadeCompra, False)
                GoTo fim
            ElseIf Trim(txtFator.Text) = "" OrElse CDbl(txtFator.Text) <= 0 Then
                OutlookPanelEstoque.Collapsed = True
                MsgBox("Campo fator deve ser numérico e inteiro !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtFator, False)
                GoTo fim
            ElseIf chkProdutoHappyHour.Checked And chkAbateProdutoHappyHour.Checked Then
                MsgBox("Formato inválido: O produto não pode ser e abater o happy hour simultaneamente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(chkProdutoHappyHour, False)
                GoTo fim
            End If
            ' The fiscal text is always overwritten with the product name before it is checked, so
            ' a name made only of digits, such as "12345", fails here under the fiscal panel. The
            ' copy stays in place even if a later rule fails.
            UcDadosFiscais1.txtTextoFiscal.Text = txtNomeProduto.Text
            If IsNumeric(UcDadosFiscais1.txtTextoFiscal.Text) = True Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Formato inválido: O texto fiscal não pode conter apenas números !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtTextoFiscal, False)
                GoTo fim
            End If
            ' A maximum of 0 turns this check off. Minimum 5 with maximum 3 fails, minimum 5 with
            ' maximum 0 passes, and minimum 2 with maximum 3 passes.
            If Util.Numero.c_double(txtQuantidadeMinimaAdicionais.Text) > Util.Numero.c_double(txtQuantidadeMaximaAdicionais.Text) And Util.Numero.c_double(txtQuantidadeMaximaAdicionais.Text) <> 0 Then
                MsgBox("Quantidade mínima de adicionais não pode ser maior que a máxima!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtQuantidadeMinimaAdicionais, False)
                GoTo fim
            End If
            If Trim(UcDadosFiscais1.cbIAT.Text) = "" Then
                MsgBox("Formato inválido: O Indicador de Arredondamento ou Truncamento (IAT) está em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.cbIAT, False)
                GoTo fim
            End If
            If Trim(UcDadosFiscais1.cbIPPT.Text) = "" Then
                MsgBox("Formato inválido: O Indicador de Produção Própria ou de Terceiro (IPPT) está em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.cbIPPT, False)
                GoTo fim
            End If
            'sem traduzir
            If Configuracoes.Config.Config_Perifericos_Nao_Aceitar_Preco_Zero Then
                If Util.Numero.c_double(txtPrecoVenda.Text) <= 0 Then
                    MsgBox("Preço zero não é aceito !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtPrecoVenda, False)
                    GoTo fim
                ElseIf txtDataAtualizacaoPreco.Text <> "" AndAlso Util.Numero.c_double(txtNovoPreco.Text) <= 0 Then
                    MsgBox("Novo preço zero não é aceito !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtNovoPreco, False)
                    GoTo fim
                End If
            End If
            'fim sem traduzir
            If txtDataAtualizacaoPreco.Text <> "" Then
                If IsDate(txtDataAtualizacaoPreco.Text) Then
                    If DateValue(txtDataAtualizacaoPreco.Text) < DateValue(Now) Then
                        MsgBox("A data para o ajuste do preço não pode ser menor que hoje !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(txtDataAtualizacaoPreco, False)
                        GoTo fim
                    End If
                End If
                ' Only an empty new price fails here; the value itself is checked only by the zero
                ' price rule above.
                If txtNovoPreco.Text = "" Then
                    MsgBox("Coloque um novo preço para o produto ou apague a data de ajuste !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtNovoPreco, False)
                    GoTo fim
                End If
            End If
            '*******************************************************************
            'Valida campos da DATA DE ATUALIZACAO NÃO EXIBIR NO CARDAPIO
            If txtDataAtualizacaoNaoExibirnoCardapio.Text <> "" Then
                If IsDate(txtDataAtualizacaoNaoExibirnoCardapio.Text) Then
                    If DateValue(txtDataAtualizacaoNaoExibirnoCardapio.Text) < DateValue(Now) Then
                        MsgBox("A data para alteração a não exibir no cardápio não pode ser menor que hoje !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(txtDataAtualizacaoNaoExibirnoCardapio, False)
                        GoTo fim
                    End If
                End If
                ' When the scheduled flag equals the current flag, the scheduled change would
                ' alter nothing. The user is asked to confirm, with the wording chosen by that
                ' shared value, and answering No fails the check.
                If chkAtualizacaoNaoExibirCardapio.Checked = chkNaoExibirCardapio.Checked Then
                    If chkAtualizacaoNaoExibirCardapio.Checked = True Then
                        If MsgBox("O produto já esta configurado para não exibir no cardápio, deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                            LimpaeFoco(chkAtualizacaoNaoExibirCardapio, False)
                            GoTo fim
                        End If
                    Else
                        If MsgBox("O produto já esta configurado para exibir no cardápio, deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                            LimpaeFoco(chkAtualizacaoNaoExibirCardapio, False)
                            GoTo fim
                        End If
                    End If
                End If
            Else
                ' Without a schedule date the scheduled flag is cleared, so no pending change is
                ' kept without a date.
                chkAtualizacaoNaoExibirCardapio.Checked = False
            End If
            'Fim valida campos da DATA DE ATUALIZACAO NÃO EXIBIR NO CARDAPIO
            '*******************************************************************
            If Util.Numero.c_double(UcDadosFiscais1.txtImposto.Text) = 0 And UCase(UcDadosFiscais1.cbTributo.Text) = "T" Then
                Select Case MsgBox("Produto tributado em 00.00% (verifique se em seu estado é permitido), deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome)
                    Case MsgBoxResult.No
                        LimpaeFoco(UcDadosFiscais1.txtImposto, False)
                        GoTo fim
                End Select
            End If
            'Novo trecho
            If Util.Numero.c_double(UcDadosFiscais1.txtImposto.Text) = 0 And UCase(UcDadosFiscais1.cbTributo.Text) = "S" Then
                Select Case MsgBox("Alíquota de serviço (ISS) tributado em 00.00% (verifique se em seu estado é permitido), deseja continuar ?" + Chr(13) + "(Para substituição tributária, use a letra 'F').", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome)
                    Case MsgBoxResult.No
                        LimpaeFoco(UcDadosFiscais1.cbTributo, False)
                        GoTo fim
                End Select
            End If
            'fim novo trecho
            If Util.Numero.c_double(txtReducaoICMS.Text) = 0 And UCase(cbTributoCompra.Text) = "T" Then
                Select Case MsgBox("Produto tributado na compra em 00.00%. (Verifique se em seu estado é permitido), deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome)
                    Case MsgBoxResult.No
                        LimpaeFoco(txtReducaoICMS, False)
                        GoTo fim
                End Select
            End If
            'Valida campos a Aliquota do PIS
            If Util.Numero.c_double(UcDadosFiscais1.txtAliquotaPISPer.Text) > 100 Then
                MsgBox("Valor informado no campo Alíquota % do PIS é superior a 100,00 !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtAliquotaPISPer, False)
                GoTo fim
            End If
            'Valida campos a Aliquota do COFINS
            If Util.Numero.c_double(UcDadosFiscais1.txtAliquotaCOFINSPer.Text) > 100 Then
                MsgBox("Valor informado no campo Alíquota % do COFINS é superior a 100,00 !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtAliquotaCOFINSPer, False)
                GoTo fim
            End If
            'Sem traduzir
            'Valida campo Periodicidade inventario
            If txtPeriodicidadeInventario.Text.Trim <> "" AndAlso Util.Numero.c_double(txtPeriodicidadeInventario.Text.Trim) = 0 Then
                txtPeriodicidadeInventario.Text = ""
            End If
            'Fim sem traduzir
            '****************************
            'Verifica se o plano de contas 1 esta preenchido e o 2 em branco
            If txtPlano1.Text = "" And Not txtPlano2.Text = "" Then
                Select Case MsgBox("Plano de contas 2 preenchido e plano 1 em branco, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome)
                    Case MsgBoxResult.No
                        LimpaeFoco(txtPlano1, False)
                        GoTo fim
                End Select
            End If
            'Verifica se o plano de contas 2 esta preenchido e o 1 em branco
            If txtPlano2.Text = "" And Not txtPlano1.Text = "" Then
                Select Case MsgBox("Plano de contas 1 preenchido e plano 2 em branco, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome)
                    Case MsgBoxResult.No
                        LimpaeFoco(txtPlano2, False)
                        GoTo fim
                End Select
            End If

            'Controle de fornecedor obrigatório no cadastro de produtos
            If Config.Config_Controle_Fornecedor_Obrigatorio_Cadastro_Produtos Then
                If Trim(txtFornecedor.Text) = "" Then
                    MsgBox("Formato inválido: Fornecedor em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtFornecedor, False)
                    GoTo fim
                End If
            End If

            ' A product marked as not sellable must also be hidden from the menu. Not sellable but
            ' shown fails, while hidden and sellable is allowed.
            If chkNaoVendavel.Checked = True And chkNaoExibirCardapio.Checked = False Then
                OutlookPanelProducao.Collapsed = True
                MsgBox("Um produto não vendável deve ser marcado também o campo não exibir no cardápio !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(chkNaoExibirCardapio, False)
                GoTo fim
            End If
            'validaçao de promocao
            If Not SeVazio(txtPromoDataInicio.Text) AndAlso Not IsDate(txtPromoDataInicio.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo data início promoção inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPromoDataInicio, False)
                GoTo fim
            ElseIf Not SeVazio(txtPromoDataFim.Text) AndAlso Not IsDate(txtPromoDataFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo data fim promoção inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPromoDataFim, False)
                GoTo fim
            ElseIf Not SeVazio(txtPromoDataInicio.Text) And SeVazio(txtPromoDataFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo data início promoção foi preenchido, a data fim também deve ser !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPromoDataFim, False)
                GoTo fim
            ElseIf SeVazio(txtPromoDataInicio.Text) And Not SeVazio(txtPromoDataFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo data fim promoção foi preenchido, a data início também deve ser !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPromoDataInicio, False)
                GoTo fim
            ElseIf Not SeVazio(txtPromoDataInicio.Text) And Not SeVazio(txtPromoDataFim.Text) AndAlso DateValue(txtPromoDataInicio.Text) > DateValue(txtPromoDataFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo data início promoção não pode ser maior que a data fim !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPromoDataInicio, False)
                GoTo fim
            End If
            'horario
            If Not SeVazio(txtPromoHoraInicio.Text) Then
                If txtPromoHoraInicio.Text = "__:__" Then
                    LimpaeFoco(chkPromoSegunda, False)
                ElseIf Not ValidaTime(txtPromoHoraInicio.Text) Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo hora início promoção inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtPromoHoraInicio, False)
                    GoTo fim
                End If
            End If
            If Not SeVazio(txtPromoHoraFim.Text) Then
                If txtPromoHoraFim.Text = "__:__" Then
                    LimpaeFoco(chkPromoSegunda, False)
                ElseIf Not ValidaTime(txtPromoHoraFim.Text) Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo hora fim promoção inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtPromoHoraFim, False)
                    GoTo fim
                End If
            End If
            ' Start and end times must be filled together. When both are filled, each date is
            ' joined with its time and the two results of Formata_DataHora_Dados_ST are compared,
            ' so the start moment must not be later than the end moment.
            If Not SeVazio(txtPromoHoraInicio.Text) And SeVazio(txtPromoHoraFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo hora início promoção foi preenchido, a hora fim também deve ser !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPromoHoraFim, False)
                GoTo fim
            ElseIf SeVazio(txtPromoHoraInicio.Text) And Not SeVazio(txtPromoHoraFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo hora fim promoção foi preenchido, a hora início também deve ser !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPromoHoraInicio, False)
                GoTo fim
            ElseIf Not SeVazio(txtPromoHoraInicio.Text) And Not SeVazio(txtPromoHoraFim.Text) Then
                If (Formata_DataHora_Dados_ST(txtPromoDataInicio.Text & " " & txtPromoHoraInicio.Text, "-") > (Formata_DataHora_Dados_ST(txtPromoDataFim.Text & " " & txtPromoHoraFim.Text, "-"))) Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo hora início promoção não pode ser maior que a hora fim !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtPromoHoraInicio, False)
                    GoTo fim
                End If
            End If
            ' With the percentage flag ticked, the promotion value is a discount capped at 100, so
            ' 150 fails. Without the flag the cap does not apply, which is why the ElseIf covers
            ' only the enabled case.
            If chkPromoPercentual.Checked = True And Util.Numero.c_double(txtPromoPreco.Text) > 100 Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo preço/desconto não pode ser maior que 100% !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtPromoPreco, False)
                GoTo fim
            ElseIf chkPromoHabilitado.Checked = True Then
                If SeVazio(txtPromoPreco.Text) Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo promoção habilitado, o preço/desconto não pode ficar em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtPromoPreco, False)
                    GoTo fim
                ElseIf chkPromoDomingo.Checked = False And chkPromoSegunda.Checked = False And chkPromoTerca.Checked = False And _
                    chkPromoQuarta.Checked = False And chkPromoQuinta.Checked = False And chkPromoSexta.Checked = False And _
                    chkPromoSabado.Checked = False Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo promoção habilitado, selecione pelo menos um dia da semana para habilitar a promoção!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(chkPromoHabilitado, False)
                    GoTo fim
                End If
            End If
            ' A filled WISR line must be non-zero and cannot be used on a composite product. An
            ' empty line skips both checks.
            If txtLinhaWisr.Text <> "" Then
                If Util.Numero.c_double(txtLinhaWisr.Text) = 0 Then
                    OutlookPanelIntegracao.Collapsed = True
                    MsgBox("Linha wisr não pode ser zero !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtLinhaWisr, False)
                    GoTo fim
                ElseIf chkProdutoComposto.Checked Then
                    OutlookPanelIntegracao.Collapsed = True
                    MsgBox("Produto é composto não pode entrar na WISR (Lina wisr) !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtLinhaWisr, False)
                    GoTo fim
                End If
            End If
            ' Item types below 7 require an NCM, so type 0 through 6 with a blank NCM fails and 7
            ' or above may leave it empty. CDec throws if SelectedValue cannot convert, and the
            ' catch then refuses the save.
            If CDec(UcDadosFiscais1.cbTipoItem.SelectedValue) < 7 And UcDadosFiscais1.txtNCM.Text = "" Then '7-Outras entradas
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Formato inválido: Para o Tipo do Item selecionado é obrigatório o preenchimento do campo NCM !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtNCM, False)
                GoTo fim
            ElseIf UcDadosFiscais1.txtNCM.Text <> "" AndAlso Not (Len(UcDadosFiscais1.txtNCM.Text) = 2 Or Len(UcDadosFiscais1.txtNCM.Text) = 8) Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Formato inválido: NCM do item deve conter 2 ou 8 digitos!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtNCM, False)
                GoTo fim
            ElseIf (C_dblCampo(UcDadosFiscais1.txtAliquotaPISPer.Text) <> 0 Or C_dblCampo(UcDadosFiscais1.txtAliquotaPISValor.Text) <> 0) And UcDadosFiscais1.txtCstPIS.Text = "" Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Informe o campo CST PIS para validar a aliquota do PIS !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtCstPIS, False)
                GoTo fim
            End If
            ' The CST-based PIS and COFINS rules run only when the setting for several PIS/COFINS
            ' entries per product is off. With that setting on, only the blank-CST rule for PIS
            ' above still applies.
            If Config.Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto = False Then
                ' CSTs 01, 02, 03, 49 and 99 need a calculation type other than index 0. Index 1
                ' then requires the percentage field and index 2 the amount field, except that
                ' CSTs 49 and 99 skip those amount checks. For example, CST 01 with index 1 and a
                ' rate of 0 fails.
                If (UcDadosFiscais1.txtCstPIS.Text = "01" Or UcDadosFiscais1.txtCstPIS.Text = "02" Or UcDadosFiscais1.txtCstPIS.Text = "03" Or UcDadosFiscais1.txtCstPIS.Text = "49" Or UcDadosFiscais1.txtCstPIS.Text = "99") AndAlso UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = 0 Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("É obrigatório selecionar um Tipo de cálculo para este CST PIS!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.cbTipoCalculoPIS, False)
                    GoTo fim
                ElseIf UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = 1 And C_dblCampo(UcDadosFiscais1.txtAliquotaPISPer.Text) = 0 And UcDadosFiscais1.txtCstPIS.Text <> "49" And UcDadosFiscais1.txtCstPIS.Text <> "99" Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("É obrigatório preencher o campo Aliquota (%) do PIS!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.txtAliquotaPISPer, False)
                    GoTo fim
                ElseIf UcDadosFiscais1.cbTipoCalculoPIS.SelectedIndex = 2 And C_dblCampo(UcDadosFiscais1.txtAliquotaPISValor.Text) = 0 And UcDadosFiscais1.txtCstPIS.Text <> "49" And UcDadosFiscais1.txtCstPIS.Text <> "99" Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("É obrigatório preencher o campo Aliquota (R$) do PIS!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.txtAliquotaPISValor, False)
                    GoTo fim
                ElseIf cbTipoCalculoPisEntrada.SelectedIndex = 1 And C_dblCampo(txtAliquotaPISPerEntrada.Text) = 0 Then
                    OutlookPanelSintegra.Collapsed = True
                    MsgBox("É obrigatório preencher o campo Aliquota (%) do PIS na compra!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtAliquotaPISPerEntrada, False)
                    GoTo fim
                ElseIf cbTipoCalculoPisEntrada.SelectedIndex = 2 And C_dblCampo(txtAliquotaPISValorEntrada.Text) = 0 Then
                    OutlookPanelSintegra.Collapsed = True
                    MsgBox("É obrigatório preencher o campo Aliquota (R$) do PIS na compra!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtAliquotaPISValorEntrada, False)
                    GoTo fim
                End If
                'Cofins
                If (C_dblCampo(UcDadosFiscais1.txtAliquotaCOFINSPer.Text) <> 0 Or C_dblCampo(UcDadosFiscais1.txtAliquotaCOFINSValor.Text) <> 0) And UcDadosFiscais1.txtCstCOFINS.Text = "" Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("Informe o campo CST COFINS para validar a aliquota do COFINS !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.txtCstCOFINS, False)
                    GoTo fim
                ElseIf (UcDadosFiscais1.txtCstCOFINS.Text = "01" Or UcDadosFiscais1.txtCstCOFINS.Text = "02" Or UcDadosFiscais1.txtCstCOFINS.Text = "03" _
                        Or UcDadosFiscais1.txtCstCOFINS.Text = "49" Or UcDadosFiscais1.txtCstCOFINS.Text = "99") AndAlso UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = 0 Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("É obrigatório selecionar um Tipo de cálculo para este CST COFINS!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.cbTipoCalculoCOFINS, False)
                    GoTo fim
                ElseIf UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = 1 And C_dblCampo(UcDadosFiscais1.txtAliquotaCOFINSPer.Text) = 0 And _
                (UcDadosFiscais1.txtCstCOFINS.Text <> "49" And UcDadosFiscais1.txtCstCOFINS.Text <> "99") Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("É obrigatório preencher o campo Aliquota (%) do COFINS!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.txtAliquotaCOFINSPer, False)
                    GoTo fim
                ElseIf UcDadosFiscais1.cbTipoCalculoCOFINS.SelectedIndex = 2 And C_dblCampo(UcDadosFiscais1.txtAliquotaCOFINSValor.Text) = 0 And _
                (UcDadosFiscais1.txtCstCOFINS.Text <> "49" And UcDadosFiscais1.txtCstCOFINS.Text <> "99") Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("É obrigatório preencher o campo Aliquota (R$) do COFINS!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.txtAliquotaCOFINSValor, False)
                    GoTo fim
                ElseIf cbTipoCalculoCofinsEntrada.SelectedIndex = 1 And C_dblCampo(txtAliquotaCOFINSPerEntrada.Text) = 0 Then
                    OutlookPanelSintegra.Collapsed = True
                    MsgBox("É obrigatório preencher o campo Aliquota (%) do COFINS na compra!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtAliquotaCOFINSPerEntrada, False)
                    GoTo fim
                ElseIf cbTipoCalculoCofinsEntrada.SelectedIndex = 2 And C_dblCampo(txtAliquotaCOFINSValorEntrada.Text) = 0 Then
                    OutlookPanelSintegra.Collapsed = True
                    MsgBox("É obrigatório preencher o campo Aliquota (R$) do COFINS na compra!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtAliquotaCOFINSValorEntrada, False)
                    GoTo fim
                End If
            End If

            ' The reduction field must hold some text, so "0" passes and an empty box fails. Its
            ' value is tested further only when a CST or CSOSN is chosen below.
            If UcDadosFiscais1.txtRedBaseICMS.Text = "" Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("É obrigatório preencher o campo de Redução Base de Cálculo ICMS (%) !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtRedBaseICMS, False)
                GoTo fim
            End If
            ' A blank entry CFOP is filled from CFOPItem using the upper-cased tax letter. Like
            ' the fiscal text, this default stays in the form whether or not validation succeeds.
            If UcDadosFiscais1.txtCFOP_Entrada.Text = "" Then
                UcDadosFiscais1.txtCFOP_Entrada.Text = CFOPItem(UCase(UcDadosFiscais1.cbTributo.Text), "")
            End If
            ' A chosen CST takes precedence; the CSOSN branch runs only when the CST combo is at
            ' index 0. Each branch first reads the store's CRT through ComCLS.CampoOptional, and
            ' the value arrives in ComCLS.Retorno1. A CST on a store with CRT "1", or a CSOSN on a
            ' store with CRT "3", needs confirmation with No as the default.
            If UcDadosFiscais1.cbCST_DadosFiscais.SelectedIndex <> 0 Then
                If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [CRT] FROM [LOJAS] WHERE [CÓDIGO LOJA] = " & C_numCampo(ConfigLoja, False), Config.TemWEB, True, "CRT", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") AndAlso ComCLS.Retorno1 = "1" Then
                    If MsgBox("CST informado para uma loja com Regime Tributário incompatível, pode ocorrer erros na geração da NFe, NFC-e e do SPED. Deseja Continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                        OutlookPanelFiscal.Collapsed = True
                        LimpaeFoco(UcDadosFiscais1.cbCST_DadosFiscais, False)
                        GoTo fim
                    End If
                End If
                Dim codCST As String
                ' Only three-character CST texts are checked further, and the first character is
                ' dropped. For example, "020" yields "20", while a two-character text skips both
                ' Select blocks.
                If UcDadosFiscais1.cbCST_DadosFiscais.Text.Length = 3 Then
                    codCST = UcDadosFiscais1.cbCST_DadosFiscais.Text.Substring(1)
                    Select Case codCST
                        Case "00", "20"
                            If String.IsNullOrWhiteSpace(UcDadosFiscais1.txtImposto.Text) OrElse Convert.ToDouble(UcDadosFiscais1.txtImposto.Text) <= 0 Then
                                OutlookPanelFiscal.Collapsed = True
                                MsgBox("Para o CST selecionado a alíquota do ICMS (campo Imposto) deve ser superior a 0 (zero).", MsgBoxStyle.Exclamation, Config.paf_nome)
                                LimpaeFoco(UcDadosFiscais1.txtImposto, False)
                                GoTo fim
                            End If
                        Case "40", "41", "50", "60"
                            If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.txtImposto.Text) AndAlso Convert.ToDouble(UcDadosFiscais1.txtImposto.Text) <> 0 Then
                                OutlookPanelFiscal.Collapsed = True
                                MsgBox("Para o CST selecionado a alíquota do ICMS (campo Imposto) não pode ser informada.", MsgBoxStyle.Exclamation, Config.paf_nome)
                                LimpaeFoco(UcDadosFiscais1.txtImposto, False)
                                GoTo fim
                            End If
                    End Select

                    ' The reduction rules depend on the code as well: 20 needs a reduction above
                    ' zero, while 00, 40, 41, 50 and 60 must leave it blank or zero.
                    Select Case codCST
                        Case "20"
                            If String.IsNullOrWhiteSpace(UcDadosFiscais1.txtRedBaseICMS.Text) OrElse Convert.ToDouble(UcDadosFiscais1.txtRedBaseICMS.Text) <= 0 Then
                                OutlookPanelFiscal.Collapsed = True
                                MsgBox("Para o CST selecionado a Redução de Base de Cáculo deve ser superior a 0 (zero).", MsgBoxStyle.Exclamation, Config.paf_nome)
                                LimpaeFoco(UcDadosFiscais1.txtRedBaseICMS, False)
                                GoTo fim
                            End If
                        Case "00", "40", "41", "50", "60"
                            If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.txtRedBaseICMS.Text) AndAlso Convert.ToDouble(UcDadosFiscais1.txtRedBaseICMS.Text) <> 0 Then
                                OutlookPanelFiscal.Collapsed = True
                                MsgBox("Para o CST selecionado a Redução de Base de Cáculo não pode ser informada.", MsgBoxStyle.Exclamation, Config.paf_nome)
                                LimpaeFoco(UcDadosFiscais1.txtRedBaseICMS, False)
                                GoTo fim
                            End If
                    End Select
                End If
            ElseIf UcDadosFiscais1.cbCSOSN_DadosFiscais.SelectedIndex <> 0 Then
                Dim txtCso As String = UcDadosFiscais1.cbCSOSN_DadosFiscais.Text
                If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [CRT] FROM [LOJAS] WHERE [CÓDIGO LOJA] = " & C_numCampo(ConfigLoja, False), Config.TemWEB, True, "CRT", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") AndAlso ComCLS.Retorno1 = "3" Then
                    If MsgBox("CSOSN informado para uma loja com Regime Tributário incompatível, pode ocorrer erros na geração da NFe, NFC-e e do SPED. Deseja Continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                        OutlookPanelFiscal.Collapsed = True
                        LimpaeFoco(UcDadosFiscais1.cbCSOSN_DadosFiscais, False)
                        GoTo fim
                    End If
                End If
                ' Any CSOSN text other than exactly "900" must leave both the tax rate and the
                ' base reduction blank or zero. With "900" both fields may carry values.
                If Not txtCso = "900" Then
                    If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.txtImposto.Text) AndAlso Convert.ToDouble(UcDadosFiscais1.txtImposto.Text) <> 0 Then
                        OutlookPanelFiscal.Collapsed = True
                        MsgBox("Para o CSOSN selecionado a alíquota do ICMS (campo Imposto) não pode ser informada.", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(UcDadosFiscais1.txtImposto, False)
                        GoTo fim
                    End If
                End If

                If Not txtCso = "900" Then
                    If Not String.IsNullOrWhiteSpace(UcDadosFiscais1.txtRedBaseICMS.Text) AndAlso Convert.ToDouble(UcDadosFiscais1.txtRedBaseICMS.Text) <> 0 Then
                        OutlookPanelFiscal.Collapsed = True
                        MsgBox("Para o CSOSN selecionado a Redução de Base de Cáculo não pode ser informada.", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(UcDadosFiscais1.txtRedBaseICMS, False)
                        GoTo fim
                    End If
                End If
            End If
            'validando preco de venda com setor/preco
            If GridPrecoSetores.RowCount > 0 Then
                Dim ListSetorPreco As ListOfGridRowsSetorPreco = CType(GridPrecoSetores.DataSource, ListOfGridRowsSetorPreco)
                ' Refuses the save when any sector row's price is above the product's sale price;
                ' for example, a product at 9.50 with a sector at 10.00 fails. CDec throws on a
                ' blank or non-numeric price, and the catch refuses the save.
                If ListSetorPreco.Any(Function(sp) sp.PrecoVenda > CDec(txtPrecoVenda.Text)) Then
                    MsgBox("O preço de venda do produto não pode ser menor que o preço de venda informado para o setor!", MsgBoxStyle.Information, Config.paf_nome)
                    panelCollapsed()
                    OutlookPanelEstoque.Collapsed = False
                    OutlookPrecoSetor.Collapsed = True
                    LimpaeFoco(txtPrecoVenda, False)
                    Exit Function
                End If
            End If
            'validando se o codigo de natureza de receita pis/cofins esta preenchido, se esta preenchido esta com 3 digitos
            If Trim(UcDadosFiscais1.txtNaturezaReceita.Text).Length > 0 And Trim(UcDadosFiscais1.txtNaturezaReceita.Text).Length < 3 Then
                MsgBox("Formato inválido: O campo Natureza da Receita PIS/COFINS deve possuir 3 dígitos!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(UcDadosFiscais1.txtNaturezaReceita, False)
                Exit Function
            End If

            'Validação formato preenchimento Código Serviço Abrasf
            If Not SeVazio(UcDadosFiscais1.txtCodigoServicoAbrasf.Text) Then
                ' The pattern is anchored, so only text of the exact form ##.## passes, for
                ' example "14.01" but not "A14.015".
                Dim regex As New System.Text.RegularExpressions.Regex("^\d{2}\.\d{2}$")
                If Not regex.IsMatch(UcDadosFiscais1.txtCodigoServicoAbrasf.Text) Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("Código do Serviço da ABRASF está em formato incorreto!" & vbNewLine & "Formato (##.##) onde # é um número de 0 a 9.", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(UcDadosFiscais1.txtCodigoServicoAbrasf, False)
                    Exit Function
                End If
            End If

            ' Reached only when no rule has jumped to fim or exited, so this is the single point
            ' where the method can return True.
            retorno = True
        Catch ex As Exception
            ' The exception text is shown without a title or style, and retorno stays False, so
            ' any unexpected error refuses the save.
            MsgBox(ex.Message)
        End Try
' Every GoTo fim lands here with retorno still False; only the normal path reaches it with True.
fim:
        Return retorno

    End Function
End Class
