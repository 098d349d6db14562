Imports System.Drawing
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The sales sectors register (FRM_Cadastro_Setores_Venda): a sector of a sales screen, with its
''' colour, is stored active and listed.
''' </summary>
Public Class SetoresVendaTests

    Public Sub New()
        Tela.Prepara()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [SetoresVenda] WHERE [IDTIPOTELA] = 716; DELETE FROM [Funcionarios Cadastro Telas] WHERE [TELA] = 'MESA - VARANDA 716'")
    End Sub

    <Fact>
    Public Sub SetorDeVendaCadastradoAtivo()
        Limpa()
        Using f As New FRM_Cadastro_Setores_Venda
            f.Show()
            ' menu Novo
            Tela.Chama(f, "btnMenuNovo_ItemClick", f, Nothing)
            CType(Tela.Campo(f, "txtIdSetor"), Control).Text = "716"
            CType(Tela.Campo(f, "txtNomeSetor"), Control).Text = "VARANDA 716"
            CType(Tela.Campo(f, "cboTela"), DevExpress.XtraEditors.ComboBoxEdit).Text = "MESA"
            CType(Tela.Campo(f, "cboSelecionaCor"), DevExpress.XtraEditors.ColorEdit).Color = Color.FromArgb(7, 1, 6)
            Dim mensagens = Tela.Respondendo("Yes", Sub() CType(Tela.Campo(f, "btnGravarSetor"), DevExpress.XtraEditors.SimpleButton).PerformClick())
            Dim linhas = Ambiente.Consulta("SELECT [Setor], [Tela], [CorTela], [Ativo] FROM [SetoresVenda] WHERE [IDTIPOTELA] = 716")
            Assert.True(linhas.Rows.Count = 1, String.Join(" / ", mensagens))
            Assert.Equal("VARANDA 716", linhas.Rows(0)("Setor"))
            Assert.Equal("7;1;6", linhas.Rows(0)("CorTela"))
            Assert.True(CBool(linhas.Rows(0)("Ativo")))
        End Using
        Limpa()
    End Sub

End Class
