/*
 * Validates the documents referenced by an electronic invoice and returns every problem found as a
 * list of error details rather than stopping at the first one. The list entry point splits the
 * input into referenced invoices and referenced coupons and sends each item to the overload for
 * its type. That overload also receives every sibling of the same type, so it can flag duplicates.
 * It then runs a fixed series of field checks, each of which may add one entry. An empty result
 * means every check passed; the class holds no state between calls.
 */
using EmissorEletronico.Common;
using System;
using System.Collections.Generic;
using System.Linq;

namespace EmissorEletronico.Business
{
    /// <summary>
    /// Stateless validator; each call builds and returns a fresh error list, so one instance can be
    /// reused across documents.
    /// </summary>
    public class DocumentoReferenciado
    {
        /// <summary>
        /// Items that are neither invoice nor coupon DTOs match neither branch and add nothing; a
        /// null list yields an empty list instead of throwing.
        /// </summary>
        public List<DetalheErroNFe> Validar(List<IDocumentoReferenciadoDTO> documentosReferenciado)
        {
            var erros = new List<DetalheErroNFe>();
            if (documentosReferenciado == null)
                return erros;
            // The typed lists are built once, before the loop, so each item is compared only
            // against siblings of its own kind, never across types.
            var cupons = documentosReferenciado.OfType<CupomReferenciadoDTO>().ToList();
            var nfes = documentosReferenciado.OfType<NFReferenciadaDTO>().ToList();
            foreach (var item in documentosReferenciado)
            {
                if (item is NFReferenciadaDTO)
                {
                    erros.AddRange(Validar((NFReferenciadaDTO)item, nfes));
                }
                else if (item is CupomReferenciadoDTO)
                {
                    erros.AddRange(Validar((CupomReferenciadoDTO)item, cupons));
                }
            }
            return erros;
        }

