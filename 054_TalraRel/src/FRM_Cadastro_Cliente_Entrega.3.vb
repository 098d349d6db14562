' Client registration form for deliveries, sales orders and quotes: it validates the typed client
' data, looks addresses up by CEP or street, and closes on confirmation. VerificaTxtObrigatorio
' checks the fields in a fixed order and stops at the first failure, showing a message and moving
' focus to the field at fault. Several checks depend on the shared ComCLS.FrmVenda mode string and
' on whether lblEndereco reads "Logradouro", which marks an address filled from a CEP lookup.
' EncontraCEP reads its results from the ComCLS.Retorno1 to Retorno7 properties after each lookup
' call, and the CEP key and text-change handlers decide when that lookup runs and when the old
' address is cleared.
Imports Util.Conversoes
Imports RenroNex.HelperFactory
Imports RenroNex.DAO
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Cadastro_Cliente_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

#End Region

#Region "FRM Cliente"

#Region "Funcoes"

    ''' <summary>
    ''' Returns True only when every check passes; any failure or caught exception leaves the
    ''' initial False. It also clears CPF or CNPJ to match the person type, so calling it changes
    ''' the form.
    ''' </summary>
    Private Function VerificaTxtObrigatorio() As Boolean

        VerificaTxtObrigatorio = False

        Try

            If Trim(txtTelefone.Text) = "" Then
                MontaMsgBox("Formato inválido: Telefone em branco !", 2, Config.paf_nome)
                LimpaeFoco(txtTelefone, False)
                Exit Function
            End If


            If Trim(txtNomeCliente.Text) = "" Then
                MontaMsgBox("Formato inválido: Nome em branco !", 2, Config.paf_nome)
                LimpaeFoco(txtNomeCliente, False)
                Exit Function
            End If

            If txtCEP.Text <> "" Then

                ' Only the first nine characters are checked: "12345-678" passes, "12345678" fails
                ' on length, and "12345-6789" still passes. Or evaluates every test, which works
                ' because Mid returns a shorter string instead of throwing on short text.
                If txtCEP.Text.Length < 9 Or Not IsNumeric(Mid(txtCEP.Text, 1, 5)) Or Mid(txtCEP.Text, 6, 1) <> "-" Or Not IsNumeric(Mid(txtCEP.Text, 7, 3)) Then
                    MontaMsgBox("Formato inválido: CEP !", 2, Config.paf_nome)
                    LimpaeFoco(txtCEP, False)
                    Exit Function
                End If

            Else
                ' An empty CEP blocks only the sales order and quote modes; other modes may still
                ' be asked about it further down when Config_Geral_CIB is on.
                If ComCLS.FrmVenda.ToUpper = "PEDIDOVENDA" Or ComCLS.FrmVenda.ToUpper = "ORCAMENTO" Then
                    MontaMsgBox("Formato inválido: CEP em branco", 2, Config.paf_nome)

                    LimpaeFoco(txtCEP, False)
                    Exit Function
                End If
            End If

            If ComCLS.FrmVenda.ToUpper = "PEDIDOVENDA" Or ComCLS.FrmVenda.ToUpper = "ORCAMENTO" Then
                ' Any type other than "Física", including an empty one, takes the CNPJ branch, and
                ' the unused document field is blanked.
                If cbTipoPessoa.Text = "Física" Then
                    txtCNPJ.Text = ""
                    If txtCPF.Text = "" Then
                        MontaMsgBox("Dado obrigatório: CPF do cliente!", 2, Config.paf_nome)
                        LimpaeFoco(txtCPF, False)
                        Exit Function
                    End If
                Else
                    txtCPF.Text = ""
                    If txtCNPJ.Text = "" Then
                        MontaMsgBox("Dado obrigatório: CNPJ do cliente!", 2, Config.paf_nome)
                        LimpaeFoco(txtCNPJ, False)
                        Exit Function
                    End If
                End If

            End If

            ' Checks the check digits of whichever document is filled, in every mode; an empty
            ' document passes here unless the mode check above required it. The comparison with
            ' "Física" is exact, so other spellings count as a company.
            If cbTipoPessoa.Text = "Física" Then
                txtCNPJ.Text = ""
                If Trim(txtCPF.Text) <> "" Then
                    If ComCLS.ValidaCPF(Trim(txtCPF.Text)) = False Then
                        MontaMsgBox("CPF Inválido. Verifique os valores digitados!", 2, Config.paf_nome)
                        LimpaeFoco(txtCPF, False)
                        Exit Function
                    End If
                End If
            Else
                txtCPF.Text = ""
                If Trim(txtCNPJ.Text) <> "" Then
                    If ComCLS.ValidaCNPJ(Trim(txtCNPJ.Text)) = False Then
                        MontaMsgBox("CNPJ Inválido. Verifique os valores digitados!", 2, Config.paf_nome)
                        LimpaeFoco(txtCNPJ, False)
                        Exit Function
                    End If
                End If

            End If

            ' "Entrega" is compared with its case intact, unlike the other two modes, which are
            ' upper-cased first.
            If ComCLS.FrmVenda = "Entrega" Or lblEndereco.Text = "Logradouro" Or ComCLS.FrmVenda.ToUpper = "PEDIDOVENDA" Or ComCLS.FrmVenda.ToUpper = "ORCAMENTO" Then
                If Trim(txtEndereco.Text) = "" Then
                    MontaMsgBox("Formato inválido: Endereço em branco !", 2, Config.paf_nome)
                    ' In Logradouro mode the address comes from the CEP lookup, so focus goes back
                    ' to CEP rather than to the address box.
                    If lblEndereco.Text = "Logradouro" Then
                        LimpaeFoco(txtCEP, False)
                    Else
                        LimpaeFoco(txtEndereco, False)
                    End If

                    Exit Function
                End If

                If Trim(txtBairro.Text) = "" Then
                    MontaMsgBox("Formato inválido: Bairro em branco !", 2, Config.paf_nome)
                    ' A blank neighbourhood still passes when EncontraBairro returns True, after
                    ' its warning has already been shown.
                    If EncontraBairro() = False Then
                        If lblEndereco.Text = "Logradouro" Then
                            LimpaeFoco(txtCEP, False)
                        Else
                            LimpaeFoco(txtBairro, False)
                        End If


                        Exit Function
                    End If
                End If
            End If

            ' The delivery fee is required in every mode; it is compared without Trim, so spaces
            ' count as filled.
            If txtTaxaEntrega.Text = "" Then
                MontaMsgBox("Formato inválido: Taxa de entrega em branco !", 2, Config.paf_nome)
                If lblEndereco.Text = "Logradouro" Then
                    LimpaeFoco(txtCEP, False)
                Else
                    LimpaeFoco(txtTaxaEntrega, False)
                End If
                Exit Function
            End If

            If Trim(txtNumero.Text) = "" Then
                MontaMsgBox("Formato inválido: Número em branco !", 2, Config.paf_nome)
                LimpaeFoco(txtNumero, False)
                Exit Function
            End If



            If txtCEP.Text = "" Then
                ' Config_Geral_CIB turns the empty CEP into a yes/no question (MontaMsgBox type
                ' 4); answering No returns to the CEP box.
                If Config.Config_Geral_CIB = True Then
                    Dim Msg As Double = MontaMsgBox("Atenção, o CEP está em branco, deseja continuar ?", 4, Config.paf_nome)

                    If Msg = vbNo Then
                        LimpaeFoco(txtCEP, False)
                        Exit Function
                    End If
                End If
            End If


            If cbTipoPessoa.Text = "" Then
                MsgBox("Formato inválido: Tipo de Pessoa em branco !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                LimpaeFoco(cbTipoPessoa, False)
                Exit Function
            End If


            If ComCLS.RegiaoObrigatoria = True Then

                ' SelectedValue below 1 is taken as no region chosen.
                If cbRegiao.SelectedValue < 1 Then
                    MsgBox("Selecione uma Região !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    LimpaeFoco(cbRegiao, False)
                    Exit Function
                End If
            End If

            If txtEmailAlternativo.Text <> "" Then
                If ComCLS.ValidaEMail(txtEmailAlternativo.Text) = False Then
                    MsgBox("Formato inválido: E-mail Alternativo !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    LimpaeFoco(txtEmailAlternativo, False)
                    Exit Function
                End If

            End If

            Dim Data As String
            ' Filling any one of day, month or year makes all three required.
            If Trim(cbDia.Text) <> "" Or Trim(cbMes.Text) <> "" Or Trim(cbAno.Text) <> "" Then
                If cbDia.Text.Trim = "" Then
                    MsgBox("Formato inválido: A data de nascimento deve ser informado o Dia !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    LimpaeFoco(cbDia, False)
                    Exit Function
                End If

                If cbMes.Text.Trim = "" Then
                    MsgBox("Formato inválido: A data de nascimento deve ser informado o Mês !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    LimpaeFoco(cbMes, False)
                    Exit Function
                End If

                If cbAno.Text.Trim = "" Then
                    MsgBox("Formato inválido: A data de nascimento deve ser informado o Ano !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    LimpaeFoco(cbAno, False)
                    Exit Function
                End If

                ' The month number comes from SelectedIndex, not the shown text; day 5, index 3
                ' and year 1990 give "05/03/1990".
                Data = cbMes.SelectedIndex
                Data = Data.PadLeft(2, "0")
                Data = cbDia.Text.PadLeft(2, "0") & "/" & Data & "/" & cbAno.Text

                ' IsDate reads the string using the current culture's date order.
                If Not IsDate(Data) Then
                    MsgBox("Formato inválido: A data de nascimento inválida!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    LimpaeFoco(cbDia, False)
                    Exit Function
                End If


                ' 29 February is refused even in a leap year such as 2000.
                If Mid(Data, 1, 5) = "29/02" Then
                    MsgBox("Formato inválido: A data de nascimento não pode ser 29/02 !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    LimpaeFoco(cbDia, False)
                    Exit Function
                End If

                ' The birth date must be strictly before today; today's date fails too.
                If CDate(Data) >= Now.Date Then
                    MsgBox("Formato inválido: A data de nascimento não pode ser maior que a data atual!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    LimpaeFoco(cbDia, False)
                    Exit Function
                End If

            End If

            If txtEmail.Text <> "" Then
                ' An invalid main e-mail fails the form without a message box of its own here,
                ' unlike the alternative e-mail above.
                If ComCLS.ValidaEMail(txtEmail.Text) = False Then
                    LimpaeFoco(txtEmail, False)
                    Exit Function
                End If
            End If

            ' Runs after the document step, where a non-"Física" client has already had CPF
            ' cleared, so the web loyalty option passes only for a "Física" client with a CPF.
            If chkFidelidadeWeb.Checked = True And txtCPF.Text.Length = 0 Then
                MsgBox("Ao selecionar a opção Fidelidade Web é necessário que o CPF do cliente esteja preenchido!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                LimpaeFoco(txtCPF, False)
                Exit Function
            End If

            VerificaTxtObrigatorio = True
        Catch ex As Exception
            ' The error is shown and also recorded, and the function returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Asks for a yes/no confirmation; on Yes it clears the pending record with LimpaNewRegistro
    ''' before closing, and on No the form stays open untouched.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If MontaMsgBox("Encerrar a tela sem cadastrar o cliente?", 4, Config.paf_nome) = vbYes Then
                LimpaNewRegistro()
                Me.Close()
                Exit Sub
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Esc leads to the same confirmation as the exit button.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
            End If
        Catch ex As Exception

        End Try
    End Sub


