/*
 * Drives the tax section of an invoice item editor. The selected ICMS CST or CSOSN decides which
 * ICMS input boxes are enabled or emptied. The PIS, COFINS and ICMS base boxes are filled from the
 * current item's total or quantity, and the result boxes are refreshed from the tax objects on
 * ItemNFeAtual. All of it is triggered from event handlers, which call the configure, auto-fill
 * and refresh helpers in fixed orders and share ItemNFeAtual, the m_lock flag and the
 * FORMATACAO_VALOR format. Enter keys move focus from field to field and can end in saving the
 * item.
 */
using System;
using System.Windows.Forms;
using RenroNex.Extensions;
using EmissorEletronico.Common.Tributos;
using EmissorEletronico.Enum;
using Enum=EmissorEletronico.Enum;
using RenroNex;
using EmissorEletronico.Common;
using NFe.Util;

namespace NFe
{
    public partial class frmInclusaoAlteracaoProduto : Form
    {
        #region Tributos CST e CSOSN

        /// <summary>
        /// Enables or disables the three normal-regime ICMS boxes from the selected CST's
        /// requirement flags. A box whose flag is Bloqueado is also emptied so no stale value stays
        /// behind. Any other flag value enables the box. With no CST selected, nothing changes.
        /// </summary>
        private void configurarCST()
        {
            var cst = (CstDTO)cboICMSNormalCST.SelectedItem;

            if (cst == null)
                return;

            if (cst.ObrigatoriedadeBaseCalculo == ImposicaoEnum.Bloqueado)
            {
                txtICMSNormalBaseCalculo.Enabled = false;
                txtICMSNormalBaseCalculo.Text = string.Empty;
            }
            else
                txtICMSNormalBaseCalculo.Enabled = true;

            if (cst.ObrigatoriedadeReducaoBaseCalculo == ImposicaoEnum.Bloqueado)
            {
                txtICMSNormalReducao.Enabled = false;
                txtICMSNormalReducao.Text = string.Empty;
            }
            else
                txtICMSNormalReducao.Enabled = true;

            if (cst.ObrigatoriedadeAliquota == ImposicaoEnum.Bloqueado)
            {
                txtICMSNormalAliquota.Enabled = false;
                txtICMSNormalAliquota.Text = string.Empty;
            }
            else
                txtICMSNormalAliquota.Enabled = true;
            
        }

        /// <summary>
        /// Enables or disables the Simples Nacional rate and credit boxes from the selected CSOSN's
        /// flags, the same way configurarCST does for the CST boxes. It then empties the ICMS
        /// detail boxes when the CSOSN does not use them. Last, it may prefill the rate from the
        /// logged-in store.
        /// </summary>
        private void configurarCSOSN()
        {
            var csosn = (CsosnDTO)cboICMSSimplesCSOSN.SelectedItem;

            if (csosn.ObrigatoriedadeAliquotaCredito == ImposicaoEnum.Bloqueado)
            {
                txtICMSSimplesAliquota.Enabled = false;
                txtICMSSimplesAliquota.Text = string.Empty;
            }
            else
                txtICMSSimplesAliquota.Enabled = true;


            if (csosn.ObrigatoriedadeCreditoICMS == ImposicaoEnum.Bloqueado)
            {
                txtICMSSimplesCredito.Enabled = false;
                txtICMSSimplesCredito.Text = string.Empty;
            }
            else
                txtICMSSimplesCredito.Enabled = true;

            // These boxes are only emptied here, not disabled. The credit box is cleared even when
            // its own flag left it enabled.
            if (!csosn.HabilitaDadosICMS)
            {
                txtICMSSimplesBaseCalculoICMS.Text = string.Empty;
                txtICMSSimplesReducaoBaseCalculo.Text = string.Empty;
                txtICMSSimplesBaseCalculoFinal.Text = string.Empty;
                txtICMSSimplesAliquotaICMS.Text = string.Empty;
                txtICMSSimplesValorTotalICMS.Text = string.Empty;
                txtICMSSimplesCredito.Text = string.Empty;
            }

            // This step runs after the blocking steps, so the store's Simples Nacional credit rate
            // overwrites whatever the rate box held. It applies only when the CSOSN asks for the
            // store default and the regime is SimplesNacional or SimplesNacionalExcesso.
            if (csosn.PadraoAliquotaCreditoLoja &&
                (Regime == RegimeEnum.SimplesNacional || Regime == RegimeEnum.SimplesNacionalExcesso))
            {
                txtICMSSimplesAliquota.Text = SessionMisterChef.LojaLogada.AliquotaCreditoSimplesNacional.ToString(FORMATACAO_VALOR);
            }

        }
        #endregion

