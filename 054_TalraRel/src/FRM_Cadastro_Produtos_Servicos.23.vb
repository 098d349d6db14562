' Form logic for two jobs: removing a product from the stock table of every store in a multi-store
' setup, and keeping per-sector selling prices for the product. The store-wide delete reads two
' INI flags and gets the store list. For each store where the product has a row, it deletes the
' row if there are no movements, or adds the store to a comma list shown to the user afterwards.
' The sector-price part fills a sector combo and shows the discount percentage while a price is
' typed. It validates, replaces the stored row (delete then insert) and reloads the grid, which
' recomputes each row's percentage. Two fiscal-code handlers share the limpandoSelecao flag so
' that choosing one code clears the other without looping.
Imports ClassesMisterChefNet.Configuracoes
Imports Util

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True unless a store delete fails or an exception is raised; stores where the product
    ''' has movements are skipped without turning the result False.
    ''' </summary>
    Function ReplicarDeletePorLojas() As Boolean

        Dim contErro As Integer

        ' Set first so the early exits below (no store list, empty list) report success with
        ' nothing deleted.
        ReplicarDeletePorLojas = True

        Try

            '=============================================================================
            'Multistore
            '=============================================================================
            Dim TemMultiLoja As Boolean
            Dim TemMultiMatriz As Boolean
            Dim ListaLojas As Object
            'Loop das lojas para verificar movimentações
            Dim L As Integer
            Dim CodigoLoja As String

            '=============================================================================
            'Multistore
            '=============================================================================
            If ReadConfig("Produto", "Produto Marketing", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then

                TemMultiMatriz = True

                FrmEvento()

            Else
                TemMultiMatriz = False

                FrmEvento()
            End If
            '=============================================================================
            'Verifica se os produtos serão alterados para todas as lojas
            '=============================================================================
            If ReadConfig("Produto", "Marcado", "1", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then

                TemMultiLoja = True
                FrmEvento()
            Else
                TemMultiLoja = False
                FrmEvento()
            End If
            ' The result is used late-bound as an object with Tables(0).Rows, holding one row per
            ' store with a "Código Loja" column.
            ListaLojas = ValidacoesMultilojasRetornaLojas(Me, False)

            If ListaLojas Is Nothing Then
                Exit Function
            End If


            If ListaLojas.Tables(0).Rows.Count = 0 Then
                Exit Function
            End If


            CodigoLoja = ""

            For L = 0 To ListaLojas.Tables(0).Rows.Count - 1

                ' Rows with a null store code are skipped entirely and are neither deleted nor
                ' reported.
                If Not IsDBNull(ListaLojas.Tables(0).Rows(L).Item("Código Loja")) Then

                    ' Only stores that have a stock row for this product reach the movement check
                    ' and the delete.
                    If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Nome Produto] 'Produto' FROM Estoque WHERE [Código Produto] = " & C_numCampo(txtCodigoProduto.Text, False) _
                                            & " AND [Loja] = " & C_numCampo(CStr(ListaLojas.Tables(0).Rows(L).Item("Código Loja")), False), Config.TemWEB, False, "Produto") Then

                        ' A product with movements in this store is kept there; the store is
                        ' counted and remembered for the report instead.
                        If Not ProdutoComMovimentacao(txtCodigoProduto.Text, ListaLojas.Tables(0).Rows(L).Item("Código Loja").ToString) Then

                            '=============================================================================
                            'Delete registro
                            '=============================================================================
                            If Not ComandoDeletarMultilojas(ListaLojas.Tables(0).Rows(L).Item("Código Loja").ToString, txtCodigoProduto.Text) Then
                                ReplicarDeletePorLojas = False
                                Exit Function
                            End If
                        Else

                            contErro = contErro + 1

                            ' Builds a plain comma list, e.g. stores 2 then 5 give "2,5", which is
                            ' placed directly inside the IN clause below.
                            If CodigoLoja.Trim = "" Then
                                CodigoLoja = ListaLojas.Tables(0).Rows(L).Item("Código Loja").ToString
                            Else
                                CodigoLoja = CodigoLoja & "," & ListaLojas.Tables(0).Rows(L).Item("Código Loja").ToString
                            End If

                        End If

                    End If

                End If
            Next

            If contErro > 0 Then

                Dim Opc As DialogResult
                ' OK opens the store screen filtered to the skipped stores; Cancel leaves the Try
                ' with the result still True.
                Opc = MessageBox.Show(Me, "Exclusão não efetuada em algumas lojas, pois há movimentações para este produto!" & Environment.NewLine & Environment.NewLine _
                                      & "Clique em OK para visualizar as lojas.", Config.paf_nome, MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)

                If Opc = Windows.Forms.DialogResult.OK Then

                    TelaEscolheLoja("WHERE [Código Loja] IN (" & CodigoLoja & ")", TemMultiLoja, True)
                Else
                    Exit Try

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message)
            ReplicarDeletePorLojas = False

        End Try

    End Function

    ''' <summary>
    ''' Loja goes into the SQL text exactly as passed, while the product code goes through
    ''' C_numCampo; the result is whatever DeletaRegistro returns.
    ''' </summary>
    Private Function ComandoDeletarMultilojas(ByVal Loja As String, ByVal CodProduto As String) As Boolean

        Dim Comando As String

        Comando = "DELETE FROM ESTOQUE"
        Comando += " WHERE LOJA = " & Loja
        Comando += " AND [CÓDIGO PRODUTO] = " & FuncoesDados.C_numCampo(CodProduto, False)

        If Not ComCLS.DeletaRegistro(Config.ConexaoDados, Comando, Config.TemWEB) Then
            Return False
        End If

        Return True

    End Function


    Private Sub cbCST_DadosFiscais_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.cbCST_DadosFiscais_SelectedIndexChanged
        ' Selecting a CST (index above 0) resets CSOSN to index 0. The flag stops the CSOSN
        ' handler, fired by that reset, from clearing CST in turn.
        If Not (limpandoSelecao) And UcDadosFiscais1.cbCSOSN_DadosFiscais.Items.Count > 0 And UcDadosFiscais1.cbCST_DadosFiscais.SelectedIndex > 0 Then
            limpandoSelecao = True
            UcDadosFiscais1.cbCSOSN_DadosFiscais.SelectedIndex = 0
            limpandoSelecao = False
        End If
    End Sub

    Private Sub cbCSOSN_DadosFiscais_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UcDadosFiscais1.cbCSOSN_DadosFiscais_SelectedIndexChanged
        ' Mirror of the CST handler: a CSOSN choice resets CST to index 0, guarded by the same
        ' flag.
        If Not (limpandoSelecao) And UcDadosFiscais1.cbCST_DadosFiscais.Items.Count > 0 And UcDadosFiscais1.cbCSOSN_DadosFiscais.SelectedIndex > 0 Then
            limpandoSelecao = True
            UcDadosFiscais1.cbCST_DadosFiscais.SelectedIndex = 0
            limpandoSelecao = False
        End If
    End Sub

    ''' <summary>
    ''' Callers pass the product code and sale-price text boxes, which are converted implicitly.
    ''' Text that does not convert raises an exception that the caller's Catch logs.
    ''' </summary>
    Private Sub CarregaGridPrecoSetor(idEstoque As Int64, PrecoVendaOriginal As Decimal)
        Dim listaPrecos As ClassesMisterChefNet.ListOfGridRowsSetorPreco

        Try

            Dim dalSetoresPreco As ClassesMisterChefNet.claSetoresPreco.DalSetoresPreco = _
                                            New ClassesMisterChefNet.claSetoresPreco.DalSetoresPreco()

            ' Prices are loaded only for the store set in the INI (NumeroLojaIni), matching the
            ' store used when saving and deleting.
            listaPrecos = dalSetoresPreco.BuscaPreco(Config.NumeroLojaIni, idEstoque)

            GridPrecoSetores.AutoGenerateColumns = False
            GridPrecoSetores.DataSource = listaPrecos

            Dim precoSetor As Double
            Dim porcentagem As Double

            ' Grid row x is read by index, relying on the bound grid showing list entries in list
            ' order.
            For x As Integer = 0 To listaPrecos.Count - 1
                precoSetor = Util.Conversoes.Converters.C_dblCampo(GridPrecoSetores.Rows(x).Cells("precovenda").Value)
                ' Discount relative to the product price, e.g. original 10 and sector 8 give
                ' ((10-8)/10)*100 = 20.
                porcentagem = ((PrecoVendaOriginal - precoSetor) / PrecoVendaOriginal) * 100

                GridPrecoSetores.Rows(x).Cells("porcentagem").Value = Util.Numero.moeda(porcentagem)
            Next

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        Finally
            If listaPrecos IsNot Nothing Then
                listaPrecos = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' If no sectors exist the method returns before making the sector-price panel visible or
    ''' binding the combo.
    ''' </summary>
    Private Sub CarregaSetores()

        Try
            'definindo proprieades do objeto
            Dim dalSetores As ClassesMisterChefNet.claSetores.DalSetores = New ClassesMisterChefNet.claSetores.DalSetores()
            Dim setores As New ClassesMisterChefNet.ListOfGridRows()
            setores = dalSetores.ListarTodos()

            If setores.Count = 0 Then
                Exit Sub
            End If

            OutlookPrecoSetor.Visible = True

            cbSetor.DisplayMember = "Setor"
            cbSetor.DataSource = setores
            ' Leaves the combo bound but with no sector chosen, so validation requires the user to
            ' pick one.
            cbSetor.SelectedIndex = -1

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    Private Sub txtPrecoSetor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecoSetor.TextChanged
        Try
            Dim valorVenda As Decimal = Conversoes.Converters.C_decCampo(txtPrecoVenda.Text)
            Dim precoSetor As Decimal = Conversoes.Converters.C_decCampo(txtPrecoSetor.Text)

            ' A zero sale price or zero sector price shows "0,00" rather than dividing. For
            ' example, sale 20 and sector 15 give 25,00.
            If Not valorVenda = 0 And Not precoSetor = 0 Then
                txtPorcentagemSetor.Text = Util.Numero.moeda(((valorVenda - precoSetor) / valorVenda) * 100)
            Else
                txtPorcentagemSetor.Text = "0,00"
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Steps run in order: validate, ask before overwriting an existing sector price, save, reload
    ''' the grid, then clear the inputs.
    ''' </summary>
    Private Sub btInserirPrecoSetor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btInserirPrecoSetor.Click

        Dim mensagem As String

        Try

            If Not ValidaCamposPrecoSetor(mensagem) Then
                MsgBox(mensagem & "!", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

            If ExistePrecoSetor() Then
                If MsgBox("Já existe um preço definido para este setor. Deseja atualizá-lo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If

            If Not GravarPrecoSetor(txtCodigoProduto.Text) Then
                MsgBox("Erro ao aplicar preço no setor!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If

            CarregaGridPrecoSetor(txtCodigoProduto.Text, txtPrecoVenda.Text)

            ' Clearing the price text fires txtPrecoSetor_TextChanged, which resets the percentage
            ' to "0,00".
            txtPrecoSetor.Text = "0,00"
            cbSetor.SelectedIndex = 0
            cbSetor.SelectedIndex = -1

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , 1)
        End Try

    End Sub

    Private Function GravarPrecoSetor(CodigoProduto As Int64) As Boolean
        Dim daoSetorPreco As ClassesMisterChefNet.claSetoresPreco.DalSetoresPreco = _
                                                                                    New ClassesMisterChefNet.claSetoresPreco.DalSetoresPreco()
        Dim setorPrecoTo As ClassesMisterChefNet.SetorPrecoTO = New ClassesMisterChefNet.SetorPrecoTO()

        Try
            setorPrecoTo.codigoEstoque = CodigoProduto
            setorPrecoTo.codigoLoja = Config.NumeroLojaIni
            setorPrecoTo.codigoSetor = cbSetor.SelectedItem.ID
            setorPrecoTo.precoVenda = Conversoes.Converters.C_decCampo(txtPrecoSetor.Text)

            ' Deleting any existing row for this product, store and sector before Gravar makes
            ' saving act as insert-or-replace.
            daoSetorPreco.Excluir(setorPrecoTo)
            ' The function returns Gravar's result, or False when an exception is logged, since
            ' the return value is then never set.
            GravarPrecoSetor = daoSetorPreco.Gravar(setorPrecoTo)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try

    End Function

    ''' <summary>
    ''' Checks run in order and the first failure fills Mensagem. A sector price must be non-zero
    ''' and strictly below the sale price, so sale 10 and sector 10 is rejected.
    ''' </summary>
    Private Function ValidaCamposPrecoSetor(ByRef Mensagem As String) As Boolean
        Try

            If txtCodigoProduto.Text.Trim = "" Then
                Mensagem = "Selecione um produto"
                Return False
            End If

            If cbSetor.Text.Trim = "" Then
                Mensagem = "Informe um o setor"
                Return False
            End If

            Dim vlr As Decimal = Conversoes.Converters.C_decCampo(txtPrecoSetor.Text)

            If vlr = 0 Then
                Mensagem = "Informe o preço do produto"
                Return False
            End If

            Dim valorVenda As Decimal = Conversoes.Converters.C_decCampo(txtPrecoVenda.Text)

            If vlr >= valorVenda Then
                Mensagem = "O preço informado para o setor não pode ser maior ou igual ao preço do produto"
                Return False
            End If

            Return True

        Catch ex As Exception
            ' After logging, the function falls through and returns False, so the caller treats an
            ' error as a failed validation.
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Function

    ''' <summary>
    ''' Looks only at the list currently bound to the grid, not the database, so it reflects the
    ''' last grid load.
    ''' </summary>
    Private Function ExistePrecoSetor() As Boolean
        Try

            Dim lista As ClassesMisterChefNet.ListOfGridRowsSetorPreco =
                                    CType(GridPrecoSetores.DataSource, ClassesMisterChefNet.ListOfGridRowsSetorPreco)

            If lista.Any(Function(x) x.codigoSetor = cbSetor.SelectedItem.ID) Then
                Return True
            End If

        Catch ex As Exception
            ' Any exception is logged and the function returns False, so the insert goes ahead
            ' without the overwrite question.
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Function

    Private Sub btExcluirPrecoSetor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btExcluirPrecoSetor.Click
        Dim daoSetorPreco As ClassesMisterChefNet.claSetoresPreco.DalSetoresPreco = _
                                                            New ClassesMisterChefNet.claSetoresPreco.DalSetoresPreco()
        Dim setorPrecoTo As ClassesMisterChefNet.SetorPrecoTO = New ClassesMisterChefNet.SetorPrecoTO()
        Try
            ' Nothing happens unless a grid row is current; the sector comes from that row's bound
            ' item, and the store comes from the INI store number.
            If Not (GridPrecoSetores.CurrentRow Is Nothing) Then
                setorPrecoTo.codigoSetor = GridPrecoSetores.CurrentRow.DataBoundItem.codigoSetor
                setorPrecoTo.codigoEstoque = Convert.ToInt64(txtCodigoProduto.Text)
                setorPrecoTo.codigoLoja = Config.NumeroLojaIni

                If MsgBox("Confirma a exclusão do preço para o setor " & GridPrecoSetores.CurrentRow.DataBoundItem.nomeSetor & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    Exit Sub
                End If

                daoSetorPreco.Excluir(setorPrecoTo)
                ' The grid is reloaded so the removed sector disappears and the other rows'
                ' percentages are recomputed.
                CarregaGridPrecoSetor(txtCodigoProduto.Text, txtPrecoVenda.Text)

            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Sub

    Private Sub txtPorcentagemSetor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorcentagemSetor.TextChanged
        Try
            ' A negative percentage means the sector price is above the sale price (sale 10 and
            ' sector 12 give -20) and is shown in red.
            If Conversoes.Converters.C_decCampo(txtPorcentagemSetor.Text) < 0 Then
                txtPorcentagemSetor.ForeColor = Color.Red
            Else
                txtPorcentagemSetor.ForeColor = Color.Navy
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub OutlookPanelPocket_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles OutlookPanelPocket.Paint

    End Sub
End Class
