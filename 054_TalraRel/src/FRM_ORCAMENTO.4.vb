' Builds and edits a quote (orçamento) on this form, keeping the database, the product list view
' and the header labels in step. Adding an item first makes sure a quote header exists through
' IncluirPedido, then inserts the line through a stored procedure and refreshes totals with
' BuscaTotais. Cancelling works the other way: the chosen list row is sent for deletion and then
' marked. Opening an existing quote rebuilds OrcamentoAtual and the list from a lookup form.
' OrcamentoAtual and ItemAtual are form-level state shared by all these routines.
Imports Controles
Imports System.Threading
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Stimulsoft.Controls

Partial Public Class FRM_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIÁVEIS"

#End Region

#Region "CANCELA ITEM"

    ''' <summary>
    ''' Cancels the selected list row. The function returns True only after the database call
    ''' succeeds and the row is marked. It returns False if the row is already marked, the user
    ''' answers No, the insert call fails or an exception is logged.
    ''' </summary>
    Private Function CancelaItem() As Boolean
        Try
            Dim Retorno As Boolean
            Dim idRegistro As Integer
            Dim numLinha As Integer = RetornaLinhaSelecionada()

            ' Any image on the row counts as already cancelled. Rows cancelled here get image 3.
            If lstProduto.Items(numLinha).ImageIndex <> -1 Then
                MsgBox("Item: " + lstProduto.Items(numLinha).SubItems(0).Text + " - " + lstProduto.Items(numLinha).SubItems(1).Text + " já está cancelado!", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            Else
                If MsgBox("Confirma o cancelamento do Item: " + lstProduto.Items(numLinha).SubItems(0).Text + " - " + lstProduto.Items(numLinha).SubItems(1).Text + " ?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                    Exit Function
                End If

                Dim SQL As String = "Execute ORCAMENTO_Excluir_Item "
                SQL &= crtNumero(OrcamentoAtual.Numero) '@Orcamento_Numero
                ' Column 8 of the row supplies the item's sequential number, which identifies the
                ' line within the quote.
                SQL &= "," & crtNumero(lstProduto.Items(numLinha).SubItems(8).Text) '@Orcamento_Sequencial

                If Not ComCLS.InserirRegistroIdentity(Config.ConexaoDados, SQL, idRegistro) Then
                    Return Retorno
                End If


                BuscaTotais(OrcamentoAtual.Numero)

                Thread.Sleep(100)

                ' The row is marked only after the stored procedure and the totals refresh, so a
                ' failed call leaves the row looking active.
                lstProduto.Items(numLinha).ImageIndex = 3
                lstProduto.Items(numLinha).SubItems(9).Text = 1  ' flaga que o item está cancelado
                CancelaItem = True

            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

#End Region

#Region "PESQUISA PRODUTO"

    ''' <summary>
    ''' Opens the menu screen. If a product code was chosen and the prompt is still "Código", the
    ''' code is typed into the input for the normal select-then-Enter flow.
    ''' </summary>
    Private Sub PesquisaProduto()

        Try

            TelaCardapio(1, "Orçamento", False, False, "", False, "", 0, False)
            If ArmazenaCodigoCardapio <> "" And lblOperacoes.Text = "Código" Then
                txtInputDado.Text = ArmazenaCodigoCardapio
                Call SelecionaProdutoDigitado(txtInputDado.Text)  'traz o produto para a tela
                AnalisaEnter() 'insere e totaliza
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
        End Try

    End Sub

#End Region

#Region "INCLUIR ITEM"

    ''' <summary>
    ''' Inserts ItemAtual into the current quote and stores the identity it gets back as
    ''' ItemAtual.Sequencial. It returns False when the header cannot be created or the insert
    ''' fails.
    ''' </summary>
    Private Function IncluirItem() As Boolean
        Dim Retorno As Boolean
        Dim idRegistro As Integer
        Dim SQL As String = ""

        ' The GUID must exist before IncluirPedido, because creating the header also sends
        ' GuidVenda.
        If OrcamentoAtual.GuidVenda = Guid.Empty Then
            OrcamentoAtual.GuidVenda = Guid.NewGuid()
        End If

        Try
            ' Creates the header on the first item, so OrcamentoAtual.Numero is set before it is
            ' used below.
            If Not IncluirPedido() Then
                IncluirItem = False
                Exit Function
            End If

            SQL &= "Execute ORCAMENTO_Inserir_Item "
            SQL &= Formata_Texto_Dados(OrcamentoAtual.Numero) '@Orcamento_Numero
            SQL &= "," & Formata_Texto_Dados(OrcamentoAtual.CodigoLoja) '@CodigoLoja
            SQL &= "," & Formata_Texto_Dados(ItemAtual.CodigoProduto) '@CodigoProduto
            SQL &= "," & Formata_Numerico_Dados(ItemAtual.Quantidade) '@Quantidade
            SQL &= "," & Formata_Numerico_Dados(ItemAtual.ValorDesconto) '@ValorDesconto
            SQL &= "," & Formata_Numerico_Dados(ItemAtual.TipoNota) '@TipoNota
            SQL &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome) '@Operador
            SQL &= "," & Formata_Numerico_Dados(ItemAtual.Preco) '@Preco_Venda
            SQL &= "," & Formata_Numerico_Dados(ItemAtual.DescontoSocioTorcedor) '@DescontoSocioTorcedor
            SQL &= "," & Formata_Texto_Dados(OrcamentoAtual.GuidVenda.ToString()) 'GuidVenda


            ' Retorno is never assigned, so a failed insert returns False.
            If Not ComCLS.InserirRegistroIdentity(Config.ConexaoDados, SQL, idRegistro) Then
                Return Retorno
            End If

            ItemAtual.Sequencial = idRegistro

            BuscaTotais(OrcamentoAtual.Numero)

            IncluirItem = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

