/*
 * Free-text note information for taxpayer and tax authority, plus named extra fields. The
 * extra-field list stays shared when the DTO is cloned.
 */
using System.Collections.Generic;

namespace EmissorEletronico.Common
{
    public class InformacaoAdicionalCampoExtraDTO
    {
        public string Campo { get; set; }

        public string Texto { get; set; }
    }

    public class InformacaoAdicionalDTO : BaseDTO
    {
        public string InformacoesComplementares { get; set; }

        public string InformacoesAdicionaisFisco { get; set; }

        public List<InformacaoAdicionalCampoExtraDTO> CamposExtras { get; set; }
    }
}
