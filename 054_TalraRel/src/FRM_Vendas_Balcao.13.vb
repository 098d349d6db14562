' This part of the counter-sales form turns a numeric function code typed into txtInputDado into
' an action, fits the layout to the window width, shows fiscal-mode alerts, sends item lines to
' the customer pole display, and handles menu items for reprints, the summary, promoters, X
' reading, Z reduction and the type 60 master report. Most menu paths first call
' ValidaEmDigitacao(False) and stop when it returns False, and end with LimpaeFoco on the input
' box. ComCLS.UsandoECF, set in frmAlerta from ModoContingencia and FuncoesDados.getPed, decides
' whether ECF-only work such as Z reduction is allowed. Exceptions are caught in every method here
' and are either shown in a message box or dropped.
Imports ClassesDraveDex
Imports System.Math
Imports Telas.FrmSearch
Imports RenbeTia
Imports System.Threading.Thread
Imports SegurancaSelleRio.CriptoHash
Imports CalendarioDraveDex
Imports EmissorEletronico
Imports System.Data.SqlClient
Imports GalreVia




Imports ClassesDraveDex.ClassTEF
Imports Util.Conversoes

Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    '//_____________________________________________
    Private Sub AnalisaFuncao() '//Executando uma função
        ' Dispatches the code typed in txtInputDado to a screen, printer or TEF action; it is
        ' shared by the keyboard entry and several menu paths, which call the same helpers
        ' (ReducaoZ, ReimpressaoCaixasAntigos, AnalisaMais).
        Try
            ' While a cancellation is being processed any typed code is ignored, and the input box
            ' and prompt are left untouched.
            If FuncoesDados.processandoCancalemto Then Exit Sub
            Dim CharVal As String
            CharVal = txtInputDado.Text
            ' The text is read into CharVal before the prompt is reset to "Código" (length 14), so
            ' the dispatch works on what the operator typed.
            FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)


            ' Matching is on the exact numeric value, so "40" reaches ReducaoZ while 40.5 or a
            ' code with no branch, such as 2 or 13, falls to Case Else.
            Select Case Converters.CDbl2(CharVal)

                Case 0 '//Gaveta   

                    FuncoesDados.GavetaDinheito(True)

                Case 1 '//Menu

                    CtrlAMenu()

                Case 3 '//CancelaVenda

                    ' Codes 3, 8, 12, 36, 38, 42 and 43 give the "not in this configuration"
                    ' message; 6, 7, 10, 11 and 14 give "not yet available"; none of them change
                    ' any state.
                    MsgBox("Função não existente nessa configuração!", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 4 '//Caixa fecha

                    CaixaFechaCtrlF()

                Case 5 '//Cardapio

                    AbreCardapio()

                Case 6

                    MsgBox("Função ainda não disponivel!", MsgBoxStyle.Exclamation, Config.paf_nome)


                Case 7

                    MsgBox("Função ainda não disponivel!", MsgBoxStyle.Exclamation, Config.paf_nome)


                Case 8

                    MsgBox("Função não existente nessa configuração!", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 9

                    FuncoesDados.TelaVisualizaCupons("CUPONS CAIXA FECHADO", False)

                Case 10 '//Teclado rapido

                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 11 '//TCD

                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 12 '//Termina Cupom

                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 14 '//Log off

                    MsgBox("Função ainda não disponivel !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 15 '//Conta Assinada

                    ContaAssinadaMenu()

                Case 22 '//Remove 

                    CaixaRemove()

                Case 23 '//Produtos por hora

                    FuncoesDados.TelaVisualizaProdutoHora(True)

                Case 29 '// TEF Administrativo Discado

                    ' Code 29 needs only the TEF licence, while codes 30 and 34 are also refused
                    ' when a dedicated TEF is configured.
                    If FuncoesDados.Licenca_TEF = False Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If

                    ' The input is cleared and the prompt reset again before the TEF menu opens,
                    ' so the screen is ready when the TEF dialog returns.
                    FuncoesDados.LimpaeFoco(txtInputDado, True)
                    FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    MenuTEFADM("GPDiscado")

                Case 30 '// TEF Transação Cancelamento Discado

                    If FuncoesDados.Licenca_TEF = False Or Config.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If

                    FuncoesDados.LimpaeFoco(txtInputDado, True)
                    FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    MenuTEFCancelamento("GPDiscado")

                Case 31 '//Cupons local

                    FuncoesDados.TelaVisualizaCupons("CUPONS LOCAL", False)

                Case 33 '//Ultimo cupom

                    FuncoesDados.TelaVisualizaCupons("ULTIMO CUPOM", False)

                Case 34 '// TEF Administrativo Hipercard

                    If FuncoesDados.Licenca_TEF = False Or Config.Config_Perifericos_TEF_Dedicado Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If

                    FuncoesDados.LimpaeFoco(txtInputDado, True)
                    FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    MenuTEFADM("Hipercard")

                Case 35 '// TEF Transação Cancelamento Hipercard

                    ' Code 35 uses the opposite dedicated-TEF test from code 34: it is refused
                    ' when Config_Perifericos_TEF_Dedicado is False.
                    If FuncoesDados.Licenca_TEF = False Or Config.Config_Perifericos_TEF_Dedicado = False Then
                        MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If

                    FuncoesDados.LimpaeFoco(txtInputDado, True)
                    FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    MenuTEFCancelamento("Hipercard")

                Case 36 '//Fechar cupom vincula pagamento com ticket

                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 37 '//Funcoes ECF

                    AnalisaMais()

                Case 38

                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 39 ';//Leitura X ECF

                    FuncoesDados.RelatorioLeituraX(txtInputDado)

                Case 40 ';//Reducao Z

                    ReducaoZ()

                Case 41 ';//Programa ECF-IF

                    EscolhePrograma()

                Case 42 ';//Relatório tipo 60 analítico ECF

                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 43 ';//Relatório tipo 60 mestre ECF

                    MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Case 44 '//Resumo

                    FuncoesDados.TelaVisualizaResumo(True)

                Case 51 '//MESA

                    ClickTelaMesa(False)

                Case 52 '//CARTAO                

                    ClickTelaCartao(False)

                Case 53 '//ENTREGA                

                    ClickTelaEntrega()

                Case 60 '//Valida executável do TEF

                    FuncoesDados.ValidaExecutavelTEF()

                Case 61 '//testa ping IP localhost

                    FuncoesDados.ValidaPingIP("", False)

                Case 62 '//testa ping IP sellerio

                    FuncoesDados.ValidaPingIP("www.suporte-pdv.example", False)

                Case 63 '//testa ping IP google

                    FuncoesDados.ValidaPingIP("www.google.com.br", False)

                Case 96 '//TEAM VIEWER

                    FuncoesDados.CallAplicativoRemoto()

                Case 97 '//Licenca

                    FuncoesDados.TelaLicenca()

                Case 98 '//Reimpressao de fechamentos

                    ReimpressaoCaixasAntigos()

                Case 99 '//Relatorios descritivos

                    FuncoesDados.TelaRelatoriosDescritivos(True, False)

                Case 100 '//Sobre

                    FuncoesDados.TelaSobre()

                Case Else

                    MsgBox("Função inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)

            End Select


        Catch ex As Exception
            ' Any error from the called screen or device is shown only as its raw message; the
            ' input box is not restored here.
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Each time the form is activated it takes focus back, for example after a child screen
    ''' closes.
    ''' </summary>
    Private Sub FRM_Vendas_Balcao_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated

        Me.Focus()

    End Sub

    ''' <summary>
    ''' Maximizes the form, refreshes the alert label and then lays out the product list for wide
    ''' (over 820 pixels) or narrow windows.
    ''' </summary>
    Private Sub MaximizarJanela()


        ' FrmEvento runs only when the form was not already maximized; the assignment below
        ' repeats unconditionally so later steps always see a maximized window.
        If Me.WindowState <> FormWindowState.Maximized Then

            Me.WindowState = FormWindowState.Maximized

            FrmEvento()

        End If


        Me.WindowState = FormWindowState.Maximized

        frmAlerta()

        If Me.Width > 820 Then

            Panel2.Width = 556

            ' The header labels are chained so each Left is the previous label's Left plus Width;
            ' with lstProduto 1000 pixels wide, Col_Produto becomes 400 and lblColQtd starts 400
            ' pixels past lblProduto.Left.
            Col_Produto.Width = Convert.ToInt32(lstProduto.Width * 0.4)
            lblProduto.Width = Col_Produto.Width
            lblColQtd.Left = lblProduto.Left + lblProduto.Width
            lblPreco.Left = lblColQtd.Left + lblColQtd.Width
            lblValor.Left = lblPreco.Left + lblPreco.Width
            lblItem.Left = lblValor.Left + lblValor.Width
            lblUnidade.Left = lblItem.Left + lblItem.Width

            lblExibicao.Appearance.Font = New Font("Arial", 20, FontStyle.Bold)
            lblOperacoes.Appearance.Font = New Font("Arial", 20, FontStyle.Bold)

            pctLogotipo.SizeMode = PictureBoxSizeMode.CenterImage

        Else

            Panel2.Width = 262

            ' In a narrow window the product column is fixed at 160 and the chain starts right
            ' after lblCodigo.
            Col_Produto.Width = 160
            lblProduto.Left = lblCodigo.Left + lblCodigo.Width
            lblProduto.Width = Col_Produto.Width
            lblColQtd.Left = ColCodigo.Width + lblProduto.Width
            lblPreco.Left = lblColQtd.Left + lblColQtd.Width
            lblValor.Left = lblPreco.Left + lblPreco.Width
            lblItem.Left = lblValor.Left + lblValor.Width
            lblUnidade.Left = lblItem.Left + lblItem.Width
            ' The last label takes whatever width remains in the list, e.g. a 600-pixel list with
            ' lblUnidade.Left at 520 leaves it 80 pixels.
            lblUnidade.Width = lstProduto.Width - lblUnidade.Left

            lblExibicao.Appearance.Font = New Font("Arial", 14, FontStyle.Bold)
            lblOperacoes.Appearance.Font = New Font("Arial", 14, FontStyle.Bold)

            pctLogotipo.SizeMode = PictureBoxSizeMode.Zoom

        End If


    End Sub

    ''' <summary>
    ''' Decides between ECF and non-ECF mode and sets lblAlerta to warn about homologation, manual
    ''' note entry or contingency.
    ''' </summary>
    Private Sub frmAlerta()

        Try


            ' Contingency always forces ECF mode and marks the ECF as not OK; otherwise ECF mode
            ' is switched off only when getPed returns True, and it keeps its earlier value when
            ' getPed returns False.
            If ModoContingencia Then
                ComCLS.UsandoECF = True
                ECF_OK = False
            Else


                If FuncoesDados.getPed() Then
                    ComCLS.UsandoECF = False

                End If
            End If

            If ComCLS.UsandoECF = False Then
                lblAlerta.Visible = False

                ' The homologation check runs only when NF-e is issued, the terminal is not a
                ' launch terminal and the mode is neither table nor buffet launching; in every
                ' other non-ECF case the method leaves with the alert hidden.
                If ComCLS.nfe_Emite = True And FuncoesDados.Licenca_Terminal_Lancamento = False And Config.MODO_SISTEMA <> ModoSistema.LancamentosMesa And Config.MODO_SISTEMA <> ModoSistema.LancamentoServicoBuffet Then


                    ' The store number is joined into the SQL text; the flag comes back in
                    ' ComCLS.Retorno1, and an empty value is skipped because CBool of an empty
                    ' string throws.
                    If ComCLS.ProcuraCampoBD("Homologacao", "", FuncoesDados.ConexaoFuncoesDados, "SELECT Homologacao FROM NFe WHERE [Loja] = " & ConfigLoja, False) = True Then
                        If ComCLS.Retorno1 <> "" Then
                            If CBool(ComCLS.Retorno1) Then
                                lblAlerta.Visible = True
                                lblAlerta.Text = "Nota fiscal eletrônica em modo de Homologação."
                            End If
                        End If
                    End If

                Else
                    Exit Sub
                End If
            Else

                ' With a working ECF only manual note entry shows the alert; the contingency text
                ' is stored but the label stays hidden.
                If ECF_OK = True Then
                    If TipoVenda = "LancamentoManual" Then
                        lblAlerta.Visible = True
                        lblAlerta.Text = "Modo de Lançamento de Notas Manuais"
                    Else
                        lblAlerta.Visible = False
                        lblAlerta.Text = "Tela para lançamento de itens em modo de contingência!"
                    End If


                Else
                    ' With the ECF not OK the label is shown only in contingency, with whatever
                    ' text it already holds.
                    If ModoContingencia Then
                        lblAlerta.Visible = True
                    End If

                End If

            End If


        Catch ex As Exception
            ' Errors are passed to both MontaMsgErro and MontaInsertErro, so the form still
            ' finishes loading.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Formats a product, unit price and quantity into two lines for the customer pole display
    ''' chosen in Config_Perifericos_Display_Torre.
    ''' </summary>
    Private Sub PreparaDisplay(Produto As String, Preco As String, Quantidade As String)

        Try

            Dim txtLinha1 As String = Nullo
            Dim txtLinha2 As String = Nullo

            Select Case UCase(Config.Config_Perifericos_Display_Torre)

                Case "GRADUAL", "WILBOR"
                    txtLinha1 = Converters.crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    txtLinha2 = Converters.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & Converters.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)


                Case "GERTEC", "GERTEC USB"

                    '//16 digitos - 9600 8 n 1 - Linha unica

                    txtLinha1 = Converters.crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    txtLinha2 = Converters.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & Converters.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)

                Case "ELO", "LOGIC CONTROLS"

                    txtLinha1 = Converters.crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    txtLinha2 = Converters.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & Converters.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)


                Case "BEMATECH VC-10", "BEMATECH POSTOUCH"

                    txtLinha1 = Converters.crtTextoFixo(Mid(Produto, 1, 20), 20, 1)
                    txtLinha2 = Converters.crtTextoFixo(FormatNumber(Quantidade, 3) & " x ", 10, 1) & Converters.crtTextoFixo(FormatNumber(Preco, 2), 10, 3)


            End Select

            ' A display model not listed leaves both lines at Nullo; nothing is sent when both
            ' lines are empty.
            If txtLinha1 <> "" Or txtLinha2 <> "" Then
                CustomerDisplay.EnviaDisplayCliente(txtLinha1, txtLinha2)
            End If


        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnMenuReimprimeFechamentos_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuReimprimeFechamentos.ItemClick
        Try
            ReimpressaoCaixasAntigos()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shared by the menu button and function code 98: it opens the reprint screen for old cash
    ''' closings only when no entry is in progress.
    ''' </summary>
    Private Sub ReimpressaoCaixasAntigos()
        '//Verifica se existe lançamentos em digitação
        Try

            ' When an entry is in progress the input box only regains focus; it is not cleared.
            If ValidaEmDigitacao(False) = False Then
                txtInputDado.Focus()
                Exit Sub
            End If

            TelaReimprimeFechamentosCaixas(True)
            LimpaeFoco(txtInputDado, False)


        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuVisualizaResumo_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuVisualizaResumo.ItemClick
        Try
            FuncoesDados.TelaVisualizaResumo(True)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same guard as the reprint path: the promoter screen opens only when no entry is in progress,
    ''' then the input box is cleared and focused.
    ''' </summary>
    Private Sub btnMenuControle_Promoters_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuControle_Promoters.ItemClick


        Try
            If ValidaEmDigitacao(False) = False Then
                txtInputDado.Focus()
                Exit Sub
            End If


            TelaVisualizaPromoters(True)
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The menu path checks for an entry in progress before the X reading, which the function code
    ''' 39 path does not do.
    ''' </summary>
    Private Sub btnMenuFLeituraX_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFLeituraX.ItemClick
        Try

            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If


            RelatorioLeituraX(txtInputDado)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnMenuFReducaoZ_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFReducaoZ.ItemClick
        Try

            ReducaoZ()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the Z reduction, which needs no entry in progress, ECF mode, and Yes on two
    ''' confirmations whose default button is No.
    ''' </summary>
    Private Sub ReducaoZ()
        Try

            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            If ComCLS.UsandoECF = False Then

                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtInputDado, False)
                Exit Sub

            End If

            If MsgBox("Deseja efetuar a Redução Z ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If


            If MsgBox("Tem ABSOLUTA certeza que deseja efetuar a Redução Z ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If


            ' The current time goes through Converters.CHora2 before being passed; a True result
            ' closes the form through FrmClose(True) and nothing else runs here.
            If UsarECF.EmiteValidaZ(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, Converters.CHora2(CStr(Now)), Config.ConexaoDados, Config.ConsultaNomePC(), ConfigLoja, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.ConexaoDadosLocal, True, Config.TerminalNumero, Config.CaixaNumero, ComCLS.comTempECF, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConfigUsuarioNome, False, False) Then

                FrmClose(True)

                Exit Sub
            End If

            ' On a False result a RetornoErro of "SEM ERRO" (any letter case) only refocuses the
            ' input; any other value shows the Z reduction error first.
            If UCase(UsarECF.RetornoErro) = "SEM ERRO" Then
                LimpaeFoco(txtInputDado, False)
            Else
                MsgBox("Erro ao efetuar redução Z !", MsgBoxStyle.Critical, Config.paf_nome)
                LimpaeFoco(txtInputDado, False)
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Generates the type 60 master file through UsarECF after the entry-in-progress check; unlike
    ''' ReducaoZ it does not test ComCLS.UsandoECF, and function code 43 does not reach it.
    ''' </summary>
    Private Sub btnMenuFRelatorioTipo60Mestre_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnMenuFRelatorioTipo60Mestre.ItemClick
        Try


            If ValidaEmDigitacao(False) = False Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            ' On failure the method leaves right after the message, without clearing or refocusing
            ' the input box.
            If UsarECF.Relatorio60MECF(Config.Config_Perifericos_Modelo_ECF, Config.Config_Perifericos_Serie_ECF, ComCLS.comTempECF, Config.ConfigEstado) = False Then

                MsgBox("Erro ao gerar relatório tipo 60 mestre !", MsgBoxStyle.Critical, "ECF")
                Exit Sub

            Else
                MsgBox("Arquivo tipo 60 mestre gerado !", MsgBoxStyle.Information, "ECF")
            End If

            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
