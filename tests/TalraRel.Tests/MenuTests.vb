Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The main window's menu items that stopped before their screen on the schema (a procedure
''' missing or called with other parameters, a column, the admin operator's rights) or on a keypad
''' nothing made: each is clicked in the main window's menu, behind the licence check, and its
''' screen comes up with no message.
''' </summary>
Public Class MenuTests
    Implements IDisposable

    ' operator 1's password and the licensed store count as the tests found them
    Private ReadOnly senha As Object
    Private ReadOnly lojasLicenca As Integer

    Public Sub New()
        Tela.Retaguarda()
        lojasLicenca = Licenca_Multilojas_QTDE
        ' a passed check on a one-store licence
        Licenca_Multilojas_QTDE = 1
        senha = Ambiente.Consulta("SELECT [Senha] FROM [Funcionários] WHERE [Código Funcionário] = 1").Rows(0)(0)
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = '" & ComSEG.CriptografaMisterChef("4321", True) & "' WHERE [Código Funcionário] = 1")
        Limpa()
        ' the cash book opens on a financial account of the store, which the user registers first
        Ambiente.Consulta("INSERT INTO [Contas Financeiras] ([Código Conta], [Nome Conta], [Loja], [Conta Caixa]) VALUES (926001, 'CAIXA TESTE MENU', 1, 1)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Ambiente.Consulta("UPDATE [Funcionários] SET [Senha] = " & If(IsDBNull(senha), "NULL", "'" & CStr(senha).Replace("'", "''") & "'") & " WHERE [Código Funcionário] = 1")
        Licenca_Multilojas_QTDE = lojasLicenca
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Contas Financeiras] WHERE [Código Conta] = 926001")
    End Sub

    <Theory>
    <InlineData("Cadastros|Cartões de Crédito", "FRM_Cadastro_Cartoes_Credito")>
    <InlineData("Cadastros|Contas a Pagar", "FRM_Cadastro_Contas_Pagar")>
    <InlineData("Cadastros|Contas Financeiras", "FRM_Cadastro_Contas_Financeiras")>
    <InlineData("Cadastros|Dados de Redução Z", "FRM_Cadastro_Ultima_Z")>
    <InlineData("Cadastros|Estoque Auxiliar", "FRM_Cadastro_Estoque")>
    <InlineData("Cadastros|Funcionários", "FRM_Cadastro_Funcionarios")>
    <InlineData("Cadastros|Integração Pedidos Online", "FRM_Cadastro_Integracao_PedidosOnline")>
    <InlineData("Cadastros|Lojas|Lojas", "FRM_Cadastro_Lojas")>
    <InlineData("Cadastros|Produtos|Produtos", "FRM_Cadastro_Produtos_Servicos")>
    <InlineData("Cadastros|Produtos|Combo", "FRM_Cadastro_Combo")>
    <InlineData("Cadastros|Produtos|Grupos e Subgrupos", "FRM_Cadastro_Grupo_Subgrupo")>
    <InlineData("Cadastros|Terminais x Estoque", "FRM_Cadastro_Estoque_Terminais")>
    <InlineData("Cadastros|Tickets", "FRM_Cadastro_Tickets")>
    <InlineData("Vendas|Visualiza Cupons", "FRM_Visualiza_Cupons")>
    <InlineData("Vendas|Mapa de Vendas", "FRM_Vendas_Mapa_Mesas")>
    <InlineData("Vendas|Visualiza Produtos Vendidos nos Caixas", "FRM_Visualiza_Produtos_Vendidos")>
    <InlineData("Relatorios|Graficos", "Frm_Grafico_Geral")>
    <InlineData("Financeiro|Calendario de Contas a Pagar", "FRM_Calendario_Contas")>
    <InlineData("Financeiro|Calendario de Recebimentos", "FRM_Calendario_Recebimento")>
    <InlineData("Financeiro|Conciliação de Caixa", "FRM_Conciliacoes_Pendentes")>
    <InlineData("Financeiro|Livro Caixa", "FRM_Cadastro_Livro_Caixa")>
    <InlineData("Manutenção|Configurações|Lojas", "FRM_Lista_de_Itens_Cadastrados")>
    <InlineData("Manutenção|Liberar Mesa e Cartao Travado", "FRM_Teclado_Input_Padrao")>
    Public Sub ItemDoMenuAbreATela(ByVal caminho As String, ByVal formulario As String)
        Dim principal = JanelaPrincipal()
        ' the operator's password, where the item asks for it: code, Enter, password, Enter
        Dim senhas As New Timer With {.Interval = 200}
        AddHandler senhas.Tick, Sub()
                                    For Each f In Application.OpenForms.OfType(Of FRM_Senha)().Where(Function(x) x.Visible).ToList()
                                        For Each digitado In {"1", "4321"}
                                            Tela.Digita(f, digitado)
                                        Next
                                    Next
                                End Sub
        Try
            senhas.Start()
            Dim tipo = GetType(FRM_Abertura_Principal).Assembly.GetTypes().Single(Function(t) t.Name = formulario)
            Dim abrir As Action = Sub() ItemDoMenu(principal, caminho).PerformClick()
            Dim nada As Action(Of Form) = Sub(f)
                                          End Sub
            Dim mensagens As List(Of String)
            Try
                mensagens = CType(GetType(Tela).GetMethod("Abre").MakeGenericMethod(tipo).Invoke(Nothing, {abrir, nada}), List(Of String))
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            End Try
            Assert.Empty(mensagens)
        Finally
            senhas.Dispose()
            ' its seat check timer would tick on in later tests' message loops
            CType(Tela.Membro(principal, "Timer1"), Timer).Dispose()
            principal.Dispose()
        End Try
    End Sub

    ''' <summary>The main window as its constructor leaves it after the licence check (as InicioTests opens it).</summary>
    Private Shared Function JanelaPrincipal() As FRM_Abertura_Principal
        Dim principal = CType(FormatterServices.GetUninitializedObject(GetType(FRM_Abertura_Principal)), FRM_Abertura_Principal)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(principal, Nothing)
        GetType(FRM_Abertura_Principal).GetProperty("menu1", Tela.Flags).SetValue(principal, New MenuPAF.TaldaviaMenuFiscal)
        GetType(FRM_Abertura_Principal).GetMethod("InitializeComponent", Tela.Flags).Invoke(principal, Nothing)
        principal.Show()
        GetType(FRM_Abertura_Principal).GetMethod("FRM_Abertura_Principal_Load", Tela.Flags).Invoke(principal, {principal, EventArgs.Empty})
        Return principal
    End Function

    ''' <summary>The item at the menu path (captions split by |), each submenu opened as the user opens it.</summary>
    Private Shared Function ItemDoMenu(ByVal principal As Form, ByVal caminho As String) As ToolStripItem
        Dim itens = Controles(principal).OfType(Of MenuStrip)().First(Function(m) m.Visible).Items
        Dim item As ToolStripItem = Nothing
        For Each parte In caminho.Split("|"c)
            item = itens.Cast(Of ToolStripItem)().Single(Function(i) i.Available AndAlso i.Text.Replace("&", "") = parte)
            Assert.True(item.Enabled, parte & " is disabled")
            Dim submenu = TryCast(item, ToolStripMenuItem)
            If submenu IsNot Nothing AndAlso submenu.HasDropDownItems Then
                submenu.ShowDropDown()
                itens = submenu.DropDownItems
            End If
        Next
        Return item
    End Function

    Private Shared Function Controles(ByVal pai As Control) As IEnumerable(Of Control)
        Return pai.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Controles(c)))
    End Function

End Class
