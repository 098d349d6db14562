/*
 * Collects the transport part of a fiscal document: freight mode, vehicle and volumes. The
 * constructor loads the mode list and the state list, then selects SemFrete. Choosing any other
 * mode enables the vehicle and volume groups, which start disabled; choosing SemFrete disables
 * them and clears every field. Each read of Transportadora builds a new TransporteDTO from the
 * current control values, with Veiculo and Volume left null when their fields are blank.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using EmissorEletronico.Common;
using EmissorEletronico.Enum;
using RenroNex.Extensions;
using NFe.Business;
using NFe.Util;
using DevExpress.XtraEditors;

namespace NFe.UserControls
{
    public partial class ucTransportadora : XtraUserControl
    {
        /// <summary>
        /// Replaced with a freshly built object on every read of Transportadora.
        /// </summary>
        private TransporteDTO m_transportadora = null;
        private Cadastro m_serviceCadastro = null;

        public ucTransportadora()
        {
            InitializeComponent();
            // Must follow InitializeComponent, because loading touches the combos it creates.
            carregarDadosIniciais();
        }

        public TransporteDTO Transportadora
        {
            get
            {
                m_transportadora = new TransporteDTO
                {
                    Veiculo = popularVeiculo(),
                    Volume = popularVolume()
                };

                // With nothing selected, ModalidadeFrete keeps the DTO's default value.
                if (cboModalidade.SelectedValue != null)
                    m_transportadora.ModalidadeFrete = (ModalidadeFreteEnum)cboModalidade.SelectedValue;

                return m_transportadora;
            }
            set { m_transportadora = value; }
        }

        private void carregarDadosIniciais()
        {
            m_serviceCadastro = new Cadastro();

            carregarComboModalidade();
            // Moving the index from -1 runs cboModalidade_SelectedIndexChanged, which keeps both
            // groups disabled and calls Limpar.
            cboModalidade.SelectedValue = ModalidadeFreteEnum.SemFrete;
            carregaEstados();
        }

        private void carregarComboModalidade()
        {
            cboModalidade.DataSource = new List<ModalidadeFreteEnumListItem>()
            {
                new ModalidadeFreteEnumListItem(ModalidadeFreteEnum.SemFrete, ModalidadeFreteEnum.SemFrete.GetEnumDescription()),
                new ModalidadeFreteEnumListItem(ModalidadeFreteEnum.PorContaDoEmitente, ModalidadeFreteEnum.PorContaDoEmitente.GetEnumDescription()),
                new ModalidadeFreteEnumListItem(ModalidadeFreteEnum.PorContaDoDestinatarioRemetente, ModalidadeFreteEnum.PorContaDoDestinatarioRemetente.GetEnumDescription()),
                new ModalidadeFreteEnumListItem(ModalidadeFreteEnum.PorContaDeTerceiros, ModalidadeFreteEnum.PorContaDeTerceiros.GetEnumDescription())
            };

            // Clears the first item that binding selects, so the SemFrete assignment afterwards
            // counts as a change and runs the handler.
            cboModalidade.SelectedIndex = -1;
        }

        public void Limpar()
        {
            // When the mode is already SemFrete (as when the handler calls Limpar), the index
            // stays the same, so the handler is not run again.
            cboModalidade.SelectedValue = ModalidadeFreteEnum.SemFrete;
            txtPlaca.Text = string.Empty;
            cboUF.SelectedIndex = -1;
            txtRNTC.Text = string.Empty;
            txtQtde.Text = string.Empty;
            txtEspecie.Text = string.Empty;
            txtMarca.Text = string.Empty;
            txtNumeracao.Text = string.Empty;
            txtPesoBruto.Text = string.Empty;
            txtPesoLiquido.Text = string.Empty;
        }

        private void carregaEstados()
        {
            cboUF.DataSource = m_serviceCadastro.ObterEstados();
            // Items returned by ObterEstados must expose Descricao and UF properties.
            cboUF.DisplayMember = "Descricao";
            cboUF.ValueMember = "UF";
        }

        private VeiculoDTO popularVeiculo()
        {
            VeiculoDTO veiculo = null;

            // Only Placa or a non-blank UF creates a vehicle; with only RNTC filled, the result is
            // null and the RNTC is dropped.
            if (!string.IsNullOrWhiteSpace(txtPlaca.Text) || (cboUF.SelectedItem != null && !string.IsNullOrWhiteSpace(cboUF.SelectedValue.ToString())))
            {
                veiculo = new VeiculoDTO
                {
                    Placa = txtPlaca.Text,
                    RNTC = txtRNTC.Text,
                    UF = (cboUF.SelectedValue == null) ? string.Empty : cboUF.SelectedValue.ToString()
                };
            }

            return veiculo;
        }

        private VolumeDTO popularVolume()
        {
            VolumeDTO volume = null;
            // Any one of the six fields is enough; for example, with only Marca filled, a volume
            // is returned whose weights and quantity come from empty text.
            bool preenchido = (!string.IsNullOrWhiteSpace(txtEspecie.Text) || !string.IsNullOrWhiteSpace(txtMarca.Text) || !string.IsNullOrWhiteSpace(txtNumeracao.Text) || !string.IsNullOrWhiteSpace(txtPesoBruto.Text) || !string.IsNullOrWhiteSpace(txtPesoLiquido.Text) || !string.IsNullOrWhiteSpace(txtQtde.Text));

            if (preenchido)
            {
                volume = new VolumeDTO
                {
                    Especie = txtEspecie.Text,
                    Marca = txtMarca.Text,
                    Numeracao = txtNumeracao.Text,
                    PesoBruto = txtPesoBruto.Text.ToDecimalNullable(),
                    PesoLiquido = txtPesoLiquido.Text.ToDecimalNullable(),

                    Quantidade = txtQtde.Text.ToIntNullable()
                };
            }

            return volume;
        }

        private void cboModalidade_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Null while no item is selected, such as during binding in carregarComboModalidade.
            if (cboModalidade.SelectedValue != null)
            {
                bool isHabilitar = false;

                if ((ModalidadeFreteEnum)cboModalidade.SelectedValue != ModalidadeFreteEnum.SemFrete)
                    isHabilitar = true;

                grpVeiculo.Enabled = isHabilitar;
                grpVolume.Enabled = isHabilitar;

                // Clearing the fields keeps values typed before switching to SemFrete out of the
                // DTO, since the popular methods read them even when their group is disabled.
                if (isHabilitar == false)
                    Limpar();
                else
                    txtPlaca.Focus();
            }
        }
    }
}
