// Stands in for SHDocVw.InternetExplorer, Internet Explorer started through COM
// (InternetExplorer.Application): there is no COM and no web renderer here, so it is a window of
// its own holding the hosted browser stand-in (AxSHDocVw.AxWebBrowser), which keeps and shows the
// address it is sent to. Like Internet Explorer's own process, the window stays open after its
// caller has finished, until the user closes it.
using System.Runtime.InteropServices;
using System.Threading;
using System.Windows.Forms;
using AxSHDocVw;

namespace SHDocVw
{
    [ProgId("InternetExplorer.Application"), Guid("0002DF01-0000-0000-C000-000000000046")]
    public class InternetExplorer
    {
        private readonly Form janela = new Form { Text = "Internet Explorer", StartPosition = FormStartPosition.Manual };
        private readonly AxWebBrowser navegador = new AxWebBrowser { Dock = DockStyle.Fill };
        private Thread processo;

        public InternetExplorer()
        {
            janela.Controls.Add(navegador);
        }

        public int Top { get { return janela.Top; } set { janela.Top = value; } }
        public int Left { get { return janela.Left; } set { janela.Left = value; } }
        public int Width { get { return janela.Width; } set { janela.Width = value; } }
        public int Height { get { return janela.Height; } set { janela.Height = value; } }
        // the window has neither bar: these keep what they are set to
        public bool MenuBar { get; set; } = true;
        public bool AddressBar { get; set; } = true;

        public void Navigate(string URL)
        {
            navegador.Navigate(URL);
            janela.Text = URL + " - Internet Explorer";
        }

        /// <summary>True opens the window on a thread of its own, which keeps the program running
        /// until the window is closed; False hides it.</summary>
        public bool Visible
        {
            get { return janela.Visible; }
            set
            {
                if (value && processo == null)
                {
                    processo = new Thread(() => Application.Run(janela)) { Name = "Internet Explorer" };
                    processo.SetApartmentState(ApartmentState.STA);
                    processo.Start();
                }
                else if (!value && janela.IsHandleCreated)
                    janela.Invoke((MethodInvoker)janela.Hide);
            }
        }
    }
}
