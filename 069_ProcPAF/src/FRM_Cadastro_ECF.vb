''' <summary>
''' Chooses one of the fiscal printers registered in [ECFs]. The choice goes back through
''' cComCLS: Retorno1 the ECF number, Retorno2 its serial; Retorno1 stays empty when none is chosen.
''' </summary>
Public Class FRM_Cadastro_ECF

    Private Sub FRM_Cadastro_ECF_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Propriedades.cComCLS.Retorno1 = ""
            Propriedades.cComCLS.Retorno2 = ""
            Call CarregaLista()
            Me.TopMost = True
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub CarregaLista()
        Try
            Using ds As DataSet = Propriedades.cComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Numero ECF], [SERIE ECF], [modelo ecf] FROM [ECFs] ORDER BY [Numero ECF]", Config.TemWEB)
                For Each Linha As DataRow In ds.Tables(0).Rows
                    Dim itmECF As New ListViewItem(Linha("Numero ECF").ToString())
                    itmECF.SubItems.Add(Linha("SERIE ECF").ToString())
                    itmECF.SubItems.Add(Linha("modelo ecf").ToString())
                    Me.lstECF.Items.Add(itmECF)
                Next
            End Using

            If Me.lstECF.Items.Count > 0 Then Me.lstECF.Items(0).Selected = True

        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub EscolheECF()
        Try
            If Me.lstECF.SelectedItems.Count = 0 Then Exit Sub

            Propriedades.cComCLS.Retorno1 = Me.lstECF.SelectedItems(0).Text
            Propriedades.cComCLS.Retorno2 = Me.lstECF.SelectedItems(0).SubItems(1).Text
            Me.Close()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub FRM_Cadastro_ECF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Escape Then Me.Close()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub lstECF_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstECF.ItemActivate
        Try
            Call EscolheECF()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnSeleciona_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleciona.Click
        Try
            Call EscolheECF()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            Propriedades.cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

End Class
