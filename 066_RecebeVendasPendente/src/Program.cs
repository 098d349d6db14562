/*
 * Starts the pending-sales check window and applies the ECF model, movement date and ECF series
 * from the command line when arguments are given.
 */
using System;
using System.Windows.Forms;

namespace RecebeVendasPendente
{
    static class Program
    {
        /// <summary>
        /// Ponto de entrada principal para o aplicativo.
        /// </summary>
        [STAThread]
        static void Main(string[] args )
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);

            FrmChecagemVendaPendente form = new FrmChecagemVendaPendente();

            // Arguments are read by position. "&" becomes a space in the model and date and is
            // removed from the series.
            if (args.Length > 0)
            {
                form.ModeloEcf = args[0].Replace("&", " ");
                form.DataMovimento = args[1].Replace("&", " ");
                form.SerieEcf = args[2].Replace("&", "");
            }
            

            Application.Run(form);
        }
    }
}