        /// <summary>
        /// Runs the duplicate scan first, then the field checks in a fixed order, so errors come
        /// out grouped in that order for a given note.
        /// </summary>
        public List<DetalheErroNFe> Validar(NFReferenciadaDTO nfReferenciada, List<NFReferenciadaDTO> nfReferenciados)
        {
            var erros = new List<DetalheErroNFe>();
            for (int i = 0; i < nfReferenciados.Count(); i++)
            {
                // The != test keeps the note from matching itself. Each member of a duplicate pair
                // reports independently: two identical notes give two errors, and three identical
                // notes give two each, six in total.
                if (nfReferenciada != nfReferenciados[i])
                {
                    // Fields are compared through their string forms, so two notes count as
                    // duplicates only if all nine listed fields render the same text.
                    if (Convert.ToString(nfReferenciada.ChaveAcesso) == Convert.ToString(nfReferenciados[i].ChaveAcesso)
                      && nfReferenciada.DataEmissao.ToString() == nfReferenciados[i].DataEmissao.ToString()
                      && Convert.ToString(nfReferenciada.EmissaoDescricao) == Convert.ToString(nfReferenciados[i].EmissaoDescricao)
                      && Convert.ToString(nfReferenciada.Emitente) == Convert.ToString(nfReferenciados[i].Emitente)
                      && nfReferenciada.ModeloDescricao.ToString() == nfReferenciados[i].ModeloDescricao.ToString()
                      && nfReferenciada.Numero.ToString() == nfReferenciados[i].Numero.ToString()
                      && nfReferenciada.OperacaoDescricao.ToString() == nfReferenciados[i].OperacaoDescricao.ToString()
                      && nfReferenciada.Serie.ToString() == nfReferenciados[i].Serie.ToString()
                      && nfReferenciada.TipoDescricao.ToString() == nfReferenciados[i].TipoDescricao.ToString())
                    {
                        // The duplicate entry carries no Campo, because no single field is at
                        // fault.
                        erros.Add(new DetalheErroNFe { Descricao = Resource.MSG_NotaFiscalReferenciada, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });
                    }
                }
            }

            // The four required-field checks are independent, so a note missing all four gets four
            // entries.
            if (nfReferenciada.Tipo == null)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.TipoDocumento, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });
            if (nfReferenciada.Operacao == null)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Operacao, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });
            if (nfReferenciada.Emissao == null)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Emissao, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });
            if (nfReferenciada.Emitente == null)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Emitente, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });
            else
            {
                // Emitente's children are inspected only when Emitente exists, which avoids
                // dereferencing null; a missing Emitente yields one entry, not three.
                if (String.IsNullOrWhiteSpace(nfReferenciada.Emitente.CNPJ))
                    erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.CNPJ, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });
                // A missing address and a UF code of zero are reported the same way.
                if (nfReferenciada.Emitente.Endereco == null || nfReferenciada.Emitente.Endereco.UFNumeroIBGE == 0)
                    erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.NumeroIBGEUF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });

            }
            // The access key depends on Tipo. For Nfe, a blank key is reported as missing, and a
            // non-blank key must be exactly 44 characters (43 fails, 44 passes). For any other
            // Tipo, including null, a non-blank key is itself an error. The length check can read
            // Length safely because it is reached only after the blank check has failed.
            if (nfReferenciada.Tipo == Enum.TipoNfReferenciadaEnum.Nfe && nfReferenciada.Tipo != null && String.IsNullOrWhiteSpace(nfReferenciada.ChaveAcesso))
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.ChaveAcesso, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });
            else
            {
                if(nfReferenciada.Tipo == Enum.TipoNfReferenciadaEnum.Nfe && nfReferenciada.Tipo != null && nfReferenciada.ChaveAcesso.Length != 44)
                     erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.ChaveAcesso, Descricao = Resource.MGS_ChaveAcessoInvalida, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });
                else
                    if (nfReferenciada.Tipo != Enum.TipoNfReferenciadaEnum.Nfe && !String.IsNullOrWhiteSpace(nfReferenciada.ChaveAcesso))
                        erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.ChaveAcesso, Descricao = Resource.MGS_ChaveAcesso, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });
            }

            // Numero is required for every Tipo.
            if (nfReferenciada.Numero == null)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Numero, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });

            // A null Modelo gets its own entry here; the Tipo-specific model checks below may add
            // more.
            if (nfReferenciada.Modelo == null )
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Modelo, Descricao = Resource.MSG_ModeloChaveInvalida, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });

            // For Nfe, only models 55 and 65 are accepted. The Modelo != null guard stops a null
            // model from also producing this second entry.
            if (nfReferenciada.Modelo != null && nfReferenciada.Tipo == Enum.TipoNfReferenciadaEnum.Nfe && nfReferenciada.Tipo != null
                && (nfReferenciada.Modelo != Enum.ModeloNotaFiscalEletronicaEnum.Modelo55 && nfReferenciada.Modelo != Enum.ModeloNotaFiscalEletronicaEnum.Modelo65))
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Modelo, Descricao = Resource.MGS_ModeloNotaFiscalInvalido, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });

            // For NotaFiscal, Modelo must be the enum value 0. A null Modelo also compares unequal
            // to 0, so it gets this entry as well as the one above.
            if (nfReferenciada.Tipo == Enum.TipoNfReferenciadaEnum.NotaFiscal && nfReferenciada.Tipo != null
                && nfReferenciada.Modelo != 0)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Modelo, Descricao = Resource.MGS_ModeloNotaFiscalInvalido, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });

            // For NotaFiscalProdutor, only Modelo04 passes; a null Modelo again yields two
            // entries.
            if (nfReferenciada.Tipo == Enum.TipoNfReferenciadaEnum.NotaFiscalProdutor && nfReferenciada.Tipo != null
                && nfReferenciada.Modelo != Enum.ModeloNotaFiscalEletronicaEnum.Modelo04)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Modelo, Descricao = Resource.MGS_ModeloNotaFiscalInvalido, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });

            // Null, 1900-01-01 and DateTime.MinValue all count as "no date". Otherwise, only the
            // calendar day is compared with the local current day. A date later today passes,
            // while anything from tomorrow onward, even 00:01, is rejected.
            if (nfReferenciada.DataEmissao == null || nfReferenciada.DataEmissao == new DateTime(1900, 01, 01) || nfReferenciada.DataEmissao == DateTime.MinValue)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.DataEmissao, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });
            else if (nfReferenciada.DataEmissao.Value.Date > DateTime.Now.Date)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.DataEmissao, Descricao = Resource.MGS_DataEmissaoMaiorQueAtual, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.NotasFiscaisReferenciadas });

            return erros;
        }

        /// <summary>
        /// Follows the same pattern as the invoice overload: a duplicate scan against sibling
        /// coupons, then independent field checks in a fixed order.
        /// </summary>
        public List<DetalheErroNFe> Validar(CupomReferenciadoDTO cupomReferenciada, List<CupomReferenciadoDTO> cupomReferenciados)
        {
            var erros = new List<DetalheErroNFe>();
            for (int i = 0; i < cupomReferenciados.Count(); i++)
            {
                if (cupomReferenciada != cupomReferenciados[i])
                {
                    // Coupons count as duplicates when Modelo, NumeroECF and NumeroCOO all match,
                    // a narrower key than the nine fields used for notes.
                    if (cupomReferenciada.Modelo == cupomReferenciados[i].Modelo
                        && cupomReferenciada.NumeroECF == cupomReferenciados[i].NumeroECF
                        && cupomReferenciada.NumeroCOO == cupomReferenciados[i].NumeroCOO)
                    {
                        // Unlike a duplicate note, a duplicate coupon is raised as Alerta, not
                        // Erro, so callers that filter by Tipo can treat it as a warning.
                        erros.Add(new DetalheErroNFe { Descricao = Resource.MSG_CupomReferenciado, Tipo = Enum.TipoErroEnum.Alerta, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });
                    }
                }
            }
            // Zero is treated as "not filled" for the numeric ECF fields, so a real value of 0
            // cannot be entered.
            if (cupomReferenciada.NumeroECF == 0)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.NumeroEcf, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });

            if (cupomReferenciada.CaixaECF == 0)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.CaixaEcf, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });

            if (cupomReferenciada.NumeroCOO == 0)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.NumeroCoo, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });

            if (String.IsNullOrWhiteSpace(cupomReferenciada.NumeroSerieECF))
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.NumeroSerieEcf, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });

            // Only Modelo2D is accepted. A null model already fails the first comparison, so it
            // produces a single entry.
            if (cupomReferenciada.Modelo != Enum.ModeloNotaFiscalEletronicaEnum.Modelo2D || cupomReferenciada.Modelo == null)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Modelo, Descricao = Resource.MGS_ModeloCupomReferenciado, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });

            // Uses the same empty-date sentinels and day-level future check as for notes, here
            // tagged with the coupon module.
            if (cupomReferenciada.DataEmissao == null || cupomReferenciada.DataEmissao == new DateTime(1900, 01, 01) || cupomReferenciada.DataEmissao == DateTime.MinValue)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.DataEmissao, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });
            else if (cupomReferenciada.DataEmissao.Value.Date > DateTime.Now.Date)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.DataEmissao, Descricao = Resource.MGS_DataEmissaoMaiorQueAtual, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });

            if (cupomReferenciada.Emissao == null)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Emissao, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });
            // As with notes, CNPJ and address are checked only when Emitente is present.
            if (cupomReferenciada.Emitente == null)
                erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.Emitente, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });
            else
            {
                if (String.IsNullOrWhiteSpace(cupomReferenciada.Emitente.CNPJ))
                    erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.CNPJ, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });
                if (cupomReferenciada.Emitente.Endereco == null || cupomReferenciada.Emitente.Endereco.UFNumeroIBGE == 0)
                    erros.Add(new DetalheErroNFe { Campo = Enum.CamposNFeEnum.NumeroIBGEUF, Descricao = Resource.MGS_CampoObrigatorio, Tipo = Enum.TipoErroEnum.Erro, Modulo = Enum.ModuloNFeEnum.CuponsReferenciados });
            }
            // The list may be empty; callers decide what to do based on its contents.
            return erros;

        }
    }
}
