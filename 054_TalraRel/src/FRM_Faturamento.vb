' Runs a billing screen for a single sales order: the user types or picks an order, the form shows
' its client, items and totals, and then invoices it, prints it, prints a loan (comodato) contract
' or records the loan's return. The order number shown in lblNumPedido is the shared key: each
' menu action parses it and reloads the order from the database rather than keeping a Pedido in
' memory. Loading an order always runs PopularPedido first, which resets the buttons through
' GerenciarControles, and then GerenciarMenus, which enables the order-specific actions. The form
' can only close through routines that first set AllowClose. FrmErase returns the screen to its
' empty state after each finished or cancelled operation.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports IntegracaoSocioTorcedor

Public Class FRM_Faturamento

    '-------------------------------------------------------------------------------------------------------------------------
    'VARIÁVEIS DE MODULO
    '-------------------------------------------------------------------------------------------------------------------------
    Private AllowClose As Boolean
    ''' <summary>
    ''' Holds one entry per row of lstItens, in the same order: the item's SeqItemPedido when it
    ''' needs identifiers, or Integer.MinValue when it does not, so index i of this list and row i
    ''' of the list view refer to the same item.
    ''' </summary>
    Private arrayIdents As New ArrayList
    ''' <summary>
    ''' Digits-only CPF of the current client, read in PopularPedido and used after invoicing to
    ''' look up the supporter associate; zero means no client CPF is known.
    ''' </summary>
    Private cpfSocioTorcedor As Long
    ''' <summary>
    ''' Set only at the end of a successful FrmLoad, so Resize events raised while the form is still
    ''' being built do not force the window to maximize.
    ''' </summary>
    Private carregouForm As Boolean = False

    '-------------------------------------------------------------------------------------------------------------------------
    'PROPRIEDADES
    '-------------------------------------------------------------------------------------------------------------------------
    Private LimparAoCarregar As Boolean = True

    ''' <summary>
    ''' When True (the default), FrmLoad wipes the screen on load. A caller that fills the form with
    ''' SetarPedido before showing it must set this to False first, otherwise FrmLoad's FrmErase
    ''' would clear the preloaded order.
    ''' </summary>
    Public Property LimparNoLoad As Boolean
        Get
            LimparNoLoad = LimparAoCarregar
        End Get
        Set(ByVal value As Boolean)
            LimparAoCarregar = value
        End Set
    End Property

    '-------------------------------------------------------------------------------------------------------------------------
    'EVENTOS
    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub FRM_Faturamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A False result from FrmLoad means the setup failed and was already logged, so the form
        ' sets AllowClose, stops the clock timer and closes itself at once.
        Try
            '--- Defini o tamanho do Form
            Me.WindowState = FormWindowState.Normal

            'Adiciona o skin ao formulário
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If FrmLoad() = False Then
                ' Without this flag the Closing handler would cancel the Close call below.
                AllowClose = True         ' permite sair pela rotina que está fechando
                Me.timer_Faturamento.Enabled = False
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub FRM_Faturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Keeps the product column tied to the form width. At width 1030 the column is 410; at
        ' 1230 it is 610. At width 800 or less the other branch applies, so width 800 also gives
        ' 410.
        If Me.Width > 820 Then
            Me.ColunaProduto.Width = 410 + (Me.Width - 1030)

        Else
            Me.ColunaProduto.Width = 410 + (Me.Width - 800)

        End If
    End Sub

    ''' <summary>
    ''' All closing attempts are refused unless AllowClose has been set. The form sets it in Load
    ''' failure, CloseFRM and after invoicing when LimparAoCarregar is False, so the window close
    ''' box alone cannot close the form.
    ''' </summary>
    Private Sub FRM_Faturamento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' impedir que usuário tente fechar a janela por opcoes não autorizadas.
            If AllowClose Then
                e.Cancel = False      ' permite sair pela rotina que está fechando
            Else
                e.Cancel = True       ' cancela novas tentativas de fechar a janela
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Left moves focus to the item list, Escape and Space are left unhandled so the control's
    ''' default behaviour applies, and Enter passes the typed text to AnalisaEnter as an order
    ''' number.
    ''' </summary>
    Private Sub txtInputDado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInputDado.KeyDown
        Try
            ' The inner Try ignores a failed focus change so it never reaches the error log.
            If e.KeyCode = Keys.Left Then
                Try
                    Me.lstItens.Focus()
                Catch ex As Exception

                End Try
            ElseIf e.KeyValue = Keys.Escape Then ' ESC
                e.Handled = False

                Exit Sub
            ElseIf e.KeyCode = Keys.Space Then
                e.Handled = False
                Exit Sub


            ElseIf e.KeyValue = Keys.Enter Then ' ENTER
                e.Handled = False

                AnalisaEnter()
                Exit Sub

            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the order search restricted to orders in the Liberado status; when the user picks one,
    ''' the form loads it exactly as if its number had been typed.
    ''' </summary>
    Private Sub btnMenuConsultar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuConsultar.ItemClick
        Try
            Dim consulta As New FRM_Consulta_Pedido_Venda()
            consulta.OnlyStatus = StatusPedido.Liberado
            consulta.ShowDialog()

            If Not IsNothing(consulta.PedidoSelecionado) Then
                Me.PopularPedido(consulta.PedidoSelecionado)
                Me.GerenciarMenus(consulta.PedidoSelecionado)
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimir.ItemClick
        Try
            Dim oPedido As New Pedido

            ' The label holds the zero-padded number, for example "000123", which Convert.ToInt32
            ' reads back as 123.
            oPedido = oPedido.ConsultarPedido(Convert.ToInt32(lblNumPedido.Text.Trim), Convert.ToInt32(ConfigLoja), False, False, False)

            Dim frmConsultaVenda As New FRM_Consulta_Pedido_Venda
            frmConsultaVenda.GerarRelatorio(oPedido)
            frmConsultaVenda = Nothing
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, CancelarOperacao removes any identifier links made for a still-released
    ''' order and clears the screen.
    ''' </summary>
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            If MsgBox("Cancelar operação?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                Me.CancelarOperacao()
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Invoices the order shown. The checks run in this order: every item needing identifiers must
    ''' have them, then the user confirms, then the order is reloaded and the electronic fiscal note
    ''' is issued. Nothing else changes unless EmitirNFe returns True.
    ''' </summary>
    Private Sub btnMenuFaturar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFaturar.ItemClick
        Try
            ' Re-runs the stored-procedure check per item, which also refreshes the item icons
            ' before the message appears.
            If Me.VerificaIdentificadores = False Then
                MsgBox("Existem identificadores a serem especificados!", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

            Const c_Pergunta As String = "Confirma faturamento do Pedido?"

            If MsgBox(c_Pergunta, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                Dim MeuPedido As Pedido
                Dim objIdentificadorItemPedido As IdentificadorItemPedido
                ' This local list shadows the arrayIdents field, so refreshing identifier status
                ' here leaves the per-row list used by VerificaIdentificadores untouched.
                Dim arrayIdents As ArrayList

                MeuPedido = New Pedido

                MeuPedido = MeuPedido.ConsultarPedido(Convert.ToInt32(lblNumPedido.Text.Trim), Convert.ToInt32(ConfigLoja), False, False, False)
                '------------------------------------------------------------------------------------

                If PedidoFuncoesFiscais.EmitirNFe(MeuPedido) Then

                    ' When EncerrarPedido reports False, the order is at least marked Faturado
                    ' directly so it is not left in Liberado after its note was issued.
                    If Not Pedido.EncerrarPedido(MeuPedido, OrigemEncerramento.Faturamento) Then
                        Pedido.AtualizaStatusPedido(MeuPedido, StatusPedido.Faturado, Nothing)
                    End If

                    objIdentificadorItemPedido = New IdentificadorItemPedido
                    ' Each identifier attached to the order is moved to the Transito status once
                    ' the note has been issued.
                    arrayIdents = objIdentificadorItemPedido.Consultar(Convert.ToInt32(lblNumPedido.Text), Convert.ToInt32(ConfigLoja))
                    For Each ident As IdentificadorItemPedido In arrayIdents
                        objIdentificadorItemPedido.AtualizarStatusIdentificador(ident.CodigoIdentificacao, IdentificadorItemPedido.StatusItemIdentificador.Transito)
                    Next

                    '--------- Socio torcedor
                    If FuncoesDados.ComCLS.VerificarSocioTorcedor Then
                        Dim cnpjLoja As String = ConfigCNPJ.Replace(".", "").Replace(",", "").Replace("/", "").Replace("-", "").Replace(":", "")
                        FuncoesDados.ComCLS.SocioTorcedor.AssociadoAtual = FuncoesDados.ComCLS.SocioTorcedor.EncontrarAssociado(Me.cpfSocioTorcedor)
                        ' An associate with Cpf 0 counts as not found, and no discount record is
                        ' written; IniciaSocioTorcedor still runs afterwards in both cases.
                        If FuncoesDados.ComCLS.SocioTorcedor.AssociadoAtual.Cpf > 0 Then
                            Dim Cupom As String = ""
                            ' Reloaded so that NotasFiscais includes the notes created by
                            ' EmitirNFe, which the copy read before invoicing does not have.
                            MeuPedido = MeuPedido.ConsultarPedido(MeuPedido.CodigoPedido, Convert.ToInt32(ConfigLoja), False, False, False)
                            For nCont As Integer = 0 To MeuPedido.NotasFiscais.Count - 1
                                ' A separator is added only before a kept note that follows
                                ' another kept note. Notes Venda 10, Comodato 11, Venda 12 give
                                ' "10, 12" after Trim.
                                If CType(MeuPedido.NotasFiscais.Item(nCont), NotaFiscalPedido).TipoNota = TipoNota.Consignacao Or CType(MeuPedido.NotasFiscais.Item(nCont), NotaFiscalPedido).TipoNota = TipoNota.Venda Then
                                    If Cupom <> "" Then Cupom &= ","
                                    Cupom &= " " & CType(MeuPedido.NotasFiscais.Item(nCont), NotaFiscalPedido).NumeroNF.ToString

                                End If
                            Next
                            ' The ECF serial is left empty, the coupon field carries the
                            ' comma-separated note numbers built above, and the order number is
                            ' sent in the table field.
                            Dim Desconto As New DescontoLocal
                            Desconto.CnpjLoja = cnpjLoja
                            Desconto.NumeroSerieEcf = ""
                            Desconto.NumeroCupomEcf = Cupom.Trim
                            Desconto.Vendedor = ConfigUsuarioNome
                            Desconto.NumeroMesa = CStr(MeuPedido.CodigoPedido)
                            Desconto.Cpf = CStr(FuncoesDados.ComCLS.SocioTorcedor.AssociadoAtual.Cpf)
                            FuncoesDados.ComCLS.SocioTorcedor.GerarArquivoSaidaSocioTorcedor(ConexaoDadosLocal, ConexaoDados, True, Desconto)
                        End If

                        FuncoesDados.ComCLS.SocioTorcedor.IniciaSocioTorcedor(Config_SocioTorcedor)

                    End If

                    ' The screen is cleared before the notes dialog opens, so MeuPedido is the
                    ' only remaining source for the order number passed to it.
                    FrmErase()

                    '---------------------------------------------------------------------------------------------------
                    Dim frmVisualizanotas As New FRM_Visualiza_Notas
                    frmVisualizanotas.OnlyTipoNota = TipoNota.Nothing
                    frmVisualizanotas.ShowDialog(MeuPedido.CodigoPedido, "Pedido faturado com sucesso!")

                    '------------------------------------------------------------------------------------
                    If LimparAoCarregar = False Then
                        AllowClose = True    ' permite sair pela rotina que está fechando
                        Me.timer_Faturamento.Enabled = False
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If

                Else
                    MsgBox("Operação não realizada. Pedido não faturado!", MsgBoxStyle.Information, Config.paf_nome)

                End If

            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' After the identifier dialog closes, VerificaIdentificadores repaints each item icon (0 when
    ''' complete, 1 when identifiers are still missing) and warns if any remain.
    ''' </summary>
    Private Sub btnMenuVincularIdentificadores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVincularIdentificadores.ItemClick
        Try

            Dim _frmItemPedidoIdent As New FRM_ItemPedido_Ident
            _frmItemPedidoIdent.idPedido = Convert.ToInt32(lblNumPedido.Text)
            _frmItemPedidoIdent.ShowDialog()

            If Me.VerificaIdentificadores = False Then
                MsgBox("Existem identificadores a serem especificados!", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a due date, which must be today or later (only the date part is compared), then
    ''' reloads the order and produces the loan contract with that date.
    ''' </summary>
    Private Sub btnMenuImprimirContratoComodato_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirContratoComodato.ItemClick
        Try
            Dim frmData As New FRM_Data
            Dim frmConsultaVenda As FRM_Consulta_Pedido_Venda
            Dim oPedido As Pedido

            frmData.FormName = ".: Informe a Data de Vencimento .:"
            frmData.Title = "Data de Vencimento"
            If frmData.ShowDialog() = DialogResult.OK Then
                If frmData.DataInformada.Date >= Now.Date.Date Then
                    oPedido = New Pedido
                    ' This load passes True as the last argument, unlike the other loads in this
                    ' form, which all pass False.
                    oPedido = oPedido.ConsultarPedido(Convert.ToInt32(lblNumPedido.Text.Trim), Convert.ToInt32(ConfigLoja), False, False, True)
                    frmConsultaVenda = New FRM_Consulta_Pedido_Venda
                    frmConsultaVenda.GerarContratoComodato(oPedido, frmData.DataInformada)
                    frmConsultaVenda = Nothing
                    frmData = Nothing
                Else
                    MsgBox("Data de vencimento deve ser maior ou igual a data atual!", MsgBoxStyle.Information, Config.paf_nome)
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Records the return of loaned items. The query counts identifiers still without a return date
    ''' on notes whose type controls identifiers. If there are none, the routine stops before any
    ''' fiscal or stock change.
    ''' </summary>
    Private Sub btnMenuDevolucaoComodato_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDevolucaoComodato.ItemClick
        Try
            If MsgBox("Confirma devolução do Comodato?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                Dim oPedido As Pedido
                Dim sSQL As String
                Dim ds As DataSet
                Dim PedidoFiscal As PedidoFuncoesFiscais
                Dim objIdentificadorItemPedido As IdentificadorItemPedido
                Dim arrayIdents As ArrayList

                oPedido = New Pedido
                oPedido = oPedido.ConsultarPedido(Convert.ToInt32(lblNumPedido.Text), Convert.ToInt32(ConfigLoja), False, False, False)

                PedidoFiscal = New PedidoFuncoesFiscais
                ' The return note is issued only after the pending-items check below passes.

                '--- Verificando se existem itens a serem devolvidos...
                sSQL = "SELECT id.DT_RETORNO" & vbCrLf
                sSQL = sSQL & "FROM" & vbCrLf
                sSQL = sSQL & "    [PEDIDO_NF] nf" & vbCrLf
                sSQL = sSQL & "    INNER JOIN [TipoNota] tn" & vbCrLf
                sSQL = sSQL & "        ON nf.[ID_TIPO_NOTA] = tn.Codigo" & vbCrLf
                sSQL = sSQL & "    INNER JOIN PEDIDOITEM_IDENTIFICADOR id" & vbCrLf
                sSQL = sSQL & "        ON id.ID_PEDIDO = nf.ID_PEDIDO" & vbCrLf
                sSQL = sSQL & "WHERE" & vbCrLf
                sSQL = sSQL & "    nf.ID_PEDIDO = " & oPedido.CodigoPedido.ToString() & vbCrLf
                sSQL = sSQL & "    AND tn.ControlaIdentificador = 1" & vbCrLf
                sSQL = sSQL & "    AND id.DT_RETORNO Is Null" & vbCrLf
                ds = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, sSQL, False, True)
                If ds.Tables(0).Rows.Count = 0 Then
                    MsgBox("Não existem produtos a serem devolvidos!", MsgBoxStyle.Information, Config.paf_nome)
                    Exit Sub
                End If

                ' Steps after this line run in a fixed order: return note, identifiers set to
                ' Higienizacao with their return date stamped, stock write-off, then order closing
                ' with Devolucao as the origin.
                PedidoFuncoesFiscais.EmitirNFeDevolucao(oPedido, TipoNota.Comodato)

                objIdentificadorItemPedido = New IdentificadorItemPedido
                arrayIdents = objIdentificadorItemPedido.Consultar(Convert.ToInt32(lblNumPedido.Text), Convert.ToInt32(ConfigLoja))
                For Each ident As IdentificadorItemPedido In arrayIdents
                    objIdentificadorItemPedido.AtualizarStatusIdentificador(ident.CodigoIdentificacao, IdentificadorItemPedido.StatusItemIdentificador.Higienizacao)
                    objIdentificadorItemPedido.AtualizarDataRetornoIdentificador(ident.CodigoIdentificacao)
                Next

                '--- Baixar estoque
                For Each pedidoItem As ItemPedido In oPedido.Itens
                    ' Only comodato items whose stock has not yet been written off are processed,
                    ' so a second return does not deduct stock twice for the same item.
                    If Not pedidoItem.BaixouEstoque And pedidoItem.TipoNota = TipoNota.Comodato Then
                        pedidoItem.BaixaEstoqueComodato()
                    End If
                Next

                Pedido.EncerrarPedido(oPedido, OrigemEncerramento.Devolucao)

                '---------------------------------------------------------------------------------------------------
                Dim frmVisualizanotas As New FRM_Visualiza_Notas
                frmVisualizanotas.OnlyTipoNota = TipoNota.RetornoComodato
                frmVisualizanotas.ShowDialog(oPedido.CodigoPedido, "Devolução de comodato realizada com sucesso!")

                FrmErase()
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' The debugger skips this handler, so stepping through the form is not interrupted by the
    ''' clock tick.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub timer_Faturamento_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles timer_Faturamento.Elapsed
        ' Shows a two-digit day, month and year with a 24-hour time, matching the text FrmLoad
        ' sets on start.
        txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
    End Sub

    ''' <summary>
    ''' The subtotal, discount and total labels all open the same per-order breakdown.
    ''' </summary>
    Private Sub lblSubtotal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblSubtotal.Click
        MostraSubtotais()
    End Sub

    Private Sub lblDesconto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblDesconto.Click
        MostraSubtotais()
    End Sub

    Private Sub lblTotal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblTotal.Click
        MostraSubtotais()
    End Sub

    ''' <summary>
    ''' Rebuilds the footer shortcut text whenever the form is reactivated, which also picks up
    ''' button states that GerenciarMenus changed without refreshing the footer.
    ''' </summary>
    Private Sub FRM_Faturamento_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ajustarRodape()
    End Sub

    Private Sub FRM_Faturamento_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the form maximized once it has loaded; before that, the flag is False and resizing
        ' is left alone.
        If carregouForm Then
            MaximizarJanela()
        End If
    End Sub

    '-------------------------------------------------------------------------------------------------------------------------
    'FUNÇÕES
    '-------------------------------------------------------------------------------------------------------------------------
    Private Function SelecionaPedidoDigitado(ByVal codigoPedido As String) As Boolean

        ' Returns True only when the typed number matched an order, which was then loaded into the
        ' screen and menus. Empty input and lookup failures return False.
        SelecionaPedidoDigitado = False

        Try
            If codigoPedido = String.Empty Then
                SelecionaPedidoDigitado = False

                Exit Function
            End If

            Try
                Dim MeuPedido As Pedido
                Dim oPedido As New Pedido

                ' CInt raises an error for text it cannot convert; the inner Catch shows that
                ' message and returns False, so the caller then reports the order as not
                ' registered.
                MeuPedido = oPedido.ConsultarPedido(CInt(codigoPedido), CInt(ConfigLoja), False, False, False)

                If Not IsNothing(MeuPedido) Then
                    PopularPedido(MeuPedido)
                    GerenciarMenus(MeuPedido)
                    SelecionaPedidoDigitado = True

                    Exit Function
                Else
                    SelecionaPedidoDigitado = False

                    Exit Function
                End If

            Catch Err As Exception
                ClasseFuncoesGerais.MontaMsgErro(Err.Message, True)
                SelecionaPedidoDigitado = False

                Exit Function
            End Try

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Does nothing when no order is shown or its number parses to zero; otherwise the dialog loads
    ''' the totals for that order and store before it is shown.
    ''' </summary>
    Private Sub MostraSubtotais()
        If Trim(lblNumPedido.Text) = "" Then Exit Sub

        If Convert.ToInt32(lblNumPedido.Text) = 0 Then Exit Sub

        Dim Subtotais As New FRM_SubTotais

        Subtotais.TotaisPedido(Convert.ToInt32(lblNumPedido.Text), Convert.ToInt32(ConfigLoja))

        Subtotais.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prepares the clock, operator and store name, optionally clears the screen, then shows and
    ''' maximizes the form. Returns False only when an exception was logged, which makes Load close
    ''' the form.
    ''' </summary>
    Public Function FrmLoad() As Boolean
        FrmLoad = False

        Try
            Me.Focus()

            Me.txtHora.Text = Format(Now, "dd/MM/yy HH:mm")
            Me.timer_Faturamento.Enabled = True

            Me.txtOperador.Text = Configuracoes.Config.ConfigUsuarioNome
            Me.lblBarraNomeProprietario.Text = Configuracoes.Config.ConfigNomeFantasia

            If LimparNoLoad = True Then
                FrmErase()
                GerenciarControles()
            End If

            Me.Show()
            Me.Focus()

            MaximizarJanela()

            ' Set last so that Resize starts re-maximizing only after the first maximize above has
            ' run.
            carregouForm = True

            Return True

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Starts as True and turns False as soon as any tracked item still needs identifiers. Rows
    ''' whose entry is Integer.MinValue are skipped and keep their icon. For the others, the stored
    ''' procedure is called with order, store and item sequence: no rows returned gives icon 0, any
    ''' row gives icon 1. An exception is logged, and the result reached so far is returned.
    ''' </summary>
    Private Function VerificaIdentificadores() As Boolean
        VerificaIdentificadores = True

        Try
            For i As Integer = 0 To arrayIdents.Count - 1
                ' Index i is used both here and for lstItens.Items(i), which relies on
                ' PopularPedido having added exactly one entry per list row.
                Dim seqItemPedido As Integer = CType(arrayIdents(i), Integer)

                If seqItemPedido.Equals(Integer.MinValue) Then
                    Continue For
                End If

                Dim dsLoad As New DataSet
                Dim sSQL As String

                sSQL = "EXEC [dbo].[VALIDA_ITEM_IDENTIFICADORES] "
                sSQL = sSQL & Convert.ToInt32(Me.lblNumPedido.Text).ToString
                sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(ConfigLoja.ToString)
                sSQL = sSQL & "," & FuncoesDados.Formata_Texto_Dados(seqItemPedido.ToString)
                dsLoad = FuncoesDados.ComCLS.RetornaDataSet(ConexaoDados, sSQL, TemWEB, True)
                If dsLoad.Tables(0).Rows.Count = 0 Then
                    Threading.Thread.Sleep(100)
                    Me.lstItens.Items(i).ImageIndex = 0
                Else
                    Threading.Thread.Sleep(100)
                    Me.lstItens.Items(i).ImageIndex = 1
                    VerificaIdentificadores = False
                End If
            Next

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Builds the footer from the enabled buttons in menu order. With only Consultar enabled it
    ''' reads " F2 - Consultar Pedido | ". The leading space is always present, even when no button
    ''' is enabled.
    ''' </summary>
    Private Sub ajustarRodape()
        Me.txtVersaoAtual.Text = " "
        If Me.btnMenuConsultar.Enabled Then
            Me.txtVersaoAtual.Text &= "F2 - Consultar Pedido | "
        End If

        If Me.btnMenuImprimir.Enabled Then
            Me.txtVersaoAtual.Text &= "F3 - Imprimir | "
        End If

        If Me.btnMenuVincularIdentificadores.Enabled Then
            Me.txtVersaoAtual.Text &= "F4 - Vincular Identificadores | "
        End If

        If Me.btnMenuFaturar.Enabled Then
            Me.txtVersaoAtual.Text &= "F5 - Faturar | "
        End If

        If Me.btnMenuCancelar.Enabled Then
            Me.txtVersaoAtual.Text &= "F6 - Cancelar | "
        End If

        If Me.btnMenuImprimirContratoComodato.Enabled Then
            Me.txtVersaoAtual.Text &= "F7 - Imprimir Contrato Comodato | "
        End If

        If Me.btnMenuDevolucaoComodato.Enabled Then
            Me.txtVersaoAtual.Text &= "F8 - Devolução Comodato | "
        End If
    End Sub

    ''' <summary>
    ''' Fills the screen from an order: header, client data, visible items, identifier state and
    ''' totals, and ends with GerenciarControles. The caller must then run GerenciarMenus, because
    ''' GerenciarControles disables the invoicing and comodato buttons.
    ''' </summary>
    Private Sub PopularPedido(ByVal pedido As Pedido)
        Try
            Dim ds As DataSet
            Dim sSQL As String

            ' Pads to six digits, so order 123 is shown as "000123". Every handler later parses
            ' this text to reload the order.
            Me.lblNumPedido.Text = pedido.CodigoPedido.ToString.PadLeft(6, "0"c)
            Me.lblEstadoPedido.Text = MovimentoUtil.GetDescricaoStatusPedido(pedido.Status)
            Me.lblDtEntrega.Text = pedido.DataEntrega.Date.ToString("d")

            ' Informações do cliente.
            sSQL = "EXEC [Cadastro_Portaria_Seleciona_Cliente] @LOJA = " & FuncoesDados.crtNumero(ConfigLoja)
            sSQL = sSQL & ", @NomeCampo = 'Código Cliente'"
            sSQL = sSQL & ", @Busca = " & pedido.CodigoCliente.ToString

            ds = FuncoesDados.ComCLS.RetornaDataSet(ConexaoDados, sSQL, False, True)
            If Not IsNothing(ds) AndAlso ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
                ' Nome.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Nome Cliente")) Then
                    Me.txtNome.Text = Convert.ToString(ds.Tables(0).Rows(0)("Nome Cliente"))
                End If

                ' Número.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Numero")) Then
                    Me.txtNumero.Text = Convert.ToString(ds.Tables(0).Rows(0)("Numero"))
                End If

                ' Complemento.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Complemento")) Then
                    Me.txtComplemento.Text = Convert.ToString(ds.Tables(0).Rows(0)("Complemento"))
                End If

                ' Endereço.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Endereço")) Then
                    Me.txtEndereco.Text = Convert.ToString(ds.Tables(0).Rows(0)("Endereço"))
                End If

                ' Bairro.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Bairro")) Then
                    Me.txtBairro.Text = Convert.ToString(ds.Tables(0).Rows(0)("Bairro"))
                End If

                ' UF.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Estado")) Then
                    Me.txtUF.Text = Convert.ToString(ds.Tables(0).Rows(0)("Estado"))
                End If

                ' Cidade.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Cidade")) Then
                    Me.txtCidade.Text = Convert.ToString(ds.Tables(0).Rows(0)("Cidade"))
                End If

                ' Observação.
                If Not IsDBNull(ds.Tables(0).Rows(0)("Observação")) Then
                    Me.txtObservacao.Text = Convert.ToString(ds.Tables(0).Rows(0)("Observação"))
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0)("CPF")) Then
                    ' Removes ".", "-" and "/" before converting, so "111.222.333-44" becomes
                    ' 11122233344. An empty value becomes 0, which later counts as no associate.
                    Me.cpfSocioTorcedor = Convert.ToInt64(IIf(ds.Tables(0).Rows(0)("CPF").ToString.Length = 0, "0", ds.Tables(0).Rows(0)("CPF").ToString.Replace(".", "").Replace("-", "").Replace("/", "")))
                End If
            End If

            ' Itens do pedido.
            arrayIdents.Clear()
            Me.lstItens.Items.Clear()
            For Each itemPed As ItemPedido In pedido.Itens
                ' Only items whose Status is False are shown and tracked. An item that allows
                ' identification gets the pending icon 1 and its sequence number. Any other item
                ' gets the Integer.MinValue marker so that it still takes up its index.
                If itemPed.Status = False Then
                    Dim _listitem As New ListViewItem
                    _listitem.SubItems.Add(itemPed.CodigoProduto.ToString)
                    _listitem.SubItems.Add(itemPed.NomeProduto.ToString)
                    _listitem.SubItems.Add(itemPed.Quantidade.ToString)
                    _listitem.SubItems.Add(MovimentoUtil.GetDescricaoTipoNota(itemPed.TipoNota))
                    Me.lstItens.Items.Add(_listitem)
                    Me.lstItens.EnsureVisible(Me.lstItens.Items.Count - 1)
                    If itemPed.PermiteNumeroIdentificacao Then
                        Threading.Thread.Sleep(100)
                        Me.lstItens.Items(Me.lstItens.Items.Count - 1).ImageIndex = 1
                        Me.arrayIdents.Add(itemPed.SeqItemPedido)
                    Else
                        Me.arrayIdents.Add(Integer.MinValue)
                    End If
                End If
            Next

            '--- Ajustas os identificadores
            VerificaIdentificadores()

            ' Format uses the current culture's separators, so 1234.5 appears as "1,234.50" or
            ' "1.234,50", and 0 appears as "0.00" or "0,00".
            Me.txtSubtotal.Text = Format(pedido.SubTotal, "###,###,##0.00")
            Me.txtTaxaEntrega.Text = Format(pedido.DespesaServico, "###,###,##0.00")
            Me.txtDesconto.Text = Format(pedido.Desconto, "###,###,##0.00")
            Me.txtTotal.Text = Format(pedido.Total, "###,###,##0.00")

            GerenciarControles()

            Me.lstItens.Focus()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the base button state from whether an order number is shown. With no order, only
    ''' searching and typing are possible. With an order, printing and cancelling are possible and
    ''' input is locked. The invoicing, identifier and comodato buttons are always switched off here
    ''' and left for GerenciarMenus.
    ''' </summary>
    Private Sub GerenciarControles()
        Try
            Me.btnMenuFaturar.Enabled = False
            Me.btnMenuVincularIdentificadores.Enabled = False
            Me.btnMenuDevolucaoComodato.Enabled = False


            Me.btnMenuConsultar.Enabled = (Me.lblNumPedido.Text.Trim = String.Empty)
            Me.btnMenuImprimir.Enabled = (Not Me.lblNumPedido.Text.Trim = String.Empty)
            Me.btnMenuCancelar.Enabled = (Not Me.lblNumPedido.Text.Trim = String.Empty)
            Me.btnMenuImprimirContratoComodato.Enabled = False


            Me.txtInputDado.Enabled = (Me.lblNumPedido.Text.Trim = String.Empty)
            ajustarRodape()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the order-specific actions from the order's status, items and identifiers. The
    ''' footer text is not rebuilt here; it is rebuilt by ajustarRodape in AnalisaEnter or on
    ''' Activated.
    ''' </summary>
    Private Sub GerenciarMenus(ByVal pedido As Pedido)
        Try

            Me.btnMenuFaturar.Enabled = False
            Me.btnMenuVincularIdentificadores.Enabled = False
            Me.btnMenuDevolucaoComodato.Enabled = False

            Dim objIdentificadorItemPedido As New IdentificadorItemPedido
            ' A local list of the order's identifier records, separate from the arrayIdents field
            ' that tracks list rows.
            Dim arrayIdents As ArrayList = objIdentificadorItemPedido.Consultar(pedido.CodigoPedido, pedido.CodigoLoja)

            '--- A opção de Devolução de Comodato fica disponivel enquanto existe algum item de comodato. 
            If pedido.Status = StatusPedido.Faturado Then
                Me.btnMenuDevolucaoComodato.Enabled = True
                For Each objIdentificadorPed As IdentificadorItemPedido In arrayIdents
                    If objIdentificadorPed.DataRetorno <> Nothing Then
                        Me.btnMenuDevolucaoComodato.Enabled = False
                        Exit For
                    End If
                Next
            End If

            '---------------------------------------------------------------------------------------------------
            'btnMenuImprimirContratoComodato
            Me.btnMenuImprimirContratoComodato.Enabled = False
            ' The contract can be printed for a billed order that has at least one comodato item.
            If pedido.Status = StatusPedido.Faturado Then
                For Each itemPed As ItemPedido In pedido.Itens
                    If itemPed.TipoNota = TipoNota.Comodato Then
                        Me.btnMenuImprimirContratoComodato.Enabled = True
                        Exit For
                    End If
                Next
            End If

            ' Invoicing needs both PermiteFaturar and the Liberado status. Identifier linking is
            ' also only offered when at least one item is comodato. A released order that may not
            ' be billed yet gets a red delivery date and a message.
            If pedido.PermiteFaturar Then
                If pedido.Status = StatusPedido.Liberado Then
                    Me.btnMenuFaturar.Enabled = True
                End If

                '--- Comodato
                If pedido.Status = StatusPedido.Liberado Then
                    For Each itemPed As ItemPedido In pedido.Itens
                        If itemPed.TipoNota = TipoNota.Comodato Then
                            Me.btnMenuVincularIdentificadores.Enabled = True
                            Exit For
                        End If
                    Next
                End If
            Else
                If pedido.Status = StatusPedido.Liberado Then
                    Me.lblDtEntrega.ForeColor = Color.Red
                    MsgBox("Não é possível faturar este pedido para a presente data!", MsgBoxStyle.Information, Config.paf_nome)
                End If

            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Answering No still runs CancelarOperacao, so the current order is abandoned but the form
    ''' stays open. Answering Yes cancels, allows the close, stops the timer and closes.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                Me.CancelarOperacao()
                Exit Sub
            End If

            Me.CancelarOperacao()

            AllowClose = True    ' permite sair pela rotina que está fechando
            Me.timer_Faturamento.Enabled = False

            Me.Close()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the screen to its empty state: the CPF is set to 0, all texts are cleared and totals
    ''' are set to zero. GerenciarControles then sees the empty order number and re-enables
    ''' searching and typing, and focus goes back to the input box.
    ''' </summary>
    Private Sub FrmErase()
        Try
            Me.cpfSocioTorcedor = 0
            Me.txtInputDado.Text = String.Empty
            Me.lblNumPedido.Text = String.Empty
            Me.lblEstadoPedido.Text = String.Empty
            Me.lblDtEntrega.Text = String.Empty
            Me.txtNome.Text = String.Empty
            Me.txtNumero.Text = String.Empty
            Me.txtComplemento.Text = String.Empty
            Me.txtEndereco.Text = String.Empty
            Me.txtBairro.Text = String.Empty
            Me.txtUF.Text = String.Empty
            Me.txtCidade.Text = String.Empty
            Me.txtObservacao.Text = String.Empty
            Me.lstItens.Items.Clear()
            Me.txtSubtotal.Text = Format(0, "###,###,##0.00")
            Me.txtTaxaEntrega.Text = Format(0, "###,###,##0.00")
            Me.txtDesconto.Text = Format(0, "###,###,##0.00")
            Me.txtTotal.Text = Format(0, "###,###,##0.00")

            GerenciarControles()

            FuncoesDados.LimpaeFoco(Me.txtInputDado, True)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    Private Sub AnalisaEsc()
        Try
            FuncoesDados.LimpaeFoco(Me.txtInputDado, True)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' Input that fails ChecaTxtNumerico2 with 13 and False is wiped and nothing is searched. Empty
    ''' input passes straight to the footer refresh. An unknown number shows a message and keeps the
    ''' typed text.
    ''' </summary>
    Private Sub AnalisaEnter()
        Try
            If FuncoesDados.ChecaTxtNumerico2(Me.txtInputDado.Text, 13, False) = False Then
                FuncoesDados.LimpaeFoco(Me.txtInputDado, True)
                Exit Sub
            End If


            If txtInputDado.Text.Trim <> String.Empty Then
                If Not SelecionaPedidoDigitado(txtInputDado.Text.Trim) Then

                    MsgBox("Pedido não cadastrado!", MsgBoxStyle.Information, Config.paf_nome)

                    Exit Sub
                End If
            End If

            ajustarRodape()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    ''' <summary>
    ''' For an order that is still Liberado, any identifier links made during this session are
    ''' deleted through a stored procedure before the screen is cleared. If that delete fails, the
    ''' routine returns early and the order stays on screen.
    ''' </summary>
    Private Sub CancelarOperacao()
        Try
            If Not lblNumPedido.Text.Trim.Equals(String.Empty) Then
                Dim oPedido As New Pedido

                oPedido = oPedido.ConsultarPedido(System.Convert.ToInt32(lblNumPedido.Text.Trim), System.Convert.ToInt32(ConfigLoja), False, False, False)
                ' Billed orders keep their identifiers; only released orders have their links
                ' removed.
                If oPedido.Status = StatusPedido.Liberado Then
                    '--- Retirando alguma identificação associada pelo item do pedido que tenha sido identificado antes de ser cancelada a operação...
                    Dim sSQL As String = "EXEC [PEDIDOITEM_IDENTIFICADOR_DELETE] " & FuncoesDados.Formata_Texto_Dados(oPedido.CodigoPedido.ToString) & ", " & FuncoesDados.Formata_Texto_Dados(ConfigLoja.ToString)
                    If Not InserirAtualizaRegistro(ConexaoDados, sSQL, TemWEB) Then Exit Sub
                End If
            End If

            FrmErase()
            Me.txtInputDado.Focus()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

    'SOBRECARGA DE FUNÇÕES
    'SET DE PARAMETROS
    Public Sub SetarPedido(ByVal pedido As Pedido)
        PopularPedido(pedido)
        GerenciarMenus(pedido)

        Me.btnMenuConsultar.Enabled = False
        Me.btnMenuCancelar.Enabled = False
    End Sub

    ''' <summary>
    ''' FuncoesDados.FrmEvento runs only when the window was not already maximized. The final
    ''' assignment sets the maximized state again either way.
    ''' </summary>
    Private Sub MaximizarJanela()
        If Me.WindowState <> FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Maximized
            FuncoesDados.FrmEvento()
        End If
        Me.WindowState = FormWindowState.Maximized
    End Sub

End Class
