/*
 * Checks a note's configuration and items before emission and returns the problems found as a list
 * of DetalheErroNFe instead of throwing. A missing configuration ends the check with a single
 * error. When DadosNotaFiscalEletronica is present, the checks cover the document type against two
 * configuration flags, each item's CFOP finality, referenced documents on return notes, a shared
 * first CFOP digit, and interstate CFOPs in an in-state operation. The last check reads
 * SessionMisterChef, so the destination UF and the logged-in store must be set before Validar
 * runs.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using NFe;
using NFe.Util;

namespace NFe.Business
{
    public class Configuracao
    {
        /// <summary>
        /// CFOP codes whose items do not count toward the referenced-document rule on return notes.
        /// Contains matches them as exact strings.
        /// </summary>
        List<string> listaExcecao;

        public Configuracao()
        {
            listaExcecao = new List<string>();
            listaExcecao.Add("1201");
            listaExcecao.Add("1202");
            listaExcecao.Add("1410");
            listaExcecao.Add("1411");
            listaExcecao.Add("5921");
            listaExcecao.Add("6921");  
        }

        public List<DetalheErroNFe> Validar(NotaFiscalEletronicaDTO nota)
        {
            List<DetalheErroNFe> lista = new List<DetalheErroNFe>();

            // Later checks read Configuracao, so the method stops here with only this error.
            if (nota.Configuracao == null)
            {
                lista.Add(new DetalheErroNFe() { Descricao = Resource.MGS_ConfiguracoesObrigatorio,
                    Tipo = TipoErroEnum.Erro, Modulo = ModuloNFeEnum.Configuracoes });
                return lista;
            }

            // When this is null, no further check runs and the list comes back empty.
            if (nota.DadosNotaFiscalEletronica != null)
            {
                // Cancelling accounts payable is accepted only on Entrada documents.
                if (nota.DadosNotaFiscalEletronica.TipoDocumento != TipoDocumentoEnum.Entrada)
                {
                    if (nota.Configuracao.CancelarContasPagar)
                        lista.Add(new DetalheErroNFe()
                        {
                            Campo = CamposNFeEnum.CancelarContasPagar,
                            Descricao = Resource.MGS_CancelamentoContasAPagarTipoNota,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Configuracoes
                        });
                }

                // Crediting the client account is flagged on any document type other than Saida.
                if (nota.DadosNotaFiscalEletronica.TipoDocumento != TipoDocumentoEnum.Saida)
                {
                    if (nota.Configuracao.EfetuarCreditoContaCliente)
                        lista.Add(new DetalheErroNFe()
                        {
                            Campo = CamposNFeEnum.EfetuarCreditoContaCliente,
                            Descricao = Resource.MGS_EfetuarCreditoContaClienteTipoNota,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Configuracoes
                        });
                }

                //Validação de CFOP inválido para finalidade de produto 
                foreach (var item in nota.Itens)
                {
                    // Compares the CFOP finality with the note finality cast to int. Each
                    // mismatching item adds its own error, so three bad items give three errors.
                    if (item.Produto.CFOP.Finalidade != (int)nota.DadosNotaFiscalEletronica.Finalidade)
                    {
                        lista.Add(new DetalheErroNFe()
                        {
                            Campo = CamposNFeEnum.CFOP,
                            Descricao = string.Format(Resource.MSG_ProdutoCFOPInvalidoPorFinalidade, item.Produto.Codigo, item.Produto.Descricao),
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                    }
                }

                // Items whose CFOP is not in the exception list. For example, if every item uses
                // 1201 the result is empty and the rule below does not fire.
                List<ItemNotaFiscalEletronicaDTO> lisLista = nota.Itens.Where(x => listaExcecao.Contains(x.Produto.CFOP.Codigo) == false).ToList();

                // Fires only when all three hold: the note is a return, it has no referenced
                // documents, and at least one item is outside the exception list.
                if (nota.DadosNotaFiscalEletronica.Finalidade == FinalidadeEnum.NFeDevolucaoRetorno
                    && nota.DocumentosReferenciado.Count <= 0 && lisLista.Count > 0)
                {
                    lista.Add(new DetalheErroNFe()
                    {
                        Campo = CamposNFeEnum.DocsReferenciados,
                        Descricao = Resource.MSG_ValidacaoDocsReferenciadosObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.DocsReferenciados
                    });
                }
                
                //Validar CFOP informado na operação estadual ou interestadual
                string codigoCfopInicial = "";
                string codigoCfopInicialComparacao = "";

                // contador only marks the first pass, so codigoCfopInicial keeps the first item's
                // first digit. Substring(0, 1) needs a non-empty code.
                int contador = 0;
                foreach (var item in nota.Itens)
                {
                    if (contador == 0)
                    {
                        codigoCfopInicial = item.Produto.CFOP.Codigo.Substring(0, 1);
                    }
                    codigoCfopInicialComparacao = item.Produto.CFOP.Codigo.Substring(0, 1);

                    // With codes 5102, 5405 and 6102, the third item's 6 differs from 5, so one
                    // error is added and the loop stops. At most one error comes from this check.
                    if (codigoCfopInicial != codigoCfopInicialComparacao)
                    {
                        lista.Add(new DetalheErroNFe()
                        {
                            Campo = CamposNFeEnum.CFOP,
                            Descricao = string.Format(Resource.MSG_ProdutoCFOPDigitoInicialInvalido),
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                        break;
                    }

                    contador++;
                }

                // Collects items whose CFOP starts with 2 or 6. The list is used only when the
                // destination UF matches the store's UF.
                List<ItemNotaFiscalEletronicaDTO> lisListaCFOP = nota.Itens.Where(x => x.Produto.CFOP.Codigo.StartsWith("2") == true
                                                                                    || x.Produto.CFOP.Codigo.StartsWith("6") == true).ToList();

                if (SessionMisterChef.UfDestinatario == SessionMisterChef.LojaLogada.Endereco.UF)
                {
                    // Adds one error however many such items there are.
                    if (lisListaCFOP.Count > 0)
                    {
                        lista.Add(new DetalheErroNFe()
                        {
                            Campo = CamposNFeEnum.CFOP,
                            Descricao = Resource.MSG_CFOPInterestadualInformadoEmOperacaoEstadual,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                    }
                }
            }

            return lista;
        }
    }
}
