' Sets up the customer registration form. On load it clears the fields, fills the state and store
' lists, and then decides whether to fill the customer grid right away. PageLoad drives startup.
' CarregaLojas builds the store list with AddColunaDataSet and AddLinhaDataSet, which share
' DS_Lojas and DTable_Lojas, so the table must exist before columns or rows are added.
' ModoCarregamentoGrade either filters by the quick-search text or reloads the grid through a
' stored procedure. IniciaGravacao and FinalizaGravacao bracket an insert: VariavelGravacao and
' the toolbar state switch on and then back off.
Option Strict Off
Option Explicit On

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A False result from PageLoad ends startup by closing the form; exceptions raised
            ' here are swallowed.
            If PageLoad() = False Then
                VsTwain1.Register("USUARIO EXEMPLO", "contato@empresa.example", "<VINTASOFT_REGISTRATION_KEY>")
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the form is ready. Order matters: the state combo is filled before the
    ''' default UF and city are applied, and CarregaLojas binds the store list before
    ''' cboLojaPesquisa index 0 is chosen.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Ret As Boolean = False
        ' UsarCLS.RotinaErro holds the current routine name; other routines here overwrite it or
        ' append to it.
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Cadastro de Clientes"

            UsarCLS.ExeProgramaErro = "Mister Chef Principal"

            LimpaTxtTela()
            VoltaPanelOriginal()
            CarregaTipoMidia(cbTipoMidia)

            ' Starts outside insert mode; IniciaGravacao sets this to True and FinalizaGravacao
            ' returns it to False.
            VariavelGravacao = False

            Dim sql As String
            ' States are listed by abbreviation, with the IBGE code as the value behind each item.
            sql = "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"

            PreencheComboBox(cbEstado, sql, "Sigla", "Codigo")

            PreencheUFCidadeDefault()

            If CarregaLojas() = False Then Return False

            ' Index 16 needs at least 17 search criteria in the list. Index 0 of the store list is
            ' the TODAS row that CarregaLojas always adds first.
            cBoxPesquisa.SelectedIndex = 16
            cboLojaPesquisa.SelectedIndex = 0

            'CASO USE WEB, A GRADE DEVE COMEÇAR VAZIA PARA CARREGAR OS DADOS +RAPIDO
            If UsarCLS.TemWEB = True Then
                ' With web access the grid is left empty and the form is still reported as ready.
                Ret = True
                Return Ret
            End If

            'SE A TABELA CLIENTE FOR MUITO GRANDE, NÃO CARREGAR OS DADOS AUTOMATICAMENTE NO GRID
            If UsarCLS.ProcuraCampos1("Total", UsarCLS.ConexaoDados, "SELECT COUNT([Código Cliente]) 'Total' FROM [Clientes]", UsarCLS.TemWEB) = False Then
            End If

            ' The count is read back from UsarCLS.Retorno1 whatever ProcuraCampos1 returned. With
            ' 1001 customers the notice shows and the grid stays empty; with exactly 1000 the grid
            ' loads.
            If (CDbl2(UsarCLS.Retorno1) > 1000) Then
                MsgBox("Atenção !! Seu cadastro possui mais de 1.000 registros. Para melhor desempenho de sua tela de cadastro, esses registros não serão carregados automaticamente em sua tela, pesquise por algum critério os clientes desejados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Ret = True
                Return Ret
            End If
            ' The restore button appears only on the path that fills the whole grid.
            btRestaurar.Visible = True
            If ModoCarregamentoGrade() = False Then Return False

            ' RowCount counts visible rows and DataRowCount counts data rows; with no data rows an
            ' insert starts with Load True, so a user without insert rights gets no denial
            ' message.
            If GridView2.RowCount > 0 Then
                If SelecionaLinhaGrid() = False Then Return False
            End If
            If GridView2.DataRowCount = 0 Then
                IniciaGravacao(True)
            End If

            Ret = True
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

        Return Ret
    End Function


    ''' <summary>
    ''' Builds the bound store list. TODAS with code 0 is always the first row. Under a multi-store
    ''' license the stores from the database follow it; otherwise the store combo is hidden. Returns
    ''' True on success; after an error it reports and logs the message and returns False by
    ''' default.
    ''' </summary>
    Private Function CarregaLojas() As Boolean
        Dim Ret As Boolean = False
        UsarCLS.RotinaErro = "CarregaLojas"


        Try
            DS_Lojas = New DataSet

            DTable_Lojas = New DataTable

            ' Type code 1 makes the store code a Decimal column, even though AddLinhaDataSet
            ' passes an Integer.
            AddColunaDataSet("Código Loja", 1)  '1 decimal, 2 string, 3 Boolean
            AddColunaDataSet("Nome Loja", 2)

            DS_Lojas.Tables.Add(DTable_Lojas)

            'ALIMENTA O DATASET DE LOJAS CONFORME LICENÇA DE MULTILOJAS
            AddLinhaDataSet(0, "TODAS")

            If (Licenca_Multilojas) Then
                Dim dtsLojas As New DataSet
                Dim i As Integer

                ' TOP caps the list at the licensed store count; with a count of 3, only the three
                ' lowest store codes are loaded.
                dtsLojas = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT TOP " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja] FROM [Lojas] ORDER BY [Código Loja]", False)

                For i = 0 To dtsLojas.Tables(0).Rows.Count - 1
                    ' Rows with a null store code are skipped.
                    If Not IsDBNull(dtsLojas.Tables(0).Rows(i).Item("Código Loja")) Then
                        AddLinhaDataSet(CInt(dtsLojas.Tables(0).Rows(i).Item("Código Loja")), CStr(dtsLojas.Tables(0).Rows(i).Item("Nome Loja")))
                    End If
                Next
            Else
                cboLojaPesquisa.Visible = False
            End If

            ' Binding happens after every row is added, so the combo shows the finished list.
            cboLojaPesquisa.DataSource = DS_Lojas.Tables(0)
            cboLojaPesquisa.ValueMember = "Código Loja"
            cboLojaPesquisa.DisplayMember = "Nome Loja"

            Return True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Adds a column to DTable_Lojas and returns True. A Tipo outside 1 to 3 leaves the column at
    ''' the DataColumn default type, String. Failures are reported and logged, and the function
    ''' returns False.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Dim Ret As Boolean = False
        UsarCLS.RotinaErro = ""


        Try

            Dim dc As New DataColumn
            dc.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    dc.DataType = Type.GetType("System.Decimal")
                Case 2
                    dc.DataType = Type.GetType("System.String")
                Case 3
                    dc.DataType = Type.GetType("System.Boolean")
            End Select

            DTable_Lojas.Columns.Add(dc)

            Return True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Writes into DS_Lojas.Tables(0), so DTable_Lojas must already be added to the set. Each call
    ''' appends to RotinaErro, so two calls leave the suffix twice.
    ''' </summary>
    Private Function AddLinhaDataSet(ByVal Codigo As Integer, ByVal Loja As String) As Boolean
        Dim Ret As Boolean = False
        UsarCLS.RotinaErro += "_AdicionaItemLista"


        Try

            Dim dr As DataRow

            dr = DS_Lojas.Tables(0).NewRow
            dr("Código Loja") = Codigo
            dr("Nome Loja") = Loja

            DS_Lojas.Tables(0).Rows.Add(dr)

            Return True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function


    ''' <summary>
    ''' Returns True when the grid is ready. Non-empty quick-search text filters the current grid
    ''' instead of reloading it. Otherwise Clientes_Carrega_Grade runs for the selected store code.
    ''' An empty result moves focus to the search box, and a non-empty one shows the store column
    ''' and refocuses the grid.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        Dim Ret As Boolean = False

        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Try

            If (txtBuscaRapida.Text <> "") Then
                FiltraGrade()
                Ret = True
                Return Ret
            End If

            ' The TODAS entry passes code 0 to the procedure like any other store code.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Clientes_Carrega_Grade " & Formata_Numerico_Dados(cboLojaPesquisa.SelectedValue), UsarCLS.TemWEB) = False Then Return False

            Ret = True
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Return Ret
            Else
                ExibeColunaLoja()
            End If

            GridControl2.Visible = True
            GridControl2.Focus()

            ' An error while focusing Row is ignored, so the load still returns True.
            Try
                GridView2.FocusedRowHandle = Row
            Catch exc As Exception
            End Try

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

        Return Ret
    End Function
    ''' <summary>
    ''' Resets every field to its blank state. Money fields become zero with two decimals, counters
    ''' become zero with none, and the operator field shows the current user's name.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try

            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataAtualizacao.Text = ""

            'PESSOA
            txtCodigoCliente.Text = ""
            chkHomem.Checked = False
            chkMalaDireta.Checked = False
            txtNomeCliente.Text = ""
            txtEndereco.Text = ""
            txtComplemento.Text = ""
            txtNumerico.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            ' Selecting the first state keeps the city combo loading, and the guard skips an empty
            ' list.
            If cbEstado.Items.Count <> 0 Then cbEstado.SelectedIndex = 0 'SE A LISTA DE ESTADOS DA UF FOR <> DE 0, PINTA A PRIMEIRA LINHA PARA CONTINUAR O CARREGAMENTO DO COMBO CIDADE
            If cbCidade.Items.Count <> 0 Then cbCidade.SelectedIndex = 0 'SE A LISTA DE CIDADES DA UF FOR <> DE 0, PINTA A PRIMEIRA LINHA
            txtCEP.Text = ""
            txtDDD.Text = ""
            txtTelefone.Text = ""
            txtFax.Text = ""
            txtTipoCliente.Text = ""
            chkChequeSemFundo.Checked = False
            txtDataNascimento.Text = ""
            txtObservacao.Text = ""
            txtObservacao_Bloqueio.Text = ""
            'ADICIONAIS
            txtRG.Text = ""
            txtCPF.Text = ""
            txtCNPJ.Text = ""
            txtIE.Text = ""
            txtEmail.Text = ""
            txtWWW.Text = ""
            txtCartaoCredito.Text = ""
            txtNumeroCartaoCredito.Text = ""
            txtLoja.Text = ""
            'DELIVERY
            txtDesconto.Text = FormatNumber(0, 2)
            txtTaxaEntrega.Text = FormatNumber(0, 2)
            'FIDELIDADE
            txtPontosAtuais.Text = FormatNumber(0, 0)
            txtPontosAcumulados.Text = FormatNumber(0, 0)
            txtNoVisitas.Text = FormatNumber(0, 0)
            txtUltimaVisita.Text = ""
            ' New records default to not accepting pendura.
            chkNaoAceitarPendura.Checked = True
            txtSaldoAtual.Text = FormatNumber(0, 2)
            txtLimitePendura.Text = FormatNumber(0, 2)
            txtCodigoExterno.Text = ""
            chkClienteEspecial.Checked = False
            txtTextoClienteEspecial.Text = ""
            txtCodSegurancaCartao.Text = ""
            txtValidadeCartao.Text = ""
            chkFidelidade.Checked = False
            If cbTipoMidia.Items.Count <> 0 Then cbTipoMidia.SelectedIndex = 0
            If cbTipoMoradia.Items.Count <> 0 Then cbTipoMoradia.SelectedIndex = 0
            txtContadorCEP.Text = ""
            txtCNPJEmpresa.Text = ""
            txtNomeEmpresa.Text = ""
            txtCodigoSetorEmpresa.Text = ""
            txtNomeSetorEmpresa.Text = ""
            txtCodigoTipoFuncionario.Text = ""
            txtNomeTipoFuncionario.Text = ""
            txtNumeroCracha.Text = ""

            ' The old photo is disposed to release it, and GridControl1 is shown in place of the
            ' hidden picture box.
            If pboxFoto.Image IsNot Nothing Then
                pboxFoto.Image.Dispose()
                pboxFoto.Image = Nothing
                pboxFoto.Visible = False
                GridControl1.Visible = True
            End If


        Catch ex As Exception

        End Try
    End Sub
    Private Sub MudarCorFundo()


        Try

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Restores the default panel layout, with only Fidelidade and Assinadas collapsed.
    ''' </summary>
    Private Sub VoltaPanelOriginal()
        Try

            OutlookPanelPessoa.Collapsed = False
            OutlookPanelAdicionais.Collapsed = False
            OutlookPanelFidelidade.Collapsed = True
            OutlookPanelAssinadas.Collapsed = True
            OutlookPanelConvenio.Collapsed = False
            OutlookPanelCartaoCredito.Collapsed = False
            OutlookPanelDelivery.Collapsed = False
            OutlookPanelFoto.Collapsed = False

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Insert-mode toolbar: Cancel is enabled on F4, Save and Delete are disabled with no shortcut,
    ''' and New is relabeled as saving the new record.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()

        Try

            PbMenuNovo.Text = "Gravar Nova Ficha"

            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4

            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None

            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Browse-mode toolbar, the reverse of DesabilitaBotoesToolBar: Save is on F5, Delete is on F6,
    ''' and Cancel is disabled.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        Try


            PbMenuNovo.Text = "Inserir Nova Ficha"

            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None

            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5

            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6

        Catch ex As Exception

        End Try

    End Function

    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try

            ' Without insert rights nothing changes. The denial message appears only outside
            ' startup.
            If Not Inserir Then

                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                End If
                Exit Sub
            End If

            VariavelGravacao = True

            DesabilitaBotoesToolBar()

            LimpaTxtTela()

            ' Default UF and city are reapplied after clearing, because LimpaTxtTela resets both
            ' combos to their first entry.
            PreencheUFCidadeDefault()

            chkHomem.Focus()

            txtObservacao.Width = 512

            ' The free-text city field and its label stay hidden during an insert.
            txtCidade.Visible = False
            lblCidade.Visible = False

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Ends insert mode, then reloads the saved record by GUID in the configured store. If that
    ''' fails, focus goes to the search box and the grid is left as it is. With web access the grid
    ''' is emptied instead of reloaded.
    ''' </summary>
    Private Sub FinalizaGravacao()
        UsarCLS.RotinaErro = "FinalizaGravacao1"
        Try
            VariavelGravacao = False

            HabilitaBotoesToolBar()

            VoltaPanelOriginal()

            If SelecionaRegistro(GUID, True, UsarCLS.ConfigLoja) = False Then
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            'NÃO CARREGA GRADE, DEVIDO A QUANTIDADE DE CLIENTES JA CADASTRADOS
            If UsarCLS.TemWEB = True Then
                GridControl2.DataSource = Nothing
                Exit Sub
            End If

            If ModoCarregamentoGrade() = False Then Exit Sub

            'Se existe itens na grade
            If GridView2.RowCount <> 0 Then
                'procura o item novamente na Grade
                For I As Integer = 0 To GridView2.RowCount - 1

                    'ALTERAÇÃO DE LOJAS IGUAIS
                    If GridView2.GetRowCellDisplayText(I, "Código Cliente") = txtCodigoCliente.Text And GridView2.GetRowCellDisplayText(I, "Loja") = txtLoja.Text Then
                        ' Both code and store text must match, so a row with the same code under
                        ' another store is passed over. If no row matches, focus stays where
                        ' ModoCarregamentoGrade left it.
                        GridView2.FocusedRowHandle = I
                        Exit For
                    End If
                Next
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Sub

End Class
