/*
 * Mutable product record whose private fields are each exposed through a pass-through property,
 * with no validation or conversion. Prices, tax and credits use decimal, and codes and counts use
 * int. Several yes/no attributes are held as strings, while the add-on settings are booleans. With
 * no initialisers, strings start null, numbers zero and booleans false, so code reading a fresh
 * instance must expect null strings.
 */
using System;

namespace ComandaEletronica.DTO
{
    public class ProdutosDTO
    {
        private String codigoProduto;
		private String nomeProduto;
		/// <summary>
		/// Decimal stores the price in base ten, so amounts like 0.10 stay exact when summed,
		/// unlike double.
		/// </summary>
		private Decimal precoVenda;
		private int codigoSubGrupo;
        private String subgrupo;
		private Decimal imposto;
		private String tributo;
		/// <summary>
		/// Like the other string flags in this class, this field accepts any text, so checks depend
		/// on the exact strings callers store.
		/// </summary>
		private String cobrarServico;
		private String cobrarConsumacao;
		/// <summary>
		/// Whole-unit stock count: an int cannot hold fractions, even though
		/// permitirVendaFracionada is a separate setting.
		/// </summary>
		private int quantidadeEstoque;
		private String produtoComposto;
		private String processado; 
		private String estoqueOnLine;
		private Decimal creditos;
		private String textoBotaoPocket;
		private String permitirVendaFracionada;
        /// <summary>
        /// The add-on settings from here down are true booleans, unlike the string flags above.
        /// </summary>
        private Boolean exibeAdicional;
        private Boolean exibeAdicionalemCascata;
        private Boolean umAdicional;
        private Boolean naoVenderAdicional;
        /// <summary>
        /// Both limits default to zero, and the setters accept any int, including negatives or a
        /// minimum above the maximum.
        /// </summary>
        private int quantidadeMaximaAdicionais;
        private int quantidadeMinimaAdicionais;
        private Boolean exibirComoAdicional;
        private String localImpressao;
        /// <summary>
        /// Each property returns or replaces its backing field directly; reading one before
        /// assignment yields the field default.
        /// </summary>
        public string CodigoProduto
        {
            get { return codigoProduto; }
            set { codigoProduto = value; }
        }

        public string NomeProduto
        {
            get { return nomeProduto; }
            set { nomeProduto = value; }
        }

        public decimal PrecoVenda
        {
            get { return precoVenda; }
            set { precoVenda = value; }
        }

        public int CodigoSubGrupo
        {
            get { return codigoSubGrupo; }
            set { codigoSubGrupo = value; }
        }
        public string Subgrupo
        {
            get { return subgrupo; }
            set { subgrupo = value; }
        }

        public decimal Imposto
        {
            get { return imposto; }
            set { imposto = value; }
        }

        public string Tributo
        {
            get { return tributo; }
            set { tributo = value; }
        }
        public string CobrarServico
        {
            get { return cobrarServico; }
            set { cobrarServico = value; }
        }

        public string CobrarConsumacao
        {
            get { return cobrarConsumacao; }
            set { cobrarConsumacao = value; }
        }

        public int QuantidadeEstoque
        {
            get { return quantidadeEstoque; }
            set { quantidadeEstoque = value; }
        }

        public string ProdutoComposto
        {
            get { return produtoComposto; }
            set { produtoComposto = value; }
        }
        public string Processado
        {
            get { return processado; }
            set { processado = value; }
        }

        public string EstoqueOnLine
        {
            get { return estoqueOnLine; }
            set { estoqueOnLine = value; }
        }
        public decimal Creditos
        {
            get { return creditos; }
            set { creditos = value; }
        }

        public string TextoBotaoPocket
        {
            get { return textoBotaoPocket; }
            set { textoBotaoPocket = value; }
        }

        public string PermitirVendaFracionada
        {
            get { return permitirVendaFracionada; }
            set { permitirVendaFracionada = value; }
        }

        /// <summary>
        /// These expression-bodied accessors behave the same as the block-bodied ones above.
        /// </summary>
        public bool ExibeAdicional { get => exibeAdicional; set => exibeAdicional = value; }
        public bool ExibeAdicionalemCascata { get => exibeAdicionalemCascata; set => exibeAdicionalemCascata = value; }
        public bool UmAdicional { get => umAdicional; set => umAdicional = value; }
        public bool NaoVenderAdicional { get => naoVenderAdicional; set => naoVenderAdicional = value; }
        public int QuantidadeMaximaAdicionais { get => quantidadeMaximaAdicionais; set => quantidadeMaximaAdicionais = value; }
        public int QuantidadeMinimaAdicionais { get => quantidadeMinimaAdicionais; set => quantidadeMinimaAdicionais = value; }
        public bool ExibirComoAdicional { get => exibirComoAdicional; set => exibirComoAdicional = value; }
        public string LocalImpressao { get => localImpressao; set => localImpressao = value; }
    }
}
