' Lets the user pick a store code, loaded from the local Lojas table, and save a tax percentage
' for that store. The constructor fills the store combo. The save button first runs
' validarObrigatoriedade and then, only if that passes, inserirImposto. inserirImposto inserts a
' row when the store has none, or updates the existing one after a Yes/No confirmation. The form
' closes after a successful save.
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports System.Text
Imports Util
Imports Util.Conversoes

Public Class Frm_CadastroImposto

    Public Sub New()
        InitializeComponent()

        carregarDadosIniciais()
    End Sub

#Region "Métodos"

    Private Sub carregarDadosIniciais()
        carregarComboLoja()
    End Sub

    Private Sub carregarComboLoja()
        Dim cConexao As SqlConnection
        Dim sComando As String = String.Empty
        Dim adapter As SqlDataAdapter
        Dim dt As New DataTable

        Try
            cConexao = New SqlConnection(Configuracoes.Config.ConexaoDadosLocal)
            sComando = "SELECT [Código Loja] FROM [Lojas]"
            adapter = New SqlDataAdapter(sComando, cConexao)

            ' Fill opens and closes the connection itself, so no explicit Open is needed here.
            adapter.Fill(dt)
            cboLoja.DataSource = dt
            ' Clearing the selection means no store starts chosen, so the user must pick one
            ' before validation passes.
            cboLoja.SelectedIndex = -1

        Catch ex As Exception
            ' On failure the message is reported through ClasseFuncoesGerais and the combo stays
            ' without data.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Collects every failed rule into one message so the user sees all problems at once; returns
    ''' False if any rule failed.
    ''' </summary>
    Private Function validarObrigatoriedade() As Boolean
        Dim mensagem As New StringBuilder

        If String.IsNullOrWhiteSpace(CStr(cboLoja.SelectedValue)) Then
            mensagem.AppendLine("Selecione o código da loja.")
        End If

        If String.IsNullOrWhiteSpace(txtImposto.Text) Then
            mensagem.AppendLine("Informe o valor do imposto.")
        End If

        ' The limit is inclusive: exactly 100 is accepted.
        If CDbl(Converters.FormataDecimal3(txtImposto.Text)) > 100 Then
            mensagem.AppendLine("O valor de imposto não pode ultrapassar os 100%.")
        End If

        If mensagem.Length > 0 Then
            MsgBox(mensagem.ToString, MsgBoxStyle.Exclamation, "Ferramentas.net")
            Return False
        End If

        Return True
    End Function

    Private Sub inserirImposto()
        Dim cConexao As SqlConnection = Nothing
        Dim sComando As String = String.Empty
        Dim adapter As SqlDataAdapter
        Dim dt As New DataTable

        Try
            cConexao = New SqlConnection(Configuracoes.Config.ConexaoDadosLocal)

            sComando = "SELECT [Imposto] FROM [ConfiguracaoImpostoWelsaren] WHERE [CodigoLoja] = @CodigoLoja"
            adapter = New SqlDataAdapter(sComando, cConexao)
            adapter.SelectCommand.Parameters.AddWithValue("@CodigoLoja", cboLoja.SelectedValue)
            adapter.Fill(dt)

            ' An existing row for the store means the value is replaced, but only after the user
            ' confirms with Yes.
            If dt.Rows.Count > 0 Then
                If MsgBox("Deseja alterar o valor de imposto atual de " & dt.Rows(0).Item("Imposto"), MsgBoxStyle.YesNo, "Ferramentas.net") = MsgBoxResult.Yes Then

                    sComando = String.Empty
                    sComando = "UPDATE [ConfiguracaoImpostoWelsaren] SET [Imposto] = @Imposto WHERE [CodigoLoja] = @CodigoLoja"

                    ' Unlike the adapter's Fill, ExecuteNonQuery needs an already open connection.
                    cConexao.Open()
                    Dim sqlCmdCalc As New SqlClient.SqlCommand(sComando, cConexao)
                    ' Math.Round on a Decimal rounds half to even, so 12.345 is stored as 12.34
                    ' and 12.355 as 12.36.
                    sqlCmdCalc.Parameters.AddWithValue("@Imposto", Math.Round(Convert.ToDecimal(Converters.FormataDecimal3(txtImposto.Text)), 2))
                    sqlCmdCalc.Parameters.AddWithValue("@CodigoLoja", cboLoja.SelectedValue)
                    sqlCmdCalc.ExecuteNonQuery()

                Else

                    ' Leaving here still runs the Finally block, so the connection is disposed and
                    ' the form stays open.
                    Exit Sub

                End If

            Else

                sComando = String.Empty
                ' With no column list, the values must match the table's column order: store code
                ' first, then tax.
                sComando = "INSERT INTO [ConfiguracaoImpostoWelsaren] VALUES (@CodigoLoja, @Imposto)"

                cConexao.Open()
                Dim sqlCmdCalc As New SqlClient.SqlCommand(sComando, cConexao)
                sqlCmdCalc.Parameters.AddWithValue("@CodigoLoja", cboLoja.SelectedValue)
                sqlCmdCalc.Parameters.AddWithValue("@Imposto", Math.Round(Convert.ToDecimal(Converters.FormataDecimal3(txtImposto.Text)), 2))
                sqlCmdCalc.ExecuteNonQuery()

            End If

            ' The button the user clicks is ignored; the form closes either way.
            MsgBox("Imposto armazenado com sucesso!", MsgBoxStyle.OkCancel, "Ferramentas.net")
            Me.Close()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            If cConexao IsNot Nothing Then
                cConexao.Dispose()
            End If
        End Try
    End Sub

#End Region

#Region "Eventos"

    Private Sub btnMenuGravar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        ' Nothing is written unless every validation rule passes.
        If Not validarObrigatoriedade() Then
            Exit Sub
        End If

        inserirImposto()
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Me.Close()
    End Sub

#End Region

End Class
