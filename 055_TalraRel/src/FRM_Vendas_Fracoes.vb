' Runs a dialog that builds one sale item out of fractional portions (1/2, 1/3, 1/4, 2/3, 3/4) of
' products that allow fractional sale. A code is typed or picked from the menu screen and looked
' up in the database. The next fraction is suggested from the running total and checked against
' what is already there, then added as a row to ltwProduto. Those rows are the only record of the
' order, and every total is recomputed from their decimal column. Each change refreshes the
' portion image and, when configured, the highest price among the rows. Finishing copies the rows
' into ProdutoFracionado and closes, and AllowClose keeps the form open until FinalizaPedido or
' FrmClose sets it.
#Region " Imports "

Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Resources

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraExport
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraPrinting

Imports System.Data.SqlClient

Imports Pelvatra.PowerTouch

Imports Xceed.Chart.Core
Imports Xceed.Chart.Standard

Imports System.Web.Services
Imports System.Web.Services.Protocols

Imports TorneVan
Imports Interop.IOLib

#End Region

Public Class FRM_Vendas_Fracoes

#Region " Windows Form "

    ''' <summary>
    ''' Gate read by the Closing handler. While it is False every close request is cancelled, and
    ''' only FinalizaPedido and FrmClose set it to True before calling Close.
    ''' </summary>
    Private AllowClose As Boolean

    ''' <summary>
    ''' Running total of the fractions already in the list, kept as text in number format, e.g.
    ''' "0,5" or "0,75". QuantidadeClear empties it, FrmProxima and PedidoCompleto rebuild it from
    ''' the list, and EnterQuantidade and FrmImage read it.
    ''' </summary>
    Public itemQuantidadeAtual As String
    Public itemPesavel As Boolean
    ''' <summary>
    ''' Filled from the lookup in EnterCodigo, with itemMaximo from "Quantidade Venda" and
    ''' itemPromotor from "Créditos", and emptied by ProdutoClear; the code of this form does not
    ''' read them after that.
    ''' </summary>
    Public itemMaximo As String
    Public itemPromotor As String
    ''' <summary>
    ''' Price obtained through VendaCalculoDesconto for the current product; it is stored on the new
    ''' row and compared against the larger-price box.
    ''' </summary>
    Public itemPreco As String
    Public itemFracionado As Boolean
    ''' <summary>
    ''' Observation text picked through FrmAsterisco; it goes into the next row added and is cleared
    ''' with the other product fields right after.
    ''' </summary>
    Public itemCondimento As String

    ' Subgrupo
    Public itemSubgrupo As String

    ''' <summary>
    ''' Layout is chosen before the form is shown because FrmLayout sets the window size. It returns
    ''' False only if an exception is raised there, since both of its branches set True.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

        If Not FrmLayout() Then
            MsgBox("Erro ao carregar tela !", 48, UsarCLS.paf_nome)
            Me.Close()
            Return
        End If
    End Sub

    ''' <summary>
    ''' Load resets the screen through FrmLoad; any exception raised here is swallowed.
    ''' </summary>
    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not FrmLoad() Then
                Me.Close()
                Return
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Vendas "

    ''' <summary>
    ''' Clears the screen and arms the close gate, so the form can only be left through
    ''' FinalizaPedido or FrmClose.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Dim resultadoAcao As Boolean = False
        Try
            ' Inicia tela em branco.
            FrmClear()

            AllowClose = False

            resultadoAcao = True
        Catch ex As Exception : MsgBox(ex.Message)

        End Try
        Return resultadoAcao
    End Function

    ''' <summary>
    ''' Switches between two window heights. It uses 396 pixels, with lblPrecoMaior and
    ''' txtPrecoMaior shown, when the configuration charges fractions at the highest price, and 352
    ''' pixels with both hidden. The Visible state of txtPrecoMaior is later used as the flag for
    ''' this mode in EnterQuantidade and FinalizaPedido.
    ''' </summary>
    Private Function FrmLayout() As Boolean
        Dim resultadoAcao As Boolean = False

        Try
            ' *** Exibe o Preço Maior ? ***
            If UsarCLS.Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior Then
                ' True
                Me.Size = New Size(696, 396)
                lblPrecoMaior.Visible = True
                txtPrecoMaior.Visible = True
                Me.StartPosition = FormStartPosition.CenterScreen
                resultadoAcao = True
            Else
                ' False
                Me.Size = New Size(696, 352)
                lblPrecoMaior.Visible = False
                txtPrecoMaior.Visible = False
                Me.StartPosition = FormStartPosition.CenterScreen
                resultadoAcao = True
            End If
            ' *** Exibe o Preço Maior ? ***

        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function
    ''' <summary>
    ''' Full reset used on load and by the clear-list button. It clears the product fields, the
    ''' fraction array through ArrayFracionadoClear and every list row. It also sets the larger
    ''' price back to zero with two decimals and shows image 0, the same image FrmImage shows for an
    ''' empty total, then focuses the code box.
    ''' </summary>
    Private Sub FrmClear()
        Try
            ' Limpa as variáveis de controle de produto.
            ProdutoClear()

            ' Limpa Vetor de Fracionado.
            ArrayFracionadoClear()

            ltwProduto.Items.Clear()

            txtPrecoMaior.Text = FormatNumber(0, 2)

            PboxPizza.Image = ImageList3.Images(0)

            LimpaeFoco(txtCodigoProduto, True)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears only per-product state. itemQuantidadeAtual is not touched here; QuantidadeClear
    ''' handles it.
    ''' </summary>
    Private Sub ProdutoClear()
        Try
            EmBranco(txtNomeProduto)
            EmBranco(txtQtde)

            itemPesavel = False
            UsarCLS.EmBranco(itemMaximo)
            UsarCLS.EmBranco(itemPromotor)
            UsarCLS.EmBranco(itemPreco)
            itemFracionado = False
            UsarCLS.EmBranco(itemCondimento)

            ' Subgrupo
            UsarCLS.EmBranco(itemSubgrupo)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub QuantidadeClear()
        Try
            UsarCLS.EmBranco(itemQuantidadeAtual)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter with an empty code box finishes the order. Enter with a code disables the box before
    ''' EnterCodigo runs, so a repeated Enter cannot start a second lookup while it works. Space
    ''' opens the menu screen.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try

            ' Enter
            If e.KeyCode = Keys.Enter Then

                If txtCodigoProduto.Text = "" Then
                    FinalizaPedido()
                    e.Handled = False
                Else
                    ' Bloqueia o campo enquanto processa as informações.
                    txtCodigoProduto.Enabled = False

                    EnterCodigo()

                    e.Handled = False
                End If

                Exit Sub
            End If

            ' Space
            If e.KeyCode = Keys.Space Then

                AbreCardapio()

                e.Handled = False

                Exit Sub
            End If

        Catch ex As Exception : MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Once a product has been loaded (name box filled), any edit to the code discards its fields.
    ''' This way the name, price and observation are never kept for a code other than the one shown.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            If txtNomeProduto.Text <> "" Then
                ' Limpa as variáveis de controle de produto.
                ProdutoClear()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ' Enter Código de Produto.
    Private Function EnterCodigo() As Boolean
        ' Looks up the typed code and rejects unknown products and products without fractional
        ' sale. It then resolves the price, suggests the next fraction and moves focus to the
        ' quantity box. Returns True only on that full path, and AbreCardapio uses the result to
        ' decide whether to focus the quantity box.
        Dim resultadoAcao As Boolean = False
        Try

            ' - Código do Produto -
            If Trim(txtCodigoProduto.Text) = "" Then
                LimpaeFoco(txtCodigoProduto, True)

                ' Abre Cardápio em Seção.
                AbreCardapio()
            Else
                ' Verifica se o produto não se encontra fora de operação.
                If Not UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & crtTexto(txtCodigoProduto.Text) & "," & crtNumero(UsarCLS.ConfigLoja), False, True _
                 , "Nome Produto" _
                 , "Pesável" _
                 , "Quantidade Venda" _
                 , "Créditos" _
                 , "Preço Venda" _
                 , "Permitir Venda Fracionada" _
                 , "Subgrupo" _
                 , "", "", "", "", "", "", "", "", "", "" _
                 , "", "", "", "", "", "", "", "", "", "" _
                 , "", "", "", "", "", "", "", "", "", "" _
                 , "", "", "", "", "", "", "", "", "", "" _
                 , "", "", "", "", "", "", "", "", "", "" _
                 , "", "", "") Then
                    ' The stored procedure gets the code through crtTexto and the store through
                    ' crtNumero. The named columns are read back below in order as Retorno1 to
                    ' Retorno7. A False result ends here with the code box cleared.
                    resultadoAcao = False
                    LimpaeFoco(txtCodigoProduto, True)
                    Exit Function
                End If

                ' Produto não encontrado
                If Trim(UsarCLS.Retorno1) = "" Then
                    ' An empty Retorno1, which is the product name, is treated as product not
                    ' found.
                    MsgBox("O produto não foi encontrado !", 48, UsarCLS.paf_nome)
                    LimpaeFoco(txtCodigoProduto, True)
                Else
                    ' Produto fracionado.
                    If Not CBool2(UsarCLS.Retorno6) Then
                        ' Retorno6 is the "Permitir Venda Fracionada" column; products without it
                        ' cannot enter this screen.
                        MsgBox("O produto não permite quantidade fracionada !", 48, UsarCLS.paf_nome)
                        LimpaeFoco(txtCodigoProduto, True)
                    Else
                        ' *** Inicia variáveis Public ***
                        txtNomeProduto.Text = UsarCLS.Retorno1
                        itemPesavel = CBool(UsarCLS.Retorno2)
                        itemMaximo = UsarCLS.Retorno3
                        itemPromotor = UsarCLS.Retorno4
                        itemFracionado = CBool(UsarCLS.Retorno6)
                        itemSubgrupo = UsarCLS.Retorno7
                        ' *** Inicia variáveis Public ***

                        ' Seleciona Preço Customizado por Cálculo de Desconto.
                        If Not UsarCLS.VendaCalculoDesconto(UsarCLS.ConexaoDados, txtCodigoProduto.Text, UsarCLS.Retorno5, UsarCLS.ConfigLoja, ComPromo, itemPreco) Then
                            ' VendaCalculoDesconto gets the code, the list price from Retorno5 and
                            ' the store, with itemPreco as its last argument, which is read
                            ' afterwards as the row price. A False result means the product cannot
                            ' be sold right now.
                            MsgBox("O produto só pode ser vendido em seu horário promocional !", 48, UsarCLS.paf_nome)
                            LimpaeFoco(txtCodigoProduto, True)
                            Exit Function
                        End If

                        ' Libera o campo após estar tudo Ok.
                        txtCodigoProduto.Enabled = True
                        ' Completa com a próxima quantidade do produto fracionado.
                        txtQtde.Text = FrmQuantidade()
                        ' Executa todos os eventos necessários para as telas
                        FrmEvento()
                        ' Entra no campo de quantidade
                        LimpaeFoco(txtQtde, False)

                        resultadoAcao = True
                    End If
                End If
            End If
            ' - Código do Produto -

        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function

    ''' <summary>
    ''' Suggests the next fraction from what the list already holds. An empty list gives "1/2".
    ''' Otherwise column 2 of each row is summed and compared as text: "0,5" gives "1/2"; "0,25" or
    ''' "0,75" gives "1/4"; "0,333", "0,334", "0,666" or "0,667" gives "1/3". Any other sum, such as
    ''' 1, returns "" and the box is left empty.
    ''' </summary>
    Private Function FrmQuantidade() As String
        Dim resultadoAcao As String = ""
        Dim valAntigo As String
        Try
            If ltwProduto.Items.Count = 0 Then
                resultadoAcao = "1/2"
                Exit Try
            End If

            For i As Integer = 0 To ltwProduto.Items.Count - 1
                If ltwProduto.Items(i).SubItems.Item(2).Text.ToString <> "" Then
                    ' Adding a Double to the String (Nothing at first) yields a Double that is
                    ' turned back into text on assignment. With a comma decimal separator, 0.25
                    ' then 0.5 ends as "0,75", which is the form the Case labels below expect.
                    valAntigo = valAntigo + CDbl2(ltwProduto.Items(i).SubItems.Item(2).Text.ToString)
                End If
            Next i

            Select Case valAntigo
                Case ("0,5")
                    resultadoAcao = "1/2"
                Case ("0,333"), ("0,334")
                    resultadoAcao = "1/3"
                Case ("0,25")
                    resultadoAcao = "1/4"
                Case ("0,666"), ("0,667")
                    resultadoAcao = "1/3"
                Case ("0,75")
                    resultadoAcao = "1/4"
            End Select

        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function

    ' Tratamento de teclas digitadas pelo usuário.
    Private Sub txtQtde_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtde.KeyDown
        ' Enter validates and adds the fraction, and the asterisk key opens the observation
        ' screen. The box is disabled while each runs, so a held key does not repeat the action.
        Try

            If e.KeyValue = Keys.Enter Then

                ' Desativa o controle para evitar outra tecla enter.
                txtQtde.Enabled = False
                ' Desabilita emissão de som do beep do windows
                e.Handled = False
                EnterQuantidade()
                txtQtde.Enabled = True

            ElseIf e.KeyValue = Keys.Multiply Then

                ' Desativa o controle para evitar outra tecla asterisco.
                txtQtde.Enabled = False
                ' Desabilita emissão de som do beep do windows
                e.Handled = False
                FrmAsterisco()
                LimpaeFoco(txtQtde, False)

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validation runs in a fixed order. The text must be one of five fractions, and FrmProxima
    ''' must accept it given the running total; that call also refreshes itemQuantidadeAtual. Only
    ''' then is the total checked for completion. After the row is added, the image, events and
    ''' larger price are refreshed and the product fields are cleared for the next portion. Returns
    ''' True only when a row was added.
    ''' </summary>
    Private Function EnterQuantidade() As Boolean
        Dim resultadoAcao As Boolean = False
        Dim quantidadeSoma As String

        Try

            ' - Quantidade -
            If Trim(txtNomeProduto.Text) = "" Then
                ' Without a loaded product there is nothing to add; EnterCodigo is what fills the
                ' name box.
                resultadoAcao = False
                Exit Function
            End If

            ' Verifica se a fração digitada é válida
            If txtQtde.Text <> "1/2" And txtQtde.Text <> "1/3" And txtQtde.Text <> "1/4" And txtQtde.Text <> "2/3" And txtQtde.Text <> "3/4" Then
                MsgBox("Quantidade inválida !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtQtde, True)
                Exit Function
            End If

            ' Bloqueia quantidade errada.
            If Not FrmProxima() Then
                LimpaeFoco(txtQtde, True)
                Exit Function
            End If

            ' Verifica se o produto já está completo no vetor.
            If (CDbl2(itemQuantidadeAtual) > 0.998) Then
                MsgBox("Produto completo !", 48, UsarCLS.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Function
            End If

            ' Conversão de fração para decimal.
            quantidadeSoma = ConverteFracaoDecimal(txtQtde.Text, True)

            ' - Certifica-se que quando for 1/3, ele fará a soma correta de três lugares (UF) para somar em 1 unidade (1.0), Exemplo: 1° item 0.333 - 2° item 0.333 - 3° item 0.334 -
            If txtQtde.Text = "1/3" Then
                ' FrmProcura reports whether a row with "1/3" already exists. Only then is the
                ' conversion repeated with False as its second argument, so the first 1/3 row and
                ' later ones use different conversion modes.
                If FrmProcura() Then
                    quantidadeSoma = ConverteFracaoDecimal(txtQtde.Text, False)
                End If
            End If

            ' Adiciona um item a lista de fracionados.
            If Not PreencheListaFracionados(ltwProduto, txtCodigoProduto.Text, txtNomeProduto.Text, quantidadeSoma, txtQtde.Text, itemPreco, itemCondimento) Then
                ' PreencheListaFracionados gets the code, name, decimal quantity, fraction text,
                ' price and observation. On False the quantity box keeps focus and nothing else is
                ' refreshed.
                LimpaeFoco(txtQtde, False)
                Exit Function
            End If


            ' Exibe figura.
            FrmImage()
            ' Executa todos os eventos necessários para as telas
            FrmEvento()

            ' Exibe o Preço Maior ?
            If txtPrecoMaior.Visible Then
                ' The larger-price box only grows while rows are added; removals recompute it
                ' through FrmCustoUP. Example: rows at 30,00 then 42,50 leave 42,50.
                If CDbl2(itemPreco) > CDbl2(txtPrecoMaior.Text) Then
                    txtPrecoMaior.Text = FormataPreco(itemPreco)
                End If
            End If


            ' Libera os campos para iniciar um novo produto.
            ProdutoClear()
            LimpaeFoco(txtCodigoProduto, True)

            ' Após processar tudo sem complicações.
            resultadoAcao = True

            ' - Quantidade

        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function

    ''' <summary>
    ''' Checks the typed fraction against what the list already holds so the total cannot pass 1.
    ''' After 1/2 only 1/2 or 1/4 is allowed, and after one third only 1/3 or 2/3. After 1/4 any of
    ''' 1/2, 1/4 or 3/4 is allowed, after two thirds only 1/3, and after 3/4 only 1/4. Sums outside
    ''' these cases, including an empty list, accept any fraction. The sum is stored in
    ''' itemQuantidadeAtual only when the check passes.
    ''' </summary>
    Private Function FrmProxima() As Boolean
        Dim quantidadeSoma As String
        Dim resultadoAcao As Boolean = False

        ' Quantidade
        QuantidadeClear()

        Try

            ' Certifica-se que não está vazio ou conserta caso estiver.
            If ltwProduto.Items.Count <> 0 Then
                ' Faz a soma das quantidades fracionadas para calcular a proxíma quantidade.
                For i As Integer = 0 To ltwProduto.Items.Count - 1
                    If ltwProduto.Items(i).SubItems.Item(2).Text.ToString <> "" Then
                        ' Same String-accumulated sum as in FrmQuantidade, so the Case labels
                        ' below are compared as comma-decimal text.
                        quantidadeSoma = quantidadeSoma + CDbl2(ltwProduto.Items(i).SubItems.Item(2).Text.ToString)
                    End If
                Next i

                ' Seleciona cada condição específica da soma das frações.
                Select Case quantidadeSoma

                    ' Se o resultado da soma das frações for igual a (1/2)
                    Case ("0,5")
                        ' Se a fração for (1/2), bloqueia a quantidade errada.
                        If txtQtde.Text = "1/2" Or txtQtde.Text = "1/4" Then

                        Else
                            MsgBox("Quantidade inválida, somente 1/2 ou 1/4 agora...", 48, UsarCLS.paf_nome)
                            Exit Function
                        End If

                    Case ("0,333"), ("0,334")
                        ' Se a fração for (1/3), bloqueia a quantidade errada.
                        If txtQtde.Text = "1/3" Or txtQtde.Text = "2/3" Then

                        Else
                            MsgBox("Quantidade inválida, somente 1/3 ou 2/3 agora...", 48, UsarCLS.paf_nome)
                            Exit Function
                        End If

                    Case ("0,25")
                        ' Se a fração for (1/4), bloqueia a quantidade errada.
                        If txtQtde.Text = "1/2" Or txtQtde.Text = "1/4" Or txtQtde.Text = "3/4" Then

                        Else
                            MsgBox("Quantidade inválida, somente 1/2 ou 1/4 ou 3/4 agora...", 48, UsarCLS.paf_nome)
                            Exit Function
                        End If

                    Case ("0,666"), ("0,667")
                        ' Se a fração for (1/3), bloqueia a quantidade errada.
                        If txtQtde.Text = "1/3" Then

                        Else
                            MsgBox("Quantidade inválida, somente 1/3 agora...", 48, UsarCLS.paf_nome)
                            Exit Function
                        End If

                    Case ("0,75")
                        ' Se a fração for (1/4), bloqueia a quantidade errada.
                        If txtQtde.Text = "1/4" Then

                        Else
                            MsgBox("Quantidade inválida, somente 1/4 agora...", 48, UsarCLS.paf_nome)
                            Exit Function
                        End If

                End Select
            End If

            ' Armazena resultado da soma na variável pública
            itemQuantidadeAtual = quantidadeSoma

            ' Após processar tudo sem complicações.
            resultadoAcao = True

        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function

    ''' <summary>
    ''' True when any row's fraction column (index 3) reads "1/3"; an empty list gives False.
    ''' </summary>
    Private Function FrmProcura() As Boolean
        Dim resultadoAcao As Boolean = False

        Try
            If ltwProduto.Items.Count = 0 Then
                resultadoAcao = False
                Exit Try
            End If

            For i As Integer = 0 To ltwProduto.Items.Count - 1
                If ltwProduto.Items(i).SubItems.Item(3).Text.ToString = "1/3" Then
                    resultadoAcao = True
                    Exit Try
                End If
            Next i

        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function

    ''' <summary>
    ''' Recomputes the total through PedidoCompleto without a message, then maps it to an image
    ''' index. Empty or zero maps to 0, 1/2 to 1, 1/4 to 2, one third to 3, two thirds to 4, 3/4 to
    ''' 5 and complete to 6. Totals that match no label leave the current image in place.
    ''' </summary>
    Private Function FrmImage() As Boolean
        Dim resultadoAcao As Boolean = False
        Dim resultadoFormatado As String

        Try
            ' Verifica se finalizou.
            PedidoCompleto(False)

            resultadoFormatado = itemQuantidadeAtual

            ' Exibe a imagem conforme o valor da quantidade disponível.
            Select Case resultadoFormatado
                Case Is = "0", ""
                    PboxPizza.Image = ImageList3.Images(0)
                Case ("0,5")
                    PboxPizza.Image = ImageList3.Images(1)
                Case ("0,333"), ("0,334")
                    PboxPizza.Image = ImageList3.Images(3)
                Case ("0,25")
                    PboxPizza.Image = ImageList3.Images(2)
                Case ("0,666"), ("0,667")
                    PboxPizza.Image = ImageList3.Images(4)
                Case ("0,75")
                    PboxPizza.Image = ImageList3.Images(5)
                Case ("0,999"), ("1")
                    PboxPizza.Image = ImageList3.Images(6)
            End Select

            resultadoAcao = True

        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function

    Private Sub PbMenuContinua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuContinua.Click
        Try
            FinalizaPedido()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Requires a complete order, then copies each list row into ProdutoFracionado starting at
    ''' index 1, row i-1 going to slot i, with code, name, decimal quantity, price and observation.
    ''' In larger-price mode every slot gets the value in txtPrecoMaior instead of its own price,
    ''' e.g. halves at 30,00 and 40,00 are both recorded at 40,00. AllowClose is set before Close so
    ''' the Closing handler lets the form go.
    ''' </summary>
    Private Function FinalizaPedido() As Boolean
        Dim resultadoAcao As Boolean = False
        Dim precoTotal As String

        Try
            If Not PedidoCompleto(True) Then
                resultadoAcao = False
                Exit Function
            End If

            ' Adiciona produtos no vetor principal.
            For i As Integer = 1 To ltwProduto.Items.Count
                ProdutoFracionado(i).Codigo = ltwProduto.Items(i - 1).Text.ToString
                ProdutoFracionado(i).Nome = ltwProduto.Items(i - 1).SubItems.Item(1).Text.ToString
                ProdutoFracionado(i).Qtde = ltwProduto.Items(i - 1).SubItems.Item(2).Text.ToString
                If txtPrecoMaior.Visible Then
                    ProdutoFracionado(i).Preco = txtPrecoMaior.Text
                Else
                    ProdutoFracionado(i).Preco = ltwProduto.Items(i - 1).SubItems.Item(4).Text.ToString
                End If
                precoTotal = precoTotal + CDbl(ProdutoFracionado(i).Preco)
                ProdutoFracionado(i).Observacao = ltwProduto.Items(i - 1).SubItems.Item(6).Text.ToString
            Next i

            AllowClose = True

            resultadoAcao = True

            Me.Close()

        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function

    ''' <summary>
    ''' Rebuilds itemQuantidadeAtual from column 2 of every row, and an empty list returns False
    ''' with no message. With ExibirMsg True, a total under 0.99 is refused with a warning.
    ''' Otherwise any non-empty list returns True and runs FrmNullo, so with ExibirMsg False the
    ''' result only tells that the list has rows.
    ''' </summary>
    Private Function PedidoCompleto(ByVal ExibirMsg As Boolean) As Boolean
        Dim resultadoAcao As Boolean = False
        ' Zera a quantidade cada vez que o pedido é atualizado.
        QuantidadeClear()

        Try
            ' Certifica-se que não está vazio ou conserta caso estiver.
            If ltwProduto.Items.Count <> 0 Then
                ' Verifica se as quantidades já estão completas para inserir em produto fracionado.
                For i As Integer = 0 To ltwProduto.Items.Count - 1
                    If ltwProduto.Items(i).SubItems.Item(2).Text.ToString <> "" Then
                        ' Unlike the other sums, this one goes through CDbl2 and CStr at each
                        ' step. Example: "0,5" then 0,25 gives "0,75".
                        itemQuantidadeAtual = CStr(CDbl2(itemQuantidadeAtual) + CDbl2(ltwProduto.Items(i).SubItems.Item(2).Text.ToString))
                    End If
                Next i

                ' Bloqueia a continuação se o pedido não está completo.
                If CDbl2(itemQuantidadeAtual) < 0.99 And ExibirMsg Then
                    MsgBox("Pedido incompleto, não é possível continuar !", 48, UsarCLS.paf_nome)
                    Exit Function
                End If

                ' Pedido completo.
                resultadoAcao = True
                FrmNullo()
            End If
        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function

    ''' <summary>
    ''' Delete on the list removes the selected row.
    ''' </summary>
    Private Sub ltwProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ltwProduto.KeyDown
        Try

            ' Delete
            If e.KeyCode = Keys.Delete Then
                ProdutoRemove(False)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Removes one row per call: the last one when Ultimo is True (used by the minus key),
    ''' otherwise the first selected one. With nothing selected no row is removed. After a removal,
    ''' the image and the larger price are recomputed from the remaining rows. The list is disabled
    ''' during the work and re-enabled in Finally, even after an error.
    ''' </summary>
    Private Function ProdutoRemove(ByVal Ultimo As Boolean) As Boolean
        Dim resultadoAcao As Boolean = False

        Try
            If ltwProduto.Items.Count > 0 Then
                ' Bloqueia durante a transação.
                ltwProduto.Enabled = False

                For i As Integer = 0 To ltwProduto.Items.Count - 1

                    If Ultimo Then
                        ' Jumping the loop index to the last row makes the first pass remove it,
                        ' and the Exit For below ends the loop after one removal.
                        i = ltwProduto.Items.Count - 1
                    Else
                        If ltwProduto.Items(i).Selected = False Then Continue For
                    End If

                    ' Remove item selecionado ou último
                    ltwProduto.Items.RemoveAt(i)

                    ' Verifica se ainda permanece o produto selecionado e atualiza a figura.
                    FrmImage()

                    ' Atualiza preço maior.
                    FrmCustoUP()

                    Exit For
                Next i
                LimpaeFoco(txtCodigoProduto, False)
            End If

            resultadoAcao = True

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            ltwProduto.Enabled = True
        End Try

        Return resultadoAcao
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try

            FrmClose()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cancels every close, including the window's own close button, until AllowClose is True.
    ''' </summary>
    Private Sub FRM_Agrupamento_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If AllowClose Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaves without finishing. It asks only when rows exist (style 36 is Yes/No with a question
    ''' icon). It then clears the whole ProdutoFracionado array so no partial order is left in it,
    ''' and opens the close gate.
    ''' </summary>
    Private Sub FrmClose()
        Try

            If ltwProduto.Items.Count > 0 Then

                If MsgBox("Encerrar a tela sem concluir o pedido ?", 36, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Sub

            End If

            Array.Clear(ProdutoFracionado, 0, ProdutoFracionado.Length)

            AllowClose = True

            Me.Close()

        Catch ex As Exception : MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Asks before clearing only when the list has rows; FrmClear then resets everything, the
    ''' fraction array included.
    ''' </summary>
    Private Sub PbMenuLimpaLista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuLimpaLista.Click
        Try

            If ltwProduto.Items.Count > 0 Then
                If MsgBox("Limpar tudo ?", 36, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Sub
            End If

            FrmClear()

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Minus removes the last row, and Escape goes through FrmClose with its confirmation.
    ''' </summary>
    Private Sub FRM_Vendas_Fracoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Menos
            If e.KeyCode = Keys.Subtract Then
                e.Handled = False
                ProdutoRemove(True)
                Exit Sub
            End If

            ' Esc
            If e.KeyCode = Keys.Escape Then
                e.Handled = False
                FrmClose()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Arrow keys cycle the box through the five fractions. Up goes 1/2, 1/4, 3/4, 1/3, 2/3 and
    ''' back to 1/2, starting at 1/2 from empty. Down walks the same ring backwards, starting at
    ''' 2/3. PageUp, PageDown, Home, Insert and End jump to 1/2, 1/4, 1/3, 2/3 and 3/4, and Delete
    ''' empties the box. Text outside the ring is left unchanged by the arrows.
    ''' </summary>
    Private Sub txtQtde_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtde.KeyUp
        Try

            ' Up
            If e.KeyCode = Keys.Up Then

                Select Case txtQtde.Text
                    Case ""
                        txtQtde.Text = "1/2"
                    Case "1/2"
                        txtQtde.Text = "1/4"
                    Case "1/4"
                        txtQtde.Text = "3/4"
                    Case "3/4"
                        txtQtde.Text = "1/3"
                    Case "1/3"
                        txtQtde.Text = "2/3"
                    Case "2/3"
                        txtQtde.Text = "1/2"
                End Select

                e.Handled = False
            End If


            ' Down
            If e.KeyCode = Keys.Down Then

                Select Case txtQtde.Text
                    Case ""
                        txtQtde.Text = "2/3"
                    Case "2/3"
                        txtQtde.Text = "1/3"
                    Case "1/3"
                        txtQtde.Text = "3/4"
                    Case "3/4"
                        txtQtde.Text = "1/4"
                    Case "1/4"
                        txtQtde.Text = "1/2"
                    Case "1/2"
                        txtQtde.Text = "2/3"
                End Select

                e.Handled = False
            End If

            ' PgUp
            If e.KeyCode = Keys.PageUp Then
                txtQtde.Text = "1/2"
                e.Handled = False
            End If

            ' PgDn
            If e.KeyCode = Keys.PageDown Then
                txtQtde.Text = "1/4"
                e.Handled = False
            End If

            ' Home
            If e.KeyCode = Keys.Home Then
                txtQtde.Text = "1/3"
                e.Handled = False
            End If

            ' Insert
            If e.KeyCode = Keys.Insert Then
                txtQtde.Text = "2/3"
                e.Handled = False
            End If

            ' End
            If e.KeyCode = Keys.End Then
                txtQtde.Text = "3/4"
                e.Handled = False
            End If

            ' Delete
            If e.KeyCode = Keys.Delete Then
                txtQtde.Text = ""
                e.Handled = False
            End If

        Catch ex As Exception : MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the larger price after a removal by scanning column 4 of every row and keeping
    ''' the highest, e.g. rows at 30,00 and 42,50 give 42,50. An empty list resets it to zero with
    ''' two decimals.
    ''' </summary>
    Private Function FrmCustoUP() As Boolean
        Dim maiorPreco As String
        Dim resultadoAcao As Boolean = False

        Try
            If ltwProduto.Items.Count = 0 Then
                txtPrecoMaior.Text = FormatNumber(0, 2)
                resultadoAcao = True
                Exit Try
            End If

            For i As Integer = 0 To ltwProduto.Items.Count - 1
                If CDbl2(ltwProduto.Items(i).SubItems.Item(4).Text.ToString) > CDbl2(maiorPreco) Then
                    maiorPreco = ltwProduto.Items(i).SubItems.Item(4).Text.ToString
                End If
            Next i

            txtPrecoMaior.Text = FormatNumber(maiorPreco, 2)

            resultadoAcao = True

        Catch ex As Exception : MsgBox(ex.Message)

        End Try

        Return resultadoAcao
    End Function

    ' Exibe tela de seleção de opções.
    Private Sub FrmAsterisco()
        ' The observation screen is opened with the product's subgroup. The text it leaves in
        ' arzExpliquePadrao becomes itemCondimento for the next row added.
        Try

            ' Exibe tela de customizações.
            TelaExpliquePadrao("Observações", itemSubgrupo, "")
            itemCondimento = UsarCLS.arzExpliquePadrao

        Catch ex As Exception

        End Try
    End Sub

#Region " Cardápio "

    Private Sub PbMenuCardapio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCardapio.Click
        Try

            AbreCardapio()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the menu screen and, if a code was picked while the code box is empty, loads it as if
    ''' it had been typed. A code already in the box is not overwritten.
    ''' </summary>
    Private Sub AbreCardapio()
        Try

            ' Anula o atalho acionado por este evento.
            PbMenuCardapio.Shortcut = Shortcut.None

            ' Exibe tela de Cardápio para selecionar outro produto.
            TelaCardapio(0, "Cardápio Fracionados", False, False, "")
            ' Verifica se o usuário selecionou um produto para vender.
            If ArmazenaCodigoCardapio <> "" And txtCodigoProduto.Text = "" Then
                ' Seleciona um produto vindo do grid.
                txtCodigoProduto.Text = ArmazenaCodigoCardapio
                If EnterCodigo() Then txtQtde.Focus()
            End If

        Catch ex As Exception

        Finally
            ' Restored in Finally so Ctrl+C works again even if the menu screen throws.
            PbMenuCardapio.Shortcut = Shortcut.CtrlC

        End Try


    End Sub

#End Region

    ''' <summary>
    ''' Opens the input screen for a quantity; when it returns False, VariavelInputPadrao falls back
    ''' to "1". The value is not applied to the list here.
    ''' </summary>
    Private Sub PbMenuQuantidade_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuQuantidade.Click
        Try
            ' Input Quantidade
            If Not TelaInputDados("Quantidade", False) Then
                VariavelInputPadrao = "1"
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
