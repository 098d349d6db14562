namespace NFe.UserControls
{
    partial class ucTransportadora
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.grpVeiculo = new System.Windows.Forms.GroupBox();
            this.txtRNTC = new DevExpress.XtraEditors.TextEdit();
            this.txtPlaca = new DevExpress.XtraEditors.TextEdit();
            this.cboUF = new Stimulsoft.Controls.StiComboBox();
            this.labelControl4 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl3 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel();
            this.lblModalidadeFrete = new DevExpress.XtraEditors.LabelControl();
            this.grpVolume = new System.Windows.Forms.GroupBox();
            this.txtPesoBruto = new DevExpress.XtraEditors.TextEdit();
            this.txtPesoLiquido = new DevExpress.XtraEditors.TextEdit();
            this.txtNumeracao = new DevExpress.XtraEditors.TextEdit();
            this.txtMarca = new DevExpress.XtraEditors.TextEdit();
            this.txtEspecie = new DevExpress.XtraEditors.TextEdit();
            this.txtQtde = new DevExpress.XtraEditors.TextEdit();
            this.labelControl9 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl8 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl7 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl6 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl5 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
            this.cboModalidade = new Stimulsoft.Controls.StiComboBox();
            this.grpVeiculo.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtRNTC.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtPlaca.Properties)).BeginInit();
            this.grpVolume.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtPesoBruto.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtPesoLiquido.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtNumeracao.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtMarca.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtEspecie.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtQtde.Properties)).BeginInit();
            this.SuspendLayout();
            // 
            // grpVeiculo
            // 
            this.grpVeiculo.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.grpVeiculo.Controls.Add(this.txtRNTC);
            this.grpVeiculo.Controls.Add(this.txtPlaca);
            this.grpVeiculo.Controls.Add(this.cboUF);
            this.grpVeiculo.Controls.Add(this.labelControl4);
            this.grpVeiculo.Controls.Add(this.labelControl3);
            this.grpVeiculo.Controls.Add(this.labelControl1);
            this.grpVeiculo.Enabled = false;
            this.grpVeiculo.Location = new System.Drawing.Point(3, 56);
            this.grpVeiculo.Name = "grpVeiculo";
            this.grpVeiculo.Size = new System.Drawing.Size(593, 97);
            this.grpVeiculo.TabIndex = 1;
            this.grpVeiculo.TabStop = false;
            this.grpVeiculo.Text = "Veículo";
            // 
            // txtRNTC
            // 
            this.txtRNTC.EnterMoveNextControl = true;
            this.txtRNTC.Location = new System.Drawing.Point(107, 68);
            this.txtRNTC.Name = "txtRNTC";
            this.txtRNTC.Properties.Appearance.BorderColor = System.Drawing.Color.Gray;
            this.txtRNTC.Properties.Appearance.Options.UseBorderColor = true;
            this.txtRNTC.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtRNTC.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtRNTC.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtRNTC.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtRNTC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtRNTC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.txtRNTC.Properties.MaxLength = 20;
            this.txtRNTC.Size = new System.Drawing.Size(180, 20);
            this.txtRNTC.TabIndex = 3;
            // 
            // txtPlaca
            // 
            this.txtPlaca.EnterMoveNextControl = true;
            this.txtPlaca.Location = new System.Drawing.Point(107, 15);
            this.txtPlaca.Name = "txtPlaca";
            this.txtPlaca.Properties.Appearance.BorderColor = System.Drawing.Color.Gray;
            this.txtPlaca.Properties.Appearance.Options.UseBorderColor = true;
            this.txtPlaca.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtPlaca.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtPlaca.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtPlaca.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtPlaca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtPlaca.Properties.Mask.EditMask = "[A-Z]{3}\\d{4}";
            this.txtPlaca.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
            this.txtPlaca.Size = new System.Drawing.Size(180, 20);
            this.txtPlaca.TabIndex = 1;
            // 
            // cboUF
            // 
            this.cboUF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboUF.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.cboUF.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(32)))), ((int)(((byte)(31)))), ((int)(((byte)(53)))));
            this.cboUF.Location = new System.Drawing.Point(106, 41);
            this.cboUF.Name = "cboUF";
            this.cboUF.Size = new System.Drawing.Size(181, 22);
            this.cboUF.TabIndex = 2;
            // 
            // labelControl4
            // 
            this.labelControl4.Location = new System.Drawing.Point(15, 70);
            this.labelControl4.Name = "labelControl4";
            this.labelControl4.Size = new System.Drawing.Size(31, 13);
            this.labelControl4.TabIndex = 15;
            this.labelControl4.Text = "RNTC:";
            // 
            // labelControl3
            // 
            this.labelControl3.Location = new System.Drawing.Point(15, 46);
            this.labelControl3.Name = "labelControl3";
            this.labelControl3.Size = new System.Drawing.Size(17, 13);
            this.labelControl3.TabIndex = 13;
            this.labelControl3.Text = "UF:";
            // 
            // labelControl1
            // 
            this.labelControl1.Location = new System.Drawing.Point(15, 22);
            this.labelControl1.Name = "labelControl1";
            this.labelControl1.Size = new System.Drawing.Size(29, 13);
            this.labelControl1.TabIndex = 0;
            this.labelControl1.Text = "Placa:";
            // 
            // dlfMenu
            // 
            this.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault";
            // 
            // lblModalidadeFrete
            // 
            this.lblModalidadeFrete.Location = new System.Drawing.Point(10, 24);
            this.lblModalidadeFrete.Name = "lblModalidadeFrete";
            this.lblModalidadeFrete.Size = new System.Drawing.Size(87, 13);
            this.lblModalidadeFrete.TabIndex = 3;
            this.lblModalidadeFrete.Text = "Modalidade Frete:";
            // 
            // grpVolume
            // 
            this.grpVolume.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.grpVolume.Controls.Add(this.txtPesoBruto);
            this.grpVolume.Controls.Add(this.txtPesoLiquido);
            this.grpVolume.Controls.Add(this.txtNumeracao);
            this.grpVolume.Controls.Add(this.txtMarca);
            this.grpVolume.Controls.Add(this.txtEspecie);
            this.grpVolume.Controls.Add(this.txtQtde);
            this.grpVolume.Controls.Add(this.labelControl9);
            this.grpVolume.Controls.Add(this.labelControl8);
            this.grpVolume.Controls.Add(this.labelControl7);
            this.grpVolume.Controls.Add(this.labelControl6);
            this.grpVolume.Controls.Add(this.labelControl5);
            this.grpVolume.Controls.Add(this.labelControl2);
            this.grpVolume.Enabled = false;
            this.grpVolume.Location = new System.Drawing.Point(3, 159);
            this.grpVolume.Name = "grpVolume";
            this.grpVolume.Size = new System.Drawing.Size(593, 174);
            this.grpVolume.TabIndex = 13;
            this.grpVolume.TabStop = false;
            this.grpVolume.Text = "Volumes";
            // 
            // txtPesoBruto
            // 
            this.txtPesoBruto.EnterMoveNextControl = true;
            this.txtPesoBruto.Location = new System.Drawing.Point(106, 148);
            this.txtPesoBruto.Name = "txtPesoBruto";
            this.txtPesoBruto.Properties.Appearance.BorderColor = System.Drawing.Color.Gray;
            this.txtPesoBruto.Properties.Appearance.Options.UseBorderColor = true;
            this.txtPesoBruto.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtPesoBruto.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtPesoBruto.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtPesoBruto.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtPesoBruto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtPesoBruto.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.txtPesoBruto.Properties.Mask.EditMask = "\\d\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?,?\\d?\\d?\\d?\\d?";
            this.txtPesoBruto.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
            this.txtPesoBruto.Properties.Mask.ShowPlaceHolders = false;
            this.txtPesoBruto.Properties.MaxLength = 60;
            this.txtPesoBruto.Size = new System.Drawing.Size(302, 20);
            this.txtPesoBruto.TabIndex = 9;
            // 
            // txtPesoLiquido
            // 
            this.txtPesoLiquido.EnterMoveNextControl = true;
            this.txtPesoLiquido.Location = new System.Drawing.Point(106, 124);
            this.txtPesoLiquido.Name = "txtPesoLiquido";
            this.txtPesoLiquido.Properties.Appearance.BorderColor = System.Drawing.Color.Gray;
            this.txtPesoLiquido.Properties.Appearance.Options.UseBorderColor = true;
            this.txtPesoLiquido.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtPesoLiquido.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtPesoLiquido.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtPesoLiquido.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtPesoLiquido.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtPesoLiquido.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.txtPesoLiquido.Properties.Mask.EditMask = "\\d\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?,?\\d?\\d?\\d?\\d?";
            this.txtPesoLiquido.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
            this.txtPesoLiquido.Properties.Mask.ShowPlaceHolders = false;
            this.txtPesoLiquido.Properties.MaxLength = 60;
            this.txtPesoLiquido.Size = new System.Drawing.Size(302, 20);
            this.txtPesoLiquido.TabIndex = 8;
            // 
            // txtNumeracao
            // 
            this.txtNumeracao.EnterMoveNextControl = true;
            this.txtNumeracao.Location = new System.Drawing.Point(106, 98);
            this.txtNumeracao.Name = "txtNumeracao";
            this.txtNumeracao.Properties.Appearance.BorderColor = System.Drawing.Color.Gray;
            this.txtNumeracao.Properties.Appearance.Options.UseBorderColor = true;
            this.txtNumeracao.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtNumeracao.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtNumeracao.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtNumeracao.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtNumeracao.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtNumeracao.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.txtNumeracao.Properties.Mask.EditMask = "\\d{0,60}?";
            this.txtNumeracao.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
            this.txtNumeracao.Properties.Mask.ShowPlaceHolders = false;
            this.txtNumeracao.Properties.MaxLength = 60;
            this.txtNumeracao.Size = new System.Drawing.Size(302, 20);
            this.txtNumeracao.TabIndex = 7;
            // 
            // txtMarca
            // 
            this.txtMarca.EnterMoveNextControl = true;
            this.txtMarca.Location = new System.Drawing.Point(106, 72);
            this.txtMarca.Name = "txtMarca";
            this.txtMarca.Properties.Appearance.BorderColor = System.Drawing.Color.Gray;
            this.txtMarca.Properties.Appearance.Options.UseBorderColor = true;
            this.txtMarca.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtMarca.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtMarca.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtMarca.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtMarca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtMarca.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.txtMarca.Properties.MaxLength = 60;
            this.txtMarca.Size = new System.Drawing.Size(302, 20);
            this.txtMarca.TabIndex = 6;
            // 
            // txtEspecie
            // 
            this.txtEspecie.EnterMoveNextControl = true;
            this.txtEspecie.Location = new System.Drawing.Point(106, 46);
            this.txtEspecie.Name = "txtEspecie";
            this.txtEspecie.Properties.Appearance.BorderColor = System.Drawing.Color.Gray;
            this.txtEspecie.Properties.Appearance.Options.UseBorderColor = true;
            this.txtEspecie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtEspecie.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtEspecie.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtEspecie.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtEspecie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtEspecie.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.txtEspecie.Properties.MaxLength = 60;
            this.txtEspecie.Size = new System.Drawing.Size(302, 20);
            this.txtEspecie.TabIndex = 5;
            // 
            // txtQtde
            // 
            this.txtQtde.EnterMoveNextControl = true;
            this.txtQtde.Location = new System.Drawing.Point(106, 20);
            this.txtQtde.Name = "txtQtde";
            this.txtQtde.Properties.Appearance.BorderColor = System.Drawing.Color.Gray;
            this.txtQtde.Properties.Appearance.Options.UseBorderColor = true;
            this.txtQtde.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtQtde.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtQtde.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtQtde.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtQtde.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtQtde.Properties.Mask.EditMask = "\\d\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?\\d?";
            this.txtQtde.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
            this.txtQtde.Properties.Mask.ShowPlaceHolders = false;
            this.txtQtde.Properties.MaxLength = 15;
            this.txtQtde.Size = new System.Drawing.Size(302, 20);
            this.txtQtde.TabIndex = 4;
            // 
            // labelControl9
            // 
            this.labelControl9.Location = new System.Drawing.Point(15, 152);
            this.labelControl9.Name = "labelControl9";
            this.labelControl9.Size = new System.Drawing.Size(56, 13);
            this.labelControl9.TabIndex = 21;
            this.labelControl9.Text = "Peso Bruto:";
            // 
            // labelControl8
            // 
            this.labelControl8.Location = new System.Drawing.Point(15, 123);
            this.labelControl8.Name = "labelControl8";
            this.labelControl8.Size = new System.Drawing.Size(63, 13);
            this.labelControl8.TabIndex = 19;
            this.labelControl8.Text = "Peso Líquido:";
            // 
            // labelControl7
            // 
            this.labelControl7.Location = new System.Drawing.Point(15, 97);
            this.labelControl7.Name = "labelControl7";
            this.labelControl7.Size = new System.Drawing.Size(58, 13);
            this.labelControl7.TabIndex = 17;
            this.labelControl7.Text = "Numeração:";
            // 
            // labelControl6
            // 
            this.labelControl6.Location = new System.Drawing.Point(15, 71);
            this.labelControl6.Name = "labelControl6";
            this.labelControl6.Size = new System.Drawing.Size(33, 13);
            this.labelControl6.TabIndex = 15;
            this.labelControl6.Text = "Marca:";
            // 
            // labelControl5
            // 
            this.labelControl5.Location = new System.Drawing.Point(15, 48);
            this.labelControl5.Name = "labelControl5";
            this.labelControl5.Size = new System.Drawing.Size(40, 13);
            this.labelControl5.TabIndex = 13;
            this.labelControl5.Text = "Espécie:";
            // 
            // labelControl2
            // 
            this.labelControl2.Location = new System.Drawing.Point(15, 22);
            this.labelControl2.Name = "labelControl2";
            this.labelControl2.Size = new System.Drawing.Size(60, 13);
            this.labelControl2.TabIndex = 0;
            this.labelControl2.Text = "Quantidade:";
            // 
            // cboModalidade
            // 
            this.cboModalidade.DisplayMember = "Value";
            this.cboModalidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboModalidade.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.cboModalidade.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(32)))), ((int)(((byte)(31)))), ((int)(((byte)(53)))));
            this.cboModalidade.Location = new System.Drawing.Point(109, 24);
            this.cboModalidade.Name = "cboModalidade";
            this.cboModalidade.Size = new System.Drawing.Size(181, 22);
            this.cboModalidade.TabIndex = 0;
            this.cboModalidade.ValueMember = "Key";
            this.cboModalidade.SelectedIndexChanged += new System.EventHandler(this.cboModalidade_SelectedIndexChanged);
            // 
            // ucTransportadora
            // 
            this.Appearance.BackColor = System.Drawing.Color.WhiteSmoke;
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.Controls.Add(this.cboModalidade);
            this.Controls.Add(this.grpVolume);
            this.Controls.Add(this.lblModalidadeFrete);
            this.Controls.Add(this.grpVeiculo);
            this.Name = "ucTransportadora";
            this.Size = new System.Drawing.Size(602, 336);
            this.grpVeiculo.ResumeLayout(false);
            this.grpVeiculo.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtRNTC.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtPlaca.Properties)).EndInit();
            this.grpVolume.ResumeLayout(false);
            this.grpVolume.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtPesoBruto.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtPesoLiquido.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtNumeracao.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtMarca.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtEspecie.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtQtde.Properties)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private System.Windows.Forms.GroupBox grpVeiculo;
        private DevExpress.XtraEditors.LabelControl labelControl1;
        internal DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
        private DevExpress.XtraEditors.LabelControl labelControl4;
        private DevExpress.XtraEditors.LabelControl labelControl3;
        private DevExpress.XtraEditors.LabelControl lblModalidadeFrete;
        private System.Windows.Forms.GroupBox grpVolume;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraEditors.LabelControl labelControl8;
        private DevExpress.XtraEditors.LabelControl labelControl7;
        private DevExpress.XtraEditors.LabelControl labelControl6;
        private DevExpress.XtraEditors.LabelControl labelControl5;
        private DevExpress.XtraEditors.LabelControl labelControl9;
        internal Stimulsoft.Controls.StiComboBox cboUF;
        internal Stimulsoft.Controls.StiComboBox cboModalidade;
        private DevExpress.XtraEditors.TextEdit txtPlaca;
        private DevExpress.XtraEditors.TextEdit txtRNTC;
        private DevExpress.XtraEditors.TextEdit txtPesoBruto;
        private DevExpress.XtraEditors.TextEdit txtPesoLiquido;
        private DevExpress.XtraEditors.TextEdit txtNumeracao;
        private DevExpress.XtraEditors.TextEdit txtMarca;
        private DevExpress.XtraEditors.TextEdit txtEspecie;
        private DevExpress.XtraEditors.TextEdit txtQtde;
    }
}
