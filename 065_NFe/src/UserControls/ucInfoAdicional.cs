using System.Windows.Forms;
using DevExpress.XtraEditors;
using EmissorEletronico.Common;

namespace NFe.UserControls
{
    /// <summary>
    /// Tab "Informações Adicionais" of frmNF: the taxpayer's complementary text and the text for
    /// the tax authority, for the note type chosen (idTipoNota).
    /// </summary>
    public class ucInfoAdicional : XtraUserControl
    {
        private InformacaoAdicionalDTO m_InformacaoAdicional;
        private LabelControl lblComplementares;
        private MemoEdit txtInformacoesComplementares;
        private LabelControl lblFisco;
        private MemoEdit txtInformacoesFisco;

        public ucInfoAdicional()
        {
            InitializeComponent();
        }

        public int idTipoNota { get; set; }

        public InformacaoAdicionalDTO InformacaoAdicional
        {
            get
            {
                if (m_InformacaoAdicional == null)
                    m_InformacaoAdicional = new InformacaoAdicionalDTO();
                m_InformacaoAdicional.InformacoesComplementares = txtInformacoesComplementares.Text;
                m_InformacaoAdicional.InformacoesAdicionaisFisco = txtInformacoesFisco.Text;
                return m_InformacaoAdicional;
            }
            set
            {
                m_InformacaoAdicional = value;
                if (m_InformacaoAdicional != null)
                {
                    txtInformacoesComplementares.Text = m_InformacaoAdicional.InformacoesComplementares;
                    txtInformacoesFisco.Text = m_InformacaoAdicional.InformacoesAdicionaisFisco;
                }
            }
        }

        public void Limpar()
        {
            m_InformacaoAdicional = null;
            txtInformacoesComplementares.Text = string.Empty;
            txtInformacoesFisco.Text = string.Empty;
        }

        private void InitializeComponent()
        {
            lblComplementares = new LabelControl { Text = "Informações Complementares", Location = new System.Drawing.Point(8, 8) };
            txtInformacoesComplementares = new MemoEdit { Name = "txtInformacoesComplementares", Location = new System.Drawing.Point(8, 26), Size = new System.Drawing.Size(760, 80), Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right };
            lblFisco = new LabelControl { Text = "Informações de Interesse do Fisco", Location = new System.Drawing.Point(8, 112) };
            txtInformacoesFisco = new MemoEdit { Name = "txtInformacoesFisco", Location = new System.Drawing.Point(8, 130), Size = new System.Drawing.Size(760, 70), Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right };
            Controls.AddRange(new Control[] { lblComplementares, txtInformacoesComplementares, lblFisco, txtInformacoesFisco });
            Name = "ucInfoAdicional";
            Size = new System.Drawing.Size(786, 211);
        }
    }
}
