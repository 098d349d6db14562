/*
 * Checks the general header data of an electronic invoice DTO and returns every problem found as a
 * list of DetalheErroNFe entries tagged with the DadosNotaFiscalEletronica module. An empty list
 * means the data passed. Validar is virtual and generic over any BaseDadosNotaFiscalEletronicaDTO,
 * so subclasses can override it and extend the list this version returns.
 */
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using System;
using System.Collections.Generic;

namespace EmissorEletronico.Business
{
    public class DadosNotaFiscalEletronica
    {
        public virtual List<DetalheErroNFe> Validar<T>(T dadosNFe) where T : BaseDadosNotaFiscalEletronicaDTO
        {
            // The list collects every failure. After the null test no check returns early, so a
            // DTO missing several fields yields one entry per field, in the order the checks run.
            List<DetalheErroNFe> detalheErroNFeList = new List<DetalheErroNFe>();

            #region DadosNotaFiscalEletronica

            #region Validar Campos obrigatórios

            // A null DTO yields a single entry with no Campo set and returns at once, because
            // every later check reads a member of the DTO.
            if (dadosNFe == null)
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Descricao = Resource.MGS_DadosNFeObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                });

                return detalheErroNFeList;
            }

            if (!dadosNFe.Regime.HasValue)
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.Regime,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                });
            }

            if (String.IsNullOrWhiteSpace(dadosNFe.NaturezaOperacao))
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.NaturezaOperacao,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                });
            }

            if (String.IsNullOrWhiteSpace(dadosNFe.Serie))
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.Serie,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                });
            }

            // Zero and negative numbers are both reported under the same required-field message.
            if (dadosNFe.NumeroNotaFiscalEletronica <= 0)
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.NumeroNotaFiscalEletronica,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                });
            }

            // A missing date and a future date exclude each other, so at most one DataEmissao
            // entry is added.
            if (!dadosNFe.DataEmissao.HasValue)
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.DataEmissao,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                });
            }
            else
            {
                // Only the date parts are compared, against the local clock: an emission today at
                // 23:59 passes, while any time on the next day fails.
                if (dadosNFe.DataEmissao.Value.Date > DateTime.Now.Date)
                {
                    detalheErroNFeList.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.DataEmissao,
                        Descricao = Resource.MGS_DataEmissaoMaiorQueAtual,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                    });
                }
            }

            // A missing type is reported with the invalid-type message, not the required-field
            // message used above.
            if (!dadosNFe.TipoDocumento.HasValue)
            {
                detalheErroNFeList.Add(new DetalheErroNFe()
                {
                    Campo = CamposNFeEnum.TipoDocumento,
                    Descricao = Resource.MGS_TipoDocumentoInvalido,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.DadosNotaFiscalEletronica
                });
            }

            #endregion

            #endregion

            return detalheErroNFeList;
        }
    }
}
