using System;

namespace EmissorEletronico.Enum
{
    /// <summary>
    /// Values 2 to 4 and 6 describe contingency outcomes; 1 and 5 are normal.
    /// </summary>
    public enum StatusNFCe
    {
        EmissaoNormalAutorizada = 1,
        ContingenciaPendente = 2,
        ContingenciaAutorizada = 3,
        ContingenciaRejeitada = 4,
        NormalSendoTransmitida = 5,
        ContigenciaOffLieSendoTransmitida = 6
    }
}
