/*
 * Declares entry points of DarumaFrameWorkDual.dll as static extern methods through P/Invoke. Each
 * returns an int status. No CharSet is set, so string arguments use the default ANSI marshalling.
 * The Daruma class uses regPortaComunicacao_DUAL_DarumaFramework to pick the port and
 * iImprimirTexto_DUAL_DarumaFramework to send tagged text. Its TratarRetorno treats any value
 * other than 1 as a failure.
 */
using System;
using System.Runtime.InteropServices;

namespace ElroTor.MiniImpressora.Declaracoes
{
    public class DarumaNaoFiscal
    {
        // DUAL ("eBuscarPortaVelocidade_DUAL_DarumaFramework")
        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "eBuscarPortaVelocidade_DUAL_DarumaFramework")]
        public static extern int eBuscarPortaVelocidade_DUAL_DarumaFramework();

        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "iEnviarBMP_DUAL_DarumaFramework")]
        public static extern int iEnviarBMP_DUAL_DarumaFramework(String stArqOrigem);

        /// <summary>
        /// Daruma passes the whole queued tag markup in one string here, with iTam set to 0.
        /// </summary>
        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "iImprimirTexto_DUAL_DarumaFramework")]
        public static extern int iImprimirTexto_DUAL_DarumaFramework(String stTexto, int iTam);

        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "rStatusImpressora_DUAL_DarumaFramework")]
        public static extern int rStatusImpressora_DUAL_DarumaFramework();

        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "regAlterarValor_Daruma")]
        public static extern int regAlterarValor_Daruma(String pszChave, String pszValor);

        /// <summary>
        /// Daruma passes either the configured Porta or, when Porta is "ETH", the IP with ":2000"
        /// appended.
        /// </summary>
        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "regPortaComunicacao_DUAL_DarumaFramework")]
        public static extern int regPortaComunicacao_DUAL_DarumaFramework(String stParametro);

        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "regVelocidade_DUAL_DarumaFramework")]
        public static extern int regVelocidade_DUAL_DarumaFramework(String stParametro);

        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "eAbrirSerial_Daruma")]
        public static extern int eAbrirSerial_Daruma(String porta, String velocidade);

        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "eFecharSerial_Daruma")]
        public static extern int eFecharSerial_Daruma();

        [DllImport("DarumaFrameWorkDual.dll", EntryPoint = "tEnviarDados_Daruma")]
        public static extern int tEnviarDados_Daruma(String stTexto, int iTam);
    }
}
