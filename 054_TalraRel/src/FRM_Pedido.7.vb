' Drives the order form's delivery panel, its menu actions and the printed order's header and
' footer. The delivery-address fields can be enabled or locked, cleared into form-level variables,
' filled from a postal-code (CEP) lookup on Enter, reverse-searched by street on F2, or copied
' from the current customer's saved addresses. Lookup screens in FuncoesDados report their results
' through the shared FuncoesDados.ComCLS.Retorno* properties, so those values are read only after
' the screen returns True. Menu handlers work on PedidoAtual: cancelling it behind a password,
' billing it and reloading it by its code, and building a loan contract for the order whose number
' is shown on screen. The report header and footer handlers draw from pedidoRelatorio, which must
' already hold the order being printed.
Imports System.Drawing.Printing
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports Util.XML
Imports System.Collections.Generic
Imports TecladoTouch
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraCharts
Imports System.ServiceModel
Imports EmissorEletronico.Sat
Imports RalreTix.Models
Imports DevExpress.XtraPrinting
Imports EmissorEletronico.DavSAT
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid.Views.Grid
Imports ProcPAF
Imports TorneVan

Partial Public Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis Globais"

#End Region

#Region "Variáveis para esquentar fornecedor e produto na entrada"
#End Region

#Region "Classe itemcombo"
    ''' <summary>
    ''' classe para combos
    ''' </summary>
    ''' <remarks></remarks>
    Private Class ItemCombo
        ''' <summary>
        ''' The parameterless constructor leaves both members as Nothing; they are then set through
        ''' the properties.
        ''' </summary>
        Sub New()
        End Sub
        ''' <summary>
        ''' Both members are typed Object, so any value can be stored as the key and any value as
        ''' the text shown in the combo.
        ''' </summary>
        Public Sub New(ByVal valueMember As Object, ByVal displayMember As Object)
            Me._valueMember = valueMember
            Me._displayMember = displayMember
        End Sub
        Private _valueMember As Object
        Public Property ValueMember() As Object
            Get
                Return Me._valueMember
            End Get
            Set(ByVal value As Object)
                Me._valueMember = value
            End Set
        End Property
        Private _displayMember As Object
        Public Property DisplayMember() As Object
            Get
                Return Me._displayMember
            End Get
            Set(ByVal value As Object)
                Me._displayMember = value
            End Set
        End Property
    End Class
#End Region

#Region "Prioridade Pedido Menu"

    '-----------------------------------------------------------------
    ' CARREGA A LISTA DA PRIORIDADE NO MENU
    '-----------------------------------------------------------------
    Private Function fillListPrioritNfe(ByVal TipoNotaItem As Integer) As Integer
        ' The function's return value starts as Nothing, which is 0 for an Integer, so when no
        ' priority matches, or when an error is logged, the caller gets 0.
        fillListPrioritNfe = Nothing
        Dim SQL As String
        Dim cdset As DataSet
        Dim linha As DataRow

        ' The list is emptied first. When the requested type matches the first priority, the
        ' function returns before the list is refilled, so prioritListNfe stays empty after such a
        ' call.
        prioritListNfe.Clear()

        Try

            ' Only the first row of CONFIG_PEDIDO_VENDA is used, and only its four priority
            ' columns.
            SQL = "select PRIORIDADE_NOTA_1,PRIORIDADE_NOTA_2,PRIORIDADE_NOTA_3,PRIORIDADE_NOTA_4 from CONFIG_PEDIDO_VENDA"
            cdset = New DataSet()
            cdset = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, SQL, False, True)

            ' If the query returns no rows, Rows(0) throws; the exception is logged with a
            ' message, and the function returns 0.
            linha = cdset.Tables(0).Rows(0)

#Region "Primeira Condição NFE"
            ' A match returns the requested type itself. For example, with PRIORIDADE_NOTA_1 = 3
            ' and TipoNotaItem = 3, the result is 3.
            If linha.Item("PRIORIDADE_NOTA_1") = TipoNotaItem Then
                Return TipoNotaItem
            End If
#End Region

#Region "Segunda Condição NFE"
            If linha.Item("PRIORIDADE_NOTA_1") = TipoNotaItem Then
                Return TipoNotaItem
            End If
