/*
 * Declares P/Invoke entry points into three native libraries: user32 to block input,
 * CliSiTef32I.dll for configure, start, continue and finalize transaction calls plus direct pin
 * pad and card reads, and CTFClient.dll for a second set of init, start, continue and finalize
 * calls. Every member is a static extern with no managed logic, so return codes and buffers reach
 * callers untranslated. CliSiTef32I calls exchange text as byte arrays the caller encodes, and
 * CTFClient calls use ANSI strings and StringBuilder output buffers.
 */
using System.Text;
using System.Runtime.InteropServices;

namespace BellaTo
{
    public class DeclaracoesTef
    {
        /// <summary>
        /// Win32 BlockInput exposed under the name KeyBloqueado: true blocks keyboard and mouse
        /// input, false unblocks it, and a nonzero result means success.
        /// </summary>
        [DllImport("user32.dll", CharSet = CharSet.Auto, SetLastError = true, EntryPoint = "BlockInput")]
        public static extern int KeyBloqueado(bool blk);

        /// <summary>
        /// CharSet.Auto has no effect on byte[] parameters, so callers supply the already encoded
        /// bytes of address and codes, including any terminator the library expects.
        /// </summary>
        [DllImport("CliSiTef32I.dll", SetLastError = true, CharSet = CharSet.Auto, EntryPoint = "ConfiguraIntSiTefInterativo")]
        public static extern int ConfiguraIntSiTefInterativo(
            byte[] enderecoIPServidor,
            byte[] codigoEstabelecimento,
            byte[] codigoTerminal,
            short configuraResultado);

        /// <summary>
        /// Same inputs as ConfiguraIntSiTefInterativo plus a reserved short and an extra parameters
        /// buffer. The DLL is spelled CliSitef32I.dll here and CliSiTef32I.dll elsewhere; Windows
        /// file lookup ignores case, so both load the same library.
        /// </summary>
        [DllImport("CliSitef32I.dll", SetLastError=true, CharSet = CharSet.Auto, EntryPoint="ConfiguraIntSiTefInterativoEx")]
        public static extern int ConfiguraIntSiTefInterativoEx(
            byte[] enderecoIPServidor, 
            byte[] codigoEstabelecimento, 
            byte[] codigoTerminal, 
            short reservado, 
            byte[] ParametrosAdicionais);

        /// <summary>
        /// The operation is an int code; amount, document number, fiscal date and time, operator
        /// and restrictions all travel as caller-encoded byte arrays.
        /// </summary>
        [DllImport("CliSitef32I.dll", SetLastError=true, CharSet = CharSet.Auto, EntryPoint="IniciaFuncaoSiTefInterativo")]
        public static extern int IniciaFuncaoSiTefInterativo(
            int operacao,
            byte[] valorVenda,
            byte[] numeroDocumento,
            byte[] dataFiscal,
            byte[] horarioFiscal,
            byte[] operadorVenda,
            byte[] restricoes);

        /// <summary>
        /// The ref parameters pass the addresses of the caller's variables, so values the library
        /// writes back are visible after the call. buffer is a blittable array pinned for the call,
        /// so text written into it stays in the caller's array, and tamanhoBuffer tells the library
        /// its capacity.
        /// </summary>
        [DllImport("CliSitef32I.dll", SetLastError=true, CharSet = CharSet.Auto, EntryPoint = "ContinuaFuncaoSiTefInterativo")]
        public static extern int ContinuaFuncaoSiTefInterativo(
            ref int comando, 
            ref int tipoCampo, 
            ref short tamanhoMinimoMensagem, 
            ref short tamanhoMaximoMensagem, 
            byte[] buffer, 
            int tamanhoBuffer, 
            int processarTransacao);

        /// <summary>
        /// confirmaTransacao is a short flag here, unlike the string flag of finalizaTransacaoCTF.
        /// </summary>
        [DllImport("CliSitef32I.dll", SetLastError = true, CharSet = CharSet.Auto, EntryPoint="FinalizaTransacaoSiTefInterativo")]
        public static extern int FinalizaTransacaoSiTefInterativo(
            short confirmaTransacao,
            byte[] numeroDocumento,
            byte[] dataFiscal,
            byte[] horarioFiscal);

        /// <summary>
        /// pCodigoResposta is a short array passed by pointer, so the library can write the
        /// response code into its first element. TamDadosTx and TamMaxDadosRx give the sizes of the
        /// send and receive buffers.
        /// </summary>
        [DllImport("CliSiTef32I.dll", SetLastError=true, CharSet = CharSet.Auto, EntryPoint = "EnviaRecebeSiTefDireto")]
        public static extern int EnviaRecebeSiTefDireto(
            short RedeDestino,
            short FuncaoSiTef,
            short OffsetCartao,
            byte[] pDadosTx,
            short TamDadosTx,
            byte[] pDadosRx,
            short TamMaxDadosRx,
            short[] pCodigoResposta,
            short TempoEsperaRx,
            byte[] pNumeroCupon,
            byte[] pDataFiscal,
            byte[] pHorario,
            byte[] pOperador,
            short TipoTransacao);

