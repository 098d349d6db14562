' Lets an operator build a list of production entries for compound and processed products and then
' save it. Each entry is either an output ("Saída") or a loss, and a loss is allowed only against
' the output still open for the same product in the grid. Filtrar checks the input, AdicionaCodigo
' applies the loss rule, and AdicionaItemLista appends the row to table 0 of DataSet_Producao.
' GravaBD then stores every row whose transfer code is still "0" under one control number. The
' grid can also be printed or exported, and LimpaTransferencia resets the screen for a new list.
Partial Public Class FRM_Producao_Compostos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the pending entries in table 0. AdicionaItemLista appends rows, GravaBD saves and
    ''' stamps them, and LimpaTransferencia empties the rows but keeps the DataSet itself.
    ''' </summary>
    Dim DataSet_Producao As System.Data.DataSet
    ''' <summary>
    ''' Scratch row that AdicionaItemLista reuses for each new entry; it is only valid until that
    ''' entry is added to the table.
    ''' </summary>
    Dim ItemDataRow As System.Data.DataRow
    ''' <summary>
    ''' Output and loss totals that ValidaPerdaPermitida leaves behind, and AdicionaCodigo reads
    ''' them right after that call. They must be read only after ValidaPerdaPermitida has run for
    ''' the current product.
    ''' </summary>
    Dim TotalSaidas As Double
    Dim totalPerdas As Double

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Esc (key code 27) clears the product detail fields only when a product code has been typed.
    ''' The code itself stays, so the operator can correct it.
    ''' </summary>
    Private Sub FRM_Producao_Compostos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = 27 Then 'Esc
                If txtCodigoProduto.Text.Trim <> "" Then
                    LimpaTextos()
                End If
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        Finally
        End Try
    End Sub

#End Region

    Private Sub FRM_Producao_Compostos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' A failed PageLoad closes the form before the operator can use a half-set-up screen.
            If Not PageLoad() Then
                Me.Close()
            Else
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Sets up error reporting context, the window title and a clean entry state. It returns True
    ''' only when every step ran without an exception.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Rotina As String = "PageLoad"
        Dim Status As Boolean = False
        ' The routine, form and program names are recorded before any work, so the MontaMsgErro
        ' and MontaInsertErro calls in the catch run with this routine's context.
        UsarCLS.RotinaErro = Rotina
        Try
            UsarCLS.FormularioProgramaErro = "Producao de Produtos"
            UsarCLS.ExeProgramaErro = "TalraRel"
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Starts the form in the same cleared state used for a new production list.
            LimpaTransferencia()
            If Licenca_Multilojas Then
                Me.Text = "Produção de Produtos Compostos e Processados - Loja: " & UsarCLS.ConfigLojaPadraoTexto
            Else
                Me.Text = "Produção de Produtos Compostos e Processados"
            End If
            Status = True
        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
        Return Status
    End Function

    ''' <summary>
    ''' Clears the descriptive fields and the quantity. Unlike LimpaTextos, it leaves the unit of
    ''' sale, the processed checkbox and the product code untouched.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtQtdeTransferencia.Text = ""
            txtNomeProduto.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtPrecoCompra.Text = ""
            txtUnidadeCompra.Text = ""
            txtFator.Text = ""
        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
        End Try
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Confirmation is asked only when the grid has rows. DefaultButton2 makes "No" the
            ' default, so pressing Enter keeps the screen open.
            If GridView2.DataRowCount > 0 Then
                If MsgBox("Deseja encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Sub
            End If

            FechaTela()
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()

        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen for a new list. Blanking txtCodigoInventario makes the next GravaBD
    ''' generate a fresh control number, and the operation combo goes back to its first item.
    ''' </summary>
    Private Sub LimpaTransferencia()
        Try
            LimpaCampos()

            txtCodigoInventario.Text = ""

            txtData.Enabled = True

            cbOperacao.Enabled = True
            cbOperacao.SelectedIndex = 0


            GridControl1.Enabled = True
            GridControl1.DataSource = Nothing

            txtCodigoProduto.Text = ""

            If DataSet_Producao IsNot Nothing Then
                ' Clears the rows rather than replacing the DataSet, so the table's columns stay
                ' available for AdicionaItemLista.
                DataSet_Producao.Tables(0).Clear()
            End If

            txtData.Focus()

        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Keeps every group expanded after the operator regroups the grid, so no rows are
            ' hidden in collapsed groups.
            GridView2.ExpandAllGroups()
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    Private Sub PbMenuImprimeProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            PrintProducaoProduto(False)
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Builds a printable document from GridControl1 with a title header and a page-number footer.
    ''' When Impresso is True and a printer has been chosen it opens the print dialog; in every
    ''' other case it shows a preview. It returns True once the dialog has been shown.
    ''' </summary>
    Private Function PrintProducaoProduto(ByVal Impresso As Boolean) As Boolean
        Dim Rotina As String = "PrintProducaoProduto"
        Dim Status As Boolean = False
        UsarCLS.RotinaErro = Rotina
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Try
            End If

            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' A fresh PrintingSystem is created for each call and disposed together with the link
            ' after the dialog closes.
            Dim PcLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            PcLink.Component = GridControl1

            If Licenca_Multilojas Then
                ' TituloRelatorio and Figura are set before CreateDocument, which is when the page
                ' header area is built.
                TituloRelatorio = "Produção de Produtos Loja: " & UsarCLS.ConfigLoja & " - " & UsarCLS.ConfigLojaPadraoTexto
            Else
                TituloRelatorio = "Produção de Produtos"
            End If

            AddHandler PcLink.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea


            Dim footerArea As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is replaced with the current page number and [Pages #] with the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim pageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)

            Figura = PictureBox1.Image

            PcLink.PageHeaderFooter = pageHeaderFooter

            With PcLink
                .Margins.Bottom = 70
                .Margins.Top = 110
                .Margins.Left = 10
                .Margins.Right = 10
                .Landscape = False
                .PrintingSystem.ShowMarginsWarning = False
                .CreateDocument()
                If Impresso Then
                    If ImpressoraEscolhida <> "" Then
                        .PrintDlg()
                    Else
                        .ShowPreviewDialog()
                    End If
                Else
                    .ShowPreviewDialog()
                End If
                Status = True
            End With
            ' The PrintingSystem reference is taken before the link is disposed so that both
            ' objects can be released.
            Dim PS As DevExpress.XtraPrinting.PrintingSystem = PcLink.PrintingSystem
            PcLink.Dispose()
            PS.Dispose()

        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
        Return Status
    End Function

    Private Sub PbMenuExportarExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Try
            End If
            ' Exports go to a fixed folder and file name. Excel export takes the GridControl,
            ' while the TXT and HTML exports take the GridView.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "ProducaoProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Try
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "ProducaoProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Try
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "ProducaoProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the Quantidade and Perdas columns over the grid rows for the given product and
    ''' returns outputs minus losses as a string. Example: rows for product 10 with output 5 and a
    ''' loss of 2 give TotalSaidas 5, totalPerdas 2 and a return of "3".
    ''' </summary>
    Private Function ValidaPerdaPermitida(ByVal Codigo_Produto As String) As String
        Dim T As Integer
        Dim Retorno As String

        Try
            ' The shared totals are reset first so that a previous product's sums do not carry
            ' over.
            TotalSaidas = 0
            totalPerdas = 0

            For T = 0 To GridView2.DataRowCount - 1
                If GridView2.GetRowCellValue(T, "Código Produto") = Codigo_Produto Then
                    TotalSaidas += CDbl2(GridView2.GetRowCellValue(T, "Quantidade"))
                    totalPerdas += CDbl2(GridView2.GetRowCellValue(T, "Perdas"))
                End If
            Next T

            Retorno = (TotalSaidas - totalPerdas)

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Both buttons add an entry through the same Filtrar path.
    ''' </summary>
    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Filtrar()
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    Private Sub Botao_Adicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Botao_Adicionar.Click
        Try
            Filtrar()
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Checks that a non-zero quantity and a chosen product are present before handing off to
    ''' AdicionaCodigo. On a zero quantity it clears that field and focuses it.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Rotina As String = "Filtrar"
        Dim Status As Boolean = False
        UsarCLS.RotinaErro = Rotina
        Try
            ' CarregaProcessamentoData(False) runs only while the date field is still editable,
            ' and it runs before the input checks.
            If txtData.Enabled Then
                CarregaProcessamentoData(False)
            End If

            If CDblMister(txtQtdeTransferencia.Text) = 0 Then
                MsgBox("Digite a quantidade para produção !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, True)
                Exit Try
            End If

            If txtNomeProduto.Text = "" Then
                MsgBox("Escolha um produto para produção !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Try
            End If

            AdicionaCodigo()

            Status = False

        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
        End Try
        Return Status
    End Function

    ''' <summary>
    ''' An output puts the typed quantity in Quantidade and 0 in Perdas. Any other operation puts it
    ''' in Perdas and 0 in Quantidade, but only if it passes the balance checks.
    ''' </summary>
    Private Sub AdicionaCodigo()
        Dim Pressionado As Boolean
        Dim QtdeTransferenciaGravar As String = 0
        Dim Retorno As String
        Dim QtdeTotalPerdas As String = 0

        Try
            If cbOperacao.Text = "Saída" Then
                QtdeTransferenciaGravar = txtQtdeTransferencia.Text.Trim
            Else
                QtdeTotalPerdas = txtQtdeTransferencia.Text

                Retorno = ValidaPerdaPermitida(txtCodigoProduto.Text.Trim)
                ' A zero balance with existing outputs means the losses already use up every
                ' output. A zero balance with no outputs gets the separate "no outputs" message.
                If CDbl2(Retorno) = 0 And CDbl2(TotalSaidas) > 0 Then
                    MsgBox("Produto não possui quantidade de saídas suficientes para lançar perdas !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    Exit Sub
                End If

                If CDbl2(Retorno) = 0 Then
                    MsgBox("Produto não possui saídas para lançar perdas !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    Exit Sub
                End If

                ' The loss may not exceed the open balance. Example: outputs 5 and losses 2 leave
                ' 3, so a loss of 4 is refused with "no máximo (3)" while a loss of 3 is accepted.
                If CDbl2(QtdeTotalPerdas) > CDbl2(Retorno) Then
                    MsgBox("Quantidade inválida para saída, permitido no máximo (" & CDbl2(Retorno) & ") " & txtUnidadeVenda.Text & "(s) !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    Exit Sub
                End If
            End If


            Pressionado = AdicionaItemLista(DataSet_Producao, txtCodigoInventario.Text, UsarCLS.ConfigUsuarioNome, txtData.Text, txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, txtUnidadeVenda.Text, QtdeTransferenciaGravar, QtdeTotalPerdas, txtFator.Text, chkProcessado.Checked)

            ' The code field is cleared and refocused only when the row was actually added, so a
            ' failed add keeps the input for correction.
            If Pressionado Then
                txtCodigoProduto.Text = ""
                txtCodigoProduto.Focus()
            End If

        Catch ex As System.Exception

        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Builds one entry row in DataSet_Producao table 0 and returns True once it is added. The unit
    ''' price is purchase price divided by factor, and Valor is unit price times quantity for
    ''' outputs and 0 for losses. Example: price 12, factor 6 and quantity 3 give price 2 and Valor
    ''' 6.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal DS As System.Data.DataSet, ByVal CodigoTransferencia As String, ByVal Operador As String, ByVal Data As String, ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal GrupoProduto As String, ByVal SubgrupoProduto As String, ByVal PrecoCompra As String, ByVal UnidadeVenda As String, ByVal QuantidadeTransferencia As String, ByVal Perdas As String, ByVal Fator As String, ByVal arzProcessado As Boolean) As Boolean
        Dim Rotina As String = "AdicionaItemListaEstoque"
        Dim Status As Boolean = False
        UsarCLS.RotinaErro = Rotina
        Try
            ItemDataRow = DataSet_Producao.Tables(0).NewRow

            ' "0" marks the row as not yet saved. GravaBD inserts only such rows and then replaces
            ' the 0 with the control number.
            ItemDataRow.Item("Código Transferencia") = "0"
            ItemDataRow.Item("Operador") = Operador
            ItemDataRow.Item("Data") = Data
            ItemDataRow.Item("Código Produto") = CodigoProduto
            ItemDataRow.Item("Nome Produto") = NomeProduto
            ItemDataRow.Item("Grupo") = GrupoProduto
            ItemDataRow.Item("Subgrupo") = SubgrupoProduto
            ItemDataRow.Item("Preço") = FormataPreco(CDblMister(PrecoCompra) / CDblMister(Fator))
            ItemDataRow.Item("Loja") = UsarCLS.ConfigLoja
            ItemDataRow.Item("Unidade") = UnidadeVenda
            ItemDataRow.Item("Quantidade") = QuantidadeTransferencia
            ItemDataRow.Item("Perdas") = Perdas
            If cbOperacao.Text = "Saída" Then
                ItemDataRow.Item("Valor") = FormataPreco(CDbl2(CDbl2(PrecoCompra) / CDbl2(Fator)) * CDbl2(CDbl2(QuantidadeTransferencia)))
            Else
                ItemDataRow.Item("Valor") = FormataPreco(0)
            End If
            ItemDataRow.Item("Processado") = arzProcessado
            ' Every new entry starts with Finalizado set to 0.
            ItemDataRow.Item("Finalizado") = 0

            DataSet_Producao.Tables(0).Rows.Add(ItemDataRow)

            Status = True

        Catch ex As System.Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
        End Try
        Return Status
    End Function

    Private Sub PbMenugravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            ' Confirmation is asked only when the grid has rows. Saving still runs with an empty
            ' grid, and GravaBD then reports that nothing was added.
            If GridView2.DataRowCount > 0 Then
                If MsgBox("Gravar produção ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Sub
            End If

            If GravaBD() Then
                MsgBox("Produção salva com sucesso !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves every unsaved row under one control number, generating that number when the field is
    ''' blank. It stops at the first failed insert, then calls CarregaProcessamentoData(True). It
    ''' returns True only if all of these steps succeed.
    ''' </summary>
    Private Function GravaBD() As Boolean
        Dim Status As Boolean = False

        Try
            Dim CodigoProduto As String
            Dim CodigoTransferencia As String
            Dim Operador As String
            Dim Data As String
            Dim QuantidadeTransferencia As String
            Dim Perdas As String
            Dim NomeProduto As String
            Dim GrupoProduto As String
            Dim SubgrupoProduto As String
            Dim Preco As String
            Dim Valor As String
            Dim Loja As String
            Dim UnidadeVenda As String
            Dim Ok As Boolean
            Dim Processado As Boolean
            Dim Proces As Boolean
            Dim Itens As Integer

            Try
                If txtCodigoInventario.Text = "" Then
                    If Not GeraCodigoTransferencia() Then
                        MsgBox("Erro ao gerar nº de controle para essa saída !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                        Exit Try
                    End If
                End If

                Proces = False
                ' Puts grid focus on the first row before saving starts.
                GridView2.FocusedRowHandle = 0

                For Itens = 0 To DataSet_Producao.Tables(0).Rows.Count - 1
                    If CDbl2(DataSet_Producao.Tables(0).Rows(Itens).Item("Código Transferencia")) = 0 Then
                        Proces = True
                        CodigoTransferencia = txtCodigoInventario.Text
                        Operador = DataSet_Producao.Tables(0).Rows(Itens).Item("Operador")
                        Data = DataSet_Producao.Tables(0).Rows(Itens).Item("Data")
                        CodigoProduto = DataSet_Producao.Tables(0).Rows(Itens).Item("Código Produto")
                        NomeProduto = DataSet_Producao.Tables(0).Rows(Itens).Item("Nome Produto")
                        GrupoProduto = DataSet_Producao.Tables(0).Rows(Itens).Item("Grupo")
                        SubgrupoProduto = DataSet_Producao.Tables(0).Rows(Itens).Item("Subgrupo")
                        Preco = DataSet_Producao.Tables(0).Rows(Itens).Item("Preço")
                        Loja = DataSet_Producao.Tables(0).Rows(Itens).Item("Loja")
                        UnidadeVenda = DataSet_Producao.Tables(0).Rows(Itens).Item("Unidade")
                        QuantidadeTransferencia = DataSet_Producao.Tables(0).Rows(Itens).Item("Quantidade")
                        Perdas = DataSet_Producao.Tables(0).Rows(Itens).Item("Perdas")
                        Valor = DataSet_Producao.Tables(0).Rows(Itens).Item("Valor")
                        Processado = DataSet_Producao.Tables(0).Rows(Itens).Item("Processado")

                        Ok = InsereRegistroProduto(CodigoTransferencia, Operador, Data, CodigoProduto, NomeProduto, GrupoProduto, SubgrupoProduto, Preco, Loja, UnidadeVenda, QuantidadeTransferencia, Perdas, Valor, Processado)
                        If Not Ok Then
                            MsgBox("Erro ao gravar no banco o produto do código (" & CodigoProduto & ") !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                            Exit Try
                        End If
                        ' Each row is stamped only after its insert succeeds. A retry after a
                        ' mid-list failure therefore skips the rows already saved and inserts only
                        ' the rest.
                        DataSet_Producao.Tables(0).Rows(Itens).Item("Código Transferencia") = CodigoTransferencia
                    End If
                Next Itens

                ' Proces stays False when every row already carried a control number, so a second
                ' save with nothing new ends with this message.
                If Not Proces Then
                    MsgBox("Nenhum produto foi adicionado nesta produção !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Try
                End If

                ' Assigning Nothing to the Boolean leaves it False, so a failed reload reports
                ' failure without the success message.
                If Not CarregaProcessamentoData(True) Then Status = Nothing : Exit Try

                Status = True

                LimpaeFoco(txtCodigoProduto, True)
            Catch ex As System.Exception
                UsarCLS.MontaMsgErro(ex.Message, True)
                UsarCLS.MontaInsertErro(ex.Message)
            End Try

        Finally
            ' FrmEvento runs on every exit path, including an early Exit Try or a caught error.
            FrmEvento()
        End Try
        Return Status
    End Function

    ''' <summary>
    ''' Clears all product detail fields, including the unit of sale, and unchecks and disables the
    ''' processed checkbox. The product code stays in place and gets the focus.
    ''' </summary>
    Private Sub LimpaTextos()
        Try
            txtNomeProduto.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtPrecoCompra.Text = ""
            txtFator.Text = ""
            txtUnidadeCompra.Text = ""
            txtQtdeTransferencia.Text = ""
            txtUnidadeVenda.Text = ""
            chkProcessado.Checked = False
            chkProcessado.Enabled = False
            txtCodigoProduto.Focus()
        Catch ex As System.Exception
        Finally
        End Try
    End Sub

End Class
