' Runs a screen for recording the production of composite and processed products. The operator
' picks a date, an operation and a product, and each exit or loss entry is checked against the
' rows shown in GridView2. It is then appended to the first table of DataSet_Producao. For losses,
' ValidaPerdaPermitida leaves its totals in the shared TotalSaidas and totalPerdas fields, and
' AdicionaCodigo reads them right after the call. The listed grid can be previewed or printed with
' page numbers. A separate group of routines reads the latest SPED monthly inventory row, then
' waits on it or runs the Inventario_Mensal_SPED procedure, and rewrites its status when that
' fails.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Producao_Compostos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "TECLAS ATALHO"


    ''' <summary>
    ''' Escape resets the entry only when a product code has been typed; with an empty code the key
    ''' does nothing, and exceptions are shown in a message box.
    ''' </summary>
    Private Sub FRM_Producao_Compostos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                If txtCodigoProduto.Text.Trim = "" Then Exit Sub
                LimpaTextos()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "CARREGAR"

    ''' <summary>
    ''' Registers the DevExpress skin assembly, then closes the form at once when PageLoad reports
    ''' failure; any exception here is swallowed.
    ''' </summary>
    Private Sub FRM_Producao_Compostos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            If PageLoad() = False Then Me.Close() : Exit Sub
            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every step runs. An exception is shown and logged to the database
    ''' through ClasseFuncoesGerais, and the result stays False, which makes the Load handler close
    ''' the form. The wait cursor is restored in Finally on either path.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            'Load Error Handler
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Producao de Produtos"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef " & "Vendas"

            Me.Cursor = Cursors.WaitCursor

            'Limpa Campors
            LimpaTransferencia()

            ' With the multi-store licence the title also names the default store.
            If Licenca_Multilojas = True Then
                Me.Text = "Produção de Produtos Compostos e Processados - Loja: " & ComCLS.ConfigLojaPadraoTexto
            Else
                Me.Text = "Produção de Produtos Compostos e Processados"
            End If

            'Finaliza Load
            Return True

        Catch Excecao As Exception
            'Insere Mensagem
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Excecao.Message, True)

            'Insere Erro no banco
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Excecao.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function


    ''' <summary>
    ''' Clears only the item entry fields. txtCodigoProduto, txtUnidadeVenda and the header keep
    ''' their values, so a full reset goes through LimpaTransferencia instead.
    ''' </summary>
    Private Sub LimpaCampos()

        Try

            Me.txtQtdeTransferencia.Text = ""
            Me.txtNomeProduto.Text = ""
            Me.txtGrupo.Text = ""
            Me.txtSubgrupo.Text = ""
            Me.txtPrecoCompra.Text = ""
            Me.txtUnidadeCompra.Text = ""
            Me.txtFator.Text = ""

        Catch ex As Exception

            'Insere Mensagem
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)

            'Insere Erro no banco
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Errors while clearing or closing are ignored.
    ''' </summary>
    Private Sub FechaTela()

        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "LIMPAR"

    ''' <summary>
    ''' Full reset to the start state: header fields enabled, first operation chosen, grid unbound,
    ''' listed rows removed and focus on the date.
    ''' </summary>
    Private Sub LimpaTransferencia()

        Try

            'Limpa campos
            LimpaCampos()

            'Limpa Cabeçalho
            Me.txtCodigoInventario.Text = ""

            Me.txtData.Enabled = True
            Me.cboOperacao.Enabled = True

            ' Index 0 selects the first entry of cboOperacao; AdicionaCodigo treats only the text
            ' "Saída" as an exit and any other text as a loss.
            Me.cboOperacao.SelectedIndex = 0

            Me.GridControl1.Enabled = True

            Me.GridControl1.DataSource = Nothing

            Me.txtCodigoProduto.Text = ""

            ' The table is cleared only when the DataSet exists and holds a table, so a reset
            ' before any table is loaded does not fail.
            If DataSet_Producao Is Nothing = False AndAlso DataSet_Producao.Tables.Count > 0 Then
                DataSet_Producao.Tables(0).Clear()
            End If

            Me.txtData.Focus()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "GRID"

    ''' <summary>
    ''' Each time grouping ends all groups are expanded, so grouped rows stay visible rather than
    ''' collapsed.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "IMPRIMIR"

    ''' <summary>
    ''' Prints or previews GridControl1 through a new PrintableComponentLink. Returns True once the
    ''' document has been shown and the link and printing system disposed, and False on an empty
    ''' list or an error.
    ''' </summary>
    Private Function PrintProducaoProduto(ByVal Impresso As Boolean) As Boolean
        Dim HeaderBrickGr As DevExpress.XtraPrinting.BrickGraphics
        PrintProducaoProduto = False
        Try
            '
            'GRID GRAFico: GridControl1
            '

            If GridView2.DataRowCount = 0 Then
                ' An empty list warns and returns False before any printing object is created.
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Dim PCL As DevExpress.XtraPrinting.PrintableComponentLink
            PCL = New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            PCL.Component = GridControl1
            If Licenca_Multilojas = True Then
                ' Sets the shared report title before CreateDocument builds the pages.
                TituloRelatorio = "Produção de Produtos Loja: " & ClasseFuncoesGerais.ConfigLoja & " - " & ComCLS.ConfigLojaPadraoTexto
            Else
                TituloRelatorio = "Produção de Produtos"
            End If
            ' The inner page header is drawn by FuncoesDados.Link_CreateInnerPageHeaderArea during
            ' CreateDocument, so the handler has to be attached before that call.
            AddHandler PCL.CreateInnerPageHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea


            Dim PageFooter As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is replaced by the page number and [Pages #] by the page count.
            PageFooter.Content.Add("Página [Page #] of [Pages #]")
            PageFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim PageHeaderFooter As DevExpress.XtraPrinting.PageHeaderFooter =
                New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooter)

            Figura = PictureBox1.Image

            PCL.PageHeaderFooter = PageHeaderFooter
            PCL.Margins.Bottom = 70
            PCL.Margins.Top = 110
            PCL.Margins.Left = 10
            PCL.Margins.Right = 10
            PCL.Landscape = False
            PCL.PrintingSystem.ShowMarginsWarning = False
            PCL.CreateDocument()

            If Impresso = True Then
                ' The print dialog opens only when Impresso is True and a printer name has been
                ' chosen; in every other case the preview dialog is shown.
                If ImpressoraEscolhida = "" = False Then
                    PCL.PrintDlg()
                Else
                    PCL.ShowPreviewDialog()
                End If
            Else
                PCL.ShowPreviewDialog()
            End If

            ' The printing system is taken from the link before the link is disposed, so both can
            ' be disposed.
            Dim PS As DevExpress.XtraPrinting.PrintingSystem = PCL.PrintingSystem
            PCL.Dispose()
            PS.Dispose()

            PrintProducaoProduto = True

        Catch Excecao As Exception

            'Insere Mensagem
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Excecao.Message, True)

            'Insere Erro no banco
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Excecao.Message)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Sums Quantidade and Perdas over the GridView2 rows whose Código Produto matches and returns
    ''' exits minus losses as a string. Example: rows with (5 exit, 0 loss) and (0 exit, 2 loss) for
    ''' the product give TotalSaidas 5, totalPerdas 2 and "3". No matching rows give "0", and an
    ''' exception shows a message and returns Nothing.
    ''' </summary>
    Private Function ValidaPerdaPermitida(ByVal Codigo_Produto As String) As String

        Try

            ' Totals are reset on each call because AdicionaCodigo reads these fields right after
            ' this returns.
            TotalSaidas = 0
            totalPerdas = 0

            For i As Integer = 0 To Me.GridView2.DataRowCount() - 1

                If Me.GridView2.GetRowCellValue(i, "Código Produto") = Codigo_Produto Then
                    TotalSaidas = TotalSaidas + CDbl2(Me.GridView2.GetRowCellValue(i, "Quantidade"))
                    totalPerdas = totalPerdas + CDbl2(Me.GridView2.GetRowCellValue(i, "Perdas"))
                End If

            Next i


            ValidaPerdaPermitida = TotalSaidas - totalPerdas

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


#Region "BOTAO PARA FILTRAR ITENS DE ACORDO COM O SELECIONADO"

    Private Sub StiButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Filtrar()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAdicionar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Validates the entry, then calls AdicionaCodigo; the result is False on every path, so
    ''' callers cannot tell success from a stop.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try

            ' While txtData is enabled, CarregaProcessamentoData(False) must succeed before any
            ' item is accepted; a False result stops here without a message from this method.
            If txtData.Enabled = True Then
                If CarregaProcessamentoData(False) = False Then
                    Exit Function
                End If
            End If

            ' A quantity that CDblMister reads as zero is refused, and the field is cleared and
            ' focused for retyping.
            If CDblMister(txtQtdeTransferencia.Text) = 0 Then
                MsgBox("Digite a quantidade para produção !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtQtdeTransferencia, True)
                Exit Function
            End If

            ' A filled product name is the only check here that a product was chosen.
            If txtNomeProduto.Text = "" Then
                MsgBox("Escolha um produto para produção !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If


            AdicionaCodigo()

            Return False
        Catch Excecao As Exception
            'Insere Mensagem
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Excecao.Message, True)

            'Insere Erro no banco
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Excecao.Message)

        End Try
    End Function

    ''' <summary>
    ''' Routes the typed quantity into the exit or the loss value by the operation text. For losses
    ''' it first checks the amount against what is left of the product's listed exits, then appends
    ''' the row.
    ''' </summary>
    Private Sub AdicionaCodigo()
        Try
            Dim qtde_saida As String
            Dim qtde_perda As String
            Dim qtde_saida_perda As String

            ' Both start at "0", so whichever one is not used is stored as zero in the row.
            qtde_saida = 0
            qtde_perda = 0


            If Me.cboOperacao.Text = "Saída" Then
                qtde_saida = Me.txtQtdeTransferencia.Text.Trim
            Else
                qtde_perda = Me.txtQtdeTransferencia.Text
                ' Besides returning the remainder, ValidaPerdaPermitida refreshes TotalSaidas,
                ' which the next check reads.
                qtde_saida_perda = ValidaPerdaPermitida(Me.txtCodigoProduto.Text.Trim)

                ' A zero remainder with exits recorded means earlier losses used them all up; a
                ' zero remainder with no exits at all is caught by the next check. Both refuse the
                ' loss.
                If CDbl2(qtde_saida_perda) = 0 And CDbl2(TotalSaidas) > 0 Then
                    MsgBox("Produto não possui quantidade de saídas suficientes para lançar perdas !", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Sub
                End If

                If CDbl2(qtde_saida_perda) = 0 Then
                    MsgBox("Produto não possui saídas para lançar perdas !", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Sub
                End If

                ' Example: 5 exited and 2 lost leaves 3, so a loss of 4 is refused with a maximum
                ' of 3 and a loss of 3 is accepted. A negative remainder refuses any positive
                ' loss.
                If CDbl2(qtde_perda) > CDbl2(qtde_saida_perda) Then
                    MsgBox("Quantidade inválida para saída, permitido no máximo" & " (" & CDbl2(qtde_saida_perda) & ") " & Me.txtUnidadeVenda.Text & "(s) !", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Sub
                End If

            End If

            ' Only when the row is added are the product code cleared and focused for the next
            ' item; otherwise the entry stays for correction.
            If AdicionaItemLista(DataSet_Producao, Me.txtCodigoInventario.Text, Config.ConfigUsuarioNome, Me.txtData.Text, Me.txtCodigoProduto.Text, Me.txtNomeProduto.Text, Me.txtGrupo.Text, Me.txtSubgrupo.Text, Me.txtPrecoCompra.Text, Me.txtUnidadeVenda.Text, qtde_saida, qtde_perda, Me.txtFator.Text, chkProcessado.Checked) Then

                Me.txtCodigoProduto.Text = "" : Me.txtCodigoProduto.Focus()

            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Appends one row to the first table of DataSet_Producao, with Código Transferencia always
    ''' "0", Finalizado 0 and Loja taken from the configured store. Returns True once the row is
    ''' added; on error the message is shown and logged and nothing is added.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal DS As DataSet, ByVal CodigoTransferencia As String, ByVal Operador As String, ByVal Data As String, ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal GrupoProduto As String, ByVal SubgrupoProduto As String, ByVal PrecoCompra As String, ByVal UnidadeVenda As String, ByVal QuantidadeTransferencia As String, ByVal Perdas As String, ByVal Fator As String, ByVal arzProcessado As Boolean) As Boolean
        AdicionaItemLista = False
        Try

            ItemDataRow = DataSet_Producao.Tables(0).NewRow

            ItemDataRow("Código Transferencia") = "0"
            ItemDataRow("Operador") = Operador
            ItemDataRow("Data") = Data
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Grupo") = GrupoProduto
            ItemDataRow("Subgrupo") = SubgrupoProduto
            ' Preço is the unit price, the purchase price divided by the factor. Example: 12 / 6
            ' gives 2.
            ItemDataRow("Preço") = FuncoesDados.FormataPreco(CStr(CDblMister(PrecoCompra) / CDblMister(Fator)))
            ItemDataRow("Loja") = ClasseFuncoesGerais.ConfigLoja
            ItemDataRow("Unidade") = UnidadeVenda
            ItemDataRow("Quantidade") = QuantidadeTransferencia
            ItemDataRow("Perdas") = Perdas

            ' For exits Valor is unit price times quantity, e.g. 2 × 3 = 6; loss rows carry a
            ' value of 0.
            If Me.cboOperacao.Text = "Saída" Then
                ItemDataRow("Valor") = FormataPreco(CStr(CDbl2(CStr(CDbl2(PrecoCompra) / CDbl2(Fator))) * CDbl2(CStr(CDbl2(QuantidadeTransferencia)))))
            Else
                ItemDataRow("Valor") = FormataPreco(CStr(0))
            End If


            ItemDataRow("Processado") = arzProcessado
            ItemDataRow("Finalizado") = 0

            DataSet_Producao.Tables(0).Rows.Add(ItemDataRow)

            AdicionaItemLista = True

        Catch Excecao As Exception

            'Insere Mensagem
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(Excecao.Message, True)

            'Insere Erro no banco
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(Excecao.Message)
        End Try

    End Function

#End Region

#Region " VALIDA SE ESTA NO PERIODO DO INVENTARIO SPED "


    ''' <summary>
    ''' Decides whether the SPED monthly inventory for the previous month is in place, generating it
    ''' or waiting for it as needed. True means it is done or was just generated. False means it is
    ''' not yet due, it failed, or the status was not handled.
    ''' </summary>
    Private Function VerificaInventarioSPED() As Boolean

        Dim UltimoMes As Date
        Dim PrimeiroDia As Integer

        Try

            ' The reference is the first day of the previous month; in January it becomes December
            ' 1 of the previous year.
            If Date.Today.Month = 1 Then
                UltimoMes = New DateTime(Date.Today.Year - 1, 12, 1)
            Else
                UltimoMes = New DateTime(Date.Today.Year, Date.Today.Month - 1, 1)
            End If


            ' The result stays False unless a branch below sets it, so a status other than 0, 1 or
            ' 2 returns False.
            VerificaInventarioSPED = False
            PrimeiroDia = 0


            '' verificando o ultimo mes com inventario geradp para o o SPED

            UltimoDataInventarioSPED()

            ' A reference earlier than the previous month means last month's inventory has not
            ' been started. This includes the case with no row at all, since dataInventario then
            ' holds the Date default, which is earlier.
            If Me.dataInventario < UltimoMes Then

                ' verificando se já passou do horário que é permitido abrir esta tela 

                If RetornaHorarioInventarioSPED() > Date.Now Then
                    ' Before the configured start time the method returns False without generating
                    ' anything.
                    Exit Function
                End If

                ' verificando se ja comecou o processo de gerar o invetario SPED

                If Not RealizaInventarioSPED(UltimoMes, "N") Then

                    ' Reached when the procedure run with "N" fails. The month is then given
                    ' status 2 through AlteraStatusInventarioSPED; if a row for it exists, the
                    ' next check takes the status 2 branch and runs the procedure with "S".
                    MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    AlteraStatusInventarioSPED(UltimoMes, 2)
                    VerificaInventarioSPED = False
                    Exit Function

                End If

                VerificaInventarioSPED = True
                Exit Function

            Else
                'Esta no periodo de geração do inventário para o SPED, 

                '' status = 0 - Inventário para o SPED ja foi gerado para este mês; 
                If Me.statusInventario = 0 Then

                    VerificaInventarioSPED = True
                    Exit Function

                    '' status = 1 - Está sendo gerado o inventário para o mês, então não podemos fechar o caixa enquanto não acabar; 
                ElseIf Me.statusInventario = 1 Then

                    Me.lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                    Cursor = Cursors.WaitCursor
                    Me.lblAguarde.Visible = True

                    Application.DoEvents()

                    ' The wait runs on the UI thread and ends when the status cannot be re-read or is
                    ' not 1. UltimoDataInventarioSPED refreshes statusInventario once a
                    ' second. The label is shown by the DoEvents above, before the loop starts.
                    Do While Me.statusInventario = 1

                        If UltimoDataInventarioSPED() = Nothing Then Exit Do

                        Threading.Thread.Sleep(1000)

                    Loop

                    Me.lblAguarde.Visible = False
                    Cursor = Cursors.Default

                    VerificaInventarioSPED = True
                    Exit Function

                    '' status = 2 - Todos os caixas estão OK, portanto inventario pode ser iniciado;
                ElseIf Me.statusInventario = 2 Then

                    ' Status 2 runs the procedure with "S"; a failure writes status 2 again, so
                    ' the same path is taken on the next check.
                    If Not RealizaInventarioSPED(UltimoMes, "S") Then

                        MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(UltimoMes, 2)
                        VerificaInventarioSPED = False
                        Exit Function
                    End If

                    VerificaInventarioSPED = True

                End If

            End If

        Catch Excecao As Exception

            MsgBox(Excecao.Message)

        End Try

    End Function


    ''' <summary>
    ''' Copies the reference date and status of the most recent Invetario_SPED_Auxiliar row into the
    ''' dataInventario and statusInventario fields that VerificaInventarioSPED tests, and returns
    ''' that date. With no row, dataInventario is reset and the Date default returned while
    ''' statusInventario is kept. A failed query returns the default and changes neither field.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As Date

        Dim MySql As String
        Dim ds As DataSet


        Try
            MySql = "SELECT TOP 1 [Data_Referencia], STATUS FROM [Invetario_SPED_Auxiliar] ORDER BY [Data_Referencia] DESC"

            If ds Is Nothing = False Then ds.Dispose()
            If Not FuncoesDados.RetornaConsulta(ds, Config.ConexaoDados, MySql, False) Then Exit Function

            If ds.Tables(0).Rows.Count > 0 Then

                dataInventario = Convert.ToDateTime(ds.Tables(0).Rows(0)("Data_Referencia"))
                UltimoDataInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0)("Data_Referencia"))
                statusInventario = Convert.ToInt16(ds.Tables(0).Rows(0)("STATUS"))
            Else

                dataInventario = Nothing
                UltimoDataInventarioSPED = Nothing
            End If

            ds.Dispose()

        Catch Excecao As Exception

            MsgBox(Excecao.Message)

        End Try

    End Function

    ''' <summary>
    ''' Returns the configured SPED start time from the first row of Configurações Controles, or
    ''' 08:00 on today's date when there is no row, since Convert.ToDateTime of a time-only string
    ''' uses the current date. A failed query or error gives the Date default, which is never later
    ''' than now, so the caller goes on.
    ''' </summary>
    Private Function RetornaHorarioInventarioSPED() As Date
        Dim MySql As String
        Dim ds As DataSet

        Try

            MySql = "SELECT TOP 1 [hora_inicio_inventario_SPED] FROM [Configurações Controles]"

            If ds Is Nothing = False Then ds.Dispose()
            If Not FuncoesDados.RetornaConsulta(ds, Config.ConexaoDados, MySql, False) Then Exit Function

            If ds.Tables(0).Rows.Count > 0 Then

                RetornaHorarioInventarioSPED = Convert.ToDateTime(ds.Tables(0).Rows(0)("hora_inicio_inventario_SPED"))
            Else

                RetornaHorarioInventarioSPED = Convert.ToDateTime("08:00:00")
            End If

            ds.Dispose()

        Catch Excecao As Exception

            MsgBox(Excecao.Message)

        End Try

    End Function

    ''' <summary>
    ''' Writes the given status to the row whose Data_Referencia equals the date formatted by
    ''' C_dateCampo, rewriting Data_Referencia with its own value. Returns False when QueryExecuteBD
    ''' reports failure or an exception occurs, otherwise True.
    ''' </summary>
    Private Function AlteraStatusInventarioSPED(ByVal data As String, ByVal status As Integer) As Boolean

        Dim Str_Sql As String
        Dim dr As DataRow
        Dim ds As DataSet

        Try
            AlteraStatusInventarioSPED = True

            Str_Sql = "UPDATE [Invetario_SPED_Auxiliar] SET [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data) & ",  [Status] = " & status.ToString & " WHERE [Data_Referencia] = " & Util.Conversoes.Converters.C_dateCampo(data)
            If Not BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, Str_Sql, False, True, False) Then
                Return False
            End If

        Catch Excecao As Exception

            MsgBox(Excecao.Message)
            Return False

        End Try

    End Function


    ''' <summary>
    ''' Executes the Inventario_Mensal_SPED stored procedure with the reference date, the
    ''' one-character continua flag and the terminal number, showing the wait label meanwhile.
    ''' Returns True only when execution succeeds; an exception shows its message and returns False.
    ''' </summary>
    Private Function RealizaInventarioSPED(ByVal data_ref As String, ByVal continua As String) As Boolean

        Dim mysql As String

        Dim ds As DataSet

        Try

            Me.lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
            Cursor = Cursors.WaitCursor
            Me.lblAguarde.Visible = True
            ' DoEvents lets the label and cursor repaint before the blocking database call.
            Application.DoEvents()

            mysql = "Execute Inventario_Mensal_SPED "
            mysql = mysql & C_dateCampo(data_ref) & ", "
            mysql = mysql & C_strCampo(continua, False, 1, False) & ", "
            mysql = mysql & Config.CaixaNumero

            If Not BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, mysql, False, True, False) Then
                Return False
            End If

            Return True

        Catch Excecao As Exception

            MsgBox(Excecao.Message)

        Finally
            ' The label is hidden and the cursor restored on every path, success, failure or
            ' exception.
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try

    End Function


#End Region

End Class
