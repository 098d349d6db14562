using System;

namespace EmissorEletronico.Enum
{
    /// <summary>
    /// Values 2 to 4 describe contingency outcomes; only 1 is normal.
    /// </summary>
    public enum StatusNFCe
    {
        EmissaoNormalAutorizada = 1,
        ContingenciaPendente = 2,
        ContingenciaAutorizada = 3,
        ContingenciaRejeitada = 4
    }
}
