/*
 * Validates a note's transport section and returns the problems found, or an empty list when there
 * are none. A missing section yields a single error and stops there. Otherwise the freight mode is
 * required, and the vehicle's UF and plate must be given together. A non-blank plate is also
 * checked against the plate-format rule.
 */
using System;
using System.Collections.Generic;
using RenroNex.Util;
using EmissorEletronico.Enum;
using EmissorEletronico.Common;

namespace EmissorEletronico.Business
{
    public class Transporte
    {
        public List<DetalheErroNFe> Validar(TransporteDTO transporte)
        {
            var retorno = new List<DetalheErroNFe>();
            if (transporte == null)
            {
                //Todas as NF-e devem ter informação do Transporte da Mercadoria!
                retorno.Add(new DetalheErroNFe() { Descricao = Resource.MGS_TransporteObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Transporte });
                // Returning early keeps the field checks below from dereferencing a null
                // transport.
                return retorno;
            }
            // Modalidade Frete
            if (!transporte.ModalidadeFrete.HasValue)
            {
                // Only a null ModalidadeFrete is flagged; any value of the enum passes.
                retorno.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.ModalidadeFrete, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Transporte });
            }
            #region Veiculo

            if (transporte.Veiculo != null && !String.IsNullOrWhiteSpace(transporte.Veiculo.UF) && String.IsNullOrWhiteSpace(transporte.Veiculo.Placa))
            {
                // Se a UF do veiculo for informado então a Placa deve ser informada.
                retorno.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.Placa, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Transporte });
            }

            if (transporte.Veiculo != null && !String.IsNullOrWhiteSpace(transporte.Veiculo.Placa) && String.IsNullOrWhiteSpace(transporte.Veiculo.UF))
            {
                // Se a Placa do veiculo for informado então a UF deve ser informada.
                retorno.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.UF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Transporte });
            }

            // This check runs independently of the pairing checks above. A malformed plate with no
            // UF therefore produces two errors, one on UF and one on Placa, while a UF with a
            // blank plate gives only the Placa error.
            if (transporte.Veiculo != null && !String.IsNullOrWhiteSpace(transporte.Veiculo.Placa) && !ValidacaoDados.ValidarPlacaVeiculo(transporte.Veiculo.Placa))
            {
                retorno.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.Placa, Descricao = Resource.MGS_PlacaInvalida, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Transporte });
            }

            #endregion Veiculo
            return retorno;
        }
    }
}
