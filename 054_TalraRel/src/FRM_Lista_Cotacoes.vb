' Lets the user look up price quotations by code, date or responsible person and pick one; the
' chosen quotation's values are stored in shared variables for the caller to read after the form
' closes. A search runs one of two queries, chosen by CotacaoSimples, and loads one row per
' quotation into GridControl2. The code relies on GridView1 showing those rows. Moving or clicking
' in GridView1 loads the focused quotation's product lines into GridControl1. Choosing a row fills
' ArmazenaCodigoCardapio, ResponsavelCotacao, DataCotacao and CotacaoEncerrada. Closing any other
' way leaves ArmazenaCodigoCardapio empty, because LimpaCampos clears it.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports Stimulsoft.Controls
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.FuncoesDados

Public Class FRM_Lista_Cotacoes

#Region "Declarações"
    Public IndiceBusca As Integer
    Public TipoBusca As String

    ''' <summary>
    ''' Backing field for CotacaoSimples. It must be set before the form loads, because PageLoad
    ''' reads it to hide ColLoja. Each search and row selection also reads it to choose between the
    ''' PedidoSimples = 1 queries and the PedidoSimples = 0 or null queries.
    ''' </summary>
    Private blnCotacaoSimples As Boolean
    Public Property CotacaoSimples() As Boolean
        Get
            Return blnCotacaoSimples
        End Get
        Set(ByVal value As Boolean)
            blnCotacaoSimples = value
        End Set
    End Property
#End Region

#Region "Rotinas Genericas"

#Region "Load e KeyDown do formulário - Não Modificar"
    ''' <summary>
    ''' When PageLoad reports failure, the form closes before it is used.
    ''' </summary>
    Private Sub FRM_Lista_Cotacoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Any exception is logged and the function then falls through with its default False, which
    ''' makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Try

            'Limpa Campos
            LimpaCampos()
            ' Index 1 is the date search. TrocaBusca is called explicitly because
            ' SelectionChangeCommitted fires only for user changes, not for this assignment.
            Me.cbTipoBusca.SelectedIndex = 1
            TrocaBusca()
            ' The Loja column only gets data from the simple-mode detail query, which aliases
            ' [Código Fornecedor2] as 'Loja'.
            If Not blnCotacaoSimples Then Me.ColLoja.Visible = False
            Return True
        Catch Ex As Exception
            ComCLS.cErro.GravaLogErro(Ex, Me, "", True)

        End Try
    End Function
    ''' <summary>
    ''' Escape closes through FechaTela, so no quotation is returned. F7 jumps to the search text
    ''' and F6 to the search-type combo.
    ''' </summary>
    Private Sub FRM_Lista_Cotacoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = System.Windows.Forms.Keys.F7 Then
                Me.txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = System.Windows.Forms.Keys.F6 Then
                Me.cbTipoBusca.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch EX As Exception

        End Try
    End Sub
#End Region

#Region "Rotinas de Grid"
    ''' <summary>
    ''' Generic loader for any grid. It returns True as soon as the load succeeds, even when the
    ''' view then has no rows. Controle and ControleView are typed Object, so Focus and RowCount are
    ''' resolved late, at run time.
    ''' </summary>
    Private Function Carrega_Grade(ByVal Controle As Object, ByVal ControleView As Object, ByVal Selecao As String) As Boolean
        Carrega_Grade = False
        Try

            If Not CarregaGridTotalLocal(Config.ConexaoDados, Controle, Selecao, Config.TemWEB) Then
                Carrega_Grade = False
                Exit Function
            Else
                Carrega_Grade = True
            End If

            ' With zero rows the function still returns True but sends focus back to the search
            ' box instead of the grid.
            If ControleView.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Function
            End If
            Application.DoEvents()
            Controle.Focus()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function
#End Region

#End Region

#Region "Rotinas Especificas do Formulário"

