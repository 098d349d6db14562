' Saves a product or service record from the registration form and checks its fields before the
' save. BotaoInserir is a two-stage button action. When the gravando flag is off, it only calls
' ComecaUpdate(False). When the flag is on, it calls PreencheCampoNulo, ValidaCampo and
' CadastroInsert in that order, and any False result stops the chain. After a successful insert it
' either closes the form, clears it for another record, or ends the recording and refreshes the
' grid. ValidaCampo runs its checks in a fixed order and stops at the first one that fails or that
' the user declines. Some checks also rewrite field values as a side effect.
Imports Componentes
Imports ClassesSelleRioNet
Imports FuncoesProdutosServicos
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.IO
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Util
Imports Fidelidade

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Metodos e funções "

    ''' <summary>
    ''' Returns True when the button press completed its step, and False when the step stopped
    ''' early. The result is set to False first, so an exception caught below also yields False.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False

        Try
            ' The first press, made while not recording, only starts editing and reports success.
            ' The save steps below run on a later press, once gravando is set.
            If Not gravando Then
                ComecaUpdate(False)
                Return True
            End If

            ' PreencheCampoNulo runs before ValidaCampo, so validation sees whatever values it
            ' fills in. A False result stops the save before any field is checked.
            If PreencheCampoNulo() = False Then
                Return False
            End If

            If ValidaCampo() = False Then
                Return False
            End If

            ' Util.Formulario.evento() is called only after CadastroInsert reports a successful
            ' insert. A failed insert returns False without it.
            If CadastroInsert() Then
                Util.Formulario.evento()
            Else
                Return False
            End If

            ' With arzNewRowNFe set, the form closes straight after the insert and the caller
            ' receives False even though the record was saved. The prompt and grid refresh are
            ' skipped.
            If arzNewRowNFe Then
                Me.Close()
                Return False
            Else
                ' Answering Yes clears the form with FrmErase and falls through to the grid
                ' handling below. Answering No calls FinalizaGravacao, focuses the code field and
                ' returns True without touching the grid.
                If MsgBox("Deseja cadastrar mais fichas ?", VB.MsgBoxStyle.Question + VB.MsgBoxStyle.YesNo, FuncoesDados.UsarCLS.paf_nome) = VB.MsgBoxResult.Yes Then
                    FrmErase()
                Else
                    FinalizaGravacao()
                    LimpaeFoco(txtCodigoProduto, False)
                    Return True
                End If
            End If

            ' When UsarCLS.TemWEB is set, the grid's data source is removed instead of being
            ' refilled, and the method returns True.
            If UsarCLS.TemWEB Then
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtCodigoProduto, False)
                Return True
            End If

            ' GradePreenche refills the grid. If it fails, the method returns False even though
            ' the insert above has already happened.
            If GradePreenche() = False Then
                Return False
            End If

            LimpaeFoco(txtCodigoProduto, False)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when every check passes or the user confirms every warning. Each failing
    ''' check shows a message, often sets Collapsed = True on the panel holding the field, calls
    ''' LimpaeFoco on the offending control, and exits with False.
    ''' </summary>
    Private Function ValidaCampo() As Boolean

        ValidaCampo = False

        Try
            ' This compares the raw text, so a code made only of spaces passes here and is then
            ' judged by the numeric check below.
            If txtCodigoProduto.Text = "" Then
                MsgBox("Formato inválido: Código em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, False)
                Exit Function
            End If

            ' A code that converts to zero, such as "0" or "000", is rejected.
            If Util.Numero.c_double(txtCodigoProduto.Text) = 0 Then
                MsgBox("Código inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, False)
                Exit Function
            End If

            ' Trim is applied here, so a name made only of spaces counts as blank.
            If Trim(txtNomeProduto.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNomeProduto, False)
                Exit Function
            End If

            If Trim(txtGrupo.Text) = "" Then
                MsgBox("Formato inválido: Grupo em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtGrupo, False)
                Exit Function
            End If

            If Trim(txtSubgrupo.Text) = "" Then
                MsgBox("Formato inválido: Subgrupo em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtSubgrupo, False)
                Exit Function
            End If

            ' The two unit checks set Collapsed = True on the stock panel before asking the user
            ' to pick a registered unit with F2.
            If Trim(txtUnidadeVenda.Text) = "" Then
                OutlookPanelEstoque.Collapsed = True
                MsgBox("Unidade de venda em branco (pressione <F2> para escolher uma cadastrada) !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtUnidadeVenda, False)
                Exit Function
            End If

            If Trim(txtUnidadeCompra.Text) = "" Then
                OutlookPanelEstoque.Collapsed = True
                MsgBox("Unidade de compra em branco (pressione <F2> para escolher uma cadastrada) !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtUnidadeCompra, False)
                Exit Function
            End If

            ' A product cannot both be a happy-hour product and deduct from the happy hour. When
            ' both boxes are ticked, focus goes to the first box.
            If chkProdutoHappyHour.Checked And _
                chkAbateProdutoHappyHour.Checked Then
                MsgBox("Formato inválido: O produto não pode ser e abater o happy hour simultaneamente !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(chkProdutoHappyHour, False)
                Exit Function
            End If

            ' An empty fiscal text is filled from the product name before the numeric test. A name
            ' such as "123" therefore fails below with the fiscal-text message.
            If Trim(txtTextoFiscal.Text) = "" Then
                txtTextoFiscal.Text = txtNomeProduto.Text
            End If

            ' IsNumeric rejects texts such as "123" or "12.5". A mixed text like "12A" passes.
            If IsNumeric(txtTextoFiscal.Text) Then
                OutlookPanelFiscal.Collapsed = True
                MsgBox("Formato inválido: O texto fiscal não pode conter apenas números !", VB.MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtTextoFiscal, False)
                Exit Function
            End If

            If Trim(cbIAT.Text) = "" Then
                MsgBox("Formato inválido: O Indicador de Arredondamento ou Truncamento (IAT) está em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbIAT, False)
                Exit Function
            End If

            If Trim(cbIPPT.Text) = "" Then
                MsgBox("Formato inválido: O Indicador de Produção Própria ou de Terceiro (IPPT) está em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbIPPT, False)
                Exit Function
            End If

            ' This check applies only when the configuration refuses zero prices. The sale price
            ' must then be above zero, and the new price is checked too, but only when an update
            ' date is filled in.
            If UsarCLS.Config_Perifericos_Nao_Aceitar_Preco_Zero = True Then
                If Util.Numero.c_double(txtPrecoVenda.Text) <= 0 Then
                    MsgBox("Preço zero não é aceito !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtPrecoVenda, False)
                    Exit Function
                End If
                If txtDataAtualizacaoPreco.Text <> "" Then
                    If Util.Numero.c_double(txtNovoPreco.Text) <= 0 Then
                        MsgBox("Novo preço zero não é aceito !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtNovoPreco, False)
                        Exit Function
                    End If
                End If
            End If

            ' DateValue drops the time of day, so today's date is accepted and yesterday's is
            ' rejected. A text that is not a date skips the past-date test but still requires a
            ' new price.
            If Not txtDataAtualizacaoPreco.Text = vbNullString Then
                If IsDate(txtDataAtualizacaoPreco.Text) Then
                    If DateValue(txtDataAtualizacaoPreco.Text) < DateValue(Now) Then
                        MsgBox("A data para o ajuste do preço não pode ser menor que hoje !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtDataAtualizacaoPreco, False)
                        Exit Function
                    End If
                End If

                If txtNovoPreco.Text = vbNullString Then
                    MsgBox("Coloque um novo preço para o produto ou apague a data de ajuste !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtNovoPreco, False)
                    Exit Function
                End If
            End If

            ' The scheduled menu-visibility date follows the same past-date rule as the price
            ' date.
            If txtDataAtualizacaoNaoExibirnoCardapio.Text <> vbNullString Then
                If IsDate(txtDataAtualizacaoNaoExibirnoCardapio.Text) Then
                    If DateValue(txtDataAtualizacaoNaoExibirnoCardapio.Text) < DateValue(Now) Then
                        MsgBox("A data para alteração a não exibir no cardápio não pode ser menor que hoje !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtDataAtualizacaoNaoExibirnoCardapio, False)
                        Exit Function
                    End If
                End If

                ' When the scheduled flag equals the current flag, the scheduled change would
                ' leave the visibility as it is, so the user must confirm to continue.
                If chkAtualizacaoNaoExibirCardapio.Checked = chkNaoExibirCardapio.Checked Then
                    If chkAtualizacaoNaoExibirCardapio.Checked Then
                        If MsgBox("O produto já esta configurado para não exibir no cardápio, deseja continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                            LimpaeFoco(chkAtualizacaoNaoExibirCardapio, False)
                            Exit Function
                        End If
                    Else
                        If MsgBox("O produto já esta configurado para exibir no cardápio, deseja continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                            LimpaeFoco(chkAtualizacaoNaoExibirCardapio, False)
                            Exit Function
                        End If
                    End If
                End If
            Else
                ' With no scheduled date, the scheduled visibility flag is cleared, so no stale
                ' change is kept.
                chkAtualizacaoNaoExibirCardapio.Checked = False
            End If

            ' UCase makes "t" match as well. A taxed item with a rate of zero, or any text that
            ' converts to zero, is allowed only after the user confirms.
            If Util.Numero.c_double(txtImposto.Text) = 0 And _
              VB.UCase(cbTributo.Text) = "T" Then
                If MsgBox("Produto tributado em 00.00% (verifique se em seu estado é permitido), deseja continuar !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtImposto, False)
                    Exit Function
                End If
            End If

            ' The same confirmation applies to service items ("S") with a zero rate. The message
            ' points to the letter F for tax substitution.
            If Util.Numero.c_double(txtImposto.Text) = 0 And _
              VB.UCase(cbTributo.Text) = "S" Then
                If MsgBox("Alíquota de serviço (ISS) tributado em 00.00% (verifique se em seu estado é permitido), deseja continuar ?" & vbCr & "(Para substituição tributária, use a letra 'F').", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(cbTributo, False)
                    Exit Function
                End If
            End If

            ' On the purchase side, the zero test uses txtReducaoICMS paired with cbTributoCompra.
            If Util.Numero.c_double(txtReducaoICMS.Text) = 0 And _
            VB.UCase(cbTributoCompra.Text) = "T" Then
                If MsgBox("Produto tributado na compra em 00.00%. (Verifique se em seu estado é permitido), deseja continuar !", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtReducaoICMS, False)
                    Exit Function
                End If
            End If

            ' A periodicity that converts to zero, such as "0" or "00", is blanked. This rewrite
            ' stays in place even if a later check fails.
            If txtPeriodicidadeInventario.Text.Trim <> vbNullString Then
                If Util.Numero.c_double(txtPeriodicidadeInventario.Text.Trim) = 0 Then
                    txtPeriodicidadeInventario.Text = vbNullString
                End If
            End If

            ' The two account-plan checks only warn. Filling just one plan is allowed after
            ' confirmation.
            If txtPlano1.Text = vbNullString And _
                txtPlano2.Text <> vbNullString Then
                If MsgBox("Plano de contas 2 preenchido e plano 1 em branco, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtPlano1, False)
                    Exit Function
                End If
            End If

            If txtPlano2.Text = vbNullString And _
                txtPlano1.Text <> vbNullString Then
                If MsgBox("Plano de contas 1 preenchido e plano 2 em branco, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    LimpaeFoco(txtPlano2, False)
                    Exit Function
                End If
            End If

            ' The supplier is required only when this configuration flag is on.
            If UsarCLS.Config_Controle_Fornecedor_Obrigatorio_Cadastro_Produtos = True Then
                If Trim(txtFornecedor.Text) = "" Then
                    MsgBox("Formato inválido: Fornecedor em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtFornecedor, False)
                    Exit Function
                End If
            End If

            ' A non-sellable product must also be marked as hidden from the menu.
            If chkNaoVendavel.Checked And Not chkNaoExibirCardapio.Checked Then
                OutlookPanelProducao.Collapsed = True
                MsgBox("Um produto não vendável deve ser marcado também o campo não exibir no cardápio !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(chkNaoExibirCardapio, False)
                Exit Function
            End If

            ' The promotion dates are checked in three stages: each filled date must parse, both
            ' dates must be filled or both empty, and the start cannot come after the end. The
            ' DateValue comparison is therefore reached only with two valid dates.
            If Not SeVazio(txtPromoDataInicio.Text) Then
                If Not IsDate(txtPromoDataInicio.Text) Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo data início promoção inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtPromoDataInicio, False)
                    Exit Function
                End If
            End If

            If Not SeVazio(txtPromoDataFim.Text) Then
                If Not IsDate(txtPromoDataFim.Text) Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo data fim promoção inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtPromoDataFim, False)
                    Exit Function
                End If
            End If

            If Not SeVazio(txtPromoDataInicio.Text) And SeVazio(txtPromoDataFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo data início promoção foi preenchido, a data fim também deve ser !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtPromoDataFim, False)
                Exit Function
            End If

            If SeVazio(txtPromoDataInicio.Text) And Not SeVazio(txtPromoDataFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo data fim promoção foi preenchido, a data início também deve ser !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtPromoDataInicio, False)
                Exit Function
            End If

            If Not SeVazio(txtPromoDataInicio.Text) And Not SeVazio(txtPromoDataFim.Text) Then
                If DateValue(txtPromoDataInicio.Text) > DateValue(txtPromoDataFim.Text) Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo data início promoção não pode ser maior que a data fim !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtPromoDataInicio, False)
                    Exit Function
                End If
            End If

            ' A field still holding the untouched mask "__:__" skips the time-format test and only
            ' moves focus to chkPromoSegunda. Validation then continues.
            If Not SeVazio(txtPromoHoraInicio.Text) Then
                If txtPromoHoraInicio.Text = "__:__" Then
                    LimpaeFoco(chkPromoSegunda, False)
                Else
                    If Not ValidaTime(txtPromoHoraInicio.Text) Then
                        otlpnlPromocao.Collapsed = True
                        MsgBox("Campo hora início promoção inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtPromoHoraInicio, False)
                        Exit Function
                    End If
                End If
            End If

            ' The end time follows the same mask and format rules as the start time.
            If Not SeVazio(txtPromoHoraFim.Text) Then
                If txtPromoHoraFim.Text = "__:__" Then
                    LimpaeFoco(chkPromoSegunda, False)
                Else
                    If Not ValidaTime(txtPromoHoraFim.Text) Then
                        otlpnlPromocao.Collapsed = True
                        MsgBox("Campo hora fim promoção inválido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        LimpaeFoco(txtPromoHoraFim, False)
                        Exit Function
                    End If
                End If
            End If

            ' The start and end times must be filled together, in the same way as the promotion
            ' dates.
            If Not SeVazio(txtPromoHoraInicio.Text) And SeVazio(txtPromoHoraFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo hora início promoção foi preenchido, a hora fim também deve ser !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtPromoHoraFim, False)
                Exit Function
            End If

            If SeVazio(txtPromoHoraInicio.Text) And Not SeVazio(txtPromoHoraFim.Text) Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo hora fim promoção foi preenchido, a hora início também deve ser !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtPromoHoraInicio, False)
                Exit Function
            End If

            If Not SeVazio(txtPromoHoraInicio.Text) And Not SeVazio(txtPromoHoraFim.Text) Then
                ' The times are compared by TimeValue. For example, a start of 18:00 with an end
                ' of 17:00 is rejected, while equal times are accepted.
                If TimeValue(txtPromoHoraInicio.Text) > TimeValue(txtPromoHoraFim.Text) Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo hora início promoção não pode ser maior que a hora fim !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtPromoHoraInicio, False)
                    Exit Function
                End If
            End If

            ' The 100 limit applies only in percentage mode, so exactly 100% passes. A plain
            ' promotional price has no upper bound here.
            If chkPromoPercentual.Checked And Util.Numero.c_double(txtPromoPreco.Text) > 100 Then
                otlpnlPromocao.Collapsed = True
                MsgBox("Campo preço/desconto não pode ser maior que 100% !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtPromoPreco, False)
                Exit Function
            End If

            ' An enabled promotion needs a price or discount value. An empty value is refused
            ' whatever the percentage mode.
            If chkPromoHabilitado.Checked Then
                If SeVazio(txtPromoPreco.Text) Then
                    otlpnlPromocao.Collapsed = True
                    MsgBox("Campo promoção habilitado, o preço/desconto não pode ficar em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtPromoPreco, False)
                    Exit Function
                End If
            End If

            ' The NCM rules apply only when getPed() is true and the configuration file's
            ' NFe/Habilitado entry is "1". A missing entry reads as "0", which skips them.
            If getPed() And Util.ConfigFile.Ler("NFe", "Habilitado", "0", Util.ConfigFile.file) = "1" Then
                If txtNCM.Text = "" Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("Código NCM não pode ficar em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtNCM, False)
                    Exit Function
                End If

                ' A filled NCM that converts to zero, such as "00000000", is still rejected.
                If Util.Numero.c_double(txtNCM.Text) = 0 Then
                    OutlookPanelFiscal.Collapsed = True
                    MsgBox("Código NCM não pode ser zero !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtNCM, False)
                    Exit Function
                End If
            End If

            ' A filled WISR line must not convert to zero. It also cannot be set for a composite
            ' product.
            If txtLinhaWisr.Text <> "" Then
                If Util.Numero.c_double(txtLinhaWisr.Text) = 0 Then
                    OutlookPanelIntegracao.Collapsed = True
                    MsgBox("Linha wisr não pode ser zero !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtLinhaWisr, False)
                    Exit Function
                End If

                If chkProdutoComposto.Checked = True Then
                    OutlookPanelIntegracao.Collapsed = True
                    MsgBox("Produto é composto não pode entrar na WISR (Lina wisr) !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtLinhaWisr, False)
                    Exit Function
                End If
            End If

            ' This assignment is reached only after every check above has passed or been
            ' confirmed.
            ValidaCampo = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

#End Region

End Class
