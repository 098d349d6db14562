' Collects and validates the buyer's identification for a sale in this client-registration form,
' then writes it to the shared FuncoesDados.ClienteEcfNfe object. The Continue button either looks
' the client up by CPF/CNPJ (when a client is required and none is loaded yet) or calls
' finaliza(True). finaliza runs obrigatorio, inserts or updates the client record, and may ask for
' NF-e confirmation before copying every field into ClienteEcfNfe. The person-type combo decides
' which document field, IE box and birth-date panel are shown. allowClose is set True on each path
' that closes the form on purpose.
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Cliente_ECFNFD
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns True only when every check passes. Each failure shows a message box, calls
    ''' LimpaeFoco on the offending control and exits with the default False. Checks run in a fixed
    ''' order, so only the first problem is reported.
    ''' </summary>
    Private Function obrigatorio() As Boolean
        'P/ ACEITAR AS Demais mensagens p/ campos obrigatórios vazios!
        obrigatorio = False
        Try
            ' The person type is matched by the combo's text. Any value other than "FISICA" takes
            ' the company branch.
            If Me.cbFisicaJuridica.Text = "FISICA" Then ' se pessoa fisica monta tela p/ cpf especifico
                ' Blanking the hidden CNPJ means a value typed before switching type is not
                ' carried into finaliza, which picks CPF or CNPJ by the same text test.
                Me.txtCNPJ.Text = "" ' p/ limpar lixos do campo seguinte

                If Me.txtCPF.Text = "" Then
                    MsgBox("Formato inválido: CPF em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtCPF, False)
                    Exit Function
                End If

                If FuncoesDados.ComCLS.ValidaCPF(Me.txtCPF.Text) = False Then
                    MsgBox("CPF Inválido. Verifique os valores digitados!", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtCPF, False)
                    Exit Function
                End If

                Dim value As String = ""

                ' GetDataNascimento fills a local string here only to test whether the chosen
                ' day/month/year are valid. The value itself is discarded.
                If Not (GetDataNascimento(value)) Then
                    MsgBox("Data de Nascimento Inválido. Verifique os valores selecionados!", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.cboDia, False)
                    Exit Function
                End If
            Else ' senão tela fica p/ cnpj jurídico
                ' Mirrors the person branch: the hidden CPF is cleared so only the CNPJ reaches
                ' finaliza.
                Me.txtCPF.Text = "" ' p/ limpar lixos do campo seguinte

                If Me.txtCNPJ.Text = "" Then
                    MsgBox("Formato inválido: CNPJ em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtCNPJ, False)
                    Exit Function
                End If

                If FuncoesDados.ComCLS.ValidaCNPJ(Me.txtCNPJ.Text) = False Then
                    MsgBox("CNPJ Inválido. Verifique os valores digitados!!", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtCNPJ, False)
                    Exit Function
                End If

                ' State registration (IE) is required only when ComCLS.UsandoECF is False and the
                ' system mode is not NFSE.
                If Not FuncoesDados.ComCLS.UsandoECF And Not Config.MODO_SISTEMA = ModoSistema.NFSE Then
                    If Me.txtIE.Text = "" Then
                        MsgBox("Formato inválido: Inscrição Estadual em branco !", MsgBoxStyle.Exclamation _
                               + MsgBoxStyle.OkOnly, Config.paf_nome)
                        FuncoesDados.LimpaeFoco(Me.txtIE, False)
                        Exit Function
                    End If
                End If
            End If

            ' The full address/contact block is enforced only when getPed() is True and FrmVenda
            ' does not contain "Contingência". VB's And evaluates both sides, so getPed() is
            ' always called.
            If getPed() And InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0 Then
                If Me.txtNomeCliente.Text = "" Then
                    MsgBox("Formato inválido: Nome em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtNomeCliente, False)
                    Exit Function
                End If

                If Me.txtDDD.Text = "" Then
                    MsgBox("Formato inválido: DDD em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtDDD, False)
                    Exit Function
                End If

                If Me.txtTelefone.Text = "" Then
                    MsgBox("Formato inválido: Telefone em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtTelefone, False)
                    Exit Function
                End If

                If Me.txtCEP.Text = "" Then
                    MsgBox("Formato inválido: CEP em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtCEP, False)
                    Exit Function
                End If

                ' Expects the masked form "#####-###". "12345-678" has length 9 and "-" at
                ' position 6, so it passes. "12345678" has length 8, so it fails.
                If Len(Me.txtCEP.Text) < 9 Or Mid(Me.txtCEP.Text, 6, 1) <> "-" Then
                    MsgBox("Formato inválido: CEP !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtCEP, False)
                    Exit Function
                End If

                If Me.txtEndereco.Text = "" Then
                    MsgBox("Formato inválido: Endereço em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtEndereco, False)
                    Exit Function
                End If

                If Me.txtNumero.Text = "" Then
                    MsgBox("Formato inválido: Numero em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtNumero, False)
                    Exit Function
                End If

                If Me.txtBairro.Text = "" Then
                    MsgBox("Formato inválido: Bairro em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtBairro, False)
                    Exit Function
                End If

                ' A SelectedValue of 0 is treated as no city chosen.
                If Me.cbCidade.SelectedValue = 0 Then
                    MsgBox("Formato inválido: Selecione uma cidade !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.cbCidade, False)
                    Exit Function
                End If

                If Me.txtEmail.Text = "" Then
                    MsgBox("Formato inválido: E-mail em branco !", MsgBoxStyle.Exclamation _
                           + MsgBoxStyle.OkOnly, Config.paf_nome)
                    FuncoesDados.LimpaeFoco(Me.txtEmail, False)
                    Exit Function
                End If

                If Me.txtEmail.Text <> "" Then
                    ' An invalid e-mail shows no message from this method. The field is focused
                    ' and validation stops.
                    If Not FuncoesDados.ComCLS.ValidaEMail(Me.txtEmail.Text) Then
                        FuncoesDados.LimpaeFoco(Me.txtEmail, False)
                        Exit Function
                    End If

                End If
            End If

            ' Reached only after all applicable checks. The Catch below leaves the result False
            ' after showing the exception text.
            obrigatorio = True

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        fecha()
    End Sub

    ''' <summary>
    ''' Shared by the toolbar button and the Escape key. Only a Yes answer sets allowClose and
    ''' closes. No answers leave the form open and unchanged.
    ''' </summary>
    Private Sub fecha()
        If MsgBox("Encerrar a tela de " + FuncoesDados.ComCLS.FrmVenda + " sem informar o cliente ?",
                  MsgBoxStyle.Question _
                  + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
            allowClose = True
            Me.Close()
        End If
    End Sub

    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles Me.KeyDown

        ' Escape asks the same question as the end button. Handled stays False, so the key is not
        ' marked consumed.
        If e.KeyCode = Keys.Escape Then
            fecha()
            e.Handled = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the CEP field tries to fill street, district and city from a CEP search.
    ''' If the address is already filled, or the CEP is not exactly 9 characters, focus just moves
    ''' to the address field.
    ''' </summary>
    Private Sub txtCEP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtCEP.KeyDown 'inclusão de pesquisa de ceps
        Try
            If e.KeyCode = Keys.Enter Then
                If Me.txtCEP.Text <> "" And Me.txtCEP.TextLength = 9 Then
                    If Me.txtEndereco.Text <> "" Then
                        FuncoesDados.LimpaeFoco(Me.txtEndereco, False)
                        Exit Sub
                    Else
                        e.Handled = False
                        Me.Cursor = Cursors.WaitCursor 'mensagem de processamento

                        ' ProcuraCEP returns its data through ComCLS.Retorno1..Retorno4. Per the
                        ' comments: Retorno1 is the district, Retorno2 the street type, Retorno3
                        ' the street name and Retorno4 the city.
                        If FuncoesDados.ComCLS.ProcuraCEP(Config.ConexaoDados, Me.txtCEP.Text) Then
                            '  'retorno2 é o tipo de logradouro
                            If FuncoesDados.ComCLS.Retorno2 <> "" Then
                                ' The trailing space leaves the caret ready for the user to keep
                                ' typing after the street name.
                                Me.txtEndereco.Text = FuncoesDados.ComCLS.Retorno2 + Space(1) + FuncoesDados.ComCLS.Retorno3 + Space(1)
                            Else
                                ' When no street type comes back, "RUA" is used as the prefix.
                                Me.txtEndereco.Text = "RUA" + Space(1) + FuncoesDados.ComCLS.Retorno3 + Space(1)
                            End If

                            Me.txtBairro.Text = FuncoesDados.ComCLS.Retorno1
                            'retorno4 é a cidade
                            Me.cbCidade.SelectedIndex = Me.cbCidade.FindString(FuncoesDados.ComCLS.Retorno4)
                        End If

                        ' Runs whether or not the search found the CEP, so the user always lands
                        ' on the address with the caret at its end.
                        FuncoesDados.LimpaeFoco(Me.txtEndereco, False)
                        Me.txtEndereco.SelectionStart = Me.txtEndereco.Text.Length
                    End If
                Else
                    FuncoesDados.LimpaeFoco(Me.txtEndereco, False)
                    Exit Sub
                End If
            End If
        Catch Ex As Exception
        Finally
            ' Exceptions in the lookup are caught without a message. The Finally still restores
            ' the cursor set to WaitCursor above.
            Me.Cursor = Cursors.Default 'mensagem de processamento
        End Try
    End Sub

    ''' <summary>
    ''' Shows CPF and the birth-date panel for "FISICA", or CNPJ and IE for any other type. It does
    ''' not clear CPF/CNPJ, which obrigatorio handles.
    ''' </summary>
    Private Sub cbFisicaJuridica_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFisicaJuridica.SelectedIndexChanged
        If Me.cbFisicaJuridica.Text = "FISICA" Then
            Me.txtCNPJ.Visible = False
            Me.lblCNPJ.Visible = False
            Me.txtIE.Visible = False
            Me.lblIE.Visible = False
            Me.txtCPF.Visible = True
            Me.lblCPF.Visible = True
            ' IE is blanked in both branches, so a registration typed for one type never carries
            ' over after switching.
            Me.txtIE.Text = ""
            pnlDataNascimento.Visible = True
        Else
            Me.txtCNPJ.Visible = True
            Me.lblCNPJ.Visible = True
            Me.txtIE.Visible = True
            Me.lblIE.Visible = True
            Me.txtCPF.Visible = False
            Me.lblCPF.Visible = False
            Me.txtIE.Text = ""
            pnlDataNascimento.Visible = False
        End If

        ' Runs after every type change, whichever branch was taken.
        CarregarPainelFidelidade()
    End Sub

    ''' <summary>
    ''' With verifica False, validation is skipped and the client is flagged as the ECF default
    ''' (ClientePadraoECF = True), so no insert or update happens. With True, obrigatorio must pass
    ''' first. Returns True only on reaching the end without an early exit or exception.
    ''' </summary>
    Private Function finaliza(ByVal verifica As Boolean) As Boolean
        finaliza = False
        Try
            If verifica = False Then
                FuncoesDados.ClienteEcfNfe.ClientePadraoECF = True

            Else
                If obrigatorio() Then ' campos obrigatórios preenchidos
                    FuncoesDados.ClienteEcfNfe.ClientePadraoECF = False
                Else
                    Exit Function 'cai fora se algo não foi preenchido
                End If
            End If

            ' New clients are inserted and NewCliente is reset, so a second call updates instead
            ' of inserting again. Existing clients are updated by
            ' ModuloClienteCodigo/ModuloClienteLoja only when a name is present. A failed insert
            ' or update returns False and keeps the form open.
            If FuncoesDados.ClienteEcfNfe.ClientePadraoECF = False Then ' se o padrão do ECF
                If NewCliente Then 'incluindo novo cliente
                    If Not ClienteInsertAtualiza() Then
                        Exit Function
                    End If
                    NewCliente = False

                Else     'se for cliente estava ja cadastrado para alterar

                    'alterando os dados do cliente
                    If FuncoesDados.ClienteEcfNfe.ClientePadraoECF = False And Me.txtNomeCliente.Text <> "" Then
                        If Not ClienteUpdateAtualiza(ModuloClienteCodigo, ModuloClienteLoja) Then
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' The NF-e confirmation is asked only when nfe_Emite and getPed() are True and
            ' ModoContingencia is False. It is skipped entirely when
            ' Config_Fidelidade_FidelidadeWeb is set. Answering No returns False.
            If FuncoesDados.ComCLS.nfe_Emite And
               getPed() And
               Not ModoContingencia Then

                If Not Config.Config_Fidelidade_FidelidadeWeb Then
                    If MsgBox("Confirmar os dados para emissão da NF-e?", _
                            MsgBoxStyle.Question Or MsgBoxStyle.YesNo, _
                            Config.paf_nome) = MsgBoxResult.No Then
                        Exit Function
                    End If
                End If

            End If

            ' ClienteEcfNfe.CPF holds the CNPJ for companies. The rest of the client data is
            ' copied only when this document is non-empty.
            If (cbFisicaJuridica.Text = "FISICA") Then
                ClienteEcfNfe.CPF = txtCPF.Text
            Else
                ClienteEcfNfe.CPF = txtCNPJ.Text
            End If

            If Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then
                ClienteEcfNfe.TipoPessoa = cbFisicaJuridica.Text
                ClienteEcfNfe.Nome = txtNomeCliente.Text
                ClienteEcfNfe.Telefone = txtTelefone.Text
                ClienteEcfNfe.Cidade = cbCidade.Text
                ClienteEcfNfe.Endereco = txtEndereco.Text
                ClienteEcfNfe.CEP = txtCEP.Text
                ClienteEcfNfe.Inscricao = txtIE.Text
                ClienteEcfNfe.Bairro = txtBairro.Text
                ClienteEcfNfe.DDD = txtDDD.Text
                ClienteEcfNfe.Numero = txtNumero.Text
                ClienteEcfNfe.Complemento = txtComplemento.Text
                ClienteEcfNfe.IBGECidade = cbCidade.SelectedValue
                ClienteEcfNfe.IGBEestado = cbEstado.SelectedValue
                ' The e-mail is stored in lower case.
                ClienteEcfNfe.Email = txtEmail.Text.ToLower()
                ' Number is appended with " No" only when it is not blank. Endereco "RUA FLORES"
                ' with Numero "12" gives "RUA FLORES No12", and a blank number leaves just "RUA
                ' FLORES".
                ClienteEcfNfe.EnderecoNumero = ClienteEcfNfe.Endereco & IIf(ClienteEcfNfe.Numero.Trim() <> "", " No" & ClienteEcfNfe.Numero, "")
                ' A blank or non-numeric module code stores 0. Otherwise the string is converted
                ' to the numeric Codigo.
                If String.IsNullOrWhiteSpace(ModuloClienteCodigo) OrElse Not IsNumeric(ModuloClienteCodigo) Then
                    ClienteEcfNfe.Codigo = 0
                Else
                    ClienteEcfNfe.Codigo = ModuloClienteCodigo
                End If

                ' The return value is ignored here. On the validated person path obrigatorio has
                ' already required it to succeed.
                GetDataNascimento(ClienteEcfNfe.DataNascimento)
                ClienteEcfNfe.CpfNoCupomFiscal = chkCpfNoCupomFiscal.Checked
                ClienteEcfNfe.PontosFidelidade = chkPontosFidelidade.Checked
                ' The state text is copied only when a city name is present.
                If Trim(ClienteEcfNfe.Cidade) <> "" Then
                    ClienteEcfNfe.Estado = cbEstado.Text
                End If
            End If
            ' Set even when the document was empty and nothing was copied, so the caller may close
            ' the form.
            allowClose = True
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Continue handler: the first press may only run a client search and return. A later press,
    ''' with a code loaded or NewCliente set, goes on to finaliza(True) and closes on success.
    ''' </summary>
    Private Sub btnMenu_Continua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenu_Continua.ItemClick
        Try
            'tratamento pra quem não pede CPF a gente entra la do finaliza
            'mas tem que verificar se tem que procurar o cliente
            If getPed() And
               InStr(FuncoesDados.ComCLS.FrmVenda, "Contingência") = 0 Then
                ' With no client loaded and not creating one, the typed CPF or CNPJ is searched
                ' and the method exits without finalizing. Nothing is searched if the field is
                ' empty.
                If (ModuloClienteCodigo = "") And Not NewCliente Then
                    ' Here the person type is chosen by combo index 0, while the other methods
                    ' compare the text with "FISICA".
                    If Me.cbFisicaJuridica.SelectedIndex = 0 Then
                        'física
                        If Me.txtCPF.Text <> "" Then
                            Pesquisa_Cliente(Me.txtCPF.Text, "")
                        End If
                    Else
                        'juridica
                        If Me.txtCNPJ.Text <> "" Then
                            Pesquisa_Cliente("", Me.txtCNPJ.Text)
                        End If
                    End If
                    Exit Sub
                End If
            End If
            ' The form closes only when finaliza returns True. Validation or save failures leave
            ' it open for correction.
            If finaliza(True) Then
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
