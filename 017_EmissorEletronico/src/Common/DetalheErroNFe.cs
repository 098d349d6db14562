/*
 * Represents one validation problem: severity, owning module, optional field and message.
 * ModuloDescricao and CampoDescricao are display text derived from the enums. CampoDescricao is
 * empty when no field is set, as for the missing-transport error.
 */
using EmissorEletronico.Enum;
using RenroNex.Extensions;

namespace EmissorEletronico.Common
{
    public class DetalheErroNFe : BaseDTO
    {
        public TipoErroEnum Tipo { get; set; }

        public ModuloNFeEnum Modulo { get; set; }

        public string ModuloDescricao
        {
            get { return this.Modulo.GetEnumDescription(); }
        }

        public CamposNFeEnum? Campo { get; set; }

        public string CampoDescricao
        {
            get {
                if (this.Campo.HasValue)
                {
                    return this.Campo.GetEnumDescription();
                }
                else
                {
                    return string.Empty;
                }
            }
        }

        public string Descricao { get; set; }
    }
}
