/*
 * Holds one sale: amounts per payment type, the list of sold items, customer data, TEF receipt
 * texts and ECF data. The constructor sets TipoAcrescimo and TipoDesconto to "V" and creates the
 * item list, the four TEF text lists and a DadosECF. Cartoes, ViasCliente and ViasEstabelecimento
 * stay null. Several setters depend on other properties: IsTef reads TipoTef and TextoGerencial,
 * and Endereco reads Cidade, so those must be assigned first. CalcularAcrescimoProdutos combines
 * the fractioned surcharge, the service fee and the discounts into one net amount, then stores it
 * as either ValorAcrescimo or ValorDesconto.
 */
using System;
using ClassesMisterChefNet;
using System.Collections.Generic;
using ClassesMisterChefNet.Configuracoes;

using UteisExtensions;


namespace Model
{
    /// <summary>
    /// Classe que representa as vendas/abertura de caixa e fechamento de caixa/
    /// Aqui e guardado todas as informações referente aos produtos vendidos,
    /// como os padrões de NSU que transaciona as mais diversas funcionalidades do sistema.
    /// </summary>
    [Serializable]
    public class Venda
    {
        public Venda()
        {
            TipoAcrescimo = "V";
            TipoDesconto = "V";
            Produtos = new List<ProdutoVenda>();
            TextoTefCliente = new List<string>();
            TextoTefClienteResumida = new List<string>();
            TextoTefEstabelecimento = new List<string>();
            TextoTefPadrao = new List<string>();
            DadosEcf = new DadosECF();
        }

        public int Nsu { get; set; }
        public decimal Dinheiro { get; set; }
        public decimal Cheque { get; set; }
        public decimal Cartao { get; set; }
        public decimal Ticket { get; set; }
        public decimal ContraVale { get; set; }
        public decimal Assinada { get; set; }
        public decimal Cortesia { get; set; }
        public decimal Sinal { get; set; }
        public string Cidade { get; set; }
        public string Tela { get; set; }
        public int Mesa { get; set; }
        public decimal ContraVeleRetorno { get; set; }

        public int NumeroInicio { get; set; }

        public int NumeroFinal { get; set; }

        public bool IsPorSerial { get; set; }

        public decimal ValorConsumacao { get; set; }

        public decimal ValorTaxaEntrega { get; set; }

        public decimal ValorSubtotalConta { get; set; }

        public List<ProdutoVenda> Produtos { get; set; }

        public decimal ValorDesconto { get; set; }

        public decimal ValorAcrescimo { get; set; }

        public bool IsAcrescimo { get; set; }

        /// <summary>
        /// Texto referente a comprovação do TEF
        /// </summary>
        private string _textoGerencial, _textoPromocional;

        public string TextoGerencial
        {
            get { return _textoGerencial; }
            set
            {
                // Rewrites the markup tags: <Ge> becomes <e><n>, </Ge> becomes </e></n>, and <Gn>
                // and </Gn> are removed. For example, "<Gn>A</Gn><Ge>B</Ge>" is stored as
                // "A<e><n>B</e></n>". Assigning null throws NullReferenceException.
                _textoGerencial = value.Replace("<Ge>", "<e><n>").Replace("</Ge>", "</e></n>").Replace("<Gn>", "").Replace("</Gn>", "");
            }
        }

        public string TextoPromocional
        {
            get { return _textoPromocional; }
            set
            {
                // Applies the same tag rewriting as TextoGerencial.
                _textoPromocional = value.Replace("<Ge>", "<e><n>").Replace("</Ge>", "</e></n>").Replace("<Gn>", "").Replace("</Gn>", "");
            }
        }

        public List<string> TextoTefPadrao { get; set; }

        public List<string> TextoTefClienteResumida { get; set; }

        public List<string> TextoTefCliente { get; set; }

        public List<string> TextoTefEstabelecimento { get; set; }

        public string TipoTef { get; set; }

        public string TipoDesconto { get; set; }

        public string TipoAcrescimo { get; set; }

        public string Cancelado { get; set; }

        public decimal CancelamentoAcrescimo { get; set; }

        public string OrdemAplicacao { get; set; }

        public string CodigoCliente { get; set; }

        public string ChaveNfe { get; set; }

        public string DataCaixa { get; set; }

        public string Periodo { get; set; }
        private string _numSerieNF;
        public string NumSerieNF
        {
            get
            {
                return _numSerieNF;
            }
            set
            {
                _numSerieNF = value;
                if (!string.IsNullOrEmpty(_numSerieNF))
                {
                    // Keeps at most the first two characters, with the limit bounded by the
                    // trimmed length but applied to the untrimmed text. So "123" becomes "12", "A
                    // " becomes "A", and " 5" becomes " ".
                    _numSerieNF = _numSerieNF.Substring(0, Math.Min(2, _numSerieNF.Trim().Length));
                }
            }
        }
        public string NumCupom { get; set; }

        public string NaturezaOperacao { get; set; }

        public string InformacaoComplementar { get; set; }


