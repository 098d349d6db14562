/*
 * Validates the transport section of a note and returns error details tagged with the Transporte
 * module. A null section gives one error with no field set and returns at once. Otherwise the
 * freight mode is required, and the vehicle's plate and UF must be filled together. Any plate that
 * is given is also checked by ValidacaoDados.ValidarPlacaVeiculo.
 */
using System.Collections.Generic;
using NFe.Common;
using NFe.Util;

namespace NFe.Business
{
	public class Transporte
	{
		public List<DetalheErroNFe> Validar(TransporteDTO transporte)
		{
			var detalheErroNFes = new List<DetalheErroNFe>();
			if (transporte == null)
			{
				detalheErroNFes.Add(new DetalheErroNFe { Descricao = Resource.MGS_TransporteObrigatorio, Tipo = NFe.Enum.TipoErroEnum.Erro, Modulo = NFe.Enum.ModuloNFeEnum.Transporte });
				return detalheErroNFes;
			}

			if (transporte.ModalidadeFrete == null)
				detalheErroNFes.Add(new DetalheErroNFe { Campo = NFe.Enum.CamposNFeEnum.ModalidadeFrete, Descricao = Resource.MGS_CampoObrigatorio, Tipo = NFe.Enum.TipoErroEnum.Erro, Modulo = NFe.Enum.ModuloNFeEnum.Transporte });

			// These two checks make plate and UF a pair. With Veiculo null or both fields blank
			// nothing is reported; with only one filled, the other is flagged as required.
			if (transporte.Veiculo != null && !string.IsNullOrWhiteSpace(transporte.Veiculo.UF) && string.IsNullOrWhiteSpace(transporte.Veiculo.Placa))
				detalheErroNFes.Add(new DetalheErroNFe { Campo = NFe.Enum.CamposNFeEnum.Placa, Descricao = Resource.MGS_CampoObrigatorio, Tipo = NFe.Enum.TipoErroEnum.Erro, Modulo = NFe.Enum.ModuloNFeEnum.Transporte });

			if (transporte.Veiculo != null && !string.IsNullOrWhiteSpace(transporte.Veiculo.Placa) && string.IsNullOrWhiteSpace(transporte.Veiculo.UF))
				detalheErroNFes.Add(new DetalheErroNFe { Campo = NFe.Enum.CamposNFeEnum.UF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = NFe.Enum.TipoErroEnum.Erro, Modulo = NFe.Enum.ModuloNFeEnum.Transporte });

			// A blank plate is not format-checked, so a missing plate with UF set gives only the
			// required-field error.
			if (transporte.Veiculo != null && !string.IsNullOrWhiteSpace(transporte.Veiculo.Placa) && !ValidacaoDados.ValidarPlacaVeiculo(transporte.Veiculo.Placa))
				detalheErroNFes.Add(new DetalheErroNFe { Campo = NFe.Enum.CamposNFeEnum.Placa, Descricao = Resource.MGS_PlacaInvalida, Tipo = NFe.Enum.TipoErroEnum.Erro, Modulo = NFe.Enum.ModuloNFeEnum.Transporte });

			return detalheErroNFes;
		}
	}
}
