' Manages the payment grid (GridView2) of a cash-register reconciliation form. It adds a payment
' type, writes grid edits back to the database, records receipts and records cash differences.
' AddPagamentoGrade and GravarConciliacao both save through DevgridUpdate, which first requires
' ValidaSangria to pass. ConciliacaoADD and DiferencaADD walk the same grid rows and pass each one
' to a UsarCLS routine, keyed by the form's header text boxes (store, opening date, register
' number, closing number, period). Each routine returns a Boolean and stops at the first failed
' database call, leaving rows already written in place.
Imports Stimulsoft.Controls.StiComboBox
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Windows.Forms


Partial Public Class FRM_Conciliacao_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after the payment has been inserted and the grid reloaded. A validation
    ''' failure, refused access or a "no" answer returns False with nothing written, and an
    ''' exception is shown in a message box and also returns False.
    ''' </summary>
    Private Function AddPagamentoGrade() As Boolean
        AddPagamentoGrade = False

        Try


            If cbFormaPgto.Text = "" Then
                MontaMsgBox("Escolha uma forma de pagamento !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If UsarCLS.ChecaDireitoAcesso("ADICIONAR PAGAMENTO NA CONCILIAÇÃO", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                MontaMsgBox("Acesso negado !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Adicionar o pagamento : " & cbFormaPgto.Text & " ?", 4, UsarCLS.paf_nome) = vbNo Then
                AddPagamentoGrade = False
                Exit Function
            End If

            Dim Ticket As Boolean
            Dim Cartao As Boolean

            ' The selected value picks the flags: 2 sets only Ticket, 3 sets only Cartao, and any
            ' other value leaves both False.
            If cbFormaPgto.SelectedValue = 2 Then 'TICKET
                Ticket = True
                Cartao = False
            Else
                If cbFormaPgto.SelectedValue = 3 Then 'CARTAO
                    Ticket = False
                    Cartao = True
                Else
                    Ticket = False
                    Cartao = False
                End If
            End If

            'Primeiro entrar com os dados que já estão na grade
            If DevgridUpdate() = False Then
                AddPagamentoGrade = False
                Exit Function
            End If

            'ADD Pagamento que digitou
            If UsarCLS.ConciliacaoInsert(UsarCLS.ConexaoDados, UsarCLS.ConexaoDados, txtDataAbertura.Text, txtOperadorAbertura.Text, cbFormaPgto.Text, 0, txtLoja.Text, 0, Cartao, Ticket, txtOperadorFechamento.Text, txtDataFechamento.Text, txtPeriodo.Text, False, UsarCLS.TemWEB, False, UsarCLS.ConfigUsuarioNome, txtNumeroFechamento.Text, txtNumeroCaixa.Text) = False Then
                AddPagamentoGrade = False
                Exit Function
            End If

            Dim intLinhaAtual As Integer
            ' The focused row is remembered so the user stays on the same line after the reload;
            ' with an empty grid it stays 0.
            If GridView2.DataRowCount > 0 Then
                intLinhaAtual = GridView2.FocusedRowHandle
            End If

            If CarregaPagamento() = True Then
                GridView2.FocusedRowHandle = intLinhaAtual
            Else
                AddPagamentoGrade = False
                Exit Function
            End If

            AddPagamentoGrade = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Builds one row for the first table of dsPgto, matching its column names exactly. Money
    ''' arguments arrive as text and pass through CDbl2 and then FormataPreco before storage.
    ''' </summary>
    Private Function AddLinhaDataSetPgto(ByVal Pagamento As String, _
                                        ByVal ValorBD As String, _
                                        ByVal ValorApurado As String, _
                                        ByVal Diferenca As String, _
                                        ByVal Vencimento As String, _
                                        ByVal Conta As String, _
                                        ByVal Cartao As Boolean, _
                                        ByVal Ticket As Boolean, _
                                        ByVal ValorApuradoOriginal As String) As Boolean
        AddLinhaDataSetPgto = False
        ' Tags the routine name so that MontaMsgErro and MontaInsertErro can tell which routine
        ' failed.
        UsarCLS.RotinaErro = "AddLinhaDataSetPgto"

        Try

            Dim drLinha As DataRow
            drLinha = dsPgto.Tables(0).NewRow()
            drLinha.Item("Tipo Pagamento") = Pagamento
            drLinha.Item("Valor Banco Dados") = FormataPreco(CDbl2(ValorBD))
            drLinha.Item("Valor Apurado") = FormataPreco(CDbl2(ValorApurado))
            drLinha.Item("Diferença") = FormataPreco(CDbl2(Diferenca))
            drLinha.Item("Data Vencimento") = Vencimento
            drLinha.Item("Código Conta") = Conta
            drLinha.Item("Cartão") = CBoolMister(Cartao)
            drLinha.Item("Ticket") = CBoolMister(Ticket)
            drLinha.Item("Valor Apurado Original") = FormataPreco(CDbl2(ValorApuradoOriginal))
            dsPgto.Tables(0).Rows.Add(drLinha)
            AddLinhaDataSetPgto = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Saves every grid row through UpdateConcilicao. It returns False if sangria validation fails
    ''' or any update fails, and rows before the failing one stay updated.
    ''' </summary>
    Private Function DevgridUpdate() As Boolean
        Dim CodigoConta As String
        Dim Credor As String
        Dim PlanoContas1 As String
        Dim PlanoContas2 As String
        DevgridUpdate = False

        Try

            Dim intLinhas As Integer = 0

            ' Commits the cell being edited and the current row, so the reads below see what the
            ' user just typed and not the old values.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()


            ' A sangria row whose amount differs from the database value blocks the whole save. In
            ' that case ValidaSangria has already reset the amount.
            If ValidaSangria() Then
                FrmEvento()
            Else
                DevgridUpdate = False
                Exit Function
            End If

            For intLinhas = 0 To GridView2.RowCount - 1

                ' Account fields are read only for payment types other than ASSINADA, CORTESIA and
                ' CONTRA VALE.
                If CBool(GridView2.GetRowCellValue(intLinhas, "Tipo Pagamento") <> "ASSINADA" And GridView2.GetRowCellValue(intLinhas, "Tipo Pagamento") <> "CORTESIA" And GridView2.GetRowCellValue(intLinhas, "Tipo Pagamento") <> "CONTRA VALE") Then

                    If IsDBNull(GridView2.GetRowCellValue(intLinhas, "Código Conta")) Then
                        CodigoConta = Nullo
                    Else
                        CodigoConta = GridView2.GetRowCellValue(intLinhas, "Código Conta")
                    End If
                    If IsDBNull(GridView2.GetRowCellValue(intLinhas, "Credor")) Then
                        Credor = Nullo
                    Else
                        ' Credor is taken only for SANGRIA DINHEIRO rows. For other types with a
                        ' credor value, the variable keeps its reset value from the previous pass.
                        If GridView2.GetRowCellValue(intLinhas, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                            Credor = GridView2.GetRowCellValue(intLinhas, "Credor")
                        End If
                    End If
                    If IsDBNull(GridView2.GetRowCellValue(intLinhas, "Plano Contas 1")) Then
                        PlanoContas1 = Nullo
                    Else
                        PlanoContas1 = GridView2.GetRowCellValue(intLinhas, "Plano Contas 1")
                    End If
                    If IsDBNull(GridView2.GetRowCellValue(intLinhas, "Plano Contas 2")) Then
                        PlanoContas2 = Nullo
                    Else
                        PlanoContas2 = GridView2.GetRowCellValue(intLinhas, "Plano Contas 2")
                    End If
                End If


                ' Amount, due date and Controle are sent as grid display text, so their format
                ' follows the grid's column formatting.
                If UsarCLS.UpdateConcilicao(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(intLinhas, "Valor Apurado"), CodigoConta, GridView2.GetRowCellDisplayText(intLinhas, "Data Vencimento"), UsarCLS.ConfigUsuarioNome, GridView2.GetRowCellDisplayText(intLinhas, "Controle"), Credor, PlanoContas1, PlanoContas2) = False Then
                    DevgridUpdate = False
                    Exit Function
                End If

                ' The reset keeps one row's account data from carrying into the next row, which
                ' matters for excluded payment types that skip the reads above.
                CodigoConta = Nullo
                Credor = Nullo
                PlanoContas1 = Nullo
                PlanoContas2 = Nullo

            Next

            DevgridUpdate = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Records each grid row as a receipt. The first pass totals all SANGRIA DINHEIRO amounts, and
    ''' the second pass sends every row to RecebimentoInsert, adding that total to the first
    ''' DINHEIRO row.
    ''' </summary>
    Private Function ConciliacaoADD() As Boolean
        Dim CodigoConta As String
        Dim Credor As String
        Dim PlanoContas1 As String
        Dim PlanoContas2 As String
        Dim ValorApurado As String
        ConciliacaoADD = False

        Try

            Dim Sangria As String
            Dim SomouSangria As Boolean

            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()

            'Checar sangria
            Sangria = CStr(0)
            SomouSangria = False
            For intLinhasB = 0 To GridView2.RowCount - 1

                If GridView2.GetRowCellDisplayText(intLinhasB, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                    ' The total is kept as a string and converted back to a number on each
                    ' addition.
                    Sangria = CStr(CDbl(Sangria) + CDbl2(GridView2.GetRowCellDisplayText(intLinhasB, "Valor Apurado")))
                End If

            Next


            For intLinhas = 0 To GridView2.RowCount - 1

                If CBool(GridView2.GetRowCellValue(intLinhas, "Tipo Pagamento") <> "ASSINADA" And GridView2.GetRowCellValue(intLinhas, "Tipo Pagamento") <> "CORTESIA" And GridView2.GetRowCellValue(intLinhas, "Tipo Pagamento") <> "CONTRA VALE") Then

                    If IsDBNull(GridView2.GetRowCellValue(intLinhas, "Código Conta")) Then
                        CodigoConta = Nullo
                    Else
                        CodigoConta = GridView2.GetRowCellValue(intLinhas, "Código Conta")
                    End If
                    If IsDBNull(GridView2.GetRowCellValue(intLinhas, "Credor")) Then
                        Credor = Nullo
                    Else
                        If GridView2.GetRowCellValue(intLinhas, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                            Credor = GridView2.GetRowCellValue(intLinhas, "Credor")
                        End If
                    End If
                    If IsDBNull(GridView2.GetRowCellValue(intLinhas, "Plano Contas 1")) Then
                        PlanoContas1 = Nullo
                    Else
                        PlanoContas1 = GridView2.GetRowCellValue(intLinhas, "Plano Contas 1")
                    End If
                    If IsDBNull(GridView2.GetRowCellValue(intLinhas, "Plano Contas 2")) Then
                        PlanoContas2 = Nullo
                    Else
                        PlanoContas2 = GridView2.GetRowCellValue(intLinhas, "Plano Contas 2")
                    End If
                End If

                ' SomouSangria makes sure the total is added only once. For example, DINHEIRO 500
                ' with sangrias of 100 and 50 records DINHEIRO as 650, and the sangria rows are
                ' still recorded with their own amounts. If there is no DINHEIRO row, the total is
                ' added to no row.
                If CBool(GridView2.GetRowCellValue(intLinhas, "Tipo Pagamento") = "DINHEIRO") And CBool(SomouSangria = False) Then
                    SomouSangria = True
                    ValorApurado = CStr(CDbl2(GridView2.GetRowCellDisplayText(intLinhas, "Valor Apurado")) + CDbl2(Sangria))
                Else
                    ValorApurado = GridView2.GetRowCellDisplayText(intLinhas, "Valor Apurado")
                End If

                ' Cartão, Ticket and Controle are read as raw cell values rather than display
                ' text. A failed insert stops the loop, and earlier receipts remain written.
                If UsarCLS.RecebimentoInsert(UsarCLS.ConexaoDados, txtLoja.Text, txtDataAbertura.Text, txtNumeroCaixa.Text, txtNumeroFechamento.Text, UsarCLS.ConfigUsuarioNome, GridView2.GetRowCellDisplayText(intLinhas, "Tipo Pagamento"), "", ValorApurado, CodigoConta, GridView2.GetRowCellDisplayText(intLinhas, "Data Vencimento"), CBool(GridView2.GetRowCellValue(intLinhas, "Cartão")), CBool(GridView2.GetRowCellValue(intLinhas, "Ticket")), txtPeriodo.Text, PlanoContas1, PlanoContas2, CStr(GridView2.GetRowCellValue(intLinhas, "Controle")), Credor, UsarCLS.TemWEB) = False Then
                    ConciliacaoADD = False
                    Exit Function
                End If

                CodigoConta = Nullo
                Credor = Nullo
                PlanoContas1 = Nullo
                PlanoContas2 = Nullo

            Next


            ConciliacaoADD = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Inserts one difference record per grid row whose Diferença is nonzero, using the opening
    ''' operator and header fields.
    ''' </summary>
    Private Function DiferencaADD() As Boolean
        DiferencaADD = False

        Try

            Dim intLinhaAtual As Integer = 0
            Dim intLinhas As Integer = 0

            For intLinhaAtual = 0 To GridView2.RowCount - 1

                ' Zero differences fall into the empty branch and are skipped. The amount is
                ' compared after CDbl2 conversion of the display text.
                If CDbl2(GridView2.GetRowCellDisplayText(intLinhaAtual, "Diferença")) = 0 Then

                Else
                    If UsarCLS.DiferencasCaixaInserir(UsarCLS.ConexaoDados, txtDataAbertura.Text, txtNumeroCaixa.Text, txtLoja.Text, txtNumeroFechamento.Text, txtOperadorAbertura.Text, GridView2.GetRowCellDisplayText(intLinhaAtual, "Tipo Pagamento"), GridView2.GetRowCellDisplayText(intLinhaAtual, "Diferença"), txtPeriodo.Text) = False Then
                        DiferencaADD = False
                        Exit Function
                    End If
                End If

            Next

            DiferencaADD = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    Private Sub PbMenuGrava_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGrava.Click

        Try
            ' GravarConciliacao reports its own outcome through message boxes, and its Boolean
            ' result is not used here.
            GravarConciliacao()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation and then saves the grid through DevgridUpdate. The success message
    ''' appears only if every row was updated.
    ''' </summary>
    Private Function GravarConciliacao() As Boolean
        GravarConciliacao = False
        UsarCLS.RotinaErro = "GravarConciliacao"
        Try

            If MontaMsgBox("Gravar os dados da Conciliacao ?", 4, UsarCLS.paf_nome) = vbNo Then
                GravarConciliacao = False
                Exit Function
            End If

            If DevgridUpdate() = False Then
                GravarConciliacao = False
                Exit Function
            Else
                MontaMsgBox("Conciliacao gravada !", 1, UsarCLS.paf_nome)
            End If

            GravarConciliacao = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks that each SANGRIA DINHEIRO row keeps the system amount. At the first mismatch it
    ''' focuses that row, warns the user, puts the database value back into Valor Apurado and
    ''' returns False.
    ''' </summary>
    Private Function ValidaSangria() As Boolean


        ValidaSangria = False


        Try

            Dim intLinhaAtual As Integer = 0
            Dim intLinhas As Integer = 0

            For intLinhaAtual = 0 To GridView2.RowCount - 1

                If GridView2.GetRowCellDisplayText(intLinhaAtual, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                    ' Both sides go through CDbl2, so text that differs only in formatting still
                    ' compares equal.
                    If CDbl2(GridView2.GetRowCellDisplayText(intLinhaAtual, "Valor Banco Dados")) <> CDbl2(GridView2.GetRowCellDisplayText(intLinhaAtual, "Valor Apurado")) Then
                        GridView2.FocusedRowHandle = intLinhaAtual
                        MsgBox("O valor de sangria não pode ser diferente do valor apurado pelo sistema !", 48, UsarCLS.paf_nome)
                        ' Because the amount is corrected here, a second save attempt passes
                        ' unless the user edits the amount again. For example, a database value of
                        ' 200 typed as 180 is reset to 200.
                        GridView2.SetRowCellValue(intLinhaAtual, "Valor Apurado", CDbl2(GridView2.GetRowCellDisplayText(intLinhaAtual, "Valor Banco Dados")))
                        Exit Function

                    End If
                End If


            Next

            ValidaSangria = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function


End Class
