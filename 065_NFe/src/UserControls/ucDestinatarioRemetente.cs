using System;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using NFe.Enum;
using NFe.Util;

namespace NFe.UserControls
{
    /// <summary>
    /// Tab "Destinatário/Remetente" of frmNF: the recipient is picked from the clients
    /// (frmConsultaSelecaoDestinatario) or from the host's supplier list, and shown here.
    /// </summary>
    public class ucDestinatarioRemetente : XtraUserControl
    {
        private DestinatarioRemetenteCompletoDTO m_DestinatarioRemetente;
        private LabelControl lblCpfCnpj;
        private TextEdit txtCpfCnpj;
        private LabelControl lblRazaoSocial;
        private TextEdit txtRazaoSocial;
        private LabelControl lblInscricaoEstadual;
        private TextEdit txtInscricaoEstadual;
        private SimpleButton btnCliente;
        private SimpleButton btnFornecedor;

        public ucDestinatarioRemetente()
        {
            InitializeComponent();
        }

        public DestinatarioRemetenteCompletoDTO DestinatarioRemetente
        {
            get
            {
                if (m_DestinatarioRemetente == null)
                    m_DestinatarioRemetente = new DestinatarioRemetenteCompletoDTO { Endereco = new EnderecoDTO() };
                m_DestinatarioRemetente.CpfCnpj = txtCpfCnpj.Text;
                m_DestinatarioRemetente.RazaoSocial = txtRazaoSocial.Text;
                m_DestinatarioRemetente.InscricaoEstadual = txtInscricaoEstadual.Text;
                return m_DestinatarioRemetente;
            }
            set
            {
                m_DestinatarioRemetente = value;
                if (m_DestinatarioRemetente != null)
                {
                    txtCpfCnpj.Text = m_DestinatarioRemetente.CpfCnpj;
                    txtRazaoSocial.Text = m_DestinatarioRemetente.RazaoSocial;
                    txtInscricaoEstadual.Text = m_DestinatarioRemetente.InscricaoEstadual;
                }
            }
        }

        public void Limpar()
        {
            DestinatarioRemetente = new DestinatarioRemetenteCompletoDTO { Endereco = new EnderecoDTO() };
            txtCpfCnpj.Text = string.Empty;
            txtRazaoSocial.Text = string.Empty;
            txtInscricaoEstadual.Text = string.Empty;
        }

        private void selecionarCliente()
        {
            using (frmConsultaSelecaoDestinatario frm = new frmConsultaSelecaoDestinatario(CriterioPesquisaDestinatarioEnum.Nome, txtRazaoSocial.Text))
            {
                if (frm.ShowDialog(this) != DialogResult.OK)
                    return;
                ClienteDTO cliente = frm.ClienteSelecionado;
                DestinatarioRemetente = new DestinatarioRemetenteCompletoDTO
                {
                    Codigo = cliente.Codigo,
                    CpfCnpj = cliente.TipoCliente == TipoClienteEnum.PessoaJuridica ? cliente.Cnpj : cliente.Cpf,
                    RazaoSocial = cliente.Nome,
                    InscricaoEstadual = cliente.InscricaoEstadual,
                    IndicadorInscricaoEstadualDestinatario = cliente.IndicadorInscricaoEstadualDestinatario,
                    Endereco = cliente.Endereco,
                    Loja = cliente.Loja.ToString(),
                    TipoDestinatario = cliente.TipoDestinatario
                };
            }
        }

        private void selecionarFornecedor()
        {
            FornecedorDTO fornecedor = SessionMisterChef.TelasRetaguarda.AbrirListaFornecedores();
            if (fornecedor == null)
                return;
            DestinatarioRemetente = new DestinatarioRemetenteCompletoDTO
            {
                Codigo = fornecedor.Codigo,
                CpfCnpj = fornecedor.Cnpj,
                RazaoSocial = fornecedor.Nome,
                InscricaoEstadual = fornecedor.InscricaoEstadual,
                Endereco = new EnderecoDTO { UFNumeroIBGE = fornecedor.IBGEEstado },
                TipoDestinatario = TipoDestinatarioEnum.Fornecedor
            };
        }

        private void InitializeComponent()
        {
            lblCpfCnpj = new LabelControl { Text = "CPF/CNPJ", Location = new System.Drawing.Point(8, 10) };
            txtCpfCnpj = new TextEdit { Name = "txtCpfCnpj", Location = new System.Drawing.Point(110, 8), Size = new System.Drawing.Size(160, 20) };
            lblRazaoSocial = new LabelControl { Text = "Razão Social", Location = new System.Drawing.Point(8, 38) };
            txtRazaoSocial = new TextEdit { Name = "txtRazaoSocial", Location = new System.Drawing.Point(110, 36), Size = new System.Drawing.Size(400, 20) };
            lblInscricaoEstadual = new LabelControl { Text = "Inscrição Estadual", Location = new System.Drawing.Point(8, 66) };
            txtInscricaoEstadual = new TextEdit { Name = "txtInscricaoEstadual", Location = new System.Drawing.Point(110, 64), Size = new System.Drawing.Size(160, 20) };
            btnCliente = new SimpleButton { Name = "btnCliente", Text = "Cliente", Location = new System.Drawing.Point(530, 34), Size = new System.Drawing.Size(90, 24) };
            btnFornecedor = new SimpleButton { Name = "btnFornecedor", Text = "Fornecedor", Location = new System.Drawing.Point(630, 34), Size = new System.Drawing.Size(90, 24) };
            btnCliente.Click += (s, e) => selecionarCliente();
            btnFornecedor.Click += (s, e) => selecionarFornecedor();
            Controls.AddRange(new Control[] { lblCpfCnpj, txtCpfCnpj, lblRazaoSocial, txtRazaoSocial, lblInscricaoEstadual, txtInscricaoEstadual, btnCliente, btnFornecedor });
            Name = "ucDestinatarioRemetente";
            Size = new System.Drawing.Size(786, 211);
        }
    }
}
