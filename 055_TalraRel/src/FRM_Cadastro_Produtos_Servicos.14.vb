' Runs the product/service register's save, cancel, delete and close actions, and handles the two
' chart-of-accounts fields and the record navigation buttons. Saving goes through
' PreencheCampoNulo, which fills defaults and reconciles units, taxes and touch ordering. It then
' calls ValidaCampo, checks whether the stored subgroup changed, asks for confirmation and calls
' CadastroUpdate. Deletion is refused when ProdutoComMovimentacao finds history for the code.
' After a save or delete, web mode (UsarCLS.TemWEB) clears the form and grid; otherwise the grid
' is refilled and a row is reselected through the shared linha handle. The gravando flag blocks
' navigation and closing while a new item is being entered.
Imports ClassesSelleRioNet
Imports DevExpress.XtraEditors
Imports System.Web
Imports System.Drawing.Imaging
Imports System.Data
Imports System.Data.SqlClient
Imports Pelvatra.PowerTouch.PowerButton
Imports VintaSoft.Twain
Imports VintaSoft.Twain.Constants
Imports NITGEN.SDK.NBioBSP
Imports System.Math
Imports TalraRel.FuncoesDados
Imports Util

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Accepts a time only in the form HH:MM, reading the pieces at positions 1–2, 3 and 4–5
    ''' through Meio and requiring hours 0–23 and minutes 0–59. For example, "07:45" passes, while
    ''' "24:00" fails the hour range. Any rejection jumps to Sair with the result still False, and
    ''' an exception shows its message and also returns False.
    ''' </summary>
    Private Function ValidaTime(ByVal Tempo As String) As Boolean
        ValidaTime = False
        Try
            If IsNumeric(Meio(Tempo, 1, 2)) = False Then
                ValidaTime = False
                GoTo Sair
            End If
            If Meio(Tempo, 3, 1) <> ":" Then
                ValidaTime = False
                GoTo Sair
            End If
            If IsNumeric(Meio(Tempo, 4, 2)) = False Then
                ValidaTime = False
                GoTo Sair
            End If
            If (c_double(Meio(Tempo, 1, 2)) < 0) Or (c_double(Meio(Tempo, 1, 2)) > 23) Then
                ValidaTime = False
                GoTo Sair
            End If
            If (c_double(Meio(Tempo, 4, 2)) < 0) Or (c_double(Meio(Tempo, 4, 2)) > 59) Then
                ValidaTime = False
                GoTo Sair
            End If
            ValidaTime = True
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
Sair:
    End Function

    ''' <summary>
    ''' Fills blank fields with defaults and makes related fields agree before saving, returning
    ''' True only when no exception occurred; BotaoGravar aborts the save on False.
    ''' </summary>
    Private Function PreencheCampoNulo() As Boolean
        PreencheCampoNulo = False
        Try
            If txtQuantidadeMaximaVenda.Text = "" Then
                txtQuantidadeMaximaVenda.Text = "0"
            End If

            If txtPontosFidelidade.Text = "" Then
                txtPontosFidelidade.Text = "0"
            End If

            If txtPontoDesconto.Text = "" Then
                txtPontoDesconto.Text = "0"
            End If

            If txtCreditosPromoter.Text = "" Then
                txtCreditosPromoter.Text = "0"
            End If

            If txtEstoque.Text = "" Then txtEstoque.Text = "0"
            If txtFator.Text = "" Then txtFator.Text = "1"
            ' The unit and factor rules run in this order. Equal sale and purchase units force the
            ' factor to 1, for example "UN"/"UN" with 12 becomes 1. A factor of 1 with different
            ' units copies the sale unit into the purchase unit, while "UN"/"CX" with 12 is kept.
            ' Because And does not short-circuit, CDbl always runs, so a non-numeric factor throws
            ' and the method returns False.
            If txtUnidadeVenda.Text = txtUnidadeCompra.Text And CDbl(txtFator.Text) <> 1 Then txtFator.Text = 1
            If CDbl(txtFator.Text) = 1 And txtUnidadeVenda.Text <> txtUnidadeCompra.Text Then txtUnidadeCompra.Text = txtUnidadeVenda.Text

            If txtQuantidadeMinima.Text = "" Then txtQuantidadeMinima.Text = "0"
            If txtImposto.Text = "" Then txtImposto.Text = "0"
            ' A nonzero tax moves cbTributo to index 1 unless it already sits at index 1 or 4.
            If c_double(txtImposto.Text) <> 0 And cbTributo.SelectedIndex <> 1 And cbTributo.SelectedIndex <> 4 Then cbTributo.SelectedIndex = 1
            ' The fiscal, button and pocket texts fall back to the product name when left empty.
            If txtTextoFiscal.Text = "" Then txtTextoFiscal.Text = txtNomeProduto.Text
            If txtTextoBotao.Text = "" Then txtTextoBotao.Text = txtNomeProduto.Text
            If txtTextoPocket.Text = "" Then txtTextoPocket.Text = txtNomeProduto.Text
            If txtIPI.Text = "" Then txtIPI.Text = FormataPreco(0)
            If txtReducaoICMS.Text = "" Then txtReducaoICMS.Text = FormataPreco(0)
            ' A nonzero ICMS reduction forces the purchase tax selector to index 1.
            If c_double(txtReducaoICMS.Text) <> 0 And cbTributoCompra.SelectedIndex <> 1 Then cbTributoCompra.SelectedIndex = 1

            ' A blank subgroup order takes the value MaximaOrdemTouch returns for the current
            ' subgroup, called with its best-seller flag False.
            If txtOrdemSubgrupo.Text.Trim = "" Then txtOrdemSubgrupo.Text = CStr(c_double(UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, UsarCLS.ConfigLoja, False, txtSubgrupo.Text, False)))
            ' The best-seller order is computed only when the box is checked and the field is
            ' empty, and it is cleared when unchecked, so an order never stays on an unmarked
            ' product.
            If chkMaisVendido.Checked = True And txtOrdemMaisVendido.Text = "" Then txtOrdemMaisVendido.Text = CStr(c_double(UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, UsarCLS.ConfigLoja, True, "", False)))
            If chkMaisVendido.Checked = False Then
                EmBranco(txtOrdemMaisVendido)
            End If
            PreencheCampoNulo = True
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaves edit mode and reloads the record at the grid's first selected row, or only refocuses
    ''' the quick search when the grid has no rows.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            gravando = False
            ToolBarEnabled()
            FrmErase()
            txtCodigoProduto.ReadOnly = True
            If GridView2.RowCount = 0 Then LimpaeFoco(txtBuscaRapida, False) : Exit Sub
            linha = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(linha), "Código Produto"), False)
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the record was written and the form reloaded. The permission and
    ''' empty-code checks, defaults, validation and confirmation each abort through Sair with False.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Dim germe As String

        Try
            If txtCodigoProduto.Text = "" Then MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : GoTo Sair
            If altera = False Then MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : GoTo Sair
            ' evento runs only after the defaults were applied without error.
            If PreencheCampoNulo() = True Then evento() Else BotaoGravar = False : GoTo Sair
            If ValidaCampo() = False Then BotaoGravar = False : GoTo Sair

            ' verifica o campo Subgrupo para ver o que foi alterado e caso seja necessario fazer um tratamento no campo ordemsubgrupo
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Subgrupo], [Ordem Touch], [Mais Vendidos], [Ordem Mais Vendidos] FROM [Estoque] WHERE [Código Produto] = " & C_numCampo(txtCodigoProduto.Text, False) & " AND [Loja] = " & C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB, True, "Subgrupo", "Ordem Touch", "Mais Vendidos", "Ordem Mais Vendidos", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "") = True Then
                ' When the stored subgroup differs from the form, the order field is blanked.
                ' PreencheCampoNulo has already run by this point, so this method does not refill
                ' it before CadastroUpdate.
                If UsarCLS.Retorno1 <> txtSubgrupo.Text Then
                    EmBranco(txtOrdemSubgrupo)
                End If
            End If

            ' Declining restores the three ordering fields from the Previous values. Other
            ' defaults written by PreencheCampoNulo, such as "0" in blank fields, stay on the
            ' form.
            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                txtOrdemSubgrupo.Text = PreviousOrdemSubgrupo
                chkMaisVendido.Checked = PreviousMaisVendido
                txtOrdemMaisVendido.Text = PreviousOrdemMaisVendido
                BotaoGravar = False
                GoTo Sair
            End If

            If CadastroUpdate() = False Then BotaoGravar = False : GoTo Sair

            ' In web mode the form and grid are emptied instead of refilled.
            If UsarCLS.TemWEB = True Then
                FrmErase()
                GridControl2.DataSource = Nothing
                BotaoGravar = True
                GoTo Sair
            End If

            ' The focused handle is kept across GradePreenche so the same position is refocused
            ' and its product loaded. A second selection by the code now in txtCodigoProduto
            ' follows.
            linha = GridView2.FocusedRowHandle
            If GradePreenche() = False Then BotaoGravar = False : GoTo Sair
            GridView2.FocusedRowHandle = CInt(linha)
            germe = GridView2.GetRowCellDisplayText(CInt(linha), "Código Produto")
            SelecionaRegistro(germe, False)

            SelecionaRegistro(txtCodigoProduto.Text, False)
            BotaoGravar = True
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
Sair:
    End Function

    ''' <summary>
    ''' Deletes the shown product after the permission, movement-history and confirmation checks,
    ''' then moves the form to a neighbouring grid row.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Dim comando As String

        Try
            If txtCodigoProduto.Text = "" Then MsgBox("Nenhum produto selecionado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : GoTo Sair
            If deleta = False Then MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : GoTo Sair
            If ProdutoComMovimentacao(txtCodigoProduto.Text) = True Then MsgBox("O produto de código (" & txtCodigoProduto.Text & ") possui movimentação e não pode ser excluído!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : GoTo Sair
            ' DefaultButton2 makes No the default answer, so pressing Enter cancels.
            If MsgBox("Deseja excluir o produto de código: " & txtCodigoProduto.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then BotaoExcluir = False : GoTo Sair

            ' The stored procedure receives the code and the store. ProdutoMarketDelete runs only
            ' if this succeeds, and a failure there returns False after this delete has already
            ' executed.
            If UsarCLS.DeletaRegistro(ConexaoFuncoesDados, "Execute Produtos_Delete_Registro " & Numero.banco(txtCodigoProduto.Text, False) & "," & Numero.banco(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB) = False Then BotaoExcluir = False : GoTo Sair

            If UsarCLS.ProdutoMarketDelete(UsarCLS.ConexaoDados, txtCodigoProduto.Text, UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then BotaoExcluir = False : GoTo Sair

            If UsarCLS.TemWEB = True Then
                GridControl2.DataSource = Nothing
                FrmErase()
                BotaoExcluir = True
                GoTo Sair
            Else
                ' After the refill, the old handle is tried first. If it yields an empty code, the
                ' last row is used instead: with 5 rows and handle 4 deleted, 4 rows remain and
                ' handle 4 is empty, so linha becomes 3.
                linha = GridView2.FocusedRowHandle
                If GradePreenche() = False Then BotaoExcluir = False : GoTo Sair

                If GridView2.RowCount <> 0 Then
                    comando = GridView2.GetRowCellDisplayText(CInt(linha), "Código Produto")
                    If comando = "" Then
                        linha = GridView2.RowCount - 1
                        comando = GridView2.GetRowCellDisplayText(CInt(linha), "Código Produto")
                        GridView2.FocusedRowHandle = CInt(linha)
                    End If
                    SelecionaRegistro(comando, False)
                Else
                    ' No rows left, so the form is simply cleared.
                    FrmErase()
                End If
            End If
            txtBuscaRapida.Focus()
            BotaoExcluir = True
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
Sair:
    End Function

    ''' <summary>
    ''' Returns True when the code appears in any history table or in PRODUTO for the current store.
    ''' It returns False when nothing is found, a query fails, or an exception occurs.
    ''' </summary>
    Private Function ProdutoComMovimentacao(ByVal codigo As String) As Boolean
        Dim Dt As DataSet
        Dim Sql As String

        Try
            ' Each COUNT(DISTINCT) filters on a single code, so it yields 0 or 1 and the summed
            ' QTDEREG ranges from 0 to 6. MOVIMENTAÇÃO is the only table not filtered by store.
            Sql = "SELECT "
            Sql = Sql & "   SUM(QTDEREG) QTDEREG "
            Sql = Sql & "FROM "
            Sql = Sql & "( "
            Sql = Sql & "   SELECT COUNT(DISTINCT [CÓDIGO ITEM]) QTDEREG FROM [ECF ITEM LOG] WHERE [nº Loja] = " & Numero.banco(UsarCLS.ConfigLoja, False) & " AND [CÓDIGO ITEM] = " & Util.Numero.banco(codigo, False)
            Sql = Sql & "   UNION ALL  "
            Sql = Sql & "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM INVENTARIO WHERE [Loja] = " & Numero.banco(UsarCLS.ConfigLoja, False) & " AND [CÓDIGO PRODUTO] = " & Util.Numero.banco(codigo, False)
            Sql = Sql & "   UNION ALL  "
            Sql = Sql & "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM MOVIMENTAÇÃO WHERE [CÓDIGO PRODUTO] = " & Util.Numero.banco(codigo, False)
            Sql = Sql & "   UNION ALL  "
            Sql = Sql & "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM [PEDIDOS CANCELADOS] WHERE [Loja] = " & Numero.banco(UsarCLS.ConfigLoja, False) & " AND [CÓDIGO PRODUTO] = " & Util.Numero.banco(codigo, False)
            Sql = Sql & "   UNION ALL  "
            Sql = Sql & "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM [PEDIDOS COMPRAS ENTREGUES] WHERE [Loja] = " & Numero.banco(UsarCLS.ConfigLoja, False) & " AND [CÓDIGO PRODUTO] = " & Util.Numero.banco(codigo, False)
            Sql = Sql & "   UNION ALL  "
            Sql = Sql & "   SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM [TRANSFERENCIA ESTOQUES] WHERE [Loja] = " & Numero.banco(UsarCLS.ConfigLoja, False) & " AND [CÓDIGO PRODUTO] = " & Util.Numero.banco(codigo, False)
            Sql = Sql & ") "
            Sql = Sql & "AS TMP "

            ' The local server is queried first; any count above zero ends the check with True.
            If RetornaConsulta(Dt, Util.Banco.redeServer, Sql, False) = False Then ProdutoComMovimentacao = False : GoTo Sair

            If Dt.Tables(0).Rows.Count > 0 Then
                If Dt.Tables(0).Rows(0)("QTDEREG") > 0 Then
                    ProdutoComMovimentacao = True
                    GoTo Sair
                End If
            End If

            ' In web mode the same SQL runs again through the web path, so history held only
            ' remotely also blocks deletion.
            If UsarCLS.TemWEB = True Then
                Dt.Dispose()
                If RetornaConsulta(Dt, "", Sql, True) = False Then ProdutoComMovimentacao = False : GoTo Sair

                If Dt.Tables(0).Rows.Count > 0 Then
                    If Dt.Tables(0).Rows(0)("QTDEREG") > 0 Then
                        ProdutoComMovimentacao = True
                        GoTo Sair
                    End If
                End If
            End If

            Dt.Dispose()

            ' A separate count on PRODUTO is checked the same way, locally and then on the web.
            Sql = "SELECT COUNT(DISTINCT [CÓDIGO PRODUTO]) QTDEREG FROM PRODUTO WHERE [LOJA] = " & Numero.banco(UsarCLS.ConfigLoja, False) & " AND [CÓDIGO PRODUTO] = " & Util.Numero.banco(codigo, False)
            If RetornaConsulta(Dt, Util.Banco.redeServer, Sql, False) = False Then ProdutoComMovimentacao = False : GoTo Sair

            If Dt.Tables(0).Rows.Count > 0 Then
                If Dt.Tables(0).Rows(0)("QTDEREG") > 0 Then
                    ProdutoComMovimentacao = True
                    GoTo Sair
                End If
            End If

            If UsarCLS.TemWEB = True Then
                Dt.Dispose()
                If RetornaConsulta(Dt, "", Sql, True) = False Then ProdutoComMovimentacao = False : GoTo Sair

                If Dt.Tables(0).Rows.Count > 0 Then
                    If Dt.Tables(0).Rows(0)("QTDEREG") > 0 Then
                        ProdutoComMovimentacao = True
                        GoTo Sair
                    End If
                End If
            End If

' Falling through every check leaves the result at its default False.
Sair:
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns "" when the product is flagged not to be shown on the menu or when MV is False.
    ''' Otherwise it returns the next best-seller order from MaximaOrdemTouch. If the flag lookup
    ''' returns False, no value is assigned, and exceptions are ignored.
    ''' </summary>
    Private Function OrdemMaisVendidos(ByVal Loja As String, ByVal prod As String, ByVal MV As Boolean) As String
        Try
            If UsarCLS.ProcuraCampoBD1("Não Exibir no Cardápio", UsarCLS.ConexaoDados, "SELECT [Não Exibir no Cardápio] FROM [Estoque] WHERE [Código Produto] = " & c_double(prod) & " AND [Loja] = " & C_numCampo(Loja, False), False) = True Then
                If CBool2(UsarCLS.Retorno1) = True Then
                    OrdemMaisVendidos = ""
                    GoTo Sair
                Else
                    If MV = False Then
                        OrdemMaisVendidos = ""
                    Else
                        OrdemMaisVendidos = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, Loja, MV, "", False)
                    End If
                    GoTo Sair
                End If
                If MV = False Then
                    OrdemMaisVendidos = ""
                Else
                    OrdemMaisVendidos = UsarCLS.MaximaOrdemTouch(UsarCLS.ConexaoDados, Loja, MV, "", False)
                End If
            End If
        Catch ex As System.Exception
        End Try
