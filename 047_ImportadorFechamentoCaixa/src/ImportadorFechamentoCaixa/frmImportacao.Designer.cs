namespace ImportadorFechamentoCaixa
{
    partial class frmImportacao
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
            this.components = new System.ComponentModel.Container();
            this.gridFechamentos = new System.Windows.Forms.DataGridView();
            this.btnImportar = new System.Windows.Forms.Button();
            this.btnParar = new System.Windows.Forms.Button();
            this.btnFim = new System.Windows.Forms.Button();
            this.lblStatus = new System.Windows.Forms.Label();
            this.progressBar = new System.Windows.Forms.ProgressBar();
            this.timerImportacao = new System.Windows.Forms.Timer(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.gridFechamentos)).BeginInit();
            this.SuspendLayout();
            //
            // gridFechamentos
            //
            this.gridFechamentos.AllowUserToAddRows = false;
            this.gridFechamentos.AllowUserToDeleteRows = false;
            this.gridFechamentos.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.gridFechamentos.Location = new System.Drawing.Point(8, 8);
            this.gridFechamentos.Name = "gridFechamentos";
            this.gridFechamentos.ReadOnly = true;
            this.gridFechamentos.Size = new System.Drawing.Size(776, 440);
            this.gridFechamentos.TabIndex = 0;
            //
            // btnImportar
            //
            this.btnImportar.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left)));
            this.btnImportar.Location = new System.Drawing.Point(8, 500);
            this.btnImportar.Name = "btnImportar";
            this.btnImportar.Size = new System.Drawing.Size(120, 30);
            this.btnImportar.TabIndex = 1;
            this.btnImportar.Text = "&Importar";
            this.btnImportar.Click += new System.EventHandler(this.btnImportar_Click);
            //
            // btnParar
            //
            this.btnParar.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left)));
            this.btnParar.Location = new System.Drawing.Point(136, 500);
            this.btnParar.Name = "btnParar";
            this.btnParar.Size = new System.Drawing.Size(120, 30);
            this.btnParar.TabIndex = 2;
            this.btnParar.Text = "&Parar";
            this.btnParar.Click += new System.EventHandler(this.btnParar_Click);
            //
            // btnFim
            //
            this.btnFim.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnFim.Location = new System.Drawing.Point(664, 500);
            this.btnFim.Name = "btnFim";
            this.btnFim.Size = new System.Drawing.Size(120, 30);
            this.btnFim.TabIndex = 3;
            this.btnFim.Text = "&Fim";
            this.btnFim.Click += new System.EventHandler(this.btnFim_Click);
            //
            // lblStatus
            //
            this.lblStatus.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.lblStatus.Location = new System.Drawing.Point(8, 454);
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Size = new System.Drawing.Size(776, 18);
            this.lblStatus.TabIndex = 4;
            //
            // progressBar
            //
            this.progressBar.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left) | System.Windows.Forms.AnchorStyles.Right)));
            this.progressBar.Location = new System.Drawing.Point(8, 474);
            this.progressBar.Name = "progressBar";
            this.progressBar.Size = new System.Drawing.Size(776, 18);
            this.progressBar.TabIndex = 5;
            //
            // timerImportacao
            //
            this.timerImportacao.Tick += new System.EventHandler(this.timerImportacao_Tick);
            //
            // frmImportacao
            //
            this.ClientSize = new System.Drawing.Size(792, 538);
            this.Controls.Add(this.gridFechamentos);
            this.Controls.Add(this.lblStatus);
            this.Controls.Add(this.progressBar);
            this.Controls.Add(this.btnImportar);
            this.Controls.Add(this.btnParar);
            this.Controls.Add(this.btnFim);
            this.Name = "frmImportacao";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Importação de Fechamentos de Caixa";
            this.Load += new System.EventHandler(this.frmImportacao_Load);
            ((System.ComponentModel.ISupportInitialize)(this.gridFechamentos)).EndInit();
            this.ResumeLayout(false);
        }

        private System.Windows.Forms.DataGridView gridFechamentos;
        private System.Windows.Forms.Button btnImportar;
        private System.Windows.Forms.Button btnParar;
        private System.Windows.Forms.Button btnFim;
        private System.Windows.Forms.Label lblStatus;
        private System.Windows.Forms.ProgressBar progressBar;
        private System.Windows.Forms.Timer timerImportacao;
    }
}