        #region Métodos de cálculos
        /// <summary>
        /// Preencher apenas. Não permitir edição pois pode ser cst diferente do 00 dependendo da aliquota
        /// </summary>
        private void preenchimentoAutomaticoBaseCalculoCST()
        {
            var cst = (CstDTO)cboICMSNormalCST.SelectedItem;

            if (cst == null)
                return;

            // Sempre always fills the base. ComAliquotaPreenchida fills it only when either the
            // normal or the Simples ICMS rate parses above zero. For example, with rates "0" and
            // empty, nothing is written. When it fills, both regimes' base boxes receive the item
            // total, whichever regime is active.
            if (cst.CalculoAutomatico == CalculoAutomaticoEnum.Sempre || (cst.CalculoAutomatico == CalculoAutomaticoEnum.ComAliquotaPreenchida && (txtICMSNormalAliquota.Text.ToDecimal() > 0 || txtICMSSimplesAliquotaICMS.Text.ToDecimal() > 0)))
            {
                txtICMSNormalBaseCalculo.Text = ItemNFeAtual.ValorTotal.ToString(FORMATACAO_VALOR);
                txtICMSSimplesBaseCalculoICMS.Text = ItemNFeAtual.ValorTotal.ToString(FORMATACAO_VALOR);
            }
        }
        /// <summary>
        /// Preencher apenas. Não permitir edição pois o sistema usa default a base igual ao valor total.
        /// </summary>
        private void preenchimentoAutomaticoBaseCalculoPIS()
        {
            // Uses the item's current total and quantity as the candidate bases.
            preenchimentoAutomaticoBaseCalculoPIS(ItemNFeAtual.ValorTotal, ItemNFeAtual.Quantidade);
        }

        /// <summary>
        /// Preencher apenas. Não permitir edição pois o sistema usa default a base igual ao valor total.
        /// </summary>
        private void preenchimentoAutomaticoBaseCalculoPIS(decimal valorTotal, decimal quantidade)
        {
            // Returns at once while m_lock is set, for example while the COFINS auto-fill holds
            // it. The finally block below clears m_lock on every exit from the try, including the
            // early return on a missing selection.
            if (m_lock)
                return;

            try
            {
                var cst = (PisCofinsCstDTO)cboPisCST.SelectedItem;

                if (cst == null || cboPisTipoCalculo.SelectedItem == null)
                    return;


                // The cast is only reached after the null check above, because SelectedValue is
                // unboxed straight to TipoCalculoEnum.
                var tipoCalculo = (TipoCalculoEnum)cboPisTipoCalculo.SelectedValue;

                // In Percentual mode the base is the money total. In Valor mode the base is the
                // quantity. For example, with total 150 and quantity 3, Percentual writes 150 and
                // Valor writes 3, both formatted with FORMATACAO_VALOR.
                if (cst.CalculoAutomatico == CalculoAutomaticoEnum.Sempre || (cst.CalculoAutomatico == CalculoAutomaticoEnum.ComAliquotaPreenchida && ((tipoCalculo == TipoCalculoEnum.Percentual&& txtPisAliquotaPercentual.Text.ToDecimal() > 0) || (tipoCalculo == TipoCalculoEnum.Valor && txtPisDinheiroDinheiro.Text.ToDecimal() > 0))))
                {
                    if (tipoCalculo == TipoCalculoEnum.Percentual)
                        txtPisBaseCalculo.Text = valorTotal.ToString(FORMATACAO_VALOR);
                    else
                        txtPisBaseCalculo.Text = quantidade.ToString(FORMATACAO_VALOR);
                }
            }
            finally
            {
                m_lock = false;
            }
        }

        /// <summary>
        /// Preencher apenas. Não permitir edição pois o sistema usa default a base igual ao valor total.
        /// </summary>
        private void preenchimentoAutomaticoBaseCalculoCOFINS()
        {
            preenchimentoAutomaticoBaseCalculoCOFINS(ItemNFeAtual.ValorTotal, ItemNFeAtual.Quantidade);
        }

