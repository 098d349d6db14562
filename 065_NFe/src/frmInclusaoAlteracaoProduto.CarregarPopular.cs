/*
 * Moves one NF-e item between the product form's controls and its DTOs, and keeps the tax panels'
 * editable state consistent. The carregar methods fill controls from an
 * ItemNotaFiscalEletronicaDTO: amounts first, then product, ICMS, PIS and COFINS. The popular
 * methods read the controls back into the same or new DTOs and finish with
 * m_serviceItemNFe.TotalizarItem. The product DTO parked in txtProdutoCodigo.Tag carries values
 * that have no control, so they survive a save only if a product was loaded first. The limpar and
 * configurar methods switch between the regular ICMS and Simples Nacional panels, and enable
 * PIS/COFINS fields from the chosen CST and calculation type, sharing the m_lock and
 * alterarProduto fields.
 */
namespace NFe
{
    using EmissorEletronico.Common;
    using EmissorEletronico.Common.Tributos;
    using EmissorEletronico.Enum;
    using RenroNex.Extensions;
    using System;
    using System.Windows.Forms;

    public partial class frmInclusaoAlteracaoProduto : Form
    {
        private void carregarItemNFe(ItemNotaFiscalEletronicaDTO itemNFe)
        {
            // A null item returns at once and leaves every control as it was, including
            // alterarProduto.
            if (itemNFe == null)
            {
                return;
            }
            txtQuantidade.Text = itemNFe.Quantidade.ToStringEmptyIfZero();
            txtAcrescimo.Text = itemNFe.Acrescimo.ToStringEmptyIfZero();
            txtDesconto.Text = itemNFe.Desconto.ToStringEmptyIfZero();
            txtSeguro.Text = itemNFe.Seguro.ToStringEmptyIfZero();
            txtFrete.Text = itemNFe.Frete.ToStringEmptyIfZero();
            txtValorTotal.Text = itemNFe.ValorTotal.ToStringEmptyIfZero();
            // This is set before the product and tax controls are filled. While it is true,
            // limparCST keeps the regular ICMS base, reduction, rate and total boxes instead of
            // blanking them.
            this.alterarProduto = true;
            this.carregarProduto(itemNFe.Produto);
            // The as casts yield null for whichever ICMS type the item does not hold, and each
            // loader returns on null. Only the matching panel is filled; an ICMS of neither type
            // fills neither.
            this.carregarICMSRegimeNormal(itemNFe.ICMS as ICMSRegimeNormalDTO);
            this.carregarICMSSimplesNacional(itemNFe.ICMS as ICMSSimplesNacionalDTO);
            this.carregarPIS(itemNFe.PIS);
            this.carregarCOFINS(itemNFe.COFINS);
        }

        private void carregarProduto(ProdutoDTO produto)
        {
            if (produto == null)
            {
                return;
            }
            this.txtProdutoCodigo.Text = produto.Codigo;
            // The whole DTO is kept in Tag so popularProduto can copy back the tax-transparency,
            // ST and sale-flag fields that have no control on the form.
            this.txtProdutoCodigo.Tag = produto;
            this.txtProdutoDescricao.Text = produto.Descricao;
            this.txtProdutoGrupo.Text = produto.Grupo;
            this.txtProdutoSubGrupo.Text = produto.Subgrupo;
            this.txtProdutoUnidade.Text = produto.Unidade;
            this.txtProdutoNCM.Text = produto.NCM;
            // Both combos are positioned by key: CFOP by its Codigo, tributo by the enum value
            // itself.
            this.cboProdutoCFOP.SelectedValue = produto.CFOP.Codigo;
            this.cboProdutoTributo.SelectedValue = produto.Tributo;
            this.txtProdutoPrecoUnitario.Text = produto.PrecoUnitario.ToString();
        }

