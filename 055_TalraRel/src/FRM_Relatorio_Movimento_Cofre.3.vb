' Builds and previews a printed safe-movement report from the values typed into this form. On
' load, FrmLoad clears the fields, sets up store selection according to the multi-store licence,
' reads the current user's job title into arzCargo, and locks the input groups and menu items; if
' any of this fails, the form closes. When printing, PreparaDataSet copies each label and value
' pair into a seven-column string table in dsPGTO. The table is bound to gcCampo and rendered
' through a DevExpress PrintableComponentLink with a custom page header and a page-number footer.
' The grid is then unbound and the data set disposed.
Imports SegurancaSelleRio.Funcoes
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraPrinting.Links
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views

Partial Public Class FRM_Relatorio_Movimento_Cofre
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs FrmEvento only after FrmLoad reports success; a False result, such as a failed
    ''' job-title lookup, closes the form instead. Exceptions here are swallowed silently.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If FrmLoad() Then
                FrmEvento()
            Else
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every setup step completes. Any early exit or exception leaves False,
    ''' which makes the Load handler close the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        FrmLoad = False

        Try
            Me.Cursor = Cursors.WaitCursor

            FrmErase()

            ' Both branches hide OutlookPanelLojas; the licence only decides whether CheckEdit1 is
            ' usable and whether the store list is loaded into gcLoja.
            If Licenca_Multilojas = False Then

                OutlookPanelLojas.Visible = False
                CheckEdit1.Enabled = False

            Else

                OutlookPanelLojas.Visible = False
                CheckEdit1.Enabled = True

                CarregaLojasRelatorios(gcLoja)
                ToNaLoja(GridView5)

            End If

            ' Looks up the job title of the logged-in user in their own store. If the lookup
            ' fails, the function exits with False, while Finally still resets FrmLoading and the
            ' cursor. On success the value is read from UsarCLS.Retorno1 and later printed next to
            ' the user's name.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Cargo] FROM [Funcionários] WHERE [Código Funcionário] = " & FuncoesDados.crtNumero(UsarCLS.ConfigUsuarioCodigo) & " AND [Loja] = " & FuncoesDados.crtNumero(UsarCLS.ConfigUsuarioLoja), UsarCLS.TemWEB, True, "Cargo") = False Then Exit Function
            arzCargo = UsarCLS.Retorno1

            txtData.Enabled = True

            ' Starts fully locked. All six flags are True, so every menu action is blocked and the
            ' input groups are disabled until other code unlocks them.
            FrmBloqueia(True)
            FrmBloqueia2(True, True, True, True, True, True)

            FrmLoad = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            ' Runs in Finally, so the loading flag is cleared even when setup fails or exits
            ' early.
            FrmLoading = False

            Me.Cursor = Cursors.Default

        End Try

    End Function
    ''' <summary>
    ''' True makes the history read-only and disables all five input group boxes; False reverses
    ''' both. The same flag drives every control, so the groups are never partly locked.
    ''' </summary>
    Private Sub FrmBloqueia(ByVal Valor As Boolean)

        Try

            If Valor = True Then

                txtHistorico.ReadOnly = True

                gboxUm.Enabled = False
                gboxDois.Enabled = False
                gboxTres.Enabled = False
                gboxOutro.Enabled = False
                gboxVendas.Enabled = False

            Else

                txtHistorico.ReadOnly = False

                gboxUm.Enabled = True
                gboxDois.Enabled = True
                gboxTres.Enabled = True
                gboxOutro.Enabled = True
                gboxVendas.Enabled = True

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each flag works in inverted sense: True blocks the menu item, and False unblocks it and
    ''' assigns its keyboard shortcut (F2 print, F3 finalise, F5 save, F6 delete, F8 cancel). Export
    ''' gets no shortcut.
    ''' </summary>
    Private Sub FrmBloqueia2(ByVal Imprime As Boolean, ByVal Exportar As Boolean, ByVal Finalizar As Boolean, ByVal Gravar As Boolean, ByVal Excluir As Boolean, ByVal Cancelar As Boolean)

        Try

            If Imprime = True Then

                FuncoesDados.BloqueiaMenu(Me.PbMenuImprime)

            Else

                DesbloqueiaMenu(Me.PbMenuImprime, Shortcut.F2)

            End If

            If Exportar = True Then

                FuncoesDados.BloqueiaMenu(Me.PbMenuExporta)

            Else

                DesbloqueiaMenu(Me.PbMenuExporta, Shortcut.None)

            End If

            If Finalizar = True Then

                FuncoesDados.BloqueiaMenu(Me.PbMenuFinalizar)

            Else

                DesbloqueiaMenu(Me.PbMenuFinalizar, Shortcut.F3)

            End If

            If Gravar = True Then

                BloqueiaMenu(Me.PbMenuGravar)

            Else

                DesbloqueiaMenu(Me.PbMenuGravar, Shortcut.F5)

            End If

            If Excluir = True Then

                BloqueiaMenu(Me.PbMenuExcluir)

            Else

                DesbloqueiaMenu(Me.PbMenuExcluir, Shortcut.F6)

            End If

            If Cancelar = True Then

                BloqueiaMenu(Me.PbMenuCancelar)

            Else

                DesbloqueiaMenu(Me.PbMenuCancelar, Shortcut.F8)

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Resets the form to a blank state: no control number, unbound grid, today's date, zeroed
    ''' amounts in groups one to four, and an empty history. Errors are ignored.
    ''' </summary>
    Private Sub FrmErase()

        Try

            NumeroControle = Nullo

            gcCampo.DataSource = Nothing

            txtData.DateTime = CDate2(Now)

            EmZero(txtCampo1_1)
            EmZero(txtCampo1_2)
            EmZero(txtCampo1_3)
            EmZero(txtCampo1_4)
            EmZero(txtCampo1_5)
            EmZero(txtCampo1_6)
            EmZero(txtCampo1_7)
            EmZero(txtCampo1_8)
            EmZero(txtCampo1_9)
            EmZero(txtCampo1_10)
            EmZero(txtCampo1_11)
            EmZero(txtCampo1_12)
            EmZero(txtCampo1_13)
            EmZero(txtCampo1_14)
            EmZero(txtCampo1_15)
            EmZero(txtCampo1_16)
            EmZero(txtCampo1_17)
            EmZero(txtCampo1_18)
            EmZero(txtCampo1_19)

            EmZero(txtCampo2_1)
            EmZero(txtCampo2_2)
            EmZero(txtCampo2_3)
            EmZero(txtCampo2_4)
            EmZero(txtCampo2_5)
            EmZero(txtCampo2_6)

            EmZero(txtCampo3_1)
            EmZero(txtCampo3_2)
            EmZero(txtCampo3_3)
            EmZero(txtCampo3_4)
            EmZero(txtCampo3_5)
            EmZero(txtCampo3_6)
            EmZero(txtCampo3_7)
            EmZero(txtCampo3_8)
            EmZero(txtCampo3_9)
            EmZero(txtCampo3_10)
            EmZero(txtCampo3_11)

            EmZero(txtCampo4_1)
            EmZero(txtCampo4_2)
            EmZero(txtCampo4_3)
            EmZero(txtCampo4_4)
            EmZero(txtCampo4_5)
            EmZero(txtCampo4_6)


            EmBranco(txtHistorico)

        Catch ex As Exception

        End Try

    End Sub


    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click

        Try

            FrmClose()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Escape closes the form through the same path as the exit menu item.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then

                FrmClose()
                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FrmClose()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Re-expands every group whenever the store grid is regrouped, so grouped rows are never left
    ''' collapsed.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click

        Try

            ImprimeRelatorio()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only after the preview dialog has closed and the resources have been released.
    ''' A failure in PreparaDataSet stops the run before anything is bound.
    ''' </summary>
    Private Function ImprimeRelatorio() As Boolean

        ImprimeRelatorio = False

        Try

            Me.Cursor = Cursors.WaitCursor

            ' FrmEvento runs before the data set is built, so anything it updates on the form is
            ' in place when PreparaDataSet reads the controls.
            FrmEvento()

            If PreparaDataSet() = False Then Exit Function

            ' The report covers a single day: the first date comes from txtData and the second is
            ' set to Nullo.
            arzDataUmRelatorio = txtData.Text
            arzDataDoisRelatorio = Nullo

            gcCampo.DataSource = dsPGTO.Tables.Item(0)

            ' The bold formatting and the report title are set after the grid is bound and before
            ' the document is created, so the header handler and the rendered grid use them.
            CampoNegrito()
            FrmCabeçalho(NomeRelatorio)

            Dim printSystem As New PrintingSystem()
            Dim link As New PrintableComponentLink(printSystem)

            link.Component = Me.gcCampo

            ' The page header is drawn by Link_CreateInnerPageHeaderArea while CreateDocument
            ' runs. The footer is passed to PageHeaderFooter as its footer area, with Nothing for
            ' the header.
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            Dim CreateFooterArea As New PageFooterArea()
            CreateFooterArea.Content.Add("Página [Page #] of [Pages #]")
            CreateFooterArea.LineAlignment = BrickAlignment.Near
            Dim myPageHeaderFooter As New PageHeaderFooter(Nothing, CreateFooterArea)

            ' Figura is assigned before CreateDocument, so it is already set when the document is
            ' built.
            Figura = PictureBox1.Image

            Dim Grafico As BrickGraphics = Nothing
            link.PageHeaderFooter = myPageHeaderFooter

            link.Margins.Left = 27
            link.Margins.Right = 27
            link.Margins.Bottom = 70
            link.Margins.Top = 110

            link.Landscape = False

            ' ShowPreviewDialog blocks until the user closes the preview. Only after that are the
            ' link, the printing system and the bound data released.
            link.CreateDocument()
            link.ShowPreviewDialog()
            link.Dispose()
            printSystem.Dispose()

            gcCampo.DataSource = Nothing

            If dsPGTO IsNot Nothing Then dsPGTO.Dispose()

            ImprimeRelatorio = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' In multi-store mode the current store is appended to the report name before crtTextoFixo
    ''' fixes the title text, so the printed title identifies the store.
    ''' </summary>
    Private Sub FrmCabeçalho(ByVal Relatorio As String)

        Try

            If Licenca_Multilojas = False Then

                TituloRelatorio = crtTextoFixo(Relatorio, 66, 3)

            Else

                TituloRelatorio = crtTextoFixo(Relatorio & " - Loja:" & UsarCLS.ConfigLoja, 66, 3)

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds dsPGTO and dtPGTO on each call, so every print starts from a fresh table. The grid
    ''' mirrors the form's layout. Each LinhaDsADD call fills one row with a left label and value
    ''' and a right label and value, plus two integer arguments. Header rows pass the group captions
    ''' indented with Space, blank rows act as spacers, and the report ends with notes, the
    ''' responsible user, job title and a signature line. Returns False if building any row throws.
    ''' </summary>
    Private Function PreparaDataSet() As Boolean

        PreparaDataSet = False

        Try

            dsPGTO = New DataSet  'Cria novo dataSet
            dtPGTO = New DataTable  'Cria nova dataTable

            ColunaDsADD("Numero Um", 2)
            ColunaDsADD("Campo Um", 2)
            ColunaDsADD("Valor Um", 2)
            ColunaDsADD("Space", 2)
            ColunaDsADD("Numero Dois", 2)
            ColunaDsADD("Campo Dois", 2)
            ColunaDsADD("Valor Dois", 2)
            dsPGTO.Tables.Add(dtPGTO)

            ' The first row holds the captions of groups one and two; row 423 later starts group
            ' three on the right side, under group one's remaining rows.
            LinhaDsADD(Space(14) & gboxUm.Text, "", Space(4) & gboxDois.Text, "", 1, 1)
            LinhaDsADD(lblCampo1_1.Text, FormataPreco(txtCampo1_1.Text), lblCampo2_1.Text, FormataPreco(txtCampo2_1.Text), 4, 4)
            LinhaDsADD(lblCampo1_2.Text, FormataPreco(txtCampo1_2.Text), lblCampo2_2.Text, FormataPreco(txtCampo2_2.Text), 4, 4)
            LinhaDsADD(lblCampo1_3.Text, FormataPreco(txtCampo1_3.Text), lblCampo2_3.Text, FormataPreco(txtCampo2_3.Text), 4, 4)
            LinhaDsADD(lblCampo1_4.Text, FormataPreco(txtCampo1_4.Text), lblCampo2_4.Text, FormataPreco(txtCampo2_4.Text), 4, 4)
            LinhaDsADD(lblCampo1_5.Text, FormataPreco(txtCampo1_5.Text), lblCampo2_5.Text, FormataPreco(txtCampo2_5.Text), 4, 4)
            LinhaDsADD(lblCampo1_6.Text, FormataPreco(txtCampo1_6.Text), lblCampo2_6.Text, FormataPreco(txtCampo2_6.Text), 4, 4)
            LinhaDsADD(lblCampo1_7.Text, FormataPreco(txtCampo1_7.Text), "", "", 4, 1)
            LinhaDsADD(lblCampo1_8.Text, FormataPreco(txtCampo1_8.Text), Space(10) & gboxTres.Text, "", 4, 1)
            LinhaDsADD(lblCampo1_9.Text, FormataPreco(txtCampo1_9.Text), lblCampo3_1.Text, FormataPreco(txtCampo3_1.Text), 4, 4)
            LinhaDsADD(lblCampo1_10.Text, FormataPreco(txtCampo1_10.Text), lblCampo3_2.Text, FormataPreco(txtCampo3_2.Text), 5, 4)
            LinhaDsADD(lblCampo1_11.Text, FormataPreco(txtCampo1_11.Text), lblCampo3_3.Text, FormataPreco(txtCampo3_3.Text), 5, 4)
            LinhaDsADD(lblCampo1_12.Text, FormataPreco(txtCampo1_12.Text), lblCampo3_4.Text, FormataPreco(txtCampo3_4.Text), 5, 4)
            LinhaDsADD(lblCampo1_13.Text, FormataPreco(txtCampo1_13.Text), lblCampo3_5.Text, FormataPreco(txtCampo3_5.Text), 5, 4)
            LinhaDsADD(lblCampo1_14.Text, FormataPreco(txtCampo1_14.Text), lblCampo3_6.Text, FormataPreco(txtCampo3_6.Text), 5, 4)
            LinhaDsADD(lblCampo1_15.Text, FormataPreco(txtCampo1_15.Text), lblCampo3_7.Text, FormataPreco(txtCampo3_7.Text), 5, 4)
            LinhaDsADD(lblCampo1_16.Text, FormataPreco(txtCampo1_16.Text), lblCampo3_8.Text, FormataPreco(txtCampo3_8.Text), 5, 4)
            LinhaDsADD(lblCampo1_17.Text, FormataPreco(txtCampo1_17.Text), lblCampo3_9.Text, FormataPreco(txtCampo3_9.Text), 5, 4)
            LinhaDsADD(lblCampo1_18.Text, FormataPreco(txtCampo1_18.Text), lblCampo3_10.Text, FormataPreco(txtCampo3_10.Text), 5, 5)
            LinhaDsADD(lblCampo1_19.Text, FormataPreco(txtCampo1_19.Text), lblCampo3_11.Text, FormataPreco(txtCampo3_11.Text), 5, 5)
            LinhaDsADD("", "", "", "", 1, 1)
            LinhaDsADD(Space(30) & gboxOutro.Text, "", Space(30) & gboxVendas.Text, "", 1, 1)
            ' The sales values on the right pass through CDbl2 rather than FormataPreco, so they
            ' are not formatted as prices.
            LinhaDsADD(lblCampo4_1.Text, FormataPreco(txtCampo4_1.Text), lblCampo5_1.Text, CDbl2(txtCampo5_1.Text), 4, 4)
            LinhaDsADD(lblCampo4_2.Text, FormataPreco(txtCampo4_2.Text), lblCampo5_2.Text, CDbl2(txtCampo5_2.Text), 4, 4)
            LinhaDsADD(lblCampo4_3.Text, FormataPreco(txtCampo4_3.Text), "", "", 4, 1)
            LinhaDsADD(lblCampo4_4.Text, FormataPreco(txtCampo4_4.Text), "", "", 4, 1)
            LinhaDsADD(lblCampo4_5.Text, FormataPreco(txtCampo4_5.Text), "", "", 4, 1)
            LinhaDsADD(lblCampo4_6.Text, FormataPreco(txtCampo4_6.Text), "", "", 4, 1)
            LinhaDsADD("", "", "", "", 1, 1)
            ' The history text goes into the right-hand label column, so it sits beside the
            ' "Observações" caption on the same row.
            LinhaDsADD(" Observações:", "", Space(1) & txtHistorico.Text, "", 1, 1)
            LinhaDsADD("", "", "", "", 1, 1)
            LinhaDsADD(" Responsável: " & UsarCLS.ConfigUsuarioNome, "", " Função: " & arzCargo, "", 1, 1)
            LinhaDsADD(" Assinatura:", "", "", "", 1, 1)

            PreparaDataSet = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds one column named Coluna to dtPGTO. Tipo 1 selects Decimal and 2 selects String, and
    ''' every column in this report uses 2. Returns True once the column is added, or shows the
    ''' error and returns False.
    ''' </summary>
    Private Function ColunaDsADD(ByVal Coluna As String, ByVal Tipo As Integer) As Boolean

        ColunaDsADD = False

        Try

            Dim MinhaColuna As DataColumn = New DataColumn  'Cria nova dataColumn

            MinhaColuna.ColumnName = Coluna

            Select Case Tipo
                Case 1
                    MinhaColuna.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    MinhaColuna.DataType = System.Type.GetType("System.String")
                Case 3
                    MinhaColuna.DataType = System.Type.GetType("system.Boolean")
            End Select

            dtPGTO.Columns.Add(MinhaColuna)  'Adiciona um novo campo na tabela

            ColunaDsADD = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


End Class