        /// <summary>
        /// Preencher apenas. Não permitir edição pois o sistema usa default a base igual ao valor total.
        /// </summary>
        private void preenchimentoAutomaticoBaseCalculoCOFINS(decimal valorTotal, decimal quantidade)
        {
            if (m_lock)
                return;

            try
            {
                // While the flag is set, both this method and the PIS auto-fill return at once if
                // they are re-entered, for example from text-changed handlers fired by the write
                // below. The finally block resets it on every exit.
                m_lock = true;

                var cst = (PisCofinsCstDTO)cboCofinsCST.SelectedItem;

                if (cst == null || cboCofinsTipoCalculo.SelectedItem == null)
                    return;

                var tipoCalculo = (TipoCalculoEnum)cboCofinsTipoCalculo.SelectedValue;

                if (cst.CalculoAutomatico == CalculoAutomaticoEnum.Sempre || (cst.CalculoAutomatico == CalculoAutomaticoEnum.ComAliquotaPreenchida && ((tipoCalculo == TipoCalculoEnum.Percentual && txtCofinsAliquotaPercentual.Text.ToDecimal() > 0) || (tipoCalculo == TipoCalculoEnum.Valor && txtCofinsAliquotaDinheiro.Text.ToDecimal() > 0))))
                {
                    if (tipoCalculo == TipoCalculoEnum.Percentual)
                        txtCofinsBaseCalculo.Text = valorTotal.ToString(FORMATACAO_VALOR);
                    else
                        txtCofinsBaseCalculo.Text = quantidade.ToString(FORMATACAO_VALOR);
                }
            }
            finally
            {
                m_lock = false;
            }
        }

        /// <summary>
        /// Refills the ICMS base only when it is zero or still equals the total shown in
        /// txtValorTotal, meaning the user has not typed a base of their own. PIS and COFINS follow
        /// the same rule. txtValorTotal is updated last because the comparisons need the old total.
        /// Example: the shown total is 100, the base is 100 and the new item total is 120, so the
        /// base becomes 120; a typed base of 80 would be kept.
        /// </summary>
        private void calcularValorTotal()
        {
            if (txtICMSNormalBaseCalculo.Text.ToDecimal() == 0 || txtICMSNormalBaseCalculo.Text.ToDecimal() == txtValorTotal.Text.ToDecimal())
                preenchimentoAutomaticoBaseCalculoCST();

            atualizarValorBasePorValorTotal();

            txtValorTotal.Text = ItemNFeAtual.ValorTotal.ToString(FORMATACAO_VALOR);
        }

        /// <summary>
        /// Applies only to PIS and COFINS in Percentual mode, comparing each base with the total
        /// still shown in txtValorTotal before it is updated.
        /// </summary>
        private void atualizarValorBasePorValorTotal()
        {
            if (cboPisTipoCalculo.SelectedValue != null && (TipoCalculoEnum)cboPisTipoCalculo.SelectedValue == TipoCalculoEnum.Percentual)
                if (txtPisBaseCalculo.Text.ToDecimal() == 0 || txtPisBaseCalculo.Text.ToDecimal() == txtValorTotal.Text.ToDecimal())
                    preenchimentoAutomaticoBaseCalculoPIS();

            if (cboCofinsTipoCalculo.SelectedValue != null && (TipoCalculoEnum)cboCofinsTipoCalculo.SelectedValue == TipoCalculoEnum.Percentual)
                if (txtCofinsBaseCalculo.Text.ToDecimal() == 0 || txtCofinsBaseCalculo.Text.ToDecimal() == txtValorTotal.Text.ToDecimal())
                    preenchimentoAutomaticoBaseCalculoCOFINS();
        }

        /// <summary>
        /// Mirrors atualizarValorBasePorValorTotal for Valor mode, where the base is a quantity. A
        /// base is refilled only when it is zero or equals oldValue. newValue is passed explicitly
        /// as the quantity. Example: old quantity 2, base 2, new quantity 5 gives a base of 5.
        /// </summary>
        private void atualizarValorBasePorQuantidade(decimal oldValue, decimal newValue)
        {
            if (cboPisTipoCalculo.SelectedValue != null && (TipoCalculoEnum)cboPisTipoCalculo.SelectedValue == TipoCalculoEnum.Valor)
                if (txtPisBaseCalculo.Text.ToDecimal() == 0 || txtPisBaseCalculo.Text.ToDecimal() == oldValue)
                    preenchimentoAutomaticoBaseCalculoPIS(ItemNFeAtual.ValorTotal, newValue);

            if (cboCofinsTipoCalculo.SelectedValue != null && (TipoCalculoEnum)cboCofinsTipoCalculo.SelectedValue == TipoCalculoEnum.Valor)
                if (txtCofinsBaseCalculo.Text.ToDecimal() == 0 || txtCofinsBaseCalculo.Text.ToDecimal() == oldValue)
                    preenchimentoAutomaticoBaseCalculoCOFINS(ItemNFeAtual.ValorTotal, newValue);

        }
        #endregion

