using System.Drawing;
using DevExpress.Utils.Drawing;
using DevExpress.XtraEditors;
namespace BellaTo.UI
{
    partial class frmProgressoOperacao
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
            this.progress = new System.Windows.Forms.ProgressBar();
            this.lblDescricaoProgresso = new DevExpress.XtraEditors.LabelControl();
            this.SuspendLayout();
            // 
            // progress
            // 
            this.progress.BackColor = System.Drawing.Color.White;
            this.progress.Dock = System.Windows.Forms.DockStyle.Fill;
            this.progress.Location = new System.Drawing.Point(0, 0);
            this.progress.Name = "progress";
            this.progress.Size = new System.Drawing.Size(600, 37);
            this.progress.TabIndex = 234;
            this.progress.Value = 20;
            // 
            // lblDescricaoProgresso
            // 
            this.lblDescricaoProgresso.Appearance.BackColor = System.Drawing.Color.Transparent;
            this.lblDescricaoProgresso.Appearance.BackColor2 = System.Drawing.Color.Transparent;
            this.lblDescricaoProgresso.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.lblDescricaoProgresso.Appearance.Font = new System.Drawing.Font("Arial", 16F);
            this.lblDescricaoProgresso.Appearance.ForeColor = System.Drawing.Color.Red;
            this.lblDescricaoProgresso.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.lblDescricaoProgresso.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.lblDescricaoProgresso.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center;
            this.lblDescricaoProgresso.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.lblDescricaoProgresso.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblDescricaoProgresso.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lblDescricaoProgresso.LineStyle = System.Drawing.Drawing2D.DashStyle.Custom;
            this.lblDescricaoProgresso.Location = new System.Drawing.Point(0, 37);
            this.lblDescricaoProgresso.Name = "lblDescricaoProgresso";
            this.lblDescricaoProgresso.Size = new System.Drawing.Size(600, 23);
            this.lblDescricaoProgresso.TabIndex = 474;
            this.lblDescricaoProgresso.Text = "Interação Tef";
            // 
            // frmProgressoOperacao
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(600, 60);
            this.Controls.Add(this.progress);
            this.Controls.Add(this.lblDescricaoProgresso);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmProgressoOperacao";
            this.ShowIcon = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.ResumeLayout(false);

        }

        #endregion

        internal System.Windows.Forms.ProgressBar progress;
        internal DevExpress.XtraEditors.LabelControl lblDescricaoProgresso;
    }
}
