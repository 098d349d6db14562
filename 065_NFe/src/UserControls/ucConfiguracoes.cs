/*
 * Maps four check boxes (stock, cash receipt, payables cancellation, customer credit) to and from
 * a ConfiguracaoDTO. Reading Configuracao builds a fresh DTO from the current check states;
 * assigning it copies the four flags into the boxes. The Habilitar properties clear a box when
 * disabling it, so set Configuracao first if a disabled box must stay unchecked.
 */
using System.Windows.Forms;
using DevExpress.XtraEditors;
using EmissorEletronico.Common;

namespace NFe.UserControls
{
    public partial class ucConfiguracoes : XtraUserControl
    {
        #region properties
        /// <summary>
        /// Clearing on disable makes a later Configuracao read report false for this flag, even if
        /// the loaded configuration had it true.
        /// </summary>
        public bool HabilitarCancelarContasPagar {
            get { return chkCancelarContasPagar.Enabled; }
            set { chkCancelarContasPagar.Enabled = value;
                  if (value == false)
                      chkCancelarContasPagar.Checked = false;       
            }
        }

        public bool HabilitarEfetuarCredito{
            get { return chkEfetuarCredito.Enabled; }
            set { chkEfetuarCredito.Enabled = value;
                  if (value == false)
                      chkEfetuarCredito.Checked = false;
            }
        }

        /// <summary>
        /// Each get returns a new object, so edits to it reach the boxes only when assigned back.
        /// </summary>
        public ConfiguracaoDTO Configuracao { get { return popularConfiguracao(); } 
                                              set { carregarConfiguracao(value); } }
        #endregion properties


        #region Construtor
        public ucConfiguracoes()
        {
            InitializeComponent();           
        }
        #endregion

        #region metodos
        /// <summary>
        /// Null input throws NullReferenceException, and Enabled is ignored, so a disabled box can
        /// be checked here.
        /// </summary>
        void carregarConfiguracao(ConfiguracaoDTO configuracao)
        {
            chkCancelarContasPagar.Checked = configuracao.CancelarContasPagar;
            chkEfetuarCredito.Checked = configuracao.EfetuarCreditoContaCliente;
            chkMovimentarEstoque.Checked = configuracao.MovimentarEstoque;
            chkRealizarRecebimento.Checked = configuracao.RealizarRecebimento;            
        }

        ConfiguracaoDTO popularConfiguracao()
        {
            var c = new ConfiguracaoDTO();
            c.CancelarContasPagar = chkCancelarContasPagar.Checked;
            c.EfetuarCreditoContaCliente = chkEfetuarCredito.Checked;
            c.MovimentarEstoque = chkMovimentarEstoque.Checked;
            c.RealizarRecebimento = chkRealizarRecebimento.Checked;

            return c;
        }
        #endregion
    }
}
