' Runs the reconciliation step of closing a cash register over GridView2, where each row is a
' payment type with Total, Valor Apurado, Valor Retirada and the Retirada, Cartão and Ticket
' flags. Amounts typed on the touch keypad are copied by Timer2 into lblRetornoTouch and applied
' to a row by formaAdicionaT. fechaConfirmando instead takes each row's Total as its counted
' amount, and both paths then call finaliza. concilia and recebimento write the grid to the
' [Conciliação de Caixa] and [Recebimentos] tables. Each of them first deletes the records already
' stored for the same closing, so running it again replaces them. mudaRede swaps the UsarCLS
' connection settings to the offline set and back, and it needs the save call before the restore
' call.
Imports Util.Excessoes
Imports Util.Datas
Imports Util.Numero
Imports Util.Texto
Imports Util.Impressao
Imports Util.Banco
Imports System.Data.SqlClient
Imports Util.Objetos

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    '********** CONCILIAÇÃO CAIXA **********

#Region "Variavies Publicas"
#End Region

    ''' <summary>
    ''' Moves the grid focus through every row in order, so it ends on the last row, then calls
    ''' tabelaAtualiza. With no rows it only calls tabelaAtualiza. It returns True unless an
    ''' exception is shown.
    ''' </summary>
    Private Function linhaVarre() As Boolean
        Dim i As Int32
        linhaVarre = False
        Try
            For i = 0 To GridView2.RowCount - 1
                GridView2.FocusedRowHandle = i
            Next
            tabelaAtualiza()
            linhaVarre = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when no row's Valor Apurado is below zero. At the first negative row it
    ''' warns, focuses that row and returns False, and an exception also leaves False.
    ''' </summary>
    Private Function negativo() As Boolean
        Dim i As Int32
        negativo = False
        Try
            For i = 0 To GridView2.RowCount - 1
                ' The displayed text is parsed, so the check uses the formatted grid value rather
                ' than the raw cell value.
                If C_dblCampo(GridView2.GetRowCellDisplayText(i, "Valor Apurado")) < 0 Then
                    MsgBox("Não é permitido valor negativo!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    GridView2.FocusedRowHandle = i
                    negativo = False
                    Exit Function
                End If
            Next
            negativo = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try

            ' Enter moves focus to PwbOperaçoes and may finish the closing. Handled stays False,
            ' so the key still reaches the grid.
            If e.KeyCode = Keys.Enter Then
                PwbOperaçoes.Focus()
                linhaUltima()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub linhaUltima()
        Try
            ' The closing starts only when focus sits on the last row and the configuration allows
            ' the closing to be shown.
            If GridView2.FocusedRowHandle = GridView2.RowCount - 1 Then
                If Not UsarCLS.Config_Caixa_Nao_Visualiza_Fechamento Then
                    finaliza(True)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuFechaConfirmando_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFechaConfirmando.Click
        fechaConfirmando()
    End Sub

    ''' <summary>
    ''' Accepts the system totals as the counted amounts. For example, a row with Total 120.50 gets
    ''' Valor Apurado 120.50. The result is whatever finaliza(True) returns, and it is False on an
    ''' exception.
    ''' </summary>
    Private Function fechaConfirmando() As Boolean
        Dim i As Int32
        fechaConfirmando = False
        Try
            For i = 0 To GridView2.RowCount - 1
                GridView2.SetRowCellValue(i, "Valor Apurado", c_double(GridView2.GetRowCellDisplayText(i, "Total")))
            Next

            tabelaAtualiza()
            If finaliza(True) Then
                fechaConfirmando = True
            Else
                fechaConfirmando = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        ' Row clicks fill the touch controls only while the touch OK button is visible.
        If PbOK_Touch.Visible Then
            seleciona()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Loads the focused row's payment type and its card and ticket flags into the touch combo and
    ''' checkboxes. It returns True only when these were set.
    ''' </summary>
    Private Function seleciona() As Boolean
        seleciona = False
        Try
            Dim formaPagamento As String
            Dim cartao As Boolean
            Dim ticket As Boolean
            ' A negative handle means no data row is focused, so nothing is read.
            If GridView2.FocusedRowHandle < 0 Then
                Exit Function
            End If
            formaPagamento = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Tipo Pagamento")
            cartao = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Cartão")
            ticket = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Ticket")
            ' A blank payment type leaves every touch control unchanged, even though the flags
            ' were already read.
            If Trim(formaPagamento) = "" Then
                Exit Function
            End If
            ' FindStringExact gives -1 when no item matches, which clears the combo selection.
            cbFormaPagamento.SelectedIndex = cbFormaPagamento.FindStringExact(formaPagamento)
            chkCartaoTouch.Checked = cartao
            chkTicketTouch.Checked = ticket
            seleciona = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try

            ' The timer is stopped during the tick and restarted in Finally, so a slow tick, such
            ' as one waiting on the message box, cannot overlap the next one. Exceptions are
            ' dropped silently.
            Timer2.Enabled = False
            ' The keypad asks for a full clear through its Tag. The prompt resets the touch input
            ' and sets every Valor Apurado to zero.
            If Convert.ToString(ControleTeclado1.Tag) = "Limpa Tudo" Then
                If GridView2.RowCount > 0 Then
                    If MsgBox("Zerar os valores apurados?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        limpaTouch()
                        zera()
                    End If
                End If
                ' The Tag is cleared whatever the answer, so each clear request prompts only once.
                ControleTeclado1.Tag = ""
            End If
            ' Each tick mirrors the keypad's current value into the label that formaAdicionaT
            ' reads.
            lblRetornoTouch.Text = ControleTeclado1.ExibeValor
        Catch ex As Exception

        Finally
            Timer2.Enabled = True
        End Try
    End Sub

    Private Sub PbOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbOK_Touch.Click
        formaAdicionaT()
    End Sub

    ''' <summary>
    ''' Applies the keypad value to the selected payment type. An existing row is updated only in
    ''' touch mode. A new type needs a confirmation and access rights before a row is added.
    ''' </summary>
    Private Function formaAdicionaT() As Boolean
        Dim i As Integer
        formaAdicionaT = False
        Try
            ' A SelectedValue of 0 is treated as no payment type chosen.
            If CDec(cbFormaPagamento.SelectedValue) = 0 Then
                MsgBox("Selecione uma forma de pagamento e depois digite o valor !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                formaAdicionaT = False
                Exit Function
            End If
            If Trim(lblRetornoTouch.Text) = "" Then
                MsgBox("Digite o valor e depois click em ok !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                formaAdicionaT = False
                Exit Function
            End If
            ' Rows are matched on the displayed payment type text against the combo text.
            For i = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellDisplayText(i, "Tipo Pagamento") = cbFormaPagamento.Text Then
                    ' In touch mode the typed value overwrites the counted amount of the matching
                    ' row instead of adding a duplicate.
                    If UsarCLS.UsandoTouch Then
                        GridView2.SetRowCellValue(i, "Valor Apurado", c_double(lblRetornoTouch.Text))
                        formaAdicionaT = True
                        tabelaAtualiza()
                        ControleTeclado1.Tag = 2
                        limpaTouch()
                        Exit Function
                    Else
                        MsgBox("A forma de pagamento (" & cbFormaPagamento.Text & ") já consta no fechamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        formaAdicionaT = False
                        Exit Function
                    End If
                End If
            Next
            If MsgBox("Adicionar o pagamento (" & cbFormaPagamento.Text & ") ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                formaAdicionaT = False
                Exit Function
            End If
            ' When the current user lacks the right, TelaPassword gives a second chance to
            ' authorise. Failing both leaves the grid unchanged.
            If Not UsarCLS.acessoConfirma("ADICIONAR PAGAMENTO NA CONCILIAÇÃO", UsarCLS.ConfigUsuarioCodigoProvisorio, "", 0, 0, 0, 1, False) Then
                If Not TelaPassword(False, "ADICIONAR PAGAMENTO NA CONCILIAÇÃO", "Visualizar", True) Then
                    formaAdicionaT = False
                    Exit Function
                End If
            End If

            ' SelectedValue 1 adds a row flagged neither card nor ticket, 2 a ticket row and 3 a
            ' card row. The checkboxes are set to match the flags passed to linhaAdiciona.
            If CDec(cbFormaPagamento.SelectedValue) = 1 Then
                chkCartaoTouch.Checked = False
                chkTicketTouch.Checked = False
                linhaAdiciona(cbFormaPagamento.Text, 0, lblRetornoTouch.Text, False, False, False, 0)
            End If

            If CDec(cbFormaPagamento.SelectedValue) = 2 Then
                chkCartaoTouch.Checked = False
                chkTicketTouch.Checked = True
                linhaAdiciona(cbFormaPagamento.Text, 0, lblRetornoTouch.Text, False, True, False, 0)
            End If

            If CDec(cbFormaPagamento.SelectedValue) = 3 Then
                chkCartaoTouch.Checked = True
                chkTicketTouch.Checked = False
                linhaAdiciona(cbFormaPagamento.Text, 0, lblRetornoTouch.Text, True, False, False, 0)
            End If
            ' Any other SelectedValue adds no row but still refreshes, clears the input and
            ' returns True.
            tabelaAtualiza()
            ' Both success paths set this Tag. It is not "Limpa Tudo", so the next timer tick
            ' shows no clear prompt.
            ControleTeclado1.Tag = 2
            limpaTouch()
            formaAdicionaT = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets every row's counted amount to zero. It does not call tabelaAtualiza.
    ''' </summary>
    Private Function zera() As Boolean
        Dim i As Integer
        zera = False
        Try
            For i = 0 To GridView2.RowCount - 1
                GridView2.SetRowCellValue(i, "Valor Apurado", 0)
            Next
            zera = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub PbFecha_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFecha_Touch.Click
        finaliza(True)
    End Sub

    Private Sub PbFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbFim_Touch.Click
        fecha()
    End Sub

    Private Sub FRM_Fechamento_de_Caixa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Stopping the timer keeps ticks from touching the form's controls while it closes.
        Timer2.Enabled = False
    End Sub

    Private Sub mudaRede(ByVal volta As Boolean)
        ' Does nothing when the current server name already equals the offline name, ignoring
        ' case. In that case neither a save nor a restore happens.
        If UCase(Util.Banco.nameServer).Equals(UCase(Util.Banco.nameOffline)) Then
            Exit Sub
        End If

        ' Restoring puts back the values saved by an earlier call with volta False. Without that
        ' call, the Original fields are restored as they stand.
        If volta Then
            UsarCLS.ServidorDados = nameOriginal
            UsarCLS.BancoDados = dataOriginal
            UsarCLS.UsuarioDados = userOriginal
            UsarCLS.SenhaDados = passOriginal
            UsarCLS.ConexaoDados = redeOriginal
        Else
            nameOriginal = UsarCLS.ServidorDados
            dataOriginal = UsarCLS.BancoDados
            userOriginal = UsarCLS.UsuarioDados
            passOriginal = UsarCLS.SenhaDados
            redeOriginal = UsarCLS.ConexaoDados
            UsarCLS.ServidorDados = nameOffline
            UsarCLS.BancoDados = dataOffline
            UsarCLS.UsuarioDados = userOffline
            UsarCLS.SenhaDados = passOffline
            UsarCLS.ConexaoDados = redeOffline
        End If

    End Sub

    Private Sub PbFechaConfirmaValor_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbFechaConfirmaValor_Touch.Click
        ' When the closing is not to be shown, finaliza(False) runs directly, without copying the
        ' totals into Valor Apurado.
        If UsarCLS.Config_Caixa_Nao_Visualiza_Fechamento Then
            finaliza(False)
        Else
            fechaConfirmando()
        End If
    End Sub

    Private Sub PbMenuFechaConfirmandoSemVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFechaConfirmandoSemVisualizar.Click
        finaliza(False)
    End Sub

    ''' <summary>
    ''' Rebuilds the reconciliation records for this closing. The local table is emptied completely,
    ''' while the central table loses only the rows for this opening time, store and period. A
    ''' failed delete or insert stops the method and returns False, with the work done so far
    ''' already applied.
    ''' </summary>
    Private Function concilia() As Boolean
        Dim i As Integer
        Dim DsCaixa As DataSet
        Dim d As Integer
        Dim busca As Boolean
        concilia = False
        Try
            ' The busca flag passed to every insert is the inverse of the financial control
            ' setting.
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro = False Then
                busca = True
            Else
                busca = False
            End If

            If Not UsarCLS.DeletaRegistro(UsarCLS.ConexaoDadosLocal, "DELETE FROM [Conciliação de Caixa Local]", False) Then
                concilia = False
                Exit Function
            End If

            If Not UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, "DELETE FROM [Conciliação de Caixa] WHERE [Data/Hora Abertura] = " & crtdtHora(txtDataAbertura.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja) & " AND [Período] = " & crtNumero(txtPeriodo.Text), False) Then
                concilia = False
                Exit Function
            End If

            For i = 0 To GridView2.RowCount - 1
                ' Rows flagged Retirada get no reconciliation record.
                If GridView2.GetRowCellValue(i, "Retirada") = False Then
                    ' A SANGRIA DINHEIRO grid row is not recorded from the grid. Each such entry
                    ' in [Caixa Local] is inserted instead, with its Total passed as both amounts
                    ' and the card and ticket flags False.
                    If GridView2.GetRowCellDisplayText(i, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                        DsCaixa = New DataSet
                        DsCaixa = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDadosLocal, "SELECT [Tipo Pagamento], [Valor Apurado], [Valor Total] as [Total], [Cartão], [Ticket] FROM [Caixa Local] WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO'", False)
                        For d = 0 To DsCaixa.Tables(0).Rows.Count - 1

                            If Not UsarCLS.ConciliacaoInsert(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, txtDataAbertura.Text, txtOperadorAbertura.Text, "SANGRIA DINHEIRO", DsCaixa.Tables(0).Rows(d).Item("Total"), UsarCLS.ConfigLoja, DsCaixa.Tables(0).Rows(d).Item("Total"), False, False, txtOperadorFechamento.Text, txtDataFechamento.Text, txtPeriodo.Text, busca, False, True, txtOperadorFechamento.Text, txtFechamento.Text, UsarCLS.CaixaNumero) Then
                                concilia = False
                                Exit Function
                            End If

                        Next

                    Else

                        ' Both amounts include the withdrawn value. For example, Valor Apurado
                        ' 150, Total 190 and Valor Retirada 50 give 200 informed against 240
                        ' expected.
                        If Not UsarCLS.ConciliacaoInsert(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, txtDataAbertura.Text, txtOperadorAbertura.Text, GridView2.GetRowCellDisplayText(i, "Tipo Pagamento"), FormataPreco(c_double(GridView2.GetRowCellDisplayText(i, "Valor Apurado")) + c_double(GridView2.GetRowCellDisplayText(i, "Valor Retirada"))), UsarCLS.ConfigLoja, FormataPreco(c_Double(GridView2.GetRowCellDisplayText(i, "Total")) + c_double(GridView2.GetRowCellDisplayText(i, "Valor Retirada"))), GridView2.GetRowCellValue(i, "Cartão"), GridView2.GetRowCellValue(i, "Ticket"), txtOperadorFechamento.Text, txtDataFechamento.Text, txtPeriodo.Text, busca, False, True, txtOperadorFechamento.Text, txtFechamento.Text, UsarCLS.CaixaNumero) Then
                            concilia = False
                            Exit Function
                        End If
                    End If

                End If
            Next

            concilia = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the receivables for this closing. It first deletes those with the same cash date,
    ''' register, closing number, store and period, then inserts one record per qualifying row. It
    ''' returns False at the first failure.
    ''' </summary>
    Private Function recebimento() As Boolean

        Dim i As Int32
        Dim valorInformado As String
        Dim valorDinheiro As String
        Dim temDinheiro As Boolean
        Dim DataVencimento As String
        recebimento = False
        Try

            If Not UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, "DELETE FROM [Recebimentos] WHERE [Data Caixa] = " & crtData(txtDataAbertura.Text) & " AND [Nº Caixa] = " & crtNumero(UsarCLS.CaixaNumero) & " AND [Nº Fechamento] = " & crtNumero(txtFechamento.Text) & " AND [Loja] = " & crtNumero(UsarCLS.ConfigLoja) & " AND [Período] = " & crtNumero(txtPeriodo.Text), False) Then
                recebimento = False
                Exit Function
            End If

            ' The first pass finds the SANGRIA DINHEIRO counted amount, the last such row winning,
            ' and whether a DINHEIRO row without the Retirada flag exists.
            For i = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellDisplayText(i, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                    valorDinheiro = c_double(GridView2.GetRowCellDisplayText(i, "Valor Apurado"))
                End If
                If GridView2.GetRowCellDisplayText(i, "Tipo Pagamento") = "DINHEIRO" AndAlso GridView2.GetRowCellValue(i, "Retirada") = False Then
                    temDinheiro = True
                End If
            Next

            For i = 0 To GridView2.RowCount - 1

                ' Same Retirada rule as in concilia: flagged rows get no receivable. The sangria
                ' row gets none of its own when a cash row carries its amount.
                If GridView2.GetRowCellValue(i, "Retirada") = False AndAlso Not (temDinheiro AndAlso GridView2.GetRowCellDisplayText(i, "Tipo Pagamento") = "SANGRIA DINHEIRO") Then

                    If GridView2.GetRowCellValue(i, "Tipo Pagamento") <> "DINHEIRO" Then
                        valorInformado = FormataPreco(c_double(GridView2.GetRowCellDisplayText(i, "Valor Apurado")) + c_double(GridView2.GetRowCellDisplayText(i, "Valor Retirada")))
                    Else
                        ' The cash row absorbs the sangria amount. For example, apurado 300,
                        ' retirada 20 and sangria 80 give 400, formatted after each sum.
                        valorInformado = FormataPreco(c_double(FormataPreco(c_double(GridView2.GetRowCellDisplayText(i, "Valor Apurado")) + c_double(GridView2.GetRowCellDisplayText(i, "Valor Retirada")))) + c_double(valorDinheiro))
                    End If

                    ' Rows that are neither card nor ticket fall due on the opening date. The
                    ' others get a due date looked up for their payment type.
                    If GridView2.GetRowCellValue(i, "Cartão") = False And GridView2.GetRowCellValue(i, "Ticket") = False Then
                        DataVencimento = txtDataAbertura.Text
                    Else
                        DataVencimento = UsarCLS.ProcuraDataVencimento(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(i, "Tipo Pagamento"), GridView2.GetRowCellValue(i, "Cartão"), UsarCLS.ConfigLoja, UsarCLS.TemWEB, txtDataAbertura.Text)
                    End If

                    ' The receivable is written with the logged user and UsarCLS.ConfigPeriodo,
                    ' while the delete above is filtered on the period field of the form.
                    If Not UsarCLS.RecebimentoInsert(UsarCLS.ConexaoDados, UsarCLS.ConfigLoja, txtDataAbertura.Text, UsarCLS.CaixaNumero, txtFechamento.Text, UsarCLS.ConfigUsuarioNome, GridView2.GetRowCellDisplayText(i, "Tipo Pagamento"), "", valorInformado, "", DataVencimento, GridView2.GetRowCellValue(i, "Cartão"), GridView2.GetRowCellValue(i, "Ticket"), UsarCLS.ConfigPeriodo, "PLANO DE CONTAS 1", "PLANO DE CONTAS 2", 0, "CREDOR", UsarCLS.TemWEB) Then
                        recebimento = False
                        Exit Function
                    End If

                    ' Both values are reset before the next row.
                    valorInformado = Nullo
                    DataVencimento = Nullo

                End If
            Next

            recebimento = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
