Imports System.IO
Imports Xunit

''' <summary>
''' The library's SAT CF-e (CupomFiscalSAT) on the SAT device stand-in, as the delivery screen
''' issues it for a paid order and the coupon list cancels it.
''' </summary>
Public Class CupomSatTests
    Implements IDisposable

    Private ReadOnly satAntes As ElroTor.ConfiguracaoSat
    Private lojaAntes As DataRow

    Public Sub New()
        Tela.Retaguarda()
        satAntes = Config.ConfiguracoesSat
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Config.ConfiguracoesSat = satAntes
        Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = 7012; DELETE FROM [Estoque] WHERE [Código Produto] = 70120")
        If lojaAntes IsNot Nothing Then Ambiente.Consulta("UPDATE [Lojas] SET [CNPJ] = " & Texto(lojaAntes(0)) & ", [Inscrição Estadual] = " & Texto(lojaAntes(1)) & ", [CRT] = " & Texto(lojaAntes(2)) & " WHERE [Código Loja] = 1")
        Tela.Fim()
    End Sub

    ' An order of two cans paid in cash issued as a CF-e (EmitirCFe: the sale's XML sent
    ' to the SAT, authorised, its file kept) and then cancelled (CancelarUltimoCFe)
    <Fact>
    Public Sub CFeEmitidoECancelado()
        Dim sat As New ElroTor.ConfiguracaoSat With {.CodigoAtivacao = "12345678", .StringConexao = Config.ConexaoDados, .CaminhoBackupExtratos = "SAT/Backup/", .CaminhoRetorno = "SAT/Retorno/", .VersaoLayout = "0.07"}
        sat.Modelo.NomeDLL = "C:\SAT\SAT.dll"
        Directory.CreateDirectory("SAT/Retorno")
        Call New ElroTor.SatGenerico(sat.Modelo.NomeDLL).AtivarSAT(New ElroTor.Ativacao With {.NumeroSessao = "999998", .CodigoAtivacao = sat.CodigoAtivacao, .CnpjContribuinte = "11222333000181", .SubComando = 1, .UF = 35})
        Config.ConfiguracoesSat = sat
        ' store 1 under the normal regime, with the CNPJ the SAT was activated for, and its product's taxes
        lojaAntes = Ambiente.Consulta("SELECT [CNPJ], [Inscrição Estadual], [CRT] FROM [Lojas] WHERE [Código Loja] = 1").Rows(0)
        Ambiente.Consulta("UPDATE [Lojas] SET [CNPJ] = '11222333000181', [Inscrição Estadual] = '111111111111', [CRT] = 3 WHERE [Código Loja] = 1; DELETE FROM [Estoque] WHERE [Código Produto] = 70120; " &
                          "INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Unidade], [Imposto], [Tributo], [CFOP_Venda], [CST], [CST_CSOSN_Venda], [CSOSN], [CST_PIS], [PIS], [PIS_Tipo_Calculo], [CST_COFINS], [COFINS], [COFINS_TIPO_CALCULO], [COD_NCM]) " &
                          "VALUES (70120, 1, 'REFRIGERANTE LATA', 'UN', 18, 'T', 5102, '00', '000', 0, '01', 1.65, 'PERCENTUAL', '01', 7.6, 'PERCENTUAL', 22021000); " &
                          "DELETE FROM [Movimentação] WHERE [Mesa] = 7012; INSERT INTO [Movimentação] ([Mesa], [Código Produto], [Nome Produto], [Preço Original], [Preço], [Quantidade], [Contador Inteiros], [1/3], [Data/Hora]) " &
                          "VALUES (7012, 70120, 'REFRIGERANTE LATA', 5, 5, 2, 1, 0, GETDATE())")
        Dim emissao As New EmissaoCFe With {.ValorDinheiro = "10", .ValorCheque = "0", .ValorTicket = "0", .ValorContraVale = "0", .ValorAssinada = "0", .ValorCortesia = "0",
                                            .TaxaEntrega = "0", .DescontoSubtotal = "0", .GuidVendaGravar = Guid.NewGuid().ToString(),
                                            .Itens = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Pagamento_Seleciona_Produtos 7012, 1, 1").Tables(0)}
        Dim emitido = New CupomFiscalSAT(ComCLS).EmitirCFe(emissao)
        Assert.True(emitido.Sucesso)
        Assert.True(File.Exists("SAT/Retorno/AD" & emitido.ChaveCFe & ".xml"))
        Dim cancelado = New CupomFiscalSAT(ComCLS).CancelarUltimoCFe(emitido.ChaveCFe)
        Assert.True(File.Exists("SAT/Retorno/ADC" & cancelado & ".xml"))
    End Sub

    Private Shared Function Texto(ByVal valor As Object) As String
        If IsDBNull(valor) Then Return "NULL"
        Return "'" & CStr(valor).Replace("'", "''") & "'"
    End Function

End Class
