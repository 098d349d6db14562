/*
 * A WinForms user control that shows the identification data of an electronic invoice and,
 * optionally, a referenced devolution invoice, and converts between those controls and a
 * DadosNotaFiscalEletronicaDTO. The constructor builds the layout, then binds each combo to a list
 * of enum items and picks its default. The DadosNfe setter pushes a DTO into the controls. The
 * getter builds a new DTO from the controls on every read. Devolution fields are filled from the
 * DTO or from a selection dialog, and are read back through popularDevolucao.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using System.Drawing;
using NFe.Util;
using RenroNex.Extensions;
using EmissorEletronico.Enum;
using EmissorEletronico.Common;
using Controles;
using ClassesMisterChefNet.Configuracoes;
using NFe.Paginas;

namespace NFe.UserControls
{
	public class ucDadosNFe : XtraUserControl
	{
		/// <summary>
		/// Holds the last DTO assigned or built; every read of DadosNfe replaces it with a freshly
		/// built object.
		/// </summary>
		private DadosNotaFiscalEletronicaDTO m_DadosNfe;
		private IContainer components;
		internal DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
		private GroupBox grpDevolucao;
		private Button button2;
		internal Stimulsoft.Controls.StiComboBox cboEmissaoNotaEntradaSaida;
		internal TextoNumerico txtTipoOperacao;
		private Button button1;
		internal TextoNumerico txtChaveAcessoNotaSaida;
		internal TextoNumerico txtEmitenteNotaEntradaSaida;
		internal TextoNumerico txtSerieNotaEntradaSaida;
		internal TextoNumerico txtModeloNotaEntradaSaida;
		private DevExpress.XtraEditors.DateEdit dteEmissaoNotaEntradaSaida;
		internal TextoNumerico txtNumeroNotaEntradaSaida;
		private Label lblEmissao;
		private Label lblSerieDevolucao;
		private Label lblOperacao;
		private Label lblModelo;
		private Label lblChaveAcesso;
		private Label lblEmitente;
		private Label lblDataEmissaoDevolucao;
		private Label lblNumero;
		private GroupBox grpIdentificacao;
		private DevExpress.XtraEditors.LabelControl lblRegime;
		private Stimulsoft.Controls.StiComboBox cboRegime;
		private Stimulsoft.Controls.StiComboBox cboTipoDocumento;
		internal TextoNumerico txtNaturezaOperacao;
		private DevExpress.XtraEditors.DateEdit txtDataEntradaSaida;
		private DevExpress.XtraEditors.DateEdit txtDataEmissao;
		internal TextoNumerico txtNumeroNfe;
		internal TextoNumerico txtSerie;
		private Label lblSaidaEntrada;
		private Label lblNumNfe;
		private Label lblTipoDocumento;
		private Label lblDataEmissao;
		private Label lblSerie;
		private Label lblNatOperacao;
		private Stimulsoft.Controls.StiComboBox cboConsumidorFinal;
		private Stimulsoft.Controls.StiComboBox cboPresencaComprador;
		private DevExpress.XtraEditors.LabelControl labelControl9;
		private DevExpress.XtraEditors.LabelControl labelControl6;
		private ToolTip toolTip1;
		private Stimulsoft.Controls.StiComboBox cboFinalidade;
		private DevExpress.XtraEditors.LabelControl lblFinalidade;

		public DadosNotaFiscalEletronicaDTO DadosNfe
		{
			// The DTO returned is rebuilt from the controls, not the one passed to the setter, so
			// it carries only the fields popularDadosNotaFiscalEletronica maps.
			get
			{
				m_DadosNfe = popularDadosNotaFiscalEletronica();
				return m_DadosNfe;
			}
			set
			{
				m_DadosNfe = value;

				// Assigning null stores null and leaves every control as it was.
				if (m_DadosNfe != null)
				{
					// Dates go out as text and come back through Convert.ToDateTime, so a round
					// trip depends on both using the same current culture.
					txtDataEmissao.Text = m_DadosNfe.DataEmissao.ToString();
                    txtDataEntradaSaida.Text = m_DadosNfe.DataSaidaEntrada.ToString();
					txtNaturezaOperacao.Text = m_DadosNfe.NaturezaOperacao;
					txtNumeroNfe.Text = m_DadosNfe.NumeroNotaFiscalEletronica.ToString();
					txtSerie.Text = m_DadosNfe.Serie;
					cboRegime.SelectedValue = m_DadosNfe.Regime;
					cboTipoDocumento.SelectedValue = m_DadosNfe.TipoDocumento;
					cboPresencaComprador.SelectedValue = m_DadosNfe.IndicadorPresencial;
					cboConsumidorFinal.SelectedValue = m_DadosNfe.IndicadorOperacaoCosumidorFinal;

                    // The devolution fields are only overwritten when a referenced invoice exists.
                    if (m_DadosNfe.Devolucao != null)
                    {
                        carregarDevolucao(m_DadosNfe.Devolucao);
                    }

					// Finalidade is applied after the devolution block, so it is set whether or
					// not a referenced invoice exists.
					cboFinalidade.SelectedValue = m_DadosNfe.Finalidade;
				}
			}
		}

		/// <summary>
		/// InitializeComponent must run first because each carregar method sets DataSource on a
		/// combo it creates.
		/// </summary>
		public ucDadosNFe()
		{
			InitializeComponent();

			carregarRegime();
			carregarTipoDocumento();
			carregarTipoEmissao();
			carregarPresencaComprador();
			carregaConsumidorFinal();
			carregaFinalidade();
		}

        /// <summary>
        /// Opens the selection dialog modally and loads the chosen invoice only on an OK result; a
        /// null selection is also ignored by carregarDevolucao.
        /// </summary>
        private void buscarDevolucao()
        {
            frmSelecionaNota frm = new frmSelecionaNota();
            frm.ShowDialog();

            if (frm.DialogResult == DialogResult.OK)
            {
                carregarDevolucao(frm.DevolucaoSelecionada);
            }
        }

        /// <summary>
        /// Each box shows a description in Text and keeps the underlying enum or code in Tag, which
        /// popularDevolucao reads back instead of the text. Emitente is dereferenced, so it must be
        /// non-null when devolucao is non-null.
        /// </summary>
        private void carregarDevolucao(DevolucaoDTO devolucao)
        {
            if (devolucao == null)
            {
                return;
            }

            txtNumeroNotaEntradaSaida.Text = devolucao.Numero.ToString();
            txtModeloNotaEntradaSaida.Tag = devolucao.Modelo;
            txtModeloNotaEntradaSaida.Text = devolucao.ModeloDescricao;
            txtSerieNotaEntradaSaida.Text = devolucao.Serie.ToString();
            dteEmissaoNotaEntradaSaida.Text = devolucao.DataEmissao.ToString();
            txtTipoOperacao.Tag = devolucao.Operacao;
            txtTipoOperacao.Text = devolucao.OperacaoDescricao;
            cboEmissaoNotaEntradaSaida.SelectedValue = devolucao.Emissao;
            txtEmitenteNotaEntradaSaida.Tag = devolucao.Emitente.Codigo;
            txtEmitenteNotaEntradaSaida.Text = devolucao.Emitente.RazaoSocial;
            txtChaveAcessoNotaSaida.Text = devolucao.ChaveAcesso;
        }

		/// <summary>
		/// Only the combo's items are set here; no default regime is chosen, so the DTO setter
		/// supplies the selection.
		/// </summary>
		private void carregarRegime()
		{
			cboRegime.DataSource = new List<RegimeEnumListItem>()
			{
				new RegimeEnumListItem(RegimeEnum.SimplesNacional, RegimeEnum.SimplesNacional.GetEnumDescription()),
				new RegimeEnumListItem(RegimeEnum.RegimeNormal, RegimeEnum.RegimeNormal.GetEnumDescription()),
				new RegimeEnumListItem(RegimeEnum.SimplesNacionalExcesso, RegimeEnum.SimplesNacionalExcesso.GetEnumDescription()),
			};
		}

		private void carregarTipoDocumento()
		{
			cboTipoDocumento.DataSource = new List<TipoDocumentoEnumListItem>()
			{
				new TipoDocumentoEnumListItem(TipoDocumentoEnum.Entrada, TipoDocumentoEnum.Entrada.GetEnumDescription()),
				new TipoDocumentoEnumListItem(TipoDocumentoEnum.Saida, TipoDocumentoEnum.Saida.GetEnumDescription()),
			};

			// Saida is the default for a new invoice; Limpar restores the same value.
			cboTipoDocumento.SelectedValue = TipoDocumentoEnum.Saida;
		}

		private void carregarTipoEmissao()
		{
			cboEmissaoNotaEntradaSaida.DataSource = new List<TipoEmissaoListItem>()
			{
				new TipoEmissaoListItem(TipoEmissaoEnum.EmissaoPropria, TipoEmissaoEnum.EmissaoPropria.GetEnumDescription()),
				new TipoEmissaoListItem(TipoEmissaoEnum.Terceiros, TipoEmissaoEnum.Terceiros.GetEnumDescription()),
			};

			// Left with no selection, so popularDevolucao skips Emissao until a devolution is
			// loaded.
			cboEmissaoNotaEntradaSaida.SelectedIndex = -1;
		}

		private void carregarPresencaComprador()
		{
			cboPresencaComprador.DataSource = new List<IndicadorPresencialEnumListItem>()
			{
				new IndicadorPresencialEnumListItem(IndicadorPresencialEnum.NaoSeAplica, IndicadorPresencialEnum.NaoSeAplica.GetEnumDescription()),
				new IndicadorPresencialEnumListItem(IndicadorPresencialEnum.OperacaoPresencial, IndicadorPresencialEnum.OperacaoPresencial.GetEnumDescription()),
				new IndicadorPresencialEnumListItem(IndicadorPresencialEnum.OperacaoNaoPresencialInternet, IndicadorPresencialEnum.OperacaoNaoPresencialInternet.GetEnumDescription()),
				new IndicadorPresencialEnumListItem(IndicadorPresencialEnum.OperacaoNaoPresencialTeleatendimento, IndicadorPresencialEnum.OperacaoNaoPresencialTeleatendimento.GetEnumDescription()),
                new IndicadorPresencialEnumListItem(IndicadorPresencialEnum.OperacaoNaoPresencialOutros, IndicadorPresencialEnum.OperacaoNaoPresencialOutros.GetEnumDescription())
			};

			// OperacaoPresencial is the default here and in Limpar.
			cboPresencaComprador.SelectedValue = IndicadorPresencialEnum.OperacaoPresencial;
		}

		private void carregaConsumidorFinal()
		{
			cboConsumidorFinal.DataSource = new List<IndicadorOperacaoCosumidorFinalEnumListItem>()
			{
				new IndicadorOperacaoCosumidorFinalEnumListItem(IndicadorOperacaoCosumidorFinalEnum.Nao, IndicadorOperacaoCosumidorFinalEnum.Nao.GetEnumDescription()),
				new IndicadorOperacaoCosumidorFinalEnumListItem(IndicadorOperacaoCosumidorFinalEnum.ConsumidorFinal, IndicadorOperacaoCosumidorFinalEnum.ConsumidorFinal.GetEnumDescription())
			};

			// ConsumidorFinal is the default here and in Limpar.
			cboConsumidorFinal.SelectedValue = IndicadorOperacaoCosumidorFinalEnum.ConsumidorFinal;
		}

		/// <summary>
		/// Restores the defaults chosen by the carregar methods for three combos and blanks the
		/// devolution boxes. An empty devolution number makes popularDevolucao return null, which
		/// drops the referenced invoice from the next DadosNfe read.
		/// </summary>
		public void Limpar()
		{
			txtNumeroNotaEntradaSaida.Text = "";
			txtNaturezaOperacao.Text = "";
			cboTipoDocumento.SelectedValue = TipoDocumentoEnum.Saida;
			cboPresencaComprador.SelectedValue = IndicadorPresencialEnum.OperacaoPresencial;
			cboConsumidorFinal.SelectedValue = IndicadorOperacaoCosumidorFinalEnum.ConsumidorFinal;
			txtModeloNotaEntradaSaida.Tag = null;
			txtModeloNotaEntradaSaida.Text = "";
			txtSerieNotaEntradaSaida.Text = "";
			dteEmissaoNotaEntradaSaida.Text = "";
			txtTipoOperacao.Text = "";
			txtEmitenteNotaEntradaSaida.Text = "";
			txtChaveAcessoNotaSaida.Text = "";
		}

		/// <summary>
		/// Empty date boxes become DateTime.MinValue and an empty invoice number becomes 0. A
		/// non-numeric number makes int.Parse throw, and a non-date text makes Convert.ToDateTime
		/// throw.
		/// </summary>
		private DadosNotaFiscalEletronicaDTO popularDadosNotaFiscalEletronica()
		{
			var dadosVenda = new DadosNotaFiscalEletronicaDTO()
				{
					DataEmissao = string.IsNullOrEmpty(txtDataEmissao.Text) ? DateTime.MinValue : Convert.ToDateTime(txtDataEmissao.Text.Trim()),
                    DataSaidaEntrada = string.IsNullOrEmpty(txtDataEntradaSaida.Text) ? DateTime.MinValue : Convert.ToDateTime(txtDataEntradaSaida.Text.Trim()),
					NaturezaOperacao = txtNaturezaOperacao.Text.Trim(),
					NumeroNotaFiscalEletronica = string.IsNullOrEmpty(txtNumeroNfe.Text) ? 0 : int.Parse(txtNumeroNfe.Text),
					Serie = txtSerie.Text.Trim(),
					Devolucao = popularDevolucao(),
					VersaoProduto = Config.ConfigVersaoEmissorNFe,
					TipoEmissao = TipoEmissaoNota.EmissaoNormal			
				};

			// Each combo value is cast only when an item is selected; otherwise the DTO keeps that
			// property's default. The cast relies on ValueMember "Key" holding the enum.
			if (cboRegime.SelectedItem != null)
			{
				dadosVenda.Regime = (RegimeEnum)cboRegime.SelectedValue;
			}

			if (cboTipoDocumento.SelectedItem != null)
			{
				dadosVenda.TipoDocumento = (TipoDocumentoEnum)cboTipoDocumento.SelectedValue;
			}

			if (cboPresencaComprador.SelectedItem != null)
			{
				dadosVenda.IndicadorPresencial = (IndicadorPresencialEnum)cboPresencaComprador.SelectedValue;
			}

			if (cboConsumidorFinal.SelectedItem != null)
			{
				dadosVenda.IndicadorOperacaoCosumidorFinal = (IndicadorOperacaoCosumidorFinalEnum)cboConsumidorFinal.SelectedValue;
			}

			if (cboFinalidade.SelectedItem != null)
			{
				dadosVenda.Finalidade = (FinalidadeEnum)cboFinalidade.SelectedValue;
			}
			
			return dadosVenda;
		}

		/// <summary>
		/// Returns null unless the devolution number box has non-whitespace text, so that box alone
		/// decides whether a referenced invoice is sent.
		/// </summary>
		private DevolucaoDTO popularDevolucao()
		{
			DevolucaoDTO devolucao = null;

			if (!string.IsNullOrWhiteSpace(txtNumeroNotaEntradaSaida.Text))
			{
				devolucao = new DevolucaoDTO();
				// The text must parse as a long or Convert.ToInt64 throws. Tag-based fields are
				// copied only when the Tag is set, so a partly loaded form leaves those enum
				// defaults in place.
				devolucao.Numero = Convert.ToInt64(txtNumeroNotaEntradaSaida.Text);
				devolucao.DataEmissao = dteEmissaoNotaEntradaSaida.DateTime;
				if (txtModeloNotaEntradaSaida.Tag != null)
				{
					devolucao.Modelo = (ModeloNotaFiscalEletronicaEnum)txtModeloNotaEntradaSaida.Tag;
				}
				if (txtTipoOperacao.Tag != null)
				{
					devolucao.Operacao = (TipoOperacaoEnum)txtTipoOperacao.Tag;
				}
				devolucao.Serie = txtSerieNotaEntradaSaida.Text;
				if (cboEmissaoNotaEntradaSaida.SelectedItem != null)
				{
					devolucao.Emissao = (TipoEmissaoEnum)cboEmissaoNotaEntradaSaida.SelectedValue;
				}
                // A non-null Emitente is always attached to a devolution. Its Codigo is parsed
                // from the Tag's string form; for example, Tag 15 gives "15" and then 15. A Tag
                // that is not an integer makes int.Parse throw.
                devolucao.Emitente = new EmitenteDTO();
                if (txtEmitenteNotaEntradaSaida.Tag != null)
                {
                    devolucao.Emitente.Codigo = int.Parse(txtEmitenteNotaEntradaSaida.Tag.ToString());
                }
			}

			return devolucao;
		}

		/// <summary>
		/// NFeNormal is preselected. The setter overwrites it whenever a DTO is assigned.
		/// </summary>
		private void carregaFinalidade()
		{
			cboFinalidade.DataSource = new List<FinalidadeEnumListItem>()
			{
				new FinalidadeEnumListItem(FinalidadeEnum.NFeNormal, FinalidadeEnum.NFeNormal.GetEnumDescription()),
				new FinalidadeEnumListItem(FinalidadeEnum.NFeDevolucaoRetorno, FinalidadeEnum.NFeDevolucaoRetorno.GetEnumDescription())
			};

			cboFinalidade.SelectedValue = FinalidadeEnum.NFeNormal;
		}

		/// <summary>
		/// Disposes the designer's component container before handing off to the base class.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Designer layout. The devolution group starts hidden, and most fields are disabled or
		/// read-only. Every combo uses "Key" as its value member and "Value" as its display member,
		/// which the SelectedValue casts elsewhere depend on. The BeginInit/EndInit and
		/// SuspendLayout/ResumeLayout pairs bracket the configuration.
		/// </summary>
		private void InitializeComponent()
		{
			dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel();
			grpDevolucao = new GroupBox();
			button2 = new Button();
			cboEmissaoNotaEntradaSaida = new Stimulsoft.Controls.StiComboBox();
			txtTipoOperacao = new TextoNumerico();
			button1 = new Button();
			txtChaveAcessoNotaSaida = new TextoNumerico();
			txtEmitenteNotaEntradaSaida = new TextoNumerico();
			txtSerieNotaEntradaSaida = new TextoNumerico();
			txtModeloNotaEntradaSaida = new TextoNumerico();
			dteEmissaoNotaEntradaSaida = new DevExpress.XtraEditors.DateEdit();
			txtNumeroNotaEntradaSaida = new TextoNumerico();
			lblEmissao = new Label();
			lblSerieDevolucao = new Label();
			lblOperacao = new Label();
			lblModelo = new Label();
			lblChaveAcesso = new Label();
			lblEmitente = new Label();
			lblDataEmissaoDevolucao = new Label();
			lblNumero = new Label();
			grpIdentificacao = new GroupBox();
			cboConsumidorFinal = new Stimulsoft.Controls.StiComboBox();
			cboPresencaComprador = new Stimulsoft.Controls.StiComboBox();
			labelControl9 = new DevExpress.XtraEditors.LabelControl();
			labelControl6 = new DevExpress.XtraEditors.LabelControl();
			lblRegime = new DevExpress.XtraEditors.LabelControl();
			cboRegime = new Stimulsoft.Controls.StiComboBox();
			cboTipoDocumento = new Stimulsoft.Controls.StiComboBox();
			txtNaturezaOperacao = new TextoNumerico();
			txtDataEntradaSaida = new DevExpress.XtraEditors.DateEdit();
			txtDataEmissao = new DevExpress.XtraEditors.DateEdit();
			txtNumeroNfe = new TextoNumerico();
			txtSerie = new TextoNumerico();
			lblSaidaEntrada = new Label();
			lblNumNfe = new Label();
			lblTipoDocumento = new Label();
			lblDataEmissao = new Label();
			lblSerie = new Label();
			lblNatOperacao = new Label();
			toolTip1 = new ToolTip();
			cboFinalidade = new Stimulsoft.Controls.StiComboBox();
			lblFinalidade = new DevExpress.XtraEditors.LabelControl();
			grpDevolucao.SuspendLayout();
			((ISupportInitialize)dteEmissaoNotaEntradaSaida.Properties.VistaTimeProperties).BeginInit();
			((ISupportInitialize)dteEmissaoNotaEntradaSaida.Properties).BeginInit();
			grpIdentificacao.SuspendLayout();
			((ISupportInitialize)txtDataEntradaSaida.Properties.VistaTimeProperties).BeginInit();
			((ISupportInitialize)txtDataEntradaSaida.Properties).BeginInit();
			((ISupportInitialize)txtDataEmissao.Properties.VistaTimeProperties).BeginInit();
			((ISupportInitialize)txtDataEmissao.Properties).BeginInit();
			SuspendLayout();
			// 
			// dlfMenu
			// 
			dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault";
			// 
			// grpDevolucao
			// 
			grpDevolucao.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
			grpDevolucao.Controls.Add(button2);
			grpDevolucao.Controls.Add(cboEmissaoNotaEntradaSaida);
			grpDevolucao.Controls.Add(txtTipoOperacao);
			grpDevolucao.Controls.Add(button1);
			grpDevolucao.Controls.Add(txtChaveAcessoNotaSaida);
			grpDevolucao.Controls.Add(txtEmitenteNotaEntradaSaida);
			grpDevolucao.Controls.Add(txtSerieNotaEntradaSaida);
			grpDevolucao.Controls.Add(txtModeloNotaEntradaSaida);
			grpDevolucao.Controls.Add(dteEmissaoNotaEntradaSaida);
			grpDevolucao.Controls.Add(txtNumeroNotaEntradaSaida);
			grpDevolucao.Controls.Add(lblEmissao);
			grpDevolucao.Controls.Add(lblSerieDevolucao);
			grpDevolucao.Controls.Add(lblOperacao);
			grpDevolucao.Controls.Add(lblModelo);
			grpDevolucao.Controls.Add(lblChaveAcesso);
			grpDevolucao.Controls.Add(lblEmitente);
			grpDevolucao.Controls.Add(lblDataEmissaoDevolucao);
			grpDevolucao.Controls.Add(lblNumero);
			grpDevolucao.Location = new Point(3, 195);
			grpDevolucao.Name = "grpDevolucao";
			grpDevolucao.Size = new Size(607, 162);
			grpDevolucao.TabIndex = 9;
			grpDevolucao.TabStop = false;
			grpDevolucao.Text = "Devolução";
			grpDevolucao.Visible = false;
			// 
			// button2
			// 
			button2.Location = new Point(137, 20);
			button2.Name = "button2";
			button2.Size = new Size(113, 23);
			button2.TabIndex = 18;
			button2.Text = "Excluir Nota";
			button2.UseVisualStyleBackColor = true;
			// 
			// cboEmissaoNotaEntradaSaida
			// 
			cboEmissaoNotaEntradaSaida.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			cboEmissaoNotaEntradaSaida.DisplayMember = "Value";
			cboEmissaoNotaEntradaSaida.DropDownStyle = ComboBoxStyle.DropDownList;
			cboEmissaoNotaEntradaSaida.Enabled = false;
			cboEmissaoNotaEntradaSaida.ForeColor = SystemColors.ControlDark;
			cboEmissaoNotaEntradaSaida.FormattingEnabled = true;
			cboEmissaoNotaEntradaSaida.Location = new Point(498, 81);
			cboEmissaoNotaEntradaSaida.Name = "cboEmissaoNotaEntradaSaida";
			cboEmissaoNotaEntradaSaida.Size = new Size(100, 22);
			cboEmissaoNotaEntradaSaida.TabIndex = 13;
			cboEmissaoNotaEntradaSaida.ValueMember = "Key";
			// 
			// txtTipoOperacao
			// 
			txtTipoOperacao.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			txtTipoOperacao.AutoCompletar = TextoNumerico.SimNao.Nao;
			txtTipoOperacao.CorDeFundo = TextoNumerico.TipoCorDeFundo.Branco;
			txtTipoOperacao.Enabled = false;
			txtTipoOperacao.EnterTab = TextoNumerico.SimNao.Nao;
			txtTipoOperacao.Foco = TextoNumerico.TipoGotFocus.Nenhum;
			txtTipoOperacao.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
			txtTipoOperacao.ForeColor = Color.Navy;
			txtTipoOperacao.Formatacao = TextoNumerico.TipoFormatacao.Nenhuma;
			txtTipoOperacao.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal;
			txtTipoOperacao.Location = new Point(326, 82);
			txtTipoOperacao.MaxLength = 3;
			txtTipoOperacao.MostrarMensagem = true;
			txtTipoOperacao.Name = "txtTipoOperacao";
			txtTipoOperacao.ReadOnly = true;
			txtTipoOperacao.Size = new Size(100, 20);
			txtTipoOperacao.TabIndex = 17;
			// 
			// button1
			// 
			button1.Location = new Point(10, 20);
			button1.Name = "button1";
			button1.Size = new Size(113, 23);
			button1.TabIndex = 16;
			button1.Text = "Selecionar Nota";
			button1.UseVisualStyleBackColor = true;
			// 
			// txtChaveAcessoNotaSaida
			// 
			txtChaveAcessoNotaSaida.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
			txtChaveAcessoNotaSaida.AutoCompletar = TextoNumerico.SimNao.Nao;
			txtChaveAcessoNotaSaida.CorDeFundo = TextoNumerico.TipoCorDeFundo.Branco;
			txtChaveAcessoNotaSaida.Enabled = false;
			txtChaveAcessoNotaSaida.EnterTab = TextoNumerico.SimNao.Nao;
			txtChaveAcessoNotaSaida.Foco = TextoNumerico.TipoGotFocus.Nenhum;
			txtChaveAcessoNotaSaida.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
			txtChaveAcessoNotaSaida.ForeColor = Color.Navy;
			txtChaveAcessoNotaSaida.Formatacao = TextoNumerico.TipoFormatacao.Nenhuma;
			txtChaveAcessoNotaSaida.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal;
			txtChaveAcessoNotaSaida.Location = new Point(137, 133);
			txtChaveAcessoNotaSaida.MaxLength = 60;
			txtChaveAcessoNotaSaida.MostrarMensagem = true;
			txtChaveAcessoNotaSaida.Name = "txtChaveAcessoNotaSaida";
			txtChaveAcessoNotaSaida.ReadOnly = true;
			txtChaveAcessoNotaSaida.Size = new Size(461, 20);
			txtChaveAcessoNotaSaida.TabIndex = 15;
			// 
			// txtEmitenteNotaEntradaSaida
			// 
			txtEmitenteNotaEntradaSaida.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
			txtEmitenteNotaEntradaSaida.AutoCompletar = TextoNumerico.SimNao.Nao;
			txtEmitenteNotaEntradaSaida.CorDeFundo = TextoNumerico.TipoCorDeFundo.Branco;
			txtEmitenteNotaEntradaSaida.Enabled = false;
			txtEmitenteNotaEntradaSaida.EnterTab = TextoNumerico.SimNao.Nao;
			txtEmitenteNotaEntradaSaida.Foco = TextoNumerico.TipoGotFocus.Nenhum;
			txtEmitenteNotaEntradaSaida.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
			txtEmitenteNotaEntradaSaida.ForeColor = Color.Navy;
			txtEmitenteNotaEntradaSaida.Formatacao = TextoNumerico.TipoFormatacao.Nenhuma;
			txtEmitenteNotaEntradaSaida.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal;
			txtEmitenteNotaEntradaSaida.Location = new Point(137, 107);
			txtEmitenteNotaEntradaSaida.MaxLength = 60;
			txtEmitenteNotaEntradaSaida.MostrarMensagem = true;
			txtEmitenteNotaEntradaSaida.Name = "txtEmitenteNotaEntradaSaida";
			txtEmitenteNotaEntradaSaida.ReadOnly = true;
			txtEmitenteNotaEntradaSaida.Size = new Size(461, 20);
			txtEmitenteNotaEntradaSaida.TabIndex = 14;
			// 
			// txtSerieNotaEntradaSaida
			// 
			txtSerieNotaEntradaSaida.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			txtSerieNotaEntradaSaida.AutoCompletar = TextoNumerico.SimNao.Nao;
			txtSerieNotaEntradaSaida.CorDeFundo = TextoNumerico.TipoCorDeFundo.Branco;
			txtSerieNotaEntradaSaida.Enabled = false;
			txtSerieNotaEntradaSaida.EnterTab = TextoNumerico.SimNao.Nao;
			txtSerieNotaEntradaSaida.Foco = TextoNumerico.TipoGotFocus.Nenhum;
			txtSerieNotaEntradaSaida.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
			txtSerieNotaEntradaSaida.ForeColor = Color.Navy;
			txtSerieNotaEntradaSaida.Formatacao = TextoNumerico.TipoFormatacao.Nenhuma;
			txtSerieNotaEntradaSaida.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal;
			txtSerieNotaEntradaSaida.Location = new Point(498, 55);
			txtSerieNotaEntradaSaida.MaxLength = 3;
			txtSerieNotaEntradaSaida.MostrarMensagem = true;
			txtSerieNotaEntradaSaida.Name = "txtSerieNotaEntradaSaida";
			txtSerieNotaEntradaSaida.ReadOnly = true;
			txtSerieNotaEntradaSaida.Size = new Size(100, 20);
			txtSerieNotaEntradaSaida.TabIndex = 10;
			// 
			// txtModeloNotaEntradaSaida
			// 
			txtModeloNotaEntradaSaida.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			txtModeloNotaEntradaSaida.AutoCompletar = TextoNumerico.SimNao.Nao;
			txtModeloNotaEntradaSaida.CorDeFundo = TextoNumerico.TipoCorDeFundo.Branco;
			txtModeloNotaEntradaSaida.Enabled = false;
			txtModeloNotaEntradaSaida.EnterTab = TextoNumerico.SimNao.Nao;
			txtModeloNotaEntradaSaida.Foco = TextoNumerico.TipoGotFocus.Nenhum;
			txtModeloNotaEntradaSaida.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
			txtModeloNotaEntradaSaida.ForeColor = Color.Navy;
			txtModeloNotaEntradaSaida.Formatacao = TextoNumerico.TipoFormatacao.Nenhuma;
			txtModeloNotaEntradaSaida.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal;
			txtModeloNotaEntradaSaida.Location = new Point(326, 55);
			txtModeloNotaEntradaSaida.MaxLength = 3;
			txtModeloNotaEntradaSaida.MostrarMensagem = true;
			txtModeloNotaEntradaSaida.Name = "txtModeloNotaEntradaSaida";
			txtModeloNotaEntradaSaida.ReadOnly = true;
			txtModeloNotaEntradaSaida.Size = new Size(100, 20);
			txtModeloNotaEntradaSaida.TabIndex = 9;
			// 
			// dteEmissaoNotaEntradaSaida
			// 
			dteEmissaoNotaEntradaSaida.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
			dteEmissaoNotaEntradaSaida.EditValue = null;
			dteEmissaoNotaEntradaSaida.Enabled = false;
			dteEmissaoNotaEntradaSaida.Location = new Point(137, 81);
			dteEmissaoNotaEntradaSaida.Name = "dteEmissaoNotaEntradaSaida";
			dteEmissaoNotaEntradaSaida.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			dteEmissaoNotaEntradaSaida.Properties.VistaTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new DevExpress.XtraEditors.Controls.EditorButton()});
			dteEmissaoNotaEntradaSaida.Size = new Size(113, 20);
			dteEmissaoNotaEntradaSaida.TabIndex = 11;
			// 
			// txtNumeroNotaEntradaSaida
			// 
			txtNumeroNotaEntradaSaida.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
			txtNumeroNotaEntradaSaida.AutoCompletar = TextoNumerico.SimNao.Nao;
			txtNumeroNotaEntradaSaida.CorDeFundo = TextoNumerico.TipoCorDeFundo.Branco;
			txtNumeroNotaEntradaSaida.Enabled = false;
			txtNumeroNotaEntradaSaida.EnterTab = TextoNumerico.SimNao.Nao;
			txtNumeroNotaEntradaSaida.Foco = TextoNumerico.TipoGotFocus.Nenhum;
			txtNumeroNotaEntradaSaida.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
			txtNumeroNotaEntradaSaida.ForeColor = Color.Navy;
			txtNumeroNotaEntradaSaida.Formatacao = TextoNumerico.TipoFormatacao.Nenhuma;
			txtNumeroNotaEntradaSaida.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal;
			txtNumeroNotaEntradaSaida.Location = new Point(137, 55);
			txtNumeroNotaEntradaSaida.MaxLength = 3;
			txtNumeroNotaEntradaSaida.MostrarMensagem = true;
			txtNumeroNotaEntradaSaida.Name = "txtNumeroNotaEntradaSaida";
			txtNumeroNotaEntradaSaida.ReadOnly = true;
			txtNumeroNotaEntradaSaida.Size = new Size(113, 20);
			txtNumeroNotaEntradaSaida.TabIndex = 8;
			// 
			// lblEmissao
			// 
			lblEmissao.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			lblEmissao.AutoSize = true;
			lblEmissao.Location = new Point(443, 84);
			lblEmissao.Name = "lblEmissao";
			lblEmissao.Size = new Size(49, 13);
			lblEmissao.TabIndex = 7;
			lblEmissao.Text = "Emissão:";
			// 
			// lblSerieDevolucao
			// 
			lblSerieDevolucao.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			lblSerieDevolucao.AutoSize = true;
			lblSerieDevolucao.Location = new Point(443, 55);
			lblSerieDevolucao.Name = "lblSerieDevolucao";
			lblSerieDevolucao.Size = new Size(35, 13);
			lblSerieDevolucao.TabIndex = 6;
			lblSerieDevolucao.Text = "Série:";
			// 
			// lblOperacao
			// 
			lblOperacao.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			lblOperacao.AutoSize = true;
			lblOperacao.Location = new Point(264, 84);
			lblOperacao.Name = "lblOperacao";
			lblOperacao.Size = new Size(58, 13);
			lblOperacao.TabIndex = 5;
			lblOperacao.Text = "Operação:";
			// 
			// lblModelo
			// 
			lblModelo.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			lblModelo.AutoSize = true;
			lblModelo.Location = new Point(264, 55);
			lblModelo.Name = "lblModelo";
			lblModelo.Size = new Size(45, 13);
			lblModelo.TabIndex = 4;
			lblModelo.Text = "Modelo:";
			// 
			// lblChaveAcesso
			// 
			lblChaveAcesso.AutoSize = true;
			lblChaveAcesso.Location = new Point(7, 135);
			lblChaveAcesso.Name = "lblChaveAcesso";
			lblChaveAcesso.Size = new Size(94, 13);
			lblChaveAcesso.TabIndex = 3;
			lblChaveAcesso.Text = "Chave de Acesso:";
			// 
			// lblEmitente
			// 
			lblEmitente.AutoSize = true;
			lblEmitente.Location = new Point(7, 109);
			lblEmitente.Name = "lblEmitente";
			lblEmitente.Size = new Size(53, 13);
			lblEmitente.TabIndex = 2;
			lblEmitente.Text = "Emitente:";
			// 
			// lblDataEmissaoDevolucao
			// 
			lblDataEmissaoDevolucao.AutoSize = true;
			lblDataEmissaoDevolucao.Location = new Point(7, 84);
			lblDataEmissaoDevolucao.Name = "lblDataEmissaoDevolucao";
			lblDataEmissaoDevolucao.Size = new Size(75, 13);
			lblDataEmissaoDevolucao.TabIndex = 1;
			lblDataEmissaoDevolucao.Text = "Data Emissão:";
			// 
			// lblNumero
			// 
			lblNumero.AutoSize = true;
			lblNumero.Location = new Point(7, 57);
			lblNumero.Name = "lblNumero";
			lblNumero.Size = new Size(48, 13);
			lblNumero.TabIndex = 0;
			lblNumero.Text = "Número:";
			// 
			// grpIdentificacao
			// 
			grpIdentificacao.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
			grpIdentificacao.Controls.Add(cboFinalidade);
			grpIdentificacao.Controls.Add(lblFinalidade);
			grpIdentificacao.Controls.Add(cboConsumidorFinal);
			grpIdentificacao.Controls.Add(cboPresencaComprador);
			grpIdentificacao.Controls.Add(labelControl9);
			grpIdentificacao.Controls.Add(labelControl6);
			grpIdentificacao.Controls.Add(lblRegime);
			grpIdentificacao.Controls.Add(cboRegime);
			grpIdentificacao.Controls.Add(cboTipoDocumento);
			grpIdentificacao.Controls.Add(txtNaturezaOperacao);
			grpIdentificacao.Controls.Add(txtDataEntradaSaida);
			grpIdentificacao.Controls.Add(txtDataEmissao);
			grpIdentificacao.Controls.Add(txtNumeroNfe);
			grpIdentificacao.Controls.Add(txtSerie);
			grpIdentificacao.Controls.Add(lblSaidaEntrada);
			grpIdentificacao.Controls.Add(lblNumNfe);
			grpIdentificacao.Controls.Add(lblTipoDocumento);
			grpIdentificacao.Controls.Add(lblDataEmissao);
			grpIdentificacao.Controls.Add(lblSerie);
			grpIdentificacao.Controls.Add(lblNatOperacao);
			grpIdentificacao.Location = new Point(3, 3);
			grpIdentificacao.Name = "grpIdentificacao";
			grpIdentificacao.Size = new Size(607, 186);
			grpIdentificacao.TabIndex = 8;
			grpIdentificacao.TabStop = false;
			grpIdentificacao.Text = "Identificação";
			// 
			// cboConsumidorFinal
			// 
			cboConsumidorFinal.DisplayMember = "Value";
			cboConsumidorFinal.DropDownStyle = ComboBoxStyle.DropDownList;
			cboConsumidorFinal.FormattingEnabled = true;
			cboConsumidorFinal.Items.AddRange(new object[] {
				"Selecione"});
			cboConsumidorFinal.Location = new Point(426, 150);
			cboConsumidorFinal.Name = "cboConsumidorFinal";
			cboConsumidorFinal.Size = new Size(172, 22);
			cboConsumidorFinal.TabIndex = 21;
			cboConsumidorFinal.ValueMember = "Key";
			// 
			// cboPresencaComprador
			// 
			cboPresencaComprador.DisplayMember = "Value";
			cboPresencaComprador.DropDownStyle = ComboBoxStyle.DropDownList;
			cboPresencaComprador.FormattingEnabled = true;
			cboPresencaComprador.Items.AddRange(new object[] {
				"Selecione"});
			cboPresencaComprador.Location = new Point(137, 150);
			cboPresencaComprador.Name = "cboPresencaComprador";
			cboPresencaComprador.Size = new Size(172, 22);
			cboPresencaComprador.TabIndex = 22;
			toolTip1.SetToolTip(cboPresencaComprador, "Indicador de presença do comprador no estabelecimento comercial no momento da operação");
			cboPresencaComprador.ValueMember = "Key";
			// 
			// labelControl9
			// 
			labelControl9.Location = new Point(324, 153);
			labelControl9.Name = "labelControl9";
			labelControl9.Size = new Size(85, 13);
			labelControl9.TabIndex = 19;
			labelControl9.Text = "Consumidor Final:";
			// 
			// labelControl6
			// 
			labelControl6.Location = new Point(10, 153);
			labelControl6.Name = "labelControl6";
			labelControl6.Size = new Size(104, 13);
			labelControl6.TabIndex = 20;
			labelControl6.Text = "Presença Comprador:";
			// 
			// lblRegime
			// 
			lblRegime.Location = new Point(7, 21);
			lblRegime.Name = "lblRegime";
			lblRegime.Size = new Size(39, 13);
			lblRegime.TabIndex = 17;
			lblRegime.Text = "Regime:";
			// 
			// cboRegime
			// 
			cboRegime.DisplayMember = "Value";
			cboRegime.DropDownStyle = ComboBoxStyle.DropDownList;
			cboRegime.Enabled = false;
			cboRegime.FormattingEnabled = true;
			cboRegime.Items.AddRange(new object[] {
				"Selecione"});
			cboRegime.Location = new Point(137, 18);
			cboRegime.Name = "cboRegime";
			cboRegime.Size = new Size(172, 22);
			cboRegime.TabIndex = 16;
			cboRegime.ValueMember = "Key";
			// 
			// cboTipoDocumento
			// 
			cboTipoDocumento.DisplayMember = "Value";
			cboTipoDocumento.DropDownStyle = ComboBoxStyle.DropDownList;
			cboTipoDocumento.FormattingEnabled = true;
			cboTipoDocumento.Items.AddRange(new object[] {
				"Selecione"});
			cboTipoDocumento.Location = new Point(137, 122);
			cboTipoDocumento.Name = "cboTipoDocumento";
			cboTipoDocumento.Size = new Size(172, 22);
			cboTipoDocumento.TabIndex = 15;
			cboTipoDocumento.ValueMember = "Key";
			// 
			// txtNaturezaOperacao
			// 
			txtNaturezaOperacao.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
			txtNaturezaOperacao.AutoCompletar = TextoNumerico.SimNao.Nao;
			txtNaturezaOperacao.BackColor = Color.White;
			txtNaturezaOperacao.CorDeFundo = TextoNumerico.TipoCorDeFundo.Branco;
			txtNaturezaOperacao.EnterTab = TextoNumerico.SimNao.Nao;
			txtNaturezaOperacao.Foco = TextoNumerico.TipoGotFocus.Nenhum;
			txtNaturezaOperacao.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
			txtNaturezaOperacao.ForeColor = Color.Navy;
			txtNaturezaOperacao.Formatacao = TextoNumerico.TipoFormatacao.Nenhuma;
			txtNaturezaOperacao.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal;
			txtNaturezaOperacao.Location = new Point(137, 44);
			txtNaturezaOperacao.MaxLength = 60;
			txtNaturezaOperacao.MostrarMensagem = true;
			txtNaturezaOperacao.Name = "txtNaturezaOperacao";
			txtNaturezaOperacao.Size = new Size(461, 20);
			txtNaturezaOperacao.TabIndex = 14;
			// 
			// txtDataEntradaSaida
			// 
			txtDataEntradaSaida.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			txtDataEntradaSaida.EditValue = null;
			txtDataEntradaSaida.Enabled = false;
			txtDataEntradaSaida.Location = new Point(438, 96);
			txtDataEntradaSaida.Name = "txtDataEntradaSaida";
			txtDataEntradaSaida.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			txtDataEntradaSaida.Properties.VistaTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new DevExpress.XtraEditors.Controls.EditorButton()});
			txtDataEntradaSaida.Size = new Size(160, 20);
			txtDataEntradaSaida.TabIndex = 6;
			// 
			// txtDataEmissao
			// 
			txtDataEmissao.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
			txtDataEmissao.EditValue = null;
			txtDataEmissao.Enabled = false;
			txtDataEmissao.Location = new Point(137, 96);
			txtDataEmissao.Name = "txtDataEmissao";
			txtDataEmissao.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
			txtDataEmissao.Properties.VistaTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
				new DevExpress.XtraEditors.Controls.EditorButton()});
			txtDataEmissao.Size = new Size(172, 20);
			txtDataEmissao.TabIndex = 5;
			// 
			// txtNumeroNfe
			// 
			txtNumeroNfe.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			txtNumeroNfe.AutoCompletar = TextoNumerico.SimNao.Nao;
			txtNumeroNfe.CorDeFundo = TextoNumerico.TipoCorDeFundo.Branco;
			txtNumeroNfe.Enabled = false;
			txtNumeroNfe.EnterTab = TextoNumerico.SimNao.Nao;
			txtNumeroNfe.Foco = TextoNumerico.TipoGotFocus.Nenhum;
			txtNumeroNfe.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
			txtNumeroNfe.ForeColor = Color.Navy;
			txtNumeroNfe.Formatacao = TextoNumerico.TipoFormatacao.Nenhuma;
			txtNumeroNfe.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal;
			txtNumeroNfe.Location = new Point(438, 70);
			txtNumeroNfe.MaxLength = 9;
			txtNumeroNfe.MostrarMensagem = true;
			txtNumeroNfe.Name = "txtNumeroNfe";
			txtNumeroNfe.ReadOnly = true;
			txtNumeroNfe.Size = new Size(160, 20);
			txtNumeroNfe.TabIndex = 4;
			// 
			// txtSerie
			// 
			txtSerie.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
			txtSerie.AutoCompletar = TextoNumerico.SimNao.Nao;
			txtSerie.CorDeFundo = TextoNumerico.TipoCorDeFundo.Branco;
			txtSerie.Enabled = false;
			txtSerie.EnterTab = TextoNumerico.SimNao.Nao;
			txtSerie.Foco = TextoNumerico.TipoGotFocus.Nenhum;
			txtSerie.Font = new Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
			txtSerie.ForeColor = Color.Navy;
			txtSerie.Formatacao = TextoNumerico.TipoFormatacao.Nenhuma;
			txtSerie.FormatacaoTexto = TextoNumerico.TipoFonteEscolhida.Normal;
			txtSerie.Location = new Point(137, 70);
			txtSerie.MaxLength = 3;
			txtSerie.MostrarMensagem = true;
			txtSerie.Name = "txtSerie";
			txtSerie.ReadOnly = true;
			txtSerie.Size = new Size(172, 20);
			txtSerie.TabIndex = 3;
			// 
			// lblSaidaEntrada
			// 
			lblSaidaEntrada.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			lblSaidaEntrada.AutoSize = true;
			lblSaidaEntrada.Location = new Point(321, 99);
			lblSaidaEntrada.Name = "lblSaidaEntrada";
			lblSaidaEntrada.Size = new Size(105, 13);
			lblSaidaEntrada.TabIndex = 6;
			lblSaidaEntrada.Text = "Data Saída/Entrada:";
			// 
			// lblNumNfe
			// 
			lblNumNfe.Anchor = AnchorStyles.Top | AnchorStyles.Right;
			lblNumNfe.AutoSize = true;
			lblNumNfe.Location = new Point(321, 72);
			lblNumNfe.Name = "lblNumNfe";
			lblNumNfe.Size = new Size(74, 13);
			lblNumNfe.TabIndex = 5;
			lblNumNfe.Text = "Número NF-e:";
			// 
			// lblTipoDocumento
			// 
			lblTipoDocumento.AutoSize = true;
			lblTipoDocumento.Location = new Point(7, 125);
			lblTipoDocumento.Name = "lblTipoDocumento";
			lblTipoDocumento.Size = new Size(103, 13);
			lblTipoDocumento.TabIndex = 4;
			lblTipoDocumento.Text = "Tipo do Documento:";
			// 
			// lblDataEmissao
			// 
			lblDataEmissao.AutoSize = true;
			lblDataEmissao.Location = new Point(7, 99);
			lblDataEmissao.Name = "lblDataEmissao";
			lblDataEmissao.Size = new Size(75, 13);
			lblDataEmissao.TabIndex = 3;
			lblDataEmissao.Text = "Data Emissão:";
			// 
			// lblSerie
			// 
			lblSerie.AutoSize = true;
			lblSerie.Location = new Point(7, 72);
			lblSerie.Name = "lblSerie";
			lblSerie.Size = new Size(35, 13);
			lblSerie.TabIndex = 2;
			lblSerie.Text = "Série:";
			// 
			// lblNatOperacao
			// 
			lblNatOperacao.AutoSize = true;
			lblNatOperacao.Location = new Point(7, 46);
			lblNatOperacao.Name = "lblNatOperacao";
			lblNatOperacao.Size = new Size(120, 13);
			lblNatOperacao.TabIndex = 1;
			lblNatOperacao.Text = "Natureza da Operação:";
			// 
			// cboFinalidade
			// 
			cboFinalidade.DisplayMember = "Value";
			cboFinalidade.DropDownStyle = ComboBoxStyle.DropDownList;
			cboFinalidade.FormattingEnabled = true;
			cboFinalidade.Location = new Point(426, 122);
			cboFinalidade.Name = "cboFinalidade";
			cboFinalidade.Size = new Size(172, 22);
			cboFinalidade.TabIndex = 24;
			cboFinalidade.ValueMember = "Key";
			// 
			// lblFinalidade
			// 
			lblFinalidade.Location = new Point(324, 125);
			lblFinalidade.Name = "lblFinalidade";
			lblFinalidade.Size = new Size(52, 13);
			lblFinalidade.TabIndex = 23;
			lblFinalidade.Text = "Finalidade:";
			// 
			// ucDadosNFe
			// 
			Appearance.BackColor = Color.WhiteSmoke;
			Appearance.Options.UseBackColor = true;
			AutoScaleDimensions = new SizeF(6F, 13F);
			AutoScaleMode = AutoScaleMode.Font;
			BorderStyle = BorderStyle.FixedSingle;
			Controls.Add(grpDevolucao);
			Controls.Add(grpIdentificacao);
			Name = "ucDadosNFe";
			Size = new Size(613, 365);
			grpDevolucao.ResumeLayout(false);
			grpDevolucao.PerformLayout();
			((ISupportInitialize)dteEmissaoNotaEntradaSaida.Properties.VistaTimeProperties).EndInit();
			((ISupportInitialize)dteEmissaoNotaEntradaSaida.Properties).EndInit();
			grpIdentificacao.ResumeLayout(false);
			grpIdentificacao.PerformLayout();
			((ISupportInitialize)txtDataEntradaSaida.Properties.VistaTimeProperties).EndInit();
			((ISupportInitialize)txtDataEntradaSaida.Properties).EndInit();
			((ISupportInitialize)txtDataEmissao.Properties.VistaTimeProperties).EndInit();
			((ISupportInitialize)txtDataEmissao.Properties).EndInit();
			ResumeLayout(false);
		}
	}
}