        #region Calculos
        /// <summary>
        /// No arithmetic happens here: the PIS value already held on the item is copied into its
        /// box. When there is no PIS object, the box is left untouched.
        /// </summary>
        private void calcularTotalValorPis()
        {
            var pis = ItemNFeAtual.PIS;

            if (pis == null)
                return;

            txtPisValorTotal.Text = pis.ValorTotal.ToString(FORMATACAO_VALOR);

        }

        /// <summary>
        /// Same as the PIS version: it copies the item's COFINS total and leaves the box untouched
        /// when there is no COFINS object.
        /// </summary>
        private void calcularTotalValorCofins()
        {
            var cofins = ItemNFeAtual.COFINS;

            if (cofins == null)
                return;

            txtCofinsValorTotal.Text = cofins.ValorTotal.ToString(FORMATACAO_VALOR);

        }

        /// <summary>
        /// The as cast yields null when the item's ICMS belongs to the Simples Nacional regime, so
        /// the normal-regime boxes are then left untouched. The value comes from the DTO; nothing
        /// is computed here.
        /// </summary>
        private void calcularBaseCalculoFinalRegimeNormal()
        {
            var icms = ItemNFeAtual.ICMS as ICMSRegimeNormalDTO;

            if (icms == null)
                return;

            txtICMSNormalBaseCalculoFinal.Text = icms.BaseCalculoFinal.ToStringEmptyIfNullable(FORMATACAO_VALOR);
        }

        private void calcularValorTotalICMSRegimeNormal()
        {
            var icms = ItemNFeAtual.ICMS as ICMSRegimeNormalDTO;

            if (icms == null)
                return;

            txtICMSNormalValorTotal.Text = icms.ValorTotal.ToStringEmptyIfNullable(FORMATACAO_VALOR);
        }

        /// <summary>
        /// The Simples Nacional counterpart: it does nothing when the item's ICMS is a
        /// normal-regime object or is absent.
        /// </summary>
        private void calcularBaseCalculoFinalSimplesNacional()
        {
            var icms = ItemNFeAtual.ICMS as ICMSSimplesNacionalDTO;

            if (icms == null)
                return;

            txtICMSSimplesBaseCalculoFinal.Text = icms.BaseCalculoFinal.ToStringEmptyIfNullable(FORMATACAO_VALOR);
        }

        private void calcularValorTotalICMSSimplesNacional()
        {
            var icms = ItemNFeAtual.ICMS as ICMSSimplesNacionalDTO;

            if (icms == null)
                return;

            txtICMSSimplesValorTotalICMS.Text = icms.ValorTotal.ToStringEmptyIfNullable(FORMATACAO_VALOR);

        }
        #endregion

        #region Events
        /// <summary>
        /// Closes only after the user answers Yes. DialogResult is set to OK only when
        /// ListaItensNFe holds items, so the caller can tell whether anything was added. Otherwise
        /// DialogResult keeps its prior value.
        /// </summary>
        private void fecharTela()
        {
            if (MessageBox.Show(this, Resource.MSG_EncerrarTela, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) == DialogResult.Yes)
            {
                if (ListaItensNFe.Count != 0)
                {
                    DialogResult = DialogResult.OK;
                }

                Close();
            }
        }
        private void btnFim_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            fecharTela();
        }

