' Lists NF-e records for the chosen stores and cancels the one the user double-clicks. Load
' prepares the store grid and default dates. The filter button runs CarregaNFe, which builds an
' exec Consulta_Nfe command and fills GridControl2. A double-click reads the focused row and calls
' CancelarNFe. That method checks the access right and asks FRM_Cancelamento_NFe for a
' justification. It then runs Cancela_Nfe, EstornaAssinada, EstornarEstoque and
' LiberarIdentificadores, and then the filter again. NovaConexaoLOcal, ArmazenaDataExporta and
' ArmazenaLojaExporta are set by the last filter and reused by cancelling and exporting.
Imports RenroNex
Imports ElroTor
Imports RenroNex.Abstractions.Servicos
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Consulta_NFe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "FORM LOAD"
    ''' <summary>
    ''' Registers the skin assembly before PageLoad runs; if PageLoad reports failure, the form
    ''' closes while it is still loading.
    ''' </summary>
    Private Sub FRM_Consulta_NFe_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            'PEGANDO A COR DA TELA
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            If PageLoad() = True Then
                Application.DoEvents()
            Else
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only if every setup step finishes without an exception. A False result makes
    ''' the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim fRet As Boolean = False
        Try

            ' Both names are set before any step that can throw, so the catch block below reports
            ' errors under this screen.
            ClasseFuncoesGerais.FormularioProgramaErro = "Consulta / Cancelamento de NF-e"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date fields stay disabled while the stores load and are enabled again once the
            ' store grid is ready.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With the multi-store licence the stores are loaded into GridControlLojas.
            ' MarcandoGradeLoja then writes ArmazenaMarcado into every row. Otherwise the store
            ' panel is hidden and CarregaNFe uses ConfigLoja instead.
            If FuncoesDados.Licenca_Multilojas = True Then
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
                MarcandoGradeLoja()
                FuncoesDados.ToNaLoja(GridView5)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            CarregandoTela = False
            Me.Cursor = Cursors.Default

            'CODIGO ADICIONADO DEVIDO UM BUG QUE DA ALGUMA HORAS QUANDO ABRE O SISTEMA TIRAR O SELECTEDINDEX DO COMBOBOX A FUNÇÃO ADIONADA FAZ COM QUE O FORMULARIO CARREGUE Ja COM O SELCTEDINDEX
            cbCpfCnpj.SelectedIndex = 0

            ' The cash-open checkbox only matters when the local and main connection strings
            ' differ, because CarregaNFe chooses between those two.
            If Config.ConexaoDadosLocal = Config.ConexaoDados Then
                ChkCaixaAberto.Visible = False
            Else
                ChkCaixaAberto.Visible = True
            End If

            ' Any exception above skips this line, so PageLoad returns False after reporting the
            ' error.
            fRet = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return fRet
    End Function

    ''' <summary>
    ''' Sets both dates to today. Assigning the short date string to DateTime converts it back, so
    ''' the time part is midnight.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "FILTRAR"
    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaNFe(ChkCaixaAberto.Checked)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the period is invalid, no store is checked, or the grid load fails. It
    ''' still returns True when the query finds no rows.
    ''' </summary>
    Private Function CarregaNFe(ByVal CxAberto As Boolean) As Boolean

        Dim DtFim, DtInicio As String
        Dim sStatus As String
        Dim fRet As Boolean = False
        Try
            ' NovaConexaoLOcal keeps this value after the call, and CancelarNFe runs its commands
            ' on it. A cancellation therefore uses the connection chosen by the last filter.
            If CxAberto = True Then
                NovaConexaoLOcal = Config.ConexaoDadosLocal
            Else
                NovaConexaoLOcal = Config.ConexaoDados
            End If

            ' If the period is invalid, the start date is refocused and the method leaves before
            ' any store or export state changes.
            If FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                Exit Try
            End If

            'GRID CABECALHO NFe
            SelecaoLoja = ""
            SelecaoLojaC = ""

            Dim sqlCmd As String = String.Empty
            If FuncoesDados.Licenca_Multilojas = False Then
                SelecaoLojaC = ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else
                For Contador As Integer = 0 To GridView5.DataRowCount - 1
                    ' A row counts as chosen when the display text of its Marcar cell is
                    ' "Checked".
                    If GridView5.GetRowCellDisplayText(Contador, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = GridView5.GetRowCellDisplayText(Contador, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(Replace(GridView5.GetRowCellDisplayText(Contador, "Código Loja"), "P.", "")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & "," & GridView5.GetRowCellDisplayText(Contador, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(Replace(GridView5.GetRowCellDisplayText(Contador, "Código Loja"), "P.", "")).ToString("00")
                        End If
                    End If
                Next
            End If

            If SelecaoLojaC = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FuncoesDados.LimpaeFoco(GridControlLojas, False)
                Exit Try
            End If

            ' Slashes are removed from both date texts. Example: dd/mm/yyyy and DD/MM/YYYY become
            ' DTddmmyyyyaDDMMYYYY, which is used in export file names.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            Application.DoEvents()

            ' The quotes are part of the value, because sStatus is pasted directly into the
            ' @CANCELADA assignment.
            If chkStatusCancelada.Checked Then
                sStatus = "'S'"
            Else
                sStatus = "'N'"
            End If

            ' The date range is sent only when both the NF-e number and the CPF/CNPJ are blank. A
            ' search by either of them sends NULL dates. This matches HabilitaDatas hiding the
            ' date fields.
            If txtNumNFe.Text.Trim = "" And TxtCpfCnpj.Text.Trim = "" Then
                DtInicio = FuncoesDados.Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, " 00:00:00")
                DtFim = FuncoesDados.Formata_DataRelatorios_Dados_ST(txtDataFim.Text, " 00:00:00")
            Else
                DtInicio = "NULL"
                DtFim = "NULL"
            End If

            ' Every parameter line ends with a comma except @LOJAS. Single quotes in the CPF/CNPJ
            ' are doubled so the text stays inside its literal. The store list goes as one quoted
            ' comma-separated string.
            sqlCmd = sqlCmd & "exec dbo.[Consulta_Nfe]" & vbCrLf
            sqlCmd = sqlCmd & "   @NUM_NFE" & vbTab & vbTab & vbTab & "  = " & FuncoesDados.Formata_Texto_Dados(txtNumNFe.Text.Trim) & "," & vbCrLf
            sqlCmd = sqlCmd & "   @CPF_CNPJ" & vbTab & vbTab & "  = '" & Replace(TxtCpfCnpj.Text.Trim, "'", "''") & "'," & vbCrLf
            sqlCmd = sqlCmd & "   @DATA_EMISSAO_INI  = " & DtInicio & "," & vbCrLf
            sqlCmd = sqlCmd & "   @DATA_EMISSAO_FIM  = " & DtFim & "," & vbCrLf
            sqlCmd = sqlCmd & "   @CANCELADA" & vbTab & vbTab & "  = " & sStatus & "," & vbCrLf
            sqlCmd = sqlCmd & "   @LOJAS" & vbTab & vbTab & vbTab & "  = '" & SelecaoLoja & "'" & vbCrLf

            ' The finished command text is written to Comando.txt before it is executed.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", sqlCmd)

            ' A failed load leaves fRet False; the Finally block still hides the wait label and
            ' restores the cursor.
            If FuncoesDados.CarregaGridTotalLocal(NovaConexaoLOcal, GridControl2, sqlCmd, Config.TemWEB) = False Then
                MsgBox("Erro ao carregar grade !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result shows a message and moves focus to the NF-e number field, but the
            ' method still returns True.
            If GridView1.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNumNFe, False)
            End If

            fRet = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Return fRet
    End Function

    ''' <summary>
    ''' Rows with status CANCELADA are rejected first. Otherwise the focused row's cells are copied
    ''' into parameters for CancelarNFe.
    ''' </summary>
    Private Sub GridView1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles GridView1.DoubleClick
        Dim NumNFe As Long
        Dim NumLoja As Integer
        Dim Total As Decimal = 0
        Dim CodigoCliente As Long

        If GridView1.DataRowCount > 0 Then
            If GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Status") = "CANCELADA" Then
                FuncoesDados.MontaMsgBox("NF-e já cancelada!", 2, Config.paf_nome)
                Exit Sub
            End If

            NumNFe = 0
            NumLoja = 0
            Total = 0
            CodigoCliente = 0
            Dim chave_nfe As String = ""
            Dim guidNfe As String = ""
            Dim TipoNota As String = ""

            With GridView1
                ' The COO column supplies the NF-e number. CDbl2 results are narrowed implicitly
                ' to Long, Integer and Decimal.
                NumNFe = FuncoesDados.CDbl2(.GetRowCellDisplayText(.FocusedRowHandle, "COO"))
                NumLoja = FuncoesDados.CDbl2(.GetRowCellDisplayText(.FocusedRowHandle, "COD_LOJA"))
                Total = FuncoesDados.CDbl2(.GetRowCellDisplayText(.FocusedRowHandle, "Total Documento"))
                CodigoCliente = FuncoesDados.CDbl2(.GetRowCellDisplayText(.FocusedRowHandle, "codigo_cliente"))
                chave_nfe = .GetRowCellDisplayText(.FocusedRowHandle, "chave_nfe")
                guidNfe = .GetRowCellDisplayText(.FocusedRowHandle, "GuidNfe")
                TipoNota = .GetRowCellDisplayText(.FocusedRowHandle, "TipoNota")
            End With

            ' A successful cancellation re-runs the filter with the form's current fields, so the
            ' grid shows the new status.
            If CancelarNFe(NumNFe, NumLoja, Total, CodigoCliente, chave_nfe, guidNfe, TipoNota) = True Then
                btFiltrar_Click(Nothing, Nothing)
            End If
        Else
            FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Escape closes the form. Enter moves focus to the next control unless the filter button has
    ''' focus, where Enter is left to the button.
    ''' </summary>
    Private Sub FRM_Consulta_NFe_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
            ElseIf e.KeyCode = Windows.Forms.Keys.Enter Then
                If Not ActiveControl.Name = "btFiltrar" Then
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If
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
    ''' Expands every group after grouping so that no rows stay hidden in collapsed groups.
    ''' </summary>
    Private Sub GridView1_EndGrouping(sender As System.Object, e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView5_EndGrouping(sender As System.Object, e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

#Region "PRINT PREVIEW"
    ''' <summary>
    ''' Prints the GridControl2 grid with a custom inner page header and a footer showing page
    ''' numbers. Returns False if the list is empty or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim fRet As Boolean = False
        Try
            If GridView1.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor

            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            link.Component = GridControl2

            ' The header area is drawn by the FuncoesDados handler while CreateDocument builds the
            ' pages.
            AddHandler link.CreateInnerPageHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            'código para criar cabeçalho e rodapé 
            Dim header_footer As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pf As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] and [Pages #] are the page number and page count placeholders.
            pf.Content.Add("Página [Page #] of [Pages #]")
            pf.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            header_footer = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pf)

            ' Figura is set before CreateDocument, so the image is in place when the document and
            ' its header are built.
            FuncoesDados.Figura = PictureBox1.Image

            link.PageHeaderFooter = header_footer
            'FIM: código para criar cabeçalho e rodapé 

            link.Margins.Bottom = 70
            link.Margins.Top = 110

            link.CreateDocument()

            ' The preview is modal, so the printing system and link are disposed only after the
            ' user closes it.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            fRet = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return fRet
    End Function

#End Region

    ''' <summary>
    ''' Makes the focus call in the Paint handler happen on the first paint only, not on every
    ''' repaint.
    ''' </summary>
    Private FocoInicialAplicado As Boolean = False

    Private Sub FRM_Consulta_NFe_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The first paint puts the focus on the NF-e number field.
            If Not FocoInicialAplicado Then
                FocoInicialAplicado = True
                FuncoesDados.LimpaeFoco(txtNumNFe, False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes ArmazenaMarcado into every store row, then inverts it. Each call therefore alternates
    ''' between marking and unmarking. The button caption names the action the next click will take.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            For Contador As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Contador, "Marcar", ArmazenaMarcado)
            Next

            If ArmazenaMarcado = True Then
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
    ''' A right-click toggles every store group between collapsed and expanded; ArmazenaExpandeLoja
    ''' remembers the last state.
    ''' </summary>
    Private Sub GridView5_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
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

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The file name joins ArmazenaDataExporta and ArmazenaLojaExporta, so it describes the last
    ''' filter run. Example: "RLTConsulta NF-eDTddmmyyyyaDDMMYYYYLJ01-03.xls".
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsulta NF-e" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsulta NF-e" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTConsulta NF-e" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                FuncoesDados.MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "PROPRIEDADES"
    ''' <summary>
    ''' Callers set the Inserir, Gravar and Excluir flags through these write-only properties.
    ''' </summary>
    Public WriteOnly Property SetInserir() As Boolean
        Set(ByVal pInserir As Boolean)
            Inserir = pInserir
        End Set
    End Property

    Public WriteOnly Property SetGravar() As Boolean
        Set(ByVal pGravar As Boolean)
            Gravar = pGravar
        End Set
    End Property

    Public WriteOnly Property SetExcluir() As Boolean
        Set(ByVal pExcluir As Boolean)
            Excluir = pExcluir
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Index 0 selects CPF formatting and label; any other index selects CNPJ.
    ''' </summary>
    Private Sub cbCpfCnpj_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCpfCnpj.SelectedIndexChanged
        If cbCpfCnpj.SelectedIndex = 0 Then
            TxtCpfCnpj.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cpf
            lblCpfCnpj.Text = "CPF"
        Else
            TxtCpfCnpj.Formatacao = Controles.TextoNumerico.TipoFormatacao.Cnpj
            lblCpfCnpj.Text = "CNPJ"
        End If
    End Sub

    ''' <summary>
    ''' Any text in the NF-e number hides the date inputs. Each handler checks only its own field,
    ''' so visibility follows the field that changed last.
    ''' </summary>
    Private Sub txtNumNFe_TextChanged(sender As Object, e As EventArgs) Handles txtNumNFe.TextChanged
        If txtNumNFe.Text.Trim = "" Then
            HabilitaDatas(True)
        Else
            HabilitaDatas(False)
        End If
    End Sub

    Private Sub TxtCpfCnpj_TextChanged(sender As Object, e As EventArgs) Handles TxtCpfCnpj.TextChanged
        If TxtCpfCnpj.Text.Trim = "" Then
            HabilitaDatas(True)
        Else
            HabilitaDatas(False)
        End If
    End Sub

    ''' <summary>
    ''' Changes visibility rather than Enabled for both date editors and Label1 to Label3.
    ''' </summary>
    Private Sub HabilitaDatas(ByVal Habilitar As Boolean)
        If Habilitar = True Then
            txtDataInicio.Visible = True
            txtDataFim.Visible = True

            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
        Else
            txtDataInicio.Visible = False
            txtDataFim.Visible = False

            Label1.Visible = False
            Label2.Visible = False
            Label3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns True once Cancela_Nfe succeeds. The steps after it run without their results being
    ''' checked.
    ''' </summary>
    Private Function CancelarNFe(NumNFe As Long,
                                   NumLoja As Integer,
                                   Total As Decimal,
                                   CodigoCliente As Long,
                                   ChaveNfe As String,
                                   guidNfe As String,
                                   TipoNota As String) As Boolean

        Dim fRet As Boolean = False
        Dim ValorLancado = Decimal.Zero.ToString
        Dim sqlCmd, Justificativa As String
        Dim nCancelarNfe As Integer = 0

        ' The access check runs before any dialog opens. On denial, Exit Function returns the
        ' default value False.
        If FuncoesDados.ComCLS.ChecaDireitoAcesso("CONSULTA / CANCELAMENTO DE NF-e", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
            FuncoesDados.MontaMsgBox("Acesso negado para realizar o cancelamento de NF-e!", 3, Config.paf_nome)
            Exit Function
        End If

        Try
            ' The dialog receives the NF-e number and the store. Only OK continues, and
            ' Justificativa is read before the form is disposed.
            Dim form As New FRM_Cancelamento_NFe() With {.NumNfe = NumNFe, .NumLoja = NumLoja}
            If form.ShowDialog() = DialogResult.OK Then
                Justificativa = form.Justificativa
                form.Dispose()

                'DELETA NA [ECF Log Local]
                sqlCmd = "Execute Cancela_Nfe" & vbNewLine
                sqlCmd = sqlCmd & "    @NUM_NFE = " & FuncoesDados.crtNumero(NumNFe) & vbNewLine
                sqlCmd = sqlCmd & "  , @LOJA = " & FuncoesDados.crtNumero(NumLoja) & vbNewLine
                sqlCmd = sqlCmd & "  , @JUSTIFICATIVA = " & FuncoesDados.crtTexto(Justificativa)
                sqlCmd = sqlCmd & "  , @CHAVE_NFE = " & FuncoesDados.crtTexto(ChaveNfe)

                ' An empty or blank GUID is sent as NULL rather than as an empty string.
                If Not String.IsNullOrWhiteSpace(guidNfe) Then
                    sqlCmd = sqlCmd & "  , @GuidNfe = " & FuncoesDados.crtTexto(guidNfe)
                Else
                    sqlCmd = sqlCmd & "  , @GuidNfe = NULL"
                End If

                sqlCmd = sqlCmd & ", @Operador = " & FuncoesDados.crtTexto(Config.ConfigUsuarioNomeProvisorio)
                sqlCmd = sqlCmd & ", @DataCaixa = " & FuncoesDados.crtData(Config.ConfigDataCaixa)

                'O codigo abaixo esta apenas gravando momentaneamente para dar suporte a quem precisar deletar os registro da tabela ECF logLocal, pois essa tabela é abastecida somente pelo servidor de internet.
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", sqlCmd)

                ' If this command fails, Exit Try skips the reversal steps, and the Finally block
                ' returns False.
                If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(NovaConexaoLOcal, sqlCmd, False, True, False) Then
                    FuncoesDados.MontaMsgBox("Erro ao tentar gravar dados nas tabelas [ECF Log Local] e [ECF Log].", 3, Config.paf_nome)
                    Exit Try
                End If

                ' These three steps run in this order, and only after Cancela_Nfe succeeded. None
                ' of their results changes fRet.
                EstornaAssinada(NumNFe, NumLoja, ChaveNfe, guidNfe, Justificativa)
                EstornarEstoque(NumNFe, NumLoja, ChaveNfe, guidNfe)
                LiberarIdentificadores(NumNFe, NumLoja, ChaveNfe, guidNfe)

                ' The cleanup runs only for a 36-character GUID, the length of the hyphenated GUID
                ' text form. Its result is ignored.
                If Not String.IsNullOrWhiteSpace(guidNfe) And guidNfe.Length = 36 Then
                    sqlCmd = "Execute LimpaTabelas_Nfe_Canceladas" & vbNewLine
                    sqlCmd = sqlCmd & "   @GuidNfe = " & FuncoesDados.crtTexto(guidNfe)

                    ClassesMisterChefNet.BancoDados.Util.DBUtil.QueryExecuteBD(NovaConexaoLOcal, sqlCmd, False, True, False)
                End If

                fRet = True
            Else
                form.Dispose()
            End If
        Catch ex As Exception
            ' An exception is logged and shown, and the Finally block then returns False.
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, "Cancelamento de NF-e", ex.Message, True)
            fRet = False
            MsgBox(ex.Message)
        Finally
            CancelarNFe = fRet
        End Try
    End Function

End Class
