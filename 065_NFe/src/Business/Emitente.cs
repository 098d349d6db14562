/*
 * Validates an emitter record and returns a list of error details, each tagged with a field, a
 * resource message, the Erro type and the Emitente module. A null emitter yields a single
 * required-field error on CNPJ and returns at once. Otherwise every check runs on its own, so one
 * call can report several problems, and an empty list means no check failed. The address checks
 * read Endereco directly, so Endereco must be non-null before calling.
 */
using System.Collections.Generic;
using NFe.Common;
using NFe.Enum;
using NFe.Util;

namespace NFe.Business
{
    public class Emitente
    {
        /// <summary>
        /// Errors appear in the order the checks are written. For example, an emitter with a blank
        /// CNPJ and a blank DDD gets the DDD error first and the CNPJ required-field error later,
        /// because the CNPJ presence check comes after the address checks.
        /// </summary>
        public List<DetalheErroNFe> Validar(EmitenteDTO emitente)
        {
            var detalheErroNFes = new List<DetalheErroNFe>();
            if (emitente == null)
            {
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.CNPJ, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
                return detalheErroNFes;
            }

            // The format check through ValidacaoDados.ValidarCPFCNPJ runs only on a non-blank
            // CNPJ. A blank one is reported as missing further down, so a single CNPJ never gets
            // both messages.
            if (!string.IsNullOrWhiteSpace(emitente.CNPJ) && !ValidacaoDados.ValidarCPFCNPJ(emitente.CNPJ))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.CNPJ, Descricao = Resource.MGS_CNPJInvalido, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.Endereco.DDD))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.DDD, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.Endereco.Telefone))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.Telefone, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            // UFNumeroIBGE is a non-nullable int, so zero is the only value that can mean it was
            // not filled.
            if (emitente.Endereco.UFNumeroIBGE == 0)
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.NumeroIBGEUF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            // A null CEP passes this check, and no upper length is enforced. Only a non-null value
            // shorter than 8 characters is flagged, such as "1234567" with 7 characters.
            if (emitente.Endereco.CEP != null && emitente.Endereco.CEP.Length < 8)
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.CEP, Descricao = Resource.MGS_CEPInvalido, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.CNPJ))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.CNPJ, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.InscricaoEstadual))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.InscricaoEstadual, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.RazaoSocial))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.RazaoSocial, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.Endereco.Logradouro))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.Logradouro, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            // Numero is a nullable int, so only null counts as missing and zero is accepted.
            if (emitente.Endereco.Numero == null)
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.Numero, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.Endereco.Bairro))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.Bairro, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.Endereco.UF))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.UF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.Endereco.Municipio))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.Municipio, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            // Both null and zero count as a missing municipality IBGE number.
            if (emitente.Endereco.MunicipioNumeroIBGE == null || emitente.Endereco.MunicipioNumeroIBGE == 0)
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.MunicipioNumeroIBGE, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            if (string.IsNullOrWhiteSpace(emitente.Endereco.MunicipioNumeroIBGE.GetValueOrDefault().ToString()))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.NumeroIBGEUF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            // CNAE is required only when InscricaoMunicipal is filled. Without a municipal
            // registration, a blank CNAE is accepted.
            if (!string.IsNullOrWhiteSpace(emitente.InscricaoMunicipal) && string.IsNullOrWhiteSpace(emitente.CNAE))
                detalheErroNFes.Add(new DetalheErroNFe { Campo = CamposNFeEnum.CNAE, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });

            return detalheErroNFes;
        }
    }
}
