' Handles the form's menu and label actions: the open-movement summary, closing the till,
' reprinting past closings, the Sangria and Troco Extra input modes, till removal, Redução Z on
' the ECF and the DAV report of the fiscal menu. Most actions first call ValidaEmDigitacao and
' stop when it returns False, and most end with LimpaeFoco on txtInputDado so typing returns to
' the entry box. Each handler catches its own exceptions and logs them through
' ComCLS.cErro.GravaLogErro instead of raising them. The form closes through CloseFRM, and
' FormClosing then restores the shared online stock setting.
Imports System.Data.SqlClient
Imports MenuPAF
Imports Integracao.Sat
Imports ClassesMisterChefNet.Integracao
Imports ClassesMisterChefNet.IntegracaoTef
Imports System.Threading

Imports Fidelidade
Imports ProcPAF
Imports ClasseCategoriasProduto
Imports ClassePDV_Venda

Imports GalreVia
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet
Imports Util.Conversoes

Partial Public Class FRM_Orcamento

    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Pairs a value with the item shown for it, both held as untyped Object. The parameterless
    ''' constructor leaves both as Nothing.
    ''' </summary>
    Private Class ItemCombo

        Private _valueMember As Object
        Private _displayMember As Object

        Public Sub New()
            _valueMember = Nothing
            _displayMember = Nothing
        End Sub

        Public Sub New(valueMember As Object, displayMember As Object)
            _valueMember = valueMember
            _displayMember = displayMember
        End Sub

        Public Property ValueMember() As Object
            Get
                ValueMember = _valueMember
            End Get
            Set(ByVal value As Object)
                _valueMember = value
            End Set
        End Property

        Public Property DisplayMember() As Object
            Get
                DisplayMember = _displayMember
            End Get
            Set(ByVal value As Object)
                _displayMember = value
            End Set
        End Property

    End Class