        private void carregarICMSRegimeNormal(ICMSRegimeNormalDTO icms)
        {
            // Without a CST the panel stays untouched, numeric boxes included.
            if ((icms == null) || (icms.CST == null))
            {
                return;
            }
            this.cboICMSNormalCST.SelectedValue = icms.CST.Codigo;
            this.txtICMSNormalBaseCalculo.Text = icms.BaseCalculo.ToString();
            this.txtICMSNormalReducao.Text = icms.ReducaoBaseCalculo.ToString();
            this.txtICMSNormalAliquota.Text = icms.Aliquota.ToString();
            // BaseCalculoFinal and ValorTotal are only shown; popularICMSRegimeNormal never reads
            // these two boxes back.
            this.txtICMSNormalBaseCalculoFinal.Text = icms.BaseCalculoFinal.ToString();
            this.txtICMSNormalValorTotal.Text = icms.ValorTotal.ToString();
        }

        private void carregarICMSSimplesNacional(ICMSSimplesNacionalDTO icms)
        {
            if ((icms == null) || (icms.CSOSN == null))
            {
                return;
            }
            this.cboICMSSimplesCSOSN.SelectedValue = icms.CSOSN.Codigo;
            this.txtICMSSimplesBaseCalculoICMS.Text = icms.BaseCalculo.ToString();
            this.txtICMSSimplesReducaoBaseCalculo.Text = icms.ReducaoBaseCalculo.ToString();
            // These two are display-only as well. popularICMSSimplesNacional reads back base,
            // reduction, both rates and credit, but not these.
            this.txtICMSSimplesBaseCalculoFinal.Text = icms.BaseCalculoFinal.ToString();
            this.txtICMSSimplesAliquotaICMS.Text = icms.AliquotaICMS.ToString();
            this.txtICMSSimplesValorTotalICMS.Text = icms.ValorTotal.ToString();
            this.txtICMSSimplesAliquota.Text = icms.Aliquota.ToString();
            this.txtICMSSimplesCredito.Text = icms.Credito.ToString();
        }

        private void carregarPIS(PisDTO pis)
        {
            if ((pis == null) || (pis.CST == null))
            {
                return;
            }
            this.cboPisCST.SelectedValue = pis.CST.Codigo;
            // With no calculation type, neither rate box is written, and any text already in them
            // stays.
            if (pis.TipoCalculo.HasValue)
            {
                this.cboPisTipoCalculo.SelectedValue = pis.TipoCalculo;
                TipoCalculoEnum? tipoCalculo = pis.TipoCalculo;
                // Percentual sends the rate to the percentage box; any other type sends it to the
                // money box.
                if ((tipoCalculo.GetValueOrDefault() == TipoCalculoEnum.Percentual) && tipoCalculo.HasValue)
                {
                    this.txtPisAliquotaPercentual.Text = pis.Aliquota.ToStringEmptyIfZero();
                }
                else
                {
                    this.txtPisDinheiroDinheiro.Text = pis.Aliquota.ToStringEmptyIfZero();
                }
            }
            // Base and total are written whenever a CST exists, even when no calculation type is
            // set.
            this.txtPisBaseCalculo.Text = pis.BaseCalculo.ToStringEmptyIfZero();
            this.txtPisValorTotal.Text = pis.ValorTotal.ToStringEmptyIfZero();
        }

        /// <summary>
        /// Follows the same path as carregarPIS, using the COFINS controls.
        /// </summary>
        private void carregarCOFINS(CofinsDTO cofins)
        {
            if ((cofins == null) || (cofins.CST == null))
            {
                return;
            }
            this.cboCofinsCST.SelectedValue = cofins.CST.Codigo;
            if (cofins.TipoCalculo.HasValue)
            {
                this.cboCofinsTipoCalculo.SelectedValue = cofins.TipoCalculo;
                TipoCalculoEnum? tipoCalculo = cofins.TipoCalculo;
                if ((tipoCalculo.GetValueOrDefault() == TipoCalculoEnum.Percentual) && tipoCalculo.HasValue)
                {
                    this.txtCofinsAliquotaPercentual.Text = cofins.Aliquota.ToStringEmptyIfZero();
                }
                else
                {
                    this.txtCofinsAliquotaDinheiro.Text = cofins.Aliquota.ToStringEmptyIfZero();
                }
            }
            this.txtCofinsBaseCalculo.Text = cofins.BaseCalculo.ToStringEmptyIfZero();
            this.txtCofinsValorTotal.Text = cofins.ValorTotal.ToStringEmptyIfZero();
        }

