' Shows tables or consumption cards as icons in lstMapa, previews the selected one's items,
' subtotal and time since its last order, and hands the chosen number back in RetornoMesaMapa. The
' constructor sets the titles through MontaTela, and the calling code then runs PageLoad, which
' clears the fields, fills the counters and loads the map. Selecting an icon runs
' SelecionaProdutos to refresh the preview. Double-click, Enter or the Selecionar menu item run
' SelecionaMesa, which stores the number and closes the form.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Vendas_Mapa_Mesas

    ''' <summary>
    ''' MontaTela runs here before the form is shown, so the titles are right even if PageLoad is
    ''' never called.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'Monta tela
        If (MontaTela() = False) Then
            ' If MontaTela fails, End after this message stops the whole application, not just
            ' this form.
            Call MontaMsgBox("Erro ao montar tela!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End
        End If

    End Sub

    ''' <summary>
    ''' Any failure here, such as the skin assembly not registering, is swallowed and the form still
    ''' opens.
    ''' </summary>
    Private Sub FRM_Vendas_Mapa_Mesas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'Registra assembly do skin default
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            'Aumenta o tamanho da tela
            Me.WindowState = FormWindowState.Maximized
            'Garante o foco no form
            Me.Focus()
            'Foco no ListView
            lstMapa.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every step up to CarregaMapaMesas succeeds. LimpaCampos runs first so
    ''' RetornoMesaMapa and the old list are reset before the counts and the map are loaded again.
    ''' The counts come from ConexaoFuncoesDados, while the map and the preview use
    ''' Config.ConexaoDados.
    ''' </summary>
    Public Function PageLoad() As Boolean

        'Seta variável de retorno
        PageLoad = False

        Try

            'Variável para tela de erros
            ClasseFuncoesGerais.FormularioProgramaErro = "Mapa de Mesas/Cartoes"
            ' These error-screen values are assigned before any query runs, so they are already
            ' set if one of the calls below throws.
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            'Limpa campos
            LimpaCampos()
            'Total de Mesas
            txtTotalMesas.Text = ComCLS.RetornaNumeroRegistros("Execute MapaMesaCarregaMapa", ConexaoFuncoesDados, False)
            'Total de Mesas Fechadas
            txtMesasFechadas.Text = ComCLS.RetornaNumeroRegistros("Execute MapaMesaSelecionaNumeroMesasFechadas", ConexaoFuncoesDados, False)
            'Visibilidade de campos
            If (Config.Config_Vendas_Ocultar_Detalhes_Mapa = False) Then
                'Total em Aberto
                txtEmAberto.Text = FormatNumber(ComCLS.CalculaSoma("Execute MapaMesaSelecionaProdutosEmAberto", ConexaoFuncoesDados, False), 2)
            End If

            'Monta tela
            MontaTela()

            'Carrega mapa
            If (CarregaMapaMesas() = False) Then
                ' CarregaMapaMesas has already shown its own message box at this point, so
                ' PageLoad just returns False.
                Exit Function
            End If

            'Process all outstanding Windows messages to avoid delay
            Application.DoEvents()

            'Seta variável de retorno
            PageLoad = True

        Catch ex As Exception
            'Grava erro
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Only the exact value "Mesa" in ComCLS.FrmVenda gives table wording. Any other value gives
    ''' card wording. Returns False only if setting the texts throws.
    ''' </summary>
    Private Function MontaTela() As Boolean

        'Seta variável de retorno
        MontaTela = False

        Try

            'Verifica frm de origem para setar o titulo do form
            If (ComCLS.FrmVenda = "Mesa") Then
                Me.Text = ":: Mapa de Mesas ::"
                lblTotalMesas.Text = "Total Mesas"
            Else
                Me.Text = ":: Mapa de Cartões de Consumo ::"
                lblTotalMesas.Text = "Total Cartões"
            End If

            'Seta variável de retorno
            MontaTela = True

        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Escape closes the form without touching RetornoMesaMapa, so the caller sees the value
    ''' LimpaCampos left there.
    ''' </summary>
    Private Sub FRM_Vendas_Mapa_Mesas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            'Fecha tela
            If (e.KeyCode = Keys.Escape) Then
                Call FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub FechaTela()

        Try
            'Fecha Tela
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The detail fields are only ever hidden here, never shown again, when
    ''' Config_Vendas_Ocultar_Detalhes_Mapa is True. LimpaTotais then resets the grid and the
    ''' preview totals as well.
    ''' </summary>
    Private Sub LimpaCampos()

        Try
            RetornoMesaMapa = ""
            'Visibilidade dos Labels
            If (Config.Config_Vendas_Ocultar_Detalhes_Mapa = True) Then
                lblEmAberto.Visible = False
                txtEmAberto.Visible = False
                lblTotalProdutos.Visible = False
                txtTotalProdutos.Visible = False
            End If
            'Limpa List
            lstMapa.Items.Clear()
            'Limpa textos
            txtTotalMesas.Text = ""
            txtMesasFechadas.Text = ""
            txtEmAberto.Text = ""
            Call LimpaTotais()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same procedure that PageLoad counts for txtTotalMesas. Column 0 is trimmed and used
    ''' as the item text, and column 1 (the status) picks the image index. For example, "MESA
    ''' FECHADA" gives image 1, and any status not listed gives image 3. The list holds at most 5000
    ''' items, while txtTotalMesas counts every row.
    ''' </summary>
    Private Function CarregaMapaMesas() As Boolean

        Try
            Dim Contador As Integer = 0
            Using tConexao As New SqlConnection(Config.ConexaoDados), tComando As New SqlCommand("Execute MapaMesaCarregaMapa", tConexao)
                tConexao.Open()
                Using tDataReader As SqlDataReader = tComando.ExecuteReader
                    While tDataReader.Read
                        Contador = Contador + 1
                        Dim CodigoDestino As Integer
                        Select Case tDataReader.Item(1)
                            Case Is = "MESA ABERTA"
                                CodigoDestino = 0
                            Case Is = "MESA FECHADA"
                                CodigoDestino = 1
                            Case Is = "MESA AGRUPADA"
                                CodigoDestino = 2
                            Case Else
                                CodigoDestino = 3
                        End Select
                        Dim tProduto As New ListViewItem(Trim(tDataReader.Item(0)), CodigoDestino)
                        lstMapa.Items.Add(tProduto)
                        'Limita mapas
                        If (Contador = 5000) Then
                            Exit While
                        End If
                    End While
                End Using
            End Using
            ' Selecting the first item raises SelectedIndexChanged, so the first table's products
            ' are previewed as soon as the map loads.
            If (Contador > 0) Then
                lstMapa.EnsureVisible(0)
                lstMapa.Items(0).Selected = True
            End If
            'Set return value
            CarregaMapaMesas = True
        Catch ex As Exception
            CarregaMapaMesas = False
            MsgBox("Erro: " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' This event fires on deselection too. When no item is selected, SelecionaProdutos finds
    ''' nothing and leaves the previous preview on screen.
    ''' </summary>
    Private Sub ListViewMapaMesas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMapa.SelectedIndexChanged

        Try
            'Chama função de seleção de produtos
            SelecionaProdutos()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Only the first selected item is used. Returns False when the list is empty, the grid fails
    ''' to load or comes back empty, or the subtotal or last-order lookup fails. Exceptions are
    ''' shown and recorded through ClasseFuncoesGerais, and Finally restores the cursor on every
    ''' path.
    ''' </summary>
    Private Function SelecionaProdutos() As Boolean

        Try

            Dim contador As Integer

            'Conta mesas
            contador = lstMapa.Items.Count

            'Valida
            If (contador = 0) Then
                SelecionaProdutos = False
                Exit Function
            End If

            'Indica processamento
            Cursor.Current = Cursors.WaitCursor

            'Variáveis
            Dim tDataset As New DataSet
            Dim NumeroMesa As String
            Dim Temp As String
            Dim tSQL As String

            'Loop para selecionar mesa (em aberto/fechada)
            For i As Integer = 0 To contador - 1

                If (lstMapa.Items.Item(i).Selected = True) Then

                    'Limpa Total
                    LimpaTotais()

                    'Recebe nome da Mesa
                    NumeroMesa = lstMapa.Items.Item(i).Text.ToString

                    'Consulta se mesa atual está agrupada em alguma
                    Temp = ComCLS.ValidaNumeroAgrupada(Config.ConexaoDados, NumeroMesa)
                    'Valida retorno
                    If (Temp <> "") Then
                        'Atualiza numero da mesa correta
                        NumeroMesa = Temp
                    End If

                    'Nome da procedure + quantidade de produtos a pesquisar na procedure
                    tSQL = "Execute MovimentaçãoSelecionaProdutoLista "
                    'Nome da mesa
                    tSQL = tSQL & Formata_Numerico_Dados(NumeroMesa)
                    tSQL = tSQL & "," & Formata_Numerico_Dados(1)
                    ' The SQL is built by concatenation, so each argument goes through
                    ' Formata_Numerico_Dados before being appended.
                    tSQL = tSQL & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

                    'Preenche grid e retorna o numero de itens
                    If (CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, tSQL, False) = False) Then
                        SelecionaProdutos = False
                        Exit Function
                    End If

                    ' Returning here leaves the totals from LimpaTotais on screen, so the subtotal
                    ' shows 0,00 and the time shows 00:00:00.
                    If (GridView2.DataRowCount = 0) Then
                        SelecionaProdutos = False
                        Exit Function
                    End If

                    'Calcula quantidade de cada item inserido na nota
                    For x As Integer = 0 To GridView2.DataRowCount - 1
                        ' The Observação cell is overwritten with the Quantidade display text,
                        ' converted by CDblMister and formatted by FormataQTDE. UpdateGrid runs
                        ' after every row to post the edit.
                        GridView2.SetRowCellValue(x, "Observação", ClasseFuncoesGerais.FormataQTDE(CDblMister(GridView2.GetRowCellDisplayText(x, "Quantidade"))))
                        UpdateGrid()
                    Next

                    'Calcula Subtotal
                    If (Config.Config_Vendas_Ocultar_Detalhes_Mapa = False) Then
                        ' The subtotal is looked up only when details are visible, which matches
                        ' LimpaCampos hiding txtTotalProdutos otherwise.
                        If (ComCLS.ProcuraCampoBD("Subtotal", "", Config.ConexaoDados, "Execute Vendas_Calcula_Subtotal " & Formata_Numerico_Dados(NumeroMesa), False) = False) Then
                            SelecionaProdutos = False
                            Exit Function
                        Else
                            txtTotalProdutos.Text = FormatNumber(ComCLS.Retorno1, 2)
                        End If
                    End If

                    'Consulta último pedido
                    If (ComCLS.ProcuraCampoBD("Data/Hora", "", Config.ConexaoDados, "Execute MapaMesaSelecionaUltimoPedido " & Formata_Numerico_Dados(NumeroMesa), False) = False) Then
                        SelecionaProdutos = False
                        Exit Function
                    Else
                        ' ComCLS.Retorno1 is read right after the ProcuraCampoBD call that
                        ' precedes it, so these two steps must stay together and in this order.
                        txtTempoSemPedidos.Text = ComCLS.TimeDiff(ComCLS.Retorno1)
                    End If

                    'Sai
                    Exit For

                End If

            Next

            'Seta variável de retorno
            SelecionaProdutos = True

        Catch ex As Exception
            'Monta msg erro
            Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            'Grava erro
            Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            'Indica fim do processamento
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Used before each new preview so that values from the previously selected table never mix
    ''' with the new one.
    ''' </summary>
    Private Sub LimpaTotais()

        Try
            'Limpa Grid
            GridControl2.DataSource = Nothing
            'Limpa labels
            txtTempoSemPedidos.Text = "00:00:00"
            txtTotalProdutos.Text = FormatNumber(0, 2)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Posting the editor and then updating the current row commits the value that SetRowCellValue
    ''' just wrote.
    ''' </summary>
    Private Sub UpdateGrid()

        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub ListViewMapaMesas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMapa.DoubleClick

        Try

            'Seleciona mesa
            SelecionaMesa()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns the number as it appears in the list, not the grouped number that SelecionaProdutos
    ''' may have used. If nothing is selected, the form stays open and RetornoMesaMapa is left
    ''' unchanged.
    ''' </summary>
    Private Sub SelecionaMesa()

        Try

            'Valida itens do mapa
            If (lstMapa.Items.Count = 0) Then
                Exit Sub
            End If

            For i As Integer = 0 To lstMapa.Items.Count - 1

                If (lstMapa.Items.Item(i).Selected = True) Then
                    'Recebe número da mesa/cartão
                    RetornoMesaMapa = lstMapa.Items.Item(i).Text.ToString
                    'Fecha tela
                    Me.Close()
                    Exit Sub
                End If

            Next

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Enter behaves the same as a double-click on the list.
    ''' </summary>
    Private Sub ListViewMapaMesas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstMapa.KeyDown

        Try

            'Fecha tela
            If (e.KeyCode = Keys.Enter) Then

                'Seleciona mesa
                SelecionaMesa()

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception
        End Try

    End Sub

#Region "Menu"

    ''' <summary>
    ''' The menu's exit button closes the form just like Escape, with no number returned.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            'Fecha tela
            FechaTela()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' This menu item does the same as a double-click or Enter on the list.
    ''' </summary>
    Private Sub btnMenuSelecionar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuSelecionar.ItemClick

        Try
            'Seleciona mesa
            SelecionaMesa()
        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