#End Region
            linha = Nothing

            ' The list is filled in column order, so index 0 holds PRIORIDADE_NOTA_1 and index 3
            ' holds PRIORIDADE_NOTA_4. The function then returns 0.
            prioritListNfe.Add(cdset.Tables(0).Rows(0)("PRIORIDADE_NOTA_1"))
            prioritListNfe.Add(cdset.Tables(0).Rows(0)("PRIORIDADE_NOTA_2"))
            prioritListNfe.Add(cdset.Tables(0).Rows(0)("PRIORIDADE_NOTA_3"))
            prioritListNfe.Add(cdset.Tables(0).Rows(0)("PRIORIDADE_NOTA_4"))
        Catch ex As Exception
            'gravando log de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function
#End Region

#Region "Funções do formulário"

    ''' <summary>
    ''' Enables or disables the delivery and return dates and the pickup checkbox, then passes the
    ''' same flag on to the address fields.
    ''' </summary>
    Private Sub HabilitarCamposEntrega(ByVal bool As Boolean)
        txtDtEntrega.Enabled = bool
        txtDtRetorno.Enabled = bool
        chkRetirada.Enabled = bool

        HabilitarCamposEndereco(bool)
    End Sub

    ''' <summary>
    ''' This is kept separate from HabilitarCamposEntrega so that the pickup checkbox can lock the
    ''' address while leaving the dates editable.
    ''' </summary>
    Private Sub HabilitarCamposEndereco(ByVal bool As Boolean)
        btnCopiarEndereco.Enabled = bool
        btnLimparEndereco.Enabled = bool
        txtBairroEntrega.Enabled = bool
        txtCidadeEntrega.Enabled = bool
        txtComplementoEntrega.Enabled = bool
        txtEnderecoEntrega.Enabled = bool
        txtNumeroEntrega.Enabled = bool
        txtUFEntrega.Enabled = bool
        txtCEPEntrega.Enabled = bool
    End Sub

    ''' <summary>
    ''' The same flag sets ReadOnly on the input box and Enabled on the delivery fields. True
    ''' therefore makes the input read-only while enabling delivery, and False does the opposite.
    ''' </summary>
    Private Sub HabilitaDadosTela(ByVal bool As Boolean)
        txtInputDado.ReadOnly = bool
        HabilitarCamposEntrega(bool)
    End Sub

    ''' <summary>
    ''' The current address is copied into the form-level variables before the boxes are blanked, so
    ''' the last typed address stays available in bairroEntrega, cepEntrega and the others after
    ''' clearing.
    ''' </summary>
    Private Sub LimparCamposEntrega()
        bairroEntrega = txtBairroEntrega.Text
        cidadeEntrega = txtCidadeEntrega.Text
        complementoEntrega = txtComplementoEntrega.Text
        enderecoEntrega = txtEnderecoEntrega.Text
        numeroEntrega = txtNumeroEntrega.Text
        ufEntrega = txtUFEntrega.Text
        cepEntrega = txtCEPEntrega.Text
        txtBairroEntrega.Text = String.Empty
        txtCidadeEntrega.Text = String.Empty
        txtComplementoEntrega.Text = String.Empty
        txtEnderecoEntrega.Text = String.Empty
        txtNumeroEntrega.Text = String.Empty
        txtUFEntrega.Text = String.Empty
        txtCEPEntrega.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Returns True whenever no exception occurs, including when the CEP box is empty or the CEP is
    ''' not found. It returns False only after an error has been logged.
    ''' </summary>
    Private Function PesquisaCEP() As Boolean
        PesquisaCEP = False
        Try
            If Not (txtCEPEntrega.Text = "") Then
                If FuncoesDados.ComCLS.PesquisaCEP(txtCEPEntrega.Text) = True Then
                    ' A field is overwritten only when the lookup returned a non-empty value for
                    ' it, so a partial result keeps whatever the user already typed in the other
                    ' fields.
                    If Not (FuncoesDados.ComCLS.CEP_UF = "") Then txtUFEntrega.Text = FuncoesDados.ComCLS.CEP_UF
                    If Not (FuncoesDados.ComCLS.CEP_Endereco = "") Then txtEnderecoEntrega.Text = FuncoesDados.ComCLS.CEP_Endereco
                    If Not (FuncoesDados.ComCLS.CEP_Bairro = "") Then txtBairroEntrega.Text = FuncoesDados.ComCLS.CEP_Bairro
                    If Not (FuncoesDados.ComCLS.CEP_Cidade = "") Then txtCidadeEntrega.Text = FuncoesDados.ComCLS.CEP_Cidade
                Else
                    ' When the CEP is not found, focus goes back to the CEP box so the user can
                    ' correct it or fill in the address by hand.
                    MsgBox("CEP não encontrado! Necessário informar campos de endereço manualmente.", MsgBoxStyle.Exclamation, Config.paf_nome)
                    txtCEPEntrega.Focus()
                End If
            End If
            PesquisaCEP = True
        Catch ex As Exception
            'gravando log de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Works in two steps. The street-search screen returns a city key in Retorno1, and
    ''' ProcuraCEPIndex then uses that key to place the raw CEP digits in Retorno7. Returns False if
    ''' either step fails or an error is logged.
    ''' </summary>
    Private Function EncontraCEP() As Boolean
        EncontraCEP = False
        Try
            Dim cidadeCEP As String
            If FuncoesDados.TelaPesquisaRuaCEP(True, txtEnderecoEntrega.Text, txtCidadeEntrega.Text) = True Then
                cidadeCEP = FuncoesDados.ComCLS.Retorno1
            Else
                Return False
            End If

            If Not FuncoesDados.ComCLS.ProcuraCEPIndex(Config.ConexaoDados, cidadeCEP) Then
                Return False
            End If

            ' Mid is 1-based. A Retorno7 of "12345678" becomes "12345" & "-" & "678", giving
            ' "12345-678".
            txtCEPEntrega.Text = Mid(FuncoesDados.ComCLS.Retorno7, 1, 5) & "-" & Mid(FuncoesDados.ComCLS.Retorno7, 6, 8)
            txtCEPEntrega.Focus()
            ' The caret is placed at the end so that typing continues after the formatted code.
            txtCEPEntrega.SelectionStart = txtCEPEntrega.Text.Length

            EncontraCEP = True
        Catch ex As Exception
            'gravando log de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' F2 runs the reverse search by street, and its result is ignored. Enter looks up the typed
    ''' CEP. Other keys pass through unchanged.
    ''' </summary>
    Private Sub txtCEPEntrega_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCEPEntrega.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                EncontraCEP()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Enter Then
                If (PesquisaCEP() = False) Then
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            'gravando log de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region "Menu de Contexto"

    ''' <summary>
    ''' With no order loaded, this only clears the form. Otherwise the password screen must return
    ''' True, and the form is cleared only when CancelarPedido reports success.
    ''' </summary>
    Private Sub btnMenuCancelaPedido_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaPedido.ItemClick
        Try
            'limpar campos
            If PedidoAtual Is Nothing Then
                FrmErase()
                Exit Sub
            Else
                'informar senha
                If FuncoesDados.TelaPassword(False, "CANCELAR PEDIDO", "Gravar", True) = False Then
                    Exit Sub
                End If

                If Pedido.CancelarPedido(PedidoAtual, True) Then FrmErase()
            End If


        Catch ex As Exception
            'gravando log de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Sub

