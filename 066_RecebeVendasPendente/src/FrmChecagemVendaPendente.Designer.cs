namespace RecebeVendasPendente
{
    partial class FrmChecagemVendaPendente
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FrmChecagemVendaPendente));
            this.lblStatus = new System.Windows.Forms.Label();
            this.lbl = new System.Windows.Forms.Label();
            this.lblStatusNow = new System.Windows.Forms.Label();
            this.pBar = new System.Windows.Forms.ProgressBar();
            this.timer1 = new System.Windows.Forms.Timer();
            this.SuspendLayout();
            // 
            // lblStatus
            // 
            this.lblStatus.AutoSize = true;
            this.lblStatus.Location = new System.Drawing.Point(15, 45);
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Size = new System.Drawing.Size(46, 13);
            this.lblStatus.TabIndex = 241;
            this.lblStatus.Text = "Status.:";
            // 
            // lbl
            // 
            this.lbl.AutoSize = true;
            this.lbl.Location = new System.Drawing.Point(12, 16);
            this.lbl.Name = "lbl";
            this.lbl.Size = new System.Drawing.Size(127, 13);
            this.lbl.TabIndex = 240;
            this.lbl.Text = "Aguarde um momento ...";
            // 
            // lblStatusNow
            // 
            this.lblStatusNow.AutoSize = true;
            this.lblStatusNow.Location = new System.Drawing.Point(67, 45);
            this.lblStatusNow.Name = "lblStatusNow";
            this.lblStatusNow.Size = new System.Drawing.Size(110, 13);
            this.lblStatusNow.TabIndex = 239;
            this.lblStatusNow.Text = "Inicializado checagem";
            // 
            // pBar
            // 
            this.pBar.Location = new System.Drawing.Point(12, 67);
            this.pBar.Name = "pBar";
            this.pBar.Size = new System.Drawing.Size(533, 32);
            this.pBar.TabIndex = 238;
            this.pBar.Value = 100;
            // 
            // timer1
            // 
            this.timer1.Interval = 1000;
            this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
            // 
            // FrmChecagemVendaPendente
            // 
            this.Appearance.BackColor = System.Drawing.Color.White;
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(557, 115);
            this.ControlBox = false;
            this.Controls.Add(this.lblStatus);
            this.Controls.Add(this.lbl);
            this.Controls.Add(this.lblStatusNow);
            this.Controls.Add(this.pBar);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Name = "FrmChecagemVendaPendente";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = ":: Paf Ecf Requisito XLVII ::";
            this.Load += new System.EventHandler(this.FrmChecagemVendaPendente_Load);
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        private System.Windows.Forms.Label lblStatus;
        private System.Windows.Forms.Label lbl;
        private System.Windows.Forms.Label lblStatusNow;
        internal System.Windows.Forms.ProgressBar pBar;
        private System.Windows.Forms.Timer timer1;
    }
}