#End Region

#Region "INCLUIR PEDIDO"

    ''' <summary>
    ''' Creates the quote header only when Numero is still 0. An existing quote returns True with no
    ''' database call.
    ''' </summary>
    Private Function IncluirPedido() As Boolean
        Try
            Dim Retorno As Boolean
            Dim idRegistro As Integer
            Dim SQL As String = ""

            If OrcamentoAtual.Numero <> 0 Then
                IncluirPedido = True
                Exit Function
            End If

            OrcamentoAtual.Estado = EstadoOrcamento.Aberto

            SQL = "Execute ORCAMENTO_Inserir "
            SQL &= Formata_Texto_Dados(OrcamentoAtual.CodigoCliente) '@CodigoCliente
            SQL &= "," & Formata_Texto_Dados(OrcamentoAtual.CodigoLoja) '@CodigoLoja
            SQL &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome) '@Nome_Operador
            SQL &= "," & Formata_Texto_Dados(OrcamentoAtual.Estado) '@EstadoOrcamento
            SQL &= "," & Formata_Texto_Dados(OrcamentoAtual.GuidVenda.ToString())

            If Not ComCLS.InserirRegistroIdentity(Config.ConexaoDados, SQL, idRegistro) Then
                Return Retorno
            End If

            ' The identity from the insert becomes the quote number. ConsultaIdDav then reloads
            ' the quote to get IdDAV for the label.
            OrcamentoAtual.Numero = idRegistro
            OrcamentoAtual = OrcamentoAtual.ConsultaIdDav(OrcamentoAtual)

            ' Numbers are zero-padded to six digits, so 42 shows as "000042".
            lblNumPedido.Text = OrcamentoAtual.Numero.ToString().PadLeft(6, "0")
            lblEstadoPedido.Text = GetEstadoPedidoAsString(OrcamentoAtual.Estado)
            lblNumDAV.Text = OrcamentoAtual.IdDAV.ToString().PadLeft(6, "0")

            OrcamentoOperacao = 1
            Status = 0

            IncluirPedido = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

#End Region

