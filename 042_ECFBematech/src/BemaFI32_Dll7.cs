/*
 * Declares P/Invoke entry points into the native BemaFi32.dll, each static extern method mapping
 * one exported function by its exact name and handing back that function's int result unchanged.
 * Inputs cross as ANSI null-terminated strings (LPStr), and outputs come back through ref strings
 * marshaled as VBByRefStr or through ref int arguments. The managed side keeps no state and checks
 * no order between calls, so the int result is the only signal a caller gets. The DLL is loaded on
 * the first call to any member, so a missing file or export surfaces then as DllNotFoundException
 * or EntryPointNotFoundException rather than at startup.
 */
using System.Runtime.InteropServices;
using System;
namespace ECF.Bematech
{
    /// <summary>
    /// All members are static externs and the class has no fields, so a call here carries nothing
    /// over to the next one. No DllImport sets CharSet, CallingConvention or SetLastError, so the
    /// defaults apply: ANSI strings, Winapi calling convention, and no captured error code, which
    /// makes Marshal.GetLastWin32Error meaningless after these calls. The process must also match
    /// the bitness of the DLL it loads.
    /// </summary>
    public class BemaFI32
    {
        /// <summary>
        /// Answers come back in the passed strings (VBByRefStr, as a Visual Basic Declare passes
        /// them), filled in place by the driver.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_CGC_IE([MarshalAs(UnmanagedType.VBByRefStr)] ref String CGC, [MarshalAs(UnmanagedType.VBByRefStr)] ref String IE);
        /// <summary>
        /// Three outputs come back from a single call. Each ref string needs its own buffer, so
        /// each must be given a length before the call, for example new string(' ', n); the driver
        /// can only write into the space the marshaler builds from that string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_MarcaModeloTipoImpressoraMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String Marca,[MarshalAs(UnmanagedType.VBByRefStr)] ref String Modelo,[MarshalAs(UnmanagedType.VBByRefStr)] ref String Tipo);
        /// <summary>
        /// Same shape as the entry above: three independent output buffers, each pre-sized by the
        /// caller before the call.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DataHoraGravacaoUsuarioSWBasicoMFAdicional([MarshalAs(UnmanagedType.VBByRefStr)] ref String dataUsuario, [MarshalAs(UnmanagedType.VBByRefStr)] ref String dataSoftwareBasico, [MarshalAs(UnmanagedType.VBByRefStr)] ref String letraAdicional);
        /// <summary>
        /// One output string. An empty or too short string leaves the driver no room to write the
        /// answer.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_CNPJMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String CNPJ);
        /// <summary>
        /// One output string. The total comes back as text, so any numeric use needs parsing by the
        /// caller.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_GrandeTotal([MarshalAs(UnmanagedType.VBByRefStr)] ref String GrandeTotal);
        /// <summary>
        /// One output string, pre-sized by the caller like the other VBByRefStr parameters.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ModeloImpressora([MarshalAs(UnmanagedType.VBByRefStr)] ref String Modelo);
        /// <summary>
        /// The FIR_ entries from here through TransferenciaMesa take only LPStr inputs and report
        /// back through their int result alone. A null managed string goes to the driver as a null
        /// pointer.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FIR_AbreConferenciaMesa([MarshalAs(UnmanagedType.LPStr)] String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FIR_AbreCupomRestaurante([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        /// <summary>
        /// Eight positional strings. The names p1 to p8 carry no meaning, so argument order is the
        /// only link to the native parameters. RegistraVenda below has the same eight-string shape,
        /// so calling the wrong one still compiles.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FIR_CancelaVenda([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4, [MarshalAs(UnmanagedType.LPStr)] String p5, [MarshalAs(UnmanagedType.LPStr)] String p6, [MarshalAs(UnmanagedType.LPStr)] String p7, [MarshalAs(UnmanagedType.LPStr)] String p8);
        /// <summary>
        /// Three input strings, converted to ANSI with the system code page; characters outside it
        /// are best-fit mapped or replaced, not rejected.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FIR_FechaConferenciaMesa([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FIR_RegistraVenda([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4, [MarshalAs(UnmanagedType.LPStr)] String p5, [MarshalAs(UnmanagedType.LPStr)] String p6, [MarshalAs(UnmanagedType.LPStr)] String p7, [MarshalAs(UnmanagedType.LPStr)] String p8);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FIR_RelatorioMesasAbertas([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// Nine input strings, the widest of the FIR_ group.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FIR_TransferenciaItem([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4, [MarshalAs(UnmanagedType.LPStr)] String p5, [MarshalAs(UnmanagedType.LPStr)] String p6, [MarshalAs(UnmanagedType.LPStr)] String p7, [MarshalAs(UnmanagedType.LPStr)] String p8, [MarshalAs(UnmanagedType.LPStr)] String p9);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FIR_TransferenciaMesa([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        /// <summary>
        /// Three inputs. The CV0909 entry below is a separate export taking seven, not an overload,
        /// so the two cannot be swapped without changing every argument.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_AbreComprovanteNaoFiscalVinculado([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        /// <summary>
        /// Seven inputs, against three for the entry above.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_AbreComprovanteNaoFiscalVinculadoCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4, [MarshalAs(UnmanagedType.LPStr)] String p5, [MarshalAs(UnmanagedType.LPStr)] String p6, [MarshalAs(UnmanagedType.LPStr)] String p7);
        /// <summary>
        /// One input string. The CV0909 and MFD entries below are separate exports taking three
        /// each.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_AbreCupom([MarshalAs(UnmanagedType.LPStr)] String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_AbreCupomCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        /// <summary>
        /// Three inputs, the same managed shape as AbreCupomCV0909 above, so the compiler will not
        /// catch a call to the wrong one of the two.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_AbreCupomMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_AbreRelatorioGerencialMFD([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// Takes no arguments; the int result is the only outcome visible here.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_AcionaGaveta();
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_AcionaGuilhotinaMFD([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// Nine input strings and no output parameter. Anything the driver produces for this call
        /// is not returned through this signature.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ArquivoMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4, [MarshalAs(UnmanagedType.LPStr)] String p5, [MarshalAs(UnmanagedType.LPStr)] String p6, [MarshalAs(UnmanagedType.LPStr)] String p7, [MarshalAs(UnmanagedType.LPStr)] String p8, [MarshalAs(UnmanagedType.LPStr)] String p9);
        /// <summary>
        /// No arguments. The CV0909 entry below is a distinct export that takes one string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_CancelaCupom();
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_CancelaCupomCV0909([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// One input string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_CancelaItemGenerico([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// One output string, filled by the driver into a buffer sized from the string passed in.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_Cancelamentos([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// Mixed direction: p1 and p2 are inputs and p3 is an output buffer. Only p3 must be
        /// pre-sized; swapping the order breaks the call even though it may still compile with
        /// matching types.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ChaveAcessoNFCe([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.VBByRefStr)] ref String p3);
        /// <summary>
        /// Counter entries from here to ContadorRelatoriosGerenciaisMFD each return their value as
        /// text in one pre-sized ref string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ContadorComprovantesCreditoMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ContadorCupomFiscal([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ContadorCupomFiscalMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ContadorRelatoriosGerenciaisMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// Two inputs, no outputs.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DadosSintegra([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        /// <summary>
        /// One output string. The CV0909 and MFD entries below are separate exports with the same
        /// managed shape, so choosing between them is not checked at compile time.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DadosUltimaReducao([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DadosUltimaReducaoCV0909([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DadosUltimaReducaoMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// Two output strings from one call, each needing its own pre-sized buffer.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DataHoraImpressora([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1, [MarshalAs(UnmanagedType.VBByRefStr)] ref String p2);
        /// <summary>
        /// One output string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DataMovimento([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// The download entries from here to DownloadMFDCV0909 take only inputs: one, four, five
        /// and four strings in that order.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DownloadMF([MarshalAs(UnmanagedType.LPStr)] String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DownloadMFCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DownloadMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4, [MarshalAs(UnmanagedType.LPStr)] String p5);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DownloadMFDCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4);
        /// <summary>
        /// Two input strings.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_EfetuaFormaPagamento([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_EstornoNaoFiscalVinculadoMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        /// <summary>
        /// No arguments, like the closing entries for the reports below.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_FechaComprovanteNaoFiscalVinculado();
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_FechaPortaSerial();
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_FechaRelatorioGerencial();
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_FechaRelatorioGerencialCV0909([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// The driver writes one int through the reference. C# requires the variable to be assigned
        /// before the call, and that value is passed in as well. Its bits are not interpreted here.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_FlagsFiscais(ref int p1);
        /// <summary>
        /// Seven input strings.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_FormatoDadosMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4, [MarshalAs(UnmanagedType.LPStr)] String p5, [MarshalAs(UnmanagedType.LPStr)] String p6, [MarshalAs(UnmanagedType.LPStr)] String p7);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_GeraRegistrosCAT52MFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        /// <summary>
        /// One input string. Its effect on later calls, if any, is not tracked by this class.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_HabilitaDesabilitaRetornoEstendidoMFD([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// Three input strings.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_IniciaFechamentoCupom([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        /// <summary>
        /// One output string, pre-sized by the caller.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_InscricaoEstadualMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalData([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalDataCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalDataMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalReducaoMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalSerialData([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalSerialDataCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalSerialDataMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalSerialReducao([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalSerialReducaoCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraMemoriaFiscalSerialReducaoMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        /// <summary>
        /// No arguments.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LeituraX();
        /// <summary>
        /// One input string, passed as text even if its content is numeric.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_LinhasEntreCupons([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// Two input strings.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_NomeiaRelatorioGerencialMFD([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        /// <summary>
        /// The entries from here to NumeroSubstituicoesProprietario each return one answer as text
        /// in a single pre-sized ref string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_NumeroCaixa([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_NumeroCupom([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_NumeroOperacoesNaoFiscais([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_NumeroOperacoesNaoFiscaisCV0909([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_NumeroReducoes([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_NumeroSerieMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_NumeroSerieNFCe([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_NumeroSubstituicoesProprietario([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// Two input strings.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ProgramaContadorNFCe([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        /// <summary>
        /// No arguments. The CV0909 entry below is a separate export that takes one string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ProgramaHorarioVerao();
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ProgramaHorarioVeraoCV0909([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// One input string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ProgramaIdAplicativoMFD([MarshalAs(UnmanagedType.LPStr)] String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ProgramaTruncamento();
        /// <summary>
        /// Three input strings.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_RecebimentoNaoFiscal([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        /// <summary>
        /// Two inputs. The CV0909 entry below takes three.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ReducaoZ([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ReducaoZCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        /// <summary>
        /// One input string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_RelatorioGerencial([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// One output string. Its CV0909 entry below has the same shape.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_RetornoAliquotas([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_RetornoAliquotasCV0909([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// Three ints written back by the driver. The CV0909 and MFD entries below write five and
        /// four, so callers must declare and initialize a variable for each reference.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_RetornoImpressora(ref int p1, ref int p2, ref int p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_RetornoImpressoraCV0909(ref int p1, ref int p2, ref int p3, ref int p4, ref int p5);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_RetornoImpressoraMFD(ref int p1, ref int p2, ref int p3, ref int p4);
        /// <summary>
        /// One input string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_Sangria([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// One int written back by the driver; like every ref int here, it must be assigned before
        /// the call.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_StatusEstendidoMFD(ref int p1);
        /// <summary>
        /// One output string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_StatusUltimaNFCe([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_SubTotal([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// Two inputs. The CV0909 entry below has exactly the same managed shape.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_Suprimento([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_SuprimentoCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        /// <summary>
        /// One input. The CV0909 and NFCe entries below take three and two.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_TerminaFechamentoCupom([MarshalAs(UnmanagedType.LPStr)] String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_TerminaFechamentoCupomCV0909([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_TerminaFechamentoCupomNFCe([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2);
        /// <summary>
        /// One output string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_UltimoItemVendido([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// One input string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_UsaComprovanteNaoFiscalVinculado([MarshalAs(UnmanagedType.LPStr)] String p1);
        /// <summary>
        /// Sixty-four positional strings, the widest signature here. Every argument must be
        /// supplied in order, and with p-numbered names the position is the only thing tying a
        /// value to its native parameter.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VendeItemCompleto([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4, [MarshalAs(UnmanagedType.LPStr)] String p5, [MarshalAs(UnmanagedType.LPStr)] String p6, [MarshalAs(UnmanagedType.LPStr)] String p7, [MarshalAs(UnmanagedType.LPStr)] String p8, [MarshalAs(UnmanagedType.LPStr)] String p9, [MarshalAs(UnmanagedType.LPStr)] String p10, [MarshalAs(UnmanagedType.LPStr)] String p11, [MarshalAs(UnmanagedType.LPStr)] String p12, [MarshalAs(UnmanagedType.LPStr)] String p13, [MarshalAs(UnmanagedType.LPStr)] String p14, [MarshalAs(UnmanagedType.LPStr)] String p15, [MarshalAs(UnmanagedType.LPStr)] String p16, [MarshalAs(UnmanagedType.LPStr)] String p17, [MarshalAs(UnmanagedType.LPStr)] String p18, [MarshalAs(UnmanagedType.LPStr)] String p19, [MarshalAs(UnmanagedType.LPStr)] String p20, [MarshalAs(UnmanagedType.LPStr)] String p21, [MarshalAs(UnmanagedType.LPStr)] String p22, [MarshalAs(UnmanagedType.LPStr)] String p23, [MarshalAs(UnmanagedType.LPStr)] String p24, [MarshalAs(UnmanagedType.LPStr)] String p25, [MarshalAs(UnmanagedType.LPStr)] String p26, [MarshalAs(UnmanagedType.LPStr)] String p27, [MarshalAs(UnmanagedType.LPStr)] String p28, [MarshalAs(UnmanagedType.LPStr)] String p29, [MarshalAs(UnmanagedType.LPStr)] String p30, [MarshalAs(UnmanagedType.LPStr)] String p31, [MarshalAs(UnmanagedType.LPStr)] String p32, [MarshalAs(UnmanagedType.LPStr)] String p33, [MarshalAs(UnmanagedType.LPStr)] String p34, [MarshalAs(UnmanagedType.LPStr)] String p35, [MarshalAs(UnmanagedType.LPStr)] String p36, [MarshalAs(UnmanagedType.LPStr)] String p37, [MarshalAs(UnmanagedType.LPStr)] String p38, [MarshalAs(UnmanagedType.LPStr)] String p39, [MarshalAs(UnmanagedType.LPStr)] String p40, [MarshalAs(UnmanagedType.LPStr)] String p41, [MarshalAs(UnmanagedType.LPStr)] String p42, [MarshalAs(UnmanagedType.LPStr)] String p43, [MarshalAs(UnmanagedType.LPStr)] String p44, [MarshalAs(UnmanagedType.LPStr)] String p45, [MarshalAs(UnmanagedType.LPStr)] String p46, [MarshalAs(UnmanagedType.LPStr)] String p47, [MarshalAs(UnmanagedType.LPStr)] String p48, [MarshalAs(UnmanagedType.LPStr)] String p49, [MarshalAs(UnmanagedType.LPStr)] String p50, [MarshalAs(UnmanagedType.LPStr)] String p51, [MarshalAs(UnmanagedType.LPStr)] String p52, [MarshalAs(UnmanagedType.LPStr)] String p53, [MarshalAs(UnmanagedType.LPStr)] String p54, [MarshalAs(UnmanagedType.LPStr)] String p55, [MarshalAs(UnmanagedType.LPStr)] String p56, [MarshalAs(UnmanagedType.LPStr)] String p57, [MarshalAs(UnmanagedType.LPStr)] String p58, [MarshalAs(UnmanagedType.LPStr)] String p59, [MarshalAs(UnmanagedType.LPStr)] String p60, [MarshalAs(UnmanagedType.LPStr)] String p61, [MarshalAs(UnmanagedType.LPStr)] String p62, [MarshalAs(UnmanagedType.LPStr)] String p63, [MarshalAs(UnmanagedType.LPStr)] String p64);
        /// <summary>
        /// Nine input strings.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VendeItemDepartamento([MarshalAs(UnmanagedType.LPStr)] String p1, [MarshalAs(UnmanagedType.LPStr)] String p2, [MarshalAs(UnmanagedType.LPStr)] String p3, [MarshalAs(UnmanagedType.LPStr)] String p4, [MarshalAs(UnmanagedType.LPStr)] String p5, [MarshalAs(UnmanagedType.LPStr)] String p6, [MarshalAs(UnmanagedType.LPStr)] String p7, [MarshalAs(UnmanagedType.LPStr)] String p8, [MarshalAs(UnmanagedType.LPStr)] String p9);
        /// <summary>
        /// One output string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VerificaAliquotasIss([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// One int written back by the driver.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VerificaEstadoGaveta(ref int p1);
        /// <summary>
        /// One output string, pre-sized by the caller.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VerificaFormasPagamentoMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// No arguments; the int result is the only answer.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VerificaImpressoraLigada();
        /// <summary>
        /// One output string. The CV0909 entry below shares the same shape.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VerificaIndiceAliquotasIss([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VerificaIndiceAliquotasIssCV0909([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// One int written back by the driver.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VerificaReducaoZAutomatica(ref int p1);
        /// <summary>
        /// One output string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VerificaRelatorioGerencialMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VerificaZPendente([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// One output string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_VersaoFirmwareMFD([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1);
        /// <summary>
        /// Two output strings from one call, each pre-sized separately.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DataHoraReducao([MarshalAs(UnmanagedType.VBByRefStr)] ref String p1, [MarshalAs(UnmanagedType.VBByRefStr)] ref String p2);
        /// <summary>
        /// No arguments, like the two report entries that follow; each yields only its int result.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_MapaResumo();
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_RelatorioTipo60Mestre();
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_RelatorioTipo60Analitico();
        /// <summary>
        /// No arguments. This is the only FIR_ entry that takes no input string.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FIR_ImprimeCardapio();
    }
}
