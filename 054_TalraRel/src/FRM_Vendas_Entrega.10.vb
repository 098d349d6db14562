' Handles keystroke-driven steps on a delivery sale form, with each handler branching on
' lblOperacoes.Text, the current input mode. Handlers either move the form to another mode through
' FuncoesDados.MudaStatusDigitacao, clear it with FrmErase, or cancel products and recompute
' totals. When central delivery is enabled, ValidaCentral writes a request row for the store,
' polls [Operacao Central de Entrega] for the store's answer and then removes the row through
' EntregaCentral; StatusCentral posts a status row instead. Most handlers catch their own
' exceptions and show or log them rather than passing them to the caller.
#Region "Imports"

Imports RenbeTia
Imports System
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports Util.Conversoes
Imports Util.Helpers
Imports System.ServiceModel
Imports Modelos
Imports MisterchefEventos
Imports ClassesMisterChefNet.Pdv
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports IntegracaoEntregaAI
Imports RalreTix.Models
Imports System.Windows.Forms


Imports Misterchef.EtiquetaLogistica
Imports RenroNex.Helper
Imports ClassesMisterChefNet.BancoDados.Util
#End Region

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Atributos"

    ''' <summary>
    ''' Plain wrapper over _GuidAdicional with no checks or side effects.
    ''' </summary>
    Private Property GuidAdicional As String
        Get
            Return _GuidAdicional
        End Get
        Set(value As String)
            _GuidAdicional = value
        End Set
    End Property
#End Region

#Region "Menu Cima"

#Region "Esc"


    ''' <summary>
    ''' Esc steps back one level from the current mode. Função, Pedido and Pedido Central return to
    ''' Telefone entry. Telefone and the cash modes clear the whole form. Código and Operador only
    ''' clear the input box. Entregador runs the full F8 cancel. The quantity modes drop the pending
    ''' product data and return to Código.
    ''' </summary>
    Private Sub AnalisaEsc()
        Try

            Select Case lblOperacoes.Text

                Case "Função", "Pedido", "Pedido Central"
                    FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)

                Case "Telefone"
                    FrmErase()

                Case "Valor Repique", "Atendente Repique", "Troco Extra", "Sangria"
                    FrmErase()

                Case "Código", "Operador"
                    FuncoesDados.LimpaeFoco(txtInputDado, True)
                Case "Entregador"
                    Valida_F8()
                Case "Quantidade", "Quantidade Produtos"

                    LimpaArmazenaProdutos()
                    FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
            End Select

        Catch ex As Exception
            ' Errors are shown and logged but not rethrown, so the mode stays as it was before the
            ' failing step.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "Barra"
    ''' <summary>
    ''' The bar key only acts in Código mode; in every other mode it does nothing.
    ''' </summary>
    Private Sub AnalisaBarra()
        Try

            Select Case lblOperacoes.Text
                Case "Código"
                    Dim pedido As String = CStr(txtPedido.Tag)
                    ' An empty or non-numeric Tag becomes "0" before the open-order check; for
                    ' example, a Tag of "abc" is checked as order "0".
                    pedido = CStr(IIf(Not IsNumeric(pedido) Or pedido = "", "0", pedido))
                    ' When VerificarPedidoAberto returns True, the fractional product sale is
                    ' skipped.
                    If VerificarPedidoAberto(pedido) Then
                        Exit Sub
                    End If

                    VendeProdutoFracionado()

            End Select

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "Cancela Operação"
    ''' <summary>
    ''' Exceptions are dropped here; Valida_F8 already shows its own errors and restores the menu in
    ''' its Finally block.
    ''' </summary>
    Private Sub btnMenuCancela_Operacao_F8_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancela_Operacao_F8.ItemClick
        Try
            Valida_F8()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the Select ends normally. Each Exit Try jumps past the True
    ''' assignment, so the TEF and FinalizaEntrega paths return False even after they finish their
    ''' work.
    ''' </summary>
    Private Function Valida_F8() As Boolean
        Valida_F8 = False
        Try

            ' The F8 menu and the input box are disabled while the cancel runs. The Finally block
            ' re-enables the menu with its F8 shortcut and refocuses the input on every exit path.
            FuncoesDados.BloqueiaMenu(btnMenuCancela_Operacao_F8)
            txtInputDado.Enabled = False
            Select Case lblOperacoes.Text
                Case "Telefone"
                    FuncoesDados.LimpaeFoco(txtInputDado, True)
                Case "Função", "Pedido", "Pedido Central", "Valor Repique", "Atendente Repique", "Troco Extra", "Sangria"
                    FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Telefone", 50, "", False)
                Case Else
                    ' The TEF choice is offered only outside Entregador mode, when an ECF with a
                    ' TEF licence is in use and reports OK, and when the product list holds more
                    ' than one row.
                    If lblOperacoes.Text <> "Entregador" AndAlso ((FuncoesDados.ComCLS.UsandoECF And FuncoesDados.Licenca_TEF) And FuncoesDados.ECF_OK = True) AndAlso lstProduto.Items.Count > 1 Then
                        ' Yes cancels the current operation, and a pending TEF transaction is
                        ' cancelled only when no order number is shown. If that TEF cancel fails,
                        ' the handler stops there. No finishes the delivery as a TEF payment
                        ' instead.
                        If MsgBox("Cancelar operação atual ou pagamento com TEF ?" & vbCr & vbCr & "SIM = Cancela operação atual" & vbCr & "NAO = Pagamento com TEF", CType(MsgBoxStyle.Question + _
                  MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, MsgBoxStyle), ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbYes Then
                            If Me.txtPedido.Text = "" Then
                                If FuncoesDados.CancelarTransacaoTefViaDll(Me.GuidVendaGravar, Me) = False Then
                                    Exit Try
                                End If
                            End If
                        Else
                            Me.FinalizaEntrega(False, True, False, False, Me.GuidVendaGravar.ToString, True, False)
                            Exit Try
                        End If
                    ElseIf PedidoComecou = True Then
                        If MsgBox("Cancelar operação atual ?", CType(MsgBoxStyle.Question + _
                  MsgBoxStyle.YesNo, MsgBoxStyle), ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then
                            Return False
                        End If
                    End If

                    ' After a discount cancel, the delivery is finalized instead of going on to
                    ' the per-item cancel checks.
                    If Me.DescontoCancelou = True Then
                        Me.FinalizaEntrega(False, False, False, False, Me.GuidVendaGravar.ToString, True, False)
                        Exit Try
                    End If

                    ' Each of the following checks can veto the cancel by returning False before
                    ' FrmErase runs.
                    If ClassesMisterChefNet.Pdv.Pdv.ProdutoCanceloF8(itemNumero, 0, FuncoesDados.ComCLS) = False Then
                        Return False
                    End If

                    If Not FuncoesDados.ComCLS.EntregaVerificaF8(Config.ConexaoDados, txtPedido.Tag, itemNumero, -8888, ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, ClassesMisterChefNet.Configuracoes.Config.CaixaNumero, ClassesMisterChefNet.Configuracoes.Config.ConexaoDadosLocal, itemNovo) Then
                        Return False
                    End If

                    ' The store status is queried only on the central side with central delivery
                    ' enabled, for a begun order whose item is not new.
                    If Config.Config_Entrega_Central_de_Entrega_Habilitado And Config.Config_Entrega_Central_de_Entrega_Central = True Then
                        If PedidoComecou = True Then

                            If itemNovo = False Then
                                If StatusCentral(txtPedido.Tag, EntregaCentralLoja) = False Then
                                    Return False
                                End If
                            End If
                        End If
                    End If

                    ' The form is cleared only after every check has passed.
                    FrmErase()
            End Select
            Valida_F8 = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            FuncoesDados.LimpaeFoco(txtInputDado, False)
            FuncoesDados.DesbloqueiaMenu(btnMenuCancela_Operacao_F8, Shortcut.F8)
        End Try
    End Function

#End Region

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Skips rows whose first column starts with "----" or "&gt;". Returns True at the first other
    ''' row that has ImageIndex 3 and a Col_EmLancamento text of "False". With fewer than two rows,
    ''' or with no match, the function falls through and returns the default False.
    ''' </summary>
    Private Function VerificaItemCanceladoPedido() As Boolean
        If lstProduto.Items.Count > 1 Then

            For i As Integer = 0 To lstProduto.Items.Count - 1
                If Not lstProduto.Items.Item(i).SubItems.Item(0).Text.StartsWith("----") And _
                        Not lstProduto.Items.Item(i).SubItems.Item(0).Text.StartsWith(">") Then
                    If lstProduto.Items.Item(i).ImageIndex = 3 Then
                        If lstProduto.Items.Item(i).SubItems(ColunasLista.Col_EmLancamento).Text = "False" Then
                            Return True
                        End If
                    End If
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Zeroes the stored discount for the given coupon number, with nPedido passed through
    ''' crtNumero before it is joined into the SQL. Returns True only if the update runs without an
    ''' exception; otherwise it logs the error and returns False.
    ''' </summary>
    Private Function CancelarDescontoContasFechada(ByVal nPedido As String) As Boolean

        Try
            Dim sqlDesconto As String = "UPDATE [Contas Fechadas] set [Valor Desconto] = 0 where [Nº Cupom] = " & crtNumero(nPedido)
            BancoDados.Util.DBUtil.QueryExecuteBD(Configuracoes.Config.ConexaoDados, sqlDesconto, False, True, False)
            CancelarDescontoContasFechada = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#Region "Menos"
    ''' <summary>
    ''' The minus key leaves Função unchanged. In Telefone it switches to Função, but only when
    ''' nothing has been typed. In Pedido it cancels the courier. Every other mode cancels the
    ''' current product line.
    ''' </summary>
    Private Sub AnalisaMenos()
        Try

            Select Case lblOperacoes.Text
                Case "Função"

                Case "Telefone"
                    If txtInputDado.Text = "" Then
                        FuncoesDados.MudaStatusDigitacao(lblOperacoes, txtInputDado, "Função", 3, "", False)
                    End If
                Case "Pedido"

                    CancelaMotoqueiroFRM()
                Case Else

                    If FuncoesDados.ProdutoCancelaVenda(lstProduto, itemNumero, True, False, False, False, False, Config.ConfigEstado, FuncoesDados.ComCLS.FrmVenda, Config.Config_Entrega_Central_de_Entrega_Habilitado, Config.Config_Entrega_Central_de_Entrega_Central, Config.Config_Cartao_Happy_Hour, False, _
                                                        "0", Nothing, False, comboDesconto, GuidVendaGravar.ToString, False, True) = False Then
                        Exit Sub
                    End If

                    ' The combo discount is recomputed before the totals because
                    ' PropertyCalculaNumero reads comboDesconto.Resumo.ValorCombos.
                    FuncoesDados.CalculaDescontoCombo(comboDesconto, lstProduto, 0, 0, 0, 0, lblDesconto, txtDesconto, txtTotal.Text, GuidVendaGravar)

                    ' If recomputing the totals fails, the form is cleared instead of being left
                    ' with inconsistent totals.
                    If FuncoesDados.PropertyCalculaNumero(itemNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtContadorInteiros, FuncoesDados.ComCLS.FrmVenda, txtTaxaEntrega, txtTaxaReal.Text, comboDesconto.Resumo.ValorCombos, 0, 0, False, FuncoesDados.ComCLS.DescontoTrocaFidelidade) = False Then
                        FrmErase()
                        Exit Sub
                    End If


            End Select

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "ARMAZENA PRODUTOS"

    ''' <summary>
    ''' Clears the pending quantity by setting ArmazenaQuantidade to Nothing; exceptions are
    ''' ignored.
    ''' </summary>
    Private Sub FrmClearQTDE()
        Try
            ArmazenaQuantidade = Nothing
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Central"
    ''' <summary>
    ''' MsgErro selects the refusal wording: 1 for adding a product, 2 for cancelling the order, 3
    ''' for cancelling a product. The result is True only when the store reports the order as
    ''' blocked, or when the user accepts continuing without a reply. If the request row cannot be
    ''' inserted, the result is False.
    ''' </summary>
    Private Function ValidaCentral(ByVal MsgErro As Integer, Optional CancelaItem As Boolean = False, Optional lancamentoItem As Boolean = False) As Boolean
        Dim central As Boolean = False
        Dim retorno As Boolean = True
        Try
            Dim tempoTotal As String
            Dim sqlTemp As String

            If Not ComCLS.OperacaoCEInsert(Config.ConexaoDados, txtPedido.Tag, EntregaCentralLoja, False, False, False, False, True, False, False, False, False) Then
                central = False
                Exit Try
            End If
            lblAguarde.Visible = True
            FrmEvento()
            ' A short pause after the request row is written gives the store time to answer before
            ' polling starts.
            Sleep(800)
            Dim t, x As Integer

            x = 0


            ' The number of attempts comes from the ini file and defaults to 15. A value that is
            ' not numeric makes Int throw, which goes to the Catch block and returns False.
            tempoTotal = ReadConfig("Entregas", "TempoResposta", "15", "C:\ms\misterchefnet\misterchefnet.ini")


            sqlTemp = "SELECT * FROM [Operacao Central de Entrega] WHERE [Nº Cupom] = " & C_numCampo(txtPedido.Tag, False) & " AND ([Pedido Bloqueado] = 1 OR [Pedido Nao Bloqueado] = 1 OR [Pedido Expedido] = 1)"

            ' The loop runs from 2 to the configured value, so the default gives 14 attempts, with
            ' a 500 ms wait after each miss. For a MsgErro outside 1 to 3, a set expedited or
            ' in-use flag shows no message and polling continues.
            For t = 2 To Int(tempoTotal)
                If Not ComCLS.CampoOptional _
                        (Config.ConexaoDados, sqlTemp, False, False, "Pedido Expedido", "Pedido Nao Bloqueado", "Pedido Bloqueado", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") Then

                    Sleep(500)
                Else

                    ' Retorno1 to Retorno3 are tested in the order the three field names are
                    ' passed to CampoOptional. Only the third flag approves the request.
                    If CBool2(ComCLS.Retorno1) Then

                        Select Case MsgErro
                            Case 1
                                MsgBox("O produto não pode ser adicionado no pedido porque a loja já fez sua expedição !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Try
                            Case 2
                                MsgBox("O pedido não pode ser cancelado porque a loja já fez sua expedição !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Try
                            Case 3
                                MsgBox("O produto não pode ser cancelado do pedido porque a loja já fez sua expedição !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Try
                        End Select
                    End If

                    If CBool2(ComCLS.Retorno2) Then
                        Select Case MsgErro
                            Case 1
                                MsgBox("O produto não pode ser adicionado no pedido porque ele está sendo usado pela loja no momento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Try
                            Case 2
                                MsgBox("O pedido não pode ser cancelado porque ele está sendo usado pela loja no momento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Try
                            Case 3
                                MsgBox("O produto não pode ser cancelado do pedido porque ele está sendo usado pela loja no momento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                Exit Try
                        End Select
                    End If

                    If CBool2(ComCLS.Retorno3) Then
                        central = True
                        Exit Try
                    End If
                End If
            Next

            ' This point is reached only on timeout. If the request row is deleted here, retorno
            ' is set so the Finally block does not delete it again; if the delete fails, the
            ' Finally block retries it.
            If EntregaCentral() Then
                FuncoesDados.FrmNullo()
                retorno = False
            End If

            ' Item cancels and item launches are refused outright on timeout, without asking the
            ' user to continue.
            If CancelaItem Then
                MsgBox("Não é possivel realizar cancelamento de item OffLine! ", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Try
            End If
            If lancamentoItem Then
                MsgBox("Não é possivel realizar lançamento de item OffLine! ", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Try
            End If

            If MsgBox("Não foi possível obter resposta da loja, verifique a conexão de internet em ambas as partes (loja e central)." & vbCr & "Caso ainda queira inserir o produto no pedido, tenha certeza de que o mesmo não foi expedido na loja, caso contrário isso poderá causar problemas, continuar ?", CType(MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, MsgBoxStyle), Config.paf_nome) = vbNo Then
                central = False
                Exit Try
            End If
            central = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The request row is removed on every exit path, including the early exits inside the
            ' loop and a failed insert, unless the timeout branch already removed it.
            If retorno Then
                EntregaCentral()
            End If
            lblAguarde.Visible = False
            FrmEvento()
        End Try

        Return central
    End Function

    ''' <summary>
    ''' Returns the result of the central-delivery delete for the current order and store, or False
    ''' if the call throws.
    ''' </summary>
    Private Function EntregaCentral() As Boolean
        EntregaCentral = False
        Try
            If ComCLS.OperacaoCEDelete(Config.ConexaoDados, txtPedido.Tag, EntregaCentralLoja, False, False, False, False, True, True, True, True, False) = True Then
                EntregaCentral = True
            Else
                EntregaCentral = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes a status request for the given order and store, with only the last flag set. Returns
    ''' True only when the insert succeeds; exceptions are shown and give False.
    ''' </summary>
    Private Function StatusCentral(ByVal NumeroPedido As String, ByVal NumeroLoja As String) As Boolean
        StatusCentral = False
        Try
            If ComCLS.OperacaoCEInsert(Config.ConexaoDados, NumeroPedido, NumeroLoja, False, False, False, False, False, False, False, False, True) Then
                StatusCentral = True

            Else
                StatusCentral = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


#End Region

#End Region

End Class
