/*
 * Shows a progress window with an animated bar between two navy labels, all three public so
 * calling code can update them directly.
 */
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace IntegracaoSocioTorcedor.UI
{
    public class frmProgressao : XtraForm
    {
        private IContainer components;

        public frmProgressao()
        {
            InitializeComponent();
        }

        public ProgressBar progressBar;
        public Label lblProgressao;
        public Label lblStatus;

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Controls are added in reverse order because top docking stacks the last-added control
        /// highest, giving label, bar, then status.
        /// </summary>
        private void InitializeComponent()
        {
            this.progressBar = new ProgressBar();
            this.lblProgressao = new Label();
            this.lblStatus = new Label();
            this.SuspendLayout();
            // 
            // progressBar
            // 
            this.progressBar.Dock = DockStyle.Top;
            this.progressBar.Location = new Point(10, 33);
            this.progressBar.Name = "progressBar";
            this.progressBar.Size = new Size(552, 45);
            this.progressBar.Style = ProgressBarStyle.Marquee;
            this.progressBar.TabIndex = 0;
            // 
            // lblProgressao
            // 
            this.lblProgressao.AutoSize = true;
            this.lblProgressao.Dock = DockStyle.Top;
            this.lblProgressao.Font = new Font("Arial Narrow", 14.25F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.lblProgressao.ForeColor = Color.Navy;
            this.lblProgressao.Location = new Point(10, 10);
            this.lblProgressao.Name = "lblProgressao";
            this.lblProgressao.Size = new Size(550, 23);
            this.lblProgressao.TabIndex = 1;
            this.lblProgressao.Text = ".......................................................................................................................................";
            // 
            // lblStatus
            // 
            this.lblStatus.AutoSize = true;
            this.lblStatus.Dock = DockStyle.Top;
            this.lblStatus.Font = new Font("Arial Narrow", 12F, FontStyle.Regular, GraphicsUnit.Point, ((byte)(0)));
            this.lblStatus.ForeColor = Color.Navy;
            this.lblStatus.Location = new Point(10, 78);
            this.lblStatus.Name = "lblStatus";
            this.lblStatus.Size = new Size(0, 20);
            this.lblStatus.TabIndex = 2;
            // 
            // frmProgressao
            // 
            this.Appearance.BackColor = Color.FromArgb(166, 198, 239);
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleMode = AutoScaleMode.Inherit;
            this.AutoSize = true;
            this.ClientSize = new Size(572, 34);
            this.ControlBox = false;
            this.Controls.Add(this.lblStatus);
            this.Controls.Add(this.progressBar);
            this.Controls.Add(this.lblProgressao);
            this.FormBorderStyle = FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmProgressao";
            this.Padding = new Padding(10);
            this.ShowInTaskbar = false;
            this.StartPosition = FormStartPosition.CenterScreen;
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
