' Implements the supplier registration form: loading the supplier grid, clearing the fields and
' switching the toolbar between browsing and new-record modes, and saving through stored
' procedures. Form load runs PageLoad, which fills the state combo, clears the fields, loads the
' grid with ModoCarregamentoGrade and opens the first supplier. IniciaGravacao and
' FinalizaGravacao turn the VariavelGravacao flag and the toolbar state on and off around each
' save. InserirRegistro keeps the new GUID in a shared field, and FinalizaGravacao later reselects
' the record by it. On a web terminal the grid is never filled.
Imports ClassesMisterChefNet

Partial Public Class FRM_Cadastro_Fornecedor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception from PageLoad is swallowed here. Only an explicit False result closes the
    ''' form.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'atribui o skin escolhido ao formulário
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try
            If (Not PageLoad()) Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when the form is ready to use. It returns False, and the Load handler then
    ''' closes the form, when the grid fails to load or when an exception is caught and reported.
    ''' </summary>
    Private Function PageLoad() As Boolean
        'após carregar o formulário
        PageLoad = False
        Try
            ' Sets the form and program names that the shared error routines attach to any message
            ' or logged error raised from here on.
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro Fornecedores"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            Dim strSQL As String = "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"
            ' The combo shows the UF abbreviation and keeps the IBGE UF code as its value.
            ' InserirRegistro and UpdateRegistro later send both the text and the value.
            PreencheComboBox(cbEstado, strSQL, "Sigla", "Codigo")

            CancelaTxt()
            VariavelGravacao = False

            cBoxPesquisa.SelectedIndex = 1 'seta o filtro de pesquisa p/ carregar na grade por nome

            'checa se é terminal web, se for, não carrega
            If Configuracoes.Config.TemWEB Then
                ' On a web terminal the form opens without loading the grid or showing
                ' btRestaurar.
                PageLoad = True
                Exit Function
            End If

            btRestaurar.Visible = True

            If Not ModoCarregamentoGrade() Then
                PageLoad = False
                Exit Function
            End If

            'seleciona a primeira linha após carregar a grade ok
            If GridView2.RowCount <> 0 Then
                ' Stores the first selected row handle in the shared Row field, which
                ' ModoCarregamentoGrade uses later to restore focus. The supplier code shown in
                ' that row is then passed to SelecionaRegistro.
                Row = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Fornecedor"), False)
            End If

            'habilita gravação de um novo registro caso a tabela esteja vazia
            If GridView2.DataRowCount = 0 Then IniciaGravacao(True)
            ' DataRowCount counts only data rows. With an empty table the form opens in new-record
            ' mode, and passing True keeps IniciaGravacao silent if the user lacks insert rights.
            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' When the quick-search box has text, FiltraGrade is used and the full reload is skipped.
    ''' Otherwise every supplier is loaded from the stored procedure. The result is False only when
    ''' the load reports failure or throws. An empty grid still returns True, but focus moves to the
    ''' search box and the row-focus step at the end is skipped.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        'carrega os dados na grade, de forma local ou WEB com filtragem de dados
        ModoCarregamentoGrade = False
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            'carrega os fornecedores
            If Not FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, Me.GridControl2, "Execute Fornecedores_Carrega_Grade", Configuracoes.Config.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            Else
                ModoCarregamentoGrade = True
            End If

            'verifica se a grade está vazia
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        'verifica se o row é possível pois a grade pode ser alterada com o sqldependency
        Try
            ' Row may no longer point to a valid row after the grid reloads. The empty Catch lets
            ' the load finish anyway.
            GridView2.FocusedRowHandle = Row
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Clears every data field, including the hidden txtNomeOriginal that UpdateRegistro compares
    ''' against. It also resets the CNPJ box to CNPJ formatting and puts the UF and city combos back
    ''' to their defaults.
    ''' </summary>
    Private Sub CancelaTxt()
        'limpa todos os campos texto
        Try
            txtCodigoFornecedor.Text = "" 'Código número interno // mostrado no título da toolbar
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""

            txtNomeFornecedor.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            txtCEP.Text = ""
            txtDDI.Text = ""
            txtPais.Text = ""
            txtDDD.Text = ""
            txtTelefone.Text = ""
            txtFax.Text = ""
            txtContato.Text = ""
            chkMalaDireta.Checked = False
            txtCNPJ.Text = ""
            txtIE.Text = ""
            txtEmail.Text = ""
            txtWWW.Text = ""
            txtObservacao.Text = ""
            txtNomeOriginal.Text = "" 'variável, não mostrada
            chkPR.Checked = False
            txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ
            txtPlano1.Text = "" 'Número do Plano de Contas
            txtPlano2.Text = "" 'Número do Plano Gerencial 2
            txtNumero.Text = ""
            txtComplemento.Text = ""

            PreencheUFCidadeDefault() 'seta os combos de UF e cidade c/ os valores default

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub MudarCorFundo()
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Puts the toolbar into new-record mode. The New button's caption changes to save the new
    ''' record, Cancel gets F4, and Save and Delete are disabled along with their shortcuts.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F4
            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = Shortcut.None
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Shortcut.None
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Restores the browsing toolbar: the New button inserts again, Cancel is off, Save uses F5 and
    ''' Delete uses F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' When Inserir is False, the method returns without changing anything. The "access denied" box
    ''' appears only when the call does not come from form load.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Not Inserir Then

                If Not Load Then MsgBox("Acesso negado !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Exit Sub

            End If


            ' The flag is set before the fields are cleared. After this the form is in insert
            ' mode, with the toolbar changed and the cursor in the supplier name box.
            VariavelGravacao = True

            DesabilitaBotoesToolBar()

            CancelaTxt()
            LimpaeFoco(Me.txtNomeFornecedor, False)

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Leaves insert mode and reselects the record by the GUID field. InserirRegistro fills that
    ''' field with each new supplier's key.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Try
            VariavelGravacao = False

            HabilitaBotoesToolBar()
            SelecionaRegistro(GUID, True)

            'checa se é terminal web, se for, não carrega
            If Configuracoes.Config.TemWEB Then
                ' On a web terminal the grid is emptied instead of reloaded, matching PageLoad,
                ' which never fills it there.
                GridControl2.DataSource = Nothing
                Exit Sub
            End If

            If Not ModoCarregamentoGrade() Then
                Exit Sub
            End If

            If GridView2.RowCount <> 0 Then
                'procura na grade o fornecedor gravado e posiciona a linha nele
                For Count As Integer = 0 To GridView2.RowCount - 1
                    ' Walks the row handles from 0 to RowCount - 1 and focuses the first row whose
                    ' supplier code matches the one now in txtCodigoFornecedor.
                    If GridView2.GetRowCellDisplayText(Count, "Código Fornecedor") = txtCodigoFornecedor.Text Then
                        GridView2.FocusedRowHandle = Count
                        Exit For
                    End If
                Next
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Creates a new GUID and keeps it in the shared field for FinalizaGravacao. It then calls the
    ''' insert procedure with positional arguments, so their order must match the procedure's
    ''' parameter list. Returns True only when InserirAtualizaRegistro succeeds. A caught exception
    ''' is reported and leaves the result False.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        'Insere um novo registro de acordo com os dados preenchidos

        InserirRegistro = False
        Try
            GUID = System.Guid.NewGuid.ToString
            Dim strSQL As String = "Execute Fornecedores_Inserir_Registro "
            strSQL = strSQL & crtTexto(GUID)
            strSQL = strSQL & "," & crtTexto(txtNomeFornecedor.Text) 'Nome Fornecedor
            strSQL = strSQL & "," & crtTexto(Configuracoes.Config.ConfigUsuarioNome) 'Operador
            strSQL = strSQL & "," & crtTexto(txtEndereco.Text) 'Endereco
            strSQL = strSQL & "," & crtTexto(txtBairro.Text) 'Bairro
            strSQL = strSQL & "," & crtTexto(cbCidade.Text) 'Cidade
            strSQL = strSQL & "," & crtTexto(cbEstado.Text) 'Estado
            strSQL = strSQL & "," & crtTexto(txtCEP.Text) 'CEP
            strSQL = strSQL & "," & crtTexto(txtDDI.Text) 'DDI
            strSQL = strSQL & "," & crtTexto(txtPais.Text) 'Pais
            strSQL = strSQL & "," & crtTexto(txtDDD.Text) 'DDD
            strSQL = strSQL & "," & crtTexto(txtTelefone.Text) 'Telefone
            strSQL = strSQL & "," & crtTexto(txtFax.Text) 'Fax
            strSQL = strSQL & "," & crtTexto(txtEmail.Text) 'e-mail
            strSQL = strSQL & "," & crtTexto(txtContato.Text) 'Contato
            strSQL = strSQL & "," & crtTexto(txtCNPJ.Text) 'CNPJ
            strSQL = strSQL & "," & crtBooleano(chkMalaDireta.Checked) 'Mala_Direta
            strSQL = strSQL & "," & crtTexto(txtObservacao.Text) 'OBS
            strSQL = strSQL & "," & crtTexto(txtIE.Text) 'IE
            strSQL = strSQL & "," & crtTexto(txtWWW.Text) 'WWW
            strSQL = strSQL & "," & crtTexto(txtPlano1.Text) 'Plano1
            strSQL = strSQL & "," & crtTexto(txtPlano2.Text) 'Plano2
            ' City and state are each sent twice: once as the combo's display text and once as its
            ' IBGE code value.
            strSQL = strSQL & "," & crtTexto(cbCidade.SelectedValue) 'combo IBGE com Códigos de cidade
            strSQL = strSQL & "," & crtTexto(cbEstado.SelectedValue) 'combo IBGE com Códigos de UF
            strSQL = strSQL & "," & crtTexto(txtNumero.Text) 'Número
            strSQL = strSQL & "," & crtTexto(txtComplemento.Text) 'Complemento

            If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, strSQL, Configuracoes.Config.TemWEB) Then
                InserirRegistro = True
            Else
                InserirRegistro = False
                Exit Function
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' The argument order differs from the insert call. The name comes first, followed by the
    ''' current time, the operator and the address fields. The supplier code, formatted as a number,
    ''' comes after WWW and identifies the row to update.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        'atualiza o registro de acordo com os dados preenchidos
        UpdateRegistro = False
        Try
            Dim strSQL As String = "Execute Fornecedores_Update_Registro "
            strSQL = strSQL & crtTexto(txtNomeFornecedor.Text) 'Nome Fornecedor
            strSQL = strSQL & "," & crtData(Now) 'Data_Ult_Atual
            strSQL = strSQL & "," & crtTexto(Configuracoes.Config.ConfigUsuarioNome) 'Última_Alteração Por
            strSQL = strSQL & "," & crtTexto(txtEndereco.Text) 'Endereco
            strSQL = strSQL & "," & crtTexto(txtBairro.Text) 'Bairro
            strSQL = strSQL & "," & crtTexto(cbCidade.Text) 'Cidade
            strSQL = strSQL & "," & crtTexto(cbEstado.Text) 'Estado
            strSQL = strSQL & "," & crtTexto(txtCEP.Text) 'CEP
            strSQL = strSQL & "," & crtTexto(txtDDI.Text) 'DDI
            strSQL = strSQL & "," & crtTexto(txtPais.Text) 'Pais
            strSQL = strSQL & "," & crtTexto(txtDDD.Text) 'DDD
            strSQL = strSQL & "," & crtTexto(txtTelefone.Text) 'Telefone
            strSQL = strSQL & "," & crtTexto(txtFax.Text) 'Fax
            strSQL = strSQL & "," & crtTexto(txtEmail.Text) 'e-mail
            strSQL = strSQL & "," & crtTexto(txtContato.Text) 'Contato
            strSQL = strSQL & "," & crtTexto(txtCNPJ.Text) 'CNPJ
            strSQL = strSQL & "," & crtBooleano(chkMalaDireta.Checked) 'Mala_Direta
            strSQL = strSQL & "," & crtTexto(txtObservacao.Text) 'OBS
            strSQL = strSQL & "," & crtTexto(txtIE.Text) 'IE
            strSQL = strSQL & "," & crtTexto(txtWWW.Text) 'WWW
            strSQL = strSQL & "," & crtNumero(txtCodigoFornecedor.Text)
            strSQL = strSQL & "," & crtTexto(txtPlano1.Text) 'Plano1
            strSQL = strSQL & "," & crtTexto(txtPlano2.Text) 'Plano2
            strSQL = strSQL & "," & crtTexto(cbCidade.SelectedValue) 'combo IBGE com Códigos de cidade
            strSQL = strSQL & "," & crtTexto(cbEstado.SelectedValue) 'combo IBGE com Códigos de UF
            strSQL = strSQL & "," & crtTexto(txtNumero.Text) 'Número
            strSQL = strSQL & "," & crtTexto(txtComplemento.Text) 'Complemento

            If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, strSQL, Configuracoes.Config.TemWEB) Then
                UpdateRegistro = True
            Else
                UpdateRegistro = False
                Exit Function
            End If

            ' When the trimmed name differs from the name originally loaded, the Estoque rows that
            ' referenced the old name are renamed to match. For example, "Alfa" renamed to "Alfa
            ' Ltda" updates every Estoque row whose Fornecedor is "Alfa". "Alfa " compared with
            ' "Alfa" counts as unchanged.
            If Trim(txtNomeFornecedor.Text) <> Trim(txtNomeOriginal.Text) Then
                If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoDados, "UPDATE [Estoque] SET [Fornecedor] = " & crtTexto(txtNomeFornecedor.Text) & " WHERE [Fornecedor] = " & crtTexto(txtNomeOriginal.Text), Configuracoes.Config.TemWEB) Then
                    ' A failure here only shows a message. The supplier update itself already
                    ' succeeded, so the result stays True.
                    MsgBox("Erro ao atualizar o nome do fornecedor no cadastro de produtos !", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                End If
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
End Class
