' Drives a report of product quantities sold over a date and hour period. On load it sets default
' dates, loads the logo and the store list, and decides from the multi-store license whether the
' user picks stores. On filter it validates the period and the store selection, builds a grouped
' SQL query over the Produto table and loads the result into GridControl1 through
' CarregaGridTotalLocal. The store filter, period text and export tags go into shared variables
' (SelecaoLojaC, ArmazenaLojaExporta, arzDataUmFiltro and others), which the print routine later
' reads for its title and header. The Loja, Grupo and Data checkboxes control which columns appear
' in both the SELECT list and the GROUP BY list.
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid

Partial Public Class FRM_Relatorio_Produto_Vendido_Data
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Variaveis "

    ''' <summary>
    ''' Starts False and is never reset, so the Paint handler's focus step runs once per form
    ''' instance.
    ''' </summary>
    Private bFocoInicialFeito As Boolean = False

#End Region

#Region " Componentes "

    ''' <summary>
    ''' Registers the custom skin assembly before setup. If PageLoad returns False, which happens
    ''' whenever its Catch path runs, the form closes instead of staying half-initialized.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() Then
                Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result is ignored because CarregaRelatorio2 already shows its own message on
    ''' each failure path.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio2()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through CloseFRM, and Handled stays False so the key is not marked as
    ''' consumed.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-expands every group after the user regroups the result grid, so grouped rows are not left
    ''' collapsed.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does the same for the store grid, keeping every store row visible after grouping.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_RelatorioProdutosVendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' Runs on the first repaint only, so focus starts on the start date.
            If Not bFocoInicialFeito Then
                bFocoInicialFeito = True
                ' This is the same focus call used after validation failures, which send the user
                ' back to the start date.
                LimpaeFoco(txtDataInicio, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Disposes the bitmap that PageLoad copied from the logo file. Clearing Image afterwards stops
    ''' the PictureBox from drawing a disposed image while the form tears down.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosVendidos_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If PictureBox1.Image IsNot Nothing Then
                PictureBox1.Image.Dispose()
                PictureBox1.Image = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each click toggles between checking and clearing the stores, because TickMarcadoOuNao
    ''' applies arzMarcado and then flips it.
    ''' </summary>
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            TickMarcadoOuNao()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Metodos Privados "

    ''' <summary>
    ''' Returns True only if every setup step completes. Any exception is shown and logged through
    ''' MontaMsgErro and MontaInsertErro and leaves the result False, which makes the Load handler
    ''' close the form. The Finally block restores the cursor on both paths.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            FormularioProgramaErro = "Relatorio Total Refeicao Empregado por Data"
            ExeProgramaErro = "TalraRel"
            Cursor = Cursors.WaitCursor

            LimpaTxtTela()

            ' The logo is copied into a new Bitmap and the loaded Image is disposed at once, so
            ' the file is not held open while the form runs. A missing file just leaves the box
            ' empty.
            If IO.File.Exists(Config.Config_Geral_Logo_Caminho) Then
                Using imgLogo As Image = Image.FromFile(Config.Config_Geral_Logo_Caminho)
                    PictureBox1.Image = New Bitmap(imgLogo)
                End Using
            End If

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' With a multi-store license the store grid is filled and Loja grouping is on by
            ' default. Otherwise the store panel is hidden and the report filters on ConfigLoja
            ' alone.
            If Licenca_Multilojas Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If
            ChkData.Checked = True
            chkGrupo.Checked = True
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The value arzMarcado holds at this point decides whether the store rows start
            ' checked. The call then flips it so the button caption offers the opposite action.
            TickMarcadoOuNao()

            LoadFrm = False
            ConfiguraColuna()
            Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Defaults the period to the whole current day, from 00:00:00 to 23:59:59. Any error is only
    ''' captured in ex1.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Dim ex1 As Exception
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtHoraInicio.Time = "00:00:00"
            txtDataFim.DateTime = Now.ToShortDateString
            txtHoraFim.Time = "23:59:59"
        Catch ex As Exception
            ex1 = ex
        End Try
    End Sub

    ''' <summary>
    ''' Validates input and builds the store filter in the same way as CarregaRelatorio2. It then
    ''' runs Proc_Rel_61_TotalRefeicaoEmpregados with the period, the three checkbox flags and the
    ''' store filter text, and loads the returned table straight into GridControl1.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Try
            Dim sSql As String
            Dim rsRelEmprestimos As DataSet
            Dim i As Integer

            Try
                If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                    LimpaeFoco(txtDataInicio, False)
                    Exit Function
                End If

                If DateValue(txtDataInicio.Text) = DateValue(txtDataFim.Text) Then
                    If TimeValue(txtHoraInicio.Text) > TimeValue(txtHoraFim.Text) Then
                        ComCLS.MontaMsgBox("Hora Inicial menor que Hora Final !", CStr(2), Config.paf_nome)
                        Exit Function
                    End If
                End If

                SelecaoLojaC = ""
                SelecaoLoja = ""

                If Not Licenca_Multilojas Then
                    SelecaoLojaC &= "(P.Loja = " & ConfigLoja
                    ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")
                Else
                    For i = 0 To GridView5.DataRowCount - 1
                        If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            If SelecaoLojaC = "" Then
                                SelecaoLojaC &= "(P.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                                ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                            Else
                                SelecaoLojaC &= " OR P.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                                ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                            End If
                        End If
                    Next
                End If

                If SelecaoLojaC = "" Then
                    ComCLS.MontaMsgBox("Escolha alguma loja !", CStr(2), Config.paf_nome)
                    LimpaeFoco(GridControlLojas, False)
                    Exit Function
                Else
                    SelecaoLojaC &= ")"
                End If

                arzDataUmRelatorio = txtDataInicio.Text
                arzDataDoisRelatorio = txtDataFim.Text
                arzDataUmFiltro = txtDataInicio.Text
                arzDataDoisFiltro = txtDataFim.Text

                ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

                SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

                lblAguarde.Visible = True
                Cursor = Cursors.WaitCursor
                Application.DoEvents()

                Dim sDataInicioST As String = Util.Conversoes.Converters.Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, txtHoraInicio.Text)
                Dim sDataFimST As String = Util.Conversoes.Converters.Formata_DataRelatorios_Dados_ST(txtDataFim.Text, txtHoraFim.Text)

                sSql = "SELECT "

                If chkLoja.Checked = True Then
                    sSql &= "P.[Loja], "
                End If

                If chkGrupo.Checked = True Then
                    sSql &= "P.[Grupo], "
                End If

                If ChkData.Checked = True Then
                    sSql &= "P.[Data Caixa], "
                    sSql &= "DAY(P.[Data/Hora Venda]) 'Dia', "
                    sSql &= "MONTH(P.[Data/Hora Venda]) 'Mes', "
                    sSql &= "YEAR(P.[Data/Hora Venda]) 'Ano', "
                End If

                sSql &= "    C.[Nome Empresa], "
                sSql &= "    P.[Código Produto], "
                sSql &= "    P.[Nome Produto], "
                sSql &= "    SUM(P.Quantidade) 'Quantidade' "

                sSql &= "FROM "
                sSql &= "    [Produto] P LEFT OUTER JOIN"
                sSql &= vbTab & vbTab & "Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "

                sSql = sSql & "WHERE " & _
                "    P.[Data/Hora Venda] >= " & sDataInicioST & " AND P.[Data/Hora Venda] <= " & sDataFimST & " AND " & SelecaoLojaC & " AND P.[Composição] = 0 "

                sSql = sSql & "GROUP BY "

                If chkLoja.Checked = True Then
                    sSql &= "P.[Loja], "
                End If

                If ChkData.Checked = True Then
                    sSql &= "P.[Data Caixa], "
                    sSql &= "DAY(P.[Data/Hora Venda]), "
                    sSql &= "MONTH(P.[Data/Hora Venda]), "
                    sSql &= "YEAR(P.[Data/Hora Venda]), "
                End If

                If chkGrupo.Checked = True Then
                    sSql &= "P.[Grupo], "
                End If

                sSql &= "    C.[Nome Empresa], "
                sSql &= "    P.[Código Produto], "
                sSql &= "    P.[Nome Produto]"

                sSql = "EXEC [Proc_Rel_61_TotalRefeicaoEmpregados] " & sDataInicioST & "," & sDataFimST & "," & crtBooleano(chkLoja.Checked) & "," & crtBooleano(chkGrupo.Checked) & "," & crtBooleano(ChkData.Checked) & ",'" & SelecaoLojaC & "'"

                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", sSql)

                rsRelEmprestimos = New DataSet
                rsRelEmprestimos = ComCLS.RetornaDataSet(Config.ConexaoDados, sSql, False, True)

                ' For each row where Dia, Mes and Ano are all non-null, Data Caixa is rebuilt by
                ' joining them as day/month/year text and parsing it with CDate under the current
                ' culture. For example, 5, 3 and a year give "5/3/<year>".
                For i = 0 To rsRelEmprestimos.Tables(0).Rows.Count - 1
                    If Not IsDBNull(rsRelEmprestimos.Tables(0).Rows(i).Item("Dia")) And Not IsDBNull(rsRelEmprestimos.Tables(0).Rows(i).Item("Mes")) And Not IsDBNull(rsRelEmprestimos.Tables(0).Rows(i).Item("Ano")) Then
                        rsRelEmprestimos.Tables(0).Rows(i).Item("Data Caixa") = CDate(rsRelEmprestimos.Tables(0).Rows(i).Item("Dia") & "/" & rsRelEmprestimos.Tables(0).Rows(i).Item("Mes") & "/" & rsRelEmprestimos.Tables(0).Rows(i).Item("Ano"))
                    End If
                Next

                GridControl1.DataSource = rsRelEmprestimos.Tables(0)
                rsRelEmprestimos.Dispose()

                If GridView2.DataRowCount = 0 Then
                    ComCLS.MontaMsgBox("Nenhum registro encontrado !", CStr(1), Config.paf_nome)
                    LimpaeFoco(txtDataInicio, False)
                End If

                CarregaRelatorio = True
            Catch ex As Exception
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Returns True once the grid has loaded, even when the result is empty. It returns False on a
    ''' validation failure, a grid load error or an exception.
    ''' </summary>
    Private Function CarregaRelatorio2() As Boolean
        CarregaRelatorio2 = False
        Try
            Dim sSql As String
            Dim i As Integer

            Try
                ' If the period check fails, focus goes back to the start date and the function
                ' exits with False.
                If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                    LimpaeFoco(txtDataInicio, False)
                    Exit Function
                End If

                ' Hours are compared only when both dates are the same day, and across different
                ' days any pair of hours is accepted. For example, 18:00 to 06:00 on one day is
                ' refused, while 18:00 on day one to 06:00 on day two passes.
                If DateValue(txtDataInicio.Text) = DateValue(txtDataFim.Text) Then
                    If TimeValue(txtHoraInicio.Text) > TimeValue(txtHoraFim.Text) Then
                        ComCLS.MontaMsgBox("Hora Inicial menor que Hora Final !", CStr(2), Config.paf_nome)
                        Exit Function
                    End If
                End If

                SelecaoLojaC = ""
                SelecaoLoja = ""

                ' Single-store installs filter on ConfigLoja. Multi-store installs OR together
                ' every checked store row. For example, with stores 1 and 12 checked, SelecaoLojaC
                ' ends as "(P.Loja = 1 OR P.Loja = 12)" and ArmazenaLojaExporta as "LJ01-12".
                If Not Licenca_Multilojas Then
                    SelecaoLojaC &= "(P.Loja = " & ConfigLoja
                    ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")
                Else
                    For i = 0 To GridView5.DataRowCount - 1
                        ' The check state is read as display text, so a row counts only when its
                        ' Marcar cell displays exactly "Checked".
                        If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                            If SelecaoLojaC = "" Then
                                SelecaoLojaC &= "(P.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                                ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                            Else
                                SelecaoLojaC &= " OR P.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                                ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                            End If
                        End If
                    Next
                End If

                ' An empty filter means no store was checked, so focus moves to the store grid.
                ' The closing parenthesis is added only when a filter exists, which keeps the
                ' WHERE clause balanced.
                If SelecaoLojaC = "" Then
                    ComCLS.MontaMsgBox("Escolha alguma loja !", CStr(2), Config.paf_nome)
                    LimpaeFoco(GridControlLojas, False)
                    Exit Function
                Else
                    SelecaoLojaC &= ")"
                End If

                ' PrintRelatorioFRM later copies the Filtro pair into the Relatorio pair, so the
                ' printed header shows the period of the last run.
                arzDataUmRelatorio = txtDataInicio.Text
                arzDataDoisRelatorio = txtDataFim.Text
                arzDataUmFiltro = txtDataInicio.Text
                arzDataDoisFiltro = txtDataFim.Text

                ' Slashes are stripped from both dates, so dd/mm/yyyy text gives a tag of the form
                ' DTddmmyyyyaddmmyyyy.
                ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

                SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

                ' DoEvents lets the waiting label and cursor repaint before the query blocks the
                ' UI thread.
                lblAguarde.Visible = True
                Cursor = Cursors.WaitCursor
                Application.DoEvents()

                ' Date and hour text are merged into SQL literals. Both ends are inclusive (>= and
                ' <=), so the default end of 23:59:59 covers the whole last day.
                Dim sDataInicioST As String = Util.Conversoes.Converters.Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, txtHoraInicio.Text)
                Dim sDataFimST As String = Util.Conversoes.Converters.Formata_DataRelatorios_Dados_ST(txtDataFim.Text, txtHoraFim.Text)

                ' Each optional column is written with a trailing comma, so the fixed columns
                ' after it always complete the list. Every optional column added here is added to
                ' GROUP BY below under the same checkbox, which the aggregate query requires.
                sSql = "SELECT "

                If chkLoja.Checked = True Then
                    sSql &= "P.[Loja], "
                End If

                If chkGrupo.Checked = True Then
                    sSql &= "P.[Grupo], "
                End If

                If ChkData.Checked = True Then
                    ' The sale date is aliased as Data Caixa, the column name CarregaRelatorio
                    ' also fills.
                    sSql &= "P.[Data Venda] 'Data Caixa', "
                End If

                sSql &= "    C.[Nome Empresa], "
                sSql &= "    P.[Código Produto], "
                sSql &= "    P.[Nome Produto], "
                ' Quantities are summed per distinct combination of the chosen columns. For
                ' example, with only Grupo checked there is one row per group, company name and
                ' product.
                sSql &= "    SUM(P.Quantidade) 'Quantidade' "

                sSql &= "FROM "
                ' The LEFT OUTER JOIN keeps sales without a matching client. For those rows Nome
                ' Empresa is NULL, and they group together. A match needs both the client code and
                ' the client's store to agree.
                sSql &= "    [Produto] P LEFT OUTER JOIN"
                sSql &= vbTab & vbTab & "Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "

                ' Only rows with Composição = 0 are counted. The store filter arrives already
                ' wrapped in parentheses, so its OR terms cannot escape the AND chain.
                sSql = sSql & "WHERE " & _
                "    P.[Data/Hora Venda] >= " & sDataInicioST & " AND P.[Data/Hora Venda] <= " & sDataFimST & " AND " & SelecaoLojaC & " AND P.[Composição] = 0 "

                sSql = sSql & "GROUP BY "

                If chkLoja.Checked = True Then
                    sSql &= "P.[Loja], "
                End If

                If ChkData.Checked = True Then
                    sSql &= "P.[Data Venda], "
                End If

                If chkGrupo.Checked = True Then
                    sSql &= "P.[Grupo], "
                End If

                sSql &= "    C.[Nome Empresa], "
                sSql &= "    P.[Código Produto], "
                sSql &= "    P.[Nome Produto]"

                ' Writes the final SQL text to a file under C:\Ms\Misterchefnet before running it.
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", sSql)

                ' CarregaGridTotalLocal runs the query and fills GridControl1. If it returns
                ' False, the user sees an error and the function returns False.
                If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, sSql, Config.TemWEB) Then
                    ComCLS.MontaMsgBox("Erro ao carregar grade !", CStr(2), Config.paf_nome)
                    Exit Function
                End If

                Cursor = Cursors.Default

                lblAguarde.Visible = False

                ' An empty result is reported and focus returns to the start date, but the
                ' function still returns True.
                If GridView2.DataRowCount = 0 Then
                    ComCLS.MontaMsgBox("Nenhum registro encontrado !", CStr(1), Config.paf_nome)
                    LimpaeFoco(txtDataInicio, False)
                End If

                CarregaRelatorio2 = True

            Catch ex As Exception
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            End Try
        Finally
            ' Runs on every exit, including the early Exit Function paths, so the waiting label
            ' never stays visible.
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Previews GridControl1 as a printed grid and returns False if the grid has no rows. On a
    ''' multi-store license the title gets the store tag, where "LJ" becomes " Loja:". For example,
    ''' "LJ01-12" yields "Total Refeicao Empregado por Data Loja:01-12".
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try
            If GridView2.DataRowCount = 0 Then
                ComCLS.MontaMsgBox("Lista sem dados !", CStr(1), Config.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor

            '----------------------------------------------
            'RELATORIO EM MODELO GRID 
            '----------------------------------------------
            Dim printLink1 As New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            printLink1.Component = GridControl1
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Total Refeicao Empregado por Data"
            Else
                TituloRelatorio = "Total Refeicao Empregado por Data" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            arzDataUmRelatorio = arzDataUmFiltro
            arzDataDoisRelatorio = arzDataDoisFiltro
            ' The title, the period pair and Figura are all set before CreateDocument, which
            ' raises CreateMarginalHeaderArea into Link_CreateInnerPageHeaderArea.
            AddHandler printLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim footerArea As New PageFooterArea()
            ' XtraPrinting fills [Page #] with the page number and [Pages #] with the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Only the footer area is supplied, and the header slot is Nothing.
            Dim header As New PageHeaderFooter(Nothing, footerArea)
            Figura = PictureBox1.Image
            printLink1.PageHeaderFooter = header
            ' Margins of 5 on every side leave the grid most of the page width.
            printLink1.Margins.Bottom = 5
            printLink1.Margins.Top = 5
            printLink1.Margins.Right = 5
            printLink1.Margins.Left = 5
            printLink1.CreateDocument()
            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the preview window closes.
            printLink1.ShowPreviewDialog()
            printLink1.PrintingSystem.Dispose()
            printLink1.Dispose()
            PrintRelatorioFRM = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Writes the current arzMarcado to every store row's Marcar cell, then flips it and sets the
    ''' caption to the action the next click will perform. For example, with arzMarcado True every
    ''' row is checked, the caption becomes "Desmarca Todas" and arzMarcado becomes False. Errors
    ''' are shown in a message box.
    ''' </summary>
    Private Sub TickMarcadoOuNao()
        Dim i As Integer
        Dim eP As Exception
        Try
            For i = 0 To GridView5.DataRowCount - 1 Step 1
                GridView5.SetRowCellValue(i, "Marcar", arzMarcado)
            Next
            If arzMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                arzMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                arzMarcado = True
            End If
        Catch ex As Exception
            eP = ex
            MsgBox(eP.Message)
        End Try
    End Sub

#End Region

End Class
