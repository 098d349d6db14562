/*
 * Serializable record of one sold item, carrying its price, tax, promotion, cancellation, CST/CFOP
 * and PIS/COFINS data. Most members are plain properties. The logic sits in the Imposto and
 * Desconto setters, which read other properties at the moment of assignment, so the order of
 * assignment matters. PerReducaoBcIcms, Cancelado, TributoOriginal, ImpostoOriginal, Tributo,
 * CstCsosnVenda and CfopVenda should be set before Imposto, and DescontoSocioTorcedor before
 * Desconto. The constructor creates the item's own DadosECF, whose constructor reads Config
 * values. ProdutosFracionados starts out null.
 */
using System;
using System.Collections.Generic;

using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;


namespace Model
{
    /// <summary>
    /// Classe que referencia os produtos vendidos pelo sistema.
    /// Esta classe e a base do sistema, onde sera processada toda a parte fiscal.
    /// </summary>
    [Serializable]
    public class ProdutoVenda
    {
        public int Nsu { get; set; }

        private decimal _preco;
        private decimal _diferencaPrecoFracionado;
        private decimal _imposto;
        private decimal _desconto;

        public decimal Valor { get; set; }

        public long CodigoProduto { get; set; }

        public string NomeProduto { get; set; }

        public string Tributo { get; set; }

        public string ImpostoImprimir { get; set; }

        public decimal Quantidade { get; set; }

        public int ContadorInteiros { get; set; }

        public bool UmTerco { get; set; }

        /// <summary>
        /// The Imposto setter compares this with "S" to treat the item as cancelled.
        /// </summary>
        public string Cancelado { get; set; }

        public bool Tef { get; set; }

        public long CpfSocioTorcedor { get; set; }

        public decimal DescontoSocioTorcedor { get; set; }

        /// <summary>
        /// The Imposto setter restores these two values, instead of the assigned rate, when
        /// Cancelado is "S".
        /// </summary>
        public string TributoOriginal { get; set; }

        public decimal ImpostoOriginal { get; set; }

        public string TextoFiscal { get; set; }

        public string Unidade { get; set; }

        public string CfopVenda { get; set; }

        public string CstCsosnVenda { get; set; }

        public string CstPis { get; set; }

        public string PisTipoCalculo { get; set; }

        public decimal PisValor { get; set; }

        public decimal Pis { get; set; }

        public string TipoItem { get; set; }

        public string CstCofins { get; set; }

        public string CofinsTipoCalculo { get; set; }

        public decimal CofinsValor { get; set; }

        public decimal Cofins { get; set; }

        /// <summary>
        /// This is a percentage, not a fraction; the Imposto setter divides it by 100.
        /// </summary>
        public decimal PerReducaoBcIcms { get; set; }

        public bool IsCsosn { get; set; }

        public decimal BcIcmsStEntrada { get; set; }

        public decimal ValorIcmsStEntrada { get; set; }

        public int CodFornecedorST { get; set; }

        public string NfFornecedorST { get; set; }
        public string SerieNfST { get; set; }

        public decimal Acrescimo { get; set; }

        public decimal QuantidadeCancelada { get; set; }

        public decimal ValorCancelado { get; set; }

        public decimal CancelamentoAcrescimo { get; set; }

        public int CasasDecimalQuantidade { get; set; }

        public int CasasDecimalValor { get; set; }

        public bool TipoEmissao { get; set; }

        public bool IsPromocao { get; set; }
        public decimal PrecoPromocao { get; set; }
        public bool PromocaoHabilitada { get; set; }
        public DateTime PromoDataInicio { get; set; }
        public DateTime PromoDataFim { get; set; }
        public TimeSpan PromoHoraInicio { get; set; }
        public TimeSpan PromoHoraFim { get; set; }
        public bool PromoPercentual { get; set; }
        public decimal MaiorPreco { get; set; }

        public decimal DiferencaPreco { get; set; }



       
       
        public decimal Preco
        {
            set
            {
                
                _preco = value;
            }
            get
            {
                
                return _preco;
            }
               
        }

        public decimal DiferencaoPrecoFracionado
        {
            set
            {
                _diferencaPrecoFracionado = value;
            }
            get
            {
                return _diferencaPrecoFracionado;
            }
               
        }

        public decimal Imposto
        {
            // Stores the rate reduced by PerReducaoBcIcms percent. For example, assigning 18 with
            // a reduction of 50 stores 18 - 18 * 0.5 = 9. When Cancelado is "S", that result is
            // discarded, and both Tributo and the rate are restored from TributoOriginal and
            // ImpostoOriginal.
            set
            {
                _imposto = value;
                _imposto -= _imposto * (PerReducaoBcIcms/100);
                if (Cancelado == "S")
                {
                    Tributo = TributoOriginal;
                    _imposto = ImpostoOriginal;
                }
                // A zero rate prints as a doubled letter taken from Tributo (I, F or N, in either
                // case). Any other Tributo leaves ImpostoImprimir unchanged, and a null Tributo
                // throws NullReferenceException here.
                if (_imposto == 0)
                {
                    switch (Tributo.ToUpper())
                    {
                        case "I":
                            ImpostoImprimir = "II";
                            break;
                        case "F":
                            ImpostoImprimir = "FF";
                            break;
                        case "N":
                            ImpostoImprimir = "NN";
                            break;
                    }
                }
                else
                {
                    // A non-zero rate prints as decimal text in the current culture, so the
                    // decimal separator may be a comma.
                    ImpostoImprimir = _imposto + "";
                }

                // CST and CFOP are derived from Tributo only when they are empty, so values that
                // were already assigned are kept. Deriving the CST also sets IsCsosn to false.
                if (String.IsNullOrEmpty(CstCsosnVenda))
                {
                    CstCsosnVenda = ClasseFuncoesGerais.CSTItem(Tributo);
                    IsCsosn = false;
                }
                if (String.IsNullOrEmpty(CfopVenda))
                {
                    CfopVenda = ClasseFuncoesGerais.CFOPItem(Tributo, "");
                }

            }
            get
            {
                return _imposto;
            }
                
        }

        public decimal Desconto
        {
            // Stores the assigned value plus DescontoSocioTorcedor as it stands at that moment;
            // for example, assigning 2 with 1.5 stores 3.5. A later change to
            // DescontoSocioTorcedor does not update the stored value, and reading the value and
            // assigning it back adds the amount again.
            set
            {
                _desconto = value;
                _desconto += DescontoSocioTorcedor;
            }
            get { return _desconto; }
        }

        public bool IsServico { get; set; }

        public bool IsDiferencaConsumacao { get; set; }

        public bool IsEntrega { get; set; }

        public DadosECF DadosEcf { get; set; }

        /// <summary>
        /// Not created by the constructor, so it stays null until a caller assigns a list.
        /// </summary>
        public List<ProdutoVenda> ProdutosFracionados { get; set; }

        public ProdutoVenda()
        {
            // Each item gets its own DadosECF, filled from Config by that class's constructor.
            DadosEcf = new DadosECF();
        }
    }
}