        private bool _isTef;
        /// <summary>
        /// Informa se a aplicação foi paga com TEF ( cartão de crédito, débito, etc )
        /// </summary>
        public bool IsTef
        {
            get { return _isTef; }
            set
            {
                _isTef = value;
                // Setting this to true rebuilds the TEF lists from TextoGerencial, so
                // TextoGerencial and TipoTef must be set beforehand; a null TipoTef throws at
                // ToUpper. Setting it to false only clears the flag and leaves the lists as they
                // are.
                if (_isTef)
                {
                    // This list is kept as it is only when TipoTef is SITEF in any letter case;
                    // for every other type it is replaced below.
                    this.TextoTefPadrao = Uteis.GetTextoTef("029", this.TextoGerencial);
                    if (this.TipoTef.ToUpper() != "SITEF")
                    {
                        this.TextoTefClienteResumida = Uteis.GetTextoTef("711", this.TextoGerencial);
                        this.TextoTefCliente = Uteis.GetTextoTef("713", this.TextoGerencial);
                        this.TextoTefEstabelecimento = Uteis.GetTextoTef("715", this.TextoGerencial);

                        // When the short client text exists, it replaces the full client text, so
                        // the client part of TextoTefPadrao is the short version.
                        if (this.TextoTefClienteResumida != null)
                            this.TextoTefCliente = this.TextoTefClienteResumida;

                        // TextoTefPadrao becomes the same list object as TextoTefCliente, and
                        // possibly TextoTefClienteResumida too, so the blank lines and
                        // establishment lines added next also show up through those properties.
                        this.TextoTefPadrao = this.TextoTefCliente;
                        // Four single-space lines separate the client text from the establishment
                        // text.
                        this.TextoTefPadrao.Add(" ");
                        this.TextoTefPadrao.Add(" ");
                        this.TextoTefPadrao.Add(" ");
                        this.TextoTefPadrao.Add(" ");
                        this.TextoTefPadrao.AddRange(this.TextoTefEstabelecimento);
                    }
                }
            }
        }

        public string TipoEmissao { get; set; }


        public DadosECF DadosEcf { get; set; }

        public bool IsTefPorDll { get; set; }


        private string _cliente;
        public string Cliente
        {
            set
            {
                // A blank or whitespace-only value is stored as null, and any other value is kept
                // untrimmed. A null value throws at Trim.
                if (String.IsNullOrEmpty(value.Trim()))
                {
                    _cliente = null;
                    return;
                }
                _cliente = value;
            }
            get
            {
                return _cliente;
            }
        }

        private string _cpf;
        public string Cpf
        {
            set
            {
                // Follows the same rule as Cliente: blank becomes null, and null throws at Trim.
                if (String.IsNullOrEmpty(value.Trim()))
                {
                    _cpf = null;
                    return;
                }
                _cpf = value;
            }
            get
            {
                return _cpf;
            }
        }

        private string _endereco;
        public string Endereco
        {
            set
            {
                // A blank value becomes null, then Cidade is appended after " - " when Cidade is
                // not blank. For example, "Rua 1" with "Centro" gives "Rua 1 - Centro", and a
                // blank address with "Centro" gives " - Centro". Cidade must be set first, because
                // a null Cidade throws here.
                if (String.IsNullOrEmpty(value.Trim()))
                {
                    _endereco = null;
                }
                else
                {
                    _endereco = value;
                }
                if (!String.IsNullOrEmpty(this.Cidade.Trim()))
                {
                    _endereco = _endereco + " - " + this.Cidade;
                }
            }
            get{return _endereco;}
        }


        private decimal _valorTotalConta;
        public decimal ValorTotalConta
        {
            get { return _valorTotalConta; }
            set { _valorTotalConta = value; }
        }

        public string DescricaoObsVinculada { get; set; }

        public decimal AcrescimoDesconto { get; set; }

        public string TipoAcrescimoDesconto { get; set; }

        public string NomeSetorVenda { get; set; }

        public decimal TaxaServico { get; set; }

        public decimal AcrescimoFracionado { get; set; }

        public string ConexaoGecfRemoto { get; set; }

        public List<Cartao> Cartoes { get; set; }
        /// <summary>
        /// NSU RELACIONADO COM A PARTE DA IMPRESSÃO DE RECIBO
        /// </summary>
        public string GuidVendaGravar { get; set; }

        public List<string> ViasCliente { get; set; }
        public List<string> ViasEstabelecimento { get; set; }


        /// <summary>
        /// Realiza a soma do produtos fracionados e realiza o valor de acrescimo correspondente
        /// </summary>
        public void CalcularAcrescimoProdutos()
        {
            // Set to "$" on every call, whichever way the result turns out.
            TipoAcrescimoDesconto = "$";

            // TaxaServico is added only when Config_Vendas_GravarServicoComoProduto is false. For
            // example, AcrescimoFracionado 5, TaxaServico 10, AcrescimoDesconto 2 and
            // ValorDesconto 3 give 5 + 10 - 2 - 3 = 10 when the setting is false, and 5 - 2 - 3 =
            // 0 when it is true.
            if (Config.Config_Vendas_GravarServicoComoProduto)
            {
                AcrescimoDesconto = AcrescimoFracionado - AcrescimoDesconto - ValorDesconto;
            }
            else
            {
                AcrescimoDesconto = AcrescimoFracionado + TaxaServico - AcrescimoDesconto - ValorDesconto;
            }


            // Zero counts as a surcharge. A negative net becomes a positive discount: -4 gives
            // ValorDesconto 4, ValorAcrescimo 0 and IsAcrescimo false. Because AcrescimoDesconto
            // and ValorDesconto are overwritten here, calling the method again starts from those
            // new values and gives a different result.
            if (AcrescimoDesconto >= 0)
            {
                ValorAcrescimo = AcrescimoDesconto;
                ValorDesconto = 0;
                IsAcrescimo = true;
            }
            else
            {
                ValorAcrescimo = 0;
                ValorDesconto = AcrescimoDesconto * -1;
                IsAcrescimo = false;
            }
        }
    }
}