        /// <summary>
        /// Fills the given item in place, or a new one when it is null, and returns it, so callers
        /// can pass an existing item to update it. ValorTotal is not read from txtValorTotal here.
        /// </summary>
        private ItemNotaFiscalEletronicaDTO popularItemNFe(ItemNotaFiscalEletronicaDTO itemNFe)
        {
            if (itemNFe == null)
            {
                itemNFe = new ItemNotaFiscalEletronicaDTO();
            }
            itemNFe.Quantidade = this.txtQuantidade.Text.ToDecimal();
            itemNFe.Acrescimo = this.txtAcrescimo.Text.ToDecimal();
            itemNFe.Desconto = this.txtDesconto.Text.ToDecimal();
            itemNFe.Seguro = this.txtSeguro.Text.ToDecimal();
            itemNFe.Frete = this.txtFrete.Text.ToDecimal();
            // The existing Produto is reused, so its values are kept wherever popularProduto does
            // not overwrite them.
            itemNFe.Produto = this.popularProduto(itemNFe.Produto, itemNFe.Quantidade);
            ItemNotaFiscalEletronicaDTO item = itemNFe;
            // Regular ICMS wins, and the Simples panel is read only when this returns null.
            // Example: ExibirCST false and a CSOSN selected gives a Simples DTO; neither panel
            // usable sets ICMS to null. If the item held a Simples DTO, the cast gives null and a
            // new regular DTO is created when a CST is selected.
            IcmsDTO icms = this.popularICMSRegimeNormal(itemNFe.ICMS as ICMSRegimeNormalDTO);
            if (icms == null)
            {
                icms = this.popularICMSSimplesNacional(itemNFe.ICMS as ICMSSimplesNacionalDTO);
            }
            item.ICMS = icms;
            // PIS and COFINS become null when their CST combo has no selection, discarding any
            // previous tax object.
            itemNFe.PIS = this.popularPIS(itemNFe.PIS);
            itemNFe.COFINS = this.popularCOFINS(itemNFe.COFINS);
            // This call comes last, after every input field has been copied onto the item and its
            // parts.
            this.m_serviceItemNFe.TotalizarItem(itemNFe);
            return itemNFe;
        }

