' Holds part of the event logic of the general settings form, driven by the user's clicks and
' changes. Most handlers keep dependent check boxes, panels and fields consistent with the option
' just changed, and some ask for confirmation first. Three handlers check a permission with
' TelaSenha and then open a settings screen as a modal dialog. The TEF group shares
' IdConfiguracaoTef and arqAuttar. Choosing a type in cboTipoTef loads its record, pin pad data
' and the Auttar file path; GravarTefDll later validates the fields, saves the record through a
' stored procedure, writes the type's local files and reloads the list.
Imports System.Text.RegularExpressions
Imports System.IO
Imports DevExpress.XtraBars
Imports Util
Imports ClassesSelleRioNet
Imports System.Data.OleDb
Imports System.Xml

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Eventos"

#Region "Integração Sócio Torcedor"

    ''' <summary>
    ''' Lets the user pick the output folder for the supporter integration; the dialog opens on the
    ''' path already typed.
    ''' </summary>
    Private Sub btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPesquisarCaminhoSaidaIntegracaoSocioTorcedor.Click

        Dim _folderBrowser As New FolderBrowserDialog

        _folderBrowser.SelectedPath = txtCaminhoSaidaIntegracaoSocioTorcedor.Text

        ' Any result other than Cancel replaces the text, so closing the dialog leaves the current
        ' path unchanged.
        If _folderBrowser.ShowDialog() <> DialogResult.Cancel Then

            txtCaminhoSaidaIntegracaoSocioTorcedor.Text = _folderBrowser.SelectedPath

        End If

    End Sub

#End Region

#Region "Cadastro de Setores de Venda"

    ''' <summary>
    ''' Abre a tela de acesso ao cadastro de setores de venda
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCadastroSetoresVenda_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroSetoresVenda.ItemClick
        ' Any failure while checking permission or opening the screen is shown as a plain message
        ' box and is not logged.
        Try
            'Verifica se tem permissão de abrir o cadastro 
            If Not TelaSenha(False, "CADASTRO SETORES VENDA", "Visualizar") Then Exit Sub

            ' ShowDialog is modal, so this handler returns only after the sectors screen closes.
            Dim _cadastroSetoresVenda As New FRM_Cadastro_Setores_Venda
            _cadastroSetoresVenda.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "Conta - Saidas"

    ''' <summary>
    ''' The "ask about printing at the production point" option is only usable when receiving
    ''' without printing products. Both branches clear it, so after any change it starts unchecked.
    ''' </summary>
    Private Sub chkConta_Receber_Sem_Imprimir_Produtos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkConta_Receber_Sem_Imprimir_Produtos.CheckedChanged
        If chkConta_Receber_Sem_Imprimir_Produtos.Checked = True Then
            chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Enabled = True
            ' Navy marks the option as available and Silver as unavailable, matching the Enabled
            ' state set just above.
            chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Properties.Appearance.ForeColor = Color.Navy
            chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Checked = False
        Else
            chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Enabled = False
            chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Properties.Appearance.ForeColor = Color.Silver
            chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Checked = False
        End If
    End Sub

#End Region

