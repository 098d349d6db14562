Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Sales (J-054-46..57): the sales selector, behind the licence check of a plain back office.
''' </summary>
Public Class Vendas4Tests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        ComCLS.FrmVenda = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Licenca_MesaNFD = False
        Config.msMODO_SISTEMA = ModoSistema.Retaguarda
        ComCLS.FrmVenda = Nothing
        Tela.Fim()
    End Sub

    ' J-054-46: Vendas ▸ Seletor de Vendas (the selector as the menu item opens it) lists the
    ' screens the licence holds; in PDV mode a screen the licence lacks is refused with its message
    ' and none opens
    <Fact>
    Public Sub SeletorListaTelasERecusaSemLicenca()
        Licenca_MesaNFD = True
        Dim telas As New List(Of String)
        Dim mensagens = Tela.Abre(Of FRM_Seletor_Tela_Vendas)(Sub() FuncoesDados.TelaSeletorVenda(False, Nothing, False, Nothing),
            Sub(t)
                telas.AddRange(CType(Membro(t, "lstFuncao"), ListView).Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                Config.msMODO_SISTEMA = ModoSistema.PDV
                Assert.False(t.TelaVerificaEscolhida("Balcão", True, Nothing))
            End Sub)
        Assert.Contains("Mesa", telas)
        Assert.DoesNotContain("Balcão", telas)
        Assert.Contains("Sua licença de uso não possui o módulo Balcão habilitado !", mensagens)
        Assert.Equal("", ComCLS.FrmVenda)
    End Sub

End Class
