using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Grid;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;

namespace NFe.UserControls
{
    /// <summary>
    /// Tab "Produtos/Serviços" of frmNF: the note's items, added and changed through
    /// frmInclusaoAlteracaoProduto with the note's document type, settings, purpose and regime,
    /// and the items of the referenced coupons.
    /// </summary>
    public class ucProdutosServicos : XtraUserControl
    {
        private List<ItemNotaFiscalEletronicaDTO> m_itens = new List<ItemNotaFiscalEletronicaDTO>();
        private GridControl gridItens;
        private GridView gridViewItens;
        private SimpleButton btnIncluir;
        private SimpleButton btnAlterar;
        private SimpleButton btnExcluir;

        public ucProdutosServicos()
        {
            InitializeComponent();
        }

        public List<ItemNotaFiscalEletronicaDTO> ItensNFe
        {
            get { return m_itens; }
        }

        public RegimeEnum? Regime { get; set; }
        public TipoDocumentoEnum TipoDocumento { get; set; }
        public ConfiguracaoDTO Configuracao { get; set; }
        public FinalidadeEnum Finalidade { get; set; }

        public void Limpar()
        {
            m_itens = new List<ItemNotaFiscalEletronicaDTO>();
            carregarGrade();
        }

        public void CarregarListaProdutosCuponsReferenciados(List<ItemNotaFiscalEletronicaDTO> itens)
        {
            m_itens.AddRange(itens);
            carregarGrade();
        }

        public void ExcluirItensListaProdutosCuponsReferenciados(CupomReferenciadoDTO cupom)
        {
            m_itens.RemoveAll(i => i.CupomReferenciado == cupom);
            carregarGrade();
        }

        private void carregarGrade()
        {
            gridItens.DataSource = m_itens.ToList();
        }

        private void incluir()
        {
            using (frmInclusaoAlteracaoProduto frm = new frmInclusaoAlteracaoProduto(TipoDocumento, Configuracao, Finalidade))
            {
                frm.Regime = Regime;
                frm.ShowDialog(this);
                m_itens.AddRange(frm.ListaItensNFe);
            }
            carregarGrade();
        }

        private void alterar()
        {
            ItemNotaFiscalEletronicaDTO item = gridViewItens.GetFocusedRow() as ItemNotaFiscalEletronicaDTO;
            if (item == null)
            {
                MessageBox.Show(this, Resource.MSG_SelecioneUmRegistroParaAlteracao, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }
            using (frmInclusaoAlteracaoProduto frm = new frmInclusaoAlteracaoProduto(item, TipoDocumento, Configuracao, Finalidade))
            {
                frm.Regime = Regime;
                frm.ShowDialog(this);
            }
            carregarGrade();
        }

        private void excluir()
        {
            ItemNotaFiscalEletronicaDTO item = gridViewItens.GetFocusedRow() as ItemNotaFiscalEletronicaDTO;
            if (item == null)
            {
                MessageBox.Show(this, Resource.MSG_SelecioneUmRegistroParaExclusao, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }
            if (MessageBox.Show(this, Resource.MSG_ExcluirFicha, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
            {
                m_itens.Remove(item);
                carregarGrade();
            }
        }

        private void InitializeComponent()
        {
            gridItens = new GridControl { Name = "gridItens", Location = new System.Drawing.Point(8, 38), Size = new System.Drawing.Size(770, 165), Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right };
            gridViewItens = new GridView();
            gridItens.MainView = gridViewItens;
            btnIncluir = new SimpleButton { Name = "btnIncluir", Text = "Incluir", Location = new System.Drawing.Point(8, 8), Size = new System.Drawing.Size(100, 24) };
            btnAlterar = new SimpleButton { Name = "btnAlterar", Text = "Alterar", Location = new System.Drawing.Point(114, 8), Size = new System.Drawing.Size(100, 24) };
            btnExcluir = new SimpleButton { Name = "btnExcluir", Text = "Excluir", Location = new System.Drawing.Point(220, 8), Size = new System.Drawing.Size(100, 24) };
            btnIncluir.Click += (s, e) => incluir();
            btnAlterar.Click += (s, e) => alterar();
            btnExcluir.Click += (s, e) => excluir();
            Controls.AddRange(new Control[] { btnIncluir, btnAlterar, btnExcluir, gridItens });
            Name = "ucProdutosServicos";
            Size = new System.Drawing.Size(786, 211);
        }
    }
}
