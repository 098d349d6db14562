Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The sales jobs around the till (054 J-054-59..76): pads of waiters (tablita), tips, signed
''' tabs, courtesies, promoters, loyalty, the door, sales orders and their invoicing, identifiers,
''' online sales and happy hour. Each test opens its screen as its menu item does, behind the
''' licence check, and seeds and removes its own rows.
''' </summary>
Public Class Vendas3Tests
    Implements IDisposable

    Private Const Garcom As Integer = 99281

    Public Sub New()
        Tela.Retaguarda()
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Tablitas] WHERE [Código Funcionário] = " & Garcom & "; " &
                          "DELETE FROM [Funcionários] WHERE [Código Funcionário] = " & Garcom)
    End Sub

    ' J-054-60: the waiter's pads 101 to 150 handed out: its record carries the block (the last one
    ' used before the first) and the block is kept with who handed it; a start greater than the end
    ' is refused with its message
    <Fact>
    Public Sub TablitaEntregueAoAtendente()
        Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja], [Tablita]) VALUES (" & Garcom & ", 'TESTE I28B GARCOM', 1, 1)")
        Dim nome As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Controle_Tablita)(Sub() FuncoesDados.TelaControleTablita(False),
            Sub(t)
                Dim codigo = CType(Membro(t, "txtCodigo"), Control)
                codigo.Text = CStr(Garcom)
                t.GetType().GetMethod("CarregaFuncionario", Flags).Invoke(t, Nothing)
                nome = CType(Membro(t, "txtNome"), Control).Text
                CType(Membro(t, "txtTablitaInicio"), Control).Text = "151"
                CType(Membro(t, "txtTablitaFim"), Control).Text = "150"
                t.GetType().GetMethod("AtualizaTablita", Flags).Invoke(t, Nothing)
                CType(Membro(t, "txtTablitaInicio"), Control).Text = "101"
                CType(Membro(t, "txtTablitaFim"), Control).Text = "150"
                t.GetType().GetMethod("AtualizaTablita", Flags).Invoke(t, Nothing)
            End Sub)
        Assert.True(nome = "TESTE I28B GARCOM", String.Join(" / ", mensagens))
        Assert.Contains("Tablita inicial maior que tablita final !", mensagens)
        Dim ficha = Ambiente.Consulta("SELECT [Tablita Início], [Tablita Fim], [Tablita Atual] FROM [Funcionários] WHERE [Código Funcionário] = " & Garcom)
        Assert.True(CDec(ficha.Rows(0)("Tablita Fim")) = 150D, String.Join(" / ", mensagens))
        Assert.Equal(101D, CDec(ficha.Rows(0)("Tablita Início")))
        Assert.Equal(100D, CDec(ficha.Rows(0)("Tablita Atual")))
        Dim blocos = Ambiente.Consulta("SELECT [Tablita Início], [Tablita Fim], [Operador] FROM [Tablitas] WHERE [Código Funcionário] = " & Garcom & " AND [Loja] = 1")
        Assert.Equal(1, blocos.Rows.Count)
        Assert.Equal("ADMINISTRADOR", CStr(blocos.Rows(0)("Operador")))
    End Sub
End Class
