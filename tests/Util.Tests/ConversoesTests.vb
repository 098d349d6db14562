Imports System.Globalization
Imports System.Threading
Imports Util.Conversoes
Imports Xunit

''' <summary>
''' The literals the callers concatenate into T-SQL, and the fixed-width fields of printed and
''' exported lines, under the Brazilian regional settings the suite is written for.
''' </summary>
Public Class ConversoesTests

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("pt-BR")
    End Sub

    <Fact>
    Public Sub NumeroDigitadoComMilharEVirgulaViraNumeroSql()
        Assert.Equal("1234.56", Converters.crtNumero("1.234,56"))
        Assert.Equal("-12.5", Util.Conversoes.Formata_Numerico_Dados("-12,5"))
        Assert.Equal("1234.56", Util.Numero.banco(Util.Numero.moeda("1234,561")))
        Assert.Equal(1234.56, Converters.CDbl2("1.234,56"))
        Assert.Equal("0.5", Converters.C_numCampo("0,5", True))
        Assert.Equal("123450", Util.Texto.LimparTexto(Util.Texto.FormataPreco("1.234,5")))
    End Sub

    <Fact>
    Public Sub TextoVazioENothingDaoVazioZeroOuNull()
        Assert.Equal("''", Converters.crtTexto(""))
        Assert.Equal("''", Converters.crtTexto(Nothing))
        Assert.Equal("null", Converters.crtTextoNullo(""))
        Assert.Equal("null", Util.Texto.banco(Nothing, 0, True))
        Assert.Equal("0", Converters.crtNumero(Nothing))
        Assert.Equal("null", Converters.crtNumeroNullo(" "))
        Assert.Equal("null", Converters.C_numCampo("", True))
        Assert.Equal(0.0, Converters.CDbl2(Nothing))
        Assert.Equal("0", Converters.C_boolCampo(DBNull.Value))
        Assert.Equal("null", Converters.crtData(Nothing))
    End Sub

    <Fact>
    Public Sub AspasDoTextoNaoQuebramOSql()
        Assert.Equal("'DAVILA E FILHOS'", Converters.crtTexto("D'Avila e ""Filhos"""))
        Assert.Equal("'ana@x.com'", Converters.Formata_Texto_Dados_Minusculo("Ana@X.com"))
        Assert.Equal("'Senha'", Util.Texto.banco("Sen'ha", 3, False))
        Assert.Equal("'TEF'", "tef".banco(0))
    End Sub

    <Fact>
    Public Sub DataComoOSqlServerLe()
        Assert.Equal("'2024-3-5'", Converters.crtData("05/03/2024"))
        Assert.Equal("'2024-03-05 14:07:09'", Converters.crtdtHora("05/03/2024 14:07:09"))
        Assert.Equal("'2024-03-05 14:07:09'", Util.Data.banco("05/03/2024 14:07:09", True))
        Assert.Equal("'2024-3-5'", Converters.crtOptionalData("05/03/2024 00:00:00"))
        Assert.Equal("'2024-03-05 14:07:09'", Converters.crtOptionalData("05/03/2024 14:07:09"))
        Assert.Equal("null", Converters.crtData("31/12/1899"))
        Assert.Equal("null", Converters.C_dateCampo("abc"))
        Assert.Equal("05/03/2024", Converters.CDate2("2024-03-05"))
        Assert.Equal("2024-03-05", Util.Data.formato("05/03/2024 14:07:09", False, True, False))
    End Sub

    <Fact>
    Public Sub TamanhoFixoCompletaECorta()
        Assert.Equal("ABC   ", Converters.crtTextoFixo("ABC", 6, 1))
        Assert.Equal(" ABC  ", Converters.crtTextoFixo("ABC", 6, 2))
        Assert.Equal("   ABC", Converters.Formata_Texto_Fixo("ABC", 6, 3))
        Assert.Equal("ABCDE", Converters.C_fixoCampo("ABCDEFGH", 5, 3))
        Assert.Equal("    ", Util.Texto.fixo(Nothing, 4, 1))
        Assert.Equal("03", Converters.Formata_Numero_Fixo("3", 2, 0))
        Assert.Equal("18,00", Converters.crtNumeroFixo("18", 2, 2))
        Assert.Equal("001", Util.Numero.fixo("1", 3, False))
        Assert.Equal("345", Util.Numero.fixo("12345", 3, True))
    End Sub

End Class
