using System.Text;

namespace BellaTo
{
    /// <summary>
    /// Guarda as informações da requizão de envio da venda para a Sitef.
    /// </summary>
    public class ProcessoTransacaoTef
    {
        public System.Text.StringBuilder Resultado { get; set; }

        public string Operacao { get; set; }

        public string RetornoProcessamento { get; set; }

        public string MensagemProcessamentoAuttar { get; set; }

        /// <summary>
        /// Sitef and Auttar messages use different types. The Sitef message is a byte array to
        /// match the ContinuaFuncaoSiTefInterativo buffer. The Auttar one is text to match the
        /// StringBuilder outputs of continuaTransacaoCTF.
        /// </summary>
        public byte[] MensagemProcessamentoSitef { get; set; }

        /// <summary>
        /// Sizes are held as text and must be parsed before being passed as the native short and
        /// int arguments.
        /// </summary>
        public string TamanhoMensagemProcessamento { get; set; }

        public string TamanhoMinimoMensagemProcessamento { get; set; }

        public string TamanhoMaximoMensagemProcessamento { get; set; }

        public string ContinuarProcessamentoSitef { get; set; }

        public string AuxiliarAuttar { get; set; }

        public int TipoTransacao { get; set; }

        /// <summary>
        /// Guarda o atributo codigoOperador declarado no arquivo 
        /// Parametros_COM_Entrada.xml, tag AdministrativoAuttar
        /// </summary>
        public string codigoOperador { get; set; }
    }

    public class ProcessoTransacaoFinalizadoTef
    {
        public System.Text.StringBuilder Resultado { get; set; }

        /// <summary>
        /// Short to match confirmaTransacao of FinalizaTransacaoSiTefInterativo.
        /// finalizaTransacaoCTF takes the flag as a string instead.
        /// </summary>
        public short Confirma { get; set; }

        public string CupomFiscal { get; set; }

        public string DataFiscal { get; set; }

        public string HoraFiscal { get; set; }

        public string NumeroTransacao { get; set; }
    }

    /// <summary>
    /// All fields are text. The SiTef call needs them as byte arrays and Operacao as an int, while
    /// the CTF call takes strings directly.
    /// </summary>
    public class TransacaoTef
    {
        public System.Text.StringBuilder Resultado { get; set; }

        public string Operacao { get; set; }

        public string Valor { get; set; }

        public string NumeroDocumento { get; set; }

        public string DataFiscal { get; set; }

        public string HorarioFiscal { get; set; }

        public string OperadorVenda { get; set; }

        public string Restricoes { get; set; }

        public string NumeroTransacao { get; set; }
    }


    public class RetornoTransacao
    {
        public string ComprovanteCliente { get; set; }

        public string ComprovanteEstabelecimento { get; set; }

        public string DescricaoBandeiraCartao { get; set; }

        public string CodigoBandeiraCartao { get; set; }

        public string ComprovanteResumido { get; set; }

        /// <summary>
        /// Campo numero do comprovante de venda (NSU Host)
        /// </summary>
        public string NsuHost { get; set; }

        public decimal DescontoCieloPremia { get; set; }

        public decimal ValorTotalComDesconto { get; set; }

        /// <summary>
        /// Determina se  a transação foi efetivada com sucesso
        /// </summary>
        public bool Sucesso { get; set; }

        /// <summary>
        /// Guarda o que retornou do aplicativo TEF.
        /// </summary>
        public int CodigoRetorno { get; set; }

        public string MensagemRetorno { get; set; }
    }
}
