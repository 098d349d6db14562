' Loads one customer record into the customer registration form and fills its controls from the
' database. SelecionaRegistro first clears the screen. It then builds a stored-procedure call
' keyed either by text code or numeric code plus store, runs it through UsarCLS, and copies each
' non-null column of the first returned row into its control. After that it queries the
' current-account balance and fills the photo grid, using the customer code and store just placed
' on screen. It returns True when that sequence finishes, False if an exception is caught or the
' balance lookup fails, and the outer Finally restores the cursor on every path.
Imports FuncoesGlobais.FuncoesDados
Imports TalraRel.SegurancaSelleRio.FuncoesSeguranca
Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Funções do Componente "
    '*********************************************
    '* Procura o Registro selecionado            *
    '*********************************************
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean, ByVal Loja As String) As Boolean

        ' False is the default result. The catch block below never assigns a value, so any caught
        ' exception returns False, as does the explicit Return False after a failed balance
        ' lookup.
        SelecionaRegistro = False

        ' The wait cursor stays on until the outer Finally resets it, which also covers the early
        ' Return False inside the loop.
        Cursor.Current = Cursors.WaitCursor

        ' This is set before any query runs, so the routine name is already stored in
        ' UsarCLS.RotinaErro when MontaMsgErro and MontaInsertErro run in the catch block.
        UsarCLS.RotinaErro = "SelecionaRegistro1"
        ' The outer Try only pairs with the Finally that restores the cursor; the inner Try does
        ' the catching and reporting.
        Try

            Dim Dados As DataSet
            Dim Linha As Integer
            Dim SQL As String

            Try
                ' LimpaTxtTela runs before the query. Every assignment below is skipped when its
                ' column is DBNull, so any control it does not reset keeps the value shown for the
                ' previous customer.
                LimpaTxtTela()

                ' With TemGUID the code goes to the GUID procedure formatted as text; otherwise it
                ' is formatted as a number. For example, Codigo "123" and Loja "2" produce
                ' "Execute Clientes_Seleciona_Registro " followed by the two formatted values
                ' separated by a comma.
                If TemGUID Then
                    SQL = "Execute Clientes_Seleciona_Registro_GUID " & Formata_Texto_Dados(Codigo) & "," & Formata_Numerico_Dados(Loja)
                Else
                    SQL = "Execute Clientes_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Numerico_Dados(Loja)
                End If

                ' Only Tables(0) of the returned DataSet is read; TemWEB is passed through to
                ' choose how UsarCLS reaches the data.
                Dados = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQL, UsarCLS.TemWEB)

                ' Every read inside the loop uses Rows(0), so the controls always show the first
                ' row. With zero rows the body is skipped, the cleared screen remains, the balance
                ' and photos are not queried, and the function still returns True.
                For Linha = 0 To Dados.Tables(0).Rows.Count - 1

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Operador")) Then
                        txtOperador.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Operador"))
                    End If

                    ' The value is compared late-bound with the string "01/01/1900", and a match
                    ' shows as blank. Any other date goes through ToShortDateString, cut to at
                    ' most 11 characters and trimmed; for example, 15 March 2020 in a dd/MM/yyyy
                    ' culture gives "15/03/2020", which is unchanged.
                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Data Atualização")) Then
                        If Dados.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                            txtDataAtualizacao.Text = ""
                        Else
                            txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(Dados.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                        End If
                    End If

                    ' The customer code written here is the value the balance and photo queries
                    ' use later, not the Codigo argument, which may be a GUID.
                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Código Cliente")) Then
                        txtCodigoCliente.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Código Cliente"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Homem")) Then
                        ' The column is turned into a string and then read by CBool, so
                        ' "True"/"False" and numeric strings such as "1" or "0" all convert.
                        chkHomem.Checked = CBool(Convert.ToString(Dados.Tables(0).Rows(0)("Homem")))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Mala Direta")) Then
                        ' A String is assigned straight to Checked, relying on VB's implicit
                        ' String-to-Boolean conversion; it gives the same result as the CBool form
                        ' used for Homem.
                        chkMalaDireta.Checked = Convert.ToString(Dados.Tables(0).Rows(0)("Mala Direta"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Nome Cliente")) Then
                        txtNomeCliente.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Nome Cliente"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Endereço")) Then
                        txtEndereco.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Endereço"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Bairro")) Then
                        txtBairro.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Bairro"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Estado")) Then
                        cbEstado.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Estado"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Cidade")) Then
                        txtCidade.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Cidade"))
                    End If

                    ' When both IBGE codes are present, the free-text city box and its label are
                    ' hidden and the observation box is widened to 512. Otherwise the free-text
                    ' city is shown and the observation box shrinks to 256. The next block can
                    ' hide the free-text city again.
                    If (Not IsDBNull(Dados.Tables(0).Rows(0)("IBGE Municipio")) And Not IsDBNull(Dados.Tables(0).Rows(0)("IBGE UF"))) Then
                        txtObservacao.Width = 512
                        txtCidade.Visible = False
                        lblCidade.Visible = False
                    Else
                        txtObservacao.Width = 256
                        txtCidade.Visible = True
                        lblCidade.Visible = True

                    End If

                    ' With a city text present, the city combo is matched exactly against it;
                    ' FindStringExact returns -1 when nothing matches, which clears the selection.
                    ' Both operands of And are always evaluated.
                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Cidade")) And txtCidade.Text <> "" Then
                        cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(Dados.Tables(0).Rows(0)("Cidade")))
                        If txtCidade.Text = "" And cbEstado.SelectedValue > 0 Then
                            cbCidade.SelectedValue = -1
                        End If
                    Else
                        ' With no city text, an estado SelectedValue of 0 (compared late-bound)
                        ' selects the first city item; any other value clears the city selection.
                        ' In both cases the free-text city is hidden and the observation box is
                        ' widened again, overriding the 256 layout set just above.
                        If cbEstado.SelectedValue = 0 Then
                            cbCidade.SelectedIndex = 0
                        Else
                            cbCidade.SelectedIndex = -1
                            cbCidade.SelectedValue = -1
                        End If
                        txtObservacao.Width = 512
                        txtCidade.Visible = False
                        lblCidade.Visible = False

                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("CEP")) Then
                        txtCEP.Text = Convert.ToString(Dados.Tables(0).Rows(0)("CEP"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("DDD")) Then
                        txtDDD.Text = Convert.ToString(Dados.Tables(0).Rows(0)("DDD"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Telefone")) Then
                        txtTelefone.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Telefone"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Fax")) Then
                        txtFax.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Fax"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Tipo")) Then
                        txtTipoCliente.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Tipo"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Cheque Sem Fundo")) Then
                        chkChequeSemFundo.Checked = CBool(Convert.ToString(Dados.Tables(0).Rows(0)("Cheque Sem Fundo")))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Numero")) Then
                        txtNumerico.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Numero"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Complemento")) Then
                        txtComplemento.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Complemento"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Data Nascimento")) Then
                        ' This uses the same "01/01/1900" blank rule and the same 11-character
                        ' trimmed short date as the update date.
                        If Dados.Tables(0).Rows(0)("Data Nascimento") = "01/01/1900" Then
                            txtDataNascimento.Text = ""
                        Else
                            txtDataNascimento.Text = Trim(Mid(Convert.ToDateTime(Dados.Tables(0).Rows(0)("Data Nascimento")).ToShortDateString, 1, 11))
                        End If
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Observação")) Then
                        txtObservacao.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Observação"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("RG")) Then
                        txtRG.Text = Convert.ToString(Dados.Tables(0).Rows(0)("RG"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("CPF")) Then
                        txtCPF.Text = Convert.ToString(Dados.Tables(0).Rows(0)("CPF"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("CGC")) Then
                        txtCNPJ.Text = Convert.ToString(Dados.Tables(0).Rows(0)("CGC"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Inscrição Estadual")) Then
                        txtIE.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Inscrição Estadual"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("E-mail")) Then
                        ' E-mail is lowercased on load, so the screen can differ in case from the
                        ' stored value.
                        txtEmail.Text = Convert.ToString(Dados.Tables(0).Rows(0)("E-mail")).ToLower
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("www")) Then
                        txtWWW.Text = Convert.ToString(Dados.Tables(0).Rows(0)("www"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Cartão de Crédito")) Then
                        txtCartaoCredito.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Cartão de Crédito"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Nº Cartão")) Then
                        txtNumeroCartaoCredito.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Nº Cartão"))
                    End If

                    ' Loja from the record feeds the balance query below; the photo query instead
                    ' uses the Loja argument.
                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Loja")) Then
                        txtLoja.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Loja"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Desconto")) Then
                        ' FormatNumber fixes two decimals using the current culture; for example,
                        ' a stored 12.5 shows as 12.50 under a dot-decimal culture or 12,50 under
                        ' a comma-decimal one.
                        txtDesconto.Text = FormatNumber(Convert.ToString(Dados.Tables(0).Rows(0)("Desconto")), 2)
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Fidelidade")) Then
                        chkFidelidade.Checked = CBool(Convert.ToString(Dados.Tables(0).Rows(0)("Fidelidade")))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Taxa Entrega")) Then
                        txtTaxaEntrega.Text = FormatNumber(Convert.ToString(Dados.Tables(0).Rows(0)("Taxa Entrega")), 2)
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Pontos")) Then
                        txtPontosAtuais.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Pontos"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Pontos Acumulados")) Then
                        txtPontosAcumulados.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Pontos Acumulados"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Visitas")) Then
                        txtNoVisitas.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Visitas"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Última Visita")) Then
                        ' This uses the same "01/01/1900" blank rule as the other dates.
                        If Dados.Tables(0).Rows(0)("Última Visita") = "01/01/1900" Then
                            txtUltimaVisita.Text = ""
                        Else
                            txtUltimaVisita.Text = Trim(Mid(Convert.ToDateTime(Dados.Tables(0).Rows(0)("Última Visita")).ToShortDateString, 1, 11))
                        End If
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Não aceitar Pendura")) Then
                        chkNaoAceitarPendura.Checked = CBool(Convert.ToString(Dados.Tables(0).Rows(0)("Não aceitar Pendura")))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Limite")) Then
                        txtLimitePendura.Text = FormatNumber(Convert.ToString(Dados.Tables(0).Rows(0)("Limite")), 2)
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Código Externo")) Then
                        txtCodigoExterno.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Código Externo"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Observação Bloqueio")) Then
                        txtObservacao_Bloqueio.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Observação Bloqueio"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Cliente Especial")) Then
                        ' Like Mala Direta, this relies on implicit String-to-Boolean conversion
                        ' instead of CBool.
                        chkClienteEspecial.Checked = Convert.ToString(Dados.Tables(0).Rows(0)("Cliente Especial"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Texto Sugestão")) Then
                        txtTextoClienteEspecial.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Texto Sugestão"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Código Segurança Cartão")) Then
                        txtCodSegurancaCartao.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Código Segurança Cartão"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Validade Cartão")) Then
                        txtValidadeCartao.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Validade Cartão"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Tipo Midia")) Then
                        cbTipoMidia.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Tipo Midia"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Tipo Moradia")) Then
                        cbTipoMoradia.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Tipo Moradia"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Contador CEP")) Then
                        txtContadorCEP.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Contador CEP"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("CNPJ Empresa")) Then
                        txtCNPJEmpresa.Text = Convert.ToString(Dados.Tables(0).Rows(0)("CNPJ Empresa"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Nome Empresa")) Then
                        txtNomeEmpresa.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Nome Empresa"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Código Setor Empresa")) Then
                        txtCodigoSetorEmpresa.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Código Setor Empresa"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Nome Setor Empresa")) Then
                        txtNomeSetorEmpresa.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Nome Setor Empresa"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Código Tipo Funcionário")) Then
                        txtCodigoTipoFuncionario.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Código Tipo Funcionário"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Nome Tipo Funcionário")) Then
                        txtNomeTipoFuncionario.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Nome Tipo Funcionário"))
                    End If

                    If Not IsDBNull(Dados.Tables(0).Rows(0)("Numero Cracha")) Then
                        txtNumeroCracha.Text = Convert.ToString(Dados.Tables(0).Rows(0)("Numero Cracha"))
                    End If

                    ' The balance query is keyed by the customer code and store now on screen. On
                    ' success ProcuraCampoBD1 leaves the field in UsarCLS.Retorno1, which is
                    ' converted by CDblMister and formatted as a price. On failure the function
                    ' returns False at once: the fields already filled stay on screen, photos are
                    ' not loaded, and the Finally still resets the cursor.
                    If UsarCLS.ProcuraCampoBD1("Saldo Atual", UsarCLS.ConexaoDados, "Execute Conta_Corrente_Seleciona_Saldo " & Formata_Numerico_Dados(txtCodigoCliente.Text) & "," & Formata_Numerico_Dados(txtLoja.Text), UsarCLS.TemWEB) Then
                        txtSaldoAtual.Text = FormataPreco(CDblMister(UsarCLS.Retorno1))
                    Else
                        Return False
                    End If

                    ' Photos come from the separate ConexaoDadosFotos connection and are keyed by
                    ' the on-screen customer code and the Loja argument. Any exception here is
                    ' swallowed, so a photo failure leaves the grid as it was and does not change
                    ' the result.
                    Try
                        'CARREGA AS FOTOS
                        GridControl1.DataSource = UsarCLS.CarregaGridTotalFotos(UsarCLS.ConexaoDadosFotos, "Execute Fotos_Select " & Formata_Numerico_Dados(txtCodigoCliente.Text) & "," & UsarCLS.Formata_Numerico_Dados(Loja), UsarCLS.TemWEB).Tables(0)
                    Catch ex As Exception

                    End Try
                Next

                ' Reached after the loop, including when the query returned no rows.
                Return True

            Catch e As Exception

                ' The message is shown and also written to the error log. Nothing assigns the
                ' result, so the function returns the initial False.
                UsarCLS.MontaMsgErro(e.Message, True)
                UsarCLS.MontaInsertErro(e.Message)

            End Try

        Finally

            ' This runs on every path, including Return True, Return False and a caught exception.
            Cursor.Current = Cursors.Default

        End Try

    End Function
#End Region

End Class
