' Lets the user search price quotations, preview one quotation's products, and pick a quotation
' whose details are left in shared variables when the form closes. The entry chosen in cbTipoBusca
' (0 code, 1 date, 2 responsible) sets the input format of txtBuscaRapida through TrocaBusca.
' FiltraGrade turns the typed value into a grouped SQL query and loads the result into
' GridControl2. Moving through GridView1 calls SelecionaLinhaGrid, which loads that quotation's
' product rows into GridControl1. Confirming a row runs SelecionaItem, which fills
' ArmazenaCodigoCardapio and the related values before closing, while Esc or the Fim button clear
' that code through LimpaCampos.
Partial Public Class FRM_Lista_Cotacoes

    Public Sub New()
        MyBase.New()

        'Chamada exigida pelo Windows Form Designer.
        InitializeComponent()

        'Adicione os códigos de inicialização depois da chamada a InitializeComponent
    End Sub

    Public IndiceBusca As Integer, TipoBusca As String


    Private Sub FRM_Lista_Cotacoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' PageLoad returns False only when it hit an exception, so the form closes instead of
            ' staying half-initialised.
            If PageLoad() = False Then Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        ' RotinaErro is set before the Try so that the error routines called in the handler are
        ' tagged with this routine; the result stays False unless every step finishes.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Lista Cotações de Preço"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            LimpaCampos()

            ' Setting the index in code does not call TrocaBusca, so it is called here to give
            ' the search box the format and length of the preselected search type.
            cbTipoBusca.SelectedIndex = 1
            TrocaBusca()

            PageLoad = True
            Exit Function
        Catch ex As Exception
            ' The error is shown to the user and also passed to MontaInsertErro; PageLoad then
            ' returns False and the Load handler closes the form.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub FRM_Lista_Cotacoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Esc leaves through FechaTela, which empties ArmazenaCodigoCardapio before closing,
            ' so no quotation counts as picked.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F7 Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.F6 Then
                cbTipoBusca.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' This is the exit path for Esc and the Fim button; unlike SelecionaItem, it clears the
    ''' selection before closing.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LimpaCampos()
        Try
            ' SelecionaItem fills this code right before closing, so resetting it here makes an
            ' empty code the result of every other close path.
            ArmazenaCodigoCardapio = ""
            LimpaGrade1()
            LimpaGrade2()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LimpaGrade1()
        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LimpaGrade2()
        Try
            GridControl2.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the query Selecao into Controle and returns True once the load succeeds, even with no
    ''' rows; in that case it shows a notice and focuses the search box instead of the grid.
    ''' </summary>
    Private Function Carrega_Grade(ByVal Controle As Object, ByVal ControleView As Object, ByVal Selecao As String) As Boolean
        Carrega_Grade = False
        UsarCLS.RotinaErro = "Carrega_Grade"
        Try
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Controle, Selecao, UsarCLS.TemWEB) = False Then Exit Function

            Carrega_Grade = True

            If ControleView.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Function
            End If

            ' Lets pending window messages run before focus moves to the loaded grid.
            System.Windows.Forms.Application.DoEvents()
            Controle.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub bt_Filtrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Filtrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FiltraGrade()
        UsarCLS.RotinaErro = "FiltraGrade1"
        Try

            ' An empty box is accepted only for the date search (index 1), where it becomes
            ' today's date in the machine's short date format; the other search types require a
            ' value.
            If txtBuscaRapida.Text = "" Then
                If cbTipoBusca.SelectedIndex = 1 Then
                    txtBuscaRapida.Text = Now.ToShortDateString
                Else
                    MontaMsgBox("Digite algum critério para pesquisa!", 1, UsarCLS.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If
            End If

            Dim Mstring As String = ""
            ' [Cotação de Preços] holds one row per product of a quotation, so grouping by the
            ' header columns gives one line per quotation, and the Count is its number of product
            ' rows: three product rows with one code become one line with a count of 3. Each of
            ' the four supplier names comes from a correlated subquery on its supplier code.
            Mstring = Mstring & " Select Count(E.[Código Cotação]),E.Encerrado,E.[Código Cotação],E.[Data Cotação],E.Responsável,"
            Mstring = Mstring & " E.[Código Fornecedor1],"
            Mstring = Mstring & " (Select [Nome Fornecedor] From Fornecedores Where [Código Fornecedor]=E.[Código Fornecedor1]) 'Fornecedor1',"
            Mstring = Mstring & " E.[Código Fornecedor2],"
            Mstring = Mstring & " (Select [Nome Fornecedor] From Fornecedores Where [Código Fornecedor]=E.[Código Fornecedor2]) 'Fornecedor2',"
            Mstring = Mstring & " E.[Código Fornecedor3],"
            Mstring = Mstring & " (Select [Nome Fornecedor] From Fornecedores Where [Código Fornecedor]=E.[Código Fornecedor3]) 'Fornecedor3',"
            Mstring = Mstring & " E.[Código Fornecedor4],"
            Mstring = Mstring & " (Select [Nome Fornecedor] From Fornecedores Where [Código Fornecedor]=E.[Código Fornecedor4]) 'Fornecedor4'"
            Mstring = Mstring & " from  [Cotação de Preços] E"

            ' The indexes match TrocaBusca's cases; any other index adds no Where clause, so every
            ' quotation is listed.
            Select Case cbTipoBusca.SelectedIndex
                Case 0
                    Mstring = Mstring & " Where [Código Cotação] = " & Formata_Numerico_Dados(txtBuscaRapida.Text)
                Case 1
                    Mstring = Mstring & " Where [Data Cotação] = " & Formata_Data_Dados_ST(txtBuscaRapida.Text)
                Case 2
                    Mstring = Mstring & " Where [Responsável] = " & Formata_Texto_Dados(txtBuscaRapida.Text)
            End Select

            Mstring = Mstring & " Group by "
            Mstring = Mstring & " E.Encerrado,E.[Código Cotação],E.[Data Cotação],E.Responsável,"
            Mstring = Mstring & " E.[Código Fornecedor1],E.[Código Fornecedor2],E.[Código Fornecedor3],E.[Código Fornecedor4]"


            ' Both grids are cleared so that products from an earlier quotation never stay beside
            ' a new result.
            GridControl1.DataSource = Nothing
            GridControl2.DataSource = Nothing

            ' The header rows go into GridControl2, and the code then checks and reads them
            ' through GridView1 by the column names selected above.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Mstring, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If

            If GridView1.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            GridControl2.Focus()

            ' This focuses the first quotation, but a focus change made in code goes through
            ' neither GridView1's Click nor its KeyUp handler, so the product grid stays empty
            ' until the user clicks or moves the row.
            GridView1.FocusedRowHandle = 0

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub cbTipoBusca_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoBusca.SelectionChangeCommitted
        Try
            TrocaBusca()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TrocaBusca()
        Try
            ' The old text is cleared because it was typed under the previous format.
            txtBuscaRapida.Text = ""
            Select Case cbTipoBusca.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.LETRAS_NUMEROS
                    ' The limits are 15 characters for a code, 10 for a date (two-digit day and
                    ' month, four-digit year, two separators) and 30 for a responsible name.
                    txtBuscaRapida.MaxLength = 15
                Case 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.DATA
                    txtBuscaRapida.MaxLength = 10
                Case 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
                    txtBuscaRapida.MaxLength = 30
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbTipoBusca_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbTipoBusca.KeyUp
        Try
            ' Enter in the type list moves on to the search box, where another Enter runs the
            ' filter.
            If e.KeyCode = Keys.Enter Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        Try
            SelecionaLinhaGrid()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            ' KeyUp fires after the key has already moved the focused row, so SelecionaLinhaGrid
            ' reads the new row; only arrow and page keys reload the product grid.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function SelecionaLinhaGrid() As Boolean
        SelecionaLinhaGrid = False
        Try

            Dim MHandle As Integer, Mcodigo As String
            MHandle = GridView1.FocusedRowHandle
            ' The cell is read before the handle is checked; a negative handle (no data row
            ' focused) or an empty code ends without loading products.
            Mcodigo = GridView1.GetRowCellDisplayText(MHandle, "Código Cotação")
            If MHandle < 0 Then Exit Function
            If Mcodigo = "" Then Exit Function

            ' Carrega grade de itens
            Dim mSQLI As String
            ' The code text goes into the Where clause unquoted, as a number.
            mSQLI = "SELECT [Código Produto], [Nome Produto], [Unidade Compra], [Grupo], [Subgrupo] FROM [Cotação de Preços] WHERE [Código Cotação] = " & Mcodigo

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, mSQLI, UsarCLS.TemWEB) = False Then Exit Function

            SelecionaLinhaGrid = True

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' The menu button, a double-click and Enter in the grid all confirm the focused quotation
    ''' through SelecionaItem.
    ''' </summary>
    Private Sub PbMenuOperacoesSeleciona_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSeleciona.Click
        Try
            SelecionaItem()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            SelecionaItem()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SelecionaItem()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Function SelecionaItem() As Boolean
        SelecionaItem = False
        UsarCLS.RotinaErro = "SelecionaItem"

        Try

            ' DataRowCount counts only data rows, so an empty list or one not yet filtered asks
            ' the user to pick a quotation first.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Selecione alguma cotação!", 2, UsarCLS.paf_nome)
                Exit Function
            End If


            Dim MHandle As Integer
            MHandle = GridView1.FocusedRowHandle
            If MHandle < 0 Then Exit Function

            ' Display text is stored, so DataCotacao holds the date as the grid formats it;
            ' Encerrado is instead read as its raw value and converted with CBool.
            ArmazenaCodigoCardapio = GridView1.GetRowCellDisplayText(MHandle, "Código Cotação")
            ResponsavelCotacao = GridView1.GetRowCellDisplayText(MHandle, "Responsável")
            DataCotacao = GridView1.GetRowCellDisplayText(MHandle, "Data Cotação")
            CotacaoEncerrada = CBool(GridView1.GetRowCellValue(MHandle, "Encerrado"))

            ' When an empty code stops here, the responsible, date and closed flag have already
            ' been overwritten, and the form stays open.
            If ArmazenaCodigoCardapio = "" Then Exit Function

            ' Closing directly, without FechaTela, keeps the values just stored.
            Me.Close()

            SelecionaItem = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

End Class
