/*
 * Defines recipient/sender data in two shapes over a shared base holding document number, name and
 * state-registration indicator. The minimal type adds nothing. The complete type adds
 * registration, address, code, store and recipient type, and cloning it through BaseDTO also
 * copies its Endereco.
 */
using System;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    [Serializable]
    public abstract class BaseDestinatarioRemetenteDTO : BaseDTO
    {
        #region Propriedades
        public String CpfCnpj { get; set; }
        public String RazaoSocial { get; set; }
        public IndicadorInscricaoEstadualDestinatarioEnum? IndicadorInscricaoEstadualDestinatario { get; set; }
        #endregion Propriedades
    }

    [Serializable]
    public class DestinatarioRemetenteDTO : BaseDestinatarioRemetenteDTO
    {
        
    }

    [Serializable]
    public class DestinatarioRemetenteCompletoDTO : BaseDestinatarioRemetenteDTO
    {
        #region Propriedades
        public String InscricaoEstadual { get; set; }
        public EnderecoDTO Endereco { get; set; }

        public int Codigo { get; set; }

        public String Loja { get; set; }

        public TipoDestinatarioEnum TipoDestinatario { get; set; }
        #endregion Propriedades
    }
}
