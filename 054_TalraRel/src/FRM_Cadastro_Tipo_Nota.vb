Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' Register of the invoice types (table TipoNota: Codigo, Descricao, Saida, ControlaEstoque,
''' ControlaIdentificador) that FRM_Cadastro_Tipo_Nota_CFOP links to CFOP and tax settings and the
''' order invoicing reads. Opened by TelaCadastroTipoNota, which sets the access flags.
''' </summary>
Public Class FRM_Cadastro_Tipo_Nota

    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    Private Sub FRM_Cadastro_Tipo_Nota_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregaGrade()
    End Sub

    Private Sub CarregaGrade()
        Try
            Dim dt As New DataTable
            Using cn As New SqlConnection(Config.ConexaoDados)
                Using da As New SqlDataAdapter("SELECT Codigo, Descricao, Saida, ControlaEstoque, ControlaIdentificador FROM TipoNota ORDER BY Codigo", cn)
                    da.Fill(dt)
                End Using
            End Using
            gridTipoNota.DataSource = dt
            LimparCampos()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Tipo de Nota - Carrega Grade", True)
        End Try
    End Sub

    Private Sub LimparCampos()
        txtCodigo.Text = ""
        txtDescricao.Text = ""
        chkSaida.Checked = False
        chkControlaEstoque.Checked = False
        chkControlaIdentificador.Checked = False
    End Sub

    Private Sub gridTipoNota_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridTipoNota.SelectionChanged
        If gridTipoNota.CurrentRow Is Nothing OrElse gridTipoNota.CurrentRow.DataBoundItem Is Nothing Then Exit Sub
        Dim dr As DataRow = CType(gridTipoNota.CurrentRow.DataBoundItem, DataRowView).Row
        txtCodigo.Text = dr("Codigo").ToString
        txtDescricao.Text = dr("Descricao").ToString
        chkSaida.Checked = Not IsDBNull(dr("Saida")) AndAlso CDec(dr("Saida")) <> 0
        chkControlaEstoque.Checked = Not IsDBNull(dr("ControlaEstoque")) AndAlso CBool(dr("ControlaEstoque"))
        chkControlaIdentificador.Checked = Not IsDBNull(dr("ControlaIdentificador")) AndAlso CBool(dr("ControlaIdentificador"))
    End Sub

    Private Sub btnNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        If Not Inserir Then
            MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
            Exit Sub
        End If
        gridTipoNota.ClearSelection()
        LimparCampos()
        txtDescricao.Focus()
    End Sub

    Private Sub btnGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        Try
            ' A blank code means a new type (Novo); otherwise the type shown is updated.
            If Not If(txtCodigo.Text = "", Inserir, Gravar) Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            If Trim(txtDescricao.Text) = "" Then
                MsgBox("Formato inválido: Descrição em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtDescricao.Focus()
                Exit Sub
            End If
            Using cn As New SqlConnection(Config.ConexaoDados)
                Dim cmd As New SqlCommand()
                cmd.Connection = cn
                If txtCodigo.Text = "" Then
                    cmd.CommandText = "INSERT INTO TipoNota (Codigo, Descricao, Saida, ControlaEstoque, ControlaIdentificador) " &
                                      "SELECT ISNULL(MAX(Codigo), 0) + 1, @Descricao, @Saida, @ControlaEstoque, @ControlaIdentificador FROM TipoNota"
                Else
                    cmd.CommandText = "UPDATE TipoNota SET Descricao = @Descricao, Saida = @Saida, ControlaEstoque = @ControlaEstoque, " &
                                      "ControlaIdentificador = @ControlaIdentificador WHERE Codigo = @Codigo"
                    cmd.Parameters.AddWithValue("@Codigo", CDec(txtCodigo.Text))
                End If
                cmd.Parameters.AddWithValue("@Descricao", Trim(txtDescricao.Text))
                cmd.Parameters.AddWithValue("@Saida", If(chkSaida.Checked, 1, 0))
                cmd.Parameters.AddWithValue("@ControlaEstoque", chkControlaEstoque.Checked)
                cmd.Parameters.AddWithValue("@ControlaIdentificador", chkControlaIdentificador.Checked)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            CarregaGrade()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Tipo de Nota - Gravar", True)
        End Try
    End Sub

    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        Try
            If txtCodigo.Text = "" Then
                MsgBox("Nenhum registro selecionado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If
            If Not Excluir Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            If MsgBox("Deseja excluir o Tipo de Nota: " & txtDescricao.Text & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Exit Sub
            Using cn As New SqlConnection(Config.ConexaoDados)
                Dim cmd As New SqlCommand("DELETE FROM TipoNota WHERE Codigo = @Codigo", cn)
                cmd.Parameters.AddWithValue("@Codigo", CDec(txtCodigo.Text))
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using
            CarregaGrade()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Tipo de Nota - Excluir", True)
        End Try
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

End Class
