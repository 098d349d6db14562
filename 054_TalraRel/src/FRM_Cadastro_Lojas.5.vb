' Loads one store record into the registration form and handles the save button's insert path.
' seleciona clears the form, runs Lojas_Seleciona_Registro for the given code, then copies each
' non-null column of the first row into its control. Along the way it toggles the legacy city
' textbox and the webservice field's width from the IBGE codes and city. insereClique validates
' and inserts when the form is in insert mode and offers to start another record; otherwise it
' calls inicioGravando(False). Both methods show exceptions in a message box and then return
' False.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Data.SqlClient
Imports Util
Imports ClassesMisterChefNet.Configuracoes
Imports GalreVia
Imports System.Environment

Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the query succeeds and the copy into the controls raises no
    ''' exception; codigo passes through C_numCampo before it is concatenated into the procedure
    ''' call.
    ''' </summary>
    Private Function seleciona(ByVal codigo As String, ByVal temGUID As Boolean) As Boolean
        Dim i As Integer
        Dim ds As DataSet
        Dim ret As Boolean = False
        Try
            ' The Finally block restores the default cursor on every exit, including the early
            ' Return False when the query fails.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Clearing first means any column that comes back null leaves its control empty
            ' instead of holding the previously shown record's value.
            frmClear()
            If Not FuncoesDados.RetornaConsulta(ds, Config.ConexaoDados, "Execute Lojas_Seleciona_Registro " & FuncoesDados.C_numCampo(codigo, False), Config.TemWEB) Then
                Return False
            End If

            ' Every pass reads Rows(0), so the outcome is that of the first row; with zero rows
            ' the body never runs, the form stays cleared and the function still returns True.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(0)("Código Loja")) Then txtNoLoja.Text = ds.Tables(0).Rows(0)("Código Loja")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Operador")) Then txtOperador.Text = ds.Tables(0).Rows(0)("Operador")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Data Atualização")) Then
                    ' The date "01/01/1900" is shown as a blank field; any other value is
                    ' formatted with ToShortDateString, cut to 11 characters and trimmed.
                    If ds.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = Nothing
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(ds.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("Nome Loja")) Then txtNomeLoja.Text = ds.Tables(0).Rows(0)("Nome Loja")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Endereço")) Then txtEndereco.Text = ds.Tables(0).Rows(0)("Endereço")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Bairro")) Then txtBairro.Text = ds.Tables(0).Rows(0)("Bairro")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Cidade")) Then txtCidade.Text = ds.Tables(0).Rows(0)("Cidade")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Estado")) Then cbEstado.Text = ds.Tables(0).Rows(0)("Estado")

                ' With both IBGE codes present, the legacy city textbox and its label are hidden
                ' and the webservice field widens to 504; otherwise they are shown and it narrows
                ' to 240.
                If Not IsDBNull(ds.Tables(0).Rows(0)("IBGE Cidade")) And Not IsDBNull(ds.Tables(0).Rows(0)("IBGE Estado")) Then
                    txtWebservice.Width = 504
                    txtCidade.Visible = False
                    lblCidadeAntiga.Visible = False
                Else
                    txtWebservice.Width = 240
                    txtCidade.Visible = True
                    lblCidadeAntiga.Visible = True
                End If
                ' FindStringExact returns -1 when no combo item matches, so an unknown city name
                ' leaves cbCidade with no selection.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Cidade")) And txtCidade.Text <> "" Then
                    cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(ds.Tables(0).Rows(0)("Cidade")))
                    If txtCidade.Text = "" And cbEstado.SelectedValue > 0 Then
                        cbCidade.SelectedValue = -1
                    End If
                Else
                    ' With no city, a state value of 0 selects the first city item and any other
                    ' state clears the selection. This branch also hides the legacy city and
                    ' widens the webservice field whatever the IBGE test decided. Example: both
                    ' IBGE codes and Cidade are null, so the width is first set to 240 and then to
                    ' 504.
                    If cbEstado.SelectedValue = 0 Then
                        cbCidade.SelectedIndex = 0
                    Else
                        cbCidade.SelectedIndex = -1
                        cbCidade.SelectedValue = -1
                    End If
                    txtWebservice.Width = 504
                    txtCidade.Visible = False
                    lblCidadeAntiga.Visible = False
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0)("CEP")) Then txtCEP.Text = ds.Tables(0).Rows(0)("CEP")
                If Not IsDBNull(ds.Tables(0).Rows(0)("DDI")) Then txtDDI.Text = ds.Tables(0).Rows(0)("DDI")
                If Not IsDBNull(ds.Tables(0).Rows(0)("País")) Then txtPais.Text = ds.Tables(0).Rows(0)("País")
                If Not IsDBNull(ds.Tables(0).Rows(0)("DDD")) Then txtDDD.Text = ds.Tables(0).Rows(0)("DDD")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Telefone")) Then txtTelefone.Text = ds.Tables(0).Rows(0)("Telefone")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Fax")) Then txtFax.Text = ds.Tables(0).Rows(0)("Fax")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Contato")) Then txtContato.Text = ds.Tables(0).Rows(0)("Contato")
                If Not IsDBNull(ds.Tables(0).Rows(0)("CNPJ")) Then txtCNPJ.Text = ds.Tables(0).Rows(0)("CNPJ")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Inscrição Estadual")) Then txtIE.Text = ds.Tables(0).Rows(0)("Inscrição Estadual")
                If Not IsDBNull(ds.Tables(0).Rows(0)("InscricaoMunicipal")) Then txtIM.Text = ds.Tables(0).Rows(0)("InscricaoMunicipal")
                If Not IsDBNull(ds.Tables(0).Rows(0)("E-mail")) Then txtEmail.Text = ds.Tables(0).Rows(0)("E-mail")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Observação")) Then txtObservacao.Text = ds.Tables(0).Rows(0)("Observação")
                ' FormatNumber with 2 gives two decimal places, e.g. a stored 3.5 is shown as 3.50
                ' with the current culture's separators.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Taxa Franquia")) Then txtTaxaFranquia.Text = FormatNumber(CStr(ds.Tables(0).Rows(0)("Taxa Franquia")), 2)
                If Not IsDBNull(ds.Tables(0).Rows(0)("Taxa Propaganda")) Then txtTaxaPropaganda.Text = FormatNumber(CStr(ds.Tables(0).Rows(0)("Taxa Propaganda")), 2)
                If Not IsDBNull(ds.Tables(0).Rows(0)("Endereco de Webservice")) Then txtWebservice.Text = ds.Tables(0).Rows(0)("Endereco de Webservice")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Número")) Then txtNumero.Text = ds.Tables(0).Rows(0)("Número")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Complemento")) Then txtComplemento.Text = ds.Tables(0).Rows(0)("Complemento")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Razão Social")) Then txtRazaoSocial.Text = ds.Tables(0).Rows(0)("Razão Social")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Ambiente")) Then txtAmbiente.Text = ds.Tables(0).Rows(0)("Ambiente")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Metragem")) Then txtMetragem.Text = ds.Tables(0).Rows(0)("Metragem")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Data Abertura")) Then txtDataAbertura.Text = FuncoesDados.C_Date(ds.Tables(0).Rows(0)("Data Abertura"))
                If Not IsDBNull(ds.Tables(0).Rows(0)("Vencimento Contrato")) Then txtVencimentoContrato.Text = FuncoesDados.C_Date(ds.Tables(0).Rows(0)("Vencimento Contrato"))
                ' The stored CRT value is used directly as the combo's index, so item order in
                ' cbCRT must match the stored codes.
                If Not IsDBNull(ds.Tables(0).Rows(0)("CRT")) Then cbCRT.SelectedIndex = Convert.ToString(ds.Tables(0).Rows(0)("CRT"))
                If Not IsDBNull(ds.Tables(0).Rows(0)("usa_fli")) Then chkUsaFLI.Checked = Booleano.c_boolean(ds.Tables(0).Rows(0)("usa_fli"))
                ' In a single-line If, both statements after Then are conditional, so the
                ' form-level series field and the textbox are set together or not at all; the same
                ' holds for the NF-e number on the next line.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Serie")) Then Num_Serie_Atual = ds.Tables(0).Rows(0)("Serie") : txtNFe_Num_Serie.Text = ds.Tables(0).Rows(0)("Serie")
                If Not IsDBNull(ds.Tables(0).Rows(0)("Num_NFe_Atual")) Then Num_NFe_Atual = FuncoesDados.C_numCampo(ds.Tables(0).Rows(0)("Num_NFe_Atual"), False) : txtNFe_Num_Atual_NF.Text = FuncoesDados.C_numCampo(ds.Tables(0).Rows(0)("Num_NFe_Atual"), False)
                If Not IsDBNull(ds.Tables(0).Rows(0)("NomeCertificado")) Then cbNFe_Certificado.Text = ds.Tables(0).Rows(0)("NomeCertificado")

                If Not IsDBNull(ds.Tables(0).Rows(0)("AliquotaSN")) Then txtAliquotaSN.Text = FormatNumber(CStr(ds.Tables(0).Rows(0)("AliquotaSN")), 2)
                If Not IsDBNull(ds.Tables(0).Rows(0)("CNAE")) Then txtNFe_CNAE.Text = ds.Tables(0).Rows(0)("CNAE")

                ' Area, model and accountant combos are matched by SelectedValue; a null column
                ' clears the selection with index -1.
                If Not IsDBNull(ds.Tables(0).Rows(0)("CODIGO_AREA")) Then
                    cbArea.SelectedValue = Convert.ToString(ds.Tables(0).Rows(0)("CODIGO_AREA"))
                Else
                    cbArea.SelectedIndex = -1
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0)("ID_MODELOLOJA")) Then
                    cbModelo.SelectedValue = Convert.ToString(ds.Tables(0).Rows(0)("ID_MODELOLOJA"))
                    ' _id_modeloloja is assigned only when the column has a value; this method
                    ' never resets it.
                    _id_modeloloja = Convert.ToString(ds.Tables(0).Rows(0)("ID_MODELOLOJA"))
                Else
                    cbModelo.SelectedIndex = -1
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("CRC_Contador")) Then
                    cbContabilista.SelectedValue = ds.Tables(0).Rows(0)("CRC_Contador").ToString
                Else
                    cbContabilista.SelectedIndex = -1
                End If
                ' This runs after the series is loaded: the current-number field is editable only
                ' when a series is present.
                txtNFe_Num_Atual_NF.ReadOnly = String.IsNullOrWhiteSpace(txtNFe_Num_Serie.Text)

                If Not IsDBNull(ds.Tables(0).Rows(0)("ReceberEmail")) Then
                    ' ReceberEmail and Central are assigned straight to Checked through VB's
                    ' implicit conversion, whereas usa_fli goes through Booleano.c_boolean.
                    ckbReceberEmail.Checked = ds.Tables(0).Rows(0)("ReceberEmail")
                End If

                'Dados do Banco
                If Not IsDBNull(ds.Tables(0).Rows(0)("NomeAgenciaBancaria")) Then
                    txtNomeAgencia.Text = ds.Tables(0).Rows(0)("NomeAgenciaBancaria")
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("CodigoBanco")) Then
                    txtCodigoBanco.Text = ds.Tables(0).Rows(0)("CodigoBanco")
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("AgenciaBancaria")) Then
                    txtAgencia.Text = ds.Tables(0).Rows(0)("AgenciaBancaria")
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("DigitoAgencia")) Then
                    txtDigitoAgencia.Text = ds.Tables(0).Rows(0)("DigitoAgencia")
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("ContaCorrente")) Then
                    txtContaCorrente.Text = ds.Tables(0).Rows(0)("ContaCorrente")
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("DigitoContaCorrente")) Then
                    txtDigitoContaCorrente.Text = ds.Tables(0).Rows(0)("DigitoContaCorrente")
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("NomeProprietarioContaCorrente")) Then
                    txtNomeProprietarioConta.Text = ds.Tables(0).Rows(0)("NomeProprietarioContaCorrente")
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("DocIdentificacaoProprietarioConta")) Then
                    txtCPFCNPJProprietarioContaCorrente.Text = ds.Tables(0).Rows(0)("DocIdentificacaoProprietarioConta")
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0)("Central")) Then
                    Me.chkCentral.Checked = ds.Tables(0).Rows(0)("Central")
                End If


            Next i

            ret = True
        Catch ex As Exception
            ' Controls filled before the exception keep their values, and ret stays False.
            MsgBox(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' The return value comes from one of two places. When the user chooses to add another record,
    ''' it is True from inside the Yes branch. In every other case it is the result of loagGrade at
    ''' the end.
    ''' </summary>
    Private Function insereClique() As Boolean
        Dim ok As Boolean = False
        Try
            If inserindo Then 'Insere dados
                ' A failed validation returns before anything is written; a failed insert returns
                ' False without firing FrmEvento.
                If frmValida() = False Then Return False
                If insere() Then
                    FuncoesDados.FrmEvento()
                Else
                    Return False
                End If

                If MsgBox("Deseja cadastrar mais fichas?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    frmClear()
                    PreencheUFCidadeDefault()
                    ' Locally the grid is reloaded, though loagGrade's result is ignored here;
                    ' with Config.TemWEB the grid is emptied instead.
                    If Not Config.TemWEB Then
                        loagGrade()
                        txtNoLoja.Focus()
                        Return True
                    Else
                        GridControl2.DataSource = Nothing
                        txtNoLoja.Focus()
                        Return True
                    End If
                Else
                    finalizaInsert()
                End If

                ' This value is overwritten by the loagGrade call below.
                ok = True
            Else

                ' Outside insert mode, inicioGravando(False) and the default state and city refill
                ' run, and the result then comes from the grid reload.
                inicioGravando(False)
                PreencheUFCidadeDefault()
            End If

            ' The final result is the grid reload's return, so a successful insert followed by a
            ' failed grid load still reports False.
            ok = loagGrade()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return ok
    End Function


End Class
