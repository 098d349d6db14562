' Runs a commission report form. On load it sets both date boxes to today, loads the store list
' when the multi-store license is on, and configures the grid columns. Filtrar checks the period,
' builds a store filter from the checked stores and fills the commission grid from a stored
' procedure. Selecting a row in GridView1, by double-click or keyboard navigation, runs a product
' query for that row's attendant and store and fills GridControl1. ComissaoPorDia carries the
' per-day choice of the last report into that product query. PrintProduto80Col previews
' GridControl1 with a title built from the sector checkboxes.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports Util.FileIO

Partial Public Class FRM_RelatorioComissoes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds ChkData.Checked as it was when the last report loaded successfully. CarregaProdutos
    ''' reads this value instead of the live checkbox, so it looks for a Data Caixa cell only when
    ''' the report grid actually has that column. It stays False until a report has loaded.
    ''' </summary>
    Private ComissaoPorDia As Boolean

#Region "Carrega Ficha"
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Registers the custom skin assembly before PageLoad runs, so the skin is available
            ' when the form's controls are set up.
            Call DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            ' PageLoad returns False when any step throws, and the form then closes instead of
            ' opening half-initialised.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            ' Shared error-context values are assigned before any other step of the load.
            FormularioProgramaErro = "Relatorio Comissoes"
            ExeProgramaErro = "Mister Chef Office"

            Call LimpaCampos()

            Me.Cursor = Cursors.WaitCursor

            ' The date boxes stay disabled while the store list loads, and are enabled again once
            ' the store branch has finished.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store license, the store grid is filled and ToNaLoja is run on its
            ' view. Without it, the store panel is hidden and the report later filters by
            ' ConfigLoja alone.
            If Licenca_Multilojas = True Then
                Call CarregaLojasRelatorios(GridControlLojas)
                Call ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            CarregandoTela = False

            Call ConfiguraColunas()

            Me.Cursor = Cursors.Default

            Return True

        Catch EX As Exception

            ' Errors are passed both to MontaMsgErro and to MontaInsertErro. PageLoad then returns
            ' False, which closes the form.
            Call MontaMsgErro(EX.Message, True)
            Call MontaInsertErro(EX.Message)

        Finally

            ' Resets the cursor on both success and failure, because the wait cursor is set
            ' partway through the Try.
            Me.Cursor = Cursors.Default

        End Try

    End Function

    Private Sub LimpaCampos()

        Try

            ' Assigns a short date string to a DateTime property, which VB converts back to a date
            ' with no time part. For example, loading at 14:30 sets both boxes to today at 00:00.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString

        Catch EX As Exception

        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            Call CarregaRelatorio()

        Catch EX As Exception

        End Try

    End Sub

    Private Function CarregaRelatorio() As Boolean

        CarregaRelatorio = False

        Dim i As Integer, LinhaComando As String, FiltroData As String

        Try

            ' An invalid period moves focus to the start date and returns False without querying
            ' anything.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            Call ConfiguraColunas()

            SelecaoLojasC = ""
            SelecaoLojas = ""

            If Licenca_Multilojas = True Then
                For i = 0 To GridView5.DataRowCount - 1
                    ' A store counts as selected when the Marcar cell displays "Checked". If
                    ' stores 1 and 3 are checked, this builds "(C.Loja =1 or C.Loja =3" and the
                    ' closing parenthesis is added below.
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & ConfigLoja
            End If

            ' No checked store leaves the filter empty, so the user is told to pick one and
            ' nothing runs. This check happens before the closing parenthesis is appended.
            If SelecaoLojasC = "" Then
                Call MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            SelecaoLojasC = SelecaoLojasC & ")"

            SelecaoLojas = "Loja = C.Loja"

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Converts the date box text with Formata_Data_Dados_ST before it is put into the
            ' command text. CarregaProdutos repeats this from the current boxes, so dates edited
            ' after filtering also change the product query.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            Dim ComSelects As String

            FiltroData = ""

            If ChkSalao.Checked = True Then
                SetorComissao = "Entrega = 0 AND Balcão = 0 AND "
                ComSelects = "C.Entrega = 0 AND C.Balcão = 0 AND "
            Else
                If ChkEntrega.Checked = True Then
                    SetorComissao = "Entrega = 1 AND "
                    ComSelects = "C.Entrega = 1 AND "
                Else
                    SetorComissao = ""
                End If
            End If

            LinhaComando = "SELECT C.[Código Vendedor], "

            If ChkData.Checked = True Then
                LinhaComando = LinhaComando & "C.[Data Caixa], "
                FiltroData = "[Data Caixa]=C.[Data Caixa] And "
            Else
                FiltroData = ""
            End If

            LinhaComando = LinhaComando & "[Nome Funcionário] 'Atendente', C.Loja, "

            Dim SelectPeriodo As String

            If chkPeriodo.Checked = False Then
                SelectPeriodo = ""
            Else
                LinhaComando = LinhaComando & "C.Período, "
                SelectPeriodo = " AND Período = C.Período"
            End If

            LinhaComando = LinhaComando & "(SELECT COUNT([Nº Cupom]) " & _
                                          "FROM [Comissões] " & _
                                          "WHERE " & FiltroData & SetorComissao & "[Código Vendedor] = C.[Código Vendedor] " & _
                                                  "AND Repique = 0 AND [Data Caixa] >= " & arzDataUmRelatorio & _
                                                  " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & _
                                                  SelecaoLojas & SelectPeriodo & ") 'Atendimentos', "

            LinhaComando = LinhaComando & "(SELECT SUM(Quantidade * Preço) * .1 " & _
                                          "FROM [Produto] " & _
                                          "WHERE " & FiltroData & SetorComissao & "Garçom = C.[Código Vendedor] AND [Cobrar Serviço] = 1 " & _
                                          "AND [Data Caixa] >= " & arzDataUmRelatorio & _
                                          " AND [Data Caixa] <= " & arzDataDoisRelatorio & _
                                          " AND " & SelecaoLojas & SelectPeriodo & ") 'Esperado', "

            LinhaComando = LinhaComando & "(SELECT SUM(Valor) " & _
                                          "FROM [Comissões] L " & _
                                          "WHERE " & FiltroData & SetorComissao & _
                                          "[Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 0 " & _
                                          "AND [Data Caixa]>= " & arzDataUmRelatorio & _
                                          " AND [Data Caixa] <= " & arzDataDoisRelatorio & _
                                          " AND " & SelecaoLojas & SelectPeriodo & ") 'Realizado', "

            LinhaComando = LinhaComando & "(SELECT SUM(Valor) " & _
                                          "FROM [Comissões] L " & _
                                          "WHERE " & FiltroData & SetorComissao & _
                                          "[Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 1 " & _
                                          "AND [Data Caixa]>= " & arzDataUmRelatorio & _
                                          " AND [Data Caixa] <= " & arzDataDoisRelatorio & _
                                          " AND " & SelecaoLojas & SelectPeriodo & ") 'Repique', "

            LinhaComando = LinhaComando & "(SELECT SUM(Valor) " & _
                                          "FROM [Comissões] L " & _
                                          "WHERE " & FiltroData & SetorComissao & _
                                          "[Código Vendedor] = C.[Código Vendedor] " & _
                                          "AND [Data Caixa] >= " & arzDataUmRelatorio & _
                                          " AND [Data Caixa] <= " & arzDataDoisRelatorio & _
                                          " AND " & SelecaoLojas & SelectPeriodo & ") 'Total', "

            LinhaComando = LinhaComando & "ISNULL((SELECT SUM(Valor) " & _
                                          "FROM [Comissões] L " & _
                                          "WHERE " & FiltroData & SetorComissao & _
                                          "[Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 0 " & _
                                          "AND [Data Caixa] >= " & arzDataUmRelatorio & _
                                          " AND [Data Caixa] <= " & arzDataDoisRelatorio & _
                                          " AND " & SelecaoLojas & SelectPeriodo & ") * (F.[Comissão]/100), 0) + " & _
                                          "ISNULL((SELECT SUM(Valor) " & _
                                          "FROM [Comissões] L " & _
                                          "WHERE " & FiltroData & SetorComissao & _
                                          "[Código Vendedor] = C.[Código Vendedor] AND L.[Repique] = 1 " & _
                                          "AND [Data Caixa] >= " & arzDataUmRelatorio & _
                                          " AND [Data Caixa] <= " & arzDataDoisRelatorio & _
                                          " AND " & SelecaoLojas & SelectPeriodo & ") * (F.[Repique]/100), 0) 'Receber', "

            LinhaComando = LinhaComando & "F.[Comissão], "

            LinhaComando = LinhaComando & "F.[Repique] 'Percentual Repique' "

            LinhaComando = LinhaComando & "FROM [Comissões] C "
            LinhaComando = LinhaComando & "LEFT OUTER JOIN [Funcionários] F "
            LinhaComando = LinhaComando & "ON C.[Código Vendedor] = F.[Código Funcionário] AND C.[Loja] = F.[Loja] "
            LinhaComando = LinhaComando & "WHERE " & ComSelects
            LinhaComando = LinhaComando & "C.[Data Caixa] >= " & arzDataUmRelatorio & _
                                          " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & _
                                          " AND " & SelecaoLojasC & " And C.[Retirada Balcão] = 0 "
            LinhaComando = LinhaComando & "GROUP BY C.[Código Vendedor], "
            If ChkData.Checked = True Then LinhaComando = LinhaComando & " [Data Caixa], "
            LinhaComando = LinhaComando & " [Nome Funcionário], F.[Comissão], C.[Loja], F.[Repique]"
            If chkPeriodo.Checked Then
                LinhaComando = LinhaComando & ", C.Período"
            End If

            ' Builds a stored-procedure call with the two formatted dates, five checkbox flags
            ' passed through crtBooleano, and the store filter. The filter goes inside single
            ' quotes as one string argument, for example '(C.Loja =1 or C.Loja =3)'.
            LinhaComando = "EXEC [Proc_Rel_2_ComissoesPeriodo] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & "," & _
                           crtBooleano(ChkSalao.Checked) & "," & crtBooleano(ChkEntrega.Checked) & "," & crtBooleano(ChkData.Checked) & "," & _
                           crtBooleano(chkPeriodo.Checked) & ",'" & SelecaoLojasC & "'," & crtBooleano(chkAtendenteAgente.Checked)

            ' GravaArquivoTexto gets the same fixed path in CarregaProdutos, with that method's
            ' product query.
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", LinhaComando)

            ' Fills GridControl2 from the command. A load failure shows a message and returns
            ' False before ComissaoPorDia is updated, so the previous per-day setting is kept.
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, LinhaComando, Config.TemWEB) = False Then
                Call MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                Exit Function
            End If

            ' Recorded only after a successful load, so the drill-down matches the grid that is on
            ' screen.
            ComissaoPorDia = ChkData.Checked

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result only shows a notice and moves focus to the start date. The method
            ' still returns True.
            If GridView1.DataRowCount = 0 Then
                Call MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                txtDataInicio.Focus()
            End If

            Return True

        Catch EX As Exception
            Call MontaMsgErro(EX.Message, True)
            Call MontaInsertErro(EX.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form from any control, through CloseFRM.
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch EX As Exception

        End Try
    End Sub

    Private Sub CloseFRM()

        Try

            Me.Close()

        Catch EX As Exception

        End Try

    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Groups in GridView1 open fully whenever grouping changes.
            GridView1.ExpandAllGroups()
        Catch EX As Exception

        End Try
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick

        Try
            ' A double-click loads the products of the focused attendant row.
            Call CarregaProdutos(True, False)
        Catch EX As Exception

        End Try

    End Sub

    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp
        Try
            ' Enter, Up, Down, Page Down (Keys.Next) and Page Up (Keys.Prior) each reload products
            ' for the newly focused row. Each reload asks the question about products without
            ' service again.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Prior Then
                Call CarregaProdutos(True, False)
                e.Handled = False
                Exit Sub
            End If
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Atendente True limits the query to the focused row's attendant and store. False uses every
    ''' checked store instead. SoProdutos does not change the query.
    ''' </summary>
    Private Function CarregaProdutos(ByVal Atendente As Boolean, ByVal SoProdutos As Boolean) As Boolean

        CarregaProdutos = False

        Try

            If Atendente = True Then
                ' Stops when the report grid is empty or when no data row is focused, for example
                ' when a group row is focused (negative handle). In both cases it returns False.
                If GridView1.DataRowCount = 0 Then
                    MsgBox("Sem dados de atendentes !", MsgBoxStyle.Information, Config.paf_nome)
                    Return CarregaProdutos
                End If
                If GridView1.FocusedRowHandle < 0 Then
                    Return CarregaProdutos
                End If
            End If

            ' The attendant code and store come from the focused report row.
            ' Formata_Numerico_Dados turns them into numeric text that is put straight into the
            ' SQL.
            Dim Codigo As String = Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Código Vendedor"))
            Dim Loja As String = Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja"))

            Dim Data As String = ""

            ' A day filter is taken only when the last report was per day. Otherwise Data stays
            ' empty and the date range from the boxes is used.
            If ComissaoPorDia = True Then
                Data = crtData(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Data Caixa"))
            End If

            ' This local copy shadows the shared SelecaoLojasC and is rebuilt the same way as in
            ' CarregaRelatorio. An unassigned String equals "" in VB, so the first checked store
            ' starts the list.
            Dim SelecaoLojasC As String
            Dim i As Integer, LinhaComando As String

            If Licenca_Multilojas = True Then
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
                SelecaoLojasC = "(C.Loja =" & ConfigLoja
            End If

            If SelecaoLojasC = "" Then
                Call MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            SelecaoLojasC = SelecaoLojasC & ")"

            LinhaComando = "SELECT C.[Código Produto], C.[Nome Produto], C.Garçom, [Nome Funcionário], SUM(C.Quantidade) 'Quantidade', "

            ' Values each row at Preço times Quantidade. When [1/3] is 1, the raw product is
            ' summed. Otherwise negative quantities count as 0 and ROUND with a non-zero third
            ' argument truncates to 2 decimals. For example, 3 × 1.335 = 4.005 gives 4.00 in that
            ' branch and 4.005 in the first.
            LinhaComando = LinhaComando & "(SUM(convert(DECIMAL(12, 5)," & _
                                                       "CASE [1/3] " & vbTab & _
                                                       "WHEN 1 THEN " & _
                                                       "convert(DECIMAL(12, 5),[Preço]) * Quantidade " & _
                                                       "ELSE " & _
                                                       "(round(convert(DECIMAL(12, 5), " & _
                                                                      "(CASE WHEN Quantidade < 0 THEN 0 ELSE Quantidade END * Preço " & _
                                                                      ")" & _
                                                               "), 2, 2)) " & _
                                                       "END))) 'Valor', "

            LinhaComando = LinhaComando & "C.Unidade, "

            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            ' Grupo, Subgrupo and Período are added to the select list here and to GROUP BY below
            ' under the same checkboxes, so the two lists stay consistent. C.Loja closes the
            ' select list without a trailing comma.
            If chkGrupo.Checked Then
                LinhaComando = LinhaComando & "C.Grupo, "
            End If
            If chkSubgrupo.Checked Then
                LinhaComando = LinhaComando & "C.Subgrupo, "
            End If
            If Me.chkPeriodo.Checked Then
                LinhaComando = LinhaComando & "C.Período, "
            End If
            LinhaComando = LinhaComando & "C.Loja "

            LinhaComando = LinhaComando & "FROM [Produto] C "
            LinhaComando = LinhaComando & "LEFT OUTER JOIN [Funcionários] "
            LinhaComando = LinhaComando & "ON C.Garçom = [Código Funcionário] AND C.Loja = Funcionários.Loja "

            ' Rows with zero or negative quantity are left out before grouping.
            LinhaComando = LinhaComando & "WHERE C.Quantidade > 0 "

            ' Matches products where the attendant appears either as Garçom or as
            ' CodigoAgenteTuristico.
            If Atendente = True Then
                LinhaComando = LinhaComando & " AND (C.Garçom = " & Codigo & " "
                LinhaComando = LinhaComando & " OR C.CodigoAgenteTuristico = " & Codigo & ") "

            End If

            ' Yes keeps every product. No adds the Cobrar Serviço = 1 condition. In both branches
            ' the date filter is either the single recorded day or the full range from the boxes.
            If MsgBox("Incluir produtos sem serviço ?", MsgBoxStyle.Question + vbYesNo, Config.paf_nome) = vbYes Then
                If ComissaoPorDia = True Then
                    LinhaComando = LinhaComando & " AND C.[Data Caixa] = " & Data
                Else
                    LinhaComando = LinhaComando & " AND C.[Data Caixa] >= " & arzDataUmRelatorio & _
                                                  " AND C.[Data Caixa] <= " & arzDataDoisRelatorio
                End If
            Else
                LinhaComando = LinhaComando & " AND C.[Cobrar Serviço] = 1 "
                If ComissaoPorDia = True Then
                    LinhaComando = LinhaComando & " AND C.[Data Caixa] = " & Data
                Else
                    LinhaComando = LinhaComando & " AND C.[Data Caixa] >= " & arzDataUmRelatorio & _
                                                  " AND C.[Data Caixa] <= " & arzDataDoisRelatorio
                End If
            End If


            ' An attendant drill-down uses only that row's store, even when more stores are
            ' checked.
            If Atendente = True Then
                LinhaComando = LinhaComando & " AND C.Loja = " & Loja
            Else
                LinhaComando = LinhaComando & " AND " & SelecaoLojasC
            End If

            LinhaComando = LinhaComando & " GROUP BY "
            LinhaComando = LinhaComando & "C.[Código Produto], C.[Nome Produto], C.Garçom, [Nome Funcionário], C.Loja, C.Unidade"

            If Me.chkPeriodo.Checked Then
                LinhaComando = LinhaComando & ", C.Período"
            End If

            If chkGrupo.Checked Then
                LinhaComando = LinhaComando & ", C.Grupo"
            End If
            If chkSubgrupo.Checked Then
                LinhaComando = LinhaComando & ", C.Subgrupo"
            End If

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", LinhaComando)

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Fills GridControl1. On failure the wait label and cursor are reset here, because the
            ' Finally block resets only the cursor.
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, LinhaComando, Config.TemWEB) = False Then
                CarregaProdutos = False
                lblAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Application.DoEvents()
                Exit Function
            End If

            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()

            Return True

        Catch EX As Exception
            Call MontaMsgErro(EX.Message, True)
            Call MontaInsertErro(EX.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try
            ' Grouping GridView2 leaves all its groups collapsed, unlike GridView1 and GridView5,
            ' which expand.
            GridView2.CollapseAllGroups()
        Catch EX As Exception

        End Try

    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping

        Try
            GridView5.ExpandAllGroups()
        Catch EX As Exception

        End Try

    End Sub

    Private Function PrintProduto80Col() As Boolean

        PrintProduto80Col = False

        Try

            ' Stops with a notice when GridView2 has no rows. The link below prints GridControl1.
            If GridView2.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            Link.Component = GridControl1

            TituloRelatorio = "Produtos por Atendente"

            ' Entrega takes precedence in the title. Salao is added only when Entrega is
            ' unchecked, and neither is added when both are unchecked.
            If ChkEntrega.Checked = True Then
                TituloRelatorio = TituloRelatorio & " - Entregas"
            Else
                If ChkSalao.Checked = True Then
                    TituloRelatorio = TituloRelatorio & " - Salao"
                End If
            End If

            ' Puts the raw box text into these shared fields. They hold SQL-formatted dates after
            ' CarregaRelatorio and CarregaProdutos, and this overwrites them before the header
            ' handler is attached.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' Link_CreateInnerPageHeaderArea is attached to the marginal header of this link.
            AddHandler Link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim pageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are replaced by the page number and the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim Versaorodape As DevExpress.XtraPrinting.PageHeaderFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            ' Figura is set from PictureBox1 before CreateDocument runs.
            Figura = CType(PictureBox1.Image, Bitmap)

            Link.PageHeaderFooter = Versaorodape
            Link.Margins.Bottom = 5
            Link.Margins.Top = 5
            Link.Margins.Left = 5
            Link.Margins.Right = 5
            ' The document is built and previewed modally. The printing system and link are
            ' disposed only after the preview dialog closes.
            Link.CreateDocument()
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            Return True

        Catch EX As Exception
            Call MontaMsgErro(EX.Message, True)
            Call MontaInsertErro(EX.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region

End Class
