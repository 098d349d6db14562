' Saves the store record shown on this form, then applies the follow-up changes that depend on it.
' atualiza builds a call to Lojas_Update_Registro_01_24 from the form controls and stops if that
' call fails. It then sets the shared [simples estadual] flag from the chosen tax regime. When mix
' replication is on and the store model changed, it realigns the mix and puts the old model back
' if that step fails. It relies on _id_modeloloja, Num_Serie_Atual and Num_NFe_Atual having been
' loaded with the record beforehand.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util

Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    '========================================================================
    ' Atualiza Cadastro
    Private Function atualiza() As Boolean
        ' This call runs outside the Try, so any exception it raises reaches the caller instead of
        ' the handler below.
        ValidaExistenciaLojaCentral(CInt(C_numCampo(Me.txtNoLoja.Text)))
        ' Defaults the result to False, so every exit that does not set it reports failure.
        atualiza = False
        Try
            'Atualizar Lojas
            Dim SQL As String = "Execute Lojas_Update_Registro_01_24 "
            ' The values are positional and must stay in the procedure's parameter order; only the
            ' first one has no leading comma.
            SQL = SQL + C_numCampo(Me.txtNoLoja.Text)
            SQL = SQL & "," & C_strCampo(Me.txtNomeLoja.Text)
            SQL = SQL & "," & Formata_Data_Dados_ST(Now)
            SQL = SQL & "," & C_strCampo(Config.ConfigUsuarioNome)
            SQL = SQL & "," & C_numCampo(Me.txtTaxaFranquia.Text)
            SQL = SQL & "," & C_numCampo(Me.txtTaxaPropaganda.Text)
            SQL = SQL & "," & C_strCampo(Me.txtEndereco.Text)
            SQL = SQL & "," & C_strCampo(Me.txtBairro.Text)
            SQL = SQL & "," & C_strCampo(Me.cbCidade.Text)
            SQL = SQL & "," & C_strCampo(Me.cbEstado.Text)
            SQL = SQL & "," & C_strCampo(Me.txtCEP.Text)
            SQL = SQL & "," & C_strCampo(Me.txtDDI.Text)
            SQL = SQL & "," & C_strCampo(Me.txtPais.Text)
            SQL = SQL & "," & C_strCampo(Me.txtDDD.Text)
            SQL = SQL & "," & C_strCampo(Me.txtTelefone.Text)
            SQL = SQL & "," & C_strCampo(Me.txtFax.Text)
            SQL = SQL & "," & C_strCampo(Me.txtCNPJ.Text)
            SQL = SQL & "," & C_strCampo(Me.txtIE.Text)
            SQL = SQL & "," & C_strCampo(Me.txtIM.Text)
            SQL = SQL & "," & C_strCampo(Me.txtContato.Text)
            SQL = SQL & "," & C_strCampo(Me.txtEmail.Text, , 3)
            SQL = SQL & "," & C_strCampo(Me.txtObservacao.Text)
            SQL = SQL & "," & C_strCampo(Me.txtWebservice.Text, , 2)
            SQL = SQL & "," & C_numCampo(Me.txtNumero.Text, True)
            SQL = SQL & "," & C_strCampo(Me.txtComplemento.Text)
            SQL = SQL & "," & C_strCampo(Me.txtRazaoSocial.Text)
            SQL = SQL & "," & C_strCampo(Me.txtAmbiente.Text)
            SQL = SQL & "," & C_numCampo(Me.txtMetragem.Text, True)
            SQL = SQL & "," & C_dateCampo(Me.txtDataAbertura.Text)
            SQL = SQL & "," & C_dateCampo(Me.txtVencimentoContrato.Text)
            ' City and state are sent twice: as the combo text above and as the selected ids here.
            SQL = SQL & "," & C_numCampo(Me.cbCidade.SelectedValue)
            SQL = SQL & "," & C_numCampo(Me.cbEstado.SelectedValue)
            ' Sends the combo position, not a value, so reordering the CRT items changes what gets
            ' stored.
            SQL = SQL & "," & C_numCampo(Me.cbCRT.SelectedIndex)
            SQL = SQL & "," & C_boolCampo(Me.chkUsaFLI.Checked)
            SQL = SQL & "," & C_numCampo(Me.cbModelo.SelectedValue)
            SQL = SQL & "," & C_numCampo(Me.cbArea.SelectedValue)
            SQL = SQL & "," & C_strCampo(Me.cbContabilista.SelectedValue)
            SQL = SQL & "," & C_strCampo(Me.txtNFe_Num_Serie.Text)
            SQL = SQL & "," & C_strCampo(Me.txtNFe_Num_Atual_NF.Text)
            ' Unlike the other text fields, the certificate name is quoted here by hand, with each
            ' apostrophe doubled.
            SQL = SQL & ",'" & Replace(Me.cbNFe_Certificado.Text, "'", "''") & "'"
            SQL = SQL & "," & C_numCampo(Me.txtAliquotaSN.Text)
            SQL = SQL & "," & C_strCampo(Me.txtNFe_CNAE.Text)
            ' True only when the invoice-number field is editable and its series or number differs
            ' from the loaded values. For example, series "1" with 120 typed against a stored 119
            ' gives True. Short-circuiting skips the Int64 conversion when the field is read-only
            ' or the series changed; otherwise, non-numeric text throws into the handler.
            SQL = SQL & "," & C_boolCampo(Not (Me.txtNFe_Num_Atual_NF.ReadOnly = True OrElse (Me.Num_Serie_Atual = Me.txtNFe_Num_Serie.Text AndAlso Convert.ToInt64(Me.txtNFe_Num_Atual_NF.Text) = Convert.ToInt64(Me.Num_NFe_Atual)) = True))
            SQL = SQL & "," & C_boolCampo(Me.ckbReceberEmail.Checked)

            SQL = SQL & "," & C_strCampo(Me.txtNomeAgencia.Text)
            SQL = SQL & "," & C_strCampo(Me.txtCodigoBanco.Text)
            SQL = SQL & "," & C_strCampo(Me.txtAgencia.Text)
            SQL = SQL & "," & C_strCampo(Me.txtDigitoAgencia.Text)
            SQL = SQL & "," & C_strCampo(Me.txtContaCorrente.Text)
            SQL = SQL & "," & C_strCampo(Me.txtDigitoContaCorrente.Text)
            SQL = SQL & "," & C_strCampo(Me.txtNomeProprietarioConta.Text)
            SQL = SQL & "," & C_strCampo(Me.txtCPFCNPJProprietarioContaCorrente.Text)
            SQL = SQL & "," & C_boolCampo(Me.chkCentral.Checked)

            If DBUtil.QueryExecuteBD(Config.ConexaoDados, SQL, Config.TemWEB) Then
                atualiza = True
            Else
                atualiza = False
                ' Leaves without touching the configuration or the mix when the store row was not
                ' saved.
                Exit Function
            End If

            ' Regime positions 1 and 2 set the flag to 1; any other position, including -1 when
            ' nothing is selected, sets it to 0.
            If C_numCampo(Me.cbCRT.SelectedIndex) = 1 Or C_numCampo(Me.cbCRT.SelectedIndex) = 2 Then  'se marcar simples nacional estadual
                ' Has no WHERE clause, so every row of the configuration table is set.
                SQL = "UPDATE [configurações geral] SET [simples estadual] = 1"
            Else
                SQL = "UPDATE [configurações geral] SET [simples estadual] = 0"
            End If
            ' A failure here is reported and the function returns False.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, SQL, Config.TemWEB) Then
                ' The store row saved above stays saved even though the function now returns
                ' False.
                MsgBox("Falha ao atualizar o simples estadual!", MsgBoxStyle.Critical, Config.paf_nome)
                atualiza = False
            End If

            ' REPLICACAO MIX
            If Config.Config_MultiLojas_Replicacao_Por_Mix Then

                ' A model change is detected against the id kept from loading; the new id is
                ' already stored by the procedure above.
                If Not _id_modeloloja.Equals(Me.cbModelo.SelectedValue) Then
                    Me.lblAguarde.Visible = True
                    FrmEvento()

                    MsgBox("O Mix da loja será mantido para o novo modelo, necessitando ajusta-lo caso necessário.")

                    ' Passes the store, the central store from ClasseFuncoesGerais.ConfigLoja and
                    ' the previous model id.
                    If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "EXECUTE [MIX_MODELO_LOJA_Alterar] @COD_LOJA = " & C_numCampo(Me.txtNoLoja.Text) & ", @COD_CENTRAL = " & ClasseFuncoesGerais.ConfigLoja & ", @COD_MODELO_ANTERIOR = " & _id_modeloloja.ToString(), Config.TemWEB) Then
                        MsgBox("Falha no alinhamento do Mix da Loja! O modelo não será alterado!", MsgBoxStyle.Critical, Config.paf_nome)
                        ' Writes the old model id directly onto the store row so the model matches
                        ' the mix that was not realigned.
                        If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "UPDATE [Lojas] set ID_MODELOLOJA = " & _id_modeloloja.ToString() & " WHERE [Código Loja] = " & C_numCampo(Me.txtNoLoja.Text), Config.TemWEB) Then
                            MsgBox("Falha retornar modelo anterior da Loja!", MsgBoxStyle.Critical, Config.paf_nome)
                        End If
                    End If

                    ' A mix failure does not change the return value, which stays as set by the
                    ' steps above.
                    Me.lblAguarde.Visible = False
                End If

            End If

        Catch ex As Exception
            ' Any exception hides the wait label and leaves the return value False.
            atualiza = False
            ' Hides the wait label in case the exception was raised while it was showing.
            Me.lblAguarde.Visible = False
            MsgBox(ex.Message)
        End Try


    End Function
End Class
