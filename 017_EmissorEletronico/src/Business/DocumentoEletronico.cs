/*
 * Validates an electronic fiscal note DTO section by section, builds its XML only when no error is
 * found, and spreads the note-level surcharge and discount across the items. The constructor
 * creates one helper per section plus an XmlNFe. Emitir calls Validar and then the private XML
 * step, which loads the access key, numeric code and check digit into XmlUtil before calling
 * GerarXML. RatearAcrescimoDesconto works on its own: it writes AcrescimoRateio and DescontoRateio
 * into the note's items in place and returns the same note.
 */
using EmissorEletronico.Common;
using EmissorEletronico.Util;
using System;
using System.Collections.Generic;
using System.Linq;
using RenroNex.Extensions;

namespace EmissorEletronico.Business
{
    public abstract class DocumentoEletronico
    {
        protected Emitente ServiceEmitente { get; set; }
        protected DadosNotaFiscalEletronica ServiceDadosNFe { get; set; }
        protected DestinatarioRemetente ServiceDestinatarioRemetente { get; set; }
        protected ItemNotaFiscalEletronica ServiceItemNFe { get; set; }
        protected Transporte ServiceTransporte { get; set; }
        protected DocumentoReferenciado ServiceDocumentoReferenciado { get; set; }
        public XmlNFe XmlUtil { get; set; }

        public DocumentoEletronico()
        {
            this.ServiceEmitente = new Emitente();
            this.ServiceDadosNFe = new DadosNotaFiscalEletronica();
            // The recipient helper is created as the DestinatarioRemetenteCompleto subtype.
            // Subclasses can replace any helper through these protected setters.
            this.ServiceDestinatarioRemetente = new DestinatarioRemetenteCompleto();
            this.ServiceItemNFe = new ItemNotaFiscalEletronica();
            this.ServiceTransporte = new Transporte();
            this.ServiceDocumentoReferenciado = new DocumentoReferenciado();
            XmlUtil = new XmlNFe();
        }

        #region Métodos

        /// <summary>
        /// Collects errors from the emitter, note data, recipient, transport and items, in that
        /// order. The note is valid only when the combined list is empty. Items are checked against
        /// the note data, which is passed as their second argument.
        /// </summary>
        public virtual ValidacaoNFe Validar<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nota)
            where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
            where TDestinatario : BaseDestinatarioRemetenteDTO
        {
            var erros = new List<DetalheErroNFe>();
            erros.AddRange(this.ServiceEmitente.Validar(nota.Emitente));
            erros.AddRange(this.ServiceDadosNFe.Validar<TDadosNotaFiscal>(nota.DadosNotaFiscalEletronica));
            erros.AddRange(this.ServiceDestinatarioRemetente.Validar<TDestinatario>(nota.DestinatarioRemetente));
            erros.AddRange(this.ServiceTransporte.Validar(nota.Transporte));
            erros.AddRange(this.ServiceItemNFe.Validar<TDadosNotaFiscal>(nota.Itens, nota.DadosNotaFiscalEletronica));
            
            return new ValidacaoNFe { Valido = erros.Count == 0, Erros = erros };
        }