        private ProdutoDTO popularProduto(ProdutoDTO produto, decimal quantidade)
        {
            if (produto == null)
            {
                produto = new ProdutoDTO();
            }
            produto.Codigo = this.txtProdutoCodigo.Text;
            produto.Descricao = this.txtProdutoDescricao.Text;
            produto.Grupo = this.txtProdutoGrupo.Text;
            produto.Subgrupo = this.txtProdutoSubGrupo.Text;
            produto.Unidade = this.txtProdutoUnidade.Text;
            produto.NCM = this.txtProdutoNCM.Text;
            // CFOP and Tributo are overwritten only when a selection exists; otherwise a reused
            // product keeps its previous values.
            if (this.cboProdutoCFOP.SelectedItem != null)
            {
                produto.CFOP = (CfopDTO) this.cboProdutoCFOP.SelectedItem;
            }
            // Tag is null until carregarProduto has stored a product. Without it, these fields
            // keep what the reused DTO had, or their defaults on a new one.
            if (this.txtProdutoCodigo.Tag != null)
            {
                ProdutoDTO tag = (ProdutoDTO) this.txtProdutoCodigo.Tag;
                produto.ValorTotalOlhoNoImposto = tag.ValorTotalOlhoNoImposto;
                produto.ValorTributosFederais = tag.ValorTributosFederais;
                produto.ValorTributosEstaduais = tag.ValorTributosEstaduais;
                produto.ValorTributosMunicipais = tag.ValorTributosMunicipais;
                produto.ChaveOlhoNoImposto = tag.ChaveOlhoNoImposto;
                produto.FonteOlhoNoImposto = tag.FonteOlhoNoImposto;
                produto.TipoItem = tag.TipoItem;
                produto.BaseCalculoICMSSTEntrada = tag.BaseCalculoICMSSTEntrada;
                produto.ValorICMMSSTEntrada = tag.ValorICMMSSTEntrada;
                produto.CodigoFornecedorST = tag.CodigoFornecedorST;
                produto.NFFornecedorST = tag.NFFornecedorST;
                produto.SerieNFST = tag.SerieNFST;
                produto.PermiteVendaFracionada = tag.PermiteVendaFracionada;
                produto.Pesavel = tag.Pesavel;
            }
            if (this.cboProdutoTributo.SelectedItem != null)
            {
                produto.Tributo = (TributacaoEnum?) this.cboProdutoTributo.SelectedValue;
            }
            produto.PrecoUnitario = this.txtProdutoPrecoUnitario.Text.ToDecimal();
            return produto;
        }

        private ICMSRegimeNormalDTO popularICMSRegimeNormal(ICMSRegimeNormalDTO icms)
        {
            // Null means regular ICMS does not apply: ExibirCST is off, nothing is selected, or
            // the selected value is blank.
            if (!this.ExibirCST || ((this.cboICMSNormalCST.SelectedItem == null) || string.IsNullOrWhiteSpace(this.cboICMSNormalCST.SelectedValue.ToString())))
            {
                return null;
            }
            // An existing DTO is reused, so BaseCalculoFinal and ValorTotal, which are not set
            // here, keep their previous values.
            if (icms == null)
            {
                icms = new ICMSRegimeNormalDTO();
            }
            icms.CST = (CstDTO) this.cboICMSNormalCST.SelectedItem;
            icms.BaseCalculo = this.txtICMSNormalBaseCalculo.Text.ToDecimalNullableIfZero();
            icms.ReducaoBaseCalculo = this.txtICMSNormalReducao.Text.ToDecimalNullableIfZero();
            icms.Aliquota = this.txtICMSNormalAliquota.Text.ToDecimalNullableIfZero();
            return icms;
        }

        private ICMSSimplesNacionalDTO popularICMSSimplesNacional(ICMSSimplesNacionalDTO icms)
        {
            // Uses the same gate as the regular panel, with ExibirCSOSN and the CSOSN combo.
            if (!this.ExibirCSOSN || ((this.cboICMSSimplesCSOSN.SelectedItem == null) || string.IsNullOrWhiteSpace(this.cboICMSSimplesCSOSN.SelectedValue.ToString())))
            {
                return null;
            }
            if (icms == null)
            {
                icms = new ICMSSimplesNacionalDTO();
            }
            icms.CSOSN = (CsosnDTO) this.cboICMSSimplesCSOSN.SelectedItem;
            icms.BaseCalculo = this.txtICMSSimplesBaseCalculoICMS.Text.ToDecimalNullableIfZero();
            icms.ReducaoBaseCalculo = this.txtICMSSimplesReducaoBaseCalculo.Text.ToDecimalNullableIfZero();
            icms.AliquotaICMS = this.txtICMSSimplesAliquotaICMS.Text.ToDecimalNullableIfZero();
            icms.Aliquota = this.txtICMSSimplesAliquota.Text.ToDecimalNullableIfZero();
            icms.Credito = this.txtICMSSimplesCredito.Text.ToDecimalNullableIfZero();
            return icms;
        }

