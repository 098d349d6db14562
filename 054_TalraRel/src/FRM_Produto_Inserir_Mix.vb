Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' Adds one product to a store mix (FRM_MIX_MODELO, FRM_MIX_LOJA "Adicionar Produto"). The caller
''' gives the mix id, or before the mix exists the store model (Modelo) or the store (Loja); the
''' insert is made here through MIX_MODELO_LOJA_Inserir, as the callers' own InserirItem does, and
''' the id it returns is left in MixRetornado (0 when nothing was inserted).
''' </summary>
Public Class FRM_Produto_Inserir_Mix

    Public Modelo As Integer
    Public Loja As Integer
    Public Mix As Integer
    Public MixRetornado As Integer

    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If BuscaProduto() Then btnInserir.Focus()
        End If
    End Sub

    Private Sub btnInserir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInserir.Click
        If Not BuscaProduto() Then Exit Sub
        If InserirProduto() Then
            txtCodigoProduto.Text = ""
            lblNomeProduto.Text = ""
            txtCodigoProduto.Focus()
        End If
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the name of the product typed, from the current store's stock; False when the code is
    ''' not a product of the store.
    ''' </summary>
    Private Function BuscaProduto() As Boolean
        BuscaProduto = False
        Try
            lblNomeProduto.Text = ""
            If Not IsNumeric(txtCodigoProduto.Text) Then
                MsgBox("Informe o código do produto!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCodigoProduto.Focus()
                Exit Function
            End If
            Using cn As New SqlConnection(Config.ConexaoDados)
                Dim cmd As New SqlCommand("SELECT [Nome Produto] FROM Estoque WHERE [Código Produto] = @Codigo AND [Loja] = @Loja", cn)
                cmd.Parameters.AddWithValue("@Codigo", CDbl(txtCodigoProduto.Text))
                cmd.Parameters.AddWithValue("@Loja", CInt(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja))
                cn.Open()
                Dim nome As Object = cmd.ExecuteScalar()
                If nome Is Nothing OrElse IsDBNull(nome) Then
                    MsgBox("Produto não encontrado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    txtCodigoProduto.Focus()
                    Exit Function
                End If
                lblNomeProduto.Text = CStr(nome)
            End Using
            BuscaProduto = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Inserir Produto no Mix - Busca Produto", False)
        End Try
    End Function

    Private Function InserirProduto() As Boolean
        InserirProduto = False
        Try
            Using cn As New SqlConnection(Config.ConexaoDados)
                Dim cmd As New SqlCommand()
                cmd.Connection = cn
                cmd.Parameters.AddWithValue("@COD_CENTRAL", CInt(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja))
                cmd.Parameters.AddWithValue("@CODPRODUTO", txtCodigoProduto.Text)
                ' Once a mix exists its id is sent; before that, the model or the store it belongs to.
                If Mix > 0 Then
                    cmd.CommandText = "EXECUTE [dbo].[MIX_MODELO_LOJA_Inserir] @COD_CENTRAL = @COD_CENTRAL, @ID_MIX = @ID_MIX, @CODPRODUTO = @CODPRODUTO"
                    cmd.Parameters.AddWithValue("@ID_MIX", Mix)
                ElseIf Loja > 0 Then
                    cmd.CommandText = "EXECUTE [dbo].[MIX_MODELO_LOJA_Inserir] @COD_CENTRAL = @COD_CENTRAL, @COD_LOJA = @COD_LOJA, @CODPRODUTO = @CODPRODUTO"
                    cmd.Parameters.AddWithValue("@COD_LOJA", Loja)
                Else
                    cmd.CommandText = "EXECUTE [dbo].[MIX_MODELO_LOJA_Inserir] @COD_CENTRAL = @COD_CENTRAL, @COD_MODELO = @COD_MODELO, @CODPRODUTO = @CODPRODUTO"
                    cmd.Parameters.AddWithValue("@COD_MODELO", Modelo)
                End If
                cn.Open()
                Dim idRetorno As Object = cmd.ExecuteScalar()
                If idRetorno Is Nothing OrElse IsDBNull(idRetorno) Then
                    MsgBox("Erro ao inserir dados no Mix!", MsgBoxStyle.Critical, Config.paf_nome)
                    Exit Function
                End If
                ' Later inserts of this dialog go to the mix just returned.
                Mix = Convert.ToInt32(idRetorno)
                MixRetornado = Mix
            End Using
            InserirProduto = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Inserir Produto no Mix - Inserir", True)
        End Try
    End Function

End Class
