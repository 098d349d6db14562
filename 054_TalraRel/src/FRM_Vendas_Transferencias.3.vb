' Handles the confirm button of a sale transfer form and provides grid helpers that the transfer
' flow uses. ValidaCampos checks every data row of GridView1 and returns True only when at least
' one row has a nonzero transferred quantity and no row breaks a quantity rule. SetListaPai reads
' the same grid columns and groups child rows under happy hour parent rows by matching product
' codes. ProximoRegistro moves the focus of any grid passed to it one row forward.
Imports ClassesMisterChefNet
Imports RenroNex
Imports System.Windows.Forms
Imports ClassesMisterChefNet.Configuracoes
Imports System.Linq
Imports GalreVia
Imports ClassesMisterChefNet.StatusNFCe

Partial Public Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funções"

    Private Sub btnOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_Touch.Click

        Try
            ' Any exception from FinalizaEspecial is shown in a message.
            FinalizaEspecial(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region
    ''' <summary>
    ''' The GridView parameter is untyped, so its members are late bound. The function returns True
    ''' only after moving focus to the row below the first selected row. For example, with RowCount
    ''' 5 and row 2 selected, focus moves to row 3; with row 4 selected, 4 + 1 equals 5, so it
    ''' returns False. An exception is shown in a message and also yields False.
    ''' </summary>
    Private Function ProximoRegistro(ByVal GridView) As Boolean
        Dim bResultado As Boolean = False
        Try
            If GridView.RowCount <> 0 Then
                If GridView.GetSelectedRows()(0) + 1 <> GridView.RowCount Then
                    GridView.FocusedRowHandle = GridView.GetSelectedRows()(0) + 1
                    bResultado = True
                Else
                    bResultado = False
                    Exit Function
                End If
            Else
                bResultado = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return bResultado
    End Function


    Private Function ValidaCampos() As Boolean

        Dim bTemQuantidade As Boolean
        ' Assigning to the function name makes False the result for every early Exit Function and
        ' for any caught exception.
        ValidaCampos = False
        Try
            Dim nLinha As Integer = 0
            bTemQuantidade = False
            For nLinha = 0 To GridView1.DataRowCount - 1
                CampoFocus(nLinha)
                ' Rows whose transferred quantity is zero skip all checks and do not count toward
                ' bTemQuantidade.
                If CDbl2(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida")) <> 0 Then
                    bTemQuantidade = True
                    If CDbl2(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida")) < 0 Then
                        MsgBox("A quantidade transferida não pode ser menor que zero !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If

                    If CDbl2(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida")) > CDbl2(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Original")) Then
                        MsgBox("A quantidade transferida não pode ser maior que a quantidade disponível !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If

                    ' Rows flagged "1/3" must transfer their whole original quantity. For example,
                    ' an original of 1 with 0.5 transferred is rejected.
                    If Not CDbl2(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida")) = CDbl2(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Original")) And GridView1.GetRowCellValue(nLinha, "1/3") = True Then
                        MsgBox("Nos produtos fracionados a quantidade transferida deve ser total !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Function
                    End If

                    ' For unflagged rows, a fractional quantity is passed to
                    ' ComCLS.ValidaPermiteFração (2.5 differs from Int(2.5) = 2). A False result
                    ' ends validation without showing a message here.
                    If Not CDbl2(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida")) = CDbl2(Int(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida"))) And GridView1.GetRowCellValue(nLinha, "1/3") = False Then
                        If ComCLS.ValidaPermiteFração(Config.ConexaoDados, GridView1.GetRowCellDisplayText(nLinha, "Código Produto"), ClasseFuncoesGerais.ConfigLoja, False, True) = False Then
                            Exit Function
                        End If
                    End If
                End If

            Next
            ' This is reached only if every row passed its checks, so all rows being zero is the
            ' last reason to reject.
            If bTemQuantidade = False Then
                MsgBox("Nenhum item foi marcado para transferência !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A row becomes a parent when claHappyHour marks its product, its CodProdutoPai is zero and
    ''' its transferred quantity is positive. ExisteFilho is only ever set to True here, never
    ''' reset, so the caller should pass False.
    ''' </summary>
    Private Function SetListaPai(Optional ByRef ExisteFilho As Boolean = False) As List(Of TransferenciaHappyHourPai)
        Dim listaPai As New List(Of TransferenciaHappyHourPai)

        Dim bPaiHappyHour As Boolean

        For nLinha = 0 To GridView1.DataRowCount - 1

            bPaiHappyHour = (claHappyHour.VerificaProdutoHappyHour(C_dblCampo(GridView1.GetRowCellDisplayText(nLinha, "Código Produto"))) And C_dblCampo(GridView1.GetRowCellDisplayText(nLinha, "CodProdutoPai")) = 0)
            If bPaiHappyHour And C_dblCampo(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida")) > 0 Then
                Dim NovoProduto As New TransferenciaHappyHourPai
                NovoProduto.CodigoProduto = C_dblCampo(GridView1.GetRowCellDisplayText(nLinha, "Código Produto"))
                NovoProduto.ContadorUnicoOriginal = ComCLS.C_intCampo(GridView1.GetRowCellDisplayText(nLinha, "Contador Unico"))
                ' Guid.Parse throws on text that is not a valid Guid. Nothing catches that here,
                ' so the exception reaches the caller.
                NovoProduto.GuidOriginal = Guid.Parse(GridView1.GetRowCellDisplayText(nLinha, "GuidAdicional"))
                NovoProduto.QtdOriginal = C_decCampo(GridView1.GetRowCellDisplayText(nLinha, "Quantidade"))
                NovoProduto.QtdTransferida = C_decCampo(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida"))
                NovoProduto.ItensFilho = New List(Of TransferenciaHappyHourFilho)
                NovoProduto.ItensPendente = New List(Of TransferenciaHappyHourFilho)
                NovoProduto.ProdutoPai = True
                listaPai.Add(NovoProduto)
            End If

            ' Popular Itens Filho
            If CDbl2(GridView1.GetRowCellDisplayText(nLinha, "CodProdutoPai")) > 0 Then
                If C_dblCampo(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida")) > 0 Then ExisteFilho = True

                ' Only parents added from earlier rows can match, so a child must come after its
                ' parent in grid order. If several parents share a product code, the first one
                ' added wins.
                Dim produtoPai As TransferenciaHappyHourPai = listaPai.Where(Function(x) x.CodigoProduto = CDbl2(GridView1.GetRowCellDisplayText(nLinha, "CodProdutoPai"))).FirstOrDefault

                If C_dblCampo(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida")) > 0 And
                                              C_dblCampo(GridView1.GetRowCellDisplayText(nLinha, "CodProdutoPai")) > 0 And produtoPai Is Nothing Then
                    ' The placeholder parent keeps its code, counter and Guid unset, and
                    ' ItensPendente stays Nothing. Its children therefore carry unset parent
                    ' references.
                    produtoPai = New TransferenciaHappyHourPai
                    produtoPai.ItensFilho = New List(Of TransferenciaHappyHourFilho)
                    listaPai.Add(produtoPai)
                End If

                ' Children with zero transferred quantity are still added when a matching parent
                ' exists. They are dropped when no parent matches.
                If produtoPai IsNot Nothing Then
                    Dim NovoFilho As New TransferenciaHappyHourFilho
                    NovoFilho.CodigoProduto = C_dblCampo(GridView1.GetRowCellDisplayText(nLinha, "Código Produto"))
                    NovoFilho.ContadorUnicoPai = produtoPai.ContadorUnicoOriginal
                    NovoFilho.GuidPai = produtoPai.GuidOriginal
                    NovoFilho.ProdutoPai = False
                    NovoFilho.QtdOriginal = C_decCampo(GridView1.GetRowCellDisplayText(nLinha, "Quantidade"))
                    NovoFilho.QtdTransferida = C_decCampo(GridView1.GetRowCellDisplayText(nLinha, "Quantidade Transferida"))
                    ' ContadorProdutos takes the raw display text, unlike ContadorUnicoOriginal,
                    ' which goes through C_intCampo.
                    NovoFilho.ContadorProdutos = GridView1.GetRowCellDisplayText(nLinha, "Contador Unico")
                    produtoPai.ItensFilho.Add(NovoFilho)
                End If
            End If
        Next

        ' Placeholder parents sit in the same list as real parents, with ProdutoPai left unset.
        Return listaPai
    End Function
End Class
