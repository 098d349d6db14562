Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The registers of the Cadastros menu (J-054-7..27, 37..42), each opened as its menu item opens
''' it, behind the licence check, on rows the test seeds.
''' </summary>
Public Class CadastrosTests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Bairros] WHERE [Bairro] LIKE 'TESTE I27%'")
    End Sub

    ' J-054-7 Cadastros ▸ Bairros: F3 starts a new neighbourhood, F3 again saves it with its store
    ' and operator, and it shows in the list
    <Fact>
    Public Sub BairroNovoGravado()
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Bairros)(
            Sub() FuncoesDados.TelaCadastroBairros(False, False),
            Sub(t)
                ' an empty list opens in insert mode already
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtBairro"), Control).Text = "TESTE I27 CENTRO"
                CType(Tela.Membro(t, "cbNomeLojaAtendente"), ComboBox).SelectedValue = 1
                Tela.Clica(t, "btnMenuNovo")
                Dim grade = CType(Tela.Membro(t, "GridView2"), DevExpress.XtraGrid.Views.Grid.GridView)
                Assert.Contains("TESTE I27 CENTRO", Enumerable.Range(0, grade.DataRowCount).Select(Function(i) CStr(grade.GetRowCellValue(i, "Bairro"))))
            End Sub)
        Assert.Equal({"Deseja cadastrar mais fichas?"}, mensagens)
        Dim linha = Ambiente.Consulta("SELECT [Código Loja], [Operador] FROM [Bairros] WHERE [Bairro] = 'TESTE I27 CENTRO'")
        Assert.Equal(1, linha.Rows.Count)
        Assert.Equal(1, CInt(linha.Rows(0)(0)))
        Assert.Equal("ADMINISTRADOR", CStr(linha.Rows(0)(1)))
    End Sub

    ' J-054-18 Cadastros ▸ Fornecedores: a new supplier without a name is not saved; the screen says why
    <Fact>
    Public Sub FornecedorSemNomeRecusado()
        Dim antes = CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Fornecedores]").Rows(0)(0))
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Fornecedor)(
            Sub() FuncoesDados.TelaCadastroFornecedor(False, False),
            Sub(t)
                If Not CBool(Tela.Membro(t, "VariavelGravacao")) Then Tela.Clica(t, "btnMenuNovo")
                CType(Tela.Membro(t, "txtNomeFornecedor"), Control).Text = "  "
                Tela.Clica(t, "btnMenuNovo")
                Assert.True(CBool(Tela.Membro(t, "VariavelGravacao")))
            End Sub)
        Assert.Equal({"Formato inválido: Nome em branco!"}, mensagens)
        Assert.Equal(antes, CInt(Ambiente.Consulta("SELECT COUNT(*) FROM [Fornecedores]").Rows(0)(0)))
    End Sub

End Class