#Region "OUTROS"

    ''' <summary>
    ''' Maps a note type to its display text. Any value not listed falls through, and the function
    ''' returns Nothing.
    ''' </summary>
    Private Function GetTipoNotaAsString(ByVal tipo As TipoNota) As String

        Select Case tipo
            Case TipoNota.Bonificacao
                Return "Bonificação"
            Case TipoNota.Comodato
                Return "Comodato"
            Case TipoNota.Consignacao
                Return "Consignação"
            Case TipoNota.Venda
                Return "Venda"
        End Select
    End Function

    Private Function GetEstadoPedidoAsString(ByVal estado As EstadoOrcamento) As String

        Select Case estado

            Case EstadoOrcamento.Aberto
                Return "Aberto"
            Case EstadoOrcamento.Aprovado
                Return "Aprovado"
            Case EstadoOrcamento.Cancelado
                Return "Cancelado"
        End Select
    End Function

    ''' <summary>
    ''' Formats a discount percent. 0 gives "0 %", and 10 gives "10 %". For 12.5, Int gives 12 and
    ''' leaves 0.5, so the string "12.5" goes through FormataPreco before " %" is added.
    ''' </summary>
    Function FormataPercentualDesconto(ByVal percentual As Decimal) As String
        If percentual = 0 Then
            Return "0 %"
        ElseIf (percentual - Int(percentual)) <> 0 Then
            Return FormataPreco((percentual).ToString()) & " %"
        Else
            Return Int(percentual) & " %"
        End If
    End Function

#End Region

#Region "PESQUISA ORCAMENTO"

    ''' <summary>
    ''' Loads a found quote into the form. If BuscaCliente fails for the quote's customer, the
    ''' function exits before anything on the form changes.
    ''' </summary>
    Private Function PopulaOrcamento(ByVal OrcamentoRetorno As Orcamento) As Object
        Try
            TipoBuscaCliente = TipoBuscaCliente.Codigo

            If Not BuscaCliente(OrcamentoRetorno.CodigoCliente) Then
                Exit Function
            End If

            ItemAtual = New ItemOrcamento()

            OrcamentoAtual = New Orcamento()
            OrcamentoAtual.Numero = OrcamentoRetorno.Numero
            OrcamentoAtual.Estado = OrcamentoRetorno.Estado
            OrcamentoAtual.CodigoLoja = OrcamentoRetorno.CodigoLoja
            OrcamentoAtual.CodigoCliente = OrcamentoRetorno.CodigoCliente
            OrcamentoAtual.Estado = OrcamentoRetorno.Estado
            OrcamentoAtual.GuidVenda = OrcamentoRetorno.GuidVenda

            lblEstadoPedido.Text = GetEstadoPedidoAsString(OrcamentoAtual.Estado)
            lblNumPedido.Text = OrcamentoRetorno.Numero.ToString().PadLeft(6, "0")
            ' IdDAV is shown from the looked-up quote and is not copied into OrcamentoAtual.
            lblNumDAV.Text = OrcamentoRetorno.IdDAV.ToString().PadLeft(6, "0")

            Status = OrcamentoAtual.Estado
            ImpressoECF = OrcamentoRetorno.ImpressoECF

            lstProduto.Items.Clear()

            ' The same ItemAtual instance is overwritten for every line and passed to
            ' AdicionarItemNaLista each time.
            For Each iii As ItemOrcamento In OrcamentoRetorno.Itens

                ItemAtual.CodigoProduto = iii.CodigoProduto
                ItemAtual.NomeProduto = iii.NomeProduto
                ItemAtual.Operador = iii.Operador
                ItemAtual.Preco = iii.Preco
                ItemAtual.Quantidade = iii.Quantidade
                ItemAtual.Sequencial = iii.Sequencial
                ItemAtual.TipoNota = iii.TipoNota
                ItemAtual.ValorDesconto = iii.ValorDesconto
                ItemAtual.Cancelado = iii.Cancelado
                ItemAtual.BaixaOnLine = True
                ItemAtual.DescontoSocioTorcedor = iii.DescontoSocioTorcedor
                ItemAtual.GuidVenda = iii.GuidVenda

                AdicionarItemNaLista(ItemAtual)
                ' Cancelled lines get image 3 on the row just added, which is the marker
                ' CancelaItem checks.
                If ItemAtual.Cancelado Then
                    Thread.Sleep(300)
                    lstProduto.Items(lstProduto.Items.Count - 1).ImageIndex = 3
                    lstProduto.Refresh()
                End If
            Next

            Call BuscaTotais(OrcamentoAtual.Numero)
            Call MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)

            AcaoUsuario = 2

            ' A quote already printed on the fiscal printer stays read-only for new input.
            If ImpressoECF Then
                txtInputDado.Enabled = False
            End If

            HabilitaMenuOperacao()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Looks the quote up through FRM_Consulta_Orcamento using the store ConfigLoja. ehDAV is
    ''' passed along to choose how the number is searched.
    ''' </summary>
    Private Function PesquisaOrcamento(ByVal Orcamento As Double, Optional ehDAV As Boolean = False) As Object
        Dim frm = New FRM_Consulta_Orcamento()
        Dim orcamentoPesquisa = frm.ObterOrcamento(Orcamento, ConfigLoja, ehDAV, False)

        If orcamentoPesquisa IsNot Nothing Then
            PopulaOrcamento(orcamentoPesquisa)
        Else
            MsgBox("Orçamento não cadastrado.", MsgBoxStyle.Information, Config.paf_nome)
        End If
    End Function
