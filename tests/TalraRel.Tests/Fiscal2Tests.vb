Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The fiscal jobs that rest on the procedures of database/MISTERCHEFNET.Fiscal2.sql: the manual
''' invoice pad's numbers (the note identification screen) and a note type's CFOP link removed on
''' its screen, behind the licence check, on rows the test seeds.
''' </summary>
Public Class Fiscal2Tests
    Implements IDisposable

    Public Sub New()
        Tela.Retaguarda()
        Config.CaixaNumero = "9"
        Limpa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpa()
        Config.CaixaNumero = "1"
        Tela.Fim()
    End Sub

    Private Shared Sub Limpa()
        Ambiente.Consulta("DELETE FROM [Nº BNF Atual]")
        Ambiente.Consulta("DELETE FROM [TIPONF_CFOP] WHERE [CodigoTipoNota] = 99126")
        Ambiente.Consulta("DELETE FROM [TipoNota] WHERE [Codigo] = 99126")
    End Sub

    ' the pad's number: the screen shows the one after the last used and holds it for this register
    ' (another register is refused it); confirming takes it and frees the pad
    <Fact>
    Public Sub BlocoNotasNumeracaoSequencial()
        Config.Config_Geral_Numero_Fim_BNF = "41"
        Config.Config_Geral_Serie_BNF = "D"
        Config.Config_Geral_Subserie_BNF = "1"
        ComCLS.NumeroBNF = ""
        Ambiente.Consulta("Execute BNF_AtualizaUltimoUtilizado 40")
        Dim mostrado As String = ""
        Dim mensagens = Tela.Abre(Of FRM_Nota_Fiscal_Identificacao)(
            Sub() FuncoesDados.TelaNotaFiscalNumero(False),
            Sub(t)
                mostrado = CType(Tela.Membro(t, "txtNumeroBNF"), Control).Text
                Dim preso = Ambiente.Consulta("SELECT [Bloqueado], [Nº Caixa] FROM [Nº BNF Atual] WHERE [Nº BNF Atual] = 40")
                Assert.True(CBool(preso.Rows(0)(0)))
                Assert.Equal(9, CInt(preso.Rows(0)(1)))
                Assert.True(CBool(Ambiente.Consulta("Execute BNF_Captura_Proximo_Numero 8").Rows(0)("Bloqueado")))
                Tela.Clica(t, "btnMenuOk")
            End Sub)
        Assert.Equal("41", mostrado)
        Assert.Equal("41", ComCLS.NumeroBNF)
        Assert.Equal("D", ComCLS.SerieBNF)
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [Nº BNF Atual] WHERE [Bloqueado] = 1").Rows.Count)
        Assert.Equal(41L, CLng(Ambiente.Consulta("SELECT MAX([Nº BNF Atual]) FROM [Nº BNF Atual]").Rows(0)(0)))
    End Sub

    ' the note type's CFOP link removed on its screen (its delete, which no item of the tool bar
    ' reaches) leaves the other types' links
    <Fact>
    Public Sub TipoNotaCfopExcluido()
        Ambiente.Consulta("INSERT INTO [TipoNota] ([Codigo], [Descricao], [Saida]) VALUES (99126, 'TESTE I26G REMESSA', 1)")
        Ambiente.Consulta("INSERT INTO [TIPONF_CFOP] ([CodigoTipoNota], [ID_TIPO_NOTA], [NATUREZA_OPERACAO]) VALUES (99126, 99126, 'TESTE I26G')")
        Dim outros = Ambiente.Consulta("SELECT * FROM [TIPONF_CFOP] WHERE ISNULL([CodigoTipoNota], 0) <> 99126").Rows.Count
        Dim excluiu As Boolean
        Dim mensagens = Tela.Abre(Of FRM_Cadastro_Tipo_Nota_CFOP)(
            Sub() FuncoesDados.TelaCadastroTipoNotaCFOP(False, False),
            Sub(t)
                Dim tipos = CType(Tela.Membro(t, "cBoxTipoNota"), ComboBox)
                tipos.SelectedIndex = Enumerable.Range(0, tipos.Items.Count).First(Function(i) Convert.ToString(Tela.Membro(tipos.Items(i), "DisplayMember")) = "99126 - TESTE I26G REMESSA")
                Application.DoEvents()
                excluiu = CBool(GetType(FRM_Cadastro_Tipo_Nota_CFOP).GetMethod("BotaoExcluir", Tela.Flags).Invoke(t, Nothing))
            End Sub)
        Assert.True(excluiu, String.Join(" / ", mensagens))
        Assert.Equal(0, Ambiente.Consulta("SELECT * FROM [TIPONF_CFOP] WHERE [CodigoTipoNota] = 99126").Rows.Count)
        Assert.Equal(outros, Ambiente.Consulta("SELECT * FROM [TIPONF_CFOP] WHERE ISNULL([CodigoTipoNota], 0) <> 99126").Rows.Count)
    End Sub
End Class
