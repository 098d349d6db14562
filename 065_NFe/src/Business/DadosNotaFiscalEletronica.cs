/*
 * Extends the inherited note-data validation with a required exit or entry date that must not be
 * earlier than today. It adds its errors to the list returned by the base method.
 */
using EmissorEletronico.Business;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using System;
using System.Collections.Generic;

namespace NFe.Business
{
    public class DadosNotaFiscalEletronica : EmissorEletronico.Business.DadosNotaFiscalEletronica
    {
        public override List<DetalheErroNFe> Validar<T>(T dadosNFe)
        {
            // Base errors stay first in the list, and the date errors follow.
            List<DetalheErroNFe> lista = base.Validar(dadosNFe);
            // For any other type the cast gives null, so only the base errors come back.
            DadosNotaFiscalEletronicaDTO dados = dadosNFe as DadosNotaFiscalEletronicaDTO;

            if (dados != null)
            {
                if (dados.DataSaidaEntrada == null)
                {
                    lista.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.DataSaidaEntrada,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                    });
                }
                else if (dados.DataSaidaEntrada.Value.Date < DateTime.Now.Date)
                {
                    // Only the date parts are compared against the local clock: today passes,
                    // yesterday fails.
                    lista.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.DataSaidaEntrada,
                        Descricao = Resource.MGS_DataEntradaSaidaInvalida,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                    });
                }
            }

            return lista;
        }
    }
}
