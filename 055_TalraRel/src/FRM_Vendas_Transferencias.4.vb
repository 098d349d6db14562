' Implements the screen that moves sale items from one table or card to another. Each grid row
' splits a Quantidade Original into a remaining Quantidade and a Quantidade Transferida, and every
' edit keeps the two summing to the original. Editing a cell or pressing the all/none buttons
' recomputes this split, makes fractioned (1/3) items that share a Contador Inteiros move as a
' whole, and refreshes the two money totals. FinalizaEspecial then asks for confirmation, locks
' the form, moves each row in the data store through UsarCLS, handles printing and happy-hour and
' fiscal state, and closes the form. FrmBloqueia locks the form before each long operation and
' unlocks it afterwards.
#Region " Imports Basicos "

Option Explicit On

Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

#End Region

Partial Public Class FRM_Vendas_Transferencias
	Inherits DevExpress.XtraEditors.XtraForm

#Region " Variaveis Globais Publicas "

#End Region

#Region " Windows Form Designer generated code "

#End Region

    #Region " Comandos - Finaliza Transferencia "

    ''' <summary>
    ''' Runs the whole transfer and returns True only after every step has succeeded and the form
    ''' has closed. Any failing step sets False and leaves the Try. The Finally always re-enables
    ''' the form, including after an exception, whose message is shown.
    ''' </summary>
    Private Function FinalizaEspecial() As Boolean

        FinalizaEspecial = False

        Try

            ' Re-applies the split to the focused row first, so a pending edit is counted. A
            ' partial amount on a fractioned row makes this return False, which stops the transfer
            ' here.
            If PropertyCalcula() = False Then
                FinalizaEspecial = False
                Exit Try
            End If

            If ValidaCampos() = False Then
                FinalizaEspecial = False
                Exit Try
            End If

            Dim i As Integer

            ' UCase makes the check case-insensitive, and only the wording of the confirmation
            ' changes (table versus card). The message shows orgNumeroDestino, while the data
            ' calls below use NumeroDestino.
            If InStr(UCase(UsarCLS.FrmVenda), "MESA") Then
                If MsgBox("Transferir da mesa " & NumeroOrigem & " para a mesa " & orgNumeroDestino & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    ' Disables the form and shows the waiting indicator until the Finally unlocks
                    ' it.
                    FrmBloqueia(True, True)
                Else
                    FinalizaEspecial = False
                    Exit Try
                End If
            Else
                If MsgBox("Transferir do cartão " & NumeroOrigem & " para o cartão " & orgNumeroDestino & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    FrmBloqueia(True, True)
                Else
                    FinalizaEspecial = False
                    Exit Try
                End If
            End If

            ' Rows with zero Quantidade Transferida are skipped. Every other row takes one of two
            ' paths, depending on whether part of the item stays at the origin.
            For i = 0 To Me.GridView1.DataRowCount - 1

                If CDbl2(GridView1.GetRowCellDisplayText(i, "Quantidade Transferida")) <> 0 Then

                    ' A non-fractioned row that leaves some quantity behind is split: a new item
                    ' is sold on the destination for the transferred amount, and the origin item
                    ' is reduced. Fully transferred rows and fractioned (1/3) rows go to
                    ' TransfereProdutoB instead, which moves the item by its Contador Inteiros.
                    If ((CDbl2(GridView1.GetRowCellDisplayText(i, "Quantidade")) <> 0) And (GridView1.GetRowCellValue(i, "1/3") = False)) Then

                        ' Reads the closed origin item that matches this row's Contador Inteiros.
                        ' The values below are then taken from UsarCLS.Retorno1 to Retorno13,
                        ' listed in the same order as the column names passed here.
                        If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT * FROM [Movimentação] WHERE [Mesa] = " & FuncoesDados.crtNumero(NumeroOrigem) & " AND [Contador Inteiros] = " & crtNumero(GridView1.GetRowCellDisplayText(i, "Contador Inteiros")) & " AND [Encerrado] = 1", False, False, "Garçom", "Preço", "Observação", "Operador", "Terminal", "Promotor", "Impresso Fiscal", "Serie Fiscal", "ECF", "Data Movimento ECF", "Adicional", "Cobrar Serviço", "Tablita") = False Then FinalizaEspecial = False : Exit Try
                        Dim tmpGarcom As String = UsarCLS.Retorno1
                        Dim tmpAdicionalBrasileiro As String = UsarCLS.Retorno2
                        Dim tmpObservacao As String = UsarCLS.Retorno3
                        Dim tmpTerminal As String = UsarCLS.Retorno4
                        Dim tmpVariacao As String = UsarCLS.Retorno5
                        Dim tmpOperador As String = UsarCLS.Retorno6
                        Dim tmpPromotor As String = UsarCLS.Retorno7
                        Dim tmpImpresso As String = UsarCLS.Retorno8
                        Dim tmpECF As Boolean = CBool2(UsarCLS.Retorno9)
                        Dim tmpDataMovimentoECF As String = UsarCLS.Retorno10
                        Dim tmpAdicional As Boolean = CBool2(UsarCLS.Retorno11)
                        Dim tmpCobrarServico As Boolean = CBool2(UsarCLS.Retorno12)
                        Dim tmpTablita As String = UsarCLS.Retorno13

                        ' The destination number is checked again for every row, inside the loop.
                        If UsarCLS.ValidaNumeroAberto(UsarCLS.ConexaoDados, NumeroDestino) = False Then
                            FinalizaEspecial = False
                            Exit Try
                        End If
                        ' Sells the transferred quantity on the destination, carrying over the
                        ' values read above. The new counter is NumeroInteiro plus one, so 41
                        ' gives "42".
                        If UsarCLS.VendeProdutoMovimento(UsarCLS.ConexaoDados, False, NumeroDestino, tmpGarcom, GridView1.GetRowCellDisplayText(i, "Código Produto"), GridView1.GetRowCellDisplayText(i, "Quantidade Transferida"), tmpAdicionalBrasileiro, CStr(0), "MESA ABERTA", tmpObservacao, UsarCLS.ConfigPeriodo, "", "", "", "", tmpTerminal, tmpVariacao, False, CStr(CDbl2(UsarCLS.NumeroInteiro) + 1), "", tmpOperador, "", CBool(tmpPromotor), tmpImpresso, "", "", "", "", False, "", False, tmpTablita, UsarCLS.ConfigLoja, False, "", tmpECF, False, tmpDataMovimentoECF, True, UsarCLS.Config_Cartao_Happy_Hour, tmpCobrarServico, tmpAdicional, CStr(0)) = False Then FinalizaEspecial = False : Exit Try
                        If UsarCLS.EncerrarPedido(UsarCLS.ConexaoDados, NumeroDestino, UsarCLS.TerminalNumero) = False Then FinalizaEspecial = False : Exit Try

                        ' Logs this row's transfer with the current time and cash-session data. It
                        ' then sets the origin item to the remaining Quantidade shown in the grid,
                        ' so an original of 5 with 2 transferred leaves 3.
                        If UsarCLS.TransferenciaInsertProduto(UsarCLS.ConexaoDados, NumeroOrigem, NumeroDestino, GridView1.GetRowCellDisplayText(i, "Código Produto"), GridView1.GetRowCellDisplayText(i, "Quantidade Transferida"), tmpAdicionalBrasileiro, CStr(Now), UsarCLS.ConfigPeriodo, UsarCLS.ConfigUsuarioNomeProvisorio, UsarCLS.ConfigLoja, True, UsarCLS.ConfigDataCaixa, UsarCLS.CaixaNumero, UsarCLS.NumeroSequencia, False, UsarCLS.ConfigEstado, UsarCLS.ConexaoDadosLocal, GridView1.GetRowCellDisplayText(i, "Nome Produto"), False) = False Then FinalizaEspecial = False : Exit Try
                        If UsarCLS.VendaEditaQuantidade(UsarCLS.ConexaoDados, NumeroOrigem, GridView1.GetRowCellDisplayText(i, "Código Produto"), GridView1.GetRowCellDisplayText(i, "Quantidade"), GridView1.GetRowCellDisplayText(i, "Contador Inteiros"), CStr(0), CStr(0), GridView1.GetRowCellDisplayText(i, "Quantidade")) = False Then FinalizaEspecial = False : Exit Try

                    Else

                        If TransfereProdutoB(NumeroOrigem, NumeroDestino, GridView1.GetRowCellDisplayText(i, "Contador Inteiros"), UsarCLS.ConexaoDados, True, UsarCLS.ConfigPeriodo, UsarCLS.ConfigUsuarioNomeProvisorio, UsarCLS.ConfigLoja, UsarCLS.ConfigDataCaixa, UsarCLS.CaixaNumero, CStr(Now), False, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, UsarCLS.ConexaoDadosLocal, False) = False Then
                            FinalizaEspecial = False
                            Exit Try
                        End If

                    End If

                End If

            Next

            ' Optional printing of the transfer slip. If UsarCLS.TextoCaixaECF is non-empty
            ' afterwards, that text is also printed as a managerial report on the ECF.
            If UsarCLS.Config_Vendas_Imprimir_Transferencia_Numero = True Then

                If UsarCLS.ImprimeTransfereProduto(UsarCLS.ConexaoDadosLocal, NumeroOrigem, UsarCLS.FrmVenda, "CAIXA", UsarCLS.arqConfig, UsarCLS.ConfigUsuarioNomeProvisorio, UsarCLS.TerminalNumero, True, orgNumeroDestino, CStr(CDbl2(UsarCLS.NumeroInteiro)), ECF_OK) = False Then
                    FinalizaEspecial = False
                    Exit Try
                End If

                If SeVazio(UsarCLS.TextoCaixaECF) = False Then
                    If UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, "GERAL", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) = False Then
                        FinalizaEspecial = False
                        Exit Try
                    End If
                End If

            End If

            ' Runs once, after all rows, for the origin and destination pair.
            If UsarCLS.ItemUpdateImpressoTransferido(UsarCLS.ConexaoDadosLocal, NumeroOrigem, NumeroDestino, True) = False Then
                FinalizaEspecial = False
                Exit Try
            End If

            ' With happy hour on, both accounts are regrouped and their discounts recomputed,
            ' origin before destination, because items have moved between them.
            If UsarCLS.Config_Cartao_Happy_Hour = True Then
                If UsarCLS.HappyGroupProduto(UsarCLS.ConexaoDados, NumeroOrigem, UsarCLS.ConfigLoja) = False Then
                    FinalizaEspecial = False
                    Exit Try
                End If
                If UsarCLS.HappyCalculaDesconto(UsarCLS.ConexaoDados, NumeroOrigem, UsarCLS.ConfigLoja) = False Then
                    FinalizaEspecial = False
                    Exit Try
                End If
                If UsarCLS.HappyGroupProduto(UsarCLS.ConexaoDados, NumeroDestino, UsarCLS.ConfigLoja) = False Then
                    FinalizaEspecial = False
                    Exit Try
                End If
                If UsarCLS.HappyCalculaDesconto(UsarCLS.ConexaoDados, NumeroDestino, UsarCLS.ConfigLoja) = False Then
                    FinalizaEspecial = False
                    Exit Try
                End If
            End If

            ' Applies only in restaurant ECF mode, outside the special regime, while an ECF is in
            ' use. If VerificaConsumoEncerrado leaves 0 in Retorno1 for the origin, the origin's
            ' restaurant coupon is cancelled.
            If UsarCLS.Config_Perifericos_ECF_Restaurante = True And UsarCLS.Config_Vendas_Regime_Especial = False Then
                If UsarCLS.UsandoECF = True Then
                    If UsarCLS.VerificaConsumoEncerrado(UsarCLS.ConexaoDados, NumeroOrigem, False) = False Then
                        FinalizaEspecial = False
                        Exit Try
                    Else
                        If CDbl2(UsarCLS.Retorno1) = 0 Then
                            If UsarECF.CancelaCupomRestauranteECF(UsarCLS.Config_Perifericos_Modelo_ECF, NumeroOrigem, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal) = False Then
                                FinalizaEspecial = False
                                Exit Try
                            End If
                        End If
                    End If
                End If
            End If

            ' FinalizouItem marks the transfer as finished. The form is closed before the return
            ' value is set True, and the Finally still calls FrmBloqueia afterwards.
            FinalizouItem = True
            Me.Close()

            FinalizaEspecial = True

        Catch Mensagem As Exception

            MsgBox(Mensagem.Message)

        Finally

            FrmBloqueia(False, False)

        End Try

    End Function

    #End Region

    #Region " Bloco - PowerButtons "

    ''' <summary>
    ''' Moves every row's full original quantity into the transfer column. Exceptions are swallowed
    ''' silently.
    ''' </summary>
    Private Sub PwbTransfere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwbTransfere.Click

        Try

            CampoSelect(True)

        Catch Mensagem As Exception

        End Try

	End Sub

	''' <summary>
	''' Returns every row to staying entirely at the origin. Exceptions are swallowed silently.
	''' </summary>
	Private Sub PwbPermanece_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwbPermanece.Click

		Try

            CampoSelect(False)

		Catch Mensagem As Exception

		End Try

	End Sub

	''' <summary>
	''' Sets all rows at once after a confirmation. True moves the whole Quantidade Original into
	''' Quantidade Transferida, and False does the reverse, so the two columns still sum to the
	''' original. Returns False when the user declines.
	''' </summary>
	Private Function CampoSelect(ByVal CampoValue As Boolean) As Boolean

		CampoSelect = False

		' Becomes True once any row is touched, so totals are recomputed in the Finally only if
		' the grid has rows. On an empty grid the labels keep their old values.
		Dim arzAtualiza As Boolean = False

		Try

			Dim i As Integer

			If CampoValue = True Then
				If MsgBox("Colocar a quantidade disponível no campo (Transfere) de todos os itens ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
					' Locks without the waiting indicator. The Finally unlocks the form again,
					' even when the user answers No.
					FrmBloqueia(True)
				Else
					CampoSelect = False
					Exit Try
				End If
			Else
				If MsgBox("Zerar o campo (Transfere) de todos os itens ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
					FrmBloqueia(True)
				Else
					CampoSelect = False
					Exit Try
				End If
			End If

			For i = 0 To Me.GridView1.DataRowCount - 1
				arzAtualiza = True
				If CampoValue = True Then
                    Me.GridView1.SetRowCellValue(i, "Quantidade", 0)
                    Me.GridView1.SetRowCellValue(i, "Quantidade Transferida", CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade Original")))
					' Focuses each row in turn so that FrmEvento runs for it.
					Me.CampoFocus(i)
				Else
                    Me.GridView1.SetRowCellValue(i, "Quantidade", CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade Original")))
                    Me.GridView1.SetRowCellValue(i, "Quantidade Transferida", 0)
					Me.CampoFocus(i)
				End If
			Next

			CampoSelect = True

		Catch Mensagem As Exception

			MsgBox(Mensagem.Message)

		Finally

			If arzAtualiza = True Then
				FrmCalcula()
			End If

			FrmBloqueia(False)

		End Try

	End Function

	''' <summary>
	''' Moves the grid focus to the given row handle and calls FrmEvento. Errors are ignored.
	''' </summary>
	Private Sub CampoFocus(ByVal arzLinha As Integer)

		Try

            Me.GridView1.FocusedRowHandle = arzLinha
            FrmEvento()

		Catch Mensagem As Exception

		End Try

	End Sub

	''' <summary>
	''' True disables the form and hides PwbFim, showing PwbAguarde only when arzExibe is True.
	''' False re-enables the form, restores PwbFim and always hides PwbAguarde. FrmEvento is called
	''' in both cases, and errors are ignored.
	''' </summary>
	Private Sub FrmBloqueia(ByVal CampoValue As Boolean, Optional ByVal arzExibe As Boolean = False)

		Try

			If CampoValue = True Then
				If arzExibe = True Then
					Me.PwbAguarde.Visible = True
				End If
				Me.PwbFim.Visible = False
				Me.Enabled = False
                FrmEvento()
			Else
				Me.PwbFim.Visible = True
				Me.Enabled = True
				Me.PwbAguarde.Visible = False
                FrmEvento()
			End If

		Catch Mensagem As Exception

		End Try

	End Sub

#End Region

	#Region " Comandos - Propriedades Quantidade Grid "

	''' <summary>
	''' Recomputes the split whenever the quantity editor loses focus. The result is discarded.
	''' </summary>
	Private Sub RepositoryItemQuantidade_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RepositoryItemQuantidade.Leave

		Try

			Call PropertyCalcula()

		Catch Mensagem As Exception

		End Try

	End Sub

	''' <summary>
	''' Starts as True, so it also returns True when CampoUpdate(False) does not return True. After
	''' an exception, which is shown in a message box, it returns the last value assigned.
	''' </summary>
	Private Function PropertyCalcula() As Boolean

		PropertyCalcula = True

		Try

			If CampoUpdate(False) = True Then

				' Keeps Quantidade = Quantidade Original - Quantidade Transferida for the focused
				' row, for example 5 - 2 = 3.
				Me.GridView1.SetRowCellValue(Me.GridView1.FocusedRowHandle, "Quantidade", CDbl2(CDbl2(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Quantidade Original")) - CDbl2(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Quantidade Transferida"))))

				' A partial amount on a fractioned row makes FrmCorrige return False even after it
				' has adjusted the rows. In that case the totals are not recomputed here and the
				' caller sees False.
				If FrmCorrige(Me.GridView1.FocusedRowHandle) = False Then
					PropertyCalcula = False
					Exit Function
				End If

				If FrmCalcula() = True Then
					PropertyCalcula = True
				Else
					PropertyCalcula = False
				End If

			End If

		Catch Mensagem As Exception

			MsgBox(Mensagem.Message)

		End Try

	End Function

	''' <summary>
	''' Sums both money totals over all rows and writes them into the two labels. Returns False only
	''' on an exception.
	''' </summary>
	Private Function FrmCalcula() As Boolean

		FrmCalcula = False

		Dim i As Integer
		Dim intStart As Integer = 0
		Dim strValorPermanece As String = CStr(0)
		Dim strValorTransfere As String = CStr(0)

		Try

			intStart = 0

			For i = intStart To Me.GridView1.DataRowCount - 1
				' Rows with Cobrar Serviço add the service rate times their subtotal. For example,
				' quantity 2, price 10 and a rate of 0.1 give 20 + 2 = 22. The running sums pass
				' through CStr and CDbl2 at each step.
				If Me.GridView1.GetRowCellValue(i, "Cobrar Serviço") = False Then
                    strValorPermanece = CStr(CDbl2(strValorPermanece) + CDbl2(CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade")) * CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Preço"))))
                    strValorTransfere = CStr(CDbl2(strValorTransfere) + CDbl2(CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade Transferida")) * CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Preço"))))
                Else
                    strValorPermanece = CStr(CDbl2(strValorPermanece) + CDbl2(CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade")) * CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Preço"))) + CDbl2(CDbl2(UsarCLS.Config_Vendas_Valor_Servico) * CDbl2(CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade")) * CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Preço")))))
                    strValorTransfere = CStr(CDbl2(strValorTransfere) + CDbl2(CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade Transferida")) * CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Preço"))) + CDbl2(CDbl2(UsarCLS.Config_Vendas_Valor_Servico) * CDbl2(CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade Transferida")) * CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Preço")))))
                End If
            Next

            Me.txtPermanece.Text = "Total que Permance: " & FormataPreco(strValorPermanece)
            Me.txtTransfere.Text = "Total que Transfere: " & FormataPreco(strValorTransfere)

			FrmCalcula = True

		Catch Mensagem As Exception

			MsgBox(Mensagem.Message)

		End Try

	End Function

	''' <summary>
	''' Acts on every fractioned (1/3) row that shares the Contador Inteiros of row arzFocus,
	''' including that row itself. arzSoma True moves the whole original quantity to the transfer
	''' column, and False keeps it all at the origin. Non-fractioned rows are left untouched.
	''' </summary>
	Public Function FrmContador(ByVal arzFocus As Integer, ByVal arzSoma As Boolean) As Boolean

		FrmContador = False

		Dim i As Integer
		Dim intStart As Integer = 0

		Try

			intStart = 0

            For i = intStart To Me.GridView1.DataRowCount - 1

                If (CDbl2(GridView1.GetRowCellDisplayText(i, "Contador Inteiros")) = CDbl2(GridView1.GetRowCellDisplayText(arzFocus, "Contador Inteiros"))) And (GridView1.GetRowCellValue(i, "1/3") = True) Then
                    If arzSoma = True Then
                        Me.GridView1.SetRowCellValue(i, "Quantidade", 0)
                        Me.GridView1.SetRowCellValue(i, "Quantidade Transferida", CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade Original")))
                    Else
                        Me.GridView1.SetRowCellValue(i, "Quantidade", CDbl2(Me.GridView1.GetRowCellDisplayText(i, "Quantidade Original")))
                        Me.GridView1.SetRowCellValue(i, "Quantidade Transferida", 0)
                    End If
                End If

            Next

			FrmContador = True

		Catch Mensagem As Exception

			MsgBox(Mensagem.Message)

		End Try

	End Function

	''' <summary>
	''' Makes fractioned (1/3) items move all or nothing. If the full original or zero is
	''' transferred, that choice is applied to every piece with the same counter and the function
	''' returns True. Any other amount asks the user to choose all (Yes) or none (No), applies that
	''' choice, and returns False. Non-fractioned rows return True unchanged.
	''' </summary>
	Public Function FrmCorrige(ByVal arzFocus As Integer) As Boolean

		FrmCorrige = False

		Try

			Dim RetornoZerar As Boolean
			Dim intContador As Integer = 0
			RetornoZerar = False

            If GridView1.GetRowCellValue(arzFocus, "1/3") = True Then

                If CDbl2(Me.GridView1.GetRowCellDisplayText(arzFocus, "Quantidade Transferida")) = CDbl2(Me.GridView1.GetRowCellDisplayText(arzFocus, "Quantidade Original")) Then

                    FrmCorrige = True
                    Call FrmContador(arzFocus, True)

                ElseIf CDbl2(Me.GridView1.GetRowCellDisplayText(arzFocus, "Quantidade Transferida")) = 0 Then

                    FrmCorrige = True
                    Call FrmContador(arzFocus, False)

                Else

                    If MsgBox("Produtos fracionados só podem ser transferidos totalemente, alterar a quantidade ?" & Chr(13) & Chr(13) & "(SIM = Totalmente)" & Chr(13) & "(NAO = Zera Campo)", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        Call FrmContador(arzFocus, True)
                    Else
                        Call FrmContador(arzFocus, False)
                    End If

                End If
            Else

                FrmCorrige = True

            End If

        Catch Mensagem As Exception

            MsgBox(Mensagem.Message)

        End Try

    End Function

    #End Region

End Class
