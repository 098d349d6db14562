using System;
using System.Collections.Generic;
using EmissorEletronico.Enum;
using RenroNex.Extensions;

namespace EmissorEletronico.Common
{
    /// <summary>
    /// Objeto resposavel por identificar um Cupom fiscal de um Cliente/Cpf
    /// </summary>
    public class CupomReferenciadoDTO : BaseDTO, IDocumentoReferenciadoDTO
    {
        /// <summary>
        /// Númeração do Cupom Fiscal "0000-0 a 9999-9"
        /// </summary>
        public int NumeroECF { get; set; }

        /// <summary>
        /// Cash register number of the ECF.
        /// </summary>
        public int CaixaECF { get; set; }

        public long NumeroCOO { get; set; }

        public string NumeroSerieECF { get; set; }

        public ModeloNotaFiscalEletronicaEnum? Modelo { get; set; }

        public String ModeloDescricao
        {
            get { return this.Modelo.GetEnumDescription(); }
        }

        public DateTime ? DataEmissao { get; set; }

        public TipoEmissaoEnum? Emissao { get; set; }

        public String EmissaoDescricao { get; set; }

        public EmitenteDTO Emitente { get; set; }

        public List< ItemNotaFiscalEletronicaDTO> Itens { get; set; }

        public Decimal ValorTotal { get; set; }

        public Int32 NumeroCupom { get; set; }

        // diz se um item do cupom foi dividido em varias quantidades
        public bool CupomDividido { get; set; }

    }
}
