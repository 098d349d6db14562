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
        ComCLS.CodigoDesconto = ""
        ComCLS.DescontoNormal = 0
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

    ' J-054-53: the standard discount (X1) the sale screens apply: 10 % of a 25,00 sale gives
    ' 2,50; with no reason the screen refuses with its message, with one it hands the amount back
    <Fact>
    Public Sub DescontoPadraoValidado()
        ComCLS.CodigoDesconto = "X1"
        Dim aceito As Boolean
        Dim reais As String = ""
        ' the OK button, as the operator taps it
        Dim ok = Sub(t As FRM_Desconto)
                     t.GetType().GetMethod("sbtOk_Click", Flags).Invoke(t, {Membro(t, "sbtOk"), EventArgs.Empty})
                     Application.DoEvents()
                 End Sub
        Dim mensagens = Tela.Abre(Of FRM_Desconto)(Sub() aceito = FuncoesDados.ValidaTipoDesconto("928", "25,00"),
            Sub(t)
                CType(Membro(t, "txtPorcentagem"), Control).Text = "10"
                reais = CType(Membro(t, "txtReais"), Control).Text
                ok(t)
                Assert.True(t.Visible)
                CType(Membro(t, "txtMotivo"), Control).Text = "TESTE CLIENTE"
                ok(t)
            End Sub)
        Assert.Equal("2,50", reais)
        Assert.Equal({"Coloque um motivo para esse desconto !"}, mensagens)
        Assert.True(aceito)
        Assert.Equal(2.5D, CDec(ComCLS.DescontoNormal))
        Assert.Equal("TESTE CLIENTE", ComCLS.ExpliqueDesconto)
    End Sub

End Class
