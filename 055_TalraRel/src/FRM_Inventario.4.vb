' Drives the inventory count screen built on GridView2: key presses and row updates recompute the
' focused row through CalculaLinha, and the menu buttons save, commit, cancel or filter the count.
' A pending save (Click_Salvar_Inventario, then Click_Salvar_Update) writes every grid row to
' [Inventario Pendente] under an upper-cased name. A final commit (Click_Inventario, then
' Click_Cria_Codigo or a delete of the current code, then Click_Update) inserts each row under
' txtCodigoInventario and removes the pending copy. InventarioAtual is the shared link between the
' two paths: a pending save sets it when the screen is kept, the next save reuses it without
' asking for a name, and the commit deletes the pending rows it names. CarregaInventarioPeriodo
' fills the grid back from pending rows whose stock record has a given periodicity.
Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Enter recomputes the focused row here as well as in KeyDown, so a single Enter press runs
    ''' CalculaLinha more than once; the calculation must give the same result when repeated.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                CalculaLinha(GridView2.FocusedRowHandle)
                ' Leaving Handled False lets the grid still process Enter itself, for example to
                ' close the editor or move focus.
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs for each printable character, so the row totals follow the typing.
    ''' </summary>
    Private Sub GridView2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridView2.KeyPress
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any failure inside the save is already reported by Click_Salvar_Inventario; the Boolean it
    ''' returns is not used here.
    ''' </summary>
    Private Sub PbMenuOperacoesSalvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSalvar.Click
        Try
            Click_Salvar_Inventario(True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when Click_Salvar_Update succeeds. An empty grid leaves through Exit
    ''' Function with the default False, and an exception is reported through MontaMsgErro and
    ''' MontaInsertErro and also returns False. The Finally block restores the cursor on every exit,
    ''' including the early returns.
    ''' </summary>
    Private Function Click_Salvar_Inventario(ByVal Exibir As Boolean) As Boolean
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para ser gravado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If MsgBox("Salvar o inventário para continuação posterior ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                Return False
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim Repetiu As Boolean
            Dim NovoNome As String
' The GoTo target lets the user pick another name after a clash. With InventarioAtual set, say to
' "CONTAGEM A", that name is reused and Repetiu is True, so the clash check below is skipped and
' the existing pending set is overwritten.
ComecoNome:
            If InventarioAtual <> "" Then
                NovoNome = InventarioAtual
                Repetiu = True
            Else
                NovoNome = InputBox("Qual nome deseja atribuir a este inventário", UsarCLS.paf_nome)
                Repetiu = False
            End If
            ' InputBox gives an empty string when the user cancels, so cancelling stops the save
            ' and returns False.
            If NovoNome = "" Then
                Return False
            End If
            ' Names are stored and compared in upper case, so "contagem a" and "CONTAGEM A" count
            ' as the same inventory.
            NovoNome = UCase(NovoNome)
            ' The lookup leaves the name it finds in UsarCLS.Retorno1, and the next test reads it
            ' from there. Single quotes are doubled so that a name containing an apostrophe stays
            ' inside the SQL literal.
            UsarCLS.ProcuraCampoBD1("Nome Inventario", UsarCLS.ConexaoDados, "Select distinct([Nome Inventario]) from [Inventario pendente] where [Nome Inventario] ='" & Replace(NovoNome, "'", "''") & "'", False)
            If NovoNome = UsarCLS.Retorno1 And Repetiu = False Then
                MsgBox("Existe um inventário com o mesmo nome, escolha outro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                GoTo ComecoNome
            End If
            ' Repetiu goes in as ExcluirAntes, so only a reused name triggers the
            ' backup-and-replace of old rows.
            If Not Click_Salvar_Update(True, NovoNome, Repetiu) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' When ExcluirAntes is set, the old pending rows are first renamed to the name plus " BACKUP
    ''' DE SEGURANCA" (for example "CONTAGEM A BACKUP DE SEGURANCA"). The grid is then inserted
    ''' under the real name, and the backup is deleted only afterwards. If any insert fails, the
    ''' function returns False before that delete, so the previous set survives under the backup
    ''' name.
    ''' </summary>
    Private Function Click_Salvar_Update(ByVal Exibir As Boolean, ByVal NomeInventario As String, ByVal ExcluirAntes As Boolean) As Boolean
        Click_Salvar_Update = False
        UsarCLS.RotinaErro = "Click_Salvar_Update"
        Try
            Dim LinhaComando As String
            ' Now is turned into a string once, so every row of this save receives the same
            ' timestamp value.
            LinhaComando = Now
            Dim NovoNome As String
            NovoNome = NomeInventario & " BACKUP DE SEGURANCA"
            If ExcluirAntes Then
                If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Update [Inventario Pendente] set [Nome Inventario]=" & crtTexto(NovoNome) & " where [Nome Inventario]='" & Replace(NomeInventario, "'", "''") & "'", UsarCLS.TemWEB) Then
                    Return False
                End If
            End If
            Dim I As Integer
            ' The cells are read as display text, meaning values are passed in their on-screen
            ' format. Only "Por Unidade Compra" is passed as a raw value. This path sends "Unidade
            ' Venda" where Click_Update sends "Unidade 2".
            For I = 0 To GridView2.DataRowCount - 1
                If Not UsarCLS.InventarioInsertContagemProduto(UsarCLS.ConexaoDados, _
                                                               GridView2.GetRowCellDisplayText(I, "Código Produto"), _
                                                               GridView2.GetRowCellDisplayText(I, "Nome Produto"), _
                                                               GridView2.GetRowCellDisplayText(I, "Quantidade Contada"), _
                                                               GridView2.GetRowCellDisplayText(I, "Quantidade Atual"), _
                                                               GridView2.GetRowCellDisplayText(I, "Diferença"), _
                                                               GridView2.GetRowCellDisplayText(I, "Valor"), _
                                                               UsarCLS.ConfigUsuarioNome, _
                                                               txtDataCotacao.Text, _
                                                               VazioTxt, _
                                                               UsarCLS.ConfigLoja, _
                                                               NomeInventario, _
                                                               cbMotivoInventario.Text, _
                                                               cbEstoque.SelectedValue, _
                                                               GridView2.GetRowCellDisplayText(I, "Preço Compra"), _
                                                               GridView2.GetRowCellDisplayText(I, "Dividido Por"), _
                                                               UsarCLS.TemWEB, _
                                                               LinhaComando, _
                                                               GridView2.GetRowCellValue(I, "Por Unidade Compra"), _
                                                               GridView2.GetRowCellDisplayText(I, "Unidade Venda")) Then
                    Return False
                End If
            Next I
            If ExcluirAntes Then
                ' This runs only after every row was inserted, so the backup copy is removed only
                ' once the new set is complete.
                If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Delete [Inventario Pendente] where [Nome Inventario]=" & crtTexto(NovoNome), UsarCLS.TemWEB) Then
                    Return False
                End If
            End If
            ' Pergunta_Imp_Exp_Contagem is True only for the length of this print call and is
            ' reset to False right after it.
            If MsgBox("Inventario salvo com sucesso, deseja imprimir os produtos ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Pergunta_Imp_Exp_Contagem = True
                Call PrintInventario(False, True)
                Pergunta_Imp_Exp_Contagem = False
            End If
            ' Keeping the screen stores the name in InventarioAtual, so the next pending save or
            ' final commit works on this same pending set without asking for a name.
            If MsgBox("Deseja limpar a tela de inventário ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                CancelaTxtInventario()
                InventarioAtual = ""
            Else
                InventarioAtual = NomeInventario
            End If
            Click_Salvar_Update = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub PbMenuOperacoesGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesGravar.Click
        Try
            Call Click_Inventario(True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The checks, in order, are: grid not empty, two confirmations, a per-product date check, then
    ''' getting or clearing the inventory code, and only then writing through Click_Update. Any
    ''' refusal or failure returns False before anything is inserted.
    ''' </summary>
    Private Function Click_Inventario(ByVal Exibir As Boolean) As Boolean
        Click_Inventario = False
        UsarCLS.RotinaErro = "Click_Inventario"
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não há dados na lista para ser gravado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If MsgBox("Confirma o inventário e atualiza o estoque ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then Return False
            If MsgBox("Confirma a data em que foi feito este inventário (" & txtDataCotacao.Text & ") ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then Return False
            Me.Cursor = Cursors.WaitCursor
            Dim i As Integer
            For i = 0 To GridView2.DataRowCount - 1
                ' With the last argument True, the lookup matches an inventory of this product
                ' dated after txtDataCotacao. That blocks the whole commit (Exit Function returns
                ' False) at the first such product.
                If UsarCLS.ProcuraInventarioProduto(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(i, "Código Produto"), UsarCLS.ConfigLoja, txtDataCotacao.Text, True) Then
                    MsgBox("Foi encotrado um inventário com data posterior a (" & txtDataCotacao.Text & ") do produto " & GridView2.GetRowCellDisplayText(i, "Código Produto") & " - " & GridView2.GetRowCellDisplayText(i, "Nome Produto") & ", gravação cancelada !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
                ' With False, the lookup matches an inventory on the same date. The user may
                ' continue, and DefaultButton2 makes No the default answer.
                If UsarCLS.ProcuraInventarioProduto(UsarCLS.ConexaoDados, GridView2.GetRowCellDisplayText(i, "Código Produto"), UsarCLS.ConfigLoja, txtDataCotacao.Text, False) Then
                    If MsgBox("O produto " & GridView2.GetRowCellDisplayText(i, "Código Produto") & " - " & GridView2.GetRowCellDisplayText(i, "Nome Produto") & " ja foi inventariado nesta data, deseja continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then Return False
                End If
            Next i
            ' An empty code gets a new one from Click_Cria_Codigo. An existing code first has its
            ' records removed through CotacaodePrecos_Delete, so Click_Update rewrites them under
            ' the same code.
            If txtCodigoInventario.Text = "" Then
                If Not Click_Cria_Codigo() Then Return False
            Else
                If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, "CotacaodePrecos_Delete " & Formata_Numerico_Dados(txtCodigoInventario.Text), UsarCLS.TemWEB) Then Return False
            End If
            If Not Click_Update(Exibir) Then Return False
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Inserts every grid row under txtCodigoInventario.Text, so the code must already be filled by
    ''' Click_Inventario. After the inserts, it removes the pending set named by InventarioAtual.
    ''' When Exibir is True it prints before clearing the screen; otherwise it only clears the
    ''' screen. Returns True only when every step succeeds.
    ''' </summary>
    Private Function Click_Update(ByVal Exibir As Boolean) As Boolean
        Click_Update = False
        UsarCLS.RotinaErro = "Click_Update"
        Try
            Dim LinhaComando As String
            ' One timestamp string is shared by every inserted row, as in the pending save.
            LinhaComando = Now
            Dim i As Integer
            For i = 0 To GridView2.DataRowCount - 1
                If Not UsarCLS.InventarioInsertProduto(UsarCLS.ConexaoDados, _
                                                       GridView2.GetRowCellDisplayText(i, "Código Produto"), _
                                                       GridView2.GetRowCellDisplayText(i, "Nome Produto"), _
                                                       GridView2.GetRowCellDisplayText(i, "Quantidade Contada"), _
                                                       GridView2.GetRowCellDisplayText(i, "Quantidade Atual"), _
                                                       GridView2.GetRowCellDisplayText(i, "Diferença"), _
                                                       GridView2.GetRowCellDisplayText(i, "Valor"), _
                                                       UsarCLS.ConfigUsuarioNome, _
                                                       txtDataCotacao.Text, _
                                                       VazioTxt, _
                                                       UsarCLS.ConfigLoja, _
                                                       txtCodigoInventario.Text, _
                                                       cbMotivoInventario.Text, _
                                                       cbEstoque.SelectedValue, _
                                                       GridView2.GetRowCellDisplayText(i, "Preço Compra"), _
                                                       GridView2.GetRowCellDisplayText(i, "Dividido Por"), _
                                                       UsarCLS.TemWEB, _
                                                       LinhaComando, _
                                                       GridView2.GetRowCellValue(i, "Por Unidade Compra"), _
                                       GridView2.GetRowCellDisplayText(i, "Unidade 2")) Then
                    Return False
                End If
            Next i
            ' The pending copy is deleted only after all rows were inserted, so a failed insert
            ' leaves the pending set in place.
            If InventarioAtual <> "" Then
                If Not UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Delete [Inventario Pendente] where [Nome Inventario]=" & crtTexto(InventarioAtual), UsarCLS.TemWEB) Then
                    Return False
                End If
            End If
            If Not Exibir Then
                Call CancelaTxtInventario()
            Else
                ' Clearing Pergunta_Imp_Exp_Contagem before printing makes this print differ from
                ' the optional one offered after a pending save.
                Pergunta_Imp_Exp_Contagem = False
                Call PrintInventario(False, True)
                Call CancelaTxtInventario()
            End If
            Click_Update = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fires after the grid commits a row edit, including the commit forced by
    ''' Calculadora_EditValueChanged.
    ''' </summary>
    Private Sub GridView2_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView2.RowUpdated
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuOperacoesCancelamentoLinha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoLinha.Click
        Try
            ' VazioTxt is passed unchanged to CancelaRowLista.
            Call CancelaRowLista(VazioTxt)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuOperacoesCancelamentoTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesCancelamentoTotal.Click
        Try
            ' An empty grid is cleared without asking. Otherwise the user must confirm, and No is
            ' the default answer.
            If GridView2.DataRowCount <= 0 Then
                Call CancelaTxtInventario()
                Exit Sub
            End If
            If MsgBox("Deseja cancelar o inventário atual ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Call CancelaTxtInventario()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs the InventarioGeraNumero procedure with a fresh GUID string through
    ''' ConexaoFuncoesDados. It reads "Código Inventario" back from UsarCLS.Retorno1 into
    ''' txtCodigoInventario. A failed lookup or an exception leaves the text box unchanged and
    ''' returns False.
    ''' </summary>
    Function Click_Cria_Codigo() As Boolean
        Click_Cria_Codigo = False
        UsarCLS.RotinaErro = "Click_Cria_Codigo"
        Try
            If UsarCLS.ProcuraCampos1("Código Inventario", ConexaoFuncoesDados, "Execute InventarioGeraNumero " & crtTexto(Guid.NewGuid.ToString), UsarCLS.TemWEB) Then
                txtCodigoInventario.Text = UsarCLS.Retorno1
            Else
                Return False
            End If
            Return True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub Calculadora_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Calculadora.EditValueChanged
        Try
            ' PostEditor pushes the calculator value into the cell, and UpdateCurrentRow then
            ' commits the row. That commit raises RowUpdated, which recalculates the row.
            GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuOperacoesSelecionarGrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSelecionarGrupos.Click
        Try
            ' The picker fills txtGrupo with the chosen groups; the subgroup and supplier buttons
            ' below work the same way on their own text boxes.
            TelaEscolheItem("Grupo", txtGrupo, "")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuOperacoesSelecionarSubgrupos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSelecionarSubgrupos.Click
        Try
            TelaEscolheItem("Subgrupo", txtSubgrupo, "")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuOperacoesSelecionarFornecedores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSelecionarFornecedores.Click
        Try
            TelaEscolheItem("Fornecedor", txtFornecedor, "")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuOperacoesSelecionarPeriodicidade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuOperacoesSelecionarPeriodicidade.Click
        Try
            ' An exception inside SelecionaInventarioPorPeriodicidade leaves its result False,
            ' which produces this error message.
            If Not SelecionaInventarioPorPeriodicidade() Then
                MsgBox("Erro ao selecionar inventario por periodo !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when the picker returns False, so closing the picker without a choice shows no
    ''' error. After a choice it calls LimpaeFoco with Botao_Adicionar.
    ''' </summary>
    Private Function SelecionaInventarioPorPeriodicidade() As Boolean
        SelecionaInventarioPorPeriodicidade = False
        Try
            If Not TelaEscolheInventario("PeriodicidadeInventario", txtPeriodicidade) Then Return True
            SelecionaInventarioPorPeriodicidade = True
            Call LimpaeFoco(Botao_Adicionar, False)
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Joins pending rows to Estoque on product code and keeps only products whose Estoque
    ''' periodicity equals Periodo. No inventory name is filtered, so pending rows from every saved
    ''' name can appear. Each row goes through LinhaInventarioADD. Motivo and stock are then taken
    ''' from the first row. An empty result or an exception returns False.
    ''' </summary>
    Private Function CarregaInventarioPeriodo(ByVal Periodo As String) As Boolean
        CarregaInventarioPeriodo = False
        Try
            Dim Sql As String
            Sql = "SELECT "
            Sql = Sql & "E.[Grupo], "
            Sql = Sql & "E.[Subgrupo], "
            Sql = Sql & "I.[Código Produto], "
            Sql = Sql & "I.[Nome Produto], "
            Sql = Sql & "I.[Inventário] as [Quantidade Contada], "
            Sql = Sql & "E.[Quantidade Estoque] as [Quantidade Atual], "
            Sql = Sql & "I.[Preço Compra] as [Preço Unitário], "
            Sql = Sql & "E.[Fornecedor], "
            Sql = Sql & "I.[Valor], "
            Sql = Sql & "I.[Unidade], "
            Sql = Sql & "I.[Diferença], "
            Sql = Sql & "I.[Preço Compra], "
            Sql = Sql & "I.[Dividido Por], "
            Sql = Sql & "I.[Un Compra] as [Por Unidade Compra], "
            Sql = Sql & "I.[Motivo], "
            Sql = Sql & "I.[Código Estoque] "
            Sql = Sql & "FROM "
            Sql = Sql & "[Inventario Pendente] I "
            Sql = Sql & "INNER JOIN [Estoque] E On E.[CÓDIGO PRODUTO] = I.[CÓDIGO PRODUTO] "
            ' Filtering is on the stock record's periodicity, not on any column of the pending
            ' row.
            Sql = Sql & "Where E.[Periodicidade Inventario] = " & crtTexto(Periodo)
            Dim ds As DataSet
            ds = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB)
            ' No matching rows shows a message and returns False, leaving the grid as it was.
            If ds.Tables(0).Rows.Count = 0 Then
                MsgBox("Nenhum Produto Encontrado para este inventário", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Return False
            End If
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' "Unidade" is passed twice, once for each unit argument that LinhaInventarioADD
                ' takes.
                Call LinhaInventarioADD(ds.Tables(0).Rows(i).Item("Código Produto"), _
                                        ds.Tables(0).Rows(i).Item("Nome Produto"), _
                                        ds.Tables(0).Rows(i).Item("Grupo"), _
                                        ds.Tables(0).Rows(i).Item("SubGrupo"), _
                                        ds.Tables(0).Rows(i).Item("Preço Compra"), _
                                        ds.Tables(0).Rows(i).Item("Unidade"), _
                                        ds.Tables(0).Rows(i).Item("Unidade"), _
                                        ds.Tables(0).Rows(i).Item("Quantidade Contada"), _
                                        ds.Tables(0).Rows(i).Item("Quantidade Atual"), _
                                        ds.Tables(0).Rows(i).Item("Diferença"), _
                                        ds.Tables(0).Rows(i).Item("Fornecedor"), _
                                        ds.Tables(0).Rows(i).Item("Dividido Por"), _
                                        ds.Tables(0).Rows(i).Item("Valor"), _
                                        ds.Tables(0).Rows(i).Item("Preço Unitário"), _
                                        ds.Tables(0).Rows(i).Item("Por Unidade Compra"), _
                                        True)

                ' se estiver primeira passada preencho o grid pla primeira vez
                If i = 0 Then
                    ' The grid is bound to dsI.Tables(0) after the first row is added, and stays
                    ' bound for the rest of the loop.
                    GridControl1.DataSource = dsI.Tables(0)
                End If
            Next i
            ' Only the first row's Motivo is used, so with mixed reasons the first returned row
            ' wins.
            cbMotivoInventario.Text = ds.Tables(0).Rows(0).Item("Motivo")
            ' A stock code of 0 means the central stock. Any other code is looked up by name, and
            ' the box keeps its previous text when the lookup finds nothing.
            If ds.Tables(0).Rows(0).Item("Código Estoque") <> 0 Then
                If UsarCLS.ProcuraCampoBD1("Nome Estoque", UsarCLS.ConexaoDados, "Select * from [Estoque Cadastro] where [Código Estoque]=" & ds.Tables(0).Rows(0).Item("Código Estoque"), UsarCLS.TemWEB) Then
                    If UsarCLS.Retorno1 <> "" Then
                        cbEstoque.Text = UsarCLS.Retorno1
                    End If
                End If
            Else
                cbEstoque.Text = "ESTOQUE CENTRAL"
            End If
            Return True
        Catch EX As Exception
            ' Errors here are only shown to the user, not passed to MontaMsgErro or
            ' MontaInsertErro, and the function returns False.
            MsgBox(EX.Message, MsgBoxStyle.Critical, UsarCLS.paf_nome)
        End Try
    End Function
End Class