#End Region

    Private Sub txtTaxaEntrega_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaxaEntrega.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter passes the configured default delivery fee, formatted as a price, to
                ' PreencheComValorPadrao. Handled stays False, so the key keeps its normal
                ' processing.
                PreencheComValorPadrao(txtTaxaEntrega, FormataPreco(Config.Config_Entrega_Quantidade_Taxa_Padrao))
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtEmail_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmail.KeyDown
        Try
            ' Checked only for a non-empty address; DoEvents lets pending messages run before
            ' focus is forced back to the e-mail box.
            If e.KeyCode = Keys.Enter And txtEmail.Text <> "" Then
                If ComCLS.ValidaEMail(txtEmail.Text) = False Then
                    Application.DoEvents()
                    txtEmail.Focus()
                End If
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on every repaint; the first paint while EnderecoFaltaArz is True moves focus to CEP,
    ''' neighbourhood or address and clears the flag, so later repaints leave the focus alone.
    ''' </summary>
    Private Sub FRM_Cadastro_Cliente_Entrega_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If EnderecoFaltaArz = True Then
                EnderecoFaltaArz = False
                ' A disabled address box means the address can only come from the CEP, so focus
                ' goes there.
                If txtEndereco.Enabled = False Then
                    LimpaeFoco(txtCEP, False)
                    Exit Sub
                End If
                If txtEndereco.Text <> "" Then
                    LimpaeFoco(txtBairro, False)
                Else
                    LimpaeFoco(txtEndereco, False)
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Menu"
    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            ' Saving is done in ClienteInsertAtualiza; exceptions reaching this handler are
            ' dropped with no message.
            ClienteInsertAtualiza()
        Catch ex As Exception

        End Try
    End Sub

