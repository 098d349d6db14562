' Shows a pick list of registered records of one kind, chosen by TipoTela, and returns the chosen
' row's cell texts to the caller through the public TextoSelecionado fields. The constructor
' stores the kind and the client data. Load, or the caller through the public PageLoad, builds the
' stored-procedure call in SelecaoSQL and the key column in ColumnGrid, and CarregaGrade runs that
' call into GridView2 and lays out the columns for the kind. Double click or Enter on the grid
' calls SelecionaLinhaGrid, which copies cells and closes the form, while Escape or the Fim button
' closes with TextoSelecionado cleared. Quick search, restore and Novo all reload the grid from
' SelecaoSQL, so PageLoad must have set that field before any of them runs.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Util
Imports Util.Texto
Imports ClassesMisterChefNet

Public Class FRM_Lista_de_Itens_Cadastrados

    ''' <summary>
    ''' Handle of the row read by SelecionaLinhaGrid. A negative handle means no data row is
    ''' focused.
    ''' </summary>
    Dim Row As Integer
    ''' <summary>
    ''' Set by the Paint handler once the form has been resized for its kind, so the resize and left
    ''' shift happen a single time per instance.
    ''' </summary>
    Dim Passou As Boolean = False
    ''' <summary>
    ''' True once PageLoad has finished successfully. Load skips PageLoad when this is already True,
    ''' so a caller that ran PageLoad before showing the form does not trigger a second load. The
    ''' single-address branch in PageLoad leaves it False.
    ''' </summary>
    Public abrirTela As Boolean = False
    ''' <summary>
    ''' Every Select Case and If in the form branches on this exact string, so it is case sensitive
    ''' everywhere except in the Paint handler, which compares ToUpper.
    ''' </summary>
    Public TipoTela As String
    ''' <summary>
    ''' Extra argument appended to the procedure call on the first load for every kind except Bairro
    ''' and Endereco. For PlanoContas2, a non-empty value also switches which procedure is called.
    ''' </summary>
    Public Filtro As String
    ''' <summary>
    ''' Main result read by the caller: the focused row's display text in column ColumnGrid, or code
    ''' plus description for the ISS kinds. PageLoad and FechaTela reset it.
    ''' </summary>
    Public TextoSelecionado As String
    ''' <summary>
    ''' TextoSelecionado2 to 8 carry extra cells only for the kinds handled in SelecionaLinhaGrid.
    ''' They are never reset, so for any other kind they keep whatever they held before.
    ''' </summary>
    Public TextoSelecionado2 As String
    Public TextoSelecionado3 As String
    Public TextoSelecionado4 As String
    Public TextoSelecionado5 As String
    Public TextoSelecionado6 As String
    Public TextoSelecionado7 As String
    Public TextoSelecionado8 As String
    ''' <summary>
    ''' Passed to the Loja procedure after conversion by C_boolCampo.
    ''' </summary>
    Public CriterioMultiloja As Boolean
    ''' <summary>
    ''' CodigoCliente and CodigoLojaCliente are used only by the Endereco kind, both for its query
    ''' and for opening the address registration screen.
    ''' </summary>
    Public CodigoCliente As Integer
    Public CodigoLojaCliente As Integer

    ''' <summary>
    ''' Procedure call without the trailing filter argument. Each reload appends its own argument to
    ''' it, and CarregaGrade rewrites it for PlanoContas2.
    ''' </summary>
    Private SelecaoSQL As String
    ''' <summary>
    ''' Field name of the column whose display text becomes TextoSelecionado. CarregaGrade also
    ''' sizes this column for some kinds, so the name must exist in the result set.
    ''' </summary>
    Private ColumnGrid As String
    Public carregarTela As Boolean = True

    ''' <summary>
    ''' Only stores the arguments; no data is read until Load or PageLoad runs. pCriterioMultiloja
    ''' arrives as text and goes through CBool, so it must be text that CBool accepts. The two codes
    ''' are passed to C_numCampo as strings before CInt.
    ''' </summary>
    Sub New(ByVal pTipoTela As String, ByVal pCriterioMultiloja As String, ByVal pCodigoCliente As Integer,
            ByVal pCodigoLojaCliente As Integer, ByVal pFiltro As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TipoTela = pTipoTela
        CriterioMultiloja = CBool(pCriterioMultiloja)
        CodigoCliente = CInt(FuncoesDados.C_numCampo(CStr(pCodigoCliente), False))
        CodigoLojaCliente = CInt(FuncoesDados.C_numCampo(CStr(pCodigoLojaCliente), False))
        ' An empty argument leaves Filtro as Nothing. VB string comparison treats Nothing as
        ' empty, so the later Filtro <> "" tests still see no filter.
        If pFiltro <> "" Then
            Filtro = pFiltro
        End If
    End Sub

    ''' <summary>
    ''' Runs PageLoad unless the caller already did. A False result closes the form at once, whether
    ''' it comes from a load failure, a caught exception or the single-address automatic pick.
    ''' </summary>
    Private Sub FRM_Lista_de_Itens_Cadastrados_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            If abrirTela = False Then
                If Not PageLoad() Then
                    Me.Close()
                    Return
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the query for TipoTela, loads the grid, and decides what to do with the result. An
    ''' empty list opens the matching registration screen, a single address is picked automatically,
    ''' and the Loja list focuses the current store. Returns True only when the form should stay
    ''' open. Errors are reported and logged, and the function then returns its default False.
    ''' </summary>
    Public Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Labels that ClasseFuncoesGerais keeps for error reporting. They are set first so
            ' they apply to any failure below.
            ClasseFuncoesGerais.FormularioProgramaErro = "Lista Itens Cadastrados"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            ' Cleared so that a result from an earlier showing of the same instance is not
            ' returned again.
            TextoSelecionado = ""

            ' Each case sets the key column, the window title and the base procedure call; some
            ' also hide the operations combo or block the Novo button. A TipoTela with no case
            ' here leaves SelecaoSQL and ColumnGrid as they were before the load below.
            Select Case TipoTela
                Case "TipoCliente"
                    ColumnGrid = "Tipo Cliente"
                    Me.Text = ":: Escolha - Tipo Cliente ::"
                    SelecaoSQL = "Execute Clientes_Carrega_Tipo " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

                Case "PlanoContas1"
                    ColumnGrid = "Plano de Contas 1"
                    Me.Text = ":: Escolha - Plano de Contas 1 ::"
                    SelecaoSQL = "Execute Contas_Pagar_Carrega_PlanoContas_1 " & FuncoesDados.Formata_Texto_Dados("TextoNulo")

                Case "PlanoContas2"
                    ColumnGrid = "Plano 2"
                    Me.Text = ":: Escolha - Plano de Contas 2 ::"
                    If Filtro <> "" Then
                        ' A non-empty Filtro selects the _de_plano1 procedure. CarregaGrade later
                        ' rewrites SelecaoSQL to the plain procedure, so any reload lists every
                        ' plan.
                        SelecaoSQL = "Execute Contas_Pagar_Carrega_PlanoContas_2_de_plano1 " & FuncoesDados.Formata_Texto_Dados("TextoNulo")
                    Else
                        SelecaoSQL = "Execute Contas_Pagar_Carrega_PlanoContas_2 " & FuncoesDados.Formata_Texto_Dados("TextoNulo")
                    End If

                ' Fornecedor and Credor run the same procedure and differ here only in their
                ' title. They also share a column layout and the fields they return.
                Case "Fornecedor"
                    ColumnGrid = "Credor"
                    Me.Text = ":: Escolha - Fornecedor ::"
                    SelecaoSQL = "Execute Contas_Pagar_Carrega_Credores " & FuncoesDados.Formata_Texto_Dados("TextoNulo")

                Case "Credor"
                    ColumnGrid = "Credor"
                    Me.Text = ":: Escolha - Credor ::"
                    SelecaoSQL = "Execute Contas_Pagar_Carrega_Credores " & FuncoesDados.Formata_Texto_Dados("TextoNulo")

                Case "Grupo"
                    ColumnGrid = "Grupo"
                    Me.Text = ":: Escolha - Grupo ::"
                    SelecaoSQL = "Execute Produtos_Carrega_Grupos " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

                Case "Subgrupo"
                    ColumnGrid = "Subgrupo"
                    Me.Text = ":: Escolha - Subgrupo ::"
                    SelecaoSQL = "Execute Produtos_Carrega_Subgrupos " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

                Case "Loja"
                    ColumnGrid = "Código Loja"
                    Me.Text = ":: Escolha - Loja ::"
                    ' The Loja call takes three arguments in this order: the license store count,
                    ' the multi-store criterion formatted by C_boolCampo, and the current user
                    ' code. The filter argument is appended after them.
                    SelecaoSQL = "Execute Produtos_Carrega_Lojas " & FuncoesDados.Licenca_Multilojas_QTDE & ", " &
                                 Conversoes.Converters.C_boolCampo(CriterioMultiloja, False) & ", " & Configuracoes.Config.ConfigUsuarioCodigo

                Case "Pontos Franquia"
                    ColumnGrid = "Código Motivo"
                    Me.Text = ":: Classificação Pontos Franquia ::"
                    SelecaoSQL = "Execute Lista_Classificacao_Pontos_Franquia 0"

                Case "CFOP"
                    ColumnGrid = "Código CFOP"
                    Me.Text = ":: Escolha - CFOP ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CFOP 0"

                Case "CFOPEstadual"
                    ColumnGrid = "Código CFOP"
                    Me.Text = ":: Escolha - CFOP ::"
                    SelecaoSQL = "Execute Carrega_CFOP 0"

                Case "CFOPInterestadual"
                    ColumnGrid = "Código CFOP"
                    Me.Text = ":: Escolha - CFOP ::"
                    SelecaoSQL = "Execute Carrega_CFOP 1"

                Case "CST"
                    ColumnGrid = "Código CST"
                    Me.Text = ":: Escolha - CST ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CST 0, 0"

                Case "CSOSN"
                    ColumnGrid = "Código CST"
                    Me.Text = ":: Escolha - CSOSN ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CST 0, 1"

                Case "Bairro"
                    ColumnGrid = "Bairro"
                    Me.Text = ":: Escolha - Bairro ::"
                    ' Bairro hides the operations combo. Its call gets no filter argument appended
                    ' on load or on restore.
                    Me.cboMenuOperacoes.Visibility = BarItemVisibility.Never
                    SelecaoSQL = "Execute Bairros_Carrega_Grade 0"

                Case "Tipo Rua"
                    ColumnGrid = "Tipo"
                    Me.Text = ":: Escolha - Tipo Rua ::"
                    Me.cboMenuOperacoes.Visibility = BarItemVisibility.Never
                    SelecaoSQL = "Execute Clientes_Carrega_Tipo_Rua 0"

                Case "Ambiente"
                    ' Every kind that blocks btnMenuNovo through BloqueiaMenu also lacks a case in
                    ' AbreTelaCadastro.
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "Ambiente"
                    Me.Text = ":: Escolha - Ambiente ::"
                    SelecaoSQL = "Execute Lojas_Seleciona_Ambiente 0"

                Case "Unidade"
                    ColumnGrid = "unidade"
                    Me.Text = ":: Escolha - Unidade ::"
                    SelecaoSQL = "Execute Unidades_Carrega 0"

                Case "CST PIS"
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "Código CST"
                    Me.Text = ":: Escolha - CST PIS ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CST_PIS 0"

                Case "CST COFINS"
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "Código CST"
                    Me.Text = ":: Escolha - CST COFINS ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CST_CONFIS 0"

                Case "CFOP_ENTRADA"
                    ColumnGrid = "Código CFOP"
                    Me.Text = ":: Escolha - CFOP ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CFOP_ENTRADA 0"

                Case "CFOP_ENTRADA_MERC"
                    ColumnGrid = "Código CFOP"
                    Me.Text = ":: Escolha - CFOP ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CFOP_ENTRADA_MERC 0"

                Case "CST PIS ENTRADA"
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "Código CST"
                    Me.Text = ":: Escolha - CST PIS ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CST_PIS_ENTRADA 0"

                Case "CST COFINS ENTRADA"
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "Código CST"
                    Me.Text = ":: Escolha - CST COFINS ::"
                    SelecaoSQL = "Execute Produtos_Carrega_CST_COFINS_ENTRADA 0"

                Case "NCM"
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "NCM"
                    Me.Text = ":: Escolha - NCM ::"
                    SelecaoSQL = "Execute [Produtos_Carrega_NCM] 0"

                Case "NaturezaReceita"
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "CodigoNatureza"
                    Me.Text = ":: Escolha - Natureza da Receita PIS/COFINS ::"
                    SelecaoSQL = "Execute Produtos_Carrega_NaturezaReceita 0"

                Case "CodServicoAbrasf"
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "Codigo"
                    Me.Text = ":: Escolha - Código Serviço Abrasf ::"
                    SelecaoSQL = "Execute [Produtos_Carrega_CodServicoAbrasf] 0"

                Case "IndicadorExigibilidadeISS"
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "Codigo"
                    Me.Text = ":: Escolha - Indicador de Exigibilidade do ISS ::"
                    SelecaoSQL = "Execute [Produtos_Carrega_IndicadorExigibilidadeISS] 0"

                Case "Conta Financeira"
                    Me.cboMenuOperacoes.Visibility = BarItemVisibility.Never
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "CodigoConta"
                    Me.Text = ":: Escolha - Conta Financeira ::"
                    ' Conta Financeira and TimesFutebol pass ComCLS.ConfigLojaPadrao, not the
                    ' ClasseFuncoesGerais.ConfigLoja used by TipoCliente, Grupo and Subgrupo.
                    SelecaoSQL = "Execute Contas_Financeiras_Carrega " & FuncoesDados.Formata_Numerico_Dados(FuncoesDados.ComCLS.ConfigLojaPadrao)

                Case "BancosBacen"
                    Me.cboMenuOperacoes.Visibility = BarItemVisibility.Never
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "Codigo"
                    Me.Text = ":: Escolha - Banco ::"
                    SelecaoSQL = "Execute ContasFinanceiras_Carrega_BancosBacen 0"

                Case "NaturezaOperacaoISSQN"
                    Me.cboMenuOperacoes.Visibility = BarItemVisibility.Never
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "Codigo"
                    Me.Text = ":: Escolha - Natureza Operação de ISSQN ::"
                    SelecaoSQL = "Execute [Produtos_Carrega_NaturezaOperacaoISSQN] 0"

                Case "TimesFutebol"
                    Me.cboMenuOperacoes.Visibility = BarItemVisibility.Never
                    FuncoesDados.BloqueiaMenu(Me.btnMenuNovo)
                    ColumnGrid = "NomeTime"
                    Me.Text = ":: Escolha - Times de Futebol ::"
                    SelecaoSQL = "Execute [TimesFutebol_CarregaGrade] " & FuncoesDados.Formata_Numerico_Dados(FuncoesDados.ComCLS.ConfigLojaPadrao)

                Case "Endereco"
                    ColumnGrid = "Endereco"
                    Me.Text = ":: Escolha - Endereço de Entrega ::"
                    ' Passes the client's store code first and then the client code, each through
                    ' Numero.banco. No filter argument follows.
                    SelecaoSQL = "Execute [Clientes_Endereco_Consulta] " & Numero.banco(CStr(CodigoLojaCliente), False) & ", " & Numero.banco(CStr(CodigoCliente), False) & " "
            End Select

            ' Appends the filter as a final argument for every kind except Bairro and Endereco.
            ' For example, CFOP with a Filtro gives "Execute Produtos_Carrega_CFOP 0," followed by
            ' Filtro as formatted by Util.Texto.banco. A False return here means the load itself
            ' failed, not that it came back empty.
            If Not CarregaGrade(SelecaoSQL & IIf(TipoTela = "Bairro" Or TipoTela = "Endereco", "", "," & Util.Texto.banco(Filtro, 0, False)), True) Then
                Return False
            End If

            ' An empty list opens the registration screen for the kind, and that screen reloads
            ' the grid. PlanoContas2 skips this and stays open empty, and PageLoad still returns
            ' True in both cases.
            If GridView2.RowCount = 0 Then
                If Not TipoTela = "PlanoContas2" Then
                    AbreTelaCadastro()
                End If
            Else
                ' A single address is picked without showing the list: SelecionaLinhaGrid fills
                ' the results and closes the form, and the False return makes Load close it as
                ' well. A caller that ran PageLoad itself gets False here even though
                ' TextoSelecionado holds the address.
                If TipoTela = "Endereco" And GridView2.RowCount = 1 Then
                    abrirTela = False
                    SelecionaLinhaGrid()
                    Return False
                End If
                ' Focuses the row of the current store by comparing Código Loja with ConfigLoja as
                ' numbers through CDblMister. If no row matches, focus stays where the load left
                ' it.
                If TipoTela = "Loja" Then
                    For linha As Integer = 0 To GridView2.DataRowCount - 1
                        If FuncoesDados.CDblMister(GridView2.GetRowCellDisplayText(linha, "Código Loja")) = FuncoesDados.CDblMister(ClasseFuncoesGerais.ConfigLoja) Then
                            GridView2.FocusedRowHandle = linha
                            Exit For
                        End If
                    Next

                End If
            End If

            ' Marks the form as loaded so that a later Load does not run PageLoad again.
            abrirTela = True
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Escape closes through FechaTela, so, as with the Fim button, the caller receives a cleared
    ''' TextoSelecionado.
    ''' </summary>
    Private Sub FRM_Lista_de_Itens_Cadastrados_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
        MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    FechaTela()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancel path. It clears only TextoSelecionado before closing; TextoSelecionado2 to 8 keep
    ''' their values.
    ''' </summary>
    Private Sub FechaTela()
        Try
            TextoSelecionado = ""
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs Selecao into GridControl2 through CarregaGridTotalLocal, then adjusts widths, captions,
    ''' alignment, visibility and grouping for the kind. Returns False only when the load fails or
    ''' an exception is caught. An empty result still returns True, after a no-records message if
    ''' Alerta is True. Every column name used below must match a column the procedure returns, or
    ''' the lookup throws inside the Try and the error is reported.
    ''' </summary>
    Private Function CarregaGrade(ByVal Selecao As String, ByVal Alerta As Boolean) As Boolean
        CarregaGrade = False
        Try
            If Not FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, Selecao, Configuracoes.Config.TemWEB) _
                Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os dados da lista!", 3, Configuracoes.Config.paf_nome)
                Return False
            End If

            ' PlanoContas2 disables quick search and filtering and groups the rows under Plano 1.
            ' Plano 1 ends at width 125, the later of its two width settings.
            If TipoTela = "PlanoContas2" Then
                txtBuscaRapida.Enabled = False
                btFiltrar.Enabled = False
                GridView2.Columns(ColumnGrid).Width = 200
                GridView2.Columns("Plano 1").Width = 75
                GridView2.Columns("Plano 1").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Plano 1").Group()
                GridView2.Columns("Plano 1").Width = 125
                ' Expands the groups when the view reports a single row, so that one group does
                ' not need opening by hand.
                If GridView2.RowCount = 1 Then
                    GridView2.ExpandAllGroups()
                End If
                ' Replaces SelecaoSQL with the plain procedure, so Restaurar and Novo reload every
                ' plan even when the first load used the Plano 1 filter.
                SelecaoSQL = "Execute Contas_Pagar_Carrega_PlanoContas_2 " & FuncoesDados.Formata_Texto_Dados("TextoNulo")
            End If

            If TipoTela = "Loja" Then
                GridView2.Columns(ColumnGrid).Width = 200
                GridView2.Columns("Código Loja").Width = 75
                GridView2.Columns("Código Loja").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Cidade").Width = 125
                GridView2.Columns("Estado").Width = 75
                GridView2.Columns("DDD").Width = 40
                GridView2.Columns("Telefone").Width = 75
            End If

            ' The two Plano de Contas columns are hidden from view, but SelecionaLinhaGrid still
            ' reads them into TextoSelecionado6 and 7.
            If TipoTela = "Credor" Or TipoTela = "Fornecedor" Then
                GridView2.Columns(ColumnGrid).Width = 200
                GridView2.Columns("Código").Width = 75
                GridView2.Columns("Código").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("CNPJ").Width = 125
                GridView2.Columns("Inscrição").Width = 125
                GridView2.Columns("Estado").Width = 75
                GridView2.Columns("DDD").Width = 40
                GridView2.Columns("Telefone").Width = 75
                GridView2.Columns("Contato").Width = 75
                GridView2.Columns("Plano de Contas").Visible = False
                GridView2.Columns("Plano de Contas").Width = 75
                GridView2.Columns("Plano de Contas 2").Visible = False
                GridView2.Columns("Plano de Contas 2").Width = 75
            End If

            ' Only the captions change here. SelecionaLinhaGrid still reads these columns by their
            ' field names, such as Nome Motivo, not by the new captions.
            If TipoTela = "Pontos Franquia" Then
                GridView2.Columns("Código Motivo").Width = 119
                GridView2.Columns("Código Motivo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Código Motivo").Caption = "Código"
                GridView2.Columns("Nome Motivo").Width = 316
                GridView2.Columns("Nome Motivo").Caption = "Classificação"
                GridView2.Columns("Quantidade Ponto").Width = 123
                GridView2.Columns("Quantidade Ponto").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                GridView2.Columns("Quantidade Ponto").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
                GridView2.Columns("Quantidade Ponto").Caption = "Pontos"
            End If

            If TipoTela = "CFOP" Then
                GridView2.Columns("Código CFOP").Width = 100
                GridView2.Columns("Código CFOP").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Código CFOP").Caption = "Código CFOP"
                GridView2.Columns("Nome CFOP").Width = 258
                GridView2.Columns("Nome CFOP").Caption = "Descrição CFOP"
            End If

            If TipoTela = "CST" Then
                GridView2.Columns("Código CST").Width = 100
                GridView2.Columns("Código CST").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Código CST").Caption = "Código CST"
                GridView2.Columns("Nome CST").Width = 258
                GridView2.Columns("Nome CST").Caption = "Descrição CST"
            End If

            If TipoTela = "CSOSN" Then
                GridView2.Columns("Código CST").Width = 100
                GridView2.Columns("Código CST").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Código CST").Caption = "Código CSOSN"
                GridView2.Columns("Nome CST").Width = 258
                GridView2.Columns("Nome CST").Caption = "Descrição CSOSN"
            End If

            If TipoTela = "Bairro" Then
                GridView2.Columns("Código Bairro").Width = 60
                GridView2.Columns("Código Bairro").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Código Bairro").Caption = "Código"
                GridView2.Columns("Bairro").Width = 140
                GridView2.Columns("Bairro").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Bairro").Caption = "Bairro"
                GridView2.Columns("Loja Atendente").Width = 140
                GridView2.Columns("Loja Atendente").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Loja Atendente").Caption = "Loja Atendente"
            End If

            If TipoTela = "Tipo Rua" Then
                GridView2.Columns("Tipo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Tipo").Caption = "Tipo Rua"
            End If

            If TipoTela = "Ambiente" Then
                GridView2.Columns("Ambiente").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Ambiente").Caption = "Ambiente"
            End If

            If TipoTela = "Unidade" Then
                GridView2.Columns("unidade").Width = 100
                GridView2.Columns("unidade").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("unidade").Caption = "Sigla"
                GridView2.Columns("descricao").Width = 258
                GridView2.Columns("descricao").Caption = "Descrição"
            End If

            If TipoTela = "CST PIS" Then
                GridView2.Columns("Código CST").Width = 100
                GridView2.Columns("Código CST").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Código CST").Caption = "Código CST"
                GridView2.Columns("Nome CST").Width = 258
                GridView2.Columns("Nome CST").Caption = "Descrição CST"
            End If

            If TipoTela = "CST COFINS" Then
                GridView2.Columns("Código CST").Width = 100
                GridView2.Columns("Código CST").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Código CST").Caption = "Código CST"
                GridView2.Columns("Nome CST").Width = 258
                GridView2.Columns("Nome CST").Caption = "Descrição CST"
            End If

            If TipoTela = "NCM" Then
                GridView2.Columns("NCM").Width = 100
                GridView2.Columns("NCM").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("NCM").Caption = "NCM"
                GridView2.Columns("DESCRICAO").Width = 258
                GridView2.Columns("DESCRICAO").Caption = "DESCRIÇÃO"
            End If
            ' NaturezaReceita changes only widths and two captions; the key column CodigoNatureza
            ' keeps its default alignment.
            If TipoTela = "NaturezaReceita" Then
                GridView2.Columns("CodigoNatureza").Width = 34
                GridView2.Columns("CodigoNatureza").Caption = "Cod.Natureza"
                GridView2.Columns("TabelaSpedContribuicoes").Width = 65
                GridView2.Columns("TabelaSpedContribuicoes").Caption = "TabelaSPED"
                GridView2.Columns("CstPisCofins").Width = 55
            End If
            If TipoTela = "CodServicoAbrasf" Then
                GridView2.Columns("Codigo").Width = 100
                GridView2.Columns("Codigo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Codigo").Caption = "Código"
                GridView2.Columns("DESCRICAO").Width = 258
                GridView2.Columns("DESCRICAO").Caption = "DESCRIÇÃO"
            End If

            ' Hides CodigoConta and the separate account and agreement columns, and shows
            ' ContaCorrenteDigito and ConvenioDigito. The hidden columns are the ones
            ' SelecionaLinhaGrid returns for this kind.
            If TipoTela = "Conta Financeira" Then
                GridView2.Columns("CodigoConta").Visible = False
                GridView2.Columns("ContaCorrente").Visible = False
                GridView2.Columns("DigitoContaCorrente").Visible = False
                GridView2.Columns("Convenio").Visible = False
                GridView2.Columns("DigitoConvenio").Visible = False
                GridView2.Columns("CodigoBacen").Caption = "Código Bacen"
                GridView2.Columns("NomeConta").Caption = "Nome Conta"
                GridView2.Columns("ContaCorrenteDigito").Caption = "Conta Corrente"
                GridView2.Columns("ConvenioDigito").Caption = "Convênio"
                GridView2.Columns("CodigoBacen").Width = 120
                GridView2.Columns("NomeConta").Width = 240
                GridView2.Columns("ContaCorrenteDigito").Width = 120
                GridView2.Columns("ConvenioDigito").Width = 120
            End If

            If TipoTela = "BancosBacen" Then
                GridView2.Columns("Codigo").Width = 100
                GridView2.Columns("Codigo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Codigo").Caption = "Código Banco"
                GridView2.Columns("Descricao").Width = 258
                GridView2.Columns("Descricao").Caption = "Nome do Banco"
            End If

            If TipoTela = "IndicadorExigibilidadeISS" Or TipoTela = "NaturezaOperacaoISSQN" Then
                GridView2.Columns("Codigo").Width = 100
                GridView2.Columns("Codigo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                GridView2.Columns("Codigo").Caption = "Código"
                GridView2.Columns("DESCRICAO").Width = 258
                GridView2.Columns("DESCRICAO").Caption = "DESCRIÇÃO"
            End If

            ' Endereco hides Id and both IBGE columns, which SelecionaLinhaGrid does not return.
            If TipoTela = "Endereco" Then
                GridView2.Columns("Id").Visible = False
                GridView2.Columns("IbgeMunicipio").Visible = False
                GridView2.Columns("IbgeUF").Visible = False
                GridView2.Columns("Endereco").Width = 200
                GridView2.Columns("UF").Width = 30
                GridView2.Columns("CEP").Width = 50
                GridView2.Columns("Numero").Width = 50
            End If

            CarregaGrade = True
            ' On an empty result, every kind except PlanoContas2 and Endereco clears and focuses
            ' the search box and ends before the grid gets focus. Those two fall through and focus
            ' the empty grid.
            If GridView2.RowCount = 0 Then
                If Not TipoTela = "PlanoContas2" And Not TipoTela = "Endereco" Then
                    If Alerta = True Then
                        FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, Configuracoes.Config.paf_nome)
                    End If
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                    Exit Function
                End If
            End If
            ' DoEvents processes pending messages first. Moving focus to the grid then lets Enter
            ' go straight to GridView2_KeyDown and select the focused row.
            Application.DoEvents()
            GridControl2.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Reloads the whole list with the alert on, passing a literal quoted argument in place of
    ''' Filtro (no argument for Bairro and Endereco). For PlanoContas2, SelecaoSQL is already the
    ''' plain procedure, and the groups are collapsed when more than one row shows.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btRestaurar.Click
        Try
            If Not CarregaGrade(SelecaoSQL & IIf(TipoTela = "Bairro" Or TipoTela = "Endereco", "", ",''"), True) Then
                txtBuscaRapida.Focus()
                Exit Sub
            End If
            If TipoTela = "PlanoContas2" Then
                If GridView2.RowCount > 1 Then
                    GridView2.CollapseAllGroups()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused row into the result fields, then closes the form. It reads display texts,
    ''' so values come back formatted as the grid shows them. A negative handle, such as a group row
    ''' under the PlanoContas2 grouping, returns without closing, so the user stays in the list.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                Exit Sub
            End If

            ' Every kind returns its ColumnGrid cell here. The blocks below add extra fields only
            ' for the kinds they name.
            TextoSelecionado = GridView2.GetRowCellDisplayText(Row, ColumnGrid)

            If TipoTela = "Pontos Franquia" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "Nome Motivo")
                TextoSelecionado3 = GridView2.GetRowCellDisplayText(Row, "Quantidade Ponto")
            End If

            If TipoTela = "Credor" Or TipoTela = "Fornecedor" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "Código")
                TextoSelecionado3 = GridView2.GetRowCellDisplayText(Row, "CNPJ")
                TextoSelecionado4 = GridView2.GetRowCellDisplayText(Row, "Inscrição")
                TextoSelecionado5 = GridView2.GetRowCellDisplayText(Row, "Estado")
                TextoSelecionado6 = GridView2.GetRowCellDisplayText(Row, "Plano de Contas")
                TextoSelecionado7 = GridView2.GetRowCellDisplayText(Row, "Plano de Contas 2")
                TextoSelecionado8 = GridView2.GetRowCellDisplayText(Row, "IBGE Estado")
            End If

            If TipoTela = "Bairro" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "Código Bairro")
                TextoSelecionado3 = GridView2.GetRowCellDisplayText(Row, "Bairro")
            End If

            ' The ISS kinds return code and description together. For example, code 3 with
            ' description ABC gives "3 - ABC".
            If TipoTela = "IndicadorExigibilidadeISS" Or TipoTela = "NaturezaOperacaoISSQN" Then
                TextoSelecionado = TextoSelecionado + " - " + GridView2.GetRowCellDisplayText(Row, "DESCRICAO")
            End If

            ' Conta Financeira returns the raw account parts and CodigoConta from columns that
            ' CarregaGrade hid.
            If TipoTela = "Conta Financeira" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "CodigoBacen")
                TextoSelecionado3 = GridView2.GetRowCellDisplayText(Row, "NomeConta")
                TextoSelecionado4 = GridView2.GetRowCellDisplayText(Row, "ContaCorrente")
                TextoSelecionado5 = GridView2.GetRowCellDisplayText(Row, "DigitoContaCorrente")
                TextoSelecionado6 = GridView2.GetRowCellDisplayText(Row, "Convenio")
                TextoSelecionado7 = GridView2.GetRowCellDisplayText(Row, "DigitoConvenio")
                TextoSelecionado8 = GridView2.GetRowCellDisplayText(Row, "CodigoConta")
            End If

            If TipoTela = "BancosBacen" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "Codigo")
                TextoSelecionado3 = GridView2.GetRowCellDisplayText(Row, "Descricao")
            End If

            ' Returns the parts of the delivery address. This branch also serves the automatic
            ' single-row pick in PageLoad.
            If TipoTela = "Endereco" Then
                TextoSelecionado2 = GridView2.GetRowCellDisplayText(Row, "CEP")
                TextoSelecionado3 = GridView2.GetRowCellDisplayText(Row, "Endereco")
                TextoSelecionado4 = GridView2.GetRowCellDisplayText(Row, "Numero")
                TextoSelecionado5 = GridView2.GetRowCellDisplayText(Row, "Complemento")
                TextoSelecionado6 = GridView2.GetRowCellDisplayText(Row, "UF")
                TextoSelecionado7 = GridView2.GetRowCellDisplayText(Row, "Bairro")
                TextoSelecionado8 = GridView2.GetRowCellDisplayText(Row, "Cidade")
            End If

            ' Closing is the last step, after every result field for the kind has been set.
            Me.Close()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' DoubleClick fires for clicks anywhere in the view, so the selection uses the focused row
    ''' rather than the point that was clicked.
    ''' </summary>
    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.DoubleClick
        Try
            SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the grid selects the focused row, the keyboard counterpart of double click.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView2.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    SelecionaLinhaGrid()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the registration screen for the kind, or shows a notice for TipoCliente, then reloads
    ''' silently so a newly added record appears. Kinds without a case only reload. Returns the
    ''' result of the reload. An exception is shown in a plain MsgBox and the function returns its
    ''' default False.
    ''' </summary>
    Private Function AbreTelaCadastro() As Boolean
        AbreTelaCadastro = False
        Try
            Select Case TipoTela
                Case "TipoCliente"
                    FuncoesDados.MontaMsgBox("Não existe cadastro para Tipo Cliente !", 1, Configuracoes.Config.paf_nome)

                Case "PlanoContas1", "PlanoContas2"
                    FuncoesDados.TelaCadastroPlanoContas(False, Configuracoes.Config.TemWEB)

                Case "Credor", "Fornecedor"
                    FuncoesDados.TelaCadastroFornecedor(False, Configuracoes.Config.TemWEB)

                Case "Loja"
                    FuncoesDados.TelaCadastroLoja(False, Configuracoes.Config.TemWEB)

                Case "Grupo", "Subgrupo"
                    FuncoesDados.TelaCadastroGrupoSubgrupo(False, Configuracoes.Config.TemWEB)

                Case "Pontos Franquia"
                    FuncoesDados.TelaCadastroMotivosPontosFranquia(False, Configuracoes.Config.TemWEB)

                ' CFOP_ENTRADA shares the CFOP screen. CFOP_ENTRADA_MERC, CFOPEstadual and
                ' CFOPInterestadual have no case and only reload.
                Case "CFOP", "CFOP_ENTRADA"
                    FuncoesDados.TelaCadastroCFOP(False, Configuracoes.Config.TemWEB)

                Case "CST", "CSOSN"
                    FuncoesDados.TelaCadastroCST(False, Configuracoes.Config.TemWEB)

                Case "Unidade"
                    FuncoesDados.telaCadastroUnidade(False, Configuracoes.Config.TemWEB)
                Case "Endereco"
                    ' Opens the address screen for the client and store given to the constructor.
                    FuncoesDados.telaCadastroClienteEndereco(CodigoCliente, CodigoLojaCliente)
            End Select

            ' Same reload as btRestaurar_Click, but with the no-records alert off.
            If CarregaGrade(SelecaoSQL & IIf(TipoTela = "Bairro" Or TipoTela = "Endereco", "", ",''"), False) Then
                Return True
            End If

            Return False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Wraps the typed text in % wildcards, formats it with Formata_Texto_Dados and appends it to
    ''' SelecaoSQL. Typing Centro, for example, gives SelecaoSQL &amp; "," &amp;
    ''' Formata_Texto_Dados("%Centro%"). Unlike the first load, this appends the argument for every
    ''' kind, Bairro and Endereco included.
    ''' </summary>
    Private Sub PesquisaFiltraGrade()
        Try
            Dim SelecaoFiltrada As String = SelecaoSQL & "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")

            If Not CarregaGrade(SelecaoFiltrada, True) Then
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the Filtrar button.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    PesquisaFiltraGrade()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btFiltrar.Click
        Try
            PesquisaFiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On the first paint for the kinds listed, widens the form and shifts it left. For example,
    ''' Credor sets Width to 790 and moves Left 245 pixels. Kinds not listed keep their designer
    ''' size and never set Passou, so the check runs again on each paint with no effect.
    ''' </summary>
    Private Sub FRM_Lista_de_Itens_Cadastrados_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles _
        MyBase.Paint
        Try
            If Passou = False Then
                ' ToUpper makes this match independent of case, unlike the other TipoTela checks
                ' in the form.
                Select Case TipoTela.ToUpper
                    Case "CREDOR", "FORNECEDOR"
                        Me.Width = 790
                        Me.Left = Me.Left - 245
                        Passou = True

                    Case "LOJA", "PONTOS FRANQUIA", "CONTA FINANCEIRA"
                        Me.Width = 600
                        Me.Left = Me.Left - 165
                        Passou = True

                    Case "CFOP", "CST", "CSOSN", "BAIRRO", "TIPO RUA", "AMBIENTE", "UNIDADE", "BANCOSBACEN"
                        Me.Width = 400
                        Me.Left = Me.Left - 40
                        Passou = True

                    Case "ENDERECO"
                        Me.Width = 800
                        Me.Left = Me.Left - 320
                        Passou = True

                End Select
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same cancel path as Escape: TextoSelecionado is cleared and the form closes.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the registration screen, which already reloads silently. It then runs the
    ''' btRestaurar_Click reload with the alert on, which also collapses the PlanoContas2 groups.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles btnMenuNovo.ItemClick
        Try
            AbreTelaCadastro()
            btRestaurar_Click(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

End Class
