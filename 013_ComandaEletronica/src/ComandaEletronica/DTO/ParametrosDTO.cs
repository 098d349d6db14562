/*
 * Holds the store's settings as one object. These are the store code and on/off flags for table
 * delivery, showing fractions on the bill, the service charge, subgroup observations, comanda
 * receipt, applying the default discount to the subtotal only, and pending printing. It also holds
 * the service value and the TEF server and company strings. It only stores values; any behavior
 * the flags switch lives in the code that reads them.
 */
namespace ComandaEletronica.DTO
{
    public class ParametrosDTO
    {
        private int _CodigoLoja;
        private bool _EntregaNaMesa;
        private bool _ExibirFracaoNaConta;
        private bool _CobrarServico;
        private bool _UsarObservacaoSubGrupo;
        /// <summary>
        /// ValorServico is independent of CobrarServico here: setting one does not change the
        /// other. It stays 0 until assigned, so readers get 0 when it was never set.
        /// </summary>
        private decimal _ValorServico;

        /// <summary>
        /// Both TEF settings are strings that start as null. The IP is not parsed or checked here,
        /// so a malformed address only shows up in whatever uses it.
        /// </summary>
        private string _IPServidorTEF;
        private string _CodigoEmpresaTEF;

        /// <summary>
        /// The explicit false initializers match the default for bool, so removing them changes
        /// nothing; these three flags start off either way.
        /// </summary>
        private bool _RecebimentoComanda = false;

        private bool _AplicarDescontoPadraoSomenteSubtotal = false;

        private bool _ImpressaoPendente = false;
        
        public int CodigoLoja
        {
            get
            {
                return _CodigoLoja;
            }
            set
            {
                _CodigoLoja = value;
            }
        }

        public bool EntregaNaMesa
        {
            get
            {
                return _EntregaNaMesa;
            }
            set
            {
                _EntregaNaMesa = value;
            }
        }

        public bool ExibirFracaoNaConta
        {
            get
            {
                return this._ExibirFracaoNaConta;
            }
            set
            {
                this._ExibirFracaoNaConta = value;
            }
        }

        public bool CobrarServico
        {
            get
            {
                return _CobrarServico;
            }
            set
            {
                _CobrarServico = value;
            }
        }

        public bool UsarObservacaoSubGrupo
        {
            get
            {
                return _UsarObservacaoSubGrupo;
            }
            set
            {
                _UsarObservacaoSubGrupo = value;
            }
        }

        public decimal ValorServico
        {
            get
            {
                return _ValorServico;
            }
            set
            {
                _ValorServico = value;
            }
        }

        public string IPServidorTEF
        {
            get
            {
                return _IPServidorTEF;
            }
            set
            {
                _IPServidorTEF = value;
            }
        }

        public string CodigoEmpresaTEF
        {
            get
            {
                return _CodigoEmpresaTEF;
            }
            set
            {
                _CodigoEmpresaTEF = value;
            }
        }

        public bool RecebimentoComanda
        {
            get
            {
                return _RecebimentoComanda;
            }
            set
            {
                _RecebimentoComanda = value;
            }
        }

        public bool AplicarDescontoPadraoSomenteSubtotal
        {
            get
            {
                return _AplicarDescontoPadraoSomenteSubtotal;
            }
            set
            {
                _AplicarDescontoPadraoSomenteSubtotal = value;
            }
        }

        public bool ImpressaoPendente
        {
            get { return _ImpressaoPendente; }
            set { _ImpressaoPendente = value; }
        }
    }
}
