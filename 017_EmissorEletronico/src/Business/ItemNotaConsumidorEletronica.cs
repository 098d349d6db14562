/*
 * Applies stricter item rules for the consumer invoice model on top of the inherited item
 * validation. Each override takes the base class's error list first, then adds or removes entries.
 * The product check flags a non-blank NCM that is not eight characters long, and the
 * regular-regime ICMS check rejects CST 50 and 51. The item-level check then drops every NCM error
 * when the item carries ISSQN and a two-character NCM, whichever rule raised it.
 */
using System;
using System.Collections.Generic;
using RenroNex.Util;
using EmissorEletronico.Enum;
using EmissorEletronico.Common;
using EmissorEletronico.Common.Tributos;
using EmissorEletronico.Business;

namespace EmissorEletronico.Business
{
    public class ItemNotaConsumidorEletronica : ItemNotaFiscalEletronica
    {

        public override List<DetalheErroNFe> Validar(ItemNotaFiscalEletronicaDTO itemNFe, RegimeEnum? regime)
        {
            var erros = base.Validar(itemNFe, regime);

            if(itemNFe != null)
            {
                if (itemNFe.Produto != null)
                {
                    // The eight-character rule below would flag an NCM such as "01", so this
                    // removal is what lets such a service item pass. Note that it removes every
                    // error on the NCM field, not only that one.
                    if (   itemNFe.ISSQN != null
                        && itemNFe.Produto.NCM != null
                        && itemNFe.Produto.NCM.Length == 2)
                    {
                        // Se tem ISSQN no item, é um item de serviço portanto o NCM pode ter 2 digítos.
                        erros.RemoveAll(a => a.Campo == EmissorEletronico.Enum.CamposNFeEnum.NCM);
                    }
                }
            }
            return erros;
        }

        protected override List<DetalheErroNFe> Validar(ProdutoDTO produto)
        {
            var erros = base.Validar(produto);

            DetalheErroNFe erro = null;

            #region NCM
            // A null, empty or whitespace NCM adds no error here. "1234567" (7 characters) adds
            // one, and "12345678" passes; only the length is checked, not whether the characters
            // are digits.
            if(produto != null && !String.IsNullOrWhiteSpace(produto.NCM) && produto.NCM.Length != 8)
            {
                erro = new DetalheErroNFe();
                erro.Campo = CamposNFeEnum.NCM;
                erro.Descricao = "O NCM deve contér 8 digítos";
                erro.Tipo = TipoErroEnum.Erro;
                erro.Modulo = ModuloNFeEnum.Produto;
                erros.Add(erro);
            }           
            #endregion NCM

            return erros;
        }

        protected override List<DetalheErroNFe> Validar(ICMSRegimeNormalDTO icms)
        {
            var retorno = base.Validar(icms);

            DetalheErroNFe erro = null;

            if (icms != null && icms.CST != null)
            {
                #region CST 50/51
                // DigitoCST is trimmed before the comparison, so " 50" also matches. Any CST other
                // than 50 or 51 keeps only what the base check returned.
                if (icms.CST.DigitoCST.Trim() == "50")
                {
                    erro = new DetalheErroNFe();
                    erro.Campo = CamposNFeEnum.CST;
                    erro.Descricao = "50 Suspensão - não permitido";
                    erro.Tipo = TipoErroEnum.Erro;
                    erro.Modulo = ModuloNFeEnum.Produto;
                    retorno.Add(erro);
                }
                else if (icms.CST.DigitoCST.Trim() == "51")
                {
                    erro = new DetalheErroNFe();
                    erro.Campo = CamposNFeEnum.CST;
                    erro.Descricao = "51 Diferimento - não permitido";
                    erro.Tipo = TipoErroEnum.Erro;
                    erro.Modulo = ModuloNFeEnum.Produto;
                    retorno.Add(erro);
                }
                #endregion CST 50/51
            }

            return retorno;
        }
       
    }
}
