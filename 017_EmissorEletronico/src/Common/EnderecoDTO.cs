/*
 * Postal address with contact data. The municipal IBGE number and street number are nullable,
 * while UFNumeroIBGE is not and defaults to 0.
 */
using System;

namespace EmissorEletronico.Common
{
    public class EnderecoDTO : BaseDTO
    {
        #region Propriedades
        public String Logradouro { get; set; }

        public Int32? Numero { get; set; }

        public String Complemento { get; set; }

        public String Bairro { get; set; }

        public String Municipio { get; set; }
        public Int32? MunicipioNumeroIBGE { get; set; }

        public String UF { get; set; }

        public Int32 UFNumeroIBGE { get; set; }
        public String CEP { get; set; }

        public String DDD { get; set; }

        public String Telefone { get; set; }

        public String EMail { get; set; }
        #endregion Propriedades
    }
}
