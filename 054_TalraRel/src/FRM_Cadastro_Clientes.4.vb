' Updates an existing customer record from the values on this registration form, then stores the
' customer's photo. Every control value is formatted by a helper and appended, in a fixed order,
' to a single stored procedure call that InserirAtualizaRegistro runs on Config.ConexaoDados. The
' photo is saved through ComCLS.SalvaImagem only after that update succeeds. Any exception is
' shown with MontaMsgErro and recorded with MontaInsertErro.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Fidelidade
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ProcPAF
Imports Util.ControlesMisterchef
Imports Util.Conversoes.Converters
Imports SegurancaMisterChef

Partial Public Class FRM_Cadastro_Clientes

    ''' <summary>
    ''' Returns True only when the record update succeeds and, if a photo is present, the photo is
    ''' also saved; a failure in either step returns False.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Dim bolRetorno As Boolean = False
        Dim bolCliente As Boolean
        Try
            ' The Config.Config_Vendas_Checar_Importacao_Clientes setting is copied into a flag
            ' that is passed as its own argument further down.
            If Config.Config_Vendas_Checar_Importacao_Clientes Then
                bolCliente = True
            Else
                bolCliente = False
            End If
            ' Arguments are positional, so their order must match the parameter list of
            ' Clientes_Update_Registro; inserting, removing or swapping a line shifts every
            ' argument after it.
            Dim Comando As String = "Execute Clientes_Update_Registro "
            Comando += Formata_Texto_Dados(txtNomeCliente.Text)
            ' The change is stamped with the current machine time and the logged-in user name from
            ' Config.
            Comando += "," & Formata_DataHora_Dados_ST(Now(), "-")
            Comando += "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            Comando += "," & Formata_Texto_Dados(txtEndereco.Text)
            Comando += "," & Formata_Texto_Dados(txtBairro.Text)
            Comando += "," & Formata_Texto_Dados(cbCidade.Text)
            Comando += "," & Formata_Texto_Dados(cbEstado.Text)
            Comando += "," & Formata_Texto_Dados(txtCEP.Text)
            Comando += "," & Formata_Texto_Dados(txtDDD.Text)
            Comando += "," & Formata_Texto_Dados(txtTelefone.Text)
            Comando += "," & Formata_Texto_Dados(txtFax.Text)
            Comando += "," & Formata_Texto_Dados_Minusculo(txtEmail.Text)
            Comando += "," & Formata_Texto_Dados(txtRG.Text)
            Comando += "," & Formata_Texto_Dados(txtCPF.Text)
            Comando += "," & Formata_Texto_Dados(txtCartaoCredito.Text)
            Comando += "," & Formata_Texto_Dados(txtNumeroCartaoCredito.Text)
            Comando += "," & Formata_Booelano_Dados(chkChequeSemFundo.Checked)

            ' The birth date is built from the day text, the month combo's index and the year
            ' text: day "5", index 3 and year "1990" give "5/3/1990" before formatting. An empty
            ' day sends NULL whatever month and year hold.
            If cbDia.Text <> "" Then
                Comando += "," & Formata_Data_Dados_ST(cbDia.Text & "/" & Convert.ToString(Convert.ToInt16(cbMes.SelectedIndex)) & "/" & cbAno.Text, "-")
            Else
                Comando += ", NULL"
            End If

            Comando += "," & Formata_Texto_Dados(txtTipoCliente.Text)
            Comando += "," & Formata_Booelano_Dados(chkMalaDireta.Checked)
            Comando += "," & Formata_Texto_Dados(txtObservacao.Text)
            Comando += "," & Formata_Booelano_Dados(chkFidelidade.Checked)
            Comando += "," & Formata_Booelano_Dados(chkHomem.Checked)
            Comando += "," & Formata_Booelano_Dados(chkNaoAceitarPendura.Checked)
            Comando += "," & Formata_Numerico_Dados(txtTaxaEntrega.Text)
            Comando += "," & Formata_Texto_Dados(txtWWW.Text)
            Comando += "," & Formata_Numerico_Dados(txtDesconto.Text)
            Comando += "," & Formata_Numerico_Dados(txtLimitePendura.Text)
            Comando += "," & Formata_Texto_Dados(txtCNPJ.Text)
            Comando += "," & Formata_Texto_Dados(txtIE.Text)
            Comando += "," & Formata_Texto_Dados(txtCodigoExterno.Text)
            Comando += "," & Formata_Numerico_Dados(txtCodigoCliente.Text)
            Comando += "," & Formata_Numerico_Dados(txtLoja.Text)
            Comando += "," & Formata_Texto_Dados(txtObservacao_Bloqueio.Text)
            Comando += "," & Formata_Booelano_Dados(chkClienteEspecial.Checked)
            Comando += "," & Formata_Texto_Dados(txtTextoClienteEspecial.Text)
            Comando += "," & Formata_Texto_Dados(txtCodSegurancaCartao.Text)
            Comando += "," & Formata_Texto_Dados(txtValidadeCartao.Text)
            Comando += "," & Formata_Texto_Dados(cbTipoMidia.Text)
            Comando += "," & Formata_Texto_Dados(cbTipoMoradia.Text)
            Comando += "," & Formata_Numerico_Nulo_Dados(txtContadorCEP.Text)
            Comando += "," & Formata_Booelano_Dados(bolCliente)
            Comando += "," & Formata_Texto_Dados(txtCNPJEmpresa.Text)
            Comando += "," & Formata_Texto_Dados(txtNomeEmpresa.Text)
            Comando += "," & Formata_Numerico_Nulo_Dados(txtCodigoSetorEmpresa.Text)
            Comando += "," & Formata_Texto_Dados(txtNomeSetorEmpresa.Text)
            Comando += "," & Formata_Numerico_Nulo_Dados(txtCodigoTipoFuncionario.Text)
            Comando += "," & Formata_Texto_Dados(txtNomeTipoFuncionario.Text)
            Comando += "," & Formata_Texto_Dados(txtNumeroCracha.Text)
            ' City and state are sent twice: once as the visible text, earlier, and here as the
            ' combo's SelectedValue.
            Comando += "," & Formata_Texto_Dados(cbCidade.SelectedValue)
            Comando += "," & Formata_Texto_Dados(cbEstado.SelectedValue)
            Comando += "," & Formata_Texto_Dados(txtNumerico.Text)
            Comando += "," & Formata_Texto_Dados(txtComplemento.Text)
            Comando += "," & Formata_Texto_Dados(txtDDDCelular.Text)
            Comando += "," & Formata_Texto_Dados(txtTelefoneCelular.Text)
            Comando += "," & Formata_Texto_Dados(txtDDDComercial.Text)
            Comando += "," & Formata_Texto_Dados(txtTelefoneComercial.Text)
            Comando += "," & Formata_Texto_Dados(txtEmailAlternativo.Text)

            ' A region is sent only when SelectedValue is above zero; zero or a negative value
            ' sends NULL.
            If cbRegiao.SelectedValue > 0 Then
                Comando += "," & Formata_Numerico_Nulo_Dados(cbRegiao.SelectedValue)
            Else
                Comando += ", NULL"
            End If

            Comando += "," & Formata_Texto_Dados(txtContato.Text)
            Comando += "," & Formata_Texto_Dados(txtDDDFax.Text)

            ' The combo's position itself is stored as the code, so reordering its items changes
            ' the meaning of saved values; with no selection (index -1) NULL is sent. The same
            ' applies to cbCPFNota below.
            If cbTipoPessoa.SelectedIndex >= 0 Then
                Comando += "," & Formata_Numerico_Dados(cbTipoPessoa.SelectedIndex)
            Else
                Comando += ", NULL"
            End If
            Comando += "," & Formata_Booelano_Dados(chkFidelidadeWeb.Checked)
            If cbCPFNota.SelectedIndex >= 0 Then
                Comando += "," & Formata_Numerico_Dados(cbCPFNota.SelectedIndex)
            Else
                Comando += ", NULL"
            End If
            Comando += "," & Formata_Booelano_Dados(chkCpfNoCupomFiscalFidelidade.Checked)

            Comando += "," & Formata_Texto_Dados(txtNomeTimeFutebol.Text)
            ' If the update fails, the function returns at once and the photo is not touched.
            If InserirAtualizaRegistro(Config.ConexaoDados, Comando, Config.TemWEB) Then
                bolRetorno = True
            Else
                bolRetorno = False
                Return bolRetorno
            End If

            ' The picture is re-encoded as JPEG whatever its source format, and the bytes are
            ' keyed by the customer code and store number parsed with CInt. Non-numeric text in
            ' either field throws and ends in the handler below.
            If Not pboxFoto.Image Is Nothing Then
                Dim stream As New System.IO.MemoryStream
                pboxFoto.Image.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)

                Dim bytFoto() As Byte = stream.ToArray()
                ' A photo save failure returns False even though the record itself has already
                ' been updated.
                If Not ComCLS.SalvaImagem(bytFoto, CInt(txtCodigoCliente.Text), CInt(txtLoja.Text)) Then Return False
            End If
        Catch ex As Exception
            ' After an exception the function returns bolRetorno as it stood, so an error raised
            ' while saving the photo, after a successful update, still returns True.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return bolRetorno
    End Function

End Class