        public virtual ValidacaoNFe Emitir<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nota)
            where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
            where TDestinatario : BaseDestinatarioRemetenteDTO
        {
            // XML is produced only after a clean validation. When there are errors, the same
            // result is returned and XmlUtil is not called.
            var resultado = this.Validar(nota);

            if (resultado.Valido)
                this.gerarXMLNFe(nota);

            return resultado;
        }

        private void gerarXMLNFe<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nota)
            where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
            where TDestinatario : BaseDestinatarioRemetenteDTO
        {
            // XmlUtil is shared by every call on this instance, so each emission overwrites these
            // three values with the current note's values.
            XmlUtil.ChaveAcesso = nota.ChaveNFe;
            XmlUtil.CodigoNumericoNFe = nota.CodigoNumericoNFe;
            XmlUtil.DigitoVerificador = nota.DigitoVerificadorNFe;

            XmlUtil.GerarXML(nota);
        }

        public virtual IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> RatearAcrescimoDesconto<TDadosNotaFiscal, TDestinatario>
            (IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nota)
            where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
            where TDestinatario : BaseDestinatarioRemetenteDTO
        {
            // Nothing to spread: the input is returned as is when there is no note, no item list,
            // or both the surcharge and the discount are zero.
            if (nota == null || nota.Itens == null || (nota.DescontoNota == 0 && nota.AcrescimoNota == 0))
                return nota;
            
            TotalDTO Total = this.ServiceItemNFe.CalcularTotais(nota.Itens);

            // Percentages are taken on the subtotal from CalcularTotais and cut to two decimals. A
            // zero subtotal or a non-positive amount leaves them at 0. Example: a discount of 10
            // on a subtotal of 300 gives 3.33.
            decimal _AcrescimoPercentualEfetivo = 0;
            if (nota.AcrescimoNota > 0 && Total.SubTotalNota > 0)
                _AcrescimoPercentualEfetivo = ((nota.AcrescimoNota / Total.SubTotalNota) * 100).TruncateDigits(2);

            decimal _DescontoPercentualEfetivo = 0;
            if (nota.DescontoNota > 0 && Total.SubTotalNota > 0)
                _DescontoPercentualEfetivo = ((nota.DescontoNota / Total.SubTotalNota) * 100).TruncateDigits(2);

            // Items are grouped by product tax and ICMS rate: the regular rate when ICMS is set,
            // with the Simples Nacional rate as a fallback. Each group gets its value times the
            // percentage, cut to two decimals. Groups are ordered by total value, largest first.
            // Example: groups of 200 and 100 at 3.33 get 6.66 and 3.33.
            var blocos = (from a in nota.Itens
                          group a by new
                          {
                              a.Produto.Tributo,
                              AliquotaRegimeNormal = a.ICMS != null ? a.ICMS.Aliquota : (decimal?)null,
                              AliquotaSimplesNacional = a.ICMS is EmissorEletronico.Common.Tributos.ICMSSimplesNacionalDTO ? (a.ICMS as EmissorEletronico.Common.Tributos.ICMSSimplesNacionalDTO).Aliquota : (decimal?)null
                          } into grp
                          select new
                          {
                              Tributo = grp.Key.Tributo,
                              Aliquota = grp.Key.AliquotaRegimeNormal ?? grp.Key.AliquotaSimplesNacional,
                              ValorAcumulado = grp.Sum(a => a.ValorTotal),
                              AcrescimoAliquota = (grp.Sum(a => a.ValorTotal) * _AcrescimoPercentualEfetivo / 100).TruncateDigits(2),
                              DescontoAliquota = (grp.Sum(a => a.ValorTotal) * _DescontoPercentualEfetivo / 100).TruncateDigits(2),
                              Itens = grp.OrderByDescending(a => a.ValorTotal)
                          }).OrderByDescending(a => a.ValorAcumulado).ToList();
            
            // The amount lost to the two-decimal cuts stays as residue, 10 - 9.99 = 0.01 in the
            // example, and it goes only to the largest group.
            decimal AcrescimoResiduo = (nota.AcrescimoNota - blocos.Sum(a => a.AcrescimoAliquota));
            decimal DescontoResiduo = (nota.DescontoNota - blocos.Sum(a => a.DescontoAliquota));
            decimal acrescimo_item, desconto_item;

            foreach (var item in blocos)
            {
                acrescimo_item = item.AcrescimoAliquota;
                // blocos.First() is the group with the highest ValorAcumulado, so the 6.66 group
                // becomes 6.67.
                if (item == blocos.First())
                    acrescimo_item += AcrescimoResiduo;

                desconto_item = item.DescontoAliquota;
                if (item == blocos.First())
                    desconto_item += DescontoResiduo;

                foreach (var i in item.Itens)
                {
                    // Each item gets the group amount in proportion to its value, cut to two
                    // decimals. A zero-value group gives nothing, which avoids a division by zero.
                    var ac_item = item.ValorAcumulado == 0 ? 0m : ((acrescimo_item) * (i.ValorTotal / item.ValorAcumulado)).TruncateDigits(2);
                    // Amounts add to any existing rateio. The surcharge is capped at the item
                    // value.
                    i.AcrescimoRateio += Math.Min(ac_item, i.ValorTotal);

                    var ds_item = item.ValorAcumulado == 0 ? 0m : ((desconto_item) * (i.ValorTotal / item.ValorAcumulado)).TruncateDigits(2);
                    // The discount is capped at the item value plus its surcharge, so it is
                    // computed after the surcharge line.
                    i.DescontoRateio += Math.Min(ds_item, (i.ValorTotal + i.AcrescimoRateio));
                }

                // The leftover from the per-item cuts goes to the first item, in descending value
                // order, whose value plus surcharge still exceeds its discount. If no item
                // qualifies, the leftover is not assigned.
                var dif = item.Itens.Where(x => ((x.ValorTotal + x.AcrescimoRateio) > x.DescontoRateio)).FirstOrDefault();
                if (dif != null)
                {
                    dif.AcrescimoRateio += acrescimo_item - (item.Itens.Sum(a => a.AcrescimoRateio));
                    dif.DescontoRateio += desconto_item - (item.Itens.Sum(a => a.DescontoRateio));
                }
            }

            // The same note instance is returned, with its items changed in place.
            return nota;
        }

        #endregion
    }
}
