' Holds helpers of the counter sale form for three jobs: locking the fiscal menu and correcting
' discounts, the monthly SPED inventory run, and entry of fractional items. VerificaInventarioSPED
' drives the inventory flow. UltimoDataInventarioSPED loads the newest reference date and status
' into the form fields dataInventario and statusInventario, and RetornaHorarioInventarioSPED gives
' the earliest start time. RealizaInventarioSPED runs the stored procedure, and
' AlteraStatusInventarioSPED marks a failed run with status 2. The fraction helpers share
' arzParteFracao and arzMaiorPreco: SugereQtde and EscondeBotaoQTDE read them to set the quantity
' label and buttons, and FinalizaFracao posts the surcharge, recalculates and resets both to zero.
Imports System.Data.SqlClient
Imports Util.Conversoes.Converters
Imports ProcPAF
Imports ClassesDraveDex
Imports System.Data.OleDb
Imports System.ServiceModel
Imports System.Web.Services

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    Private Sub BloqueiaMenuFiscal()
        ' The button is enabled only while the product list is empty, so the fiscal menu cannot be
        ' opened once the current sale has items.
        btnMenuFiscal.Enabled = (lstProduto.Items.Count = 0)
    End Sub

    Private Sub CorrigeDesconto()
        Dim SubtotalZerado = CalculaSubtotal()

        ' The reset happens only when the discount is at least the recalculated subtotal and that
        ' subtotal is zero or less. The total is then rebuilt from the subtotal textbox plus
        ' service, not from CalculaSubtotal. Example: CalculaSubtotal gives 0, txtDesconto is
        ' 5,00, txtSubtotal is 10,00 and txtServico is 1,00; the total becomes 11,00 and the
        ' discount becomes 0,00.
        If Convert.ToDecimal(txtDesconto.Text) >= SubtotalZerado And SubtotalZerado <= 0 Then
            If Convert.ToDecimal(txtSubtotal.Text) > 0 Then
                txtTotal.Text = FormataPreco(Convert.ToDecimal(txtSubtotal.Text) + Convert.ToDecimal(txtServico.Text))
            Else
                txtTotal.Text = "0,00"
            End If

            txtDesconto.Text = "0,00"
            lblDesconto.Text = "Desconto:"
        End If
    End Sub

    Private Function VerificaInventarioSPED() As Boolean
        Try
            Dim dataInventarioSPED As Date

            ' The reference date is the first day of the previous month. Month 1 wraps to December
            ' 1 of the previous year, and month 5 gives April 1.
            If Date.Today.Month = 1 Then
                dataInventarioSPED = New Date(Date.Today.Year - 1, 12, 1)
            Else
                dataInventarioSPED = New Date(Date.Today.Year, Date.Today.Month - 1, 1)
            End If

            ' The function returns this False when it reaches SegueSuaVidaNormal, when the status
            ' is not 0, 1 or 2, or when it catches an exception.
            VerificaInventarioSPED = False

            Dim retInventario As Integer = 0

            ' The call is made for its side effect: it reloads dataInventario and
            ' statusInventario, which every check below reads. With no rows, dataInventario
            ' becomes Date.MinValue, which is earlier than any reference date, so a first run is
            ' started.
            UltimoDataInventarioSPED()

            ' The previous month has no inventory yet. Before the configured start time generation
            ' is skipped and False is returned. Otherwise the procedure runs with "N", and on
            ' failure the reference date is marked with status 2.
            If dataInventario < dataInventarioSPED Then
                'SE A HORA ATUAL FOR MENOR QUE A HORA QUE VAI RODAR O PROCEDIMENTO NAO RODA O SISTEMA SEGUE SUA VIDA NORMAL
                If RetornaHorarioInventarioSPED() > Date.Now Then
                    GoTo SegueSuaVidaNormal
                End If
                'SE NAO ESTA OCORRENDO NENHUM PROCEDIMENTO CHAMA O SISTEMA PARA GERAR UMA NOVA GERACAO
                If Not RealizaInventarioSPED(CStr(dataInventarioSPED), "N") Then
                    MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    AlteraStatusInventarioSPED(CStr(dataInventarioSPED), 2)
                    Return False
                End If
                Return True
            End If

            'NAO ESTOU FAZENDO NADA
            If statusInventario = 0 Then
                Return True
            End If

            'ESTA RODANDO ENTAO FICA AGUARDANDO
            If statusInventario = 1 Then
                lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                Me.Cursor = Cursors.WaitCursor
                lblAguarde2.Visible = True
                Application.DoEvents()
                ' Polls once per second on the UI thread and leaves when the status cannot be reread or is
                ' not 1, so a status 2 left by a failed run also ends the wait.
                While statusInventario = 1
                    If UltimoDataInventarioSPED() = Nothing Then Exit While
                    Threading.Thread.Sleep(1000)
                End While
                lblAguarde2.Visible = False
                Me.Cursor = Cursors.Default
                Return True
            End If

            'OCORREU UM ERRO HORRIVEL TENTA RODAR DE NOVO
            If statusInventario = 2 Then
                ' Status 2 retries the same reference date with "S" instead of "N". A failure
                ' writes status 2 again, so the next check retries once more.
                If Not RealizaInventarioSPED(CStr(dataInventarioSPED), "S") Then
                    MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    AlteraStatusInventarioSPED(CStr(dataInventarioSPED), 2)
                    Return False
                End If
                Return True
            End If
