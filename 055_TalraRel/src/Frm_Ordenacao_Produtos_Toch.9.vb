' Part of a touch-screen form for arranging products: it puts the selected product into or out of
' the "Mais Vendidos" group, swaps the display order of two products, and pages through the
' product, observation and group button panels. The handlers share form-level state. arzCodProduto
' and arzOrdemProduto hold the current selection, TrocandoOrdem and AllowClose mark a swap in
' progress, and IndiceProdutos, IndiceObservacoes and IndiceGrupos are paging offsets that the
' Carrega... routines read when they redraw. Every product button shown passes its Tag, its slot
' number and its arzOrdemN value to PreparaTocaProduto. Each database change is an UPDATE string
' against estoque, filtered by product code and ConfigLoja and run through QueryExecuteBD.
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports Interop.IOLib
Imports SistemaPedido
Imports ClassesMisterChefNet
Imports CrystalDecisions.CrystalReports.Engine
Imports Server_TecladoNet.TecladoNet
Imports Util.BarCode
Imports TorneVan
Imports System.Data.SqlClient
Imports Controles
Imports DevExpress.XtraNavBar

Partial Public Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' An empty txtSubgrupoSelect.Text means the Mais Vendidos group itself is on screen, so this
    ''' offers to remove the selected product. Any other subgroup means the selected product is
    ''' added to the group instead.
    ''' </summary>
    Private Function EnviaMaisVendidos() As Boolean
        Try

            Dim SQL As String
            Dim SqlENVIO As String
            Dim UltimaOrdem As String


            ' Nothing is done until a product code has been selected.
            If arzCodProduto = "" Then
                MsgBox("Selecione um produto primeiro !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Function
            End If
            If txtSubgrupoSelect.Text = "" Then
                ' Both removal and adding are refused while a swap is active, because these paths
                ' clear the selection that the swap is holding.
                If TrocandoOrdem = False Then
                    If MsgBox("Deseja remover o produto do grupo de Mais Vendidos ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, paf_nome) = vbYes Then
                        ' Setting the order to Null and the flag to 0 takes the product out of the
                        ' group for this store only; other stores' rows are untouched.
                        SQL = "Update estoque set [Ordem Mais Vendidos] = Null, [Mais Vendidos]= 0 Where [Código Produto]=" & arzCodProduto & " And Loja=" & ConfigLoja
                        If QueryExecuteBD(ConexaoDados, SQL, TemWEB) = False Then
                            MsgBox("Erro ao executar comando no banco de dados !", vbOKOnly + vbCritical, paf_nome)
                            ' FrmErase(False) runs on failure and on success alike; on success it
                            ' runs before the confirmation message appears.
                            FrmErase(False)
                        Else
                            FrmErase(False)
                            MsgBox("Produto excluído do grupo Mais Vendidos com sucesso !", MsgBoxStyle.Information, paf_nome)
                        End If
                        ' The selection is cleared only when the user answered Yes; answering No
                        ' leaves it in place.
                        arzCodProduto = Nullo
                        arzOrdemProduto = Nullo
                    End If
                Else
                    MsgBox("Finalize primeiro a operação de troca !", MsgBoxStyle.Exclamation, paf_nome)
                End If
                Exit Function
            Else
                If TrocandoOrdem = False Then

                    ' Duplicate check: if this store already has the product flagged as Mais
                    ' Vendidos, nothing is written. Only the product code is dropped;
                    ' arzOrdemProduto keeps its value.
                    If CampoOptional(ConexaoDados, "Select [Código Produto] from Estoque where [Código Produto]=" & arzCodProduto & " And [Mais Vendidos] = 1 And loja=" & ConfigLoja, TemWEB, False, "Código Produto") = True Then
                        MsgBox("Este produto já esta adicionado ao grupo (Mais Vendidos) !", MsgBoxStyle.Exclamation, paf_nome)
                        arzCodProduto = Nullo
                        Exit Function
                    End If

                    ' The new member takes the position returned by MaximaOrdemTouch called with
                    ' True. That text result goes through CDbl2 before being written, so a
                    ' returned "7" is written as 7 and the flag is set to 1 in the same statement.
                    UltimaOrdem = MaximaOrdemTouch(ConexaoDados, ConfigLoja, True, "", False)
                    SqlENVIO = "Update estoque set [Ordem Mais Vendidos] = " & CDbl2(UltimaOrdem) & ", [Mais Vendidos]= 1 Where [Código Produto]=" & arzCodProduto & " And Loja=" & ConfigLoja

                    If QueryExecuteBD(ConexaoDados, SqlENVIO, TemWEB) = False Then
                        MsgBox("Erro ao executar comando no banco de dados !", vbOKOnly + vbCritical, paf_nome)
                    Else
                        MsgBox("Produto enviado ao grupo (Mais Vendidos) com sucesso !", MsgBoxStyle.Information, paf_nome)
                    End If

                    ' The selection is cleared whether or not the update succeeded, so a failed
                    ' add must be reselected.
                    arzCodProduto = Nullo
                    arzOrdemProduto = Nullo
                Else
                    MsgBox("Finalize primeiro a operação de troca !", MsgBoxStyle.Exclamation, paf_nome)
                End If
            End If

        Catch x As Exception
            ' Errors are only shown to the user; nothing is rethrown to the caller.
            MsgBox(x.Message)
        End Try
    End Function

    ''' <summary>
    ''' Toggles swap mode. Starting stores the current subgroup in arzGrupo and sets AllowClose to
    ''' False. Cancelling clears the group and both selection fields and sets AllowClose back to
    ''' True.
    ''' </summary>
    Private Sub PbTrocaOrdem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbTrocaOrdem.Click
        Try
            ' The check uses arzOrdemProduto, so a product with a code but no stored order cannot
            ' start a swap.
            If arzOrdemProduto = "" Then
                MsgBox("Selecione um produto primeiro !", MsgBoxStyle.Exclamation, paf_nome)
                Exit Sub
            End If
            If TrocandoOrdem = False Then
                PbTrocaOrdem.Text = "Cancela Troca"
                TrocandoOrdem = True
                arzGrupo = txtSubgrupoSelect.Text
                AllowClose = False
            Else
                PbTrocaOrdem.Text = "Troca Ordem"
                TrocandoOrdem = False
                arzGrupo = ""
                arzCodProduto = ""
                arzOrdemProduto = ""
                AllowClose = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With MsgErro True the user must confirm, and answering No returns False and leaves the form
    ''' open. With False the form closes without asking. True is returned just before Close is
    ''' called.
    ''' </summary>
    Private Function FrmClose(Optional ByVal MsgErro As Boolean = True) As Boolean
        FrmClose = False
        Try
            If MsgErro = True Then
                If MsgBox("Encerrar essa tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, paf_nome) = vbNo Then
                    FrmClose = False
                    Exit Function
                End If
            End If
            FrmClose = True
            Me.Close()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Pages the product panel back by one page. A page is 36 buttons when
    ''' Config_Balcao_Nao_Usar_Observacao_Touch is True and 24 otherwise. The offset is clamped at
    ''' zero: with 36 per page, 30 becomes 0, and with 24 per page, 48 becomes 24.
    ''' </summary>
    Private Sub PWBTProdutoSobe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProdutoSobe.Click
        Try

            If Config_Balcao_Nao_Usar_Observacao_Touch = True Then
                If IndiceProdutos - 36 <= 0 Then
                    IndiceProdutos = 0
                Else
                    IndiceProdutos = IndiceProdutos - 36
                End If
            Else
                If IndiceProdutos - 24 <= 0 Then
                    IndiceProdutos = 0
                Else
                    IndiceProdutos = IndiceProdutos - 24
                End If
            End If
            ' The panel is redrawn for the subgroup currently shown, using the new offset.
            CarregaProduto(txtSubgrupoSelect.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Pages forward with the same page sizes. No upper limit is applied here, so each press grows
    ''' the offset by one page. Errors are swallowed silently, unlike the backward handler, which
    ''' shows them.
    ''' </summary>
    Private Sub PWBTProdutoDesce_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProdutoDesce.Click
        Try

            If Config_Balcao_Nao_Usar_Observacao_Touch = True Then
                IndiceProdutos = IndiceProdutos + 36
            Else
                IndiceProdutos = IndiceProdutos + 24
            End If
            CarregaProduto(txtSubgrupoSelect.Text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Observation panel pages are 18 buttons, clamped at zero the same way. An empty subgroup
    ''' redraws through CarregaObservacaoMV; any other subgroup redraws through
    ''' CarregaObservacao(False, "").
    ''' </summary>
    Private Sub PWBtObservacoesSobe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoesSobe.Click
        Try

            If IndiceObservacoes - 18 <= 0 Then
                IndiceObservacoes = 0
            Else
                IndiceObservacoes = IndiceObservacoes - 18
            End If
            If txtSubgrupoSelect.Text = "" Then
                CarregaObservacaoMV()
            Else
                CarregaObservacao(False, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Forward paging of observations adds 18 with no upper bound and picks the loader by the same
    ''' empty-subgroup rule.
    ''' </summary>
    Private Sub PWBtObservacoesDesce_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtObservacoesDesce.Click
        Try
            IndiceObservacoes = IndiceObservacoes + 18

            If txtSubgrupoSelect.Text = "" Then
                CarregaObservacaoMV()
            Else
                CarregaObservacao(False, "")
            End If


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Group panel pages are 12 buttons; going back below zero clamps to 0, so offset 6 becomes 0.
    ''' </summary>
    Private Sub PWBtGrupoSobe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupoSobe.Click
        Try
            If IndiceGrupos - 12 <= 0 Then
                IndiceGrupos = 0
            Else
                IndiceGrupos = IndiceGrupos - 12
            End If
            CarregaGrupo()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Forward group paging adds 12 and ignores any error.
    ''' </summary>
    Private Sub PWBtGrupoDesce_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBtGrupoDesce.Click
        Try
            IndiceGrupos = IndiceGrupos + 12
            CarregaGrupo()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the positions of two products, each taking the other's order value. The column is
    ''' chosen by arzProd_OrigemMaisVendido and arzProd_DestinoMaisVendido: both True uses Ordem
    ''' Mais Vendidos, both False uses Ordem Touch, and the mixed cases move one product into the
    ''' group and the other out. A product code that converts to 0 is an empty slot, and its
    ''' statement is left empty.
    ''' </summary>
    Private Function TrocaOrdem(ByVal Prod_Origem As String, ByVal Ordem_destino As String, ByVal Prod_Destino As String, ByVal Ordem_Origem As String) As Boolean
        Try
            TrocaOrdem = False

            ' When both slots are empty the function exits early with False, and the swap state
            ' below is not reset.
            If CDbl2(Prod_Origem) = 0 And CDbl2(Prod_Destino) = 0 Then
                Exit Function
            End If

            Dim Sql_Envio_Origem As String
            Dim Sql_Envio_Destino As String
            Dim ExecutaBanco As Boolean

            ' Example: origin 15 at order 3 and destination 22 at order 8 leave 15 at 8 and 22 at
            ' 3 in Ordem Mais Vendidos.
            If arzProd_OrigemMaisVendido = True And arzProd_DestinoMaisVendido = True Then
                ' troca somente Ordem Mais Vendidos

                If CDbl2(Prod_Origem) = 0 Then
                    Sql_Envio_Origem = ""
                Else
                    Sql_Envio_Origem = " Update estoque set [Ordem Mais Vendidos] = " & Ordem_destino & " where [código produto]=" & Prod_Origem & " And loja=" & ConfigLoja & " "
                End If

                If CDbl2(Prod_Destino) = 0 Then
                    Sql_Envio_Destino = ""
                Else
                    Sql_Envio_Destino = " Update estoque set [Ordem Mais Vendidos] = " & Ordem_Origem & " where [código produto]=" & Prod_Destino & " And loja=" & ConfigLoja & " "
                End If

            ElseIf arzProd_OrigemMaisVendido = False And arzProd_DestinoMaisVendido = False Then
                ' troca somente Ordem Touch

                If CDbl2(Prod_Origem) = 0 Then
                    Sql_Envio_Origem = ""
                Else
                    Sql_Envio_Origem = " Update estoque set [Ordem Touch] = " & Ordem_destino & " where [código produto]=" & Prod_Origem & " And loja=" & ConfigLoja & " "
                End If

                If CDbl2(Prod_Destino) = 0 Then
                    Sql_Envio_Destino = ""
                Else
                    Sql_Envio_Destino = " Update estoque set [Ordem Touch] = " & Ordem_Origem & " where [código produto]=" & Prod_Destino & " And loja=" & ConfigLoja & " "
                End If

            ElseIf arzProd_OrigemMaisVendido = True And arzProd_DestinoMaisVendido = False Then
                ' troca de Destino para Origem

                If CDbl2(Prod_Origem) = 0 Then
                    Sql_Envio_Origem = ""
                Else
                    ' With only the origin flag True, the origin product is put into the group at
                    ' the destination's order and the destination product is taken out of it.
                    Sql_Envio_Origem = " Update estoque set [Ordem Mais Vendidos] = " & Ordem_destino & ", [Mais Vendidos] = 1 where [código produto]=" & Prod_Origem & " And loja=" & ConfigLoja & " "
                End If

                If CDbl2(Prod_Destino) = 0 Then
                    Sql_Envio_Destino = ""
                Else
                    Sql_Envio_Destino = " Update estoque set [Ordem Mais Vendidos] = Null, [Mais Vendidos] = 0  where [código produto]=" & Prod_Destino & " And loja=" & ConfigLoja & " "
                End If

            ElseIf arzProd_OrigemMaisVendido = False And arzProd_DestinoMaisVendido = True Then

                ' Mirror of the previous case: the origin product leaves the group and the
                ' destination product joins it at the origin's order.
                If CDbl2(Prod_Origem) = 0 Then
                    Sql_Envio_Origem = ""
                Else
                    Sql_Envio_Origem = " Update estoque set [Ordem Mais Vendidos] = Null, [Mais Vendidos] = 0  where [código produto]=" & Prod_Origem & " And loja=" & ConfigLoja & " "
                End If

                If CDbl2(Prod_Destino) = 0 Then
                    Sql_Envio_Destino = ""

                Else
                    Sql_Envio_Destino = " Update estoque set [Ordem Mais Vendidos] = " & Ordem_Origem & ", [Mais Vendidos] = 1 where [código produto]=" & Prod_Destino & " And loja=" & ConfigLoja & " "
                End If

            End If

            ExecutaBanco = False
            ' The same product code with differing flags would build one UPDATE setting Mais
            ' Vendidos to 1 and another setting it to 0 on the same row, so that pairing is
            ' refused. The same code with equal flags is let through.
            If CDbl2(Prod_Origem) = CDbl2(Prod_Destino) And (arzProd_OrigemMaisVendido <> arzProd_DestinoMaisVendido) Then
                MsgBox("Selecione produtos diferentes, não permitido selecionar o mesmo produto !", MsgBoxStyle.Exclamation, paf_nome)
            Else
                ExecutaBanco = True
            End If
            If ExecutaBanco = True Then
                ' Both statements go in one command string. Each has padding spaces so they stay
                ' separate, and an empty side simply adds nothing.
                If QueryExecuteBD(ConexaoDados, Sql_Envio_Origem & Sql_Envio_Destino, TemWEB) = False Then
                    MsgBox("Erro ao executar comando no banco de dados, a ordem dos produtos não foi reajustada !", vbOKOnly + vbCritical, paf_nome)
                End If
            End If

            ' The reset runs whether the update was refused, failed or succeeded. The product
            ' panel is then cleared and reloaded so the new order is shown.
            PbTrocaOrdem.Text = "Troca Ordem"
            arzOrdemProduto = ""
            arzCodProduto = ""
            TrocandoOrdem = False
            AllowClose = True

            FrmClearProduto()
            CarregaProduto(txtSubgrupoSelect.Text)

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Each product button passes its Tag, its slot number starting at 1, and the matching
    ''' arzOrdemN to PreparaTocaProduto. Errors are ignored. The handlers for slots 2 to 21 follow
    ''' the same pattern.
    ''' </summary>
    Private Sub PWBTProduto1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto1.Click
        Try
            PreparaTocaProduto(PWBTProduto1.Tag, 1, arzOrdem1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto2.Click
        Try
            PreparaTocaProduto(PWBTProduto2.Tag, 2, arzOrdem2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto3.Click
        Try
            PreparaTocaProduto(PWBTProduto3.Tag, 3, arzOrdem3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto4.Click
        Try
            PreparaTocaProduto(PWBTProduto4.Tag, 4, arzOrdem4)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto5.Click
        Try
            PreparaTocaProduto(PWBTProduto5.Tag, 5, arzOrdem5)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto6.Click
        Try
            PreparaTocaProduto(PWBTProduto6.Tag, 6, arzOrdem6)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto7.Click
        Try
            PreparaTocaProduto(PWBTProduto7.Tag, 7, arzOrdem7)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto8.Click
        Try
            PreparaTocaProduto(PWBTProduto8.Tag, 8, arzOrdem8)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto9.Click
        Try
            PreparaTocaProduto(PWBTProduto9.Tag, 9, arzOrdem9)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto10.Click
        Try
            PreparaTocaProduto(PWBTProduto10.Tag, 10, arzOrdem10)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto11.Click
        Try
            PreparaTocaProduto(PWBTProduto11.Tag, 11, arzOrdem11)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto12.Click
        Try
            PreparaTocaProduto(PWBTProduto12.Tag, 12, arzOrdem12)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto13.Click
        Try
            PreparaTocaProduto(PWBTProduto13.Tag, 13, arzOrdem13)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto14.Click
        Try
            PreparaTocaProduto(PWBTProduto14.Tag, 14, arzOrdem14)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto15.Click
        Try
            PreparaTocaProduto(PWBTProduto15.Tag, 15, arzOrdem15)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto16.Click
        Try
            PreparaTocaProduto(PWBTProduto16.Tag, 16, arzOrdem16)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto17.Click
        Try
            PreparaTocaProduto(PWBTProduto17.Tag, 17, arzOrdem17)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto18.Click
        Try
            PreparaTocaProduto(PWBTProduto18.Tag, 18, arzOrdem18)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto19.Click
        Try
            PreparaTocaProduto(PWBTProduto19.Tag, 19, arzOrdem19)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PWBTProduto20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto20.Click
        Try
            PreparaTocaProduto(PWBTProduto20.Tag, 20, arzOrdem20)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as slot 1, using slot number 21 and arzOrdem21.
    ''' </summary>
    Private Sub PWBTProduto21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PWBTProduto21.Click
        Try
            PreparaTocaProduto(PWBTProduto21.Tag, 21, arzOrdem21)
        Catch ex As Exception
        End Try
    End Sub

End Class
