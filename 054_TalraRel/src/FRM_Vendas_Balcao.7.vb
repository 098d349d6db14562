' Handles keystrokes in the counter-sale entry box and opens the receipt screen. The text of
' lblOperacoes works as a mode that decides how txtInputDado is read: as a product code, an
' attendant code or a transfer target. Most special keys disable the box, run an Analisa* handler,
' then call LimpaeFoco. In "Código" mode a letter key can look up a product by its terminal
' shortcut and sell it at once. Product lookup fills the form's Armazena* fields, which the
' maximum-quantity check and VendeItemProduto then read. ContaRecebimento copies totals and items
' into FRM2 and either shows it or pays the whole total in cash in background mode.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports RenbeTia

Partial Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm







    ''' <summary>
    ''' When the code or attendant box is emptied, the displayed name is cleared so an old lookup
    ''' result does not stay on screen. In the two transfer modes the box is limited to 10
    ''' characters.
    ''' </summary>
    Private Sub txtInputDado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInputDado.TextChanged
        Try
            Select Case lblOperacoes.Text
                Case "Código", "Atendente", "Promotor", "Fechar p/ Operador"
                    If txtInputDado.Text = "" Then
                        lblExibicao.Text = ""
                    End If
                Case "Transferir para Mesa...", "Transferir para Cartão..."
                    txtInputDado.MaxLength = 10
            End Select
        Catch exc As Exception
        Finally

        End Try
    End Sub

    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyDown

        ' All keys are ignored while a fractional sale is being processed, so no second operation
        ' can start on top of it.
        If processandoFracionado Then Exit Sub

        Try
            ' Escape counts only when TEF is not active. With TEF active the key falls through the
            ' remaining branches, none of which match Escape, so it does nothing.
            If e.KeyValue = Keys.Escape And Not TefAtivado Then
                ' The box is disabled while the handler runs, so keystrokes that arrive meanwhile
                ' are not taken by it.
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEsc()
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyValue = Keys.Enter Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaEnter(False)
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyValue = Keys.Oemplus Or e.KeyCode = Keys.Add Then
                AnalisaMais()
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyValue = Keys.OemMinus Or e.KeyCode = Keys.Subtract Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaMenos(False, True)
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyCode = Keys.Space Then
                e.Handled = False
                AbreCardapio()
            ElseIf e.KeyValue = Keys.Multiply Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaAsterisco()
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyValue = Keys.Divide Then
                AnalisaBarra()
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyValue = Keys.PageUp Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyValue = Keys.PageDown Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyValue = Keys.Home Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyValue = Keys.End Then
                txtInputDado.Enabled = False
                e.Handled = False
                LimpaeFoco(txtInputDado, False)
            ElseIf e.KeyValue = Keys.Insert Then
                txtInputDado.Enabled = False
                e.Handled = False
                AnalisaInsert()
                LimpaeFoco(txtInputDado, False)
            End If
        Catch exc As Exception
            ' Errors are shown to the user and also recorded through MontaInsertErro.
            MontaMsgErro(exc.Message, True)
            MontaInsertErro(exc.Message)
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when the shortcut is empty or the product was handed to the sale. Returns False
    ''' when a cancellation is in progress, the mode is not "Código", the box is not empty, no
    ''' product in this store has that key, the selection or the sale fails, or the quantity limit
    ''' is exceeded.
    ''' </summary>
    Private Function AnalisaTeclaAtalho(ByVal Atalho As String) As Boolean

        AnalisaTeclaAtalho = False

        Dim Mensagem As String
        Dim Campos As String

        Dim TotalQuanitdade As Double

        Try
            If processandoCancalemto Then Exit Function

            ' Shortcuts apply only while the box is empty in "Código" mode.
            If lblOperacoes.Text <> "Código" Or txtInputDado.Text <> "" Then
                AnalisaTeclaAtalho = False
                Exit Function
            End If

            If Atalho <> "" Then
                ' Doubling quotes keeps the shortcut inside its SQL literal; the store number is
                ' concatenated as it is.
                If Not ComCLS.ProcuraCampos1("Código Produto", Config.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Tecla Terminal] = '" & Replace(Atalho, "'", "''") & "' AND [Loja] = " & ConfigLoja, Config.TemWEB) Then
                    AnalisaTeclaAtalho = False
                    Exit Function
                End If

                ' The found product code replaces the box text, and DoEvents lets the UI process
                ' that change before the product is selected.
                txtInputDado.Text = ComCLS.Retorno1
                System.Windows.Forms.Application.DoEvents()

                If Not SelecionaProdutoDigitado() Then
                    AnalisaTeclaAtalho = False
                    Exit Function
                End If

                ' If selling shortcuts without a quantity is switched off, or the product is
                ' weighable, normal Enter processing takes over. Otherwise the item is sold
                ' directly below.
                If Not Config.Config_Vendas_Atalho_Sem_Quantidade Or ArmazenaPesavel Then
                    AnalisaEnter(False)
                Else

                    ArmazenaCodigo = txtInputDado.Text

                    ' An empty quantity defaults to 1. The maximum-quantity check below runs
                    ' for the default quantity as well as for a typed one.
                    If ArmazenaQuantidade = "" Then
                        ArmazenaQuantidade = "1"
                    End If

                        Campos = ""
                        Mensagem = ""
                        TotalQuanitdade = 0.0

                        ' Adds the quantities already recorded for this product on the current
                        ' order (arzMesa) to the new quantity. Example: limit 5 with 4 already
                        ' sold; a new 1 gives 5 and is allowed, a new 2 gives 6 and is rejected. A
                        ' non-numeric sum counts as 0, and if the query itself fails the check is
                        ' skipped.
                        If ArmazenaQtdeMaxima > 0.0 Then
                            Campos = "SELECT "
                            Campos = Campos & vbTab & "SUM([Quantidade]) AS soma "
                            Campos = Campos & "FROM "
                            Campos = Campos & vbTab & "[Movimentação] "
                            Campos = Campos & "WHERE "
                            Campos = Campos & vbTab & "[Mesa] = " & C_numCampo(arzMesa, False) & " AND [Código Produto] = " & C_numCampo(ArmazenaCodigo, False)

                            If ComCLS.ProcuraCampos1("soma", Config.ConexaoDados, Campos, False) Then
                                If IsNumeric(ComCLS.Retorno1) Then
                                    TotalQuanitdade = ComCLS.Retorno1
                                Else
                                    TotalQuanitdade = 0.0
                                End If
                                ' ArmazenaQuantidade is a string here and is converted implicitly
                                ' when it is added to the Double.
                                TotalQuanitdade = TotalQuanitdade + ArmazenaQuantidade
                                If TotalQuanitdade > ArmazenaQtdeMaxima Then
                                    Mensagem = " AVISO " & vbCrLf & vbCrLf
                                    Mensagem = Mensagem & " Quantidade lançada supera a quantidade máxima permitida." & vbCrLf & vbCrLf
                                    Mensagem = Mensagem & " Produto      : " & ArmazenaProduto & " (código " & ArmazenaCodigo & ")" & vbCrLf
                                    Mensagem = Mensagem & " Qtde Lançada : " & TotalQuanitdade & vbCrLf
                                    Mensagem = Mensagem & " Qtde Máxima  : " & ArmazenaQtdeMaxima

                                    MsgBox(Mensagem, MsgBoxStyle.Exclamation, Config.paf_nome)

                                    ' After the warning the box goes back to quantity entry with
                                    ' the quantity cleared, and the function returns its default
                                    ' False.
                                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Quantidade", 6, "", False)
                                    FrmClearQTDE()
                                    Exit Function
                                End If
                            End If
                        End If

                    If Not VendeItemProduto(True, True, False, 0, False, "", "", Nothing) Then
                        AnalisaTeclaAtalho = False
                        Exit Function
                    Else
                        ' On a successful sale the box returns to "Código" mode, and ComecoPedido
                        ' marks the order as started.
                        MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
                    End If

                    ComecoPedido = True

                End If
            End If

            AnalisaTeclaAtalho = True

        Catch exc As Exception
            MontaMsgErro(exc.Message, True)
            MontaInsertErro(exc.Message)
        Finally

        End Try

    End Function

    Private Sub txtInputDado_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyUp
        Try
            Select Case lblOperacoes.Text
                Case "Código"
                    ' Key codes 65–90 are A–Z; pressed without Ctrl or Shift they are treated as
                    ' shortcuts. Any other key repeats the product lookup, so the name and image
                    ' follow what is typed.
                    If (e.KeyValue >= 65) And (e.KeyValue <= 90) And Not e.Control And Not e.Shift Then
                        txtInputDado.Enabled = False
                        e.Handled = False
                        AnalisaTeclaAtalho(Chr(e.KeyValue))
                        LimpaeFoco(txtInputDado, False)
                    Else
                        SelecionaProdutoDigitado()
                    End If

                ' In the attendant modes the attendant lookup runs on each key release.
                Case "Atendente", "Promotor", "Atendente / Agente"
                    SelecionaAtendenteDigitado()
            End Select

        Catch exc As Exception
        Finally

        End Try
    End Sub


    ''' <summary>
    ''' Looks up the typed code through the Produto_Seleciona_Dados_Venda procedure for the current
    ''' store, and uses the local connection when the terminal is offline. It returns True only when
    ''' a product name comes back, after storing the product fields that the sale steps read.
    ''' </summary>
    Private Function SelecionaProdutoDigitado() As Boolean

        Dim sArquivo As String = ""
        Dim ConexaoDadosUtilizar As String

        Try

            ' The previous image is disposed after being detached; Image.FromFile keeps its source
            ' file locked until the image is disposed.
            Dim imagemAnterior As Drawing.Image = PctProduto.Image
            PctProduto.Image = Nothing
            If imagemAnterior IsNot Nothing Then imagemAnterior.Dispose()

            If txtInputDado.Text = "" Then
                SelecionaProdutoDigitado = False
                Exit Function
            End If

            If ClassesMisterChefNet.FTPFlexivel.ComCLS.TerminalOffLine Then
                ConexaoDadosUtilizar = Config.ConexaoDadosLocal
            Else
                ConexaoDadosUtilizar = Config.ConexaoDados
            End If

            Try

                ' A failed lookup ends the program only when the terminal is online and
                ' ExisteRegistro is set: End stops the application after the message. When
                ' offline, a failure falls through to the empty-name check below.
                If Not ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda",
                                               "Permitir Venda Fracionada", "Subgrupo", "Exige Observação", "", "", ConexaoDadosUtilizar,
                                                      "Execute Produto_Seleciona_Dados_Venda " & Formata_Texto_Dados(txtInputDado.Text) & "," & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja), False) _
                                               And Not ClassesMisterChefNet.FTPFlexivel.ComCLS.TerminalOffLine And ClassesMisterChefNet.FTPFlexivel.ExisteRegistro Then
                    MsgBox("Conexão com o servidor interrompida! O sistema será encerrado!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly,
                           ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    End
                    Exit Function
                End If

            Catch ex As Exception
                ' An exception during the lookup clears the product and returns False.
                ArmazenaProduto = vbNullString
                lblExibicao.Text = ArmazenaProduto
                Exit Function
            End Try

            If ComCLS.Retorno1 = "" Then
                ArmazenaProduto = vbNullString
                lblExibicao.Text = ArmazenaProduto
                Exit Function
            Else
                ArmazenaProduto = ComCLS.Retorno1
                lblExibicao.Text = ArmazenaProduto

                ArmazenaPesavel = ComCLS.Retorno2

                ' The "Quantidade Venda" column becomes the maximum quantity that
                ' AnalisaTeclaAtalho checks, and "Créditos" goes into ArmazenaPromotor through
                ' CDbl2.
                ArmazenaQtdeMaxima = ComCLS.Retorno3
                ArmazenaPromotor = FuncoesDados.CDbl2(ComCLS.Retorno4)
                ArmazenaPreco = ComCLS.Retorno5

                ArmazenaPermitirVendaFracionada = ComCLS.Retorno6

                ArmazenaSubgrupo = ComCLS.Retorno7
                ArmazenaExigeObservacao = FuncoesDados.CBool2(ComCLS.Retorno8)

                ' The image file name is the code followed by "F.jpg"; for example, code 123
                ' becomes 123F.jpg. If the file is missing the picture stays empty.
                sArquivo = "c:\ms\misterchefnet\imagens\" & txtInputDado.Text & "F.jpg"
                If Dir(sArquivo, vbNormal) <> "" Then
                    PctProduto.Image = Drawing.Image.FromFile(sArquivo)
                End If

            End If

            SelecionaProdutoDigitado = True
        Catch exc As Exception
            MontaMsgErro(exc.Message, True)
            MontaInsertErro(exc.Message)
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Checks the typed attendant code in order: it must exist in this store, be enabled, and have
    ''' Incluir or Gravar rights on the VENDAS screen, either directly or through a profile. The
    ''' name stays on screen and True is returned only when all checks pass.
    ''' </summary>
    Private Function SelecionaAtendenteDigitado() As Boolean
        SelecionaAtendenteDigitado = False

        Dim nomeAtendente As String = ""
        Dim Habilitado As String = ""
        Dim nomeAtendenteBase As String = ""
        Dim HabilitadoBase As String = ""
        Dim ok As Boolean = False
        Dim SQL As String = ""

        lblExibicao.Text = ""

        Try
            If txtInputDado.Text = "" Then
                Exit Function
            End If

            '' VERIFICAR SE ATENDENTE EXISTE
            SQL = ""
            SQL = SQL & " Select [Nome Funcionário], [Habilitado] From [FUNCIONÁRIOS] "
            SQL = SQL & " Where [Código Funcionário] = " & Formata_Numerico_Dados(txtInputDado.Text)
            SQL = SQL & "   And [Loja]               = " & Formata_Numerico_Dados(ConfigLoja)

            ok = ComCLS.ProcuraCampoBD("Nome Funcionário", "Habilitado", ConexaoFuncoesDados, SQL, False)

            If ok Then
                nomeAtendente = ComCLS.Retorno1
                Habilitado = ComCLS.Retorno2

                lblExibicao.Text = nomeAtendente
            Else
                Exit Function
            End If


            ' Habilitado can come back as boolean text or as 0/1, and both forms of false reject
            ' the attendant.
            If Habilitado.ToLower = "false" Or Habilitado = "0" Then
                lblExibicao.Text = ""
                Exit Function
            End If

            '' CHECAR ACESSO GRAVAR
            SQL = ""
            ' The union combines the employee's own access rows with the rows of the profile
            ' employee named in [Membro de Perfil]. The 9999 condition joins every employee as f2,
            ' so their access rows in this store are included. Only the values that ProcuraCampoBD
            ' returns are checked.
            SQL &= " select distinct x.Incluir, x.Gravar from"
            SQL &= " ("
            SQL &= " Select Incluir, Gravar From "
            SQL &= " [FUNCIONÁRIOS ACESSO]  "
            SQL = SQL & " Where [Código Funcionário] = " & Formata_Numerico_Dados(txtInputDado.Text)
            SQL = SQL & "   And [Loja]               = " & Formata_Numerico_Dados(ConfigLoja)
            SQL &= "   And [Modulo]             = 'VENDAS' "
            SQL &= "   And [Tela]               = 'VENDAS' "
            SQL &= " union all"
            SQL &= " Select Incluir, Gravar From "
            SQL &= " [FUNCIONÁRIOS] f1"
            SQL &= " left join [FUNCIONÁRIOS]  f2"
            SQL &= " on f1.[Membro de Perfil] = f2.[Código Funcionário]"
            SQL &= " OR f1.[membro de perfil] = 9999"
            SQL &= " inner join [FUNCIONÁRIOS ACESSO]  fa"
            SQL &= " on f2.[Código Funcionário] = fa.[código funcionário]"
            SQL = SQL & " Where f1.[Código Funcionário] = " & Formata_Numerico_Dados(txtInputDado.Text)
            SQL = SQL & "   And fa.[Loja]               = " & Formata_Numerico_Dados(ConfigLoja)
            SQL &= "   And fa.[Modulo]             = 'VENDAS' "
            SQL &= "   And fa.[Tela]               = 'VENDAS' "
            SQL &= " ) x"

            ok = ComCLS.ProcuraCampoBD("Incluir", "Gravar", ConexaoFuncoesDados, SQL, False)

            If ok Then
                ' The variable names are reused here: nomeAtendenteBase holds Incluir and
                ' HabilitadoBase holds Gravar.
                nomeAtendenteBase = ComCLS.Retorno1
                HabilitadoBase = ComCLS.Retorno2
            End If

            ' Code 9999 passes without any rights check, though it must still exist and be enabled
            ' to get this far. For other codes, either right set to "1" or "true" is enough.
            If Formata_Numerico_Dados(txtInputDado.Text) = 9999 Or
                nomeAtendenteBase = "1" Or nomeAtendenteBase.ToLower = "true" Or
                HabilitadoBase = "1" Or HabilitadoBase.ToLower = "true" Then

                SelecionaAtendenteDigitado = True
            Else
                SelecionaAtendenteDigitado = False
                lblExibicao.Text = ""
            End If
        Catch exc As Exception
            MontaMsgErro(exc.Message, True)
            MontaInsertErro(exc.Message)
        Finally

        End Try
    End Function


    Private Sub btnMenuRecebimento_ItemClick(sender As Object, e As EventArgs) Handles btnMenuRecebimento.ItemClick
        Try
            ' InStr not returning 0 means the sale form name contains "Balcão". The receipt is
            ' blocked only when all of these hold: no GetPed, neither Turbo nor
            ' LAN_AmbienteTroca_Java mode, and a failed ECF model check.
            If Not InStr(ComCLS.FrmVenda, "Balcão") = 0 And Not GetPed() And
               Not Config.MODO_SISTEMA = ModoSistema.Turbo And
               Not Config.MODO_SISTEMA = ModoSistema.LAN_AmbienteTroca_Java AndAlso
               Not UsarECF.dataCompara(Config.Config_Perifericos_Modelo_ECF) Then
                Exit Sub
            End If

            If FinalizouLancamento Then
                ContaRecebimento(False)
            End If

        Catch exc As Exception
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' The steps run in order: fidelity validation when items exist, the ECF state check, item,
    ''' total and access checks, an optional name prompt, filling FRM2, payment, then reset and the
    ''' cash-withdrawal check. It returns True once it reaches the end, even if there are no
    ''' products or payment was not completed.
    ''' </summary>
    Private Function ContaRecebimento(Optional ByVal ModoBackGround As Boolean = False) As Boolean
        ContaRecebimento = False

        If lstProduto.Items.Count > 0 Then
            If Not FidelidadeWeb.ValidarTrocaFidelidade(GuidVendaGravar) Then
                Exit Function
            End If
        End If

        ' The form-name check is case-insensitive because of ToUpper; a faulty ECF blocks the
        ' receipt only for counter sales.
        If ComCLS.UsandoECF And Not ECF_OK And ComCLS.FrmVenda.ToUpper.Contains("BALCÃO") Then
            MessageBox.Show(Me, "ECF com problemas, não será possível abrir a tela de recebimento.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Function
        End If

        Try
            If TemProduto() Then

                If Config.Config_Fidelidade_AbrirTeladeFidelidadeWebAutomaticamente And Config.Config_Fidelidade_FidelidadeWeb And Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then
                    TrataItensFidelidadeWeb(False)
                End If

                ' With an ECF, a zero total is refused.
                If ComCLS.UsandoECF And CDbl2(txtTotal.Text) = 0 Then
                    ContaRecebimento = False
                    Exit Function
                End If

                If Not ComCLS.ChecaDireitoAcesso("RECEBER CONTA", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, 0, 0, 0, 1) Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                Else
                    ' The name is asked only for a counter sale that is not pending and only when
                    ' the config option is on. Cancelling the prompt refocuses the box and aborts
                    ' the receipt.
                    If Not arzBalcaoPendente And Config.Config_Balcao_Perguntar_Nomes_Recebimento Then
                        If TelaNomePendente("Nome_Recebimento") Then
                            FrmEvento()
                        Else
                            LimpaeFoco(txtInputDado, False)
                            Exit Function
                        End If
                    End If

                End If

                ArmazenaTextoMesa = "RECEBIMENTO BALCÃO"

                FRM2.ModoContingencia = ModoContingencia

                FRM2.Combo = comboDesconto

                Dim FidelidadeValorPagar As Decimal
                If ClienteEcfNfe.PontosFidelidade Then
                    ' Points are based on subtotal minus discount; for example, 100,00 minus 10,00
                    ' gives 90,00.
                    FidelidadeValorPagar = FormataPreco(txtSubtotal.Text) - FormataPreco(txtDesconto.Text)
                    FidelidadeWeb.CalcularPontosGanhos(FidelidadeValorPagar)
                End If

                FRM2.FrmLoad()
                FRM2.nPessoasCartao = 0

                FRM2.arzNumero = arzMesa
                FRM2.txtSubtotal.Text = txtSubtotal.Text
                ' The service amount is passed as a fractional surcharge while the service
                ' controls are hidden. CDec throws on non-numeric text, and the outer Catch shows
                ' that error.
                FRM2.ValorAcrescimoFracionado = CDec(txtServico.Text)
                FRM2.lblServico.Visible = False
                FRM2.txtServico.Visible = False
                FRM2.txtDesconto.Text = txtDesconto.Text
                FRM2.txtTotal.Text = txtTotal.Text

                FRM2.TipoVenda = Me.TipoVenda
                FRM2.GuidVendaGravar = Me.GuidVendaGravar


                FRM2.ListViewCartaoTicket.Items.Clear()

                '' É PRECISO FAZER ISSO POIS O NUNCA ESTOQUE TOTALIZA AS VENDAS DOS PDVS DIFERENTE DA FRENTE DE CAIXA
                FRM2.lstProduto = Me.lstProduto

                ' A new empty card list is started for this receipt.
                CartoesCredito = New List(Of ClassesMisterChefNet.CartaoCredito)

                FRM2.txtCartao.Text = ""

                ComCLS.ChecaStatusEntrega(Config.ConexaoDados, arzMesa, "-8888")

                ' Background mode skips the dialog: the whole total is entered as cash and
                ' FinallyPagamento is called directly.
                If Not ModoBackGround Then
                    FRM2.ShowDialog()
                Else

                    FRM2.txtDinheiro.Text = txtTotal.Text
                    FRM2.FinallyPagamento(False, Nothing, ModoBackGround, GuidVendaGravar.ToString, True, False)

                End If


                ' PedidoRecebidoOk is read after payment; only a completed receipt resets the
                ' screen and marks the order as not started.
                If PedidoRecebidoOk Then
                    ComecoPedido = False

                    ZeraTela(arzBalcaoPendente)

                    '' VERIFICAR A NECESSIDADE DE SANGRIA DE CAIXA 
                    If Config.Config_Controle_Solicitar_Sangria Then
                        ' If the cash in the drawer is at or above the configured limit, a warning
                        ' is shown and CaixaRemove runs. Replace shows the limit with a comma as
                        ' the decimal separator.
                        If ComCLS.VerificaSaldoParaSangria(Config.ConexaoDados) >= Config.Config_Controle_Valor_Sangria Then
                            MsgBox("O Valor em recebimento em dinheiro no caixa é superior ao permitido !" & vbCr &
                            vbCr & "O Valor Máximo de Recebimento em Dinheiro Permitido no Caixa é de R$ " & Replace(Config.Config_Controle_Valor_Sangria, ".", ",") & vbCr &
                            vbCr & "Realize a RETIRADA DE CAIXA e deposite o dinheiro no cofre.",
                                        MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly,
                                        Config.paf_nome & " ..:: Retirada de Caixa ::..")
                            CaixaRemove()
                        End If


                    End If


                End If

            End If

            frmAlerta()

            ContaRecebimento = True

        Catch exc As Exception
            MsgBox(exc.Message)
        End Try


    End Function

    ''' <summary>
    ''' Re-enables every payment field on FRM2 and clears pedidoTopay.
    ''' </summary>
    Private Sub DesbloquearCamposRecebimento(ByVal FRM2 As FRM_Pagamento)

        FRM2.pedidoTopay = False

        FRM2.txtDinheiro.Enabled = True
        FRM2.txtCheque.Enabled = True
        FRM2.txtCartao.ReadOnly = False
        FRM2.txtCortesia.Enabled = True
        FRM2.txtTicket.Enabled = True
        FRM2.txtContraVale.Enabled = True
        FRM2.txtSinal.Enabled = True
        FRM2.txtAssinada.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables the same payment fields and makes the card box read-only; pedidoTopay is left
    ''' unchanged.
    ''' </summary>
    Private Sub BloquearCamposRecebimento(ByVal FRM2 As FRM_Pagamento)

        FRM2.txtDinheiro.Enabled = False
        FRM2.txtCheque.Enabled = False
        FRM2.txtCartao.ReadOnly = True
        FRM2.txtCortesia.Enabled = False
        FRM2.txtTicket.Enabled = False
        FRM2.txtContraVale.Enabled = False
        FRM2.txtSinal.Enabled = False
        FRM2.txtAssinada.Enabled = False
    End Sub

End Class
