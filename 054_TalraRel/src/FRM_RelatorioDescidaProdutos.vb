' Windows Forms report screen that totals product quantities for a date range and a set of stores,
' with two extra columns showing each quantity raised by a user-given percentage. PageLoad
' prepares the screen while CarregandoTela is True, which stops the checkbox handlers from
' regrouping the grid halfway through setup. Filtrar checks the inputs, builds the store filter,
' runs the report command and loads GridControl1. ConfiguraColunas regroups GridView2 by store,
' supplier, group and subgroup, following the checkboxes. The print and export buttons all read
' the rows already loaded into GridView2.
Option Strict Off
Option Explicit On
Imports Controles.FuncoesPrograma
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_RelatorioDescidaProdutos

    ''' <summary>
    ''' Holds the value the next MarcaDesmarca call writes to every store row. It flips after each
    ''' call, so the button alternates between checking and unchecking.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store list groups are expanded, so a right click on GridView5 can toggle
    ''' them. It starts True, so the first right click collapses them.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True

    ''' <summary>
    ''' Store filter built by Filtrar with the "C." table prefix, for example "(C.Loja =1 or C.Loja
    ''' =3)".
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    ''' <summary>
    ''' Same filter as SelecaoLojasC with every "C." removed. This is the form passed to the report
    ''' command.
    ''' </summary>
    Dim SelecaoLojas As String = ""

    ''' <summary>
    ''' While True, ConfiguraColunas returns at once. This keeps the Checked assignments made during
    ''' PageLoad from regrouping and clearing the grid.
    ''' </summary>
    Dim CarregandoTela As Boolean = True

    ''' <summary>
    ''' Makes the first-paint focus in the Paint handler happen only once.
    ''' </summary>
    Dim FocoInicialDefinido As Boolean = False

    ''' <summary>
    ''' Registers the custom skin assembly, then runs PageLoad. If PageLoad returns False, including
    ''' when it catches an error, the form closes before it is shown.
    ''' </summary>
    Private Sub FRM_RelatorioDescidaProdutos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            'passou informando as mensagenes'
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the form for single-store or multi-store use, then applies the initial grouping.
    ''' Returns True only if every step ran; a caught exception is logged and leaves the default
    ''' False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comissoes"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store licence, the store column is the first grouping level and the
            ' store list grid is filled. Otherwise the store checkbox and the store panel are
            ' hidden, and Filtrar uses the configured store instead.
            If Licenca_Multilojas Then
                ColLoja.GroupIndex = 0
                ColLoja.Visible = True
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                ColLoja.GroupIndex = -1
                ColLoja.Visible = False
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            ChkFornecedor.Checked = False
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            MarcaDesmarca()

            ' The flag must be cleared before ConfiguraColunas, or that call would return without
            ' grouping anything.
            CarregandoTela = False

            ConfiguraColunas()

            Me.Cursor = Cursors.Default

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Clears the flag even when setup fails, so the checkboxes still regroup the grid
            ' afterwards.
            CarregandoTela = False
        End Try

    End Function

    Private Sub LimpaCampos()

        Try
            ' Converting the short date text back with CDate drops the time part, so both date
            ' pickers start at today's midnight.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)

            txtDataFim.DateTime = CDate(Now.ToShortDateString)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only after the grid has loaded. Failed validation, a failed load or an
    ''' exception leaves the default False, and the click handler ignores the result.
    ''' </summary>
    Private Function Filtrar() As Boolean

        ' The outer Try exists only for its Finally. It hides the wait label and resets the cursor
        ' on every exit, including the early Exit Function after date or store validation.
        Try

            Try

                Me.Cursor = Cursors.WaitCursor


                'verifica data'
                If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                    txtDataInicio.Focus()
                    Exit Function
                End If

                ' Blank percentages become "0", so the column captions read "0 %" and crtNumero
                ' gets a numeric string.
                If txtPercentual1.Text.Trim = "" Then txtPercentual1.Text = "0"
                If txtPercentual2.Text.Trim = "" Then txtPercentual2.Text = "0"

                ' The captions echo the entered values, for example 15 gives a column titled "15
                ' %".
                ColPercentual1.Caption = txtPercentual1.Text.Trim & " %"
                ColPercentual2.Caption = txtPercentual2.Text.Trim & " %"


                SelecaoLojasC = ""
                SelecaoLojas = ""

                If Licenca_Multilojas Then
                    ' Builds an OR chain from every store row whose Marcar cell displays
                    ' "Checked". With stores 1 and 3 checked this gives "(C.Loja =1 or C.Loja =3".
                    ' The closing parenthesis is added after the loop.
                    For i = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            If SelecaoLojasC = "" Then
                                SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            Else
                                SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            End If
                        End If
                    Next
                Else
                    SelecaoLojasC = "(C.Loja =" & ClasseFuncoesGerais.ConfigLoja
                End If

                'verifico lojas selecionadas'
                If SelecaoLojasC = "" Then
                    MontaMsgBox("Escolha uma loja !", 2, Config.paf_nome)
                    GridControlLojas.Focus()
                    Exit Function
                End If

                SelecaoLojasC = SelecaoLojasC & ")"

                ' Replace removes every "C." in the string. With the example above this yields
                ' "(Loja =1 or Loja =3)".
                SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()

                ' These shared date variables receive the database date format here.
                ' PrintRelatorio later sets them back to the raw text from the date boxes.
                arzDataUmRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
                arzDataDoisRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

                Dim vSelect_Sum As String
                vSelect_Sum = "[Código Produto], [Nome Produto], [Unidade], SUM(Quantidade) 'Quantidade', SUM(Quantidade * ([Preço Compra] / [Dividido por])) 'Valor'" & vbNewLine
                vSelect_Sum &= ", Sum(Quantidade) + ((Sum(Quantidade) / 100) * " & crtNumero(txtPercentual1.Text.Trim) & ") 'Percentual1'" & vbNewLine
                vSelect_Sum &= ", Sum(Quantidade) + ((Sum(Quantidade) / 100) * " & crtNumero(txtPercentual2.Text.Trim) & ") 'Percentual2'" & vbNewLine


                Dim vSelect_Grp As String

                vSelect_Grp = "[Código Produto], [Nome Produto], [Unidade]" & vbNewLine

                If chkLoja.Checked Then
                    vSelect_Sum &= ", Loja" & vbNewLine
                    vSelect_Grp &= ", Loja" & vbNewLine
                End If

                If ChkFornecedor.Checked Then
                    vSelect_Sum &= ", Fornecedor" & vbNewLine
                    vSelect_Grp &= ", Fornecedor" & vbNewLine
                End If

                If chkGrupo.Checked Then
                    vSelect_Sum &= ", Grupo" & vbNewLine
                    vSelect_Grp &= ", Grupo" & vbNewLine
                End If

                If chkSubgrupo.Checked Then
                    vSelect_Sum &= ", Subgrupo" & vbNewLine
                    vSelect_Grp &= ", Subgrupo" & vbNewLine
                End If

                Dim vSQL As String
                vSQL = "SELECT " & vSelect_Sum
                vSQL &= " FROM Produto (nolock) " & vbNewLine
                vSQL &= "WHERE Composto = 0 AND " & vbNewLine
                vSQL &= "[Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & vbNewLine
                vSQL &= " GROUP BY " & vSelect_Grp

                '--------------------------------------'
                'comando para gravar'

                vSQL = "EXEC [Proc_Rel_75_DescidaProduto] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & "," & crtBooleano(chkLoja.Checked) & "," & crtBooleano(ChkFornecedor.Checked) & "," & crtBooleano(chkGrupo.Checked) & "," & crtBooleano(chkSubgrupo.Checked) & "," & crtNumero(txtPercentual1.Text.Trim) & "," & crtNumero(txtPercentual2.Text.Trim) & ",'" & Replace(SelecaoLojas, "'", "''") & "'"

                ' The final command is an EXEC of the report procedure. It passes the two dates,
                ' the four grouping flags as crtBooleano values, both percentages and the store
                ' filter as a quoted string with any single quotes doubled. The command is written
                ' to a fixed text file before it runs.
                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", vSQL)

                '----------------------------------------------------------------------------'

                'carrego grid total'
                If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, vSQL, Config.TemWEB) Then
                    MontaMsgBox("Erro ao carregar os dados do relatório !", 3, Config.paf_nome)
                    Exit Function
                End If

                Me.Cursor = Cursors.Default

                lblAguarde.Visible = False


                ' An empty result only shows a notice and moves focus back to the start date. The
                ' function still returns True.
                If GridView2.DataRowCount = 0 Then
                    MontaMsgBox("Nenhum registro foi encontrado !", 2, Config.paf_nome)
                    txtDataInicio.Focus()
                End If

                Return True

            Catch ex As Exception
                ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            FechaTela()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form through FechaTela.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets both dates to today before closing the form.
    ''' </summary>
    Private Sub FechaTela()

        Try

            LimpaCampos()          'limpa campos'

            Me.Close()            'fecha a tela'

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Expands every group once regrouping ends, so rows under new groups are visible without extra
    ''' clicks.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try
            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Keeps the store list expanded after it is grouped. The right-click toggle in
    ''' GridView5_MouseDown can collapse it again.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            PrintRelatorio()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds a printable link around GridControl1, adds a page-number footer and 5-unit margins,
    ''' and shows the preview dialog. The dialog is modal, so the printing system and the link are
    ''' disposed only after the user closes it. Returns True on success; an empty grid or a caught
    ''' error leaves the default False.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If

            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            'carrego o Print do Grid'
            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            Link.Component = GridControl1
            TituloRelatorio = "Descida de Produtos"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            'configura o footer'
            Dim PageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea()
            ' "[Page #]" and "[Pages #]" are DevExpress printing placeholders, filled in with the
            ' current page and the page count.
            PageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim P_H_F As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooterArea1)

            Figura = PictureBox1.Image

            Link.PageHeaderFooter = P_H_F

            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Right = 5
            Link.Margins.Left = 5

            '--------------------------------------------'

            'carrego o relatorio'
            Link.CreateDocument()
            'visualiza o relatorio'
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Focus is set on the first paint rather than in Load. The flag stops later repaints from
    ''' pulling focus back to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioDescidaProdutos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try
            If Not FocoInicialDefinido Then
                FocoInicialDefinido = True
                txtDataInicio.Focus()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Writes the current MarcarTodos value into the Marcar cell of every store row, then flips the
    ''' flag. The button text then names the action the next click will take.
    ''' </summary>
    Private Sub MarcaDesmarca()

        Try

            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos Then
                btMarcarTodos.Text = "Desmarcar todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar todos"
                MarcarTodos = True
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shared by all four grouping checkboxes, so any of them changing rebuilds the grouping.
    ''' </summary>
    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkLoja.CheckedChanged
        Try
            ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GridView2 grouping in a fixed order: store, supplier, group, subgroup. Each checked
    ''' level gets the next index, so with only group and subgroup checked, Grupo gets 0 and
    ''' Subgrupo gets 1. Each grouped column is hidden again after grouping, and ShowGroupedColumns
    ''' is turned off, so grouping values appear only in the group rows.
    ''' </summary>
    Private Sub ConfiguraColunas()

        Try

            If CarregandoTela Then Exit Sub

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Removing the data source empties the grid on every checkbox change, so the user must
            ' run Filtrar again to see rows with the new grouping.
            GridControl1.DataSource = Nothing

            GridView2.ClearGrouping()

            Dim Contador As Integer = 0

            If chkLoja.Checked Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = Contador
                ColLoja.Group()
                ColLoja.Visible = False
                Contador = Contador + 1
            Else
                ColLoja.Visible = False
            End If

            If ChkFornecedor.Checked Then
                ColFornecedor.Visible = True
                ColFornecedor.GroupIndex = Contador
                ColFornecedor.Group()
                ColFornecedor.Visible = False
                Contador = Contador + 1
            Else
                ColFornecedor.Visible = False
            End If

            If chkGrupo.Checked Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = Contador
                ColGrupo.Group()
                ColGrupo.Visible = False
                Contador = Contador + 1
            Else
                ColGrupo.Visible = False
            End If

            If chkSubgrupo.Checked Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = Contador
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                Contador = Contador + 1
            Else
                ColSubgrupo.Visible = False
            End If

            GridView2.OptionsView.ShowGroupedColumns = False

            GridView2.RefreshData()

            Application.DoEvents()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Each export button refuses an empty grid, then passes the grid to a shared export helper
    ''' with a fixed default folder, file name and dialog filter. Excel export takes GridControl1;
    ''' the TXT and HTML exports take GridView2.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If


            'exporta
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioDescidaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If


            'exporta
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioDescidaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

            'exporta
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioDescidaProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click anywhere on the store list collapses all its groups if they are expanded, and
    ''' expands them otherwise.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
