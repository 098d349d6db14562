''' <summary>
''' The password window Modulo.senha opens before the settings:
''' an operator's code and password, checked against [Funcionários] (the password kept encrypted
''' as ComSEG.CriptografaMisterChef writes it); a match sets senhaOk and closes it.
''' </summary>
Public Class FRM_Password

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            senhaOk = False
            Dim tabela As New DataTable
            Using cn As New SqlClient.SqlConnection(Config.ConexaoDadosLocal)
                Using cmd As New SqlClient.SqlCommand("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = @Codigo", cn)
                    cmd.Parameters.AddWithValue("@Codigo", Val(txtOperador.Text))
                    Using da As New SqlClient.SqlDataAdapter(cmd)
                        da.Fill(tabela)
                    End Using
                End Using
            End Using
            If tabela.Rows.Count = 1 AndAlso Trim(tabela.Rows(0)("Senha").ToString()) = ComSEG.CriptografaMisterChef(txtSenha.Text, True) Then
                senhaOk = True
                Me.Close()
            Else
                MsgBox("Operador ou senha inválidos !", MsgBoxStyle.Exclamation, "G-ECF")
                txtSenha.Text = ""
                txtSenha.Focus()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, ex.ToString, True)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

End Class
