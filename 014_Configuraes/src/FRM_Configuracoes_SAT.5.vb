' Generates the SAT CNPJ signature when its button is clicked. It builds a digits-only string from
' two configured CNPJs and hashes it through UsarSite. It saves the result to the local
' ConfiguracoesSat table, then copies it into the in-memory settings and the text box.
Imports System.Windows.Forms
Imports ElroTor.MenuSat
Imports ClassesSelleRioNet.Configuracoes

Partial Public Class FRM_Configuracoes_SAT
    Inherits System.Windows.Forms.Form

    Private Sub btnGerarAssinatura_Click(sender As System.Object, e As System.EventArgs) Handles btnGerarAssinatura.Click
        Try
            ' The store CNPJ box only gates the action; the value hashed below comes from the
            ' configuration, not from this box.
            If String.IsNullOrEmpty(txtCNPJLoja.Text) Then
                MessageBox.Show("CNPJ da loja não está cadastrado." & vbNewLine & "Ajuste o cadastro de lojas para continuar.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtCodigoAtivacao_AtivarSAT.Focus()
                Return
            End If

            ' The developer CNPJ comes first, then the emitter's, with dots, slashes and dashes
            ' stripped, so 12.345.678/0001-90 contributes 12345678000190.
            Dim cnpj As String = (ClassesSelleRioNet.Configuracoes.Config.ConfiguracoesSat.CnpjEmpresaDesenvolvedora & ClassesSelleRioNet.Configuracoes.Config.ConfiguracoesSat.EmitenteCNPJ).Replace("/", "").Replace("-", "").Replace(".", "")

            ' The config value and the screen are set only after the database write. If the update
            ' fails, both keep the signature that the database still holds.
            Dim assinatura As String = UsarSite.RetornaHashAssinatura(cnpj)

            Dim SQL As String
            ' With no WHERE clause, every row of ConfiguracoesSat receives the new signature.
            SQL = String.Format("UPDATE [ConfiguracoesSat] SET " &
                                "[AssinaturaDigitalCNPJ] = {0}", Util.Texto.banco(assinatura, 3, False))

            If ClassesSelleRioNet.BancoDados.Util.DBUtil.QueryExecuteBD(ClassesSelleRioNet.Configuracoes.Config.ConexaoDadosLocal, SQL, ClassesSelleRioNet.Configuracoes.Config.TemWEB, True, False) Then
                ClassesSelleRioNet.Configuracoes.Config.ConfiguracoesSat.AssinaturaDigitalCnpj = assinatura
                txtAssinaturaDigitalCNPJs.Text = assinatura
            End If
        Catch ex As Exception
            ' An exception raised before the update, such as from the hash call, leaves the stored
            ' signature unchanged; the error is shown and then logged.
            MessageBox.Show(ex.Message, ClassesSelleRioNet.Configuracoes.Config.ConfiguracoesSat.NomeAplicacao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _menuSAT.GravarLog(ex)
        End Try
    End Sub


End Class
