' Runs a stock-outflow screen for the storeroom. On load it sets the title, the reason list and
' the date. Outside autonomous mode it also locks the reason to DESPERDÍCIO and fills the list
' from Desperdicio.GetDesperdicio. Items are staged in an in-memory DataTable whose schema is
' rebuilt whenever the grid has no rows. Composite, unprocessed items also go to
' ComCLS.GravaComposicoesAumoxarifado, and deleting such a line removes its rows from
' [Almoxarifado Composições] before the grid row goes. Printing wraps GridControl1 in a DevExpress
' printable link with a title from FrmHead, and FrmClear must run after BloqueiaMotivo and
' chkDataOntem are set because it reads both.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Linq
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports ClassesMisterChefNet
Imports Impressora_nao_fiscal
Imports MisterChefBusiness.Model
Imports RenroNex
Partial Public Class FRM_Saida_Almoxarifado
    Inherits XtraForm

    ''' <summary>
    ''' If FrmLoad returns False, AllowClose is set before Close, as FrmClose also does, and
    ''' FrmEvento is skipped. Any exception here, including one from FrmEvento, is swallowed and
    ''' leaves the form open.
    ''' </summary>
    Private Sub FRM_Transferencia_Estoques_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            'SKIN
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If Not Me.FrmLoad() Then
                AllowClose = True
                Me.Close()
                Exit Sub
            End If

            FrmEvento()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every step completes. Each early Exit Function returns the function's
    ''' default False, and Finally still restores the cursor. resposta and Resposta are the same
    ''' variable, since VB names are case-insensitive.
    ''' </summary>
    Public Function FrmLoad() As Boolean
        Dim resposta As Boolean
        Resposta = False
        Dim Desperdicios As DataTable
        Try

            Cursor = Cursors.WaitCursor

            If Licenca_Multilojas = True Then
                Me.Text = "Saída de Almoxarifado - Loja: " & ComCLS.ConfigLojaPadraoTexto
            Else
                Me.Text = "Saída de Almoxarifado"
            End If

            ' An INI value of "1" under Peltebex ticks chkDataOntem before FrmClear runs, so the
            ' transfer date starts as yesterday.
            If ClasseFuncoesGerais.CampoLeINI("Dados do Cliente", "Peltebex", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "1" Then chkDataOntem.Checked = True

            'COMBO DE MOTIVO
            If PreencheComboBox(Me.cboMotivo, "select Motivo from [Motivo Almoxarifado] Order By Motivo", "Motivo", "") = False Then
                ' A failed fill of the reason combo aborts the load, and the Load handler then
                ' closes the form.
                Resposta = False
                Exit Function
            End If

            'BLOQUEIA MOTIVO
            If Not ComCLS.CampoOptional(Configuracoes.Config.ConexaoMDB, "SELECT     [Bloqueia Motivo Almoxarifado] FROM         [Configurações Controles]", False, False, "Bloqueia Motivo Almoxarifado") Then
                Resposta = False
                Exit Function
            End If
            ' Converts the value that CampoOptional left in ComCLS.Retorno1. This must happen
            ' before FrmClear, which picks the reason combo index from BloqueiaMotivo.
            If CBool2(ComCLS.Retorno1) Then
                BloqueiaMotivo = True
            Else
                BloqueiaMotivo = False
            End If

            ' FrmClear unbinds the grid and runs the composition cleanup procedure, so the list is
            ' empty before any waste rows are loaded below.
            FrmClear()
            ' Autonomous mode keeps manual entry and hides the waste-detail checkboxes. Every
            ' other mode locks date, reason and responsible and fills the list from waste records.
            If Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Autonomo Then
                chkMostrarMotivoDesperdicio.Visible = False
                chkMostrarOperadorDisperdicio.Visible = False
            Else
                txtDataTransferencia.Enabled = False
                ' Set after FrmClear, whose SelectedIndex assignment would otherwise replace this
                ' reason.
                Me.cboMotivo.Text = "DESPERDÍCIO"
                Me.cboMotivo.Enabled = False
                txtResponsavel.Enabled = False
                chkMostrarMotivoDesperdicio.Visible = True
                chkMostrarOperadorDisperdicio.Visible = True

                'Carrega os desperdÍcios
                Dim objDesperdicio As New Desperdicio
                Desperdicios = objDesperdicio.GetDesperdicio

                ' Each waste row is pushed through the product fields a user would fill, and then
                ' AdicionaCodigo is called with the three waste fields set. LimpaProduto clears
                ' them afterwards so the next row cannot inherit a motive, operator or id. A
                ' DBNull in a column assigned to a text box throws and sends the whole load to the
                ' Catch.
                For Each desop As DataRow In Desperdicios.Rows
                    txtCodigoProduto.Text = desop.Item("Código Produto")
                    txtNomeProduto.Text = desop.Item("Nome Produto")
                    txtGrupo.Text = desop.Item("Grupo")
                    txtSubgrupo.Text = desop.Item("SubGrupo")
                    txtPrecoCompra.Text = desop.Item("Preço Compra")
                    txtUnidadeCompra.Text = desop.Item("Unidade Compra")
                    txtUnidadeVenda.Text = desop.Item("Unidade")
                    txtQtdeOrigem.Text = desop.Item("Quantidade Estoque")
                    txtQtdeTransferencia.Text = desop.Item("Quantidade")
                    txtFator.Text = desop.Item("Dividido Por")
                    arzProdutoComposto = desop.Item("Produto Composto")
                    arzProdutoProcessado = desop.Item("Processado")
                    _motivoDesperdicio = desop.Item("MotivoDesperdicio")
                    _operadorDesperdicio = desop.Item("OperadorDesperdicio")
                    ' ToString turns a DBNull id into an empty string instead of throwing.
                    _idDesperdicio = desop.Item("IdDesperdicio").ToString

                    AdicionaCodigo()
                    LimpaProduto()
                Next

            End If


            resposta = True

        Catch ex As Exception
            ' The message is shown but resposta stays False, so the Load handler closes the form.
            MsgBox(ex.Message)

        Finally
            Cursor = Cursors.Default
        End Try

        Return resposta

    End Function
    ''' <summary>
    ''' Order matters here. Fields are blanked and the grid unbound first, then the reason combo is
    ''' set, the staging procedure runs, and LiberaCampos is called only if that procedure succeeds.
    ''' </summary>
    Private Sub FrmClear()

        Try

            chkEncerrada.Enabled = False

            EmBranco(txtCodigoTransferencia)

            txtResponsavel.Text = Configuracoes.Config.ConfigUsuarioNome

            ' Yesterday is Now minus one day, so the date follows the machine clock.
            If chkDataOntem.Checked = False Then
                txtDataTransferencia.Text = CDate2(Now)
            Else
                txtDataTransferencia.Text = CDate2(DateAdd(DateInterval.Day, -1, Now))
            End If

            EmBranco(txtCodigoProduto)
            EmBranco(txtNomeProduto)
            EmBranco(txtQtdeOrigem)
            EmBranco(txtQtdeTransferencia)
            EmBranco(txtGrupo)
            EmBranco(txtSubgrupo)
            EmBranco(txtPrecoCompra)
            EmBranco(txtUnidadeVenda)
            EmBranco(txtFator)
            EmBranco(txtUnidadeCompra)
            ' The waste fields are reset too, so a manual item added afterwards carries an empty
            ' motive, operator and id.
            _operadorDesperdicio = ""
            _motivoDesperdicio = ""
            _idDesperdicio = ""
            ' With no data source, DataRowCount becomes zero, which makes the next
            ' AdicionaItemLista build a fresh staging table.
            GridControl1.DataSource = Nothing
            GridView2.ClearColumnsFilter()
            GridView2.OptionsView.ColumnAutoWidth = True

            ' For example, BloqueiaMotivo False in Autonomo mode gives index 0 and an editable
            ' combo. BloqueiaMotivo True, or Principal mode, gives index 1 with the combo locked.
            If BloqueiaMotivo = False And Configuracoes.Config.MODO_SISTEMA <> Configuracoes.ModoSistema.Principal Then
                Me.cboMotivo.SelectedIndex = 0
                Me.cboMotivo.Enabled = True
            Else
                Me.cboMotivo.SelectedIndex = 1
                Me.cboMotivo.Enabled = False
            End If

            ' Runs the stored procedure Composicoes_Almoxarifado_Limpa on the configured
            ' connection. On failure LiberaCampos is skipped.
            If ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoMDB, "Execute Composicoes_Almoxarifado_Limpa", False, True, False) = False Then
                MsgBox("Erro ao limpar registros !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            LiberaCampos()
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Clears the product detail fields, but not txtCodigoProduto, along with the waste fields.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub LimpaProduto()

        Try

            EmBranco(txtNomeProduto)
            EmBranco(txtQtdeOrigem)
            EmBranco(txtQtdeTransferencia)
            EmBranco(txtGrupo)
            EmBranco(txtSubgrupo)
            EmBranco(txtPrecoCompra)
            EmBranco(txtUnidadeVenda)
            EmBranco(txtFator)
            EmBranco(txtUnidadeCompra)

            _motivoDesperdicio = ""
            _operadorDesperdicio = ""
            _idDesperdicio = ""

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clears the form first, which also runs the composition cleanup procedure, and then closes
    ''' with AllowClose set.
    ''' </summary>
    Private Sub FrmClose()

        Try

            FrmClear()

            AllowClose = True
            Me.Close()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Expands every group after each grouping change, so grouped rows are never left collapsed.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try

            GridView2.ExpandAllGroups()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Both report dates take the single transfer date, so the header covers one day. The title is
    ''' fitted to width 46, or to 56 when the multistore license adds the store code and name.
    ''' </summary>
    Private Sub FrmHead(ByVal Relatorio As String)

        Try

            arzDataUmRelatorio = Me.txtDataTransferencia.Text
            arzDataDoisRelatorio = Me.txtDataTransferencia.Text
            If Not Licenca_Multilojas Then
                TituloRelatorio = Util.Conversoes.Converters.crtTextoFixo(Relatorio, 46, 3)
            Else
                TituloRelatorio = Util.Conversoes.Converters.crtTextoFixo(Relatorio & " Loja: " & ClasseFuncoesGerais.ConfigLoja & " - " & ComCLS.ConfigLojaPadraoTexto, 56, 3)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' With arzImpresso False a preview always opens. With True, a print dialog opens only when
    ''' ImpressoraEscolhida is set, and a preview opens otherwise. Returns True after either path,
    ''' and False on an empty grid or an exception.
    ''' </summary>
    Private Function ImprimeAlmoxarifado(ByVal arzImpresso As Boolean) As Boolean

        ImprimeAlmoxarifado = False
        Dim ps As DevExpress.XtraPrinting.PrintingSystem = Nothing

        Try

            ' With nothing to print, it returns before any PrintingSystem exists, so Finally has
            ' nothing to dispose.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            Dim pcl As DevExpress.XtraPrinting.PrintableComponentLink
            Dim phf As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pfa As DevExpress.XtraPrinting.PageFooterArea

            Cursor.Current = Cursors.WaitCursor

            ' The PrintingSystem is disposed in Finally, after the modal preview or print dialog
            ' has closed.
            ps = New DevExpress.XtraPrinting.PrintingSystem()
            pcl = New DevExpress.XtraPrinting.PrintableComponentLink(ps)
            pcl.Component = GridControl1

            ' FrmHead fills TituloRelatorio and the report dates before the header handler is
            ' attached and the document is created.
            FrmHead("Saída de Almoxarifado")

            AddHandler pcl.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            pfa = New DevExpress.XtraPrinting.PageFooterArea()
            ' DevExpress replaces [Page #] and [Pages #] with the current page number and the page
            ' count.
            pfa.Content.Add("Página [Page #] of [Pages #]")
            pfa.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Far
            phf = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pfa)


            ' Figura is assigned before CreateDocument, when the marginal header event is raised.
            Figura = PictureBox1.Image

            pcl.PageHeaderFooter = phf

            pcl.Margins.Bottom = 5
            pcl.Margins.Top = 5
            pcl.Margins.Left = 5
            pcl.Margins.Right = 5

            pcl.Landscape = False

            ' Turns off the margins warning that these 5-unit margins could otherwise raise.
            pcl.PrintingSystem.ShowMarginsWarning = False
            pcl.CreateDocument()

            If arzImpresso = False Then
                pcl.ShowPreviewDialog()
                ImprimeAlmoxarifado = True
                Exit Function
            End If

            If ImpressoraEscolhida <> "" Then
                pcl.PrintDlg()
                ImprimeAlmoxarifado = True
                Exit Function
            End If

            pcl.ShowPreviewDialog()
            ImprimeAlmoxarifado = True


        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
            If ps IsNot Nothing Then ps.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Maps Tipo to a column type: 1 is Decimal, 2 String, 3 DateTime and 4 Guid. Any other value
    ''' leaves DataColumn's default String type. A duplicate name or other failure is shown and
    ''' logged, and the function returns False, a result the callers in this file ignore.
    ''' </summary>
    Private Function AdicionaColuna(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Dim resposta As Boolean
        resposta = False

        Try
            Dim dc As DataColumn = New DataColumn

            dc.ColumnName = Coluna
            Select Case Tipo


                Case 1
                    dc.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    dc.DataType = System.Type.GetType("System.String")
                Case 3
                    dc.DataType = System.Type.GetType("System.DateTime")
                Case 4
                    dc.DataType = System.Type.GetType("System.Guid")

            End Select
            DTable.Columns.Add(dc)
            resposta = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return resposta
    End Function

    ''' <summary>
    ''' Appends one entry to the first table of DS through the shared ItemDataRow field. The table
    ''' must already have "Código Estoque" and "Nome Estoque" columns, or the error is logged and
    ''' False returned.
    ''' </summary>
    Private Function AdicionaItemListaEstoque(ByVal DS As DataSet, ByVal CodigoEstoque As String, ByVal NomeEstoque As String) As Boolean
        Dim resposta As Boolean
        resposta = False

        Try

            ItemDataRow = DS.Tables(0).NewRow

            ItemDataRow("Código Estoque") = CodigoEstoque
            ItemDataRow("Nome Estoque") = NomeEstoque

            DS.Tables(0).Rows.Add(ItemDataRow)

            resposta = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return resposta
    End Function

    ''' <summary>
    ''' Adds one staged outflow line. Price and value are divided by the factor: price 30, quantity
    ''' 2 and factor 6 give Preço Compra 5 and Valor 10. Composite, unprocessed lines also stage
    ''' their components with the line's GUID, which is later used to delete them.
    ''' </summary>
    Private Function AdicionaItemLista(ByVal CodigoProduto As String, ByVal NomeProduto As String, ByVal GrupoProduto As String, ByVal SubgrupoProduto As String, ByVal PrecoCompra As String, ByVal UnidadeCompra As String, ByVal UnidadeVenda As String, ByVal QuantidadeTransferencia As String, ByVal Fator As String, ByVal Motivo As String, ByVal Composto As Boolean, ByVal Processado As Boolean, Optional ByVal Guid As String = "", Optional MotivoDesperdicio As String = "", Optional OperadorDesperdicio As String = "", Optional idDesperdicio As String = "") As Boolean

        Dim resposta As Boolean
        resposta = False

        Try

            ' The schema is rebuilt whenever the grid shows no rows, so the first item after
            ' FrmClear or after the last deletion starts a new DataSet. These fifteen columns are
            ' the names that ApagaRowGrid reads back.
            If Me.GridView2.DataRowCount = 0 Then
                DataSet_Transferencia = New DataSet
                DataTable_Transferencia = New DataTable
                DataSet_Transferencia.Tables.Clear()
                DataTable_Transferencia.TableName = "Tabela"
                AdicionaColuna(DataTable_Transferencia, "Código Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Nome Produto", 2)
                AdicionaColuna(DataTable_Transferencia, "Unidade Venda", 2)
                AdicionaColuna(DataTable_Transferencia, "Preço Compra", 1)
                AdicionaColuna(DataTable_Transferencia, "Quantidade Saída", 1)
                AdicionaColuna(DataTable_Transferencia, "Grupo", 2)
                AdicionaColuna(DataTable_Transferencia, "Subgrupo", 2)
                AdicionaColuna(DataTable_Transferencia, "Valor", 1)
                AdicionaColuna(DataTable_Transferencia, "Motivo", 2)
                ' Composto and Processado receive Booleans in String columns, so they hold "True"
                ' or "False". ApagaRowGrid compares them with True through VB's implicit
                ' conversion.
                AdicionaColuna(DataTable_Transferencia, "Composto", 2)
                AdicionaColuna(DataTable_Transferencia, "Processado", 2)
                AdicionaColuna(DataTable_Transferencia, "GUID", 2)
                AdicionaColuna(DataTable_Transferencia, "MotivoDesperdicio", 2)
                AdicionaColuna(DataTable_Transferencia, "OperadorDesperdicio", 2)
                AdicionaColuna(DataTable_Transferencia, "IdDesperdicio", 2)

                DataSet_Transferencia.Tables.Add(DataTable_Transferencia)

            End If

            ItemDataRow = DataSet_Transferencia.Tables(0).NewRow

            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Unidade Venda") = UnidadeVenda
            ' The quantity keeps 4 decimal places, while prices use FormataPreco's default.
            ItemDataRow("Quantidade Saída") = FormataPreco(CDbl2(QuantidadeTransferencia), 4)
            ItemDataRow("Preço Compra") = FormataPreco((CDbl2(PrecoCompra) / CDbl2(Fator)))
            ItemDataRow("Valor") = FormataPreco(CDbl2(CDbl2(PrecoCompra) * CDbl2(QuantidadeTransferencia)) / CDbl2(Fator))
            ItemDataRow("Grupo") = GrupoProduto
            ItemDataRow("Subgrupo") = SubgrupoProduto
            ItemDataRow("Motivo") = Motivo
            ItemDataRow("Composto") = Composto
            ItemDataRow("Processado") = Processado
            ItemDataRow("GUID") = Guid
            ItemDataRow("MotivoDesperdicio") = MotivoDesperdicio
            ItemDataRow("OperadorDesperdicio") = OperadorDesperdicio
            ItemDataRow("IdDesperdicio") = idDesperdicio

            DataSet_Transferencia.Tables(0).Rows.Add(ItemDataRow)

            ' Once any line exists, the source and destination stock combos are locked.
            cboEstoque.Enabled = False
            cboEstoqueDestino.Enabled = False

            LimpaeFoco(txtCodigoProduto, True)

            ' Starts staging at level 2, the same starting level that ApagaRowGrid passes to
            ' DeletaComposicoesLinha. If staging fails the function returns False, but the line
            ' just added stays in the table.
            If Composto = True And Processado = False Then
                'CARREGA PRODUTOS DA COMPOSIçÃO
                If ComCLS.GravaComposicoesAumoxarifado(CodigoProduto, QuantidadeTransferencia, Guid, 2) = False Then
                    Exit Function
                End If
            End If

            resposta = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return resposta

    End Function

    ''' <summary>
    ''' Has no Handles clause here. It goes through the confirming path of ApagaRowGrid by passing
    ''' an empty Linha.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ApagaRowGrid("")
            Return

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' An empty Linha deletes the focused row after confirmation and cleans its staged components.
    ''' A non-empty Linha is deleted directly, with no prompt and no cleanup. Returns False on an
    ''' empty grid, a refusal, a failed cleanup or an exception.
    ''' </summary>
    Private Function ApagaRowGrid(ByVal Linha As String) As Boolean
        ApagaRowGrid = False

        Try

            If Me.GridView2.DataRowCount = 0 Then
                ApagaRowGrid = False
                Exit Function
            End If

            If Linha = "" Then
                If Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.Autonomo Then
                    ' 7 is MsgBoxResult.No, so a No answer keeps the row.
                    If CDbl(MontaMsgBox("Deseja remover o item selecionado?", 5, Configuracoes.Config.paf_nome)) = 7 Then
                        ApagaRowGrid = False
                        Exit Function
                    End If
                Else
                    Dim continuar As DialogResult
                    ' No is the default button. Yes also updates the waste record, No only removes
                    ' the line from this list, and Cancel keeps it.
                    continuar = MessageBox.Show(Me, "Eliminar o produto selecionado de lançamentos de desperdício futuros?", Configuracoes.Config.paf_nome, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    Select Case continuar
                        Case Windows.Forms.DialogResult.Yes
                            'excluir o produto e movimentação do estoque futura.
                            Dim desp As New Desperdicio
                            ' The id comes from the focused row's IdDesperdicio column. When it is
                            ' empty, ConfirmarBaixaDesperdicio runs with Pendente before
                            ' AtualizaDesperdicio receives whatever _idDesperdicio then holds.
                            _idDesperdicio = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, ColIdDesperdicio)

                            If String.IsNullOrEmpty(_idDesperdicio) Then

                                ConfirmarBaixaDesperdicio(GridView2.FocusedRowHandle, StatusDesperdicio.Pendente)

                            End If

                            desp.AtualizaDesperdicio(_idDesperdicio, True)

                        Case Windows.Forms.DialogResult.Cancel
                            ApagaRowGrid = False
                            Exit Function
                    End Select

                End If

                'COMBOS DA COMPOSIçÃO DO ALMOXARIFADO
                If (GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Composto") = True And GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Processado") = False) Then
                    ' Staged components are removed before the grid row, starting at level 2. If
                    ' that removal fails, the row stays in the grid.
                    If DeletaComposicoesLinha(GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Código Produto"), GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "GUID"), 2) = False Then
                        Exit Function
                    End If
                End If

                Me.GridView2.DeleteRow(Me.GridView2.FocusedRowHandle)
            Else
                ' Linha is a String converted implicitly to the integer row handle. A non-numeric
                ' value throws and is logged.
                Me.GridView2.DeleteRow(Linha)
            End If

            'SE NÃO TEM DADOS É PARA HABILIAR A TELA.
            If Me.GridView2.DataRowCount = 0 Then
                ' An empty list ends in LiberaCampos, the same call FrmClear ends with.
                LiberaCampos()
            End If

            ApagaRowGrid = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Removes the staged component rows of one composite line, keyed by the composite's code and
    ''' GUID. Returns False if a delete fails, also in the recursive call.
    ''' </summary>
    Private Function DeletaComposicoesLinha(ByVal CodigoProduto As Integer, ByVal GUID As String, ByVal Nivel As Integer) As Boolean
        DeletaComposicoesLinha = False
        ' Any exception, including a code that cannot convert to the Integer parameter, is
        ' swallowed and leaves the result False.
        Try
            Dim CDS As New DataSet
            Dim Cmd As String
            ' Selects every component staged under this composite code and GUID pair.
            Cmd = "SELECT * FROM [Almoxarifado Composições] WHERE [Código Composto] = " & crtNumero(CodigoProduto) & " And [Guid composto] = " & crtTexto(GUID)
            CDS = ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoMDB, Cmd, False, True)

            If CDS.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To CDS.Tables(0).Rows.Count - 1 Step 1
                    ' The call from ApagaRowGrid enters at level 2 and recurses into composite
                    ' children at level 3. At level 3 the Nivel <= 2 test fails, so deeper
                    ' components are not searched. Each child's own components are removed before
                    ' its row is deleted.
                    If CDS.Tables(0).Rows(i).Item("Composto") = True And CDS.Tables(0).Rows(i).Item("Processado") = False And Nivel <= 2 Then
                        If DeletaComposicoesLinha(CDS.Tables(0).Rows(i).Item("Código Produto"), CDS.Tables(0).Rows(i).Item("GUID"), Nivel + 1) = False Then
                            Exit Function
                        End If
                    End If
                    Dim cmdSQL As String
                    ' The delete matches composite code, composite GUID and product code, so every
                    ' row for the same product under one composite goes in one statement.
                    cmdSQL = " DELETE FROM [Almoxarifado Composições] WHERE [Código Composto] = " & crtNumero(CodigoProduto) & " And [Guid composto] = " & crtTexto(GUID) & " AND [Código Produto] = " & crtNumero(CDS.Tables(0).Rows(i).Item("Código Produto"))

                    If ClasseFuncoesGerais.InserirAtualizaRegistro(Configuracoes.Config.ConexaoMDB, cmdSQL, False) = False Then
                        Exit Function
                    End If
                Next
            End If
            ' Reached when every delete succeeded, or when no rows matched.
            DeletaComposicoesLinha = True
        Catch ex As Exception

        End Try
    End Function

End Class
