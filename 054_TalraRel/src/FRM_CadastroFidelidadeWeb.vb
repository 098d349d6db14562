Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' Fidelidade Web register of the current store: the offers customers can take for their points
''' (FidelidadeOferta, read by the sale screens' offer selection; TipoOferta is
''' EnumFidelidadeWeb.eTipoOferta, a discount offer has product 0 and is taken at payment) and
''' the balance message (FidelidadeMensagemSaldo). Saving replaces the store's rows, as the copy
''' to other stores in the product register does, through FidelidadeWeb's inserts.
''' </summary>
Public Class FRM_CadastroFidelidadeWeb

    Private Ofertas As DataTable

    Private Sub FRM_CadastroFidelidadeWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Ofertas = New DataTable
            Dim mensagem As New DataTable
            Using cn As New SqlConnection(Config.ConexaoDados)
                Using da As New SqlDataAdapter("SELECT [ID], [CodigoProduto], [DescricaoOferta], [PontoTroca], [DataInicioOferta], [DataFimOferta], [DescontoTroca], [ValorTroca], [TipoOferta] FROM [FidelidadeOferta] WHERE [CodigoLoja] = @CodigoLoja ORDER BY [PontoTroca]", cn)
                    da.SelectCommand.Parameters.AddWithValue("@CodigoLoja", CodigoLoja())
                    da.Fill(Ofertas)
                End Using
                Using da As New SqlDataAdapter("SELECT [PrimeiraParteMensagem], [SegundaParteMensagem], [TerceiraParteMensagem], [MensagemRodape] FROM [FidelidadeMensagemSaldo] WHERE [CodigoLoja] = @CodigoLoja", cn)
                    da.SelectCommand.Parameters.AddWithValue("@CodigoLoja", CodigoLoja())
                    da.Fill(mensagem)
                End Using
            End Using
            gridOfertas.DataSource = Ofertas
            If gridOfertas.Columns.Contains("ID") Then gridOfertas.Columns("ID").Visible = False
            If mensagem.Rows.Count > 0 Then
                txtPrimeiraParteMensagem.Text = mensagem.Rows(0)("PrimeiraParteMensagem").ToString
                txtSegundaParteMensagem.Text = mensagem.Rows(0)("SegundaParteMensagem").ToString
                txtTerceiraParteMensagem.Text = mensagem.Rows(0)("TerceiraParteMensagem").ToString
                txtMensagemRodape.Text = mensagem.Rows(0)("MensagemRodape").ToString
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro Fidelidade Web - Carregar", True)
        End Try
    End Sub

    Private Function CodigoLoja() As Integer
        Return CInt(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
    End Function

    ''' <summary>
    ''' The offers that cannot be saved, one ErroCadastroFidelidadeWeb each: a product offer
    ''' (eTipoOferta.Produto) names its product, a discount offer (taken at payment) has product 0,
    ''' and every offer has a description, points and a period that does not end before it starts.
    ''' </summary>
    Private Function ValidaOfertas() As List(Of ErroCadastroFidelidadeWeb)
        Dim erros As New List(Of ErroCadastroFidelidadeWeb)
        For Each dr As DataRow In Ofertas.Rows
            If dr.RowState = DataRowState.Deleted Then Continue For
            Dim oferta As String = "Oferta " & dr("DescricaoOferta").ToString & ": "
            Dim produto As Decimal = FuncoesDados.ComCLS.C_decCampo(dr("CodigoProduto").ToString)
            Dim tipo As Integer = FuncoesDados.ComCLS.C_intCampo(dr("TipoOferta").ToString)
            If Trim(dr("DescricaoOferta").ToString) = "" Then erros.Add(New ErroCadastroFidelidadeWeb With {.CampoErro = gridOfertas, .DescricaoErro = "Descrição da oferta em branco!"})
            If FuncoesDados.ComCLS.C_intCampo(dr("PontoTroca").ToString) <= 0 Then erros.Add(New ErroCadastroFidelidadeWeb With {.CampoErro = gridOfertas, .DescricaoErro = oferta & "informe os pontos de troca!"})
            If Not IsDBNull(dr("DataInicioOferta")) AndAlso Not IsDBNull(dr("DataFimOferta")) AndAlso CDate(dr("DataFimOferta")) < CDate(dr("DataInicioOferta")) Then erros.Add(New ErroCadastroFidelidadeWeb With {.CampoErro = gridOfertas, .DescricaoErro = oferta & "o fim da vigência é anterior ao início!"})
            If tipo = EnumFidelidadeWeb.eTipoOferta.Produto And produto = 0 Then erros.Add(New ErroCadastroFidelidadeWeb With {.CampoErro = gridOfertas, .DescricaoErro = oferta & "informe o produto!"})
            If tipo = EnumFidelidadeWeb.eTipoOferta.Desconto And produto <> 0 Then erros.Add(New ErroCadastroFidelidadeWeb With {.CampoErro = gridOfertas, .DescricaoErro = oferta & "oferta de desconto não tem produto!"})
        Next
        Return erros
    End Function

    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        Try
            gridOfertas.EndEdit()
            Dim erros As List(Of ErroCadastroFidelidadeWeb) = ValidaOfertas()
            If erros.Count > 0 Then
                MsgBox(String.Join(vbCrLf, erros.Select(Function(erro) erro.DescricaoErro)), MsgBoxStyle.Exclamation, Config.paf_nome)
                erros(0).CampoErro.Focus()
                Exit Sub
            End If
            Using cn As New SqlConnection(Config.ConexaoDados)
                cn.Open()
                For Each tabela As String In New String() {"FidelidadeOferta", "FidelidadeMensagemSaldo"}
                    Dim cmd As New SqlCommand("DELETE FROM [" & tabela & "] WHERE [CodigoLoja] = @CodigoLoja", cn)
                    cmd.Parameters.AddWithValue("@CodigoLoja", CodigoLoja())
                    cmd.ExecuteNonQuery()
                Next
            End Using
            For Each dr As DataRow In Ofertas.Rows
                If dr.RowState = DataRowState.Deleted Then Continue For
                Dim oferta As New ItensFidelidadeOferta
                oferta.ID = If(IsDBNull(dr("ID")), Guid.NewGuid, CType(dr("ID"), Guid))
                oferta.CodigoProduto = FuncoesDados.ComCLS.C_decCampo(dr("CodigoProduto").ToString)
                oferta.DescricaoOferta = dr("DescricaoOferta").ToString
                oferta.PontoTroca = FuncoesDados.ComCLS.C_intCampo(dr("PontoTroca").ToString)
                oferta.DataInicioOferta = If(IsDBNull(dr("DataInicioOferta")), Today, CDate(dr("DataInicioOferta")))
                oferta.DataFimOferta = If(IsDBNull(dr("DataFimOferta")), Today, CDate(dr("DataFimOferta")))
                oferta.DescontoTroca = FuncoesDados.ComCLS.C_decCampo(dr("DescontoTroca").ToString)
                oferta.ValorTroca = FuncoesDados.ComCLS.C_decCampo(dr("ValorTroca").ToString)
                oferta.TipoOferta = FuncoesDados.ComCLS.C_intCampo(dr("TipoOferta").ToString)
                oferta.CodigoLoja = CodigoLoja()
                FidelidadeWeb.InserirFidelidadeOferta(oferta)
            Next
            Dim mensagem As New FidelidadeMensagem
            mensagem.PrimeiraParteMensagem = txtPrimeiraParteMensagem.Text
            mensagem.SegundaParteMensagem = txtSegundaParteMensagem.Text
            mensagem.TerceiraParteMensagem = txtTerceiraParteMensagem.Text
            mensagem.MensagemRodape = txtMensagemRodape.Text
            mensagem.CodigoLoja = CodigoLoja()
            FidelidadeWeb.InserirFidelidadeMensagem(mensagem)
            Me.Close()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro Fidelidade Web - Gravar", True)
        End Try
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

End Class
