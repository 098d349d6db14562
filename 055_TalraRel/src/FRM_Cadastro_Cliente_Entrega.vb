''' <summary>
''' Registers a new delivery customer or edits an existing one, then closes with the customer's code
''' in UsarCLS.NewRegistroCadastrado for the code that opened it. On load, PageLoad picks the store,
''' and MontaTela picks one of two address modes and writes it into lblEndereco.Text. In
''' "Logradouro" mode the street, district and fee come from a postal-code lookup (EncontraCEP).
''' Otherwise the address is typed and the district can be picked from a list (EncontraBairro).
''' Saving goes through ClienteInsertAtualiza, which runs VerificaTxtObrigatorio first and then
''' inserts or updates. Many methods exchange values through the shared UsarCLS.RetornoN fields, so
''' each value must be read right after the call that fills it.
''' </summary>
Public Class FRM_Cadastro_Cliente_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#Region " Métodos "

    ''' <summary>
    ''' The form closes at once when PageLoad reports failure, for example when MontaTela fails or
    ''' an exception is caught. The user never sees a half-built screen.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Store number used to scope every read and write of the customer row: the load query, the
    ''' insert, the GUID lookup and the UPDATE's WHERE clause. It is set once in PageLoad.
    ''' </summary>
    Private LojaProcuraArz As String
    ''' <summary>
    ''' Public, so it can be set from outside before the form loads. When True, ProcuraDadosCliente
    ''' copies only the phone, address, CEP, fee and CNPJ fields from the existing record.
    ''' ClienteInsertAtualiza then inserts a new row even though txtCodigo holds a code.
    ''' </summary>
    Public TelefoneIgualArz As Boolean
    ''' <summary>
    ''' One-shot request read by the Paint handler to move focus into the address area. The handler
    ''' resets it to False on first use.
    ''' </summary>
    Public EnderecoFaltaArz As Boolean

#End Region

