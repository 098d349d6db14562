' Routes the "+" key on the card-consumption sales form according to the operation shown in
' PBOperacoes, opening the calculator, the grouped-product screen or a tablita assignment. The
' tablita path reads results back through UsarCLS.Retorno1, so its calls must run in the order
' written.
Imports System.Drawing
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declaracoes"

#End Region


#Region "Analisa Enter"

    Private Sub AnalisaMais()
        ' Sets the routine name in shared UsarCLS state before any call that can report an error.
        UsarCLS.RotinaErro = "AnalisaMais"
        Try
            ' Operation text other than the four listed cases does nothing.
            Select Case PBOperacoes.Text
                Case "Cartão", "Mesa"
                    ' The input box is cleared with True whether or not the calculator succeeds,
                    ' so the check only decides the early exit.
                    If AbreTelaCalculadora() = False Then
                        LimpaeFoco(txtInputDado, True)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, True)
                    Exit Sub
                Case "Código"
                    If TelaProdutoAgrupado(txtMesa.Text, txtSubtotal.Text, txtServico.Text, txtTotal.Text) = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                    LimpaeFoco(txtInputDado, False)
                    Exit Sub
                Case "Tablita"
                    If UsarCLS.ProcuraTablitaAtendente(UsarCLS.ConexaoDados, txtMesa.Text, ArmazenaAtendente, UsarCLS.ConfigLoja, False, True) = True Then
                        ' Retorno1 is copied now because the later ProcuraCampoBD1 call overwrites
                        ' it with the maximum counter.
                        ArmazenaTablita = UsarCLS.Retorno1
                    Else
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                    Dim MesaNumero As Long
                    ' Table text that is not numeric, such as "A1", stops here before it is
                    ' concatenated into SQL, while "12" becomes 12.
                    If Long.TryParse(txtMesa.Text, MesaNumero) = False Then
                        LimpaeFoco(txtInputDado, False)
                        Exit Sub
                    End If
                    If UsarCLS.ProcuraCampoBD1("Contador", UsarCLS.ConexaoDados, "SELECT MAX([Contador Inteiros]) 'Contador' FROM Movimentação WHERE Mesa = " & MesaNumero.ToString(), False) = False Then
                        MontaMsgBox("Erro ao procurar o maximo contador da mesa !", vbYesNoCancel, UsarCLS.paf_nome)
                        Exit Sub
                    End If
                    ' Only the table's newest row gets the tablita: if table 12's highest counter
                    ' is 57, only that row is updated, then FrmErase runs.
                    If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "UPDATE Movimentação SET Tablita = " & ArmazenaTablita & " WHERE [Contador Inteiros] = " & UsarCLS.Retorno1 & " AND Mesa = " & MesaNumero.ToString(), False) = True Then
                        FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                    Else
                        MontaMsgBox("Erro ao atualizar a tablita do maximo contador da mesa !", vbYesNoCancel, UsarCLS.paf_nome)
                        Exit Sub
                    End If
                    Exit Sub
            End Select
        Catch ex As Exception
            ' Exceptions are both shown to the user and logged.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub


#End Region

End Class
