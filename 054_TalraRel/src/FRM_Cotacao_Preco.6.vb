' Manages the supplier side of a price-quotation form and saves the quotation. Up to four supplier
' slots, each switched on by a checkbox, load their combo lists from the Fornecedores table while
' leaving out whatever the other slots have chosen. Any change of selection renames the matching
' grid column and rebuilds the in-memory supplier list behind the grid's lookup editor. Saving
' goes through GravarCotacao, which creates a code when none exists and then writes each GridView2
' row, and optionally per-store quantities, through stored-procedure calls built as text. The
' write routines report failure through blnGravacaoFalhou, which GravarCotacao resets before a
' save and reads afterwards.
Imports ClassesDraveDex.Configuracoes

Imports System.Data.SqlClient

Imports System.Data.OleDb

Imports ClassesDraveDex.ClasseFuncoesGerais

Imports Util
Imports Util.Conversoes
Imports Util.Conversoes.Converters

Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

    ''' <summary>
    ''' Set by the write routines when a statement fails or throws. GravarCotacao clears it at the
    ''' start of each save and turns it into a False result, because Inserir_Registro_Grade is a Sub
    ''' and cannot return its outcome.
    ''' </summary>
    Private blnGravacaoFalhou As Boolean

#End Region

#Region "Funções"

    ''' <summary>
    ''' Rebuilds the item list of each checked supplier combo so that a supplier chosen in another
    ''' slot cannot be picked again. Unchecked slots keep their current list, and any error is
    ''' discarded without a message.
    ''' </summary>
    Private Sub ListaFornecedores()
        Try
            Dim Sql As String

            If chkFornecedor1.Checked Then
                Sql = "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores "
                ' Each other slot's SelectedValue is concatenated with "" so that Nothing becomes
                ' an empty string, and its quotes are doubled before it goes into the quoted list.
                ' For example, slot 2 set to 15 with slots 3 and 4 empty gives NOT IN
                ' ('15','','').
                Sql += "WHERE [Código Fornecedor] NOT IN ('" & Replace(cbFornecedor2.SelectedValue & "", "'", "''") & "','" & Replace(cbFornecedor3.SelectedValue & "", "'", "''") & "','" & Replace(cbFornecedor4.SelectedValue & "", "'", "''") & "')"
                PreencheComboBox(cbFornecedor1, Sql, "Nome Fornecedor", "Código Fornecedor")
            End If

            If chkFornecedor2.Checked Then
                Sql = "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores "
                Sql += "WHERE [Código Fornecedor] NOT IN ('" & Replace(cbFornecedor1.SelectedValue & "", "'", "''") & "','" & Replace(cbFornecedor3.SelectedValue & "", "'", "''") & "','" & Replace(cbFornecedor4.SelectedValue & "", "'", "''") & "')"
                PreencheComboBox(cbFornecedor2, Sql, "Nome Fornecedor", "Código Fornecedor")
            End If

            If chkFornecedor3.Checked Then
                Sql = "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores "
                Sql += "WHERE [Código Fornecedor] NOT IN ('" & Replace(cbFornecedor1.SelectedValue & "", "'", "''") & "','" & Replace(cbFornecedor2.SelectedValue & "", "'", "''") & "','" & Replace(cbFornecedor4.SelectedValue & "", "'", "''") & "')"
                PreencheComboBox(cbFornecedor3, Sql, "Nome Fornecedor", "Código Fornecedor")
            End If

            If chkFornecedor4.Checked Then
                Sql = "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores "
                Sql += "WHERE [Código Fornecedor] NOT IN ('" & Replace(cbFornecedor1.SelectedValue & "", "'", "''") & "','" & Replace(cbFornecedor2.SelectedValue & "", "'", "''") & "','" & Replace(cbFornecedor3.SelectedValue & "", "'", "''") & "')"
                PreencheComboBox(cbFornecedor4, Sql, "Nome Fornecedor", "Código Fornecedor")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AtualizaDatasetFornecedores()
        Try
            Dim Existe As Boolean

            ' A new DataSet and DataTable are created on every call, so rows from earlier
            ' selections never accumulate and the table always starts with just its two text
            ' columns.
            DataSet_Fornecedores = New System.Data.DataSet
            DataTable_Fornecedores = New System.Data.DataTable

            DataSet_Fornecedores.Tables.Clear()
            DataTable_Fornecedores.TableName = "Tabela"
            DataTable_Fornecedores.Columns.Add("Código Fornecedor")
            DataTable_Fornecedores.Columns.Add("Fornecedor")

            Existe = False

            ' A row with code "0" and an empty name is always added first, which gives the lookup
            ' a blank choice. It also sets Existe, so the table is attached to the lookup even
            ' when no slot is filled.
            AdicionaFornecedor("0", "")
            Existe = True

            ' A slot contributes a row only when it is checked and its combo shows text. The row
            ' takes the combo's SelectedValue as the code and its displayed text as the name.
            If chkFornecedor1.Checked Then
                If cbFornecedor1.Text <> "" Then
                    AdicionaFornecedor(cbFornecedor1.SelectedValue, cbFornecedor1.Text)
                    Existe = True
                End If
            End If

            If chkFornecedor2.Checked Then
                If cbFornecedor2.Text <> "" Then
                    AdicionaFornecedor(cbFornecedor2.SelectedValue, cbFornecedor2.Text)
                    Existe = True
                End If
            End If

            If chkFornecedor3.Checked Then
                If cbFornecedor3.Text <> "" Then
                    AdicionaFornecedor(cbFornecedor3.SelectedValue, cbFornecedor3.Text)
                    Existe = True
                End If
            End If

            If chkFornecedor4.Checked Then
                If cbFornecedor4.Text <> "" Then
                    AdicionaFornecedor(cbFornecedor4.SelectedValue, cbFornecedor4.Text)
                    Existe = True
                End If
            End If

            If Existe Then
                DataSet_Fornecedores.Tables.Add(DataTable_Fornecedores)

                ' Cells edited through this lookup store the supplier code while showing the
                ' supplier name.
                RepositoryItemLookUpEdit1.DataSource = DataSet_Fornecedores.Tables(0)
                RepositoryItemLookUpEdit1.DisplayMember = "Fornecedor"
                RepositoryItemLookUpEdit1.ValueMember = "Código Fornecedor"
            Else
                RepositoryItemLookUpEdit1.DataSource = Nothing
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one row to DataTable_Fornecedores through the shared ItemDataRow field, so the table
    ''' must already have been created by AtualizaDatasetFornecedores. It returns True on success,
    ''' or reports the error and returns False; the callers shown ignore the result.
    ''' </summary>
    Private Function AdicionaFornecedor(ByVal CodigoFornecedor As String, ByVal NomeFornecedor As String) As Boolean
        AdicionaFornecedor = False

        Try

            ItemDataRow = DataTable_Fornecedores.NewRow()

            ItemDataRow("Código Fornecedor") = CodigoFornecedor
            ItemDataRow("Fornecedor") = NomeFornecedor

            DataTable_Fornecedores.Rows.Add(ItemDataRow)

            AdicionaFornecedor = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' In simple-quotation mode, a change to the first slot neither renames the column nor rebuilds
    ''' the lookup. The handlers for the other three slots have no such check.
    ''' </summary>
    Private Sub cbFornecedor1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFornecedor1.SelectedIndexChanged
        Try

            If blnCotacaoSimples <> True Then
                ColFornecedor1.Caption = cbFornecedor1.Text
                AtualizaDatasetFornecedores()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Renames the second supplier column to the chosen name and rebuilds the lookup list. The
    ''' third and fourth handlers below do the same for their own slots.
    ''' </summary>
    Private Sub cbFornecedor2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFornecedor2.SelectedIndexChanged
        Try

            ColFornecedor2.Caption = cbFornecedor2.Text
            AtualizaDatasetFornecedores()


        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbFornecedor3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFornecedor3.SelectedIndexChanged
        Try

            ColFornecedor3.Caption = cbFornecedor3.Text
            AtualizaDatasetFornecedores()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbFornecedor4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFornecedor4.SelectedIndexChanged
        Try

            ColFornecedor4.Caption = cbFornecedor4.Text
            AtualizaDatasetFornecedores()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the Valor cell of every GridView2 row to the quantity in the given store column
    ''' multiplied by the price in the given supplier column, both read as display text. For
    ''' example, a quantity of 3 and a price of 12.5 give 37.5.
    ''' </summary>
    Private Sub RecalculaLinhasLojas(ByVal LojaEscolhida As String, ByVal ColunaFornecedor As String)
        Try
            Dim Loop1 As Integer
            Dim ValorProduto As Decimal
            Dim Quantidade As String

            If GridView2.DataRowCount = 0 Then Exit Sub

            ValorProduto = 0

            For Loop1 = 0 To GridView2.DataRowCount - 1
                Quantidade = GridView2.GetRowCellDisplayText(Loop1, LojaEscolhida)
                ' An empty quantity cell becomes "0", so the product is 0 instead of a conversion
                ' of an empty string.
                If Quantidade = "" Then Quantidade = "0"
                GridView2.SetRowCellValue(Loop1, "Valor", CDblMister(Quantidade) * CDblMister(GridView2.GetRowCellDisplayText(Loop1, ColunaFornecedor)))
            Next

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes all grid summaries after cell values have been changed in code; errors are
    ''' ignored.
    ''' </summary>
    Private Sub AtualizaTotaisGrade()
        Try
            GridView2.UpdateSummary()
            GridView2.UpdateGroupSummary()
            GridView2.UpdateTotalSummary()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs one SQL text through InserirAtualizaRegistro on the configured data connection, passing
    ''' Config.TemWEB. A False result from that call, or any exception, makes this function return
    ''' False.
    ''' </summary>
    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        InserirRegistro = False

        Try

            If InserirAtualizaRegistro(Config.ConexaoDados, Sqlinsert, Config.TemWEB) = False Then
                Return False
            End If

            InserirRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' When the code field is empty, this first generates a code and then inserts, using the grid
    ''' or simple variant according to blnCotacaoSimples. Otherwise it updates the existing
    ''' quotation. Exibir is passed through to those routines, and the Finally block restores the
    ''' cursor on every path, including the early Returns.
    ''' </summary>
    Private Function GravarCotacao(ByVal Exibir As Boolean) As Boolean
        GravarCotacao = False
        Try
            Me.Cursor = Cursors.WaitCursor

            blnGravacaoFalhou = False

            If txtCodigoCotacao.Text = "" Then
                ' If no code can be generated, nothing is written and the function returns False.
                If GeraCodigoCotacao() = False Then Return False

                If blnCotacaoSimples <> True Then
                    Inserir_Registro_Grade(Exibir)
                Else
                    Inserir_Registro_Grade_Simples(Exibir)
                End If

            Else
                Update_Registro_Grade(Exibir)
            End If
            ' The write routines catch their own errors, so this flag is the only sign that one of
            ' them failed.
            If blnGravacaoFalhou Then Return False
            GravarCotacao = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when GridView2 has at least one row; for an empty grid it shows a message
    ''' and returns False.
    ''' </summary>
    Private Function ChecaSeTemDados() As Boolean
        ChecaSeTemDados = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados para serem gravados!", 1, Config.paf_nome)
                Exit Function
            End If
            ChecaSeTemDados = True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Inserts each GridView2 row as a quotation line, followed by its per-store quantities, and
    ''' stops at the first failing statement. Rows sent before the failure are not undone here.
    ''' </summary>
    Private Sub Inserir_Registro_Grade(ByVal Exibir As Boolean)
        Try
            Dim Loop1 As Integer
            Dim SqlInsert As String
            Dim LojaLoop As Integer
            Dim ColunaLoja As String

            ' The responsible-user and date fields are filled with the current user and today's
            ' date before anything is inserted.
            txtResponsavel.Text = Config.ConfigUsuarioNome
            txtDataCotacao.Text = Now.ToShortDateString

            For Loop1 = 0 To GridView2.DataRowCount - 1
                ' Each row's Marcar cell is set to MarcarTodos before the row is written.
                GridView2.SetRowCellValue(Loop1, "Marcar", MarcarTodos)

                'Insere Registro GRID -- Cabeçalho
                SqlInsert = ""

                ' The arguments are positional: code, current time, product code and name, four
                ' supplier codes (null for unchecked slots), four supplier prices, group,
                ' subgroup, chosen supplier, payment, delivery, suggestion, False, user, purchase
                ' price, purchase unit, False and NULL. Any change must keep the procedure's
                ' parameter order.
                SqlInsert += "Execute CotacaodePrecos_Insert "
                SqlInsert += Formata_Numerico_Dados(txtCodigoCotacao.Text)
                SqlInsert += "," & Formata_Data_Dados_ST(Now, "-", False)
                SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Código Produto").Trim())
                SqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Loop1, "Nome Produto").Trim())
                If chkFornecedor1.Checked Then
                    SqlInsert += "," & Formata_Numerico_Dados(cbFornecedor1.SelectedValue)
                Else
                    SqlInsert += ",null"
                End If
                If chkFornecedor2.Checked Then
                    SqlInsert += "," & Formata_Numerico_Dados(cbFornecedor2.SelectedValue)
                Else
                    SqlInsert += ",null"
                End If
                If chkFornecedor3.Checked Then
                    SqlInsert += "," & Formata_Numerico_Dados(cbFornecedor3.SelectedValue)
                Else
                    SqlInsert += ",null"
                End If
                If chkFornecedor4.Checked Then
                    SqlInsert += "," & Formata_Numerico_Dados(cbFornecedor4.SelectedValue)
                Else
                    SqlInsert += ",null"
                End If
                SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Fornecedor1").Trim())
                SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Fornecedor2").Trim())
                SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Fornecedor3").Trim())
                SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Fornecedor4").Trim())
                SqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Loop1, "Grupo").Trim())
                SqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Loop1, "Subgrupo").Trim())
                ' A DBNull chosen supplier is written as 0 instead of null.
                If Not IsDBNull(GridView2.GetRowCellValue(Loop1, "Fornecedor")) Then
                    SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellValue(Loop1, "Fornecedor"))
                Else
                    SqlInsert += "," & Formata_Numerico_Dados(0)
                End If

                SqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Loop1, "Pagamento").Trim())
                SqlInsert += "," & Formata_Data_Dados_ST(GridView2.GetRowCellDisplayText(Loop1, "Entrega"), "-", False)
                SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellValue(Loop1, "Sugestão"))
                SqlInsert += "," & Formata_Booelano_Dados(False)
                SqlInsert += "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
                SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellValue(Loop1, "Preço Compra"))
                SqlInsert += "," & Formata_Texto_Dados(GridView2.GetRowCellDisplayText(Loop1, "Unidade Compra"))
                SqlInsert += "," & Formata_Booelano_Dados(False)

                SqlInsert += ", NULL"

                ' On failure, the flag is set and the Sub exits, so the remaining rows are skipped
                ' and the closing prompt is not shown.
                If InserirRegistro(SqlInsert) = False Then
                    blnGravacaoFalhou = True
                    Exit Sub
                End If

                ' Store quantities are written only while the store panel is visible. For each
                ' GridView5 row whose Marcar text equals "Checked", the quantity is read from the
                ' GridView2 column named "Loja" plus the store code; store 7, for example, reads
                ' column Loja7.
                If Me.GBoxLojas.Visible Then
                    For LojaLoop = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(LojaLoop, "Marcar") = "Checked" Then
                            ColunaLoja = "Loja" & GridView5.GetRowCellDisplayText(LojaLoop, "Código Loja")
                            SqlInsert = "Execute CotacaoLojas_Insert "
                            SqlInsert += Formata_Numerico_Dados(txtCodigoCotacao.Text)
                            SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, "Código Produto"))
                            SqlInsert += "," & Formata_Numerico_Dados(GridView5.GetRowCellDisplayText(LojaLoop, "Código Loja"))
                            SqlInsert += "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Loop1, ColunaLoja))

                            If InserirRegistro(SqlInsert) = False Then
                                blnGravacaoFalhou = True
                                Exit Sub
                            End If
                        End If
                    Next
                End If
            Next

            ' Once all rows are written and Exibir is True, the user is offered a reset; answering
            ' yes clears the form and removes the provisional columns.
            If Exibir Then
                If MontaMsgBox("Deseja limpar a tela e começar outra cotação?", 5, Config.paf_nome) = vbYes Then
                    LimpaCotacao()
                    RemoveColunasProvisorias()
                End If
            End If

        Catch ex As Exception
            ' An exception marks the save as failed, so GravarCotacao returns False.
            blnGravacaoFalhou = True
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

End Class
