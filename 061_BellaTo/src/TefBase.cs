/*
 * Holds the state shared by one TEF card-payment flow: the card brands loaded from a DataTable,
 * the chosen TEF type, the progress form, the owner and calculator forms, and the payments
 * gathered so far. The constructor stores the TEF type before converting the brand rows, because
 * that conversion picks its column layout from the type. The two list builders then return
 * code-to-description dictionaries of debit and credit choices for the same type, one for paying
 * and one for cancelling.
 */
namespace BellaTo {
    using System;
    using System.Collections.Generic;
    using System.Data;
    using System.Windows.Forms;
    using RenroNex.Extensions;
    using global::BellaTo.Enumerator;
    using global::BellaTo.UI;

    public class TefBase {
        public List<BandeiraCartao> BandeirasCartao { get; set; }

        public frmProgressoOperacao FrmProgresso { get; set; }

        public Form Owner { get; set; }
        public int ValorProgresso { get; set; }
        public TipoTefEnum TipoTef { get; set; }
        public List<PagamentoTefDll> ListaPagamentoTef { get; set; }
        public PagamentoTefDll PagamentoTef { get; set; }

        public string RetornoTelaOpcoes { get; set; }

        public Form FrmCalculadora { get; set; }

        public TefBase(DataTable dt, TipoTefEnum tipotef, Form frmCalculadora) {
            ValorProgresso = 1;
            FrmProgresso = new frmProgressoOperacao();
            TipoTef = tipotef;
            // Must run after TipoTef is set, since ConverterBandeirasCartao reads it to choose
            // between the Sitef and the other column layout.
            this.ConverterBandeirasCartao(dt);

            ListaPagamentoTef = new List<PagamentoTefDll>();

            PagamentoTef = new PagamentoTefDll();

            FrmCalculadora = frmCalculadora;
        }

        /// <summary>
        /// Rebuilds BandeirasCartao from scratch on each call. A missing column makes the row
        /// indexer throw, and Convert.ToInt16 throws on a DBNull Tipo.
        /// </summary>
        private void ConverterBandeirasCartao(DataTable dt) {
            BandeirasCartao = new List<BandeiraCartao>();
            BandeiraCartao bandeiracartao;

            foreach (DataRow row in dt.Rows) {
                bandeiracartao = new BandeiraCartao();
                if (TipoTef == TipoTefEnum.Sitef) {
                    bandeiracartao.CodigoBandeira = row["CodigoBandeira"].ToString();
                    bandeiracartao.Descricao = row["Descricao"].ToString();
                    // Sitef brands are tagged Tef 1 and keep the row's own Tipo value.
                    bandeiracartao.Tef = 1;
                    bandeiracartao.Tipo = Convert.ToInt16(row["Tipo"]);
                } else {
                    bandeiracartao.CodigoBandeira = row["COD_BANDEIRA"].ToString();
                    bandeiracartao.Descricao = row["NOME_BANDEIRA"].ToString();
                    bandeiracartao.Tef = 2;
                    bandeiracartao.Tipo = 1;
                    bandeiracartao.COD_AUTRZ = row["COD_AUTRZ"].ToString();
                    bandeiracartao.NOME_AUTRZ = row["NOME_AUTRZ"].ToString();
                }

                BandeirasCartao.Add(bandeiracartao);
            }
        }

        /// <summary>
        /// Maps each payment form's ambient value, as a string, to its description. For a type that
        /// is neither Sitef nor Auttar, the dictionary comes back empty.
        /// </summary>
        public Dictionary<string, string> PreencheListaFormaPagamento() {
            var listaFormaPagamento = new Dictionary<string, string>();

            if (TipoTef == TipoTefEnum.Sitef) {
                listaFormaPagamento.Add(FormaPagamentoEnum.CartaoDebitoSitef.GetEnumAmbientValue<string>(), FormaPagamentoEnum.CartaoDebitoSitef.GetEnumDescription());
                listaFormaPagamento.Add(FormaPagamentoEnum.CartaoCreditoSitef.GetEnumAmbientValue<string>(), FormaPagamentoEnum.CartaoCreditoSitef.GetEnumDescription());
            } else if (TipoTef == TipoTefEnum.Auttar) {
                listaFormaPagamento.Add(FormaPagamentoEnum.CartaoDebitoAuttar.GetEnumAmbientValue<string>(), FormaPagamentoEnum.CartaoDebitoAuttar.GetEnumDescription());
                listaFormaPagamento.Add(FormaPagamentoEnum.CartaoCreditoAuttar.GetEnumAmbientValue<string>(), FormaPagamentoEnum.CartaoCreditoAuttar.GetEnumDescription());
            }

            return listaFormaPagamento;
        }

        public Dictionary<string, string> PreencheListaCancelamento() {
            var listaCancelamento = new Dictionary<string, string>();

            if (TipoTef == TipoTefEnum.Sitef) {
                // The keys are the payment forms' ambient values, the same keys
                // PreencheListaFormaPagamento uses. The text shown is the matching cancel
                // description.
                listaCancelamento.Add(FormaPagamentoEnum.CartaoDebitoSitef.GetEnumAmbientValue<string>(), FormaPagamentoEnum.CancelarDebitoSitef.GetEnumDescription());
                listaCancelamento.Add(FormaPagamentoEnum.CartaoCreditoSitef.GetEnumAmbientValue<string>(), FormaPagamentoEnum.CancelarCreditoSitef.GetEnumDescription());
            } else if (TipoTef == TipoTefEnum.Auttar) {
                listaCancelamento.Add(FormaPagamentoEnum.CartaoDebitoAuttar.GetEnumAmbientValue<string>(), FormaPagamentoEnum.CancelarDebitoAuttar.GetEnumDescription());
                listaCancelamento.Add(FormaPagamentoEnum.CartaoCreditoAuttar.GetEnumAmbientValue<string>(), FormaPagamentoEnum.CancelarCreditoAuttar.GetEnumDescription());
            }

            return listaCancelamento;
        }
    }
}