#Region "Rotinas de Trabalho"

    ''' <summary>
    ''' Goes through LimpaCampos so the shared code is blanked before closing, and the caller sees
    ''' no selection.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Resets the shared quotation code and empties both the header grid and the detail grid.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            ArmazenaCodigoCardapio = ""
            LimpaGrade1()
            LimpaGrade2()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LimpaGrade1()
        Try
            Me.GridControl1.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LimpaGrade2()
        Try
            Me.GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Rotinas de Form"

    ''' <summary>
    ''' Enter in the search box runs the same search as the Filtrar button.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If Not blnCotacaoSimples Then
                    FiltraGrade()
                Else
                    FiltraGradeSimples()
                End If

                e.Handled = False
                Exit Sub
            End If
        Catch EX As Exception

        End Try
    End Sub

    Private Sub bt_Filtrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Filtrar.Click
        Try
            If Not blnCotacaoSimples Then
                FiltraGrade()
            Else
                FiltraGradeSimples()
            End If
        Catch EX As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds and runs the header query for regular quotations, where PedidoSimples is 0 or null,
    ''' and loads the result into GridControl2.
    ''' </summary>
    Private Sub FiltraGrade()
        Try

            Dim strWhere As String

            ' An empty date search defaults to today's date. Code and responsible-person searches
            ' need typed text.
            If Me.txtBuscaRapida.Text = "" Then
                If Me.cbTipoBusca.SelectedIndex = 1 Then
                    Me.txtBuscaRapida.Text = Now.ToShortDateString
                Else
                    MontaMsgBox("Digite algum critério para pesquisa!", 1, Config.paf_nome)
                    Me.txtBuscaRapida.Focus()
                    Exit Sub
                End If

            End If

            ' strWhere starts as Nothing, which VB string concatenation treats as empty. The Count
            ' plus the Group By below collapse a quotation's many product rows into one header
            ' row. Each subquery turns one of the four supplier codes into a supplier name.
            strWhere += " Select Count(E.[Código Cotação]),E.Encerrado,E.[Código Cotação],E.[Data Cotação],E.Responsável,"
            strWhere += " E.[Código Fornecedor1],"
            strWhere += " (Select [Nome Fornecedor] From Fornecedores Where [Código Fornecedor]=E.[Código Fornecedor1]) 'Fornecedor1',"
            strWhere += " E.[Código Fornecedor2],"
            strWhere += " (Select [Nome Fornecedor] From Fornecedores Where [Código Fornecedor]=E.[Código Fornecedor2]) 'Fornecedor2',"
            strWhere += " E.[Código Fornecedor3],"
            strWhere += " (Select [Nome Fornecedor] From Fornecedores Where [Código Fornecedor]=E.[Código Fornecedor3]) 'Fornecedor3',"
            strWhere += " E.[Código Fornecedor4],"
            strWhere += " (Select [Nome Fornecedor] From Fornecedores Where [Código Fornecedor]=E.[Código Fornecedor4]) 'Fornecedor4'"

            strWhere += " from  [Cotação de Preços] E"

            ' Only indexes 0 to 2 add a WHERE. The AND appended next depends on one of them having
            ' run.
            Select Case Me.cbTipoBusca.SelectedIndex
                Case 0
                    strWhere += " Where [Código Cotação] = " & Formata_Numerico_Dados(Me.txtBuscaRapida.Text)
                Case 1
                    strWhere += " Where [Data Cotação] = " & Formata_Data_Dados_ST(Me.txtBuscaRapida.Text, "-", False)
                Case 2
                    strWhere += " Where [Responsável] = " & Formata_Texto_Dados(Me.txtBuscaRapida.Text)
            End Select

            ' Keeps simple quotations out of this list; FiltraGradeSimples uses the opposite
            ' filter.
            strWhere += " AND ISNULL(PedidoSimples,0) = 0 "
            strWhere += " Group by "
            strWhere += " E.Encerrado,E.[Código Cotação],E.[Data Cotação],E.Responsável,"
            strWhere += " E.[Código Fornecedor1],E.[Código Fornecedor2],E.[Código Fornecedor3],E.[Código Fornecedor4]"
            ' Both grids are cleared so the detail grid never shows products from a quotation that
            ' is no longer listed.
            Me.GridControl1.DataSource = Nothing
            Me.GridControl2.DataSource = Nothing

            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, strWhere, Config.TemWEB) Then

                MontaMsgBox("Erro ao carregar os dados da lista!", 3, Config.paf_nome)
                Exit Sub
            End If

            ' The row count is taken from GridView1, not from GridControl2 directly.
            If Me.GridView1.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If
            Me.GridControl2.Focus()

            ' Focuses the first header row. The detail grid is loaded only when SelecionaLinhaGrid
            ' runs, on a click or an arrow or page key.
            Me.GridView1.FocusedRowHandle = 0

        Catch Ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as FiltraGrade but for simple quotations (PedidoSimples = 1). It selects only the
    ''' first supplier code and uses DISTINCT instead of Group By to get one row per quotation.
    ''' </summary>
    Private Sub FiltraGradeSimples()
        Try

            Dim strWhere As String

            If Me.txtBuscaRapida.Text = "" Then
                If Me.cbTipoBusca.SelectedIndex = 1 Then
                    Me.txtBuscaRapida.Text = Now.ToShortDateString
                Else
                    MontaMsgBox("Digite algum critério para pesquisa!", 1, Config.paf_nome)
                    Me.txtBuscaRapida.Focus()
                    Exit Sub
                End If

            End If

            ' DISTINCT over the header columns yields one row per quotation even though the table
            ' holds one row per product.
            strWhere += " Select distinct E.[Código Cotação],E.Encerrado,E.[Código Cotação],E.[Data Cotação],E.Responsável, E.[Código Fornecedor1]"
            strWhere += " from  [Cotação de Preços] E"

            Select Case Me.cbTipoBusca.SelectedIndex
                Case 0
                    strWhere += " Where [Código Cotação] = " & Formata_Numerico_Dados(Me.txtBuscaRapida.Text)
                Case 1
                    strWhere += " Where [Data Cotação] = " & Formata_Data_Dados_ST(Me.txtBuscaRapida.Text, "-", False)
                Case 2
                    strWhere += " Where [Responsável] = " & Formata_Texto_Dados(Me.txtBuscaRapida.Text)
            End Select

            strWhere += " AND ISNULL(PedidoSimples,0) = 1 "


            Me.GridControl1.DataSource = Nothing
            Me.GridControl2.DataSource = Nothing

            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, strWhere, Config.TemWEB) Then

                MontaMsgBox("Erro ao carregar os dados da lista!", 3, Config.paf_nome)
                Exit Sub
            End If

            If Me.GridView1.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If
            Me.GridControl2.Focus()

            Me.GridView1.FocusedRowHandle = 0

        Catch Ex As Exception

            ComCLS.cErro.GravaLogErro(Ex, Me, "", True)

        End Try
    End Sub
    ''' <summary>
    ''' Fires only when the user commits a new search type, then reconfigures the search box.
    ''' </summary>
    Private Sub cbTipoBusca_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectionChangeCommitted
        Try
            TrocaBusca()

        Catch EX As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears the search text so a value typed for one type is never sent as another. It sets the
    ''' input format and length limit for each type: 15 characters for a code, 10 for a date with
    ''' two-digit day and month and four-digit year, and 30 for a name.
    ''' </summary>
    Private Sub TrocaBusca()
        Try
            Me.txtBuscaRapida.Text = ""
            Select Case Me.cbTipoBusca.SelectedIndex
                Case 0
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.PedidoControleMesa
                    Me.txtBuscaRapida.MaxLength = 15

                Case 1
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
                    Me.txtBuscaRapida.MaxLength = 10

                Case 2
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.MaiscarasDesativadas
                    Me.txtBuscaRapida.MaxLength = 30

            End Select

        Catch EX As Exception

        End Try

    End Sub

    Private Sub cbTipoBusca_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoBusca.KeyUp
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                Me.txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch EX As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A click refreshes the product lines for whichever row is now focused.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            SelecionaLinhaGrid()
        Catch EX As Exception

        End Try

    End Sub

    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp

        Try
            ' Handled on KeyUp so FocusedRowHandle already points to the new row. Prior is the
            ' PageUp key.
            If e.KeyCode = System.Windows.Forms.Keys.Down Or e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.PageDown Or e.KeyCode = System.Windows.Forms.Keys.Prior Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
        Catch EX As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads the product lines of the focused quotation into GridControl1. It returns False for a
    ''' negative row handle, an empty code or a failed load.
    ''' </summary>
    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        Try
            Dim strSQL As String
            Dim intNumeroLinha As Integer
            Dim strCodigoCliente As String

            intNumeroLinha = Me.GridView1.FocusedRowHandle
            strCodigoCliente = Me.GridView1.GetRowCellDisplayText(intNumeroLinha, "Código Cotação")

            ' A negative handle means no data row is focused, so the detail grid keeps its
            ' previous content.
            If intNumeroLinha < 0 Then
                SelecionaLinhaGrid = False

                Exit Function
            End If
            If strCodigoCliente = "" Then
                SelecionaLinhaGrid = False
                Exit Function
            End If

            If Not blnCotacaoSimples Then
                ' The code taken from the grid display text goes straight into the SQL as a
                ' number. In simple mode an extra Loja column comes from [Código Fornecedor2].
                strSQL = "SELECT [Código Produto], [Nome Produto], [Unidade Compra], [Grupo], [Subgrupo] FROM [Cotação de Preços] WHERE [Código Cotação] = " & strCodigoCliente
            Else
                strSQL = "SELECT [Código Fornecedor2] 'Loja', [Código Produto], [Nome Produto], [Unidade Compra], [Grupo], [Subgrupo] FROM [Cotação de Preços] WHERE [Código Cotação] = " & strCodigoCliente
            End If

            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl1, strSQL, Config.TemWEB) Then
                SelecionaLinhaGrid = False
                Exit Function
            Else
                SelecionaLinhaGrid = True

            End If

        Catch EX As Exception
            ComCLS.cErro.GravaLogErro(EX, Me, "", True)
        End Try

    End Function

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            SelecionaItem()

        Catch EX As Exception

        End Try

    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                SelecionaItem()
                e.Handled = False
                Exit Sub
            End If

        Catch EX As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Publishes the focused quotation to the shared variables and closes the form with Me.Close
    ''' rather than FechaTela. That keeps ArmazenaCodigoCardapio filled for the caller.
    ''' </summary>
    Private Function SelecionaItem() As Boolean
        SelecionaItem = False
        Try

            ' DataRowCount counts only data rows, so an empty list warns instead of selecting.
            If Me.GridView1.DataRowCount = 0 Then
                MontaMsgBox("Selecione alguma cotação!", 2, Config.paf_nome)
                Exit Function
            End If
            Dim intNumeroLinha As Integer
            intNumeroLinha = Me.GridView1.FocusedRowHandle

            If intNumeroLinha < 0 Then
                SelecionaItem = False
                Exit Function
            End If

            ' Display text is stored, so the date and code reach the caller formatted as the grid
            ' shows them.
            ArmazenaCodigoCardapio = Me.GridView1.GetRowCellDisplayText(intNumeroLinha, "Código Cotação")
            ResponsavelCotacao = Me.GridView1.GetRowCellDisplayText(intNumeroLinha, "Responsável")
            DataCotacao = Me.GridView1.GetRowCellDisplayText(intNumeroLinha, "Data Cotação")
            ' CBool of a DBNull Encerrado value throws. The catch then shows the error, the form
            ' stays open, and the three variables above are already set.
            CotacaoEncerrada = CBool(Me.GridView1.GetRowCellValue(intNumeroLinha, "Encerrado"))

            If ArmazenaCodigoCardapio = "" Then
                SelecionaItem = False
                Exit Function
            End If
            ' The code is checked for empty only after all four variables are assigned. With an
            ' empty code the form stays open.
            Me.Close()
            SelecionaItem = True


        Catch Ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(Ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(Ex.Message)
        End Try
    End Function

#End Region

#Region "Rotinas Menu"

    ''' <summary>
    ''' Menu close behaves like Escape and returns no selection.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            FechaTela()
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Menu select behaves like double-click or Enter on the grid.
    ''' </summary>
    Private Sub btnMenuOperacoesSeleciona_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSeleciona.ItemClick
        Try
            SelecionaItem()
        Catch EX As Exception

        End Try
    End Sub

#End Region


#End Region

End Class
