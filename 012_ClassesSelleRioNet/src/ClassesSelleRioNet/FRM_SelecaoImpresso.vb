Imports System.Data.SqlClient
Imports System.Windows.Forms

Namespace ClassesMisterChefNet
    ''' <summary>
    ''' Impressão parcial: mostra os itens ainda não impressos da mesa e marca em [ImprimirItem] os
    ''' escolhidos. Retorno é "Fim" quando o usuário desiste.
    ''' </summary>
    Public Class FRM_SelecaoImpresso
        Inherits Form

        Public Retorno As String = ""
        Private _mesaAtual As String
        Private WithEvents lstItens As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
        Private WithEvents btnImprimir As New Button With {.Text = "Imprimir", .Dock = DockStyle.Bottom}
        Private WithEvents btnFim As New Button With {.Text = "Fim", .Dock = DockStyle.Bottom}
        Private Contadores As New List(Of Object)

        Public Sub New()
            Text = "Seleção de itens para impressão"
            StartPosition = FormStartPosition.CenterScreen
            Controls.Add(lstItens)
            Controls.Add(btnImprimir)
            Controls.Add(btnFim)
        End Sub

        Public Property MesaAtual As String
            Get
                Return _mesaAtual
            End Get
            Set(value As String)
                _mesaAtual = value
                CarregaItens()
            End Set
        End Property

        Private Sub CarregaItens()
            lstItens.Items.Clear()
            Contadores.Clear()
            Retorno = ""
            Try
                Using cn As New SqlConnection(Configuracoes.Config.ConexaoDados)
                    Dim cmd As New SqlCommand("SELECT [Contador Unico], [Quantidade], [Nome Produto] FROM [Movimentação] WHERE [Mesa] = @Mesa AND [Impresso] = 0", cn)
                    cmd.Parameters.AddWithValue("@Mesa", Val(_mesaAtual))
                    cn.Open()
                    Using dr As SqlDataReader = cmd.ExecuteReader()
                        While dr.Read()
                            Contadores.Add(dr("Contador Unico"))
                            lstItens.Items.Add(dr("Quantidade").ToString & " " & dr("Nome Produto").ToString, True)
                        End While
                    End Using
                End Using
            Catch ex As Exception
                Dim cErro As New claErro
                cErro.GravaLogErro(ex, Me, "FRM_SelecaoImpresso.CarregaItens", False)
            End Try
        End Sub

        ''' <summary>Marca para impressão todos os itens não impressos da mesa.</summary>
        Public Sub UpdateTodos()
            GravaSelecao("UPDATE [Movimentação] SET [ImprimirItem] = 1 WHERE [Mesa] = @Mesa AND [Impresso] = 0", Nothing, Nothing)
        End Sub

        Private Sub GravaSelecao(ByVal Sql As String, ByVal Contador As Object, ByVal Imprimir As Object)
            Try
                Using cn As New SqlConnection(Configuracoes.Config.ConexaoDados)
                    Dim cmd As New SqlCommand(Sql, cn)
                    cmd.Parameters.AddWithValue("@Mesa", Val(_mesaAtual))
                    If Contador IsNot Nothing Then cmd.Parameters.AddWithValue("@Contador", Contador)
                    If Imprimir IsNot Nothing Then cmd.Parameters.AddWithValue("@Imprimir", Imprimir)
                    cn.Open()
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                Dim cErro As New claErro
                cErro.GravaLogErro(ex, Me, "FRM_SelecaoImpresso.GravaSelecao", False)
            End Try
        End Sub

        Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
            For i As Integer = 0 To Contadores.Count - 1
                GravaSelecao("UPDATE [Movimentação] SET [ImprimirItem] = @Imprimir WHERE [Mesa] = @Mesa AND [Contador Unico] = @Contador", Contadores(i), lstItens.GetItemChecked(i))
            Next
            Retorno = "Imprimir"
            Close()
        End Sub

        Private Sub btnFim_Click(sender As Object, e As EventArgs) Handles btnFim.Click
            Retorno = "Fim"
            Close()
        End Sub
    End Class
End Namespace
