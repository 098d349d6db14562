' Touch-screen inventory count form: on load it sets up the on-screen keypad, reads whether remote
' access is on and fills the grid with the store's products through a stored procedure. A timer
' keeps copying the keypad value into a label. Tapping a row loads its code and name, and OK
' writes the label's quantity into the matching rows, recomputes Diferença and Valor, then moves
' focus down. Confirming writes each row to the local database, obtains an inventory number, then
' writes each row with that number to the main database, running the monthly SPED check before
' every row. The SPED check relies on dataInventario and statusInventario, which
' UltimoDataInventarioSPED fills.
Imports Util.Conversoes
Imports ClassesMisterChefNet
Imports System.Math
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Util
Imports ClassesMisterChefNet.BancoDados.Util


Public Class FRM_Inventario_Touch

    Private dsPgto As New DataSet
    ''' <summary>
    ''' Read from the Usar Web Service setting during load, then passed to the grid load, the
    ''' inventory number lookup and the main-database inserts.
    ''' </summary>
    Private Remoto As Boolean
    ''' <summary>
    ''' Newest Data_Referencia and STATUS from Invetario_SPED_Auxiliar, set by
    ''' UltimoDataInventarioSPED. When the table has no rows the date becomes Nothing and the status
    ''' keeps its previous value.
    ''' </summary>
    Dim dataInventario As DateTime
    Dim statusInventario As Int16
    ''' <summary>
    ''' Becomes True only after every row has been written to both databases, just before the form
    ''' closes, so a caller can tell a confirmed count from a cancelled one.
    ''' </summary>
    Public InventarioTouchOK As Boolean = False


    Private Sub FRM_Observacao_Produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            ' A False result from any loading step closes the form at once.
            If PageLoadFRM() = False Then
                Me.Close()
                Exit Sub
            End If


        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Order matters here: the timer is switched on and DoEvents lets the wait cursor appear before
    ''' the keypad and grid are set up. The Finally block restores the cursor on every path.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        Try
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Fechamento de Caixa"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            Me.Cursor = Cursors.WaitCursor


            LimpaTxtTela()

            ' From here on each tick mirrors the keypad entry into lblRetornoTouch.
            Timer2.Enabled = True

            Application.DoEvents()

            If ControleTeclado1.Configura_Teclado("Quantidade On Line", False) = False Then
                MontaMsgBox("Erro ao carregar teclado Touch!", 3, Configuracoes.Config.paf_nome)
                ' Exit Function here and at the grid failure returns the default False, which the
                ' Load handler treats as a reason to close.
                Exit Function
            End If

            ' When the lookup returns True the grid is loaded with Remoto set from the setting.
            ' Otherwise loading stops and the form closes.
            If FuncoesDados.ComCLS.ProcuraCampoBD1("Usar Web Service", Configuracoes.Config.ConexaoDadosLocal, "SELECT [Usar Web Service] FROM [Configurações Rede]", False, True) Then
                Remoto = CBool2(FuncoesDados.ComCLS.Retorno1)
            Else
                Return False
            End If

            ' The store number from ConfigLoja is appended to the procedure call, and Remoto is
            ' passed along with the connection.
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl1, "Execute Inventario_Fechamento_Carrega_Grade " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Remoto) = False Then
                MontaMsgBox("Erro ao carregar os produtos do inventario !", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If


            Return True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False

        Finally
            Me.Cursor = Cursors.Default

        End Try


    End Function

    Private Sub LimpaTxtTela()

        Try

            LimpaTxtProduto()

            lblRetornoTouch.Text = Nothing


        Catch ex As Exception


        End Try

    End Sub

    Private Sub LimpaTxtProduto()

        Try

            txtCodigo.Text = Nothing
            txtProduto.Text = Nothing

        Catch ex As Exception


        End Try

    End Sub

    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            CloseFRM()

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Two confirmations are needed: No on the first keeps the form open, and the form closes only
    ''' on Yes to the second.
    ''' </summary>
    Private Sub CloseFRM()

        Try

            If MontaMsgBox("Encerrar esta tela ?", 5, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Exit Sub
            End If

            If MontaMsgBox("O fechamento de caixa ja foi inicializado, tem certeza que deseja encerrar esta tela ?", 5, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Both confirm buttons run the same save in FinalizaInventario.
    ''' </summary>
    Private Sub btnConfirma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar_Touch.Click

        Try

            FinalizaInventario()

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Checks the SPED inventory for the month before today and generates it when needed. The
    ''' target is day 1 of the previous month, so in January it is December 1 of the previous year.
    ''' Any status other than 0, 1 or 2 falls through and returns False.
    ''' </summary>
    Private Function VerificaInventarioSPED() As Boolean

        Try

            Dim data As DateTime
            If DateTime.Today.Month = 1 Then
                data = New DateTime((DateTime.Today.Year - 1), 12, 1)
            Else
                data = New DateTime(DateTime.Today.Year, DateTime.Today.Month - 1, 1)
            End If

            VerificaInventarioSPED = False

            Dim cont As Integer = 0

            UltimoDataInventarioSPED()

            ' Also true when the table is empty, because Nothing for a DateTime is its minimum
            ' value.
            If dataInventario < data Then

                ' Before the configured start time of day nothing is generated and False is
                ' returned, so the check waits for a later call.
                If RetornaHorarioInventarioSPED() > DateTime.Now Then
                    Exit Function
                End If

                If RealizaInventarioSPED(data, "N") = False Then
                    MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    ' On failure the target month is marked with status 2; a later check that
                    ' reads this status reruns generation with the flag S.
                    AlteraStatusInventarioSPED(data, 2)
                    Return False
                End If

                Return True
            Else


                ' The newest month is already at or after the target, so the stored status chooses
                ' the action.
                If statusInventario = 0 Then

                    Return True

                ElseIf statusInventario = 1 Then
                    Me.lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                    Me.Cursor = Cursors.WaitCursor
                    Me.lblAguarde.Size = New System.Drawing.Size(384, 69)
                    Me.lblAguarde.Font = New System.Drawing.Font("Arial", 14, FontStyle.Bold Or FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                    Me.lblAguarde.Visible = True
                    Application.DoEvents()

                    ' Waits while the status is 1, reading it again from the table once a
                    ' second. The form stays blocked during the wait.
                    While statusInventario = 1
                        ' The wait also ends when the lookup returns Nothing, which happens when
                        ' the table is empty or the query fails.
                        If UltimoDataInventarioSPED() = Nothing Then Exit While
                        Threading.Thread.Sleep(1000)
                    End While

                    Me.lblAguarde.Visible = False
                    Me.Cursor = Cursors.Default
                    Return True

                ElseIf statusInventario = 2 Then
                    ' Status 2 reruns the procedure for the same month with the flag S instead of
                    ' N.
                    If RealizaInventarioSPED(data, "S") = False Then
                        MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        AlteraStatusInventarioSPED(data, 2)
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
    ''' Fills dataInventario and statusInventario from the newest row and returns the same date. If
    ''' the query fails it returns Nothing without touching either field.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As DateTime

        Dim sql As String
        Dim dsIncluir As DataSet

        Try

            sql = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"

            If dsIncluir IsNot Nothing Then dsIncluir.Dispose()

            If RetornaConsulta(dsIncluir, Configuracoes.Config.ConexaoDados, sql, False) Then

                If dsIncluir.Tables(0).Rows.Count > 0 Then
                    dataInventario = Convert.ToDateTime(dsIncluir.Tables(0).Rows(0).Item("Data_Referencia"))
                    UltimoDataInventarioSPED = Convert.ToDateTime(dsIncluir.Tables(0).Rows(0).Item("Data_Referencia"))
                    statusInventario = Convert.ToInt16(dsIncluir.Tables(0).Rows(0).Item("STATUS"))
                Else
                    dataInventario = Nothing
                    UltimoDataInventarioSPED = Nothing
                End If

                dsIncluir.Dispose()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns the start time of day for SPED generation. With no configuration row the default is
    ''' 08:00 today, since Convert.ToDateTime of a time-only string takes the current date. If the
    ''' query fails the result is Nothing, the minimum DateTime, which is never later than Now, so
    ''' generation is not held back.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As DateTime

        Dim sql As String
        Dim dsIncluir As DataSet

        Try

            sql = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"

            If dsIncluir IsNot Nothing Then dsIncluir.Dispose()

            If RetornaConsulta(dsIncluir, Configuracoes.Config.ConexaoDados, sql, False) Then

                If dsIncluir.Tables(0).Rows.Count > 0 Then
                    RetornaHorarioInventarioSPED = Convert.ToDateTime(dsIncluir.Tables(0).Rows(0).Item("hora_inicio_inventario_SPED"))
                Else
                    RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
                End If

                dsIncluir.Dispose()
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The date arrives as a string, so a DateTime argument is converted implicitly before
    ''' C_dateCampo formats it. The UPDATE matches on that date and writes the same date back with
    ''' the new status. Returns False when the command fails or throws.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(data As String, status As Integer) As Boolean
        Dim sqlincluir As String
        Try
            AlteraStatusInventarioSPED = True

            sqlincluir = "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " & Converters.C_dateCampo(data) & ",  [Status] = " & status.ToString & " WHERE [Data_Referencia] = " & Converters.C_dateCampo(data)

            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlincluir, False, True, False) = False Then
                AlteraStatusInventarioSPED = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
        End Try
    End Function

    ''' <summary>
    ''' Runs Inventario_Mensal_SPED with the reference date, the one-character flag and the register
    ''' number, and returns whether the command succeeded. An exception returns False. Finally hides
    ''' the wait label and restores the cursor on every path.
    ''' </summary>
    Private Function RealizaInventarioSPED(data_ref As String, continua As String) As Boolean
        Dim sqlincluir As String
        Try
            Me.lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Me.Cursor = Cursors.WaitCursor
            Me.lblAguarde.Font = New System.Drawing.Font("Arial", 14, FontStyle.Bold Or FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblAguarde.Visible = True
            Application.DoEvents()
            sqlincluir = "Execute Inventario_Mensal_SPED "
            sqlincluir = sqlincluir & FuncoesDados.C_dateCampo(data_ref) & ", "
            sqlincluir = sqlincluir & FuncoesDados.C_strCampo(continua, False, 1, False) & ", "
            sqlincluir = sqlincluir & Configuracoes.Config.CaixaNumero

            If DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlincluir, False, True, False) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Returns False without writing anything if the user declines. After the first loop has
    ''' finished, a later failure returns False while the rows inserted into the local database stay
    ''' in place.
    ''' </summary>
    Private Function FinalizaInventario() As Boolean

        FinalizaInventario = False

        Try

            LimpaTxtProduto()

            ' Moving focus through every row and then calling UpdateCurrentRow and UpdateSummary
            ' posts pending edits and refreshes the totals before any value is read.
            For e As Integer = 0 To GridView2.RowCount - 1
                GridView2.FocusedRowHandle = e
            Next

            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()

            If MontaMsgBox("Confirma este inventario ?", 5, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                FinalizaInventario = False
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Reason text comes from the ini file, with a fixed default when the key is missing.
            Dim Motivo As String = Configuracoes.Config.LeDadoArquivoIni("Inventario", "Motivo", "CONTAGEM DIARIA NO FECHAMENTO DO CAIXA", "C:\Ms\MisterChefNet\Misterchefnet.ini")

            ' Now is turned into a string once, so every row in both loops carries the same
            ' timestamp.
            Dim DataHora As String = Now

            For e As Integer = 0 To GridView2.RowCount - 1

                ' Quantities and codes are passed as the grid's display text, not as raw cell
                ' values.
                If FuncoesDados.ComCLS.InventarioInsertProdutoL(Configuracoes.Config.ConexaoDadosLocal, GridView2.GetRowCellDisplayText(e, "Código Produto"), GridView2.GetRowCellDisplayText(e, "Quantidade Contada"), Configuracoes.Config.ConfigUsuarioNome, Configuracoes.Config.ConfigDataCaixa, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Motivo, DataHora, False, GridView2.GetRowCellDisplayText(e, "Unidade")) = False Then
                    FinalizaInventario = False
                    Exit Function
                End If

            Next

            Dim Codigo As String = Nothing

            ' A new GUID is passed on each call to InventarioGeraNumero, and the returned Código
            ' Inventario tags every main-database row of this count.
            If FuncoesDados.ComCLS.ProcuraCampos1("Código Inventario", Configuracoes.Config.ConexaoDados, "Execute InventarioGeraNumero " & Formata_Texto_Dados(Guid.NewGuid.ToString), Remoto) = True Then
                Codigo = FuncoesDados.ComCLS.Retorno1
            Else
                FinalizaInventario = False
                Exit Function
            End If

            For e As Integer = 0 To GridView2.RowCount - 1

                ' The result of the SPED check is not used, so a False result does not stop the
                ' insert that follows.
                VerificaInventarioSPED()

                If FuncoesDados.ComCLS.InventarioInsertProduto(Configuracoes.Config.ConexaoDados, GridView2.GetRowCellDisplayText(e, "Código Produto"), GridView2.GetRowCellDisplayText(e, "Nome Produto"), GridView2.GetRowCellDisplayText(e, "Quantidade Contada"), GridView2.GetRowCellDisplayText(e, "Quantidade Atual"), GridView2.GetRowCellDisplayText(e, "Diferença"), GridView2.GetRowCellDisplayText(e, "Valor"), Configuracoes.Config.ConfigUsuarioNome, Configuracoes.Config.ConfigDataCaixa, Nothing, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, Codigo, Motivo, 0, GridView2.GetRowCellDisplayText(e, "Preço Compra"), GridView2.GetRowCellDisplayText(e, "Dividido Por"), Remoto, DataHora, False, GridView2.GetRowCellDisplayText(e, "Unidade")) = False Then
                    FinalizaInventario = False
                    Exit Function
                End If

            Next

            ' Set before Close so the flag is already True while the form closes and when the
            ' caller reads it.
            InventarioTouchOK = True
            Me.Close()

            FinalizaInventario = True


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            ' Runs on every path, including after Close, and re-enables the form.
            Me.Cursor = Cursors.Default
            Me.Enabled = True
        End Try

    End Function

    ''' <summary>
    ''' Posts pending row edits and refreshes totals, as at the start of FinalizaInventario, without
    ''' saving anything. Returns True unless an exception occurs.
    ''' </summary>
    Private Function PercorreRowGrade() As Boolean

        PercorreRowGrade = False

        Try

            For e As Integer = 0 To GridView2.RowCount - 1
                GridView2.FocusedRowHandle = e
            Next

            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()

            PercorreRowGrade = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            ' Rows load into the text boxes only while the OK button is visible.
            If btnOK_Touch.Visible = True Then
                CarregaProdutoTxt()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies the focused row's code and name into the text boxes that ColocaValorTouch reads.
    ''' Returns False for an empty grid or a negative handle, such as a group row.
    ''' </summary>
    Private Function CarregaProdutoTxt() As Boolean

        CarregaProdutoTxt = False

        Try

            If GridView2.DataRowCount = 0 Then
                CarregaProdutoTxt = False
                Exit Function
            End If

            If GridView2.FocusedRowHandle < 0 Then
                CarregaProdutoTxt = False
                Exit Function
            End If

            txtCodigo.Text = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Produto")
            txtProduto.Text = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Nome Produto")

            CarregaProdutoTxt = True

        Catch ex As Exception

            CarregaProdutoTxt = False

        End Try

    End Function

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Try

            ' Stopping the timer during the tick keeps a confirmation dialog from letting another
            ' tick start. Finally switches it back on.
            Timer2.Enabled = False

            ' The keypad asks for a clear-all through its Tag value Limpa Tudo. The tag is reset
            ' after handling, whether or not the user agreed.
            If Convert.ToString(ControleTeclado1.Tag) = "Limpa Tudo" Then
                If GridView2.RowCount > 0 Then
                    If MontaMsgBox("Zerar as quantidades contadas ?", 5, Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                        LimpaTxtProduto()
                        ZeraValoresGrid()
                    End If
                End If

                ControleTeclado1.Tag = ""
            End If

            ' This label is where ColocaValorTouch reads the typed quantity from.
            lblRetornoTouch.Text = ControleTeclado1.ExibeValor

        Catch ex As Exception

        Finally
            Timer2.Enabled = True

        End Try

    End Sub

    Private Sub btnOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_Touch.Click

        Try

            ColocaValorTouch(txtCodigo.Text)

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Refuses to run without a selected product or a typed quantity, then updates every row whose
    ''' code equals Produto after CDbl2 conversion of both sides. Example: Quantidade Atual 10, a
    ''' typed 7 and Preço Unitario 2.5 give Diferença 7 − 10 = −3 and Valor −3 × 2.5 = −7.5.
    ''' </summary>
    Private Function ColocaValorTouch(Produto As String) As Boolean

        ColocaValorTouch = False

        Try

            If txtCodigo.Text = "" Then
                MontaMsgBox("Selecione um produto e depois digite a quantidade !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If lblRetornoTouch.Text = "" Then
                MontaMsgBox("Digite a quantidade e depois click em Ok !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            For x As Integer = 0 To GridView2.RowCount - 1

                If CDbl2(GridView2.GetRowCellDisplayText(x, "Código Produto")) = CDbl2(Produto) Then
                    GridView2.SetRowCellValue(x, "Quantidade Contada", CDbl2(lblRetornoTouch.Text))
                    ' Diferença must be written before Valor, because Valor reads it back from the
                    ' row.
                    GridView2.SetRowCellValue(x, "Diferença", CDbl2(GridView2.GetRowCellDisplayText(x, "Quantidade Contada")) - CDbl2(GridView2.GetRowCellDisplayText(x, "Quantidade Atual")))
                    GridView2.SetRowCellValue(x, "Valor", CDbl2(GridView2.GetRowCellDisplayText(x, "Diferença")) * CDbl2(GridView2.GetRowCellDisplayText(x, "Preço Unitario")))
                End If

            Next

            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()

            ControleTeclado1.Tag = 2

            LimpaTxtProduto()

            ' On any row but the last, focus moves down and the next product loads, so counting
            ' goes row by row. On the last row focus stays and the text boxes remain empty.
            If GridView2.FocusedRowHandle < GridView2.RowCount - 1 Then
                GridView2.FocusedRowHandle = GridView2.FocusedRowHandle + 1
                CarregaProdutoTxt()
            End If

            ColocaValorTouch = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Called from the timer when the keypad asks for a clear-all and the user confirms. With a
    ''' zero count Diferença is minus the current quantity: Quantidade Atual 4 and Preço Unitario 3
    ''' give Diferença −4 and Valor −12.
    ''' </summary>
    Private Function ZeraValoresGrid() As Boolean

        ZeraValoresGrid = False

        Try

            For x As Integer = 0 To GridView2.RowCount - 1
                ' The counted quantity is set to zero, and Diferença and Valor are worked out
                ' again from it in the same order as ColocaValorTouch.
                GridView2.SetRowCellValue(x, "Quantidade Contada", 0)
                GridView2.SetRowCellValue(x, "Diferença", CDbl2(GridView2.GetRowCellDisplayText(x, "Quantidade Contada")) - CDbl2(GridView2.GetRowCellDisplayText(x, "Quantidade Atual")))
                GridView2.SetRowCellValue(x, "Valor", CDbl2(GridView2.GetRowCellDisplayText(x, "Diferença")) * CDbl2(GridView2.GetRowCellDisplayText(x, "Preço Unitario")))
            Next

            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()

            ' Returns True only when every row was reset without an exception.
            ZeraValoresGrid = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub FRM_Fechamento_de_Caixa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Try
            ' Stopping the timer while closing keeps ticks from reaching the keypad and the grid
            ' as the form goes away.
            Timer2.Enabled = False

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            CloseFRM()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuConfirma_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConfirma.ItemClick

        Try

            FinalizaInventario()

        Catch ex As Exception

        End Try

    End Sub

End Class