#Region "Multilojas"

    ''' <summary>
    ''' VALIDA CAMPOS MULTILOJAS
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidarCamposEmailMultilojas() As Boolean
        ' Fields are checked in order (sender, password, SMTP server, port). The first empty one
        ' shows a single message and returns False. Only a truly empty text fails, so spaces alone
        ' pass.
        If txtMultilojasNotificacaoRemetente.Text = String.Empty Then
            MessageBox.Show(Me, "Preencha o campo [Remetente] para envio de notificação [Multilojas].", ClassesSelleRioNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf txtMultilojasNotificacaoSenha.Text = String.Empty Then
            MessageBox.Show(Me, "Preencha o campo [Senha] para envio de notificação [Multilojas].", ClassesSelleRioNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf txtMultilojasNotificacaoServidor.Text = String.Empty Then
            MessageBox.Show(Me, "Preencha o campo [Servidor SMTP] para envio de notificação [Multilojas].", ClassesSelleRioNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf txtMultilojasNotificacaoPorta.Text = String.Empty Then
            MessageBox.Show(Me, "Preencha o campo [Porta] para envio de notificação [Multilojas].", ClassesSelleRioNet.Configuracoes.Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            Return True
        End If

    End Function

#End Region

    ''' <summary>
    ''' Asks for confirmation only when the option is being turned off. Turning it on never prompts.
    ''' </summary>
    Private Sub chkBalcao_Gravar_Historico_Cancelamentos_Menos_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkBalcao_Gravar_Historico_Cancelamentos_Menos.CheckedChanged
        If Not chkBalcao_Gravar_Historico_Cancelamentos_Menos.Checked Then

            ' No is the default button. Answering No sets the box back to checked, which runs this
            ' handler again with Checked true and so shows no second prompt.
            If MessageBox.Show(Me, "Com essa opção desabilitada, não será possível gerar o SPED corretamente se houver cancelamento. Deseja continuar?", ClassesSelleRioNet.Configuracoes.Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                chkBalcao_Gravar_Historico_Cancelamentos_Menos.Checked = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' This handler and the next keep "do not import supplier" and "do not import reference code"
    ''' together. Whichever box the user changes, the other is set to the same state.
    ''' </summary>
    Private Sub chkMultiLojas_Nao_Importar_Fornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiLojas_Nao_Importar_Fornecedor.CheckedChanged
        If chkMultiLojas_Nao_Importar_Fornecedor.Checked Then
            chkMultiLojas_Nao_Importar_Codigo_Referencia.Checked = True
        Else
            chkMultiLojas_Nao_Importar_Codigo_Referencia.Checked = False
        End If
    End Sub

    Private Sub chkMultiLojas_Nao_Importar_Codigo_Referencia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiLojas_Nao_Importar_Codigo_Referencia.CheckedChanged
        If chkMultiLojas_Nao_Importar_Codigo_Referencia.Checked Then
            chkMultiLojas_Nao_Importar_Fornecedor.Checked = True
        Else
            chkMultiLojas_Nao_Importar_Fornecedor.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Also runs when chkEntradaMercadoriaBaixarXMLNFe changes, but in every case it reads only
    ''' chkLancarDespedicioCancelamentoItem.
    ''' </summary>
    Private Sub chkLancarDespedicioCancelamentoItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLancarDespedicioCancelamentoItem.CheckedChanged, chkEntradaMercadoriaBaixarXMLNFe.CheckedChanged
        If chkLancarDespedicioCancelamentoItem.Checked Then
            chkBaixarDespedicioFechamentoCaixa.Enabled = True
        Else
            ' Turning the waste entry off also clears the cash closing waste option, so the
            ' dependent option can't stay checked while disabled.
            chkBaixarDespedicioFechamentoCaixa.Enabled = False
            chkBaixarDespedicioFechamentoCaixa.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' With no NFC-e series, the current note number goes back to Num_NFe_Atual_NFCe and is locked.
    ''' Typing a series makes the number editable.
    ''' </summary>
    Private Sub txtNFCe_Numero_Serie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNFCe_Numero_Serie.TextChanged
        If String.IsNullOrWhiteSpace(txtNFCe_Numero_Serie.Text) Then
            txtNFCe_Numero_Nota_Atual.Text = Num_NFe_Atual_NFCe
            txtNFCe_Numero_Nota_Atual.ReadOnly = True
        Else
            txtNFCe_Numero_Nota_Atual.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' The web loyalty option and chkControle_Fidelidade are exclusive: checking this one unchecks
    ''' the other. The next handler clears this one in turn.
    ''' </summary>
    Private Sub chkFidelidade_FidelidadeWeb_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFidelidade_FidelidadeWeb.CheckedChanged

        If chkFidelidade_FidelidadeWeb.Checked Then

            chkControle_Fidelidade.Checked = False

            For Each ctrl As Control In gbFidelidadeWeb.Controls
                ctrl.Enabled = True
            Next

            ' Habilitar os campos que contém os parametros para o serviço
            For Each _ctrl As Control In gbParametrosServicoFidelidadeWeb.Controls

                ' txtFidelidade_Rede is left in whatever enabled state it already had when the
                ' other parameter fields are enabled.
                If _ctrl.Name <> "txtFidelidade_Rede" Then
                    _ctrl.Enabled = True
                End If

            Next

        Else

            ' Desabilitar os campos do cadastro
            For Each ctrl As Control In gbFidelidadeWeb.Controls

                ' The web loyalty check box itself stays enabled so the user can turn the option
                ' back on.
                If ctrl.Name <> "chkFidelidade_FidelidadeWeb" Then
                    ctrl.Enabled = False
                End If

            Next

            ' Desabilitar os campos que contêm os parâmetros para o serviço
            For Each ctrl As Control In gbParametrosServicoFidelidadeWeb.Controls
                ctrl.Enabled = False
            Next

        End If

    End Sub

    ''' <summary>
    ''' Only checking clears the web option. Unchecking this box leaves the web option as it is.
    ''' </summary>
    Private Sub chkControle_Fidelidade_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkControle_Fidelidade.CheckedChanged
        If chkControle_Fidelidade.Checked Then
            chkFidelidade_FidelidadeWeb.Checked = False
        End If
    End Sub

#Region "Envio de email para debito automatico em conta"
    ''' <summary>
    ''' Efetua teste de envio de email
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub EnviarEmail_DebitoAutomatico()
        ' Sends a fixed test message with the account fields as typed on screen.
        Try

            Dim _classesInternet As New ClassesInternet
            Dim _enviado As Boolean
            ' CInt throws when the port text is not a whole number, for example empty or "25a".
            ' That lands in the Catch, which shows the failure message and logs the error.
            _enviado = _classesInternet.EnviarEmail(txtEmailDestinatarioTestes.Text, txtRemetente.Text, txtServidorSMTP.Text, "Teste de Envio de email - assunto", "", "Teste de envio de email - conteudo", txtUsuarioEMail.Text, txtSenhaEMail.Text, CInt(txtPorta.Text), chkSSL.Checked, True, "", False)
            ' When EnviarEmail returns False without throwing, no message is shown.
            If _enviado Then
                MsgBox("E-mail enviado com sucesso !", MsgBoxStyle.Information, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
            MsgBox("Falha ao realizar teste de envio de e-mail. Verifique as configurações da conta !", MsgBoxStyle.Exclamation, ClassesSelleRioNet.Configuracoes.Config.paf_nome)
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Evento do botao testar envio 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnTestarEnvioEmail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTestarEnvioEmail.Click
        'Testar envio
        EnviarEmail_DebitoAutomatico()
    End Sub
#End Region

    Private Sub txtIPServidorTEF_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If txtIPServidorTEF.Text.Length > 0 Then
            ' Setting Text raises TextChanged again, but the second pass finds no letters and
            ' leaves the text unchanged.
            txtIPServidorTEF.Text = Regex.Replace(txtIPServidorTEF.Text.ToLower(), "[a-z]", "")
            ' Replacing Text moves the caret, so it is put back at the end to let the user keep
            ' typing.
            txtIPServidorTEF.SelectionStart = txtIPServidorTEF.TextLength
        End If
    End Sub

    ''' <summary>
    ''' Index 0 shows the older TEF panel. Any higher index shows the DLL panel filled from the
    ''' ConfiguracoesTefDll item held by the combo.
    ''' </summary>
    Private Sub cboTipoTef_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipoTef.SelectedIndexChanged
        ' The fields are cleared first, so a type with no item behind it shows an empty form with
        ' Id 0.
        LimparConfiguracaoTef()

        Dim configTef As ConfiguracoesTefDll = CType(cboTipoTef.SelectedItem, ConfiguracoesTefDll)

        If cboTipoTef.SelectedIndex > 0 Then
            pnlTef.Visible = False
            pnlTefDll.Visible = True

            If configTef IsNot Nothing Then
                ' The loaded Id is kept so that saving updates this record rather than creating a
                ' new one.
                IdConfiguracaoTef = configTef.Id
                txtCodigoLojaTef.Text = configTef.CodigoLoja
                txtServidorTef.Text = configTef.Servidor
                txtNumeroTerminalTef.Text = configTef.NumeroTerminal
                txtNumeroViasTef.Text = CStr(configTef.NumeroVias)
                txtPortaTef.Text = configTef.Porta
                txtEstabelecimentoTef.Text = configTef.Estabelecimento
                cboProtocoloTef.Text = configTef.Protocolo
                If cboTipoTef.SelectedIndex = 1 Then
                    ' Index 1 takes the pin pad message and port from clisitef.ini under the PDV
                    ' folder, with the third argument as the default. The port number gets "COM"
                    ' in front: a stored "3" shows as "COM3". GravarTefDll removes the prefix
                    ' before writing.
                    txtMensagemPinPad.Text = ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("PinPad", "MensagemPadrao", "SELLERIO.NET", "c:\ms\sellerionet\PDV\/clisitef.ini")
                    cbPortaPinPad.Text = "COM" & ClassesSelleRioNet.Configuracoes.Config.LeDadoArquivoIni("PinPadCompartilhado", "Porta", "1", "c:\ms\sellerionet\PDV\/clisitef.ini")
                    txtPortaTef.Enabled = False
                    txtEstabelecimentoTef.Enabled = False
                    chkTEF_HabilitarCieloPremia.Visible = True
                ElseIf cboTipoTef.SelectedIndex > 1 Then
                    ' ProcuraArquivoAuttar also stores the path it found in arqAuttar, which
                    ' PortaSerialAuttar and MsgPadraoAuttar then read.
                    If (System.IO.File.Exists(ProcuraArquivoAuttar()) = True) Then
                        cbPortaPinPad.Text = PortaSerialAuttar()
                        txtMensagemPinPad.Text = MsgPadraoAuttar()
                    End If
                    txtPortaTef.Enabled = True
                    txtEstabelecimentoTef.Enabled = True
                    chkTEF_HabilitarCieloPremia.Visible = False
                End If
                ' Both flags come from the record for every DLL type, even when the Cielo Premia
                ' box is hidden.
                chkTEF_HabilitarCieloPremia.Checked = configTef.HabilitarCieloPremia
                chkTEF_PermitirCréditoParcelado.Checked = configTef.PermitirCreditoParcelado
            End If
        Else
            pnlTefDll.Visible = False
            pnlTef.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Starts a new DLL configuration. The cleared Id of 0 is what GravarTefDll sends for the new
    ''' record.
    ''' </summary>
    Private Sub btnIncluirTefDll_Click(sender As Object, e As EventArgs) Handles btnIncluirTefDll.Click
        LimparConfiguracaoTef()
        pnlTefDll.Visible = True
        pnlTef.Visible = False
        ' The include button stays disabled after this; nothing in these handlers enables it
        ' again.
        btnIncluirTefDll.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears only the Id and the five main text fields. Establishment, protocol, pin pad port,
    ''' message and the check boxes keep their values.
    ''' </summary>
    Private Sub LimparConfiguracaoTef()
        IdConfiguracaoTef = 0
        txtCodigoLojaTef.Text = String.Empty
        txtServidorTef.Text = String.Empty
        txtNumeroTerminalTef.Text = String.Empty
        txtNumeroViasTef.Text = String.Empty
        txtPortaTef.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Returns True without doing anything when index 0 is selected. Otherwise it returns False on
    ''' the first missing field or a failed save, after showing a message and, for a missing field,
    ''' focusing it.
    ''' </summary>
    Private Function GravarTefDll() As Boolean
        If cboTipoTef.SelectedIndex > 0 Then
            If txtCodigoLojaTef.Text = String.Empty Then
                MessageBox.Show(Me, "Campo Código da Loja TEF é obrigatório!", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCodigoLojaTef.Focus()
                Return False
            End If
            If txtServidorTef.Text = String.Empty Then
                MessageBox.Show(Me, "Campo Servidor do TEF é obrigatório!", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtServidorTef.Focus()
                Return False
            End If
            If txtNumeroTerminalTef.Text = String.Empty Then
                MessageBox.Show(Me, "Campo Número do Terminal do TEF é obrigatório!", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNumeroTerminalTef.Focus()
                Return False
            End If
            If txtNumeroViasTef.Text = String.Empty Then
                MessageBox.Show(Me, "Campo Número de Vias do TEF é obrigatório!", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtNumeroViasTef.Focus()
                Return False
            End If
            ' Establishment, port and protocol are required only for the type at index 2.
            If cboTipoTef.SelectedIndex = 2 Then
                If txtEstabelecimentoTef.Text = String.Empty Then
                    MessageBox.Show(Me, "Campo Estabelecimento TEF é obrigatório!", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtEstabelecimentoTef.Focus()
                    Return False
                End If
                If txtPortaTef.Text = String.Empty Then
                    MessageBox.Show(Me, "Campo Porta TEF é obrigatório!", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtPortaTef.Focus()
                    Return False
                End If
                If cboProtocoloTef.Text = String.Empty Then
                    MessageBox.Show(Me, "Campo Protocolo TEF é obrigatório!", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    cboProtocoloTef.Focus()
                    Return False
                End If
            End If

            ' The twelve placeholders follow the stored procedure's parameter order. Each value
            ' passes through the Util banco helpers before being placed in the text. The seventh
            ' parameter is always the literal 1.
            Dim strSql As String = "[Configuracoes_Tef_Gravar] {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10}, {11}"
            strSql = String.Format(strSql,
                                   Util.Numero.banco(CStr(IdConfiguracaoTef), False),
                                   Util.Texto.banco(cboTipoTef.Text, 0, False),
                                   Util.Texto.banco(txtCodigoLojaTef.Text, 0, False),
                                   Util.Texto.banco(txtServidorTef.Text, 0, False),
                                   Util.Texto.banco(txtNumeroTerminalTef.Text, 0, False),
                                   Util.Numero.banco(txtNumeroViasTef.Text, False),
                                   1,
                                   Util.Texto.banco(txtPortaTef.Text, 0, False),
                                   Util.Texto.banco(txtEstabelecimentoTef.Text, 0, False),
                                   Util.Texto.banco(cboProtocoloTef.Text, 0, False),
                                   Util.Booleano.banco(chkTEF_HabilitarCieloPremia.Checked),
                                   Util.Booleano.banco(chkTEF_PermitirCréditoParcelado.Checked))
            ' The local files are written, and the list reloaded, only after the database call
            ' reports success.
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(redeConfig, strSql, False, True, False) Then
                ' The clisitef.ini files are written only for the type at index 1, the one that
                ' reads its pin pad data from them, whatever the Id of the saved record.
                If cboTipoTef.SelectedIndex = 1 Then
                    Dim _serv01 As String = ""
                    ' The additional transactions entry holds "3323" when Cielo Premia is checked
                    ' and an empty value otherwise.
                    If chkTEF_HabilitarCieloPremia.Checked = True Then
                        _serv01 = "3323"
                    End If
                    ' The same three keys are written to the clisitef.ini of the PDV, Uteis and
                    ' Retaguarda folders, so all three stay alike.
                    Util.ConfigFile.Gravar("PinPadCompartilhado", "Porta", cbPortaPinPad.Text.Replace("COM", ""), "c:\ms\sellerionet\PDV\/clisitef.ini")
                    Util.ConfigFile.Gravar("PinPad", "MensagemPadrao", txtMensagemPinPad.Text, "c:\ms\sellerionet\PDV\/clisitef.ini")
                    Util.ConfigFile.Gravar("Geral", "TransacoesAdicionaisHabilitadas", _serv01, "c:\ms\sellerionet\PDV\/clisitef.ini")

                    Util.ConfigFile.Gravar("PinPadCompartilhado", "Porta", cbPortaPinPad.Text.Replace("COM", ""), "c:\ms\sellerionet\Uteis\/clisitef.ini")
                    Util.ConfigFile.Gravar("PinPad", "MensagemPadrao", txtMensagemPinPad.Text, "c:\ms\sellerionet\Uteis\/clisitef.ini")
                    Util.ConfigFile.Gravar("Geral", "TransacoesAdicionaisHabilitadas", _serv01, "c:\ms\sellerionet\Uteis\/clisitef.ini")

                    Util.ConfigFile.Gravar("PinPadCompartilhado", "Porta", cbPortaPinPad.Text.Replace("COM", ""), "c:\ms\sellerionet\Retaguarda\/clisitef.ini")
                    Util.ConfigFile.Gravar("PinPad", "MensagemPadrao", txtMensagemPinPad.Text, "c:\ms\sellerionet\Retaguarda\/clisitef.ini")
                    Util.ConfigFile.Gravar("Geral", "TransacoesAdicionaisHabilitadas", _serv01, "c:\ms\sellerionet\Retaguarda\/clisitef.ini")
                End If
                ' The Auttar file is chosen by the combo text, not by index. It is written to the
                ' path held in arqAuttar.
                If cboTipoTef.Text = "AUTTAR" Then
                    GravaArqAuttar()
                End If
                ' Clears the form and reloads the saved configurations, so the list shows the
                ' record just stored.
                LimparConfiguracaoTef()
                CarregaConfiguracoesTef()
            Else
                MessageBox.Show(Me, "Não foi possível gravar a configuração!", Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Requires the view permission for SAT settings before opening the SAT screen. The screen gets
    ''' ComCLS.
    ''' </summary>
    Private Sub btnMenuConfiguracoesSAT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfiguracoesSAT.ItemClick
        Try

            'Verifica se tem permissão de abrir o cadastro 
            If Not TelaSenha(False, "CONFIGURACOES SAT", "Visualizar") Then Exit Sub
            Dim _configuracoesSAT As New FRM_Configuracoes_SAT(ComCLS)
            _configuracoesSAT.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks for the Auttar client configuration under Program Files first, then under Program
    ''' Files (x86). The first one found is stored in arqAuttar and returned.
    ''' </summary>
    Private Function ProcuraArquivoAuttar() As String
        If IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Auttar\CTFClient\bin\configCTFClient.xml") Then
            arqAuttar = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Auttar\CTFClient\bin\configCTFClient.xml"
        ElseIf IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\Auttar\CTFClient\bin\configCTFClient.xml") Then
            arqAuttar = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\Auttar\CTFClient\bin\configCTFClient.xml"
        Else
            ' When neither file exists, the user gets a notice and arqAuttar keeps whatever value
            ' it already had.
            MsgBox("Não foi encontrado o arquivo de configuração para o Auttar.", MsgBoxStyle.Information)
        End If
        Return arqAuttar
    End Function

    ''' <summary>
    ''' Reads the Auttar XML into a DataSet and looks in its second table for the first row whose
    ''' first column is "portaSerial", returning that row's second column. Returns an empty string
    ''' when arqAuttar is empty or no row matches.
    ''' </summary>
    Private Function PortaSerialAuttar() As String
        Dim arquivo As String
        Dim oData As New DataSet("New DataSet")
        Dim msg As String = ""
        arquivo = arqAuttar
        If arquivo <> String.Empty Then
            oData.ReadXml(arquivo)
            ' Tables(1) requires the file to produce at least two tables; ReadXml builds them from
            ' the element structure.
            For r As Integer = 0 To oData.Tables(1).Rows.Count - 1
                If oData.Tables(1).Rows(r).ItemArray(0) = "portaSerial" Then
                    msg = oData.Tables(1).Rows(r).Item(1)
                    Exit For
                End If
            Next
        End If
        Return msg
    End Function

    ''' <summary>
    ''' Same lookup as PortaSerialAuttar, but for the "msgPrompt" row, which holds the pin pad
    ''' message.
    ''' </summary>
    Private Function MsgPadraoAuttar() As String
        Dim arquivo As String
        Dim oData As New DataSet("New DataSet")
        Dim msg As String = ""
        arquivo = arqAuttar
        If arquivo <> String.Empty Then
            oData.ReadXml(arquivo)
            For r As Integer = 0 To oData.Tables(1).Rows.Count - 1
                If oData.Tables(1).Rows(r).ItemArray(0) = "msgPrompt" Then
                    msg = oData.Tables(1).Rows(r).Item(1)
                    Exit For
                End If
            Next
        End If
        Return msg
    End Function

    ''' <summary>
    ''' Updates the file found by ProcuraArquivoAuttar. It replaces the values of the "msgPrompt"
    ''' and "portaSerial" rows and writes the whole DataSet back to that path. Rows with other names
    ''' keep their values.
    ''' </summary>
    Private Sub GravaArqAuttar()
        Dim arquivo As String
        Dim oData As New DataSet("New DataSet")
        arquivo = arqAuttar
        If arquivo <> String.Empty Then
            oData.ReadXml(arquivo)
            For r As Integer = 0 To oData.Tables(1).Rows.Count - 1
                If oData.Tables(1).Rows(r).ItemArray(0) = "msgPrompt" Then
                    oData.Tables(1).Rows(r).Item(1) = txtMensagemPinPad.Text
                    Exit For
                End If
            Next
            For r As Integer = 0 To oData.Tables(1).Rows.Count - 1
                If oData.Tables(1).Rows(r).ItemArray(0) = "portaSerial" Then
                    ' The port is written exactly as shown in the combo. For Auttar that is the
                    ' value read from the same file, with no "COM" added.
                    oData.Tables(1).Rows(r).Item(1) = cbPortaPinPad.Text
                    Exit For
                End If
            Next
            ' Nothing is written when arqAuttar is empty. If neither row exists, the file is still
            ' rewritten from the DataSet.
            oData.WriteXml(arquivo)
        End If
    End Sub

    ''' <summary>
    ''' Asking only for the CPF needs consumer data collection, so checking it also turns on the
    ''' general option. Unchecking leaves that option alone.
    ''' </summary>
    Private Sub chkPedirSomenteCPF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPedirSomenteCPF.CheckedChanged
        If chkPedirSomenteCPF.Checked Then
            chkVendas_Pedir_Dados_Consumidor_ECF.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for consumer data at counter payment: checking it turns the general consumer data
    ''' option on.
    ''' </summary>
    Private Sub chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento_CheckedChanged(sender As Object, e As EventArgs) Handles chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.CheckedChanged
        If chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Checked Then
            chkVendas_Pedir_Dados_Consumidor_ECF.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Stores the result of the PAF requirements check in the shared Config so other code can read
    ''' it, then shows the "Perfil" column of its first row.
    ''' </summary>
    Private Sub GradeRequisitosPAFBoqueados()
        ClassesSelleRioNet.Configuracoes.Config.dsPafRequisitos = seg.VerificaSegurancaPafRequisitos
        ' Both counts are checked so an empty result leaves the profile field unchanged instead of
        ' failing.
        If ClassesSelleRioNet.Configuracoes.Config.dsPafRequisitos.Tables.Count > 0 Then
            If ClassesSelleRioNet.Configuracoes.Config.dsPafRequisitos.Tables(0).Rows.Count > 0 Then
                TxtGeral_PerfilPafBloq.Text = ClassesSelleRioNet.Configuracoes.Config.dsPafRequisitos.Tables(0).Rows(0).Item("Perfil").ToString
            End If
        End If
    End Sub

#End Region

End Class
