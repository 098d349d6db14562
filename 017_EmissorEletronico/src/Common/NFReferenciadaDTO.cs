/*
 * Describes a referenced invoice, which can go into a note's list of referenced documents through
 * IDocumentoReferenciadoDTO. No ...Descricao property is stored; each is read from its nullable
 * enum through GetEnumDescription on every access, so it follows the current enum value.
 */
using RenroNex.Extensions;
using System;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    public class NFReferenciadaDTO : BaseDTO, IDocumentoReferenciadoDTO
    {
        public TipoNfReferenciadaEnum? Tipo { get; set; }
        public String TipoDescricao { get { return Tipo.GetEnumDescription(); } }

        public TipoOperacaoEnum? Operacao { get; set; }
        public String OperacaoDescricao { get { return Operacao.GetEnumDescription(); } }

        public TipoEmissaoEnum? Emissao { get; set; }
        public String EmissaoDescricao { get { return Emissao.GetEnumDescription(); } }

        public EmitenteDTO Emitente { get; set; }

        public string ChaveAcesso { get; set; }
        public long? Numero { get; set; }
        /// <summary>
        /// Serie is a plain int, so when unset it reads 0, unlike the nullable Numero.
        /// </summary>
        public int Serie { get; set; }
        public ModeloNotaFiscalEletronicaEnum? Modelo { get; set; }
        public String ModeloDescricao { get { return Modelo.GetEnumDescription(); } }
        public DateTime? DataEmissao { get; set; }        
    }
}
