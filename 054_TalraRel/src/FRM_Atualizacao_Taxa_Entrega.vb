''' <summary>
''' Lets the user review delivery fees per neighbourhood and change them in bulk, writing the new
''' values to both the CEP and Clientes tables. FiltraOnLine fills the grid from one of the two
''' tables, grouped by neighbourhood and fee, and shows the current fee twice: once as a reference
''' and once as an editable new value. The user can type new fees and run AtualizaTaxaEntrega, or
''' pick a fixed step from the menu. ColocaTaxaPadrao then adds or subtracts that step on every row
''' before calling the same routine. AtualizaTaxaEntrega validates the grid, clears the Atualizado
''' flag in both tables, then writes each changed fee by neighbourhood and sets the flag. It reloads
''' the grid and writes a text report of clients whose flag is still 0. The grid's contents are the
''' only state shared between these steps, so an update only has rows to work on after a load.
''' </summary>
Public Class FRM_Atualizacao_Taxa_Entrega
    ''' <summary>
    ''' True only until the first Paint, so the focus placement in the Paint handler runs once when
    ''' the form opens and never on later repaints.
    ''' </summary>
    Private AberturaTela As Boolean = True
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The skin assembly is registered outside the Try, so an exception here escapes Load
        ' instead of being swallowed.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            ' PageLoadFRM returns False only when one of its steps throws, and in that case the
            ' form closes itself.
            If Not PageLoadFRM() Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoadFRM() As Boolean
        ' Starts as False so that an exception caught below leaves the result False, which makes
        ' Load close the form.
        PageLoadFRM = False
        Try
            ' These are shared static values on the general functions class, so the last form to
            ' set them decides the context they hold.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Atualizacao de Taxa de Entrega"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            ' The grid opens empty; no query runs until the user filters, presses Enter or
            ' restores.
            LimpaTxtTela()

            FuncoesDados.LimpaeFoco(txtBuscaRapida, True)

            PageLoadFRM = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub LimpaTxtTela()
        Try
            ' Unbinding leaves DataRowCount at zero, which ColocaTaxaPadrao and
            ' AtualizaTaxaEntrega(False) treat as an empty grid and refuse to process.
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Expands every group again after the user regroups, so no rows stay hidden inside
            ' collapsed groups.
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
#Region " VALIDAÇÕES "
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyCode = Keys.Escape) Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Cadastro_Estoque_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' POSICIONA FOCO
            If AberturaTela Then
                If ClassesMisterChefNet.Configuracoes.Config.TemWEB Then
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Else
                    If GridView2.DataRowCount > 0 Then
                        FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                    Else
                        FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                    End If
                End If
            End If
            ' Cleared on the first paint whichever branch ran, so later repaints leave the focus
            ' wherever the user put it.
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Enter in the search box reruns the query with the text as typed.
            If (e.KeyCode = Keys.Enter) Then
                FiltraOnLine()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            FuncoesDados.LimpaeFoco(txtBuscaRapida, True)
            FiltraOnLine()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraOnLine()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the grid query and loads it, returning the loader's success. Example: three clients
    ''' in "Centro" with fee 5 give one row (Centro, 5, 5). If one of them had fee 6, "Centro" would
    ''' show as two rows, one for each fee.
    ''' </summary>
    Private Function FiltraOnLine() As Boolean
        FiltraOnLine = False
        Try

            ' Unbound before the load, so a failed load leaves the grid empty rather than showing
            ' the previous result.
            GridControl2.DataSource = Nothing

            Dim strsql As String
            ' The checkbox picks the source table. The fee column is [Taxa de Entrega] in CEP and
            ' [Taxa Entrega] in Clientes, but the aliases give the grid the same two column names
            ' either way, and the rest of the form relies on those names.
            If chkCEP.Checked Then
                strsql = "SELECT [Bairro], [Taxa de Entrega] 'Taxa de Entrega Atual', [Taxa de Entrega] 'Nova Taxa de Entrega' FROM [CEP] WHERE [Bairro] <> '' AND [Bairro] IS NOT NULL"
            Else
                strsql = "SELECT [Bairro], [Taxa Entrega] 'Taxa de Entrega Atual', [Taxa Entrega] 'Nova Taxa de Entrega' FROM [Clientes] WHERE [Bairro] <> '' AND [Bairro] IS NOT NULL"
            End If

            ' The search text is wrapped in % for a contains match, so typing "cen" matches any
            ' neighbourhood containing "cen". Formata_Texto_Dados turns it into the SQL literal.
            If txtBuscaRapida.Text <> "" Then
                If chkCEP.Checked Then
                    strsql = strsql & " AND [Bairro] LIKE " & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
                Else
                    strsql = strsql & " AND [Bairro] LIKE " & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
                End If
            End If

            ' Grouping on both neighbourhood and fee collapses identical records into one row, but
            ' leaves one row per distinct fee within the same neighbourhood.
            If chkCEP.Checked Then
                strsql = strsql & " GROUP BY [Bairro], [Taxa de Entrega]"
            Else
                strsql = strsql & " GROUP BY [Bairro], [Taxa Entrega]"
            End If

            If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, strsql, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                FiltraOnLine = True
            Else
                FiltraOnLine = False
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region
    Private Sub PbMenuAtualizarTaxa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Applies the grid's new fees to the database and reports clients left unchanged. Padrao is
    ''' True when ColocaTaxaPadrao calls it, because that caller has already checked for an empty
    ''' grid. The result is True only when every step, including the report file when one is needed,
    ''' succeeds.
    ''' </summary>
    Private Function AtualizaTaxaEntrega(ByVal Padrao As Boolean) As Boolean
        AtualizaTaxaEntrega = False
        Dim sql As String
        Dim dtsClientes As DataSet
        Dim ExisteClientes As Boolean
        Dim Cabec As String
        Dim Linha As Integer
        Try

            If Padrao = False Then
                If GridView2.DataRowCount = 0 Then
                    FuncoesDados.MontaMsgBox("Grade sem dados para ser atualizado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If

            ' Any answer other than No goes ahead with the update.
            If CDbl(FuncoesDados.MontaMsgBox("Atualizar a taxa de entrega para o novo valor ?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome)) = vbNo Then
                AtualizaTaxaEntrega = False
                Exit Function
            End If

            ' DoEvents lets the waiting label paint before the long-running work starts.
            Me.btnAguarde.Visible = True
            btnAguarde.Text = "Aguarde, atualizando taxa de entrega dos clientes..."
            Try
                Application.DoEvents()
            Catch ex As Exception
            End Try

            ' Commits any cell still being edited, so the values read below include the user's
            ' last keystrokes.
            If Not AtualizaLinhaGrade() Then
                AtualizaTaxaEntrega = False
                Exit Function
            End If

            ' Zero fees only need confirmation, but a negative fee aborts the whole update before
            ' anything is written.
            If Not VerificaTaxaZero() Then
                AtualizaTaxaEntrega = False
                Exit Function
            End If

            If Not VerificaTaxaMenorZero() Then
                AtualizaTaxaEntrega = False
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Resets the flag on every CEP and client record before the loop. Rows the loop
            ' changes get 1, so afterwards 0 marks exactly the records whose fee was not
            ' rewritten, and the client report depends on that.
            If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "UPDATE [CEP] SET [Atualizado] = 0", ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                FuncoesDados.MontaMsgBox("Erro ao atualizar taxa de entrega !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "UPDATE [Clientes] SET [Atualizado] = 0", ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                FuncoesDados.MontaMsgBox("Erro ao atualizar taxa de entrega !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            For Linha = 0 To GridView2.RowCount - 1

                Dim taxatual As Double = 0
                Dim taxanova As Double = 0

                ' An empty display text counts as 0. Example: current "5,00" and new "6,50"
                ' differ, so both tables are updated. Current "5,00" and new "5,00" are skipped,
                ' so those records keep flag 0 and appear in the report.
                If Not String.IsNullOrEmpty(GridView2.GetRowCellDisplayText(Linha, "Taxa de Entrega Atual")) Then
                    taxatual = CDbl(GridView2.GetRowCellDisplayText(Linha, "Taxa de Entrega Atual"))
                End If

                If Not String.IsNullOrEmpty(GridView2.GetRowCellDisplayText(Linha, "Nova Taxa de Entrega")) Then
                    taxanova = CDbl(GridView2.GetRowCellDisplayText(Linha, "Nova Taxa de Entrega"))
                End If

                If taxatual <> taxanova Then

                    ' The WHERE matches on neighbourhood only, so every record in that
                    ' neighbourhood takes the new fee whatever its old fee was. When a
                    ' neighbourhood appears on two grid rows, the last changed row in the loop
                    ' sets the final value. Single quotes in the name are doubled to keep the
                    ' literal intact.
                    sql = "UPDATE [CEP] SET [Taxa de Entrega] = " & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Linha, "Nova Taxa de Entrega")) & ", [Atualizado] = 1 WHERE [Bairro] = '" & Replace(GridView2.GetRowCellDisplayText(Linha, "Bairro"), "'", "''") & "'"
                    ' Any failed statement stops the loop. Statements already executed for earlier
                    ' rows stay applied.
                    If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sql, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                        AtualizaTaxaEntrega = False
                        Exit Function
                    End If

                    sql = "UPDATE [Clientes] SET [Taxa Entrega] = " & FuncoesDados.Formata_Numerico_Dados(GridView2.GetRowCellDisplayText(Linha, "Nova Taxa de Entrega")) & ", [Atualizado] = 1 WHERE [Bairro] = '" & Replace(GridView2.GetRowCellDisplayText(Linha, "Bairro"), "'", "''") & "'"
                    If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, sql, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                        AtualizaTaxaEntrega = False
                        Exit Function
                    End If

                End If

            Next Linha

            ' Reloads from whichever table the checkbox selects, so "Taxa de Entrega Atual" now
            ' shows the saved values.
            If Not FiltraOnLine() Then
                AtualizaTaxaEntrega = False
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            FuncoesDados.MontaMsgBox("Taxa de entrega atualizada !", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)

            btnAguarde.Text = "Aguarde, gerando arquivo de clientes nao atualizados..."
            Me.Cursor = Cursors.WaitCursor
            Try
                Application.DoEvents()
            Catch ex As Exception
            End Try

            dtsClientes = New DataSet()
            ' Clients still flagged 0 were not touched by the loop above, either because their
            ' neighbourhood's fee was unchanged or because their neighbourhood was not in the
            ' grid.
            dtsClientes = FuncoesDados.ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Código Cliente], [Nome Cliente], [Bairro], [Taxa Entrega], [Loja] FROM Clientes WHERE Atualizado = 0", ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

            ' The report is built as one string. Each record uses fixed widths of 13, 40, 30, 15
            ' and 10 characters for code, name, neighbourhood, fee and store, separated by 2, 2, 2
            ' and 1 spaces.
            Cabec = "Codigo         Cliente                                   Bairro                          Taxa de Entrega       Loja" & FuncoesDados.ComCLS.PulaLinhaImpressao

            ' When no client is left at 0, no file is written and no message is shown, and the
            ' function still succeeds.
            If dtsClientes.Tables(0).Rows.Count = 0 Then
                ExisteClientes = False
            Else
                ExisteClientes = True
                Cabec = Cabec & "===================================================================================================================" & FuncoesDados.ComCLS.PulaLinhaImpressao

                For Linha = 0 To dtsClientes.Tables(0).Rows.Count - 1

                    Cabec = Cabec & Util.Conversoes.Converters.Formata_Texto_Fixo(Convert.ToString(dtsClientes.Tables(0).Rows(Linha)("Código Cliente")), 13, 1)
                    Cabec = Cabec & Space(2) & Util.Conversoes.Converters.Formata_Texto_Fixo(Convert.ToString(dtsClientes.Tables(0).Rows(Linha)("Nome Cliente")), 40, 1)
                    Cabec = Cabec & Space(2) & Util.Conversoes.Converters.Formata_Texto_Fixo(Convert.ToString(dtsClientes.Tables(0).Rows(Linha)("Bairro")), 30, 1)
                    Cabec = Cabec & Space(2) & Util.Conversoes.Converters.Formata_Texto_Fixo(FuncoesDados.ComCLS.FormataPreco(Convert.ToString(dtsClientes.Tables(0).Rows(Linha)("Taxa Entrega"))), 15, 3)
                    Cabec = Cabec & Space(1) & Util.Conversoes.Converters.Formata_Texto_Fixo(Convert.ToString(dtsClientes.Tables(0).Rows(Linha)("Loja")), 10, 3)

                    Cabec = Cabec & FuncoesDados.ComCLS.PulaLinhaImpressao

                Next Linha
            End If

            Me.btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Try
                Application.DoEvents()
            Catch ex As Exception
            End Try

            If ExisteClientes Then
                ' The report goes to a fixed path on drive C, and the message tells the user where
                ' to find it.
                If Util.FileIO.GravaArquivoTexto("C:\Ms\MisterChefNet\AtualizaTaxaEntrega.txt", Cabec) Then
                    FuncoesDados.MontaMsgBox("Verifique os clientes que ficaram fora dessa atualização no arquivo C:\Ms\MisterChefNet\AtualizaTaxaEntrega.txt", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Else
                    FuncoesDados.ComCLS.MontaMsgBox("Erro ao salvar arquivo AtualizaTaxaEntrega.txt !", CStr(3), ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If

            AtualizaTaxaEntrega = True

        Catch ex As Exception
            ' The error is logged and the result stays False.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' Runs on every exit, including the early Exit Function paths after the waiting label
            ' was shown, so the label and cursor are always restored.
            Me.btnAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Moves focus through every row so that the grid leaves any row being edited. UpdateCurrentRow
    ''' then commits the last focused row and the summaries are recalculated. DoEvents on each step
    ''' lets the grid process the focus change before the next one. Returns False only when an
    ''' exception occurs.
    ''' </summary>
    Private Function AtualizaLinhaGrade() As Boolean
        AtualizaLinhaGrade = False
        Try
            Dim Linha As Integer
            For Linha = 0 To GridView2.RowCount - 1
                GridView2.FocusedRowHandle = Linha
                Application.DoEvents()
            Next Linha

            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()

            FuncoesDados.LimpaeFoco(txtBuscaRapida, False)

            AtualizaLinhaGrade = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function VerificaTaxaZero() As Boolean
        VerificaTaxaZero = False
        Try
            Dim Linha As Integer
            For Linha = 0 To GridView2.RowCount - 1
                ' A Yes ends the scan, so one confirmation covers every zero row. Example: rows 2
                ' and 7 are zero; after Yes on row 2, row 7 is not asked about. A No returns False
                ' and cancels the update.
                If (FuncoesDados.ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(Linha, "Nova Taxa de Entrega"))) = 0 Then
                    GridView2.FocusedRowHandle = Linha
                    If CDbl(FuncoesDados.MontaMsgBox("Foi encontrado bairro com taxa de entrega igual a zero, continuar ?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome)) = vbYes Then
                        Exit For
                    Else
                        VerificaTaxaZero = False
                        Exit Function
                    End If
                End If
            Next Linha
            VerificaTaxaZero = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function VerificaTaxaMenorZero() As Boolean
        VerificaTaxaMenorZero = False
        Try
            Dim Linha As Integer
            For Linha = 0 To GridView2.RowCount - 1
                ' The first negative row is focused so the user can see it, and the function
                ' returns False with no option to continue.
                If (FuncoesDados.ComCLS.C_decCampo(GridView2.GetRowCellDisplayText(Linha, "Nova Taxa de Entrega"))) < 0 Then
                    GridView2.FocusedRowHandle = Linha
                    FuncoesDados.MontaMsgBox("Ajuste não permitido, foi encontrado bairro com taxa de entrega menor que zero !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            Next Linha
            VerificaTaxaMenorZero = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub PbMenuAumentoPadraoMenos2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub PbMenuAumentoPadraoMenos1Meio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub PbMenuAumentoPadraoMenos1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PbMenuAumentoPadraoMaisMeio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub PbMenuAumentoPadraoMais1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ColocaTaxaPadrao(CStr(1), True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuAumentoPadraoMais1Meio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ColocaTaxaPadrao(CStr(1.5), True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuAumentoPadraoMais2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ColocaTaxaPadrao(CStr(2), True)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets "Nova Taxa de Entrega" on every row to the current fee plus or minus Taxa, then saves
    ''' through AtualizaTaxaEntrega(True). Taxa arrives as text built with CStr and is read back
    ''' with CDbl, and both use the current culture, so values such as 1.5 survive the round trip.
    ''' </summary>
    Private Function ColocaTaxaPadrao(ByVal Taxa As String, ByVal Soma As Boolean) As Boolean
        ColocaTaxaPadrao = False
        Try
            Dim Titulo As String
            Dim Linha As Integer

            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Grade sem dados para ser atualizado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Linha = 0

            If Soma Then
                Titulo = "mais "
            Else
                Titulo = "menos "
            End If

            If CDbl(FuncoesDados.MontaMsgBox("Ajustar a taxa de entrega para " & Titulo & FuncoesDados.FormataPreco(Taxa) & " ?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome)) = vbNo Then
                ColocaTaxaPadrao = False
                Exit Function
            End If

            ' Each new value comes from the current fee, not from the previous new value, so
            ' choosing a step twice before saving does not add up. Example: current 4,50 minus 2
            ' gives 2,50. Current 1,00 minus 2 gives -1,00, which VerificaTaxaMenorZero then
            ' rejects, cancelling the whole save.
            For Linha = 0 To GridView2.RowCount - 1
                If Soma Then
                    GridView2.SetRowCellValue(Linha, "Nova Taxa de Entrega", CDbl(GridView2.GetRowCellDisplayText(Linha, "Taxa de Entrega Atual")) + CDbl(Taxa))
                Else
                    GridView2.SetRowCellValue(Linha, "Nova Taxa de Entrega", CDbl(GridView2.GetRowCellDisplayText(Linha, "Taxa de Entrega Atual")) - CDbl(Taxa))
                End If
            Next Linha

            ' AtualizaTaxaEntrega asks its own confirmation, so the user confirms twice on this
            ' path.
            If AtualizaTaxaEntrega(True) Then
                ColocaTaxaPadrao = True
            Else
                ColocaTaxaPadrao = False
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' False makes AtualizaTaxaEntrega check for an empty grid itself, because nothing on this path
    ''' has checked it yet.
    ''' </summary>
    Private Sub btnMenuAtualizarTaxa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAtualizarTaxa.ItemClick
        Try
            AtualizaTaxaEntrega(False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each of the following menu items applies a fixed step of 0.5, 1, 1.5 or 2. Soma is False for
    ''' decreases and True for increases.
    ''' </summary>
    Private Sub btnMenuAumentoPadraoMenos2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAumentoPadraoMenos2.ItemClick
        Try
            ColocaTaxaPadrao(CStr(2), False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuAumentoPadraoMenos1Meio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAumentoPadraoMenos1Meio.ItemClick
        Try
            ColocaTaxaPadrao(CStr(1.5), False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuAumentoPadraoMenos1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAumentoPadraoMenos1.ItemClick
        Try
            ColocaTaxaPadrao(CStr(1), False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuAumentoPadraoMenosMeio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAumentoPadraoMenosMeio.ItemClick
        Try
            ColocaTaxaPadrao(CStr(0.5), False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuAumentoPadraoMaisMeio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAumentoPadraoMaisMeio.ItemClick
        Try
            ColocaTaxaPadrao(CStr(0.5), True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuAumentoPadraoMais1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAumentoPadraoMais1.ItemClick
        Try
            ColocaTaxaPadrao(CStr(1), True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuAumentoPadraoMais1Meio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAumentoPadraoMais1Meio.ItemClick
        Try
            ColocaTaxaPadrao(CStr(1.5), True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuAumentoPadraoMais2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAumentoPadraoMais2.ItemClick
        Try
            ColocaTaxaPadrao(CStr(2), True)
        Catch ex As Exception
        End Try
    End Sub
End Class