#End Region

#Region "Menu das Informações"
    ''' <summary>
    ''' Expanding any of the three info panels sets the other two to expanded as well, so the three
    ''' open together. Collapsing one leaves the others unchanged.
    ''' </summary>
    Private Sub stiOutlookPanelEntrega_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stiOutlookPanelEntrega.Click
        If stiOutlookPanelEntrega.Collapsed = False Then
            StiOutlookHistorico.Collapsed = False
            StiOutlookPagamentos.Collapsed = False
        End If
    End Sub

    Private Sub StiOutlookHistorico_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StiOutlookHistorico.Click
        If StiOutlookHistorico.Collapsed = False Then
            stiOutlookPanelEntrega.Collapsed = False
            StiOutlookPagamentos.Collapsed = False
        End If
    End Sub

    Private Sub StiOutlookPagamentos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StiOutlookPagamentos.Click
        If StiOutlookPagamentos.Collapsed = False Then
            stiOutlookPanelEntrega.Collapsed = False
            StiOutlookHistorico.Collapsed = False
        End If
    End Sub

    ''' <summary>
    ''' TRATA A SELEÇÃO DO CHECK BOX RETIRAR
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkRetirada_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRetirada.CheckedChanged
        ' Pickup clears the address (saving it first) and locks the address fields. Unchecking
        ' re-enables them but does not restore the saved values. Totals are recomputed after every
        ' change of the checkbox.
        If chkRetirada.Checked = True Then
            LimparCamposEntrega()
            HabilitarCamposEndereco(False)
        Else
            HabilitarCamposEndereco(True)
        End If

        BuscaTotais()
    End Sub

    Private Sub lblSubtotal_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MostraSubtotais()
    End Sub

    Private Sub lblDesconto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesconto.Click
        MostraSubtotais()
    End Sub

    Private Sub lblTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTotal.Click
        MostraSubtotais()
    End Sub

    Private Sub btnCopiarEndereco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopiarEndereco.Click

        ' Copying an address needs a loaded order, because the selection screen is filtered by
        ' that order's customer and store.
        If Not IsNothing(PedidoAtual) Then
            If FuncoesDados.TelaEscolheItem("Endereco", txtEnderecoEntrega, "", True, PedidoAtual.CodigoCliente, PedidoAtual.CodigoLoja) = True Then
                ' Field mapping from the selection screen: Retorno2 is the CEP, 3 the street, 4
                ' the number, 5 the complement, 6 the UF, 7 the neighbourhood and 8 the city.
                txtBairroEntrega.Text = FuncoesDados.ComCLS.Retorno7
                txtCidadeEntrega.Text = FuncoesDados.ComCLS.Retorno8
                txtComplementoEntrega.Text = FuncoesDados.ComCLS.Retorno5
                txtEnderecoEntrega.Text = FuncoesDados.ComCLS.Retorno3
                txtNumeroEntrega.Text = FuncoesDados.ComCLS.Retorno4
                txtUFEntrega.Text = FuncoesDados.ComCLS.Retorno6
                txtCEPEntrega.Text = FuncoesDados.ComCLS.Retorno2
            End If
        End If
    End Sub

    Private Sub btnLimparEndereco_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLimparEndereco.Click
        Call LimparCamposEntrega()
    End Sub

    Private Sub lblSubtotal_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles lblSubtotal.Click
        MostraSubtotais()
    End Sub