        private PisDTO popularPIS(PisDTO pis)
        {
            // There is no visibility flag here, unlike the ICMS readers; only the CST selection
            // decides whether PIS exists.
            if ((this.cboPisCST.SelectedItem == null) || string.IsNullOrWhiteSpace(this.cboPisCST.SelectedValue.ToString()))
            {
                return null;
            }
            if (pis == null)
            {
                pis = new PisDTO();
            }
            pis.CST = (PisCofinsCstDTO) this.cboPisCST.SelectedItem;
            // The as TipoCalculoEnum? cast gives null when the combo holds no such value, which
            // forces a zero rate below. Example: no type selected with text in both rate boxes
            // still yields Aliquota 0.
            pis.TipoCalculo = this.cboPisTipoCalculo.SelectedValue as TipoCalculoEnum?;
            if (pis.TipoCalculo.HasValue)
            {
                pis.Aliquota = ((pis.TipoCalculo.GetValueOrDefault() == TipoCalculoEnum.Percentual) && pis.TipoCalculo.HasValue) ? this.txtPisAliquotaPercentual.Text.ToDecimal() : this.txtPisDinheiroDinheiro.Text.ToDecimal();
            }
            else
            {
                pis.Aliquota = 0M;
            }
            // ValorTotal is not read from the form here.
            pis.BaseCalculo = this.txtPisBaseCalculo.Text.ToDecimal();
            return pis;
        }

        /// <summary>
        /// Mirrors popularPIS, using the COFINS controls.
        /// </summary>
        private CofinsDTO popularCOFINS(CofinsDTO cofins)
        {
            if ((this.cboCofinsCST.SelectedItem == null) || string.IsNullOrWhiteSpace(this.cboCofinsCST.SelectedValue.ToString()))
            {
                return null;
            }
            if (cofins == null)
            {
                cofins = new CofinsDTO();
            }
            cofins.CST = (PisCofinsCstDTO) this.cboCofinsCST.SelectedItem;
            cofins.TipoCalculo = this.cboCofinsTipoCalculo.SelectedValue as TipoCalculoEnum?;
            if (cofins.TipoCalculo.HasValue)
            {
                cofins.Aliquota = ((cofins.TipoCalculo.GetValueOrDefault() == TipoCalculoEnum.Percentual) && cofins.TipoCalculo.HasValue) ? this.txtCofinsAliquotaPercentual.Text.ToDecimal() : this.txtCofinsAliquotaDinheiro.Text.ToDecimal();
            }
            else
            {
                cofins.Aliquota = 0M;
            }
            cofins.BaseCalculo = this.txtCofinsBaseCalculo.Text.ToDecimal();
            return cofins;
        }