SegueSuaVidaNormal:

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function UltimoDataInventarioSPED() As Date

        Dim oDS As DataSet

        Try
            Dim sSQL As String
            sSQL = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar]" & _
                   " ORDER BY [Data_Referencia] DESC"

            If Not oDS Is Nothing Then oDS.Dispose()

            ' If the query fails, the function returns Date.MinValue and the shared fields keep
            ' their previous values. The wait loop in VerificaInventarioSPED treats that value as
            ' the signal to stop waiting.
            If Not RetornaConsulta(oDS, Configuracoes.Config.ConexaoDados, sSQL, False) Then Exit Function

            ' Only the newest row, chosen by TOP 1 with descending order, sets the shared fields.
            ' statusInventario is left untouched when the table is empty.
            If oDS.Tables(0).Rows.Count > 0 Then
                dataInventario = Convert.ToDateTime(oDS.Tables(0).Rows(0).Item("Data_Referencia"))
                UltimoDataInventarioSPED = Convert.ToDateTime(oDS.Tables(0).Rows(0).Item("Data_Referencia"))
                statusInventario = Convert.ToInt16(oDS.Tables(0).Rows(0).Item("STATUS"))
            Else
                dataInventario = Nothing
                UltimoDataInventarioSPED = Nothing
            End If

            oDS.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function RetornaHorarioInventarioSPED() As Date

        Dim oDS As DataSet

        Try
            Dim sSQL As String
            sSQL = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"

            If Not oDS Is Nothing Then oDS.Dispose()

            ' A failed query returns Date.MinValue, which is never later than Date.Now, so
            ' VerificaInventarioSPED goes on to generate at once.
            If Not RetornaConsulta(oDS, Configuracoes.Config.ConexaoDados, sSQL, False) Then Exit Function

            If oDS.Tables(0).Rows.Count > 0 Then
                RetornaHorarioInventarioSPED = Convert.ToDateTime(oDS.Tables(0).Rows(0).Item("hora_inicio_inventario_SPED"))
            Else
                ' Convert.ToDateTime on a time-only string yields the current date at 08:00.
                ' Without a configuration row, generation therefore waits until eight o'clock
                ' today.
                RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
            End If

            oDS.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Integer) As Boolean
        Try
            AlteraStatusInventarioSPED = True
            ' The row is found by its reference date, and Data_Referencia is rewritten with that
            ' same value, so in effect only Status changes. The result is True unless the execute
            ' call reports failure or throws.
            Dim sSQL As String = "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data) & ", " & _
                                " [Status] = " & status.ToString & _
                                " WHERE [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data)
            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sSQL, False, True, False) Then
                AlteraStatusInventarioSPED = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            AlteraStatusInventarioSPED = False
        End Try
    End Function

    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean
        Try
            lblAguarde2.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Me.Cursor = Cursors.WaitCursor
            lblAguarde2.Visible = True
            Application.DoEvents()

            ' The procedure arguments, in order, are the reference date, a one-character
            ' continuation flag and this register's CaixaNumero. VerificaInventarioSPED passes "N"
            ' for a new run and "S" for a retry after status 2.
            Dim sSQL As String = "Execute Inventario_Mensal_SPED "
            sSQL = sSQL & FuncoesDados.C_dateCampo(data_ref) & ", "
            sSQL = sSQL & FuncoesDados.C_strCampo(continua, False, 1, False) & ", "
            sSQL = sSQL & Configuracoes.Config.CaixaNumero

            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sSQL, False, True, False) Then
                RealizaInventarioSPED = False
                Exit Function
            End If
            RealizaInventarioSPED = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Finally hides the label and restores the cursor on every exit, including Exit
            ' Function and exceptions. After an exception the function returns False.
            lblAguarde2.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Function UpdatePrecoMaior(ByVal arzMesa As String, ByVal Contador As String,
                                ByVal Preco As String) As Boolean
        Dim Sql As String
        UpdatePrecoMaior = False
        Try
            ' The arguments are arzMesa, the item counter and the price, each formatted with
            ' crtNumero in that order.
            Sql = "Execute Produto_Update_Preco "
            Sql = Sql & crtNumero(arzMesa)
            Sql = Sql & "," & crtNumero(Contador)
            Sql = Sql & "," & crtNumero(Preco)

            If Not ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, Sql, False, True, False) Then
                UpdatePrecoMaior = False
                Exit Function
            End If

            ' Once the price is stored, combo discounts are recalculated from the product list,
            ' using the current txtTotal, before any total is rebuilt.
            CalculaDescontoCombo(comboDesconto, lstProduto, contadorDescontoTelaDeDesconto, valorDescontoTelaDeDesconto, contadorDescontoProdutoCombo, valorDescontoProdutoCombo, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)

            ' When FrmVenda contains neither "Balcão" nor "Contingência", totals are first
            ' recalculated by number here.
            If (InStr(ComCLS.FrmVenda, "Balcão") = 0 And InStr(ComCLS.FrmVenda, "Contingência") = 0) Then
                If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal,
                                           txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, 0, _
                                           comboDesconto.Resumo.ValorCombos, valorDescontoTelaDeDesconto, contadorDescontoTelaDeDesconto,
                                                  False, ComCLS.DescontoTrocaFidelidade) Then
                    UpdatePrecoMaior = False
                    Exit Function
                End If
            End If

            ' "Not InStr(...) = 0" parses as Not (InStr(...) = 0), so the second half is true when
            ' FrmVenda contains either word. Those forms go through PropertyCalcula, as do all
            ' forms when fractions are charged at the higher price. The remaining forms run
            ' PropertyCalculaNumero a second time.
            If Configuracoes.Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Or _
            (Not InStr(ComCLS.FrmVenda, "Balcão") = 0 Or Not InStr(ComCLS.FrmVenda, "Contingência") = 0) Then
                If Not PropertyCalcula() Then
                    UpdatePrecoMaior = False
                    Exit Function
                End If
                'Preço tambem foi calculado na função property calcula
            ElseIf Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, _
                                                     txtContadorInteiros, ComCLS.FrmVenda, txtTaxaEntrega, _
                                                     0, comboDesconto.Resumo.ValorCombos, _
                                                     valorDescontoTelaDeDesconto, contadorDescontoTelaDeDesconto,
                                                  False, ComCLS.DescontoTrocaFidelidade) Then
                UpdatePrecoMaior = False
                Exit Function
            End If

            ' True is returned only when every step succeeds. Any failed step returns the False
            ' set at the start, and so does an exception after its message.
            UpdatePrecoMaior = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub SugereQtde(ByVal UmTerco As Boolean)
        Try
            ' Outside fraction mode the suggested quantity is always 1.
            If UmTerco = False Then
                lblQtde.Text = 1
                Exit Sub
            End If

            ' The fraction shown depends on arzParteFracao. 0 or 0.5 suggests 1/2, 0.25 or 0.75
            ' suggests 1/4, and the listed third values suggest 1/3. These are exact matches, so
            ' 0.3333 falls to Case Else and suggests 1/2. Exceptions are swallowed and leave the
            ' label as it was.
            Select Case (arzParteFracao)
                Case Is = 0
                    lblQtde.Text = "1/2"
                Case Is = 0.5
                    lblQtde.Text = "1/2"
                Case Is = 0.25
                    lblQtde.Text = "1/4"
                Case Is = 0.333, 0.334
                    lblQtde.Text = "1/3"
                Case Is = 0.666, 0.667
                    lblQtde.Text = "1/3"
                Case Is = 0.75
                    lblQtde.Text = "1/4"
                Case Else
                    lblQtde.Text = "1/2"
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EscondeBotaoQTDE()
        Try
            ' arzParteFracao decides which of buttons 7 to 11 stay visible. 0.5 shows 7 and 8,
            ' 0.25 shows 7 to 9, 0.75 shows only 8, the listed third values show 10 and 11, and
            ' two-thirds values show only 10. Any other value, including 0, leaves visibility
            ' unchanged; FinalizaFracao later shows them all again.
            Select Case (arzParteFracao)
                Case 0.5
                    btnGrupo7.Visible = True
                    btnGrupo8.Visible = True
                    btnGrupo9.Visible = False
                    btnGrupo10.Visible = False
                    btnGrupo11.Visible = False
                Case 0.25
                    btnGrupo7.Visible = True
                    btnGrupo8.Visible = True
                    btnGrupo9.Visible = True
                    btnGrupo10.Visible = False
                    btnGrupo11.Visible = False
                Case 0.75
                    btnGrupo7.Visible = False
                    btnGrupo8.Visible = True
                    btnGrupo9.Visible = False
                    btnGrupo10.Visible = False
                    btnGrupo11.Visible = False
                Case 0.333, 0.334
                    btnGrupo7.Visible = False
                    btnGrupo8.Visible = False
                    btnGrupo9.Visible = False
                    btnGrupo10.Visible = True
                    btnGrupo11.Visible = True
                Case 0.666, 0.667
                    btnGrupo7.Visible = False
                    btnGrupo8.Visible = False
                    btnGrupo9.Visible = False
                    btnGrupo10.Visible = True
                    btnGrupo11.Visible = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both overloads place a button's caption at bottom centre. One takes a DevExpress
    ''' SimpleButton and the other a Controles.BotaoTouch, and FinalizaFracao uses them for the
    ''' btnGrupo buttons.
    ''' </summary>
    Private Sub AlinhaTexto(ByVal objBotao As DevExpress.XtraEditors.SimpleButton, ByVal Vertical As DevExpress.Utils.VertAlignment, ByVal Horizontal As DevExpress.Utils.HorzAlignment)
        objBotao.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        objBotao.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    End Sub

    Private Sub AlinhaTexto(ByVal objBotao As Controles.BotaoTouch, ByVal Vertical As DevExpress.Utils.VertAlignment, ByVal Horizontal As DevExpress.Utils.HorzAlignment)
        objBotao.AlinhaTextoVertical = DevExpress.Utils.VertAlignment.Bottom
        objBotao.AlinhaTextoHorizontal = DevExpress.Utils.HorzAlignment.Center
    End Sub

    Private Sub FinalizaFracao(ByVal InteiroCount As Integer)
        Try
            ' This must run before arzMaiorPreco is reset below, because it passes the highest
            ' price recorded for the fraction, together with InteiroCount, for the current sale
            ' GUID.
            ComCLS.AtualizaAcrescimoFracionado(GuidVendaGravar.ToString, InteiroCount, arzMaiorPreco)

            ' If recalculation fails, the whole sale is cancelled and the fraction state and
            ' button layout are left as they were.
            If Not PropertyCalcula() Then
                CancelaTudo(False, False)
                Exit Sub
            End If

            arzMaiorPreco = 0
            arzParteFracao = 0
            ' The subgroup is captured before the buttons are erased and reloaded. It is written
            ' back before CarregaProduto, so the product list reopens on the same subgroup.
            Dim ultimoSubgrupo As String = txtSubgrupoSelect.Text

            GroupIndex = 0
            ObservaçãoIndex = 0
            FrmEraseBotaoSubgrupo()

            ' Buttons 1 to 6 and the up/down buttons are restored only when touch code entry is
            ' off. Buttons 7 to 12 are shown in either case, undoing what EscondeBotaoQTDE hid.
            If Configuracoes.Config.Config_Balcao_Digitacao_Codigo_Touch = False Then
                'Muda os botões de posição para acomodar as dezenas e unidades
                AlinhaTexto(btnGrupo7, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo8, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo9, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo10, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo11, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)
                AlinhaTexto(btnGrupo12, DevExpress.Utils.VertAlignment.Bottom, DevExpress.Utils.HorzAlignment.Center)

                btnGrupo1.Visible = True
                btnGrupo2.Visible = True
                btnGrupo3.Visible = True
                btnGrupo4.Visible = True
                btnGrupo5.Visible = True
                btnGrupo6.Visible = True
                btnGrupoSobe.Visible = True
                btnGrupoDesce.Visible = True
            End If

            btnGrupo7.Visible = True
            btnGrupo8.Visible = True
            btnGrupo9.Visible = True
            btnGrupo10.Visible = True
            btnGrupo11.Visible = True
            btnGrupo12.Visible = True

            CarregaSubgrupo()
            ' Observations are reloaded here only when they are not tied to subgroups.
            If Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = False Then
                CarregaObservação(False, "")
            End If
            txtSubgrupoSelect.Text = ultimoSubgrupo
            CarregaProduto(txtSubgrupoSelect.Text)
            ArmazenaID_Fracao = 0
        Catch ex As Exception
            ' An exception shows its message and cancels the sale, the same outcome as a failed
            ' PropertyCalcula.
            MsgBox(ex.Message)
            CancelaTudo(False, False)
        End Try
    End Sub

End Class
