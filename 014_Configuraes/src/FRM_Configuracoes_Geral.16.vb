' Validates every tab of the general-configuration form, then saves it piece by piece, mostly
' through positional `Execute ..._Update` stored-procedure calls on `redeConfig`. Some values also
' go to ini-style keys, to the server connection and to the local data connection. `atualiza` runs
' in a fixed order: field checks and cross-field rules, one Yes/No confirmation, then the save
' blocks, then the TEF and display saves, and finally a reload through `telaCarrega`. Most keys
' are handled in one of two ways depending on `MinhaConfiguracao()`. When it is True they are
' written straight to `ConfigFile`; when it is False they are recorded through
' `ComCLS.ConfiguracaoIniInsert`, stamped with the `data` taken at confirmation. There is no
' transaction around the blocks, so a failure midway returns False but leaves the blocks already
' executed in place.
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.BancoDados.TabelasDAO
Imports System.Data.SqlClient
Imports GalreVia
Imports Perifericos
Imports Util
Imports FiscalNFCeNFe
Imports DevExpress.XtraGrid
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.IO

Partial Public Class FRM_Configuracoes_Geral
  Inherits DevExpress.XtraEditors.XtraForm

  '''<summary>
  ''' Grava Configuração no Banco de Dados
  ''' </summary>
  Private Function atualiza() As Boolean
    ' `comando` is reused for every SQL text sent below and is overwritten at the start of each
    ' block. `data` is only assigned after the user confirms the save, and every later
    ' `ConfiguracaoIniInsert` call receives it, so it must stay set before the first of those
    ' calls.
    Dim comando, data As String
    ' Mirrors `MinhaConfiguracao()` and is sent as a parameter to both the peripherals procedure
    ' and the general procedure further down.
    Dim multilojas As Boolean
    ' Filled by `ComCLS.RetornaConsulta` in the NFC-e number checks; its first table is read only
    ' after the call reports success and at least one row is present.
    Dim Retorno As DataSet

    ' Any exception from the validations or the save blocks ends up in the Catch below, which logs
    ' it and shows the message; the function then ends with the Boolean default, False.
    Try
      'Para programadores acessarem o Sql de identificação
      If MinhaConfiguracao() Then
        ' The flag just copies the `MinhaConfiguracao()` result at entry. Later branches call
        ' `MinhaConfiguracao()` again instead of reading this variable.
        multilojas = True
      Else
        multilojas = False
      End If

      ' The e-mail on the General tab is the only field that is required unconditionally. An empty
      ' value shows a message, switches to the General tab and puts focus on the field before
      ' saving is refused.
      If txtGeral_Email.Text = "" Then
        MsgBox("O preenchimento do campo [E-mail] da aba [Geral] é obrigatório.", MsgBoxStyle.Exclamation, Config.paf_nome)
        TabPage_Config_Perifericos.TabControl.SelectedTabPage = TabPage_Config_Geral
        LimpaeFoco(txtGeral_Email)
        Return False
      Else
        ' This inner empty test can never match after the outer check, so in practice only the
        ' `ValidaEMail` branch runs. An address it rejects refuses the save with focus on the
        ' field, and no message box is raised at this point in the code.
        If txtGeral_Email.Text = "" Then
        ElseIf Not (ComCLS.ValidaEMail(txtGeral_Email.Text)) Then
          LimpaeFoco(txtGeral_Email)
          Return False
        End If
      End If

      ' Serial-port consistency is checked by `ValidarPortasSerias`. A False result stops the save
      ' before any other tab is examined.
      If Not ValidarPortasSerias() Then
        Return False
      End If

      ' These checks run only while the notification panel is enabled. Each address is optional,
      ' but a filled one must pass `ValidaEMail`, and a failure switches to the multi-store tab
      ' and focuses the offending box.
      If pnlMultilojasNotificaoViaEmail.Enabled Then
        If txtMultilojasNotificacaoEmailDestinatario.Text <> "" Then
          If Not ComCLS.ValidaEMail(txtMultilojasNotificacaoEmailDestinatario.Text) Then
            TabControlConfiguracoes.SelectedTabPage = TabPage_Config_Multilojas
            LimpaeFoco(txtMultilojasNotificacaoEmailDestinatario)
            Return False
          End If
        End If

        If txtMultilojasNotificacaoRemetente.Text <> "" Then
          If Not ComCLS.ValidaEMail(txtMultilojasNotificacaoRemetente.Text) Then
            TabControlConfiguracoes.SelectedTabPage = TabPage_Config_Multilojas
            LimpaeFoco(txtMultilojasNotificacaoRemetente)
            Return False
          End If
        End If

        ' A filled recipient address triggers `ValidarCamposEmailMultilojas` for the remaining
        ' notification fields, so sender, server and similar fields are enforced only when a
        ' recipient exists.
        If txtMultilojasNotificacaoEmailDestinatario.Text <> "" Then
          If Not ValidarCamposEmailMultilojas() Then
            TabControlConfiguracoes.SelectedTabPage = TabPage_Config_Multilojas
            Return False
          End If
        End If
      End If

      ' The integration folder is checked only when the tab is visible and the feature is enabled.
      ' An empty path and a path that is not an existing directory each refuse the save with their
      ' own message.
      If TabPage_Config_SocioTorcedor.PageVisible AndAlso chkHabilitarSocioTorcedor.Checked Then
        If chkHabilitarSocioTorcedor.Checked AndAlso String.IsNullOrEmpty(txtCaminhoIntegracaoSocioTorcedor.Text) Then
          MsgBox("O preenchimento do campo [Caminho para Arquivos de Integração] da aba [Sócio Torcedor] é obrigatório quando se habilita a Função Sócio Torcedor.", MsgBoxStyle.Exclamation, Config.paf_nome)
          LimpaeFoco(txtCaminhoIntegracaoSocioTorcedor)
          Return False
        ElseIf Not Directory.Exists(txtCaminhoIntegracaoSocioTorcedor.Text) Then
          MsgBox("O [Caminho para Arquivos de Integração] da aba [Sócio Torcedor] não existe, por favor verifique e tente novamente.", MsgBoxStyle.Exclamation, Config.paf_nome)
          LimpaeFoco(txtCaminhoIntegracaoSocioTorcedor)
          Return False
        End If
      End If

      ' The fiscal-data checks stop at the first failure in this order: rate format, then CFOP
      ' length, then CST length.
      If TabPage_Config_DadosFiscaisCnfm.PageVisible Then
        ' The rate must carry a comma at index 2 when longer than two characters, and it cannot be
        ' blank. For example, "12,50" has length 5 and a comma at index 2, so it passes; "125,0"
        ' has "5" at index 2, so it is rejected.
        If txtAliquotaCnfm.Text.Trim.Length > 2 AndAlso txtAliquotaCnfm.Text.Substring(2, 1) <> "," Or txtAliquotaCnfm.Text.Trim.Length = 0 Then
          MsgBox("Formato incorreto para o campo Aliquota." & ControlChars.CrLf &
              "Formato Correto XX,XX - Onde X é qualquer número inteiro positivo.", MsgBoxStyle.Exclamation, Config.paf_nome)
          TabControlConfiguracoes.SelectedTabPage = TabPage_Config_DadosFiscaisCnfm
          LimpaeFoco(txtAliquotaCnfm)
          Return False
        ElseIf txtCfopCnfm.Text.Trim.Length <> 4 Then
          MsgBox("Qtde Permitida no campo CFOP é 4.", MsgBoxStyle.Exclamation, Config.paf_nome)
          TabControlConfiguracoes.SelectedTabPage = TabPage_Config_DadosFiscaisCnfm
          LimpaeFoco(txtCfopCnfm)
          Return False
        ElseIf txtCstCnfm.Text.Trim.Length <> 3 Then
          MsgBox("Qtde Permitida no campo CST é 3.", MsgBoxStyle.Exclamation, Config.paf_nome)
          TabControlConfiguracoes.SelectedTabPage = TabPage_Config_DadosFiscaisCnfm
          LimpaeFoco(txtCstCnfm)
          Return False
        End If
      End If

      ' The FTP subdirectory is optional. A filled name is scanned for the characters Windows
      ' forbids in folder names.
      If txtCaixa_Subdiretorio_FTP.Text <> "" Then

        Dim s_arq As String
        s_arq = txtCaixa_Subdiretorio_FTP.Text
        ' `InStr` returns 0 when a character is absent, so any positive result rejects the name.
        ' For example, "loja/01" fails on "/" and "loja_01" passes.
        If InStr(s_arq, "\") > 0 Or InStr(s_arq, "/") > 0 Or InStr(s_arq, ":") > 0 Or InStr(s_arq, "*") > 0 Or InStr(s_arq, "?") > 0 Or InStr(s_arq, "<") > 0 Or InStr(s_arq, ">") > 0 Or InStr(s_arq, "|") > 0 Then
          MsgBox("O nome do subdiretório FTP não pode conter qualquer um dos seguintes caracteres:" & vbCr & _
                 "            \ / : * ? < > |", MsgBoxStyle.Exclamation, Config.paf_nome)
          ' From here on, `Exit Function` leaves with the Boolean default False. The caller
          ' therefore sees the same result as from `Return False`.
          Exit Function
        End If


      End If

      ' The delivery fee can be a percentage or a per-quantity value, not both. With both boxes
      ' checked, nothing is saved.
      If chkEntrega_Taxa_Entrega_Porcentagem.Checked And chkEntrega_Taxa_Entrega_Quantidade.Checked Then
        MsgBox("Erro, taxa de entrega em porcentagem e quantidade estão marcados simultaneamente !", MsgBoxStyle.Exclamation, Config.paf_nome)
        Exit Function
      End If


      ' Charging the minimum-consumption fee requires at least one of the two card sources: door
      ' registration or card generation. With neither checked, the save is refused.
      If (chkCartao_Cobrar_Consumacao.Checked) And Not chkCartao_Cadastro_Portaria.Checked And Not (chkCartao_Necessario_Gerar_Cartoes.Checked) Then
        MsgBox("Para usar cobrança de consumação, deve-se configurar cadastro de portaria e/ou necessário gerar cartões !", MsgBoxStyle.Exclamation, Config.paf_nome)
        Exit Function
      End If

      ' The inactivity alert needs a positive day count. The text goes through `Numero.c_double`,
      ' and any result of 0 or less refuses the save with focus on the field.
      If chkEntrega_Avisar_Cliente_Inativo.Checked Then
        If Numero.c_double(txt_Entrega_Numero_Dias_Cliente_Inativo.Text) <= 0 Then
          MsgBox("Para usar alerta de cliente inativo, deve-se colocar no mínimo um dia de inatividade !", MsgBoxStyle.Exclamation, Config.paf_nome)
          LimpaeFoco(txt_Entrega_Numero_Dias_Cliente_Inativo)
          Exit Function
        End If
      End If

      ' The two confirmations appear only when the box is being switched on, meaning it is checked
      ' now but the loaded `Config` value is False. Re-saving an already active setting asks
      ' nothing, and answering No to either prompt aborts the whole save.
      If chkControle_Senha_Teclado_Virtual.Checked And Not Config.Config_Controle_Senha_Teclado_Virtual Then
        If MsgBox("Deseja ativar a configuração de senha no teclado virtual?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
          Exit Function
        End If

        If MsgBox("Ativando essa configuração, só é possível entrar no sistema usando um operador cuja senha possua 8 caracteres, continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
          Exit Function
        End If
      End If

      ' The CFOP checks and the ECF setup below run only under `MinhaConfiguracao()`. Each CFOP
      ' needs at least three characters, so "51" is rejected and "510" passes.
      If MinhaConfiguracao() Then
        If txtNFe_CFOP_Subs.Text.Length < 3 Then
          MsgBox("Código do CFOP Substituição deve possuir no mínimo três números !", MsgBoxStyle.Exclamation, Config.paf_nome)
          LimpaeFoco(txtNFe_CFOP_Subs)
          Exit Function
        End If

        If txtNFe_CFOP_Tributado.Text.Length < 3 Then
          MsgBox("Código do CFOP Tributado deve possuir no mínimo três números !", MsgBoxStyle.Exclamation, Config.paf_nome)
          LimpaeFoco(txtNFe_CFOP_Tributado)
          Exit Function
        End If

        If txtNFe_CFOP_Servico.Text.Length < 3 Then
          MsgBox("Código do CFOP Serviço deve possuir no mínimo três números !", MsgBoxStyle.Exclamation, Config.paf_nome)
          LimpaeFoco(txtNFe_CFOP_Servico)
          Exit Function
        End If
        ' The ECF model setup runs only when neither the NFC-e nor the SAT licence is active and
        ' the selected model text contains the tested model string. A False from `ConfiguraDaruma`
        ' aborts the save.
        If Not Config.Licenca_NFCe And Not Config.Licenca_SAT Then
          If InStr(cbPerifericos_Modelo_ECF.Text, "DARUMA 600") > 0 Then
            If Not ComECF.ConfiguraDaruma(cbPerifericos_Modelo_ECF.Text) Then
              Exit Function
            End If
          End If
        End If
      End If

      ' The NFC-e number checks run only while the current-number box is editable and either the
      ' number or the series differs from the values held in `Num_NFe_Atual_NFCe` /
      ' `Num_Serie_Atual_NFCe`.
      If Not txtNFCe_Numero_Nota_Atual.ReadOnly Then
        If Convert.ToInt64(Val(txtNFCe_Numero_Nota_Atual.Text)) <> Convert.ToInt64(Val(Num_NFe_Atual_NFCe)) OrElse
            Num_Serie_Atual_NFCe <> txtNFCe_Numero_Serie.Text Then
          Dim cmd_verif_ultima_NFCe As String

          ' Takes the highest CCF recorded for NFC-e entries of the typed series and the current
          ' store in the local log table. `ConfigLoja` here is the value loaded before this save,
          ' because it is only refreshed after the general procedure succeeds.
          cmd_verif_ultima_NFCe = "SELECT MAX(CCF) NumNFe FROM [ECF LOG LOCAL] " &
                                      "WHERE [NFCe] = 1 AND Num_Serie_NF = " & txtNFCe_Numero_Serie.Text.banco &
                                                      " AND [Nº Loja] = " & ClasseFuncoesGerais.ConfigLoja.banco(False)

          ' `MAX` over no rows still returns one row holding `DBNull`, so the DBNull test, not the
          ' row count, is what skips stores that have no notes yet.
          If (ComCLS.RetornaConsulta(Retorno, Config.ConexaoDadosLocal, cmd_verif_ultima_NFCe, Config.TemWEB, True)) AndAlso (Retorno.Tables(0).Rows.Count > 0) Then
            If (Retorno.Tables(0).Rows(0).Item("NumNFe") IsNot DBNull.Value) Then
              ' Only a number lower than the recorded maximum stops the save. For example, with a
              ' maximum of 120, typing 100 is refused while 120 or 121 passes. `Val` reads the
              ' leading digits, so "abc" counts as 0.
              If Convert.ToInt64(Val(txtNFCe_Numero_Nota_Atual.Text)) < Convert.ToInt64(Val(Retorno.Tables(0).Rows(0).Item("NumNFe"))) Then
                MsgBox("O Número Atual NFC-e deve ser maior do que o número da última NFC-e emitida: " & Retorno.Tables(0).Rows(0).Item("NumNFe") & "!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
              End If
            End If
          End If

          ' The same maximum is then checked against the network log through
          ' `Config.ConexaoDados`, so the new number must clear both the local and the network
          ' history.
          cmd_verif_ultima_NFCe = "SELECT MAX(CCF) NumNFe FROM [ECF LOG] " &
                        "WHERE [NFCe] = 1 AND Num_Serie_NF = " & txtNFCe_Numero_Serie.Text.banco &
                                        " AND [Nº Loja] = " & ClasseFuncoesGerais.ConfigLoja.banco(False)

          If (ComCLS.RetornaConsulta(Retorno, Config.ConexaoDados, cmd_verif_ultima_NFCe, Config.TemWEB, True)) AndAlso (Retorno.Tables(0).Rows.Count > 0) Then
            If (Retorno.Tables(0).Rows(0).Item("NumNFe") IsNot DBNull.Value) Then
              If Convert.ToInt64(txtNFCe_Numero_Nota_Atual.Text) < Convert.ToInt64(Retorno.Tables(0).Rows(0).Item("NumNFe")) Then
                MsgBox("O Número Atual NFC-e deve ser maior do que o número da última NFC-e emitida: " & Retorno.Tables(0).Rows(0).Item("NumNFe") & "!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
              End If
            End If
          End If
        End If
      End If

      ' `testaPercentual_Sinal` and `ValidaUsuarioConecta` are the last validators. Either one
      ' returning False stops the save before the confirmation prompt.
      If Not testaPercentual_Sinal() Then
        Return False
      End If

      If ValidaUsuarioConecta() = False Then
        Exit Function
      End If

      ' The turnstile integration path is optional. A filled value must be an existing directory,
      ' and otherwise the Peripherals tab is shown with focus on the box.
      If Not String.IsNullOrEmpty(txtCaminhoArquivoIntegracaoCatraca.Text) AndAlso
        Not Directory.Exists(txtCaminhoArquivoIntegracaoCatraca.Text) Then
        MsgBox("O Caminho do Arquivo para Integração da Catraca de Acesso é inválido!",
               MsgBoxStyle.Exclamation, Config.paf_nome)
        TabControlConfiguracoes.SelectedTabPage = TabPage_Config_Perifericos
        LimpaeFoco(txtCaminhoArquivoIntegracaoCatraca)
        Exit Function
      End If

      ' The card mask may contain only "0" characters, one per digit. "000" passes (cards 001 to
      ' 999), while "00A" or "0-0" fails on the first non-zero character found by `Any`.
      If Not String.IsNullOrEmpty(txtMascaraIntegracaoCatraca.Text) AndAlso
        txtMascaraIntegracaoCatraca.Text.ToArray.Any(Function(c) c <> "0"c) Then
        MsgBox("A máscara do numero do cartão na Integração da Catraca é inválida!" & ControlChars.NewLine &
               "Preencha com ""0"" para indicar a quantidade de dígitos do cartão." & ControlChars.NewLine &
               "Ex: 000 para cartões de 001 à 999.", MsgBoxStyle.Exclamation, Config.paf_nome)
        TabControlConfiguracoes.SelectedTabPage = TabPage_Config_Perifericos
        LimpaeFoco(txtMascaraIntegracaoCatraca)
        Exit Function
      End If

      'Para continuar com a gravação, deve-se ter as ccs liberadas.
      If MsgBox("Gravar as configurações ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
        ' `data` is stamped with the current time in the local text format just before `evento`
        ' runs. No save block starts until the user answers Yes, and a No leaves everything
        ' unchanged.
        data = CStr(Now)
        'insere protecao
        evento()
      Else
        Exit Function
      End If

      'Grava Operador
      If ComCLS.ConfigInserirOperador(Config.ConexaoDados, txtOperador.Text, txtNomeOperador.Text, ConfigCaixa) = False Then
        ' The operator row is written first. If `ConfigInserirOperador` fails, no configuration
        ' block has run yet, although `evento` has already been called.
        Exit Function
      End If

      'Grava FTP
      If (Not txtDominioFTP.Text = "" Or Not txtUsuarioFTP.Text = "" Or Not txtSenhaFTP.Text = "" Or Not txtPortaFTP.Text = "") AndAlso
         (txtDominioFTP.Text = "" Or txtUsuarioFTP.Text = "" Or txtSenhaFTP.Text = "") Then
        ' The FTP data is all-or-nothing. Any one field filled (port included) with domain, user
        ' or password missing refuses the save. For example, a domain and a user without a
        ' password is refused, while four empty fields fall to the Else branch and store blanks.
        MsgBox("É necessário informar Dominío, Usuário e Senha do FTP.", MsgBoxStyle.Information, Text)
        Exit Function
      Else
        FTPFlex.Dominio = txtDominioFTP.Text
        FTPFlex.Usuario = txtUsuarioFTP.Text
        FTPFlex.Senha = txtSenhaFTP.Text

        ' A blank port or the literal "0" stores port 0. Any other text is assigned as typed, so
        ' "21" becomes 21.
        If txtPortaFTP.Text <> "" And txtPortaFTP.Text <> "0" Then
          FTPFlex.Porta = txtPortaFTP.Text
        Else
          FTPFlex.Porta = 0
        End If

        ' `GravaTabelaFTP` persists the values just placed on `FTPFlex`, so the four assignments
        ' must stay before this call.
        FTPFlex.GravaTabelaFTP()
      End If

      'Grava E-mail
      If (Not txtServidorSMTP.Text = "" Or Not txtRemetente.Text = "" Or Not txtUsuarioEMail.Text = "" Or
          Not txtSenhaEMail.Text = "" Or Not txtPorta.Text = "" Or chkEnviarCopiaDeEmailParaCentral.Checked) AndAlso
         (txtServidorSMTP.Text = "" Or txtRemetente.Text = "" Or txtUsuarioEMail.Text = "" Or
          txtSenhaEMail.Text = "" Or txtPorta.Text = "") Then
        ' The SMTP settings follow the same all-or-nothing rule, but a checked "copy to central"
        ' box also counts as a filled field. So that box alone, with no server details, refuses
        ' the save.
        MsgBox("É necessário informar Servidor de SMTP, Remetente, Usuário, Senha e Porta!", MsgBoxStyle.Information, Text)
        Exit Function
      Else
        With New ClassesMisterChefNet.EMail
          .ServidorSMTP = txtServidorSMTP.Text
          .Remetente = txtRemetente.Text
          .Usuario = txtUsuarioEMail.Text
          .Senha = txtSenhaEMail.Text
          ' A non-numeric port is stored as 0. For example, "587" gives 587, while "abc" or a
          ' blank gives 0.
          .Porta = CInt(IIf(IsNumeric(txtPorta.Text), txtPorta.Text, 0))
          .SSL = chkSSL.Checked
          .EnviarCopiaEmailParaCentral = chkEnviarCopiaDeEmailParaCentral.Checked
          .EmailDestinatarioTestes = txtEmailDestinatarioTestes.Text
          .GravarConfiguracao(txtNomeOperador.Text)
        End With
      End If

      If (Not txtAssunto.Text = "" Or Not txtConteudo.Text = "") AndAlso
         (txtAssunto.Text = "" Or txtConteudo.Text = "") Then
        ' Subject and body of the birthday e-mail must both be filled or both be empty. The stored
        ' texts are trimmed and saved under `TipoEmailEnum.Aniversario`.
        MsgBox("É necessário informar Assunto e Conteúdo!", MsgBoxStyle.Information, Text)
        Exit Function
      Else
        With New ClassesMisterChefNet.ConteudoEmail
          .TipoEmail = ConteudoEmail.TipoEmailEnum.Aniversario
          .Subject = txtAssunto.Text.Trim
          .Body = txtConteudo.Text.Trim
          .GravarConteudoEmail(txtNomeOperador.Text)
        End With
      End If

      ' Each delivery-priority combo is turned into an integer through `GetSelectedValue`, and the
      ' four values must be pairwise different before the sales-order settings are saved.
      Dim prioridadeENT1 As Integer = GetSelectedValue(cboPrioridade_Entrega1.SelectedItem)
      Dim prioridadeENT2 As Integer = GetSelectedValue(cboPrioridade_Entrega2.SelectedItem)
      Dim prioridadeENT3 As Integer = GetSelectedValue(cboPrioridade_Entrega3.SelectedItem)
      Dim prioridadeENT4 As Integer = GetSelectedValue(cboPrioridade_Entrega4.SelectedItem)

      ' The twelve comparisons cover each of the six pairs twice, so any repeat is caught. For
      ' example, priorities 1, 2, 2, 3 match on pair 2 and 3 and are refused; 1, 2, 3, 4 pass.
      If prioridadeENT1 = prioridadeENT2 OrElse
         prioridadeENT1 = prioridadeENT3 OrElse
         prioridadeENT1 = prioridadeENT4 OrElse
         prioridadeENT2 = prioridadeENT1 OrElse
         prioridadeENT2 = prioridadeENT3 OrElse
         prioridadeENT2 = prioridadeENT4 OrElse
         prioridadeENT3 = prioridadeENT1 OrElse
         prioridadeENT3 = prioridadeENT2 OrElse
         prioridadeENT3 = prioridadeENT4 OrElse
         prioridadeENT4 = prioridadeENT1 OrElse
         prioridadeENT4 = prioridadeENT2 OrElse
         prioridadeENT4 = prioridadeENT3 Then
        MsgBox("Pedido de Venda: Prioridades de entrega não podem ser duplicadas!",
                          MsgBoxStyle.Information, Text)
        Exit Function
      Else
        ' The advance-notice days are required. `Convert.ToInt32` then parses the trimmed text, so
        ' a non-numeric value raises an exception that the Catch block logs.
        If txtQtdAntecedenciaComodato.Text.Trim = String.Empty Then
          MsgBox("Pedido de Venda: É necessário informar a quantidade de dias de antecedência!",
               MsgBoxStyle.Information, Text)
          Exit Function
        Else
          With New ClassesMisterChefNet.PedidoVenda(ComCLS)
            .PrioridadeNota1 = prioridadeENT1
            .PrioridadeNota2 = prioridadeENT2
            .PrioridadeNota3 = prioridadeENT3
            .PrioridadeNota4 = prioridadeENT4
            .QtdDiasAntecedenciaContratoComodato = Convert.ToInt32(txtQtdAntecedenciaComodato.Text.Trim)
            .CobrarTaxaEntregaComoFrete = chkCobrarTaxaEntregaComoFrete.Checked
            ' `SelectedValue` of the freight combo is passed through as it is. The save then
            ' happens in `GravarConfiguracao` with the trimmed operator name.
            .ModalidadeFrete = cboModalidadeFrete.SelectedValue
            .GravarConfiguracao(txtNomeOperador.Text.Trim)
          End With
        End If
      End If

      'Grava Balcao
      comando = "Execute Configuracao_Balcao_Update "
      ' Each `_Update` procedure receives its arguments by position, comma-separated, each
      ' converted to a SQL literal by the `.banco` extension. Adding, removing or moving a control
      ' here must match the procedure's parameter order exactly, or values land in the wrong
      ' columns.
      comando &= chkBalcao_Imprimir_Bar.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa2.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa3.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Cozinha.Checked.banco
      comando &= "," & chkBalcao_Gravar_Historico_Cancelamentos_Menos.Checked.banco
      comando &= "," & chkBalcao_Pedir_Senha_Cancelamentos_F8.Checked.banco
      comando &= "," & chkBalcao_Pedir_Senha_Cancelamentos_Menos.Checked.banco
      comando &= "," & chkBalcao_Perguntar_Nomes_Recebimento.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Tickets1a1.Checked.banco
      comando &= "," & chkBalcao_Nao_Usar_Observacoes.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Todos_Produtos_Relancamento.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Conferencia_ao_Suspender.Checked.banco
      comando &= "," & txtBalcao_Palavra_Chave_Ticket_1_a_1.Text.banco(0)
      comando &= "," & chkBalcao_Bloquear_Pedido_Pendente.Checked.banco
      comando &= "," & chkBalcao_Digitacao_Codigo_Touch_Screen.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa4.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa5.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa6.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa7.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa8.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa9.Checked.banco
      comando &= "," & chkBalcao_Imprimir_Copa10.Checked.banco
      comando &= "," & chkBalcaoMotivoCancelamentoTouchScreen.Checked.banco
      comando &= "," & chkBalcao_PedirAtendenteAgente.Checked.banco
      comando &= "," & chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento.Checked.banco


      ' Every block in this sequence runs on `redeConfig` and commits on its own. A False here
      ' stops the function, but the operator, FTP, e-mail and sales-order data saved above remain.
      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      'Grava Boqueta
      comando = "Execute Configuracao_Boqueta_Update "
      ' The counter-printer arguments come in groups of seven per sale type (main flag, bar, copa,
      ' copa 2, copa 3, kitchen, none). The order is table, card, counter, delivery, then fiscal
      ' counter, and the Copa 4 to 10 groups follow in the same type order.
      comando &= chkBoqueta_Imprimir_Mesa.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Bar.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa2.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa3.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Cozinha.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Nenhum.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Bar.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa2.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa3.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Cozinha.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Nenhum.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Bar.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa2.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa3.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Cozinha.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Nenhum.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Bar.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa2.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa3.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Cozinha.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Nenhum.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Bar.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa2.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa3.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Cozinha.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Nenhum.Checked.banco

      ' Copas 4 to 10 are appended as separate groups after all the first groups, not next to
      ' their sale type. The procedure signature must keep this split layout.
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa4.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa5.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa6.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa7.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa8.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa9.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Mesa_Copa10.Checked.banco

      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa4.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa5.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa6.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa7.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa8.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa9.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Cartao_Copa10.Checked.banco

      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa4.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa5.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa6.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa7.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa8.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa9.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Copa10.Checked.banco

      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa4.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa5.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa6.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa7.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa8.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa9.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Entrega_Copa10.Checked.banco

      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa4.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa5.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa6.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa7.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa8.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa9.Checked.banco
      comando &= "," & chkBoqueta_Imprimir_Balcao_Fiscal_Copa10.Checked.banco

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      'Gravação de Cartao
      '-----------------------
      comando = "Execute Configuracao_Cartao_Update "
      ' The card arguments mix checkboxes and raw texts. Amounts such as consumption and limit go
      ' through `.banco` without an argument, while free texts use `.banco(0)`.
      comando &= chkCartao_Cobrar_Consumacao.Checked.banco
      comando &= "," & txtCartao_Consumacao_Homem.Text.banco
      comando &= "," & txtCartao_Consumacao_Mulher.Text.banco
      comando &= "," & chkCartao_Limite.Checked.banco
      comando &= "," & txtCartao_Valor_Limite.Text.banco
      ' This position always receives the literal 0 from `Numero.banco`, whatever the form shows.
      comando &= "," & Numero.banco(0)
      comando &= "," & chkCartao_Cadastro_Portaria.Checked.banco
      comando &= "," & chkCartao_Necessario_Gerar_Cartoes.Checked.banco
      comando &= "," & chkCartao_Ingresso_Obrigatorio_Portaria.Checked.banco
      comando &= "," & chkCartao_Gerar_Cartoes_Automatico.Checked.banco
      comando &= "," & chkCartao_Validar_Cartao_Micro_Terminal.Checked.banco
      comando &= "," & chkCartao_Nomes_Recebimento.Checked.banco
      comando &= "," & chkCartao_Bloquear_Apos_Venda.Checked.banco
      comando &= "," & chkCartao_Cadastrar_Clientes_Mala_Direta.Checked.banco
      comando &= "," & chkCartao_NaoCobrar_Servico_Abaixo_DaConsumacao.Checked.banco
      comando &= "," & chkCartao_NaoExibir_Total.Checked.banco
      comando &= "," & chkCartao_Entrar_NoMapa_Sem_Perguntar.Checked.banco
      comando &= "," & chkCartao_Entregar_NaMesa.Checked.banco
      comando &= "," & txtCartao_Happy_Hour_Inicio.Text.banco(0)
      comando &= "," & txtCartao_Happy_Hour_Fim.Text.banco(0)
      comando &= "," & txtCartao_Numeracao_Inicial.Text.banco
      comando &= "," & txtCartao_Numeracao_Final.Text.banco
      comando &= "," & chkCartao_Consumacao_Individual.Checked.banco
      comando &= "," & chkCartao_Foto_Portaria.Checked.banco
      comando &= "," & chkCartao_Enter_Para_Agrupamento.Checked.banco
      comando &= "," & chkCartao_Imprimir_FreePass.Checked.banco
      comando &= "," & txtCartao_Palavra_Chave_FrePass.Text.banco(0)
      comando &= "," & chkCartao_RG_Obrigatorio.Checked.banco
      comando &= "," & chkCartao_Cobrar_Servico_Sobre_Consumacao.Checked.banco
      comando &= "," & chkCartao_Imprimir_Nome_Cliente_Ponto_Producao.Checked.banco
      comando &= "," & chkCartao_Pre_Pago.Checked.banco
      comando &= "," & chkCartao_Limpar_Cadastro_Portaria_Abatimento_Pre_Pago.Checked.banco
      comando &= "," & chkCartao_Imprimir_Conferencia_Recebimento_Pre_Pago.Checked.banco
      comando &= "," & chkCartao_Busca_Telefone_Portaria.Checked.banco
      comando &= "," & chkCartao_Ticket_1_a_1.Checked.banco
      comando &= "," & chkCartao_Happy_Hour_Habilitado.Checked.banco
      comando &= "," & chkCartao_Controle_Menor_Idade.Checked.banco

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If
      '----------------------------

      'Grava Contas
      comando = "Execute Configuracao_Contas_Update "
      ' The account-closing arguments follow the procedure's column order. The promotional
      ' messages and the consumer-protection address and phone fields are sent as text literals.
      comando &= chkConta_Imprimir_Comprovante_Pagamento.Checked.banco
      comando &= "," & chkConta_Receber_Sem_Imprimir_Produtos.Checked.banco
      comando &= "," & chkConta_Receber_Sem_Impressao_DeConferencia.Checked.banco
      comando &= "," & chkConta_Frase_Servico_NaoObrigatoria.Checked.banco
      comando &= "," & chkConta_Imprimir_Produtos_Preco_Zero.Checked.banco
      comando &= "," & chkConta_Exibir_Fracoes_Conta.Checked.banco
      comando &= "," & chkConta_Fechar_Para_Operador.Checked.banco
      comando &= "," & chkConta_Exibir_Todos_Atendentes_NaConta.Checked.banco
      comando &= "," & chkConta_Senha_Para_Fechar_F6.Checked.banco
      comando &= "," & chkConta_Imprimir_Tempo_Permanencia.Checked.banco
      comando &= "," & chkConta_Exibir_Msg_Troco.Checked.banco
      comando &= "," & chkConta_Imprimir_Via_Cliente_Conta_Assinada.Checked.banco
      comando &= "," & chkConta_Pedir_Dados_Cheque.Checked.banco
      comando &= "," & chkConta_Imprimir_Total_Pessoa.Checked.banco
      comando &= "," & txtConta_Numero_Pessoas_Padrao.Text.banco
      comando &= "," & chkConta_Contra_Vale_Obrigatorio.Checked.banco
      comando &= "," & txtConta_Valor_Minimo_Contra_Vale.Text.banco
      comando &= "," & txtConta_Maximo_Repique.Text.banco
      comando &= "," & txtConta_Msg_Promocional1.Text.banco(0)
      comando &= "," & txtConta_Msg_Promocional2.Text.banco(0)
      comando &= "," & txtConta_Msg_Promocional3.Text.banco(0)
      comando &= "," & chkConta_NaoPermitir_Fechamento_F4.Checked.banco
      comando &= "," & chkConta_NaoPermitir_Fechamento_F5.Checked.banco
      comando &= "," & chkConta_Pedir_Senha_Reabertura.Checked.banco
      comando &= "," & chkConta_Imprimir_Primeiro_Pedido.Checked.banco
      comando &= "," & chkConta_Imprimir_Tempo_Permanencia.Checked.banco
      comando &= "," & chkConta_Senha_Para_Receber_Valor_Abaixo_Total.Checked.banco
      comando &= "," & chkConta_Asterisco_Finaliza.Checked.banco
      comando &= "," & chkConta_Imprime_Produto_2_Linha.Checked.banco
      comando &= "," & chkConta_Imprime_Cupom_Senha_Expandido.Checked.banco
      comando &= "," & chkConta_Imprime_Observacao_Produto.Checked.banco
      comando &= "," & chkConta_Identificar_Consumidor.Checked.banco
      ' `LCase` is applied to the already converted literal, so the whole text sent for this field
      ' is lower-cased.
      comando &= "," & LCase(chkConta_Texto_Identifica_Consumidor.Text.banco(0))
      comando &= "," & chkConta_Alertar_Repique_Dinheiro.Checked.banco
      comando &= "," & txtEndProcon.Text.banco(0)
      comando &= "," & txtEndAlerj.Text.banco(0)
      comando &= "," & txtTelProcon.Text.banco(0)
      comando &= "," & txtTelAlerj.Text.banco(0)
      comando &= "," & chkConta_Perguntar_Se_Imprimir_Produtos_Ponto_Producao.Checked.banco
      comando &= "," & chkImprimeHoraConferenciaProduto.Checked.banco
      comando &= "," & chkConta_Imprimir_Valores_Na_Conferencia_De_Conta.Checked.banco
      comando &= "," & chkImprimirSomenteNomeESaldoParaRecebimentoAssinada.Checked.banco

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      'Compras
      comando = "Execute Configuracao_Compras_Update "
      ' Address, display name, server and user are lower-cased after conversion. The password at
      ' the `banco(3)` position is not passed through `LCase`, so its case is kept.
      comando &= LCase(txtCompras_Endereco_Email.Text.banco(0))
      comando &= "," & LCase(txtCompras_Nome_Exibicao_Email.Text.banco(0))
      comando &= "," & LCase(txtCompras_Servidor_SMTP.Text.banco(0))
      comando &= "," & chkCompras_Enviar_Pedido_Email.Checked.banco
      comando &= "," & LCase(txtCompras_SMTPUsuario.Text.banco(0))
      comando &= "," & txtCompras_SMTPSenha.Text.banco(3)
      comando &= "," & chkCompras_Atualizar_Preco_Custo_Compostos.Checked.banco

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      'Grava Controles
      comando = "Execute Configuracao_Controles_Update "
      ' The first fourteen arguments switch modules and copas 4 to 10 on or off. They are followed
      ' by the local-copy, supplier and pricing rules and the virtual-keyboard password flag
      ' confirmed earlier.
      comando &= chkControle_Nao_Usar_Mesas.Checked.banco
      comando &= "," & chkControle_Nao_Usar_Cartao.Checked.banco
      comando &= "," & chkControle_Nao_Usar_Balcao.Checked.banco
      comando &= "," & chkControle_Nao_Usar_Delivery.Checked.banco
      comando &= "," & chkControle_Fidelidade.Checked.banco
      comando &= "," & chkControle_Exibir_Mensagem_Assinada_Bloqueada.Checked.banco
      comando &= "," & chkControle_Usar_Busca_Cliente_Loja.Checked.banco
      comando &= "," & chkControle_Usar_Copa_4.Checked.banco
      comando &= "," & chkControle_Usar_Copa_5.Checked.banco
      comando &= "," & chkControle_Usar_Copa_6.Checked.banco
      comando &= "," & chkControle_Usar_Copa_7.Checked.banco
      comando &= "," & chkControle_Usar_Copa_8.Checked.banco
      comando &= "," & chkControle_Usar_Copa_9.Checked.banco
      comando &= "," & chkControle_Usar_Copa_10.Checked.banco
      comando &= "," & chkControle_Copia_Dados_Local.Checked.banco
      comando &= "," & chkControle_Fornecedor_Obrigatorio_Cadastro_Produtos.Checked.banco
      comando &= "," & chkControle_Permitir_Bloquear_Preco_Compra_Produto_Composto.Checked.banco
      comando &= "," & chkControle_Senha_Teclado_Virtual.Checked.banco
      comando &= "," & chkControle_Contabilizar_Ticket_Medio_Produto.Checked.banco
      comando &= "," & chkControle_Ticket_Medio_Na_Tela.Checked.banco

      ' The inventory start time is sent as text, followed by the monthly and February
      ' inventory-block flags.
      comando &= "," & txtHoraInicioInventarioSPED.Text.banco(0)
      comando &= "," & chkGeraBlocoHMensal.Checked.banco
      comando &= "," & chkGeraBlocoHFev.Checked.banco


      comando &= "," & chkControle_Solicitar_Sangria.Checked.banco

      comando &= "," & txtControle_Valor_Sangria.Text.banco

      comando &= "," & chkControle_NFe_Reclassificacao_Caixa.Checked.banco

      comando &= "," & chkRegiaoObrigatoria.Checked.banco

      comando &= "," & chkBloqueio_Vendas.Checked.banco

      comando &= "," & chkBloqueio_Pedido_Vendas.Checked.banco

      comando &= "," & chkBloqueio_Balcao.Checked.banco

      comando &= "," & chkControle_Antec_dias_PV.Checked.banco
      comando &= "," & txtControle_Antec_dias_PV.Text.banco

      comando &= "," & chkControle_Nao_Usar_Orcamento.Checked.banco
      comando &= "," & chkControle_Nao_Usar_PedidoVenda.Checked.banco

      comando &= "," & chkLancarDespedicioCancelamentoItem.Checked.banco
      comando &= "," & chkBaixarDespedicioFechamentoCaixa.Checked.banco


      ' This parameter has three states: NULL for "ask", False for printer and True for the
      ' remaining option. Adding a fourth radio button needs its own branch, or it falls into the
      ' True case.
      If rbSolicitacao.Checked Then
        comando &= "," & "NULL"
      ElseIf rbImpressora.Checked Then
        comando &= "," & Booleano.banco(False)
      Else
        comando &= "," & Booleano.banco(True)
      End If

      comando &= "," & chkControle_Teclado_Virtual_Para_Buscar_Cliente_Assinada.Checked.banco
      comando &= "," & chkControle_Adicionar_Cliente_Assinada_com_Tecla_Enter.Checked.banco
      comando &= "," & chkControle_Receber_Com_Enter_telas_Touch.Checked.banco
      comando &= "," & chkImprimirBandeiraCartaoNoPagamentoDoCupomFiscal.Checked.banco
      comando &= "," & chkEntradaMercadoriaBaixarXMLNFe.Checked.banco
      comando &= "," & chkEntradaMercadoriaValidarNFeOnline.Checked.banco

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      ' When client copying is requested without local data copying, the box is unchecked and
      ' execution continues to the Delete below. This removes the `Clientes` entry instead of
      ' saving it.
      If chkControle_Copia_Clientes_Local.Checked Then
        If Not chkControle_Copia_Dados_Local.Checked Then
          MsgBox("Para configurar [Copiar Clientes], deve-se marcar também [Copiar Dados Local] !", MsgBoxStyle.Information, Config.paf_nome)
          chkControle_Copia_Clientes_Local.Checked = False
        Else
          ' With local copying on, the `Clientes` row is inserted into `[Tabelas Copiar Local]`
          ' only when the lookup succeeds and leaves `Retorno1` empty, which is read as "no row
          ' yet". An existing row is left alone.
          If ComCLS.ProcuraCampoBD1("Tabela", Config.ConexaoMDB, "Select Tabela from [Tabelas Copiar Local] where Tabela='Clientes'") Then
            If ComCLS.Retorno1 = "" Then
              If Not DBUtil.QueryExecuteBD(Config.ConexaoMDB, "Insert into [Tabelas Copiar Local] (tabela) values ('Clientes')") Then
                MsgBox("Erro ao tentar configurar (Controle_Copia_Clientes_Local)", MsgBoxStyle.Critical, Config.paf_nome)
              End If
            End If
          Else
            MsgBox("Erro ao verificar configuração de (Controle_Copia_Clientes_Local)", MsgBoxStyle.Critical, Config.paf_nome)
          End If
          ' The jump skips the Delete that follows, so a correctly enabled setting keeps its row.
          ' Removing the label or moving this line would delete the row right after inserting it.
          GoTo saltaCopiaCliente
        End If
      End If
      ' Reached when client copying is off, or after it was just unchecked. A failure only shows a
      ' message, and the save still continues.
      If Not DBUtil.QueryExecuteBD(Config.ConexaoMDB, "Delete [Tabelas Copiar Local] where Tabela='Clientes'") Then
        MsgBox("Erro ao tentar configurar (Controle_Copia_Clientes_Local)", MsgBoxStyle.Critical, Config.paf_nome)
      End If

      'Grava Financeiro
saltaCopiaCliente:
      ' The financial setting has a single argument.
      comando = "Execute Configuraca_Financeiro_Update "
      comando &= chkFinanceiro_Usar_Controle.Checked.banco
      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      ' The peripheral block runs only for a full configuration (`chkCompleto`) or under
      ' `MinhaConfiguracao()`. Otherwise none of the peripheral, ECF ini or TEF path values are
      ' saved.
      If (chkCompleto.Checked) Or MinhaConfiguracao() Then
        Dim Bematech_Restaurante As Boolean

        ' The restaurant flag is derived from an exact text match on the model. It is sent as its
        ' own argument to the peripherals procedure.
        If cbPerifericos_Modelo_ECF.Text = "BEMATECH RESTAURANTE" Then
          Bematech_Restaurante = True
        Else
          Bematech_Restaurante = False
        End If

        ' The server clock adjustment runs only for that exact model text, before the
        ' remote-server check.
        If cbPerifericos_Modelo_ECF.Text = "G-ECF" Then
          'Atualiza Relogio servidor GECF
          ComCLS.AjusteRelogioServidorGECF()
        End If

        ' A remote ECF server needs a name. The name goes to the "Rede GECF" key, either directly
        ' or through `ConfiguracaoIniInsert`, and a blank name aborts the save.
        If chkPerifericos_GECF_Remoto.Checked Then
          If txtPerifericos_Servidor_GECF.Text <> "" Then
            'Verifica se eh configuração normal, senão insere ela dentro da tabela de outras configurações
            If MinhaConfiguracao() Then
              ConfigFile.Gravar("Rede GECF", "Servidor", txtPerifericos_Servidor_GECF.Text, ConfigFile.file)
            Else
              If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "Rede GECF", "Servidor", txtPerifericos_Servidor_GECF.Text, ConfigFile.file) Then
                MsgBox("Erro ao gravar configuração [Porta ECF]", MsgBoxStyle.Critical, "Configurações")
                Exit Function
              End If
            End If
          Else
            MsgBox("O nome do servidor GECF não pode ficar em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
            LimpaeFoco(txtPerifericos_Servidor_GECF)
            Exit Function
          End If
        End If

        'Grava Perifericos
        comando = "Execute Configuracao_Perifericos_Update "
        ' The peripherals command is built here but executed only after the ini keys below are
        ' written. See the ordering comment before the TEF paths.
        comando &= chkPerifericos_Imprimir_Conferencia_Produtos.Checked.banco
        comando &= "," & chkPerifericos_NaoImprimir_Codigo_Interno_NoCupom.Checked.banco
        comando &= "," & cbPerifericos_Modelo_ECF.Text.banco(0)
        comando &= "," & txtPerifericos_Serie_ECF.Text.banco(0)
        comando &= "," & cbPerifericos_Modelo_Gaveta.Text.banco(0)
        comando &= "," & chkPerifericos_Controle_Abertura_Gaveta.Checked.banco
        comando &= "," & cbPerifericos_Display_Torre.Text.banco(0)
        comando &= "," & cbPerifericos_Serial_Display_Torre.Text.banco(0)
        comando &= "," & cbPerifericos_PinPad_Pendura.Text.banco(0)
        comando &= "," & cbPerifericos_Etiqueta_Balanca.Text.banco(0)
        comando &= "," & txtPerifericos_Caminho_TEF_Discado.Text.banco(0)
        comando &= "," & txtPerifericos_Caminho_TEF_Discado.Text.banco(0)
        comando &= "," & txtPerifericos_Vias_TEF.Text.banco
        comando &= "," & chkPerifericos_TEF_Varios_Cupons_Cartao.Checked.banco
        comando &= "," & cbPerifericos_Serial_PinPad_Pendura.Text.banco(0)
        ' The derived restaurant flag is sent in place of a control value.
        comando &= "," & Bematech_Restaurante.banco
        comando &= "," & cbPerifericos_Balanca_Serial.Text.banco(0)
        comando &= "," & cbPerifericos_Balanca_Bits_Segundo.Text.banco(0)
        comando &= "," & cbPerifericos_Balanca_Paridade.Text.banco(0)
        comando &= "," & cbPerifericos_Balanca_Bits_Dados.Text.banco(0)
        comando &= "," & cbPerifericos_Balanca_Bits_Parada.Text.banco(0)
        comando &= "," & chkPerifericos_Senha_Abertura_Gaveta.Checked.banco
        comando &= "," & cbPerifericos_Serial_ECF.Text.banco(0)
        ' `multilojas` holds the `MinhaConfiguracao()` result taken at entry, not a control on the
        ' form.
        comando &= "," & multilojas.banco
        comando &= "," & txtPerifericos_Caminho_TEF_Hipercard.Text.banco(0)

        comando &= "," & chkPerifericos_GECF_Remoto.Checked.banco

        comando &= "," & chkPerifericos_TEF_Direcao.Checked.banco

        comando &= "," & cbPerifericos_Balanca_Protocolo.Text.banco(0)
        comando &= "," & txtIPServidorTEF.Text.banco(0)
        comando &= "," & txtCodigoEmpresaTEF.Text.banco(0)

        'Catraca
        comando &= "," & txtCaminhoArquivoIntegracaoCatraca.Text.banco(0)
        comando &= "," & txtMascaraIntegracaoCatraca.Text.banco(0)

        'Recebimento em comandas
        comando &= "," & chkRecebimentoComanda.Checked.banco()
        comando &= "," & chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa.Checked.banco()

        ' For models whose text contains that brand, the ECF port goes to the `Sistema/Porta` key
        ' of the driver ini file in the Windows system directory. The MFD flag written next
        ' depends on the exact model.
        If Not InStr(cbPerifericos_Modelo_ECF.Text, "BEMATECH") = 0 Then
          'Grava no Bema.ini se for Bematech
          If MinhaConfiguracao() Then
            ConfigFile.Gravar("Sistema", "Porta", cbPerifericos_Serial_ECF.Text, ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
          Else
            If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "Sistema", "Porta", cbPerifericos_Serial_ECF.Text, ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini") Then
              MsgBox("Erro ao gravar configuração [Porta ECF]", MsgBoxStyle.Critical, "Configurações")
              Exit Function
            End If
          End If
          ' The three listed models get MFD `Impressora` = "1" and any other model of the brand
          ' gets "0". For example, "BEMATECH MP4200" writes "1", and a model text outside the list
          ' writes "0".
          If cbPerifericos_Modelo_ECF.Text <> "BEMATECH MP2000" And cbPerifericos_Modelo_ECF.Text <> "BEMATECH MP25" And cbPerifericos_Modelo_ECF.Text <> "BEMATECH MP4200" Then
            If MinhaConfiguracao() Then
              ConfigFile.Gravar("MFD", "Impressora", "0", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
            Else
              If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "MFD", "Impressora", "0", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini") Then
                MsgBox("Erro ao gravar configuração [MFD]", MsgBoxStyle.Critical, "Configurações")
                Exit Function
              End If
            End If
          Else
            If MinhaConfiguracao() Then
              ConfigFile.Gravar("MFD", "Impressora", "1", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")
            Else
              If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "MFD", "Impressora", "1", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini") Then
                MsgBox("Erro ao gravar configuração [MFD]", MsgBoxStyle.Critical, "Configurações")
                Exit Function
              End If
            End If
          End If
        End If

        ' Models containing this second brand text write the ECF port to their own ini file at the
        ' fixed path shown.
        If InStr(cbPerifericos_Modelo_ECF.Text, "ELGIN LOGGER") <> 0 Then
          'Grava no Elgin.ini se for Elgin
          If MinhaConfiguracao() Then
            ConfigFile.Gravar("Sistema", "Porta", cbPerifericos_Serial_ECF.Text, "C:\Ms\MisterChefNet\Elgin.ini")
          Else
            If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "Sistema", "Porta", cbPerifericos_Serial_ECF.Text, "C:\Ms\MisterChefNet\Elgin.ini") Then
              MsgBox("Erro ao gravar configuração [Porta ECF]", MsgBoxStyle.Critical, "Configurações")
              Exit Function
            End If
          End If
        End If

        'Grava Vias e caminho Caminho antes do Update para que depois do mesmo possamos gravar o ini na ordem correta, com o Update os
        'clientes perderiam as propriedades de vendas ALTERAEXTREMAMENTE sempre comentar para fazer alterações futuras
        If MinhaConfiguracao() Then
          ' Both TEF sections receive their paths, and then both receive the same
          ' `txtPerifericos_Vias_TEF` value as their copy count.
          ConfigFile.Gravar("TEF Padrao", "Caminho", txtPerifericos_Caminho_TEF_Discado.Text, ConfigFile.file)
        Else
          If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "TEF Padrao", "Caminho", txtPerifericos_Caminho_TEF_Discado.Text, ConfigFile.file) Then
            MsgBox("Erro ao gravar configuração [Caminho TEF]", MsgBoxStyle.Critical, "Configurações")
            Exit Function
          End If
        End If

        If MinhaConfiguracao() Then
          ConfigFile.Gravar("TEF Hipercard", "Caminho", txtPerifericos_Caminho_TEF_Hipercard.Text, ConfigFile.file)
        Else
          If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "TEF Hipercard", "Caminho", txtPerifericos_Caminho_TEF_Hipercard.Text, ConfigFile.file) Then
            MsgBox("Erro ao gravar configuração [Caminho TEF]", MsgBoxStyle.Critical, "Configurações")
            Exit Function
          End If
        End If

        ' The "TEF Padrao" and "TEF Hipercard" sections share one copy-count field, so changing it
        ' affects both.
        If MinhaConfiguracao() Then
          ConfigFile.Gravar("TEF Padrao", "Vias", txtPerifericos_Vias_TEF.Text, ConfigFile.file)
        Else
          If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "TEF Padrao", "Vias", txtPerifericos_Vias_TEF.Text, ConfigFile.file) Then
            MsgBox("Erro ao gravar configuração [Vias TEF]", MsgBoxStyle.Critical, "Configurações")
            Exit Function
          End If
        End If

        If MinhaConfiguracao() Then
          ConfigFile.Gravar("TEF Hipercard", "Vias", txtPerifericos_Vias_TEF.Text, ConfigFile.file)
        Else
          If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "TEF Hipercard", "Vias", txtPerifericos_Vias_TEF.Text, ConfigFile.file) Then
            MsgBox("Erro ao gravar configuração [Vias TEF]", MsgBoxStyle.Critical, "Configurações")
            Exit Function
          End If
        End If

        ' The peripherals procedure runs only after every ini key above has been written.
        ' `SetarOrdemINI` is called with the model text only when the update succeeds, and a
        ' failure exits before it.
        If DBUtil.QueryExecuteBD(redeConfig, comando) Then
          'comando para gravar ordem do ini 
          ComCLS.SetarOrdemINI(cbPerifericos_Modelo_ECF.Text)
        Else
          Exit Function
        End If
      End If

      'Grava Vendas
      comando = "Execute Configuracao_Vendas_Update "
      ' The sales arguments are positional like the others. The service value, day counts and
      ' table numbering are sent as raw texts through `.banco`.
      comando &= chkVendas_Cobrar_Servico.Checked.banco
      comando &= "," & txtVendas_Valor_Servico.Text.banco
      comando &= "," & chkVendas_Pedir_Atendente.Checked.banco
      comando &= "," & chkVendas_Codigo_Barras.Checked.banco
      comando &= "," & chkVendas_Cobrar_Fracoes_Pelo_Preco_Maior.Checked.banco
      comando &= "," & chkVendas_Pedir_Senha_Cancelamento.Checked.banco
      comando &= "," & chkVendas_Enter_Para_Cardapio.Checked.banco
      comando &= "," & chkVendas_Nao_Imprimir_ProdutosF3.Checked.banco
      comando &= "," & chkVendas_Cabecalho_Pedido.Checked.banco
      comando &= "," & chkVendas_Ocultar_Detalhes_Mapa.Checked.banco
      comando &= "," & chkVendas_Bloquear_Enter_Mapa.Checked.banco
      comando &= "," & chkVendas_Controle_Tablita.Checked.banco
      comando &= "," & chkVendas_Nao_Arrendondar_UmTerco_Relatorios.Checked.banco
      comando &= "," & txtVendas_NDiasPendura.Text.banco
      comando &= "," & txtVendas_Numeracao_Inicial_Mesa.Text.banco
      comando &= "," & txtVendas_Numeracao_Final_Mesa.Text.banco
      comando &= "," & chkVendas_Baixar_Estoque_OnLine.Checked.banco
      ' The default search for tabs is stored as the combo's `SelectedIndex`, so reordering the
      ' combo items changes the meaning of saved values.
      comando &= "," & Numero.banco(cbVendas_Busca_Padrao_Pedura.SelectedIndex)
      comando &= "," & chkVendas_Pedir_Senha_Pendura.Checked.banco
      comando &= "," & chkVendas_Senha_Para_Cortesia.Checked.banco
      comando &= "," & txtVendas_Texto_Servico.Text.banco(0)
      comando &= "," & chkVendas_Checar_Importacao_Tabela_Precos.Checked.banco
      comando &= "," & chkVendas_Checar_Importacao_Clientes.Checked.banco
      comando &= "," & chkVendas_Usar_Observacao_Por_Subgrupo.Checked.banco
      comando &= "," & chkVendas_CortesiaExclusivo.Checked.banco
      comando &= "," & chkVendas_Imprimir_Comprovante_Transferencia_Mesa.Checked.banco
      comando &= "," & chkVendas_Imprimir_Comprovante_Transferencia_Item.Checked.banco
      comando &= "," & chkVendas_Pedir_Senha_Transferencia_Item.Checked.banco
      comando &= "," & chkVendas_Procura_Observacao_Codigo.Checked.banco
      comando &= "," & chkVendas_Checar_Importacao_Funcionario.Checked.banco
      comando &= "," & chkVendas_Tecla_Atalho_Sem_Quantidade.Checked.banco
      comando &= "," & chkVendas_Nao_Carrega_Ultimo_Atendente.Checked.banco
      comando &= "," & chkVendas_Pede_Senha_Atendente.Checked.banco
      comando &= "," & chkVendas_Trazer_Itens_Como_Transferidos.Checked.banco
      comando &= "," & chkVendas_Imprimir_Comprovante_Cancelamento_F9.Checked.banco
      comando &= "," & chkVendas_Desconto_Padrao_Somente_Subtotal.Checked.banco
      comando &= "," & chkVendas_Optar_Por_Repique.Checked.banco
      comando &= "," & chkVendas_RS_Obriga_ID_Consumidor.Checked.banco
      comando &= "," & chkPedirSomenteCPF.Checked.banco
      comando &= "," & chkVendas_GravarServicoComoProduto.Checked.banco

      comando &= "," & chkVendas_Impressao_Pendente.Checked.banco
      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      'Grava Caixa
      comando = "Execute Configuracao_Caixa_Update "
      ' The first cashier argument is always the literal True, independent of any control.
      comando &= True.banco
      comando &= "," & chkCaixa_Manter_Vendas_Local.Checked.banco
      comando &= "," & chkCaixa_Baixar_Estoque_Local.Checked.banco
      comando &= "," & chkCaixa_FTP.Checked.banco
      comando &= "," & chkCaixa_Arquivo.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Conciliacao.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Zera_Caixa.Checked.banco
      comando &= "," & chkCaixa_Nao_Visualizar_Fechamento.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Fechamento_Reduzido.Checked.banco
      comando &= "," & chkCaixa_Atualizar_Preco_Compra_Central.Checked.banco
      comando &= "," & chkCaixa_Controle_Envio_Fechamento_Franquia.Checked.banco
      comando &= "," & txtCaixa_N_Fechamentos_Pendentes_Permitidos.Text.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Sangria.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Assinada.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Cortesia.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Contas_Canceladas.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Produtos_Cancelados.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Produtos_Vendidos.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Creditos.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Cupons_Recebidos.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Contas_Reimpressas.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Ticket_Medio.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Venda_Hora.Checked.banco
      comando &= "," & chkCaixa_Copia_2_FTP.Checked.banco
      comando &= "," & chkCaixa_Copia_3_FTP.Checked.banco
      comando &= "," & txtCaixa_Subdiretorio_FTP.Text.banco(0)
      comando &= "," & chkCaixa_Copia_Subdiretorio_2_FTP.Checked.banco
      comando &= "," & chkCaixa_Copia_Subdiretorio_3_FTP.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Venda_Fornecedor.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Venda_Setor.Checked.banco
      comando &= "," & chkCaixa_Imprimir_Detalhes_Comissoes.Checked.banco
      comando &= "," & chkCaixa_Zera_Cupom.Checked.banco
      comando &= "," & chkReclassProd.Checked.banco

      ' The cashier lock appends two values, the limit and a mode: 1 for pending count, 2 for day
      ' of month and 3 for maximum pending. For example, the monthly mode with day 10 appends ",
      ' 10, 2", and with the control unchecked ", 0, 0" is appended.
      If chkCaixa_Controle_Envio_Fechamento_Franquia.Checked Then
        If rbTravamentoCaixaNumero.Checked Then
          ' Each limit is parsed with `Convert.ToInt16`, so 0 refuses the save and non-numeric
          ' text raises an exception handled by the Catch block. If no radio button is checked,
          ' the pair is not appended at all.
          If Convert.ToInt16(txtCaixa_N_Fechamentos_Pendentes_Permitidos.Text) = 0 Then
            MsgBox("É necessário informar o Nº de Fechamentos para bloquear a Abertura do Caixa.", MsgBoxStyle.Critical, "Configurações")
            txtCaixa_N_Fechamentos_Pendentes_Permitidos.Focus()
            Exit Function
          Else
            comando &= ", " & txtCaixa_N_Fechamentos_Pendentes_Permitidos.Text
            comando &= ", " & 1
          End If
        ElseIf rbTravamentoCaixaMensal.Checked Then
          If Convert.ToInt16(cbFechamentoCaixaDia.Text) = 0 Then
            MsgBox("É necessário informar o Dia do Mês para bloquear a Abertura do Caixa.", MsgBoxStyle.Critical, "Configurações")
            cbFechamentoCaixaDia.Focus()
            Exit Function
          Else
            comando &= ", " & cbFechamentoCaixaDia.Text
            comando &= ", " & 2
          End If
        ElseIf rbFechamentoCaixaMaximo.Checked Then
          If Convert.ToInt16(txtCaixa_N_Maxima_Pendencia.Text) = 0 Then
            MsgBox("É necessário informar o Nº de Fechamentos que bloqueará a Abertura do Caixa.", MsgBoxStyle.Critical, "Configurações")
            txtCaixa_N_Maxima_Pendencia.Focus()
            Exit Function
          Else
            comando &= ", " & txtCaixa_N_Maxima_Pendencia.Text
            comando &= ", " & 3
          End If
        End If
      Else
        comando &= ", 0, 0"
      End If

      ' The MDB closing-file flag has to follow the lock pair, because the procedure expects it
      ' after those two positions.
      comando &= "," & chkGerarArquivoFechamentoMDB.Checked.banco

      'grava em config.dat para poder alterar vari·vel de zerar cupom sem fechar o sistema
      If chkCaixa_Zera_Cupom.Checked Then
        ' The zero-coupon state is also written as "1" or "0" to the `Caixa` section of the config
        ' file, either directly or through `ConfiguracaoIniInsert`, before the cashier procedure
        ' runs.
        If MinhaConfiguracao() Then
          ConfigFile.Gravar("Caixa", "Zerar Cupom", "1", ConfigFile.file)
        Else
          If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "Caixa", "Zerar Cupom", "1", ConfigFile.file) Then
            MsgBox("Erro ao gravar configuração [Zerar Cupom]", MsgBoxStyle.Critical, "Configurações")
            Exit Function
          End If
        End If
      Else
        If MinhaConfiguracao() Then
          ConfigFile.Gravar("Caixa", "Zerar Cupom", "0", ConfigFile.file)
        Else
          If Not ComCLS.ConfiguracaoIniInsert(redeConfig, data, "Caixa", "Zerar Cupom", "0", ConfigFile.file) Then
            MsgBox("Erro ao gravar configuração [Zerar Cupom]", MsgBoxStyle.Critical, "Configurações")
            Exit Function
          End If
        End If
      End If

      ' Only the failure branch acts here. A failed cashier update exits, and success falls
      ' through to the delivery block.
      If DBUtil.QueryExecuteBD(redeConfig, comando) Then
      Else
        Exit Function
      End If

      'Grava Entregas na rede
      comando = "Execute Configuracao_Entregas_Update "
      ' The delivery numbers go through `Numero.banco`. Some calls pass a second argument (True or
      ' False), and its meaning is set inside `Numero.banco`.
      comando &= Numero.banco(txtEntrega_Taxa.Text)
      comando &= "," & chkEntrega_Taxa_Entrega_Porcentagem.Checked.banco
      comando &= "," & chkEntrega_Habilitar_Entrega_Programada.Checked.banco
      comando &= "," & chkEntrega_Imprimir_Dados_Cliente_Pedido.Checked.banco
      comando &= "," & chkEntrega_Imprimir_Cupom_Expedicao.Checked.banco
      comando &= "," & Numero.banco(txtEntrega_Tempo_Limite_Padrao.Text)
      comando &= "," & Numero.banco(txtEntrega_Mudar_Cor_Faltando_Quanto_Para_Padrao.Text)
      comando &= "," & Numero.banco(txtEntrega_Mudar_Cor_Faltando_Quanto_Hora_Combinada.Text)
      comando &= "," & cbEntregas_Indentificador_Modelo.Text.banco(0)
      comando &= "," & cbEntregas_Identificador_Porta.Text.banco(0)
      comando &= "," & chkEntrega_Imprimir_Troco_no_Caixa.Checked.banco
      comando &= "," & chkEntrega_Usar_Cadastro_Rua_CEP.Checked.banco
      comando &= "," & chkEntrega_Imprimir_Todos_Produtos_Relancamento.Checked.banco
      comando &= "," & chkEntrega_Usar_Controle_Tempo_Pedidos.Checked.banco
      comando &= "," & chkEntrega_Nao_Imprimir_Cupom_Entregador.Checked.banco
      comando &= "," & chkEntrega_Habilitar_Pedido_Espera.Checked.banco
      comando &= "," & chkEntrega_Solicitar_Operador.Checked.banco
      comando &= "," & Numero.banco(txtNumeroEntregaPadrao.Text)
      comando &= "," & chkEntrega_Taxa_Entrega_Quantidade.Checked.banco
      comando &= "," & chkEntrega_Usar_Central_Entrega.Checked.banco
      comando &= "," & chkEntrega_Central_Entega.Checked.banco
      comando &= "," & Numero.banco(txt_Entrega_Numero_Loja_Central.Text, True)
      comando &= "," & chkEntrega_Alerta_Historico_Cliente.Checked.banco
      comando &= "," & chkEntrega_Avisar_Cliente_Inativo.Checked.banco
      comando &= "," & Numero.banco(txt_Entrega_Numero_Dias_Cliente_Inativo.Text, True)
      comando &= "," & chkEntrega_Avisar_Aniversariante_Mes.Checked.banco
      comando &= "," & Numero.banco(txt_EP_Sinal.Text, False)
      comando &= "," & txt_EP_MSG.Text.banco(0)
      comando &= "," & chkEntrega_Imprimir_Conferencia_Finalizacao.Checked.banco
      comando &= "," & chkEntrega_Imprimir_Conferencia_ExpedicaoPedido.Checked.banco
      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      'Grava Entregas no Servidor(Deixar Senão pode quebrar TabelasDAO ao tentar inserir/alterar tablere que não existe ainda)
      comando = "Execute Configuracao_Entregas_Update_Servidor "
      ' These three delivery-time settings are sent on `Config.ConexaoDados`, not `redeConfig`,
      ' and only after the network delivery update succeeds.
      comando &= Numero.banco(txtEntrega_Tempo_Entrega_Padrao.Text)
      comando &= "," & Numero.banco(txtEntrega_N_Pedidos_Entregues_Tempo_Padrao.Text)
      comando &= "," & Numero.banco(txtEntrega_Tempo_Adicional_Pedidos.Text)
      If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, comando) Then
        Exit Function
      End If

      'Grava Redes
      If MinhaConfiguracao() Then
        'Verifica se eh configuração normal, senão insere ela dentro da tabela de outras configurações
        If txtRede_Servidor.Text <> "" Then
          ' The two server names are written only under `MinhaConfiguracao()`. A blank one aborts
          ' at this late point, after most procedures above have already been executed.
          ConfigFile.Gravar("Rede", "Servidor", txtRede_Servidor.Text, ConfigFile.file)
        Else
          MsgBox("O nome do servidor não pode ficar em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
          Exit Function
        End If

        If txtRede_Servidor_Local.Text <> "" Then
          ConfigFile.Gravar("Rede Local", "Servidor", txtRede_Servidor_Local.Text, ConfigFile.file)
        Else
          MsgBox("O nome do servidor local não pode ficar em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
          Exit Function
        End If
      End If

      'Grava Loja Padrão
      comando = "Execute Configuracao_Geral_Update "
      ' The general procedure saves the store, address fields, `multilojas`, the consumer-data
      ' flag and the General tab e-mail.
      comando &= txtLoja.Text.banco(0)
      comando &= "," & txtGeral_Bairro.Text.banco(0)
      comando &= "," & txtGeral_DDD.Text.banco(0)
      comando &= "," & txtGeral_Pais.Text.banco(0)
      comando &= "," & multilojas.banco
      comando &= "," & chkVendas_Pedir_Dados_Consumidor_ECF.Checked.banco
      comando &= "," & txtGeral_Email.Text.banco(0)
      comando &= "," & chkConcessaoDF.Checked.banco
      comando &= "," & chkEnderecoCliFinalNaNfeRetornoConsignacao.Checked.banco
      comando &= "," & chkEnderecoCliFinalNaNfeRetornoComodato.Checked.banco

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      Else
        ' Only after the procedure succeeds is the new store copied into `ComCLS.ConfigLojaPadrao`
        ' and `ClasseFuncoesGerais.ConfigLoja`. Queries built later in the program use these
        ' values, such as the store filter in the NFC-e checks.
        ComCLS.ConfigLojaPadrao = txtLoja.Text
        ClasseFuncoesGerais.ConfigLoja = txtLoja.Text
      End If

      If MinhaConfiguracao() Then
        ' Under `MinhaConfiguracao()` the store is also kept in the file's client data section.
        ConfigFile.Gravar("Dados do Cliente", "Loja", txtLoja.Text, ConfigFile.file)
      End If

      'Grava Multilojas
      comando = "Execute Configuracao_Multilojas_Update "
      ' The multi-store procedure takes the import and no-import flags first, then the two
      ' replication radio states as separate booleans, then the notification settings.
      comando &= chkMultiLojas_Gerar_Contas_Pagar_Transferencia_Mercadoria.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Caixa.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Comissao.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Desconto.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Produto.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Conciliacao_Caixa.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Cartao_Pago.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Conta_Cancelada.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Pedido_Cancelado.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Livro_Fiscal.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Conta_Reimpressa.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Giro_Mesa.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Tabela_Transferencia_Mesa.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Preco_Venda_Estoque.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Tributos_Estoque.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Local_Impressao_Estoque.Checked.banco
      comando &= "," & chkMultiLojas_Bloquear_Cadastro_Ruas_CEP.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Importar_Ponto_Cliente.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Importar_Sangrias.Checked.banco
      comando &= "," & chkMultiLojas_Importar_Importar_Mapa_Resumo.Checked.banco
      comando &= "," & chkMultiLojas_Atualiza_Preco_Compra_Tranferencia.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Adicionais_Estoque.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Promocoes_Estoque.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Fornecedor.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Codigo_Referencia.Checked.banco
      comando &= "," & chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio.Checked.banco
      comando &= "," & rbMultilojas_ReplicaLoja.Checked.banco
      comando &= "," & rbMultilojas_ReplicaMix.Checked.banco
      ' The notification fields are saved as typed. The address checks earlier ran only while the
      ' notification panel was enabled.
      comando &= "," & txtMultilojasNotificacaoEmailDestinatario.Text.banco(0)
      comando &= "," & txtMultilojasNotificacaoRemetente.Text.banco(0)
      comando &= "," & txtMultilojasNotificacaoSenha.Text.banco(0)
      comando &= "," & txtMultilojasNotificacaoServidor.Text.banco(0)
      comando &= "," & txtMultilojasNotificacaoPorta.Text.banco(0)
      comando &= "," & chkMultilojasNotificacaoSSL.Checked.banco()
      comando &= "," & chkMultiLojas_ReplicarCadastro.Checked.banco()

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      'Grava Monitor
      comando = "Execute Configuracao_Monitor_Update "
      ' The monitor flags follow the same grouping as the counter-printer block: seven per sale
      ' type, then copas 4 to 10 per type.
      comando &= chkMonitor_Imprimir_Mesa.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Bar.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Copa.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Copa2.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Copa3.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Cozinha.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Nenhum.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Bar.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Copa.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Copa2.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Copa3.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Cozinha.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Nenhum.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Bar.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Copa.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Copa2.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Copa3.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Cozinha.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Nenhum.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Bar.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Copa.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Copa2.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Copa3.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Cozinha.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Nenhum.Checked.banco

      comando &= "," & chkMonitor_Imprimir_Mesa_Copa4.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Copa5.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Copa6.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Copa7.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Copa8.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Copa9.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Mesa_Copa10.Checked.banco

      comando &= "," & chkMonitor_Imprimir_Cartao_Copa4.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Copa5.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Copa6.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Copa7.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Copa8.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Copa9.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Cartao_Copa10.Checked.banco

      comando &= "," & chkMonitor_Imprimir_Balcao_Copa4.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Copa5.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Copa6.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Copa7.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Copa8.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Copa9.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Balcao_Copa10.Checked.banco

      comando &= "," & chkMonitor_Imprimir_Entrega_Copa4.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Copa5.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Copa6.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Copa7.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Copa8.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Copa9.Checked.banco
      comando &= "," & chkMonitor_Imprimir_Entrega_Copa10.Checked.banco

      ' Two sets of thirteen numeric combos follow, the plain set and the `_S` set, both in the
      ' order bar, kitchen, none, copa 1 to 10.
      comando &= "," & Numero.banco(cbBar.Text)
      comando &= "," & Numero.banco(cbCozinha.Text)
      comando &= "," & Numero.banco(cbNenhum.Text)
      comando &= "," & Numero.banco(cbCopa.Text)
      comando &= "," & Numero.banco(cbCopa2.Text)
      comando &= "," & Numero.banco(cbCopa3.Text)
      comando &= "," & Numero.banco(cbCopa4.Text)
      comando &= "," & Numero.banco(cbCopa5.Text)
      comando &= "," & Numero.banco(cbCopa6.Text)
      comando &= "," & Numero.banco(cbCopa7.Text)
      comando &= "," & Numero.banco(cbCopa8.Text)
      comando &= "," & Numero.banco(cbCopa9.Text)
      comando &= "," & Numero.banco(cbCopa10.Text)

      comando &= "," & Numero.banco(cbBar_S.Text)
      comando &= "," & Numero.banco(cbCozinha_S.Text)
      comando &= "," & Numero.banco(cbNenhum_S.Text)
      comando &= "," & Numero.banco(cbCopa_S.Text)
      comando &= "," & Numero.banco(cbCopa2_S.Text)
      comando &= "," & Numero.banco(cbCopa3_S.Text)
      comando &= "," & Numero.banco(cbCopa4_S.Text)
      comando &= "," & Numero.banco(cbCopa5_S.Text)
      comando &= "," & Numero.banco(cbCopa6_S.Text)
      comando &= "," & Numero.banco(cbCopa7_S.Text)
      comando &= "," & Numero.banco(cbCopa8_S.Text)
      comando &= "," & Numero.banco(cbCopa9_S.Text)
      comando &= "," & Numero.banco(cbCopa10_S.Text)

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      'Grava CFOP e Natureza da operação
      If MinhaConfiguracao() Then
        ' The CFOP, NF-e and NFC-e settings and the CFOP lookup tables are saved only under
        ' `MinhaConfiguracao()`.
        Dim cmd, cmd_val As String, CFOP As DataTable
        Dim objClasseFuncoesGerais As ClasseFuncoesGerais
        Dim nat_oper, cmd_contat As String

        ' The three CFOP codes checked at the start are stored in the general configuration table
        ' on `redeConfig`.
        comando = "UPDATE [Configurações Geral]"
        comando &= "SET [CFOP Substituicao] = " & txtNFe_CFOP_Subs.Text.banco(0) & ","
        comando &= "[CFOP Tributado] = " & txtNFe_CFOP_Tributado.Text.banco(0) & ","
        comando &= "[cfop_servico] = " & txtNFe_CFOP_Servico.Text.banco(0)

        If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
          Exit Function
        End If

        ' The NF-e enabled flag is written to the file as the `.banco` literal of the checkbox,
        ' not as "1"/"0".
        ConfigFile.Gravar("NFE", "Habilitado", chkNFe_Habilitado.Checked.banco, ConfigFile.file)

        comando = "UPDATE [NFe]"
        comando &= "SET [ImpressaoRetratoDanfe] = " & chkNFe_Impressao_DANFE_Retrato.Checked.banco & ","
        comando &= "[Homologacao] = " & chkNFe_Homologacao.Checked.banco & ","
        comando &= "[VersaoEmissor] = " & txtNFe_Versao_Emissor.Text.banco(0) & ","
        comando &= "[VersaoLayout] = " & cbNFe_Versao_Layout.Text.banco(0) & ","
        ' An empty nature of operation stores the fixed default text. The same default is repeated
        ' for `nat_oper` below, so both must be changed together.
        If txtNFe_NatOp.Text = "" Then
          comando &= "[NaturezaOp] = " & "VENDA MERC.ADQ.REC.TERC".banco(0) & ","  'Natureza de operação PADRÃO
        Else
          comando &= "[NaturezaOp] = " & txtNFe_NatOp.Text.banco(0) & ","
        End If
        comando &= "[AssinarXMLNFe] = " & chkAssinarXMLNFe.Checked.banco & ","
        comando &= "[CaminhoRetorno] = " & txtNFe_Caminho_Retorno.Text.banco(0) & ","
        comando &= "[CaminhoBackup] = " & txtNFe_Caminho_Backup.Text.banco(0) & ","
        comando &= "[CaminhoErro] = " & txtNFe_Caminho_Erro.Text.banco(0) & ","

        comando &= "[Homologacao_NFCe] = " & chkNFCe_Homologacao.Checked.banco() & ","
        comando &= "[AssinarXML_NFCe] = " & chkNFCe_AssinarXML.Checked.banco() & ","
        comando &= "[ProcessamentoSincrono_NFCe] = " & chkNFCe_ProcessamentoSincrono.Checked.banco() & ","
        comando &= "[IndicadorPresencialDomicilioTelaEnrtega_NFCe] = " & chkNFCe_IndicadorPresencialDomicilioTelaEnrtega.Checked.banco() & ","
        comando &= "[ValidarNCM_NFCe] = " & chkNFCe_ValidarNCM.Checked.banco() & ","
        comando &= "[SincronizarRelogio_NFCe] = " & chkNFCe_SincronizarRelogio.Checked.banco() & ","
        comando &= "[NumeroSerie_NFCe] = " & txtNFCe_Numero_Serie.Text.banco(0) & ","
        comando &= "[URL_Servico_FM_NFCe] = " & txtNFCe_URL_Servico_FM.Text.banco(3) & ","

        comando &= "[ApresentarTextoLeiOlhoNoImposto_NFe] = " & chkNFe_ApresentarTextoLeiOlhoNoImposto.Checked.banco() & ","
        comando &= "[ApresentarTextoLeiOlhoNoImposto_NFCe] = " & chkNFCe_ApresentarTextoLeiOlhoNoImposto.Checked.banco


        ' The current NFC-e number is appended only under the same condition that triggered the
        ' validation above: the box is editable and the series or number changed.
        If Not txtNFCe_Numero_Nota_Atual.ReadOnly AndAlso (Num_Serie_Atual_NFCe <> txtNFCe_Numero_Serie.Text OrElse
            Convert.ToInt64(Val(txtNFCe_Numero_Nota_Atual.Text)) <> Convert.ToInt64(Num_NFe_Atual_NFCe)) Then
          comando &= ", [NumeroNotaAtual_NFCe] = " & txtNFCe_Numero_Nota_Atual.Text.banco(0)
        End If

        ' The same UPDATE runs first on the local data connection and then on `redeConfig`. A
        ' local failure leaves the network copy untouched.
        If Not DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, comando) Then
          Exit Function
        End If

        If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
          Exit Function
        End If

        'Criando um objeto do tipo Classe de Funções Gerais para validar os códigos de CFOP
        objClasseFuncoesGerais = New ClasseFuncoesGerais

        'Criação dos parâmetros
        If txtNFe_NatOp.Text = "" Then
          ' `nat_oper` feeds the `NATUREZA_OPERACAO` column of `TIPONF_CFOP` below.
          nat_oper = "VENDA MERC.ADQ.REC.TERC"
        Else
          nat_oper = txtNFe_NatOp.Text
        End If

        ' Each of the three CFOP codes must exist in `[CFOP]`. A missing code is inserted with an
        ' empty name, today's date in `yyyy-MM-dd` format and the operator 'SISTEMA'. Single
        ' quotes are doubled before the code is embedded.
        cmd = "SELECT [Código CFOP] FROM [CFOP] WHERE [Código CFOP] = '" & txtNFe_CFOP_Servico.Text.Trim.Replace("'", "''") & "'"

        CFOP = objClasseFuncoesGerais.GetDataTable(Config.ConexaoDados, cmd, True)

        If CFOP.Rows.Count = 0 Then
          cmd_contat = String.Format("INSERT INTO [CFOP]([Código CFOP],[Nome CFOP],[Data Atualização],[Operador])" &
                                     "VALUES('{0}', '', '{1}', 'SISTEMA')", txtNFe_CFOP_Servico.Text.Trim.Replace("'", "''"), DateTime.Now.ToString("yyyy-MM-dd"))

          If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, cmd_contat, False, True, False) Then
            Exit Function
          End If
        End If

        ' The same lookup and insert is repeated for the substitution code.
        cmd = "SELECT [Código CFOP] FROM [CFOP] WHERE [Código CFOP] = '" & txtNFe_CFOP_Subs.Text.Trim.Replace("'", "''") & "'"

        CFOP = objClasseFuncoesGerais.GetDataTable(Config.ConexaoDados, cmd, True)

        If CFOP.Rows.Count = 0 Then
          cmd_contat = String.Format("INSERT INTO [CFOP]([Código CFOP],[Nome CFOP],[Data Atualização],[Operador])" &
                                     "VALUES('{0}', '', '{1}', 'SISTEMA')", txtNFe_CFOP_Subs.Text.Trim.Replace("'", "''"), DateTime.Now.ToString("yyyy-MM-dd"))

          If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, cmd_contat, False, True, False) Then
            Exit Function
          End If
        End If

        ' The same lookup and insert is repeated for the taxed code.
        cmd = "SELECT [Código CFOP] FROM [CFOP] WHERE [Código CFOP] = '" & txtNFe_CFOP_Tributado.Text.Trim.Replace("'", "''") & "'"

        CFOP = objClasseFuncoesGerais.GetDataTable(Config.ConexaoDados, cmd, True)

        If CFOP.Rows.Count = 0 Then
          cmd_contat = String.Format("INSERT INTO [CFOP]([Código CFOP],[Nome CFOP],[Data Atualização],[Operador])" &
                                     "VALUES('{0}', '', '{1}', 'SISTEMA')", txtNFe_CFOP_Tributado.Text.Trim.Replace("'", "''"), DateTime.Now.ToString("yyyy-MM-dd"))

          If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, cmd_contat, False, True, False) Then
            Exit Function
          End If
        End If

        ' `TIPONF_CFOP` holds a single row with `ID_TIPO_NOTA` = 1. It is updated when present and
        ' inserted otherwise.
        cmd_val = "SELECT [ID_TIPO_NOTA] FROM [TIPONF_CFOP] WHERE [ID_TIPO_NOTA] = 1"

        CFOP = objClasseFuncoesGerais.GetDataTable(Config.ConexaoDados, cmd_val, True)

        'Execução do Query de inserção ou atualização
        If CFOP.Rows.Count > 0 Then
          ' The operator column receives `ConfigUsuarioNome`, not the operator typed on the form.
          ' All embedded texts have their single quotes doubled.
          cmd_contat = String.Format("UPDATE [TIPONF_CFOP] SET [DT_ATUALIZACAO] = GETDATE(), [OPERADOR] = '{0}', " & _
                                     "[COD_CFOP_SERV] = '{1}',[COD_CFOP_TRIB] = '{2}', [COD_CFOP_SUBS] = '{3}', " & _
                                     "[NATUREZA_OPERACAO] = '{4}' WHERE [ID_TIPO_NOTA] = 1",
                                      Replace(ConfigUsuarioNome, "'", "''"), txtNFe_CFOP_Servico.Text.Replace("'", "''"), txtNFe_CFOP_Tributado.Text.Replace("'", "''"), txtNFe_CFOP_Subs.Text.Replace("'", "''"), nat_oper.Replace("'", "''"))

          If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, cmd_contat, False, True, False) Then
            Exit Function
          End If
        Else
          cmd_contat = "INSERT INTO [TIPONF_CFOP]([ID_TIPO_NOTA], [DT_ATUALIZACAO], [OPERADOR], [COD_CFOP_SERV], [COD_CFOP_TRIB], [COD_CFOP_SUBS], [NATUREZA_OPERACAO])"
          ' `GETDATE()` is placed into the format string unquoted, so the server evaluates it. The
          ' text fields are placed inside quotes.
          cmd_contat &= String.Format("VALUES({0}, {1}, '{2}', '{3}', '{4}', '{5}', '{6}')",
                          "1", "GETDATE()", Replace(ConfigUsuarioNome, "'", "''"), txtNFe_CFOP_Servico.Text.Replace("'", "''"), txtNFe_CFOP_Tributado.Text.Replace("'", "''"), txtNFe_CFOP_Subs.Text.Replace("'", "''"), nat_oper.Replace("'", "''"))

          If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, cmd_contat, False, True, False) Then
            Exit Function
          End If
        End If
      End If

      'Registros Bematech
      comando = "Delete from [Configurações MelneLix]"

      ' The credentials table is emptied and then refilled with one row, so it never holds more
      ' than the values currently on the form.
      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      ' Each of the five values has its single quotes doubled, so a name such as O'Neil is stored
      ' intact.
      comando = "Insert Into [Configurações MelneLix] (Usuario, Senha, UsuarioProxy, SenhaProxy, DominioProxy) " &
          "Values ('" & txtUsuarioConecta.Text.Replace("'", "''") & "','" & txtSenhaConecta.Text.Replace("'", "''") & "','" & txtUsuarioConectaProxy.Text.Replace("'", "''") &
          "','" & txtSenhaConectaProxy.Text.Replace("'", "''") & "','" & txtDominioConectaProxy.Text.Replace("'", "''") & "')"

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      If TabPage_Config_SocioTorcedor.PageVisible Then
        ' The FTP password is stored only in its encrypted form. The other text fields are quoted
        ' with doubled single quotes, while the first two booleans are sent unquoted as `.banco`
        ' literals.
        Dim senhaCriptografada As String = seg.CriptografaMisterChef(txtSenhaFTPSocioTorcedor.Text, True)
        comando = String.Format("Execute ConfiguracoesSocioTorcedorSalvar {0}, {1}, '{2}', '{3}', '{4}', '{5}', '{6}', '{7}', '{8}', '{9}'",
                                chkHabilitarSocioTorcedor.Checked.banco(),
                                chkGravarLogUploadSocioTorcedor.Checked.banco(),
                                txtCaminhoIntegracaoSocioTorcedor.Text.Replace("'", "''"),
                                txtNomeArquivoAssociadoSocioTorcedor.Text.Replace("'", "''"),
                                txtNomeArquivoProdutoSocioTorcedor.Text.Replace("'", "''"),
                                txtServidorFTPSocioTorcedor.Text.Replace("'", "''"),
                                txtPortaFTPSocioTorcedor.Text.Replace("'", "''"),
                                txtUsuarioFTPSocioTorcedor.Text.Replace("'", "''"),
                                senhaCriptografada,
                                txtCaminhoSaidaIntegracaoSocioTorcedor.Text.Replace("'", "''"))

        If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
          Exit Function
        End If
      End If

      If TabPage_Config_Combo.PageVisible Then
        ' The combo priority is saved as the combo's `SelectedIndex`.
        comando = String.Format("Execute ConfiguracoesComboSalvar {0}", cboPrioridade_Combo.SelectedIndex)
        If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
          Exit Function
        End If
      End If

      'Configuração Diferente de CNFM -> Dados Fiscais
      If TabPage_Config_DadosFiscaisCnfm.PageVisible Then
        ' The rate and CFOP already validated earlier are sent as numbers through `Numero.banco`,
        ' while the tribute and CST are sent as text literals.
        comando = String.Format("Execute ConfiguracaoDadosFiscaisCNFM_Salvar {0}, {1}, {2}, {3}, {4}",
                                Numero.banco(txtAliquotaCnfm.Text, False),
                                cboTributoCnfm.Text.banco(0),
                                Numero.banco(txtCfopCnfm.Text, False),
                                txtCstCnfm.Text.banco(0),
                                chkCsosn.Checked.banco)

        If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
          Exit Function
        End If

        ' Se habilitar multiplos PIS/COFINS por produto, então verifica se existe algum registro de configurações
        ' SELECT TOP 1 * FROM [Configurações Fiscais]
        ' Se não existir nenhum registro, então insiro um registro NULO (somente para respeitar o modelo original de IDENTITY = 1)
        ' Faço um UPDATE colocando o nome do operador. O banco replica e o OcultarColunasGridSelecionarProdutoPISCOFINS é executado e tudo fica OK
        ' Na tela de Alterar Multiplos Produtos, na configuração de Multiplos Produtos ao abrir eu pego apenas o Operador e habilito/desabilito 
        If chkPermitirMultiplosPISeCOFINSporProduto.Checked Then
          ' The current flag is read into `Retorno1`. The copy procedure runs only when the box is
          ' checked and the stored flag is still off, so it runs once, on the change from off to
          ' on.
          comando = " Execute Configuracoes_Fiscais_Seleciona"
          ComCLS.CampoOptional(redeConfig, comando, False, False, "MultiplosPISeCOFINSporProduto")

          If Not Booleano.c_boolean(ComCLS.Retorno1) Then
            comando = "Execute Produto_PIS_COFINS_Copiar_Multiplos "
            comando &= txtNomeOperador.Text.banco(0)
            If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
              Exit Function
            End If
          End If
        End If

        ' The flag itself is updated after the copy, on every save while the tab is visible. This
        ' order is what lets the check above detect the change.
        comando = "Execute Configuracoes_Fiscais_Update "
        comando &= chkPermitirMultiplosPISeCOFINSporProduto.Checked.banco
        If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
          Exit Function
        End If
      End If

      If TabPage_Config_CV09.PageVisible Then
        ' These four flags are saved only while their tab is visible.
        comando = "Execute Configuracoes_Convenio09_Update "
        comando &= chkTransmitirReducaoZSefaz.Checked.banco
        comando &= "," & chkProgramarHorarioVeraoECF.Checked.banco
        comando &= "," & chkAtivarGuilhotinhaFechamentoCupom.Checked.banco
        comando &= "," & chkImprimirCupomAdicionalFechamento.Checked.banco
        If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
          Exit Function
        End If
      End If

      'início da rotina Fidelidade
      If TabPage_Config_Fidelidade.PageVisible Then
        ' The loyalty settings are saved only while their tab is visible. Numeric texts go through
        ' `.banco` as typed.
        comando = "Execute Configuracoes_FidelidadeWeb_Update "
        comando &= chkFidelidade_FidelidadeWeb.Checked.banco
        comando &= "," & chkFidelidade_ExibirSaldodePontosnoRecebimento.Checked.banco
        comando &= "," & chkFidelidade_ImprimirSaldoFidelidade.Checked.banco
        comando &= "," & chkFidelidade_AbrirTeladeFidelidadeWebAutomaticamente.Checked.banco
        comando &= "," & txtFidelidade_Servidor.Text.banco(0)
        comando &= "," & txtFidelidade_DiasParaExpirarOsPontos.Text.banco
        comando &= "," & txtFidelidade_DiasParaConsultarOsPontos.Text.banco
        comando &= "," & chkFidelidade_PontosDobroSemanaAniversario.Checked.banco
        comando &= "," & txtFidelidade_FatorDeConversao.Text.banco
        ' An empty check interval is sent as 0, and any other text is passed to `Numero.banco`.
        comando &= "," & Numero.banco(IIf(txtFidelidade_TempoChecagemEnvioPontoPendencia.Text = String.Empty, 0, txtFidelidade_TempoChecagemEnvioPontoPendencia.Text))
        If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
          Exit Function
        End If
      End If
      'Fidelidade

      'Grava Tef
      If Not GravarTefDll() Then
        ' `GravarTefDll` runs before the TEF procedure, which then receives `IdConfiguracaoTef` as
        ' it stands after that call.
        Exit Function
      End If

      comando = String.Format("[Configuracoes_Tef_Update] {0}", Numero.banco(IdConfiguracaoTef, False))

      If Not DBUtil.QueryExecuteBD(redeConfig, comando) Then
        Exit Function
      End If

      'Grava Display TableDisplay
      '-------------------------
      If Not TableDispalyGrava() Then
        ' The display table and the grid source are saved last. Either returning False aborts
        ' before the reload.
        Exit Function
      End If
      '-------------------------

      'Grava Display gradeSource
      '-------------------------
      If Not gradeSource() Then
        Exit Function
      End If
      '-------------------------

      'Carrega Configurações PerifericOS
      '---------------------------------
      If telaCarrega() Then
        ' The success message appears only when `telaCarrega` reloads the settings. A failed
        ' reload returns False even though every save above has already run.
        MsgBox("Configurações alteradas com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
      Else
        Exit Function
      End If
      '---------------------------------

      If MinhaConfiguracao() Then
        ' Under `MinhaConfiguracao()` a final ComCLS configuration call runs after the reload, and
        ' True is then returned.
        ComCLS.ConfiguracaoMrCHEF(False, False)
      End If

      'Retorna Flag de Erro
      Return True

    Catch ex As Exception
      'Erro na Grava
      cErro.GravaLogErro(ex, Me)
      ' The message is shown after the error is logged. The function then ends without a Return
      ' and yields False.
      MsgBox(ex.Message)

    End Try
  End Function

End Class
