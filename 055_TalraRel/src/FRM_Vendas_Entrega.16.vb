' Handles several actions on the delivery sales form: cancelling a rider dispatch or counter
' pickup, listing and repeating a customer's earlier orders, applying a discount, receiving
' payment from riders, switching to other sales screens, opening discount registration and
' recording a cash withdrawal. The values come from txtCodigo for the current customer or order,
' txtInputDado for the typed value and GridView2 for the earlier-orders grid, and most of the work
' is passed to UsarCLS database helpers. Most routines set UsarCLS.RotinaErro before their Try, so
' errors reported through MontaMsgErro and MontaInsertErro are tagged with that routine. A repeat
' relies on CapturaRowDaGrade filling itemRepetidoData and itemRepetidoNumero before
' RepetePedidoAnterior runs. Each screen switch writes the target screen name to UsarCLS.FrmVenda
' and the touch mode to UsandoTouch, then closes this form.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.MEPAF_ECF

Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controles"

#End Region

#Region "Variaveis"

#Region "Private"

    'Tag do pedido original

#End Region

#End Region

#Region "Funções"

#Region "Cancela Pedido"
    '----------------------------------------------------------------
    'Retorno:  verdadeiro/falso
    'Data/Hora: 05/01/2005   12:16
    '----------------------------------------------------------------
    Private Function CancelaMotoqueiroFRM() As Boolean
        ' The result stays False on every early exit and becomes True only after the cancellation,
        ' the order reload and the success message have all completed.
        CancelaMotoqueiroFRM = False

        UsarCLS.RotinaErro = "CancelaMotoqueiroFRM"

        Try

            'Se não digitar nada
            If C_dblCampo(txtInputDado.Text) = 0 Then
                ' An empty or zero rider code clears the Recebimento flag and leaves without
                ' querying the database.
                Recebimento = False
                Exit Function
            End If

            Dim Sql As String
            Dim RetEntrega As Boolean
            Dim RetLojaDestinoPedido As String

            ' Calls the stored procedure with four comma-separated numeric arguments, each
            ' formatted by crtNumero: the fixed destination -8888, the order code, the confirming
            ' store and the typed rider.
            Sql = "Execute Seleciona_Pedido_Entrega "
            Sql = Sql & crtNumero(-8888) 'DESTINO
            Sql = Sql & "," & crtNumero(txtCodigo.Text) 'CODIGO DO PEDIDO
            Sql = Sql & "," & crtNumero(UsarCLS.ConfigLoja) 'LOJA QUE CONFIRMA
            Sql = Sql & "," & crtNumero(txtInputDado.Text) 'MOTOQUEIRO

            ' ProcuraCampoBD reads the two named columns into Retorno1 (pickup flag) and Retorno2
            ' (destination store), and an empty Retorno1 is treated the same as no row.
            If Not UsarCLS.ProcuraCampoBD("Retirada Balcão", "Loja Destino Pedido", UsarCLS.ConexaoDados, Sql, False) Then
                MsgBox("Pedido não encontrado !", vbExclamation, UsarCLS.paf_nome)
                Exit Function
            Else
                If UsarCLS.Retorno1 <> "" Then
                    ' Option Strict Off lets the text convert implicitly to Boolean, and text that
                    ' cannot convert throws and is reported by the Catch.
                    RetEntrega = UsarCLS.Retorno1
                    RetLojaDestinoPedido = UsarCLS.Retorno2
                Else
                    MsgBox("Pedido não encontrado !", vbExclamation, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            'Está em operação de COBRANÇA
            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado Then
                If RetEntrega Then
                    'Se a loja em que ele se encontra é uma central de entrega apenas
                    If UsarCLS.Config_Entrega_Central_de_Entrega_Central = False Then
                        MsgBox("Operação não permitida, apenas a central tem acesso a essa função !", vbExclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If
                Else
                    'Se estiver em uma filial comum
                    If RetLojaDestinoPedido <> "" Then
                        If UsarCLS.ConfigLoja <> RetLojaDestinoPedido Then
                            MsgBox("Este pedido nao pertence a essa loja !", vbExclamation, UsarCLS.paf_nome)
                            Exit Function
                        End If
                    End If
                End If
            End If

            ' A counter pickup cannot be cancelled here while the fiscal printer is in use.
            If RetEntrega And UsarCLS.UsandoECF Then
                MsgBox("Retirada balcão não pode ser cancelada deste pedido !", vbCritical, UsarCLS.paf_nome)
                Exit Function
            End If

            ' If the user lacks the right, the password screen lets an authorized user approve. A
            ' refusal clears the input and aborts before anything is written.
            If Not UsarCLS.ChecaDireitoAcesso("CANCELAMENTO SAIDA ENTREGADOR", UsarCLS.ConfigUsuarioCodigo, VazioTxt, 0, 0, 0, 1) Then
                If Not TelaPassword(False, "CANCELAMENTO SAIDA ENTREGADOR", "Visualizar", True) Then
                    LimpaeFoco(txtInputDado, False)
                    Exit Function
                End If
            End If

            'Está em operação de COBRANÇA
            If UsarCLS.Config_Entrega_Central_de_Entrega_Habilitado Then
                If RetEntrega Then
                    If Not UsarCLS.OperacaoCEInsert(UsarCLS.ConexaoDados, txtInputDado.Text, RetLojaDestinoPedido, False, False, True, False, False, False, False, False, False) Then
                        Exit Function
                    End If
                Else
                    'Se estiver em uma filial comum
                    If Not UsarCLS.OperacaoCEInsert(UsarCLS.ConexaoDados, txtInputDado.Text, UsarCLS.ConfigLoja, False, True, False, False, False, False, False, False, False) Then
                        Exit Function
                    End If
                End If

            End If

            ' The database cancellation runs only after every check above has passed, and the
            ' order is then entered again so the form shows its updated state.
            If Not UsarCLS.EntregaCancelaSaidaOuRetirada(UsarCLS.ConexaoDados, txtInputDado.Text, False) Then
                Exit Function
            End If

            If Not EnterNoPedido(False) Then
                Exit Function
            End If

            If RetEntrega Then
                MsgBox("Retirada balcão cancelada com sucesso !", vbInformation, UsarCLS.paf_nome)
            Else
                MsgBox("Entregador cancelado com sucesso !", vbInformation, UsarCLS.paf_nome)
            End If

            Return True

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally

            ' Runs on success, failure and every early exit, so the input box is always cleared
            ' and refocused.
            LimpaeFoco(txtInputDado, True)

        End Try

    End Function
#End Region

#Region "Menu Exibe Pedidos Anteriores"

    ''' <summary>
    ''' Exceptions are swallowed so that a menu click never surfaces an error; MenuExibePedido does
    ''' its own error reporting.
    ''' </summary>
    Private Sub PbMenuPedidos_Anteriores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuListarPedidosAnteriores.Click
        Try

            MenuExibePedido()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each call flips itemAnteriorPedido between its two listing modes, updates the menu caption
    ''' to match and asks ClientePedidoExibe to fill the grid in the new mode.
    ''' </summary>
    Private Function MenuExibePedido() As Boolean
        Dim Exibiu As Boolean

        MenuExibePedido = False

        UsarCLS.RotinaErro = "ListaPedidos"

        Try

            ' Needs a loaded customer code. Typing is disabled while the grid is in use.
            If txtCodigo.Text <> "" Then
                txtInputDado.Enabled = False
            Else
                Exit Function
            End If

            ' Each click reverses the previous mode, so two clicks bring back the original
            ' listing.
            If itemAnteriorPedido Then
                itemAnteriorPedido = False
                PbMenuListarPedidosAnteriores.Text = "Listar Último Pedido do Cliente"
            Else
                itemAnteriorPedido = True
                PbMenuListarPedidosAnteriores.Text = "Listar Pedidos Anteriores do Cliente"
            End If

            Exibiu = ClientePedidoExibe(itemAnteriorPedido)

            If Exibiu Then

                ' When rows were listed, focus goes to the grid and the function leaves with
                ' False. An empty listing continues to Return True.
                If GridView2.RowCount > 0 Then
                    LimpaeFoco(GridControl1, False)
                    Exit Function
                End If

            Else
                MontaMsgBox("Erro ao listar último pedido do cliente !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally

            ' Runs after every path, including the early exit that focused the grid.
            LimpaeFoco(txtInputDado, False)

        End Try

    End Function

#End Region

#Region "Menu Repete Pedidos"
    ''' <summary>
    ''' Repeats the first row of the grid; the handler below repeats the focused row instead.
    ''' </summary>
    Private Sub PbMenuRepeteUltimoPedido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRepeteUltimoPedido.Click
        Try

            RepetePedidoCliente(True)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuRepetePedidoSelecionado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRepetePedidoSelecionado.Click
        Try

            RepetePedidoCliente(False)

        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Captura Row da Grade"

    ''' <summary>
    ''' Fills itemRepetidoData and itemRepetidoNumero, the cash date and receipt number that
    ''' RepetePedidoCliente uses to find the earlier order. An empty grid returns False.
    ''' </summary>
    Private Function CapturaRowDaGrade(ByVal Ultimo As Boolean) As Boolean

        Dim RowGrade As Integer

        CapturaRowDaGrade = False

        UsarCLS.RotinaErro = "CapturaRowdaGrade"

        Try

            '###############
            'CARREGA GRADE
            RowGrade = 0

            If GridView2.RowCount > 0 Then

                'PEDIDO ESPECIFICO
                If Not Ultimo Then
                    ' A negative handle means no data row is focused (nothing selected or a group
                    ' row), so the repeat is refused.
                    RowGrade = GridView2.FocusedRowHandle
                    If RowGrade < 0 Then
                        MsgBox("Selecione uma linha que contém produto e depois use a função de repetir !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Exit Function
                    End If
                End If

                'Lista pedido ultimo
                'DATA CAIXA E NUMERO NOTA
                itemRepetidoData = GridView2.GetRowCellDisplayText(RowGrade, "Data Caixa")
                itemRepetidoNumero = GridView2.GetRowCellDisplayText(RowGrade, "Nº Cupom")

                ' For strings, VB treats an empty string as equal to Nothing, so a blank date or
                ' receipt cell also returns False.
                If itemRepetidoData <> Nothing And itemRepetidoNumero <> Nothing Then
                    Return True
                Else
                    Return False
                End If

            End If
            'FIM CARREGA GRADE
            '#################

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "Repete Pedido do Cliente"

    ''' <summary>
    ''' Copies the items of an earlier order into the current one. Repeating is refused when there
    ''' is no customer, when the operation box is waiting for a rider or an operator, when no grid
    ''' row is captured, or when the order already has items.
    ''' </summary>
    Private Function RepetePedidoCliente(ByVal Ultimo As Boolean) As Boolean
        Dim Operador As String

        RepetePedidoCliente = False

        Try
            txtInputDado.Enabled = False
            ' The menu stays blocked while the repeat runs and is always unblocked again with F4
            ' in the Finally.
            BloqueiaMenu((PbMenuRepeteUltimoPedido.Shortcut))

            If txtCodigo.Text = "" Then
                Exit Function
            End If

            'Se for entregador ignora, pois ele deve mandar o pedido mais ver se o operador
            If PBOperacoes.Text = "Entregador" Then
                Exit Function
            End If

            If PBOperacoes.Text = "Operador" Then
                MsgBox("Digite o operador primeiro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            'CARREGA GRADE, VERIFICA ROW
            If Not CapturaRowDaGrade(Ultimo) Then
                Exit Function
            End If

            'MONTA LISTA GRADE
            'PEGA O ULTIMO PEDIDO, ATRAVES DA DATA E NUMERO DO CUPOM ANTERIOR
            If PedidoComecou Then
                MsgBox("Pedido iniciado, não é possível repetir !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' When the configuration asks for an operator, the one typed earlier
            ' (ArmazenaOperador) is used; otherwise the logged-in user's name is used.
            If UsarCLS.Config_Entrega_Pedir_Operador Then
                Operador = ArmazenaOperador
            Else
                Operador = UsarCLS.ConfigUsuarioNome
            End If

            If Not UsarCLS.RepetePedidoAnterior(UsarCLS.ConexaoDados, itemRepetidoData, itemRepetidoNumero, txtCodigo.Text, itemNumero, txtObs.Text, txtTaxaCliente.Text, txtNome.Text, txtTelefone.Text, _
                                                UsarCLS.TerminalNumero, txtContadorInteiros.Text, UsarCLS.Config_Data_Movimento_ECF, False, UsarCLS.Config_Cartao_Happy_Hour, _
                                                UsarCLS.Config_Vendas_Cobrar_Servico, Operador, UsarCLS.ConfigLoja) Then
                Exit Function
            End If

            ' Reloads the order from the database so the list shows the copied items.
            If Not CarregaMesa(False, True, True) Then
                Exit Function
            End If

            ' More than one list line counts as items being present. The order is then marked as
            ' started, and the item sequence continues from column 6 of the last line.
            If lstProduto.Items.Count > 1 Then

                PedidoComecou = True

                'SEQUENCIA ITEM
                txtContadorInteiros.Text = GetLstTexto(lstProduto, lstProduto.Items.Count - 1, 6)

            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Unblocks the menu on every path, including early exits and exceptions.
            DesbloqueiaMenu(PbMenuRepeteUltimoPedido, Shortcut.F4)
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function

#End Region

#Region "Rotinas Digitação"
    ''' <summary>
    ''' Removes any existing discount before choosing a new one, so discounts never accumulate. The
    ''' chosen value arrives in UsarCLS.DescontoObtido.
    ''' </summary>
    Private Function AplicaDesconto() As Boolean

        AplicaDesconto = False

        UsarCLS.RotinaErro = "AplicaDesconto"

        Try

            '==========================================================
            'CANCELA ANTES PARA JOGAR NOVAMENTE
            If Not DescontoCancela(False) Then
                Exit Function
            End If
            '==========================================================

            If Not TelaEscolheDesconto(txtTotal.Text, False) Then
                Exit Function
            End If

            'QUAL TIPO DE DESCONTO (ITEM PRODUTO)
            If Not ValidaTipoDesconto(itemNumero, txtTotal.Text) Then
                Exit Function
            End If

            ' A zero or negative discount counts as "no discount" and is a success that leaves the
            ' totals unchanged.
            If C_dblCampo(UsarCLS.DescontoObtido) <= 0 Then
                Return True
            End If

            txtDesconto.Text = FormatNumber(UsarCLS.DescontoObtido, 2)
            ' Total is subtotal plus delivery fee minus discount, for example 50.00 + 5.00 - 7.50
            ' = 47.50, formatted to two decimals.
            txtTotal.Text = FormatNumber((C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtTaxaEntrega.Text)) - C_dblCampo(txtDesconto.Text), 2)

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "Recebimento Entregador"
    Private Sub PbMenuRecebimentoEntregador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuRecebimentoEntregador.Click
        Try

            PedeEntregador_Rec()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Requires the "RECEBER CONTA" right, with no password fallback. Then any typing in progress
    ''' must be resolved before the rider receipt screen opens.
    ''' </summary>
    Private Function PedeEntregador_Rec() As Boolean

        PedeEntregador_Rec = False

        Try

            If Not UsarCLS.ChecaDireitoAcesso("RECEBER CONTA", UsarCLS.ConfigUsuarioCodigo, UsarCLS.ConfigGuidUsuario, 0, 0, 0, 1) Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            'Se Estiver Digitando ele pede retorno
            If Not ValidaEmDigitacao(False) Then
                Return False
            End If

            If Not TelaRec_Entregador() Then
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            LimpaeFoco(txtInputDado, True)
        End Try

    End Function
#End Region

#Region "Muda Tela (Define Frame)"

    Private Sub PbMenuTelaMesa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTelaMesa.Click
        Try

            VerificaTrocaTelaTEF()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' In the "Código" state, with the fiscal printer, a TEF license and a working ECF, the
    ''' table-screen button finalizes the delivery instead of leaving the screen.
    ''' </summary>
    Private Sub VerificaTrocaTelaTEF()

        Try

            'Verifica Chamar Mesa e se tem TEF
            If PBOperacoes.Text = "Código" And UsarCLS.UsandoECF And Licenca_TEF And ECF_OK Then
                FinalizaEntrega(False, False, True)
            Else
                ClickTelaMesa()
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Leaves for the table screen only after any typing in progress is resolved. It stops
    ''' StopBinaDelivery's service, hides the memory form, stops Timer1 so it cannot fire after
    ''' close, and then closes the form.
    ''' </summary>
    Private Sub ClickTelaMesa()

        'Se Estiver Digitando ele pede retorno
        Try
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            UsarCLS.FrmVenda = "Mesa"
            UsarCLS.UsandoTouch = False
            StopBinaDelivery()
            FRM_Vendas_Entregas_Memoria.Visible = False
            Timer1.Enabled = False

            Me.Hide()
            Me.Close()
        Catch ex As Exception
            'Nada, apenas para não estourar a chamada r=entre menus (muda menus e sai do pedido)
        End Try

    End Sub

    '#######################################################################################################
    'CARTAO
    Private Sub PbMenuTelaCartao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTelaCartao.Click
        Try

            ClickTelaCartao()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same exit as the table screen but targets "Cartão". It does not hide
    ''' FRM_Vendas_Entregas_Memoria.
    ''' </summary>
    Private Sub ClickTelaCartao()

        Try
            'Se Estiver Digitando ele pede retorno
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            UsarCLS.FrmVenda = "Cartão"
            UsarCLS.UsandoTouch = False
            StopBinaDelivery()
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
            'Nada, apenas para não estourar a chamada r=entre menus (muda menus e sai do pedido)
        End Try
    End Sub

    '#######################################################################################################
    'BALCAO
    Private Sub PbMenuTelaBalcao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuTelaBalcao.Click
        Try

            ClickTelaBalcao()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same exit sequence, targeting "Balcão".
    ''' </summary>
    Private Sub ClickTelaBalcao()
        Try
            'Se Estiver Digitando ele pede retorno
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            Me.Hide()
            UsarCLS.FrmVenda = "Balcão"
            UsarCLS.UsandoTouch = False
            StopBinaDelivery()
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
            'Nada, apenas para não estourar a chamada r=entre menus (muda menus e sai do pedido)
        End Try
    End Sub

    '#######################################################################################################
    '#######################################################################################################
    'TOUCH
    Private Sub ClickTelaMesaTouch()
        Try
            'Se Estiver Digitando ele pede retorno
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            Me.Hide()
            UsarCLS.FrmVenda = "Mesa"
            UsarCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
            'Nada, apenas para não estourar a chamada r=entre menus (muda menus e sai do pedido)
        End Try
    End Sub

    '#######################################################################################################
    'CARTAO
    Private Sub ClickTelaCartaoTouch()
        Try
            'Se Estiver Digitando ele pede retorno
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            UsarCLS.FrmVenda = "Cartão"
            UsarCLS.UsandoTouch = True

            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
            'Nada, apenas para não estourar a chamada r=entre menus (muda menus e sai do pedido)
        End Try
    End Sub

    '#######################################################################################################
    'BALCAO
    Private Sub ClickTelaBalcaoTouch()
        Try
            'Se Estiver Digitando ele pede retorno
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If
            ' The touch counter screen uses its own name, "Balcão Touch", rather than "Balcão"
            ' with the touch flag.
            UsarCLS.FrmVenda = "Balcão Touch"
            UsarCLS.UsandoTouch = True
            Timer1.Enabled = False
            Me.Hide()
            Me.Close()
        Catch ex As Exception
            'Nada, apenas para não estourar a chamada r=entre menus (muda menus e sai do pedido)
        End Try
    End Sub
#End Region

#Region "Desconto de Produto e Cliente"
    ''' <summary>
    ''' Opens discount registration only when no typing is in progress, then returns focus to the
    ''' input.
    ''' </summary>
    Private Sub PbMenuCadastro_Descontos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCadastro_Descontos.Click
        Try

            'Se Estiver Digitando ele pede retorno
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            TelaCadastroDesconto(True, False)
            LimpaeFoco(txtInputDado, False)

        Catch ex As Exception

        End Try

    End Sub
#End Region

#Region "Sangria"
    ''' <summary>
    ''' A cash withdrawal needs any typing resolved and the "SANGRIA" password. The operation label
    ''' is then switched to "Sangria" before the drawer opens.
    ''' </summary>
    Private Sub PbMenuSangria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuSangria.Click
        Try
            'Se Estiver Digitando ele pede retorno
            If Not ValidaEmDigitacao(False) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            'Senha
            If Not TelaPassword(False, "SANGRIA", "Visualizar", True) Then
                LimpaeFoco(txtInputDado, False)
                Exit Sub
            End If

            MudaStatusDigitacao(PBOperacoes, txtInputDado, "Sangria", 8, "")
            LimpaeFoco(txtInputDado, False)

            ' Lets the form repaint the new status before the cash drawer is opened.
            Application.DoEvents()

            GavetaDinheito(IO1, False)

            ' ControleGaveta handles the drawer after it has been opened.
            ControleGaveta()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#End Region

End Class