Sair:
    End Function


    ''' <summary>
    ''' Closing goes through FechaTela, so the gravando check and confirmation also apply to this
    ''' button.
    ''' </summary>
    Private Sub PwbFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PwbFim.Click
        Try
            FechaTela()
        Catch ex As System.Exception

        End Try
    End Sub


    ''' <summary>
    ''' While gravando is set, the form refuses to close and shows a warning. Otherwise FrmEvento
    ''' runs and the reply is compared with 6, the value of MsgBoxResult.Yes.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If gravando = False Then
                FrmEvento()
                If CDbl(MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome)) = 6 Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Navigation is ignored during an insert, and any exception is silently dropped.
    ''' </summary>
    Private Sub PwbAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PwbAnterior.Click
        Try
            If gravando = False Then
                AnteriorRegistro()
            End If

        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same guard as the previous button: no move while gravando is set.
    ''' </summary>
    Private Sub PwbProximo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PwbProximo.Click
        Try
            If gravando = False Then
                ProximoRegistro()
            End If
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on an empty field, or F2, opens the "PlanoContas1" picker and then passes both plan
    ''' fields to PlanoUmEdita. Backspace or Delete blanks the whole field. Every branch leaves
    ''' e.Handled False, so the key still reaches the control.
    ''' </summary>
    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtPlano1.Text = "" Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "")
                PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                TelaEscolheItem("PlanoContas1", txtPlano1, "")
                PlanoUmEdita(txtPlano1.Text, txtPlano2.Text, txtPlano1, txtPlano2)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                EmBranco(txtPlano1)
                e.Handled = False
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Enter on an empty field, or F2, calls PlanoContasSelect with both fields. Either result
    ''' leaves e.Handled False, so the return value does not change key handling. Backspace or
    ''' Delete clears only the second field.
    ''' </summary>
    Private Sub txtPlano2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtPlano2.Text = "" Then
                If PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) = False Then
                    e.Handled = False
                Else
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.F2 Then
                If PlanoContasSelect(txtPlano1, txtPlano2, txtPlano1.Text, txtPlano2.Text) = False Then
                    e.Handled = False
                Else
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.Back Or e.KeyCode = Keys.Delete Then
                EmBranco(txtPlano2)
                e.Handled = False
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
