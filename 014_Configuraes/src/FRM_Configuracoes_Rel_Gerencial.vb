Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' Relatórios gerenciais (Alagoas): quais relatórios o ECF emite como gerenciais, um marcador por
''' relatório, lidos e gravados na tabela de configuração (Config.fldMDBConfigRelGeren) por
''' claRelGerencial.
''' </summary>
Public Class FRM_Configuracoes_Rel_Gerencial
    Inherits System.Windows.Forms.Form

    ' Propriedade de claRelGerencialProperty e o texto do marcador
    Private ReadOnly Relatorios(,) As String = {
        {"RegVenda", "Registro de Venda"}, {"MesasAberto", "Mesas em Aberto"}, {"TransfMesa", "Transferência de Mesa"},
        {"ConfMesa", "Conferência de Mesa"}, {"IdentPAF", "Identificação do PAF-ECF"}, {"FechCaixa", "Fechamento de Caixa"},
        {"ContraVale", "Contra Vale"}, {"ContaAssinada", "Conta Assinada"}, {"CredAssinada", "Crédito Assinado"},
        {"MeiosPagto", "Meios de Pagamento"}, {"CompPagto", "Comprovante de Pagamento"}, {"DocsEmergen", "Documentos de Emergência"},
        {"AdmTef", "Administrativo TEF"}, {"Cancelamentos", "Cancelamentos"}, {"Gerenciais", "Gerenciais"},
        {"Informativos", "Informativos"}, {"Producao", "Produção"}, {"ConfClien", "Conferência do Cliente"},
        {"PedidoVenda", "Pedido de Venda"}}

    Private chkRelatorios As New List(Of CheckBox)
    Friend WithEvents btnGravar As Button
    Friend WithEvents btnFechar As Button
    Private cRelGerencial As New claRelGerencial

    Public Sub New()
        Me.Text = "Relatórios Gerenciais"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(460, 300)
        For i As Integer = 0 To Relatorios.GetUpperBound(0)
            Dim chk As New CheckBox
            chk.Name = "chk" & Relatorios(i, 0)
            chk.Text = Relatorios(i, 1)
            chk.AutoSize = True
            chk.Location = New Point(12 + (i Mod 2) * 220, 12 + (i \ 2) * 24)
            chkRelatorios.Add(chk)
            Me.Controls.Add(chk)
        Next
        btnGravar = New Button With {.Text = "Gravar", .Location = New Point(270, 262), .Size = New Size(85, 26)}
        btnFechar = New Button With {.Text = "Fechar", .Location = New Point(362, 262), .Size = New Size(85, 26)}
        Me.Controls.Add(btnGravar)
        Me.Controls.Add(btnFechar)
    End Sub

    Private Sub FRM_Configuracoes_Rel_Gerencial_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dados As claRelGerencialProperty = cRelGerencial.GetDados()
            If dados IsNot Nothing Then
                For i As Integer = 0 To Relatorios.GetUpperBound(0)
                    chkRelatorios(i).Checked = CallByName(dados, Relatorios(i, 0), CallType.Get)
                Next
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        Try
            Dim dados As New claRelGerencialProperty
            For i As Integer = 0 To Relatorios.GetUpperBound(0)
                CallByName(dados, Relatorios(i, 0), CallType.Let, chkRelatorios(i).Checked)
            Next
            If cRelGerencial.GravaDados(dados) Then
                MsgBox("Configurações alteradas com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
                Me.Close()
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

End Class