#Region " Funções "

    ''' <summary>
    ''' Chooses the store first, because ProcuraDadosCliente later filters on it. Central delivery
    ''' off gives ConfigLoja. Central delivery on with Config_Entrega_Loja_Central set to a
    ''' non-empty value gives that value. Central delivery on with that value empty falls back to
    ''' ConfigLoja. Returns True only when every step completes.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "PageLoad1"

        Try
            UsarCLS.FormularioProgramaErro = "Cadastro de Novo Cliente"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado = False Then
                LojaProcuraArz = UsarCLS.ConfigLoja
            Else
                If UsarCLS.Config_Entrega_Loja_Central <> "" Then
                    LojaProcuraArz = UsarCLS.Config_Entrega_Loja_Central
                Else
                    LojaProcuraArz = UsarCLS.ConfigLoja
                End If
            End If

            If MontaTela() = False Then
                MontaMsgBox("Erro ao carregar tela !", 2, UsarCLS.paf_nome)
                ' Exit Function returns the default False, so the Load handler closes the form.
                Exit Function
            End If

            'Define que n tem registo de cliente cadastrado
            LimpaNewRegistro()

            ' Fills cbTipoMidia before any customer data is loaded, so the combo has items when it
            ' is used.
            FuncoesDados.CarregaTipoMidia(cbTipoMidia)

            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataAtualizacao.Text = Now.ToShortDateString

            ' A non-empty txtCodigo at this point means an existing customer is being edited, so
            ' the customer's saved values are loaded into the fields.
            If txtCodigo.Text <> "" Then
                ProcuraDadosCliente()
            End If

            ' Focus goes to the phone box when it is still empty, and otherwise to the name box,
            ' because the phone is checked first on save.
            If txtTelefone.Text = "" Then
                LimpaeFoco(txtTelefone)
            Else
                LimpaeFoco(txtNomeCliente)
            End If

            blnRetorno = True
        Catch exc As Exception
            UsarCLS.MontaMsgErro(exc.Message, True)
            UsarCLS.MontaInsertErro(exc.Message)
        End Try

        Return blnRetorno
    End Function

    ''' <summary>
    ''' The label text set here is the mode flag for the rest of the form. VerificaTxtObrigatorio,
    ''' the Paint handler, the CEP handlers and EncontraCEP all test lblEndereco.Text =
    ''' "Logradouro", so changing this literal changes how they behave.
    ''' </summary>
    Private Function MontaTela() As Boolean
        Dim blnRetorno As Boolean = False

        Try
            'Se desmarcado o uso das funções vira-se a linha do form para
            'Uso de endereço e taxa de entrega digitados.
            If UsarCLS.Config_Entrega_Usar_Cadastro_Rua_CEP Then
                ' In lookup mode, street, district and fee are disabled because EncontraCEP fills
                ' them from the postal-code data.
                txtEndereco.Enabled = False
                txtBairro.Enabled = False
                txtTaxaEntrega.Enabled = False
                lblEndereco.Text = "Logradouro"
                pbRodape.Text = "F2 - Procura CEP  |  F3 - Gravar   "
            Else
                ' In typed-address mode, district and fee are read-only only when districts come
                ' from a list. The list pick in EncontraBairro then supplies both values.
                If UsarCLS.Config_Entrega_Usar_Cadastro_Bairros = True Then
                    txtBairro.ReadOnly = True
                    txtTaxaEntrega.ReadOnly = True
                Else
                    txtBairro.ReadOnly = False
                    txtTaxaEntrega.ReadOnly = False
                End If

                txtEndereco.Enabled = True
                lblEndereco.Text = "Endereço"
                pbRodape.Text = "F2 - Procura CEP, Bairro  |  F3 - Gravar   "
            End If

            Me.StartPosition = FormStartPosition.CenterScreen

            blnRetorno = True
        Catch exc As Exception
        End Try

        Return blnRetorno
    End Function

    ''' <summary>
    ''' Clears every entry field and resets both combos to their first item. Operator and date are
    ''' restored to the current user and today's date rather than blanked.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataAtualizacao.Text = Now.ToShortDateString

            chkHomem.Checked = False

            txtNomeCliente.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtCEP.Text = ""
            txtDataNascimento.Text = ""
            txtObservacao.Text = ""
            txtEmail.Text = ""
            txtTaxaEntrega.Text = ""
            txtComplemento.Text = ""
            txtCartaoCredito.Text = ""
            txtNumeroCartaoCredito.Text = ""
            txtCodSegurancaCartao.Text = ""
            txtValidadeCartaoCredito.Text = ""
            cbTipoMidia.SelectedIndex = 0
            cbTipoMoradia.SelectedIndex = 0
            txtCPF.Text = ""
            txtCNPJ.Text = ""

        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the observation box saves, as the Gravar menu item does.
    ''' </summary>
    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then

                ClienteInsertAtualiza()

                e.Handled = False
            End If
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and leaves the form open on any validation or database failure. On success it
    ''' sets NewRegistroCadastrado, and only then does it close the form.
    ''' </summary>
    Private Function ClienteInsertAtualiza() As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "ClienteInsertAtualiza1"

        Try
            If VerificaTxtObrigatorio() = False Then
                Return False
            End If

            ' A fresh GUID is stored with the new row so that the row can be found again and its
            ' generated customer code read back.
            Dim guidNewRegister As String = System.Guid.NewGuid.ToString
            Dim strEnderecoReais As String = txtEndereco.Text

            ' New row when no code is loaded, or when TelefoneIgualArz asks for a new record based
            ' on an existing one. Otherwise the loaded row is updated.
            If txtCodigo.Text = "" Or TelefoneIgualArz = True Then

                ' Long positional argument list. The values taken from this form include name, the
                ' trimmed address, district, CEP, phone, e-mail, CPF, card data, birth date,
                ' observation, the chkHomem state, fee, LojaProcuraArz, CNPJ, the GUID, both combo
                ' texts, txtContadorCEP, the number parsed with Util.Numero.c_double, and the
                ' complement. City, state and DDD come from UsarCLS configuration rather than from
                ' the form.
                If UsarCLS.ClienteInsert(UsarCLS.ConexaoDados, _
                    UsarCLS.TemWEB, _
                    txtNomeCliente.Text, _
                    UsarCLS.ConfigUsuarioNome, _
                    strEnderecoReais.Trim, _
                    txtBairro.Text, _
                    UsarCLS.ConfigCidade, _
                    UsarCLS.ConfigEstado, _
                    txtCEP.Text, _
                    UsarCLS.ConfigDDD, _
                    txtTelefone.Text, _
                    "", _
                    txtEmail.Text, _
                    "", _
                    txtCPF.Text, _
                    txtCartaoCredito.Text, _
                    txtNumeroCartaoCredito.Text, _
                    False, _
                    txtDataNascimento.Text, _
                    "", _
                    True, _
                    txtObservacao.Text, _
                    True, _
                    chkHomem.Checked, _
                    True, _
                    txtTaxaEntrega.Text, _
                    "", _
                    "", _
                    "", _
                    LojaProcuraArz, _
                    txtCNPJ.Text, _
                    "", _
                    guidNewRegister, _
                    "", _
                    "", _
                    False, _
                    "", _
                    txtCodSegurancaCartao.Text, _
                    txtValidadeCartaoCredito.Text, _
                    cbTipoMidia.Text, _
                    cbTipoMoradia.Text, _
                    txtContadorCEP.Text, _
                    False, True, "", "", "", "", "", "", _
                    Nothing, Nothing, _
                    Util.Numero.c_double(txtNumero.Text), _
                    txtComplemento.Text, _
                    0, 0) = False Then

                    Return False
                Else
                    ' Runs Clientes_Seleciona_Registro_GUID with the GUID and the store to fetch
                    ' the "Código Cliente" of the row just inserted. A failed lookup aborts the
                    ' save even though the insert succeeded.
                    If UsarCLS.ProcuraCampoBD1("Código Cliente", _
                        UsarCLS.ConexaoDados, "Execute Clientes_Seleciona_Registro_GUID " & _
                        crtTexto(guidNewRegister) & "," & crtNumero(LojaProcuraArz), UsarCLS.TemWEB) = False Then

                        Return False

                    End If

                End If

            Else

                If AtualizarCliente() = False Then
                    Return False
                End If

                UsarCLS.Retorno1 = txtCodigo.Text

            End If

            UsarCLS.NewRegistroCadastrado = UsarCLS.Retorno1

            blnRetorno = True

            Me.Close()

        Catch exc As Exception
            UsarCLS.MontaMsgErro(exc.Message, True)
            UsarCLS.MontaInsertErro(exc.Message)
        End Try

        Return blnRetorno
    End Function

    ''' <summary>
    ''' Checks fields in a fixed order and stops at the first problem. Each failure shows a message,
    ''' moves focus to the field involved and returns False. Phone and name are always required. A
    ''' CEP that is filled in must have the 99999-999 shape. For example, "12345-678" passes: it has
    ''' length 9, "12345" is numeric, position 6 is "-" and "678" is numeric. "1234-5678" fails
    ''' because position 6 is "5".
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "VerificaTxtObrigatorio1"

        Try
            'Analisa se todos os textbox obrigatorios estao preenchidos
            If Trim(txtTelefone.Text) = "" Then
                FuncoesDados.MontaMsgBox("Formato inválido: Telefone em branco !", 2, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtTelefone)
                Exit Function
            ElseIf Trim(txtNomeCliente.Text) = "" Then
                FuncoesDados.MontaMsgBox("Formato inválido: Nome em branco !", 2, UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(txtNomeCliente)
                Exit Function
            ElseIf txtCEP.Text <> "" Then
                If txtCEP.Text.Length < 9 Or Not IsNumeric(Mid(txtCEP.Text, 1, 5)) Or _
                    Not Mid(txtCEP.Text, 6, 1) = "-" Or Not IsNumeric(Mid(txtCEP.Text, 7, 3)) Then
                    FuncoesDados.MontaMsgBox("Formato inválido: CEP !", 2, UsarCLS.paf_nome)
                    FuncoesDados.LimpaeFoco(txtCEP)

                    Exit Function
                End If
            End If

            ' Street and district are required for delivery sales and whenever the form is in
            ' lookup mode.
            If UsarCLS.FrmVenda = "Entrega" Or lblEndereco.Text = "Logradouro" Then

                If Trim(txtEndereco.Text) = "" Then
                    MontaMsgBox("Formato inválido: Endereço em branco !", 2, UsarCLS.paf_nome)
                    If lblEndereco.Text = "Logradouro" Then
                        LimpaeFoco(txtCEP)
                    Else
                        LimpaeFoco(txtEndereco)
                    End If
                    Exit Function
                ElseIf Trim(txtBairro.Text) = "" Then
                    MontaMsgBox("Formato inválido: Bairro em branco !", _
                            2, UsarCLS.paf_nome)

                    ' A blank district first gets a chance to be picked from the list. Validation
                    ' continues only if the pick succeeds. In lookup mode EncontraBairro returns
                    ' False at once, so the check always fails there.
                    If EncontraBairro() = False Then
                        If lblEndereco.Text = "Logradouro" Then
                            LimpaeFoco(txtCEP)
                        Else
                            LimpaeFoco(txtBairro)
                        End If
                        Exit Function
                    End If

                End If
            End If

            ' The fee is required in both modes. In lookup mode focus goes to the CEP instead,
            ' since the fee box is disabled there and is filled by the CEP lookup.
            If txtTaxaEntrega.Text = "" Then
                MontaMsgBox("Formato inválido: Taxa de entrega em branco !", 2, UsarCLS.paf_nome)
                If lblEndereco.Text = "Logradouro" Then
                    LimpaeFoco(txtCEP)
                Else
                    LimpaeFoco(txtTaxaEntrega)
                End If
                Exit Function

            ElseIf lblEndereco.Text = "Logradouro" Then
                ' With Config_Geral_CIB set, a blank CEP only asks for confirmation, and a reply
                ' of 7 cancels. Without that setting a blank CEP is rejected.
                If txtCEP.Text = "" Then
                    If UsarCLS.Config_Geral_CIB Then
                        If MontaMsgBox("Atenção, o CEP está em branco, deseja continuar ?", _
                            4, UsarCLS.paf_nome) = 7 Then
                            FuncoesDados.LimpaeFoco(txtCEP)
                            Exit Function
                        End If
                    Else
                        MontaMsgBox("Formato inválido: CEP em branco !", 2, UsarCLS.paf_nome)
                        LimpaeFoco(txtCEP)
                        Exit Function
                    End If
                End If
                If Trim(txtNumero.Text) = "" Then
                    MontaMsgBox("Formato inválido: Número em branco !", 2, UsarCLS.paf_nome)
                    LimpaeFoco(txtNumero)
                    Exit Function
                ElseIf Trim(txtComplemento.Text) = "" Then
                    ' A blank complement blocks a new customer. For an existing customer it only
                    ' asks for confirmation.
                    If txtCodigo.Text = "" Then
                        MontaMsgBox("Formato inválido: nº/Complemento em branco !", 2, UsarCLS.paf_nome)
                        LimpaeFoco(txtComplemento)
                        Exit Function
                    Else
                        If MontaMsgBox("nº/Complemento em branco (verifique se nao esta junto ao endereço) !" & vbCr & vbCr & "Continuar ?", _
                            4, UsarCLS.paf_nome) = 7 Then
                            LimpaeFoco(txtComplemento)
                            Exit Function
                        End If
                    End If
                End If
            End If

            If txtDataNascimento.Text <> "" Then
                ' Only the first five characters are compared, so any birth date beginning "29/02"
                ' is refused whatever the year.
                If Mid(txtDataNascimento.Text, 1, 5) = "29/02" Then
                    MsgBox("Formato inválido: A data de nascimento não pode ser 29/02 !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtDataNascimento)
                    Exit Function
                End If
            End If

            If txtEmail.Text <> "" Then
                'Se campo estiver preenchido então força a validação,caso contrário (string vazia) não
                If Not UsarCLS.ValidaEMail(Me.txtEmail.Text) Then
                    FuncoesDados.LimpaeFoco(txtEmail)
                    Exit Function
                End If
            End If

            blnRetorno = True
        Catch exc As Exception
            UsarCLS.MontaMsgErro(exc.Message, True)
            UsarCLS.MontaInsertErro(exc.Message)
        End Try

        Return blnRetorno
    End Function

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try

            FechaTela()

        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Asks before closing. A reply of 6 clears the registered-customer marker through
    ''' LimpaNewRegistro, so the caller does not see a code from an earlier registration. Any other
    ''' reply keeps the form open.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If MontaMsgBox("Encerrar a tela sem cadastrar o cliente?", 4, UsarCLS.paf_nome) = 6 Then
                FuncoesDados.LimpaNewRegistro()
                Me.Close()
            End If
        Catch exc As Exception
        End Try
    End Sub

    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                Exit Sub
            End If

        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the fee box hands the box and the formatted configured default fee to
    ''' PreencheComValorPadrao.
    ''' </summary>
    Private Sub txtTaxaEntrega_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxaEntrega.KeyDown
        Try
            'Taxa de entrega
            If e.KeyCode = Keys.Enter Then
                FuncoesDados.PreencheComValorPadrao(Me.txtTaxaEntrega, FuncoesDados.FormataPreco(UsarCLS.Config_Entrega_Quantidade_Taxa_Padrao))
                e.Handled = False
            End If
        Catch exc As Exception
        End Try
    End Sub

    Private Sub txtEmail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        Try
            ' Enter with a non-empty e-mail runs the same validator as the save check. DoEvents
            ' lets pending messages run before focus is put back on the box.
            If e.KeyCode = Keys.Enter And Not txtEmail.Text = "" Then

                If Not UsarCLS.ValidaEMail(txtEmail.Text) Then
                    System.Windows.Forms.Application.DoEvents()
                    Me.txtEmail.Focus()
                End If

                e.Handled = False
            End If
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the first paint after EnderecoFaltaArz is raised to place focus. CEP is chosen in
    ''' lookup mode (street disabled). The district is chosen when a street is already present. The
    ''' street box is chosen otherwise. The flag is cleared first so later repaints leave focus
    ''' alone.
    ''' </summary>
    Private Sub FRM_Cadastro_Cliente_Entrega_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            'Controla foco inicial para entrada dos dados
            If EnderecoFaltaArz Then
                EnderecoFaltaArz = False
                If txtEndereco.Enabled = False Then
                    'Entrega com CEP e Logradouro obrigatorios
                    FuncoesDados.LimpaeFoco(txtCEP)
                ElseIf txtEndereco.Text <> "" Then
                    FuncoesDados.LimpaeFoco(txtBairro)
                Else
                    FuncoesDados.LimpaeFoco(txtEndereco)
                End If
            End If

        Catch exc As Exception
        End Try
    End Sub

    Private Sub PbMenu_Gravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenu_Gravar.Click
        Try
            ClienteInsertAtualiza()
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any edit of the CEP discards the stored CEP row id. In lookup mode it also clears street,
    ''' district and fee, so they cannot drift from the CEP they were looked up for. Code that sets
    ''' txtCEP.Text must therefore fill those fields after setting the CEP, not before.
    ''' </summary>
    Private Sub txtCEP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCEP.TextChanged
        Try
            txtContadorCEP.Text = ""

            If lblEndereco.Text = "Logradouro" Then
                LimpaCEP()
            End If
        Catch exc As Exception
        End Try
    End Sub

    Private Sub LimpaCEP()
        Try
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtTaxaEntrega.Text = ""
        Catch exc As Exception
        End Try
    End Sub


    ''' <summary>
    ''' F2 always looks up the CEP. Enter moves to the street box when it is editable. In lookup
    ''' mode Enter moves to the complement once a street is present, and otherwise runs the lookup.
    ''' </summary>
    Private Sub txtCEP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCEP.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then

                'Faz procura no banco
                EncontraCEP()
                e.Handled = False

            ElseIf e.KeyCode = Keys.Enter Then
                If txtEndereco.Enabled = True Then
                    'Muda foco
                    FuncoesDados.LimpaeFoco(txtEndereco)
                    txtEndereco.SelectionStart = txtEndereco.Text.Length
                    e.Handled = False
                Else
                    If txtEndereco.Text <> "" Then
                        'Muda foco
                        FuncoesDados.LimpaeFoco(txtComplemento)
                        txtComplemento.SelectionStart = txtComplemento.Text.Length
                        e.Handled = False
                    Else
                        'Faz procura no banco
                        EncontraCEP()
                        e.Handled = False
                    End If
                End If

            End If
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Two routes reach the shared fill step. A typed CEP found by ProcuraCEP jumps straight to
    ''' PreencheEndereco with Retorno7 as the CEP row id. A blank CEP, or a missing one the user
    ''' agrees to search by street name, opens the street search screen instead. The chosen id is
    ''' then reloaded with ProcuraCEPIndex. The outer Finally restores the cursor on every exit,
    ''' including the early Return and Exit Function paths.
    ''' </summary>
    Private Function EncontraCEP() As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "EncontraCEP"

        Try
            Try
                Cursor = Cursors.WaitCursor
                System.Windows.Forms.Application.DoEvents()

                Dim strID As String

                If txtCEP.Text <> "" Then

                    If UsarCLS.ProcuraCEP(UsarCLS.ConexaoDados, txtCEP.Text) Then

                        'Existe dado
                        txtContadorCEP.Text = UsarCLS.Retorno7
                        GoTo PreencheEndereco

                    Else
                        'Não existe dado
                        If FuncoesDados.MontaMsgBox("CEP não encontrado, deseja pesquisar pelo nome da rua ?", _
                            4, UsarCLS.paf_nome) <> 6 Then
                            ' Declining the street search leaves the form unchanged and returns
                            ' False.
                            Return False
                        End If

                    End If

                End If


                'Abre tela de pesquisa
                If FuncoesDados.TelaPesquisaRuaCEP(False, Nothing, Nothing) Then
                    strID = UsarCLS.Retorno1
                Else
                    FuncoesDados.LimpaeFoco(txtCEP)
                    Exit Function
                End If

                'Procura o conteúdo equivalente ao foi digitado
                If Not UsarCLS.ProcuraCEPIndex(UsarCLS.ConexaoDados, strID) Then
                    FuncoesDados.MontaMsgBox("CEP não encontrado !", 2, UsarCLS.paf_nome)
                    Exit Function
                End If

                If Not UsarCLS.Retorno7 = "" Then
                    ' Retorno7 here holds the CEP digits, which are reformatted with a hyphen
                    ' after the fifth digit, so "12345678" becomes "12345-678". Setting txtCEP
                    ' fires TextChanged, which clears txtContadorCEP and, in lookup mode, the
                    ' address fields. That is why the id is written on the next line and the
                    ' address fields are filled after the label.
                    txtCEP.Text = Mid(UsarCLS.Retorno7, 1, 5) & "-" & Mid(UsarCLS.Retorno7, 6, 8)
                    txtContadorCEP.Text = strID
                Else
                    ' When the record has no CEP, the second argument asks LimpaeFoco to clear the
                    ' CEP box, and the street and fee are still filled below.
                    FuncoesDados.LimpaeFoco(txtCEP, True) '2º parametro define que é para limpar o cep
                End If

PreencheEndereco:
                txtBairro.Text = UsarCLS.Retorno1
                ' The street box is built as Retorno2, a space, Retorno3 and a trailing space, so
                ' text typed next is kept apart from the looked-up name.
                txtEndereco.Text = UsarCLS.Retorno2 & Space(1)
                txtEndereco.Text = txtEndereco.Text & UsarCLS.Retorno3 & Space(1)
                ' The fee is converted with CDblMister and formatted as a price before display.
                txtTaxaEntrega.Text = FuncoesDados.FormataPreco(UsarCLS.CDblMister(UsarCLS.Retorno6))

                ' After the fill, focus goes to the complement in lookup mode, where the street
                ' box is disabled. Otherwise it goes to the end of the street box.
                If lblEndereco.Text = "Logradouro" Then
                    FuncoesDados.LimpaeFoco(txtComplemento)
                    txtComplemento.SelectionStart = txtComplemento.Text.Length
                Else
                    FuncoesDados.LimpaeFoco(txtEndereco)
                    txtEndereco.SelectionStart = txtEndereco.Text.Length
                    txtEndereco.SelectionLength = 1
                End If

                blnRetorno = True
            Catch exc As Exception
                UsarCLS.MontaMsgErro(exc.Message, True)
                UsarCLS.MontaInsertErro(exc.Message)
            End Try
        Finally
            Cursor = Cursors.Default
        End Try

        Return blnRetorno
    End Function


    Private Sub txtBairro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then

                'Faz procura no banco
                EncontraBairro()
                e.Handled = False

            End If
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False without opening anything in lookup mode. Retorno2 to Retorno5 are blanked
    ''' before the picker opens, so a value left by an earlier call cannot become the fee. An empty
    ''' Retorno1 after the picker means nothing was chosen. On a pick the fee comes from Retorno2
    ''' and focus moves on to the birth date.
    ''' </summary>
    Private Function EncontraBairro() As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "EncontraBairro"

        Try
            If UsarCLS.Config_Entrega_Usar_Cadastro_Rua_CEP = True Then
                'Esta escolha não vale para a forma de entrada de endereços direta
                'pois os dados são digitados, não é uma lista.
                Return False
            End If

            UsarCLS.Retorno2 = "" 'Redefine o default
            UsarCLS.Retorno3 = "" 'Redefine o default
            UsarCLS.Retorno4 = "" 'Redefine o default
            UsarCLS.Retorno5 = "" 'Redefine o default

            FuncoesDados.TelaEscolheItem("Bairro", txtBairro, "")

            If UsarCLS.Retorno1 = "" Then
                Return False
            End If

            'Mudança do valor da taxa de entrega
            txtTaxaEntrega.Text = FuncoesDados.FormataPreco(CDblMister(UsarCLS.Retorno2))
            FuncoesDados.LimpaeFoco(txtDataNascimento)
            blnRetorno = True

        Catch exc As Exception
            UsarCLS.MontaMsgErro(exc.Message, True)
            UsarCLS.MontaInsertErro(exc.Message)
        End Try

        Return blnRetorno
    End Function

    Private Function ProcuraDadosCliente() As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "ProcuraDadosCliente"

        Try
            ' Reads one row by customer code and store. The requested columns come back in order
            ' as Retorno1, Retorno2 and so on, so Retorno1 is "Telefone" and Retorno17 is "CGC".
            ' Adding or reordering column names shifts every Retorno index used below.
            If UsarCLS.ProcuraCampos20( _
                        "Telefone", _
                        "Nome Cliente", "Endereço", _
                        "Bairro", "CEP", "Nº Cartão", "Observação", _
                        "Contador CEP", "Código Segurança Cartão", "Validade Cartão", _
                        "Data Nascimento", "e-mail", "Homem", "Taxa Entrega", "Cartão de Crédito", "CPF", "CGC", Nothing, Nothing, Nothing, _
                        UsarCLS.ConexaoDados, "SELECT * FROM Clientes WHERE [Código Cliente] = " & _
                        crtNumero(txtCodigo.Text) & " AND Loja = " & crtNumero(LojaProcuraArz), False) = False Then

                FuncoesDados.MontaMsgBox("Erro ao carregar os dados do cliente!", 3, UsarCLS.paf_nome)
                Exit Function
            Else
                ' Personal data (name, e-mail, card fields, observation, CPF, birth date, sex) is
                ' copied only when not building a new record from this one.
                If TelefoneIgualArz = False Then
                    txtNomeCliente.Text = UsarCLS.Retorno2
                    txtEmail.Text = UsarCLS.Retorno12
                    txtCartaoCredito.Text = UsarCLS.Retorno15
                    txtNumeroCartaoCredito.Text = UsarCLS.Retorno6
                    txtCodSegurancaCartao.Text = UsarCLS.Retorno9
                    txtValidadeCartaoCredito.Text = UsarCLS.Retorno10
                    txtObservacao.Text = UsarCLS.Retorno7
                    txtCPF.Text = UsarCLS.Retorno16
                    ' A stored "01/01/1900" birth date is shown as an empty box.
                    If UsarCLS.Retorno11 = "01/01/1900" Then
                        txtDataNascimento.Text = Nothing
                    Else
                        txtDataNascimento.Text = UsarCLS.Retorno11
                    End If

                    If CBoolMister(UsarCLS.Retorno13) = True Then
                        chkHomem.Checked = True
                    Else
                        chkHomem.Checked = False
                    End If
                End If

                ' The CEP is written before the address fields and txtContadorCEP. The TextChanged
                ' handler clears those fields, and this order lets the loaded values survive.
                txtCEP.Text = UsarCLS.Retorno5
                txtTelefone.Text = UsarCLS.Retorno1
                txtEndereco.Text = UsarCLS.Retorno3
                txtBairro.Text = UsarCLS.Retorno4
                txtTaxaEntrega.Text = FuncoesDados.FormataPreco(UsarCLS.CDbl2(UsarCLS.Retorno14))
                txtContadorCEP.Text = UsarCLS.Retorno8
                txtCNPJ.Text = UsarCLS.Retorno17
            End If

            blnRetorno = True
        Catch exc As Exception
            UsarCLS.MontaMsgErro(exc.Message, True)
            UsarCLS.MontaInsertErro(exc.Message)
        End Try

        Return blnRetorno
    End Function

    ''' <summary>
    ''' Builds one UPDATE that rewrites every editable column of the row selected by txtCodigo and
    ''' LojaProcuraArz. It also stamps [Data Atualização] with the current time. Returns True only
    ''' when InserirAtualizaRegistro reports success, and shows a message otherwise.
    ''' </summary>
    Private Function AtualizarCliente() As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "AtualizarCliente"

        Try
            Dim strSQL As String

            strSQL = " SET "
            strSQL = strSQL & "[Telefone] = " & crtTexto(txtTelefone.Text)
            strSQL = strSQL & ",[Nome Cliente] = " & crtTexto(txtNomeCliente.Text)
            strSQL = strSQL & ",[Endereço] = " & crtTexto(Me.txtEndereco.Text)
            strSQL = strSQL & ",[Complemento] = " & crtTexto(Me.txtComplemento.Text)
            strSQL = strSQL & ",[Numero] = " & crtNumeroNullo(Me.txtNumero.Text)
            strSQL = strSQL & ",[Bairro] = " & crtTexto(Me.txtBairro.Text)
            strSQL = strSQL & ",[CEP] = " & crtTexto(Me.txtCEP.Text)
            strSQL = strSQL & ",[Data Nascimento] = " & crtData(Me.txtDataNascimento.Text)
            strSQL = strSQL & ",[Observação] = " & crtTexto(Me.txtObservacao.Text)
            strSQL = strSQL & ",[e-mail] = " & crtTexto(Me.txtEmail.Text)
            strSQL = strSQL & ",[Taxa Entrega] = " & crtNumero(Me.txtTaxaEntrega.Text)
            strSQL = strSQL & ",[Cartão de Crédito] = " & crtTexto(Me.txtCartaoCredito.Text)
            strSQL = strSQL & ",[Nº Cartão] = " & crtTexto(Me.txtNumeroCartaoCredito.Text)
            strSQL = strSQL & ",[Código Segurança Cartão] = " & crtTexto(Me.txtCodSegurancaCartao.Text)
            strSQL = strSQL & ",[Validade Cartão] = " & crtTexto(Me.txtValidadeCartaoCredito.Text)
            strSQL = strSQL & ",[Tipo Midia] = " & crtTexto(Me.cbTipoMidia.Text)
            strSQL = strSQL & ",[Tipo Moradia] = " & crtTexto(Me.cbTipoMoradia.Text)
            strSQL = strSQL & ",[Contador CEP] = " & crtNumeroNullo(Me.txtContadorCEP.Text)
            strSQL = strSQL & ",[Data Atualização] = " & UsarCLS.crtdtHora(Now)
            strSQL = strSQL & ",[CPF] = " & crtTexto(Me.txtCPF.Text)
            strSQL = strSQL & ",[CGC] = " & crtTexto(Me.txtCNPJ.Text)

            ' The checkbox state is stored as 1 or 0.
            If Me.chkHomem.Checked = True Then
                strSQL = strSQL & ",[Homem] = 1"
            Else
                strSQL = strSQL & ",[Homem] = 0"
            End If

            ' [Novo] follows Config_Vendas_Checar_Importacao_Clientes on every update, not any
            ' value previously stored on the row.
            If UsarCLS.Config_Vendas_Checar_Importacao_Clientes Then
                strSQL = strSQL & ",[Novo] = 1"
            Else
                strSQL = strSQL & ",[Novo] = 0"
            End If


            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, _
                                               "UPDATE [Clientes]  " & strSQL & " WHERE [Código Cliente] = " & _
                                               crtNumero(Me.txtCodigo.Text) & " AND Loja = " & crtNumero(LojaProcuraArz), False) Then
                blnRetorno = True
            Else
                MsgBox("Erro ao atualizar os dados do cliente !", MsgBoxStyle.Critical, UsarCLS.paf_nome) 'Erro
            End If
        Catch exc As Exception
            UsarCLS.MontaMsgErro(exc.Message, True)
            UsarCLS.MontaInsertErro(exc.Message)
        End Try

        Return blnRetorno
    End Function


    ''' <summary>
    ''' The Down arrow in any of these boxes sends a Tab, moving focus to the next control in tab
    ''' order.
    ''' </summary>
    Private Sub txtNomeCliente_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeCliente.KeyUp, _
         txtEndereco.KeyUp, txtBairro.KeyUp, txtObservacao.KeyUp, _
          txtTaxaEntrega.KeyUp, txtCEP.KeyUp, txtEmail.KeyUp, _
          txtCartaoCredito.KeyUp, txtNumeroCartaoCredito.KeyUp, txtCodSegurancaCartao.KeyUp, txtValidadeCartaoCredito.KeyUp, _
           txtComplemento.KeyUp, txtDataNascimento.KeyUp
        Try
            If e.KeyCode = Keys.Down Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If


        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the checkbox or either combo sends a Tab, so keyboard entry can go on through the
    ''' form.
    ''' </summary>
    Private Sub chkHomem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles chkHomem.KeyPress, cbTipoMidia.KeyPress, cbTipoMoradia.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F2 in the street box starts the CEP or street search only when Config_Geral_CIB is set.
    ''' </summary>
    Private Sub txtEndereco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEndereco.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                If UsarCLS.Config_Geral_CIB Then
                    EncontraCEP()
                    e.Handled = False
                End If
            End If
        Catch exc As Exception
        End Try
    End Sub

    Private Sub PbMenu_Mapa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenu_Mapa.Click
        ' The map query is built as "<street> <complement> - <configured city>,<configured state>"
        ' and stored in ArmazenaEnderecoMapa before TelaMapaGoogle opens the map.
        FuncoesDados.ArmazenaEnderecoMapa = txtEndereco.Text + " " + txtComplemento.Text + " - " + UsarCLS.ConfigCidade + "," + UsarCLS.ConfigEstado
        FuncoesDados.TelaMapaGoogle()
    End Sub

#End Region

End Class
