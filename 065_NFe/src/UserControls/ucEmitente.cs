/*
 * Shows the details of the issuing store (identification and address) in read-only fields, and
 * lets the user switch stores through a combo box. The constructor builds the layout, then fills
 * the combo from the stores returned by Cadastro and selects the session's default issuer. Picking
 * a store copies that DTO into the fields, stores its code in the shared session object, reloads
 * the emission configuration and raises RecarregaDadosNfe with the code. The Emitente property
 * goes the other way, building a new DTO from the current field texts each time it is read.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using EmissorEletronico.Common;
using RenroNex.Extensions;
using NFe.Business;

namespace NFe.UserControls
{
    
    /// <summary>
    /// User control whose fields are only filled from code, since every text field is set up
    /// disabled and read-only.
    /// </summary>
    public class ucEmitente : DevExpress.XtraEditors.XtraUserControl
    {
        /// <summary>
        /// Cria uma nova instância do controle
        /// </summary>
        public ucEmitente()
        {
            InitializeComponent();
            // Must run after InitializeComponent, because it binds and selects on the combo
            // created there; any RecarregaDadosNfe raised from this call reaches no handler, since
            // none can be subscribed before the constructor returns.
            popularComboLoja();
        }

        /// <summary>
        /// Emitente descrito nesse controle
        /// </summary>
        public EmissorEletronico.Common.EmitenteDTO  Emitente { get { m_Emitente = popularEmitente(); return m_Emitente; } set { m_Emitente = value; if (m_Emitente != null) { carregarEmitente(m_Emitente); } } }

        #region Métodos de Manipulação de Dados

        /// <summary>
        /// Requires a non-null Endereco, which is read for the DDD before the address fields are
        /// filled; a Codigo that is null or not positive leaves the combo selection untouched.
        /// </summary>
        private void carregarEmitente(EmissorEletronico.Common.EmitenteDTO emitente)
        {
            if (emitente.Codigo != null)
                if (emitente.Codigo.Value > 0)
                    cboLojaEmitente.SelectedValue = emitente.Codigo;
            txtDDD.Text = emitente.Endereco.DDD;
            txtCNPJ.Text = emitente.CNPJ;
            txtRazaoSocial.Text = emitente.RazaoSocial;
            txtNomeFantasia.Text = emitente.NomeFantasia;
            txtInscricaoMunicipal.Text = emitente.InscricaoMunicipal;
            txtInscricaoEstadual.Text = emitente.InscricaoEstadual;
            txtCNAE.Text = emitente.CNAE;

            carregarEndereco(emitente.Endereco);
        }

        private void carregarEndereco(EmissorEletronico.Common.EnderecoDTO endereco)
        {
            txtNumero.Text = endereco.Numero.ToString();
            txtLogradouro.Text = endereco.Logradouro;
            txtComplemento.Text = endereco.Complemento;
            txtBairro.Text = endereco.Bairro;
            txtMunicipio.Text = endereco.Municipio;
            txtIBGEMunicipio.Text = endereco.MunicipioNumeroIBGE.ToString();
            txtUF.Text = endereco.UF;
            txtIBGEUF.Text = endereco.UFNumeroIBGE.ToString();
            txtCEP.Text = endereco.CEP;
            txtTelefone.Text = endereco.Telefone;
        }

        /// <summary>
        /// Each read of Emitente calls this and overwrites m_Emitente, so a value given to the
        /// setter is replaced by whatever the fields hold; Codigo is not filled, and Loja comes
        /// from the session's selected store code, not from the combo.
        /// </summary>
        private EmissorEletronico.Common.EmitenteDTO popularEmitente()
        {
            EmissorEletronico.Common.EmitenteDTO emitente = new EmissorEletronico.Common.EmitenteDTO();
            emitente.Endereco = popularEndereco();
            emitente.CNAE = txtCNAE.Text;
            emitente.CNPJ = txtCNPJ.Text;
            emitente.RazaoSocial = txtRazaoSocial.Text;
            emitente.NomeFantasia = txtNomeFantasia.Text;
            emitente.InscricaoMunicipal = txtInscricaoMunicipal.Text;
            emitente.InscricaoEstadual = txtInscricaoEstadual.Text;
            emitente.Loja = Util.SessionMisterChef.CodigoLojaSelecionada.ToString();
            return emitente;
        }

        private EmissorEletronico.Common.EnderecoDTO popularEndereco()
        {
            EmissorEletronico.Common.EnderecoDTO endereco = new EmissorEletronico.Common.EnderecoDTO();
            // Text fields are trimmed, so " Rua A " is stored as "Rua A"; the DDD below is taken
            // untrimmed, and the three numeric fields go through ToInt.
            endereco.Logradouro = txtLogradouro.Text.Trim();
            endereco.Numero = txtNumero.Text.ToInt();
            endereco.Complemento = txtComplemento.Text.Trim();
            endereco.Bairro = txtBairro.Text.Trim();
            endereco.Municipio = txtMunicipio.Text.Trim();
            endereco.MunicipioNumeroIBGE = txtIBGEMunicipio.Text.ToInt();
            endereco.UF = txtUF.Text.Trim();
            endereco.UFNumeroIBGE = txtIBGEUF.Text.ToInt();
            endereco.CEP = txtCEP.Text.Trim();
            endereco.Telefone = txtTelefone.Text.Trim();
            endereco.DDD = txtDDD.Text;

            return endereco;
        }

        #endregion

        private void cboLojaEmitente_SelectedIndexChanged(object sender, EventArgs e)
        {
            // A SelectedIndex of -1 means nothing is selected, so there is no item to cast.
            if (cboLojaEmitente.SelectedIndex > -1)
            {
                carregarEmitente((EmissorEletronico.Common.EmitenteDTO)cboLojaEmitente.SelectedItem);
                // Needs each combo item to be an EmitenteDTO with a Codigo value; the code is
                // stored in the session before the configuration reload and the event, and the
                // event passes that stored value.
                Util.SessionMisterChef.CodigoLojaSelecionada = ((EmissorEletronico.Common.EmitenteDTO)cboLojaEmitente.SelectedItem).Codigo.Value;
                Util.SessionMisterChef.CarregarConfiguracaoEmissaoNFe();
                OnRecarregaDadosNfe(Util.SessionMisterChef.CodigoLojaSelecionada);


            }
        }

        private void popularComboLoja()
        {
            m_Cadastro = new Cadastro();
            // ValueMember is set before DataSource so that SelectedValue on the next lines and in
            // carregarEmitente matches items by Codigo.
            cboLojaEmitente.ValueMember = "Codigo";
            cboLojaEmitente.DisplayMember = "IdentificacaoEmitente";
            cboLojaEmitente.DataSource = m_Cadastro.ObterEmitentes(Util.SessionMisterChef.QuantidadeMultiloja);
            cboLojaEmitente.SelectedValue = Util.SessionMisterChef.EmitentePadrao.Codigo;
            // A default issuer with a null Codigo sets the selected store to 0.
            Util.SessionMisterChef.CodigoLojaSelecionada = (Util.SessionMisterChef.EmitentePadrao.Codigo == null) ? 0 : Util.SessionMisterChef.EmitentePadrao.Codigo.Value;

        }

        /// <summary>
        /// Last issuer given to or read from the Emitente property.
        /// </summary>
        private EmissorEletronico.Common.EmitenteDTO m_Emitente;

        /// <summary>
        /// Created in popularComboLoja and used only there to fetch the stores.
        /// </summary>
        private Cadastro m_Cadastro;

        //Métodos de Eventos*******************************************************************
        public delegate void RecarregaDadosNfeEventHandler(int idLoja);

        /// <summary>
        /// Raised with the store code after the user changes the issuing store.
        /// </summary>
        public event RecarregaDadosNfeEventHandler RecarregaDadosNfe;

        public void OnRecarregaDadosNfe(int idloja)
        {
            // Without subscribers the event is null, so the check skips the call instead of
            // throwing.
            if (RecarregaDadosNfe != null)
                RecarregaDadosNfe(idloja);
        }

        #region Designer

        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// components holds the look-and-feel object created with it in InitializeComponent, so
        /// disposing it releases that object too.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Gives every text field the same look and behaviour; all of them end up disabled and
        /// read-only, so the user can only change the data by picking another store.
        /// </summary>
        private void configurarCampo(Controles.TextoNumerico campo, string nome, AnchorStyles ancora, Controles.TextoNumerico.TipoFormatacao formatacao,
            System.Drawing.Point posicao, int tamanhoMaximo, System.Drawing.Size tamanho, int ordemTab)
        {
            campo.Anchor = ancora;
            campo.AutoCompletar = Controles.TextoNumerico.SimNao.Nao;
            campo.BackColor = System.Drawing.SystemColors.Control;
            campo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Padrao;
            campo.Enabled = false;
            campo.EnterTab = Controles.TextoNumerico.SimNao.Sim;
            campo.Foco = Controles.TextoNumerico.TipoGotFocus.Normal;
            campo.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 0);
            campo.ForeColor = System.Drawing.Color.Navy;
            campo.Formatacao = formatacao;
            campo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal;
            campo.Location = posicao;
            campo.MaxLength = tamanhoMaximo;
            campo.MostrarMensagem = false;
            campo.Name = nome;
            campo.ReadOnly = true;
            campo.Size = tamanho;
            campo.TabIndex = ordemTab;
        }

        private void configurarRotulo(DevExpress.XtraEditors.LabelControl rotulo, string nome, string texto,
            System.Drawing.Point posicao, System.Drawing.Size tamanho, int ordemTab)
        {
            rotulo.Location = posicao;
            rotulo.Name = nome;
            rotulo.Size = tamanho;
            rotulo.TabIndex = ordemTab;
            rotulo.Text = texto;
        }

        /// <summary>
        /// Builds two group boxes, Identificação and Endereço, each with a left column of fields at
        /// x=106 and a right column at x=395. Right-column labels and fields anchor to the top
        /// right, so they follow the right edge when the control is widened.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.labelControl6 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl5 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl4 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl3 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.groupBox2 = new System.Windows.Forms.GroupBox();
            this.labelControl17 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl16 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl15 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl14 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl13 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl7 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl8 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl9 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl10 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl11 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl12 = new DevExpress.XtraEditors.LabelControl();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel(this.components);
            this.cboLojaEmitente = new Stimulsoft.Controls.StiComboBox();
            this.lblLojaEmitente = new DevExpress.XtraEditors.LabelControl();
            this.txtDDD = new Controles.TextoNumerico();
            this.txtCEP = new Controles.TextoNumerico();
            this.txtTelefone = new Controles.TextoNumerico();
            this.txtIBGEMunicipio = new Controles.TextoNumerico();
            this.txtIBGEUF = new Controles.TextoNumerico();
            this.txtMunicipio = new Controles.TextoNumerico();
            this.txtUF = new Controles.TextoNumerico();
            this.txtBairro = new Controles.TextoNumerico();
            this.txtComplemento = new Controles.TextoNumerico();
            this.txtNumero = new Controles.TextoNumerico();
            this.txtLogradouro = new Controles.TextoNumerico();
            this.txtInscricaoMunicipal = new Controles.TextoNumerico();
            this.txtCNAE = new Controles.TextoNumerico();
            this.txtInscricaoEstadual = new Controles.TextoNumerico();
            this.txtNomeFantasia = new Controles.TextoNumerico();
            this.txtRazaoSocial = new Controles.TextoNumerico();
            this.txtCNPJ = new Controles.TextoNumerico();
            this.groupBox1.SuspendLayout();
            this.groupBox2.SuspendLayout();
            this.SuspendLayout();

            AnchorStyles ancoraLargura = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            AnchorStyles ancoraDireita = AnchorStyles.Top | AnchorStyles.Right;
            System.Drawing.Size tamanhoCampo = new System.Drawing.Size(135, 20);

            // groupBox1
            this.groupBox1.Anchor = ancoraLargura;
            this.groupBox1.Controls.Add(this.txtInscricaoMunicipal);
            this.groupBox1.Controls.Add(this.txtCNAE);
            this.groupBox1.Controls.Add(this.txtInscricaoEstadual);
            this.groupBox1.Controls.Add(this.txtNomeFantasia);
            this.groupBox1.Controls.Add(this.txtRazaoSocial);
            this.groupBox1.Controls.Add(this.txtCNPJ);
            this.groupBox1.Controls.Add(this.labelControl6);
            this.groupBox1.Controls.Add(this.labelControl5);
            this.groupBox1.Controls.Add(this.labelControl4);
            this.groupBox1.Controls.Add(this.labelControl3);
            this.groupBox1.Controls.Add(this.labelControl2);
            this.groupBox1.Controls.Add(this.labelControl1);
            this.groupBox1.Location = new System.Drawing.Point(3, 34);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(547, 146);
            this.groupBox1.TabIndex = 1;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "Identificação";

            // rótulos da identificação
            this.labelControl6.Anchor = ancoraDireita;
            configurarRotulo(this.labelControl6, "labelControl6", "CNAE:", new System.Drawing.Point(302, 99), new System.Drawing.Size(31, 13), 10);
            configurarRotulo(this.labelControl5, "labelControl5", "Inscrição Municipal:", new System.Drawing.Point(7, 125), new System.Drawing.Size(93, 13), 4);
            configurarRotulo(this.labelControl4, "labelControl4", "Inscrição Estadual:", new System.Drawing.Point(7, 99), new System.Drawing.Size(91, 13), 3);
            configurarRotulo(this.labelControl3, "labelControl3", "Nome Fantasia:", new System.Drawing.Point(7, 73), new System.Drawing.Size(75, 13), 2);
            configurarRotulo(this.labelControl2, "labelControl2", "Razão Social:", new System.Drawing.Point(7, 47), new System.Drawing.Size(64, 13), 1);
            configurarRotulo(this.labelControl1, "labelControl1", "CNPJ:", new System.Drawing.Point(7, 21), new System.Drawing.Size(29, 13), 0);

            // groupBox2
            this.groupBox2.Anchor = ancoraLargura;
            this.groupBox2.Controls.Add(this.labelControl17);
            this.groupBox2.Controls.Add(this.txtDDD);
            this.groupBox2.Controls.Add(this.txtCEP);
            this.groupBox2.Controls.Add(this.txtTelefone);
            this.groupBox2.Controls.Add(this.txtIBGEMunicipio);
            this.groupBox2.Controls.Add(this.txtIBGEUF);
            this.groupBox2.Controls.Add(this.txtMunicipio);
            this.groupBox2.Controls.Add(this.txtUF);
            this.groupBox2.Controls.Add(this.txtBairro);
            this.groupBox2.Controls.Add(this.txtComplemento);
            this.groupBox2.Controls.Add(this.txtNumero);
            this.groupBox2.Controls.Add(this.txtLogradouro);
            this.groupBox2.Controls.Add(this.labelControl16);
            this.groupBox2.Controls.Add(this.labelControl15);
            this.groupBox2.Controls.Add(this.labelControl14);
            this.groupBox2.Controls.Add(this.labelControl13);
            this.groupBox2.Controls.Add(this.labelControl7);
            this.groupBox2.Controls.Add(this.labelControl8);
            this.groupBox2.Controls.Add(this.labelControl9);
            this.groupBox2.Controls.Add(this.labelControl10);
            this.groupBox2.Controls.Add(this.labelControl11);
            this.groupBox2.Controls.Add(this.labelControl12);
            this.groupBox2.Location = new System.Drawing.Point(3, 185);
            this.groupBox2.Name = "groupBox2";
            this.groupBox2.Size = new System.Drawing.Size(547, 146);
            this.groupBox2.TabIndex = 2;
            this.groupBox2.TabStop = false;
            this.groupBox2.Text = "Endereço";

            // rótulos do endereço
            configurarRotulo(this.labelControl17, "labelControl17", "-", new System.Drawing.Point(147, 122), new System.Drawing.Size(4, 13), 31);
            this.labelControl16.Anchor = ancoraDireita;
            configurarRotulo(this.labelControl16, "labelControl16", "CEP:", new System.Drawing.Point(301, 121), new System.Drawing.Size(23, 13), 18);
            this.labelControl15.Anchor = ancoraDireita;
            configurarRotulo(this.labelControl15, "labelControl15", "Nº IBGE Município:", new System.Drawing.Point(301, 95), new System.Drawing.Size(88, 13), 16);
            this.labelControl14.Anchor = ancoraDireita;
            configurarRotulo(this.labelControl14, "labelControl14", "Município:", new System.Drawing.Point(301, 69), new System.Drawing.Size(47, 13), 14);
            this.labelControl13.Anchor = ancoraDireita;
            configurarRotulo(this.labelControl13, "labelControl13", "Bairro:", new System.Drawing.Point(301, 43), new System.Drawing.Size(32, 13), 12);
            this.labelControl7.Anchor = ancoraDireita;
            configurarRotulo(this.labelControl7, "labelControl7", "Número:", new System.Drawing.Point(301, 17), new System.Drawing.Size(41, 13), 10);
            configurarRotulo(this.labelControl8, "labelControl8", "Telefone:", new System.Drawing.Point(7, 125), new System.Drawing.Size(46, 13), 4);
            configurarRotulo(this.labelControl9, "labelControl9", "Nº IBGE UF:", new System.Drawing.Point(7, 99), new System.Drawing.Size(58, 13), 3);
            configurarRotulo(this.labelControl10, "labelControl10", "UF:", new System.Drawing.Point(7, 73), new System.Drawing.Size(17, 13), 2);
            configurarRotulo(this.labelControl11, "labelControl11", "Complemento:", new System.Drawing.Point(7, 47), new System.Drawing.Size(69, 13), 1);
            configurarRotulo(this.labelControl12, "labelControl12", "Logradouro:", new System.Drawing.Point(7, 21), new System.Drawing.Size(59, 13), 0);

            // dlfMenu
            this.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault";

            // cboLojaEmitente
            this.cboLojaEmitente.DisplayMember = "Descricao";
            this.cboLojaEmitente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboLojaEmitente.FormattingEnabled = true;
            this.cboLojaEmitente.Items.AddRange(new object[] { "Selecione" });
            this.cboLojaEmitente.Location = new System.Drawing.Point(109, 6);
            this.cboLojaEmitente.Name = "cboLojaEmitente";
            this.cboLojaEmitente.Size = new System.Drawing.Size(293, 22);
            this.cboLojaEmitente.TabIndex = 16;
            this.cboLojaEmitente.SelectedIndexChanged += new System.EventHandler(this.cboLojaEmitente_SelectedIndexChanged);

            // lblLojaEmitente
            configurarRotulo(this.lblLojaEmitente, "lblLojaEmitente", "Loja:", new System.Drawing.Point(10, 9), new System.Drawing.Size(24, 13), 18);

            // campos do endereço
            configurarCampo(this.txtDDD, "txtDDD", AnchorStyles.Top | AnchorStyles.Left, Controles.TextoNumerico.TipoFormatacao.SomenteNumeros,
                new System.Drawing.Point(106, 118), 14, new System.Drawing.Size(37, 20), 30);
            this.txtDDD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            configurarCampo(this.txtCEP, "txtCEP", ancoraDireita, Controles.TextoNumerico.TipoFormatacao.SomenteNumeros,
                new System.Drawing.Point(395, 118), 8, tamanhoCampo, 29);
            configurarCampo(this.txtTelefone, "txtTelefone", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.SomenteNumeros,
                new System.Drawing.Point(155, 118), 14, new System.Drawing.Size(86, 20), 28);
            configurarCampo(this.txtIBGEMunicipio, "txtIBGEMunicipio", ancoraDireita, Controles.TextoNumerico.TipoFormatacao.SomenteNumeros,
                new System.Drawing.Point(395, 92), 7, tamanhoCampo, 27);
            configurarCampo(this.txtIBGEUF, "txtIBGEUF", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.SomenteNumeros,
                new System.Drawing.Point(106, 92), 7, tamanhoCampo, 26);
            configurarCampo(this.txtMunicipio, "txtMunicipio", ancoraDireita, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(395, 66), 60, tamanhoCampo, 25);
            configurarCampo(this.txtUF, "txtUF", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(106, 66), 2, tamanhoCampo, 24);
            configurarCampo(this.txtBairro, "txtBairro", ancoraDireita, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(395, 40), 60, tamanhoCampo, 23);
            configurarCampo(this.txtComplemento, "txtComplemento", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(106, 40), 60, tamanhoCampo, 22);
            configurarCampo(this.txtNumero, "txtNumero", ancoraDireita, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(395, 14), 60, tamanhoCampo, 21);
            configurarCampo(this.txtLogradouro, "txtLogradouro", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(106, 14), 60, tamanhoCampo, 20);

            // campos da identificação
            configurarCampo(this.txtInscricaoMunicipal, "txtInscricaoMunicipal", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(106, 118), 50, tamanhoCampo, 17);
            configurarCampo(this.txtCNAE, "txtCNAE", ancoraDireita, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(395, 92), 7, tamanhoCampo, 16);
            configurarCampo(this.txtInscricaoEstadual, "txtInscricaoEstadual", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(106, 92), 50, tamanhoCampo, 15);
            configurarCampo(this.txtNomeFantasia, "txtNomeFantasia", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(106, 66), 60, new System.Drawing.Size(424, 20), 14);
            configurarCampo(this.txtRazaoSocial, "txtRazaoSocial", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(106, 40), 60, new System.Drawing.Size(424, 20), 13);
            configurarCampo(this.txtCNPJ, "txtCNPJ", ancoraLargura, Controles.TextoNumerico.TipoFormatacao.Nenhuma,
                new System.Drawing.Point(106, 14), 14, tamanhoCampo, 12);

            // ucEmitente
            this.Appearance.BackColor = System.Drawing.Color.WhiteSmoke;
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.Controls.Add(this.lblLojaEmitente);
            this.Controls.Add(this.cboLojaEmitente);
            this.Controls.Add(this.groupBox2);
            this.Controls.Add(this.groupBox1);
            this.Name = "ucEmitente";
            this.Size = new System.Drawing.Size(556, 336);
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.groupBox2.ResumeLayout(false);
            this.groupBox2.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        /// <summary>
        /// Text fields are internal, so other code in the same assembly can read or set them
        /// directly, bypassing the Emitente property.
        /// </summary>
        private System.Windows.Forms.GroupBox groupBox1;
        private DevExpress.XtraEditors.LabelControl labelControl6;
        private DevExpress.XtraEditors.LabelControl labelControl5;
        private DevExpress.XtraEditors.LabelControl labelControl4;
        private DevExpress.XtraEditors.LabelControl labelControl3;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraEditors.LabelControl labelControl1;
        private System.Windows.Forms.GroupBox groupBox2;
        private DevExpress.XtraEditors.LabelControl labelControl16;
        private DevExpress.XtraEditors.LabelControl labelControl15;
        private DevExpress.XtraEditors.LabelControl labelControl14;
        private DevExpress.XtraEditors.LabelControl labelControl13;
        private DevExpress.XtraEditors.LabelControl labelControl7;
        private DevExpress.XtraEditors.LabelControl labelControl8;
        private DevExpress.XtraEditors.LabelControl labelControl9;
        private DevExpress.XtraEditors.LabelControl labelControl10;
        private DevExpress.XtraEditors.LabelControl labelControl11;
        private DevExpress.XtraEditors.LabelControl labelControl12;
        internal Controles.TextoNumerico txtInscricaoMunicipal;
        internal Controles.TextoNumerico txtCNAE;
        internal Controles.TextoNumerico txtInscricaoEstadual;
        internal Controles.TextoNumerico txtNomeFantasia;
        internal Controles.TextoNumerico txtRazaoSocial;
        internal Controles.TextoNumerico txtCEP;
        internal Controles.TextoNumerico txtTelefone;
        internal Controles.TextoNumerico txtIBGEMunicipio;
        internal Controles.TextoNumerico txtIBGEUF;
        internal Controles.TextoNumerico txtMunicipio;
        internal Controles.TextoNumerico txtUF;
        internal Controles.TextoNumerico txtBairro;
        internal Controles.TextoNumerico txtComplemento;
        internal Controles.TextoNumerico txtNumero;
        internal Controles.TextoNumerico txtLogradouro;
        internal Controles.TextoNumerico txtCNPJ;
        internal DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
        private DevExpress.XtraEditors.LabelControl labelControl17;
        internal Controles.TextoNumerico txtDDD;
        private Stimulsoft.Controls.StiComboBox cboLojaEmitente;
        private DevExpress.XtraEditors.LabelControl lblLojaEmitente;

        #endregion
    }
}
