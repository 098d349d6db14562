' Loads, clears and inserts store records on the store registration form. On load the form
' registers its skin, and then frmLoad fills the store grid through loagGrade. It then fills the
' lookup combo boxes and the certificate list, clears the fields, and either shows the first grid
' row or starts an insert when the grid is empty. An insert runs inicioGravando, which switches
' the menu through frmDisabled and clears the fields. It then runs insere, which sends one
' positional stored-procedure call plus follow-up statements, and finalizaInsert, which restores
' the menu, reloads the grid and refocuses the new row. The methods share the fields inserindo and
' rowNumber and the baseline invoice values Num_Serie_Atual and Num_NFe_Atual.
#Region "Imports"

Imports TalraRel.FuncoesDados
Imports DevExpress.XtraBars
Imports Util
Imports TalraRel.Stimulsoft.Report
Imports TalraRel.Stimulsoft.Report.STROut
Imports TalraRel.Stimulsoft.Report.Components
Imports TalraRel.Stimulsoft.Report.Design

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.BancoDados.Util
Imports System.Reflection
Imports System.Security.Cryptography

Imports System.Security.Cryptography.X509Certificates

#End Region

Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Carrega os Dados do Formulário
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FRM_Cadastro_Lojas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The custom skin assembly is registered before frmLoad touches any control, so the skin
        ' can be resolved when controls are drawn.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        'Mandando carregar o Form

        If frmLoad() = False Then
            ' frmLoad returns False when the grid fails to load or any exception is caught, so the
            ' form never stays open half-filled.
            Me.Close()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Carrega as Informações do Formulário
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function frmLoad() As Boolean

        ' The result stays False unless the final assignment or the web early return is reached,
        ' so an exception caught below makes the Load handler close the form.
        frmLoad = False

        Try
            inserindo = False
            cBoxPesquisa.SelectedIndex = 1

            ' With TemWEB set, the function returns True here, and the grid, combos, certificates,
            ' clearing and licence restrictions below are all skipped.
            If Configuracoes.Config.TemWEB = False Then
                btRestaurar.Visible = True
            Else
                Return True
            End If

            'Carregando a Grade
            If loagGrade() = False Then
                frmLoad = False
                Exit Function
            End If

            Dim sqlCB As String

            'Carregando os ComboBoxes

            sqlCB = "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"
            PreencheComboBox(cbEstado, sqlCB, "Sigla", "Codigo")

            sqlCB = "SELECT CODIGO_AREA as 'Codigo', NOME_AREA as 'Sigla' FROM [AREA_LOJA] order by [NOME_AREA] asc"
            PreencheComboBox(cbArea, sqlCB, "Sigla", "Codigo", True)

            sqlCB = "SELECT ID_MODELOLOJA as 'Codigo', MODELOLOJA as 'Sigla' FROM [MODELO_LOJA] order by [MODELOLOJA] asc"
            PreencheComboBox(cbModelo, sqlCB, "Sigla", "Codigo", True)

            PreencheUFCidadeDefault()

            PreencheCRT()
            ' The handler is called directly with dummy arguments so that whatever depends on the
            ' CRT choice is applied to the value PreencheCRT just set.
            cbCRT_SelectedIndexChanged(New Object, New EventArgs)


            ' The contabilista value member is the CRC column, which insere later sends as a
            ' string through C_strCampo.
            sqlCB = "SELECT [CRC] as 'Codigo', [NomeContador] as 'Nome' FROM [Contadores] order by [NomeContador] "
            PreencheComboBox(cbContabilista, sqlCB, "Nome", "Codigo")

            ' Declara o Store e Lista dos Certificados
            Dim store As X509Store = New X509Store([StoreLocation].CurrentUser)

            ' Abre o repositório de Certificados
            store.Open(OpenFlags.OpenExistingOnly)
            Dim certsLista As List(Of String) = New List(Of String)()
            ' The leading empty entry lets the user pick no certificate, and frmClear returns to
            ' it by setting the text to "".
            certsLista.Add("")

            Dim certificado As X509Certificate2

            ' Percorre e traz os Certificados do repositório
            For Each certificado In store.Certificates

                ' Only the subject distinguished name is kept, and insere stores the combo text,
                ' so the saved value is this name and not a thumbprint.
                certsLista.Add(certificado.SubjectName.Name)

            Next certificado

            store.Close()

            cbNFe_Certificado.DataSource = certsLista

            ' Clearing runs after the combos are filled, because frmClear selects index 0 of each
            ' list that has items.
            frmClear()

            If (GridView2.RowCount <> 0) Then
                ' rowNumber is shared with loagGrade, which uses it to refocus the same row after
                ' a reload.
                rowNumber = GridView2.GetSelectedRows(0)
                seleciona(GridView2.GetRowCellDisplayText(rowNumber, "Código Loja"), False)
            End If

            If GridView2.DataRowCount = 0 Then
                ' An empty grid puts the form straight into insert mode, and True suppresses the
                ' access-denied message inicioGravando would otherwise show.
                inicioGravando(True)
            End If


            ' Without the multi-store licence, stores cannot be added or deleted here;
            ' inicioGravando also exits early in this case.
            If Licenca_Multilojas = False Then
                btnMenuNovo.Enabled = False
                btnMenuExcluir.Enabled = False
                chkCentral.Visible = False
                OutlookPanelDebitoAutomatico.Visible = False
            End If

            'Apenas em multiloja, e na Central(Usuario principal)
            If Licenca_Multilojas = True And Configuracoes.Config.ConfigUsuarioCodigo = "9999" Then
                chkCentral.Properties.ReadOnly = False
            Else
                chkCentral.Properties.ReadOnly = True
            End If

            frmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Carrega a Grade de Lojas
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function loagGrade() As Boolean

        ' The result becomes True once the grid data loads, so an exception caught after that
        ' point is shown but still returns True.
        loagGrade = False

        Try

            'Carrega o Grid
            If Me.txtBuscaRapida.Text <> "" Then
                ' With quick-search text, the grid is filled by frmFind instead, and the refresh
                ' and refocus steps below are skipped.
                frmFind()
                Return True
            Else
                If CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, "Execute Lojas_Carrega_Grade", Configuracoes.Config.TemWEB) Then
                    loagGrade = True
                Else
                    loagGrade = False
                    Exit Function
                End If
            End If

            GridView2.RefreshData()

            ' An empty grid still counts as success, since the result was already set to True
            ' above; only the focus moves to the search box.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True

            'Selecionando o Item na Grade
            Try
                ' rowNumber may point past the reloaded rows, so any exception from setting the
                ' focused row is swallowed and the grid keeps its default focus.
                GridView2.FocusedRowHandle = rowNumber
            Catch ex As Exception
                'hide 
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Limpa o Formulário
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmClear()

        Try

            Me.txtNoLoja.Text = Nothing
            ' The operator field is filled with the current user name rather than cleared, so the
            ' form always shows who is editing.
            Me.txtOperador.Text = Configuracoes.Config.ConfigUsuarioNome
            Me.txtDataAtualizacao.Text = Nothing

            Me.txtNomeLoja.Text = Nothing

            Me.txtEndereco.Text = Nothing
            Me.txtNumero.Text = Nothing
            Me.txtComplemento.Text = Nothing
            Me.txtBairro.Text = Nothing
            Me.txtCidade.Text = Nothing
            Me.txtCEP.Text = Nothing
            Me.txtDDI.Text = Nothing
            Me.txtPais.Text = Nothing
            Me.txtDDD.Text = Nothing
            Me.txtTelefone.Text = Nothing
            Me.txtFax.Text = Nothing

            Me.txtContato.Text = Nothing

            Me.txtCNPJ.Text = Nothing
            Me.txtRazaoSocial.Text = Nothing
            Me.txtIE.Text = Nothing
            Me.txtIM.Text = Nothing

            Me.txtEmail.Text = Nothing
            Me.txtObservacao.Text = Nothing
            ' Money fields reset to "0,00" with a comma decimal separator, the same text format
            ' read back by C_numCampo in insere.
            Me.txtTaxaFranquia.Text = "0,00"
            Me.txtTaxaPropaganda.Text = "0,00"
            Me.txtWebservice.Text = Nothing

            Me.txtAmbiente.Text = Nothing
            Me.txtMetragem.Text = Nothing
            Me.txtDataAbertura.Text = Nothing
            Me.txtVencimentoContrato.Text = Nothing

            Me.chkUsaFLI.Checked = False

            ' Each list is checked for items first, because setting SelectedIndex to 0 on an empty
            ' list throws.
            If cbEstado.Items.Count <> 0 Then
                cbEstado.SelectedIndex = 0
            End If
            If cbCidade.Items.Count <> 0 Then
                cbCidade.SelectedIndex = 0
            End If
            If cbArea.Items.Count <> 0 Then
                cbArea.SelectedIndex = 0
            End If
            If cbModelo.Items.Count <> 0 Then
                cbModelo.SelectedIndex = 0
            End If

            ' cbCRT is not checked for items, so this relies on PreencheCRT having filled it
            ' before frmClear runs.
            cbCRT.SelectedIndex = 0
            Me.cbContabilista.SelectedIndex = -1

            Me.txtNFe_Num_Serie.Text = ""

            ' The cleared series ("") and invoice number ("1") are stored as the current baseline
            ' values in Num_Serie_Atual and Num_NFe_Atual.
            Num_Serie_Atual = Me.txtNFe_Num_Serie.Text

            Me.txtNFe_Num_Atual_NF.Text = "1"

            Num_NFe_Atual = Me.txtNFe_Num_Atual_NF.Text
            ' The invoice number can only be edited once a series is filled in, so right after
            ' clearing it is read-only.
            Me.txtNFe_Num_Atual_NF.ReadOnly = String.IsNullOrWhiteSpace(Me.txtNFe_Num_Serie.Text)

            Me.cbNFe_Certificado.Text = ""

            Me.txtAliquotaSN.Text = "0,00"
            Me.txtNFe_CNAE.Text = ""

            Me.ckbReceberEmail.Checked = False

            txtNomeAgencia.Text = String.Empty
            txtCodigoBanco.Text = String.Empty
            txtAgencia.Text = String.Empty
            txtDigitoAgencia.Text = String.Empty
            txtContaCorrente.Text = String.Empty
            txtDigitoContaCorrente.Text = String.Empty
            txtNomeProprietarioConta.Text = String.Empty
            txtCPFCNPJProprietarioContaCorrente.Text = String.Empty

            chkCentral.Checked = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Puts the menu into insert mode: the new-record button becomes the save action, Cancel gets
    ''' F4, and Save and Delete are disabled along with their shortcuts.
    ''' </summary>
    Private Sub frmDisabled()

        Try

            btnMenuNovo.Caption = "Gravar Nova Ficha"

            Me.btnMenuCancelar.Enabled = True
            Me.btnMenuCancelar.ShortCut = System.Windows.Forms.Shortcut.F4

            Me.btnMenuGravar.Enabled = False
            Me.btnMenuGravar.ShortCut = System.Windows.Forms.Shortcut.None

            Me.btnMenuExcluir.Enabled = False
            Me.btnMenuExcluir.ShortCut = System.Windows.Forms.Shortcut.None

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Restores browse mode, the reverse of frmDisabled: Cancel is disabled, Save gets F5 and
    ''' Delete gets F6.
    ''' </summary>
    Private Sub frmEnabled()

        Try

            btnMenuNovo.Caption = "Inserir Nova Ficha"

            Me.btnMenuCancelar.Enabled = False
            Me.btnMenuCancelar.ShortCut = System.Windows.Forms.Shortcut.None

            Me.btnMenuGravar.Enabled = True
            Me.btnMenuGravar.ShortCut = System.Windows.Forms.Shortcut.F5

            Me.btnMenuExcluir.Enabled = True
            Me.btnMenuExcluir.ShortCut = System.Windows.Forms.Shortcut.F6

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Load is True only when called from frmLoad; in that case a missing insert permission exits
    ''' silently instead of showing a message.
    ''' </summary>
    Private Sub inicioGravando(ByVal Load As Boolean)

        Try

            ' Without the multi-store licence this does nothing, so no new store can be started.
            If Licenca_Multilojas = False Then
                Exit Sub
            End If

            If allowInsert = False Then
                If Load = False Then
                    MsgBox("Acesso negado!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                End If
                Exit Sub
            End If

            ' The flag is set before clearing and is reset by finalizaInsert.
            inserindo = True

            frmDisabled()

            frmClear()

            ' The store code is editable only during an insert; finalizaInsert makes it read-only
            ' again.
            Me.txtNoLoja.ReadOnly = False

            txtNoLoja.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only on the non-web path after the grid reloads; in web mode it clears the grid
    ''' and returns False.
    ''' </summary>
    Private Function finalizaInsert() As Boolean

        finalizaInsert = False

        Try
            inserindo = False

            'Habilita o Menu
            frmEnabled()

            txtNoLoja.ReadOnly = True
            ' The record is reloaded from the typed store code before the grid refresh, so the
            ' fields show what was actually saved.
            seleciona(Me.txtNoLoja.Text, False)

            If Configuracoes.Config.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If

            If loagGrade() = False Then
                finalizaInsert = False
                Exit Function
            End If

            'Selecionar o Item na Grade
            If GridView2.RowCount Then
                Dim I As Integer
                For I = 0 To GridView2.RowCount - 1
                    ' The match is an exact comparison of the grid's display text with the typed
                    ' code, and only the first match is focused.
                    If GridView2.GetRowCellDisplayText(I, "Código Loja") = txtNoLoja.Text Then
                        GridView2.FocusedRowHandle = I
                        Exit For
                    End If
                Next
            End If

            'Fecha a Inserção e Tranfere o Foco para o TextBox da Busca Rápida
            txtBuscaRapida.Focus()

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function insere() As Boolean

        Dim sqlInsert As String

        ' This call runs before the Try block, so an exception raised here reaches the caller
        ' instead of a message box.
        ValidaExistenciaLojaCentral(CInt(C_numCampo(txtNoLoja.Text)))

        insere = False

        Try

            ' Arguments are positional, so their order must match the procedure's parameter list;
            ' a new field must be inserted at the matching position.
            sqlInsert = "Execute Lojas_Inserir_Registro_01_24 "

            sqlInsert = sqlInsert & C_numCampo(txtNoLoja.Text)

            sqlInsert = sqlInsert & "," & C_strCampo(txtNomeLoja.Text)
            ' The operator sent is the configured user name, not the text of txtOperador.
            sqlInsert = sqlInsert & "," & C_strCampo(Configuracoes.Config.ConfigUsuarioNome)
            sqlInsert = sqlInsert & "," & C_numCampo(txtTaxaFranquia.Text)
            sqlInsert = sqlInsert & "," & C_numCampo(txtTaxaPropaganda.Text)

            sqlInsert = sqlInsert & "," & C_strCampo(txtEndereco.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtBairro.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(cbCidade.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(cbEstado.Text)

            sqlInsert = sqlInsert & "," & C_strCampo(txtCEP.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtDDI.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtPais.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtDDD.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtTelefone.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtFax.Text)

            sqlInsert = sqlInsert & "," & C_strCampo(txtCNPJ.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtIE.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtIM.Text)

            sqlInsert = sqlInsert & "," & C_strCampo(txtContato.Text)

            sqlInsert = sqlInsert & "," & C_strCampo(txtEmail.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtObservacao.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtWebservice.Text, False, 2)

            sqlInsert = sqlInsert & "," & C_numCampo(txtNumero.Text, True)
            sqlInsert = sqlInsert & "," & C_strCampo(txtComplemento.Text)

            sqlInsert = sqlInsert & "," & C_strCampo(txtRazaoSocial.Text)

            sqlInsert = sqlInsert & "," & C_strCampo(txtAmbiente.Text)

            sqlInsert = sqlInsert & "," & C_numCampo(txtMetragem.Text, True)
            sqlInsert = sqlInsert & "," & C_dateCampo(txtDataAbertura.Text)

            sqlInsert = sqlInsert & "," & C_dateCampo(txtVencimentoContrato.Text)

            sqlInsert = sqlInsert & "," & C_numCampo(cbCidade.SelectedValue)
            sqlInsert = sqlInsert & "," & C_numCampo(cbEstado.SelectedValue)

            ' CRT is sent as the combo's index, not as a value member; the simples check below
            ' tests that same index.
            sqlInsert = sqlInsert & "," & C_numCampo(cbCRT.SelectedIndex)

            sqlInsert = sqlInsert & "," & C_boolCampo(chkUsaFLI.Checked)

            sqlInsert = sqlInsert & "," & C_numCampo(cbModelo.SelectedValue)
            sqlInsert = sqlInsert & "," & C_numCampo(cbArea.SelectedValue)

            sqlInsert = sqlInsert & "," & C_strCampo(cbContabilista.SelectedValue)

            sqlInsert = sqlInsert & "," & C_strCampo(txtNFe_Num_Serie.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtNFe_Num_Atual_NF.Text)
            ' The certificate name is quoted by hand, with single quotes doubled. The closing
            ' quote is the leading "'" on the next line, so the two lines must be changed
            ' together.
            sqlInsert = sqlInsert & ",'" & cbNFe_Certificado.Text.Replace("'", "''")
            sqlInsert = sqlInsert & "'," & C_numCampo(txtAliquotaSN.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(txtNFe_CNAE.Text)

            sqlInsert = sqlInsert & "," & C_boolCampo(Me.ckbReceberEmail.Checked)

            sqlInsert = sqlInsert & "," & C_strCampo(Me.txtNomeAgencia.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(Me.txtCodigoBanco.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(Me.txtAgencia.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(Me.txtDigitoAgencia.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(Me.txtContaCorrente.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(Me.txtDigitoContaCorrente.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(Me.txtNomeProprietarioConta.Text)
            sqlInsert = sqlInsert & "," & C_strCampo(Me.txtCPFCNPJProprietarioContaCorrente.Text)

            sqlInsert = sqlInsert & "," & C_boolCampo(Me.chkCentral.Checked)

            ' If the code already exists, the field is cleared and focused, nothing is written,
            ' and insere keeps its False result.
            If ComCLS.VerificaCodigoRepetido(Configuracoes.Config.ConexaoDados, "Código Loja", "Execute Lojas_Verifica_Codigo_Existente " & C_numCampo(txtNoLoja.Text)) Then
                LimpaeFoco(txtNoLoja, False)
            Else
                If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlInsert, Configuracoes.Config.TemWEB, True) = True Then
                    insere = True
                Else
                    insere = False
                    Exit Function
                End If

                ' CRT index 1 or 2 sets [simples estadual] to 1, and any other index sets it to 0.
                ' The UPDATE has no WHERE clause and its result is ignored.
                If C_numCampo(cbCRT.SelectedIndex) = 1 Or C_numCampo(cbCRT.SelectedIndex) = 2 Then
                    sqlInsert = "UPDATE [configurações geral] SET [simples estadual] = 1"
                Else
                    sqlInsert = "UPDATE [configurações geral] SET [simples estadual] = 0"
                End If

                DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlInsert, Configuracoes.Config.TemWEB, True)

                ' User code 9999 is given access to the new store. A failure returns False after
                ' the store insert and the simples update have already run.
                sqlInsert = "Execute FuncionariosAcessoLojaInsert "
                sqlInsert = sqlInsert & C_numCampo(9999)
                sqlInsert = sqlInsert & "," & C_numCampo(txtNoLoja.Text)

                If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlInsert, Configuracoes.Config.TemWEB, True) = True Then
                Else
                    insere = False
                    Exit Function
                End If

                'Insere times de Futebol da Loja
                sqlInsert = String.Format("EXECUTE TimesFutebol_InsertInicial {0}", Numero.banco(txtNoLoja.Text, False))
                If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlInsert, Configuracoes.Config.TemWEB, True) Then
                Else
                    insere = False
                    Exit Function
                End If

                ' True is reached only when the insert, the access grant and the initial teams
                ' statement all succeed.
                insere = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Class
