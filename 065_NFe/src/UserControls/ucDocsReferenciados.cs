using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Grid;
using EmissorEletronico.Common;
using NFe.Business;

namespace NFe.UserControls
{
    /// <summary>
    /// Tab "Documentos Referenciados" of frmNF: the notes (frmInclusaoNFReferenciada) and ECF
    /// coupons (frmInclusaoCupomReferenciado) the NF-e refers to. A coupon's items go to the
    /// products tab through AoReceberListaItensCupomReferenciado, and leave it with the coupon.
    /// </summary>
    public class ucDocsReferenciados : XtraUserControl
    {
        public delegate void ReceberListaItensCupomReferenciado(List<ItemNotaFiscalEletronicaDTO> itens);
        public delegate void ExcluirListaItensCupomReferenciado(CupomReferenciadoDTO cupom);

        public event ReceberListaItensCupomReferenciado AoReceberListaItensCupomReferenciado;
        public event ExcluirListaItensCupomReferenciado AoExcluirListaItensCupomReferenciado;

        private List<IDocumentoReferenciadoDTO> m_documentos = new List<IDocumentoReferenciadoDTO>();
        private GridControl gridDocumentos;
        private GridView gridViewDocumentos;
        private SimpleButton btnIncluirNF;
        private SimpleButton btnIncluirCupom;
        private SimpleButton btnExcluir;

        public ucDocsReferenciados()
        {
            InitializeComponent();
        }

        public List<IDocumentoReferenciadoDTO> DocumentosReferenciados
        {
            get { return m_documentos; }
        }

        public void Limpar()
        {
            m_documentos = new List<IDocumentoReferenciadoDTO>();
            carregarGrade();
        }

        private void carregarGrade()
        {
            gridDocumentos.DataSource = m_documentos.ToList();
        }

        private void incluirNF()
        {
            using (frmInclusaoNFReferenciada frm = new frmInclusaoNFReferenciada())
            {
                frm.ShowDialog(this);
                m_documentos.AddRange(frm.ListaNF);
            }
            carregarGrade();
        }

        private void incluirCupom()
        {
            List<CupomReferenciadoDTO> cupons = m_documentos.OfType<CupomReferenciadoDTO>().ToList();
            using (frmInclusaoCupomReferenciado frm = new frmInclusaoCupomReferenciado(cupons))
            {
                frm.ShowDialog(this);
                CupomReferenciado service = new CupomReferenciado();
                foreach (CupomReferenciadoDTO cupom in frm.ListaCupom)
                {
                    m_documentos.Add(cupom);
                    // the item lists read the coupon by NumeroCupom; the screen fills its COO
                    cupom.NumeroCupom = (int)cupom.NumeroCOO;
                    if (AoReceberListaItensCupomReferenciado != null)
                        AoReceberListaItensCupomReferenciado(service.ObtemItensCompletoCupomReferenciado(cupom));
                }
            }
            carregarGrade();
        }

        private void excluir()
        {
            IDocumentoReferenciadoDTO documento = gridViewDocumentos.GetFocusedRow() as IDocumentoReferenciadoDTO;
            if (documento == null)
            {
                MessageBox.Show(this, Resource.MSG_SelecioneUmRegistroParaExclusao, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }
            m_documentos.Remove(documento);
            if (documento is CupomReferenciadoDTO && AoExcluirListaItensCupomReferenciado != null)
                AoExcluirListaItensCupomReferenciado((CupomReferenciadoDTO)documento);
            carregarGrade();
        }

        private void InitializeComponent()
        {
            gridDocumentos = new GridControl { Name = "gridDocumentos", Location = new System.Drawing.Point(8, 38), Size = new System.Drawing.Size(770, 165), Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right };
            gridViewDocumentos = new GridView();
            gridDocumentos.MainView = gridViewDocumentos;
            btnIncluirNF = new SimpleButton { Name = "btnIncluirNF", Text = "Incluir NF", Location = new System.Drawing.Point(8, 8), Size = new System.Drawing.Size(100, 24) };
            btnIncluirCupom = new SimpleButton { Name = "btnIncluirCupom", Text = "Incluir Cupom", Location = new System.Drawing.Point(114, 8), Size = new System.Drawing.Size(100, 24) };
            btnExcluir = new SimpleButton { Name = "btnExcluir", Text = "Excluir", Location = new System.Drawing.Point(220, 8), Size = new System.Drawing.Size(100, 24) };
            btnIncluirNF.Click += (s, e) => incluirNF();
            btnIncluirCupom.Click += (s, e) => incluirCupom();
            btnExcluir.Click += (s, e) => excluir();
            Controls.AddRange(new Control[] { btnIncluirNF, btnIncluirCupom, btnExcluir, gridDocumentos });
            Name = "ucDocsReferenciados";
            Size = new System.Drawing.Size(786, 211);
        }
    }
}
