' Builds an accounts-payable report window. On load it prepares the date fields and, under a
' multi-store licence, the store grid. The filter button then takes one of two paths: the overdue
' query, or a stored procedure that receives a date or control-number range, status flags and the
' chosen stores, with the result rows loaded into the main grid. Both paths turn the checked store
' rows into a shared SQL OR-filter. They also fill shared fields (title suffixes and the store and
' range export strings) that the print routine uses to title the preview. The status check boxes
' clear one another, so at most one of paid, open or overdue is on at a time.
Imports RenroNex.Util.Data
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet
Imports RenroNex
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.Skins
Imports Util


Partial Public Class FRM_RelatorioContasaPagar
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Runs the setup once when the form opens and closes the form if setup reports failure, so the
    ''' user never sees a half-configured report.
    ''' </summary>
    Private Sub FRM_RelatorioContasaPagar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Registers the assembly holding the custom skin with the DevExpress skin manager so
            ' the form can use it.
            SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            ' PageLoad returns True only when every step inside its outer Try finished, so any
            ' exception it caught ends here as a closed form.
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
            ' Sets the shared form and program names that the error routines below can include
            ' with any error they record.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Contas a Pagar"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"


            Call LimpaTxtTela()
            Cursor = Cursors.WaitCursor
            ' The date editors are disabled while the store list loads and are enabled again once
            ' the licence branch has run.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' Control-number range fields start hidden, so Filtrar and the Paint handler take the
            ' date path by default because they test txtDataInicio.Visible.
            txtNumeroFim.Visible = False
            txtNumeroInicio.Visible = False
            txtDataFim.Visible = True
            txtDataInicio.Visible = True
            '-----Caso licenca multilojas é carregado as lojas no campo lookup---
            If Licenca_Multilojas Then
                ' GroupIndex 0 groups the result grid by store when several stores can be chosen,
                ' and -1 removes that grouping and hides the store panel for a single store.
                Col_Loja.GroupIndex = 0
                Col_Loja.Visible = True
                CarregaLojasRelatorios(GridControlLojas)

            Else
                Col_Loja.GroupIndex = -1
                Col_Loja.Visible = False
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Errors while setting up columns or the date combo are swallowed here, so they do not
            ' make PageLoad fail.
            Try
                Call ConfiguraColunas()
                CbDataEscolhida.SelectedIndex = 0
            Catch ex As Exception

            End Try

            ' Applies the current value of ArmazenaMarcado to every store row and flips it, which
            ' sets the starting check state and button caption.
            MarcandoGradeLoja()
            Cursor = Cursors.Default
            PageLoad = True
        Catch eAbrir As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(eAbrir.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(eAbrir.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets both number fields and sets both date editors to today; the short date string is
    ''' converted back to a date, so the time part is midnight.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtNumeroFim.Text = ""
            txtNumeroInicio.Text = ""
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btFiltrar_Click(sender As Object, e As EventArgs) Handles btFiltrar.Click
        Try
            Call Filtrar()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after the query ran and the grid was filled. Every early exit leaves it
    ''' False, and the Finally block still hides the wait label and restores the cursor.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False
        Try
            Dim strNCM As String
            Dim strData1, strData2, ArmComando, ArmDataFiltro As String
            Dim I As Integer
            Dim lngNumeroInicio, lngNumeroFim As Long

            ' The overdue mode ignores the date range and status flags, so it is delegated
            ' entirely to Atrasadas.
            If ChkAtrasadas.Checked = True Then
                Atrasadas()
                Exit Function
            Else
                GridControl2.DataSource = Nothing
                ' The combo text names the date column to filter. Two captions differ from their
                ' column names and are mapped here; any other caption is used as the column name
                ' unchanged.
                ArmDataFiltro = CbDataEscolhida.Text
                '---Aqui é feito esse filtro pois foi preciso mudar o texto sem perder o campo ---
                If CbDataEscolhida.Text = "Data Exclusao" Then
                    ArmDataFiltro = "Data Delete"
                ElseIf CbDataEscolhida.Text = "Data Emissao" Then
                    ArmDataFiltro = "Data Emissão"

                End If
                Cursor = Cursors.WaitCursor


                ' The visibility of the start date decides between date-range mode and
                ' control-number mode, here and again further down.
                If txtDataInicio.Visible = True Then
                    If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                        LimpaeFoco(txtDataInicio, False)
                        Exit Function

                    End If
                Else
                    If ComCLS.VerificaIntervaloValido(txtNumeroInicio.Text, txtNumeroFim.Text) = False Then
                        LimpaeFoco(txtNumeroInicio, False)
                        Exit Function
                    End If
                    ' Both numbers must parse as whole numbers in the current culture; the parsed
                    ' values are later written with invariant culture, so no group separators
                    ' reach the command.
                    If Not Long.TryParse(txtNumeroInicio.Text.Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.CurrentCulture, lngNumeroInicio) OrElse
                       Not Long.TryParse(txtNumeroFim.Text.Trim(), System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.CurrentCulture, lngNumeroFim) Then
                        LimpaeFoco(txtNumeroInicio, False)
                        Exit Function
                    End If
                End If
                ' Both store filters are rebuilt on every run so no selection from a previous run
                ' carries over.
                SelecaoLojaC = ""
                SelecaoLoja = ""
                '----Verifica se é multiloja
                If Not Licenca_Multilojas Then
                    SelecaoLojaC = "(C.Loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                    ArmazenaLojaExporta = "LJ" & CDbl(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja).ToString("00")
                Else


                    ' Walks every store row and collects the checked ones. For stores 1 and 3 this
                    ' gives "(C.Loja = 1 OR C.Loja = 3" before the closing parenthesis and
                    ' "LJ01-03" as the export tag, because each code is padded to two digits.
                    For I = 0 To GridView5.DataRowCount - 1
                        '-----se o cliente estiver marcado faz a trativa----
                        If (GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked") Then
                            If SelecaoLojaC = "" Then
                                SelecaoLojaC = "(C.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                                ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")

                            Else
                                SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                                ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                            End If
                        End If
                    Next
                End If
                ' An empty filter means no store is checked, so the user is asked to pick one
                ' before any query runs.
                If SelecaoLojaC = "" Then
                    MontaMsgBox("Escolha uma loja !", 2, Configuracoes.Config.paf_nome)
                    LimpaeFoco(GridControlLojas, False)
                    Exit Function
                Else
                    SelecaoLojaC = SelecaoLojaC & ")"

                End If

                ' Clears the overdue suffix left by a previous overdue run so the print title does
                ' not show it.
                ArmazenaTextoAtrasado = Nothing



                ' Strips the "C." alias, turning "(C.Loja = 1 OR C.Loja = 3)" into "(Loja = 1 OR
                ' Loja = 3)", the form sent to the query.
                SelecaoLoja = Replace(SelecaoLojaC, "C.", "")
                lblAguarde.Visible = True
                Cursor = Cursors.WaitCursor
                Application.DoEvents()
                If txtDataInicio.Visible = True Then
                    strData1 = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
                    strData2 = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)
                    ' These shared fields hold the range as typed plus a compact export tag with
                    ' slashes removed and "a" between the two dates.
                    arzDataUmRelatorio = txtDataInicio.Text
                    arzDataDoisRelatorio = txtDataFim.Text
                    ArmazenaDtEscolhida = " - " & CbDataEscolhida.Text
                    ArmazenaDataExporta = Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
                Else
                    ' In control-number mode the range travels as plain digits; a range from 100
                    ' to 250 gives the export tag "100ao250".
                    strData1 = lngNumeroInicio.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    strData2 = lngNumeroFim.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    arzDataUmRelatorio = txtNumeroInicio.Text
                    arzDataDoisRelatorio = txtNumeroFim.Text
                    ArmazenaDtEscolhida = " - Controle"
                    ArmazenaDataExporta = Replace(txtNumeroInicio.Text, " ", "") & "ao" & Replace(txtNumeroFim.Text, " ", "")
                End If

                strNCM = " * "
                ArmComando = "SELECT " & strNCM

                ArmComando = ArmComando & "FROM [Contas a Pagar] "
                ArmComando = ArmComando & "WHERE "

                If chkPagas.Checked Then
                    ArmComando = ArmComando & "Pagamento = 1 AND "
                End If
                If chkAbertas.Checked Then
                    ArmComando = ArmComando & "Pagamento = 0 AND "
                End If
                If chkExcluidas.Checked Then
                    ArmComando = ArmComando & "Deletado = 1 AND "
                Else
                    ArmComando = ArmComando & "Deletado = 0 AND "
                End If


                If txtDataInicio.Visible = True Then
                    ArmComando = ArmComando & "[" & ArmDataFiltro & "] >= (CONVERT(DATETIME," & strData1 & ",102)) AND " & "[" & ArmDataFiltro & "] <= (CONVERT(DATETIME," & strData2 & ",102)) AND " & SelecaoLoja
                Else
                    ArmComando = ArmComando & "[N Controle] >= " & strData1 & "AND [N Controle] <=" & strData2 & " AND " & SelecaoLoja
                End If
                ' Parameter order for the procedure: start, end, paid flag, deleted flag, quoted
                ' date-column name (empty in control-number mode), quoted store filter, open flag.
                ' This string replaces the text built above, so it is the command that actually
                ' runs.
                ArmComando = "EXEC [Proc_Rel_21_ContasAPagar] " & strData1 & "," & strData2 & "," & crtBooleano(chkPagas.Checked) & "," & crtBooleano(chkExcluidas.Checked) & "," & "'" & IIf(txtDataInicio.Visible, ArmDataFiltro, "") & "'," & "'" & SelecaoLoja & "'," & crtBooleano(chkAbertas.Checked)
                ' Writes the final command to a text file on the local disk before it is executed.
                GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ArmComando)

                ' A False result stops here, before the empty-result check, so Filtrar also
                ' returns False.
                If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, ArmComando, Configuracoes.Config.TemWEB) Then
                    MontaMsgBox("Erro ao carregar os dados do relatorio !", 3, Configuracoes.Config.paf_nome)
                    Exit Function
                End If

                Cursor = Cursors.Default
                lblAguarde.Visible = True
                Application.DoEvents()

                ' Column widths are fitted after every load because the set of rows changes with
                ' each filter.
                GridView2.BestFitColumns()
                If GridView2.DataRowCount = 0 Then
                    MontaMsgBox("Nenhum registro encontrado !", 2, Configuracoes.Config.paf_nome)
                    If txtDataInicio.Visible = True Then
                        LimpaeFoco(txtDataInicio, False)
                    Else
                        LimpaeFoco(txtNumeroInicio, False)
                    End If
                End If
                Filtrar = True
            End If


            Exit Function
        Catch eAbrir As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(eAbrir.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(eAbrir.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Loads open, not-deleted payables whose due date is earlier than today for the checked
    ''' stores. It returns True only after the grid was filled; the jump to SaiFunction skips that
    ''' and leaves it False.
    ''' </summary>
    Private Function Atrasadas() As Boolean
        Atrasadas = False
        Try
            Dim comIngrediente As String
            Dim ArmData As String
            Dim I As Integer


            Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True
            Application.DoEvents()

            ' The store filter is built exactly as in Filtrar, so both paths give the same filter
            ' and export tag for the same checked rows.
            SelecaoLoja = ""
            '----Verifica se é multiloja
            SelecaoLojaC = ""
            If Not Licenca_Multilojas Then
                SelecaoLojaC = "(C.Loja = " & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else


                For I = 0 To GridView5.DataRowCount - 1
                    '-----se o cliente estiver marcado faz a trativa----
                    If (GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked") Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(C.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")

                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(I, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha uma loja !", 2, Configuracoes.Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                GoTo SaiFunction
            Else
                SelecaoLojaC = SelecaoLojaC & ")"
            End If
            LimpaDtRelatorio()

            ' With the suffix " Atrasadas" and no date suffix, the print title becomes "Contas a
            ' Pagar Atrasadas".
            ArmazenaTextoAtrasado = " Atrasadas"
            ArmazenaDtEscolhida = Nothing
            ' The export tag is "DT" followed by today's short date with its slashes removed.
            ArmazenaDataExporta = "DT" & Replace(Now.ToShortDateString, "/", "")
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")
            ' Today's date is formatted by the same helper Filtrar uses for its date bounds, and
            ' the comparison is strictly less than, so items due today are not included.
            ArmData = Formata_Data_Dados_ST(Now.ToShortDateString, "-", False)
            comIngrediente = String.Empty
            comIngrediente = comIngrediente & "SELECT * "
            comIngrediente = comIngrediente & " FROM [Contas a Pagar] "
            comIngrediente = comIngrediente & "WHERE Pagamento = 0 AND Deletado = 0 AND "
            comIngrediente = comIngrediente & "[Data Vencimento] < " & ArmData & " AND " & SelecaoLoja

            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", comIngrediente)
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, comIngrediente, Configuracoes.Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar os dados do relatorio !", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.Default
            lblAguarde.Visible = True
            Application.DoEvents()
            GridView2.BestFitColumns()
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, Configuracoes.Config.paf_nome)
            End If
            Atrasadas = True

SaiFunction:

            Exit Function
        Catch eAbrir As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(eAbrir.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(eAbrir.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Escape closes the form; other keys are left untouched.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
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
    ''' Keeps every group of the result grid expanded after a grouping change.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As Object, e As EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Expands every store group after grouping so each store row stays visible to be checked.
    ''' </summary>
    Private Sub GridView5_EndGrouping(sender As Object, e As EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens a landscape print preview of the result grid and returns True only when the preview
    ''' was shown. An empty grid gives only a message.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        Try


            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Cursor = Cursors.WaitCursor
            Dim link As DevExpress.XtraPrinting.PrintableComponentLink
            Dim area As PageFooterArea
            Dim header As PageHeaderFooter
            link = New PrintableComponentLink(New PrintingSystem())
            link.Component = GridControl2
            ' The title joins the overdue suffix, the date suffix and, with several stores, the
            ' export tag with "LJ" replaced, so "LJ01-03" becomes " Loja:01-03".
            If Not Licenca_Multilojas Then
                TituloRelatorio = "Contas a Pagar" & ArmazenaTextoAtrasado & ArmazenaDtEscolhida
            Else
                TituloRelatorio = "Contas a Pagar" & ArmazenaTextoAtrasado & ArmazenaDtEscolhida & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            area = New PageFooterArea()
            ' "[Page #]" and "[Pages #]" are page-info placeholders that DevExpress fills in with
            ' the current page and the page count.
            area.Content.Add("Página [Page #] of [Pages #]")
            area.LineAlignment = BrickAlignment.Near
            header = New PageHeaderFooter(Nothing, area)
            ' Figura is assigned before CreateDocument, which is the call that raises the header
            ' event subscribed above.
            Figura = PictureBox1.Image
            link.PageHeaderFooter = header
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5
            link.Landscape = True
            link.CreateDocument()
            link.ShowPreviewDialog()
            ' The preview dialog is modal, so the printing system and link are disposed only after
            ' the user closes it.
            link.PrintingSystem.Dispose()
            link.Dispose()
            PrintRelatorio = True
            Exit Function

        Catch eAbrir As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(eAbrir.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(eAbrir.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Detaches itself on the first paint so initial focus is set only once, after the form is
    ''' visible.
    ''' </summary>
    Private Sub FRM_RelatorioContasaPagar_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioContasaPagar_Paint
            If txtDataInicio.Visible = True Then
                LimpaeFoco(txtDataInicio, False)
            Else
                LimpaeFoco(txtNumeroInicio, False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(sender As Object, e As EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each call writes the current flag into every store row and then flips it, so repeated clicks
    ''' alternate between all checked and all unchecked. The caption always names the action the
    ''' next click will perform.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            For I = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(I, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click alternates between collapsing and expanding every store group, and
    ''' ArmazenaExpandeLoja remembers which one comes next.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As Object, e As MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checking overdue clears every other status box and hides the date range, because Atrasadas
    ''' uses today's date instead of a range.
    ''' </summary>
    Private Sub ChkAtrasadas_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAtrasadas.CheckedChanged
        Try
            Call ConfiguraColunas()
            If ChkAtrasadas.Checked = False Then
                Label1.Visible = True
                Label2.Visible = True
                txtDataInicio.Visible = True
                txtDataFim.Visible = True
            Else
                chkPagas.Checked = False
                chkAbertas.Checked = False
                chkExcluidas.Checked = False
                chkControle.Checked = False
                Label1.Visible = False
                Label2.Visible = False
                txtDataInicio.Visible = False
                txtDataFim.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checking open clears paid, overdue and excluded. Clearing a box runs its own handler only on
    ''' the unchecked branch, so the handlers do not loop.
    ''' </summary>
    Private Sub chkAbertas_CheckedChanged(sender As Object, e As EventArgs) Handles chkAbertas.CheckedChanged
        Try
            Call ConfiguraColunas()
            If chkAbertas.Checked Then
                chkPagas.Checked = False
                ChkAtrasadas.Checked = False
                chkExcluidas.Checked = False
            End If

        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the open handler: paid excludes open, overdue and excluded. Every status change also
    ''' reconfigures the grid columns.
    ''' </summary>
    Private Sub chkPagas_CheckedChanged(sender As Object, e As EventArgs) Handles chkPagas.CheckedChanged
        Try
            Call ConfiguraColunas()
            If chkPagas.Checked Then
                ChkAtrasadas.Checked = False
                chkAbertas.Checked = False
                chkExcluidas.Checked = False
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
