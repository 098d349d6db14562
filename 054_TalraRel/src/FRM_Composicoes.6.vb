' Handles the compositions form's copy, delete and cancel menu commands, and checks a recipe
' before it is copied from one store to another. VerificaExisteComposicao reads the source store's
' recipe through the Composicao_Select procedure and asks verificarProdutoLoja whether each
' ingredient exists in the destination store as a composed-product stock row. Each missing
' ingredient is added to the form-level listaComposicaoNaoEncontrada through produtoComposicao and
' written as a line of the caller's message. GravaArqComposicao can then append that message to a
' text log.
Imports DevExpress.XtraBars
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Imports FuncoesDados
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports System.Data.SqlClient
Imports System.IO
Imports CAMBIO

Partial Public Class FRM_Composicoes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuOperacoesCopiarLoja_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCopiarLoja.ItemClick
        Try
            ' Any exception from the copy is shown in a critical message box titled with
            ' Config.paf_nome rather than raised.
            CopyComposição(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Sub
    Private Sub btnMenuOperacoesExcluir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesExcluir.ItemClick
        Try
            ComposiçãoDelete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Sub

    Private Sub btnMenuOperacoesCancelar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelar.ItemClick
        Try
            ' An empty grid clears without asking; otherwise only a Yes answer clears, and errors
            ' are swallowed silently.
            If GridView1.DataRowCount = 0 Then
            ElseIf MsgBox("Cancelar a lista atual ?", vbYesNo + vbQuestion, Config.paf_nome) = vbNo Then
                Exit Sub
            End If
            FrmLimpa()
        Catch ex As Exception
        End Try
    End Sub

    Private Function verificarProdutoLoja(ByVal codigoProduto As String, ByVal codigoLoja As String) As Boolean
        Try
            ' Returns True only when Estoque has a row for this product in this store with Produto
            ' Composto = 1. A query error, or a Nothing result reaching the Catch, also yields
            ' False, so a failure looks the same as "not found".
            Dim ds As Object = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT DISTINCT([Loja]) FROM [Estoque] WHERE [Código Produto] = " & crtNumero(codigoProduto) & " AND [Produto Composto] = 1 AND [Loja] = " & crtNumero(codigoLoja), Config.TemWEB, True)
            If ds Is Nothing Or ds.Tables(0).Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub exibirAvisoProdutoLojaNaoEncontrado(ByVal codigoProduto As String, ByVal listaProdutoLojaNaoEncontrado As ArrayList)
        Try
            ' lista starts as Nothing, which VB compares equal to String.Empty, so the first item
            ' gets no leading comma; for example {"2", "5"} gives "2, 5".
            Dim item, lista As String
            For Each item In listaProdutoLojaNaoEncontrado
                If lista <> String.Empty Then
                    lista &= ", "
                End If
                lista &= item
            Next
            MsgBox("O produto " & codigoProduto & " não existe na(s) loja(s) " & lista & ".", MsgBoxStyle.Exclamation, Config.paf_nome)
        Catch ex As Exception
        End Try
    End Sub
    Private Function VerificaExisteComposicao(ByVal CodigoProduto As String, ByVal CodigoLojaOrigem As String, ByVal CodigoLojaDestino As String, ByRef Mensagem As String) As Boolean
        Dim strComando As SqlCommand
        Dim ConexaoSQL As SqlConnection
        Dim rdComposicao As SqlDataReader = Nothing

        ' The result becomes True only if the recipe has rows, then drops to False on any missing
        ' ingredient. Mensagem is ByRef and only appended to, so text accumulates across calls
        ' that share one string.
        VerificaExisteComposicao = False

        ConexaoSQL = New SqlConnection(Config.ConexaoDados)
        Try
            ConexaoSQL.Open()

            strComando = New SqlCommand("Execute Composicao_Select " & Util.Conversoes.Converters.crtNumero(CodigoProduto) & "," & Util.Conversoes.Converters.crtNumero(CodigoLojaOrigem), ConexaoSQL)
            rdComposicao = strComando.ExecuteReader
            VerificaExisteComposicao = rdComposicao.HasRows

            Do While rdComposicao.Read
                ' Any ingredient missing in the destination store makes the result False;
                ' a recipe with no rows leaves it False.
                If Not verificarProdutoLoja(rdComposicao("Código Produto"), CodigoLojaDestino) Then
                    VerificaExisteComposicao = False
                    produtoComposicao.CodigoLoja = FuncoesDados.C_numCampo(CodigoLojaDestino, False)
                    produtoComposicao.CodigoProduto = FuncoesDados.C_numCampo(rdComposicao("Código Produto"), False)
                    listaComposicaoNaoEncontrada.Add(produtoComposicao)
                    ' Each miss adds one line, for example "Loja Destino: 3<Tab>Código do Produto:
                    ' 120".
                    Mensagem &= "Loja Destino: " & CodigoLojaDestino & ControlChars.Tab & "Código do Produto: " & FuncoesDados.C_numCampo(rdComposicao("Código Produto"), False) & vbCrLf
                End If
            Loop
        Finally
            ' There is no Catch, so database errors reach the caller; this still closes the reader
            ' before the connection.
            If rdComposicao IsNot Nothing Then rdComposicao.Close()
            If ConexaoSQL.State = ConnectionState.Open Then ConexaoSQL.Close()
        End Try
    End Function
    Public Sub GravaArqComposicao(ByVal Arq As String, ByVal Mensagem As String)
        Dim fs As StreamWriter = Nothing
        ' The log is at a fixed path. The first write creates it; later calls append. Each call
        ' writes a timestamp, a header naming Arq and then the message.
        Dim pasta As String = "C:\Ms\Misterchefnet\Retaguarda\" & "ComposicaoNaoEncontrada.txt"

        Try
            If Not (System.IO.File.Exists(pasta)) Then
                fs = System.IO.File.CreateText(pasta)
                fs.WriteLine(DateTime.Now)
                fs.WriteLine("***** PRODUTOS DA COMPOSIÇÃO DO PRODUTO " + Arq + " QUE NÃO ESTÃO CADASTRADOS NA LOJA DESTINO *****")
            Else
                fs = System.IO.File.AppendText(pasta)
                fs.WriteLine(DateTime.Now)
                fs.WriteLine("***** PRODUTOS DA COMPOSIÇÃO DO PRODUTO " + Arq + " QUE NÃO ESTÃO CADASTRADOS NA LOJA DESTINO *****")
            End If
            fs.WriteLine(Mensagem)
        Catch ex As Exception
            ' A write failure is logged through cErro and not raised to the caller.
            ComCLS.cErro.GravaLogErro(ex, Nothing, "GravacaoDeArquivoComposicaoNaoEncontrada", False)
        Finally
            If Not (fs Is Nothing) Then
                fs.Close()
                fs = Nothing
            End If
        End Try
    End Sub
End Class
