' Saves and confirms stock counts typed into GridView2. A pending count is stored in [Inventario
' Pendente] under an uppercase name so it can be resumed later. A confirmed count checks every
' product for later or same-date counts, writes each row under a numeric inventory code, then
' deletes the pending copy named by InventarioAtual. InventarioAtual is shared form state: it is
' set when a pending count is reopened, set here after a save, and cleared when the screen is
' cleared. Before each confirmed row is written, the monthly SPED check runs, reading and updating
' [Invetario_SPED_Auxiliar] through the fields dataInventario and statusInventario.
Imports ClassesMisterChefNet.Configuracoes.Config
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports RenroNex
Imports ClassesMisterChefNet.BancoDados.Util

Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funções de Tela"

    ''' <summary>
    ''' Confirms the save, settles on a name, and passes the write to Click_Salvar_Update. It
    ''' returns False for an empty grid, a refusal, an empty name or a failed write. Exibir is not
    ''' read. After an exception the error is shown and logged, and the function returns the Boolean
    ''' default, False.
    ''' </summary>
    Private Function Click_Salvar_Inventario(ByVal Exibir As Boolean) As Boolean
        Dim Sql, Retorno As String
        Dim i As Integer
        Dim ExisteNaBase, ExcluirAntes As Boolean
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para ser gravado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, paf_nome)
                Return False
            End If
            If MsgBox("Salvar o inventário para continuação posterior ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.OkOnly, paf_nome) = MsgBoxResult.No Then
                Return False
            End If
            Cursor = Cursors.WaitCursor
' Jump target used when a new name clashes, so the prompt repeats until the name is unique or left
' empty. A resumed inventory never loops, because ExisteNaBase is True for it.
NomeInventario:
            If InventarioAtual <> "" Then ' vindo da FRM_InventarioPendente
                Retorno = InventarioAtual
                ExisteNaBase = True ' deve passar podendo ter mais de um inventário com o mesmo nome, para que vão se atualizando.
            Else
                Retorno = InputBox("Qual nome deseja atribuir a este inventário", paf_nome, "")
                ExisteNaBase = False
            End If
            If Retorno = "" Then
                Return False
            End If
            ' Uppercasing before both the lookup and the save means every pending inventory saved
            ' from here is stored in uppercase.
            Retorno = UCase(Retorno)
            ' Single quotes are doubled so the name stays inside the SQL literal; for example A'B
            ' becomes 'A''B'. A match is left in ComCLS.Retorno1 for the comparison below.
            ComCLS.ProcuraCampoBD1("Nome Inventario", ConexaoDados, "Select distinct([Nome Inventario]) from [Inventario pendente] where [Nome Inventario] ='" & Replace(Retorno, "'", "''") & "'", False, True)
            ' Duplicates are rejected only for new names. When resuming, the existing rows are
            ' replaced by Click_Salvar_Update's backup path instead.
            If Retorno = ComCLS.Retorno1 And ExisteNaBase = False Then
                MsgBox("Existe um inventário com o mesmo nome, escolha outro !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, paf_nome)
                GoTo NomeInventario
            End If
            If Click_Salvar_Update(True, Retorno, ExisteNaBase) = False Then
                Return False
            End If
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Rewrites a pending inventory in three steps: rename the old rows to "&lt;name&gt; BACKUP DE
    ''' SEGURANCA", insert the current grid, then delete the backup. If any insert fails, the
    ''' function returns before the delete, so the previous rows survive under the backup name.
    ''' Exibir is not read.
    ''' </summary>
    Private Function Click_Salvar_Update(ByVal Exibir As Boolean, NomeInventario As String, ExcluirAntes As Boolean) As Boolean
        Dim Sql, DataAtual, nomeBackup As String
        Dim i As Integer
        Try
            ' Captured once so every row of this save carries the same timestamp, converted
            ' implicitly to String.
            DataAtual = Now
            nomeBackup = NomeInventario & " BACKUP DE SEGURANCA"
            If ExcluirAntes = True Then 'troca nome em todo o inventario para backup
                If DBUtil.QueryExecuteBD(ConexaoDados, "Update [Inventario Pendente] set [Nome Inventario]=" & crtTexto(nomeBackup) & " where [Nome Inventario]='" & Replace(NomeInventario, "'", "''") & "'", TemWEB, True, False) = False Then
                    Return False
                End If
            End If
            For i = 0 To GridView2.DataRowCount - 1
                ' Most columns are sent as display text, but "Por Unidade Compra" is sent as the
                ' raw cell value. This path sends "Unidade Venda", whereas Click_Update sends
                ' "Unidade 2". The first failed row stops the loop, and rows already inserted stay
                ' in the table.
                If ComCLS.InventarioInsertContagemProduto(ConexaoDados, GridView2.GetRowCellDisplayText(i, "Código Produto"), GridView2.GetRowCellDisplayText(i, "Nome Produto"), GridView2.GetRowCellDisplayText(i, "Quantidade Contada"), GridView2.GetRowCellDisplayText(i, "Quantidade Atual"), GridView2.GetRowCellDisplayText(i, "Diferença"), GridView2.GetRowCellDisplayText(i, "Valor"), ConfigUsuarioNome, txtDataCotacao.Text, VazioTxt, ConfigLoja, NomeInventario, cboMotivoInventario.Text, cboEstoque.EditValue, GridView2.GetRowCellDisplayText(i, "Preço Compra"), GridView2.GetRowCellDisplayText(i, "Dividido Por"), TemWEB, DataAtual, GridView2.GetRowCellValue(i, "Por Unidade Compra"), GridView2.GetRowCellDisplayText(i, "Unidade Venda")) = False Then
                    Return False
                End If
            Next
            If ExcluirAntes Then
                ' Reached only after every grid row was inserted.
                If DBUtil.QueryExecuteBD(ConexaoDados, "Delete [Inventario Pendente] where [Nome Inventario]=" & crtTexto(nomeBackup), TemWEB, True, False) = False Then
                    Return False
                End If
            End If
            If MsgBox("Inventario salvo com sucesso, deseja imprimir os produtos ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.OkOnly, paf_nome) = MsgBoxResult.Yes Then
                ' The flag is True only around this print call and is reset straight after it.
                ' Click_Update sets it to False before its own print.
                Pergunta_Imp_Exp_Contagem = True
                PrintInventario(False, True)
                Pergunta_Imp_Exp_Contagem = False
            End If
            ' Keeping the screen stores the name in InventarioAtual. The next pending save then
            ' skips the prompt and overwrites through the backup path, and a later confirmation
            ' deletes this pending copy.
            If MsgBox("Deseja limpar a tela de inventário ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.OkOnly, paf_nome) = MsgBoxResult.Yes Then
                CancelaTxtInventario()
                InventarioAtual = ""
            Else
                InventarioAtual = NomeInventario 'Continua no mesmo inventário
            End If
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Confirms the count and updates stock. It checks the stock selection and the grid, asks two
    ''' confirmations, checks every product for conflicts, gets or reuses a code, then calls
    ''' Click_Update. The Exit Function on a missing stock returns the default, False.
    ''' </summary>
    Private Function Click_Inventario(ByVal Exibir As Boolean) As Boolean
        Dim Sql As String
        Dim i As Integer
        Try
            If cboEstoque.EditValue = "" Then
                MsgBox("Nenhum estoque selecionado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, paf_nome)
                If cboEstoque.CanFocus = True Then cboEstoque.Focus()
                Exit Function
            End If
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para ser gravado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, paf_nome)
                Return False
            End If
            If MsgBox("Confirma o inventário e atualiza o estoque ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.OkOnly, paf_nome) = MsgBoxResult.No Then
                Return False
            End If
            If MsgBox("Confirma a data em que foi feito este inventário (" & txtDataCotacao.Text & ") ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.OkOnly, paf_nome) = MsgBoxResult.No Then
                Return False
            End If
            Cursor = Cursors.WaitCursor
            ' All rows are checked before anything is written, so an abort leaves the database
            ' untouched. The two lookups differ only in the fourth argument: a True hit with True
            ' aborts, while a hit with False lets the user continue, with No as the default
            ' button.
            For i = 0 To GridView2.DataRowCount - 1
                If ComCLS.ProcuraInventarioProduto(ConexaoDados, GridView2.GetRowCellDisplayText(i, "Código Produto"), ConfigLoja, txtDataCotacao.Text, True, cboEstoque.EditValue) = True Then
                    MsgBox("Foi encotrado um inventário com data posterior a (" & txtDataCotacao.Text & ") do produto " & GridView2.GetRowCellDisplayText(i, "Código Produto") & " - " & GridView2.GetRowCellDisplayText(i, "Nome Produto") & ", gravação cancelada !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, paf_nome)
                    Return False
                End If
                If ComCLS.ProcuraInventarioProduto(ConexaoDados, GridView2.GetRowCellDisplayText(i, "Código Produto"), ConfigLoja, txtDataCotacao.Text, False, cboEstoque.EditValue) = True Then
                    If MsgBox("O produto " & GridView2.GetRowCellDisplayText(i, "Código Produto") & " - " & GridView2.GetRowCellDisplayText(i, "Nome Produto") & " ja foi inventariado nesta data, no estoque " & cboEstoque.Text & ", deseja continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton2, paf_nome) = MsgBoxResult.No Then
                        Return False
                    End If
                End If
            Next
            ' An empty code gets a new one from Click_Cria_Codigo. An existing code is first
            ' passed to CotacaodePrecos_Delete, formatted by Formata_Numerico_Dados, before
            ' Click_Update inserts the rows under it.
            If txtCodigoInventario.Text = "" Then
                If Click_Cria_Codigo() = False Then
                    Return False
                End If
            Else
                If InserirAtualizaRegistro(ConexaoDados, "CotacaodePrecos_Delete " & Formata_Numerico_Dados(txtCodigoInventario.Text), TemWEB) = False Then
                    Return False
                End If
            End If
            If Click_Update(Exibir) = False Then
                Return False
            End If
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
#End Region

#Region "SPED"

    ''' <summary>
    ''' Decides whether the SPED inventory for the previous month must be generated. data_final_mes
    ''' is day 1 of the previous month: in January it is December 1 of the prior year, and in any
    ''' other month m it is day 1 of month m−1.
    ''' </summary>
    Private Function VerificaInventarioSPED() As Boolean
        Dim data_final_mes As DateTime = Nothing
        Dim mes, ano As Integer
        Try
            If DateTime.Today.Month = 1 Then
                mes = 12
                ano = DateTime.Today.Year - 1
                data_final_mes = New DateTime(ano, mes, 1)
            Else
                mes = DateTime.Today.Month - 1
                ano = DateTime.Today.Year
                data_final_mes = New DateTime(ano, mes, 1)
            End If

            ' Default result, returned when the configured start time has not yet arrived or when
            ' the status is not 0, 1 or 2.
            VerificaInventarioSPED = False
            Dim contador As Integer = 0
            ' Refreshes dataInventario and statusInventario from the newest row; the returned date
            ' is ignored here. With no rows, dataInventario becomes Nothing (DateTime.MinValue),
            ' which is earlier than data_final_mes, so generation is attempted.
            UltimoDataInventarioSPED()

            If dataInventario < data_final_mes Then
                ' A time-only value converts to today's date at that time, so generation waits
                ' until that hour of the current day.
                If RetornaHorarioInventarioSPED() > Date.Now Then
                    Exit Function
                End If
                ' "N" marks a fresh run. On failure, status 2 is written for the month, which
                ' makes a later call retry with "S".
                If Not RealizaInventarioSPED(data_final_mes, "N") Then
                    MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, paf_nome)
                    AlteraStatusInventarioSPED(data_final_mes, 2)
                    Return False
                Else
                    Return True
                End If
            End If

            ' When the latest month is current, its status decides: 0 means done, 1 means another
            ' run is in progress so wait, and 2 means a failed run so rerun.
            If statusInventario = 0 Then
                Return True
            ElseIf statusInventario = 1 Then
                lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                Cursor = Cursors.WaitCursor
                lblAguarde.Size = New System.Drawing.Size(384, 69)
                lblAguarde.Font = New System.Drawing.Font("Arial", 14, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                lblAguarde.Visible = True
                Application.DoEvents()
                ' Polls once per second on the form's thread, while the status stays 1; a failed
                ' run's status 2 ends the wait.
                While statusInventario = 1
                    ' Each pass re-reads the status. A Nothing result, from an empty table or a
                    ' failed query, also ends the wait. Sleep runs on the form's thread, so the
                    ' label shows only what DoEvents painted before the loop.
                    If UltimoDataInventarioSPED() = Nothing Then Exit While
                    System.Threading.Thread.Sleep(1000)
                End While
                lblAguarde.Visible = False
                Cursor = Cursors.Default
                Return True
            ElseIf statusInventario = 2 Then
                If Not RealizaInventarioSPED(data_final_mes, "S") Then
                    MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, paf_nome)
                    AlteraStatusInventarioSPED(data_final_mes, 2)
                    Return False
                End If

                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the newest Data_Referencia and also stores it in dataInventario, with its STATUS
    ''' stored in statusInventario. With no rows, statusInventario keeps its previous value. A
    ''' failed query exits with the default date, Nothing.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As DateTime
        Try
            Dim sql As String
            Dim ds As DataSet

            sql = "SELECT TOP 1 [Data_Referencia], STATUS " & _
            "FROM [Invetario_SPED_Auxiliar] " & _
            "ORDER BY [Data_Referencia] DESC"
            If ds IsNot Nothing Then
                ds.Dispose()
            End If
            If Not RetornaConsulta(ds, ConexaoDados, sql, False) Then

                Exit Function
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                dataInventario = Convert.ToDateTime(ds.Tables(0).Rows(0).Item("Data_Referencia"))
                UltimoDataInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0).Item("Data_Referencia"))
                statusInventario = Convert.ToInt16(ds.Tables(0).Rows(0).Item("STATUS"))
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
    ''' Reads the start time from the first row of [Configurações Controles], or today at 08:00 when
    ''' there are no rows. A failed query returns DateTime.MinValue, which is never later than
    ''' Date.Now, so generation proceeds.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As DateTime
        Try
            Dim sql As String
            Dim ds As DataSet

            sql = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"
            If ds IsNot Nothing Then
                ds.Dispose()
            End If
            If Not RetornaConsulta(ds, ConexaoDados, sql, False) Then

                Exit Function
            End If

            If ds.Tables(0).Rows.Count > 0 Then
                RetornaHorarioInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0).Item("hora_inicio_inventario_SPED"))
            Else
                RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
            End If

            ds.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets Status on the row whose Data_Referencia equals data. The SET writes the same date back,
    ''' so the key is unchanged. Callers pass a DateTime, which is converted to String implicitly.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(data As String, status As Integer) As Boolean
        Try
            Dim comando As String
            AlteraStatusInventarioSPED = True

            comando = "UPDATE [Invetario_SPED_Auxiliar] " & _
                        "SET [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data) & ",  [Status] = " & status.ToString() & _
                        " WHERE [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data)

            If Not DBUtil.QueryExecuteBD(ConexaoDados, comando, False, True, False) Then
                AlteraStatusInventarioSPED = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
        End Try
    End Function

    ''' <summary>
    ''' Shows the wait label and runs Inventario_Mensal_SPED with the reference date, a
    ''' one-character flag ("N" fresh, "S" rerun) and CaixaNumero. Finally hides the label on every
    ''' path, and an exception yields False.
    ''' </summary>
    Private Function RealizaInventarioSPED(data_ref As String, continua As String) As Boolean
        Try

            lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Cursor = Cursors.WaitCursor
            lblAguarde.Font = New System.Drawing.Font("Arial", 14, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            lblAguarde.Visible = True
            Application.DoEvents()

            Dim sql As String

            sql = "Execute Inventario_Mensal_SPED "
            sql &= C_dateCampo(data_ref) & ", "
            sql &= C_strCampo(continua, False, 1, False) & ", "
            sql &= CaixaNumero

            If DBUtil.QueryExecuteBD(ConexaoDados, sql, False, True, False) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Inserts every grid row as confirmed inventory under txtCodigoInventario.
    ''' VerificaInventarioSPED runs before each row's insert, its result is ignored, and status 1
    ''' can block there. The first failed insert stops the loop.
    ''' </summary>
    Private Function Click_Update(ByVal Exibir As Boolean) As Boolean
        Dim Sql, DataAtual As String
        Dim i As Integer
        Try
            DataAtual = Now
            For i = 0 To GridView2.DataRowCount - 1
                VerificaInventarioSPED()
                If ComCLS.InventarioInsertProduto(ConexaoDados, GridView2.GetRowCellDisplayText(i, "Código Produto"), GridView2.GetRowCellDisplayText(i, "Nome Produto"), GridView2.GetRowCellDisplayText(i, "Quantidade Contada"), GridView2.GetRowCellDisplayText(i, "Quantidade Atual"), GridView2.GetRowCellDisplayText(i, "Diferença"), GridView2.GetRowCellDisplayText(i, "Valor"), ConfigUsuarioNome, txtDataCotacao.Text, VazioTxt, ConfigLoja, txtCodigoInventario.Text, cboMotivoInventario.Text, cboEstoque.EditValue, GridView2.GetRowCellDisplayText(i, "Preço Compra"), GridView2.GetRowCellDisplayText(i, "Dividido Por"), TemWEB, DataAtual, GridView2.GetRowCellValue(i, "Por Unidade Compra"), GridView2.GetRowCellDisplayText(i, "Unidade 2")) = False Then
                    Return False
                End If
            Next
            ' The pending copy is deleted only after all rows were inserted, so a failure leaves
            ' it available to resume.
            If InventarioAtual <> "" Then
                If DBUtil.QueryExecuteBD(ConexaoDados, "Delete [Inventario Pendente] where [Nome Inventario]=" & crtTexto(InventarioAtual), TemWEB, True, False) = False Then
                    Return False
                End If
            End If
            ' Both branches clear the screen; only Exibir=True prints first.
            If Exibir = False Then
                Call CancelaTxtInventario()
            Else
                Pergunta_Imp_Exp_Contagem = False
                PrintInventario(False, True)
                Call CancelaTxtInventario()
            End If
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Recalculates the focused row after an edit. Errors are swallowed so that editing can
    ''' continue.
    ''' </summary>
    Private Sub GridView2_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each call passes a fresh GUID to InventarioGeraNumero. The code it returns goes into
    ''' txtCodigoInventario, which Click_Update uses for every row.
    ''' </summary>
    Public Function Click_Cria_Codigo() As Boolean
        Dim Sql As String
        Try
            If ComCLS.ProcuraCampos1("Código Inventario", ConexaoFuncoesDados, "Execute InventarioGeraNumero " & crtTexto(Guid.NewGuid.ToString), TemWEB) = True Then
                txtCodigoInventario.Text = ComCLS.Retorno1
            Else
                Return False
            End If
            Return True
        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Posts the calculator value into the cell and commits the row, which raises RowUpdated and so
    ''' runs CalculaLinha.
    ''' </summary>
    Private Sub Calculadora_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles Calculadora.EditValueChanged
        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True whether or not a choice was made. LimpaeFoco runs only when
    ''' TelaEscolheInventario reports success, and an exception returns False.
    ''' </summary>
    Private Function SelecionaInventarioPorPeriodicidade() As Boolean
        Try
            Dim bret As Boolean

            bret = TelaEscolheInventario("PeriodicidadeInventario", txtPeriodicidade)

            If Not bret Then
                SelecionaInventarioPorPeriodicidade = True
                Exit Function
            End If

            SelecionaInventarioPorPeriodicidade = True
            LimpaeFoco(btnAdicionar, False)
        Catch ex As Exception
        End Try
    End Function

End Class
