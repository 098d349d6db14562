/*
 * Checks the CPF or CNPJ of an invoice recipient or sender DTO and returns the problems as
 * DetalheErroNFe entries tagged with the Destinatario module.
 */
using EmissorEletronico.Enum;
using System;
using System.Collections.Generic;
using EmissorEletronico.Common;
using RenroNex.Util;

namespace EmissorEletronico.Business
{
    public class DestinatarioRemetente
    {
        public virtual List<DetalheErroNFe> Validar<T>(T destinatario) where T : BaseDestinatarioRemetenteDTO
        {
            List<DetalheErroNFe> detalheErroNFeList = new List<DetalheErroNFe>();

            // A null argument is not an error here: the method returns an empty list, and
            // subclasses such as DestinatarioRemetenteCompleto decide whether the party is
            // required.
            if (destinatario != null)
            {
                #region Destinatario

                #region Validar Campos obrigatórios

                if (String.IsNullOrWhiteSpace(destinatario.CpfCnpj))
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.CPF_CNPJ,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Destinatario
                    });
                }
                else
                {
                    // The format check runs only on a non-blank value, so the field gets either
                    // the required message or the invalid message, never both.
                    if (!ValidacaoDados.ValidarCPFCNPJ(destinatario.CpfCnpj))
                    {
                        detalheErroNFeList.Add(new DetalheErroNFe()
                        {
                            Campo = CamposNFeEnum.CPF_CNPJ,
                            Descricao = Resource.MGS_CPF_CNPJInvalido,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Destinatario
                        });
                    }
                }

                #endregion

                #endregion
            }

            return detalheErroNFeList;
        }
    }
}
