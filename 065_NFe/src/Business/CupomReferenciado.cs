/*
 * Loads referenced coupons and their items through CupomReferenciadoData. The two listing methods
 * return the data layer's DataTable unchanged. The full item list is turned into note items: each
 * item gets the note-type defaults from one ItemNotaFiscalEletronica built for normal finality,
 * then its ICMS, PIS and COFINS bases are set from the item's own values. Finally the item is
 * totalled and linked back to the coupon it came from.
 */
using System;
using System.Collections.Generic;
using System.Data;

using EmissorEletronico.Common;
using NFe.Data;

namespace NFe.Business
{
    public class CupomReferenciado
    {
        private CupomReferenciadoData m_serviceData;

        public CupomReferenciado()
        {
            m_serviceData = new CupomReferenciadoData();
        }

        public DataTable ObtemCuponsReferenciados(FiltroCupomReferenciadoDTO filtro)
        {
            return m_serviceData.ObtemCuponsReferenciados(filtro);
        }

        public DataTable ObtemItensCupomReferenciado(int numeroCupom, DateTime dataMovimento)
        {
            return m_serviceData.ObtemItensCupomReferenciado(numeroCupom, dataMovimento); 
        }

        public List<ItemNotaFiscalEletronicaDTO> ObtemItensCompletoCupomReferenciado(CupomReferenciadoDTO cupom)
        {
            List<ItemNotaFiscalEletronicaDTO> listaItens = m_serviceData.ObtemItensCompletoCupomReferenciado(cupom);
            Tributo objTributo = new Tributo();
            ItemNotaFiscalEletronica objItemNota = new ItemNotaFiscalEletronica(EmissorEletronico.Enum.FinalidadeEnum.NFeNormal);

            // One objItemNota serves every item, and each list slot is replaced in place.
            for (int i = 0; i < listaItens.Count; i++)
            {
                // Stores whatever object the defaults method returns. ICMS takes ValorTotal as its
                // base only when its rate is positive; for example, rate 18 and total 50 give base
                // 50. PIS and COFINS take ValorLiquido for a percentage calculation and Quantidade
                // for a per-value calculation, so quantity 3 gives base 3. A zero rate or no
                // calculation type leaves the PIS or COFINS base as it was.
                listaItens[i] = objItemNota.preencherDadosPadraoConfiguracaoTipoNota(listaItens[i]);  
              
                ////ICMS
                if (listaItens[i].ICMS != null && (listaItens[i].ICMS.Aliquota.HasValue && listaItens[i].ICMS.Aliquota.Value > 0) )
                    listaItens[i].ICMS.BaseCalculo = listaItens[i].ValorTotal;
                else if (listaItens[i].ICMS != null) {
                    // This branch clears the ICMS data when no positive rate is set.
                    listaItens[i].ICMS.Aliquota = null;
                    listaItens[i].ICMS.BaseCalculo = null;
                    listaItens[i].ICMS.ReducaoBaseCalculo  = null;
                }

                //PIS
                if (listaItens[i].PIS != null && listaItens[i].PIS.TipoCalculo.HasValue
                    && listaItens[i].PIS.TipoCalculo.Value == EmissorEletronico.Enum.TipoCalculoEnum.Percentual && listaItens[i].PIS.Aliquota > 0)
                    listaItens[i].PIS.BaseCalculo = listaItens[i].ValorLiquido;
                else if (listaItens[i].PIS != null && listaItens[i].PIS.TipoCalculo.HasValue
                    && listaItens[i].PIS.TipoCalculo.Value == EmissorEletronico.Enum.TipoCalculoEnum.Valor && listaItens[i].PIS.Aliquota > 0)
                    listaItens[i].PIS.BaseCalculo = listaItens[i].Quantidade;

                //COFINS
                if (listaItens[i].COFINS != null && listaItens[i].COFINS.TipoCalculo.HasValue
                    && listaItens[i].COFINS.TipoCalculo.Value == EmissorEletronico.Enum.TipoCalculoEnum.Percentual && listaItens[i].COFINS.Aliquota > 0)
                    listaItens[i].COFINS.BaseCalculo = listaItens[i].ValorLiquido;
                else if (listaItens[i].COFINS != null && listaItens[i].COFINS.TipoCalculo.HasValue
                    && listaItens[i].COFINS.TipoCalculo.Value == EmissorEletronico.Enum.TipoCalculoEnum.Valor && listaItens[i].COFINS.Aliquota > 0)
                    listaItens[i].COFINS.BaseCalculo = listaItens[i].Quantidade;

                // Comes after every base has been set, so it sees the adjusted tax data.
                objItemNota.TotalizarItem(listaItens[i]);                
                // Every returned item refers to the same cupom object passed in.
                listaItens[i].CupomReferenciado = cupom;
            }              
           
            return listaItens; 
        }
    }
}
