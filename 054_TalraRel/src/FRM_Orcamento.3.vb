' Runs a quote screen's customer lookup, product entry and quote approval against the database
' through stored procedures and queries built as text. A customer search by code, phone, CPF or
' CNPJ either uses a single match, offers to register a new customer when nothing matches, or
' opens a search screen when several match. In the last two cases it re-queries by the customer
' code left in txtInputDado. The match then fills the address boxes and creates OrcamentoAtual
' with a GUID on first use. Products come from typed codes or scale barcodes, and the lookup
' results are read back through ComCLS.Retorno1 before CarregaItemAtual loads them. Approval
' checks stock for each row of lstProduto, then writes an order header, its items and its totals,
' and changes the quote state, trying to undo the approval if a later step throws.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "BUSCAR CLIENTE"
    ''' <summary>
    ''' Este método é responsável por buscar um cliente pelo tipo de busca, que pode ser entre
    ''' "Cpf","Cnpj","Telefone" e "Codigo", e preencher os campos correspondentes
    ''' </summary>
    ''' <param name="criterio">campo de busca</param>
    ''' <returns>retorna True quando o cliente é encontrado</returns>
    Private Function BuscaCliente(ByVal criterio As String)

        'Declara a query de busca
        Dim CampoBusca As String
        ' BuscaCliente has no As clause, so it returns Object. Setting it to False here means the
        ' Catch path, which has no Return, still hands back False.
        BuscaCliente = False
        ' Starts at "0" so that a null CPF column converts to Int64 zero and the fan-member lookup
        ' below is skipped.
        Dim CPFCliente As String = "0"
        Try
            'Verifica o tipo de busca(CPF,CNPJ,Telefone e Codigo)
            Select Case TipoBuscaCliente
                Case TipoBuscaCliente.Codigo
                    CampoBusca = "Código Cliente"
                Case TipoBuscaCliente.Telefone
                    CampoBusca = "Telefone"
                Case TipoBuscaCliente.CPF
                    CampoBusca = "CPF"
                Case TipoBuscaCliente.CNPJ
                    CampoBusca = "CNPJ"
            End Select

            ' The procedure receives the search-column label chosen above, the criterion and the
            ' store code, each passed through crtTexto or crtNumero.
            Dim Sql As String = "Execute Cadastro_Portaria_Seleciona_Cliente "
            Sql &= crtTexto(CampoBusca)
            Sql &= "," & crtTexto(criterio)
            Sql &= "," & crtNumero(codigoLoja)
            Dim ds As New System.Data.DataSet
            ds = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)
            ' Zero matches offers registration, exactly one match uses the row as it is, and two
            ' or more open the search screen.
            Select Case ds.Tables(0).Rows.Count
                Case 0
                    ' TelaCadastro writes the new customer's code into txtInputDado on success, so
                    ' the query is rerun by "Código Cliente" using that code rather than the
                    ' original criterion.
                    If TelaCadastro(txtInputDado.Text) = False Then
                        Return False
                    Else
                        Sql = "Execute Cadastro_Portaria_Seleciona_Cliente "
                        Sql &= crtTexto("Código Cliente")
                        Sql &= "," & crtTexto(txtInputDado.Text)
                        Sql &= "," & crtNumero(codigoLoja)
                        ds.Dispose()
                        ds = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)
                    End If
                Case 1
                Case Else
                    ' Called with pressionarEnter False, TelaPesquisa only puts the chosen code in
                    ' txtInputDado and does not search itself. This method reruns the query by
                    ' code, which avoids recursing back into BuscaCliente.
                    If TelaPesquisa(txtInputDado.Text, False) = False Then
                        Return False
                    Else
                        Sql = "Execute Cadastro_Portaria_Seleciona_Cliente "
                        Sql &= crtTexto("Código Cliente")
                        Sql &= "," & crtTexto(txtInputDado.Text)
                        Sql &= "," & crtNumero(codigoLoja)
                        ds.Dispose()
                        ds = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, False, True)
                    End If
            End Select

            ' A rerun after registration or search can still come back empty, and row 0 is read
            ' below.
            If ds.Tables(0).Rows.Count = 0 Then
                Return False
            End If

            ' When TaxaCliente reports False the user is asked whether to continue without the
            ' expense fee. Answering No aborts before any box is filled or OrcamentoAtual is
            ' touched.
            If TaxaCliente(Convert.ToInt32(ds.Tables(0).Rows(0).Item("Código Cliente"))) = False Then
                If MsgBox("Não haverá cobrança de taxa de despesa para este cliente por não haver produto associado cadastrado (997). Deseja continuar?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Return False
            End If

            ' Each column is copied only when it is not DBNull, so a null column leaves the box's
            ' earlier text in place.
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("Nome Cliente")) Then
                txtNome.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Nome Cliente"))
            End If
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("Numero")) Then
                txtNumero.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Numero"))
            End If
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("Complemento")) Then
                txtComplemento.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Complemento"))
            End If
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("Endereço")) Then
                txtEndereco.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Endereço"))
            End If
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("Bairro")) Then
                txtBairro.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Bairro"))
            End If
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("Estado")) Then
                txtUF.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Estado"))
            End If
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("Cidade")) Then
                txtCidade.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Cidade"))
            End If
            If Not IsDBNull(ds.Tables(0).Rows(0).Item("Observação")) Then
                txtObservacao.Text = Convert.ToString(ds.Tables(0).Rows(0).Item("Observação"))
            End If

            ' CPF punctuation is stripped before conversion, for example "123.456.789-09" becomes
            ' 12345678909. A zero or empty value skips the lookup, and a text that is not numeric
            ' throws into the outer Catch, which returns False. When no associate is found, an
            ' empty Associado is stored so that AssociadoAtual is not Nothing.
            If ComCLS.VerificarSocioTorcedor = True Then
                'Código do Receptor Socio Torcedor
                If Not IsDBNull(ds.Tables(0).Rows(0).Item("CPF")) Then
                    CPFCliente = Convert.ToString(ds.Tables(0).Rows(0).Item("CPF")).Replace(".", "").Replace("-", "").Replace("/", "")
                End If
                If CPFCliente = "" Then
                    CPFCliente = "0"
                End If
                If Convert.ToInt64(CPFCliente) > 0 Then
                    ComCLS.SocioTorcedor.AssociadoAtual = ComCLS.SocioTorcedor.EncontrarAssociado(Convert.ToInt64(CPFCliente))
                    If ComCLS.SocioTorcedor.AssociadoAtual Is Nothing Then
                        ComCLS.SocioTorcedor.AssociadoAtual = New IntegracaoSocioTorcedor.Associado
                    End If
                End If
            End If

            ' The quote and its GuidVenda are created only once. Later lookups keep the same GUID
            ' and replace only the store and customer code. AprovaOrcamento sends this GUID with
            ' the order header and with every item.
            If OrcamentoAtual Is Nothing Then
                OrcamentoAtual = New Orcamento
                OrcamentoAtual.GuidVenda = Guid.NewGuid()
            End If

            OrcamentoAtual.CodigoLoja = codigoLoja
            OrcamentoAtual.CodigoCliente = Convert.ToInt32(ds.Tables(0).Rows(0).Item("Código Cliente"))

            ' Errors from disposing are swallowed so they cannot turn a found customer into a
            ' logged failure.
            Try
                ds.Dispose()
            Catch ex As Exception

            End Try

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' The phone or CPF is prefilled from criterio only when the current search type matches it. A
    ''' No answer, a cancelled registration or an exception all return False. The Finally block
    ''' always restores txtInputDado through LimpaeFoco.
    ''' </summary>
    Private Function TelaCadastro(ByVal criterio As String) As Boolean
        Dim celular As String
        Dim cpf As String
        Try
            txtInputDado.Enabled = False
            If MsgBox("Cadastrar novo cliente ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Return False
            celular = String.Empty
            If TipoBuscaCliente = TipoBuscaCliente.Telefone Then celular = criterio
            cpf = String.Empty
            If TipoBuscaCliente = TipoBuscaCliente.CPF Then cpf = criterio
            If Not TelaClientesEntrega(celular, cpf, False, String.Empty, False, True) Then Return False
            txtInputDado.Text = ComCLS.NewRegistroCadastrado
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function


    ''' <summary>
    ''' The selection is read back from Config.ClienteNumeroCFG after TelaPesquisaCliente succeeds.
    ''' txtInputDado stays disabled while the search screen is open and is re-enabled on both cancel
    ''' and success.
    ''' </summary>
    Private Function TelaPesquisa(ByVal BuscarPor As String, ByVal pressionarEnter As Boolean) As Boolean
        Dim tp As Object
        Try
            If ValidaEmDigitacao(False) = False Then Return False
            txtInputDado.Enabled = False

            If Not TelaPesquisaCliente(BuscarPor, codigoLoja, False, "", "") Then
                txtInputDado.Enabled = True
                Return False
            End If

            txtInputDado.Text = Config.ClienteNumeroCFG
            txtInputDado.Enabled = True

            ' The search type is switched to Codigo so that BuscaCliente queries by the selected
            ' code. It is restored only when the lookup fails, so after a success the search type
            ' remains Codigo.
            If pressionarEnter Then

                tp = TipoBuscaCliente
                TipoBuscaCliente = TipoBuscaCliente.Codigo
                If BuscaCliente(txtInputDado.Text) = False Then
                    TipoBuscaCliente = tp
                    Return False
                End If

            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        Finally
            LimpaeFoco(txtInputDado, False)
        End Try
    End Function
