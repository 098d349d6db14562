' Sets up the customer registration form on load and switches it between browsing and entering a
' new record. On load, PageLoad clears the fields and fills the state, region, day, year and store
' combos. Unless Config.TemWEB is set, it then builds a comma-separated list of the user's stores
' in ListaLojas, counts the customers in those stores, and loads the grid only when the count is
' at most 1000. ModoCarregamentoGrade either filters by the quick-search text or runs
' Clientes_Carrega_Grade with the selected store, the user code and ListaLojas. IniciaGravacao and
' FinalizaGravacao open and close new-record entry through VariavelGravacao, the toolbar state and
' the field layout, and FinalizaGravacao then reloads the grid and refocuses the saved customer.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When PageLoad reports failure the form closes itself; any exception raised here is
    ''' swallowed, so the Load event never passes one on.
    ''' </summary>
    Private Sub FRM_Cadastro_Clientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step it reaches succeeds; a failure in CarregaLojas,
    ''' ModoCarregamentoGrade or SelecionaLinhaGrid, or a caught exception shown in a message box,
    ''' leaves the default False and the Load handler closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try
            ' Set first so that error messages raised by later steps are labelled with this screen
            ' and program.
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Clientes"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            '**************************
            '---------------- INICIA CONFIG TELA ----------------
            '**************************
            LimpaTxtTela()
            VoltaPanelOriginal()

            Dim Lista_Dia As New ArrayList
            Dim Lista_Ano As New ArrayList
            Dim SQL_Leitor As String
            Dim Conn_Leitor As SqlClient.SqlConnection
            Dim Comando_Leitor As SqlClient.SqlCommand
            Dim Leitor As SqlClient.SqlDataReader
            Dim Ld As Integer
            Dim SQL_ComboBox As String

            ' Without the order/quote license the addresses button and its panel are hidden.
            If Not Config.Licenca_PedidoOrcamento Then
                BloqueiaMenu(btnCadastroEnderecos)
                OutlookPanelEnderecos.Visible = False
            End If


            ''MIDIA
            CarregaTipoMidia(cbTipoMidia)

            ' False marks browsing mode; IniciaGravacao sets it to True while a new record is
            ' being entered.
            VariavelGravacao = False

            ''Popula Combo de Estados
            SQL_ComboBox = "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"

            ' The combo displays the UF abbreviation while its value is the IBGE code.
            PreencheComboBox(cbEstado, SQL_ComboBox, "Sigla", "Codigo")

            ' Called only after cbEstado has been populated by the line above.
            PreencheUFCidadeDefault()


            '''**************************
            '''---------------- FINALIZA CONFIG TELA ----------------
            '''**************************



            If Not CarregaLojas() Then
                Return False
            End If

            ' Index 0 of the store combo is the "TODAS" row with code 0, which CarregaLojas always
            ' inserts first.
            cBoxPesquisa.SelectedIndex = 16
            cboLojaPesquisa.SelectedIndex = 0

            ''Popula Combo de Regiões
            SQL_ComboBox = "SELECT Codigo_Regiao, Nome_regiao FROM [Regiao_Cadastro] ORDER BY [NOME_REGIAO]"

            PreencheComboBox(cbRegiao, SQL_ComboBox, "Nome_regiao", "Codigo_Regiao")

            ' The region is selected only if the query returned rows, because setting index 0 on
            ' an empty combo throws.
            If cbRegiao.Items.Count > 0 Then
                cbRegiao.SelectedIndex = 0
            End If

            'DIA
            Lista_Dia.Add("")
            ' The day list starts with an empty entry so index 0 means no day is chosen; index 5
            ' holds "5".
            For Ld = 1 To 31
                Lista_Dia.Add(Convert.ToString(Ld))
            Next
            cbDia.DataSource = Lista_Dia
            cbDia.SelectedIndex = 0

            'ANO

            Lista_Ano.Add("")
            ' Covers the current year and the 90 years before it, 91 entries after the blank; if
            ' the current year is Y, index 1 is Y-90 and index 91 is Y.
            For Ld = Now.Year - 90 To Now.Year
                Lista_Ano.Add(Convert.ToString(Ld))
            Next
            cbAno.DataSource = Lista_Ano
            cbAno.SelectedIndex = 0
            ' With TemWEB set, the store list, the record count check and the grid load are all
            ' skipped, and the load still succeeds.
            If Config.TemWEB = True Then
                Return True
            End If
            'MONTAR A LISTA DE LOJAS PERMITIDAS COM VIRGULA --- COMEÇO

            ListaLojas = String.Empty
            ' Each distinct store linked to the current user is appended with a trailing comma, so
            ' stores 1 and 3 give "1,3,".
            SQL_Leitor = "SELECT DISTINCT loja FROM [Loja_Usuario] WHERE usuario = @usuario ORDER BY [loja]"
            Conn_Leitor = New SqlClient.SqlConnection(Config.ConexaoDados)
            Comando_Leitor = New SqlClient.SqlCommand(SQL_Leitor, Conn_Leitor)
            Comando_Leitor.Parameters.AddWithValue("@usuario", Config.ConfigUsuarioCodigo)
            Conn_Leitor.Open()

            Leitor = Comando_Leitor.ExecuteReader

            While Leitor.Read

                If Not IsDBNull(Leitor("loja")) Then
                    ListaLojas = ListaLojas + (Leitor("loja") & ",")
                End If

            End While
            Leitor.Close()
            Conn_Leitor.Close()
            ' Drops the last character, turning "1,3," into "1,3" for the IN clause below and for
            ' the procedure call in ModoCarregamentoGrade.
            ListaLojas = ListaLojas.Remove(ListaLojas.Length - 1)

            'MONTAR A LISTA DE LOJAS PERMITIDAS COM VIRGULA --- FIM

            'TRAVA DO NOVO CADASTRO
            FuncoesDados.ComCLS.ProcuraCampos1("Total", Config.ConexaoDados, "SELECT COUNT([Código Cliente]) 'Total' FROM [Clientes] WHERE Loja IN (" & ListaLojas & ")", Config.TemWEB)
            ' With more than 1000 customers in the user's stores the grid is left unloaded and the
            ' user must search instead; exactly 1000 still loads, and either way the load
            ' succeeds.
            If CDbl2(ComCLS.Retorno1) > 1000 Then
                MsgBox("Atenção !! Seu cadastro possui mais de 1.000 registros. Para melhor desempenho de sua tela de cadastro, esses registros não serão carregados automaticamente em sua tela, pesquise por algum critério os clientes desejados !", MsgBoxStyle.Information, Config.paf_nome)
                Return True
            End If

            ' The restore button is shown only on this automatic-load path.
            btRestaurar.Visible = True
            If Not ModoCarregamentoGrade() Then
                Return False
            End If

            If GridView2.RowCount > 0 Then
                If Not SelecionaLinhaGrid() Then
                    Return False
                End If
            End If

            ' With no data rows the form opens directly in new-record mode; passing True makes a
            ' user without insert permission get no message.
            If GridView2.DataRowCount = 0 Then
                IniciaGravacao(True)
            End If


            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Builds DS_Lojas with a single code/name table that feeds cboLojaPesquisa. The first row is
    ''' code 0 "TODAS". Under the multi-store license it is followed by up to
    ''' Licenca_Multilojas_QTDE stores linked to the current user, ordered by code. Without that
    ''' license the combo is hidden but still bound to the single TODAS row.
    ''' </summary>
    Private Function CarregaLojas() As Boolean
        CarregaLojas = False
        Dim DSet As DataSet
        Dim Ld As Integer
        Try
            'MONTA DATATABLE
            DS_Lojas = New DataSet
            DTable_Lojas = New DataTable

            ' Type 1 makes the code column Decimal and type 2 makes the name column String.
            AddColunaDataSet("Código Loja", 1)
            AddColunaDataSet("Nome Loja", 2)

            ' The table must be in DS_Lojas before AddLinhaDataSet runs, since that method reaches
            ' it through DS_Lojas.Tables(0).
            DS_Lojas.Tables.Add(DTable_Lojas)

            'INSERE PRIMEIRA LINHA => TOTAL
            AddLinhaDataSet(0, "TODAS")

            If Licenca_Multilojas = True Then
                DSet = New DataSet
                DSet = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT DISTINCT TOP " & Licenca_Multilojas_QTDE & " [Código Loja], [Nome Loja] FROM [Lojas] JOIN [Loja_Usuario] ON [Lojas].[Código Loja]=[Loja_Usuario].Loja AND [Loja_Usuario].usuario = " & Config.ConfigUsuarioCodigo & " ORDER BY [Código Loja]", False, True)

                For Ld = 0 To DSet.Tables(0).Rows.Count - 1

                    ' Rows with a null store code are skipped.
                    If Not IsDBNull(DSet.Tables(0).Rows(Ld)("Código Loja")) Then
                        AddLinhaDataSet(DSet.Tables(0).Rows(Ld)("Código Loja"), DSet.Tables(0).Rows(Ld)("Nome Loja"))
                    End If

                Next
            Else
                cboLojaPesquisa.Visible = False
            End If

            ''PREENCHE COMBO
            cboLojaPesquisa.DataSource = DS_Lojas.Tables(0)
            cboLojaPesquisa.ValueMember = "Código Loja"
            cboLojaPesquisa.DisplayMember = "Nome Loja"


            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Adds a column to DTable_Lojas, which must already exist. Tipo 1, 2 and 3 give Decimal,
    ''' String and Boolean; any other value keeps the DataColumn default of String. Returns True on
    ''' success; on error it reports and logs, then returns False.
    ''' </summary>
    Private Function AddColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        AddColunaDataSet = False
        Try
            Dim DCol As New DataColumn
            DCol.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    DCol.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    DCol.DataType = System.Type.GetType("System.String")
                Case 3
                    DCol.DataType = System.Type.GetType("system.Boolean")
            End Select

            DTable_Lojas.Columns.Add(DCol)

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The Integer code is stored in the Decimal "Código Loja" column, so 0 for TODAS becomes 0D.
    ''' </summary>
    Private Function AddLinhaDataSet(ByVal Codigo As Integer, ByVal Loja As String) As Boolean
        AddLinhaDataSet = False
        Try
            Dim DRow As DataRow = DS_Lojas.Tables(0).NewRow
            DRow("Código Loja") = Codigo
            DRow("Nome Loja") = Loja

            DS_Lojas.Tables(0).Rows.Add(DRow)

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' With quick-search text present, FiltraGrade runs and True is returned at once, skipping the
    ''' rest. Otherwise the stored procedure fills GridControl2, using the selected store value (0
    ''' for TODAS) formatted as a number. The result is True once the grid loads, even when it then
    ''' has no rows, in which case focus moves to the search box.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            Else
                If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Clientes_Carrega_Grade " & Formata_Numerico_Dados(CStr(cboLojaPesquisa.SelectedValue)) & ", " & Config.ConfigUsuarioCodigo & ",'" & ListaLojas & "'", Config.TemWEB) Then
                    Return False
                End If
                ModoCarregamentoGrade = True

            End If

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            ExibeColunaLoja()

            GridControl2.Visible = True
            GridControl2.Focus()

            Try
                ' Restores the previously focused row; the inner Try ignores a handle that no
                ' longer fits the reloaded grid.
                GridView2.FocusedRowHandle = Row
            Catch ex As Exception
            End Try

            ' Browsing layout: the observation field is narrowed to 256 and the city/IBGE controls
            ' are shown. IniciaGravacao widens the field to 512 and hides them.
            txtObservacao.Width = 256
            txtCidade.Visible = True
            lblCidade.Text = "IBGE Município"
            lblCidade.ForeColor = Color.Black
            lblCidade.Visible = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets every entry field to blank or zero, puts the current user's name in the operator
    ''' field and leaves "do not accept credit" checked. Errors are swallowed.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtOperador.Text = Config.ConfigUsuarioNome
            txtDataAtualizacao.Text = ""

            txtCodigoCliente.Text = ""
            chkHomem.Checked = False
            chkMalaDireta.Checked = False

            txtNomeCliente.Text = ""
            txtEndereco.Text = ""
            txtComplemento.Text = ""
            txtNumerico.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""

            ' Combos are reset to their first item only when they have items, because index 0 on
            ' an empty ComboBox throws.
            If cbEstado.Items.Count <> 0 Then
                cbEstado.SelectedIndex = 0
            End If

            If cbCidade.Items.Count <> 0 Then
                cbCidade.SelectedIndex = 0
            End If

            txtCEP.Text = ""

            txtDDD.Text = ""
            txtTelefone.Text = ""

            txtFax.Text = ""


            txtTipoCliente.Text = ""

            chkChequeSemFundo.Checked = False

            ' -1 leaves the date parts with nothing selected rather than on the first item.
            cbDia.SelectedIndex = -1
            cbMes.SelectedIndex = -1
            cbAno.SelectedIndex = -1

            txtDDDCelular.Text = ""
            txtTelefoneCelular.Text = ""

            txtDDDComercial.Text = ""
            txtTelefoneComercial.Text = ""

            txtDDDFax.Text = ""
            txtEmailAlternativo.Text = ""

            txtTelefone.Text = ""
            cbRegiao.SelectedIndex = -1
            txtFax.Text = ""
            txtContato.Text = ""
            txtObservacao.Text = ""
            txtObservacao_Bloqueio.Text = ""
            txtRG.Text = ""
            txtCPF.Text = ""
            txtCNPJ.Text = ""
            txtIE.Text = ""
            txtEmail.Text = ""
            txtWWW.Text = ""
            txtCartaoCredito.Text = ""
            txtNumeroCartaoCredito.Text = ""
            txtLoja.Text = ""
            txtDesconto.Text = FormatNumber(0, 2)
            txtTaxaEntrega.Text = FormatNumber(0, 2)
            txtPontosAtuais.Text = FormatNumber(0, 0)
            txtPontosAcumulados.Text = FormatNumber(0, 0)
            txtNoVisitas.Text = FormatNumber(0, 0)
            txtUltimaVisita.Text = ""

            chkNaoAceitarPendura.Checked = True
            txtSaldoAtual.Text = FormatNumber(0, 2)
            txtLimitePendura.Text = FormatNumber(0, 2)
            txtCodigoExterno.Text = ""
            chkClienteEspecial.Checked = False
            txtTextoClienteEspecial.Text = ""
            txtCodSegurancaCartao.Text = ""
            txtValidadeCartao.Text = ""
            chkFidelidade.Checked = False

            If cbTipoMidia.Items.Count <> 0 Then
                cbTipoMidia.SelectedIndex = 0
            End If

            If cbTipoMoradia.Items.Count <> 0 Then
                cbTipoMoradia.SelectedIndex = 0
            End If


            txtContadorCEP.Text = ""

            'NOVO CAMPO - CNPJ E NOME EMPRESA --QUANDO NECESSÁRIO NO CADASTRO
            txtCNPJEmpresa.Text = ""
            txtNomeEmpresa.Text = ""
            'NOVO CAMPO - CÓDIGO E NOME SETOR EMPRESA --QUANDO NECESSÁRIO NO CADASTRO
            txtCodigoSetorEmpresa.Text = ""
            txtNomeSetorEmpresa.Text = ""
            txtCodigoTipoFuncionario.Text = ""
            txtNomeTipoFuncionario.Text = ""
            txtNumeroCracha.Text = ""

            'APARECE DA FOTOOOOO ---- TIRA QUANDO FOR REGISTRO NOVO
            If Not pboxFoto.Image Is Nothing Then
                pboxFoto.Image.Dispose()
                pboxFoto.Image = Nothing
                pboxFoto.Visible = False
                GridControl1.Visible = True
            End If

            cbCPFNota.SelectedIndex = -1

            'CAMPO TIME TORCEDOR
            txtNomeTimeFutebol.Text = ""

            gridControlEnderecos.DataSource = Nothing

        Catch ex As Exception
        End Try
    End Sub

#Region "Habilita Desabilita Tela"

    Private Sub MudarCorFundo()
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Restores the default panel layout: Fidelidade and Assinadas collapsed, all other listed
    ''' panels expanded.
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

#End Region

    ''' <summary>
    ''' Entry mode: the New button is captioned to save the new record, and Cancel is enabled on F4.
    ''' Save and Delete are disabled with their shortcuts cleared so F5 and F6 do nothing.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"

            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F4)

            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)


            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)


        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Browsing mode, the reverse of DesabilitaBotoesToolBar: Cancel is disabled, Save gets F5 and
    ''' Delete gets F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"

            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)

            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F5)

            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F6)


        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Load is True when called from form load; a user without the Inserir permission then exits
    ''' silently instead of seeing "Acesso negado!".
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        'Cria Novo Cliente/Fornecedor
        Try
            If Not Inserir Then
                If Not Load Then
                    MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                End If
                Exit Sub
            End If

            VariavelGravacao = True

            ''***************************
            ''----------- INICIA CONFIG TELA ----------
            ''***************************

            '       Habilita Desabilita Icones

            DesabilitaBotoesToolBar()

            '       Limpa Caixas de Texto

            LimpaTxtTela()
            ' Runs after LimpaTxtTela so the UF/city defaults replace the first-item selection
            ' that LimpaTxtTela made.
            PreencheUFCidadeDefault()


            chkHomem.Focus()

            txtObservacao.Width = 512
            txtCidade.Visible = False
            lblCidade.Visible = False

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns to browsing mode after saving. If SelecionaRegistro cannot load the record by GUID
    ''' and store, focus goes to the search box. With TemWEB set, the grid is cleared instead of
    ''' reloaded.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Dim Loop_Finaliza As Integer

        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()
            VoltaPanelOriginal()

            If Not SelecionaRegistro(GUID, True, ClasseFuncoesGerais.ConfigLoja) Then
                txtBuscaRapida.Focus()
                Exit Sub
            Else
                If Config.TemWEB Then
                    GridControl2.DataSource = Nothing
                    Exit Sub
                End If
                If Not ModoCarregamentoGrade() Then Exit Sub
                If GridView2.RowCount <> 0 Then
                    ''Na Finalização, ao invés de selecionar o registro do Codigo Externo, seleciona o novo cadastro ( 11/03/2010 )
                    For Loop_Finaliza = 0 To GridView2.RowCount - 1
                        ' Both the code and the store are compared because the grid can list
                        ' customers from several stores; the first matching row gets focus.
                        If GridView2.GetRowCellDisplayText(Loop_Finaliza, "Código Cliente") = txtCodigoCliente.Text And GridView2.GetRowCellDisplayText(Loop_Finaliza, "Loja") = txtLoja.Text Then
                            GridView2.FocusedRowHandle = Loop_Finaliza
                            Exit For
                        End If
                    Next
                End If

            End If

            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub

End Class
