' Saves, reloads and clears price quotations for a list of products across up to four suppliers,
' with optional per-store suggested quantities. Saving runs from the menu click through
' GravarCotacao, which either gets a new quote code and inserts every grid row, or deletes the
' stored quote and reinserts it. Each SQL call goes through InserirRegistro, and any failure is
' carried back in the shared blnGravacaoFalhou flag. Searching opens a quote list dialog and
' builds a SELECT with one extra column per marked store. It binds the result to the product grid,
' then restores the supplier choices and recalculates each row. GridView2 holds the products and
' GridView5 the stores; per-store columns in GridView2 are named "Loja" plus the store code, and
' both insert and search rely on that naming.
Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Funções de registro "
    ''' <summary>
    ''' Runs one SQL command (the insert procedures and the delete in Update_Registro_Grade alike)
    ''' and returns True only when UsarCLS.InserirAtualizaRegistro reports success; an exception is
    ''' reported and leaves the result False.
    ''' </summary>
    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        InserirRegistro = False
        ' RotinaErro labels the running routine for UsarCLS error reporting, so it must be set
        ' before the call that may fail.
        UsarCLS.RotinaErro = "InserirRegistro1"
        Try
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, Sqlinsert, UsarCLS.TemWEB) Then
                InserirRegistro = False
                Exit Function
            End If
            InserirRegistro = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True only when neither an exception nor blnGravacaoFalhou marks a failure; Exibir is
    ''' passed through so the insert step can ask whether to clear the screen afterwards.
    ''' </summary>
    Private Function GravarCotacao(ByVal Exibir As Boolean) As Boolean
        GravarCotacao = False
        Try
            Cursor = Cursors.WaitCursor
            ' The flag is shared with Inserir_Registro_Grade, which sets it on the first failed
            ' insert; it is reset here so a failure from an earlier save cannot leak into this
            ' one.
            blnGravacaoFalhou = False
            ' An empty code means the quote was never saved: a new code is generated first, and
            ' that code is the key for every row inserted next.
            If txtCodigoCotacao.Text = "" Then
                If Not GeraCodigoCotacao() Then
                    Exit Function
                End If
                Call Inserir_Registro_Grade(Exibir)
            Else
                ' An existing code means a reload-and-edit, so the stored rows are replaced rather
                ' than added to.
                Call Update_Registro_Grade(Exibir)
            End If
            If blnGravacaoFalhou Then Exit Function
            GravarCotacao = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Restored in Finally so the wait cursor is cleared even after an early Exit Function
            ' or an exception.
            Cursor = Cursors.Default
        End Try
    End Function


    ''' <summary>
    ''' Gate order matters: a closed quote is refused before asking for confirmation, and an empty
    ''' grid is refused before any code is generated, so no quote number is consumed for nothing.
    ''' </summary>
    Private Sub PbMenuOperacoesGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesGravar.Click
        Try
            If chkEncerrada.Checked Then
                MontaMsgBox("Esta cotação já foi encerrada e não pode ser atualizada!", 1, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' A reply code of 7 from the confirmation box cancels the save.
            If MontaMsgBox("Gravar esta cotação?", 4, UsarCLS.paf_nome) = 7 Then
                Exit Sub
            End If
            If Not ChecaSeTemDados() Then
                Exit Sub
            End If
            Call GravarCotacao(True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns False and warns when the product grid has no rows; otherwise True.
    ''' </summary>
    Private Function ChecaSeTemDados() As Boolean
        ChecaSeTemDados = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados para serem gravados!", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            ChecaSeTemDados = True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Sends one CotacaodePrecos_Insert per product row of GridView2, followed by one
    ''' CotacaoLojas_Insert per marked store when the store panel is visible. The procedure
    ''' arguments are positional, so the order of the appended values must match the procedure's
    ''' parameter list.
    ''' </summary>
    Private Sub Inserir_Registro_Grade(ByVal Exibir As Boolean)
        Dim j As Integer
        Dim sqlInsert As String
        Dim I As Integer
        Dim Coluna As String
        UsarCLS.RotinaErro = "Inserir_Registro_Grade"
        Try
            ' Stamps the responsible user and today's date on screen to match the values written
            ' into each row.
            txtResponsavel.Text = UsarCLS.ConfigUsuarioNome
            txtDataCotacao.Text = Now.ToShortDateString

            For j = 0 To GridView2.DataRowCount - 1
                ' Resets each row's Marcar cell to the current MarcarTodos value while the row is
                ' being written.
                GridView2.SetRowCellValue(j, "Marcar", MarcarTodos)

                sqlInsert = ""
                sqlInsert += "Execute CotacaodePrecos_Insert "
                sqlInsert += Formata_Numerico_Dados(txtCodigoCotacao.Text)
                sqlInsert += "," & Formata_Data_Dados_ST(Now)
                sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(j, "Código Produto").Trim)
                sqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(j, "Nome Produto").Trim)
                ' Each of the four supplier slots sends the chosen combo value only when its
                ' checkbox is ticked, and a literal null otherwise. The same four ids go into
                ' every row, which is why SelecionaFornecedoresCotacao can restore them from the
                ' first row alone.
                If chkFornecedor1.Checked Then
                    sqlInsert += "," & Formata_Numerico_Dados(cbFornecedor1.SelectedValue)
                Else
                    sqlInsert += ",null"
                End If
                If chkFornecedor2.Checked Then
                    sqlInsert += "," & Formata_Numerico_Dados(cbFornecedor2.SelectedValue)
                Else
                    sqlInsert += ",null"
                End If
                If chkFornecedor3.Checked Then
                    sqlInsert += "," & Formata_Numerico_Dados(cbFornecedor3.SelectedValue)
                Else
                    sqlInsert += ",null"
                End If
                If chkFornecedor4.Checked Then
                    sqlInsert += "," & Formata_Numerico_Dados(cbFornecedor4.SelectedValue)
                Else
                    sqlInsert += ",null"
                End If
                sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(j, "Fornecedor1").Trim)
                sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(j, "Fornecedor2").Trim)
                sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(j, "Fornecedor3").Trim)
                sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(j, "Fornecedor4").Trim)
                sqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(j, "Grupo").Trim)
                sqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(j, "Subgrupo").Trim)
                ' The winning supplier cell may be DBNull when no winner was worked out; in that
                ' case 0 is sent instead of null.
                If Not IsDBNull(GridView2.GetRowCellValue(j, "Fornecedor")) Then
                    sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellValue(j, "Fornecedor"))
                Else
                    sqlInsert += "," & Formata_Numerico_Dados(0)
                End If
                sqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(j, "Pagamento").Trim)
                sqlInsert += "," & Formata_Data_Dados_ST(GridView2.GetRowCellDisplayText(j, "Entrega"))
                sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellValue(j, "Sugestão"))
                ' The fixed False written here marks each newly inserted row as not closed.
                sqlInsert += "," & Formata_Booelano_Dados(False)
                sqlInsert += "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
                sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellValue(j, "Preço Compra"))
                sqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(j, "Unidade Compra"))


                ' Stops at the first failed insert and raises the shared failure flag so
                ' GravarCotacao returns False; rows of the loop not yet reached are not sent.
                If Not InserirRegistro(sqlInsert) Then blnGravacaoFalhou = True : Exit Sub
                If GBoxLojas.Visible Then
                    For I = 0 To GridView5.DataRowCount - 1
                        ' Store marks are read from display text, so only cells showing "Checked"
                        ' count as selected.
                        If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                            ' The per-store quantity is read from the grid column named "Loja"
                            ' plus the store code; for store code 3 it comes from column "Loja3",
                            ' the same name PesquisarCotacao gives its per-store subquery column.
                            Coluna = "Loja" & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            sqlInsert = "Execute CotacaoLojas_Insert "
                            sqlInsert += Formata_Numerico_Dados(txtCodigoCotacao.Text)
                            sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(j, "Código Produto"))
                            sqlInsert += "," & Formata_Numerico_Dados(GridView5.GetRowCellDisplayText(I, "Código Loja"))
                            sqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(j, Coluna))
                            If Not InserirRegistro(sqlInsert) Then blnGravacaoFalhou = True : Exit Sub
                        End If
                    Next
                End If
            Next
            If Exibir Then
                ' When Exibir is True, the screen is cleared only if the user answers this prompt
                ' with reply code 6. The provisional store columns are removed before LimpaCotacao
                ' runs.
                If MontaMsgBox("Deseja limpar a tela e começar outra cotação?", 5, UsarCLS.paf_nome) = 6 Then
                    Call RemoveColunasProvisorias()

                    Call LimpaCotacao()
                End If
            End If
        Catch ex As Exception
            ' Exceptions also set the failure flag, so GravarCotacao sees them even though they
            ' are caught here.
            blnGravacaoFalhou = True
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces a saved quote by deleting all of its rows under the current code and reinserting
    ''' the grid. The reinsert runs only when the delete command succeeds.
    ''' </summary>
    Private Sub Update_Registro_Grade(ByVal Exibe As Boolean)
        Dim sqlDelete As String
        Try
            sqlDelete = "CotacaodePrecos_Delete " & Formata_Numerico_Dados(txtCodigoCotacao.Text)
            If Not InserirRegistro(sqlDelete) Then
            Else
                Call Inserir_Registro_Grade(Exibe)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesPesquisar.Click
        Try
            Call PesquisarCotacao()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after a quote has been chosen, queried and bound to the grid. It returns
    ''' False when the user keeps the current quote, closes the list without choosing, or leaves no
    ''' store marked while the store panel is shown.
    ''' </summary>
    Private Function PesquisarCotacao() As Boolean
        Dim I As Integer
        Dim SqlSelect As String
        Dim SelecaoLojas As String
        PesquisarCotacao = False
        UsarCLS.RotinaErro = "PesquisarCotacao"
        Try
            If GridView2.DataRowCount > 0 Then
                ' When rows are on screen, a reply code of 7 keeps the current quote and aborts
                ' the search before anything is cleared.
                If MontaMsgBox("Deseja cancelar a cotação atual?", 5, UsarCLS.paf_nome) = 7 Then
                    PesquisarCotacao = False
                    Exit Function

                End If
            End If
            Call LimpaCotacao()

            Dim FRM As New FRM_Lista_Cotacoes
            FRM.IndiceBusca = 0
            FRM.TipoBusca = "Cotação"
            FRM.ShowDialog()
            ' The chosen quote's code, date, responsible user and closed state are read from these
            ' fields after the list dialog closes; an empty code means nothing was chosen.
            If ArmazenaCodigoCardapio = "" Then
                PesquisarCotacao = False
                Exit Function
            End If
            Cursor = Cursors.WaitCursor
            txtCodigoCotacao.Text = ArmazenaCodigoCardapio
            txtDataCotacao.Text = DataCotacao
            txtResponsavel.Text = ResponsavelCotacao
            ' A closed quote stays viewable but read-only: the store and supplier groups, the
            ' mark-all button and the mark-all-stores menu are all locked.
            If CotacaoEncerrada Then
                chkEncerrada.Checked = True
                GBoxLojas.Enabled = False
                GroupBox3.Enabled = False
                btMarcarTodos.Enabled = False
                Call BloqueiaMenu(PbMenuMarcarTodasLojas)
            End If
            ' Without the store panel, a single SELECT returns the product, price, winner and
            ' terms columns, aliased to the grid's column names such as Fornecedor1 and Entrega.
            ' Valor is computed as supplier-1 price times purchase price.
            If Not (GBoxLojas.Visible) Then
                SqlSelect = "SELECT E.[Código Produto], E.[Nome Produto], E.Grupo, E.Subgrupo, E.[Unidade Compra], E.[Preço Compra], E.[Preço Fornecedor1] 'Fornecedor1', E.[Preço Fornecedor2] 'Fornecedor2', E.[Preço Fornecedor3] 'Fornecedor3', E.[Preço Fornecedor4] 'Fornecedor4',E.[Vencedor] 'Fornecedor',(E.[Preço Fornecedor1]*E.[Preço Compra]) 'Valor', E.[Prazo Entrega] 'Entrega', E.[Condição Pagamento] 'Pagamento',"
                SqlSelect += " E. Sugestão"
                SqlSelect += " FROM [Cotação de Preços] E Where [Código Cotação] = " & Formata_Texto_Dados(txtCodigoCotacao.Text)
            Else
                If GBoxLojas.Visible Then
                    ' Store marks are rebuilt from the database. MarcarTodos is cleared and
                    ' applied through MarcaDesmarca, SelecionaLojasCotacao then sets the stores
                    ' saved with this quote, and the matching Loja columns are added to the grid.
                    MarcarTodos = False
                    Call MarcaDesmarca()
                    Call SelecionaLojasCotacao()
                    Call AdicionaColunasLojas()
                End If

                If GridView5.DataRowCount > 0 Then
                    For I = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                            ' Each marked store adds one subquery column that sums its suggested
                            ' quantity for the same quote and product. For stores 2 and 5 the
                            ' result gains columns Loja2 and Loja5, and these names are what
                            ' Inserir_Registro_Grade reads back on the next save.
                            SelecaoLojas += ",(SELECT SUM([Sugestão Loja]) FROM [Cotação Lojas] WHERE [Código Cotação] = E.[Código Cotação] AND [Código Produto]=E.[Código Produto] and [Código Loja] = " & Val(GridView5.GetRowCellDisplayText(I, "Código Loja")) & " ) 'Loja" & Val(GridView5.GetRowCellDisplayText(I, "Código Loja")) & "'"
                        End If
                    Next
                Else
                    SelecaoLojas = ""
                End If
                ' An empty selection string means no store was marked, so the user is sent back to
                ' the store grid and the search ends with False.
                If SelecaoLojas = "" Then
                    MontaMsgBox("Escolha alguma loja!", 2, UsarCLS.paf_nome)
                    GridControlLojas.Focus()
                    Exit Function
                End If
                SelecaoLojasC += ")"
                SqlSelect = ""
                SqlSelect += "SELECT E.[Código Produto], E.[Nome Produto],E.Grupo, E.Subgrupo,E.[Unidade Compra],E.[Preço Compra],E.[Preço Fornecedor1] 'Fornecedor1',E.[Preço Fornecedor2] 'Fornecedor2',E.[Preço Fornecedor3] 'Fornecedor3',E.[Preço Fornecedor4] 'Fornecedor4',E.[Vencedor] 'Fornecedor',(E.[Preço Fornecedor1]*E.[Preço Compra])  'Valor',E.[Prazo Entrega] 'Entrega',E.[Condição Pagamento] 'Pagamento',"
                SqlSelect += " E. Sugestão"
                SqlSelect += SelecaoLojas
                SqlSelect += " FROM [Cotação de Preços] E Where [Código Cotação]= " & Val(txtCodigoCotacao.Text)
            End If

            Grava_Arquivo_Texto("c:\ms\sellerionet\comando.txt", SqlSelect)
            DataSet_Cotacao = New DataSet
            DataSet_Cotacao = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, SqlSelect, UsarCLS.TemWEB)
            ' Only the first table of the returned DataSet is bound to the product grid.
            GridControl1.DataSource = DataSet_Cotacao.Tables(0)

            ' After loading, the store selection is frozen, because the grid's Loja columns now
            ' reflect the marked stores.
            GridControlLojas.Enabled = False
            btMarcarTodos.Enabled = False
            Call BloqueiaMenu(PbMenuMarcarTodasLojas)
            DataSet_Fornecedores = New DataSet


            ' Suppliers must be restored before the row recalculation, since the recalculation
            ' runs against the freshly bound rows and the restored supplier choices.
            Call SelecionaFornecedoresCotacao()
            Call RecalculaLinhasVencedor()
            PesquisarCotacao = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Runs CalculaLinha on every product row of GridView2; an empty grid exits at once.
    ''' </summary>
    Private Sub RecalculaLinhasVencedor()
        Dim Linha As Integer
        Try
            If GridView2.DataRowCount = 0 Then Exit Sub
            For Linha = 0 To GridView2.DataRowCount - 1
                Call CalculaLinha(Linha)
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the per-store columns so they follow the current store marks.
    ''' </summary>
    Private Sub GridView5_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs)
        Try
            Call AdicionaColunasLojas()
        Catch ex As Exception
        End Try
    End Sub

#End Region
    Private Sub PbMenuOperacoesCancelamentoLinha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoLinha.Click
        Try
            Call RemoveItem("")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when rows exist; a reply code of 7 keeps them, and an empty grid
    ''' is cleared without asking.
    ''' </summary>
    Private Sub PbMenuOperacoesCancelamentoTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoTotal.Click
        Try
            If GridView2.DataRowCount > 0 Then
                If MontaMsgBox("Deseja cancelar a cotação atual?", 5, UsarCLS.paf_nome) = 7 Then
                    Exit Sub
                End If
            End If
            Call LimpaCotacao()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Asks the ComprasGeraNumero procedure for the next order number and reads the "Número Pedido"
    ''' field back through UsarCLS.Retorno1. Returns 0 when the lookup fails or throws.
    ''' </summary>
    Private Function GeraNumeroPedido() As Integer
        GeraNumeroPedido = 0
        UsarCLS.RotinaErro = "GeraNumeroPedido"
        Dim Trivial As String
        Try
            ' A fresh GUID string is passed as the procedure's argument on each call.
            Trivial = Guid.NewGuid.ToString()
            If Not UsarCLS.ProcuraCampos1("Número Pedido", UsarCLS.ConexaoDados, "Execute ComprasGeraNumero " & Formata_Texto_Dados(Trivial), UsarCLS.TemWEB) Then
                GeraNumeroPedido = 0
                Exit Function
            End If
            GeraNumeroPedido = CType(UsarCLS.Retorno1, Integer)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as GeraNumeroPedido, using CotacaoGeraNumero. On success the new code is
    ''' written straight into txtCodigoCotacao, which Inserir_Registro_Grade reads for every row,
    ''' and the date and responsible user are stamped as well.
    ''' </summary>
    Private Function GeraCodigoCotacao() As Boolean
        GeraCodigoCotacao = False
        UsarCLS.RotinaErro = "_GeraCodigoCotacao"
        Dim Trivial As String
        Try
            Trivial = Guid.NewGuid.ToString()
            If Not UsarCLS.ProcuraCampos1("Código Cotação", UsarCLS.ConexaoDados, "Execute CotacaoGeraNumero " & Formata_Texto_Dados(Trivial), UsarCLS.TemWEB) Then
                GeraCodigoCotacao = False
                Exit Function
            End If
            txtCodigoCotacao.Text = UsarCLS.Retorno1
            txtDataCotacao.Text = Now.ToShortDateString
            txtResponsavel.Text = UsarCLS.ConfigUsuarioNome
            GeraCodigoCotacao = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reads the stores saved for the current quote code and sets Marcar to the current MarcarTodos
    ''' value on each matching row of GridView5. The match compares the stored code with the grid's
    ''' display text. Returns True even when the inner loop hit errors.
    ''' </summary>
    Private Function SelecionaLojasCotacao() As Boolean
        SelecionaLojasCotacao = False
        UsarCLS.RotinaErro = "_SelecionaLojasCotacao"
        Dim I As Integer
        Dim SqlSelect As String
        Dim J As Integer
        Try

            SqlSelect = "SELECT [Código Loja] FROM [Cotação Lojas] WHERE [Código Cotação] = " & Val(txtCodigoCotacao.Text)
            DataSet_LojasCotacao = New DataSet
            DataSet_LojasCotacao = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SqlSelect, UsarCLS.TemWEB)
            Try
                For J = 0 To DataSet_LojasCotacao.Tables(0).Rows.Count - 1

                    For I = 0 To GridView5.DataRowCount - 1
                        ' A failing comparison only shows its message and moves on to the next
                        ' grid row, so one bad cell does not stop the marking.
                        Try
                            If DataSet_LojasCotacao.Tables(0).Rows(J).Item("Código Loja") = GridView5.GetRowCellDisplayText(I, "Código Loja") Then
                                GridView5.SetRowCellValue(I, "Marcar", MarcarTodos)
                            End If
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    Next
                Next
            Catch ex As Exception
            End Try
            SelecionaLojasCotacao = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Restores the four supplier slots from the first saved row of the quote. Each non-null code
    ''' ticks its checkbox and selects that supplier in the combo. Null codes leave their slot as it
    ''' was, and a quote with no rows changes nothing.
    ''' </summary>
    Private Function SelecionaFornecedoresCotacao() As Boolean
        SelecionaFornecedoresCotacao = False
        UsarCLS.RotinaErro = "_SelecionaFornecedoresCotacao"
        Dim SqlSelect As String
        Try

            SqlSelect = "Select [Código Fornecedor1],[Código Fornecedor2],[Código Fornecedor3],[Código Fornecedor4] from [Cotação de Preços] where [Código Cotação]=" & Val(txtCodigoCotacao.Text)
            dsFornecedor = New DataSet
            dsFornecedor = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SqlSelect, UsarCLS.TemWEB)
            Try
                If dsFornecedor.Tables(0).Rows.Count > 0 Then
                    If Not IsDBNull(dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor1")) Then
                        chkFornecedor1.Checked = True
                        cbFornecedor1.SelectedValue = dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor1")
                    End If
                    If Not IsDBNull(dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor2")) Then
                        chkFornecedor2.Checked = True
                        cbFornecedor2.SelectedValue = dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor2")
                    End If
                    If Not IsDBNull(dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor3")) Then
                        chkFornecedor3.Checked = True
                        cbFornecedor3.SelectedValue = dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor3")
                    End If
                    If Not IsDBNull(dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor4")) Then
                        chkFornecedor4.Checked = True
                        cbFornecedor4.SelectedValue = dsFornecedor.Tables(0).Rows(0).Item("Código Fornecedor4")
                    End If
                End If
            Catch ex As Exception
            End Try
            SelecionaFornecedoresCotacao = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaving the store grid rebuilds the per-store columns, so marks changed there show up in the
    ''' product grid before saving.
    ''' </summary>
    Private Sub GridView5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.LostFocus
        Try
            Call AdicionaColunasLojas()
        Catch ex As Exception
        End Try
    End Sub
End Class