#End Region

#Region "FUNCÕES	"

    ''' <summary>
    ''' Only the empty-number check and the ComCLS.Retorno1 test decide the flow, and Retorno1 holds
    ''' whatever the last ProcuraCampos call left. No path returns True, so callers always receive
    ''' the default False.
    ''' </summary>
    Private Function MostraTotais(ByVal NumeroOrcamento As String) As Boolean
        Try
            If NumeroOrcamento = "" Then Exit Function

            Try


            Catch Ex As Exception
                lblExibicao.Text = Nothing
                Exit Function
            End Try

            If ComCLS.Retorno1 = "" Then
                lblExibicao.Text = Nothing
                Exit Function
            End If

            CarregaItemAtual()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Seleciona um produto ao digitar o produto e exibe as informações do item a ser escolhido
    ''' </summary>
    ''' <param name="produto">numero do produto a ser encontrado no banco de dados sql</param>
    ''' <returns>Retorna "True" quando o produto é encontrado</returns>
    Private Function SelecionaProdutoDigitado(ByVal produto As String) As Boolean

        Try
            'CRITICA PRODUTO INEXISTENTE
            If produto = "" Then
                Return False
            End If

            Try
                ' Runs Produto_Seleciona_Dados_Venda for the product and the store in
                ' ClasseFuncoesGerais.ConfigLoja, asking for the eight named columns. Blank names
                ' fill the remaining slots.
                ComCLS.ProcuraCampos("Nome Produto", "Pesável", "Quantidade Venda", "Preço Venda", "Permitir Venda Fracionada", "Código Produto", "ESTOQUE ONLINE", "PERMITE_NUMIDENTIFICACAO", "", "", ConexaoFuncoesDados, "Execute Produto_Seleciona_Dados_Venda " & crtTexto(produto) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), False)
            Catch Ex As Exception
                lblExibicao.Text = Nothing
                Exit Function
            End Try

            ' An empty Retorno1 after the lookup is treated as product not found: the label is
            ' cleared and the default False is returned.
            If ComCLS.Retorno1 = "" Then
                lblExibicao.Text = Nothing
                Exit Function
            End If

            ' CarregaItemAtual runs only after a successful lookup, so it sees the values this
            ' call just loaded.
            CarregaItemAtual()

            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    'Verifica se o que foi digitado é um produto
    Private Function Verifica_Produto() As Boolean
        Try

            Dim IdProduto As String
            Dim Quantidade As String

            ' Barcode layouts: for FILIZOLA, TOLEDO and any other setting, the product is
            ' characters 3–7 and the quantity 8–12. For URANO, the product is characters 3–6 and
            ' the quantity 7–12. Example: "2001234005678" gives product "01234" and quantity
            ' "00567".
            Select Case Config.Config_Perifericos_Etiqueta_Balanca
                Case "FILIZOLA", "TOLEDO"
                    IdProduto = Mid(txtInputDado.Text, 3, 5)
                    Quantidade = Mid(txtInputDado.Text, 8, 5)
                Case "URANO"
                    IdProduto = Mid(txtInputDado.Text, 3, 4)
                    Quantidade = Mid(txtInputDado.Text, 7, 6)
                Case Else
                    IdProduto = Mid(txtInputDado.Text, 3, 5)
                    Quantidade = Mid(txtInputDado.Text, 8, 5)
            End Select

            If SelecionaProdutoDigitado(IdProduto) Then
                ' ArmazenaPesavel is read after SelecionaProdutoDigitado and CarregaItemAtual have
                ' run, so it refers to the product just found.
                If ArmazenaPesavel Then

                    ' For weighable items, the last three digits become decimals: "00567" becomes
                    ' "00,567", is formatted to 3 places and is parsed by Decimal.Parse under the
                    ' current culture. Lengths other than 4, 5 or 6 leave ItemAtual.Quantidade
                    ' unchanged.
                    Select Case Len(Quantidade)
                        Case 4
                            ItemAtual.Quantidade = Decimal.Parse(ComCLS.FormataCasasDecimais(Mid(Quantidade, 1, 1) & "," & Mid(Quantidade, 2, 3), 3))
                        Case 5
                            ItemAtual.Quantidade = Decimal.Parse(ComCLS.FormataCasasDecimais(Mid(Quantidade, 1, 2) & "," & Mid(Quantidade, 3, 3), 3))
                        Case 6
                            ItemAtual.Quantidade = Decimal.Parse(ComCLS.FormataCasasDecimais(Mid(Quantidade, 1, 3) & "," & Mid(Quantidade, 4, 3), 3))
                    End Select
                Else
                    ' Non-weighable items use the digits as a whole number, so "00567" becomes
                    ' 567.
                    ItemAtual.Quantidade = Decimal.Parse(Quantidade)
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
    ''' Declared without As, so the function returns Nothing on every path. Results reach the user
    ''' only through message boxes and the screen state.
    ''' </summary>
    Public Function AprovaOrcamento()

        Dim idPedido As Double
        Dim sSql As String
        Try
            If lstProduto.Items.Count = 0 Then
                MsgBox("Não há Itens no Orçamento para aprovação.", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            End If

            Dim ds As New DataSet
            'Verificação do estoque
            Dim blnNenhumEstoque As Boolean
            Dim QtdSemEstoque As Integer
            ' Rows whose column 9 is "1" are skipped both here and when items are inserted.
            ' Comodato rows count free identifiers with COD_STATUS 0. Other rows read the estoque
            ' table. A missing row marks the item as lacking stock, and a null quantity does not.
            ' Otherwise the item is flagged when stock is below the quantity in column 2.
            For i As Integer = 0 To lstProduto.Items.Count - 1
                blnNenhumEstoque = False
                If lstProduto.Items(i).SubItems(9).Text <> "1" Then
                    Dim sQuery As String

                    If lstProduto.Items(i).SubItems(7).Text.ToUpper = "COMODATO" Then
                        sQuery = "SELECT COUNT(ID_IDENT) AS [Quantidade Estoque] FROM [PRODUTO_NUMIDENT] WHERE [Código Produto] = " & Formata_Numerico_Dados(lstProduto.Items(i).Text) & " AND [COD_STATUS] = 0 AND Loja = " & crtNumero(codigoLoja)
                    Else
                        sQuery = "select [Quantidade Estoque] from estoque where [Código Produto] = " & Formata_Numerico_Dados(lstProduto.Items(i).Text) & " and Loja = " & crtNumero(codigoLoja)
                    End If

                    ds = ComCLS.RetornaDataSet(Config.ConexaoDados, sQuery, False, True)

                    If ds.Tables(0).Rows.Count = 0 Then
                        blnNenhumEstoque = True
                    Else
                        If IsDBNull(ds.Tables(0).Rows(0).Item("Quantidade Estoque")) = False Then
                            blnNenhumEstoque = ds.Tables(0).Rows(0).Item("Quantidade Estoque") < Convert.ToDouble(lstProduto.Items(i).SubItems(2).Text)
                        End If
                    End If

                    If blnNenhumEstoque Then
                        lstProduto.Items(i).ForeColor = System.Drawing.Color.Red
                        QtdSemEstoque += 1
                    Else
                        lstProduto.Items(i).ForeColor = Drawing.Color.MidnightBlue
                    End If

                End If
            Next

            ' A shortage only warns: the user may still approve, and the red rows stay marked.
            If QtdSemEstoque > 0 Then
                If MessageBox.Show(Me, "Há Item(ns) sem estoque. Deseja aprovar o orçamento assim mesmo?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                    Exit Function
                End If
            End If


            If MsgBox("Confirma a Aprovação do Orçamento?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Exit Function

            'Gravando no PEDIDO
            sSql = "Execute PEDIDO_INSERT "
            ' InserirRegistroIdentity runs PEDIDO_INSERT and idPedido is then used as the new
            ' order's id. When it returns False the method exits before any item is written, so
            ' nothing needs undoing.
            sSql &= Formata_Texto_Dados(ClasseFuncoesGerais.ConfigLoja)
            sSql &= "," & Formata_Texto_Nulo(OrcamentoAtual.CodigoCliente)
            sSql &= "," & Formata_Texto_Dados(0)
            sSql &= ", " & OrcamentoAtual.Numero
            sSql &= ", 0"
            sSql &= ", " & Formata_Data_Dados_ST(Now.ToString, "-", False)
            sSql &= ", null"
            sSql &= ", null"
            sSql &= ", null"
            sSql &= ", null"
            sSql &= ", null"
            sSql &= ", null"
            sSql &= ", null"
            sSql &= ", null"
            sSql &= ", " & Formata_Data_Dados_ST(Now.ToString, "-", False)
            sSql &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            sSql &= ", 0"
            sSql &= "," & Formata_Texto_Dados(OrcamentoAtual.GuidVenda.ToString)

            If ComCLS.InserirRegistroIdentity(Config.ConexaoDados, sSql, idPedido) = False Then
                Exit Function
            End If

            'Inserindo Itens do Pedido
            For i As Integer = 0 To lstProduto.Items.Count - 1
                ' Each item is inserted separately. A failure throws into the Catch, which undoes
                ' the approval because idPedido is already set. Items inserted before the failure
                ' are not removed here.
                If lstProduto.Items(i).SubItems(9).Text <> "1" Then
                    sSql = "Execute PEDIDO_ITEM_INSERT "
                    sSql &= Formata_Numerico_Dados(idPedido.ToString)
                    sSql &= "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
                    ' The SubItems indexes must match the column layout of lstProduto. Column 0 is
                    ' the product code and column 2 the quantity, the same column the stock check
                    ' used.
                    sSql &= "," & Formata_Numerico_Dados(lstProduto.Items(i).SubItems(0).Text)
                    sSql &= "," & Formata_Numerico_Dados(lstProduto.Items(i).SubItems(2).Text)
                    sSql &= "," & Formata_Numerico_Dados(lstProduto.Items(i).SubItems(6).Text)
                    sSql &= "," & Formata_Numerico_Dados(lstProduto.Items(i).SubItems(12).Text)
                    sSql &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
                    sSql &= "," & Formata_Numerico_Dados(lstProduto.Items(i).SubItems(10).Text)
                    sSql &= ", " & Formata_Booelano_Dados(Config.Config_Vendas_Baixar_Estoque_OnLine)
                    sSql &= ", " & Formata_Booelano_Dados(lstProduto.Items(i).SubItems(11).Text)

                    'Não possui Tag no orçamento
                    sSql &= ", null"
                    sSql &= ", " & Formata_Texto_Dados(OrcamentoAtual.GuidVenda.ToString)

                    'EXECUTANDO O INSERT DO PRODUTO
                    If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sSql, False) = False Then
                        Throw New Exception("Erro na gravação do Item.")
                    End If

                End If
            Next

            Dim Tipo_Calculo_Entrega As Integer

            ' PEDIDO_TOTAIS receives 1 for a percentage delivery fee and 2 for a fixed fee.
            If Config.Config_Entrega_Taxa_Porcentagem Then
                Tipo_Calculo_Entrega = 1 'Valor percentual
            Else
                Tipo_Calculo_Entrega = 2 'Valor fixo
            End If

            sSql = "Execute [PEDIDO_TOTAIS] "
            sSql &= crtNumero(idPedido.ToString)
            sSql &= "," & crtNumero(codigoLoja)
            sSql &= ",0"
            sSql &= "," & Tipo_Calculo_Entrega

            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sSql, False) = False Then
                Throw New Exception("Erro na atualização de totais do pedido.")
            End If


            ' The quote's state is changed in the database only after the order and its totals are
            ' written. The in-memory state is set to Aprovado only if this call succeeds.
            sSql = "execute [ORCAMENTO_TrocarEstado] "
            sSql &= Formata_Numerico_Dados(CStr(OrcamentoAtual.Numero))
            sSql &= "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            sSql &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            sSql &= "," & Formata_Numerico_Dados(CStr(2))

            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sSql, False) = False Then
                Throw New Exception("Erro na gravação do Item.")
            End If

            OrcamentoAtual.Estado = EstadoOrcamento.Aprovado
            lblEstadoPedido.Text = GetEstadoPedidoAsString(OrcamentoAtual.Estado)
            Status = OrcamentoAtual.Estado
            ' FrmErase runs before the confirmation message, which relies only on the local
            ' idPedido.
            FrmErase()
            MsgBox("Orçamento Aprovado. " & vbNewLine & "Gerado Pedido Nº: " & idPedido, MsgBoxStyle.Information, Config.paf_nome)

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            ' The undo runs only when the order header exists, meaning idPedido is above zero, and
            ' it passes the store and order id to ORCAMENTO_RETORNAAPROVACAO. A failed undo simply
            ' exits, because the error was already logged above.
            If idPedido > 0 Then
                sSql = " Execute [ORCAMENTO_RETORNAAPROVACAO] "
                sSql &= Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
                sSql &= "," & Formata_Numerico_Dados(idPedido.ToString())
                'EXECUTANDO O UPDATE DE RETORNO DE ESTADO DO ORCAMENTO
                If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, sSql, False) = False Then
                    Exit Function
                End If
            End If
        End Try
    End Function


#End Region

End Class
