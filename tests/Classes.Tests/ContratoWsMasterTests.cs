using System;
using System.Data;
using System.IO;
using System.ServiceModel;
using Xunit;

namespace Classes.Tests
{
    public class ContratoWsMasterTests
    {
        // The central service's contract of the client library (its operations' names,
        // namespace and actions) reaches the service: a query sent to a database comes back with
        // its rows
        [Fact]
        public void ConsultaPeloContratoVoltaComAsLinhas()
        {
            int porta = 28700 + new Random().Next(1000);
            var servico = ConsultasMaster.Servico.Iniciar("http://127.0.0.1:" + porta + "/", "localhost", Path.Combine(Path.GetTempPath(), "emails" + Guid.NewGuid().ToString("N")));
            try
            {
                var fabrica = new ChannelFactory<AtualizaCardapio.Client.ws_master.consultasmasterSoap>(new BasicHttpBinding() { MaxReceivedMessageSize = int.MaxValue },
                    new EndpointAddress("http://127.0.0.1:" + porta + "/consultasmaster.asmx"));
                DataSet ds = fabrica.CreateChannel().RetonaConsultaPeltebex("SELECT [Código Loja] FROM [Lojas] WHERE [Código Loja] = 1", "MISTERCHEFNET");
                Assert.Equal(1, Convert.ToInt32(ds.Tables[0].Rows[0][0]));
                fabrica.Close();
            }
            finally
            {
                servico.Stop();
            }
        }
    }
}