        /// <summary>
        /// Enter searches by the typed code. F2 calls the same search with an empty string.
        /// </summary>
        private void txtProdutoCodigo_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                pesquisarProduto(txtProdutoCodigo.Text);
            }
            else if (e.KeyCode == Keys.F2)
            {
                pesquisarProduto(string.Empty);
            }
        }
        /// <summary>
        /// Enter in the last COFINS box saves the item.
        /// </summary>
        private void txtCofinsValorTotal_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                gravarItemNFe();
            }
        }
        /// <summary>
        /// Shared text handler. It refreshes totals and bases first, then recomputes PIS and COFINS
        /// with the item's updated value.
        /// </summary>
        private void txtGenerico_TextChanged(object sender, EventArgs e)
        {
            calcularValorTotal();

            //Refaz a contas com o valor atualizado do item
            AtualizarValorTotalItemNFePisCofins();
        }

        private void txtQuantidade_EditValueChanging(object sender, DevExpress.XtraEditors.Controls.ChangingEventArgs e)
        {
            // On the first edit OldValue can be null. The new value then stands in for it, so old
            // and new are equal and a base is refilled only when it is zero or already equals that
            // quantity.
            atualizarValorBasePorQuantidade((e.OldValue ?? e.NewValue).ToString().ToDecimal(), e.NewValue.ToString().ToDecimal());
        }
        private void btnMenuGravar_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            gravarItemNFe();
        }

        private void btnMenuLimpar_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            if (MessageBox.Show(this, Resource.MSG_LimparTela, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) == DialogResult.Yes)
            {
                limparCampos();
            }
        }
        /// <summary>
        /// Order matters: the Simples side is cleared first, then the CST decides which boxes are
        /// enabled, and only then is the base auto-filled.
        /// </summary>
        private void cboICMSNormalCST_SelectedIndexChanged(object sender, EventArgs e)
        {
            limparCSOSN();
            configurarCST();
            preenchimentoAutomaticoBaseCalculoCST();

        }

        /// <summary>
        /// A CSOSN change clears the CST side. Unlike the CST handler, no base auto-fill follows.
        /// </summary>
        private void cboICMSSimplesCSOSN_SelectedIndexChanged(object sender, EventArgs e)
        {
            limparCST();
            configurarCSOSN();
        }

        private void cboPisTipoCalculo_SelectedIndexChanged(object sender, EventArgs e)
        {
            configurarTipoCalculoPis();
        }

        private void cboCofinsTipoCalculo_SelectedIndexChanged(object sender, EventArgs e)
        {
            configurarTipoCalculoCofins();
        }
        /// <summary>
        /// Applies the CST's blocking rules before auto-filling, so the auto-fill checks the rate
        /// boxes after the blocking step has run.
        /// </summary>
        private void cboPisCST_SelectedIndexChanged(object sender, EventArgs e)
        {
            configurarBloqueioPisCst();
            preenchimentoAutomaticoBaseCalculoPIS();
        }

        private void cboCofinsCST_SelectedIndexChanged(object sender, EventArgs e)
        {
            configurarBloqueioCofinsCst();
            preenchimentoAutomaticoBaseCalculoCOFINS();
        }

        /// <summary>
        /// Passing the current quantity as both old and new means a quantity-mode base is refilled
        /// only when it is zero or already equals that quantity. Both update helpers touch PIS and
        /// COFINS, not just COFINS.
        /// </summary>
        private void txtCofinsAliquotaPercentual_TextChanged(object sender, EventArgs e)
        {
            atualizarValorBasePorValorTotal();
            atualizarValorBasePorQuantidade(ItemNFeAtual.Quantidade, ItemNFeAtual.Quantidade);
            calcularTotalValorCofins();
        }
        private void txtCofinsAliquotaDinheiro_TextChanged(object sender, EventArgs e)
        {
            atualizarValorBasePorValorTotal();
            atualizarValorBasePorQuantidade(ItemNFeAtual.Quantidade, ItemNFeAtual.Quantidade);
            calcularTotalValorCofins();
        }

        private void txtCofinsBaseCalculo_TextChanged(object sender, EventArgs e)
        {
            calcularTotalValorCofins();
        }
        /// <summary>
        /// Same sequence as the COFINS rate handlers, ending with the PIS total refresh.
        /// </summary>
        private void txtPisDinheiroDinheiro_TextChanged(object sender, EventArgs e)
        {
            atualizarValorBasePorValorTotal();
            atualizarValorBasePorQuantidade(ItemNFeAtual.Quantidade, ItemNFeAtual.Quantidade);
            calcularTotalValorPis();
        }
        private void txtPisAliquotaPercentual_TextChanged(object sender, EventArgs e)
        {
            atualizarValorBasePorValorTotal();
            atualizarValorBasePorQuantidade(ItemNFeAtual.Quantidade, ItemNFeAtual.Quantidade);
            calcularTotalValorPis();
        }

        private void txtPisBaseCalculo_TextChanged(object sender, EventArgs e)
        {
            calcularTotalValorPis();
        }

        /// <summary>
        /// Each normal-regime ICMS input refreshes the final base and the tax value shown from the
        /// item's ICMS object.
        /// </summary>
        private void txtICMSNormalBaseCalculo_TextChanged(object sender, EventArgs e)
        {
            calcularBaseCalculoFinalRegimeNormal();
            calcularValorTotalICMSRegimeNormal();
        }

        private void txtICMSNormalReducao_TextChanged(object sender, EventArgs e)
        {
            calcularBaseCalculoFinalRegimeNormal();
            calcularValorTotalICMSRegimeNormal();
        }

        private void txtICMSNormalAliquota_TextChanged(object sender, EventArgs e)
        {
            calcularBaseCalculoFinalRegimeNormal();
            calcularValorTotalICMSRegimeNormal();

            // If the base is still zero once a rate is typed, auto-fill runs again. This lets a
            // CST marked ComAliquotaPreenchida fill its base as soon as a rate above zero appears.
            if (txtICMSNormalBaseCalculo.Text.ToDecimal() == 0)
                preenchimentoAutomaticoBaseCalculoCST();
        }

        /// <summary>
        /// The Simples Nacional inputs refresh their final base and value the same way as the
        /// normal-regime ones.
        /// </summary>
        private void txtICMSSimplesBaseCalculoICMS_TextChanged(object sender, EventArgs e)
        {
            calcularBaseCalculoFinalSimplesNacional();
            calcularValorTotalICMSSimplesNacional();
        }

        private void txtICMSSimplesReducaoBaseCalculo_TextChanged(object sender, EventArgs e)
        {
            calcularBaseCalculoFinalSimplesNacional();
            calcularValorTotalICMSSimplesNacional();
        }

        private void txtICMSSimplesAliquotaICMS_TextChanged(object sender, EventArgs e)
        {
            calcularBaseCalculoFinalSimplesNacional();
            calcularValorTotalICMSSimplesNacional();
        }

        /// <summary>
        /// Runs the fractional-sale check when focus leaves the quantity box, then recomputes PIS
        /// and COFINS for the item.
        /// </summary>
        private void txtQuantidade_Leave(object sender, EventArgs e)
        {
            validaVendaFracionada();

            //Refaz a contas com o valor atualizado do item
            AtualizarValorTotalItemNFePisCofins();
        }

        private void btnProdutos_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            SessionMisterChef.TelasRetaguarda.AbrirCadastroProdutos();
        }
        #endregion

        private void cboProdutoCFOP_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                cboProdutoTributo.Focus();
            }
        }

        private void cboProdutoTributo_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                txtQuantidade.Focus();
            }
        }

        /// <summary>
        /// Enter skips the base box when the CST has disabled it and jumps straight to the PIS CST.
        /// </summary>
        private void cboICMSNormalCST_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                if (!txtICMSNormalBaseCalculo.Enabled)
                {
                    cboPisCST.Focus();
                }
                else
                {
                    txtICMSNormalBaseCalculo.Focus();
                }
            }
        }

        private void cboICMSSimplesCSOSN_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                if (!txtICMSSimplesBaseCalculoICMS.Enabled)
                    cboPisCST.Focus();
                else
                    txtICMSSimplesBaseCalculoICMS.Focus();
            }
        }

        /// <summary>
        /// Enter goes to the first enabled PIS rate box, percentage before amount. When neither is
        /// enabled, it moves on to the COFINS CST.
        /// </summary>
        private void cboPisCST_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                if (txtPisAliquotaPercentual.Enabled)
                    txtPisAliquotaPercentual.Focus();
                else if (txtPisDinheiroDinheiro.Enabled)
                    txtPisDinheiroDinheiro.Focus();
                else
                    cboCofinsCST.Focus();
            }
        }

        /// <summary>
        /// When neither COFINS rate box is enabled, there is nothing left to fill, so Enter saves
        /// through the menu handler. That handler ignores its arguments, so null is passed for
        /// both.
        /// </summary>
        private void cboCofinsCST_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode != Keys.Return)
                return;

            if (txtCofinsAliquotaPercentual.Enabled)
                txtCofinsAliquotaPercentual.Focus();
            else if (txtCofinsAliquotaDinheiro.Enabled)
                txtCofinsAliquotaDinheiro.Focus();
            else
                this.btnMenuGravar_ItemClick(null, null);
        }

        /// <summary>
        /// Enter always moves to the percentage box, whatever calculation type is selected.
        /// </summary>
        private void cboCofinsTipoCalculo_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                txtCofinsAliquotaPercentual.Focus();
            }
        }

        /// <summary>
        /// Disposes the designer components container when disposing is true, then lets the base
        /// form release its own resources.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
    }

}
