namespace NFe.UserControls
{
    partial class ucConfiguracoes
    {
        /// <summary> 
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;


        /// <summary> 
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Component Designer generated code

        /// <summary> 
        /// Required method for Designer support - do not modify 
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.chkEfetuarCredito = new DevExpress.XtraEditors.CheckEdit();
            this.chkCancelarContasPagar = new DevExpress.XtraEditors.CheckEdit();
            this.chkRealizarRecebimento = new DevExpress.XtraEditors.CheckEdit();
            this.chkMovimentarEstoque = new DevExpress.XtraEditors.CheckEdit();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel(this.components);
            this.groupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.chkEfetuarCredito.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkCancelarContasPagar.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkRealizarRecebimento.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkMovimentarEstoque.Properties)).BeginInit();
            this.SuspendLayout();
            // 
            // groupBox1
            // 
            this.groupBox1.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.groupBox1.Controls.Add(this.chkEfetuarCredito);
            this.groupBox1.Controls.Add(this.chkCancelarContasPagar);
            this.groupBox1.Controls.Add(this.chkRealizarRecebimento);
            this.groupBox1.Controls.Add(this.chkMovimentarEstoque);
            this.groupBox1.Location = new System.Drawing.Point(3, 3);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(547, 146);
            this.groupBox1.TabIndex = 1;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "Controles";
            // 
            // chkEfetuarCredito
            // 
            this.chkEfetuarCredito.Location = new System.Drawing.Point(6, 109);
            this.chkEfetuarCredito.Name = "chkEfetuarCredito";
            this.chkEfetuarCredito.Properties.Caption = "Efetuar crédito na conta do cliente (devolução de vendas)";
            this.chkEfetuarCredito.Size = new System.Drawing.Size(345, 19);
            this.chkEfetuarCredito.TabIndex = 3;
            this.chkEfetuarCredito.Visible = false;
            // 
            // chkCancelarContasPagar
            // 
            this.chkCancelarContasPagar.Location = new System.Drawing.Point(6, 84);
            this.chkCancelarContasPagar.Name = "chkCancelarContasPagar";
            this.chkCancelarContasPagar.Properties.Caption = "Cancelar contas a pagar (devolução de compras)";
            this.chkCancelarContasPagar.Size = new System.Drawing.Size(274, 19);
            this.chkCancelarContasPagar.TabIndex = 2;
            this.chkCancelarContasPagar.Visible = false;
            // 
            // chkRealizarRecebimento
            // 
            this.chkRealizarRecebimento.EditValue = true;
            this.chkRealizarRecebimento.Location = new System.Drawing.Point(6, 59);
            this.chkRealizarRecebimento.Name = "chkRealizarRecebimento";
            this.chkRealizarRecebimento.Properties.Caption = "Realizar recebimento (movimenta caixa)";
            this.chkRealizarRecebimento.Size = new System.Drawing.Size(274, 19);
            this.chkRealizarRecebimento.TabIndex = 1;
            // 
            // chkMovimentarEstoque
            // 
            this.chkMovimentarEstoque.EditValue = true;
            this.chkMovimentarEstoque.Location = new System.Drawing.Point(6, 34);
            this.chkMovimentarEstoque.Name = "chkMovimentarEstoque";
            this.chkMovimentarEstoque.Properties.Caption = "Movimentar Estoque";
            this.chkMovimentarEstoque.Size = new System.Drawing.Size(155, 19);
            this.chkMovimentarEstoque.TabIndex = 0;
            // 
            // dlfMenu
            // 
            this.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault";
            // 
            // ucConfiguracoes
            // 
            this.Appearance.BackColor = System.Drawing.Color.WhiteSmoke;
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.Controls.Add(this.groupBox1);
            this.Name = "ucConfiguracoes";
            this.Size = new System.Drawing.Size(556, 306);
            this.groupBox1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.chkEfetuarCredito.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkCancelarContasPagar.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkRealizarRecebimento.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.chkMovimentarEstoque.Properties)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion

        private System.Windows.Forms.GroupBox groupBox1;
        internal DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
        private DevExpress.XtraEditors.CheckEdit chkEfetuarCredito;
        private DevExpress.XtraEditors.CheckEdit chkCancelarContasPagar;
        private DevExpress.XtraEditors.CheckEdit chkRealizarRecebimento;
        private DevExpress.XtraEditors.CheckEdit chkMovimentarEstoque;
    }
}
