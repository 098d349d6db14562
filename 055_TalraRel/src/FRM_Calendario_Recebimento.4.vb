' Records an automatic administrative fee as an accounts-payable entry that is already paid, can
' undo such an entry, and exports the calendar grid to Excel, HTML or text. LancaContasPagar reads
' the form's Armazena* fields, which must be filled before the call. It runs four UsarCLS steps in
' a fixed order: insert, pay, balance lookup, cash-book entry. Each step reads the control number
' or value that the step before it left in UsarCLS.Retorno1. Exlui_Conta_a_Pagar reverses those
' steps in the opposite order.
Option Explicit On

Imports ClassesSelleRioNet
Imports System.Data.SqlClient
Imports System.Object

Partial Public Class FRM_Calendario_Recebimento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when all four database steps succeed. Multiplo and Ultimo choose between
    ''' showing one message now and collecting the results of a batch.
    ''' </summary>
    Private Function LancaContasPagar(ByVal Multiplo As Boolean, Optional ByVal Ultimo As Boolean = False) As Boolean
        Dim RetValor As Boolean = False

        Dim ControlePagar As String

        Try
            ' The same history text is built for the payable, its payment and the cash-book entry.
            ' It ties all three records to one cash date, closing and cash register.
            If Not FuncoesDados.UsarCLS.ContaPagarInsert(FuncoesDados.UsarCLS.ConexaoDados, FuncoesDados.UsarCLS.ConfigUsuarioNome, ArmazenaDtHoraAbertura, ArmazenaDtVencimento, ArmazenaPagamento, ArmazenaValorTaxa, ArmazenaNomeContaDeposito, "", False, "", ArmazenaPlano1_CP, ArmazenaPlano2_CP, "TAXA ADMINISTRATIVA AUTOMATICA DO DIA " & CDate(ArmazenaDtCaixa).ToShortDateString() & " - FECHAMENTO " & ArmazenaFechamento & " - CAIXA " & ArmazenaCaixa, FuncoesDados.UsarCLS.ConfigLoja, False, "0", FuncoesDados.UsarCLS.TemWEB, False, "", "", FuncoesDados.UsarCLS.ConfigEstado, "", "", "", "", "", "", "", "", "", ArmazenaControle) Then
                RetValor = False
                Exit Try
            End If
            ' Retorno1 is shared and overwritten by later UsarCLS calls, so the new payable's
            ' control number is copied here at once.
            ControlePagar = FuncoesDados.UsarCLS.Retorno1
            ' The fourth argument True marks the payable as paid. It is paid on the due date, with
            ' the fee value and from the deposit account.
            If Not FuncoesDados.UsarCLS.PagamentoContaPagar(FuncoesDados.UsarCLS.ConexaoDados, ControlePagar, FuncoesDados.UsarCLS.ConfigLoja, True, ArmazenaDtVencimento, ArmazenaValorTaxa, FuncoesDados.UsarCLS.ConfigUsuarioNome, "TAXA ADMINISTRATIVA AUTOMATICA DO DIA " & CDate(ArmazenaDtCaixa).ToShortDateString() & " - FECHAMENTO " & ArmazenaFechamento & " - CAIXA " & ArmazenaCaixa, ArmazenaContaDeposito, "", ArmazenaDtVencimento, False) Then
                RetValor = False
                Exit Try
            End If

            ' Looks up the deposit account's balance. The cash-book insert below passes whatever
            ' this lookup leaves in Retorno1.
            If Not FuncoesDados.UsarCLS.FinanceiroProcuraSaldo(FuncoesDados.UsarCLS.ConexaoDados, ArmazenaContaDeposito, FuncoesDados.UsarCLS.ConfigLoja, FuncoesDados.UsarCLS.TemWEB) Then
                RetValor = False
                Exit Try
            End If

            ' Writes the cash-book movement for the payment. It passes ControlePagar and
            ' ArmazenaControle so the entry can be traced back to the payable and its source
            ' record.
            If Not FuncoesDados.UsarCLS.LivroCaixaInserir(FuncoesDados.UsarCLS.ConexaoDados, False, "", Now(), ArmazenaDtVencimento, "0", ArmazenaValorTaxa, FuncoesDados.UsarCLS.Retorno1, ArmazenaNomeContaDeposito, "", "", False, FuncoesDados.UsarCLS.ConfigUsuarioNome, ArmazenaContaDeposito, "TAXA ADMINISTRATIVA AUTOMATICA DO DIA " & CDate(ArmazenaDtCaixa).ToShortDateString() & " - FECHAMENTO " & ArmazenaFechamento & " - CAIXA " & ArmazenaCaixa, "", "", "", "", "", FuncoesDados.UsarCLS.ConfigLoja, ArmazenaPlano1_CP, ArmazenaPlano2_CP, "", True, ArmazenaValorTaxa, ArmazenaPagamento, False, ControlePagar, ArmazenaControle, True, False, ArmazenaDtCaixa) Then
                RetValor = False
                Exit Try
            End If

            ' For a single fee, a message is shown right away. In a batch, lines are appended to
            ' ArmazenaControlesGerados, and the list is shown only on the call where Ultimo is
            ' True.
            If Multiplo = False Then
                MsgBox("Gerado conta a pagar nº controle (" & ControlePagar & "), já paga e utilizando o recurso da conta financeira (" & ArmazenaNomeContaDeposito & ") !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, FuncoesDados.UsarCLS.paf_nome)
            Else
                ' Example: three fees give two calls that each add a line ending in a line break.
                ' The third call adds a line with no break and then shows all three lines in one
                ' message.
                If Ultimo Then
                    ArmazenaControlesGerados = ArmazenaControlesGerados & "Nº Controle (" & ControlePagar & ") - Conta Financeira (" & ArmazenaNomeContaDeposito & ")"
                    MsgBox("Gerado as contas a pagar já pagas, utilizando recusos de suas respctivas contas financeiras:" & vbNewLine & vbNewLine & ArmazenaControlesGerados, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, FuncoesDados.UsarCLS.paf_nome)
                Else
                    ArmazenaControlesGerados = ArmazenaControlesGerados & "Nº Controle (" & ControlePagar & ") - Conta Financeira (" & ArmazenaNomeContaDeposito & ")" & vbNewLine
                End If
            End If

            RetValor = True
        Catch EndError As Exception
            ' After an exception, RetValor keeps its initial False, so the caller sees a failure.
            MsgBox(EndError.Message)
        End Try

        Return RetValor

    End Function
    ''' <summary>
    ''' Undoes a paid payable in three steps: delete its cash-book entry, if one exists; reverse the
    ''' payment; delete the payable.
    ''' </summary>
    Private Function Exlui_Conta_a_Pagar(ByVal NControle As String, ByVal CodigoContaPagamento As String, ByVal ArzHistorico As String) As Boolean
        Dim RetValor As Boolean = False

        ' Sets the routine name on UsarCLS before any database work begins.
        FuncoesDados.UsarCLS.RotinaErro = "CancelaPagamentoContasPagar"

        Try
            Dim ControleLivrocaixa As String
            Dim ListarId As Boolean = False

            ' Only when a financial link is found for this payable and account is the cash-book
            ' entry deleted. Its control number comes from Retorno1.
            If FuncoesDados.UsarCLS.ContaPagarProcuraFinanceiro(FuncoesDados.UsarCLS.ConexaoDados, NControle, CodigoContaPagamento, FuncoesDados.UsarCLS.ConfigLoja, FuncoesDados.UsarCLS.TemWEB) = True Then
                ListarId = False
                ControleLivrocaixa = FuncoesDados.UsarCLS.Retorno1

                If Not FuncoesDados.UsarCLS.LivroCaixaDelete(FuncoesDados.UsarCLS.ConexaoDados, ControleLivrocaixa, CodigoContaPagamento, FuncoesDados.UsarCLS.ConfigLoja, True, FuncoesDados.UsarCLS.ConfigUsuarioNome, Now, FuncoesDados.UsarCLS.arzMotivoPadrao) Then
                    RetValor = False
                    Exit Try
                End If
            End If

            ' Passing False with empty date and value arguments reverses the payment, the opposite
            ' of the True call in LancaContasPagar.
            If Not FuncoesDados.UsarCLS.PagamentoContaPagar(FuncoesDados.UsarCLS.ConexaoDados, NControle, FuncoesDados.UsarCLS.ConfigLoja, False, "", "", FuncoesDados.UsarCLS.ConfigUsuarioNome, ArzHistorico, "", "", "", False) Then
                RetValor = False
                Exit Try
            End If

            ' If the delete fails, the user only sees a warning. The function still reaches
            ' RetValor = True.
            If Not FuncoesDados.UsarCLS.ContasPagarDelete(FuncoesDados.UsarCLS.ConexaoDados, NControle, FuncoesDados.UsarCLS.ConfigLoja, True, FuncoesDados.UsarCLS.ConfigUsuarioNome, Now, FuncoesDados.UsarCLS.arzMotivoPadrao) Then
                MsgBox("Erro ao excluir conta a pagar deste registro, a conta não será exluída, verifique em seu cadastro, controle nº " & NControle & " !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, FuncoesDados.UsarCLS.paf_nome)
            End If

            RetValor = True

        Catch EndError As Exception
            FuncoesDados.UsarCLS.MontaMsgErro(EndError.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(EndError.Message)
        End Try

        Return RetValor

    End Function

    ''' <summary>
    ''' Exports only when the grid has rows; an empty grid only shows a warning. The file name is
    ''' built from both search dates with their slashes removed, plus the store code.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            If Me.GridView1.DataRowCount > 0 Then
                ' The Excel export receives the GridControl, while the HTML and text exports
                ' receive the GridView.
                FuncoesDados.ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTCalendarioRecebimentoDT" & Replace(txtDataBusca1.Text, "/", "") & "a" & Replace(txtDataBusca2.Text, "/", "") & "LJ" & FuncoesDados.UsarCLS.ConfigLoja & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
        End Try
    End Sub

    ''' <summary>
    ''' Same file-name rule as the Excel export, with an .html extension. Exceptions are caught and
    ''' produce no message.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarHTML.Click
        Try
            If Me.GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLTCalendarioRecebimentoDT" & Replace(txtDataBusca1.Text, "/", "") & "a" & Replace(txtDataBusca2.Text, "/", "") & "LJ" & FuncoesDados.UsarCLS.ConfigLoja & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same naming rule, with a .txt extension. The last two arguments, an empty string and True,
    ''' are passed on to ExportaRelatoriosTXT.
    ''' </summary>
    Private Sub PbMenuExportaTxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If Me.GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(Me.GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RLTCalendarioRecebimentoDT" & Replace(txtDataBusca1.Text, "/", "") & "a" & Replace(txtDataBusca2.Text, "/", "") & "LJ" & FuncoesDados.UsarCLS.ConfigLoja & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, FuncoesDados.UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
