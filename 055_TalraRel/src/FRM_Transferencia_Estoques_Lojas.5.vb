' Records accounts-payable entries for a stock transfer between stores, either as one entry with a
' single due date or as several instalments held in the first table of dsMultiploPgto. The
' visibility of txtDataVencimento selects the mode. VariosPagamentos opens the multiple-payments
' dialog and makes txtDataVencimento visible again when the table is empty afterwards.
' LancarContasPagar branches on that visibility and then inserts one payable per table row.
' Failures are reported through UsarCLS.
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports System.Web
Imports DevExpress.XtraGrid.Views.Grid
Imports Xceed.Chart.Core
Imports Xceed.Chart.Standard
Imports Xceed.Chart.GraphicsCore
Imports Xceed.Chart.UIControls
Imports Xceed.Chart.Utilities
Imports Xceed.Chart.DataManipulation

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Appends one instalment row with the four given columns and returns True. If anything throws,
    ''' the error is reported and the function returns False.
    ''' </summary>
    Private Function AdicionaItemLista_2(ByVal DataVencimento As String, _
ByVal Valor As String, ByVal Documento As String, _
ByVal Historico As String) As Boolean

        AdicionaItemLista_2 = False
        'Chamada de EXCESSAO
        Dim Excecao As Exception
        ' Uses &= to append this routine's name to whatever RotinaErro already holds.
        UsarCLS.RotinaErro &= "AdicionaItemLista_2"
        Try
            ItemDataRow = dsMultiploPgto.Tables(0).NewRow
            ItemDataRow.Item("Data Vencimento") = DataVencimento
            ItemDataRow.Item("Valor") = Valor
            ItemDataRow.Item("Documento") = Documento
            ItemDataRow.Item("Histórico") = Historico
            dsMultiploPgto.Tables(0).Rows.Add(ItemDataRow)
            AdicionaItemLista_2 = True
        Catch Excecao
            UsarCLS.MontaMsgErro(Excecao.Message, True)
            UsarCLS.MontaInsertErro(Excecao.Message)
        End Try
    End Function

    Private Function LancarContasPagar() As Boolean

        LancarContasPagar = False

        UsarCLS.RotinaErro = "_LancarContasPagar"
        Dim rows As Integer
        Dim rowcur As Integer
        'Chamada de EXCESSAO
        Dim Excecao As Exception

        Try
            ' Single-date mode: the table is rebuilt by PreparaDataset, then one row is added
            ' carrying the whole total from the grid summary.
            If txtDataVencimento.Visible = True Then
                'Função que apenas retorna as informações desejadas para armazenar no arquivo de MEMÓRIA
                Call PreparaDataset(False)

                rows = dsMultiploPgto.Tables(0).Rows.Count
                ' The document field is left empty. The history text includes the transfer code
                ' and the origin store.
                If AdicionaItemLista_2(txtDataVencimento.Text, ColValor.SummaryText, "", _
"REF. TRANSFERENCIA DE ESTOQUE: " & txtCodigoTransferencia.Text & " DA LOJA " & txtLojaOrigem.Text) = False Then
                    Return False
                End If
            Else
                ' Instalment mode: a history written without the transfer code gets the code
                ' inserted. For example, if the code is 123 and the origin store is 5, row 0 of 3
                ' goes from "REF. TRANSFERENCIA DE ESTOQUE:  DA LOJA 5 PARC. 1/3" to "REF.
                ' TRANSFERENCIA DE ESTOQUE: 123 DA LOJA 5 PARC. 1/3". Histories in any other form
                ' are kept.
                For rowcur = 0 To dsMultiploPgto.Tables(0).Rows.Count - 1
                    If dsMultiploPgto.Tables(0).Rows(rowcur).Item("Histórico") = "REF. TRANSFERENCIA DE ESTOQUE: " & " DA LOJA " & txtLojaOrigem.Text & " PARC. " & rowcur + 1 & "/" & dsMultiploPgto.Tables(0).Rows.Count Then
                        dsMultiploPgto.Tables(0).Rows(rowcur).Item("Histórico") = "REF. TRANSFERENCIA DE ESTOQUE: " & txtCodigoTransferencia.Text & " DA LOJA " & txtLojaOrigem.Text & " PARC. " & rowcur + 1 & "/" & dsMultiploPgto.Tables(0).Rows.Count
                    End If
                Next
            End If

            ' Rows are inserted in table order. The function returns True only after every insert
            ' succeeds.
            For rowcur = 0 To dsMultiploPgto.Tables(0).Rows.Count - 1
                If Not UsarCLS.ContaPagarInsert( _
                    UsarCLS.ConexaoDados, _
                    UsarCLS.ConfigUsuarioNome, _
                    txtDataTransferencia.Text, _
                    dsMultiploPgto.Tables(0).Rows(rowcur).Item("Data Vencimento"), _
                    txtLojaOrigem.Text, _
                    dsMultiploPgto.Tables(0).Rows(rowcur).Item("Valor"), _
                    Nullo, _
                    dsMultiploPgto.Tables(0).Rows(rowcur).Item("Documento"), _
                    False, Nullo, _
                    txtPlano1.Text, txtPlano2.Text, _
                    dsMultiploPgto.Tables(0).Rows(rowcur).Item("Histórico"), _
                    txtLojaDestino.Text, _
                    False, _
                    0, _
                    UsarCLS.TemWEB, _
                    False, _
                    Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, _
                    Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, _
                    "") Then
                    ' The first failed insert stops the loop. Rows already inserted are left in
                    ' place.
                    Return False
                Else
                    ' Retorno1 is read right after each successful insert, so one control number
                    ' is shown per row.
                    MsgBox("Gerado nº controle: " & UsarCLS.Retorno1, MsgBoxStyle.Information, UsarCLS.paf_nome)
                End If
            Next
            LancarContasPagar = True

        Catch Excecao
            UsarCLS.MontaMsgErro(Excecao.Message, True)
            UsarCLS.MontaInsertErro(Excecao.Message)
        End Try
    End Function

    Private Sub DtVencimentoVarios_KeyDown( _
        ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles DtVencimentoVarios.KeyDown
        Try
            ' Enter is turned into Tab so focus moves on to the next control.
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = False
                Exit Sub
            End If

            ' The Multiply or Print key opens the multiple-payments dialog. Exceptions in this
            ' handler are ignored.
            If e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Print Then
                VariosPagamentos()
                e.Handled = False
                Exit Sub
            End If
        Catch Excecao As Exception

        End Try
    End Sub

    Private Sub VariosPagamentos()
        UsarCLS.RotinaErro = "VariosPagamentos"

        Try
            'Linha abaixo é para fechar o POPUP, para cancelar a rotina corretamente 

            DtVencimentoVarios.ClosePopup()

            Dim FRM_Varios_PagamentosB As New FRM_Varios_Pagamentos
            Dim dblValorTotal As String
            ' The grid's value summary is passed to the dialog as the amount to split.
            dblValorTotal = CDblMister(ColValor.SummaryText)

            'Armazena valor do pedido
            If CDblMister(dblValorTotal) > 0 Then
                FRM_Varios_PagamentosB.ArmazenaVerifica = True
            End If

            FRM_Varios_PagamentosB.ArmazenaValor = dblValorTotal
            ' The dialog is modal, so dsMultiploPgto is read only after it closes.
            FRM_Varios_PagamentosB.ShowDialog()
            FRM_Varios_PagamentosB.Dispose()
            ' An empty table switches back to single-date mode, and LancarContasPagar then takes
            ' its first branch.
            If dsMultiploPgto.Tables(0).Rows.Count = 0 Then
                DtVencimentoVarios.Visible = False
                DtVencimentoVarios.Properties.DataSource = Nothing
                txtDataVencimento.Visible = True
                txtDataVencimento.Focus()
            Else
                ' Rebinding the lookup shows the instalments the table now holds.
                DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)
            End If
        Catch EXC As Exception

        End Try
    End Sub

End Class
