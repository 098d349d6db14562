/*
 * Checks an issuer's data before it is sent on a fiscal note and returns one error entry per
 * problem found, all of type Erro and module Emitente. An empty list means no check failed.
 * Entries are added in the order the checks run, and every check after the null test runs
 * regardless of earlier failures.
 */
using System.Collections.Generic;
using EmissorEletronico.Common;
using RenroNex.Util;
using EmissorEletronico.Enum;
using EmissorEletronico;

namespace EmissorEletronico.Business
{
    public class Emitente
    {
        /// <summary>
        /// Valida que todos os campos que serão mandados na nota estão preenchidos
        /// </summary>
        /// <param name="emitente"></param>
        /// <returns></returns>
        public List<DetalheErroNFe> Validar(EmitenteDTO emitente)
        {
            var detalheErro = new List<DetalheErroNFe>();

            if (emitente == null)
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.CNPJ, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
                return detalheErro;
            }

            // Format is checked only when CNPJ is not blank. Together with the required check
            // further down, this gives at most one CNPJ entry: blank gives "required", and
            // non-blank but rejected by ValidarCPFCNPJ gives "invalid".
            if (!string.IsNullOrWhiteSpace(emitente.CNPJ) && !ValidacaoDados.ValidarCPFCNPJ(emitente.CNPJ))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.CNPJ, Descricao = Resource.MGS_CNPJInvalido, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            if (string.IsNullOrWhiteSpace(emitente.Endereco.DDD))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.DDD, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }
            if (string.IsNullOrWhiteSpace(emitente.Endereco.Telefone))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.Telefone, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }
            // Zero is treated as an unset state code. Any non-zero value passes, with no range
            // check.
            if (emitente.Endereco.UFNumeroIBGE == 0)
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.NumeroIBGEUF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            // A null CEP is skipped, so it raises no error at all. Only non-null values shorter
            // than 8 characters are rejected. For example, "1234567" (7 characters) fails, while
            // "12345678" and "12345-678" (9 characters) pass, since only length is compared.
            if (emitente.Endereco.CEP != null && emitente.Endereco.CEP.Length < 8)
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.CEP, Descricao = Resource.MGS_CEPInvalido, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }
            
            if (string.IsNullOrWhiteSpace(emitente.CNPJ))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.CNPJ, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }
            
            if (string.IsNullOrWhiteSpace(emitente.InscricaoEstadual))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.InscricaoEstadual, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }
            
            if (string.IsNullOrWhiteSpace(emitente.RazaoSocial))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.RazaoSocial, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            if (string.IsNullOrWhiteSpace(emitente.Endereco.Logradouro))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.Logradouro, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            // Only null is rejected here; the value's content is not inspected.
            if (emitente.Endereco.Numero == null)
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.Numero, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            if (string.IsNullOrWhiteSpace(emitente.Endereco.Bairro))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.Bairro, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            if (string.IsNullOrWhiteSpace(emitente.Endereco.UF))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.UF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            if (string.IsNullOrWhiteSpace(emitente.Endereco.Municipio))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.Municipio, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            // The municipality code is rejected when it is null or 0, so an unset nullable and an
            // explicit zero are treated the same.
            if (emitente.Endereco.MunicipioNumeroIBGE == null || emitente.Endereco.MunicipioNumeroIBGE == 0)
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.MunicipioNumeroIBGE, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            if (string.IsNullOrWhiteSpace(emitente.Endereco.MunicipioNumeroIBGE.GetValueOrDefault().ToString()))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.NumeroIBGEUF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            // The CNAE rule depends on another field. A filled CNAE requires InscricaoMunicipal to
            // be filled too, and the error is reported against CNAE. A blank CNAE skips the rule
            // whatever InscricaoMunicipal holds.
            if (!string.IsNullOrWhiteSpace(emitente.CNAE) && string.IsNullOrWhiteSpace(emitente.InscricaoMunicipal))
            {
                detalheErro.Add(new DetalheErroNFe() { Campo = CamposNFeEnum.CNAE, Descricao = Resource.MSG_CNAEPreenchido, Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Emitente });
            }

            // The caller gets the full list of collected errors, possibly empty, and never null.
            return detalheErro;
        }

    }
}