#End Region


    Private Sub txtCEP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCEP.TextChanged
        ' Any edit drops the stored lookup id, so an id found for an earlier CEP is not kept for a
        ' new one.
        txtContadorCEP.Text = ""

        Try
            ' In Logradouro mode the address belongs to the previous CEP, so it is wiped as soon
            ' as the CEP changes.
            If Me.lblEndereco.Text = "Logradouro" Then
                LimpaCEP()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LimpaCEP()
        Try
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtTaxaEntrega.Text = ""
            ' Index -1 leaves the state and city boxes with nothing selected.
            cbEstado.SelectedIndex = -1
            cbCidade.SelectedIndex = -1
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtCEP_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCEP.KeyDown
        Try
            ' F2 and the special Enter handling exist only when deliveries use the street/CEP
            ' register; otherwise Enter just moves on with Tab.
            If Config.Config_Entrega_Usar_Cadastro_Rua_CEP = True Then
                If e.KeyCode = Keys.F2 Then
                    EncontraCEP()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.Enter Then
                    ' If the address is editable the caret goes to its end; if it is locked and
                    ' filled, to the number; if it is locked and empty, the lookup runs.
                    If txtEndereco.Enabled = True Then
                        LimpaeFoco(txtEndereco, False)
                        txtEndereco.SelectionStart = txtEndereco.Text.Length
                        e.Handled = False
                    Else
                        If txtEndereco.Text <> "" Then
                            LimpaeFoco(txtNumero, False)
                            txtNumero.SelectionStart = txtNumero.Text.Length
                            e.Handled = False
                        Else
                            EncontraCEP()
                            e.Handled = False
                        End If
                    End If
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Enter Then
                ' Handled is True here so the Enter is swallowed and only the simulated Tab moves
                ' focus.
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the fields are filled from a lookup and False on cancel, not found, or
    ''' error. The Finally restores the cursor on every exit path, including Return and Exit
    ''' Function.
    ''' </summary>
    Private Function EncontraCEP() As Boolean

        EncontraCEP = False


        Try
            Dim ID As String
            Try
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()

                Dim Encontrado As Boolean = False

                If txtCEP.Text <> "" Then

                    ' A direct hit leaves the address data in the ComCLS return properties and
                    ' puts the CEP id (Retorno7) in txtContadorCEP.
                    If ComCLS.ProcuraCEP(Config.ConexaoDados, txtCEP.Text) Then

                        txtContadorCEP.Text = ComCLS.Retorno7
                        Encontrado = True

                    Else

                        ' A missed CEP falls back to the street search only on Yes; an empty CEP
                        ' skips this question and goes straight to the search.
                        Dim tst As Double = MontaMsgBox("CEP não encontrado, deseja pesquisar pelo nome da rua ?", 4, Config.paf_nome)

                        If tst <> vbYes Then
                            Return False
                        End If

                    End If

                End If

                If Not Encontrado Then
                    If TelaPesquisaRuaCEP(False, Nothing, Nothing) Then
                        ' Copied to a local because Retorno1 is read again below as the
                        ' neighbourhood.
                        ID = ComCLS.Retorno1
                    Else
                        LimpaeFoco(txtCEP, False)
                        Exit Function
                    End If

                    If Not ComCLS.ProcuraCEPIndex(Config.ConexaoDados, ID) Then
                        MontaMsgBox("CEP não encontrado !", 2, Config.paf_nome)
                        Exit Function
                    End If

                    If ComCLS.Retorno7 <> "" Then
                        ' Eight digits "12345678" become "12345-678". Setting txtCEP.Text raises
                        ' TextChanged, which clears txtContadorCEP and, in Logradouro mode, the
                        ' address fields, so the id is written next and the fields are filled
                        ' after this.
                        txtCEP.Text = Mid(ComCLS.Retorno7, 1, 5) & "-" & Mid(ComCLS.Retorno7, 6, 8)
                        txtContadorCEP.Text = ID
                    Else
                        ' Without a CEP in the result, the fields below are still filled from the
                        ' lookup.
                        LimpaeFoco(txtCEP, True)
                    End If
                End If


                txtBairro.Text = ComCLS.Retorno1
                ' Street parts are joined with spaces and a trailing space, so typing at the end
                ' starts a new word.
                txtEndereco.Text = ComCLS.Retorno2 & Space(1)
                txtEndereco.Text = txtEndereco.Text & ComCLS.Retorno3 & Space(1)
                cbEstado.Text = ComCLS.Retorno5
                cbCidade.Text = ComCLS.Retorno4
                ' The fee text goes through CDblMister and FormataPreco so it shows in the same
                ' price format as the default fee.
                txtTaxaEntrega.Text = FuncoesDados.FormataPreco(Converters.CDblMister(ComCLS.Retorno6))

                ' In Logradouro mode the address is locked, so the user continues at the number.
                If lblEndereco.Text = "Logradouro" Then
                    LimpaeFoco(txtNumero, False)
                    txtNumero.SelectionStart = txtNumero.Text.Length
                Else
                    LimpaeFoco(txtEndereco, False)
                    txtEndereco.SelectionStart = txtEndereco.Text.Length
                    txtEndereco.SelectionLength = 1
                End If

                Return True

            Catch ex As Exception
                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            Me.Cursor = Cursors.Default
        End Try


    End Function

    Private Sub txtBairro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBairro.KeyDown
        Try
            ' F2 runs the neighbourhood lookup only when the street/CEP register is enabled.
            If e.KeyCode = Keys.F2 And Config.Config_Entrega_Usar_Cadastro_Rua_CEP Then
                EncontraBairro()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
