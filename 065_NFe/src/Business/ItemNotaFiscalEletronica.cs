/*
 * Turns a product into an electronic invoice item and fills in its default ICMS, PIS, COFINS and
 * CFOP data, then adds extra checks to the inherited item validation. The constructor loads the
 * tax-code lookup lists once, and every later code lookup matches on Codigo against those lists.
 * AdicionarProduto and ObtemItemNFe first normalise the product's Tributo, then call
 * preencherDadosPadraoConfiguracaoTipoNota. That method reads the shared
 * SessionMisterChef.ConfiguracaoTipoNota and picks one ICMS filler and one PIS/COFINS filler. The
 * Validar overrides append NCM and ICMS base-of-calculation errors to the list that the base class
 * returns.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using EmissorEletronico.Business;
using EmissorEletronico.Common;
using EmissorEletronico.Common.Tributos;
using EmissorEletronico.Enum;
using RenroNex.Extensions;
using NFe.Util;

namespace NFe.Business
{
    public class ItemNotaFiscalEletronica : EmissorEletronico.Business.ItemNotaFiscalEletronica
    {
        /// <summary>
        /// Used only in AdicionarProduto to load a product by its code.
        /// </summary>
        private Cadastro m_serviceCadastro;
        private FinalidadeEnum Finalidade;

        /// <summary>
        /// These lists are filled once per instance; a code not found in them gives null from
        /// FirstOrDefault, which most fillers replace with an empty DTO.
        /// </summary>
        private List<PisCofinsCstDTO> _listaCstPisCofins;
        private List<CstDTO> _listaCst;
        private List<CsosnDTO> _listaCsosn;
        private List<CfopDTO> _listaCfop;

        public ItemNotaFiscalEletronica(FinalidadeEnum finalidade)
        {
            m_serviceCadastro = new Cadastro();
            this.Finalidade = finalidade;
            Tributo t = new Tributo();

            this._listaCstPisCofins = t.ObterPisCofinsCst();
            this._listaCst = t.ObterCSTs();
            this._listaCsosn = t.ObterCSOSN();
            // Only CFOPs for outgoing (Saida) documents are loaded, so any remapped CFOP outside
            // this list resolves to null.
            this._listaCfop = t.ObterCFOPsPorTipoDocumento(TipoDocumentoEnum.Saida);
        }

        /// <summary>
        /// A null item is replaced by a new one, and any existing item.Produto is overwritten by
        /// the looked-up product.
        /// </summary>
        public ItemNotaFiscalEletronicaDTO AdicionarProduto(ItemNotaFiscalEletronicaDTO item, long codigo, Boolean validarProdutoBloqueado)
        {
            if (item == null)
                item = new ItemNotaFiscalEletronicaDTO();

            ProdutoDTO produto = m_serviceCadastro.ObterProdutoPorCodigo(codigo);

            if (produto == null)
                throw new Util.NotFoundException(Resource.MSG_ProdutoNaoEncontrado);

            // The menu-hidden flag blocks the product only when the caller asks for that check.
            if (validarProdutoBloqueado)
            {
                if (produto.NaoExibirNoCardapio)
                    throw new Util.BusinessException(Resource.MSG_ProdutoBloqueado);
            }

            // Any value other than SubstituicaoTributaria, null included, becomes Tributado. After
            // this step the product is always one of those two, and the loaded product object
            // itself is changed.
            if (produto.Tributo == null || produto.Tributo != TributacaoEnum.SubstituicaoTributaria)
                produto.Tributo = TributacaoEnum.Tributado;

            item.Produto = produto;
            item = this.preencherDadosPadraoConfiguracaoTipoNota(item);

            return item;
        }

        /// <summary>
        /// Same flow as AdicionarProduto but with a caller-supplied product and always a new item:
        /// there is no lookup and no blocked check. The caller's produto.Tributo is changed in
        /// place.
        /// </summary>
        public ItemNotaFiscalEletronicaDTO ObtemItemNFe(ProdutoDTO produto)
        { 
            ItemNotaFiscalEletronicaDTO item = new ItemNotaFiscalEletronicaDTO();

            if (produto.Tributo == null || produto.Tributo != TributacaoEnum.SubstituicaoTributaria)
                produto.Tributo = TributacaoEnum.Tributado;

            item.Produto = produto;

            item = this.preencherDadosPadraoConfiguracaoTipoNota(item);
            
            return item;
        }

        /// <summary>
        /// Returns the item untouched when there is no configuration or no product. Order matters:
        /// the price comes first, then ICMS, then PIS/COFINS. The taxed ICMS path already sets
        /// PIS/COFINS, and the last step overwrites them only when its CST code is non-empty.
        /// </summary>
        public ItemNotaFiscalEletronicaDTO preencherDadosPadraoConfiguracaoTipoNota(ItemNotaFiscalEletronicaDTO item)
        {
            if (SessionMisterChef.ConfiguracaoTipoNota == null || item == null || item.Produto == null)
                return item;

            // Only the value 1 swaps the unit price for the purchase price; any other value keeps
            // PrecoUnitario.
            if (SessionMisterChef.ConfiguracaoTipoNota.PrecoAUsar == 1)
                item.Produto.PrecoUnitario = item.Produto.PrecoCompra;

            // A null Tributado counts as false and takes the non-taxed path.
            if (SessionMisterChef.ConfiguracaoTipoNota.Tributado.HasValue && SessionMisterChef.ConfiguracaoTipoNota.Tributado.Value)
                item = this.preencherDadosPadraoConfiguracaoTipoNotaTributado(item);
            else
                item = this.preencherDadosPadraoConfiguracaoTipoNotaNaoTributado(item);

            // When true, PIS/COFINS come from the product record; when false or null, they come
            // from the configuration.
            if (SessionMisterChef.ConfiguracaoTipoNota.TributadoPISCOFINS.HasValue &&
                SessionMisterChef.ConfiguracaoTipoNota.TributadoPISCOFINS.Value)
                item = this.preencherDadosPadraoCadastroProdutoCSTPISCOFINS(item);
            else
                item = this.preencherDadosPadraoConfiguracaoTipoNotaCSTPISCOFINS(item);

            return item;
        }

        /// <summary>
        /// Each block runs only when the configured CST code is non-empty. Otherwise the PIS or
        /// COFINS already on the item is kept, whether it came from the taxed path or was there
        /// before.
        /// </summary>
        private ItemNotaFiscalEletronicaDTO preencherDadosPadraoConfiguracaoTipoNotaCSTPISCOFINS(ItemNotaFiscalEletronicaDTO item)
        {
            if (!string.IsNullOrEmpty(SessionMisterChef.ConfiguracaoTipoNota.CST_PIS))
            {
                item.PIS = new PisDTO
                {
                    CST = _listaCstPisCofins.Where(x => x.Codigo == SessionMisterChef.ConfiguracaoTipoNota.CST_PIS).FirstOrDefault(),
                    TipoCalculo = SessionMisterChef.ConfiguracaoTipoNota.TipoCalculoPIS,
                    Aliquota = SessionMisterChef.ConfiguracaoTipoNota.AliquotaPIS,
                };

                // Within this block CST never stays null: an unknown code becomes an empty
                // PisCofinsCstDTO.
                if (item.PIS.CST == null)
                    item.PIS.CST = new PisCofinsCstDTO();
            }

            if (!string.IsNullOrEmpty(SessionMisterChef.ConfiguracaoTipoNota.CST_COFINS))
            {
                item.COFINS = new CofinsDTO
                {
                    CST = _listaCstPisCofins.Where(x => x.Codigo == SessionMisterChef.ConfiguracaoTipoNota.CST_COFINS).FirstOrDefault(),
                    TipoCalculo = SessionMisterChef.ConfiguracaoTipoNota.TipoCalculoCOFINS,
                    Aliquota = SessionMisterChef.ConfiguracaoTipoNota.AliquotaCOFINS,
                };

                if (item.COFINS.CST == null)
                    item.COFINS.CST = new PisCofinsCstDTO();
            }

            return item;
        }


        /// <summary>
        /// Mirrors the configuration-based filler but reads CST, calculation type and rate from the
        /// product. An empty product CST leaves the existing PIS or COFINS unchanged.
        /// </summary>
        private ItemNotaFiscalEletronicaDTO preencherDadosPadraoCadastroProdutoCSTPISCOFINS(ItemNotaFiscalEletronicaDTO item)
        {
            if (!string.IsNullOrEmpty(item.Produto.PisCST))
            {
                item.PIS = new PisDTO
                {
                    CST = _listaCstPisCofins.Where(x => x.Codigo == item.Produto.PisCST).FirstOrDefault(),
                    TipoCalculo = item.Produto.PISTipoCalculo,
                    Aliquota = item.Produto.PISAliquota,
                };

                if (item.PIS.CST == null)
                    item.PIS.CST = new PisCofinsCstDTO();
            }
            
            if (!string.IsNullOrEmpty(item.Produto.CofinsCST))
            {
                item.COFINS = new CofinsDTO
                {
                    CST = _listaCstPisCofins.Where(x => x.Codigo == item.Produto.CofinsCST).FirstOrDefault(),
                    TipoCalculo = item.Produto.CofinsTipoCalculo,
                    Aliquota = item.Produto.CofinsAliquota
                };

                if (item.COFINS.CST == null)
                    item.COFINS.CST = new PisCofinsCstDTO();
            }

            return item;
        }

        /// <summary>
        /// The product's CSOSN flag chooses a Simples Nacional ICMS (keyed by CSOSN) or a
        /// regular-regime ICMS (keyed by CST). Both take the code, base reduction and rate from the
        /// product.
        /// </summary>
        private ItemNotaFiscalEletronicaDTO preencherDadosPadraoConfiguracaoTipoNotaTributado(ItemNotaFiscalEletronicaDTO item)
        {
            if (item.Produto.CSOSN)
            {
                item.ICMS = new ICMSSimplesNacionalDTO
                {
                    CSOSN = _listaCsosn.Where(x => x.Codigo == item.Produto.CstCsosn).FirstOrDefault(),
                    ReducaoBaseCalculo = item.Produto.PercentReducaoBCICMS,
                    AliquotaICMS = item.Produto.Imposto
                };

                if (((ICMSSimplesNacionalDTO)item.ICMS).CSOSN == null)
                    ((ICMSSimplesNacionalDTO)item.ICMS).CSOSN = new CsosnDTO();

                // For CSOSN "101" or "900" with a positive store credit rate, Aliquota takes the
                // store rate while AliquotaICMS keeps the product's. For example, a product
                // Imposto of 18 and a store rate of 2.5 give AliquotaICMS 18 and Aliquota 2.5.
                if ((item.Produto.CstCsosn == "101" || item.Produto.CstCsosn == "900") && SessionMisterChef.LojaLogada.AliquotaCreditoSimplesNacional > 0)
                {
                    item.ICMS.Aliquota = SessionMisterChef.LojaLogada.AliquotaCreditoSimplesNacional;
                }
            }
            else
            {
                item.ICMS = new ICMSRegimeNormalDTO
                {
                    CST = _listaCst.Where(x => x.Codigo == item.Produto.CstCsosn).FirstOrDefault(),
                    ReducaoBaseCalculo = item.Produto.PercentReducaoBCICMS,
                    Aliquota = item.Produto.Imposto
                };

                if (((ICMSRegimeNormalDTO)item.ICMS).CST == null)
                    ((ICMSRegimeNormalDTO)item.ICMS).CST = new CstDTO();
            }

            // PIS and COFINS are always rebuilt here from the product's CST codes, replacing
            // whatever the item held.
            item.COFINS = new CofinsDTO() { CST = _listaCstPisCofins.Where(x => x.Codigo == item.Produto.CofinsCST).FirstOrDefault() };
            item.PIS = new PisDTO() { CST = _listaCstPisCofins.Where(x => x.Codigo == item.Produto.PisCST).FirstOrDefault() };

            // The rate is copied only together with a calculation type. A product rate with no
            // type leaves the rate unset.
            if (item.Produto.PISTipoCalculo != null)
            {
                item.PIS.TipoCalculo = item.Produto.PISTipoCalculo;
                item.PIS.Aliquota = item.Produto.PISAliquota;
            }

            if (item.Produto.CofinsTipoCalculo != null)
            {
                item.COFINS.TipoCalculo = item.Produto.CofinsTipoCalculo;
                item.COFINS.Aliquota = item.Produto.CofinsAliquota;
            }

            // Requires item.Produto.CFOP to be non-null. Its code goes through
            // ObterCFOPInterestadual, the result is looked up in the outgoing CFOP list, and no
            // match sets CFOP to null.
            item.Produto.CFOP = _listaCfop.Where(x => x.Codigo == this.ObterCFOPInterestadual(item.Produto.CFOP.Codigo)).FirstOrDefault();

            return item;
        }

        /// <summary>
        /// ICMS is built only from the configuration's CstCsosn, with no rate or reduction, and
        /// PIS/COFINS are not touched. The CFOP comes from the configuration's CFOPTributado rather
        /// than from the product.
        /// </summary>
        private ItemNotaFiscalEletronicaDTO preencherDadosPadraoConfiguracaoTipoNotaNaoTributado(ItemNotaFiscalEletronicaDTO item)
        {
            if (SessionMisterChef.ConfiguracaoTipoNota.CSOSN)
            {
                item.ICMS = new ICMSSimplesNacionalDTO
                {
                    CSOSN = _listaCsosn.Where(x => x.Codigo == SessionMisterChef.ConfiguracaoTipoNota.CstCsosn).FirstOrDefault()
                };

                if (((ICMSSimplesNacionalDTO)item.ICMS).CSOSN == null)
                    ((ICMSSimplesNacionalDTO)item.ICMS).CSOSN = new CsosnDTO();
            }
            else
            {
                item.ICMS = new ICMSRegimeNormalDTO
                {
                    CST = _listaCst.Where(x => x.Codigo == SessionMisterChef.ConfiguracaoTipoNota.CstCsosn).FirstOrDefault()
                };

                if (((ICMSRegimeNormalDTO)item.ICMS).CST == null)
                    ((ICMSRegimeNormalDTO)item.ICMS).CST = new CstDTO();
            }

            item.Produto.CFOP = _listaCfop.Where(x => x.Codigo == ObterCFOPInterestadual(SessionMisterChef.ConfiguracaoTipoNota.CFOPTributado)).FirstOrDefault();

            return item;
        }

        /// <summary>
        /// Base-class errors come first; this adds an NCM length check to them.
        /// </summary>
        protected override List<DetalheErroNFe> Validar(ProdutoDTO produto)
        {
            List<DetalheErroNFe> listaDetalheErro = base.Validar(produto);

            // A blank NCM is skipped; otherwise only lengths 2 and 8 pass. For example, "1234"
            // adds an error and "12345678" does not.
            if (!String.IsNullOrWhiteSpace(produto.NCM) && produto.NCM.Length != 2 && produto.NCM.Length != 8)
            {
                listaDetalheErro.Add(new DetalheErroNFe
                {
                    Campo = CamposNFeEnum.NCM,
                    Descricao = Resource.MSG_NCMQuantidadeInvalida,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Produto
                });				
            }

            return listaDetalheErro;
        }

        /// <summary>
        /// Runs the base checks, then demands a base of calculation whenever the CST calls for one.
        /// </summary>
        protected override List<DetalheErroNFe> Validar(ICMSRegimeNormalDTO icms)
        {
            List<DetalheErroNFe> listaDetalheErro = base.Validar(icms);

            if (icms != null && icms.CST != null)
            {
                // The base is required when the CST marks it Obrigatorio, or Opcional with either
                // a reduction above 0 or both a rate and ValorTotal above 0. For example, Opcional
                // with reduction 0, Aliquota 12 and ValorTotal 100 needs a base, while the same
                // with ValorTotal 0 does not.
                if ((icms.CST.ObrigatoriedadeBaseCalculo == ImposicaoEnum.Obrigatorio ||
                                    (icms.CST.ObrigatoriedadeBaseCalculo == ImposicaoEnum.Opcional &&
                                    (icms.ReducaoBaseCalculo.GetDefaultIfNullable() > 0 ||
                                     (icms.Aliquota.GetDefaultIfNullable() > 0 && icms.ValorTotal > 0))))

                                    && icms.BaseCalculo.GetDefaultIfNullable() == 0.00m)
                {
                    listaDetalheErro.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.BaseCalculoICMS,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });			
                }
            }

            return listaDetalheErro;
        }

        /// <summary>
        /// For Simples Nacional, any CSOSN that is present triggers the check, whatever its code.
        /// </summary>
        protected override List<DetalheErroNFe> Validar(ICMSSimplesNacionalDTO icms)
        {
            List<DetalheErroNFe> listaDetalheErro = base.Validar(icms);

            if (icms != null && icms.CSOSN != null)
            {
                // A positive reduction or a positive AliquotaICMS with a zero base adds one error.
                // Unlike the regular-regime check, ValorTotal is not considered.
                if ((icms.ReducaoBaseCalculo.GetDefaultIfNullable()> 0 || 
                    icms.AliquotaICMS.GetDefaultIfNullable() > 0) &&
                    icms.BaseCalculo.GetDefaultIfNullable() == 0.00m)
                {
                    listaDetalheErro.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.BaseCalculoICMS,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });                                    
                } 
            }

            return listaDetalheErro;
        }

        /// <summary>
        /// Passes the CFOP code, the recipient's UF and the logged-in store's UF to
        /// VerificaCFOPItem. The returned string is used only as a lookup key in the outgoing CFOP
        /// list.
        /// </summary>
        private string ObterCFOPInterestadual(string codigoCFOP)
        {
            return SessionMisterChef.ComCLS.VerificaCFOPItem(codigoCFOP, SessionMisterChef.UfDestinatario, SessionMisterChef.LojaLogada.Endereco.UF);
        }
    }
}