#End Region

#Region "Funções Auxiliares"
    Private Sub btnTotaisPorTipo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTotaisPorTipo.ItemClick
        MostraSubtotais()
    End Sub
    ''' <summary>
    ''' FrmEvento is called only when the state actually changes to maximized. Setting WindowState
    ''' inside Resize can raise Resize again, but on that second pass the state is already
    ''' Maximized, so FrmEvento is not repeated.
    ''' </summary>
    Private Sub MaximizarJanela()
        If Me.WindowState <> FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            FuncoesDados.FrmEvento()
        End If
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub FRM_Pedido_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Before carregouForm is set, resizes during form construction are ignored. After it is
        ' set, the window is forced back to maximized.
        If carregouForm Then
            MaximizarJanela()
        End If
    End Sub

#End Region

#Region "Menu de cliques"
    Private Sub btnMenuFaturamento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFaturamento.ItemClick
        Dim PedidoFaturar As New Pedido
        ' The order code is captured before the billing screen and before the form is cleared, so
        ' the reload uses the same number. It is 0 when no order is loaded.
        Dim CodigoPedido As Integer = If(PedidoAtual Is Nothing, 0, PedidoAtual.CodigoPedido)

        Try

            'abre o formulario para iniciar o faturamento
            FuncoesDados.TelaFaturarPedido(True, Config.TemWEB, PedidoAtual)

            If Not (PedidoAtual Is Nothing) Then
                Me.Cursor = Cursors.WaitCursor

                ' Clears the screen before reloading, so PopulaPedido starts from an empty form.
                btnMenuLimpar_ItemClick(sender, e)

                'recarrega pedido 
                PedidoFaturar = PedidoFaturar.ConsultarPedido(CodigoPedido, CInt(codigoLoja), False, False, False)

                PopulaPedido(PedidoFaturar)

            End If

            PedidoFaturar = Nothing
        Catch ex As Exception
            'gravando log de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            ' The cursor is restored in Finally, so it returns to normal even when billing or the
            ' reload throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuFiscalDAVEmitidosRelatorio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalDAVEmitidosRelatorio.ItemClick
        Try
            Dim ItensATN As New claItensMenuFiscal

            ' Generates the file of emitted DAV documents through claItensMenuFiscal, passing this
            ' form. Errors are logged without stopping the form.
            ItensATN.ArquivoDAVEmitidos(Me)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFiscalDAVArquivo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFiscalDAVArquivo.ItemClick
        Try
            Dim ItensATN As New claItensMenuFiscal

            ' This menu item calls the same ArquivoDAVEmitidos routine as the report item above.
            ItensATN.ArquivoDAVEmitidos(Me)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnGerarContratoDeComodato_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarContratoDeComodato.ItemClick

        Dim frmData As FRM_Data
        Dim frmPedido As FRM_Consulta_Pedido_Venda
        Dim pedidoATUAL As Pedido

        Try
            frmData = New FRM_Data

            frmData.FormName = ".: Informe a Data de Vencimento .:"
            frmData.Title = "Data de Vencimento"

            ' Nothing happens unless the date dialog is confirmed with OK.
            If frmData.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Only the date parts are compared, so any time of day today is accepted. With
                ' today as day D, D is accepted and D-1 shows the message.
                If (frmData.DataInformada.Date >= Now.Date.Date) Then
                    pedidoATUAL = New Pedido
                    ' The order is reloaded by the number shown in lblNumPedido and the configured
                    ' store. A label that is not numeric makes Convert.ToInt32 throw, and the
                    ' error is logged.
                    pedidoATUAL = pedidoATUAL.ConsultarPedido(Convert.ToInt32(Me.lblNumPedido.Text.Trim), Convert.ToInt32(ClasseFuncoesGerais.ConfigLoja), False, False, True)

                    frmPedido = New FRM_Consulta_Pedido_Venda

                    ' The contract itself is built by a FRM_Consulta_Pedido_Venda instance from
                    ' the reloaded order and the chosen due date.
                    Call frmPedido.GerarContratoComodato(pedidoATUAL, frmData.DataInformada)
                    frmPedido = Nothing

                    frmData = Nothing
                Else
                    MsgBox("Data de vencimento deve ser maior ou igual a data atual!", MsgBoxStyle.Information, Config.paf_nome)
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region "Evento para imprimir cabeçalho da imppessão do orçamento"

    ''' <summary>
    ''' Draws the printed order header line by line through EscreverLinhaRelatorio of a helper
    ''' FRM_Consulta_Pedido_Venda, passing the same nLinha counter to each call.
    ''' </summary>
    Private Sub Pedido_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

        Dim strTexto As String
        Dim GPConsideracao As Font
        Dim GPConsideracao2 As Font
        Dim GPMsgInicialB As Font
        Dim GPMsgInicial As Font

        Dim cAux As FRM_Consulta_Pedido_Venda
        Dim nLinha As Integer

        Try
            cAux = New FRM_Consulta_Pedido_Venda()
            nLinha = 0

            ' Courier New is monospaced, so the space-padded labels below line up in one column.
            GPConsideracao2 = New Font("Courier New", 7, FontStyle.Bold)
            GPConsideracao = New Font("Courier New", 8, FontStyle.Regular)

            GPMsgInicialB = New Font("Courier New", 10, FontStyle.Bold)
            GPMsgInicial = New Font("Courier New", 10, FontStyle.Regular)

            cAux.EscreverLinhaRelatorio(e.Graph, "NÃO É DOCUMENTO FISCAL", GPMsgInicialB, nLinha)

            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao2, nLinha)
            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao2, nLinha)

            cAux.EscreverLinhaRelatorio(e.Graph, "Identificação do Estabelecimento Emitente", GPMsgInicialB, nLinha)

            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao2, nLinha)
            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao2, nLinha)

            strTexto = "Denominação            : " & Config.ConfigProprietarioLicenca
            cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPConsideracao, nLinha)

            strTexto = "CNPJ                   : " & Config.ConfigCNPJ
            cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPConsideracao, nLinha)
            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao, nLinha)

            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao2, nLinha)

            strTexto = "Pedido            : " & Me.pedidoRelatorio.CodigoPedido.ToString
            cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPMsgInicialB, nLinha)

            strTexto = "Telefone          : " & Me.pedidoRelatorio.TelefoneCliente
            cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPMsgInicialB, nLinha)

            ' The mobile and business phone lines are printed only when non-empty. Length is read
            ' directly, so a Nothing value throws; the error is logged, and the remaining header
            ' lines are not drawn.
            If pedidoRelatorio.TelefoneCelular.Length > 0 Then
                strTexto = "Telefone Celular  : " & Me.pedidoRelatorio.TelefoneCelular
                cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPMsgInicialB, nLinha)
            End If

            If pedidoRelatorio.TelefoneComercial.Length > 0 Then
                strTexto = "Telefone Comercial: " & Me.pedidoRelatorio.TelefoneComercial
                cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPMsgInicialB, nLinha)
            End If

            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao2, nLinha)

            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao2, nLinha)

            GPConsideracao = New Font("Courier New", 8, FontStyle.Bold)
            cAux.EscreverLinhaRelatorio(e.Graph, "Identificação do Destinatário", GPConsideracao, nLinha)

            GPConsideracao = New Font("Courier New", 8, FontStyle.Regular)
            strTexto = "Nome                   : " & Me.pedidoRelatorio.NomeCliente
            cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPConsideracao, nLinha)

            strTexto = "CPNJ/CPF               : " & Me.pedidoRelatorio.DocumentoCliente
            cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPConsideracao, nLinha)

            ' Each address part is appended with " - " only when present. For example, Logradouro
            ' "Rua A", Numero "10", an empty Complemento and Bairro "Centro" give "Rua A - 10 -
            ' Centro".
            strTexto = "Endereço de Entrega    : " & Me.pedidoRelatorio.Logradouro
            If Not String.IsNullOrEmpty(pedidoRelatorio.Numero) Then
                strTexto = strTexto & " - " & Me.pedidoRelatorio.Numero
            End If
            If Not String.IsNullOrEmpty(pedidoRelatorio.Complemento) Then
                strTexto = strTexto & " - " & Me.pedidoRelatorio.Complemento
            End If
            If Not String.IsNullOrEmpty(pedidoRelatorio.Bairro) Then
                strTexto = strTexto & " - " & Me.pedidoRelatorio.Bairro
            End If
            cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPConsideracao, nLinha)

            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao2, nLinha)

            ' The observation line, and the blank line after it, appear only when an observation
            ' exists.
            If Not String.IsNullOrEmpty(pedidoRelatorio.Observacao) Then
                cAux.EscreverLinhaRelatorio(e.Graph, "Observação             :" & pedidoRelatorio.Observacao, GPConsideracao, nLinha)
                cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao, nLinha)
            End If

            strTexto = "Data de Entrega        : " & pedidoRelatorio.DataEntrega.ToShortDateString
            cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPConsideracao, nLinha)

            strTexto = "Data de Retorno        : " & pedidoRelatorio.DataRetorno.ToShortDateString
            cAux.EscreverLinhaRelatorio(e.Graph, strTexto, GPConsideracao, nLinha)

            cAux.EscreverLinhaRelatorio(e.Graph, String.Empty, GPConsideracao, nLinha)

            cAux.EscreverLinhaRelatorio(e.Graph, New String("-"c, 101), GPConsideracao, nLinha)

        Catch ex As Exception
            'gravando log de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region "Evento para imprimir rodape da imppessão do orçamento"
    ''' <summary>
    ''' Draws the footer totals from pedidoRelatorio using the same helper and line counter pattern
    ''' as the header.
    ''' </summary>
    Private Sub Pedido_CreateReportFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)
        Dim strChave As String
        Dim strValor As String
        Dim GPativo As Font
        Dim cAux As FRM_Consulta_Pedido_Venda
        Dim nLinha As Integer

        Try
            cAux = New FRM_Consulta_Pedido_Venda()
            nLinha = 0

            GPativo = New Font("Courier New", 8, FontStyle.Bold)

            e.Graph.BackColor = Color.Transparent

            'imprime linha separacao do rodape
            cAux.EscreverLinhaRelatorio(e.Graph, New String("-"c, 100), GPativo, nLinha)

            strChave = "Subtotal:"
            ' The printed subtotal includes service expenses. For example, SubTotal 100.00 plus
            ' DespesaServico 15.50 prints 115.50.
            strValor = Decimal.Add(Me.pedidoRelatorio.SubTotal, Me.pedidoRelatorio.DespesaServico).ToString("N2")
            ' The label is padded right to 15 characters and the value left to 20, so each line is
            ' 35 characters wide and matches the 35-dash rule above Total. N2 uses the current
            ' culture's separators.
            cAux.EscreverLinhaRelatorio(e.Graph, strChave.PadRight(15, " "c) + strValor.PadLeft(20, " "c), GPativo, nLinha)

            strChave = "Desconto:"
            strValor = Me.pedidoRelatorio.Desconto.ToString("N2")
            cAux.EscreverLinhaRelatorio(e.Graph, strChave.PadRight(15, " "c) + strValor.PadLeft(20, " "c), GPativo, nLinha)

            cAux.EscreverLinhaRelatorio(e.Graph, New String("-"c, 35), GPativo, nLinha)

            strChave = "Total:"
            ' Total is printed as stored on the order, not recomputed from the subtotal and
            ' discount lines above it.
            strValor = Me.pedidoRelatorio.Total.ToString("N2")
            cAux.EscreverLinhaRelatorio(e.Graph, strChave.PadRight(15, " "c) + strValor.PadLeft(20, " "c), GPativo, nLinha)

        Catch ex As Exception
            'gravando log de erro
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region

#Region "CONTA ASSINADA"
    Private Sub ContaAssinadaMenu()
        Try
            ' The signed-account screen opens only when ValidaEmDigitacao(False) allows it. In
            ' every outcome, the Finally block returns focus to the input box.
            If ValidaEmDigitacao(False) = True Then
                'Se a impressora fiscal não suportar o modo de conta assinada, deverá ser emitido um cupom fiscal e
                'então este cupom deverá ser identificado como conta aberta, podendo constar a identificação da mesa na conta.
                FuncoesDados.ComCLS.UsandoECF = True
                FuncoesDados.TelaContaAssinada(True)
                FuncoesDados.ComCLS.UsandoECF = False
            Else
                FuncoesDados.LimpaeFoco(txtInputDado, False)
            End If
        Catch ex As Exception
            Call ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        End Try
    End Sub

    Private Sub PbAssinada_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles PbAssinada.ItemClick
        ContaAssinadaMenu()
    End Sub

    ''' <summary>
    ''' retorna true se todos estiverem cancelado
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function TodosItensCancelados() As Boolean
        ' Counts the items whose Status is True and returns True when that count equals the item
        ' total. An order with no items gives 0 = 0 and returns True. A missing PedidoAtual makes
        ' the loop throw.
        Dim canceladoCont As Integer = 0

        For I As Integer = 0 To PedidoAtual.Itens.Count - 1
            If CType(Me.PedidoAtual.Itens(I), ItemPedido).Status = True Then
                canceladoCont += 1
            End If
        Next

        If canceladoCont = PedidoAtual.Itens.Count Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region

#Region "CADASTRO CLIENTES"
    Private Sub btnMenuCadastroClientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroClientes.ItemClick
        Try
            ' Uses the same typing-state gate as the signed-account menu. Focus goes back to the
            ' input box whether or not the customer screen opens.
            If Not ValidaEmDigitacao(False) Then
                FuncoesDados.LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            FuncoesDados.TelaCadastroClientes(True, False)
            FuncoesDados.LimpaeFoco(txtInputDado, False)
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
