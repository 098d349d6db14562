' Saves the customer form back to the database by building one call to the
' Clientes_Update_Registro stored procedure from the form's fields and executing it, then storing
' the photo when one is shown. Each field is passed through a FuncoesDados or UsarCLS formatter
' picked by its type (text, boolean, number, date) and appended as a positional argument. The
' statement runs through UsarCLS on its shared connection. Exceptions are shown to the user and
' logged, not rethrown.
Partial Public Class FRM_Cadastro_Clientes : Inherits DevExpress.XtraEditors.XtraForm

#Region "ROTINAS"

#Region "ROTINAS COM DADOS"

    ''' <summary>
    ''' Returns False when the procedure call fails or when a shown photo cannot be saved. The
    ''' result is set to True only after the call succeeds.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        ' Sets the shared UsarCLS routine marker before any other work, so it already holds this
        ' method's label by the time the Catch block reports.
        UsarCLS.RotinaErro = "UpdateRegistro1"
        Try
            Dim Config_Vendas_Checar_Importacao_Clientes As Boolean
            Dim SQLAtualizar As String

            ' Copies the shared setting into a local flag, which is sent as a boolean argument
            ' near the end of the call.
            If UsarCLS.Config_Vendas_Checar_Importacao_Clientes Then
                Config_Vendas_Checar_Importacao_Clientes = True
            Else
                Config_Vendas_Checar_Importacao_Clientes = False
            End If

            ' Arguments are positional, so their order must match the procedure's parameter list.
            ' Inserting or dropping one shifts every later value into the wrong parameter.
            SQLAtualizar = "Execute Clientes_Update_Registro "
            SQLAtualizar += FuncoesDados.Formata_Texto_Dados(txtNomeCliente.Text)
            ' Stamps the current date and time, while the birth date below uses a date-only
            ' formatter.
            SQLAtualizar += "," & FuncoesDados.Formata_DataHora_Dados_ST(Now)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtEndereco.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtBairro.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(cbCidade.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(cbEstado.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtCEP.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtDDD.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtTelefone.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtFax.Text)
            ' The email is the only field sent through UsarCLS's lowercase formatter instead of
            ' FuncoesDados.
            SQLAtualizar += "," & UsarCLS.Formata_Texto_Dados_Minusculo(txtEmail.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtRG.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtCPF.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtCartaoCredito.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtNumeroCartaoCredito.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Booelano_Dados(chkChequeSemFundo.Checked)
            SQLAtualizar += "," & FuncoesDados.Formata_Data_Dados_ST(CType(txtDataNascimento.Text, String))
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtTipoCliente.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Booelano_Dados(chkMalaDireta.Checked)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtObservacao.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Booelano_Dados(chkFidelidade.Checked)
            SQLAtualizar += "," & FuncoesDados.Formata_Booelano_Dados(chkHomem.Checked)
            SQLAtualizar += "," & FuncoesDados.Formata_Booelano_Dados(chkNaoAceitarPendura.Checked)
            ' Amount fields go through the numeric formatter, so they are written as numbers and
            ' not as quoted text.
            SQLAtualizar += "," & FuncoesDados.Formata_Numerico_Dados(txtTaxaEntrega.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtWWW.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Numerico_Dados(txtDesconto.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Numerico_Dados(txtLimitePendura.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtCNPJ.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtIE.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtCodigoExterno.Text)
            ' The customer code and store fields are sent here and are also the key used when the
            ' photo is saved below.
            SQLAtualizar += "," & FuncoesDados.Formata_Numerico_Dados(txtCodigoCliente.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Numerico_Dados(txtLoja.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtObservacao_Bloqueio.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Booelano_Dados(chkClienteEspecial.Checked)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtTextoClienteEspecial.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtCodSegurancaCartao.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtValidadeCartao.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(cbTipoMidia.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(cbTipoMoradia.Text)
            ' The CEP counter, company sector code and employee type code use the Nulo numeric
            ' formatter instead of the plain one.
            SQLAtualizar += "," & FuncoesDados.Formata_Numerico_Nulo_Dados(txtContadorCEP.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Booelano_Dados(Config_Vendas_Checar_Importacao_Clientes)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtCNPJEmpresa.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtNomeEmpresa.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Numerico_Nulo_Dados(txtCodigoSetorEmpresa.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtNomeSetorEmpresa.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Numerico_Nulo_Dados(txtCodigoTipoFuncionario.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtNomeTipoFuncionario.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtNumeroCracha.Text)
            ' City and state are sent twice: their displayed Text earlier and their SelectedValue
            ' here.
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(cbCidade.SelectedValue)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(cbEstado.SelectedValue)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtNumerico.Text)
            SQLAtualizar += "," & FuncoesDados.Formata_Texto_Dados(txtComplemento.Text)

            ' The UsarCLS.TemWEB setting is passed along with the connection and the SQL text.
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQLAtualizar, UsarCLS.TemWEB) Then
                Return False
            Else
                UpdateRegistro = True
            End If

            ' The photo is written only when the picture box holds an image, from a fixed file
            ' path, keyed by customer code and store. If this step fails the method returns False,
            ' even though the record update has already run.
            If Not pboxFoto.Image Is Nothing Then
                If Not UsarCLS.SalvaImagem("C:\Ms\Misterchefnet\Foto.jpg", txtCodigoCliente.Text, txtLoja.Text) Then
                    Return False
                End If
            End If

        Catch excep As Exception
            ' Shows the message and records it through an error insert. Nothing is rethrown, so
            ' callers learn of the failure only through the return value.
            UsarCLS.MontaMsgErro(excep.Message, True)
            UsarCLS.MontaInsertErro(excep.Message)
        End Try
    End Function

#End Region

#End Region


End Class
