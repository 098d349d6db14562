/*
 * Describes one validation error: its severity type, module, optional field and message text.
 */
using System;
using NFe.Enum;
using NFe.Extensions;

namespace NFe.Common
{    
    public class DetalheErroNFe : IBaseDTO
    {
        public TipoErroEnum Tipo { get; set; }
        public ModuloNFeEnum Modulo { get; set; }
        public string ModuloDescricao { get { return Modulo.GetEnumDescription(); } }
        public CamposNFeEnum? Campo { get; set; }
        /// <summary>
        /// Campo is nullable because some errors name no field, such as a missing transport
        /// section. In that case the description is the empty string.
        /// </summary>
        public string CampoDescricao { get { return Campo != null ? Campo.GetEnumDescription() : string.Empty; } }
        public String Descricao { get; set; }
    }
}
