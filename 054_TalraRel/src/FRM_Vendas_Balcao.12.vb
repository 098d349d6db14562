' Handles part of the counter-sale form: moving a pending counter order onto an empty table or
' card, saving the selected product row, recalculating totals after product or quantity edits, and
' the menu actions that leave for another sale screen or start a cash withdrawal. ComCLS.FrmVenda
' holds the name of the current sale screen and links these parts. The transfer code switches it
' back and forth between the counter and the target. The menu code sets it just before closing.
' CapturaSetor and RecuperaSetor read its first word to set aside the selected sector and put it
' back around the sector picker.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports TecladoTouch
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.claSetores
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util
Imports RenroNex
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Image index of the row saved by Armazena_Linha. Limpa_Linha does not reset it, so it keeps
    ''' the earlier row's value until GetLstImage overwrites it.
    ''' </summary>
    Private Image_Index As Integer

    ''' <summary>
    ''' Moves the pending counter sale in arzMesa onto the table (goTable True) or card typed in
    ''' txtInputDado. It returns True only after the database move, the optional fraction repricing
    ''' and the order printing all succeed. Any early exit or exception returns False, and the
    ''' Finally block still resets ComCLS.FrmVenda to "Balcão" and refocuses the input on every
    ''' path.
    ''' </summary>
    Private Function TransfereBalcao(ByVal goTable As Boolean) As Boolean

        Try

            Dim Operadora As String

            TransfereBalcao = False

            ' Blank or whitespace-only input ends the function without any message.
            If Trim(txtInputDado.Text) = "" Then
                TransfereBalcao = False
                Exit Function
            End If

            ' FrmVenda is switched to the target screen first, so ValidaNumeroMC and the messages
            ' below check and name the number as a table or card rather than as a counter sale.
            If goTable = True Then
                ComCLS.FrmVenda = "Mesa"
            Else
                ComCLS.FrmVenda = "Cartão"
            End If

            If ComCLS.ValidaNumeroMC(txtInputDado.Text, True, ComCLS.FrmVenda) = False Then
                TransfereBalcao = False
                Exit Function
            End If

            ' The target must be free: a nonzero result from either the counter check or the
            ' grouped-number check means it is in use. The two messages differ only in gender
            ' agreement, "ocupada" for a table and "ocupado" for a card.
            If CDbl2(ComCLS.ValidaContadorMaximo(Config.ConexaoDados, Me.txtInputDado.Text)) <> 0 Or CDbl2(ComCLS.ValidaNumeroAgrupada(Config.ConexaoDados, Me.txtInputDado.Text)) <> 0 Then
                If goTable = True Then
                    MsgBox("A transferência é inválida, " & VB.LCase(ComCLS.FrmVenda) & Space(1) & txtInputDado.Text & " está ocupada !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                Else
                    MsgBox("A transferência é inválida, " & VB.LCase(ComCLS.FrmVenda) & Space(1) & txtInputDado.Text & " está ocupado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If


            ' On Yes, FrmVenda goes back to "Balcão" because the cancel and transfer steps below
            ' act on the counter sale. On No, nothing has been changed yet.
            If MsgBox("Transferir para " & VB.LCase(ComCLS.FrmVenda) & Space(1) & txtInputDado.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                ComCLS.FrmVenda = "Balcão"
            Else
                TransfereBalcao = False
                Exit Function
            End If

            ' Operadora is the reason text passed to NumeroCancelaConta below.
            If goTable = True Then
                Operadora = "TRANSFERENCIA DE BALCAO PENDENTE PARA MESA VAZIA"
            Else
                Operadora = "TRANSFERENCIA DE BALCAO PENDENTE PARA CARTAO VAZIO"
            End If


            ' The open fiscal receipt is cancelled before any database change, so a failure here
            ' leaves the sale data untouched.
            If CancelaCupomFiscal() = False Then
                MsgBox("Erro ao cancelar o cupom fiscal aberto !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            ' Only a pending counter sale goes through NumeroCancelaConta for arzMesa before its
            ' items are moved.
            If arzBalcaoPendente = True Then
                If ComCLS.NumeroCancelaConta(Config.ConexaoDadosLocal, Config.ConexaoDados, arzMesa, Operadora, Config.ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, Now, Config.ConfigDataCaixa, False, Config.CaixaNumero, "Balcao", True) = False Then
                    TransfereBalcao = False
                    Exit Function
                End If
            End If


            ' The stored procedure takes the source number arzMesa first and then the target
            ' number, both formatted by crtNumero.
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute Transfere_Balcao_Para_Mesa " & crtNumero(arzMesa) & "," & crtNumero(txtInputDado.Text)) = False Then
                TransfereBalcao = False
                Exit Function
            End If

            ' From here on the sale belongs to the target, so FrmVenda again names the table or
            ' card for the repricing and printing calls.
            If goTable = True Then
                ComCLS.FrmVenda = "Mesa"
            Else
                ComCLS.FrmVenda = "Cartão"
            End If

            If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
                If DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute SetMaiorPrecoVendaFracionada " & crtNumero(txtInputDado.Text)) = False Then
                    TransfereBalcao = False
                    Exit Function
                End If
            End If

            ' Finalizes and prints the order on the target number. A False result stops before the
            ' screen is cleared, so the counter screen still shows the old sale.
            If ComCLS.FinalizaImprimePedido(Config.ConexaoDados, txtInputDado.Text, True, 4, Config.Config_Conta_Imprime_Cupom_Senha_Expandido, Config.Config_Vendas_Nao_Imprimir_ProdutosF3, Config.TerminalNumero, ComCLS.FrmVenda, ComCLS.UsandoTouch,,,,,,,,, Config.ConfigUsuarioNome, ClasseFuncoesGerais.ConfigLoja, , ComCLS.ComPrint, 0, 0, 0, "", "", Me.SetorSelecionado, True, "") = False Then
                TransfereBalcao = False
                Exit Function
            End If

            ComCLS.FrmVenda = "Balcão"

            ' The extra parentheses pass arzBalcaoPendente as an expression, so even a ByRef
            ' parameter in ZeraTela cannot change the variable itself.
            ZeraTela((arzBalcaoPendente))

            MsgBox("Transferência efetuada !", MsgBoxStyle.Information, Config.paf_nome)

            Return True

        Catch ex As Exception
            ' Exceptions are only shown, and the function then returns its default False.
            MsgBox(ex.Message)
        Finally
            ComCLS.FrmVenda = "Balcão"
            LimpaeFoco(txtInputDado)
        End Try

    End Function

    Private Sub Limpa_Linha()
        '**********************************************************************************************
        'Objetivo: Limpar as variaveis globais
        '**********************************************************************************************
        Try
            Codigo = ""
            Quantidade = ""
            Contador = ""
        Catch ex As Exception
        End Try

    End Sub

    Private Function Armazena_Linha() As Boolean
        '**********************************************************************************************
        'Objetivo: Armazenar informações do item ListView, caso precise voltar ao estado imediatamente anterior
        '**********************************************************************************************
        Try
            Dim Indice As Integer

            ' Clearing first means an empty list leaves Codigo, Quantidade and Contador blank
            ' rather than holding values from a previous row.
            Limpa_Linha()

            If lstProduto.Items.Count = 0 Then
                Return False
            End If

            ' Values come from the selected row: column -1 as passed for the code, column 2 for
            ' the quantity and column 6 for the counter.
            Indice = GetLstIndex(lstProduto)

            Codigo = GetLstTexto(lstProduto, Indice, -1)
            Quantidade = GetLstTexto(lstProduto, Indice, 2)
            Contador = GetLstTexto(lstProduto, Indice, 6)
            Image_Index = GetLstImage(lstProduto, Indice)

            ' Any exception is shown and logged, and the function then returns its default False.
            Armazena_Linha = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Function ProdutoMudaFRM() As Boolean
        Try
            ' If the product change is rejected, the totals are not recalculated.
            If FuncaoMudaProduto(lstProduto, arzMesa) = False Then
                Return False
            End If
            ' The combo discount must be computed first, because its ValorCombos total is passed
            ' into the totals calculation. If comboDesconto is Nothing, the access throws, the
            ' error is shown and logged, and the function returns False.
            CalculaDescontoCombo(comboDesconto, lstProduto, ,, , , lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)
            If PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, , , , ComCLS.DescontoTrocaFidelidade) = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function QuantidadeMudaFRM() As Boolean

        Try

            ' Follows the same sequence as ProdutoMudaFRM, but the quantity change also receives
            ' the happy-hour card setting and the sale's GUID as a string. The combo discount is
            ' again computed before the totals for the same reason.
            If FuncaoMudaQuantidade(lstProduto, arzMesa, Config.Config_Cartao_Happy_Hour, GuidVendaGravar.ToString) = False Then
                Return False
            End If

            CalculaDescontoCombo(comboDesconto, lstProduto,,,,,lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)
            If PropertyCalculaNumero(arzMesa, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, 0, comboDesconto.Resumo.ValorCombos, , , , ComCLS.DescontoTrocaFidelidade) = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

#Region " Menu "

    ''' <summary>
    ''' Delegates to ClickTelaMesa and drops any exception, so a failure leaves the form open with
    ''' no message.
    ''' </summary>
    Private Sub btnMenuTelaMesa_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuTelaMesa.ItemClick
        Try
            ClickTelaMesa()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Leaves for the table screen. When the user has table sectors, the current sector is set
    ''' aside before the picker, and cancelling the picker restores it and keeps this form open.
    ''' With no sectors, the global selection is cleared. FrmVenda and UsandoTouch are set before
    ''' Close, so they hold the chosen screen and input mode once this form is gone.
    ''' </summary>
    Private Sub ClickTelaMesa(Optional ByVal touch As Boolean = False)
        Try
            ' A pending typed entry blocks leaving; the input is cleared and refocused instead.
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            Dim setores As List(Of SetorTO) = DalSetores.ListarSetores("Mesa", Config.ConfigUsuarioCodigo)

            If setores.Count > 0 Then
                CapturaSetor(ComCLS.FrmVenda)
                If TelaSeletorVenda(True, Me, True, setores) = False Then
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                GlobaisSetores.SetorSelecionado = Nothing
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Mesa"
            ComCLS.UsandoTouch = touch
            ' The timer is stopped before closing so its Tick does not run on the hidden form.
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnMenuTelaCartao_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuTelaCartao.ItemClick
        Try
            ClickTelaCartao()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as ClickTelaMesa, using the card sectors and the "Cartão" screen name.
    ''' </summary>
    Private Sub ClickTelaCartao(Optional ByVal touch As Boolean = False)
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            Dim setores As List(Of SetorTO) = DalSetores.ListarSetores("Cartão", Config.ConfigUsuarioCodigo)
            If setores.Count > 0 Then
                CapturaSetor(ComCLS.FrmVenda)
                If TelaSeletorVenda(True, Me, True, setores) = False Then
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                GlobaisSetores.SetorSelecionado = Nothing
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Cartão"
            ComCLS.UsandoTouch = touch
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnMenuTelaEntrega_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuTelaEntrega.ItemClick
        Try
            ClickTelaEntrega()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Leaves for delivery without a sector picker. RecuperaSetor first puts back any sector set
    ''' aside for the current screen and repaints. FrmVenda then becomes "Entrega", with touch input
    ''' off.
    ''' </summary>
    Private Sub ClickTelaEntrega()
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            RecuperaSetor(ComCLS.FrmVenda)
            ComCLS.FrmVenda = "Entrega"
            ComCLS.UsandoTouch = False
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Behaves the same as ClickTelaMesa(True).
    ''' </summary>
    Private Sub ClickTelaMesaTouch()
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            Dim setores As List(Of SetorTO) = DalSetores.ListarSetores("Mesa", Config.ConfigUsuarioCodigo)
            If setores.Count > 0 Then
                CapturaSetor(ComCLS.FrmVenda)
                If TelaSeletorVenda(True, Me, True, setores) = False Then
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                GlobaisSetores.SetorSelecionado = Nothing
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Mesa"
            ComCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Behaves the same as ClickTelaCartao(True).
    ''' </summary>
    Private Sub ClickTelaCartaoTouch()
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            Dim setores As List(Of SetorTO) = DalSetores.ListarSetores("Cartão", Config.ConfigUsuarioCodigo)
            If setores.Count > 0 Then
                CapturaSetor(ComCLS.FrmVenda)
                If TelaSeletorVenda(True, Me, True, setores) = False Then
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                GlobaisSetores.SetorSelecionado = Nothing
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Cartão"
            ComCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Counter touch variant: it uses the counter sectors and sets FrmVenda to "Balcão Touch",
    ''' whose first word CapturaSetor and RecuperaSetor read as "BALCÃO".
    ''' </summary>
    Private Sub ClickTelaBalcaoTouch()
        Try
            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            Dim setores As List(Of SetorTO) = DalSetores.ListarSetores("Balcão", Config.ConfigUsuarioCodigo)
            If setores.Count > 0 Then
                CapturaSetor(ComCLS.FrmVenda)
                If TelaSeletorVenda(True, Me, True, setores) = False Then
                    RecuperaSetor(ComCLS.FrmVenda)
                    Exit Sub
                End If
            Else
                GlobaisSetores.SetorSelecionado = Nothing
            End If
            Me.Hide()
            ComCLS.FrmVenda = "Balcão Touch"
            ComCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Moves the global selected sector into m_setorVenda and clears the global, so the sector
    ''' picker starts empty. telaMenu is FrmVenda's first word in upper case when FrmVenda has a
    ''' space after position 0, otherwise tela in upper case; for example, "Balcão Touch" gives
    ''' "BALCÃO", and "BALCÃO TOUCH" contains it. Every caller here passes ComCLS.FrmVenda, so the
    ''' Contains test holds in each of those calls, and only a missing sector skips the step.
    ''' </summary>
    Private Sub CapturaSetor(tela As String)
        Dim telaMenu As String

        If ComCLS.FrmVenda.IndexOf(" ") > 0 Then
            telaMenu = ComCLS.FrmVenda.Substring(0, ComCLS.FrmVenda.IndexOf(" ")).ToUpper()
        Else
            telaMenu = tela.ToUpper()
        End If

        If tela.ToUpper.Contains(telaMenu) AndAlso GlobaisSetores.SetorSelecionado IsNot Nothing Then
            m_setorVenda = GlobaisSetores.SetorSelecionado
            GlobaisSetores.SetorSelecionado = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Reverses CapturaSetor. The saved sector is put back only if its Tela equals telaMenu, for
    ''' example "MESA" when FrmVenda is "Mesa", and m_setorVenda is then emptied. PintaTela runs
    ''' whenever the Contains test passes, even when nothing was restored.
    ''' </summary>
    Private Sub RecuperaSetor(tela As String)
        Dim telaMenu As String

        If ComCLS.FrmVenda.IndexOf(" ") > 0 Then
            telaMenu = ComCLS.FrmVenda.Substring(0, ComCLS.FrmVenda.IndexOf(" ")).ToUpper()
        Else
            telaMenu = tela.ToUpper()
        End If

        If tela.ToUpper.Contains(telaMenu) Then

            If m_setorVenda IsNot Nothing AndAlso m_setorVenda.Tela = telaMenu Then
                GlobaisSetores.SetorSelecionado = m_setorVenda
                m_setorVenda = Nothing
            End If
            PintaTela()
        End If
    End Sub

    ''' <summary>
    ''' Starts a cash withdrawal. It is refused in contingency mode, while an entry is being typed,
    ''' in PDV mode when ValidaLigadoECF reports False, or when the SANGRIA password screen fails.
    ''' </summary>
    Private Sub btnMenuSangria_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuSangria.ItemClick
        Try
            If ModoContingencia Then
                MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If Config.MODO_SISTEMA = ModoSistema.PDV Then
                If UsarECF.ValidaLigadoECF(Config.Config_Perifericos_Modelo_ECF, False, True) = False Then
                    MsgBox("Operação não disponível para o modo emergencial!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
            End If

            If TelaPassword(False, "SANGRIA", "Visualizar") = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' The status area switches to "Sangria" with the code 8 passed as given.
            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Sangria", 8, , False)

            LimpaeFoco(txtInputDado, False)
            ' DoEvents lets the status change and the cleared input paint before the drawer calls
            ' run.
            Application.DoEvents()

            GavetaDinheito(False)
            ControleGaveta()

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