#End Region

#Region "BUSCA SE CLIENTE POSSUI TAXA"

    ''' <summary>
    ''' Returns False only when the procedure reports a fee above zero and Existe_Taxa is false. For
    ''' example, Taxa 5 with Existe_Taxa False gives False, and Taxa 0 gives True. It reads the
    ''' first row of the first table, so it needs the procedure to return at least one row.
    ''' </summary>
    Private Function TaxaCliente(ByVal codCliente As Integer) As Boolean
        Dim bRetorno As Boolean = True

        Dim sql As String = "Execute [VERIFICA_TAXA_CLIENTE] "
        sql &= crtNumero(codCliente) '@Codigo_pessoa
        sql &= "," & crtNumero(ConfigLoja) '@Loja

        Dim dsBusca As New DataSet
        dsBusca = ComCLS.RetornaDataSet(Config.ConexaoDados, sql, False, True)

        If Convert.ToDecimal(dsBusca.Tables(0).Rows(0)("Taxa")) > 0 And Not Convert.ToBoolean(dsBusca.Tables(0).Rows(0)("Existe_Taxa")) Then
            bRetorno = False
        End If

        Return bRetorno
    End Function

#End Region

#Region "CARREGA ITEM ATUAL"

    ''' <summary>
    ''' Copies the shared ComCLS.Retorno values into the display label, the Armazena fields and
    ''' ItemAtual.
    ''' </summary>
    Private Sub CarregaItemAtual()

        lblExibicao.Text = ComCLS.Retorno1
        ArmazenaPesavel = ComCLS.Retorno2
        ArmazenaQtdeMaxima = ComCLS.Retorno3
        ArmazenaVendaFracionada = ComCLS.Retorno5

        ' A new item gets its own GUID. An existing ItemAtual keeps the GUID it already has.
        If ItemAtual Is Nothing Then
            ItemAtual = New ItemOrcamento()
            ItemAtual.GuidVenda = Guid.NewGuid()
        End If

        ItemAtual.CodigoProduto = ComCLS.Retorno6
        ItemAtual.NomeProduto = ComCLS.Retorno1
        ' Retorno4 must parse as a Decimal, or Decimal.Parse throws.
        ItemAtual.Preco = Decimal.Parse(ComCLS.Retorno4)
        ItemAtual.BaixaOnLine = True

        ' An empty Retorno8 is replaced with "false" so Boolean.Parse does not throw.
        If ComCLS.Retorno8.ToString = "" Then
            ComCLS.Retorno8 = "false"
        End If
        ItemAtual.PermiteIdentificacao = Boolean.Parse(ComCLS.Retorno8.ToString())
    End Sub

#End Region

    ''' <summary>
    ''' Handles Esc according to the current prompt. Lookup prompts reset the form, "Código" clears
    ''' the input, and every other prompt drops the pending product and returns to "Código".
    ''' </summary>
    Private Sub AnalisaEsc()
        Try

            Select Case lblOperacoes.Text
                Case "Telefone", "CPF", "CNPJ", "Nº Orçamento", "Nº Cotação de Vendas", "Troco Extra", "Sangria"
                    FrmErase()

                Case "Código"
                    LimpaeFoco(txtInputDado, True)

                ' The note-type combo replaces the text input while it is shown, so it is hidden
                ' and the input is shown again.
                Case "Tipo de Nota"
                    cbTipoNota.Visible = False
                    txtInputDado.Visible = True
                    LimpaArmazenaProdutos()
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)

                Case Else
                    LimpaArmazenaProdutos()
                    MudaStatusDigitacao(lblOperacoes, txtInputDado, "Código", 14, "", False)
            End Select

            HabilitaMenuOperacao()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Sub

End Class
