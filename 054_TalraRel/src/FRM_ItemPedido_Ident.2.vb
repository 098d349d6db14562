' Lets the user link identifiers to the items of an order, using three grids: the order's items,
' the identifiers still available for the selected item's product, and the identifiers already
' linked to that item. Loading fills only the items grid. Selecting an item row, by click or key
' release, stores its product code, sequence and row handle in form-level fields that every later
' query reads, and then fills the other two grids. Adding and removing links run stored procedures
' and then reload all three grids, so the link counts stay current.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports System.Text
Imports FuncoesDados
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseProdutos
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlClient

Partial Public Class FRM_ItemPedido_Ident
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"


#End Region

    ''' <summary>
    ''' A False result from LoadPage means the items grid could not be filled, so the form closes
    ''' instead of opening empty.
    ''' </summary>
    Private Sub FRM_ItemPedido_Ident_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not LoadPage() Then
                Close()
                Exit Sub
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Only the items grid is loaded at start, because the other two grids need an item to be
    ''' selected first.
    ''' </summary>
    Private Function LoadPage() As Boolean
        Dim success As Boolean = False

        Try

            If Not CarregaGridProdutos() Then
                Return success
            End If

            success = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try

        Return success
    End Function

    ''' <summary>
    ''' Shared loader for all three grids. GridLoadModulo runs the query over the configured
    ''' connection and binds the result to the given control. Any exception is logged and reported
    ''' as False.
    ''' </summary>
    Private Function CarregaGrid(ByVal query As String, ByVal control As Object) As Boolean
        Dim CarregaOK As Boolean = False

        Try

            If GridLoadModulo(Config.ConexaoDados, control, query, Config.TemWEB) Then
                CarregaOK = True
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try

        Return CarregaOK
    End Function

    ''' <summary>
    ''' This has no Handles clause and is reached through btnBuscar_ItemClick. An empty search box
    ''' is refused with a message, and focus goes back to the box.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If txtBusca.Text <> "" Then

            CarregaGridBusca()

        Else

            MsgBox("Informe um parâmetro para busca!", MsgBoxStyle.Exclamation, Config.paf_nome)

            txtBusca.Focus()

        End If

    End Sub

    Private Sub btnTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTodos.Click

        ' Clearing the text first sends an empty filter to the procedure, so it lists every
        ' available identifier for the current product.
        txtBusca.Text = ""

        CarregaGridBusca()

    End Sub

    Private Sub gvItens_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gvItens.Click
        Try

            BuscarIdentsDisponiveis()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub BuscarIdentsDisponiveis()
        Try

            Dim ROWID As Integer

            ' Negative row handles are ignored. The cells are converted with CLng and CInt, so a
            ' non-numeric cell throws and the error is only logged.
            ROWID = gvItens.FocusedRowHandle
            If ROWID < 0 Then Exit Sub

            codProduto = CLng(gvItens.GetRowCellDisplayText(ROWID, "Código Produto"))
            seqItem = CInt(gvItens.GetRowCellDisplayText(ROWID, "SEQ_ITEM_PEDIDO"))

            ' The box is cleared so the new product's list is not filtered by text typed for the
            ' previous item.
            txtBusca.Text = ""

            ' codProduto and seqItem must be set before these two loads, because both queries read
            ' them.
            CarregaGridBusca()
            CarregaGridIdents()

            ' rowIDItens is stored last. IdentificadoresRestantes reads it, and
            ' CarregaGridProdutos uses it to restore focus after a refresh.
            rowIDItens = ROWID

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub txtBusca_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtBusca.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                e.Handled = False
                ' Enter with an empty box does nothing. Listing everything goes through btnTodos
                ' instead.
                If txtBusca.Text <> "" Then
                    CarregaGridBusca()
                End If

                Exit Sub
            End If


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    Private Sub CarregaGridBusca()
        Try

            ' Arguments in order are the selected item's product code, the store from ConfigLoja,
            ' and the search text as a quoted string.
            query = "EXEC [dbo].[PRODIDENT_DISPONIVEL_SELECT] " & crtNumero(codProduto) & ", " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & _
                     ", " & crtTexto(txtBusca.Text)

            If Not CarregaGrid(query, controlBusca) Then
                Exit Sub
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub CarregaGridIdents()
        Try

            ' Lists the identifiers already linked to the selected item, keyed by order, store and
            ' item sequence.
            query = "EXEC [dbo].[PRODUTO_IDENTIFICADORES_SELECT] " & crtNumero(idPedido) & ", " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & _
                        ", " & crtNumero(seqItem)

            If Not CarregaGrid(query, controlIdents) Then
                Exit Sub
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub DescartaIdentificadores()

        Try
            ' Only the order and store are passed, with no item sequence.
            query = "EXEC [dbo].[PEDIDOITEM_IDENTIFICADOR_DELETE] " & Formata_Texto_Dados(idPedido.ToString) & ", " & _
                      Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja.ToString)

            If Not InserirAtualizaRegistro(Config.ConexaoDados, query, Config.TemWEB) Then
                Exit Sub
            End If

            ' All grids are reloaded only after a successful call. A failed call leaves them as
            ' they were.
            AtualizaGrids()


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try

    End Sub

    ''' <summary>
    ''' Falls through to the default False when the load fails or throws.
    ''' </summary>
    Private Function CarregaGridProdutos() As Boolean
        Try

            query = "EXEC [dbo].[PEDIDO_PRODUTOIDENT_SELECT] " & crtNumero(idPedido) & ", " & crtNumero(ClasseFuncoesGerais.ConfigLoja)
            If Not CarregaGrid(query, controlItens) Then
                Exit Function
            End If

            ' Focus is restored only for a stored handle above zero, so a stored first row (handle
            ' 0) is not refocused explicitly.
            If rowIDItens > 0 Then
                gvItens.FocusedRowHandle = rowIDItens
            End If

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    Private Sub gvBusca_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles gvBusca.DoubleClick
        Try

            IncluirIdentificador()

        Catch ex As Exception
            ' Unlike the other handlers, an exception here is shown through MontaMsgErro instead
            ' of being logged.
            MontaMsgErro(ex.Message, True)
        End Try
    End Sub

    Private Sub IncluirIdentificador()
        Try

            ' The validation runs before the focused row is read, so a full item shows its message
            ' even when no available row is focused.
            If ValidaInclusao() Then

                Dim ROWID As Integer

                ROWID = gvBusca.FocusedRowHandle
                If ROWID < 0 Then Exit Sub

                Dim idIdent As String = gvBusca.GetRowCellDisplayText(ROWID, "ID_IDENT")
                Dim guidNfe As String
                Dim GuidVenda As Guid
                Dim ds As DataSet



                Dim sql As New StringBuilder



                ' The two GUIDs are read from the order's items that have ID_Tipo_Nota 2. Only the
                ' first distinct row is used.
                sql.AppendLine(" SELECT DISTINCT GuidNfe, GuidVenda FROM PEDIDO_ITEM  ")
                sql.AppendLine("  WHERE ID_PEDIDO = " & crtNumero(idPedido))
                sql.AppendLine(" " & vbTab & "AND ID_Tipo_Nota = " & crtNumero(2))

                ds = ComCLS.RetornaDataSet(Config.ConexaoDados, sql.ToString, False, True)
                ' With no row, or with null columns, guidNfe stays Nothing and GuidVenda keeps its
                ' default Guid value. Both values are still passed to the insert.
                If ds.Tables(0).Rows.Count <> 0 Then
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("GuidNfe")) Then
                        guidNfe = ds.Tables(0).Rows(0).Item("GuidNfe").ToString
                    End If
                    If Not IsDBNull(ds.Tables(0).Rows(0).Item("GuidVenda")) Then
                        GuidVenda = CType(ds.Tables(0).Rows(0).Item("GuidVenda"), Guid)
                    End If
                End If

                ' Arguments in order are order, store, item sequence, identifier, and then the two
                ' GUIDs.
                query = "EXEC [PEDIDO_PRODUTOIDENT_INSERT] " & Formata_Texto_Dados(idPedido.ToString) & _
                        ", " & Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja.ToString) & ", " & crtNumero(seqItem) & _
                        ", " & Formata_Texto_Dados(idIdent.ToString) & _
                        ", " & Formata_Texto_Dados(guidNfe) & ", " & Formata_Texto_Dados(GuidVenda.ToString)

                If Not InserirAtualizaRegistro(Config.ConexaoDados, query, Config.TemWEB) Then
                    Exit Sub
                End If

                AtualizaGrids()

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Function ValidaInclusao() As Boolean
        ValidaInclusao = False
        Try

            ' Inclusion is blocked only when the result is exactly zero. That is also the result
            ' when IdentificadoresRestantes fails and keeps its initial value.
            If IdentificadoresRestantes() = 0 Then
                MsgBox("Não é possível inclur novos identificadores para este item!", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            End If

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    Private Function IdentificadoresRestantes() As Integer
        IdentificadoresRestantes = 0
        Try

            Dim vinculos As Integer
            Dim quaantItem As Integer

            ' Reads the stored item row, not the currently focused one.
            vinculos = CInt(gvItens.GetRowCellDisplayText(rowIDItens, "VINCULOS"))
            quaantItem = CInt(gvItens.GetRowCellDisplayText(rowIDItens, "QUANTIDADE"))

            ' For 3 links and quantity 3 the result is 0, so inclusion is refused. For 1 link and
            ' quantity 3 it is -2, which is not zero, so inclusion proceeds.
            IdentificadoresRestantes = vinculos - quaantItem

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Function

    Private Sub AtualizaGrids()
        Try

            ' Items are reloaded first so VINCULOS is refreshed and the item row refocused. Then
            ' the available and linked lists are reloaded for the same product and sequence.
            CarregaGridProdutos()
            CarregaGridBusca()
            CarregaGridIdents()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub gvIdents_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gvIdents.KeyDown
        Try


            If e.KeyCode = Keys.Delete Then
                e.Handled = False
                ' The confirmation comes before the focused row is checked, so answering Yes with
                ' no row focused does nothing.
                If MsgBox("Confirma remoção do identificador selecionado?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then

                    Dim ROWID As Integer

                    ROWID = gvIdents.FocusedRowHandle
                    If ROWID < 0 Then Exit Sub

                    Dim idIdent As String = gvIdents.GetRowCellDisplayText(ROWID, "ID_IDENT")

                    query = "EXEC [dbo].[PEDIDO_PRODUTOIDENT_DELETE] " & Formata_Texto_Dados(idPedido.ToString) & _
                            ", " & Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja.ToString) & ", " & crtNumero(seqItem) & _
                            ", " & Formata_Texto_Dados(idIdent.ToString)

                    If Not InserirAtualizaRegistro(Config.ConexaoDados, query, Config.TemWEB) Then
                        Exit Sub
                    End If

                    AtualizaGrids()

                End If

                Exit Sub
            End If

            
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub gvBusca_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gvBusca.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                e.Handled = False

                ' Enter takes the same path as a double-click, including the remaining-count
                ' validation.
                IncluirIdentificador()

            End If
            
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handles KeyUp. Every key released on the items grid, including arrow
    ''' navigation, reloads the two dependent grids for the newly focused row.
    ''' </summary>
    Private Sub gvItens_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvItens.KeyUp
        Try

            BuscarIdentsDisponiveis()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            ' Only a Yes answer closes the form. No pending state is saved here, because each link
            ' is written as soon as it is made.
            If MsgBox("Deseja realmente sair?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                Close()
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    Private Sub btnBuscar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBuscar.ItemClick
        btnFiltrar_Click(sender, e)
    End Sub

    Private Sub btnDesmarcarTudo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesmarcarTudo.ItemClick
        Try

            ' After confirmation, DescartaIdentificadores removes links at order and store level
            ' and then refreshes all grids.
            If MsgBox("Confirma remoção dos identificadores vinculados até o momento?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                DescartaIdentificadores()
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub
End Class
