/*
 * Holds the issuer's identity, registrations and address. IdentificacaoEmitente joins Codigo and
 * NomeFantasia with " - "; a null Codigo or name becomes empty text, so an issuer lacking both
 * reads " - ".
 */
using System;
using EmissorEletronico.Common;

namespace EmissorEletronico.Common
{
    public class EmitenteDTO : BaseDTO
    {
        #region Propriedades
        public Int32? Codigo { get; set; }
        public String CNPJ { get; set; }
        public String RazaoSocial { get; set; }
        public String NomeFantasia { get; set; }
        public String InscricaoEstadual { get; set; }
        public String InscricaoMunicipal { get; set; }
        public String CNAE { get; set; }
        public EnderecoDTO Endereco { get; set; }
        public string Loja { get; set; }

        public string IdentificacaoEmitente
        {
            get { return this.Codigo + " - " + this.NomeFantasia; }
        }
        #endregion Propriedades
    }
}
