namespace NFe.Business
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    
    using EmissorEletronico.Common;
    using EmissorEletronico.Common.Tributos;
    using EmissorEletronico.Enum;

    /// <summary>
    /// Classe que representa regras de negocio para dados relacionados com tributação da nota.
    /// </summary>
    public class Tributo
    {

        /// <summary>
        /// Obter Códigos de Situação Tributária de PIS/COFINS.
        /// </summary>
        /// <returns>Uma lista de objetos do tipo <see cref="PisCofinsCstDTO"/> que representa um código de Situação Tributária para PIS ou COFINS.</returns>
        public List<PisCofinsCstDTO> ObterPisCofinsCst()
        {
            // Each call creates a new data service, and no list is cached between calls.
            var serviceData = new Data.TributoData();
            return serviceData.ObterPisCofinsCst();
        }

        /// <summary>
        /// Obter códigos de Situação tributária ICMS.
        /// </summary>
        /// <returns>Uma lista de objetos do tipo <see cref="CstDTO"/> que representa um código de Situação Tributária.</returns>
        public List<CstDTO> ObterCSTs()
        {
            var serviceData = new Data.TributoData();
            return serviceData.ObterCSTs();
        }

        /// <summary>
        /// Obter códigos de Situação tributária do simples nacional.
        /// </summary>
        /// <returns>Uma lista de objetos do tipo <see cref="CsosnDTO"/> que representa um código de Situação Tributária do Simples Nacional.</returns>
        public List<CsosnDTO> ObterCSOSN()
        {
            var serviceData = new Data.TributoData();
            return serviceData.ObterCSOSN();
        }

        /// <summary>
        /// Obtém CFOP de acordo com o tipo do documento fiscal eletrônico.
        /// </summary>
        /// <param name="tipo">Tipo do Documento Fiscal Eletrônico <see cref="TipoDocumentoEnum"/>.</param>
        /// <returns>Lista de objetos de dominio <see cref="CfopDTO"/> que representa um CFOP.</returns>
        public List<CfopDTO> ObterCFOPsPorTipoDocumento(TipoDocumentoEnum tipo)
        {
            // The first digit of the CFOP decides the filter. An inbound note keeps codes starting
            // with 1, 2 or 3 (the older edition's member Nfe here), and an outbound one keeps 5, 6
            // or 7, as the item's own call with Saida expects. For example, "5102" is listed only
            // for outbound notes.
            char[] _cfopPermitidos = null;

            if (tipo == TipoDocumentoEnum.Entrada)
            {
                _cfopPermitidos = new char[] { '1', '2', '3' };
            }
            else
            {
                _cfopPermitidos = new char[] { '5', '6', '7' };
            }

            var serviceData = new Data.TributoData();
            var data = serviceData.ObterCFOPS();

            // Codes are trimmed before the first digit is taken. A code that is empty after
            // trimming makes First throw.
            return data.Where(a => _cfopPermitidos.Any(cfop => cfop == a.Codigo.ToString().Trim().First())).ToList();
        }

        /// <summary>
        /// Obtém CFOP de acordo com o tipo do documento fiscal eletrônico.
        /// </summary>
        /// <param name="tipo">Tipo do Documento Fiscal Eletrônico <see cref="TipoDocumentoEnum"/>.</param>
        /// <param name="finalidade">Finalidade do CFOP. Retorna os CFOPs de acordo com a finalidade informada.</param>
        /// <returns>Lista de objetos de dominio <see cref="CfopDTO"/> que representa um CFOP.</returns>
        public List<CfopDTO> ObterCFOPsPorTipoDocumento(TipoDocumentoEnum tipo, int finalidade)
        {
            // Same digit filter as the overload above, with the extra condition that a CFOP is
            // kept only when its Finalidade equals the given value exactly.
            char[] _cfopPermitidos = null;

            if (tipo == TipoDocumentoEnum.Entrada)
            {
                _cfopPermitidos = new char[] { '1', '2', '3' };
            }
            else
            {
                _cfopPermitidos = new char[] { '5', '6', '7' };
            }

            var serviceData = new Data.TributoData();
            var data = serviceData.ObterCFOPS();

            return data.Where(a => _cfopPermitidos.Any(cfop => cfop == a.Codigo.ToString().Trim().First())
                && a.Finalidade == finalidade).ToList();
        }
    }
}
