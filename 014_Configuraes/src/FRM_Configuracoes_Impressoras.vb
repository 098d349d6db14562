Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' Impressoras: os modelos de impressora (ImpressorasCodigos) e os códigos de controle que a
''' impressão manda a cada um (expandido, normal, cortes, negrito, centralizado), editados numa grade
''' e gravados por modelo ([Código Impressora]).
''' </summary>
Public Class FRM_Configuracoes_Impressoras
    Inherits System.Windows.Forms.Form

    Friend WithEvents grdImpressoras As DataGridView
    Friend WithEvents btnGravar As Button
    Friend WithEvents btnFechar As Button
    Private dtImpressoras As DataTable

    Public Sub New()
        Me.Text = "Configuração de Impressoras"
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(760, 400)
        grdImpressoras = New DataGridView With {.Location = New Point(8, 8), .Size = New Size(744, 346), .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
        btnGravar = New Button With {.Text = "Gravar", .Location = New Point(574, 364), .Size = New Size(85, 26), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        btnFechar = New Button With {.Text = "Fechar", .Location = New Point(667, 364), .Size = New Size(85, 26), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Me.Controls.Add(grdImpressoras)
        Me.Controls.Add(btnGravar)
        Me.Controls.Add(btnFechar)
    End Sub

    Private Sub FRM_Configuracoes_Impressoras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtImpressoras = ComCLS.GetDataTable(Config.ConexaoDados, "SELECT * FROM ImpressorasCodigos ORDER BY [Código Impressora]", True)
            ' A foto é cadastrada pela tela de terminais
            If dtImpressoras.Columns.Contains("Foto") Then dtImpressoras.Columns.Remove("Foto")
            grdImpressoras.DataSource = dtImpressoras
            grdImpressoras.Columns("Código Impressora").ReadOnly = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Grava as linhas alteradas, uma por modelo, com os valores como parâmetros.
    ''' </summary>
    Public Function Gravar() As Boolean
        Try
            grdImpressoras.EndEdit()
            Using cn As New SqlConnection(Config.ConexaoDados)
                cn.Open()
                For Each linha As DataRow In dtImpressoras.Rows
                    If linha.RowState = DataRowState.Modified Then
                        Dim cm As New SqlCommand("", cn)
                        Dim campos As New List(Of String)
                        Dim i As Integer = 0
                        For Each coluna As DataColumn In dtImpressoras.Columns
                            If coluna.ColumnName <> "Código Impressora" Then
                                campos.Add("[" & coluna.ColumnName & "]=@p" & i)
                                cm.Parameters.AddWithValue("@p" & i, linha(coluna))
                                i += 1
                            End If
                        Next
                        cm.CommandText = "UPDATE ImpressorasCodigos SET " & String.Join(", ", campos) & " WHERE [Código Impressora]=@Codigo"
                        cm.Parameters.AddWithValue("@Codigo", linha("Código Impressora"))
                        cm.ExecuteNonQuery()
                    End If
                Next
            End Using
            dtImpressoras.AcceptChanges()
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Return False
        End Try
    End Function

    Private Sub btnGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        If Gravar() Then
            MsgBox("Configurações alteradas com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
        End If
    End Sub

    Private Sub btnFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

End Class
