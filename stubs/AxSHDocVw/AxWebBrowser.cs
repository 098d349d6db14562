// Stands in for AxSHDocVw.AxWebBrowser, the hosted Internet Explorer control: there is no web
// renderer here and pages outside this machine are not reached, so the control keeps the address
// it is sent to and shows it.
using System.Windows.Forms;

namespace AxSHDocVw
{
    public class AxWebBrowser : Control, System.ComponentModel.ISupportInitialize
    {
        private readonly Label endereco = new Label { Dock = DockStyle.Fill, UseMnemonic = false };

        public AxWebBrowser() { Controls.Add(endereco); }

        public AxHost.State OcxState { get; set; }
        public string LocationURL { get; private set; } = "";
        void System.ComponentModel.ISupportInitialize.BeginInit() { }
        void System.ComponentModel.ISupportInitialize.EndInit() { }

        public void Navigate(string URL)
        {
            LocationURL = URL;
            endereco.Text = URL;
        }
    }
}
