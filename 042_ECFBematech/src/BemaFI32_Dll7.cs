using System.Runtime.InteropServices;
using System;
namespace ECF.Bematech
{
    /// <summary>
    /// P/Invoke declarations for the fiscal printer driver; each returns the driver's int status
    /// code, and the string parameters are the buffers the driver writes its answers into.
    /// </summary>
    public class BemaFI32
    {
        /// <summary>
        /// LPTStr here and on Bematech_FI_CNPJMFD resolves to ANSI under the default CharSet,
        /// matching the LPStr used on the other entry points.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_CGC_IE([MarshalAs(UnmanagedType.LPTStr)] String CGC, [MarshalAs(UnmanagedType.LPTStr)] String IE);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_MarcaModeloTipoImpressoraMFD([MarshalAs(UnmanagedType.LPStr)] String Marca,[MarshalAs(UnmanagedType.LPStr)] String Modelo,[MarshalAs(UnmanagedType.LPStr)] String Tipo);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_DataHoraGravacaoUsuarioSWBasicoMFAdicional([MarshalAs(UnmanagedType.LPStr)] String dataUsuario, [MarshalAs(UnmanagedType.LPStr)] String dataSoftwareBasico, [MarshalAs(UnmanagedType.LPStr)] String letraAdicional);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_CNPJMFD([MarshalAs(UnmanagedType.LPTStr)] String CNPJ);
        /// <summary>
        /// The grand total comes back as text in the passed string, not as a numeric return value.
        /// </summary>
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_GrandeTotal([MarshalAs(UnmanagedType.LPStr)] String GrandeTotal);
        [DllImport("BemaFi32.dll")]
        public static extern int Bematech_FI_ModeloImpressora([MarshalAs(UnmanagedType.LPStr)] String Modelo);
    }
}
