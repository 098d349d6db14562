' Shows production movements for one or several stores, grouped and totalled by the options the
' user ticks. On load, PageLoad sets the default options and lays out the result grid. Every later
' option change rebuilds that layout through MarcandoGradeLoja and empties the data, so Filtrar
' has to run again. Filtrar checks the period, turns the ticked stores into a filter string and
' runs a stored procedure into GridControl1. It also stores the store and date labels
' (ArmazenaLojaExporta, ArmazenaDataExporta) that printing and the Excel and HTML exports later
' use for titles and file names. CarregandoTela keeps the layout from being rebuilt while the form
' is still loading.
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet.Configuracoes
Imports MenuPAF
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Stimulsoft.Controls
Imports Stimulsoft.Base
Imports Stimulsoft.Report
Imports Stimulsoft.Base.Drawing
Imports Stimulsoft.Report.Components
Imports Stimulsoft.Report.Dictionary
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views
Imports ClassesMisterChefNet.FuncoesDados
Imports TalraRel.FuncoesDados
Imports Util.Formatar
Imports MisterNetECF.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_Relatorio_Producao
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Registers the skin assembly before any setup, then closes the form if PageLoad reports
    ''' failure. Any other exception is swallowed, so the form stays open.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes. An exception shows and logs the message
    ''' and leaves the result False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try
            '########################
            'Carrega Informacoes
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Producao"
            ' Both values identify this screen and executable in error messages and logs raised
            ' later through ClasseFuncoesGerais.
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            '########################
            'LimpaTela
            LimpaTxtTela()
            '--
            Cursor = Cursors.WaitCursor
            'Controla a Data
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            '######################
            'Carrega Lojas

            If Licenca_Multilojas Then

                chkLoja.Visible = True
                chkLoja.Checked = True

                CarregaLojasRelatorios(GridControlLojas)

            Else

                chkLoja.Visible = False
                chkLoja.Checked = False

                OutlookPanelLojas.Visible = False

            End If
            '###########################################
            'Marca Opcoes de Filtro
            chkData.Checked = True
            chkOperador.Checked = False
            chkProducao.Checked = False
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True
            chkPrecoUn.Checked = True
            chkTotalizadorQtde.Checked = False
            chkTotalizadorValor.Checked = False
            '###########################################
            'Controla a Data
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            '######################################
            'Marca Desmarca Loja
            MarcaDesmarcaLoja()
            '--
            CarregandoTela = False
            '--
            'Marca Por Loja
            MarcandoGradeLoja()
            '--
            Cursor = Cursors.Default
            PageLoad = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Reset in Finally as well, so a failure during loading does not leave every later
            ' option change ignored.
            CarregandoTela = False
        End Try

    End Function

    ''' <summary>
    ''' Puts today's date in both period boxes. Going through the short date string drops the time
    ''' of day, so the period starts and ends on whole dates.
    ''' </summary>
    Private Sub LimpaTxtTela()

        Try

            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Loads the grid for the chosen period and stores. It returns True only after the data is
    ''' loaded and the columns are fitted. A failed period check, an empty store choice or a grid
    ''' load failure returns False early. The Finally block always hides the wait label and restores
    ''' the cursor.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False

        Try

            '#########################
            Dim ComandoSelect As String
            Dim i As Integer

            'Valida o Periodo
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            'Carrega Lojas
            SelecaoLojasC = ""
            SelecaoLojas = ""

            '######################
            'Carrega Lojas
            Cursor = Cursors.WaitCursor
            'Valida Lojas
            If Not Licenca_Multilojas Then

                ' The single configured store becomes an opened filter such as "(T.Loja = 5". The
                ' closing parenthesis is added further down, the same as in the multi-store
                ' branch.
                SelecaoLojasC = "(T.Loja = " & ClasseFuncoesGerais.ConfigLoja

                ' Store codes are padded to two digits for labels, so store 5 gives "LJ05".
                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")
                '--
            Else
                '--
                For i = 0 To GridView5.DataRowCount - 1
                    '--
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        '--
                        If SelecaoLojasC = "" Then

                            SelecaoLojasC = "(T.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")

                        Else
                            '--
                            SelecaoLojasC = SelecaoLojasC & " OR " & "T.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            '--
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                            '--
                        End If
                        '-
                    End If
                    '--
                Next i
                '--
            End If
            '--
            If SelecaoLojasC = "" Then
                '--
                MontaMsgBox("Escolha uma loja !", 2, Config.paf_nome)
                '--
                LimpaeFoco(GridControlLojas, False)
                '--
                Exit Function
                '--
            End If
            '--
            SelecaoLojasC = SelecaoLojasC & ")"
            '-----------------------------------------------------
            'Carrega as Datas
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            '###################
            'Data Exportacao
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            '################################
            'Carrega Selecao Lojas
            SelecaoLojas = Replace(SelecaoLojasC, "T.", "")
            '######################################
            'Carrega o Filtro
            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            '--
            Application.DoEvents()
            '--
            'Carrega os Parametros do Relatorio
            Dim ParamData1 As String = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            Dim ParamData2 As String = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            'Carrega o Filtro
            ComandoSelect = "SELECT "
            '--
            If chkLoja.Checked Then
                ComandoSelect = ComandoSelect & "T.Loja, "
            End If

            If chkProducao.Checked Then
                ComandoSelect = ComandoSelect & "T.[Código Transferencia], "
            End If

            If chkOperador.Checked Then
                ComandoSelect = ComandoSelect & "T.Operador, "
            End If

            If chkGrupo.Checked Then
                ComandoSelect = ComandoSelect & "E.Grupo, "
            End If

            If chkSubgrupo.Checked Then
                ComandoSelect = ComandoSelect & "E.Subgrupo, "
            End If

            If chkData.Checked Then
                ComandoSelect = ComandoSelect & "T.Data, "
            End If

            If chkPrecoUn.Checked Then
                ComandoSelect = ComandoSelect & "T.Preço, "
            End If

            ComandoSelect = ComandoSelect & "T.[Código Produto], E.[Nome Produto], E.[Unidade], "

            ComandoSelect = ComandoSelect & "SUM(T.Quantidade) 'Quantidade', "
            ComandoSelect = ComandoSelect & "SUM(T.Valor) 'Valor' "

            If ChkPerda.Checked Then
                ComandoSelect = ComandoSelect & ", " & "Sum(T.Perdas) 'Perdas', "
                ComandoSelect = ComandoSelect & "SUM(T.Quantidade) - Sum(T.Perdas) 'Diferença', "
                ComandoSelect = ComandoSelect & "SUM(T.Perdas * T.Preço) 'Valor Perda', "
                ComandoSelect = ComandoSelect & "SUM(T.Valor) - Sum(T.Perdas * T.Preço) 'Valor Diferença' "
            End If

            '####
            ComandoSelect = ComandoSelect & "FROM [Transferencia Estoques] T LEFT OUTER JOIN "
            ComandoSelect = ComandoSelect & "Estoque E ON T.[Código Produto] = E.[Código Produto] AND T.Loja = E.Loja "
            '--'######### 14/10/2013 - Processamento
            ComandoSelect = ComandoSelect & "WHERE T.Data >= " & ParamData1 & " AND T.Data <= " & ParamData2 & " AND " & _
                SelecaoLojasC & " AND T.Processamento = 1 "



            '--
            ComandoSelect = ComandoSelect & "GROUP BY "

            If chkLoja.Checked Then
                ComandoSelect = ComandoSelect & "T.Loja, "
            End If
            If chkProducao.Checked Then
                ComandoSelect = ComandoSelect & "T.[Código Transferencia], "
            End If
            If chkOperador.Checked Then
                ComandoSelect = ComandoSelect & "T.Operador, "
            End If
            If chkGrupo.Checked Then
                ComandoSelect = ComandoSelect & "E.Grupo, "
            End If
            If chkSubgrupo.Checked Then
                ComandoSelect = ComandoSelect & "E.Subgrupo, "
            End If
            If chkData.Checked Then
                ComandoSelect = ComandoSelect & "T.Data, "
            End If
            If chkPrecoUn.Checked Then
                ComandoSelect = ComandoSelect & "T.Preço, "
            End If

            ComandoSelect = ComandoSelect & "T.[Código Produto], E.[Nome Produto], E.[Unidade]"

            ' The command that actually runs is this stored procedure call. Its arguments are, in
            ' order: both dates, the loss flag, then the store, production, operator, group,
            ' subgroup, date and unit-price flags, and last the store filter passed as a quoted
            ' string.
            ComandoSelect = "EXEC [Proc_Rel_53_ProducaoPerdasProd] " & ParamData1 & "," & ParamData2 & "," & crtBooleano(ChkPerda.Checked) & "," & _
                            crtBooleano(chkLoja.Checked) & "," & _
                            crtBooleano(chkProducao.Checked) & "," & _
                            crtBooleano(chkOperador.Checked) & "," & _
                            crtBooleano(chkGrupo.Checked) & "," & _
                            crtBooleano(chkSubgrupo.Checked) & "," & _
                            crtBooleano(chkData.Checked) & "," & _
                            crtBooleano(chkPrecoUn.Checked) & ",'" & _
                            SelecaoLojasC & "'"
            '--
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoSelect)
            '--'Carrega a grade
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, ComandoSelect, Config.TemWEB) Then
                '--
                MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                '--
                Exit Function
                '--
            End If
            '--
            Cursor = Cursors.Default
            lblAguarde.Visible = False
            '--
            FrmEvento()

            ' An empty result is reported and focus returns to the start date, but the method
            ' still goes on and returns True.
            If GridView2.DataRowCount = 0 Then
                '--
                MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                '--
                LimpaeFoco(txtDataInicio, False)
            End If

            ' Loss mode adds four columns, so auto width is turned off to keep the fitted widths
            ' instead of squeezing every column into the view. MarcandoGradeLoja turns it back on
            ' whenever the options change.
            If ChkPerda.Checked Then
                GridView2.OptionsView.ColumnAutoWidth = False
            End If

            GridView2.BestFitColumns()
            '--
            FrmEvento()
            '--
            Filtrar = True
            '-------------------------
        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            '-------------------------
            lblAguarde.Visible = False
            Cursor = Cursors.Default
            '-------------------------
        End Try

    End Function

    ''' <summary>
    ''' Escape closes the form. No other key is handled.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            'somente o esc por enquanto..
            If e.KeyCode = Keys.Escape Then

                CloseFRM()
                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Expands every group after regrouping, so the rows are not hidden under collapsed group
    ''' headers.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result of Filtrar is ignored here, because Filtrar already shows its own
    ''' messages.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Keeps the store grid fully expanded whenever its grouping changes.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub


#Region " Imprime "

    ''' <summary>
    ''' Prints GridControl1 as it is currently grouped and laid out, through a DevExpress printable
    ''' component link shown in a preview dialog. It returns False when the grid is empty or an
    ''' exception occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean

        PrintRelatorio = False

        Try

            If GridView2.DataRowCount = 0 Then
                '--
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                '--
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            'Nova impressao
            Dim printingsystem1 As New DevExpress.XtraPrinting.PrintingSystem
            Dim PCL As New DevExpress.XtraPrinting.PrintableComponentLink(printingsystem1)

            PCL.Component = Me.GridControl1
            'Configura o Titulo
            If Not Licenca_Multilojas Then

                TituloRelatorio = "Producao"
                '--
            Else
                '--
                TituloRelatorio = "Producao" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
                '--
            End If

            ' TituloRelatorio and Figura are set before CreateDocument, which raises this marginal
            ' header event handled by FuncoesDados.Link_CreateInnerPageHeaderArea.
            AddHandler PCL.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim footerArea1 As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] and [Pages #] are the page number and the page count.
            footerArea1.Content.Add("Página [Page #] of [Pages #]")
            footerArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Only a footer area is supplied. The header side is left Nothing and is drawn by the
            ' marginal header handler instead.
            Dim pageHeaderFooter1 As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea1)
            Figura = PictureBox1.Image

            PCL.PageHeaderFooter = pageHeaderFooter1
            PCL.Margins.Bottom = 5
            PCL.Margins.Top = 5
            PCL.Margins.Left = 10
            PCL.Margins.Right = 10
            PCL.Landscape = True

            ' Generate the report document.
            PCL.CreateDocument()
            ' Show the PreviewForm.
            PCL.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so the link and the printing system are disposed only
            ' after the user closes the preview.
            PCL.Dispose()
            printingsystem1.Dispose()

            'Fim impressao

            PrintRelatorio = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

#End Region


    ''' <summary>
    ''' Paint fires many times. This flag makes the start date receive focus only on the first
    ''' paint.
    ''' </summary>
    Private FocoInicialDado As Boolean = False

    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FocoInicialDado Then Exit Sub
            FocoInicialDado = True
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each click flips between ticking and unticking every store. See MarcaDesmarcaLoja.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarcaLoja()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current ArmazenaMarcado value into every store row, then inverts it. The button
    ''' text always names the action the next click will perform.
    ''' </summary>
    Private Sub MarcaDesmarcaLoja()

        Try
            '--
            Dim i As Integer
            '--
            'Marca e Desmarca Todas lojas
            For i = 0 To GridView5.DataRowCount - 1
                '--
                GridView5.SetRowCellValue(i, "Marcar", ArmazenaMarcado)
                '--
            Next i
            '--
            If ArmazenaMarcado Then

                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
            '--
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A right click toggles all store groups between collapsed and expanded. ArmazenaExpandeLoja
    ''' remembers which one the next click does.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            '--
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                '-------
                If ArmazenaExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
                '-------
            End If
            '--
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every report option, including the totals and loss boxes, shares this handler. Any change
    ''' rebuilds the layout and clears the loaded data, so the user must filter again.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLoja.CheckedChanged, _
        chkOperador.CheckedChanged, chkProducao.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkData.CheckedChanged, chkPrecoUn.CheckedChanged, chkTotalizadorQtde.CheckedChanged, chkTotalizadorValor.CheckedChanged, ChkPerda.CheckedChanged
        Try
            MarcandoGradeLoja()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grouping, column order and group totals of GridView2 from the option boxes. It
    ''' does nothing while CarregandoTela is True. It removes the data source first, because the
    ''' grouping and columns no longer match the data loaded before.
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Try

            'controle grade
            Dim ContaGrupo As Integer
            Dim ContaColunas As Integer
            ' lojasMarcadas counts the checked stores in the store grid, and only when the store
            ' option is visible, that is, with a multi-store licence.
            Dim lojasMarcadas As Integer
            Dim i As Integer
            '--
            If CarregandoTela Then Exit Sub
            '-####################

            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            '--
            Application.DoEvents()
            '--
            GridControl1.DataSource = Nothing
            '--
            GridView2.ClearGrouping()
            'Remove totalizadores
            GridView2.GroupSummary.Clear()
            '--
            GridView2.OptionsView.ColumnAutoWidth = True
            '--
            lojasMarcadas = 0


            If chkLoja.Visible Then
                For i = 0 To (GridView5.DataRowCount - 1)
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        lojasMarcadas += 1
                    End If
                Next
            End If

            'Group Rows
            ContaGrupo = 0
            'Columns
            ContaColunas = 0

            'SubGroup Loja
            If chkLoja.Checked Then
                ' The column is shown briefly while it is grouped, then hidden, so it appears only
                ' as group rows and not as a data column.
                ColLoja.Visible = True
                'Controle grupo
                ColLoja.GroupIndex = ContaGrupo

                ColLoja.Group()

                ColLoja.Visible = False
                '--
                ContaGrupo = ContaGrupo + 1
            Else
                ColLoja.Visible = False
            End If


            If chkData.Checked Then
                ColData.Visible = True
                'Controle grupo
                ColData.GroupIndex = ContaGrupo

                ColData.Group()

                ColData.Visible = False
                '--
                ContaGrupo = ContaGrupo + 1
            Else
                ColData.Visible = False
            End If

            If chkOperador.Checked Then
                ColOperador.Visible = True
                'Controle grupo
                ColOperador.GroupIndex = ContaGrupo

                ColOperador.Group()

                ColOperador.Visible = False
                '--
                ContaGrupo = ContaGrupo + 1
            Else
                ColOperador.Visible = False
            End If


            If chkProducao.Checked Then
                ColProducao.Visible = True
                'Controle grupo
                ColProducao.GroupIndex = ContaGrupo

                ColProducao.Group()

                ColProducao.Visible = False
                '--
                ContaGrupo = ContaGrupo + 1
            Else
                ColProducao.Visible = False
            End If

            If chkGrupo.Checked Then
                ColGrupo.Visible = True
                'Controle grupo
                ColGrupo.GroupIndex = ContaGrupo

                ColGrupo.Group()

                ColGrupo.Visible = False
                '--
                ContaGrupo = ContaGrupo + 1
            Else
                ColGrupo.Visible = False
            End If


            If chkSubgrupo.Checked Then
                ColSubgrupo.Visible = True
                'Controle grupo
                ColSubgrupo.GroupIndex = ContaGrupo

                ColSubgrupo.Group()

                ColSubgrupo.Visible = False
                '--
                ContaGrupo = ContaGrupo + 1
            Else
                ColSubgrupo.Visible = False
            End If

            ' Data columns get consecutive positions. Code, product and quantity are always 0 to
            ' 2. With losses off and unit price on, unit is 3, price is 4 and value is 5. With
            ' losses on, loss and difference take 3 and 4, which pushes the later columns along.
            ColCodigo.VisibleIndex = ContaColunas
            ContaColunas = ContaColunas + 1

            ColProduto.VisibleIndex = ContaColunas
            ContaColunas = ContaColunas + 1

            ColQtdeSaida.VisibleIndex = ContaColunas
            ContaColunas = ContaColunas + 1

            'Perda e Diferenca
            If ChkPerda.Checked Then
                '--
                ColPerda.Visible = True
                ColPerda.VisibleIndex = ContaColunas
                ContaColunas = ContaColunas + 1

                ColDiferenca.Visible = True
                ColDiferenca.VisibleIndex = ContaColunas
                ContaColunas = ContaColunas + 1

            Else
                ColPerda.Visible = False
                ColDiferenca.Visible = False
            End If

            ColUnidade.VisibleIndex = ContaColunas
            ContaColunas = ContaColunas + 1

            If chkPrecoUn.Checked Then
                '--
                ColPreço.Visible = True
                ColPreço.VisibleIndex = ContaColunas
                ContaColunas = ContaColunas + 1
            Else
                ColPreço.Visible = False
            End If

            ColValor.VisibleIndex = ContaColunas
            ContaColunas = ContaColunas + 1

            'Valor Perda
            If ChkPerda.Checked Then
                '--
                ColValorPerda.Visible = True
                ColValorPerda.VisibleIndex = ContaColunas
                ContaColunas = ContaColunas + 1

                ColValorDiferenca.Visible = True
                ColValorDiferenca.VisibleIndex = ContaColunas
                ContaColunas = ContaColunas + 1

            Else
                ColValorPerda.Visible = False
                ColValorDiferenca.Visible = False
            End If
            '############################################
            'Totalizadores
            'chkTotalizadorQtde 
            If chkTotalizadorQtde.Checked Then

                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Quantidade", GridView2.Columns("Quantidade"), "{0:n4}")

                If ChkPerda.Checked Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Perdas", GridView2.Columns("Perdas"), "{0:n4}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Diferença", GridView2.Columns("Diferença"), "{0:n4}")
                End If

            End If
            '--
            'chkTotalizadorValor 
            If chkTotalizadorValor.Checked Then

                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")

                If ChkPerda.Checked Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Perda", GridView2.Columns("Valor Perda"), "{0:n2}")
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Diferença", GridView2.Columns("Valor Diferença"), "{0:n2}")
                End If


            End If
            '--
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()
            '--
            GridView2.BestFitColumns()
            '--
            Application.DoEvents()
            '--
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            '-------------------------
            lblAguarde.Visible = False
            Cursor = Cursors.Default
            '-------------------------
        End Try


    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            CloseFRM()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick

        Try
            PrintRelatorio()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Exports only when rows exist. The file name joins "RLTProducao", the date label and the
    ''' store label from the last Filtrar, for example "RLTProducaoDT…a…LJ01-03.xls".
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            '--
            If GridView2.DataRowCount > 0 Then
                '--
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTProducao" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
                '--
            Else
                '--
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                '--
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works like the Excel export, but takes GridView2 rather than GridControl1 and uses the .html
    ''' extension.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try
            If GridView2.DataRowCount > 0 Then
                '--
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTProducao" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
                '--
            Else
                '--
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                '--
            End If
        Catch ex As Exception
        End Try

    End Sub
End Class
