' Part of the order form that ties customer lookup and registration, product entry (typed codes,
' the menu catalog and scale label barcodes), order and item persistence through stored
' procedures, and item cancellation together. PedidoAtual and ItemAtual hold the order and the
' item being entered, and most steps read or write txtInputDado. Product lookups signal "not
' found" through an empty ComCLS.Retorno1, after which CarregaItemAtual loads the current item.
' IncluirItem always runs IncluirPedido first, so the order row exists and has a code before any
' item row is written. UpdatePedido only works once that code is nonzero, and after it succeeds it
' clears the cached delivery address.
Imports Util
Imports Util.FuncoesDados
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports RenroNex
Imports Fidelidade
Imports Controles
Imports System.Data.SqlClient
Imports SegurancaMisterChef
Imports GalreVia
Imports BellaTo
Imports System.Threading
Imports ElroTor

Imports System.Printing
Imports System.Printing.PrintQueue
Imports System.Printing.PrintSystemDesiredAccess
Imports System.Printing.PrintQueueAttributes
Imports System.Printing.PrintSharingAndNotification
Imports System.Printing.PrintQueueStatus
Imports System.Printing.PrintSystemException
Imports System.Printing.PrintSystemJobInfo
Imports System.Printing.PrintSystemObject
Imports System.Printing.PrintSystemTask
Imports RalreTix.Models
Imports System.Drawing.Drawing2D
Imports System.ServiceModel
Imports bsodf03
Imports System.Threading.ThreadState
Imports ProcPAF
Imports System.Drawing.Imaging


Partial Public Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declarações"
#End Region

#Region "Cache do endereço de entrega"

    ''' <summary>
    ''' Blanks every cached delivery address field. It runs after a successful UpdatePedido, so a
    ''' later CarregarCacheEnderecoEntrega would then fill the text boxes with empty strings.
    ''' </summary>
    Private Sub LimparCacheEnderecoEntrega()


        bairroEntrega = ""
        cidadeEntrega = ""
        complementoEntrega = ""
        enderecoEntrega = ""
        numeroEntrega = ""
        ufEntrega = ""
        cepEntrega = ""

    End Sub

    ''' <summary>
    ''' Copies the cached delivery address fields into the matching text boxes, one field per box.
    ''' Nothing is validated, so whatever the cache holds is shown as it is.
    ''' </summary>
    Private Sub CarregarCacheEnderecoEntrega()

        txtBairroEntrega.Text = bairroEntrega
        txtCidadeEntrega.Text = cidadeEntrega
        txtComplementoEntrega.Text = complementoEntrega
        txtEnderecoEntrega.Text = enderecoEntrega
        txtNumeroEntrega.Text = numeroEntrega
        txtUFEntrega.Text = ufEntrega
        txtCEPEntrega.Text = cepEntrega

    End Sub

#End Region

