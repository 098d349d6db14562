' Runs the monthly SPED inventory check and saves a store-to-store stock transfer from GridView2
' to the database. VerificaInventarioSPED reads the newest row of Invetario_SPED_Auxiliar through
' UltimoDataInventarioSPED, which fills the form-level fields dataInventario and statusInventario.
' Based on those fields it starts, waits for or reruns the Inventario_Mensal_SPED procedure.
' Validation (VerificaCamposObrigatorio_2, VerificaTotalParcelas, VerificaTemDados) is separate
' from writing. GravaTransferencia handles each grid row in turn: it raises destination stock,
' lowers origin stock, logs both movements, inserts the transfer record and updates inventory
' sheets, then posts accounts payable, prints and clears the form.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.Util
Imports Util
Imports Util.ComumLojas
Imports Util.Conversoes

Imports System.Runtime.InteropServices

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when the transfer may go on as far as the monthly inventory is concerned. It
    ''' returns False when generation fails, when an exception occurs, when the configured start
    ''' time has not yet been reached, or when the stored status is none of 0, 1 or 2.
    ''' </summary>
    Private Function VerificaInventarioSPED() As Boolean
        Try
            Dim DataAtual As DateTime
            Dim Cont As Integer
            ' The reference is the first day of the previous month. In January the year is also
            ' stepped back, so the reference becomes the first of December of the prior year.
            If DateTime.Today.Month = 1 Then
                DataAtual = New DateTime(DateTime.Today.Year - 1, 12, 1)
            Else
                DataAtual = New DateTime(DateTime.Today.Year, DateTime.Today.Month - 1, 1)
            End If

            VerificaInventarioSPED = False
            Cont = 0

            ' Called for its side effects: it refreshes dataInventario and statusInventario, which
            ' the branches below read. With no snapshot row, dataInventario becomes Nothing
            ' (DateTime.MinValue), which is earlier than any reference date and so sends control
            ' into generation.
            UltimoDataInventarioSPED()
            If dataInventario < DataAtual Then
                ' Validando horário para iniciar a geração do do inventário
                If RetornaHorarioInventarioSPED() > DateTime.Now Then
                    Exit Function
                End If
                ' This path passes "N", while the status-2 path below passes "S" for the same
                ' reference date. On failure, the row for the reference date is marked with status
                ' 2.
                If RealizaInventarioSPED(DataAtual, "N") = False Then
                    MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    AlteraStatusInventarioSPED(DataAtual, 2)
                    VerificaInventarioSPED = False
                    Exit Function
                Else
                    VerificaInventarioSPED = True
                End If

            Else

                ' Reached when the newest snapshot is already for the reference month or later.
                ' Status 0 needs no work, so the check passes at once.
                If statusInventario = 0 Then
                    VerificaInventarioSPED = True
                    Exit Function
                ElseIf statusInventario = 1 Then
                    lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                    Cursor = Cursors.WaitCursor
                    lblAguarde.Visible = True
                    Application.DoEvents()
                    ' Keeps waiting while the newest snapshot row reports status 1,
                    ' re-reading it once a second; the form's thread is blocked for the whole
                    ' wait, so the label and cursor set above are the only feedback.
                    Do While statusInventario = 1
                        ' Each call to UltimoDataInventarioSPED reassigns statusInventario, which
                        ' is what lets the loop end. If it returns Nothing (no row, or a failed
                        ' query), the wait stops even though the status was never seen to change.
                        If UltimoDataInventarioSPED() = Nothing Then Exit Do
                        Threading.Thread.Sleep(1000)
                    Loop

                    lblAguarde.Visible = False
                    Cursor = Cursors.Default
                    VerificaInventarioSPED = True
                    Exit Function
                ElseIf statusInventario = 2 Then
                    ' Status 2 is the value AlteraStatusInventarioSPED writes after a failed run,
                    ' so this reruns the procedure for the reference month with "S". A second
                    ' failure writes status 2 again, so the next check lands here once more.
                    If RealizaInventarioSPED(DataAtual, "S") = False Then
                        MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(DataAtual, 2)
                        VerificaInventarioSPED = False
                        Exit Function
                    Else
                        VerificaInventarioSPED = True
                    End If
                End If
            End If

        Catch ex As Exception
            ' The exception is shown, and the function returns the last value assigned to it,
            ' which is False unless a success branch already ran.
            MsgBox(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Reads the newest row of Invetario_SPED_Auxiliar by Data_Referencia, copies its date and
    ''' STATUS into dataInventario and statusInventario, and also returns the date. With no rows,
    ''' dataInventario and the result are Nothing while statusInventario keeps its old value. If the
    ''' query fails, both fields stay unchanged and the result is the DateTime default.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As DateTime
        Try
            Dim ds As DataSet
            Dim comando As String

            comando = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"
            If Not ds Is Nothing Then ds.Dispose()
            If FuncoesDados.RetornaConsulta(ds, Config.ConexaoDados, comando) Then
                If ds.Tables(0).Rows.Count > 0 Then
                    dataInventario = Convert.ToDateTime(ds.Tables(0).Rows(0)("Data_Referencia"))
                    UltimoDataInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0)("Data_Referencia"))
                    statusInventario = Convert.ToInt16(ds.Tables(0).Rows(0)("STATUS"))
                Else
                    dataInventario = Nothing
                    UltimoDataInventarioSPED = Nothing
                End If
                ds.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the time from which generation may start. VerificaInventarioSPED postpones the job
    ''' while this value is later than DateTime.Now.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As DateTime
        Try
            Dim ds As DataSet
            Dim comando As String

            comando = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"
            If Not ds Is Nothing Then ds.Dispose()
            If FuncoesDados.RetornaConsulta(ds, Config.ConexaoDados, comando) Then
                If ds.Tables(0).Rows.Count > 0 Then
                    RetornaHorarioInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0)("hora_inicio_inventario_SPED"))
                Else
                    ' With no configuration row the start defaults to 08:00; Convert.ToDateTime on
                    ' a time-only string puts that time on the current date, so the comparison
                    ' with Now works. If the query fails, the result is DateTime.MinValue, which
                    ' never exceeds Now, so generation proceeds.
                    RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
                End If
                ds.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets Status on the snapshot row whose Data_Referencia equals the given date; the SET of
    ''' Data_Referencia writes back the same value. It returns False if the update fails or throws,
    ''' and the callers in this file do not read the result.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Int32) As Boolean
        Try

            AlteraStatusInventarioSPED = True
            Dim Sql As String


            Sql = "UPDATE [Invetario_SPED_Auxiliar] " & _
                  "SET [Data_Referencia] = " & Converters.C_dateCampo(data) & ", " & _
                  " [Status] = " & status.ToString & _
                  " WHERE [Data_Referencia] = " & Converters.C_dateCampo(data)
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, Sql, False, True) = False Then
                AlteraStatusInventarioSPED = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Executes Inventario_Mensal_SPED with the reference date, the continuation flag and
    ''' Config.CaixaNumero, which is appended unquoted as the third argument. It returns True only
    ''' when the execution succeeds; an exception leaves the result False.
    ''' </summary>
    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean
        Try
            lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            ' DoEvents lets the label and wait cursor repaint before the procedure call blocks the
            ' form's thread.
            Application.DoEvents()

            Dim Sql As String
            Sql = "Execute Inventario_Mensal_SPED "
            Sql += FuncoesDados.C_dateCampo(data_ref) & ", "
            Sql += FuncoesDados.C_strCampo(continua) & ", "
            Sql += Config.CaixaNumero

            If DBUtil.QueryExecuteBD(Config.ConexaoDados, Sql, False, True) = True Then
                RealizaInventarioSPED = True
            Else
                RealizaInventarioSPED = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The label and cursor are restored whether the procedure succeeded, failed or threw,
            ' so the waiting feedback never stays on screen.
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Checks the entry fields in order and stops at the first problem, showing a message and
    ''' focusing the offending control. True is returned only when every check passes; an exception
    ''' also yields False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio_2() As Boolean
        Dim Resposta As Boolean = False
        Try
            ' A visible single due date must be filled in and must parse as a date. When it is
            ' hidden, the installment grid is used instead, and its total is checked further down.
            If Me.txtDataVencimento.Visible = True Then
                If Me.txtDataVencimento.Text = "" Then
                    FuncoesDados.MontaMsgBox("Formato inválido: Data de vencimento em branco!", 2, Config.paf_nome)
                    Me.txtDataVencimento.Focus()
                    Exit Function
                End If


                If IsDate(Me.txtDataVencimento.Text) = False Then
                    FuncoesDados.MontaMsgBox("Data de vencimento inválida!", 2, Config.paf_nome)
                    Me.txtDataVencimento.Focus()
                    Exit Function
                End If
            End If

            If Me.txtPlano1.Text = "" Then
                FuncoesDados.MontaMsgBox("Formato inválido: Plano de Contas 1 em branco!", 2, Config.paf_nome)
                Me.txtPlano1.Focus()
                Exit Function
            End If

            If Me.txtPlano2.Text = "" Then
                FuncoesDados.MontaMsgBox("Formato inválido: Plano de Contas 2 em branco!", 2, Config.paf_nome)
                Me.txtPlano2.Focus()
                Exit Function
            End If

            If Me.txtDataVencimento.Visible = False Then
                If VerificaTotalParcelas() = False Then
                    Me.DtVencimentoVarios.Focus()
                    Exit Function
                End If
            End If


            Resposta = True

        Catch ex As Exception

        End Try
        Return Resposta
    End Function

    ''' <summary>
    ''' Sums the Valor column of FuncoesDados.dsMultiploPgto and requires the sum to equal the
    ''' ColValor footer total exactly. For example, installments of 50 and 50 against a total of 100
    ''' pass. Installments of 50 and 40 show the "menor" message and return False, and 60 and 50
    ''' show the "maior" message.
    ''' </summary>
    Private Function VerificaTotalParcelas() As Boolean
        Dim Soma As String
        Dim Resp As Boolean = False
        Try

            For i As Integer = 0 To FuncoesDados.dsMultiploPgto.Tables(0).Rows.Count - 1
                Soma = FuncoesDados.CDblMister(Soma) + FuncoesDados.CDblMister(FuncoesDados.dsMultiploPgto.Tables(0).Rows(i).Item("Valor"))
            Next

            If FuncoesDados.CDblMister(Soma) > FuncoesDados.CDblMister(Me.ColValor.SummaryText) Then
                FuncoesDados.MontaMsgBox("A soma total das parcelas " & FormatNumber(Soma, 2) & " não pode ser maior que o valor total da nota " & FormatNumber(Me.ColValor.SummaryText, 2) & "!", 2, Config.paf_nome)
            ElseIf FuncoesDados.CDblMister(Soma) < FuncoesDados.CDblMister(Me.ColValor.SummaryText) Then
                FuncoesDados.MontaMsgBox("A soma total das parcelas " & FormatNumber(Soma, 2) & " não pode ser menor que o valor total da nota " & FormatNumber(Me.ColValor.SummaryText, 2) & " !", 2, Config.paf_nome)
            Else
                Resp = True
            End If

        Catch ex As Exception
            ' The error is both shown and recorded through MontaInsertErro, and the result stays
            ' False.
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Resp
    End Function

    ''' <summary>
    ''' Refuses to save when GridView2 has no data rows, warning the user and returning False.
    ''' </summary>
    Private Function VerificaTemDados() As Boolean
        Dim Resposta As Boolean = False
        Try

            If Me.GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados para serem gravados!", 2, Config.paf_nome)
                Exit Function
            End If

            Resposta = True

        Catch ex As Exception

        End Try
        Return Resposta
    End Function

    ''' <summary>
    ''' Writes each row of GridView2 as one product transfer from txtLojaOrigem to txtLojaDestino.
    ''' Any failed stock update or transfer insert returns False at once. Updates already made for
    ''' earlier rows, or earlier in the current row, are not undone here. True is returned only
    ''' after all rows are written and, when shown, accounts payable has posted successfully.
    ''' </summary>
    Private Function GravaTransferencia(ByVal Exibir As Boolean) As Boolean
        Dim Resposta As Boolean = False
        Dim Sql, ProdutoQtd, ProdutoEntradaCodigo As String
        Dim Linha As Integer
        Try
            ProdutoQtd = ""
            ProdutoEntradaCodigo = ""

            For Linha = 0 To GridView2.DataRowCount - 1 Step 1

                ' With this setting on, the destination's purchase price is recalculated by
                ' CalculaPrecoMedio in the same statement that raises its quantity. With the
                ' setting off, only the quantity changes.
                If Config.Config_MultiLojas_Atualizar_Preco_Compra_Transferencia Then

                    ' Loads the destination store's current quantity (Quantidade Estoque divided
                    ' by Dividido Por) and its value at Preço Compra. CalculaPrecoMedio below
                    ' reads ComCLS.Retorno1 and Retorno2 after this call. A failed lookup aborts
                    ' the whole save.
                    If Not ComCLS.CampoOptional(Config.ConexaoDados, "SELECT" & _
                                        " ([Quantidade Estoque] / [Dividido Por]) 'Quantidade'," & _
                                        " ([Preço Compra] * ([Quantidade Estoque] / [Dividido Por])) 'Valor'" & _
                                        " FROM [Estoque]" & _
                                        " WHERE [Código Produto] = " & FuncoesDados.crtNumero(GridView2.GetRowCellValue(Linha, "Código Produto")) & _
                                        " AND [Loja] = " & FuncoesDados.crtNumero(txtLojaDestino.Text), Config.TemWEB, True, "Quantidade", "Valor") Then Return False

                    ProdutoQtd = GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência")
                    ' GetQuantidadeAtualEstoque is called before the UPDATE, so the ENTRADA
                    ' history entry gets the destination figure as it stood before this row's
                    ' change, along with the moved quantity.
                    ProdutoEntradaCodigo = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, Formata_Numerico_Dados(crtNumero(GridView2.GetRowCellDisplayText(Linha, "Código Produto"))), txtLojaDestino.Text, False)

                    Sql = " UPDATE "
                    Sql &= vbTab & "[Estoque] "
                    Sql &= " SET "
                    ' The new price is computed from ComCLS.Retorno2, the transfer quantity, the
                    ' row's Preço Compra and ComCLS.Retorno1. The same UPDATE adds the transfer
                    ' quantity to the row matching this product and the destination store.
                    Sql &= vbTab & "[Preço Compra] = " & FuncoesDados.crtNumero(CalculaPrecoMedio(ComCLS.Retorno2, GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência"), GridView2.GetRowCellDisplayText(Linha, "Preço Compra"), ComCLS.Retorno1))
                    Sql &= "    ,"
                    Sql &= "    [Quantidade Estoque] = [Quantidade Estoque] + " & FuncoesDados.crtNumero(GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência")) & ""
                    Sql &= " WHERE "
                    Sql &= "    [Código Produto] = " & FuncoesDados.crtNumero(GridView2.GetRowCellDisplayText(Linha, "Código Produto"))

                    Sql &= " AND "
                    Sql &= "    [Loja] = " & FuncoesDados.crtNumero(txtLojaDestino.Text)

                    If DBUtil.QueryExecuteBD(Config.ConexaoDados, Sql, Config.TemWEB, True) = False Then
                        Return False
                    Else

                        ComCLS.GravarHistoricoMovimentacaoEstoque(ConexaoFuncoesDados, crtNumero(GridView2.GetRowCellDisplayText(Linha, "Código Produto")), _
                                                                  ProdutoEntradaCodigo, ProdutoQtd, "ENTRADA", _
                                                                  "TRANSFERENCIA DE ESTOQUE ENTRE LOJAS - DESTINO", txtLojaDestino.Text, False, "")
                    End If
                Else

                    ProdutoQtd = GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência")
                    ProdutoEntradaCodigo = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, Formata_Numerico_Dados(crtNumero(GridView2.GetRowCellDisplayText(Linha, "Código Produto"))), txtLojaDestino.Text, False)

                    ' Without price recalculation only the quantity is added, and this branch runs
                    ' through InserirAtualizaRegistro instead of DBUtil.QueryExecuteBD.
                    Sql = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] + " & FuncoesDados.crtNumero(GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência")) & " WHERE [Código Produto] = " & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Linha, "Código Produto")) & " AND [Loja] = " & FuncoesDados.crtNumero(txtLojaDestino.Text)

                    If ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, Sql, Config.TemWEB) Then

                        ComCLS.GravarHistoricoMovimentacaoEstoque(ConexaoFuncoesDados, crtNumero(GridView2.GetRowCellDisplayText(Linha, "Código Produto")), _
                                                                  ProdutoEntradaCodigo, ProdutoQtd, "ENTRADA", _
                                                                  "TRANSFERENCIA DE ESTOQUE ENTRE LOJAS - DESTINO", txtLojaDestino.Text, False, "")
                    Else
                        Return False
                    End If

                End If

                ' The origin side repeats the pattern for every row, whatever the price setting:
                ' take the origin figure before the change, subtract the transfer quantity, then
                ' log a SAIDA movement.
                ProdutoQtd = GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência")
                ProdutoEntradaCodigo = ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, Formata_Numerico_Dados(crtNumero(GridView2.GetRowCellDisplayText(Linha, "Código Produto"))), txtLojaOrigem.Text, False)

                Sql = "UPDATE Estoque SET [Quantidade Estoque] = [Quantidade Estoque] - " & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência")) & " WHERE [Código Produto] = " & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Linha, "Código Produto")) & " AND [Loja] = " & FuncoesDados.crtNumero(txtLojaOrigem.Text)
                If ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, Sql, Config.TemWEB) Then

                    ComCLS.GravarHistoricoMovimentacaoEstoque(ConexaoFuncoesDados, crtNumero(GridView2.GetRowCellDisplayText(Linha, "Código Produto")), _
                                                              ProdutoEntradaCodigo, ProdutoQtd, _
                                                              "SAIDA", "TRANSFERENCIA DE ESTOQUE ENTRE LOJAS - ORIGEM", txtLojaOrigem.Text, False, "")
                Else
                    Return False
                End If


                ' Records the transfer through TransferenciaEstoques_Insert. Its arguments are
                ' positional, so their order must match the procedure: product, quantity, price,
                ' value, user, current timestamp, origin store and transfer code. These are
                ' followed by three zeros, four False flags, the destination store, True and an
                ' empty text.
                Sql = "Execute TransferenciaEstoques_Insert "
                Sql &= "" & Formata_Numerico_Dados(Me.GridView2.GetRowCellDisplayText(Linha, "Código Produto"))
                Sql = Sql & "," & Formata_Numerico_Dados(Me.GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência"))
                Sql = Sql & "," & Formata_Numerico_Dados(Me.GridView2.GetRowCellDisplayText(Linha, "Preço Compra"))
                Sql = Sql & "," & Formata_Numerico_Dados(Me.GridView2.GetRowCellDisplayText(Linha, "Valor"))
                Sql = Sql & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
                Sql = Sql & "," & Formata_Data_Dados_ST(Now)
                Sql = Sql & "," & Formata_Numerico_Dados(Me.txtLojaOrigem.Text)
                Sql = Sql & "," & Formata_Numerico_Dados(Me.txtCodigoTransferencia.Text)
                Sql = Sql & "," & Formata_Numerico_Dados(0)
                Sql = Sql & "," & Formata_Numerico_Dados(0)
                Sql = Sql & "," & Formata_Numerico_Dados(0)
                Sql = Sql & "," & Formata_Booelano_Dados(False)
                Sql = Sql & "," & Formata_Booelano_Dados(False)
                Sql = Sql & "," & Formata_Booelano_Dados(False)
                Sql = Sql & "," & Formata_Booelano_Dados(False)
                Sql = Sql & "," & Formata_Numerico_Nulo_Dados(Me.txtLojaDestino.Text)
                Sql = Sql & "," & Formata_Booelano_Dados(True)
                Sql = Sql & "," & FuncoesDados.Formata_Texto_Dados("")

                If InserirRegistro(Sql) = True Then


                    ' The inventory sheet updates for origin and destination only warn on failure.
                    ' The loop then continues with the next row.
                    If Not ComCLS.Folha_Inventario_Update_saida_transferencia_loja(Me.GridView2.GetRowCellDisplayText(Linha, "Código Produto"), Me.GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência"), (Me.txtDataTransferencia.Text), txtLojaOrigem.Text) Then
                        MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
                    End If


                    If Not ComCLS.Folha_Inventario_Update_entrada_transferencia_loja(Me.GridView2.GetRowCellDisplayText(Linha, "Código Produto"), Me.GridView2.GetRowCellDisplayText(Linha, "Quantidade Transferência"), (Me.txtDataTransferencia.Text), txtLojaDestino.Text) Then
                        MsgBox("Ocorreu algum erro ao atualizar folha de inventário, a mesma poderá apresentar diferenças de estoque !", MsgBoxStyle.Critical, Config.paf_nome)
                    End If

                Else
                    Return False
                End If

            Next


            ' Accounts payable is posted only when its group box is shown, and only once for the
            ' whole transfer, after all rows are written.
            If gbContasPagar.Visible = True Then
                If Not LancarContasPagar() Then
                    FuncoesDados.MontaMsgBox("Erro ao lançar no contas a pagar, por favor, verifique uma possível inconsistência nos dados!", 3, Config.paf_nome)
                    ' Return Nothing yields False for a Boolean, but by now every stock row has
                    ' already been saved, so the grid is printed and cleared.
                    ImprimeProdutos(False, "Transferência Estoque Lojas: " & txtNomeOrigem.Text & " para " & txtNomeDestino.Text)
                    LimpaCampos()
                    Return Nothing
                End If
            End If

            ' Printing and clearing happen only after every row is written, so a failed row
            ' leaves the grid for retry.
            ImprimeProdutos(False, "Transferência Estoque Lojas: " & txtNomeOrigem.Text & " para " & txtNomeDestino.Text)

            LimpaCampos()

            Resposta = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Resposta
    End Function

    ''' <summary>
    ''' Calls EstoqueAuxiliar_Cria with product, quantity, stock code and store, each formatted as a
    ''' number. It returns True only when InserirRegistro succeeds, and False when it fails or
    ''' throws.
    ''' </summary>
    Private Function CriaEstoqueAuxiliar(ByVal CodigoProduto As String, ByVal QuantidadeTransferencia As String, ByVal CodigoEstoque As String, ByVal LojaEstoque As String) As Boolean
        Dim Resposta As Boolean = False
        Dim Sql As String
        Try


            Sql = "Execute EstoqueAuxiliar_Cria "
            Sql = Sql & Formata_Numerico_Dados(CodigoProduto)
            Sql = Sql & "," & Formata_Numerico_Dados(QuantidadeTransferencia)
            Sql = Sql & "," & Formata_Numerico_Dados(CodigoEstoque)
            Sql = Sql & "," & Formata_Numerico_Dados(LojaEstoque)

            If InserirRegistro(Sql) = False Then
                Return False
            End If

            Resposta = True

        Catch ex As Exception

        End Try
        Return Resposta
    End Function

    Private Sub GridView2_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try

        Catch ex As Exception

        End Try
    End Sub
End Class
