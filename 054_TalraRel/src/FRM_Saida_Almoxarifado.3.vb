' Handles the stock-issue form's item grid totals and its save flow. Before a transfer is
' recorded, it makes sure the monthly SPED inventory exists. VerificaInsertUpdate validates the
' input, asks for confirmation, gets or clears the transfer code, runs VerificaInventarioSPED,
' then calls GravaTransferencia. The SPED check calls UltimoDataInventarioSPED first, which stores
' the newest auxiliary row's date and status in dataInventario and statusInventario for later use.
' If generation fails, that row's status is set to 2, so a later call resumes with the continue
' flag.
Imports System.DateTime
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports Util.Conversoes
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sets the row's Valor to issued quantity times purchase price, both parsed from the cells'
    ''' display text with CDbl2; for example, 3 units at 2.50 give 7.50. Any error leaves the cell
    ''' unchanged without a message.
    ''' </summary>
    Private Sub CalculaLinha(ByVal Linha As Integer)
        'Rotina que calcula o total do item
        Try
            GridView2.SetRowCellValue(Linha, "Valor", CDbl2(GridView2.GetRowCellDisplayText(Linha, "Quantidade Saída")) * CDbl2(GridView2.GetRowCellDisplayText(Linha, "Preço Compra")))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the grid's row, group and total summaries, for example after CalculaLinha changes
    ''' a Valor; errors are ignored.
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
    ''' Runs one SQL command through InserirAtualizaRegistro and returns True only when it reports
    ''' success. An exception shows the message, passes it to MontaInsertErro and returns False.
    ''' </summary>
    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        Dim Retorno As Boolean = False
        Try
            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, Sqlinsert, Config.TemWEB) Then
                Retorno = False
                Exit Function
            Else
                Retorno = True
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    Private Function VerificaInventarioSPED() As Boolean
        Dim Retorno As Boolean = False
        Try
            ' The reference is day 1 of the month before the current one. In month 1 it becomes
            ' December 1 of the previous year; in month 5 it is day 1 of month 4.
            Dim UltimoDataInventario As DateTime
            If (Date.Today.Month = 1) Then
                UltimoDataInventario = New DateTime(Date.Today.Year - 1, 12, 1)
            Else
                UltimoDataInventario = New DateTime(Date.Today.Year, Date.Today.Month - 1, 1)
            End If
            Dim contador As Integer = 0

            Retorno = False
            ' Must run before the comparisons below, because it refreshes dataInventario and
            ' statusInventario, which the rest of this method reads.
            UltimoDataInventarioSPED()
            If dataInventario < UltimoDataInventario Then
                ' Before the configured start time, no generation is tried and the method returns
                ' False.
                If RetornaHorarioInventarioSPED() > Date.Now Then Exit Function
                ' First attempt for this reference month, so the procedure gets continue flag N.
                If Not RealizaInventarioSPED(UltimoDataInventario, "N") Then
                    MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                    'Altera o status para que possa ser  feito ou a validação abrindo o botão ou no encerramento
                    AlteraStatusInventarioSPED(UltimoDataInventario, 2)
                    Retorno = False
                Else
                    Retorno = True
                End If
            Else
                ' The stored inventory already covers the reference month. Status 0 means nothing
                ' is left to do, 1 waits for a generation in progress, and 2 retries with flag S;
                ' any other status returns False.
                Select Case statusInventario
                    Case 0
                        Retorno = True
                    Case 1
                        lblAguarde.Text = "Por favor, aguarde a geração do " & vbCrLf & " Inventário Mensal para o SPED...."
                        Cursor = Cursors.WaitCursor
                        lblAguarde.Visible = True
                        Application.DoEvents()
                        ' Status 2 ends the loop as well, so it runs only while the stored
                        ' status stays 1.
                        While (statusInventario = 1)
                            ' Re-reads the newest row each second so statusInventario can change.
                            ' A MinValue result, from no rows or a failed query, also stops the
                            ' wait. The UI thread sleeps here, so the form does not repaint until
                            ' the loop ends.
                            If UltimoDataInventarioSPED() = Nothing Then Exit While
                            Threading.Thread.Sleep(1000)
                        End While
                        Me.lblAguarde.Visible = False
                        Cursor = Cursors.Default
                        Retorno = True
                    Case 2
                        If Not RealizaInventarioSPED(UltimoDataInventario, "S") Then
                            MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                            'Altera o status para que possa ser  feito ou a validação abrindo o botão ou no encerramento
                            AlteraStatusInventarioSPED(UltimoDataInventario, 2)
                            Retorno = False
                        Else
                            Retorno = True
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Reads the newest Invetario_SPED_Auxiliar row, stores its date and status in the form fields
    ''' and returns the date. With no rows, both dates become MinValue while statusInventario keeps
    ''' its old value. If the query fails, nothing is changed and the default DateTime is returned.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As DateTime
        Dim DS As DataSet
        Try
            Dim str_Cad_Config_Sistema As String = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"
            If Not DS Is Nothing Then DS.Dispose()
            If FuncoesDados.RetornaConsulta(DS, Config.ConexaoDados, str_Cad_Config_Sistema, False) Then
                If DS.Tables(0).Rows.Count > 0 Then
                    dataInventario = Convert.ToDateTime(DS.Tables(0).Rows(0).Item("Data_Referencia"))
                    UltimoDataInventarioSPED = Convert.ToDateTime(DS.Tables(0).Rows(0).Item("Data_Referencia"))
                    statusInventario = Convert.ToInt16(DS.Tables(0).Rows(0).Item("STATUS"))
                Else
                    dataInventario = Date.MinValue
                    UltimoDataInventarioSPED = Date.MinValue
                End If
                DS.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the configured inventory start time from Configurações Controles. With no row it
    ''' returns 08:00 of today, because converting a time-only string uses the current date. If the
    ''' query fails it returns MinValue, which never exceeds Now, so the caller goes ahead with
    ''' generation.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As DateTime
        Dim DS As DataSet
        Try
            Dim str_Cad_Config_Sistema As String = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"
            If Not DS Is Nothing Then DS.Dispose()
            If FuncoesDados.RetornaConsulta(DS, Config.ConexaoDados, str_Cad_Config_Sistema, False) Then
                If DS.Tables(0).Rows.Count > 0 Then
                    RetornaHorarioInventarioSPED = Convert.ToDateTime(DS.Tables(0).Rows(0).Item("hora_inicio_inventario_SPED"))
                Else
                    RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
                End If
                DS.Dispose()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets the Status of the row whose Data_Referencia equals data, writing the same date back
    ''' unchanged. Callers pass a DateTime, which is converted to String implicitly. Returns False
    ''' when execution fails or throws.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Integer) As Boolean
        Try
            AlteraStatusInventarioSPED = True
            Dim str_Inserir As String = "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " + Converters.C_dateCampo(data) + ",  [Status] = " + status.ToString + " WHERE [Data_Referencia] = " + Converters.C_dateCampo(data)
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, str_Inserir, False, True, False) Then
                AlteraStatusInventarioSPED = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
        End Try
    End Function

    ''' <summary>
    ''' Runs Inventario_Mensal_SPED with the reference date, the one-character continue flag (N for
    ''' a first run, S to resume after status 2) and the till number, showing the wait label
    ''' meanwhile. An exception makes it return False. The Finally block hides the label and
    ''' restores the cursor on every path.
    ''' </summary>
    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean
        Try
            lblAguarde.Text = "Por favor, aguarde a geração do " & "Inventário Mensal para o SPED...."
            Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            Application.DoEvents()
            Dim sqltoPAF As String = "Execute Inventario_Mensal_SPED "
            sqltoPAF = sqltoPAF + FuncoesDados.C_dateCampo(data_ref) + ", "
            sqltoPAF = sqltoPAF + FuncoesDados.C_strCampo(continua, False, 1, False) + ", "
            sqltoPAF = sqltoPAF + Config.CaixaNumero
            If ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sqltoPAF, False, True, False) Then
                RealizaInventarioSPED = True
            Else
                RealizaInventarioSPED = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' An empty grid, a failed ValidaCampos, or a No on either confirmation returns False before
    ''' any database work.
    ''' </summary>
    Private Function VerificaInsertUpdate(ByVal Exibir As Boolean) As Boolean
        Dim Retorno As Boolean = False
        Try
            'Verifica se possui algo para lançamento
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados para serem gravados !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            'Verifica a Validação
            If Not ValidaCampos(False) Then
                Return False
            End If
            'Confirma lançamento
            If MsgBox("Confirma a gravação ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                Retorno = False
                Exit Function
            End If
            If MsgBox("Confirma a data em que foi feito este lançamento (" & txtDataTransferencia.Text & ") ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                Retorno = False
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            ' A new transfer gets a code from GeraCodigoTransferencia. An existing one is first
            ' deleted through TransferenciaEstoques_Delete so GravaTransferencia can write it
            ' again.
            If FuncoesDados.SeVazio(txtCodigoTransferencia.Text) Then
                If Not GeraCodigoTransferencia() Then
                    Exit Function
                End If
            Else
                If Not InserirRegistro("TransferenciaEstoques_Delete " & FuncoesDados.crtNumero(txtCodigoTransferencia.Text)) Then
                    Exit Function
                End If
            End If

            'Verifica o inventário do SPED
            VerificaInventarioSPED()

            'Inseri ou atualiza o cadastro
            If GravaTransferencia(Exibir) Then
                ' The result depends on GravaTransferencia alone; the return value of the SPED
                ' check is not inspected, so saving continues either way.
                Retorno = True
            Else
                Retorno = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Also runs after the early exits that follow the wait cursor, so the cursor is never
            ' left busy.
            Me.Cursor = Cursors.Default
        End Try
        Return Retorno
    End Function

End Class
