/*
 * Answers a store status query with an empty error list and Online set to true; MSG_ERRO_32 is
 * added to the errors only if setting that flag throws.
 */
using System;
using System.Collections.Generic;
using PedidosOnline.Data;
using ClassesMisterChefNet;
using PedidosOnline.Common;

namespace PedidosOnline.Business
{
    public class Loja
    {
        public ResultadoConsultaStatusEstabelecimentoDTO ConsultarStatusEstabelecimento(int codigoIntegracao)
        {
            ResultadoConsultaStatusEstabelecimentoDTO retorno = new ResultadoConsultaStatusEstabelecimentoDTO()
            {
                Erros = new List<String>()
            };

            try
            {
                retorno.Online = true;
            }
            catch (Exception)
            {
                retorno.Erros.Add(ResourceErros.MSG_ERRO_32);
            }

            return retorno;
        }
    }
}
