/*
 * Adds the full set of recipient or sender rules to the CPF/CNPJ check of DestinatarioRemetente:
 * company name, state registration against its indicator, and the address block with phone, e-mail
 * and postal code. The base errors come first in the returned list, followed by the ones added
 * here, all tagged with the Destinatario module. Fields other than RazaoSocial are read through a
 * cast to DestinatarioRemetenteCompletoDTO, so an argument of another BaseDestinatarioRemetenteDTO
 * type fails the registration and address checks. Apart from the null argument case, every check
 * adds its own entry and none stops the others.
 */
using EmissorEletronico.Enum;
using System;
using System.Collections.Generic;
using EmissorEletronico.Common;
using RenroNex.Util;

namespace EmissorEletronico.Business
{
    public class DestinatarioRemetenteCompleto : DestinatarioRemetente
    {
        public override List<DetalheErroNFe> Validar<T>(T destinatario)
        {
            // Calling base first puts the CPF/CNPJ entries at the head of the list. For a null
            // argument the base returns an empty list, so the result then holds only the
            // required-party entry.
            List<DetalheErroNFe> detalheErroNFeList = base.Validar(destinatario);

            #region Destinatario

            #region Validar Campos obrigatórios

            // Unlike the base class, a missing party is an error here, and the method returns at
            // once because every later check dereferences the argument.
            if (destinatario == null)
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Descricao = Resource.MGS_DestinatarioRemetenteObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Destinatario
                });

                return detalheErroNFeList;
            }

            // The as cast yields null when the argument isn't a DestinatarioRemetenteCompletoDTO.
            // Each check below that starts with a null test then adds its entry for that field.
            var destinatarioRemetenteCompletoDTO = destinatario as DestinatarioRemetenteCompletoDTO;

            if (String.IsNullOrWhiteSpace(destinatario.RazaoSocial))
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.RazaoSocial,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Destinatario
                });
            }

            // A taxpayer indicator requires a state registration. With any other indicator on the
            // DTO, an empty registration passes this check.
            if (destinatarioRemetenteCompletoDTO == null
                || (destinatarioRemetenteCompletoDTO.IndicadorInscricaoEstadualDestinatario == IndicadorInscricaoEstadualDestinatarioEnum.ContribuinteICMS
                && String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.InscricaoEstadual)))
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.InscricaoEstadual,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Destinatario
                });
            }

            // An exempt indicator with a filled registration is reported under the
            // InscricaoEstadual field with its own message. When the cast result is null, this
            // check and the previous one both add an InscricaoEstadual entry.
            if (destinatarioRemetenteCompletoDTO == null
                || (destinatarioRemetenteCompletoDTO.IndicadorInscricaoEstadualDestinatario == IndicadorInscricaoEstadualDestinatarioEnum.ContribuinteIsentoDeInscricaoNoCadastroDeContribuintesDoICMS
                && !String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.InscricaoEstadual)))
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.InscricaoEstadual,
                    Descricao = Resource.MGS_DestinatarioIsentoDeInscricaoComInscricaoPreenchida,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Destinatario
                });
            }

            #endregion

            #region Endereco

            // With no address, only this single Endereco entry is added and none of the address
            // field checks run.
            if (destinatarioRemetenteCompletoDTO == null || destinatarioRemetenteCompletoDTO.Endereco == null)
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.Endereco,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Destinatario
                });
            }
            else
            {
                #region Validar Campos obrigatórios

                if (String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.Endereco.Logradouro))
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.Logradouro,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Destinatario
                    });
                }

                // Only null and zero count as a missing number.
                if (destinatarioRemetenteCompletoDTO.Endereco.Numero == null || destinatarioRemetenteCompletoDTO.Endereco.Numero == 0)
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.Numero,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Destinatario
                    });
                }

                if (String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.Endereco.Bairro))
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.Bairro,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Destinatario
                    });
                }

                if (String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.Endereco.UF))
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.UF,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Destinatario
                    });
                }

                if (String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.Endereco.Municipio))
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.Municipio,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Destinatario
                    });
                }

                // As with Numero, only null and zero are reported as missing, and the code is not
                // compared against any list here.
                if (destinatarioRemetenteCompletoDTO.Endereco.MunicipioNumeroIBGE == null || destinatarioRemetenteCompletoDTO.Endereco.MunicipioNumeroIBGE == 0)
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.MunicipioNumeroIBGE,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Destinatario
                    });
                }

                // A blank DDD is reported here but does not stop the phone length check below,
                // which then treats the DDD as empty.
                if (String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.Endereco.DDD))
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.DDD,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Destinatario
                    });
                }

                if (String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.Endereco.Telefone))
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.Telefone,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Destinatario
                    });
                }
                else
                {
                    // Both parts are trimmed at the ends only and joined without a separator, so
                    // inner spaces and hyphens count toward the length: DDD 11 with 98765-4321
                    // gives 1198765-4321, 12 characters, which passes.
                    var telDDD = String.Format("{0}{1}", (destinatarioRemetenteCompletoDTO.Endereco.DDD ?? String.Empty).Trim(),
                        destinatarioRemetenteCompletoDTO.Endereco.Telefone.Trim());

                    // The accepted range is 6 to 14 characters inclusive: DDD 11 with 123 gives
                    // 11123, 5 characters, which is rejected.
                    if (telDDD.Length < 6 || telDDD.Length > 14)
                    {
                        detalheErroNFeList.Add(new DetalheErroNFe()
                        {
                            Campo = CamposNFeEnum.Telefone,
                            Descricao = Resource.MSG_TelefoneInvalido,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Destinatario
                        });
                    }
                }

                #endregion

                // E-mail is optional, and ValidacaoDados.ValidarEmail runs only when the field is
                // filled.
                if (!String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.Endereco.EMail))
                {
                    if (!ValidacaoDados.ValidarEmail(destinatarioRemetenteCompletoDTO.Endereco.EMail))
                    {
                        detalheErroNFeList.Add(new DetalheErroNFe()
                        {
                            Campo = CamposNFeEnum.Email,
                            Descricao = Resource.MGS_EmailInvalido,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Destinatario
                        });
                    }
                }

                // The postal code is optional. Its length is checked only when it is filled, and a
                // length of less than 8 is reported as invalid.
                if (!String.IsNullOrWhiteSpace(destinatarioRemetenteCompletoDTO.Endereco.CEP))
                {
                    // The length counts raw characters without trimming, so 12345-67 has eight
                    // characters and passes. There is no upper limit or digit check here.
                    if (destinatarioRemetenteCompletoDTO.Endereco.CEP.Length < 8)
                    {
                        detalheErroNFeList.Add(new DetalheErroNFe()
                        {
                            Campo = CamposNFeEnum.CEP,
                            Descricao = Resource.MGS_CEPInvalido,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Destinatario
                        });
                    }
                }
            }

            #endregion

            #endregion

            // The list may hold entries from both the base check and this one. An empty list means
            // the party passed every rule.
            return detalheErroNFeList;
        }
    }
}
