using RenroNex.Util;
using Xunit;

namespace RenroNex.Tests
{
    public class ValidacaoDadosTests
    {
        // CPF and CNPJ by their check digits
        [Fact]
        public void CpfECnpjSaoConferidosPelosDigitos()
        {
            Assert.True(ValidacaoDados.ValidarCPFCNPJ("111.444.777-35"));
            Assert.False(ValidacaoDados.ValidarCPFCNPJ("111.444.777-36"));
            Assert.True(ValidacaoDados.ValidarCPFCNPJ("11.222.333/0001-81"));
            Assert.False(ValidacaoDados.ValidarCPFCNPJ("11.222.333/0001-80"));
            Assert.False(ValidacaoDados.ValidarCPFCNPJ("1234"));
        }

        // E-mail and vehicle plate
        [Fact]
        public void EmailEPlacaSeguemSeusPadroes()
        {
            Assert.True(ValidacaoDados.ValidarEmail("ana.souza@loja.com.br"));
            Assert.False(ValidacaoDados.ValidarEmail("ana@loja"));
            Assert.True(ValidacaoDados.ValidarPlacaVeiculo("ABC1234"));
            Assert.False(ValidacaoDados.ValidarPlacaVeiculo("AB-123"));
        }
    }
}
