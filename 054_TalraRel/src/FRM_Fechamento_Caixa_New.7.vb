' Backs the payment screen of the cash-closing form, with every method working from the rows of
' GridView2. The verification functions either check that locked payment types (withdrawn rows,
' SANGRIA DINHEIRO, ASSINADA, CONTRA VALE, CORTESIA) keep the counted value equal to the system
' total, or rewrite the Recebimentos and Diferenças de Caixa tables for the current closing. Those
' writes first delete the rows matching the closing key built from the opening date,
' Config.CaixaNumero, the closing number, ConfigLoja and the period, then insert one row per
' eligible grid line. The rest handles stock lowering, adding a payment type to the grid, and
' preparing the PAF menu before it opens.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Util

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

#Region "TELA PAGAMENTOS"

#Region "VERIFICAÇÕES"

    ''' <summary>
    ''' Writes one receipt per grid row that is neither withdrawn nor a cancellation indicator. It
    ''' returns True only when the delete and every insert succeed, and returns False on the first
    ''' failure.
    ''' </summary>
    Private Function recebimento() As Boolean
        recebimento = False
        Dim conta As Integer
        Dim sangriacartao As String
        Dim temDinheiro As Boolean
        Try
            'DELETANDO OS RECEBIMENTOS ANTERIORES
            If Not FuncoesDados.ComCLS.DeletaRegistro(Config.ConexaoDados, _
                         "DELETE FROM [Recebimentos] WHERE [Data Caixa] = " & FuncoesDados.crtData(txtDataAbertura.Text) & " AND [Nº Caixa] = " & _
                         FuncoesDados.crtNumero(Config.CaixaNumero) & " AND [Nº Fechamento] = " & FuncoesDados.crtNumero(txtFechamento.Text) & " AND [Loja] = " & _
                         FuncoesDados.crtNumero(ConfigLoja) & " AND [Período] = " & FuncoesDados.crtNumero(txtPeriodo.Text), _
                         False) Then
                ' A failed delete aborts before any insert, so the function returns False and
                ' nothing new is written.
                Exit Function
            End If
            'BUSCANDO A SANGRIA DO CARTÃO
            For conta = 0 To GridView2.RowCount - 1
                ' If several SANGRIA DINHEIRO rows exist, the last one's counted value wins. With
                ' none, sangriacartao stays unassigned and is passed to Numero.c_double as it is.
                If GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                    sangriacartao = Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Apurado"))
                End If
                ' This flag decides below whether the sangria amount is folded into the cash
                ' receipt or recorded as its own receipt.
                If GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento") = "DINHEIRO" AndAlso GridView2.GetRowCellValue(conta, "Retirada") = False AndAlso Not LinhaIndicativaCancelamento(conta) Then
                    temDinheiro = True
                End If
            Next
            'CADASTRANDO OS NOVOS RECEBIMENTOS
            For conta = 0 To GridView2.RowCount - 1
                'SE RECEBIMENTO NÃO FOR RETIRADO
                ' The sangria row gets no receipt of its own when a DINHEIRO receipt carries its amount.
                If GridView2.GetRowCellValue(conta, "Retirada") = False AndAlso Not LinhaIndicativaCancelamento(conta) AndAlso Not (temDinheiro AndAlso GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento") = "SANGRIA DINHEIRO") Then
                    'VARIÁVEIS DA TABELA
                    Dim Valor As String
                    Dim DataPagamento As String
                    ' Every non-cash type records its counted value plus its withdrawn value. Only
                    ' DINHEIRO also absorbs the sangria captured above.
                    If GridView2.GetRowCellValue(conta, "Tipo Pagamento") <> "DINHEIRO" Then
                        Valor = FuncoesDados.FormataPreco(Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Apurado")) + Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Retirada")))
                    Else
                        ' Example: DINHEIRO counted 100, withdrawn 20 and SANGRIA DINHEIRO counted
                        ' 50 gives 100 + 20 = 120, formatted, then 120 + 50 = 170, formatted
                        ' again.
                        Valor = FuncoesDados.FormataPreco(Numero.c_double(FuncoesDados.FormataPreco(Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Apurado")) + Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Retirada")))) + Numero.c_double(sangriacartao))
                    End If

                    ' VB's And evaluates both cells. Rows that are neither card nor ticket are
                    ' dated on the opening day, and card or ticket rows get a due date looked up
                    ' for their payment type.
                    If GridView2.GetRowCellValue(conta, "Cartão") = False And GridView2.GetRowCellValue(conta, "Ticket") = False Then
                        DataPagamento = txtDataAbertura.Text
                    Else
                        ' The lookup receives the Cartão flag, the store, Config.TemWEB and the
                        ' opening date as its base.
                        DataPagamento = FuncoesDados.ComCLS.ProcuraDataVencimento(Config.ConexaoDados, GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento"), GridView2.GetRowCellValue(conta, "Cartão"), ConfigLoja, Config.TemWEB, txtDataAbertura.Text)
                    End If
                    ' The receipt is keyed by store, opening date, cashier, closing number and
                    ' Config.ConfigPeriodo, and takes the row's payment name, value, due date and
                    ' card or ticket flags. A False result leaves the function returning False.
                    If Not FuncoesDados.ComCLS.RecebimentoInsert(Config.ConexaoDados, ConfigLoja, txtDataAbertura.Text, Config.CaixaNumero, txtFechamento.Text, Config.ConfigUsuarioNome, GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento"), "", Valor, "", DataPagamento, GridView2.GetRowCellValue(conta, "Cartão"), GridView2.GetRowCellValue(conta, "Ticket"), Config.ConfigPeriodo, "PLANO DE CONTAS 1", "PLANO DE CONTAS 2", 0, "CREDOR", Config.TemWEB, Nothing, 0) Then
                        Exit Function
                    End If
                    ' The two locals are reset after each insert, so a later row never reuses a
                    ' stale value.
                    Valor = FuncoesDados.Nullo
                    DataPagamento = FuncoesDados.Nullo
                End If
            Next
            ' The function reaches True only after every eligible row was inserted.
            recebimento = True
        Catch ex As Exception
            ' Any exception is shown to the user, and the function keeps the False it was given at
            ' the start.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Stores the signed gap Total minus Valor Apurado for each active row that has one. For
    ''' example, Total 200 and counted 190 records 10, while counted 210 records -10. Rows with a
    ''' zero gap write nothing.
    ''' </summary>
    Private Function diferenca() As Boolean
        diferenca = False
        Dim conta As Integer
        Dim c_diferenca As String
        Try
            'DELETANDO AS DIFERENÇAS
            If Not FuncoesDados.ComCLS.DeletaRegistro(Config.ConexaoDados, _
                         "DELETE FROM [Diferenças de Caixa] WHERE [Data Caixa] = " & FuncoesDados.crtData(txtDataAbertura.Text) & " AND [Nº Caixa] = " & _
                         FuncoesDados.crtNumero(Config.CaixaNumero) & " AND [Nº Fechamento] = " & FuncoesDados.crtNumero(txtFechamento.Text) & " AND [Loja] = " & _
                         FuncoesDados.crtNumero(ConfigLoja) & " AND [Período] = " & FuncoesDados.crtNumero(txtPeriodo.Text), _
                         False) Then
                ' If the old differences cannot be deleted, the function stops with False and no
                ' new ones are written.
                Exit Function
            End If
            'CADASTRANDO AS DIFERENÇAS SE EXISTIREM
            For conta = 0 To GridView2.RowCount - 1
                'SE RECEBIMENTO NÃO FOR RETIRADO
                If GridView2.GetRowCellValue(conta, "Retirada") = False AndAlso Not LinhaIndicativaCancelamento(conta) Then
                    'CAPTURA O VALOR DA DIFERENCA
                    c_diferenca = Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")) - Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Apurado"))
                    'SE TIVER DIFERENCA
                    If Numero.c_double(c_diferenca) <> 0 Then
                        'REGISTRA AS DIFERENCAS DE CAIXA
                        If Not FuncoesDados.ComCLS.DiferencasCaixaInserir(Config.ConexaoDados, txtDataAbertura.Text, Config.CaixaNumero, ConfigLoja, txtFechamento.Text, txtOperadorAbertura.Text, GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento"), c_diferenca, Config.ConfigPeriodo) Then
                            ' One failed insert ends the loop, and the function returns False.
                            Exit Function
                        End If
                    End If
                End If
            Next
            diferenca = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Withdrawn rows must keep their counted value equal to the system Total. The function returns
    ''' True only when every withdrawn row matches.
    ''' </summary>
    Private Function retirada() As Boolean
        retirada = False
        Dim conta As Integer
        Try
            For conta = 0 To GridView2.RowCount - 1
                If Not GridView2.GetRowCellValue(conta, "Retirada") = True Then Continue For
                ' Both sides go through Numero.c_double before comparing, so differing display
                ' formats of the same amount still count as equal.
                If Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")) <> Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Apurado")) Then
                    MsgBox("O valor de " & GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento") & " não pode ser diferente do valor apurado pelo sistema !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    ' The offending cell is reset to the Total and the row is focused, so the user
                    ' sees the corrected line.
                    GridView2.SetRowCellValue(conta, "Valor Apurado", Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")))
                    GridView2.FocusedRowHandle = conta
                    ' Only the first mismatch is handled per call. Later mismatched rows are
                    ' corrected on the next call, since this one returns False.
                    Exit Function
                End If
            Next
            retirada = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same check-and-correct pattern as retirada, applied to rows named SANGRIA DINHEIRO.
    ''' The counted sangria must equal the system total.
    ''' </summary>
    Private Function sangria() As Boolean
        sangria = False
        Dim conta As Integer
        Try
            For conta = 0 To GridView2.RowCount - 1
                If Not GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then Continue For
                If Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")) <> Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Apurado")) Then
                    MsgBox("O valor de SANGRIA não pode ser diferente do valor apurado pelo sistema !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    GridView2.SetRowCellValue(conta, "Valor Apurado", Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")))
                    GridView2.FocusedRowHandle = conta
                    Exit Function
                End If
            Next
            sangria = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same check-and-correct pattern, applied only to the ASSINADA payment type.
    ''' </summary>
    Private Function assinada() As Boolean
        assinada = False
        Dim conta As Integer
        Try
            For conta = 0 To GridView2.RowCount - 1
                If Not GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento") = "ASSINADA" Then Continue For
                If Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")) <> Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Apurado")) Then
                    MsgBox("O valor de ASSINADA não pode ser diferente do valor apurado pelo sistema !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    GridView2.SetRowCellValue(conta, "Valor Apurado", Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")))
                    GridView2.FocusedRowHandle = conta
                    Exit Function
                End If
            Next
            assinada = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same check-and-correct pattern, matching the display text CONTRA VALE.
    ''' </summary>
    Private Function contravale() As Boolean
        contravale = False
        Dim conta As Integer
        Try
            For conta = 0 To GridView2.RowCount - 1
                If Not GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento") = "CONTRA VALE" Then Continue For
                If Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")) <> Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Apurado")) Then
                    MsgBox("O valor de CONTRA-VALE não pode ser diferente do valor apurado pelo sistema !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    GridView2.SetRowCellValue(conta, "Valor Apurado", Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")))
                    GridView2.FocusedRowHandle = conta
                    Exit Function
                End If
            Next
            contravale = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same check-and-correct pattern for CORTESIA. It returns False at the first row
    ''' whose counted value differs from its Total.
    ''' </summary>
    Private Function cortesia() As Boolean
        cortesia = False
        Dim conta As Integer
        Try
            For conta = 0 To GridView2.RowCount - 1
                If Not GridView2.GetRowCellDisplayText(conta, "Tipo Pagamento") = "CORTESIA" Then Continue For
                If Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")) <> Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Valor Apurado")) Then
                    MsgBox("O valor de CORTESIA nao pode ser diferente do valor apurado pelo sistema !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    GridView2.SetRowCellValue(conta, "Valor Apurado", Numero.c_double(GridView2.GetRowCellDisplayText(conta, "Total")))
                    GridView2.FocusedRowHandle = conta
                    Exit Function
                End If
            Next
            cortesia = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "BAIXAR ESTOQUE"

    Private Sub btnMenuBaixarEstoque_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuBaixarEstoque.ItemClick
        ' The Boolean result of baixaEstoque is discarded here. Its outcome reaches the user only
        ' through its message boxes.
        baixaEstoque()
    End Sub
    ''' <summary>
    ''' Lowers stock after a password check and a confirmation. It returns True only when both
    ''' SelectProdutosParaBaixarEstoque calls succeed, in that order.
    ''' </summary>
    Private Function baixaEstoque() As Boolean
        baixaEstoque = False
        Try

            ' A refused password screen ends the function before the user is asked anything.
            If FuncoesDados.TelaPassword(False, "BAIXAR ESTOQUE", "Visualizar", True) = False Then baixaEstoque = False : Exit Function

            If MsgBox("Baixar o estoque ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                baixaEstoque = False
                Exit Function
            End If
            ' Util.Formulario.evento and VerificaInventarioSPED run before any stock call, even
            ' though the stock calls may still fail afterwards.
            Util.Formulario.evento()
            VerificaInventarioSPED()
            ' The first call runs against both the local and the main connection for ConfigLoja.
            ' If it fails, the Compo variant never runs.
            If Not FuncoesDados.ComCLS.SelectProdutosParaBaixarEstoque(Config.ConexaoDadosLocal, Config.ConexaoDados, ConfigLoja, False, False, True) Then baixaEstoque = False : Exit Function
            ' The success message is shown only after this second call also succeeds.
            If Not FuncoesDados.ComCLS.SelectProdutosParaBaixarEstoqueCompo(Config.ConexaoDadosLocal, Config.ConexaoDados, ConfigLoja, False, False, True) Then baixaEstoque = False : Exit Function
            MsgBox("Estoque baixado com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

        End Try
    End Function

#End Region

#Region "ADICIONA FORMA DE PAGAMENTO"

    Private Sub btAdicionar_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btAdicionar.Click
        formaAdiciona()
    End Sub

    ''' <summary>
    ''' Adds the selected payment type as an empty grid row after the selection, duplicate,
    ''' confirmation and access checks. It then refreshes the table and clears the touch inputs.
    ''' </summary>
    Private Function formaAdiciona() As Boolean
        formaAdiciona = False
        Dim i As Integer
        Try
            ' CDec turns an empty selection into 0, so no selection and a selected value of 0 are
            ' rejected the same way.
            If CDec(cbFormaPagamento.SelectedValue) = 0 Then
                MsgBox("Selecione uma forma de pagamento e depois clique em adicionar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If
            'VERIFICA SE A FORMA DE PAGAMENTO JÁ FOI ADICIONADA
            For i = 0 To GridView2.RowCount - 1
                ' Duplicates are found by exact display text, so a type already in the grid cannot
                ' be added twice under the same name.
                If GridView2.GetRowCellDisplayText(i, "Tipo Pagamento") = cbFormaPagamento.Text Then
                    MsgBox("A forma de pagamento (" & cbFormaPagamento.Text & ") já consta no fechamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Return False
                End If
            Next
            If MsgBox("Adicionar o pagamento (" & cbFormaPagamento.Text & ") ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If
            ' When acessoConfirma refuses the current user, a password screen is offered as a
            ' second way in. Refusing that too cancels the add.
            If Not FuncoesDados.ComCLS.acessoConfirma("ADICIONAR PAGAMENTO NA CONCILIAÇÃO", Config.ConfigUsuarioCodigoProvisorio, "", 0, 0, 0, 1, False) Then
                If FuncoesDados.TelaPassword(False, "ADICIONAR PAGAMENTO NA CONCILIAÇÃO", "Visualizar", True) = False Then Return False
            End If
            ' The selected value sets the flags for the new row: 1 adds a row with neither card
            ' nor ticket, 2 a ticket row and 3 a card row. Any other value adds no row, yet still
            ' refreshes and returns True.
            If CDec(cbFormaPagamento.SelectedValue) = 1 Then
                chkCartaoTouch.Checked = False
                chkTicketTouch.Checked = False
                linhaAdiciona(cbFormaPagamento.Text, 0, 0, False, False, False, 0, False)
            End If
            '<--TICKET-->
            If CDec(cbFormaPagamento.SelectedValue) = 2 Then
                chkCartaoTouch.Checked = False
                chkTicketTouch.Checked = True
                linhaAdiciona(cbFormaPagamento.Text, 0, 0, False, True, False, 0, False)
            End If
            '<--CARTÃO-->
            If CDec(cbFormaPagamento.SelectedValue) = 3 Then
                chkCartaoTouch.Checked = True
                chkTicketTouch.Checked = False
                linhaAdiciona(cbFormaPagamento.Text, 0, 0, True, False, False, 0, False)
            End If
            ' The refresh runs for every accepted selection, after the row has been added.
            tabelaAtualiza()
            ControleTeclado1.Tag = 2
            '<-LimpaModal->
            limpaTouch()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#End Region

#Region "MENU PAF"

    ''' <summary>
    ''' Before the PAF menu opens, it is given the shared ComCLS and the UsarECF setting, so its
    ''' reports use the same data connection as the form.
    ''' </summary>
    Private Sub cboMenuPaf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            menu.ComCLS = FuncoesDados.ComCLS
            menu.UsarECF = FuncoesDados.UsarECF

            '04/09/2012 - VARIAÇÃO NO COMO SÃO EXIBIDOS OS ITENS DO ARQUIVO MF
            menu.ExibirItensECF = True

        Catch ex As Exception
            ' Errors here are written to the error log without a message box, so the popup still
            ' opens.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Carrega Relatórios do PAF-ECF", False)
        End Try
    End Sub

    Private Sub btnMenuImprimeAuditoria_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeAuditoria.ItemClick
    End Sub

#End Region

End Class