        [DllImport("CliSiTef32I.dll", SetLastError = true, CharSet = CharSet.Auto, EntryPoint = "VerificaPresencaPinPad")]
        public static extern int VerificaPresencaPinPad();

        [DllImport("CliSiTef32I.dll", SetLastError = true, CharSet = CharSet.Auto, EntryPoint = "LeSimNaoPinPad")]
        public static extern int LeSimNaoPinPad(byte[] pMsgDisplay);

        [DllImport("CliSiTef32I.dll", SetLastError = true, CharSet = CharSet.Auto, EntryPoint = "AbrePinPad")]
        public static extern int AbrePinPad();

        [DllImport("CliSiTef32I.dll", SetLastError = true, CharSet = CharSet.Auto, EntryPoint = "FechaPinPad")]
        public static extern int FechaPinPad();

        /// <summary>
        /// trilha1 and trilha2 are output buffers for the card track data, so they must be
        /// allocated before the call with room for what the library writes.
        /// </summary>
        [DllImport("CliSiTef32I.dll", SetLastError = true, CharSet = CharSet.Auto, EntryPoint = "LeCartaoDireto")]
        public static extern int LeCartaoDireto(
            byte[] pMsgDisplay,
            byte[] trilha1,
            byte[] trilha2);

        /// <summary>
        /// ExactSpelling makes the export name match exactly with no A or W suffix search. Every
        /// string goes as an ANSI LPStr, and retornoMetodo is marshalled as a writable buffer whose
        /// Capacity bounds what the library can return.
        /// </summary>
        [DllImport("CTFClient.dll", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern void iniciaClientCTF(
            [MarshalAs(UnmanagedType.LPStr)]System.Text.StringBuilder retornoMetodo,
            [MarshalAs(UnmanagedType.LPStr)]string codigoTerminal,
            [MarshalAs(UnmanagedType.LPStr)]string versaoAplicativo,
            [MarshalAs(UnmanagedType.LPStr)]string nomeAplicativo,
            [MarshalAs(UnmanagedType.LPStr)]string quantidadeIpsAcesso,
            [MarshalAs(UnmanagedType.LPStr)]string listaIpsAcesso,
            [MarshalAs(UnmanagedType.LPStr)]string criptografia,
            [MarshalAs(UnmanagedType.LPStr)]string log,
            [MarshalAs(UnmanagedType.LPStr)]string interativo,
            [MarshalAs(UnmanagedType.LPStr)]string parametros);

        [DllImport("CTFClient.dll", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern void iniciaTransacaoCTF(
            [MarshalAs(UnmanagedType.LPStr)]System.Text.StringBuilder retornoMetodo,
            [MarshalAs(UnmanagedType.LPStr)]string operacao,
            [MarshalAs(UnmanagedType.LPStr)]string valorVenda,
            [MarshalAs(UnmanagedType.LPStr)]string numeroDocumento,
            [MarshalAs(UnmanagedType.LPStr)]string dataFiscal,
            [MarshalAs(UnmanagedType.LPStr)]string numeroTransacao);

        /// <summary>
        /// All six parameters are StringBuilders, so each is an output buffer that needs enough
        /// Capacity before the call.
        /// </summary>
        [DllImport("CTFClient.dll", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern void continuaTransacaoCTF(
            [MarshalAs(UnmanagedType.LPStr)]System.Text.StringBuilder retornoMetodo,
            [MarshalAs(UnmanagedType.LPStr)]System.Text.StringBuilder comando,
            [MarshalAs(UnmanagedType.LPStr)]System.Text.StringBuilder codigoSubCampo,
            [MarshalAs(UnmanagedType.LPStr)]System.Text.StringBuilder mensagemDisplay,
            [MarshalAs(UnmanagedType.LPStr)]System.Text.StringBuilder tamanhoMensagem,
            [MarshalAs(UnmanagedType.LPStr)]System.Text.StringBuilder controlaDisplay);

        [DllImport("CTFClient.dll", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        public static extern void finalizaTransacaoCTF(
            [MarshalAs(UnmanagedType.LPStr)]System.Text.StringBuilder retornoMetodo,
            [MarshalAs(UnmanagedType.LPStr)]string confirmarTransacao,
            [MarshalAs(UnmanagedType.LPStr)]string numeroTransacao,
            [MarshalAs(UnmanagedType.LPStr)]string dataFiscal);

    }
}
