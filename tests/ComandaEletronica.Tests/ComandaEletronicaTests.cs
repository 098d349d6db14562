using System.Collections.Generic;
using System.IO;
using System.Runtime.Serialization.Json;
using System.Text;
using ComandaEletronica.DTO;
using Xunit;

namespace ComandaEletronica.Tests
{
    public class ComandaEletronicaTests
    {
        // The employees' load file of the order pad in its DTO shape, to JSON and back
        [Fact]
        public void CargaDeFuncionariosDoColetorViraJsonEVolta()
        {
            // como o Administrador de Comandas grava a carga: a lista inteira pelo serializador do seu tipo
            var lista = new List<FuncionarioDTO>
            {
                new FuncionarioDTO { CodigoFuncionario = 5, NomeFuncionario = "Ana", Senha = "123", Permissoes = new PermissoesDTO { lancamento = "true" } }
            };
            var serializador = new DataContractJsonSerializer(lista.GetType());
            var fluxo = new MemoryStream();
            serializador.WriteObject(fluxo, lista);

            string json = Encoding.UTF8.GetString(fluxo.ToArray());
            Assert.Contains("\"NomeFuncionario\":\"Ana\"", json);
            Assert.Contains("\"lancamento\":\"true\"", json);
            fluxo.Position = 0;
            var lida = (List<FuncionarioDTO>)serializador.ReadObject(fluxo);
            Assert.Equal(5, lida[0].CodigoFuncionario);
            Assert.Equal("false", lida[0].Permissoes.fechamento);
        }
    }
}
