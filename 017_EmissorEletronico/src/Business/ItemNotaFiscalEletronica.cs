/*
 * Checks the items of an electronic invoice and computes their money values. Validation starts at
 * the list-level Validar, which checks the invoice data and the list and then runs the per-item
 * Validar. That method checks the product and then the tax objects on the item: ISSQN first, then
 * the ICMS subtype or the regime, then PIS and COFINS. Every check appends a DetalheErroNFe to a
 * list rather than throwing. The calculation methods write their results back into the DTOs they
 * receive: TotalizarItem fills one item's total and tax values, and CalcularTotais then sums
 * already totalized items into a new TotalDTO.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using EmissorEletronico.Common.Tributos;
using RenroNex.Extensions;

namespace EmissorEletronico.Business
{
    /// <summary>
    /// Holds no fields, so each call works only on the DTOs passed in. The validation overloads are
    /// virtual or protected virtual, so a subclass can replace one rule while the public Validar
    /// methods still build the full error list.
    /// </summary>
    public class ItemNotaFiscalEletronica
    {
        /// <summary>
        /// A null DadosNF does not stop validation: its error is recorded and the items are still
        /// checked, each with a null regime. A null or empty list returns at once, so a null
        /// DadosNF with no items gives exactly two errors.
        /// </summary>
        public virtual List<DetalheErroNFe> Validar<TDadosNotaFiscal>(List<ItemNotaFiscalEletronicaDTO> itensNFe, TDadosNotaFiscal DadosNF)
            where TDadosNotaFiscal : BaseDadosNotaFiscalEletronicaDTO
        {
            List<DetalheErroNFe> erros = new List<DetalheErroNFe>();

            if (DadosNF == null)
            {
                erros.Add(new DetalheErroNFe
                {
                    Campo = CamposNFeEnum.Produto,
                    Descricao = "Dados da nota fiscal inválidos.",
                    Modulo = ModuloNFeEnum.Produto,
                    Tipo = TipoErroEnum.Erro
                });
            }

            if (itensNFe == null || itensNFe.Count == 0)
            {
                erros.Add(new DetalheErroNFe
                {
                    Campo = CamposNFeEnum.Produto,
                    Descricao = "A nota fiscal precisa ter produtos.",
                    Modulo = ModuloNFeEnum.Produto,
                    Tipo = TipoErroEnum.Erro
                });

                return erros;
            }

            foreach (ItemNotaFiscalEletronicaDTO itemNFe in itensNFe)
            {
                // The regime is passed down so that an item without ICMS can be reported with the
                // right missing code, CST or CSOSN. Errors from all items are appended in list
                // order.
                erros.AddRange(Validar(itemNFe, DadosNF == null ? (RegimeEnum?)null : DadosNF.Regime));
            }

            return erros;
        }

        /// <summary>
        /// The item must not be null, since its members are read directly. The product check runs
        /// even when Produto is null, and that case yields a CodigoProduto error.
        /// </summary>
        public virtual List<DetalheErroNFe> Validar(ItemNotaFiscalEletronicaDTO itemNFe,
            RegimeEnum? regime)
        {
            List<DetalheErroNFe> erros = new List<DetalheErroNFe>();


            erros.AddRange(Validar(itemNFe.Produto));

            if (itemNFe.Produto != null && itemNFe.Produto.PrecoUnitario == 0)
            {
                erros.Add(new DetalheErroNFe
                {
                    Campo = CamposNFeEnum.ValorUnitario,
                    Descricao =  Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Produto
                });
            }

			if (itemNFe.Quantidade <= 0)
			{
				erros.Add(new DetalheErroNFe
				{
                    Campo = CamposNFeEnum.Qtde,
                    Descricao = Resource.MGS_CampoObrigatorio,
					Tipo = TipoErroEnum.Erro,
					Modulo = ModuloNFeEnum.Produto
				});
			}

            if (itemNFe.ValorTotal <= 0)
            {
                erros.Add(new DetalheErroNFe
                {
                    Campo = CamposNFeEnum.ValorTotal,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Produto
                });
            }

            // ISSQN takes precedence: when it is present, the ICMS object is not validated at all.
            // With neither ISSQN nor ICMS, the regime decides which code is reported as missing.
            // An ICMS object of any subtype other than the two handled below produces no ICMS
            // errors.
            if (itemNFe.ISSQN != null)
            {
                erros.AddRange(Validar(itemNFe.ISSQN));
            }
            else
            {
                if(itemNFe.ICMS == null)
                {
                    erros.AddRange(Validar(regime));
                }
                else
                {
                    if(itemNFe.ICMS is ICMSRegimeNormalDTO)
                    {
                        // The is check guarantees the cast succeeds, and the static type of the
                        // cast selects the matching protected overload.
                        erros.AddRange(Validar((ICMSRegimeNormalDTO)itemNFe.ICMS));
                    }
                    else if(itemNFe.ICMS is ICMSSimplesNacionalDTO)
                    {
                        erros.AddRange(Validar((ICMSSimplesNacionalDTO)itemNFe.ICMS));
                    }
                }
            }

            // PIS and COFINS are validated for every item, service or not. Both overloads return
            // an empty list when the object or its CST is null.
            erros.AddRange(Validar(itemNFe.PIS));
            erros.AddRange(Validar(itemNFe.COFINS));

            return erros;
        }

        /// <summary>
        /// Reports each missing product field as its own error, so a product with a blank code and
        /// a blank NCM yields two errors. Strings that are empty or whitespace count as missing.
        /// </summary>
        protected virtual List<DetalheErroNFe> Validar(ProdutoDTO produto)
        {
            List<DetalheErroNFe> erros = new List<DetalheErroNFe>();


            if (produto == null)
            {
                erros.Add(new DetalheErroNFe
                {
                    Campo = CamposNFeEnum.CodigoProduto,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Produto
                });
            }
            else
            {
                if (string.IsNullOrWhiteSpace(produto.Codigo))
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.CodigoProduto,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                if (string.IsNullOrWhiteSpace(produto.NCM))
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.NCM,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                if (string.IsNullOrWhiteSpace(produto.Descricao))
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.NomeProduto,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                if (string.IsNullOrWhiteSpace(produto.Unidade))
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.UN,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                // The price must be strictly positive, so a negative price fails as well as zero.
                if (produto.PrecoUnitario <= 0)
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.ValorUnitario,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                // Only the presence of Tributo is checked; any value it holds is accepted.
                if (!produto.Tributo.HasValue)
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.Tributo,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

				// A CFOP object with a blank Codigo is treated the same as having no CFOP.
				if (produto.CFOP == null || string.IsNullOrWhiteSpace(produto.CFOP.Codigo))
				{
					erros.Add(new DetalheErroNFe
					{
                        Campo = CamposNFeEnum.CFOP,
                        Descricao = Resource.MGS_CampoObrigatorio,
						Tipo = TipoErroEnum.Erro,
						Modulo = ModuloNFeEnum.Produto
					});
				}
            }

            return erros;
        }

        /// <summary>
        /// Maps the regime to the ICMS code reported as missing when an item has no ICMS object. A
        /// null regime yields no error. SimplesNacionalExcesso reports both CST and CSOSN,
        /// RegimeNormal reports CST, and any other value reports CSOSN.
        /// </summary>
        protected virtual List<DetalheErroNFe> Validar(RegimeEnum? regime)
        {
            List<DetalheErroNFe> erros = new List<DetalheErroNFe>();

            if (regime.HasValue)
            {
                if(regime == RegimeEnum.SimplesNacionalExcesso && regime.HasValue)
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.CST,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.CSOSN,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }
                else
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = (regime == RegimeEnum.RegimeNormal && regime.HasValue) ? CamposNFeEnum.CST : CamposNFeEnum.CSOSN,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }
            }

            return erros;
        }

        /// <summary>
        /// Checks a normal-regime ICMS against the flags carried by its CST, each set to
        /// Obrigatorio, Opcional or Bloqueado. A field required by its flag but left empty reports
        /// MGS_CampoObrigatorio. A Bloqueado field holding a positive value reports
        /// MGS_CampoBloqueado.
        /// </summary>
        protected virtual List<DetalheErroNFe> Validar(ICMSRegimeNormalDTO icms)
        {
            List<DetalheErroNFe> erros = new List<DetalheErroNFe>();

            if (icms == null)
            {
                erros.Add(new DetalheErroNFe
                {
                    Campo = CamposNFeEnum.CST,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Produto
                });
            }
            else
            {
                // A CST with a blank Codigo is reported, but the flag rules below still run on it.
                // Only a null CST ends the method early, because every later rule reads the CST
                // flags.
                if (icms.CST == null || string.IsNullOrWhiteSpace(icms.CST.Codigo))
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.CST,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                if (icms.CST == null)
                {
                    return erros;
                }

                // Example: ObrigatoriedadeBaseCalculo set to Bloqueado with BaseCalculo 100 yields
                // one BaseCalculoICMS error; with BaseCalculo 0 it yields none.
                if (icms.CST.ObrigatoriedadeBaseCalculo == ImposicaoEnum.Bloqueado && icms.BaseCalculo.GetDefaultIfNullable() > 0)
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.BaseCalculoICMS,
                        Descricao = Resource.MGS_CampoBloqueado,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                // The reduction is checked in both directions: Obrigatorio requires a nonzero
                // value and Bloqueado rejects a positive one. Opcional accepts any value.
                if (icms.CST.ObrigatoriedadeReducaoBaseCalculo == ImposicaoEnum.Obrigatorio && icms.ReducaoBaseCalculo.GetDefaultIfNullable() == 0)
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.ReducaoBaseCalculoIcms,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                if (icms.CST.ObrigatoriedadeReducaoBaseCalculo == ImposicaoEnum.Bloqueado && icms.ReducaoBaseCalculo.GetDefaultIfNullable() > 0)
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.ReducaoBaseCalculoIcms,
                        Descricao = Resource.MGS_CampoBloqueado,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                // The rate is required outright under Obrigatorio, or under Opcional once a
                // positive base is given. Example: Opcional with BaseCalculo 500 and Aliquota 0
                // gives an AliquotaICMS error; the same with BaseCalculo 0 gives none.
                if (icms.CST.ObrigatoriedadeAliquota == ImposicaoEnum.Obrigatorio || (icms.CST.ObrigatoriedadeAliquota == ImposicaoEnum.Opcional && icms.BaseCalculo.GetDefaultIfNullable() > 0))
                {
                    if (icms.Aliquota.GetDefaultIfNullable() == 0)
                    {
                        erros.Add(new DetalheErroNFe
                        {
                            Campo = CamposNFeEnum.AliquotaICMS,
                            Descricao = Resource.MGS_CampoObrigatorio,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                    }
                }

                if (icms.CST.ObrigatoriedadeAliquota == ImposicaoEnum.Bloqueado && icms.Aliquota.GetDefaultIfNullable() > 0)
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.AliquotaICMS,
                        Descricao = Resource.MGS_CampoBloqueado,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }
            }

            return erros;
        }

        /// <summary>
        /// Checks a Simples Nacional ICMS against the flags of its CSOSN. Here Aliquota and Credito
        /// form one pair of fields, and AliquotaICMS with BaseCalculo forms another. AliquotaICMS
        /// is the rate that CalcularValorTotalICMSItem later uses for this subtype.
        /// </summary>
        protected virtual List<DetalheErroNFe> Validar(ICMSSimplesNacionalDTO icms)
        {
            List<DetalheErroNFe> erros = new List<DetalheErroNFe>();

            if (icms == null)
            {
                erros.Add(new DetalheErroNFe
                {
                    Campo = CamposNFeEnum.CSOSN,
                    Descricao = Resource.MGS_CampoObrigatorio,
                    Tipo = TipoErroEnum.Erro,
                    Modulo = ModuloNFeEnum.Produto
                });
            }
            else
            {
                // A null or blank CSOSN gives a single error and skips every other rule. The CST
                // path above differs: it still applies the flags when only the code is blank.
                if (icms.CSOSN == null || string.IsNullOrWhiteSpace(icms.CSOSN.Codigo))
                {
					erros.Add(new DetalheErroNFe
					{
						Campo = CamposNFeEnum.CSOSN,
						Descricao = Resource.MGS_CampoObrigatorio,
						Tipo = TipoErroEnum.Erro,
						Modulo = ModuloNFeEnum.Produto
					});
                }
                else
                {
					// Credito and Aliquota depend on each other. Under Opcional, a positive
					// Aliquota makes Credito required, and a positive Credito makes Aliquota
					// required. Both rules test presence only with HasValue, so an explicit zero
					// passes.
					if (icms.CSOSN.ObrigatoriedadeCreditoICMS == ImposicaoEnum.Obrigatorio || (icms.CSOSN.ObrigatoriedadeCreditoICMS == ImposicaoEnum.Opcional && icms.Aliquota.GetDefaultIfNullable() > 0))
					{
						if (!icms.Credito.HasValue)
						{
							erros.Add(new DetalheErroNFe
							{
								Campo = CamposNFeEnum.CreditoICMS,
								Descricao = Resource.MGS_CampoObrigatorio,
								Tipo = TipoErroEnum.Erro,
								Modulo = ModuloNFeEnum.Produto
							});
						}
					}

					if (icms.CSOSN.ObrigatoriedadeAliquotaCredito == ImposicaoEnum.Obrigatorio || (icms.CSOSN.ObrigatoriedadeAliquotaCredito == ImposicaoEnum.Opcional && icms.Credito.GetDefaultIfNullable() > 0))
					{
						if (!icms.Aliquota.HasValue)
						{
							erros.Add(new DetalheErroNFe
							{
								Campo = CamposNFeEnum.AliquotaCredito,
								Descricao = Resource.MGS_CampoObrigatorio,
								Tipo = TipoErroEnum.Erro,
								Modulo = ModuloNFeEnum.Produto
							});
						}
					}

					// When HabilitaDadosICMS is false, BaseCalculo, ReducaoBaseCalculo and
					// AliquotaICMS must not hold positive values, and each violation is a separate
					// error.
					if (icms.CSOSN.HabilitaDadosICMS == false && icms.BaseCalculo.GetDefaultIfNullable() > 0)
					{
						erros.Add(new DetalheErroNFe
						{
							Campo = CamposNFeEnum.BaseCalculoICMS,
							Descricao = Resource.MGS_CampoBloqueado,
							Tipo = TipoErroEnum.Erro,
							Modulo = ModuloNFeEnum.Produto
						});
					}

					if (icms.CSOSN.HabilitaDadosICMS == false && icms.ReducaoBaseCalculo.GetDefaultIfNullable() > 0)
					{
						erros.Add(new DetalheErroNFe
						{
							Campo = CamposNFeEnum.ReducaoBaseCalculoIcms,
							Descricao = Resource.MGS_CampoBloqueado,
							Tipo = TipoErroEnum.Erro,
							Modulo = ModuloNFeEnum.Produto
						});
					}

					// This rule does not read the CSOSN flags. Example: HabilitaDadosICMS false,
					// BaseCalculo 100 and AliquotaICMS 0 give two errors: a blocked
					// BaseCalculoICMS and a required AliquotaICMS.
					if (icms.BaseCalculo.GetDefaultIfNullable() > 0 && icms.AliquotaICMS.GetDefaultIfNullable() == 0)
					{
						erros.Add(new DetalheErroNFe
						{
							Campo = CamposNFeEnum.AliquotaICMS,
							Descricao = Resource.MGS_CampoObrigatorio,
							Tipo = TipoErroEnum.Erro,
							Modulo = ModuloNFeEnum.Produto
						});
					}

					if (icms.CSOSN.HabilitaDadosICMS == false && icms.AliquotaICMS.GetDefaultIfNullable() > 0)
					{
						erros.Add(new DetalheErroNFe
						{
							Campo = CamposNFeEnum.AliquotaICMS,
							Descricao = Resource.MGS_CampoBloqueado,
							Tipo = TipoErroEnum.Erro,
							Modulo = ModuloNFeEnum.Produto
						});
					}
                }
            }

            return erros;
        }

        /// <summary>
        /// A null ISSQN yields no errors; the per-item Validar only calls this with a non-null
        /// ISSQN. Each of the three required fields is reported on its own.
        /// </summary>
        protected virtual List<DetalheErroNFe> Validar(ISSQNDTO iss)
        {
            List<DetalheErroNFe> erros = new List<DetalheErroNFe>();

            if (iss != null)
            {
                if (string.IsNullOrWhiteSpace(iss.CodigoServicoABRASF))
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.CodigoServicoABRASF,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                if (!iss.IndicadorIncentivoFiscal.HasValue)
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.IndicadorIncentivoFiscal,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                if (!iss.IndicadorDaExigibilidadeDoISS.HasValue)
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.IndicadorExigibilidadeISS,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

            }

            return erros;
        }

        /// <summary>
        /// Skips validation entirely when the PIS or its CST is null, so an item without PIS
        /// passes. Every later rule depends on the ObrigatoriedadeInformacoesFiscais flag of the
        /// CST.
        /// </summary>
        protected virtual List<DetalheErroNFe> Validar(PisDTO pis)
        {
            List<DetalheErroNFe> erros = new List<DetalheErroNFe>();

            if (pis != null && pis.CST != null)
            {
                if (string.IsNullOrWhiteSpace(pis.CST.Codigo))
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.CSTPIS,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                // Under Opcional, TipoCalculo here and BaseCalculo below both become required once
                // Aliquota is positive.
                if (!pis.TipoCalculo.HasValue)
                {
                    if (pis.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Obrigatorio || (pis.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Opcional && (pis.Aliquota > 0)))
                    {
                        erros.Add(new DetalheErroNFe
                        {
                            Campo = CamposNFeEnum.TipoDeCalculoPIS,
                            Descricao = Resource.MGS_CampoObrigatorio,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                    }
                }

                if (pis.BaseCalculo == 0)
                {
                    if (pis.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Obrigatorio || (pis.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Opcional && (pis.Aliquota > 0)))
                    {
                        erros.Add(new DetalheErroNFe
                        {
                            Campo = CamposNFeEnum.BaseCalculoPIS,
                            Descricao = Resource.MGS_CampoObrigatorio,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                    }
                }

                // Under Opcional, a zero Aliquota is reported only when TipoCalculo is also
                // missing. Example: Opcional, Aliquota 0, BaseCalculo 0 and TipoCalculo null give
                // one AliquotaPIS error and nothing else, because the two rules above need a
                // positive Aliquota.
                if (pis.Aliquota == 0)
                {
                    if (pis.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Obrigatorio || (pis.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Opcional && !(pis.TipoCalculo.HasValue)))
                    {
                        erros.Add(new DetalheErroNFe
                        {
                            Campo = CamposNFeEnum.AliquotaPIS,
                            Descricao = Resource.MGS_CampoObrigatorio,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                    }
                }
            }

            return erros;
        }

        /// <summary>
        /// Applies the same CST-driven rules to CofinsDTO. A null COFINS or a null CST again skips
        /// every check.
        /// </summary>
        protected virtual List<DetalheErroNFe> Validar(CofinsDTO cofins)
        {
            List<DetalheErroNFe> erros = new List<DetalheErroNFe>();

            if (cofins != null && cofins.CST != null)
            {
                if (string.IsNullOrWhiteSpace(cofins.CST.Codigo))
                {
                    erros.Add(new DetalheErroNFe
                    {
                        Campo = CamposNFeEnum.CSTCofins,
                        Descricao = Resource.MGS_CampoObrigatorio,
                        Tipo = TipoErroEnum.Erro,
                        Modulo = ModuloNFeEnum.Produto
                    });
                }

                if (!cofins.TipoCalculo.HasValue)
                {
                    if (cofins.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Obrigatorio || (cofins.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Opcional && (cofins.Aliquota > 0)))
                    {
                        erros.Add(new DetalheErroNFe
                        {
                            Campo = CamposNFeEnum.TipoDeCalculoPIS,
                            Descricao = Resource.MGS_CampoObrigatorio,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                    }
                }

                if (cofins.BaseCalculo == 0)
                {
                    if (cofins.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Obrigatorio || (cofins.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Opcional && (cofins.Aliquota > 0)))
                    {
                        erros.Add(new DetalheErroNFe
                        {
                            Campo = CamposNFeEnum.BaseCalculoCOFINS,
                            Descricao = Resource.MGS_CampoObrigatorio,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                    }
                }

                // Here the Opcional case requires a nonzero Aliquota only when BaseCalculo is
                // positive. Example: Opcional, Aliquota 0, BaseCalculo 0 and TipoCalculo null give
                // no errors. BaseCalculo 200 with Aliquota 0 gives one AliquotaCOFINS error.
                if (cofins.Aliquota == 0)
                {
                    if (cofins.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Obrigatorio || (cofins.CST.ObrigatoriedadeInformacoesFiscais == ImposicaoEnum.Opcional && (cofins.BaseCalculo > 0)))
                    {
                        erros.Add(new DetalheErroNFe
                        {
                            Campo = CamposNFeEnum.AliquotaCOFINS,
                            Descricao = Resource.MGS_CampoObrigatorio,
                            Tipo = TipoErroEnum.Erro,
                            Modulo = ModuloNFeEnum.Produto
                        });
                    }
                }
            }

            return erros;
        }

        /// <summary>
        /// Método que efetua as totalizações do item.
        /// </summary>
        /// <param name="item">Item.</param>
        public ItemNotaFiscalEletronicaDTO TotalizarItem(ItemNotaFiscalEletronicaDTO item)
        {
            // Order matters: the ICMS value is computed from BaseCalculoFinal, so the base must be
            // finalized first. The item total, PIS and COFINS do not read each other's results.
            // The item must not be null, because item.ICMS is read directly after the first call.
            CalcularValorTotalItem(item);
            CalcularBaseCalculoFinalItem(item.ICMS);
            CalcularValorTotalICMSItem(item.ICMS);
            CalcularTotalValorPisItem(item.PIS);
            CalcularTotalValorCofinsItem(item.COFINS);

            return item;
        }

        /// <summary>
        /// Calcula o valor total do item.
        /// </summary>
        /// <param name="item">Item.</param>
        public ItemNotaFiscalEletronicaDTO CalcularValorTotalItem(ItemNotaFiscalEletronicaDTO item)
        {
            if (item != null && item.Produto != null)
            {
                // The adjustments are folded into one signed amount: Acrescimo, Frete and Seguro
                // add, and Desconto subtracts. Example: PrecoUnitario 12.50, Quantidade 2,
                // Acrescimo 1, Frete 3, Seguro 0 and Desconto 2 give 25.00 plus 2.00, so
                // ValorTotal is 27.00. Apportioned amounts are left out here; CalcularTotais adds
                // them when building TotalNota.
                decimal totalAcrescimo = item.Acrescimo + item.Frete + item.Seguro - item.Desconto;
                decimal vlrTotalItemSemAcrescimo = (item.Produto.PrecoUnitario * item.Quantidade).TruncateDigits(2);

                item.ValorTotal = (vlrTotalItemSemAcrescimo + totalAcrescimo).TruncateDigits(2);
                // TotalTributos scales the product's per-unit ValorTotalOlhoNoImposto by the
                // quantity. A null item or product leaves both values untouched.
                item.TotalTributos = (item.Produto.ValorTotalOlhoNoImposto * item.Quantidade).TruncateDigits(2);
            }

            // The same instance is returned after being changed in place, so calls can be chained.
            return item;
        }

        /// <summary>
        /// Calcula o valor total do ICMS regime normal do item.
        /// </summary>
        /// <param name="icms">ICMS.</param>
        public ICMSRegimeNormalDTO CalcularValorTotalICMSItem(ICMSRegimeNormalDTO icms)
        {
            if (icms != null)
            {
                if (icms.BaseCalculoFinal != null)
                {
                    // The rate is a percentage, so 18 becomes 0.18, and any non-positive rate
                    // counts as 0. Example: BaseCalculoFinal 800.00 with Aliquota 18 gives
                    // ValorTotal 144.00.
                    decimal aliquota = icms.Aliquota.GetDefaultIfNullable() > 0 ? icms.Aliquota.GetDefaultIfNullable() / 100 : 0;
                    // Math.Round on a decimal uses banker's rounding by default, so 0.125 becomes
                    // 0.12.
                    icms.ValorTotal = Math.Round(icms.BaseCalculoFinal.GetDefaultIfNullable() * aliquota, 2);
                }
                else
                {
                    // A null final base clears ValorTotal, so CalcularBaseCalculoFinalItem must
                    // run first for a value to appear.
                    icms.ValorTotal = null;
                }
            }

            return icms;
        }

        /// <summary>
        /// Calcula a base de calculo final para o ICMS só se já estiver informada a base de calculo principal
        /// </summary>
        /// <param name="icms">ICMS.</param>
        public IcmsDTO CalcularBaseCalculoFinalItem(IcmsDTO icms)
        {
            // Dispatches on the runtime subtype. Each as cast has a static subtype, so the call
            // binds to the specific overload instead of recursing. A null or another subtype is
            // returned unchanged.
            if (icms is ICMSRegimeNormalDTO)
            {
                CalcularBaseCalculoFinalItem(icms as ICMSRegimeNormalDTO);
            }

            if (icms is ICMSSimplesNacionalDTO)
            {
                CalcularBaseCalculoFinalItem(icms as ICMSSimplesNacionalDTO);
            }

            return icms;
        }

        /// <summary>
        /// Calcula a base de calculo final para o ICMS só se já estiver informada a base de calculo principal
        /// </summary>
        /// <param name="icms">ICMS.</param>
        public ICMSRegimeNormalDTO CalcularBaseCalculoFinalItem(ICMSRegimeNormalDTO icms)
        {
            if (icms != null)
            {
                if (icms.BaseCalculo != null)
                {
                    decimal baseCalculoReducao = icms.BaseCalculo.Value;
                    // The reduction is a percentage of the base. Example: BaseCalculo 1000 with
                    // ReducaoBaseCalculo 20 gives 1000 - 200 = 800.00. A null or non-positive
                    // reduction leaves the base as it is, since the lifted comparison is false for
                    // null.
                    if(icms.ReducaoBaseCalculo > 0 && icms.ReducaoBaseCalculo.HasValue)
                    {
                        baseCalculoReducao = baseCalculoReducao - (baseCalculoReducao * (icms.ReducaoBaseCalculo.GetDefaultIfNullable() / 100));
                    }

                    icms.BaseCalculoFinal = Math.Round(baseCalculoReducao, 2);
                }
                else
                {
                    // Clearing BaseCalculoFinal when no base is given also makes
                    // CalcularValorTotalICMSItem clear ValorTotal afterwards.
                    icms.BaseCalculoFinal = null;
                }
            }

            return icms;
        }

        /// <summary>
        /// Calcula o valor total do ICMS simples nacional do item.
        /// </summary>
        /// <param name="icms">ICMS.</param>
        public ICMSSimplesNacionalDTO CalcularValorTotalICMSItem(ICMSSimplesNacionalDTO icms)
        {
            if (icms != null)
            {
                if (icms.BaseCalculoFinal != null)
                {
                    // The Simples Nacional tax is computed from AliquotaICMS; the DTO's Aliquota
                    // field is not read here. Example: BaseCalculoFinal 300 with AliquotaICMS 12
                    // gives 36.00.
                    decimal aliquota = icms.AliquotaICMS.GetDefaultIfNullable() > 0 ? icms.AliquotaICMS.GetDefaultIfNullable() / 100 : 0;
                    icms.ValorTotal = Math.Round(icms.BaseCalculoFinal.GetDefaultIfNullable() * aliquota, 2);
                }
                else
                {
                    icms.ValorTotal = null;
                }
            }

            return icms;
        }

        /// <summary>
        /// Calcula o valor total do ICMS do item.
        /// </summary>
        /// <param name="icms">Icms.</param>
        public IcmsDTO CalcularValorTotalICMSItem(IcmsDTO icms)
        {
            // Uses the same dispatch as the base calculation: the static type of each cast picks
            // the concrete overload, and other subtypes pass through unchanged.
            if (icms is ICMSRegimeNormalDTO)
            {
                CalcularValorTotalICMSItem(icms as ICMSRegimeNormalDTO);
            }

            if (icms is ICMSSimplesNacionalDTO)
            {
                CalcularValorTotalICMSItem(icms as ICMSSimplesNacionalDTO);
            }

            return icms;
        }

        /// <summary>
        /// Calcula a base de calculo final para o ICMSSimplesNacionalDTO só se já estiver informada a base de calculo principal
        /// </summary>
        /// <param name="icms">ICMSSimplesNacionalDTO.</param>
        public ICMSSimplesNacionalDTO CalcularBaseCalculoFinalItem(ICMSSimplesNacionalDTO icms)
        {
            if (icms != null)
            {
                if (icms.BaseCalculo != null)
                {
                    decimal baseCalculoReducao = icms.BaseCalculo.Value;
                    // Uses the same reduction formula as the normal regime. Example: BaseCalculo
                    // 250 with ReducaoBaseCalculo 10 gives 225.00.
                    if (icms.ReducaoBaseCalculo > 0 && icms.ReducaoBaseCalculo.HasValue)
                    {
                        baseCalculoReducao = baseCalculoReducao - (baseCalculoReducao * (icms.ReducaoBaseCalculo.GetDefaultIfNullable() / 100));
                    }

                    icms.BaseCalculoFinal = Math.Round(baseCalculoReducao, 2);
                }
                else
                {
                    icms.BaseCalculoFinal = null;
                }
            }

            return icms;
        }

        /// <summary>
        /// Calcula o valor total do ISSQN.
        /// </summary>
        /// <param name="iss">ISSQN.</param>
        public ISSQNDTO CalcularValorTotalISSItem(ISSQNDTO iss)
        {
            if (iss != null)
            {
                if (iss.BaseCalculo != null)
                {
                    // ISS is computed on BaseCalculo directly, with no reduction step. Example:
                    // BaseCalculo 1000 with Aliquota 5 gives ValorTotal 50.00, and a null base
                    // clears ValorTotal. TotalizarItem does not call this method, so the ISS value
                    // is set only by calling it directly.
                    decimal aliquota = iss.Aliquota.GetDefaultIfNullable() > 0 ? iss.Aliquota.GetDefaultIfNullable() / 100 : 0;
                    iss.ValorTotal = Math.Round(iss.BaseCalculo.GetDefaultIfNullable() * aliquota, 2);
                }
                else
                {
                    iss.ValorTotal = null;
                }
            }

            return iss;
        }

        /// <summary>
        /// Calcula o valor total do PIS.
        /// </summary>
        /// <param name="pis">PIS.</param>
        public PisDTO CalcularTotalValorPisItem(PisDTO pis)
        {
            if (pis != null)
            {
                // Only a Percentual TipoCalculo divides the rate by 100. Any other value,
                // including a null TipoCalculo, multiplies the base by Aliquota as given. Example:
                // BaseCalculo 1000 with Aliquota 1.65 under Percentual gives 16.50; BaseCalculo 50
                // with Aliquota 0.20 in the other mode gives 10.00.
                if (pis.TipoCalculo == TipoCalculoEnum.Percentual && pis.TipoCalculo.HasValue)
                {
                    decimal aliquota = pis.Aliquota > 0 ? pis.Aliquota / 100 : 0;
                    pis.ValorTotal = Math.Round(pis.BaseCalculo * aliquota, 2);
                }
                else
                {
                    pis.ValorTotal = Math.Round(pis.BaseCalculo * pis.Aliquota, 2);
                }
            }

            return pis;
        }

        /// <summary>
        /// Calcula o valor total do cofins.
        /// </summary>
        /// <param name="cofins">cofins.</param>
        public CofinsDTO CalcularTotalValorCofinsItem(CofinsDTO cofins)
        {
            if (cofins != null)
            {
                // Uses the same two modes as PIS. Example: BaseCalculo 1000 with Aliquota 7.6
                // under Percentual gives 76.00; a non-percentual TipoCalculo would multiply 1000
                // by 7.6 directly.
                if (cofins.TipoCalculo == TipoCalculoEnum.Percentual && cofins.TipoCalculo.HasValue)
                {
                    decimal aliquota = cofins.Aliquota > 0 ? cofins.Aliquota / 100 : 0;
                    cofins.ValorTotal = Math.Round(cofins.BaseCalculo * aliquota, 2);
                }
                else
                {
                    cofins.ValorTotal = Math.Round(cofins.BaseCalculo * cofins.Aliquota, 2);
                }
            }

            return cofins;
        }

        /// <summary>
        /// Método que efetua as totalizações dos itens.
        /// </summary>
        /// <param name="itens">Itens.</param>
        public TotalDTO CalcularTotais(List<ItemNotaFiscalEletronicaDTO> itens)
        {
            // Sums values already computed per item (ValorTotal, ICMS, PIS, COFINS, ISS and
            // TotalTributos), so each item should go through TotalizarItem first. A null list
            // returns a TotalDTO left at its defaults.
            TotalDTO totalNota = new TotalDTO();

            if (itens != null)
            {
                // Where never returns null, so TotalICMS is always built here, holding zeros when
                // no item has ICMS. TotalISS is null when no item has ISSQN. An item with both
                // ICMS and ISSQN is counted in both.
                totalNota.TotalICMS = calcularTotaisICMS(itens.Where(a => a.ICMS != null));
                totalNota.TotalISS = calcularTotaisISS(itens.Where(a => a.ISSQN != null));
                totalNota.PIS = itens.Sum(a => a.PIS == null ? 0 : a.PIS.ValorTotal);
                totalNota.COFINS = itens.Sum(a => a.COFINS == null ? 0 : a.COFINS.ValorTotal);
                totalNota.Seguro = itens.Sum(a => a.Seguro);
                // Every item must carry a Produto, since its per-unit tax amounts are read
                // directly. Each sum is taken over all items before TruncateDigits is applied once
                // to the result.
                totalNota.ValorTributosFederais = itens.Sum(a => a.Produto.ValorTributosFederais * a.Quantidade).TruncateDigits(2);
                totalNota.ValorTributosEstaduais = itens.Sum(a => a.Produto.ValorTributosEstaduais * a.Quantidade).TruncateDigits(2);
                totalNota.ValorTributosMunicipais = itens.Sum(a => a.Produto.ValorTributosMunicipais * a.Quantidade).TruncateDigits(2);
                totalNota.Tributos = itens.Sum(a => a.TotalTributos);
                totalNota.Frete = itens.Sum(a => a.Frete);
                // Acrescimo and Desconto include the apportioned amounts, and TotalAcrescimo then
                // adds Frete and Seguro. Example: Acrescimo 5, AcrescimoRateio 1, Frete 3 and
                // Seguro 2 give Acrescimo 6 and TotalAcrescimo 11.
                totalNota.Acrescimo = itens.Sum(a => a.Acrescimo + a.AcrescimoRateio);
                totalNota.Desconto = itens.Sum(a => a.Desconto + a.DescontoRateio);
                totalNota.TotalAcrescimo = totalNota.Acrescimo + totalNota.Frete + totalNota.Seguro;

                // SubTotalNota starts from the TotalDTO default and adds gross product and service
                // amounts, price times quantity, with no adjustments applied.
                if (totalNota.TotalICMS != null)
                {
                    totalNota.SubTotalNota += totalNota.TotalICMS.TotalProdutos;
                }

                if (totalNota.TotalISS != null)
                {
                    totalNota.SubTotalNota += totalNota.TotalISS.TotalServicos;
                }

                // Each item's ValorTotal already carries its own Acrescimo, Frete, Seguro and
                // Desconto, so only the apportioned amounts are applied here. Example: ValorTotal
                // 27.00, DescontoRateio 1.00 and AcrescimoRateio 0.50 give 26.50.
                totalNota.TotalNota = itens.Sum(a => (a.ValorTotal - a.DescontoRateio + a.AcrescimoRateio)); 
            }

            return totalNota;
        }

        /// <summary>
        /// Método que calcula o total de ICMS.
        /// </summary>
        /// <param name="itens">itens.</param>
        private TotalIcmsDTO calcularTotaisICMS(IEnumerable<ItemNotaFiscalEletronicaDTO> itens)
        {
            if (itens == null)
            {
                return null;
            }

            // Keeps two bases and two tax sums. The plain ones add every item's value. The NFe
            // ones keep a normal-regime item only when its CST has ComporBaseCalculoNota, and
            // always keep Simples Nacional items. TotalProdutos applies TruncateDigits to each
            // item before summing.
            return new TotalIcmsDTO
            {
                BaseCalculoICMS = itens.Sum(a => totalizarBaseCalculo(a.ICMS, false)),
                BaseCalculoIcmsNFe = itens.Sum(a => totalizarBaseCalculo(a.ICMS, true)),
                ICMS = itens.Sum(a => totalizarICMS(a.ICMS, false)),
                IcmsNFe = itens.Sum(a => totalizarICMS(a.ICMS, true)),
                TotalProdutos = itens.Sum(a => (a.Produto.PrecoUnitario * a.Quantidade).TruncateDigits(2))
            };
        }

        /// <summary>
        /// Método que calcula o total de ISS.
        /// </summary>
        /// <param name="itens">itens.</param>
        private TotalIssDTO calcularTotaisISS(IEnumerable<ItemNotaFiscalEletronicaDTO> itens)
        {
            // Returning null when no item qualifies leaves TotalISS unset, so CalcularTotais skips
            // it when building SubTotalNota. Count() enumerates the filtered sequence once more
            // before the sums.
            if (itens == null || itens.Count() == 0)
            {
                return null;
            }

            return new TotalIssDTO
            {
                DataPrestacaoServico = DateTime.Now,
                TotalServicos = itens.Sum(a => a.Produto.PrecoUnitario * a.Quantidade),
                BaseCalculoISS = itens.Sum(a => (a.ISSQN == null ? 0 : a.ISSQN.BaseCalculo.GetDefaultIfNullable())),
                ISS = itens.Sum(a => (a.ISSQN == null ? 0 : a.ISSQN.ValorTotal.GetDefaultIfNullable())),
            };
        }

        /// <summary>
        /// Método que calcular a base totalizar a base de calculo do icms.
        /// </summary>
        /// <param name="icms">Icms.</param>
        /// <param name="baseCalculoNotaFiscal">Indica se é base de calculo da nota fiscal.</param>
        private decimal totalizarBaseCalculo(IcmsDTO icms, bool baseCalculoNotaFiscal)
        {
            decimal valor = 0;

            ICMSRegimeNormalDTO regime = icms as ICMSRegimeNormalDTO;
            if (regime != null)
            {
                // CST is read only when the NFe base is requested, because the || short-circuits.
                // Example: a BaseCalculoFinal of 800 whose CST has ComporBaseCalculoNota false
                // adds 800 to the plain sum and 0 to the NFe sum.
                if (!baseCalculoNotaFiscal || regime.CST.ComporBaseCalculoNota)
                {
                    valor += regime.BaseCalculoFinal.GetDefaultIfNullable();
                }
            }

            ICMSSimplesNacionalDTO csosn = icms as ICMSSimplesNacionalDTO;
            if (csosn != null)
            {
                valor += csosn.BaseCalculoFinal.GetDefaultIfNullable();
            }

            return valor;
        }

        /// <summary>
        /// Método que calcular totalizar icms.
        /// </summary>
        /// <param name="icms">Icms.</param>
        /// <param name="baseCalculoNotaFiscal">Indica se é base de calculo da nota fiscal.</param>
        private decimal totalizarICMS(IcmsDTO icms, bool baseCalculoNotaFiscal)
        {
            decimal valor = 0;

            ICMSRegimeNormalDTO regime = icms as ICMSRegimeNormalDTO;
            if (regime != null)
            {
                // Applies the same selection as totalizarBaseCalculo to ValorTotal. For example,
                // an ICMS of 144.00 under a CST without ComporBaseCalculoNota counts toward ICMS
                // but not toward IcmsNFe.
                if (!baseCalculoNotaFiscal || regime.CST.ComporBaseCalculoNota)
                {
                    valor += regime.ValorTotal.GetDefaultIfNullable();
                }
            }

            ICMSSimplesNacionalDTO sn = icms as ICMSSimplesNacionalDTO;
            if (sn != null)
            {
                valor += sn.ValorTotal.GetDefaultIfNullable();
            }

            return valor;
        }
    }
}
