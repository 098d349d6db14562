Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' The happy-hour bonus items a table has earned and not yet received (ItensHappyHour). The
''' operator sets how many of each to deliver now, and each one is sold on the calling sale screen
''' as a pending happy-hour item, at the discount of its happy-hour rule.
''' </summary>
Public Class FRM_SelecionarHappyHour

    Public Property MesaAtual As String
    Public Property Mesa As String
    Public Property Atendente As String
    Public Property Loja As String
    Public Property GuidVendaGravar As Guid
    Public Property frmVenda As Form
    Public Property lstProduto As ListView

    Private ListaItens As New List(Of ItensHappyHour)

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FRM_SelecionarHappyHour_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ListaItens = claHappyHour.CarregaItensHappyHour(Mesa)
            gcItens.DataSource = ListaItens
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Sub

    Private Sub FRM_SelecionarHappyHour_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>
    ''' "+" and "-" change the quantity to deliver, between zero and what is still available.
    ''' </summary>
    Private Sub gvItens_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvItens.Click
        Try
            If gvItens.FocusedRowHandle < 0 OrElse gvItens.FocusedColumn Is Nothing Then Exit Sub
            Dim item As ItensHappyHour = CType(gvItens.GetRow(gvItens.FocusedRowHandle), ItensHappyHour)
            Dim quantidade As Decimal = C_dblCampo(item.QtdEntregar)

            Select Case gvItens.FocusedColumn.FieldName
                Case "Mais"
                    If quantidade + 1 <= C_dblCampo(item.QtdDisponivel) Then quantidade += 1
                Case "Menos"
                    If quantidade > 0 Then quantidade -= 1
                Case Else
                    Exit Sub
            End Select

            item.QtdEntregar = quantidade.ToString()
            gvItens.RefreshData()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Sells each item with a quantity to deliver; the first one refused stops the rest.
    ''' TratandoItemHappyHour tells the card screen that a sale was made.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            For Each item As ItensHappyHour In ListaItens
                If C_dblCampo(item.QtdEntregar) <= 0 Then Continue For

                Dim pendente As New ProdutoHappyHourPendente
                pendente.CodigoProduto = item.CodProdutoHappyHour.ToString()
                pendente.Quantidade = item.QtdEntregar
                pendente.CodProdutoPrincipalHappyHour = item.CodProdutoPai.ToString()
                pendente.ContadorUnicoProdutoPrincipalHappyHour = item.ContadorUnico
                pendente.DescontoItemHappyHourPendente = DescontoItem(item)
                pendente.GuidAdicionalItemHappyHourPendente = ""

                Dim vendido As Boolean = False
                If TypeOf frmVenda Is FRM_Vendas_Cartao_Consumo Then
                    vendido = CType(frmVenda, FRM_Vendas_Cartao_Consumo).VendeItemProduto(True, produtoHappyHourPendente:=pendente)
                ElseIf TypeOf frmVenda Is Frm_Balcao_Touch Then
                    Dim produto As New Label With {.Tag = pendente.CodigoProduto, .Text = item.NomeProduto}
                    vendido = CType(frmVenda, Frm_Balcao_Touch).VendeItemTouch(produto, lstProduto, 1, False, produtoHappyHourPendente:=pendente)
                End If
                If Not vendido Then Exit For

                FRM_Vendas_Cartao_Consumo.TratandoItemHappyHour = True
            Next
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, , True)
        Finally
            Close()
        End Try
    End Sub

    ''' <summary>
    ''' The discount of the item's happy-hour rule, worked out as the sale screen does for a bonus
    ''' sold at once: a percentage of the bonus product's price, or a fixed amount; a discount equal
    ''' to the price is cut by one cent.
    ''' </summary>
    Private Function DescontoItem(ByVal item As ItensHappyHour) As Decimal
        Dim regras As List(Of ProdutoHappyHour) = claHappyHour.CarregaProdutosECondicoes(item.CodProdutoPai, C_dblCampo(Loja), item.CodProdutoHappyHour)
        If regras.Count = 0 OrElse regras(0).PrecoDesconto <= 0 Then Return 0

        If Not ComCLS.CampoOptional(Config.ConexaoDados, "Execute Produto_Seleciona_Dados_Venda " & crtTexto(item.CodProdutoHappyHour.ToString()) & "," & crtNumero(Loja), False, True, "Preço Venda") Then Return 0
        Dim precoVenda As Decimal = C_dblCampo(ComCLS.Retorno1)

        Dim desconto As Decimal
        If regras(0).DescontoEmPercentual Then
            desconto = ComCLS.FormataCasasDecimais(precoVenda * (regras(0).PrecoDesconto / 100), 2)
        Else
            desconto = ComCLS.FormataCasasDecimais(regras(0).PrecoDesconto, 2)
        End If
        If desconto = precoVenda Then desconto -= 0.01D
        Return desconto
    End Function

End Class
