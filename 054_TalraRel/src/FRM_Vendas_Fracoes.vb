' Runs a sales screen where one item is built from fractions of several products, such as two
' halves or three thirds, each looked up by code and priced before it is added to a list view. The
' code box drives the flow: Enter on a code runs EnterCodigo, which checks the product and
' suggests the next fraction. Enter on the quantity box then runs EnterQuantidade, which checks
' that fraction against what the list already holds and appends a row. Each check rebuilds the
' running total by summing column 2 of the list rows. Enter on an empty code, or the continue
' button, runs FinalizaPedido, which requires the fractions to reach a whole, copies the rows into
' ProdutosFracionados and closes the form. The finalizando and AllowClose flags are shared state:
' the first stops key handlers from re-entering, the second keeps the form open until a finish or
' a confirmed exit.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Controles

Public Class FRM_Vendas_Fracoes
    ''' <summary>
    ''' Checked by the Closing handler; FrmLoad sets it to False, and only FrmClose and
    ''' FinalizaPedido set it to True before calling Close.
    ''' </summary>
    Private AllowClose As Boolean 'Permite fechar o form

    ''' <summary>
    ''' Running sum of the decimal quantities in the list, held as text in the current culture's
    ''' format, for example "0,75" after a half and a quarter; rebuilt by FrmProxima and
    ''' PedidoCompleto and blanked by QuantidadeClear.
    ''' </summary>
    Public itemQuantidadeAtual As String
    Public itemPesavel As Boolean
    Public itemMaximo As String
    Public itemPromotor As String
    ''' <summary>
    ''' Unit price of the current product as text; passed through VendaCalculoDesconto in
    ''' EnterCodigo, possibly replaced by a sector price in EnterQuantidade, and written into the
    ''' new list row.
    ''' </summary>
    Public itemPreco As String
    Public itemFracionado As Boolean
    ''' <summary>
    ''' Observation text from the asterisk dialog; it is sent with the next added row and then
    ''' blanked by ProdutoClear, so each observation applies to a single fraction.
    ''' </summary>
    Public itemCondimento As String
    Public itemBaixaEstoqueOnLine As Boolean

    ''' <summary>
    ''' Product subgroup, passed to the observation dialog in FrmAsterisco.
    ''' </summary>
    Public itemSubgrupo As String

    ''' <summary>
    ''' Re-entry guard raised while a product lookup, the menu or finishing is running; the code-box
    ''' key handler, the continue button and AbreCardapio clear it again in their Finally blocks.
    ''' </summary>
    Private finalizando As Boolean = False

    ''' <summary>
    ''' Helper passed in by the caller; used here for the product lookup, price calculation,
    ''' blanking fields and logging errors, and handed on to the PAF menu.
    ''' </summary>
    Private ComCLS As ClasseFuncoesGerais

    ''' <summary>
    ''' Lays out the form right after the designer call, because FrmLayout sets the window height
    ''' and whether the higher-price field shows before the form appears.
    ''' </summary>
    Public Sub New(ByVal pComCls As ClasseFuncoesGerais)

        ' Esta chamada requerida pelo designer.
        InitializeComponent()

        ' Adicione qualquer inicialização depois da chamada InitializeComponent().
        ComCLS = pComCls

        If FrmLayout() = False Then
            MsgBox("Erro ao carregar tela !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Me.Close()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' PAF menu object; it is attached to the bar only in fiscal mode, during Load.
    ''' </summary>
    Friend WithEvents menu As New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem

    ''' <summary>
    ''' The PAF menu is added only in fiscal mode, so outside that mode cboMenuPaf stays Nothing and
    ''' its Popup handler never runs. The skin assembly is registered before FrmLoad resets the
    ''' screen.
    ''' </summary>
    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Config.MODO_SISTEMA = ModoSistema.Fiscal Then
            cboMenuPaf = menu.AddMenuPaf(barMenu, bmrMenu, 2, 1)
        End If
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

        Try

            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets the whole screen and keeps the form from closing. Returns True unless that reset
    ''' throws, in which case the message is shown and Load closes the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean

        FrmLoad = False
        Try

            'Devem vir primeiro !
            FrmClear()
            AllowClose = False

            Return True

        Catch ex As Exception

            MsgBox(ex.Message)

        End Try

    End Function

    'Formata layout
    Private Function FrmLayout() As Boolean

        FrmLayout = False
        Try

            ' With the higher-price option on, the window is 44 pixels taller so the extra label
            ' and box fit; otherwise both are hidden. Both branches centre the form.
            If Config.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior = True Then
                Me.Size = New System.Drawing.Size(696, 396)
                Me.lblPrecoMaior.Visible = True
                Me.txtPrecoMaior.Visible = True
                Me.StartPosition = FormStartPosition.CenterScreen

                Return True
            End If

            Me.Size = New System.Drawing.Size(696, 352)
            Me.lblPrecoMaior.Visible = False
            Me.txtPrecoMaior.Visible = False
            Me.StartPosition = FormStartPosition.CenterScreen

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns the screen to an empty order: it clears the current product, the fraction array and
    ''' the list rows, shows the higher price as zero with two decimals, shows the first picture,
    ''' and ends with focus on the code box.
    ''' </summary>
    Private Sub FrmClear()
        Try
            ProdutoClear()              ' Limpa produto corrente
            ArrayFracionadoClear()          ' Limpa array
            ltwProduto.Items.Clear()          ' Limpa listview

            txtPrecoMaior.Text = FormatNumber(0, 2)

            PboxPizza.Image = Me.ImageList3.Images(0)

            LimpaeFoco(txtCodigoProduto, True)
        Catch ex As Exception
        End Try
    End Sub

    'Clear no produto corrente
    Private Sub ProdutoClear()

        Try

            ' Only the per-product fields and the two text boxes are blanked; itemQuantidadeAtual
            ' and itemBaixaEstoqueOnLine keep their values.
            EmBranco(txtNomeProduto)
            EmBranco(txtQtde)

            itemPesavel = False
            ComCLS.EmBranco(Me.itemMaximo)
            ComCLS.EmBranco(Me.itemPromotor)
            ComCLS.EmBranco(Me.itemPreco)
            itemFracionado = False
            ComCLS.EmBranco(Me.itemCondimento)
            ComCLS.EmBranco(Me.itemSubgrupo)

        Catch ex As Exception
        End Try

    End Sub

    'Clear da quantidade corrente
    Private Sub QuantidadeClear()

        Try
            ' Called before each re-summing, so a total starts from blank instead of adding onto
            ' the previous sum.
            ComCLS.EmBranco(Me.itemQuantidadeAtual)
        Catch ex As Exception
        End Try

    End Sub

    'Controla a variável de código do produto
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown

        Try

            ' Keys are ignored while a lookup, the menu or a finish is already in progress.
            If finalizando = True Then Exit Sub

            If e.KeyCode = Keys.Enter Then
                ' Enter on an empty code finishes the order instead of looking up a product.
                If txtCodigoProduto.Text = "" Then
                    FinalizaPedido()
                    e.Handled = False
                    Exit Sub
                End If
                ' The code box is disabled during the lookup; EnterCodigo enables it again on its
                ' success path.
                txtCodigoProduto.Enabled = False
                'Seleciona Produto
                EnterCodigo()
                e.Handled = False
                Exit Sub
            End If

            ' Space opens the menu to pick a product instead of typing its code.
            If e.KeyCode = Keys.Space Then
                'Exibi escolher produtos
                AbreCardapio()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        Finally
            ' Finally runs on every path, including the early exits above, so the key lock and the
            ' re-entry flag are released whenever the handler ends.
            ClasseFuncoesGerais.KeyBloqueado(False)
            finalizando = False
        End Try

    End Sub

    'Controla produto corrente, cada vez que se altera o código
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged

        ' Any edit of the code after a product was loaded discards that product and blanks its
        ' name, and EnterQuantidade refuses to add a row without a name, so a fraction is only
        ' added under the code it was looked up with.
        Try

            'O campo nome também é limpo, por segurança
            If txtNomeProduto.Text <> "" Then ProdutoClear()

        Catch ex As Exception

        End Try

    End Sub

    'Enter do código do produto
    Private Function EnterCodigo() As Boolean

        EnterCodigo = False
        Try

            ' Raised so the key handlers ignore input while the lookup and its message boxes run;
            ' the callers clear it in their Finally blocks.
            finalizando = True

            ' An empty code opens the menu. AbreCardapio only calls back here with a non-empty
            ' code, so the two methods cannot call each other in a loop.
            If Trim(txtCodigoProduto.Text) = "" Then
                LimpaeFoco(txtCodigoProduto, True)
                AbreCardapio()
                Exit Function
            End If

            ' Runs the selection procedure for this code and store. The values are then read from
            ' Retorno1 to Retorno8 in the same order as the first eight field names given here:
            ' name, weighable flag, sale quantity, credits, price, fraction flag, subgroup and
            ' online stock flag.
            If ComCLS.CampoOptional(Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & crtTexto(txtCodigoProduto.Text) & "," & crtNumero(ClasseFuncoesGerais.ConfigLoja), False, True, _
                "Nome Produto", "Pesável", "Quantidade Venda", "Créditos", "Preço Venda", _
                "Permitir Venda Fracionada", "Subgrupo", "Estoque OnLine", "", "", "", "", "", "", "", "", "", "", _
                               "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
                               "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = False Then
                LimpaeFoco(txtCodigoProduto, True)
                Return False
            End If

            ' A blank name means the procedure returned no product.
            If Trim(ComCLS.Retorno1) = "" Then
                ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox("O produto não foi encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            ' A zero price stops the sale, and so does a product not flagged for fractional sale
            ' in the check after it.
            If CSng(ComCLS.Retorno5) = 0 Then
                ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox("Produto sem preço de venda !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            If CBool2(ComCLS.Retorno6) = False Then
                ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox("O produto não permite quantidade fracionada !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            ' The product fields are filled only after all three checks pass, so a rejected
            ' product never fills them.
            txtNomeProduto.Text = ComCLS.Retorno1
            itemPesavel = ComCLS.Retorno2
            itemMaximo = ComCLS.Retorno3
            itemPromotor = ComCLS.Retorno4
            itemFracionado = ComCLS.Retorno6
            itemSubgrupo = ComCLS.Retorno7
            itemBaixaEstoqueOnLine = ComCLS.Retorno8

            ' VendaCalculoDesconto gets the base price from Retorno5 together with itemPreco; a
            ' False result is treated as the product being outside its promotional hours.
            If ComCLS.VendaCalculoDesconto(Config.ConexaoDados, txtCodigoProduto.Text, ComCLS.Retorno5, ClasseFuncoesGerais.ConfigLoja, _
                                           ComPromo(), itemPreco) = False Then
                ClasseFuncoesGerais.KeyBloqueado(False)
                MsgBox("O produto só pode ser vendido em seu horário promocional !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            ' On the success path the code box is enabled again, and the quantity box gets a
            ' fraction suggested by FrmQuantidade before focus moves to it.
            txtCodigoProduto.Enabled = True

            'Exibi no txtqtd
            txtQtde.Text = FrmQuantidade()

            LimpaeFoco(txtQtde, False)

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    'Calcula a quantidade restante no produto
    Private Function FrmQuantidade() As String

        ' Suggests the next fraction from the running sum, and an empty list suggests a half.
        ' Resto holds the total as culture-formatted text, so the cases below match only when that
        ' text uses a comma as the decimal separator. Example: rows of 0,5 and 0,25 give "0,75",
        ' which suggests "1/4". A total not listed, such as "1", returns an empty string.
        FrmQuantidade = ""
        Try


            Dim Resto As String

            If ltwProduto.Items.Count = 0 Then
                FrmQuantidade = "1/2"
                Exit Function
            End If

            For x = 0 To ltwProduto.Items.Count - 1
                'Evita erro da qtde decimal vazia
                If ltwProduto.Items(x).SubItems(2).Text.ToString <> "" Then
                    ' String plus Double adds numerically and the result is stored back as text,
                    ' so an unset Resto plus 0.5 becomes "0,5" under a comma-decimal culture.
                    Resto = Resto + CDbl2(ltwProduto.Items(x).SubItems(2).Text.ToString)
                End If
            Next

            Select Case Resto
                Case "0,5"
                    FrmQuantidade = "1/2"
                ' Both spellings of a third are accepted because the stored decimal for a third
                ' may be either; after two thirds the suggestion is the last third.
                Case "0,333", "0,334"
                    FrmQuantidade = "1/3"
                ' After a quarter another quarter is suggested, and after three quarters the
                ' remaining quarter.
                Case "0,25"
                    FrmQuantidade = "1/4"
                Case "0,666", "0,667"
                    FrmQuantidade = "1/3"
                Case "0,75"
                    FrmQuantidade = "1/4"

            End Select

        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            MsgBox(ex.Message)
        End Try

    End Function

    'controla evento de apertar enter ou * ( Observação ) no txtQtde
    Private Sub txtQtde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtde.KeyDown

        Try


            ' Enter adds the chosen fraction. The box is disabled while the row is added so it
            ' takes no input during that time, then it is enabled again.
            If e.KeyValue = Keys.Enter Then
                txtQtde.Enabled = False
                e.Handled = False
                'Enter-Executa adicionar produto
                EnterQuantidade()
                txtQtde.Enabled = True
                Exit Sub

            End If

            ' The numeric keypad asterisk opens the observation dialog, and its text is kept in
            ' itemCondimento for the next added row.
            If e.KeyValue = Keys.Multiply Then
                'tecla *
                txtQtde.Enabled = False
                e.Handled = False
                'Abre observação
                FrmAsterisco()
                LimpaeFoco(txtQtde, False)
                Exit Sub
            End If

            'refresh garante exibição sem ficar lento
            ltwProduto.Refresh()


        Catch ex As Exception
        End Try


    End Sub

    'Adiciona quantidade do produto na lista
    Private Function EnterQuantidade() As Boolean
        ' Adds one fraction row, with the checks in a fixed order. A product must be loaded, the
        ' text must be one of the five fractions, FrmProxima must accept it given the current
        ' total (and refreshes itemQuantidadeAtual), and the total must not already be whole. Only
        ' then is the price chosen and the row written.
        EnterQuantidade = False
        Try


            If Trim(txtNomeProduto.Text) = "" Then
                'Nao existe produto corrente
                Return False
            End If

            ' Only these five texts pass; anything else typed, such as "2/4", is rejected here.
            If Not (txtQtde.Text = "1/2" Or txtQtde.Text = "1/3" Or txtQtde.Text = "1/4" Or _
                    txtQtde.Text = "2/3" Or txtQtde.Text = "3/4") Then
                MsgBox("Quantidade inválida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtQtde, True)
                Exit Function
            End If

            If FrmProxima() = False Then
                LimpaeFoco(txtQtde, True)
                Exit Function
            End If

            ' FrmProxima has just set itemQuantidadeAtual to the total before this fraction. Above
            ' 0,998 the item is already whole, for example 0,5 + 0,5 = 1, so no more rows can be
            ' added.
            If CDbl2(itemQuantidadeAtual) > 0.998 Then
                MsgBox("Produto completo !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            Dim dblQuantidadeVenda As String = ConverteFracaoDecimal(txtQtde.Text, True)

            'Outro jeito de resolver
            If txtQtde.Text = "1/3" Then
                ' When a row whose column 3 reads exactly "1/3" already exists, the third is
                ' converted again with the second argument False, so later thirds can be stored
                ' differently from the first.
                If FrmProcura() = True Then
                    dblQuantidadeVenda = ConverteFracaoDecimal(txtQtde.Text, False)
                End If
            End If

            ' Starts from the product price. When a sector is selected, that sector's price for
            ' this store and code is looked up, and if one is found it replaces the starting
            ' price. Only a positive result is written back to itemPreco.
            Dim valor As Decimal = CDec(Me.itemPreco)

            If Not GlobaisSetores.SetorSelecionado Is Nothing AndAlso GlobaisSetores.SetorSelecionado.ID.Trim <> "" Then
                Dim daoSetorPreco As New claSetoresPreco.DalSetoresPreco
                Dim Setorpreco As SetorPrecoTO = daoSetorPreco.BuscaPreco(CInt(Config.NumeroLojaIni), CLng(Me.txtCodigoProduto.Text), CInt(GlobaisSetores.SetorSelecionado.ID))

                If Not Setorpreco Is Nothing Then
                    valor = Setorpreco.precoVenda
                End If
            End If

            If valor > 0 Then
                Me.itemPreco = CStr(valor)
            End If

            'Chama funçao que preenche lista
            If PreencheListaFracionados(ltwProduto, txtCodigoProduto.Text, txtNomeProduto.Text, _
                                        dblQuantidadeVenda, txtQtde.Text, Me.itemPreco, Me.itemCondimento) = False Then
                ' If the list insert fails, the product stays loaded and focus returns to the
                ' quantity box.
                LimpaeFoco(txtQtde, False)
                Exit Function
            End If

            ' FrmImage re-sums the rows, so it has to follow the insert for the picture and total
            ' to include the new fraction.
            FrmImage()
            FrmEvento()

            'Atualiza campos de custo
            If txtPrecoMaior.Visible = True Then
                ' The higher-price box only rises here, when a pricier fraction is added; it can
                ' only fall when a row is removed and FrmCustoUP recalculates it.
                If CDbl2(itemPreco) > CDbl2(txtPrecoMaior.Text) Then
                    txtPrecoMaior.Text = FormataPreco(Me.itemPreco)
                End If
            End If

            ' Clearing the product afterwards means the next fraction needs a new code lookup,
            ' even for the same product.
            ProdutoClear()

            LimpaeFoco(txtCodigoProduto, True)

            Return True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    'verifica se é a última
    Private Function FrmProxima() As Boolean

        ' Checks the fraction about to be added against the current total and records that total,
        ' without the new fraction, in itemQuantidadeAtual. An empty list accepts any of the five
        ' fractions. Example: after a half the total is "0,5", so only 1/2 or 1/4 pass; after 2/3
        ' only 1/3 passes. Totals not listed, including a whole, pass here and are stopped by the
        ' completeness check in EnterQuantidade.
        FrmProxima = False

        Dim Resto As String
        Dim x As Integer

        QuantidadeClear()            'Limpa campo itemquantidadeatual

        Try

            If ltwProduto.Items.Count <> 0 Then

                For x = 0 To ltwProduto.Items.Count - 1
                    'Evita erro da qtde decimal vazia
                    If ltwProduto.Items(x).SubItems(2).Text.ToString <> "" Then
                        Resto = Resto + CDbl2(ltwProduto.Items(x).SubItems(2).Text.ToString)
                    End If
                Next

                Select Case Resto
                    Case "0,5"
                        If Not (txtQtde.Text = "1/2" Or txtQtde.Text = "1/4") Then
                            MsgBox("Quantidade inválida, somente 1/2 ou 1/4 agora...", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If
                    Case "0,333", "0,334"
                        If Not (txtQtde.Text = "1/3" Or txtQtde.Text = "2/3") Then
                            MsgBox("Quantidade inválida, somente 1/3 ou 2/3 agora...", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If

                    Case "0,25"
                        If Not (txtQtde.Text = "1/2" Or txtQtde.Text = "1/4" Or txtQtde.Text = "3/4") Then
                            MsgBox("Quantidade inválida, somente 1/2 ou 1/4 ou 3/4 agora...", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If

                    Case "0,666", "0,667"
                        If Not (txtQtde.Text = "1/3") Then
                            MsgBox("Quantidade inválida, somente 1/3 agora...", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If

                    Case "0,75"
                        If Not (txtQtde.Text = "1/4") Then
                            MsgBox("Quantidade inválida, somente 1/4 agora...", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Function
                        End If

                End Select

            End If

            Me.itemQuantidadeAtual = Resto

            Return True


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    'Propriedades dos produtos( que não podem ser fracionados ao meio)
    Private Function FrmProcura() As Boolean

        ' Returns True when any row's fraction text in column 3 is exactly "1/3"; returns False
        ' for an empty list, when no row matches, or on an error.
        FrmProcura = False
        Try


            If ltwProduto.Items.Count = 0 Then
                FrmProcura = False
                Exit Function
            End If

            For x = 0 To ltwProduto.Items.Count - 1

                If ltwProduto.Items(x).SubItems(3).Text.ToString = "1/3" Then
                    Return True
                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    'Manipula imagens
    Private Function FrmImage() As Boolean

        ' PedidoCompleto(False) re-sums the rows into itemQuantidadeAtual without any warning, and
        ' as a side effect runs FuncoesDados.FrmNullo whenever the list is not empty. The picture
        ' is then chosen from that total: an empty list leaves the total blank and shows the first
        ' image, and totals outside the listed cases leave the picture unchanged.
        FrmImage = False
        Try

            'Atualiza quantidade do pedido
            PedidoCompleto(False)

            Select Case itemQuantidadeAtual
                Case "0", ""
                    PboxPizza.Image = Me.ImageList3.Images(0)
                Case "0,5"
                    PboxPizza.Image = Me.ImageList3.Images(1)
                Case "0,333", "0,334"
                    PboxPizza.Image = Me.ImageList3.Images(3)
                Case "0,25"
                    PboxPizza.Image = Me.ImageList3.Images(2)
                Case "0,666", "0,667"
                    'Evita erro do calculo de decimais
                    PboxPizza.Image = Me.ImageList3.Images(4)

                Case "0,75"
                    PboxPizza.Image = Me.ImageList3.Images(5)

                ' Three thirds of 0,333 each add up to 0,999, so 0,999 is treated the same as an
                ' exact 1.
                Case "0,999", "1"
                    PboxPizza.Image = Me.ImageList3.Images(6)

            End Select

            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btnMenuContinua_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinua.ItemClick
        Try

            ' Ignored while another lookup or finish is running; Finally releases the flag
            ' afterwards.
            If finalizando = True Then Exit Sub

            FinalizaPedido()

        Catch ex As Exception
        Finally
            finalizando = False
        End Try
    End Sub

    'Funçao que finaliza pedido
    Private Function FinalizaPedido() As Boolean

        ' Finishes only a complete order: PedidoCompleto must find rows summing to at least 0,99.
        ' Each row becomes a ProdutoFracionado built from its code, name, decimal quantity, price
        ' and columns 6 and 7, all sharing the same higher price. CalcularSobraFracionado then
        ' runs on the whole list before the form is allowed to close. On an exception the error is
        ' logged, the function returns False and the form stays open.
        Try


            finalizando = True

            ' Atualiza quantidade do pedido
            If PedidoCompleto() = False Then
                FinalizaPedido = False
                Exit Function
            End If

            ' When the higher-price option is hidden, zero is passed in place of the box value.
            Dim prc_maior As Decimal = 0

            ' Atualiza variavel Preço Maior
            If txtPrecoMaior.Visible = True Then
                prc_maior = C_decCampo(txtPrecoMaior.Text)
            End If

            ' A new list is built on each call, so finishing twice does not duplicate rows.
            ProdutosFracionados = New List(Of ProdutoFracionado)

            For x As Integer = 0 To ltwProduto.Items.Count - 1

                Dim produto As ProdutoFracionado = New ProdutoFracionado(prc_maior, _
                C_dblCampo(ltwProduto.Items(x).Text.ToString), _
                ltwProduto.Items(x).SubItems(1).Text.ToString, _
                C_decCampo(ltwProduto.Items(x).SubItems(2).Text.ToString), _
                C_decCampo(ltwProduto.Items(x).SubItems(4).Text.ToString), _
                ltwProduto.Items(x).SubItems(6).Text.ToString, _
                C_decCampo(ltwProduto.Items(x).SubItems(7).Text.ToString), _
                0)

                ProdutosFracionados.Add(produto)

            Next

            ProdutoFracionado.CalcularSobraFracionado(ProdutosFracionados, prc_maior)

            ' Set just before Close so the Closing handler lets this close go through.
            AllowClose = True
            'Close
            Me.Close()

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.KeyBloqueado(False)
            ComCLS.cErro.GravaLogErro(ex, Me, "Erro ao finalizar Fracionado", True)
        End Try

    End Function

    'Funçao que verifica se o pedido está completo
    Private Function PedidoCompleto(Optional ByVal ExibirMsg As Boolean = True) As Boolean

        ' Re-sums column 2 into itemQuantidadeAtual. With ExibirMsg True, a total below 0,99 shows
        ' a warning and returns False. With ExibirMsg False the total is not judged, so any
        ' non-empty list returns True. An empty list returns False without a message. Example:
        ' 0,333 + 0,333 + 0,333 = 0,999, which passes the 0,99 threshold.
        PedidoCompleto = False

        Try

            Dim x As Integer

            'Chama rotina de clear quantidade
            QuantidadeClear()
            If ltwProduto.Items.Count = 0 Then Exit Function

            'Faço for para identificar se o pedido está completo

            For x = 0 To ltwProduto.Items.Count - 1
                'Evita erro da qtde decimal vazia
                If ltwProduto.Items(x).SubItems(2).Text.ToString <> "" Then
                    ' Both sides go through CDbl2 and the Double result is stored back as text,
                    ' adding one row at a time to the running sum.
                    itemQuantidadeAtual = CDbl2(itemQuantidadeAtual) + CDbl2(ltwProduto.Items(x).SubItems(2).Text.ToString)
                End If
            Next

            If CDbl2(itemQuantidadeAtual) < 0.99 And ExibirMsg = True Then
                MsgBox("Pedido incompleto, não é possível continuar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            PedidoCompleto = True
            FuncoesDados.FrmNullo()            'Zera variaveis

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    'Apertar delete em cima do produto, para remove-lo
    Private Sub ltwProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ltwProduto.KeyDown
        Try

            ' Delete on the list removes the first selected row.
            If e.KeyCode = Keys.Delete Then
                ProdutoRemove()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    'Remove o último produto da lista
    Private Function ProdutoRemove(Optional ByVal Ultimo As Boolean = False) As Boolean

        ' Removes one row per call. With Ultimo the loop jumps straight to the last index;
        ' otherwise it moves on to the first selected row. After the removal the picture, running
        ' total and higher price are recalculated from the rows that remain. Returns True even
        ' when no row was selected.
        ProdutoRemove = False

        Try

            If ltwProduto.Items.Count > 0 Then

                ' The list is disabled while it changes and enabled again in Finally, even if an
                ' error occurs.
                ltwProduto.Enabled = False

                For p = 0 To ltwProduto.Items.Count - 1

                    If Ultimo = True Then
                        p = ltwProduto.Items.Count - 1
                    Else
                        If ltwProduto.Items(p).Selected = False Then
                            Continue For
                        End If
                    End If

                    ltwProduto.Items.RemoveAt(p)

                    'Atualiza quantidade do pedido
                    FrmImage()

                    'Recalcula valor
                    FrmCustoUP()

                    Exit For
                Next

                LimpaeFoco(txtCodigoProduto, False)

            End If

            Return True

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally
            ltwProduto.Enabled = True
        End Try

    End Function

    'Clicar em FIM do Menu
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            ' Exit from the menu goes through the same confirmation as Escape.
            FrmClose()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Agrupamento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Cancels every close while AllowClose is False, including the window's own close box;
            ' only the paths that set it first get through.
            If AllowClose = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    'Fecha tela se já não estiver fechando
    Private Sub FrmClose()

        Try

            ' Asks for confirmation only when rows exist, and answering No keeps the form and its
            ' rows; an empty list closes at once. Only the fraction array is cleared here, and
            ' ProdutosFracionados is left as it was.
            If ltwProduto.Items.Count > 0 Then
                If MsgBox("Encerrar a tela sem concluir o pedido ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Exit Sub
            End If

            ArrayFracionadoClear()

            AllowClose = True
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    'Clicar em "Cancela Tudo" do Menu - Limpar fracionados
    Private Sub btnMenuLimpaLista_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpaLista.ItemClick
        Try

            ' Uses the same confirmation rule as closing, but the form stays open and is reset by
            ' FrmClear.
            If ltwProduto.Items.Count > 0 Then
                If MsgBox("Limpar tudo ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Exit Sub
            End If

            FrmClear()

        Catch ex As Exception
        End Try
    End Sub

    'Controla tecla de função
    Private Sub FRM_Vendas_Fracoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Numeric keypad minus removes the last row whatever is selected; Escape goes to the
            ' exit confirmation.
            If e.KeyCode = Keys.Subtract Then
                e.Handled = False
                ProdutoRemove(True)
                Exit Sub
            End If

            If e.KeyCode = Keys.Escape Then
                e.Handled = False
                FrmClose()
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    'Outro jeito de capturar tecla
    Private Sub txtQtde_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtde.KeyUp
        ' Keys for the quantity box. Up cycles blank to 1/2, 1/4, 3/4, 1/3, 2/3 and back to 1/2;
        ' Down walks the same ring backwards, starting at 2/3 from blank. Up and Down leave any
        ' text outside the ring unchanged. The other keys jump straight to one value: PageUp a
        ' half, PageDown a quarter, Home a third, Insert two thirds, End three quarters, and
        ' Delete blanks the box.
        Try
            If e.KeyCode = Keys.Up Then

                Dim str_QuantidadeAtual As String = txtQtde.Text

                If str_QuantidadeAtual = "" Then
                    txtQtde.Text = "1/2"
                ElseIf str_QuantidadeAtual = "1/2" Then
                    txtQtde.Text = "1/4"
                ElseIf str_QuantidadeAtual = "1/4" Then
                    txtQtde.Text = "3/4"
                ElseIf str_QuantidadeAtual = "3/4" Then
                    txtQtde.Text = "1/3"
                ElseIf str_QuantidadeAtual = "1/3" Then
                    txtQtde.Text = "2/3"
                ElseIf str_QuantidadeAtual = "2/3" Then
                    txtQtde.Text = "1/2"
                End If

                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Down Then

                Dim str_QuantidadeAtual As String = txtQtde.Text

                If str_QuantidadeAtual = "" Then
                    txtQtde.Text = "2/3"
                ElseIf str_QuantidadeAtual = "2/3" Then
                    txtQtde.Text = "1/3"
                ElseIf str_QuantidadeAtual = "1/3" Then
                    txtQtde.Text = "3/4"
                ElseIf str_QuantidadeAtual = "3/4" Then
                    txtQtde.Text = "1/4"
                ElseIf str_QuantidadeAtual = "1/4" Then
                    txtQtde.Text = "1/2"
                ElseIf str_QuantidadeAtual = "1/2" Then
                    txtQtde.Text = "2/3"
                End If

                e.Handled = False
                Exit Sub
            End If

            'Prior = PageUp
            If e.KeyCode = Keys.Prior Then
                txtQtde.Text = "1/2"
                e.Handled = False
                Exit Sub
            End If

            'Next = Page down
            If e.KeyCode = Keys.Next Then
                txtQtde.Text = "1/4"
                e.Handled = False
                Exit Sub
            End If

            'Home
            If e.KeyCode = Keys.Home Then
                txtQtde.Text = "1/3"
                e.Handled = False
                Exit Sub
            End If

            'Insert
            If e.KeyCode = Keys.Insert Then
                txtQtde.Text = "2/3"
                e.Handled = False
                Exit Sub
            End If

            'End
            If e.KeyCode = Keys.End Then
                txtQtde.Text = "3/4"
                e.Handled = False
                Exit Sub
            End If

            'Delete
            If e.KeyCode = Keys.Delete Then
                txtQtde.Text = ""
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    'Aplica custo máximo dos itens para fins de imposto
    Private Function FrmCustoUP() As Boolean

        ' Recomputes the higher price from scratch as the largest value in column 4 and shows it
        ' with two decimals; an empty list shows zero. Example: rows priced 30 and 45 show 45,00.
        ' Called after a removal, so here the value can fall as well as rise.
        FrmCustoUP = False
        Dim maior As String

        Try

            If ltwProduto.Items.Count = 0 Then
                txtPrecoMaior.Text = FormatNumber(0, 2)
                Return True
            End If

            For x = 0 To ltwProduto.Items.Count - 1

                If CDbl2(ltwProduto.Items(x).SubItems(4).Text.ToString) > CDbl2(maior) Then
                    maior = ltwProduto.Items(x).SubItems(4).Text.ToString
                End If

            Next

            txtPrecoMaior.Text = FormatNumber(maior, 2)
            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    'Exibe observação para motivo de desconto
    Private Sub FrmAsterisco()

        Try

            ' Opens the observation dialog with the product's subgroup. Whatever the dialog leaves
            ' in arzExpliquePadrao becomes the observation for the next row and replaces any
            ' earlier one.
            TelaExpliquePadrao("Observações", itemSubgrupo, "")
            itemCondimento = ClasseFuncoesGerais.arzExpliquePadrao

        Catch ex As Exception
        End Try


    End Sub

    Private Sub btnMenuCardapio_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCardapio.ItemClick

        Try

            AbreCardapio()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub AbreCardapio()


        Try

            ' Raises the guard and removes Ctrl+C from the menu button while the menu is open;
            ' Finally restores both. A code picked from the menu is used only when the code box is
            ' empty, and it goes through EnterCodigo just like a typed code.
            finalizando = True

            btnMenuCardapio.ShortCut = Shortcut.None

            TelaCardapio(0, "Cardápio Fracionados", False, False, "", False, "", 0, False)

            If ArmazenaCodigoCardapio <> "" And txtCodigoProduto.Text = "" Then
                txtCodigoProduto.Text = ArmazenaCodigoCardapio

                If EnterCodigo() = True Then
                    'Seta foco para qtde
                    txtQtde.Focus()
                End If

            End If

        Catch ex As Exception
        Finally
            btnMenuCardapio.ShortCut = Shortcut.CtrlC
            finalizando = False
        End Try


    End Sub

    Private Sub btnMenuQuantidade_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuQuantidade.ItemClick
        ' Asks for a quantity and turns the typed decimal into fraction text for the quantity box,
        ' using the same mapping as FrmQuantidade; for example 0,75 becomes 1/4. Any other value
        ' blanks the box. Cancelling sets VariavelInputPadrao to "1" and leaves the box as it was.
        Dim Resto As String = ""
        Dim x As Integer
        Try


            If ltwProduto.Items.Count <> 0 Then

                'Cálculo da quantidade que falta

                For x = 0 To ltwProduto.Items.Count - 1
                    'Evita erro da qtde decimal vazia
                    If ltwProduto.Items(x).SubItems(2).Text.ToString <> "" Then
                        Resto = CDbl2(ltwProduto.Items(x).SubItems(2).Text.ToString)
                    End If
                Next

            End If

            If TelaInputDados("Quantidade", False, Resto) = False Then
                VariavelInputPadrao = "1"
                Exit Sub
            End If

            x = 0
            Select Case VariavelInputPadrao
                Case "0,5"
                    VariavelInputPadrao = "1/2"
                Case "0,333", "0,334"
                    VariavelInputPadrao = "1/3"
                Case "0,25"
                    VariavelInputPadrao = "1/4"
                Case "0,666", "0,667"
                    VariavelInputPadrao = "1/3"
                Case "0,75"
                    VariavelInputPadrao = "1/4"
                Case Else
                    VariavelInputPadrao = ""
            End Select

            txtQtde.Text = VariavelInputPadrao

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try


    End Sub

    Private Sub cboMenuPaf_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenuPaf.Popup
        Try
            ' The menu gets the helper and the ECF flags right before it pops up, so it reflects
            ' the current state.
            menu.ComCLS = ComCLS
            menu.UsarECF = FuncoesDados.UsarECF
            menu.ExibirItensECF = ComCLS.UsandoECF

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnMenuLimpaUltimoLista_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpaUltimoLista.ItemClick

    End Sub

    Private Sub btnMenuCancelaUm_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaUm.ItemClick

    End Sub
End Class