#Region "***** ROTINAS DE MENU *****"

    ''' <summary>
    ''' EmiteMovimentoAbertoMC builds the till's open-movement text into ComCLS.TextoCaixaECF. That
    ''' text is printed as a management report only when it is not blank, so a blank text skips
    ''' printing and shows no message. The error box appears only when printing is tried and
    ''' ImprimeRelatorioGerencialECF returns False.
    ''' </summary>
    Private Sub btnMenuResumo_Movimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuResumo_Movimento.ItemClick
        Dim StatusCaixa As String
        Try

            StatusCaixa = ComCLS.EmiteMovimentoAbertoMC(Config.ConexaoDados, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", ComCLS.FrmVenda, Config.Config_Perifericos_Modelo_ECF)
            If Trim(ComCLS.TextoCaixaECF) <> "" AndAlso Not UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Gerenciais", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True) Then
                MsgBox("Erro ao gerar impresso de resumo de movimento !", MsgBoxStyle.Critical, Config.paf_nome)
            End If
            LimpaeFoco(txtInputDado)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnMenuFechamento_Caixa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFechamento_Caixa.ItemClick
        Try
            CaixaFechaCtrlF()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnMenuReimprimeCaixas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuReimprimeCaixas.ItemClick
        Try
            ReimpressaoCaixasAntigos()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' There are two gates, ValidaEmDigitacao and then a password check for "SANGRIA". Failing
    ''' either just refocuses the input. Once both pass, the input switches to "Sangria" mode with
    ''' code 8. DoEvents handles pending window messages, so the label change is painted before the
    ''' cash drawer calls GavetaDinheito and ControleGaveta run.
    ''' </summary>
    Private Sub btnMenuSangria_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSangria.ItemClick
        Try

            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If Not TelaPassword(False, "SANGRIA", "Visualizar") Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Sangria", 8)
            LimpaeFoco(txtInputDado)
            Application.DoEvents()
            GavetaDinheito(False)
            Call ControleGaveta()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same two gates as Sangria but with "TROCO EXTRA", and only switches the input mode.
    ''' No cash drawer call follows.
    ''' </summary>
    Private Sub btnMenuTroco_Extra_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTroco_Extra.ItemClick
        Try

            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If Not TelaPassword(False, "TROCO EXTRA", "Visualizar") Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            MudaStatusDigitacao(lblOperacoes, txtInputDado, "Troco Extra", 8)
            LimpaeFoco(txtInputDado)
            Application.DoEvents()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnMenuRetiradaCaixa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuRetiradaCaixa.ItemClick
        Try
            CaixaRemove()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnMenuFiscalReducaoZ_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalReducaoZ.ItemClick
        Try
            ReducaoZ()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub


#End Region

#Region "VISUALIZAÇÃO DE CUPOM"

    ''' <summary>
    ''' Returns True only when validation passes and TelaVisualizaCupons returns without throwing. A
    ''' caught exception leaves the default False. The Finally block runs LimpaeFoco on every path,
    ''' including the early Return False.
    ''' </summary>
    Private Function VisualizaCupom(Tela As String) As Boolean

        VisualizaCupom = False

        Try
            txtInputDado.Enabled = False

            If Not ValidaEmDigitacao() Then
                Return False
            End If

            txtInputDado.Enabled = False
            TelaVisualizaCupons(Tela, True)
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        Finally
            LimpaeFoco(txtInputDado)
        End Try

    End Function

#End Region

#Region "FECHAMENTO DE CAIXA"
    ''' <summary>
    ''' The form is hidden before the closing screen opens. If TelaCaixaFechamento returns False,
    ''' the form is shown again and StartBinaDelivery reopens the caller-ID port. If it returns
    ''' True, CloseFRM(True) closes the form without asking.
    ''' </summary>
    Private Sub CaixaFechaCtrlF()
        Try

            If ValidaEmDigitacao() Then
                Me.Hide()
            Else
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If Not TelaCaixaFechamento() Then
                Me.Show()
                StartBinaDelivery()
            Else
                CloseFRM(True)
                Exit Sub
            End If
            LimpaeFoco(txtInputDado)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Sub
    'REIMPRESSAO DE ULTIMOS CAIXAS
    Private Sub ReimpressaoCaixasAntigos()
        Try
            ' When validation fails, this method only sets focus on the input instead of calling
            ' LimpaeFoco, which the other actions use.
            If Not ValidaEmDigitacao() Then
                txtInputDado.Focus()
                Exit Sub
            End If

            TelaReimprimeFechamentosCaixas(True)
            LimpaeFoco(txtInputDado)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

#End Region

#Region "CAIXA REMOVE"
    ''' <summary>
    ''' Returns True only when both validation and TelaCaixaRemove succeed. The menu handler that
    ''' calls this ignores the result.
    ''' </summary>
    Private Function CaixaRemove() As Boolean
        CaixaRemove = False
        Try

            If Not ValidaEmDigitacao() Then
                Return False
            End If

            If Not TelaCaixaRemove() Then
                Return False
            End If
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        Finally
            LimpaeFoco(txtInputDado)
        End Try
    End Function
#End Region

#Region "REDUÇÃO Z"
    ''' <summary>
    ''' Runs four checks in order: validation, whether an ECF is in use, then two separate Yes/No
    ''' confirmations. A failed check or a No at any step refocuses the input and exits.
    ''' </summary>
    Private Sub ReducaoZ()

        Try
            If Not ValidaEmDigitacao() Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            Dim USando_ECF As Boolean
            USando_ECF = ComCLS.UsandoECF
            If USando_ECF = False Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Information, Config.paf_nome)
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If MsgBox("Deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            If MsgBox("Tem ABSOLUTA certeza que deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                LimpaeFoco(txtInputDado)
                Exit Sub
            End If

            ' A True result from EmiteValidaZ closes the form at once through CloseFRM(True), with
            ' no prompt.
            If UsarECF.EmiteValidaZ(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, Converters.CHora2(Now), Config.ConexaoDados, Config.ConsultaNomePC, ConfigLoja, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.ConexaoDadosLocal, True, Config.TerminalNumero, Config.CaixaNumero, ComCLS.comTempECF, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConfigUsuarioNome, False, False) Then
                CloseFRM(True)
                Exit Sub

            Else

                ' A False result does not always mean an error. If RetornoErro reads "SEM ERRO" in
                ' any letter case, the method returns quietly, and only other texts show the error
                ' box.
                If UCase(UsarECF.RetornoErro) = "SEM ERRO" Then
                    LimpaeFoco(txtInputDado)
                    Exit Sub
                Else
                    MsgBox("Erro ao efetuar redução Z !", MsgBoxStyle.Critical, Config.paf_nome)
                    LimpaeFoco(txtInputDado)
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Sub
#End Region

#Region "FUNCOES SAIDA"

    'START PORTA IDENTIFICADOR CHAMADAS
    Private Sub StartBinaDelivery()
        ' Does nothing when no caller-ID setting is configured. PortaAberta makes the port read
        ' run only until it first succeeds. The flag is set only after a non-empty response, so a
        ' failed attempt is tried again on the next call.
        Try
            Dim BinumDebug As String = ""

            If Config.Config_Entrega_Identificador_Chamadas = "" Then Exit Sub

            'START PORTA SERIAL IDENTIFICACAO CHAMADAS
            If PortaAberta = False Then
                ' Reads from the configured serial port at 2400 baud with one stop bit. The
                ' command set here is sent before the read.
                Dim ReadArgs As New GalreVia.ReadHardwareArgs(50, Config.Config_Entrega_Identificador_Serial, 2400, "8", IO.Ports.StopBits.One)
                ReadArgs.CommandBeforeRead = "@CB" & Chr(34)
                BinumDebug = HardwareCommunicator.ReadHardware(ReadArgs)
                ' Telefone_Bina is cleared on every open attempt, whether or not the read returns
                ' data.
                Telefone_Bina = ""
                If String.IsNullOrEmpty(BinumDebug) Then
                    MsgBox("Problemas ao abrir a porta do identificador de chamadas!", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Sub
                Else
                    PortaAberta = True
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' There are three ways to close. Alerta True closes at once. Otherwise the form closes without
    ''' asking when an ECF is in use, ECF_OK is False and TemBNF returns False. In every other case
    ''' the user must pass validation and answer Yes. Each closing path sets AllowClose, clears
    ''' ComCLS.FrmVenda and disables timer_Orcamento before calling Close.
    ''' </summary>
    Private Sub CloseFRM(Alerta As Boolean)
        Try

            With ComCLS

                If Alerta = True Then
                    Me.AllowClose = True
                    .FrmVenda = Nothing
                    Me.timer_Orcamento.Enabled = False
                    Me.Close()
                    Exit Sub
                End If

                ' VB's And does not short-circuit, so TemBNF is called every time Alerta is False,
                ' even when no ECF is in use.
                If .UsandoECF And ECF_OK = False And TemBNF() = False Then
                    Me.AllowClose = True
                    .FrmVenda = Nothing
                    Me.timer_Orcamento.Enabled = False
                    Me.Close()
                    Exit Sub
                End If

                ' A failed validation keeps the form open and only refocuses the input.
                If Not ValidaEmDigitacao() Then
                    LimpaeFoco(txtInputDado)
                Else
                    If MsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                        LimpaeFoco(txtInputDado)
                        Exit Sub
                    End If

                    Me.AllowClose = True
                    .FrmVenda = Nothing
                    Me.timer_Orcamento.Enabled = False
                    Me.Close()
                End If

            End With

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Sub

#End Region

#Region "EVENTO CLICKS DO LABEL DO SUBTOTAL"
    ''' <summary>
    ''' The subtotal, discount and total labels and btnTotaisPorTipo all open the same
    ''' MostraSubtotal view.
    ''' </summary>
    Private Sub lblSubtotal_Click(sender As Object, e As System.EventArgs) Handles lblSubtotal.Click
        MostraSubtotal()
    End Sub

    Private Sub lblDesconto_Click(sender As Object, e As System.EventArgs) Handles lblDesconto.Click
        MostraSubtotal()
    End Sub

    Private Sub lblTotal_Click(sender As Object, e As System.EventArgs) Handles lblTotal.Click
        MostraSubtotal()
    End Sub
#End Region

#Region "EVENTO CLICKS DO MENUS DA ESCOLHA DO TIPO DE NOTA"
    Private Sub btnTotaisPorTipo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTotaisPorTipo.ItemClick
        MostraSubtotal()
    End Sub

#End Region

    Private Sub cbTipoNota_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbTipoNota.SelectedIndexChanged

    End Sub

#Region "MENU FISCAL ARQUIVO DAV"

    ''' <summary>
    ''' Both DAV menu entries call ArquivoDAVEmitidos on a new claItensMenuFiscal and pass this
    ''' form.
    ''' </summary>
    Private Sub btnMenuFiscalDAVEmitidosRelatorio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalDAVEmitidosRelatorio.ItemClick

        Try
            Dim Menu As New ProcPAF.claItensMenuFiscal
            Menu.ArquivoDAVEmitidos(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    Private Sub btnMenuFiscalDAVArquivo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalDAVArquivo.ItemClick

        Try
            Dim Menu As New ProcPAF.claItensMenuFiscal
            Menu.ArquivoDAVEmitidos(Me)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

#End Region

    Private Sub FRM_Orcamento_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every way this form closes once it has loaded, including each path in CloseFRM, puts
        ' the shared online stock setting back to the value kept in estoqueOnlineTemp.
        If carregouForm Then
            Config.Config_Vendas_Baixar_Estoque_OnLine = estoqueOnlineTemp
        End If
    End Sub

End Class
