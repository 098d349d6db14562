' Shows, in a read-only list, the products recorded in [Movimentação] for one table or card
' number, followed by optional subtotal, service and total lines. The caller fills the public arz
' fields, and the Load handler then runs LoadFrm, which clears the list and adds every row through
' ProdutoListaAgrupado. The form can close only through CloseFrm, which sets CloseAllow so that
' the Closing handler stops cancelling. If LoadFrm fails, the form closes itself right after
' loading.
Imports System.ComponentModel
Imports MenuPAF
Imports ClassesMisterChefNet

Public Class FRM_Exibe_Produto_Agrupado

    Friend WithEvents menu1 As New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' The caller must set these before the form loads, because LoadFrm reads them. arzNumero goes
    ''' into the title and the WHERE clauses, and the three amounts are passed as prices, so CDbl2
    ''' must be able to convert them.
    ''' </summary>
    Public arzNumero As String
    Public arzSubtotal As String
    Public arzTxServico As String
    Public arzTotal As String

    ''' <summary>
    ''' This stays False until CloseFrm runs, so any other close request, such as the window's close
    ''' button, is cancelled in the Closing handler.
    ''' </summary>
    Private CloseAllow As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The PAF menu is built only in PAF_ECF mode, so in other modes cboMenuPaf stays Nothing
        ' and its Popup handler never runs.
        If Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.PAF_ECF Then
            cboMenuPaf = menu1.AddMenuPaf(barMenu, bmrMenu, 1, 0)
        End If

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try
            ' A False result closes the form right away, so a failed query or row insert never
            ' leaves a partly filled list on screen.
            If Not LoadFrm() Then CloseFrm()
        Catch ex As Exception

        End Try
    End Sub

    Private Function LoadFrm() As Boolean
        Dim Retorno As Boolean = False
        Dim itens As Integer = 0

        Try
            Dim Sql As String

            Dim Ds As DataSet
            Dim i As Integer

            ' This test is case-sensitive, while the totals test further down uses UCase, so a
            ' value like "MESA" gets the card title but still shows the totals.
            If ComCLS.FrmVenda = "Mesa" Then
                Me.Text = ":: Produtos agrupados da Mesa " & arzNumero & " ::"
            Else
                Me.Text = ":: Produtos agrupados do Cartão " & arzNumero & " ::"
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The list is cleared first so that a second load does not append to rows that are
            ' already there.
            CancelaTxt()

            ' Rows with [1/3] = 0 are merged on code, name and price with their quantities summed.
            ' The same product at two prices therefore shows as two lines.
            Sql = "SELECT "
            Sql += "	[Código Produto], "
            Sql += "	[Nome Produto], "
            Sql += "	SUM([Quantidade]) 'Quantidade', "
            Sql += "	[Preço] "
            Sql += "FROM "
            Sql += "	[Movimentação] "
            Sql += "WHERE "
            Sql += "	[Mesa] = " & crtNumero(arzNumero) & " AND [1/3] = 0 "
            Sql += "GROUP BY "
            Sql += "	[Código Produto], "
            Sql += "	[Nome Produto], "
            Sql += "	[Preço] "
            Sql += "ORDER BY "
            Sql += "	[Código Produto], "
            Sql += "	[Nome Produto]"

            Ds = New DataSet

            Ds = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, Sql, False, True)

            For i = 0 To Ds.Tables(0).Rows.Count - 1
                If (ProdutoListaAgrupado(Me.lstProduto, Ds.Tables(0).Rows(i)("Código Produto"), Ds.Tables(0).Rows(i)("Nome Produto"), Ds.Tables(0).Rows(i)("Quantidade"), Ds.Tables(0).Rows(i)("Preço"))) Then
                    itens += 1
                Else
                    ' Any row that fails to insert aborts the whole load with False. The Finally
                    ' block still restores the cursor.
                    Return False
                End If
            Next i

            Try
                Ds.Dispose()
            Catch ex As Exception

            End Try

            ' Rows with [1/3] = 1 are not merged. Each one is listed on its own line, in [Contador
            ' Inteiros] order, after the grouped lines.
            Sql = "SELECT "
            Sql += "	[Código Produto], "
            Sql += "	[Nome Produto], "
            Sql += "	[Quantidade], "
            Sql += "	[Preço] "
            Sql += "FROM "
            Sql += "	[Movimentação] "
            Sql += "WHERE "
            Sql += "	[Mesa] = " & crtNumero(arzNumero) & " AND [1/3] = 1 "
            Sql += "ORDER BY "
            Sql += "	[Contador Inteiros], "
            Sql += "	[Código Produto]"

            Ds = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, Sql, False, True)

            For i = 0 To Ds.Tables(0).Rows.Count - 1
                If (ProdutoListaAgrupado(Me.lstProduto, Ds.Tables(0).Rows(i)("Código Produto"), Ds.Tables(0).Rows(i)("Nome Produto"), Ds.Tables(0).Rows(i)("Quantidade"), Ds.Tables(0).Rows(i)("Preço"))) Then
                    itens += 1
                Else
                    Return False
                End If
            Next i

            Try
                Ds.Dispose()
            Catch ex As Exception

            End Try

            ' The totals block is always shown for a table, and shown for a card only when
            ' Config_Cartao_NaoExibir_Total is off.
            If (UCase(ComCLS.FrmVenda) = "MESA" Or Not Configuracoes.Config.Config_Cartao_NaoExibir_Total) Then

                'SEPARADOR DE TOTAL E SERVICO
                If (ProdutoListaAgrupado(Me.lstProduto, "", "", "", "==========")) Then
                    itens += 1
                Else
                    Return False
                End If
                'SEPARADOR DE TOTAL E SERVICO

                'SUBTOTAL
                If (ProdutoListaAgrupado(Me.lstProduto, "SUBTOTAL", "", "", arzSubtotal)) Then
                    itens += 1
                Else
                    Return False
                End If
                'SUBTOTAL

                'SERVICO
                If (ProdutoListaAgrupado(Me.lstProduto, "SERVICO", "", "", arzTxServico)) Then
                    itens += 1
                Else
                    Return False
                End If
                'SERVICO

                'SEPARADOR DE TOTAL E SERVICO
                If (ProdutoListaAgrupado(Me.lstProduto, "", "", "", "==========")) Then
                    itens += 1
                Else
                    Return False
                End If
                'SEPARADOR DE TOTAL E SERVICO

                'TOTAL
                If (ProdutoListaAgrupado(Me.lstProduto, "TOTAL", "", "", arzTotal)) Then
                    itens += 1
                Else
                    Return False
                End If
                'TOTAL

            End If

            'ESPAÇAMENTO
            If (ProdutoListaAgrupado(Me.lstProduto, "", "", "", "")) Then
                itens += 1
            Else
                Return False
            End If
            'ESPAÇAMENTO

            If (ProdutoListaAgrupado(Me.lstProduto, "", "", "", "")) Then
                itens += 1
            Else
                Return False
            End If


            ''AUMENTA OU DIMINUI O CAMPO DE ACORDO COM O TOTAL DO ARRAY
            If CDbl2(itens) <= 24 Then
                Me.lstProduto.Columns(1).Width = 277
                Return True
            End If

            Me.lstProduto.Columns(1).Width = 260
            Return True
        Catch ex As Exception
            ' After the message, execution reaches Return Retorno, which is still False, so the
            ' Load handler closes the form.
            MsgBox(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return Retorno
    End Function

    Private Sub CancelaTxt()
        Try
            Me.lstProduto.Items.Clear()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            CloseFrm()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The close is cancelled unless CloseFrm has set CloseAllow first.
    ''' </summary>
    Private Sub FRM_Agrupamento_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Try
            If CloseAllow Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseFrm()
        Try
            CloseAllow = True

            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each call adds one row with four columns: code, name, quantity and amount. The code is
    ''' prefixed with a space. The method returns False, after showing a message, if anything
    ''' throws.
    ''' </summary>
    Public Function ProdutoListaAgrupado(ByVal Controle As ListView, ByVal Codigo As String, ByVal Produto As String, ByVal Quantidade As String, ByVal Preco As String) As Boolean
        Dim Retorno As Boolean = False

        Try
            Dim lsi As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(Space(1) & Codigo)
            Dim arz As Double
            Dim itemValor As String

            lsi.SubItems.Add(Produto)

            If Quantidade <> "" Then
                lsi.SubItems.Add(ClasseFuncoesGerais.FormataQTDE(Quantidade))
            Else
                lsi.SubItems.Add(Quantidade)
            End If

            ' The amount column is chosen by case. Text containing "=" is a separator and is
            ' copied as it is. With both quantity and price present, it shows quantity times
            ' price, so 2 × 3.5 gives 7 before formatting. With only a price, as on total rows, it
            ' shows the formatted price. Otherwise it is left blank.
            If InStr(Preco, "=") <> 0 Then
                lsi.SubItems.Add(Preco)
            ElseIf Quantidade <> "" And Preco <> "" Then
                arz = CDbl2(Quantidade) * CDbl2(Preco)
                itemValor = FormataPreco(arz)
                lsi.SubItems.Add(itemValor)
            ElseIf Preco <> "" Then
                itemValor = FormataPreco(CDbl2(Preco))
                lsi.SubItems.Add(itemValor)
            Else
                lsi.SubItems.Add(Preco)
            End If

            Controle.Items.Add(lsi)
            ' The list scrolls to the newest row, so after loading the last rows, the blanks and
            ' totals, are the ones in view.
            Controle.EnsureVisible(Controle.Items.Count - 1)

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    Private Sub FRM_Exibe_Produto_Agrupado_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If (e.KeyCode = Keys.Escape) Then
                ' Escape goes through CloseFrm, so it is not blocked by the Closing handler.
                CloseFrm()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboMenuPaf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            ' Every time the popup opens, menu1 is given the current ComCLS, UsarECF and ECF-usage
            ' values, so it reflects state that may have changed after it was created. Errors here
            ' are logged, not shown.
            menu1.ComCLS = ComCLS
            menu1.UsarECF = UsarECF
            menu1.ExibirItensECF = (ComCLS.UsandoECF)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub
End Class
