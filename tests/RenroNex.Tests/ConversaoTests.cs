using System;
using System.Globalization;
using System.Threading;
using RenroNex.Converter;
using RenroNex.Extensions;
using Xunit;

namespace RenroNex.Tests
{
    public class ConversaoTests : IDisposable
    {
        private readonly CultureInfo _cultura = Thread.CurrentThread.CurrentCulture;

        public ConversaoTests()
        {
            Thread.CurrentThread.CurrentCulture = new CultureInfo("pt-BR");
        }

        public void Dispose()
        {
            Thread.CurrentThread.CurrentCulture = _cultura;
        }

        // The conversion extensions (ConverterExtensionsMethods) on database and typed values
        [Fact]
        public void ValoresDoBancoETextoSaoConvertidosComSeusPadroes()
        {
            Assert.Equal(12.34m, ((object)"12,34").ToDecimal());
            Assert.Equal(0m, DBNull.Value.ToDecimal());
            Assert.True(((object)"1").ToBoolean());
            Assert.True("TRUE".ToBoolean());
            Assert.False(DBNull.Value.ToBoolean());
            Assert.Equal(new DateTime(1900, 1, 1), ((object)null).ToDateTime());
            Assert.Equal(new DateTime(1900, 1, 1), DBNull.Value.ToDateTime());
            Assert.Equal(new DateTime(2020, 12, 31), "31/12/2020".ToDateTime());
        }

        [Fact]
        public void TextoQueNaoConverteLancaEmVezDeVirarPadrao()
        {
            Assert.Throws<Exception>(() => "sim".ToBoolean());
            Assert.Throws<Exception>(() => ((object)"abc").ToDecimal());
            Assert.Throws<Exception>(() => "12x".ToInt32());
        }

        [Fact]
        public void CasasDecimaisSaoCortadasSemArredondar()
        {
            Assert.Equal(12.34m, 12.349m.Truncar(2));
            Assert.Equal(5m, 5m.Truncar(2));
            Assert.Equal("2,78", "2.789".FormataCasasDecimais(2));
            Assert.Equal("2", "2,9".FormataCasasDecimais(0));
            Assert.Equal("", " ".FormataCasasDecimaisOpcional(2));
        }

        [Fact]
        public void CamposSpedSaoFormatadosPorTipo()
        {
            Assert.Equal("000042", "42".SetPadraoSped(TipoDadoEFD.Numerico, 6, 0, true));
            Assert.Equal("1,50", "1,509".SetPadraoSped(TipoDadoEFD.Numerico, 6, 2, true));
            Assert.Equal("", "".SetPadraoSped(TipoDadoEFD.Numerico, 6, 2, false));
            Assert.Equal("1", "true".SetPadraoSped(TipoDadoEFD.Booleano, 1, 0, true));
            Assert.Equal("31122020", "31/12/2020".SetPadraoSped(TipoDadoEFD.Data, 8, 0, true));
            Assert.Throws<ArgumentException>(() => "31/13/2020".SetPadraoSped(TipoDadoEFD.Data, 8, 0, true));
        }
    }
}
