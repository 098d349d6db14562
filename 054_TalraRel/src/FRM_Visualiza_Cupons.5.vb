' Lets the user pick a coupon row in GridView2 and fills the rest of the form with that coupon's
' details. Enter and double-click always load the row. Click and the arrow or page keys load it
' only while chkSeleciona is checked, and Delete calls CupomDelete. CupomPega copies the focused
' row's cell texts into form-level Cupom* fields. CupomSelect then reads those fields and runs a
' chain of stored procedures against a local or central connection, chosen by arzTipo.
' LimpaTxtPesquisa resets the search boxes for the current arzTipo mode.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' e.Handled is left False, so the key is not marked handled and normal grid processing of
    ''' Delete and Enter continues. Any exception from CupomDelete or CupomSelect is swallowed with
    ''' no message.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                CupomDelete(False, Nothing, Nothing)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Enter Then
                CupomSelect()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Handled on KeyUp rather than KeyDown so the grid has already moved focus to the new row
    ''' before CupomSelect reads FocusedRowHandle. This gives a follow-the-cursor preview while the
    ''' checkbox is on.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                If chkSeleciona.Checked = True Then
                    CupomSelect()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A single click reloads only in auto-select mode, while the double-click handler below loads
    ''' regardless of chkSeleciona.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If chkSeleciona.Checked = True Then
                CupomSelect()
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.DoubleClick
        Try
            CupomSelect()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when a real row is focused and both the coupon number and the caixa date
    ''' texts are non-empty. A negative handle means no data row is focused, such as none or a group
    ''' row, so nothing is read.
    ''' </summary>
    Private Function CupomPega() As Boolean
        CupomPega = False
        Try
            If GridView2.FocusedRowHandle < 0 Then
                CupomPega = False
                Exit Function
            End If
            ' Every value except PagoOnline is the grid's formatted display text, so the SQL
            ' helpers later receive text as the grid shows it, not the raw cell value.
            CupomNumero = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Cupom")
            CupomHora = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Data Operação")
            CupoData = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Data Caixa")
            CupomMesa = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Mesa")
            CupomCliente = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Código Cliente")
            CupomTotal = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Total")
            CupomCaixa = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Caixa")
            TelaTP = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Setor")
            CupomLojaCliente = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Loja Cliente")
            CupomCOO = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "COO")
            CupomBNF = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Ordem Nota Fiscal")
            CupomExcluido = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Cancelado")
            ' The NFC-e flag, and the SAT flag below, are True only when the text is exactly "1".
            ' Empty or any other text gives False.
            CupomNFCe = (GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "NFCe") = "1")
            CupomGuidNFe = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "GuidNFe")
            CupomNFCeSerie = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Num_Serie_NF")
            CupomNFCeNumeroNota = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "NumNFCe")
            CupomNFCeStatus = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "StatusNFCe")
            CupomNFCeMotivoRejeicao = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "MotivoRejeicaoNFCe")
            CupomNFCeChaveAcesso = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "chave_nfe")
            CupomNFCeProtocolo = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "ProtocoloSefaz")
            ' Val returns 0 for empty or non-numeric text, so a missing status code becomes 0
            ' instead of raising.
            CupomCodigoStatusNFCe = CInt(Val(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "CodigoStatusNFCe")))
            CupomCPFConsumidor = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "CPFConsumidor")
            ' When GuidVenda is empty, CupomGuidVenda is not assigned here and keeps its earlier
            ' value. Non-GUID text makes Guid.Parse throw, which the Catch turns into a message
            ' box and a False result.
            If Not String.IsNullOrEmpty(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "GuidVenda")) Then
                CupomGuidVenda = Guid.Parse(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "GuidVenda"))
            End If
            CupomPedidosOnlineIntegracao = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "NomeIntegracao")
            CupomPedidosOnlineCodigoExterno = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "CodigoExterno")
            ' Unlike the other columns, this reads the raw cell value instead of the display text.
            CupomPedidosOnlinePagoOnline = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "PagoOnline")

            'CupomSAT
            CupomSAT = (GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "SAT") = "1")
            ChaveCFe = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "ChaveCFe")

            ' Example: a row with "Nº Cupom" 152 but an empty "Data Caixa" returns False, and
            ' CupomSelect then stops before clearing the form.
            If CupomNumero <> "" And CupoData <> "" Then
                CupomPega = True
            Else
                CupomPega = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The order is fixed: read the row, clear the form, then query. A failed lookup exits early
    ''' and returns False, leaving the form partly filled. True is set only after every step has
    ''' run.
    ''' </summary>
    Private Function CupomSelect() As Boolean
        CupomSelect = False
        Try
            If CupomPega() = True Then
                FrmClear()
            Else
                CupomSelect = False
                Exit Function
            End If

            ' A cancelled coupon gets a "CANCELADO" line in lstPagamento. The block guarded below
            ' then skips mesa, discount, payment, account, attendant and grouping loads for it.
            If CupomExcluido = True Then
                VisualizaCupomLista(lstPagamento, "CANCELADO", "")
            End If

            'NFCe
            opnNFCe.Collapsed = CupomNFCe
            opnPedidosOnline.Collapsed = Not String.IsNullOrWhiteSpace(CupomPedidosOnlineCodigoExterno)

            Dim ConexaoVisualiza, ComandoCupom As String
            Dim Usaws As Boolean
            Dim LocalVisualiza As Boolean
            Dim DSVisualiza As New DataSet

            ' For a closed caixa, queries go to Config.ConexaoDados and use the web-service
            ' setting read from the local network configuration. If that read fails, nothing is
            ' loaded and the result is False. In any other mode the local connection is used with
            ' no web service, and LocalVisualiza is True.
            If arzTipo = "CUPONS CAIXA FECHADO" Then ' Caixa já foi baixado
                If ComCLS.CampoOptional(Config.ConexaoDadosLocal, "SELECT [Usar Web Service] FROM [Configurações Rede]", False, True, "Usar Web Service") = False Then
                    Exit Function
                Else
                    Usaws = CBool2(ComCLS.Retorno1)
                End If
                LocalVisualiza = False
                ConexaoVisualiza = Config.ConexaoDados
            Else
                'Caixa não baixado
                Usaws = False
                LocalVisualiza = True
                ConexaoVisualiza = Config.ConexaoDadosLocal
            End If

            ' Shared argument list for most procedures: coupon number, caixa, caixa date, store
            ' and the local flag, each formatted by the crt helpers.
            Dim ComandoBusca As String = crtNumero(CupomNumero)
            ComandoBusca &= "," & crtNumero(CupomCaixa)
            ComandoBusca &= "," & crtData(CupoData)
            ComandoBusca &= "," & crtNumero(ClasseFuncoesGerais.ConfigLoja)
            ComandoBusca &= "," & crtBooleano(LocalVisualiza)

            'SELECIONA PRODUTOS
            ComandoCupom = "Execute Visualiza_Cupons_Seleciona_Produtos "
            ComandoCupom &= ComandoBusca
            ' Only the products procedure receives the cancelled flag, as a sixth argument.
            ComandoCupom &= "," & crtBooleano(CupomExcluido)
            DSVisualiza = ComCLS.RetornaDataSet(ConexaoVisualiza, ComandoCupom, Usaws)
            ' The grid binds to the table itself, so disposing DSVisualiza afterwards does not
            ' clear what the grid shows.
            GridControl1.DataSource = DSVisualiza.Tables(0)
            If CupomExcluido = False Then
                If Not DSVisualiza Is Nothing Then DSVisualiza.Dispose()

                'SELECIONA MESA PESSOAS
                ComandoCupom = "Execute Visualiza_Cupons_Seleciona_Mesa_Pessoas "
                ComandoCupom &= ComandoBusca
                ' ProcuraCampoBD fills Retorno1 and Retorno2 in the order the field names are
                ' given, here Pessoas then Mesa.
                If ComCLS.ProcuraCampoBD("Pessoas", "Mesa", ConexaoVisualiza, ComandoCupom, Usaws) = False Then Exit Function

                txtPessoas.Text = ComCLS.Retorno1
                txtMesa.Text = ComCLS.Retorno2

                'SELECIONA DESCONTO
                ComandoCupom = "Execute Visualiza_Cupons_Seleciona_Desconto "
                ComandoCupom &= ComandoBusca

                If ComCLS.CampoOptional(ConexaoVisualiza, ComandoCupom, Usaws, True, "Valor Desconto", "Código Validador") = False Then Exit Function

                txtDesconto.Text = FormataPreco(CDbl2(ComCLS.Retorno1))
                txtValidadorDesconto.Text = ComCLS.Retorno2
                'SELECIONA PAGAMENTOS
                ComandoCupom = "Execute Visualiza_Cupons_Seleciona_Pagamentos "
                ComandoCupom &= ComandoBusca
                ' The payments procedure gets an extra argument: 0 when the total converts to more
                ' than zero, otherwise -1. Example: a total shown as 0 sends -1.
                If CDbl2(CupomTotal) > 0 Then
                    ComandoCupom &= "," & crtNumero(0)
                Else
                    ComandoCupom &= "," & crtNumero(-1)
                End If

                ' SELECIONA PAGAMENTOS
                DSVisualiza = New DataSet
                DSVisualiza = ComCLS.RetornaDataSet(ConexaoVisualiza, ComandoCupom, Usaws)

                ' Rows with a null payment type or null value are skipped. A False from
                ' VisualizaCupomLista stops the whole load.
                For I As Integer = 0 To DSVisualiza.Tables(0).Rows.Count - 1
                    If Not IsDBNull(DSVisualiza.Tables(0).Rows(I)("Tipo Pagamento")) And _
                        Not IsDBNull(DSVisualiza.Tables(0).Rows(I)("Valor Total")) Then
                        If VisualizaCupomLista(lstPagamento, Convert.ToString(DSVisualiza.Tables(0).Rows(I)("Tipo Pagamento")), Convert.ToString(DSVisualiza.Tables(0).Rows(I)("Valor Total"))) = False Then Exit Function
                    End If
                Next

                ' SELECIONA CONTA CORRENTE
                If DSVisualiza IsNot Nothing Then DSVisualiza.Dispose()

                ' The account query is built without the local flag and always runs on
                ' Config.ConexaoDados, even when the other queries use the local connection. A
                ' positive "Saida" adds an "ASSINADA" line.
                ComandoCupom = "Execute Visualiza_Cupons_Seleciona_Conta_Corrente "
                ComandoCupom &= crtNumero(CupomNumero)
                ComandoCupom &= "," & crtNumero(CupomCaixa)
                ComandoCupom &= "," & crtData(CupoData)
                ComandoCupom &= "," & crtNumero(ClasseFuncoesGerais.ConfigLoja)

                If ComCLS.ProcuraCampoBD1("Saida", Config.ConexaoDados, ComandoCupom, Usaws) = False Then Exit Function
                If CDbl2(ComCLS.Retorno1) > 0 Then
                    If VisualizaCupomLista(lstPagamento, "ASSINADA", ComCLS.Retorno1) = False Then Exit Function
                End If
                ' SELECIONA ATENDENTES
                DSVisualiza = ComCLS.RetornaDataSet(ConexaoVisualiza, "Execute Visualiza_Cupons_Seleciona_Atendentes " & ComandoBusca, Usaws)

                ' Attendant names and values go to lstComissao, and rows with a null "Valor" are
                ' skipped.
                For I As Integer = 0 To DSVisualiza.Tables(0).Rows.Count - 1
                    If Not IsDBNull(DSVisualiza.Tables(0).Rows(I)("Valor")) Then
                        If VisualizaCupomLista(lstComissao, Convert.ToString(DSVisualiza.Tables(0).Rows(I)("Nome Funcionário")), Convert.ToString(DSVisualiza.Tables(0).Rows(I)("Valor"))) = False Then Exit Function
                    End If
                Next
                If DSVisualiza IsNot Nothing Then DSVisualiza.Dispose()

                'SELECIONA AGRUPAMENTO
                DSVisualiza = ComCLS.RetornaDataSet(ConexaoVisualiza, "Execute Visualiza_Cupons_Seleciona_Agrupamento " & ComandoBusca, Usaws)

                ' Grouping cards go to lstAgrupamento with no value, and null cards are skipped.
                For I As Integer = 0 To DSVisualiza.Tables(0).Rows.Count - 1
                    If Not IsDBNull(DSVisualiza.Tables(0).Rows(I)("Cartão")) Then
                        If VisualizaCupomLista(lstAgrupamento, DSVisualiza.Tables(0).Rows(I)("Cartão"), Nothing) = False Then Exit Function
                    End If
                Next
                If DSVisualiza IsNot Nothing Then DSVisualiza.Dispose()
            End If

            'SELECIONA CLIENTE
            If CDbl2(CupomCliente) > 0 Then
                If ComCLS.ProcuraCampoBD5("Nome Cliente", "DDD", "Telefone", "Endereço", "RG", Config.ConexaoDados, "Execute Visualiza_Cupons_Seleciona_Cliente " & crtNumero(CupomCliente) & "," & crtNumero(CupomLojaCliente), Usaws) = False Then Exit Function

                txtCodigoCliente.Text = CupomCliente
                txtNomeCliente.Text = ComCLS.Retorno1
                txtDDD.Text = ComCLS.Retorno2
                txtTelefone.Text = ComCLS.Retorno3
                txtEndereco.Text = ComCLS.Retorno4
                txtRgCliente.Text = ComCLS.Retorno5
            End If

            'SELECIONA NFE
            Const CampoChave As String = "chave_nfe"
            Const CampoProtocolo As String = "Protocolo_NFe"

            ' The NF-e lookup also runs for cancelled coupons. The protocol box becomes editable
            ' and btnGravar appears only when a chave is returned.
            ComandoCupom = "Execute Visualiza_Cupons_NFe "
            ComandoCupom &= ComandoBusca
            If ComCLS.CampoOptional(ConexaoVisualiza, ComandoCupom, Usaws, True, CampoChave, CampoProtocolo) = False Then Exit Function

            txtChave.Text = ComCLS.Retorno1
            txtProtocolo.Text = ComCLS.Retorno2

            If ComCLS.Retorno1 = "" Then
                txtProtocolo.ReadOnly = True
                btnGravar.Visible = False
            Else
                txtProtocolo.ReadOnly = False
                btnGravar.Visible = True
            End If
            ' The NF-e panel is collapsed when either the chave or the protocol is non-blank.
            opnNFe.Collapsed = Not String.IsNullOrWhiteSpace(ComCLS.Retorno1) Or Not String.IsNullOrWhiteSpace(ComCLS.Retorno2)

            'NFCe
            txtNFCeSerie.Text = CupomNFCeSerie
            txtNFCeNumeroNota.Text = CupomNFCeNumeroNota
            txtNFCeStatus.Text = CupomNFCeStatus
            txtNFCeMotivoRejeicao.Text = CupomNFCeMotivoRejeicao
            txtNFCeChaveAcesso.Text = CupomNFCeChaveAcesso
            txtNFCeProtocolo.Text = CupomNFCeProtocolo

            txtPedidosOnlineIntegracao.Text = CupomPedidosOnlineIntegracao
            txtPedidosOnlineCodigoExterno.Text = CupomPedidosOnlineCodigoExterno
            chkPedidosOnlinePagoOnline.Checked = CupomPedidosOnlinePagoOnline

            CupomSelect = True
        Catch ex As Exception
            ' Any error is passed to both MontaMsgErro and MontaInsertErro, and the function
            ' returns False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only the two arzTipo modes are handled, and any other value leaves the form unchanged. Local
    ''' mode does not blank txtCupom or txtCaixa and passes txtCupom to LimpaeFoco. Closed-caixa
    ''' mode blanks both and passes txtDataCaixa instead. Both modes unbind both grids.
    ''' </summary>
    Private Sub LimpaTxtPesquisa()
        Try
            If arzTipo = "CUPONS LOCAL" Then
                txtMesaPesquisa.Text = Nothing
                txtCPF.Text = Nothing
                txtCNPJ.Text = Nothing
                txtNome.Text = Nothing
                txtRG.Text = Nothing
                GridControl1.DataSource = Nothing
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtCupom)
            ElseIf arzTipo = "CUPONS CAIXA FECHADO" Then
                txtCaixa.Text = Nothing
                txtCupom.Text = Nothing
                txtMesaPesquisa.Text = Nothing
                txtCPF.Text = Nothing
                txtCNPJ.Text = Nothing
                txtNome.Text = Nothing
                txtRG.Text = Nothing
                GridControl1.DataSource = Nothing
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtDataCaixa)
            End If
        Catch ex As Exception

        End Try

    End Sub


End Class
