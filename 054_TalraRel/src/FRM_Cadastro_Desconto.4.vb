' Handles the product side of the discount registration form: toolbar and key events route to the
' form's insert, save, cancel, delete and navigation routines, while the product routines add,
' bulk-load and remove products tied to the discount whose code is in txtCodigo. A product code
' typed in txtCodigoProduto is resolved by ProcuraProdutoFRM, which fills txtNomeProduto, and the
' interactive insert only proceeds once that name is filled. Product changes are gated by arzUPD
' and, unless the caller skips it, by ValidaCampos2. Once a change completes, FrmGridLoad3 reloads
' the grid behind GridView5 so it shows the stored list. Each event handler wraps its work in Try
' and ignores exceptions.
Imports TalraRel.FuncoesDados
Imports System.Data.SqlClient
Imports System.Web
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "EVENTOS"

    Private Sub sbtFiltrar_Click(sender As Object, e As System.EventArgs) Handles sbtFiltrar.Click
        Try
            FrmFiltro()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on this check box commits the form: while FrmGravando is True it calls BotaoInserir,
    ''' otherwise BotaoGravar.
    ''' </summary>
    Private Sub chkCodigoValidador_KeyDown(sender As Object, ByVal e As KeyEventArgs) Handles chkCodigoValidador.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If FrmGravando = True Then
                    BotaoInserir()
                    e.Handled = False
                Else
                    BotaoGravar()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Turns Enter into a Tab so the key moves focus to the next control, and Handled keeps the
    ''' check box from also acting on the Enter.
    ''' </summary>
    Private Sub ChkTodosSubgrupos_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ChkTodosSubgrupos.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Adds the product currently shown in the code and name boxes, then clears and refocuses the
    ''' code box for the next entry.
    ''' </summary>
    Private Sub sbtIncluirProdutos_Click(sender As Object, e As EventArgs) Handles sbtIncluirProdutos.Click
        Try
            ProdutoInsert(txtCodigoProduto.Text, txtNomeProduto.Text, True)
            LimpaeFoco(txtCodigoProduto, False)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The bulk load runs with validation on, so an invalid form aborts it before anything is
    ''' deleted.
    ''' </summary>
    Private Sub sbtTodosProduto_Click(sender As Object, e As EventArgs) Handles sbtTodosProduto.Click
        Try
            ProdutoInsertALL(True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter inserts the product when a name is already resolved, otherwise it looks the typed code
    ''' up first, and F2 opens the product search. Because typing in the code box clears the name,
    ''' entering a new code takes two Enters: the first resolves the name, the second inserts.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If (Not txtNomeProduto.Text = "") Then
                    ProdutoInsert(txtCodigoProduto.Text, txtNomeProduto.Text, True)
                    e.Handled = False
                Else
                    ProcuraProdutoFRM(False)
                    e.Handled = False
                End If
                Exit Sub
            End If
            If e.KeyCode = Keys.F2 Then
                ProcuraProdutoFRM(True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Delete removes only the focused product row, because itemCompleto is False.
    ''' </summary>
    Private Sub GridControl3_KeyDown(sender As Object, ByVal e As KeyEventArgs) Handles GridControl3.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                ProdutoCancela(False)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoProduto_TextChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.TextChanged
        'Limpa produto
        EmBranco(txtNomeProduto)
    End Sub

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Record navigation is ignored while FrmGravando is True.
    ''' </summary>
    Private Sub btnProximo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If FrmGravando = False Then ProximoRegistro()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If FrmGravando = False Then AnteriorRegistro()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' These menu items delegate to the form's Botao routines, the same ones the Enter key on
    ''' chkCodigoValidador reaches.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuApagarTodosSubgrupos_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuApagarTodosSubgrupos.ItemClick
        Try
            If TodosSubgrupos = False Then
                SubgrupoCancela(True)
            Else
                MsgBox("Desconto aplicado em todos os subgrupos, não permitido a exclusão !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "PRODUTOS"

    ''' <summary>
    ''' Stores one product for the discount in txtCodigo. With emCarrega True it acts as an
    ''' interactive insert: it validates, rejects duplicates and empty names, then reloads the grid
    ''' and clears the entry boxes. With emCarrega False it only writes the row, leaving validation
    ''' and the reload to the caller. The Exit Function paths and the Catch fall through with the
    ''' Boolean default, so they return False.
    ''' </summary>
    Private Function ProdutoInsert(ByVal itemCodigoProduto As String, ByVal itemNomeProduto As String, ByVal emCarrega As Boolean) As Boolean
        Try
            If arzUPD = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If
            If emCarrega = True Then
                If ValidaCampos2() = False Then Return False
                ' A non-blank Retorno1 from this procedure means the discount and product pair is
                ' already stored, and a blank one means the product is new.
                If ComCLS.CampoOptional(Config.ConexaoDados, "Execute Produtos_Desconto_Verifica_Cadastrado " & crtNumero(txtCodigo.Text) & "," & crtNumero(txtCodigoProduto.Text), Config.TemWEB, True, "Código Produto") = False Then Return False
                If Not Trim(ComCLS.Retorno1) = "" Then
                    MsgBox("Produto já cadastrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
                If Trim(txtNomeProduto.Text) = "" Then
                    MsgBox("Selecione um produto!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If
            If ComCLS.ProdutoDescontosInsert(itemCodigoProduto, txtCodigo.Text, itemNomeProduto, Config.ConexaoDados, Config.TemWEB) = False Then Return False
            If emCarrega = True Then
                If FrmGridLoad3() = False Then Return False
                EmBranco(txtCodigoProduto)
                EmBranco(txtNomeProduto)
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the discount's product list with the current store's products that are shown on the
    ''' menu and sellable. Existing rows are deleted first, with 0 as the product argument. Each
    ''' query row is then inserted with emCarrega False, so no per-row checks or grid reloads run,
    ''' and the grid is reloaded once at the end. The loop returns False at the first failed insert.
    ''' </summary>
    Private Function ProdutoInsertALL(Optional ByVal ValidaCampos As Boolean = True) As Boolean
        Dim dt As DataSet
        Dim Contador As Integer
        Try
            If arzUPD = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If
            If ValidaCampos = True Then
                If ValidaCampos2() = False Then Return False
            End If
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute Produtos_Desconto_Deleta_Registro " & crtNumero(txtCodigo.Text) & ", 0", Config.TemWEB, True, False) Then Return False
            dt = New DataSet
            ' DISTINCT lists each code and name pair once even when Estoque holds several matching
            ' rows for it.
            dt = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT DISTINCT [Código Produto], [Nome Produto] FROM [Estoque] WHERE [Não Exibir no cardápio] = 0 And [Nao Vendavel] = 0 And [Loja] = " & crtNumero(ConfigLoja), Config.TemWEB, True)
            With dt
                For Contador = 0 To dt.Tables(0).Rows.Count - 1
                    If ProdutoInsert(dt.Tables(0).Rows(Contador).Item("Código Produto"), dt.Tables(0).Rows(Contador).Item("Nome Produto"), False) = False Then Return False
                Next
            End With

            If Not dt Is Nothing Then dt.Dispose()

            If FrmGridLoad3() = False Then Return False

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resolves txtCodigoProduto into a code and name from Estoque for the current store. With
    ''' Pesquisa True it first opens the menu picker and takes the code left in
    ''' ArmazenaCodigoCardapio, and an empty pick clears the box and returns False. With Pesquisa
    ''' False an empty code returns True without querying.
    ''' </summary>
    Private Function ProcuraProdutoFRM(ByVal Pesquisa As Boolean) As Boolean
        Try

            If Pesquisa Then

            Else
                If txtCodigoProduto.Text = "" Then Return True
            End If

            If Pesquisa Then
                LimpaTxtCardapio()
                TelaCardapio(0, "Cardápio", False, Config.TemWEB, "", False, "", 0, False)
                If ArmazenaCodigoCardapio <> "" Then
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    Application.DoEvents()
                Else
                    LimpaeFoco(txtCodigoProduto, False)
                    Exit Function
                End If
            End If

            ' Retorno1 and Retorno2 hold the first and second requested columns, code and name.
            If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(txtCodigoProduto.Text) & " AND [Loja] = " & crtNumero(ConfigLoja), Config.TemWEB, False, "Código Produto", "Nome Produto") = False Then
                MontaMsgBox("Produto não encontrado !", 2, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, False)
                Exit Function
            Else
                txtCodigoProduto.Text = ComCLS.Retorno1
                ' The name is assigned after the code because changing the code clears the name
                ' through TextChanged.
                txtNomeProduto.Text = ComCLS.Retorno2
            End If

            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes products of the current discount and reloads the grid. With itemCompleto False the
    ''' focused row's product code goes to the delete procedure, and with True an empty string is
    ''' passed instead. The focused handle is read before the reload so focus can return near the
    ''' removed row. An empty grid sends focus back to the code entry.
    ''' </summary>
    Private Function ProdutoCancela(ByVal itemCompleto As Boolean) As Boolean
        Dim sSQL As String
        Try

            If arzUPD = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If
            If ValidaCampos2() = False Then Return False

            If itemCompleto = False Then
                itemRow = GridView5.FocusedRowHandle
                sSQL = "Execute Produtos_Desconto_Deleta_Registro " & crtNumero(txtCodigo.Text) & "," & crtNumero(GridView5.GetRowCellDisplayText(itemRow, "Código Produto"))
                itemRow = GridView5.FocusedRowHandle
            Else
                sSQL = "Execute Produtos_Desconto_Deleta_Registro " & crtNumero(txtCodigo.Text) & ", ''"
                itemRow = GridView5.FocusedRowHandle
            End If

            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, sSQL, Config.TemWEB, True, False) Then Return False
            If FrmGridLoad3() = False Then Return False

            If GridView5.RowCount = 0 Then
                LimpaeFoco(txtCodigoProduto, False)
                Return True
            End If
            ' Focus moves to the row above the removed one, or to the first row when the first was
            ' removed, e.g. removing the row at handle 3 focuses handle 2.
            itemRow = Math.Max(itemRow - 1, 0)
            GridView5.FocusedRowHandle = itemRow

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

End Class