        /// <summary>
        /// Puts the form in Simples Nacional mode. It resets the regular CST combo to its first
        /// entry, unlocks the Simples rate and credit boxes, and locks the regular ICMS inputs.
        /// Because both this method and limparCSOSN check m_lock, a nested call to either while one
        /// runs returns without doing anything.
        /// </summary>
        private void limparCST()
        {
            if (!this.m_lock)
            {
                try
                {
                    // The lock is released in finally, so an exception cannot leave both methods
                    // disabled for good.
                    this.m_lock = true;
                    if (this.cboICMSNormalCST.Items.Count > 0)
                    {
                        this.cboICMSNormalCST.SelectedIndex = 0;
                        this.cboICMSNormalCST.SelectedIndex = 0;
                    }
                    this.txtICMSSimplesAliquota.Properties.ReadOnly = false;
                    this.txtICMSSimplesCredito.Properties.ReadOnly = false;
                    // The Simples ICMS base, reduction and rate boxes are editable only when the
                    // current CSOSN has HabilitaDadosICMS. With no CSOSN selected, their read-only
                    // state is left as it was.
                    CsosnDTO selectedItem = (CsosnDTO) this.cboICMSSimplesCSOSN.SelectedItem;
                    if (selectedItem != null)
                    {
                        this.txtICMSSimplesBaseCalculoICMS.Properties.ReadOnly = !selectedItem.HabilitaDadosICMS;
                        this.txtICMSSimplesReducaoBaseCalculo.Properties.ReadOnly = !selectedItem.HabilitaDadosICMS;
                        this.txtICMSSimplesAliquotaICMS.Properties.ReadOnly = !selectedItem.HabilitaDadosICMS;
                    }
                    // While an existing item is being edited, its loaded values are kept and only
                    // locked.
                    if (!this.alterarProduto)
                    {
                        this.txtICMSNormalBaseCalculo.Text = string.Empty;
                        this.txtICMSNormalReducao.Text = string.Empty;
                        this.txtICMSNormalBaseCalculoFinal.Text = string.Empty;
                        this.txtICMSNormalAliquota.Text = string.Empty;
                        this.txtICMSNormalValorTotal.Text = string.Empty;
                    }
                    this.txtICMSNormalBaseCalculo.Properties.ReadOnly = true;
                    this.txtICMSNormalReducao.Properties.ReadOnly = true;
                    this.txtICMSNormalAliquota.Properties.ReadOnly = true;
                }
                finally
                {
                    this.m_lock = false;
                }
            }
        }
        /// <summary>
        /// Switches back to regular ICMS. It selects the first CSOSN, unlocks the regular inputs,
        /// and blanks and locks every Simples field. Unlike limparCST, it clears these fields
        /// regardless of alterarProduto.
        /// </summary>
        private void limparCSOSN()
        {
            if (!this.m_lock)
            {
                try
                {
                    this.m_lock = true;
                    this.cboICMSSimplesCSOSN.SelectedIndex = 0;
                    this.txtICMSNormalBaseCalculo.Properties.ReadOnly = false;
                    this.txtICMSNormalReducao.Properties.ReadOnly = false;
                    this.txtICMSNormalAliquota.Properties.ReadOnly = false;
                    this.txtICMSSimplesAliquota.Text = string.Empty;
                    this.txtICMSSimplesCredito.Text = string.Empty;
                    this.txtICMSSimplesBaseCalculoICMS.Text = string.Empty;
                    this.txtICMSSimplesReducaoBaseCalculo.Text = string.Empty;
                    this.txtICMSSimplesBaseCalculoFinal.Text = string.Empty;
                    this.txtICMSSimplesAliquotaICMS.Text = string.Empty;
                    this.txtICMSSimplesValorTotalICMS.Text = string.Empty;
                    this.txtICMSSimplesAliquota.Properties.ReadOnly = true;
                    this.txtICMSSimplesCredito.Properties.ReadOnly = true;
                    this.txtICMSSimplesBaseCalculoICMS.Properties.ReadOnly = true;
                    this.txtICMSSimplesReducaoBaseCalculo.Properties.ReadOnly = true;
                    this.txtICMSSimplesAliquotaICMS.Properties.ReadOnly = true;
                }
                finally
                {
                    this.m_lock = false;
                }
            }
        }

        /// <summary>
        /// Clears both rate boxes and the base, then enables only the box that matches the selected
        /// type. With no selection both stay disabled; the total box is not touched.
        /// </summary>
        private void configurarTipoCalculoPis()
        {
            this.txtPisAliquotaPercentual.Text = string.Empty;
            this.txtPisDinheiroDinheiro.Text = string.Empty;
            this.txtPisBaseCalculo.Text = string.Empty;
            this.txtPisAliquotaPercentual.Enabled = (this.cboPisTipoCalculo.SelectedItem != null) && (((TipoCalculoEnum) this.cboPisTipoCalculo.SelectedValue) == TipoCalculoEnum.Percentual);
            this.txtPisDinheiroDinheiro.Enabled = (this.cboPisTipoCalculo.SelectedItem != null) && (((TipoCalculoEnum) this.cboPisTipoCalculo.SelectedValue) == TipoCalculoEnum.Valor);
        }

