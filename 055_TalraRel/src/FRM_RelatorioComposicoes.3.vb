' Builds a report of composite products and the components each one is made of, for one or more
' stores. Filtrar reads the checked stores from GridView5, builds a WHERE clause and loads the
' composite list into GridControl2. CarregaProdutos loads component rows into GridControl1, either
' for the focused composite or for every composite of a store. The form fields SelecaoLojas,
' SelecaoLojasC and MarcarTodos hold store and checkbox state between these calls. The remaining
' handlers print, export, close the form and expand or collapse grid groups.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports TalraRel.FuncoesDados

Partial Public Class FRM_RelatorioComposicoes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every step finishes. On an exception it shows and logs the error and
    ''' returns False, and the Load handler then closes the form. The UsarCLS error-context fields
    ''' are set before any step that can throw.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        FuncoesDados.UsarCLS.RotinaErro = "PageLoad1"
        Try
            FuncoesDados.UsarCLS.FormularioProgramaErro = "Produtos Compostos"
            FuncoesDados.UsarCLS.ExeProgramaErro = "TalraRel"
            LimpaCampos()
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' With a multistore licence the store grid is filled. Otherwise the store panel is
            ' hidden, and CarregaProdutos later checks that panel's visibility to fall back to
            ' ConfigLoja.
            If FuncoesDados.Licenca_Multilojas = True Then
                FuncoesDados.CarregaLojasRelatorios(Me.GridControlLojas)
            Else
                Me.OutlookPanelLojas.Visible = False
            End If
            ' MarcaDesmarca applies the current MarcarTodos value to every store row, then flips
            ' the flag and the button caption.
            Call MarcaDesmarca()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            PageLoad = True
        Catch eGeral As System.Exception
            FuncoesDados.UsarCLS.MontaMsgErro(eGeral.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(eGeral.Message)
        End Try
    End Function
    Private Sub LimpaCampos()
        Try

        Catch eGeral As System.Exception
            FuncoesDados.UsarCLS.MontaMsgErro(eGeral.Message, True)
            FuncoesDados.UsarCLS.MontaInsertErro(eGeral.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True after the query runs, even when it returns no rows. Every early exit and every
    ''' exception leaves the result False.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim i As Integer
        Dim strComando As String
        Filtrar = False
        FuncoesDados.UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If FuncoesDados.VerificaUmaLojaSelecionada(GridView5) = False Then
                MarcarTodos = False
                MarcaDesmarca()
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Function
            Else
                Me.PbAguarde.Visible = True
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' DoEvents lets the progress image and the cursor repaint before the blocking
                ' query.
                Application.DoEvents()
            End If
            ' The component grid is cleared so that compositions from an earlier composite never
            ' appear beside a new composite list.
            LimpaProdutos()
            SelecaoLojasC = ""
            SelecaoLojas = ""
            If Licenca_Multilojas Then

                ' Joins the codes of the checked stores with OR. With stores 1 and 3 checked, the
                ' text becomes "(C.Loja =1 or C.Loja =3"; the closing parenthesis is added below.
                ' The checkbox is tested through its display text "Checked".
                For i = 0 To GridView5.DataRowCount - 1
                    ' SE ESTIVER MARCADO
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            Else
                ' Without the multistore licence, only the configured store is used, as "(C.Loja
                ' =" plus ConfigLoja.
                SelecaoLojasC = "(C.Loja =" & FuncoesDados.UsarCLS.ConfigLoja
            End If

            ' An empty string means no row was checked. The user is told to pick a store, and the
            ' function returns False.
            If SelecaoLojasC = "" Then
                Me.PbAguarde.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Application.DoEvents()
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            Else
                SelecaoLojasC &= ")"
            End If

            ' Strips every "C." prefix, so "(C.Loja =1 or C.Loja =3)" becomes "(Loja =1 or Loja
            ' =3)" and can be used against Estoque without an alias.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            arzDataUmRelatorio = ""
            arzDataDoisRelatorio = ""
            strComando = ""
            strComando &= " select  [Código Produto],[Nome Produto],Grupo,Subgrupo,Unidade,[Preço Compra],[Processado],[Preço Venda] From Estoque"
            strComando &= " Where "
            ' When the box is ticked, only rows with Processado = 1 are listed, and this condition
            ' comes before the composite test.
            If Me.ChkProcessados.Checked = True Then
                strComando &= " [Processado]= 1 and "
            End If
            ' The full filter reads, for example, "Where [Processado]= 1 and [Produto Composto]= 1
            ' and (Loja =1 or Loja =3)". The command text is written to a file before it runs.
            strComando &= " [Produto Composto]= 1 and " & Me.SelecaoLojas
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", strComando)

            ' When the load helper reports failure, the progress image is hidden and the function
            ' returns False without any further message.
            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl2, strComando, FuncoesDados.UsarCLS.TemWEB) = False Then
                Me.PbAguarde.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Application.DoEvents()
                Exit Function
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' An empty result only shows an information box. The function still reaches Return
            ' True.
            If Me.GridView1.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            End If
            Me.PbAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Application.DoEvents()
            Return True
        Catch ex As System.Exception
            Me.PbAguarde.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch eErr As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' Escape closes the form through FechaTela, and an exception while closing is ignored.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch eErr As System.Exception
        End Try
    End Sub
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch eErr As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' After the user regroups, all groups are expanded so that no rows stay hidden under collapsed
    ''' headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        GridView1.ExpandAllGroups()
    End Sub
    Private Sub PbMenuOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuOperacoes.Click
    End Sub

    ''' <summary>
    ''' If PageLoad fails, the form closes before it is used. Otherwise DoEvents lets the form
    ''' finish painting.
    ''' </summary>
    Private Sub FRM_RelatorioComposicoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If PageLoad() = False Then
            Me.Close()
            Exit Sub
        Else
            Application.DoEvents()
        End If
    End Sub

    Private Sub PanelControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    ''' <summary>
    ''' Enter reloads the components of the current row. Down and Up first move the focus and then
    ''' reload, so the component grid follows the newly focused composite.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Exit Sub
        Else
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
                ' Setting Handled after MoveNext or MovePrev stops the grid from moving a second
                ' time on the same key press.
                If e.KeyCode = Keys.Down Then Me.GridView1.MoveNext() : e.Handled = True
                If e.KeyCode = Keys.Up Then Me.GridView1.MovePrev() : e.Handled = True
                CarregaProdutos(True)
            End If
        End If
    End Sub
    Public Sub LimpaProdutos()
        Me.GridControl1.DataSource = Nothing
    End Sub
    ''' <summary>
    ''' Loads component rows into GridControl1. With Individual True it loads only the focused
    ''' composite. With Individual False it loads every composition of the store. Only one store is
    ''' used: the first checked row in GridView5, or ConfigLoja when the store panel is hidden.
    ''' </summary>
    Private Sub CarregaProdutos(ByVal Individual As Boolean)
        Dim strLoja As String
        Dim strComando As String
        Dim i As Integer
        Try
            ' The InStr guard makes the rename happen only once, turning "(Loja =1)" into
            ' "(Produto.Loja =1)". Repeated calls therefore never produce "Produto.Produto.Loja".
            If InStr(Me.SelecaoLojas, "Produto.Loja") = 0 Then
                Me.SelecaoLojas = Replace(Me.SelecaoLojas, "Loja", "Produto.Loja")
            End If
            ' When several stores are checked, the loop stops at the first one, so the composition
            ' query covers a single store.
            If Me.OutlookPanelLojas.Visible = False Then
                strLoja = FuncoesDados.UsarCLS.ConfigLoja
            Else
                For i = 0 To Me.GridView5.DataRowCount - 1
                    ' SE ESTIVER MARCADO
                    If Me.GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        strLoja = Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Exit For
                    End If
                Next
            End If
            ' If no row is checked, strLoja is never assigned. VB treats that Nothing string as
            ' equal to "", so the user is told to choose a store.
            If strLoja = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If

            If Individual = True Then
                ' The selection check runs after strLoja has been read. When it fails, the stores
                ' are unchecked and no query is sent.
                If FuncoesDados.VerificaUmaLojaSelecionada(GridView5) = False Then
                    MarcarTodos = False
                    MarcaDesmarca()
                    Exit Sub
                Else

                    ' The Composto column joins the composite's name with its code, cast to
                    ' char(15), which pads the code with trailing spaces.
                    strComando &= " SELECT     Estoque_2.[Nome Produto] + ' - ' + Cast(Composições.[Código Composto] as char(15)) 'Composto', Composições.[Código Composição], "
                    ' Valor is the quantity multiplied by the unit cost per divisor. For example,
                    ' Quantidade 2, Preço Compra 10 and Dividido por 5 give 2 * (10 / 5) = 4.
                    strComando &= " Estoque_1.[Nome Produto] , Composições.Quantidade, Estoque_1.[Unidade],Estoque_1.[Preço Compra] , Composições.Quantidade * (Estoque_1.[Preço Compra] / Estoque_1.[Dividido por]) 'Valor'"
                    ' Both joins are LEFT OUTER and match on code and store. A composition whose
                    ' product is missing from Estoque still appears, with null name, unit and
                    ' price.
                    strComando &= " FROM         Composições LEFT OUTER JOIN"
                    strComando &= " Estoque Estoque_1 ON Composições.[Código Composição] = Estoque_1.[Código Produto] AND Composições.Loja = Estoque_1.Loja LEFT OUTER JOIN"
                    strComando &= " Estoque Estoque_2 ON Composições.[Código Composto] = Estoque_2.[Código Produto] AND Composições.Loja = Estoque_2.Loja"
                    ' The composite code is taken from the focused row's display text and passed
                    ' through Formata_Numerico_Dados before it is placed in the WHERE clause.
                    strComando &= " WHERE     (Composições.[Código Composto] = " & FuncoesDados.UsarCLS.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Código Produto")) & ")"
                    strComando &= " AND (Composições.Loja = " & strLoja & ")"
                End If
            Else

                strComando &= " SELECT     Estoque_2.[Nome Produto] + ' - ' + Cast(Composições.[Código Composto] as char(15)) 'Composto', Composições.[Código Composição], "
                strComando &= " Estoque_1.[Nome Produto] , Composições.Quantidade, Estoque_1.[Unidade],Estoque_1.[Preço Compra] , Composições.Quantidade * (Estoque_1.[Preço Compra] / Estoque_1.[Dividido por]) 'Valor'"
                strComando &= " FROM         Composições LEFT OUTER JOIN"
                strComando &= " Estoque Estoque_1 ON Composições.[Código Composição] = Estoque_1.[Código Produto] AND Composições.Loja = Estoque_1.Loja LEFT OUTER JOIN"
                strComando &= " Estoque Estoque_2 ON Composições.[Código Composto] = Estoque_2.[Código Produto] AND Composições.Loja = Estoque_2.Loja"
                ' With no single-product filter, every composition of the chosen store is
                ' returned.
                strComando &= " WHERE     (Composições.Loja = " & strLoja & ")"

            End If
            FuncoesDados.Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", strComando)

            If FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, strComando, FuncoesDados.UsarCLS.TemWEB) = False Then
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated


    End Sub

    ''' <summary>
    ''' A click on a row reloads the components of the focused composite, and an empty grid shows a
    ''' message instead.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Exit Sub
        Else
            CarregaProdutos(True)
        End If
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Call Filtrar()
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        GridView5.ExpandAllGroups()
    End Sub

    Private Sub PbMenuImprimeCompostos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeCompostos.Click
        ImprimeCompostos()
    End Sub

    ''' <summary>
    ''' Prints GridControl1, the component grid, with the title "Composições". The empty check is
    ''' made on GridView2 before anything is built.
    ''' </summary>
    Sub ImprimeProdutos()
        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Dim headerFooter As PageHeaderFooter
            Dim footerArea As PageFooterArea
            Dim gr As BrickGraphics

            Try
                Dim pcl As New DevExpress.XtraPrinting.PrintableComponentLink(New PrintingSystem)
                pcl.Component = Me.GridControl1

                FuncoesDados.TituloRelatorio = "Composições"
                ' The shared title and image on FuncoesDados are set before CreateDocument, and
                ' the header area is drawn by the shared handler attached here.
                AddHandler pcl.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea
                footerArea = New PageFooterArea
                ' The printing system replaces [Page #] and [Pages #] with the current page number
                ' and the total page count. The header slot is left as Nothing because the header
                ' comes from the handler.
                footerArea.Content.Add("Página [Page #] of [Pages #]")
                footerArea.LineAlignment = BrickAlignment.Near
                headerFooter = New PageHeaderFooter(Nothing, footerArea)
                FuncoesDados.Figura = CType(PictureBox1.Image, Bitmap)
                pcl.PageHeaderFooter = headerFooter

                pcl.Margins.Bottom = 70
                pcl.Margins.Top = 110
                ' The document is built first, and then the modal preview is shown. The printing
                ' system and the link are disposed only after the preview closes.
                pcl.CreateDocument()
                pcl.ShowPreviewDialog()
                pcl.PrintingSystem.Dispose()
                pcl.Dispose()

            Catch ex As Exception
                MsgBox("Erro: " & ex.Message)
            End Try
            Cursor.Current = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Prints GridControl2, the composite list, titled "Produtos Compostos". It follows the same
    ''' steps as ImprimeProdutos, with a top margin of 100 instead of 110.
    ''' </summary>
    Sub ImprimeCompostos()
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Exit Sub
        Else
            Cursor.Current = Cursors.WaitCursor
            Dim headerFooter As PageHeaderFooter
            Dim footerArea As PageFooterArea
            Dim gr As BrickGraphics

            Try
                Dim pcl As New DevExpress.XtraPrinting.PrintableComponentLink(New PrintingSystem)
                pcl.Component = Me.GridControl2

                FuncoesDados.TituloRelatorio = "Produtos Compostos"
                AddHandler pcl.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea
                footerArea = New PageFooterArea
                footerArea.Content.Add("Página [Page #] of [Pages #]")
                footerArea.LineAlignment = BrickAlignment.Near
                headerFooter = New PageHeaderFooter(Nothing, footerArea)
                FuncoesDados.Figura = CType(PictureBox1.Image, Bitmap)
                pcl.PageHeaderFooter = headerFooter

                pcl.Margins.Bottom = 70
                pcl.Margins.Top = 100
                pcl.CreateDocument()
                pcl.ShowPreviewDialog()
                pcl.PrintingSystem.Dispose()
                pcl.Dispose()

            Catch ex As Exception
                MsgBox("Erro: " & ex.Message)
            End Try
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        MarcaDesmarca()
    End Sub

    Public Sub MarcaDesmarca()
        Dim i As Integer
        For i = 0 To Me.GridView5.DataRowCount - 1
            Me.GridView5.SetRowCellValue(i, "Marcar", Me.MarcarTodos)
        Next
        If Me.MarcarTodos = True Then
            Me.btMarcarTodos.Text = "Desmarcar todos"
            Me.MarcarTodos = False
        Else
            Me.btMarcarTodos.Text = "Marcar todos"
            Me.MarcarTodos = True
        End If
    End Sub

    Private Sub PowerButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportar.Click

    End Sub

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click

    End Sub

    ''' <summary>
    ''' The row count is checked on GridView1, and GridControl2 is exported to Excel. Any export
    ''' exception is swallowed, and only the cursor is reset.
    ''' </summary>
    Private Sub PbMenuExportaExcelComissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcelComissoes.Click
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Exit Sub

        End If

        Try
            FuncoesDados.ExportaRelatoriosExcel(Me.GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosComposicoes.xls", _
                 "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' No empty-grid check runs here. The component grid is exported as it stands, and errors only
    ''' reset the cursor.
    ''' </summary>
    Private Sub PbMenuExportaExcelProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcelProdutos.Click
        Try
            FuncoesDados.ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosCompostos.xls", _
                 "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarHtmlComissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtmlComissoes.Click
        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Exit Sub

        End If

        Try
            FuncoesDados.ExportaRelatoriosHTML(Me.GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosCompostos.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PbMenuExportarTXTComissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXTComissoes.Click

        If Me.GridView1.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Exit Sub

        End If

        Try
            FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosCompostos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub PbMenuExportarTXTProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXTProdutos.Click

        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Exit Sub

        End If

        Try
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosComposicoes.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub PbMenuExportarHtmlProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtmlProdutos.Click

        If Me.GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, FuncoesDados.UsarCLS.paf_nome)
            Exit Sub

        End If

        Try
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosProdutosComposicoes.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimeProdutos.Click
        ImprimeProdutos()
    End Sub

    ''' <summary>
    ''' Loads every composition of the selected store without needing a focused composite.
    ''' </summary>
    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSelecionaProdutosTodosAtendentes.Click
        CarregaProdutos(False)
    End Sub
    Private Sub txtDataInicio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PowerButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton7.Click

    End Sub

    ''' <summary>
    ''' A right click toggles the store groups. ExpandirLojas records the last action, so clicks
    ''' alternate between collapsing and expanding all groups.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = MouseButtons.Right Then

                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    Me.GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