#Region "Telas"
    ''' <summary>
    ''' Tela de cadastro do Cliente
    ''' </summary>
    Private Function TelaCadastro(ByVal criterio As String) As Boolean


        ' Starts as False, so every early exit and every logged exception reports that no customer
        ' was registered.
        TelaCadastro = False

        Try

            ' The input box stays disabled for the whole dialog. The Finally block hands it back
            ' to LimpaeFoco, even when the user answers No and the function exits.
            Me.txtInputDado.Enabled = False

            If MsgBox("Cadastrar novo cliente ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                TelaCadastro = False
                Exit Function
            End If

            Dim Telefone As String
            Telefone = String.Empty

            ' The search criterion is passed as either the phone or the CPF, depending on the
            ' current search type. The other value stays empty, so any other search type opens the
            ' registration screen with both values blank.
            If Me.TipoBuscaCliente = TipoBuscaCliente.Telefone Then
                Telefone = criterio
            End If

            Dim CPF As String
            CPF = String.Empty

            If Me.TipoBuscaCliente = TipoBuscaCliente.CPF Then
                CPF = criterio
            End If

            If Not TelaClientesEntrega(Telefone, CPF, False, String.Empty, False, True) Then
                TelaCadastro = False
                Exit Function
            End If

            'carrega o codigo do cliente
            txtInputDado.Text = ComCLS.NewRegistroCadastrado
            TelaCadastro = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            LimpaeFoco(Me.txtInputDado, False)
        End Try


    End Function

   
    ''' <summary>
    ''' Preenche grade de itens no pedido
    ''' </summary>
    Private Function PreencheGrade(ByVal DataGrid As Object, ByVal Selecao As String) As Boolean

        PreencheGrade = False

        Try

            ' Returns GridLoadModulo's own result. An exception is logged and the function returns
            ' False.
            If GridLoadModulo(Config.ConexaoDados, DataGrid, Selecao, Config.TemWEB) Then
                PreencheGrade = True
            Else
                PreencheGrade = False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Tela de Pesquisa do Cliente
    ''' </summary>
    Private Function TelaPesquisa(ByVal BuscarPor As String, ByVal pressionarEnter As Boolean) As Boolean

        TelaPesquisa = False

        Try

            ' Nothing is opened while ValidaEmDigitacao rejects the current entry state.
            If Not ValidaEmDigitacao(False) Then
                TelaPesquisa = False
                Exit Function
            End If

            Me.txtInputDado.Enabled = False

            If Not TelaPesquisaCliente(BuscarPor, codigoLoja, False, "", "") Then
                Me.txtInputDado.Enabled = True
                TelaPesquisa = False
                Exit Function
            End If

            ' The customer chosen in the search screen arrives through Config.ClienteNumeroCFG, so
            ' the input box now holds a customer code rather than the original criterion.
            txtInputDado.Text = Config.ClienteNumeroCFG

            Me.txtInputDado.Enabled = True

            If pressionarEnter Then

                Dim tipoCliente As Object

                ' The search type is switched to Codigo because the input box now holds a code.
                ' The previous type is restored only when BuscaCliente fails. On success the form
                ' stays in code mode.
                tipoCliente = Me.TipoBuscaCliente
                Me.TipoBuscaCliente = TipoBuscaCliente.Codigo

                If BuscaCliente(txtInputDado.Text) = False Then
                    Me.TipoBuscaCliente = tipoCliente
                    Return False
                End If


            End If

            TelaPesquisa = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            LimpaeFoco(Me.txtInputDado, False)
        End Try

    End Function


#End Region

#Region "Funções - Totais"

    ''' <summary>
    ''' Mostra resultado totais da venda
    ''' </summary>
    Private Function MostraTotais(ByVal NumeroOrcamento As String) As Boolean

        MostraTotais = False

        Try

            ' With no number there is nothing to show, and the function returns False.
            If NumeroOrcamento = String.Empty Then
                Exit Function
            End If

            Try
            Catch ex As Exception
                lblExibicao.Text = Nothing

                Exit Function
            End Try

            ' Reads ComCLS.Retorno1 as left by an earlier lookup. An empty value clears the
            ' display label and returns False without loading the item.
            If ComCLS.Retorno1 = String.Empty Then
                lblExibicao.Text = Nothing
                Exit Function
            End If

            CarregaItemAtual()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Seleciona os dados de venda do produto digitado
    ''' </summary>
    Private Function SelecionaProdutoDigitado(ByVal produto As String) As Boolean

        SelecionaProdutoDigitado = False

        Try

            If produto = String.Empty Then
                SelecionaProdutoDigitado = False
                Exit Function
            End If

            Try
                ' Runs Produto_Seleciona_Dados_Venda for the product and the configured store,
                ' asking for the listed sale fields. A failure here only clears the label and
                ' returns False. It is not logged.
                ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Preço Venda", "Permitir Venda Fracionada", "Código Produto", "PERMITE_NUMIDENTIFICACAO", "Estoque OnLine", "", "", ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " & crtTexto(produto) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), False)
            Catch ex As Exception
                lblExibicao.Text = Nothing

                Exit Function
            End Try

            ' An empty first return value after the lookup means the product was not found.
            If ComCLS.Retorno1 = String.Empty Then
                lblExibicao.Text = Nothing
                Exit Function
            End If

            CarregaItemAtual()

            SelecionaProdutoDigitado = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Verifica o produto pesavel
    ''' </summary>
    Private Function Verifica_Produto() As Boolean

        Verifica_Produto = False

        Try

            Dim Var_Produto As String
            Dim Var_Quantidade As String

            ' Splits a scale label barcode held in txtInputDado according to the configured scale
            ' brand. FILIZOLA, TOLEDO and any other brand take 5 product characters from position
            ' 3 and 5 quantity characters from position 8. URANO takes 4 product characters from
            ' position 3 and 6 quantity characters from position 7.
            Select Case Config.Config_Perifericos_Etiqueta_Balanca
                Case "FILIZOLA", "TOLEDO"
                    Var_Produto = Mid(txtInputDado.Text, 3, 5)
                    Var_Quantidade = Mid(txtInputDado.Text, 8, 5)
                Case "URANO"
                    Var_Produto = Mid(txtInputDado.Text, 3, 4)
                    Var_Quantidade = Mid(txtInputDado.Text, 7, 6)
                Case Else

                    Var_Produto = Mid(txtInputDado.Text, 3, 5)
                    Var_Quantidade = Mid(txtInputDado.Text, 8, 5)

            End Select

            ' Only a product found by SelecionaProdutoDigitado gets a quantity. Otherwise the
            ' function returns False and ItemAtual.Quantidade is left unchanged.
            If SelecionaProdutoDigitado(Var_Produto) Then

                If ArmazenaPesavel Then

                    ' For weighable products, the last three digits become the decimal part. For
                    ' example, "01500" becomes "01,500" and goes through
                    ' ComCLS.FormataCasasDecimais before Decimal.Parse, which reads the comma by
                    ' the current culture (1.5 under comma-decimal cultures). Lengths other than 4
                    ' to 6, such as a shorter code, leave the quantity unchanged.
                    Select Case Len(Var_Quantidade)
                        Case 4
                            ItemAtual.Quantidade = Decimal.Parse(ComCLS.FormataCasasDecimais(Mid(Var_Quantidade, 1, 1) & "," & Mid(Var_Quantidade, 2, 3), 3))
                        Case 5
                            ItemAtual.Quantidade = Decimal.Parse(ComCLS.FormataCasasDecimais(Mid(Var_Quantidade, 1, 2) & "," & Mid(Var_Quantidade, 3, 3), 3))
                        Case 6
                            ItemAtual.Quantidade = Decimal.Parse(ComCLS.FormataCasasDecimais(Mid(Var_Quantidade, 1, 3) & "," & Mid(Var_Quantidade, 4, 3), 3))
                        Case Else

                    End Select

                Else
                    ' Non-weighable products parse the digits as a whole count, so "00002" gives
                    ' 2. An unparsable value throws, is logged, and the function returns False.
                    ItemAtual.Quantidade = Decimal.Parse(Var_Quantidade)
                End If

                Return True

            Else
                Return False
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Efetua o cancelamento do iten
    ''' </summary>
    Private Function CancelaItem() As Boolean

        CancelaItem = False

        Try

            Dim LinhaSelecionada As Integer
            ' Each position in the on-screen list is assumed to match the same position in
            ' PedidoAtual.Itens. The row index is used for both.
            LinhaSelecionada = RetornaLinhaSelecionada()

            ' Image index 3 marks a cancelled row. Cancelling that row again only shows a message,
            ' yet the function still returns True.
            If lstProduto.Items(CInt(LinhaSelecionada)).ImageIndex = 3 Then
                MessageBox.Show(Me, "Item já cancelado.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                If MsgBox("Confirma o cancelamento do Item: " & lstProduto.Items(LinhaSelecionada).SubItems(0).Text & " - " & lstProduto.Items(LinhaSelecionada).SubItems(1).Text & " ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    Exit Function
                End If

                Dim idItem As Integer
                Dim sql As String
                Dim EstoqueOnline As String

                ' The stock balance is read before the delete, so the history entry below records
                ' the balance from before the cancellation.
                EstoqueOnline = ComCLS.GetQuantidadeAtualEstoque(Config.ConexaoDados, lstProduto.Items(CInt(LinhaSelecionada)).SubItems(0).Text, ClasseFuncoesGerais.ConfigLoja, False, "")

                ' PEDIDO_EXCLUIR_ITEM gets the order code, the store, row columns 8, 0 and 2, the
                ' online stock setting, and column 9 turned into 1 or 0.
                sql = "Execute [PEDIDO_EXCLUIR_ITEM] "
                sql = sql & FuncoesDados.crtNumero(PedidoAtual.CodigoPedido)
                sql = sql & "," & Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja)
                sql = sql & "," & crtNumero(lstProduto.Items(CInt(LinhaSelecionada)).SubItems(8).Text)
                sql = sql & "," & crtNumero(lstProduto.Items(CInt(LinhaSelecionada)).SubItems(0).Text)
                sql = sql & "," & crtNumero(lstProduto.Items(CInt(LinhaSelecionada)).SubItems(2).Text)
                sql = sql & ", " & Formata_Booelano_Dados(Config.Config_Vendas_Baixar_Estoque_OnLine)
                sql = sql & ", " & IIf(lstProduto.Items(LinhaSelecionada).SubItems(9).Text = "True", 1, 0)

                If ComCLS.InserirRegistroIdentity(Config.ConexaoDados, sql, idItem) = False Then
                    Exit Function
                End If

                ' A stock return entry is written only when online stock deduction is configured
                ' and the row's column 9 reads "True", the same flag sent to the procedure.
                If Config.Config_Vendas_Baixar_Estoque_OnLine And lstProduto.Items(LinhaSelecionada).SubItems(9).Text = "True" Then
                    ComCLS.GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, lstProduto.Items(CInt(LinhaSelecionada)).SubItems(0).Text, EstoqueOnline, lstProduto.Items(CInt(LinhaSelecionada)).SubItems(2).Text, "ENTRADA", "CANCELAMENTO - PEDIDO EXCLUIR ITEM", ClasseFuncoesGerais.ConfigLoja, False, "")
                End If

                ' Marks the item as cancelled in memory, so the order object agrees with the
                ' database before totals are recalculated.
                CType(PedidoAtual.Itens(CInt(LinhaSelecionada)), ItemPedido).Status = True

                BuscaTotais()

                System.Threading.Thread.Sleep(100)

                lstProduto.Items(CInt(LinhaSelecionada)).ImageIndex = 3 'Excluído

            End If

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function
#End Region

#Region "Pedido"

    ''' <summary>
    ''' Pesquisa produto na tela do cardápio.
    ''' </summary>  
    Private Sub PesquisaProduto()

        Try

            ' Opens the menu catalog for a single product pick in order mode.
            TelaCardapio(1, "Pedido", False, False, "", False, "", 0, False)

            ' The picked code is used only when the catalog returned a code and the operation
            ' label reads "Código". In that case the input is processed as if the user had typed
            ' it and pressed Enter.
            If ArmazenaCodigoCardapio <> String.Empty And lblOperacoes.Text = "Código" Then
                txtInputDado.Text = ArmazenaCodigoCardapio

                SelecionaProdutoDigitado(txtInputDado.Text)

                AnalisaEnter()
            End If

            Exit Sub

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)

        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Insere os itens na tabela de pedidos
    ''' </summary>
    Private Function IncluirItem() As Boolean

        Dim MyDataSet As New DataSet

        ' The order's sale GUID is created once, on the first item, and reused by IncluirPedido
        ' and by every item row.
        If PedidoAtual.GuidVenda = Guid.Empty Then
            PedidoAtual.GuidVenda = Guid.NewGuid()
        End If
        IncluirItem = False

        Try

            ' Makes sure the order row exists. If it cannot be created, no item is written.
            If Not IncluirPedido() Then
                Return False
            End If

            If guidNfe Is Nothing Then
                guidNfe = New GUIDVenda
            End If
            Dim EstoqueOnline As String
            ' Stock is read before the insert, so the SAIDA history entry below records the
            ' balance from before the sale.
            EstoqueOnline = ComCLS.GetQuantidadeAtualEstoque(Config.ConexaoDados, ItemAtual.CodigoProduto.ToString(), PedidoAtual.CodigoLoja.ToString(), False, "")

            Dim sql As String
            sql = "Execute PEDIDO_ITEM_INSERT "
            sql = sql & Formata_Numerico_Dados(PedidoAtual.CodigoPedido.ToString())
            sql = sql & "," & Formata_Numerico_Dados(PedidoAtual.CodigoLoja.ToString())
            sql = sql & "," & Formata_Numerico_Dados(ItemAtual.CodigoProduto.ToString())
            sql = sql & "," & Formata_Numerico_Dados(ItemAtual.Quantidade)
            sql = sql & "," & Formata_Numerico_Dados(ItemAtual.DescontoItem.ToString())
            sql = sql & "," & Formata_Numerico_Dados(ItemAtual.DescontoSocioTorcedor.ToString())
            sql = sql & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            sql = sql & "," & Formata_Numerico_Dados(ItemAtual.TipoNota)
            sql = sql & ", " & Formata_Booelano_Dados(Config.Config_Vendas_Baixar_Estoque_OnLine)
            sql = sql & ", " & Formata_Booelano_Dados(ItemAtual.BaixaEstoqueOnLine)
            ' guidNfe is indexed by the item's invoice type, so each invoice type gets its own
            ' GUID value.
            sql = sql & ", " & Formata_Texto_Dados(guidNfe(ItemAtual.TipoNota))
            sql = sql & "," & Formata_Texto_Dados(PedidoAtual.GuidVenda.ToString())

            Dim idItem As Integer
            ' idItem receives the new item's identity. On failure the function returns False, no
            ' stock history is written, and the totals are not refreshed.
            If ComCLS.InserirRegistroIdentity(Config.ConexaoDados, sql, idItem) = False Then
                Exit Function
            End If
            'Excluir Estoque 
            If Config.Config_Vendas_Baixar_Estoque_OnLine And ItemAtual.BaixaEstoqueOnLine Then
                ComCLS.GravarHistoricoMovimentacaoEstoque(Config.ConexaoDados, ItemAtual.CodigoProduto.ToString(), EstoqueOnline, ItemAtual.Quantidade, "SAIDA", "VENDA - PEDIDO DE VENDAS",
                                                          PedidoAtual.CodigoLoja.ToString(), False, "")
            End If
            ' The database sequence is kept on the item so it can be addressed later.
            ItemAtual.SeqItemPedido = idItem

            BuscaTotais()

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Altera os dados do pedido
    ''' </summary>
    Private Function UpdatePedido() As Boolean

        Try

            ' Without a saved order (no object or code 0) there is nothing to update, and the
            ' function returns False.
            If PedidoAtual Is Nothing Then
                Exit Function
            End If

            If PedidoAtual.CodigoPedido = 0 Then
                Exit Function
            End If

            Dim idobs As Integer
            Dim sql As String
            sql = "Execute PEDIDO_UPDATE "
            sql = sql & Formata_Texto_Nulo(PedidoAtual.CodigoPedido)
            sql = sql & "," & Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja)

            Dim datatemp As String
            ' The delivery and return dates come from the date pickers. The address fields come
            ' from the text boxes, so whatever is on screen is saved.
            datatemp = txtDtEntrega.Value.ToString

            sql = sql & "," & Formata_Data_Dados_ST(datatemp, "-", False)

            sql = sql & "," & Formata_Texto_Nulo(txtCEPEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtEnderecoEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtBairroEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtNumeroEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtComplementoEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtCidadeEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtUFEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtObservacao.Text)

            datatemp = txtDtRetorno.Value

            sql = sql & "," & Formata_Data_Dados_ST(datatemp, "-", False)

            ' A coupon or cash register number of 0 is turned into an empty string before
            ' Formata_Numerico_Nulo_Dados, so zero is not sent as a real number.
            sql = sql & "," & Formata_Numerico_Nulo_Dados(IIf(PedidoAtual.NumeroCupom = 0, String.Empty, PedidoAtual.NumeroCupom))
            sql += "," & IIf(chkRetirada.Checked = True, "1", "0")
            sql = sql & "," & Formata_Numerico_Nulo_Dados(IIf(PedidoAtual.NumeroCaixa = 0, String.Empty, PedidoAtual.NumeroCaixa))

            If ComCLS.InserirRegistroIdentity(Config.ConexaoDados, sql, idobs) = False Then
                Exit Function
            End If

            ' The address cache is cleared only after the update succeeds. A failed update keeps
            ' it.
            LimparCacheEnderecoEntrega()

            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Insere o pedido em banco
    ''' </summary>
    Private Function IncluirPedido() As Boolean

        Try

            ' Makes the call idempotent. An order that already has a code is treated as inserted,
            ' and nothing is sent to the database.
            If PedidoAtual.CodigoPedido <> 0 Then
                Return True
            End If

            ' A new order is always written as Aberto.
            PedidoAtual.Status = StatusPedido.Aberto

            Dim sql As String
            sql = "Execute PEDIDO_INSERT "
            sql = sql & Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja)
            sql = sql & "," & Formata_Texto_Nulo(PedidoAtual.CodigoCliente)
            sql = sql & "," & Formata_Texto_Dados(PedidoAtual.Status)
            ' The two literal zeros fill positional parameters of PEDIDO_INSERT, so their order
            ' must match the procedure's parameter list.
            sql = sql & ", 0"
            sql = sql & ", 0"

            Dim datatemp As String
            datatemp = txtDtEntrega.Value.ToString()

            sql = sql & "," & Formata_Data_Dados_ST(datatemp, "-", False)

            sql = sql & "," & Formata_Texto_Nulo(txtCEPEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtEnderecoEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtBairroEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtNumeroEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtComplementoEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtCidadeEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtUFEntrega.Text)
            sql = sql & "," & Formata_Texto_Nulo(txtObservacao.Text)

            datatemp = txtDtRetorno.Value
            sql = sql & "," & Formata_Data_Dados_ST(datatemp, "-", False)

            sql = sql & "," & Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)
            sql = sql & "," & C_boolCampo(chkRetirada.Checked)
            sql = sql & "," & Formata_Texto_Dados(PedidoAtual.GuidVenda.ToString())

            Dim codPedido As Integer
            If ComCLS.InserirRegistroIdentity(Config.ConexaoDados, sql, codPedido) = False Then
                Exit Function
            End If

            ' Stores the identity returned by the insert, then replaces PedidoAtual with the
            ' object from ConsultaIdDav. Later code sees that object, including its IdDAV.
            PedidoAtual.CodigoPedido = codPedido
            PedidoAtual = PedidoAtual.ConsultaIdDav(PedidoAtual)

            ' Numbers are padded to six digits, so order 42 is shown as "000042".
            lblNumPedido.Text = PedidoAtual.CodigoPedido.ToString.PadLeft(6, "0")
            lblEstadoPedido.Text = GetEstadoPedidoAsString(PedidoAtual.Status)
            lblNumDAV.Text = PedidoAtual.IdDAV.ToString().PadLeft(6, "0")

            ' Billing is enabled only for a Liberado order. Since this method has just set Aberto,
            ' the button is normally disabled here.
            If PedidoAtual.Status = StatusPedido.Liberado Then
                btnMenuFaturamento.Enabled = True
            Else
                btnMenuFaturamento.Enabled = False
            End If

            ' After creating the order, the input mode goes back to customer entry and the form
            ' status is reset to 0.
            PedidoOperacao = UsuarioImputPedido.Cliente
            Status = 0

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Retorna os valores string dos estados do pedido
    ''' </summary>
    Private Function GetEstadoPedidoAsString(ByVal estado As StatusPedido) As String

        ' Any status without a case here returns Nothing, since the function has no other return.
        Select Case estado
            Case StatusPedido.Aberto
                Return "Aberto"
            Case StatusPedido.Cancelado
                Return "Cancelado"
            Case StatusPedido.Faturado
                Return "Faturado"
            Case StatusPedido.Liberado
                Return "Liberado"
            Case StatusPedido.Encerrado
                Return "Encerrado"
        End Select
    End Function

#End Region

#Region "FormataPercentual de Desconto"
    ''' <summary>
    ''' Whole percentages drop decimals: 10 gives "10 %" and 0 gives "0 %". A fractional value such
    ''' as 12.5 has a nonzero remainder after Int, so it is formatted by FormataPreco and then " %"
    ''' is appended.
    ''' </summary>
    Public Function FormataPercentualDesconto(ByVal percentual As Decimal) As String

        If percentual = 0 Then

            Return "0 %"

        Else

            'se preços quebrados
            If percentual - Int(percentual) <> 0 Then
                Return FormataPreco(percentual.ToString()) & " %"
            Else
                Return Int(percentual) & " %"
            End If

        End If

    End Function
#End Region

  
End Class
