' Runs the entry form that registers a card holder for a card: it validates the fields, saves or
' updates the customer and the card record, can sell an admission product and can top up a prepaid
' balance. An Enter or Space in the admission code box, or a click on the save button, leads to
' CartaoFinaliza. CartaoFinaliza calls FrmValida, the helper loaders and ComparaCliente in a fixed
' order, then writes the records through UsarCLS. Form-level values such as ArmazenaRG,
' AtualizarDadosCliente, ArmazenaOperadorCliente and arzGerado carry state between these methods.
' Each step returns Boolean, and a False stops the save at that point.
Imports DevExpress
Imports DevExpress.Utils
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class FRM_Cadastro_Portaria
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Runs on every repaint. It keeps the form maximized and uses FrmLoading so that the first
    ''' focus on txtCartao happens only once.
    ''' </summary>
    Private Sub FRM_Cadastro_Portaria_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try

            Me.WindowState = FormWindowState.Maximized

            ' FrmLoading is cleared right after use, so later repaints never move the focus back
            ' to the card box.
            If FrmLoading Then
                LimpaeFoco(txtCartao, False)
                FrmLoading = False
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any edit to the admission code throws away the loaded product. FrmValida then refuses a code
    ''' whose name is blank until CarregaProduto runs again.
    ''' </summary>
    Private Sub txtCodigoIngresso_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIngresso.TextChanged
        Try
            ' Tag holds the value taken from the product lookup. It is later passed to the card
            ' printer and to the sale call, so it is reset to 0 here rather than left stale.
            txtNomeIngresso.Tag = 0
            txtNomeIngresso.Text = Nullo
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter (key value 13) loads the typed code, and Space opens the menu picker. Both paths end
    ''' in a save attempt through CartaoFinaliza.
    ''' </summary>
    Private Sub txtCodigoIngresso_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoIngresso.KeyDown
        Try
            If e.KeyValue = 13 Then
                txtCodigoIngresso.Enabled = False
                CarregaProduto()
                ' On Enter the save runs even when CarregaProduto returns False. FrmValida then
                ' stops it with "Produto não cadastrado" if a code was typed but no name was
                ' found.
                e.Handled = False
                LimpaeFoco(txtCodigoIngresso, False)
                FrmEvento()
                CartaoFinaliza()
            ElseIf e.KeyCode = Keys.Space Then
                txtCodigoIngresso.Enabled = False
                ' The picker leaves the chosen code in ArmazenaCodigoCardapio, and an empty string
                ' means nothing was chosen. Writing that code into the box fires TextChanged,
                ' which clears the name before the load below.
                TelaCardapio(0, "Cardápio", False, False, "")
                If ArmazenaCodigoCardapio <> "" Then
                    txtCodigoIngresso.Text = ArmazenaCodigoCardapio
                    FrmEvento()
                Else
                    LimpaeFoco(txtCodigoIngresso, False)
                    Exit Sub
                End If
                ' On the Space path a failed lookup ends the handler without trying to save.
                If Not CarregaProduto() Then
                    LimpaeFoco(txtCodigoIngresso, False)
                    Exit Sub
                Else
                    e.Handled = False
                    LimpaeFoco(txtCodigoIngresso, False)
                    FrmEvento()
                    CartaoFinaliza()
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the code in txtCodigoIngresso for the store in UsarCLS.ConfigLoja. It fills
    ''' txtNomeIngresso from Retorno1 and its Tag from Retorno5. It returns False for a blank code
    ''' or a failed lookup. An exception shows its message and also returns False.
    ''' </summary>
    Private Function CarregaProduto() As Boolean
        CarregaProduto = False
        Try

            ' A code of only spaces counts as blank, so no query is sent.
            If Trim(txtCodigoIngresso.Text) = "" Then
                CarregaProduto = False
                Exit Function
            End If

            ' The code is wrapped by crtTexto and the store number by C_numCampo before they are
            ' joined into the stored-procedure call.
            If Not UsarCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Créditos", _
                "Preço Venda", "Permitir Venda Fracionada", "", "", "", "", ConexaoFuncoesDados, _
                "Execute Produto_Seleciona_Dados_Venda " & crtTexto(txtCodigoIngresso.Text) & "," & C_numCampo(UsarCLS.ConfigLoja, False), False) Then
                CarregaProduto = False
                Exit Function
            End If

            txtNomeIngresso.Text = UsarCLS.Retorno1
            txtNomeIngresso.Tag = UsarCLS.Retorno5

            CarregaProduto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The save button's result is not used. Every failure is reported, or simply stops the save,
    ''' inside CartaoFinaliza.
    ''' </summary>
    Private Sub PbMenuGravarCartao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravarCartao.Click
        Try

            CartaoFinaliza()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the whole form in order: validation, confirmation, loaders, customer, optional prepaid
    ''' top-up, card record, optional print, product update, optional admission sale, then a form
    ''' reset. Any False return stops at once. Steps that already ran stay in place, for example a
    ''' customer row inserted before a cancelled top-up. Finally always clears arzGerado and
    ''' restores the cursor, also on Exit Function.
    ''' </summary>
    Private Function CartaoFinaliza() As Boolean
        CartaoFinaliza = False
        Try

            If Not FrmValida() Then
                CartaoFinaliza = False
                Exit Function
            End If
            ' Answering No only ends the save and keeps everything typed.
            If MsgBox("Gravar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                CartaoFinaliza = False
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor

            ' CarregaNumero and CarregaRG run in this order before the customer step. When a
            ' loyalty code is present, CarregaFidelidade must run before ComparaCliente, which
            ' sets AtualizarDadosCliente for the update call.
            FrmEvento()
            If Not CarregaNumero(False) Then
                CartaoFinaliza = False
                Exit Function
            End If

            If Not CarregaRG(False) Then
                CartaoFinaliza = False
                Exit Function
            End If

            If txtFidelidade.Text <> "" Then
                If Not CarregaFidelidade(False) Then
                    CartaoFinaliza = False
                    Exit Function
                End If
                If Not ComparaCliente() Then
                    CartaoFinaliza = False
                    Exit Function
                End If
            End If

            ' These hold the cover charge for men and for women. The card record stores them, and
            ' the printed card uses one of them.
            Dim ValorConsumaHomem, ValorConsumaMulher As String
            If chkCobrarConsumacao.Checked = True Then
                ValorConsumaHomem = txtConsumHomem.Text
                ValorConsumaMulher = txtConsumMulher.Text
            Else
                ' With cover charging required by config and the box still enabled, leaving it
                ' unchecked needs a password. Without the password the save stops, and with it
                ' both amounts become "0".
                If UsarCLS.Config_Cartao_Cobrar_Consumacao And chkCobrarConsumacao.Enabled = True Then
                    If Not TelaPassword(False, "LIBERAR CONSUMAÇÃO", "Gravar", True) Then
                        CartaoFinaliza = False
                        Exit Function
                    End If
                End If
                ValorConsumaHomem = "0"
                ValorConsumaMulher = "0"
            End If

            ' Retorno1 is cleared before the customer call because the insert branch reads the new
            ' customer code from it.
            UsarCLS.ZeraRetorno1()
            Me.Cursor = Cursors.WaitCursor
            ' A typed loyalty code means an update, using the operator name from ComparaCliente. A
            ' blank code means an insert, but only when mailing-list or prepaid mode is on.
            ' Otherwise txtFidelidadeCopia keeps whatever it already held.
            If Trim(txtFidelidade.Text) <> "" Then
                If UsarCLS.ClienteUpdatePortaria(UsarCLS.ConexaoDados, txtNome.Text, ArmazenaOperadorCliente, txtDDD.Text, txtTelefone.Text, txtEmail.Text, _
                txtRG.Text, txtNascimento.Text, txtFidelidade.Text, UsarCLS.ConfigLoja, AtualizarDadosCliente) Then
                    txtFidelidadeCopia.Text = txtFidelidade.Text
                Else
                    CartaoFinaliza = False
                    Exit Function
                End If
            Else
                If UsarCLS.Config_Cartao_Cadastrar_Clientes_Mala_Direta Or UsarCLS.Config_Cartao_Pre_Pago Then
                    If UsarCLS.ClientePortariaInsert(UsarCLS.ConexaoDados, txtNome.Text, PBarraOperador.Text, txtDDD.Text, txtTelefone.Text, txtEmail.Text, _
                    txtRG.Text, txtNascimento.Text, True, chkHomem.Checked, UsarCLS.ConfigLoja) Then
                        ' The new customer code is kept here and in txtFidelidade, so a later save
                        ' of the same form updates this customer. Its TextChanged handler, which
                        ' clears the customer fields, is held off meanwhile.
                        txtFidelidadeCopia.Text = UsarCLS.Retorno1
                        RemoveHandler txtFidelidade.TextChanged, AddressOf txtFidelidade_TextChanged
                        txtFidelidade.Text = UsarCLS.Retorno1
                        AddHandler txtFidelidade.TextChanged, AddressOf txtFidelidade_TextChanged
                    Else
                        CartaoFinaliza = False
                        Exit Function
                    End If
                End If
            End If

            ' In prepaid mode the customer's current balance is read into Retorno1 before asking
            ' about a top-up.
            If UsarCLS.Config_Cartao_Pre_Pago Then

                ' The balance is read for txtFidelidadeCopia, the code just updated or inserted,
                ' not for the raw loyalty box.
                If Not UsarCLS.ProcuraCampoBD1("Saldo Atual", UsarCLS.ConexaoDados, "Execute Conta_Corrente_Seleciona_Saldo " & C_numCampo( _
                                                  txtFidelidadeCopia.Text, False) & "," & C_numCampo(UsarCLS.ConfigLoja, False), False) Then
                    CartaoFinaliza = False
                    Exit Function
                End If

                ModuloClienteCodigo = txtFidelidadeCopia.Text
                ModuloClienteLoja = UsarCLS.ConfigLoja
                Dim ArmazenaResp As String

                ' Style 35 is Yes/No/Cancel (3) with the question icon (32). Zero or a negative
                ' balance gets the plain question, and any positive balance is shown in the second
                ' message.
                If C_dblCampo(UsarCLS.Retorno1) <= 0 Then
                    ArmazenaResp = CStr(MsgBox("Adicionar saldo para o cliente ?", 35, UsarCLS.paf_nome))
                Else
                    ArmazenaResp = CStr(MsgBox("O Cliente já possui saldo de R$ " & FormataPreco(UsarCLS.Retorno1) & Chr(13) & "Deseja adicionar mais ?", 35, UsarCLS.paf_nome))
                End If

                ' The answer is kept as a string and compared with vbCancel and vbNo. Cancel stops
                ' the save, No skips the top-up and goes on, and Yes opens the credit sale.
                If ArmazenaResp = vbCancel Then
                    CartaoFinaliza = False
                    Exit Function
                ElseIf ArmazenaResp <> vbNo Then
                    ' The balance read above goes into the first ArrayFiado entry before the sale
                    ' screen opens.
                    ArrayFiado(1).Saldo = UsarCLS.Retorno1
                    If Not ArmazenaTelaOriginal() Then
                        CartaoFinaliza = False
                        Exit Function
                    End If
                    ' The sale screen is set to "Crédito" mode with zeroed totals and a label
                    ' naming the customer code. It is shown modally, so the save waits until it
                    ' closes.
                    UsarCLS.FrmVenda = "Crédito"
                    ArmazenaTextoMesa = "Crédito Cliente: " & txtFidelidadeCopia.Text
                    FRM1.FrmLoad()
                    FRM1.nPessoasCartao = "0"
                    FRM1.arzNumero = ""
                    FRM1.txtSubtotal.Text = FormataPreco("0")
                    FRM1.txtServico.Text = FormataPreco("0")
                    FRM1.txtDesconto.Text = FormataPreco("0")
                    FRM1.txtTotal.Text = FormataPreco("0")
                    FRM1.ShowDialog()
                    If Not VoltaTelaOriginal() Then
                        CartaoFinaliza = False
                        Exit Function
                    End If
                    ' VoltaTelaOriginal must run after the modal screen closes. The save then goes
                    ' on only if PedidoRecebidoOk shows that payment was received.
                    If Not PedidoRecebidoOk Then
                        CartaoFinaliza = False
                        Exit Function
                    End If
                End If
            End If

            ' The same lookup-then-update-or-insert runs whichever value arzGerado holds.
            ' arzGerado is reset in Finally.
            If arzGerado Then
                ' CDbl raises on a non-numeric card text, for example "12A". The Catch below then
                ' shows the message and returns False.
                If UsarCLS.ProcuraCampos1("Cartão", UsarCLS.ConexaoDados, "SELECT Cartão FROM [Cartoes Gerados] WHERE Cartão = " & _
                    crtTexto(CDbl(txtCartao.Text)), False) Then

                    Dim Foto As Boolean = False
                    ' The photo flag is True only when photo capture is configured and an image is
                    ' loaded.
                    If UsarCLS.Config_Cartao_Foto_Portaria = True Then
                        Foto = (pboxFoto.Image IsNot Nothing)
                    End If

                    If Not UsarCLS.CadastroPortariaUpdate(UsarCLS.ConexaoDados, CStr(C_dblCampo(txtCartao.Text)), txtRG.Text, txtNome.Text, txtNascimento.Text, _
                    chkHomem.Checked, txtFidelidadeCopia.Text, False, txtDDD.Text, txtTelefone.Text, PBarraOperador.Text, ValorConsumaHomem, ValorConsumaMulher, _
                    Foto, UsarCLS.ConfigLoja) Then
                        CartaoFinaliza = False
                        Exit Function
                    End If
                Else
                    ' A new card gets ProvisorioIsentoServico as the opposite of
                    ' Config_Cartao_Validar_Cartao_Micro_Terminal. With that check off, the flag
                    ' is True.
                    Dim ProvisorioIsentoServico As Boolean = False
                    If UsarCLS.Config_Cartao_Validar_Cartao_Micro_Terminal = False Then
                        ProvisorioIsentoServico = True
                    Else
                        ProvisorioIsentoServico = False
                    End If
                    If Not UsarCLS.CadastroPortariaInsert(UsarCLS.ConexaoDados, txtRG.Text, CStr(C_dblCampo(txtCartao.Text)), txtNome.Text, txtNascimento.Text, _
                    chkHomem.Checked, UsarCLS.Config_Limite_Homem, txtFidelidadeCopia.Text, False, chkCobrarConsumacao.Checked, ValorConsumaHomem, _
                    ValorConsumaMulher, txtTelefone.Text, txtDDD.Text, PBarraOperador.Text, UsarCLS.ConfigLoja, UsarCLS.Config_Cartao_Pre_Pago, _
                    ProvisorioIsentoServico) Then
                        CartaoFinaliza = False
                        Exit Function
                    End If
                End If
            Else
                ' When the card already exists in [Cartoes Gerados] its record is updated, and
                ' otherwise it is inserted.
                If UsarCLS.ProcuraCampos1("Cartão", UsarCLS.ConexaoDados, "SELECT Cartão FROM [Cartoes Gerados] WHERE Cartão = " & _
                        crtTexto(CDbl(txtCartao.Text)), False) Then

                    Dim Foto As Boolean = False
                    If UsarCLS.Config_Cartao_Foto_Portaria = True Then
                        Foto = (pboxFoto.Image IsNot Nothing)
                    End If
                    If Not UsarCLS.CadastroPortariaUpdate(UsarCLS.ConexaoDados, CStr(C_dblCampo(txtCartao.Text)), txtRG.Text, txtNome.Text, txtNascimento.Text, _
                    chkHomem.Checked, txtFidelidadeCopia.Text, False, txtDDD.Text, txtTelefone.Text, PBarraOperador.Text, ValorConsumaHomem, ValorConsumaMulher, _
                    Foto, UsarCLS.ConfigLoja) Then
                        CartaoFinaliza = False
                        Exit Function
                    End If
                Else
                    Dim ProvisorioIsentoServico As Boolean = False
                    If UsarCLS.Config_Cartao_Validar_Cartao_Micro_Terminal = False Then
                        ProvisorioIsentoServico = True
                    Else
                        ProvisorioIsentoServico = False
                    End If
                    If Not UsarCLS.CadastroPortariaInsert(UsarCLS.ConexaoDados, txtRG.Text, CStr(C_dblCampo(txtCartao.Text)), txtNome.Text, txtNascimento.Text, _
                    chkHomem.Checked, UsarCLS.Config_Limite_Homem, txtFidelidadeCopia.Text, False, chkCobrarConsumacao.Checked, ValorConsumaHomem, _
                    ValorConsumaMulher, txtTelefone.Text, txtDDD.Text, PBarraOperador.Text, UsarCLS.ConfigLoja, UsarCLS.Config_Cartao_Pre_Pago, _
                    ProvisorioIsentoServico) Then
                        CartaoFinaliza = False
                        Exit Function
                    End If
                End If
            End If

            ' Printing happens only when the "Imprime" key under "Cadastro Portaria" reads "1",
            ' and a missing key reads as "0".
            If ReadConfig("Cadastro Portaria", "Imprime", "0", UsarCLS.arqConfig) = "1" Then
                Dim ValorConsumaCartao As String
                ' The printed amount follows chkHomem: when it is unchecked the women's value is
                ' used, whatever chkMulher shows.
                If chkHomem.Checked = True Then
                    ValorConsumaCartao = ValorConsumaHomem
                Else
                    ValorConsumaCartao = ValorConsumaMulher
                End If
                If Not UsarCLS.ZebraImprimeCartao(UsarCLS.ConexaoDados, "CODIGO BARRAS", UsarCLS.arqConfig, txtNome.Text, ValorConsumaCartao, _
                CStr(txtNomeIngresso.Tag), txtCartao.Text, Now(), UsarCLS.ConfigUsuarioNome) Then
                    CartaoFinaliza = False
                    Exit Function
                End If
            End If

            ' The card's product record is updated on every successful save, whether or not an
            ' admission product was chosen.
            If Not UsarCLS.PortariaUpdateProduto(UsarCLS.ConexaoDados, CStr(C_dblCampo(txtCartao.Text)), False, Now(), txtFidelidadeCopia.Text, _
            UsarCLS.ConfigLoja) Then
                CartaoFinaliza = False
                Exit Function
            End If

            ' The admission sale runs only when a product name was loaded. It charges one unit at
            ' the Tag value against the card.
            If Trim(txtNomeIngresso.Text) <> "" Then
                ' The sale sequence is the card's current maximum counter plus one. For example, a
                ' maximum of 4 gives 5, and a new card with no items gives 1.
                If Not UsarCLS.VendeProdutoMovimento(UsarCLS.ConexaoDados, False, CStr(C_dblCampo(txtCartao.Text)) _
                           , UsarCLS.ConfigUsuarioCodigo, txtCodigoIngresso.Text, "1", CStr(txtNomeIngresso.Tag), Nothing, "MESA ABERTA", Nothing, UsarCLS.ConfigPeriodo, Nothing, Nothing, Nothing, Nothing, _
                           UsarCLS.ConfigUsuarioNome, UsarCLS.TerminalNumero, False, C_dblCampo(UsarCLS.ValidaContadorMaximo(UsarCLS.ConexaoDados, CStr(C_dblCampo(txtCartao.Text)))) + 1, "", _
                           "", "", False, Nothing, txtFidelidadeCopia.Text, _
                           Nothing, Nothing, Nothing, False, Nothing, False, Nothing, UsarCLS.ConfigLoja, False, UsarCLS.ConfigLoja, UsarCLS.UsandoECF, False, _
                           UsarCLS.Config_Data_Movimento_ECF, True, UsarCLS.Config_Cartao_Happy_Hour, UsarCLS.Config_Vendas_Cobrar_Servico, False, "0") Then
                    CartaoFinaliza = False
                    Exit Function
                End If
                ' The order for the card is closed right after the admission item is posted.
                UsarCLS.EncerrarPedido(UsarCLS.ConexaoDados, CStr(C_dblCampo(txtCartao.Text)), UsarCLS.TerminalNumero)
            End If

            ' FrmErase runs only after every step has succeeded. On any failure the typed data
            ' stays on screen.
            FrmErase()
            CartaoFinaliza = True
        Catch ex As Exception
            MsgBox(ex.Message)
            CartaoFinaliza = False
            Exit Function
        Finally
            ' Resetting arzGerado here means it affects only the save it was set for.
            arzGerado = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Checks the form in a fixed order and stops at the first problem, with a message and focus on
    ''' that field. An exception shows its message and returns False.
    ''' </summary>
    Private Function FrmValida() As Boolean
        FrmValida = False
        Try
            ' RG is required only when the config flag is on, and an empty string is the only
            ' value refused.
            If UsarCLS.Config_Cartao_RG_Obrigatorio_Portaria And txtRG.Text = "" Then
                MsgBox("O RG é obrigatório !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                txtRG.Focus()
                Exit Function
            End If

            If txtCartao.Text = "" Then
                MsgBox("Cartão em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                txtCartao.Focus()
                Exit Function
            End If

            If txtNome.Text = "" Then
                MsgBox("Nome em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                txtNome.Focus()
                Exit Function
            End If

            ' A filled date must pass IsDate first. A blank date is refused only when minor-age
            ' control is on.
            If txtNascimento.Text <> "" And Not IsDate(txtNascimento.Text) Then
                MsgBox("Data de nascimento inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtNascimento, True)
                Exit Function
            End If

            If txtNascimento.Text = "" And UsarCLS.Config_Cartao_Controle_Menor_Idade Then
                MsgBox("Data de nascimento obrigatória !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(txtNascimento, True)
                Exit Function
            End If

            If txtNascimento.Text <> "" Then
                ' Any date starting with "29/02" is refused, including a valid leap-year date such
                ' as 29/02/2000.
                If Mid(txtNascimento.Text, 1, 5) = "29/02" Then
                    MsgBox("Formato inválido: A data de nascimento não pode ser 29/02 !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    LimpaeFoco(txtNascimento, False)
                    Exit Function
                End If
            End If

            ' In mailing-list mode the phone is required, but the DDD is not checked here.
            If UsarCLS.Config_Cartao_Cadastrar_Clientes_Mala_Direta Then
                If txtTelefone.Text = "" Then
                    MsgBox("O Telefone é obrigatório !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    txtTelefone.Focus()
                    Exit Function
                End If
            End If

            ' An email is checked only when filled, and ValidaEMail gives the user its own
            ' feedback, so no message is shown here.
            If txtEmail.Text <> "" Then
                If Not UsarCLS.ValidaEMail(txtEmail.Text) Then
                    txtEmail.Focus()
                    Exit Function
                End If
            End If

            ' At least one sex box must be checked, and this check does not look at whether both
            ' are checked.
            If chkHomem.Checked = False And chkMulher.Checked = False Then
                MsgBox("Escolhe o sexo !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                LimpaeFoco(chkHomem, False)
                Exit Function
            End If

            ' A typed code with no loaded name means the lookup failed or was undone by
            ' TextChanged.
            If txtCodigoIngresso.Text <> "" And txtNomeIngresso.Text = "" Then
                MsgBox("Produto não cadastrado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                txtCodigoIngresso.Focus()
                Exit Function
            End If

            If Trim(txtNomeIngresso.Text) = "" And UsarCLS.Config_Cartao_Ingresso_Obrigatorio_Portaria Then
                MsgBox("O ingresso é obrigatório !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                txtCodigoIngresso.Focus()
                Exit Function
            End If

            FrmValida = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Compares the form with the values saved in the Armazena fields to set AtualizarDadosCliente.
    ''' When data changed and the user lacks the customer-edit right, it asks for a password. It
    ''' returns False on cancel, on a refused password or on an exception, which is logged.
    ''' </summary>
    Private Function ComparaCliente() As Boolean
        ComparaCliente = False
        Try
            ' The flag starts False on each call, so any single changed field among RG, name,
            ' birth date, DDD, phone and email sets it to True.
            AtualizarDadosCliente = False
            If txtRG.Text <> ArmazenaRG Then
                AtualizarDadosCliente = True
            End If
            If txtNome.Text <> ArmazenaNome Then
                AtualizarDadosCliente = True
            End If
            If txtNascimento.Text <> ArmazenaNascimento Then
                AtualizarDadosCliente = True
            End If
            If txtDDD.Text <> ArmazenaDDD Then
                AtualizarDadosCliente = True
            End If
            If txtTelefone.Text <> ArmazenaTelefone Then
                AtualizarDadosCliente = True
            End If
            If txtEmail.Text <> ArmazenaEmail Then
                AtualizarDadosCliente = True
            End If
            ' The current user is the default operator for the update. A password approval below
            ' replaces it with the provisional user name.
            ArmazenaOperadorCliente = UsarCLS.ConfigUsuarioNome
            ' Because of AndAlso, the access check runs only when something changed, and unchanged
            ' data never asks for a password.
            If AtualizarDadosCliente AndAlso Not UsarCLS.ChecaDireitoAcesso("CADASTRO DE CLIENTES", UsarCLS.ConfigUsuarioCodigo, "", "0", "1", "0", "0") Then
                If MontaMsgBox("Entre com a senha para atualizar os dados do cliente !", 7, UsarCLS.paf_nome) = vbCancel Then
                    ComparaCliente = False
                    Exit Function
                Else
                    ' Only a password accepted for "CADASTRO DE CLIENTES" lets the save continue.
                    If TelaPassword(False, "CADASTRO DE CLIENTES", "Gravar", True) Then
                        ArmazenaOperadorCliente = UsarCLS.ConfigUsuarioNomeProvisorio
                    Else
                        ComparaCliente = False
                        Exit Function
                    End If
                End If
            End If
            ComparaCliente = True
        Catch ex As Exception
            ' Errors here are shown and also logged through UsarCLS, and the function then returns
            ' False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
