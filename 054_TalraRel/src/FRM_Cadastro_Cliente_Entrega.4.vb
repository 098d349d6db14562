' Backs a form for editing a delivery customer's record. ProcuraDadosCliente loads one row through
' ComCLS.ProcuraCampos25, whose Retorno1..Retorno30 fields carry the values in the order the
' column names are passed, and AtualizarCliente writes the controls back with one UPDATE keyed on
' the same code and store. Address fields can be filled from a neighbourhood picker, a postal-code
' lookup or a street lookup, each of which reads its results from properties on ComCLS after the
' call. Key handlers turn Enter or Down into Tab, and on touch setups a click on a text box opens
' a modal keyboard whose result comes back through VariavelInputPadrao.
Imports RenroNex.FuncoesDados
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config

Partial Public Class FRM_Cadastro_Cliente_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns False without a lookup when street/postal-code registration is configured. Otherwise
    ''' it opens the neighbourhood picker and treats an empty Retorno1 as a cancelled choice. Any
    ''' exception also leaves the result False.
    ''' </summary>
    Private Function EncontraBairro() As Boolean
        Try
            If Config_Entrega_Usar_Cadastro_Rua_CEP Then
                EncontraBairro = False
                Exit Function
            End If
            ' Clears the extra return slots first, so values left over from an earlier lookup
            ' cannot reach the delivery fee field if the picker does not set them.
            ComCLS.Retorno2 = ""
            ComCLS.Retorno3 = ""
            ComCLS.Retorno4 = ""
            ComCLS.Retorno5 = ""
            TelaEscolheItem("Bairro", txtBairro, "", True, "", "")
            If ComCLS.Retorno1 = "" Then
                EncontraBairro = False
                Exit Function
            End If
            ' Retorno2 from the picker is taken as the neighbourhood's delivery fee.
            txtTaxaEntrega.Text = FormataPreco(CDblMister(ComCLS.Retorno2))
            EncontraBairro = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the query and all control assignments succeed. A non-numeric customer
    ''' code makes Convert.ToInt64 throw, which is caught and leaves the result False.
    ''' </summary>
    Private Function ProcuraDadosCliente() As Boolean
        Dim ComandoSql As String
        Try
            ComandoSql = "SELECT * FROM Clientes WHERE [Código Cliente] = " & Convert.ToInt64(txtCodigo.Text).ToString() & " AND Loja = " & LojaProcuraArz
            ' Each RetornoN holds the Nth column named here: Telefone is Retorno1, Bairro
            ' Retorno4, Codigo_Regiao Retorno15, Validade Cartão Retorno30. The index references
            ' below depend on this order.
            If Not ComCLS.ProcuraCampos25("Telefone", "Nome Cliente", "Endereço", "Bairro",
                                          "CEP", "Telefone_Celular", "Observação",
                                          "Contador CEP", "Telefone_Comercial", "Email_Alternativo", "Data Nascimento",
                                          "e-mail", "Homem", "Taxa Entrega", "Codigo_Regiao", "CPF", "CGC", "Numero",
                                          "Complemento", "DDD_Celular", "DDD_Comercial", "Tipo_Pessoa", "DDD", "Tipo Moradia", "Tipo Midia", "FidelidadeWeb",
                                          "Cartão de Crédito", "Nº Cartão", "Código Segurança Cartão", "Validade Cartão", ConexaoDados, ComandoSql, False) Then
                MontaMsgBox("Erro ao carregar os dados do cliente!", 3, Config.paf_nome)
                Exit Function
            End If
            ' Name, contacts, documents, card, region, birth date and gender are loaded only when
            ' TelefoneIgualArz is False. The address, fee and loyalty fields below are loaded in
            ' both cases.
            If TelefoneIgualArz = False Then
                txtNomeCliente.Text = ComCLS.Retorno2
                txtEmail.Text = ComCLS.Retorno12
                txtObservacao.Text = ComCLS.Retorno7
                txtTelefoneCelular.Text = ComCLS.Retorno6
                txtTelefoneComercial.Text = ComCLS.Retorno9
                txtEmailAlternativo.Text = ComCLS.Retorno10
                txtDDDCelular.Text = ComCLS.Retorno20
                txtDDDComercial.Text = ComCLS.Retorno21
                If ComCLS.Retorno22 <> "" Then cbTipoPessoa.SelectedIndex = ComCLS.Retorno22
                txtDDD.Text = ComCLS.Retorno23
                txtCNPJ.Text = ComCLS.Retorno17
                txtCPF.Text = ComCLS.Retorno16
                txtCartaoCredito.Text = ComCLS.Retorno27
                txtNumeroCartaoCredito.Text = ComCLS.Retorno28
                txtCodSegurancaCartao.Text = ComCLS.Retorno29
                txtValidadeCartaoCredito.Text = ComCLS.Retorno30
                ' A region code of zero or less means none, so the combo is cleared instead of
                ' bound to a missing value.
                If CDbl2(ComCLS.Retorno15) > 0 Then
                    cbRegiao.SelectedValue = ComCLS.Retorno15
                Else
                    cbRegiao.SelectedIndex = -1
                End If
                cbDia.SelectedIndex = -1
                cbMes.SelectedIndex = -1
                cbAno.SelectedIndex = -1
                ' 01/01/1900 and an empty string both mean no birth date, so the three date combos
                ' stay cleared.
                If ComCLS.Retorno11 <> "01/01/1900" And ComCLS.Retorno11 <> "" Then
                    Dim dtNascimento As Date = Convert.ToDateTime(ComCLS.Retorno11)
                    ' Month and day numbers are used directly as combo indexes, so a birth date of
                    ' 15 March sets cbMes to index 3 and cbDia to index 15. AtualizarCliente reads
                    ' the month back from the index, so the combo lists must keep this alignment.
                    cbMes.SelectedIndex = Month(dtNascimento)
                    cbDia.SelectedIndex = DateAndTime.Day(dtNascimento)
                    ' If the year is not in the list, FindStringExact returns -1 and the year is
                    ' left unselected.
                    cbAno.SelectedIndex = cbAno.FindStringExact(Convert.ToString(Year(dtNascimento)))
                End If
                If CBoolMister(ComCLS.Retorno13) Then
                    chkHomem.Checked = True
                Else
                    chkHomem.Checked = False
                End If

            End If
            txtCEP.Text = ComCLS.Retorno5
            txtDDD.Text = ComCLS.Retorno23
            txtTelefone.Text = ComCLS.Retorno1
            txtEndereco.Text = ComCLS.Retorno3
            txtBairro.Text = ComCLS.Retorno4
            txtTaxaEntrega.Text = FormataPreco(Util.Conversoes.Converters.CDbl2(ComCLS.Retorno14))
            txtContadorCEP.Text = ComCLS.Retorno8
            txtCNPJ.Text = ComCLS.Retorno17
            txtNumero.Text = ComCLS.Retorno18
            txtComplemento.Text = ComCLS.Retorno19
            cbTipoMoradia.Text = ComCLS.Retorno24
            cbTipoMidia.Text = ComCLS.Retorno25
            If CBoolMister(ComCLS.Retorno26) Then
                chkFidelidadeWeb.Checked = True
            Else
                chkFidelidadeWeb.Checked = False
            End If
            ProcuraDadosCliente = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the SET clause first and wraps it with UPDATE and WHERE at the end. Returns True only
    ''' when InserirAtualizaRegistro reports success. A failed write shows a message and returns
    ''' False.
    ''' </summary>
    Private Function AtualizarCliente() As Boolean
        Dim ComandoSql As String
        Try
            ComandoSql = " SET "
            ComandoSql = ComandoSql & "  [Telefone] = " & crtTexto(txtTelefone.Text)
            ComandoSql = ComandoSql & ", [DDD] = " & crtTexto(txtDDD.Text)
            ComandoSql = ComandoSql & ", [Nome Cliente] = " & crtTexto(txtNomeCliente.Text)
            ComandoSql = ComandoSql & ", [Endereço] = " & crtTexto(txtEndereco.Text)
            ComandoSql = ComandoSql & ", [Complemento] = " & crtTexto(txtComplemento.Text)
            ComandoSql = ComandoSql & ", [Numero] = " & crtNumeroNullo(txtNumero.Text)
            ComandoSql = ComandoSql & ", [Bairro] = " & crtTexto(txtBairro.Text)
            ComandoSql = ComandoSql & ", [CEP] = " & crtTexto(txtCEP.Text)
            ' Birth date is written only when a day is selected. Otherwise the stored date is
            ' kept. The string is day/month index/year, for example "15/3/1990".
            If cbDia.SelectedIndex >= 0 Then
                ComandoSql = ComandoSql & ", [Data Nascimento] = " & crtData(cbDia.Text + "/" + CStr(cbMes.SelectedIndex) + "/" + cbAno.Text)
            End If
            ' Index 1 of cbTipoPessoa is the CNPJ mode set up in
            ' cbTipoPessoa_SelectedIndexChanged, stored as 1. Any other selection, including none,
            ' stores 0.
            ComandoSql += ", [Tipo_Pessoa] = " & IIf(cbTipoPessoa.SelectedIndex = 1, "1", "0")
            ' With no region selected the column is set to null rather than left unchanged.
            If cbRegiao.SelectedIndex >= 0 Then
                ComandoSql += ", [Codigo_Regiao] = " & cbRegiao.SelectedValue
            Else
                ComandoSql = ComandoSql + ", [Codigo_Regiao] = null"
            End If
            ComandoSql = ComandoSql & ", [DDD_Celular] = " & crtTexto(txtDDDCelular.Text)
            ComandoSql = ComandoSql & ", [DDD_Comercial] = " & crtTexto(txtDDDComercial.Text)
            ComandoSql = ComandoSql & ", [Telefone_Celular] = " & crtTexto(txtTelefoneCelular.Text)
            ComandoSql = ComandoSql & ", [Telefone_Comercial] = " & crtTexto(txtTelefoneComercial.Text)
            ComandoSql = ComandoSql & ", [Email_Alternativo] = " & crtTexto(txtEmailAlternativo.Text)
            ComandoSql = ComandoSql & ", [Observação] = " & crtTexto(txtObservacao.Text)
            ComandoSql = ComandoSql & ", [e-mail] = " & crtTexto(txtEmail.Text)
            ComandoSql = ComandoSql & ", [Taxa Entrega] = " & crtNumero(txtTaxaEntrega.Text)
            ComandoSql = ComandoSql & ", [Cartão de Crédito] = " & crtTexto(txtCartaoCredito.Text)
            ComandoSql = ComandoSql & ", [Nº Cartão] = " & crtTexto(txtNumeroCartaoCredito.Text)
            ComandoSql = ComandoSql & ", [Código Segurança Cartão] = " & crtTexto(txtCodSegurancaCartao.Text)
            ComandoSql = ComandoSql & ", [Validade Cartão] = " & crtTexto(txtValidadeCartaoCredito.Text)
            ComandoSql = ComandoSql & ", [Tipo Midia] = " & crtTexto(cbTipoMidia.Text)
            ComandoSql = ComandoSql & ", [Tipo Moradia] = " & crtTexto(cbTipoMoradia.Text)
            ComandoSql = ComandoSql & ", [Contador CEP] = " & crtNumeroNullo(txtContadorCEP.Text)
            ComandoSql = ComandoSql & ", [Data Atualização] = " & Util.Conversoes.Converters.crtdtHora(Now)
            ComandoSql = ComandoSql & ", [CPF] = " & crtTexto(txtCPF.Text)
            ComandoSql = ComandoSql & ", [CGC] = " & crtTexto(txtCNPJ.Text)
            ' Every save marks the row as updated and stamps the current time above.
            ComandoSql = ComandoSql & ", [Atualizado] = 1 "
            If chkHomem.Checked Then
                ComandoSql = ComandoSql & ", [Homem] = 1 "
            Else
                ComandoSql = ComandoSql & ", [Homem] = 0 "
            End If
            ' Novo comes from the configuration flag, not from anything on the form.
            If Config_Vendas_Checar_Importacao_Clientes Then
                ComandoSql = ComandoSql & ", [Novo] = 1 "
            Else
                ComandoSql = ComandoSql & ", [Novo] = 0 "
            End If
            If chkFidelidadeWeb.Checked Then
                ComandoSql = ComandoSql & ", [FidelidadeWeb] = 1 "
            Else
                ComandoSql = ComandoSql & ", [FidelidadeWeb] = 0 "
            End If

            ' Uses the same key as ProcuraDadosCliente, customer code plus LojaProcuraArz, so the
            ' row loaded is the row updated.
            ComandoSql = "UPDATE [Clientes]  " & ComandoSql & " WHERE [Código Cliente] = " & Convert.ToInt64(txtCodigo.Text).ToString() & " AND Loja = " & LojaProcuraArz
            If InserirAtualizaRegistro(Config.ConexaoDados, ComandoSql, False) Then
                AtualizarCliente = True
            Else
                MsgBox("Erro ao atualizar os dados do cliente !", MsgBoxStyle.Critical, Config.paf_nome)
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Down arrow in the name box moves focus forward like Tab.
    ''' </summary>
    Private Sub txtNomeCliente_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeCliente.KeyUp
        Try
            If e.KeyCode = Keys.Down Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared Enter handler for the listed controls. Enter is sent on as Tab, and marking it
    ''' handled stops the key character from reaching the control.
    ''' </summary>
    Private Sub ProxControle(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkFidelidadeWeb.KeyPress, chkCpfNoCupomFiscal.KeyPress, cbCidade.KeyPress, cbEstado.KeyPress, cbRegiao.KeyPress, cbAno.KeyPress, cbMes.KeyPress, cbDia.KeyPress, cbTipoPessoa.KeyPress, txtNumero.KeyPress, txtCNPJ.KeyPress, cbTipoMoradia.KeyPress, cbTipoMidia.KeyPress, txtComplemento.KeyPress, txtTelefone.KeyPress, chkHomem.KeyPress
        Try
            If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' F2 opens the postal-code search only when both configuration flags are on. Because e.Handled
    ''' is set to False, the key still reaches the control and the second KeyDown handler.
    ''' </summary>
    Private Sub txtEndereco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEndereco.KeyDown
        Try
            If e.KeyCode = Keys.F2 And Config_Entrega_Usar_Cadastro_Rua_CEP AndAlso Config_Geral_CIB Then
                EncontraCEP()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuMapa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMapa.ItemClick
        ' Builds "street complement - city,state" from the form and the configured city and state,
        ' and stores it in the shared ArmazenaEnderecoMapa before the map screen is opened.
        ArmazenaEnderecoMapa = txtEndereco.Text + " " + txtComplemento.Text + " - " + Config.ConfigCidade + "," + Config.ConfigEstado
        TelaMapaGoogle()
    End Sub

    ''' <summary>
    ''' Index 1 switches the document field to CNPJ and shows the IE field. Any other index,
    ''' including -1, shows the CPF box and hides IE.
    ''' </summary>
    Private Sub cbTipoPessoa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoPessoa.SelectedIndexChanged
        If cbTipoPessoa.SelectedIndex = 1 Then
            lblCPF_CNPJ.Text = "CNPJ"
        Else
            lblCPF_CNPJ.Text = "CPF"
        End If
        If cbTipoPessoa.SelectedIndex = 1 Then
            lblIE.Visible = True
            txtIE.Visible = True
        Else
            lblIE.Visible = False
            txtIE.Visible = False
        End If
        txtCNPJ.Visible = (cbTipoPessoa.SelectedIndex = 1)
        txtCPF.Visible = (cbTipoPessoa.SelectedIndex <> 1)
    End Sub

    ''' <summary>
    ''' Returns True only when the lookup returned a non-blank street. An empty postal code skips
    ''' the lookup and returns False. Each returned field that is empty leaves the matching control
    ''' unchanged.
    ''' </summary>
    Private Function PesquisaCEP() As Boolean
        Dim EncontrouCEP As Boolean = False
        Try
            If Not txtCEP.Text = "" Then
                ComCLS.PesquisaCEP(txtCEP.Text)
                If ComCLS.CEP_UF <> "" Then
                    ' FindStringExact returns -1 when the state text is not in the list, which
                    ' clears the selection.
                    cbEstado.SelectedIndex = cbEstado.FindStringExact(ComCLS.CEP_UF)
                End If
                If ComCLS.CEP_Endereco <> "" Then
                    txtEndereco.Text = ComCLS.CEP_Endereco
                End If
                If ComCLS.CEP_Bairro <> "" Then
                    txtBairro.Text = ComCLS.CEP_Bairro
                End If
                If ComCLS.CEP_Cidade <> "" Then
                    cbCidade.SelectedIndex = cbCidade.FindStringExact(ComCLS.CEP_Cidade)
                End If
                If ComCLS.CEP_TaxaEntrega <> "" Then
                    txtTaxaEntrega.Text = ComCLS.CEP_TaxaEntrega
                End If
                'Verifica se não veio endereço do CEP
                If Not (ComCLS.CEP_Endereco.Trim = "") Then
                    EncontrouCEP = True
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return EncontrouCEP
    End Function

    ''' <summary>
    ''' Fills the postal code, neighbourhood, city, state and fee from a street lookup, overwriting
    ''' only fields that came back non-empty. Returns True even when the street is empty or nothing
    ''' was found. Only an exception returns False.
    ''' </summary>
    Private Function PesquisaEndereco() As Boolean
        Try
            If Not txtEndereco.Text = "" Then
                ComCLS.PesquisaEndereco(txtEndereco.Text)
                If ComCLS.Endereco_UF <> "" Then
                    cbEstado.SelectedIndex = cbEstado.FindStringExact(ComCLS.Endereco_UF)
                End If
                If ComCLS.Endereco_CEP <> "" Then
                    txtCEP.Text = ComCLS.Endereco_CEP
                End If
                If ComCLS.Endereco_Bairro <> "" Then
                    txtBairro.Text = ComCLS.Endereco_Bairro
                End If
                If ComCLS.Endereco_Cidade <> "" Then
                    cbCidade.SelectedIndex = cbCidade.FindStringExact(ComCLS.Endereco_Cidade)
                End If
                If ComCLS.Endereco_TaxaEntrega <> "" Then
                    txtTaxaEntrega.Text = ComCLS.Endereco_TaxaEntrega
                End If

            End If
            PesquisaEndereco = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged
        Try
            ' While the combo is still being bound, SelectedValue can be a DataRowView, and that
            ' case is skipped.
            If Not cbEstado.SelectedValue.ToString = "System.Data.DataRowView" Then
                If cbEstado.SelectedValue >= 0 Then
                    Dim comandoSQL As String
                    ' Keeps only municipalities whose IBGE code starts with the selected state
                    ' value. For example, a value of 35 matches codes beginning with "35", sorted
                    ' by name.
                    comandoSQL = "SELECT [Codigo IBGE] as 'Codigo', [Municipio] as 'Cidade' FROM [IBGE Municipio] where left(cast([Codigo IBGE] as nvarchar),2) = '" & cbEstado.SelectedValue & "' order by [Municipio] asc"
                    PreencheComboBox(cbCidade, comandoSQL, "Cidade", "Codigo")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The state is set first because its SelectedIndexChanged refills cbCidade. The city search
    ''' then runs against that state's list.
    ''' </summary>
    Private Sub PreencheUFCidadeDefault()
        cbEstado.SelectedIndex = cbEstado.FindStringExact(Config.ConfigEstado)
        cbCidade.SelectedIndex = cbCidade.FindStringExact(Config.ConfigCidade)
    End Sub

    Private Sub txtDDD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDDD.KeyDown
        Try
            ' When the phone box is disabled, Enter hands off to LimpaeFoco with chkHomem instead
            ' of tabbing.
            If e.KeyCode = Keys.Enter Then
                If Not txtTelefone.Enabled Then
                    LimpaeFoco(chkHomem, False)
                Else
                    SendKeys.Send("{Tab}")
                    e.Handled = True
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs a street lookup on every key press in the address box, alongside the F2 handler above.
    ''' </summary>
    Private Sub txtEndereco_KeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEndereco.KeyDown
        PesquisaEndereco()
    End Sub

    ''' <summary>
    ''' Enter in the last contact field saves the customer through ClienteInsertAtualiza.
    ''' </summary>
    Private Sub txtEmailAlternativo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmailAlternativo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ClienteInsertAtualiza()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens FRM_Query modally for the given control. Success requires non-empty input in
    ''' VariavelInputPadrao and a keyboard Tag other than "Fim". On failure the Tag is reset to
    ''' Nothing, so the next opening does not see the old value.
    ''' </summary>
    Function TecladoQwertyFuncao(ByVal Operacao As String, ByVal controle As Controles.TextoNumerico) As Boolean
        Dim TecladoQwerty As Boolean = False
        Try

            FRM_Query.OperacaoTeclado = Operacao
            FRM_Query.ControleTextBox = controle
            FRM_Query.ShowDialog()

            If VariavelInputPadrao <> "" And FRM_Query.TecladoQuerty1.Tag <> "Fim" Then
                TecladoQwerty = True
            Else
                TecladoQwerty = False
                FRM_Query.TecladoQuerty1.Tag = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return TecladoQwerty
    End Function

    Private Sub txtDDD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtIE.Click, txtDDD.Click, txtNumero.Click, txtCNPJ.Click, txtCPF.Click, txtComplemento.Click, txtTaxaEntrega.Click, txtBairro.Click, txtObservacao.Click, txtEndereco.Click, txtTelefone.Click, txtNomeCliente.Click, txtCEP.Click, txtValidadeCartaoCredito.Click, txtCodSegurancaCartao.Click, txtNumeroCartaoCredito.Click, txtCartaoCredito.Click, txtDDDCelular.Click, txtTelefoneComercial.Click, txtTelefoneCelular.Click, txtDDDComercial.Click, txtEmail.Click, txtEmailAlternativo.Click
        ' The on-screen keyboard opens only when ComCLS reports touch use and the INI setting
        ' UsarTecladoTouch is 1. The cast requires every control in this Handles list to be a
        ' TextoNumerico.
        If ComCLS.UsandoTouch And LeDadoArquivoIni("Geral", "UsarTecladoTouch", 0, "C:\Ms\MisterChefNet\Misterchefnet.ini") = 1 Then
            Dim cont As Controles.TextoNumerico = CType(sender, Controles.TextoNumerico)
            TecladoQwerty("Digite o texto", cont)
        End If
    End Sub

    ''' <summary>
    ''' Copies the keyboard input into the control. CPF, CNPJ and postal-code boxes get their digit
    ''' masks, and other boxes get the raw text. A cancelled keyboard leaves the control unchanged
    ''' and returns False.
    ''' </summary>
    Private Function TecladoQwerty(ByVal texto As String, ByVal controle As Controles.TextoNumerico) As Boolean
        Try
            If Not TecladoQwertyFuncao(texto, controle) Then
                TecladoQwerty = False
                Exit Function
            Else
                If controle.Name = "txtCPF" Then
                    controle.Text = FormataDigitos(VariavelInputPadrao, "000\.000\.000\-00")
                ElseIf controle.Name = "txtCNPJ" Then
                    controle.Text = FormataDigitos(VariavelInputPadrao, "00\.000\.000\/0000\-00")
                ElseIf controle.Name = "txtCEP" Then
                    controle.Text = FormataDigitos(VariavelInputPadrao, "00000\-000")
                Else
                    controle.Text = VariavelInputPadrao
                End If
                TecladoQwerty = True
            End If
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Strips non-digits, parses them as a Long and formats with a custom mask where "0" pads with
    ''' zeros and escaped characters are literal. For example, "01234567" parses to 1234567 and with
    ''' "00000\-000" becomes "01234-567". If there are no digits, or too many to fit a Long, the
    ''' input comes back unchanged.
    ''' </summary>
    Private Function FormataDigitos(ByVal valor As String, ByVal mascara As String) As String
        Dim digitos As String = ComCLS.SomenteNumeros(valor)
        Dim numero As Long
        If Long.TryParse(digitos, numero) Then
            Return numero.ToString(mascara)
        End If
        Return valor
    End Function

End Class
