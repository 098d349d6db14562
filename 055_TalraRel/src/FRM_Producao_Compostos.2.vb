' Runs the production screen for composite products. A date and store are chosen, the day's
' production is loaded into the grid, and then a product is looked up and checked. Each production
' line is saved as a stock-transfer record, followed by stock increases, losses and decreases on
' the product and its composition. Key handlers set the order of use: Enter on the date moves to
' the operation combo, Enter there or on the product code loads the day, and Enter on the product
' code then runs the product search. Grid rows can be removed one at a time or the whole transfer
' cleared, and menu buttons open the related registration screens.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Controles

Partial Public Class FRM_Producao_Compostos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Removes a grid row and returns True only if a row was deleted. An empty Linha means the
    ''' focused row, which is guarded against finished productions and needs user confirmation. Any
    ''' other value is read as a row handle and deleted with no checks. A non-numeric Linha throws
    ''' in CInt; the empty Catch turns this into a silent False.
    ''' </summary>
    Private Function RemoveRowGrid(ByVal Linha As String) As Boolean
        Dim RetornoFuncao As Boolean = False
        Try
            ' An empty grid or no focused row (a negative handle such as the group or filter row)
            ' leaves nothing to delete.
            If GridView2.DataRowCount = 0 Then
                RetornoFuncao = False
                Exit Try
            End If
            If GridView2.FocusedRowHandle < 0 Then
                RetornoFuncao = False
                Exit Try
            End If
            If Linha = "" Then
                ' Rows whose Finalizado column is True are kept, so finished production cannot be
                ' removed from this screen.
                If GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Finalizado") = True Then
                    MsgBox("Não é possível exluir uma produção já finalizada !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    RetornoFuncao = False
                    Exit Try
                End If
                ' DefaultButton2 makes "No" the default, so pressing Enter by mistake does not
                ' delete the row.
                If MsgBox("Deseja remover o item selecionado ?", MsgBoxStyle.Question + _
                    MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    RetornoFuncao = False
                    Exit Try
                End If

                GridView2.DeleteRow(GridView2.FocusedRowHandle)
            Else
                GridView2.DeleteRow(CInt(Linha))
            End If

            RetornoFuncao = True
        Catch excecao As Exception
        End Try
        Return RetornoFuncao
    End Function

    ''' <summary>
    ''' Saves one production line and then adjusts stock, returning True only if every step
    ''' succeeds. Each database call is sent separately, so a failure after the insert returns False
    ''' while the earlier steps stay applied. Example: Processado True, Quantidade "5", Perdas "0"
    ''' runs the insert, adds 5 to stock, skips the loss step, then removes 5 and runs the
    ''' composition step.
    ''' </summary>
    Private Function InsereRegistroProduto( _
            ByVal arzCodigoTransferencia As String, _
            ByVal arzOperador As String, _
            ByVal arzData As String, _
            ByVal arzCodigoProduto As String, _
            ByVal arzNomeProduto As String, _
            ByVal arzGrupo As String, _
            ByVal arzSubGrupo As String, _
            ByVal arzPreco As String, _
            ByVal arzLoja As String, _
            ByVal arzUnidade As String, _
            ByVal arzQuantidade As String, _
            ByVal arzPerdas As String, _
            ByVal arzValor As String, _
            ByVal arzProcessado As Boolean _
                         ) As Boolean

        Dim RetornoFuncao As Boolean = False
        ' Sets the shared routine name before any call that can fail. Nested calls overwrite it,
        ' so after InserirRegistro returns it holds "InserirRegistro".
        UsarCLS.RotinaErro = "InsereRegistroProduto"
        Try

            ' Arguments are positional, so their order must match the parameter order of
            ' TransferenciaEstoques_Insert. The zeros, fixed booleans, null number and empty text
            ' fill parameters this screen always sends with the same values.
            Dim SQLInsert As String = "Execute TransferenciaEstoques_Insert "
            SQLInsert = SQLInsert + crtNumero(arzCodigoProduto)
            SQLInsert = SQLInsert & "," & crtNumero(arzQuantidade)
            SQLInsert = SQLInsert & "," & crtNumero(FormataPreco(arzPreco))
            SQLInsert = SQLInsert & "," & crtNumero(FormataPreco(arzValor))
            SQLInsert = SQLInsert & "," & crtTexto(arzOperador)
            SQLInsert = SQLInsert & "," & crtData(arzData)
            SQLInsert = SQLInsert & "," & crtNumero(arzLoja)
            SQLInsert = SQLInsert & "," & crtNumero(arzCodigoTransferencia)
            SQLInsert = SQLInsert & "," & crtNumero(0)
            SQLInsert = SQLInsert & "," & crtNumero(0)
            SQLInsert = SQLInsert & "," & crtNumero(arzPerdas)
            SQLInsert = SQLInsert & "," & crtBooleano(False)
            SQLInsert = SQLInsert & "," & crtBooleano(True)
            SQLInsert = SQLInsert & "," & crtBooleano(False)
            SQLInsert = SQLInsert & "," & crtBooleano(True)
            SQLInsert = SQLInsert & "," & crtNumeroNullo("")
            SQLInsert = SQLInsert & "," & crtBooleano(False)
            SQLInsert = SQLInsert & "," & crtTexto("")

            If InserirRegistro(SQLInsert) = False Then
                MsgBox("Erro ao gravar a produção ! ", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Try
            End If

            ' Only processed products with a positive quantity get their stock raised. This uses
            ' the configured store, not arzLoja. CDbl throws on non-numeric text, and the Catch
            ' shows the message and returns False.
            If arzProcessado = True And CDbl(arzQuantidade) > 0 Then
                ' Soma a quantidade produzida de compostos no Ícone Estoque_Auxiliar
                If InserirRegistro("Estoque_Aumenta_Estoque " + crtNumero(arzCodigoProduto) + "," + _
                        crtNumero(arzQuantidade) + "," + crtNumero(UsarCLS.ConfigLoja)) = False Then
                    MsgBox("Erro ao gerar estoque para o produto processado !", _
                        MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Try
                End If

            End If

            ' Itens que são perdas e são processados
            If arzProcessado = True And CDbl(arzPerdas) > 0 Then
                ' Losses are only written off for processed items. The False flag here, against
                ' True in the quantity step below, is the only difference between the two
                ' VerificaBaixaEstoque calls apart from the quantity passed.
                If UsarCLS.VerificaBaixaEstoque(UsarCLS.ConexaoDados, False, arzCodigoProduto, _
                        arzPerdas, "", "", UsarCLS.ConfigLoja, False, UsarCLS.TemWEB) = False Then
                    RetornoFuncao = False
                    Exit Try
                End If

            End If

            ' Subtrai a quantidade produzida do item
            If CDbl(arzQuantidade) > 0 Then
                ' A positive produced quantity is taken out of the product and then passed to the
                ' composition routine. The date comes from txtData, not arzData.
                If UsarCLS.VerificaBaixaEstoque(UsarCLS.ConexaoDados, False, arzCodigoProduto, arzQuantidade, "", "", UsarCLS.ConfigLoja, True, UsarCLS.TemWEB) = False Then
                    RetornoFuncao = False
                    Exit Try
                End If

                If UsarCLS.VerificaVendaComposicao(UsarCLS.ConexaoDados, UsarCLS.ConexaoDados, arzCodigoProduto, arzQuantidade, 0, 0, txtData.Text, UsarCLS.ConfigLoja, True, UsarCLS.TemWEB) = False Then
                    RetornoFuncao = False
                    Exit Try
                End If
            End If

            RetornoFuncao = True
        Catch excecao As Exception
            MsgBox(excecao.Message)
        End Try
        Return RetornoFuncao
    End Function

    ''' <summary>
    ''' Thin wrapper that runs an insert or update through InserirAtualizaRegistro on
    ''' ConexaoFuncoesDados. A False result is passed through with no message, so the caller reports
    ''' it. Exceptions are shown and logged through MontaMsgErro and MontaInsertErro, then returned
    ''' as False.
    ''' </summary>
    Private Function InserirRegistro(ByVal Sqlinsert As String) As Boolean
        Dim RetornoFuncao As Boolean = False
        UsarCLS.RotinaErro = "InserirRegistro"
        Try
            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, Sqlinsert _
                    , UsarCLS.TemWEB) = False Then
                RetornoFuncao = False
                Exit Try
            End If

            RetornoFuncao = True
        Catch excecao As Exception
            UsarCLS.MontaMsgErro(excecao.Message, True)
            UsarCLS.MontaInsertErro(excecao.Message)
        End Try
        Return RetornoFuncao
    End Function

    Private Sub PbMenuOperacoesCancelamentoLinha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' The Boolean result is ignored; any refusal has already been shown to the user inside
            ' RemoveRowGrid.
            RemoveRowGrid("")

        Catch excecao As Exception
        End Try
    End Sub

    Private Sub PbMenuOperacoesCancelamentoTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Confirmation is asked only when the grid has rows; an empty grid is cleared without
            ' a prompt.
            If GridView2.DataRowCount > 0 Then
                If MsgBox("Deseja cancelar a produção atual ? " & vbCrLf & "Apenas produtos (NÃO FINALIZADOS) serão cancelados.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    Exit Try
                End If
            End If

            LimpaTransferencia()

        Catch excecao As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fetches a new transfer number and puts it in txtCodigoInventario. A fresh GUID is sent as
    ''' text with every request, so each call passes TransferenciaGeraNumero a different key. The
    ''' number is read from Retorno1, which ProcuraCampos fills from the named column.
    ''' </summary>
    Private Function GeraCodigoTransferencia() As Boolean
        Dim RetornoFuncao As Boolean = False
        UsarCLS.RotinaErro = "_GeraCodigoTransferencia"
        Try
            ' Gera o código da transferência (sempre código diferente, para cada transferência)
            If UsarCLS.ProcuraCampos("Código Transferência Estoques", "", "", "", "", "", "", "", "", "", ConexaoFuncoesDados, "Exec TransferenciaGeraNumero " & crtTexto(Guid.NewGuid().ToString()), UsarCLS.TemWEB) = False Then
                RetornoFuncao = False
                Exit Try
            End If
            txtCodigoInventario.Text = UsarCLS.Retorno1

            RetornoFuncao = True
        Catch excecao As Exception
            UsarCLS.MontaMsgErro(excecao.Message, True)
            UsarCLS.MontaInsertErro(excecao.Message)
        End Try
        Return RetornoFuncao
    End Function

    ''' <summary>
    ''' Pushes the editor value into the cell and commits the row right away, so the data source
    ''' sees a new value without waiting for the focus to leave the row.
    ''' </summary>
    Private Sub Calculadora_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch excecao As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Any change to the product code clears the product fields, so details from an earlier product
    ''' never stay on screen next to a different code.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            LimpaTextos()
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' While txtData is still enabled the day has not been loaded yet, so the grid for
                ' the date is loaded before the product search runs.
                If txtData.Enabled = True Then
                    ' Verifica Producao
                    CarregaProcessamentoData(False)
                End If
                If txtCodigoProduto.Text <> "" Then
                    ' Busca o produto
                    BuscaProduto()
                End If
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                ' F2 opens the product picker filtered to composites; a selected code comes back
                ' in ArmazenaCodigoCardapio and is searched just like a typed one.
                TelaCardapio(1, "Composto", True, UsarCLS.TemWEB, "")
                If ArmazenaCodigoCardapio <> "" Then
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    BuscaProduto()
                End If
                e.Handled = False
            End If
        Catch excecao As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the typed code in Estoque for the configured store and fills the product fields.
    ''' ProcuraCampos15 maps the listed columns in order to Retorno1 to Retorno15, so Retorno11 is
    ''' "Produto Composto" and Retorno12 is "Processado". Only products that are both composite and
    ''' processed are accepted; any failure clears the code and puts focus back on it.
    ''' </summary>
    Private Function BuscaProduto() As Boolean
        Dim RetornoFuncao As Boolean = False
        UsarCLS.RotinaErro = "BuscaProduto"
        Try
            If UsarCLS.ProcuraCampos15( _
                "Código Produto", _
                "Nome Produto", _
                "Grupo", _
                "Subgrupo", _
                "Fornecedor", _
                "Unidade Compra", _
                "Preço Compra", _
                "Dividido por", _
                "Unidade", _
                "Quantidade Estoque", _
                "Produto Composto", _
                "Processado", _
                "", _
                "", _
                "", _
                ConexaoFuncoesDados, _
                "SELECT * FROM Estoque WHERE [Código Produto] = " & crtNumero(txtCodigoProduto.Text) & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Try

            End If
            ' CBool throws on a null or non-Boolean column value; the Catch logs it and the method
            ' returns False.
            If CBool(UsarCLS.Retorno11) = False Then
                MsgBox("O produto " & UsarCLS.Retorno1 & " - " & UsarCLS.Retorno2 & " não é composto, produção inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Try
            End If
            If CBool(UsarCLS.Retorno12) = False Then
                MsgBox("O produto " & UsarCLS.Retorno1 & " - " & UsarCLS.Retorno2 & " não é processado, produção inválida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Try
            End If
            ' The code is assigned first because a changed value raises TextChanged, which clears
            ' the other fields; they are filled only after that clearing.
            txtCodigoProduto.Text = UsarCLS.Retorno1
            txtNomeProduto.Text = UsarCLS.Retorno2
            txtGrupo.Text = UsarCLS.Retorno3
            txtSubgrupo.Text = UsarCLS.Retorno4
            txtUnidadeCompra.Text = UsarCLS.Retorno6
            txtUnidadeVenda.Text = UsarCLS.Retorno9
            txtPrecoCompra.Text = FormataPreco(UsarCLS.Retorno7)
            txtFator.Text = UsarCLS.Retorno8
            chkProcessado.Checked = CBool(UsarCLS.Retorno12)
            ' The quantity field opens only after a valid product, so a quantity can't be entered
            ' without one.
            txtQtdeTransferencia.Enabled = True
            txtQtdeTransferencia.Focus()

            RetornoFuncao = True
        Catch excecao As Exception
            UsarCLS.MontaMsgErro(excecao.Message, True)
            UsarCLS.MontaInsertErro(excecao.Message)
        End Try
        Return RetornoFuncao
    End Function

    Private Sub txtQtdeTransferencia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeTransferencia.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter on the quantity hands control to Filtrar; e.Handled stays False, so the
                ' key is not suppressed.
                Filtrar()
                e.Handled = False
            End If
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub txtData_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                ' An empty date defaults to today before focus moves on to the operation combo.
                If txtData.Text = "" Then
                    txtData.Text = Now.ToShortDateString
                End If

                LimpaeFoco(cbOperacao, False)
            End If
        Catch excecao As Exception
            MsgBox(excecao.Message)
        End Try
    End Sub

    Private Sub cbOperacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbOperacao.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                ' Verifica Producao
                CarregaProcessamentoData(False)

                e.Handled = False
            End If
        Catch excecao As Exception
            MsgBox(excecao.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the production date, loads that day's production for the store into the grid, and
    ''' locks the date and operation fields. Limpa is passed to LimpaeFoco for the product code
    ''' field. Any validation failure puts focus back on the date and returns False, leaving the
    ''' fields editable.
    ''' </summary>
    Private Function CarregaProcessamentoData(ByVal Limpa As Boolean) As Boolean

        Dim RetornoFuncao As Boolean = False
        UsarCLS.RotinaErro = "CarregaProcessamentoData"
        Try
            If txtData.Text = "" Then
                txtData.Text = Now.ToShortDateString
            End If
            ' Verificação de produção.
            If IsDate(txtData.Text) = False Then
                MsgBox("Digite uma data válida !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtData.Focus()
                Exit Try
            End If

            ' Dates 7 or more days back need the "PRODUÇÃO ANTES DE 7 DIAS" right. Users with the
            ' right still confirm, with "No" as the default. Example: with Now on the 10th in the
            ' afternoon, a date of the 2nd gives a difference of at least 7 and takes this path.
            If DateDiff(DateInterval.Day, CDate(txtData.Text), Now) >= 7 Then
                If UsarCLS.ChecaDireitoAcesso("PRODUÇÃO ANTES DE 7 DIAS", UsarCLS.ConfigUsuarioCodigo, _
                    UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) = False Then
                    MsgBox("Acesso negado para datas anteriores a 7 dias !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    txtData.Focus()
                    Exit Try
                ElseIf MsgBox("Data digitada anterior a 7 dias, deseja continuar ?", _
                    MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    txtData.Focus()
                    Exit Try
                End If
            End If

            ' Any positive day difference from Now to the typed date is rejected.
            If DateDiff(DateInterval.Day, Now, CDate(txtData.Text)) > 0 Then
                MsgBox("Data digitada maior que a atual, só são aceitos lançamentos para no máximo do dia seguinte !", _
                   MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtData.Focus()
                Exit Try
            End If


            ' Carrega o grid
            Dim SqlTransferencia As String = "Execute Producao_Select "
            SqlTransferencia = SqlTransferencia + crtData(txtData.Text)
            SqlTransferencia = SqlTransferencia & "," & crtNumero(UsarCLS.ConfigLoja)
            DataSet_Producao = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SqlTransferencia, UsarCLS.TemWEB)

            ' The grid is bound straight to the first table, so later edits and deletions in
            ' GridView2 act on DataSet_Producao.
            GridControl1.DataSource = DataSet_Producao.Tables(0)
            ' Carrega o numero de Transferência
            If DataSet_Producao.Tables(0).Rows.Count > 0 Then
                ' Reuses the transfer number from the first loaded row if it has one; otherwise
                ' txtCodigoInventario is left as it was.
                If IsDBNull(DataSet_Producao.Tables(0).Rows(0)("Código Transferencia")) = False Then
                    txtCodigoInventario.Text = DataSet_Producao.Tables(0).Rows(0)("Código Transferencia")
                End If
            End If
            ' The date and operation are locked once loaded, so every line saved afterwards
            ' belongs to this day and store.
            txtData.Enabled = False
            cbOperacao.Enabled = False
            LimpaeFoco(txtCodigoProduto, Limpa)
            RetornoFuncao = True
        Catch excecao As Exception
            UsarCLS.MontaMsgErro(excecao.Message, True)
            UsarCLS.MontaInsertErro(excecao.Message)
        End Try
        Return RetornoFuncao
    End Function

#Region "Chamada de Telas"

    Private Sub PbMenuCadastroProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroProdutos.Click
        Try
            TelaCadastroProdutos(False, UsarCLS.TemWEB, False, "", "", "", "", "")
        Catch excecao As Exception
        End Try

    End Sub

    Private Sub PbMenuCadastroGrupoSubgrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroGrupoSubgrupo.Click
        Try
            TelaCadastroGrupoSubgrupo(False, UsarCLS.TemWEB)
        Catch excecao As Exception
        End Try

    End Sub

    Private Sub PbMenuCadastroComposicoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroComposicoes.Click
        Try
            ' CancelaTxtComposto runs before the compositions screen opens.
            CancelaTxtComposto()
            TelaCadastroComposicoes(False, UsarCLS.TemWEB)
        Catch excecao As Exception
        End Try
    End Sub

    Private Sub PbMenuCadastroLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroLojas.Click
        Try
            TelaCadastroLoja(False, UsarCLS.TemWEB)
        Catch excecao As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Opens the auxiliary stock screen, the same stock that Estoque_Aumenta_Estoque adds produced
    ''' quantities to.
    ''' </summary>
    Private Sub PbMenuCadastroEstoque_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastroEstoque.Click
        Try
            TelaCadastroEstoqueAuxiliar(False, UsarCLS.TemWEB)
        Catch excecao As Exception
        End Try
    End Sub

End Class