        /// <summary>
        /// Does the same as configurarTipoCalculoPis, for the COFINS controls.
        /// </summary>
        private void configurarTipoCalculoCofins()
        {
            this.txtCofinsAliquotaPercentual.Text = string.Empty;
            this.txtCofinsAliquotaDinheiro.Text = string.Empty;
            this.txtCofinsBaseCalculo.Text = string.Empty;
            this.txtCofinsAliquotaPercentual.Enabled = (this.cboCofinsTipoCalculo.SelectedItem != null) && (((TipoCalculoEnum) this.cboCofinsTipoCalculo.SelectedValue) == TipoCalculoEnum.Percentual);
            this.txtCofinsAliquotaDinheiro.Enabled = (this.cboCofinsTipoCalculo.SelectedItem != null) && (((TipoCalculoEnum) this.cboCofinsTipoCalculo.SelectedValue) == TipoCalculoEnum.Valor);
        }

        private void configurarBloqueioPisCst()
        {
            // With no PIS CST selected, nothing on the form changes.
            PisCofinsCstDTO selectedItem = this.cboPisCST.SelectedItem as PisCofinsCstDTO;
            if (selectedItem != null)
            {
                // A CST with BloquearTipoCalculo disables the type combo, so the user is left with
                // whatever type is set next.
                this.cboPisTipoCalculo.Enabled = !selectedItem.BloquearTipoCalculo;
                // A CST without a default type clears the type selection; otherwise its default is
                // selected.
                if (!selectedItem.TipoCalculoPadrao.HasValue)
                {
                    this.cboPisTipoCalculo.SelectedIndex = -1;
                    this.cboPisTipoCalculo.SelectedIndex = -1;
                }
                else
                {
                    this.cboPisTipoCalculo.SelectedValue = selectedItem.TipoCalculoPadrao;
                }
                // Bloqueado disables the base and blanks both base and total, so a later
                // popularPIS reads an empty base.
                if (selectedItem.ObrigatoriedadeInformacoesFiscais == global::EmissorEletronico.Enum.ImposicaoEnum.Bloqueado)
                {
                    this.txtPisBaseCalculo.Enabled = false;
                    this.txtPisBaseCalculo.Text = string.Empty;
                    this.txtPisValorTotal.Text = string.Empty;
                }
                else
                {
                    this.txtPisBaseCalculo.Enabled = true;
                }
            }
        }

        /// <summary>
        /// Mirrors configurarBloqueioPisCst, for the COFINS CST and its controls.
        /// </summary>
        private void configurarBloqueioCofinsCst()
        {
            PisCofinsCstDTO selectedItem = this.cboCofinsCST.SelectedItem as PisCofinsCstDTO;
            if (selectedItem != null)
            {
                this.cboCofinsTipoCalculo.Enabled = !selectedItem.BloquearTipoCalculo;
                if (!selectedItem.TipoCalculoPadrao.HasValue)
                {
                    this.cboCofinsTipoCalculo.SelectedIndex = -1;
                    this.cboCofinsTipoCalculo.SelectedIndex = -1;
                }
                else
                {
                    this.cboCofinsTipoCalculo.SelectedValue = selectedItem.TipoCalculoPadrao;
                }
                if (selectedItem.ObrigatoriedadeInformacoesFiscais == global::EmissorEletronico.Enum.ImposicaoEnum.Bloqueado)
                {
                    this.txtCofinsBaseCalculo.Enabled = false;
                    this.txtCofinsBaseCalculo.Text = string.Empty;
                    this.txtCofinsValorTotal.Text = string.Empty;
                }
                else
                {
                    this.txtCofinsBaseCalculo.Enabled = true;
                }
            }
        }
    }
}
