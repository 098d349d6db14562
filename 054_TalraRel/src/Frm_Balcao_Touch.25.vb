' Partial part of the touch-screen counter sale form that holds operator actions. These actions
' record a "repique" amount for an attendant, pick a table from a map, delete the last coupon and
' reverse fidelity points, mark a product line for exchange, open a calculator, collect on-screen
' keyboard input, run a Z reduction on the fiscal printer, and check licences before a program is
' chosen. LancaRepique gathers a value and an attendant through keyboard dialogs, then JogaRepique
' writes the records before printing and drawer handling run. Most methods leave early with Exit
' Try so their Boolean result stays False. Shared state passes between calls, such as
' GuidVendaGravar, ComCLS.Retorno1 and arzLinhaTrocaProduto.
Imports System.ServiceModel
Imports System.Web
Imports System.Web.Services
Imports RenbeTia
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.FidelidadeWebClasses
Imports Util.Conversoes

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each step leaves through Exit Try on failure, so lRetorno becomes True only after the value,
    ''' the attendant, the records, the printing and the drawer calls have all gone through. An
    ''' exception is shown to the user and the result stays False.
    ''' </summary>
    Private Function LancaRepique() As Boolean
        Dim lRetorno As Boolean = False
        Try
            Dim VlrRepique As String = ""
            ' The label is cleared so an attendant from an earlier call cannot carry over.
            ' FrmTeclado writes the typed code into this same label.
            Me.lblAtendenteRepique.Text = ""
            If TelaTecladoInputPadrao("Valor Repique", "Valor", False) Then
                ' The typed text is kept as a string and passed on unchanged. For example, "5,50"
                ' converts to 5.5 and is kept, while "0,00" converts to 0 and is rejected, as is
                ' any negative value.
                If CDbl2(VariavelInputPadrao) > 0 Then
                    VlrRepique = VariavelInputPadrao
                Else
                    MsgBox("Valor não pode ser 0,00", MsgBoxStyle.Exclamation, Config.paf_aplicativo)
                    Exit Try
                End If
            Else
                Exit Try
            End If

            'LANCANDO O ATENDENTE DO REPIQUE
            If FrmTeclado("VENDAS TOUCH SCREEN", "Atendente", lblAtendenteRepique, True) Then
                ' FrmTeclado already returns False on empty input, so this is a second guard on
                ' the label text it filled in.
                If lblAtendenteRepique.Text = "" Then
                    MsgBox("Digite um atendente válido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Try
                End If
            Else
                Exit Try
            End If

            ' The typed code is validated before anything is written, so an unknown attendant
            ' leaves no records behind.
            If SelecionaAtendenteDigitado(lblAtendenteRepique.Text) = False Then
                MsgBox("Digite um atendente válido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            Else
                ' The records are written before printing. If printing then fails, this method
                ' returns False, but the rows JogaRepique inserted are not undone here.
                If JogaRepique(lblAtendenteRepique.Text, VlrRepique) Then
                    ' With a fiscal printer, the amount is issued as a fiscal supply in DINHEIRO.
                    ' Otherwise a non-fiscal receipt is printed through TrocoExtraImprime, using
                    ' the fixed ini path.
                    If ComCLS.UsandoECF Then
                        If UsarECF.SuprimentoImprimeECF(Config.Config_Perifericos_Modelo_ECF, _
                                                    VlrRepique, _
                                                    "DINHEIRO", _
                                                    Config.Config_Perifericos_Serie_ECF, _
                                                    ComCLS.comTempECF, _
                                                    Config.ConexaoDadosLocal, _
                                                    Config.Config_Data_Movimento_ECF, _
                                                    Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, Config.ConfigEstado) = False Then
                            Exit Try
                        End If
                    Else
                        If Not ComCLS.TrocoExtraImprime(Config.ConexaoDadosLocal, _
                                                        "CAIXA", _
                                                        "C:\ms\misterchefnet\misterchefnet.ini", _
                                                        Config.ConfigUsuarioNomeProvisorio, _
                                                        VlrRepique) Then
                            MsgBox("Erro ao imprimir suprimento !", MsgBoxStyle.Critical, Config.paf_nome)
                            Exit Try
                        End If
                    End If

                    ' Pending window messages are processed so the form can repaint after
                    ' printing, before the drawer routines run.
                    Application.DoEvents()

                    ' The drawer calls are reached only when the records and the printing both
                    ' succeeded.
                    GavetaDinheito(False)
                    ControleGaveta()
                    lRetorno = True
                Else
                    Exit Try
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

        End Try
        Return lRetorno
    End Function

    ''' <summary>
    ''' A new coupon number is fetched, then two inserts are made on the local connection: a
    ''' commission payment for the attendant and a cash payment. Both inserts share the coupon, the
    ''' timestamp string and GuidVendaGravar. They are separate calls, so if the second returns
    ''' False, the first has already run.
    ''' </summary>
    Private Function JogaRepique(ByVal Garcom As String, ByVal Valor As String) As Boolean
        Dim Cupom As String
        Dim sData As String
        Dim lReturn As Boolean = False
        Try
            If Garcom = "" Then
                MsgBox("Digite um atendente válido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If

            ' The sequence procedure runs on Config.ConexaoDados, not the local connection. Its
            ' result comes back through ComCLS.Retorno1 rather than a return value.
            If Not ComCLS.ProcuraCampos1("Nº Cupom Atual", Config.ConexaoDados, "Execute Numero_Cupom_Gera_Sequencial", False) Then
                lReturn = False
                Exit Try
            End If

            ' Now is converted to a string in the current culture. The same string goes to both
            ' inserts so they carry one timestamp. The cash insert also receives a separate Now
            ' further down.
            sData = Now
            ' Retorno1 is a shared field, so it is read right after the sequence call that filled
            ' it.
            Cupom = ComCLS.Retorno1

            If Not ComCLS.ComissaoPagamentoInsert(Config.ConexaoDadosLocal, _
                                                  ComCLS.FrmVenda, _
                                                  Garcom, _
                                                  sData, _
                                                  Cupom, _
                                                  Valor, _
                                                  Config.ConfigUsuarioNome, _
                                                  True, "", False, Nothing, GuidVendaGravar.ToString, False) Then
                MsgBox("Erro ao gravar o repique !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Try

            End If


            ' The cash entry uses the payment method "DINHEIRO" and passes Valor twice, with "0"
            ' in the argument that follows.
            If Not ComCLS.CaixaInsertPagamento(Config.ConexaoDadosLocal, _
                                               Config.ConexaoDados, _
                                               ComCLS.FrmVenda, _
                                               sData, _
                                               Valor, _
                                               "DINHEIRO", _
                                               Cupom, _
                                               Now, _
                                               True, _
                                               Valor, _
                                               "0", _
                                               "", "", "", "", "", _
                                               False, False, _
                                               "", "", "", "", _
                                               False, _
                                               "", "", _
                                               False, _
                                               "", _
                                               0D, _
                                               True, False, _
                                               "", "", "", "", "", _
                                               False, False, _
                                               Config.Config_Data_Movimento_ECF, _
                                               Config.ConfigUsuarioNome, _
                                               False, False, _
                                               Nothing, _
                                               GuidVendaGravar.ToString, _
                                               False, _
                                               Nothing, Nothing, _
                                               False, False, _
                                               Nothing) Then
                MsgBox("Erro ao gravar o repique !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Try
            End If

            lReturn = True

        Catch ex As Exception
            ' Errors are both shown and written to the error log, and lReturn stays False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return lReturn
    End Function

    ''' <summary>
    ''' The method refuses to run while an entry is being typed. Otherwise it prepares and shows the
    ''' map form modally, then uses the value left in RetornoMesaMapa.
    ''' </summary>
    Private Function TelaMapa() As Boolean
        Dim lRetorno As Boolean = False
        Try
            If ValidaEmDigitacao() = False Then
                Exit Try
            End If

            FRM2.PageLoad()

            FRM2.ShowDialog()

            ' Only a value that passes C_dblCampo is copied into txtMesa, and EntraNaMesa then
            ' opens that table. Closing the map without a usable value ends with False.
            If C_dblCampo(RetornoMesaMapa) Then
                Me.txtMesa.Text = RetornoMesaMapa
            Else
                Exit Try
            End If

            If EntraNaMesa(False, False) = False Then
                Exit Try
            End If
            lRetorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return lRetorno
    End Function

    ''' <summary>
    ''' The last coupon is deleted first. Fidelity points are reversed only when that deletion
    ''' succeeds and both the fidelity setting and the licence are on.
    ''' </summary>
    Private Sub CtrlAMenu()
        Try
            Dim lMsgRetorno As String = String.Empty
            Dim lCCF As String = String.Empty
            Dim lDataVenda As String = String.Empty

            ' Faz a chamada para exclusão do item
            If CupomDeleteUltimo(TipoVenda = "LancamentoManualTouch", GuidVendaGravar, lMsgRetorno, lDataVenda) = True Then
                ' Tratamento de Estorno de Pontos Fidelidade
                If Config.Config_Fidelidade_FidelidadeWeb And Config.Licenca_FidelidadeWeb Then
                    ' The reversal result picks the message shown. Enum values not listed below
                    ' fall through silently.
                    Dim Retorno As ClassesMisterChefNet.FidelidadeWebClasses.TipoRetornoEnum = FidelidadeWeb.EstornoPontoFidelidade(GuidVendaGravar, lMsgRetorno)
                    Select Case Retorno
                        Case TipoRetornoEnum.PontosResgatados
                            'Pontos já resgatados
                            MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Pontos já resgatados !", MsgBoxStyle.Critical, Config.paf_nome)

                        Case TipoRetornoEnum.PontosVencidos
                            'Pontos vencidos
                            MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Pontos estão vencidos !", MsgBoxStyle.Critical, Config.paf_nome)

                        ' When the reversal must be queued, the coupon's CCF is looked up by sale
                        ' GUID and a CancelarPontos entry is queued. That entry uses the sale date
                        ' that CupomDeleteUltimo returned in lDataVenda.
                        Case TipoRetornoEnum.EnviarParaFilaReenvio
                            ' Carrega o CCF do cupom
                            MsgBox("Falha ao efetuar estorno dos pontos fidelidade. Cancelamento será enviado para a fila de envio!", MsgBoxStyle.Critical, Config.paf_nome)
                            Dim ComandoMontar1 As String = String.Format("SELECT [CCF] FROM [Ecf Log Local] WHERE [GuidVenda] = '{0}'", GuidVendaGravar)
                            ComCLS.ProcuraCampoBD1("CCF", Config.ConexaoDadosLocal, ComandoMontar1, Config.TemWEB, True)
                            lCCF = ComCLS.Retorno1

                            ' Adiciona o cancelamento na fila de reenvio
                            FidelidadeWeb.GravarFilaReenvio(lMsgRetorno, lCCF, GuidVendaGravar, Convert.ToDateTime(lDataVenda), DateTime.Now, "", TipoLancamentoEnum.CancelarPontos, 0)


                        Case TipoRetornoEnum.ProcessadoSucesso
                            MsgBox("Ponto(s) de fidelidade estornado(s) com sucesso !", MsgBoxStyle.Information, Config.paf_nome)

                    End Select
                End If
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' FrmTM runs in Finally, so it runs whether the deletion succeeded, failed or threw.
            FrmTM()
        End Try
    End Sub


    ''' <summary>
    ''' Both exceptions and the Boolean result of TrocaProduto are discarded here.
    ''' </summary>
    Private Sub btnTrocaProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrocaProduto.Click
        Try
            TrocaProduto()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The button works as a toggle. If its caption is "Cancel Troca", the pending exchange is
    ''' cleared (-1 means no line). Otherwise the selected line is checked and stored in
    ''' arzLinhaTrocaProduto, and the caption is flipped.
    ''' </summary>
    Private Function TrocaProduto() As Boolean
        Dim lRetorno As Boolean = False

        Try

            ' Exchange is refused while btnGrupo1 is hidden.
            If Me.btnGrupo1.Visible = False Then
                MsgBox("A troca do produto não foi permitida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If


            'Senha de autorização para a troca
            If TelaPassword(False, "TROCA PRODUTO PEDIDO", "Gravar", True) = False Then
                Return False
            End If

            If btnTrocaProduto.Text = "Cancel Troca" Then
                arzLinhaTrocaProduto = -1
                btnTrocaProduto.Text = "Troca Item"
            Else
                Dim nItem As Integer = 0
                Dim TotalNodes As Integer

                Dim QuantidadeProd As String

                TotalNodes = Me.lstProduto.Items.Count

                If TotalNodes <> 0 Then
                    nItem = GetLstIndex(Me.lstProduto)
                Else
                    Exit Try
                End If

                ' A line that is already cancelled ends the method without setting the exchange.
                If VerificarProdutoJaCancelado(nItem) Then
                    Exit Try
                End If


                '-----------------------------------------------------------
                If C_dblCampo(nItem) = -1 Then
                    MsgBox("Selecione algum produto !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Try
                End If

                ' Column 10 must hold "0" for the line to be exchanged.
                If GetLstTexto(lstProduto, nItem, 10) <> "0" Then
                    MsgBox("A troca do produto não foi permitida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Try
                End If

                ' These extra checks apply only when FrmVenda contains neither "Balcão" nor
                ' "Contingência". For example, a "Balcão" sale skips the column-3 numeric test and
                ' the image-index check.
                If InStr(ComCLS.FrmVenda, "Balcão") = 0 And InStr(ComCLS.FrmVenda, "Contingência") = 0 Then
                    If Not IsNumeric(GetLstTexto(lstProduto, nItem, 3)) Then
                        Exit Try
                    End If
                    ' Outside those sale types, only lines whose list image index is 2 can be
                    ' exchanged.
                    If GetLstImage(lstProduto, nItem) <> 2 Then
                        MsgBox("Produto já finalizado, troca não permitida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Try
                    End If
                End If

                ' A line whose column 5 equals 1 is refused. CDbl throws on non-numeric text,
                ' which the Catch shows as a message.
                If CDbl(GetLstTexto(lstProduto, nItem, 5)) = 1 Then
                    MsgBox("A troca do produto não foi permitida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Try
                End If

                ' The stored index marks the line being exchanged until the toggle clears it back
                ' to -1.
                arzLinhaTrocaProduto = nItem

                btnTrocaProduto.Text = "Cancel Troca"

                ' Column 1 is copied into lblQtde so the quantity shown matches the chosen line.
                QuantidadeProd = GetLstTexto(lstProduto, nItem, 1)

                lblQtde.Text = QuantidadeProd
            End If
            lRetorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return lRetorno
    End Function

    'Chamar calculadora
    Private Sub AnalisaMais()
        Try

            ' Using disposes the calculator form once its modal dialog closes.
            Using calculadora As New Frm_Calculadora

                calculadora.ShowDialog()
            End Using

        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' When the ini setting "Leitor Digitais/Ativado" reads 1, the keyboard dialog is skipped and
    ''' whatever ValorDigitadoTouch already holds is used. Controle is late-bound, so it must expose
    ''' a Text property, which is overwritten in both branches; empty input clears it.
    ''' </summary>
    Private Function FrmTeclado(ByVal Acesso As String, ByVal Operacao As String, ByVal Controle As Object, ByVal Close As Boolean, Optional ByVal TextoInicializacao As String = "") As Boolean
        Dim lReturn As Boolean = False
        Try
            If ReadConfig("Leitor Digitais", "Ativado", "0", "C:\ms\misterchefnet\misterchefnet.ini") = 1 Then
            Else
                FRM_Touch.FrmTela = Acesso
                FRM_Touch.FrmOperacao = Operacao
                FRM_Touch.FrmTempo = Close
                ' The display is cleared so input from an earlier call is not shown.
                FRM_Touch.ControleTeclado1.ExibeValor = ""
                FRM_Touch.TopLevel = True
                ' ShowDialog throws on a form that is already visible, so the form is hidden
                ' before being shown modally.
                FRM_Touch.Visible = False
                FRM_Touch.ShowDialog(Me)
            End If
            Me.BringToFront()
            If ValorDigitadoTouch <> "" Then
                Controle.Text = ValorDigitadoTouch
                lReturn = True

            Else
                lReturn = False
                Controle.Text = ValorDigitadoTouch
            End If

            ' BloqueiaMenuFiscal runs after every keyboard entry, whatever the result.
            Call BloqueiaMenuFiscal()

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me, "", True)

        End Try
        Return lReturn
    End Function

    ''' <summary>
    ''' Z reduction is blocked for the G-ECF model and when no fiscal printer is in use. It needs
    ''' two confirmations, each defaulting to No.
    ''' </summary>
    Private Function ReducaoZ() As Boolean
        Dim lReturn As Boolean = False
        Try

            If ValidaEmDigitacao() = False Then
                Exit Try
            End If

            If Config.Config_Perifericos_Modelo_ECF = "G-ECF" Then
                MsgBox("Função não permitida com o G-ECF ativo!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try

            End If

            If Not ComCLS.UsandoECF Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If

            'Valida o ECF
            If MsgBox("Deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                Exit Try
            End If
            If MsgBox("Tem ABSOLUTA certeza que deseja efetuar a Redução Z ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                Exit Try
            End If
            ' On success the form is closed via FrmClose(True).
            If UsarECF.EmiteValidaZ(Config.Config_Perifericos_Modelo_ECF, Config.ConfigEstado, Converters.CHora2(Now), Config.ConexaoDados, Config.ConsultaNomePC, ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Checar_Venda_Bruta, Config.Config_Perifericos_Imprimir_Conferencia_Produtos, Config.Config_Vendas_Regime_Especial, Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior, Config.ConexaoDadosLocal, True, Config.TerminalNumero, Config.CaixaNumero, ComCLS.comTempECF, Config.Config_Data_Movimento_ECF, Config.Config_Perifericos_Numero_ECF, Config.ConfigUsuarioNome, False, False) Then
                FrmClose(True)
                lReturn = True
            Else
                ' A failure shows a message only when RetornoErro is not "SEM ERRO". Otherwise the
                ' method returns False silently.
                If UsarECF.RetornoErro <> "SEM ERRO" Then
                    lReturn = False
                    MsgBox("Erro ao efetuar redução Z !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Try
                Else
                    lReturn = False
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return lReturn
    End Function

    ''' <summary>
    ''' Typing validation is skipped when a fiscal printer is in use but ECF_OK is False.
    ''' </summary>
    Private Function EscolhePrograma() As Boolean
        Dim lReturn As Boolean = False
        Try
            If ComCLS.UsandoECF AndAlso Not ECF_OK Then
            Else
                If Not ValidaEmDigitacao() Then
                    Exit Try
                End If
            End If
            'Valida o ECF

            If ComCLS.UsandoECF And Not Licenca_BalcaoNFD Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If

            If Not Licenca_BalcaoECF Then
                MsgBox("Função não existente nessa configuração !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If

            ' Both branches return True once the licences pass. The non-fiscal branch first
            ' reminds the operator about paper alignment.
            If ComCLS.UsandoECF Or Config.MODO_SISTEMA = ModoSistema.ModoFiscal Or Config.MODO_SISTEMA = ModoSistema.ModoFiscalSAT Then
                Return True
            Else
                MsgBox("Confira o alinhamento do papel de sua impressora de nota fiscal !", MsgBoxStyle.Information, Config.paf_nome)
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This is reached only through Exit Try or an exception, so the result is False.
        Return lReturn
    End Function

End Class
