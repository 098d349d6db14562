/*
 * Adapts the shared electronic-document flow for the consumer invoice. Validation first chooses
 * which recipient validator the inherited flow will use: the complete-address one for the
 * home-delivery presence indicator, the simple one otherwise. The choice stays on
 * ServiceDestinatarioRemetente until the next call. RatearAcrescimoDesconto lets the base
 * implementation run first. It then refreshes every item's total and rebuilds the ICMS and ISSQN
 * calculation bases from that total plus the apportioned surcharge minus the apportioned discount.
 */
using System;
using EmissorEletronico.Common;
using EmissorEletronico.Common.Tributos;
using EmissorEletronico.Enum;
using RenroNex.Util;

namespace EmissorEletronico.Business
{
    public class NotaFiscalConsumidorEletronica : DocumentoEletronico
    {
        public override ValidacaoNFe Validar<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nota)
        {
            #region NFCe em operacao com entrega a domicilio
            TDadosNotaFiscal nfceedDTO = nota.DadosNotaFiscalEletronica;
            if (nfceedDTO != null && nfceedDTO.IndicadorPresencial == IndicadorPresencialEnum.NFCeEmOperacaoComEntregaADomicilio)
            {
                // The comparison uses the exact type, so a subclass of the wanted validator is
                // also replaced. An instance already of the right type is kept as it is.
                if (!ServiceDestinatarioRemetente.GetType().Equals(typeof(DestinatarioRemetenteCompleto)))
                {
                    ServiceDestinatarioRemetente = new DestinatarioRemetenteCompleto();
                }
            }
            else if(!ServiceDestinatarioRemetente.GetType().Equals(typeof(DestinatarioRemetente)))
            {
                // Also reached when DadosNotaFiscalEletronica is null, so a note without header
                // data gets the simple recipient validator.
                ServiceDestinatarioRemetente = new DestinatarioRemetente();
            }
            #endregion NFCe em operacao com entrega a domicilio

            return base.Validar(nota);
        }
        public override IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> RatearAcrescimoDesconto<TDadosNotaFiscal, TDestinatario>(IDocumentoEletronicoDTO<TDadosNotaFiscal, TDestinatario> nota)
        {
            nota = base.RatearAcrescimoDesconto(nota);
            // The item total is recomputed before the taxes because all three bases below are
            // derived from item.ValorTotal.
            foreach (var item in nota.Itens)
            {
                // Atualiza o Valor Total do Item.
                ServiceItemNFe.CalcularValorTotalItem(item);

                #region ICMS

                #region Simples Nacional
                if (item.ICMS is ICMSSimplesNacionalDTO)
                {
                    ICMSSimplesNacionalDTO icmsSN = (ICMSSimplesNacionalDTO)item.ICMS;
                    // Only ICMS that already has a base is rebuilt; a null BaseCalculo leaves this
                    // item's ICMS untouched. Example: ValorTotal 100, AcrescimoRateio 5 and
                    // DescontoRateio 10 give a base of 95, which CalcularBaseCalculoFinalItem then
                    // adjusts.
                    if (icmsSN.BaseCalculo != null)
                    {
                        icmsSN.BaseCalculo = (item.ValorTotal + item.AcrescimoRateio) - item.DescontoRateio;
                        icmsSN = ServiceItemNFe.CalcularBaseCalculoFinalItem(icmsSN);
                        icmsSN = ServiceItemNFe.CalcularValorTotalICMSItem(icmsSN);
                    }
                }
                #endregion Simples Nacional

                #region Regime Normal
                if (item.ICMS is ICMSRegimeNormalDTO)
                {
                    ICMSRegimeNormalDTO icmsRN = (ICMSRegimeNormalDTO)item.ICMS;
                    // Regular-regime ICMS uses the same formula, and is skipped in the same way
                    // when its base is null.
                    if (icmsRN.BaseCalculo != null)
                    {
                        icmsRN.BaseCalculo = (item.ValorTotal + item.AcrescimoRateio) - item.DescontoRateio;
                        icmsRN = ServiceItemNFe.CalcularBaseCalculoFinalItem(icmsRN);
                        icmsRN = ServiceItemNFe.CalcularValorTotalICMSItem(icmsRN);
                    }
                }
                #endregion Regime Normal

                #endregion ICMS

                #region ISSQN
                // ISSQN is rebuilt whenever it is present, with no null-base check. The object
                // returned by CalcularValorTotalISSItem replaces item.ISSQN.
                if (item.ISSQN != null)
                {
                    item.ISSQN.BaseCalculo = (item.ValorTotal + item.AcrescimoRateio) - item.DescontoRateio;
                    item.ISSQN = ServiceItemNFe.CalcularValorTotalISSItem(item.ISSQN);
                }
                #endregion ISSQN

            }
            return nota;
        }
    }
}
