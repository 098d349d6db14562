/*
 * Identifies the referenced note by number, series, model, access key and issuer. The three
 * read-only *Descricao properties take their text from their enums through GetEnumDescription.
 * Unlike the header DTO, DataEmissao here is not nullable and defaults to DateTime.MinValue.
 */
using System;
using RenroNex.Extensions;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    /// <summary>
    /// Dados referentes a Nota fiscal que ocasionou uma devolução 
    /// </summary>
    public class DevolucaoDTO : BaseDTO
    {
        #region Propriedades
        public long Numero { get; set; }
        public DateTime DataEmissao { get; set; }
        public ModeloNotaFiscalEletronicaEnum Modelo { get; set; }
        public String ModeloDescricao { get { return Modelo.GetEnumDescription(); } }
        public TipoOperacaoEnum Operacao { get; set; }
        public String OperacaoDescricao
        {
            get { return Operacao.GetEnumDescription(); }
        }
        public String Serie { get; set; }
        public TipoEmissaoEnum Emissao { get; set; }
        public String EmissaoDescricao
        {
            get { return Emissao.GetEnumDescription(); }
        }
        public EmitenteDTO Emitente { get; set; }
        public String ChaveAcesso { get; set; }
        public String NaturezaOperacao { get; set; }
        
        #endregion Propriedades
    }
}
