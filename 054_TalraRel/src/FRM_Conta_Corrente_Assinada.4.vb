' Prints product listings for the signed current-account ("assinada") records through
' ImprimeProdutos40Col, from three menu buttons on this partial form. The first prints the chosen
' client's products for the date range in txtDataBusca1 and txtDataBusca2. The second prints only
' the accounts ticked in the Marcar column of GridView2. The third prints for every client, or
' only for clients with a debit balance. When cbLoja is visible, each handler takes the store
' number from it and rejects an empty or non-numeric entry; otherwise ConfigLoja is used.
Imports MisterChefNet.MisterChefNetHelper
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuProdutos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles btnMenuProdutos.ItemClick
        Try
            ' A client must be chosen before anything is checked or printed; on failure the focus
            ' goes back to txtCodigo.
            If Not EscolhaCliente() Then
                FuncoesDados.LimpaeFoco(txtCodigo, False)
                Exit Sub
            End If

            ' The store field is checked only when cbLoja is shown. A hidden cbLoja skips both
            ' checks and the call below falls back to ConfigLoja.
            If cbLoja.Visible = True And cbLoja.Text = "" Then
                MsgBox("Escolha um nº de loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(cbLoja, False)
                Exit Sub
            ElseIf cbLoja.Visible = True And Not IsNumeric(cbLoja.Text) Then
                MsgBox("Apenas números são aceitos no campo loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            If MsgBox("Deseja imprimir os produtos do cliente relacionados ao período (" & txtDataBusca1.Text & " a " & txtDataBusca2.Text & ") ?", _
                      (MsgBoxStyle.Question + MsgBoxStyle.YesNo), Config.paf_nome) = MsgBoxResult.No Then
                FuncoesDados.LimpaeFoco(txtCodigo, False)
                Exit Sub
            End If

            ' Passes no cupom list and no client list, with True in the eighth argument, so the
            ' print covers the whole period for the chosen client and store.
            If ImprimeProdutos40Col(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", False, _
                                    txtDataBusca1.Text, txtDataBusca2.Text, If(cbLoja.Visible = True, cbLoja.Text, CStr(ConfigLoja)), True, "", "") = True Then

                MsgBox("Impresso OK !", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------

    Private Sub btnMenuProdutosContaSelecionada_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles btnMenuProdutosContaSelecionada.ItemClick
        Try
            If Not EscolhaCliente() Then
                FuncoesDados.LimpaeFoco(txtCodigo, False)
                Exit Sub
            End If

            ' Codigos starts as Nothing, and VB treats Nothing = "" as True, so the first ticked
            ' row opens the list with "(".
            Dim X As Integer
            Dim Marcar As Boolean
            Dim Codigos As String
            Dim Saida, Fechamento, Cupom As String
            Dim ApenasConta As Boolean = False

            ' With no rows there is nothing to tick, so the handler stops before moving the focus.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Cliente não possui assinadas !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            ' The loop reads the focused row rather than row X, so focus starts at row 0 and
            ' ProximaLinhaAvanca is called at the end of each pass.
            GridView2.FocusedRowHandle = 0
            FuncoesDados.FrmNullo()

            For X = 0 To GridView2.DataRowCount - 1
                Marcar = CBool(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Marcar"))
                Saida = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Saida")
                Cupom = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Cupom")
                Fechamento = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Fechamento")

                ' Only ticked rows with Saida above zero add their cupom. A ticked row whose Saida
                ' is zero or less is unticked in the grid instead. For example, ticked rows with
                ' cupons 101 and 105 and positive Saida give "(101,105)".
                If Marcar = True Then
                    If Codigos = "" Then
                        If CDbl2(Saida) > 0 Then
                            Codigos = "(" & Cupom

                            ' If any chosen row has Fechamento equal to zero, ApenasConta becomes
                            ' True and is passed to the print call as its eighth argument.
                            If CDbl2(Fechamento) = 0 Then
                                ApenasConta = True
                            End If
                        Else
                            GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Marcar", False)
                        End If
                    Else
                        If CDbl2(Saida) > 0 Then
                            Codigos = Codigos & "," & Cupom

                            If CDbl2(Fechamento) = 0 Then
                                ApenasConta = True
                            End If
                        Else
                            GridView2.SetRowCellValue(GridView2.FocusedRowHandle, "Marcar", False)
                        End If
                    End If
                End If

                ProximaLinhaAvanca()
            Next

            ' Closes the list, e.g. "(101,105)". If no valid row was ticked, Codigos is still
            ' empty and the user is asked to tick at least one row.
            If Not FuncoesDados.SeVazio(Codigos) Then
                Codigos += ")"
            Else
                MsgBox("Selecione ao menos um registro (de saída) na lista, através da coluna [x] !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

            If MsgBox("Deseja imprimir os produtos das contas selecionadas do cliente ?", _
                      (MsgBoxStyle.Question + MsgBoxStyle.YesNo), Config.paf_nome) = MsgBoxResult.No Then
                FuncoesDados.LimpaeFoco(txtCodigo, False)
                Exit Sub
            End If

            ' The parenthesised cupom list goes as the ninth argument, so the print is limited to
            ' those accounts within the date range.
            If ImprimeProdutos40Col(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", False, _
                                    txtDataBusca1.Text, txtDataBusca2.Text, If(cbLoja.Visible = True, cbLoja.Text, CStr(ConfigLoja)), ApenasConta, _
                                   Codigos, "") = True Then

                MsgBox("Impresso OK !", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '-----------------------------------------------------------------------------------

    Private Sub btnMenuProdutosTodos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles btnMenuProdutosTodos.ItemClick
        Try
            Dim CodigoCliente As String
            Dim Loja As String
            Dim Resultado As String
            Dim Sql As String
            Dim Ds As DataSet
            Dim X As Integer

            ' Unlike the other two handlers, no client selection is required here, since this
            ' prints for many clients.
            If cbLoja.Visible = True And cbLoja.Text = "" Then
                MsgBox("Escolha um nº de loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(cbLoja, False)
                Exit Sub
            ElseIf cbLoja.Visible = True And Not IsNumeric(cbLoja.Text) Then
                MsgBox("Apenas números serão aceitos no campo loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(cbLoja, False)
                Exit Sub
            End If

            If cbLoja.Visible = True Then
                Loja = cbLoja.Text
            Else
                Loja = ConfigLoja
            End If

            ' Cancel exits. Yes leaves Ds as Nothing, so all clients are printed. Any other answer
            ' builds the list of clients with a debit balance.
            Resultado = MsgBox("Imprimir os produtos de todos os clientes ou apenas " & _
              "os que possuem saldo devedor, relacionados ao período (" & txtDataBusca1.Text & " à " & txtDataBusca2.Text & ") ?" & _
              vbCr & vbCr & "SIM = Todos." & vbCr & "NAO = Apenas saldo devedor.", _
              MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.DefaultButton2, Config.paf_nome)
            If Resultado = vbCancel Then
                Exit Sub
            ElseIf Resultado = vbYes Then

            Else
                Sql = "SELECT "
                Sql &= "	DISTINCT(C.[Código Cliente]), "
                Sql &= "	C.Loja "
                Sql &= "FROM "
                Sql &= "	[Conta Corrente Assinada] C "
                Sql &= "WHERE "
                ' A client qualifies when total Entrada minus total Saida, for that client and
                ' store, is below zero. For example, Entrada 50 and Saida 80 gives -30, so the
                ' client is included. The store number is placed directly into the SQL text.
                Sql &= "	C.[Loja] = " & Loja & " AND (SELECT SUM([Entrada]) - SUM([Saida]) FROM [Conta Corrente Assinada] WHERE [Código Cliente] = C.[Código Cliente] AND Loja = C.Loja) < 0 "
                Sql &= "ORDER BY "
                Sql &= "	C.[Código Cliente]"

                Ds = New DataSet
                ' The DataSet created just above is replaced by the query result.
                Ds = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)

                If Ds.Tables(0).Rows.Count = 0 Then
                    MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If

                ' Builds a parenthesised client list the same way as the cupom list, e.g. clients
                ' 12 and 40 give "(12,40)".
                For X = 0 To Ds.Tables(0).Rows.Count - 1
                    If FuncoesDados.SeVazio(CodigoCliente) Then
                        CodigoCliente = "(" & Ds.Tables(0).Rows(X).Item("Código Cliente")
                    Else
                        CodigoCliente += "," & Ds.Tables(0).Rows(X).Item("Código Cliente")
                    End If
                Next
                CodigoCliente += ")"
            End If

            ' Ds is set only on the debit-balance branch, so its presence decides whether the
            ' client list goes as the tenth argument or all clients are printed. Both calls pass
            ' True as the fourth argument, unlike the single-client handlers.
            If Ds IsNot Nothing Then
                If ImprimeProdutos40Col(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", True, _
                        txtDataBusca1.Text, txtDataBusca2.Text, Loja, True, "", CodigoCliente) = True Then

                    MsgBox("Impresso OK !", MsgBoxStyle.Information, Config.paf_nome)
                End If
            Else
                If ImprimeProdutos40Col(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", True, _
                        txtDataBusca1.Text, txtDataBusca2.Text, Loja, True, "", "") = True Then

                    MsgBox("Impresso OK !", MsgBoxStyle.Information, Config.paf_nome)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
