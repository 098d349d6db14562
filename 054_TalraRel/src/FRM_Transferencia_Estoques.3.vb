' Saves a stock transfer between two stock locations of the current store and keeps the transfer
' grid recalculated while it is edited. GravarTransferencia asks the user to confirm, gets a new
' transfer code or reuses the one in txtCodigoInventario, runs the monthly SPED inventory check,
' and then calls GravaProdutosTransferencia. For each grid row, that method adds to the
' destination stock, subtracts from the origin stock, logs both movements and inserts the transfer
' line. The SPED helpers share the form fields dataInventario and statusInventario:
' UltimoDataInventarioSPED refreshes them from the database and VerificaInventarioSPED reads them.
Imports System
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports Util.Conversoes.Converters
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.BancoDados.Util
Imports DraveDex
Imports ClassesDraveDex

Partial Public Class FRM_Transferencia_Estoques
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis Publicas"

#End Region

#Region "Funcoes Gerais"

    ''' <summary>
    ''' Runs the whole save in order: confirm, assign the code, check SPED, then write the rows.
    ''' Returns True only when GravaProdutosTransferencia succeeds. An exception is shown and
    ''' logged, and the method then returns False. Exibir is passed through unchanged.
    ''' </summary>
    Private Function GravarTransferencia(ByVal Exibir As Boolean) As Boolean
        Dim bRetorno As Boolean = False
        Try
            If GridView2.DataRowCount = 0 Then
                ' So peço confirmação se tiver pelo menos um item na lista para gravar
                MontaMsgBox("Lista sem dados para serem gravados !", 2, Config.paf_nome)
                Return bRetorno
            Else
                ' MontaMsgBox with type 4 returns the user's answer. Only vbNo cancels the save
                ' here, and it cancels before the cursor changes or anything is written.
                Dim msgResultado As String = MontaMsgBox("Gravar esta transferência e atualizar o estoque ?", 4, Config.paf_nome)
                If msgResultado = vbNo Then
                    Return False
                End If
            End If

            Me.Cursor = Cursors.WaitCursor

            ' An empty code means a new transfer, so a number is generated. A filled code means
            ' this transfer was saved before, so its stored lines are deleted first and then
            ' rewritten in full from the grid below.
            If txtCodigoInventario.Text = "" Then
                If Not GeraCodigoTransferencia() Then
                    Return False
                End If
            Else
                Dim strSQLDeleteTransferencia As String = "TransferenciaEstoques_Delete " & Formata_Numerico_Dados(txtCodigoInventario.Text)
                If Not InserirRegistro(strSQLDeleteTransferencia) Then
                    Return False
                End If
            End If

            ' The result of the SPED check is not tested. Saving goes on even when generation
            ' failed or was postponed.
            VerificaInventarioSPED()

            If Not GravaProdutosTransferencia(Exibir) Then
                Return False
            End If

            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, including the early Returns, so the wait cursor set above
            ' is always restored.
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Makes sure a SPED inventory exists for the previous month before stock moves. dtData1 is the
    ''' first day of the previous month: in March it is the first of February of the same year, and
    ''' in January it is the first of December of the previous year. When the latest reference date
    ''' is older, a new run starts. Otherwise the stored status decides what happens: 0 means
    ''' nothing to do, 1 means wait, and 2 means rerun with the continue flag.
    ''' </summary>
    Private Function VerificaInventarioSPED() As Boolean
        Try
            Dim dtData1 As Date
            If Date.Today.Month = 1 Then
                dtData1 = New Date(Date.Today.Year - 1, 12, 1)
            Else
                dtData1 = New Date(Date.Today.Year, Date.Today.Month - 1, 1)
            End If
            Dim RetornoGeracao As Boolean = False
            Dim ContTentativas As Integer = 0
            ' Called for its side effect of refreshing dataInventario and statusInventario, which
            ' the following branches read.
            UltimoDataInventarioSPED()
            If dataInventario < dtData1 Then
                ' When the configured start time is later than the current time, generation is
                ' postponed. Exit Try leaves with the default False and shows no message.
                If RetornaHorarioInventarioSPED() > Date.Now() Then
                    Exit Try
                End If
                'Inicio a geração do inventário de SPED
                If RealizaInventarioSPED(dtData1, "N") = False Then
                    MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, Config.paf_nome)
                    AlteraStatusInventarioSPED(dtData1, 2)
                    Return False
                End If
                Return True
            Else
                If statusInventario = 0 Then
                    Return True
                ElseIf statusInventario = 1 Then
                    lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                    Me.Cursor = Cursors.WaitCursor
                    lblAguarde.Visible = True
                    Application.DoEvents()
                    ' Blocks the form and polls once a second, because each
                    ' UltimoDataInventarioSPED call reloads statusInventario. The loop ends when
                    ' the status leaves 1, or when the auxiliary table returns no row (the result
                    ' equals Nothing).
                    While statusInventario = 1
                        If UltimoDataInventarioSPED() = Nothing Then Exit While
                        Threading.Thread.Sleep(1000)
                    End While
                    lblAguarde.Visible = False
                    Me.Cursor = Cursors.Default
                    Return True
                ElseIf statusInventario = 2 Then
                    ' Status 2 is the value this code writes after a failed run. For that status
                    ' the procedure is called again with "S" instead of "N".
                    If RealizaInventarioSPED(dtData1, "S") = False Then
                        MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, Config.paf_nome)
                        AlteraStatusInventarioSPED(dtData1, 2)
                        Return False
                    End If
                    Return True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the newest row of Invetario_SPED_Auxiliar. It stores its date in dataInventario and
    ''' its status in statusInventario, and also returns the date. An empty table sets the date to
    ''' Nothing and leaves statusInventario unchanged. A failed query leaves both fields as they
    ''' were and returns the default Date.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As Date
        Try
            Dim strSQL As String = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"
            Dim ds As DataSet
            If Not ds Is Nothing Then
                ds.Dispose()
            End If
            If Not RetornaConsulta(ds, Config.ConexaoDados, strSQL, False) Then Exit Try
            If ds.Tables(0).Rows.Count > 0 Then
                dataInventario = Convert.ToDateTime(ds.Tables(0).Rows(0)("Data_Referencia"))
                ' Assigning to the function name sets the return value without leaving, so
                ' ds.Dispose below still runs.
                UltimoDataInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0)("Data_Referencia"))
                statusInventario = Convert.ToInt16(ds.Tables(0).Rows(0)("STATUS"))
            Else
                dataInventario = Nothing
                UltimoDataInventarioSPED = Nothing
            End If
            ds.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the time of day from which SPED generation may start. Convert.ToDateTime on a
    ''' time-only string gives today's date at that time, so the 08:00 fallback compares directly
    ''' with Date.Now in VerificaInventarioSPED.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As Date
        Try
            Dim strSQL As String = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"
            Dim ds As DataSet

            If Not ds Is Nothing Then
                ds.Dispose()
            End If

            If Not RetornaConsulta(ds, Config.ConexaoDados, strSQL, False) Then Exit Try

            If ds.Tables(0).Rows.Count > 0 Then
                RetornaHorarioInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0)("hora_inicio_inventario_SPED"))
            Else
                RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
            End If
            ds.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the status of the auxiliary row whose Data_Referencia equals data. The date is also
    ''' written back to the same value. Returns False when the update reports failure or throws.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Integer) As Boolean
        Dim strSQL As String
        Try
            AlteraStatusInventarioSPED = True
            strSQL = "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data) & ",  [Status] = " & status.ToString() & " WHERE [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data)
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, strSQL, False, True, False) Then
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
        End Try
    End Function

    ''' <summary>
    ''' Runs the Inventario_Mensal_SPED procedure with three arguments: the reference date, the
    ''' one-character continue flag ("N" or "S"), and the cash register number. While it runs, the
    ''' wait label is shown. Application.DoEvents lets the label paint before the blocking call, and
    ''' Finally hides the label again even on error.
    ''' </summary>
    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean
        Try
            lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Me.Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            Application.DoEvents()
            Dim strSQL As String = "Execute Inventario_Mensal_SPED "
            strSQL &= C_dateCampo(data_ref) & ", "
            strSQL &= C_strCampo(continua, False, 1, False) & ", "
            strSQL &= Config.CaixaNumero
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, strSQL, False, True, False) Then
                RealizaInventarioSPED = True
            Else
                RealizaInventarioSPED = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Creates the auxiliary stock record of a product in the given stock and store through
    ''' EstoqueAuxiliar_Cria. It passes the transfer quantity, which the caller relies on as the
    ''' product's starting balance in that stock. On failure it reports the error and returns False.
    ''' </summary>
    Private Function CriaEstoqueAuxiliar(ByVal CodigoProduto As String, ByVal QuantidadeTransferencia As String, ByVal CodigoEstoque As String, ByVal LojaEstoque As String) As Boolean
        Dim bRetorno As Boolean = False
        Try
            Dim strSQL As String = "Execute EstoqueAuxiliar_Cria "
            strSQL &= Formata_Numerico_Dados(CodigoProduto)
            strSQL &= "," & Formata_Numerico_Dados(QuantidadeTransferencia)
            strSQL &= "," & Formata_Numerico_Dados(CodigoEstoque)
            strSQL &= "," & Formata_Numerico_Dados(LojaEstoque)
            If Not InserirRegistro(strSQL) Then
                MontaMsgBox("Erro ao criar produto no estoque destino !", 3, Config.paf_nome)
                Return False
            End If
            bRetorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return bRetorno
    End Function

    ''' <summary>
    ''' Writes every grid row in three steps: destination entry, origin exit, then the transfer
    ''' line. The first failing statement ends the method with False. Rows written before that
    ''' point, and the steps already done for the current row, stay in the database. When every row
    ''' succeeds, the transfer is printed and the screen cleared.
    ''' </summary>
    Private Function GravaProdutosTransferencia(ByVal Exibir As Boolean) As Boolean
        Dim bRetorno As Boolean = False
        Try
            Dim sCodigoProduto As String = ""
            Dim sQuantidadeAtual As String = ""
            Dim bAtualizaEstoqueAuxiliar As Boolean = False
            ' Parte 1: Monto o cabeçalho da Transferência
            txtResponsavel.Text = Config.ConfigUsuarioNome
            txtDataCotacao.Text = Now.ToShortDateString
            For i As Integer = 0 To GridView2.DataRowCount - 1

                ' Parte 2: Se o estoque de entrada for o ESTOQUE PADRÃO (Código "0") - Atualizo a tabala Estoque, senão a Tabela Estoque Auxiliar
                Dim strSQLAtualizaEstoque As String = ""
                If cboEstoqueDestino.EditValue = 0 Then
                    strSQLAtualizaEstoque = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] + " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência")) & " WHERE [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")) & " AND Loja = " & ConfigLoja
                    bAtualizaEstoqueAuxiliar = False
                    ' Despite its name, sCodigoProduto holds the formatted transfer quantity. It
                    ' is passed to the history call as the moved amount.
                    sCodigoProduto = Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência"))
                    ' The current quantity is read before the UPDATE runs, so the history records
                    ' the balance as it was before this entry.
                    sQuantidadeAtual = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")), ConfigLoja, bAtualizaEstoqueAuxiliar, "")
                Else
                    Dim strSQLAuxiliar As String = ""
                    With ComCLS
                        ' When the product already has a record in the destination auxiliary
                        ' stock, its current quantity is read into Retorno1. The new value is then
                        ' computed here as read value plus transfer, for example 5 + 3 sets the
                        ' stock to 8. The standard table instead adds the quantity inside SQL.
                        If .ProcuraCampos1("Quantidade Estoque", ConexaoFuncoesDados, "SELECT * FROM [Estoque Auxiliar] WHERE [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")) & " AND Loja = " & ConfigLoja & " AND [Código Estoque] = " & Formata_Numerico_Dados(cboEstoqueDestino.EditValue), Config.TemWEB) Then
                            strSQLAuxiliar = CDblMister(ComCLS.Retorno1)
                        Else
                            ' A missing record is created already holding the transfer quantity.
                            ' The destination UPDATE and its history entry are therefore skipped,
                            ' and control jumps straight to the origin deduction.
                            If CriaEstoqueAuxiliar(GridView2.GetRowCellDisplayText(i, "Código Produto"), GridView2.GetRowCellDisplayText(i, "Quantidade Transferência"), cboEstoqueDestino.EditValue, ConfigLoja) = True Then
                                GoTo EstoqueOrigem
                            Else
                                MontaMsgBox("Erro ao atualizar estoque do produto " & GridView2.GetRowCellDisplayText(i, "Nome Produto"), 3, Config.paf_nome)
                                Exit Function
                            End If
                        End If
                    End With
                    strSQLAtualizaEstoque = "UPDATE [Estoque Auxiliar] SET [Quantidade Estoque] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(strSQLAuxiliar) & " + " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência")) & " WHERE [Código Estoque] = " & cboEstoqueDestino.EditValue & " AND [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")) & " AND Loja = " & ConfigLoja
                    bAtualizaEstoqueAuxiliar = True
                    sCodigoProduto = Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência"))
                    ' This branch passes ComCLS.ConfigLojaPadrao as the store for the pre-update
                    ' quantity, while the UPDATE itself filters on ConfigLoja.
                    sQuantidadeAtual = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")), ComCLS.ConfigLojaPadrao, bAtualizaEstoqueAuxiliar, cboEstoqueDestino.EditValue)
                End If

                ' History is logged only after the stock UPDATE succeeds, with movement type
                ' ENTRADA for the destination stock.
                If Not InserirAtualizaRegistro(ConexaoFuncoesDados, strSQLAtualizaEstoque, Config.TemWEB) Then
                    MontaMsgBox("Erro ao atualizar estoque do produto " & GridView2.GetRowCellDisplayText(i, "Nome Produto"), 3, Config.paf_nome)
                    Exit Function
                Else
                    ComCLS.GravarHistoricoMovimentacaoEstoque(ConexaoFuncoesDados, crtNumero(GridView2.GetRowCellDisplayText(i, "Código Produto")), sQuantidadeAtual, sCodigoProduto, "ENTRADA", "TRANSFERENCIA - ESTOQUE DESTINO", ConfigLoja, bAtualizaEstoqueAuxiliar, cboEstoqueDestino.EditValue)
                End If

' Both the normal flow and the jump after creating a destination record continue here.
EstoqueOrigem:
                ' Parte 3: Se o estoque de saída for o ESTOQUE PADRÃO (Código "0") - Atualizo a tabala Estoque, senão a Tabela Estoque Auxiliar
                If cboEstoque.EditValue = 0 Then
                    strSQLAtualizaEstoque = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência")) & " WHERE [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")) & " AND Loja = " & ConfigLoja
                    bAtualizaEstoqueAuxiliar = False
                    sQuantidadeAtual = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")), ConfigLoja, bAtualizaEstoqueAuxiliar, "")
                Else
                    strSQLAtualizaEstoque = "UPDATE [Estoque Auxiliar] SET [Quantidade Estoque] = [Quantidade Estoque] - " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência")) & " WHERE [Código Estoque] = " & cboEstoque.EditValue & " AND [Código Produto] = " & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")) & " AND Loja = " & ConfigLoja
                    bAtualizaEstoqueAuxiliar = True
                    sQuantidadeAtual = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto")), ConfigLoja, bAtualizaEstoqueAuxiliar, cboEstoque.EditValue)
                End If
                If Not InserirAtualizaRegistro(ConexaoFuncoesDados, strSQLAtualizaEstoque, Config.TemWEB) Then
                    MontaMsgBox("Erro ao atualizar estoque do produto " & GridView2.GetRowCellDisplayText(i, "Nome Produto"), 3, Config.paf_nome)
                    Exit Function
                Else
                    ' Logged as SAIDA against the origin stock. The quantity passed is the balance
                    ' read before the deduction.
                    ComCLS.GravarHistoricoMovimentacaoEstoque(ConexaoFuncoesDados, crtNumero(GridView2.GetRowCellDisplayText(i, "Código Produto")), sQuantidadeAtual, Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência")), "SAIDA", "TRANSFERENCIA - ESTOQUE ORIGEM", ConfigLoja, bAtualizaEstoqueAuxiliar, cboEstoque.EditValue)
                End If

                ' Parte 4: Grava a Transferência 
                Dim strSQLTransferencia As String = "Execute TransferenciaEstoques_Insert "
                strSQLTransferencia &= Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Código Produto"))
                strSQLTransferencia &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Quantidade Transferência"))
                strSQLTransferencia &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Preço Compra"))
                strSQLTransferencia &= "," & Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(i, "Valor"))
                strSQLTransferencia &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
                strSQLTransferencia &= "," & Formata_Data_Dados_ST(Now, "-", False)
                strSQLTransferencia &= "," & Formata_Numerico_Dados(ConfigLoja)
                strSQLTransferencia &= "," & Formata_Numerico_Dados(txtCodigoInventario.Text)
                strSQLTransferencia &= "," & Formata_Numerico_Dados(cboEstoque.EditValue)
                strSQLTransferencia &= "," & Formata_Numerico_Dados(cboEstoqueDestino.EditValue)
                strSQLTransferencia &= "," & Formata_Numerico_Dados(0)
                strSQLTransferencia &= "," & Formata_Booelano_Dados(True)
                strSQLTransferencia &= "," & Formata_Booelano_Dados(False)
                strSQLTransferencia &= "," & Formata_Booelano_Dados(False)
                strSQLTransferencia &= "," & Formata_Booelano_Dados(False)
                strSQLTransferencia &= "," & Formata_Numerico_Nulo_Dados("")
                strSQLTransferencia &= "," & Formata_Booelano_Dados(False)
                strSQLTransferencia &= "," & Formata_Texto_Dados("")

                If Not InserirRegistro(strSQLTransferencia) Then
                    MontaMsgBox("Erro ao gravar a transferência ! ", 3, Config.paf_nome)
                    Exit Function
                End If
            Next


            ' Imprimir Transferencia
            PrintTransferenciaEstoque(False)
            LimpaTransferencia()
            bRetorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        GravaProdutosTransferencia = bRetorno
    End Function

#End Region

#Region "Eventos Formulário"

    ''' <summary>
    ''' Recomputes the focused row after any committed row edit. Exceptions are silently ignored so
    ''' editing is never interrupted.
    ''' </summary>
    Private Sub GridView2_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gets a new transfer number by running TransferenciaGeraNumero with a fresh GUID text. It
    ''' reads the returned "Código Transferência Estoques" value into txtCodigoInventario, and that
    ''' value becomes the key for every inserted line. Returns False when the lookup fails or
    ''' throws.
    ''' </summary>
    Private Function GeraCodigoTransferencia() As Boolean
        Dim bRetorno As Boolean = False
        Try
            ' Gero o Código da Transferência
            If Not ComCLS.ProcuraCampos("Código Transferência Estoques", "", "", "", "", "", "", "", "", "", ConexaoFuncoesDados, "Exec TransferenciaGeraNumero " & Formata_Texto_Dados(Guid.NewGuid.ToString()), Config.TemWEB) Then
                Return False
            End If
            txtCodigoInventario.Text = ComCLS.Retorno1
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Commits the calculator editor value to the row at once. This raises RowUpdated, so the line
    ''' total is recalculated without leaving the cell.
    ''' </summary>
    Private Sub Calculadora_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calculadora.EditValueChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Makes Enter in either stock combo move focus to the next control, as Tab does.
    ''' </summary>
    Private Sub cbMotivoInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEstoque.KeyDown, cboEstoqueDestino.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the product code clears the dependent text fields. This keeps details of a
    ''' previous product from staying on screen.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            LimpaTextos()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
