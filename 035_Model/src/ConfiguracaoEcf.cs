/*
 * Serializable settings for an ECF. It holds the model as both a name and an ACBrFramework
 * ModeloECF value, plus serial-link parameters (baud, data bits, parity, stop bits, handshake,
 * flow control, port, timeout) typed with ACBrFramework types. It has no logic; callers fill it in
 * and read it.
 */
using System;


namespace Model
{
    /// <summary>
    /// Configurações usadas no ECF
    /// </summary>
    [Serializable]
    public class ConfiguracaoEcf
    {
        /// <summary>
        /// Nome do Modelo de ECF
        /// </summary>
        public string NomeModeloEcf { get; set; }

        public ACBrFramework.ECF.ModeloECF ModeloEcf { get; set; }

        public int Baud { get; set; }

        public int DataBits { get; set; }

        public ACBrFramework.SerialHandShake HandShake { get; set; }

        public bool HardFlow { get; set; }

        public int MaxBandwidth { get; set; }

        public ACBrFramework.SerialParity Parity { get; set; }

        public string Porta { get; set; }

        public bool ProcessMessages { get; set; }

        public bool SoftFlow { get; set; }

        public ACBrFramework.SerialStopBits StopBits { get; set; }
        public int TimeOut { get; set; }
    }
}
