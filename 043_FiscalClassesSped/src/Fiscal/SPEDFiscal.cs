/*
 * Writes a SPED fiscal file for one store and date range. It refuses to run when CaixaAberto
 * reports an open cash register in the period. It then derives extra generation flags from the
 * selected filters and appends blocks 0, C, D, E, G, H, 1 and 9, in that fixed order, to one
 * StringBuilder through a single MontarObjeto instance. The inventory reference date from
 * GetDataRef decides whether inventory products and the H005/H010 records are produced. The text
 * is written to the given path only after every block is built, so this method writes nothing if
 * any step throws.
 */
using System;
using System.Linq;
using System.Text;
using System.IO;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using ClassesMisterChefNet;
namespace Fiscal
{
    /// <summary>
    /// Built with a connection string and the UI controls it later hands to MontarObjeto; GerarEFD
    /// is its only operation.
    /// </summary>
    public class SpedFiscal
    {
        /// <summary>
        /// Passed unchanged to CaixaAberto, GetDataRef and every register builder that takes a
        /// connection.
        /// </summary>
        public string ConexaoDados { get; set; }

        /// <summary>
        /// These three UI references are only stored here and forwarded to MontarObjeto when
        /// GerarEFD runs; the constructor replaces the null defaults with whatever the caller
        /// supplies, including null.
        /// </summary>
        private DevExpress.XtraEditors.ProgressBarControl _progress = null;
        private GroupBox _grp = null;
        private Form _frm = null;
            
        public SpedFiscal(string conexaoDados, ProgressBarControl progress, GroupBox grp, Form owner)
        {
            this.ConexaoDados = conexaoDados;
            this._progress = progress;
            this._grp = grp;
            this._frm = owner;
        }

        public void GerarEFD(string pathAndFileName, 
            DateTime dataInicio, 
            DateTime dataFim, 
            int loja,
            string perfil,
            //Selecionados
            ClasseSpedFiscalFiltros filtros
            )
        {
            try
            {
                // Checked before any output is built: a non-blank result is placed in the
                // exception message and aborts the whole run.
                String s_caixaAberto = Fiscal.ClassesSped.DaoSped.CaixaAberto(ConexaoDados, dataInicio, dataFim, loja);

                if(!String.IsNullOrWhiteSpace(s_caixaAberto))
                {
                    throw new Exception("Não é possível gerar o SPED, o seguinte caixa está aberto: \n" + s_caixaAberto + "\nfeche-o para proseguir!");
                }

                StringBuilder sb_saida = new StringBuilder();

                // One instance builds every register below, so the calls that follow run against
                // it in file order.
                ClassesSped.MontarObjeto montarObjeto = new ClassesSped.MontarObjeto(filtros, _progress, _grp, _frm);

                // A null result switches off inventory products below and skips H005/H010 in block
                // H.
                DateTime? DataRef = montarObjeto.GetDataRef(ConexaoDados, dataFim);

                // The derived flags are set before any register is built. Entry goods follow C170,
                // emergency-mode items are on when C321 or C370 is selected, and coupon items are
                // on when any of C425, C470 or C495 is. For example, with only C470 checked,
                // GerarItensCupomFiscal is true and GerarItensModoEmergencial is false.
                montarObjeto.Filtro.GerarEntradaMercadoria = montarObjeto.Filtro.GerarC170;

                montarObjeto.Filtro.GerarItensModoEmergencial = (montarObjeto.Filtro.GerarC321 == true || montarObjeto.Filtro.GerarC370 == true);

                montarObjeto.Filtro.GerarItensCupomFiscal = (montarObjeto.Filtro.GerarC425 == true || 
                                                             montarObjeto.Filtro.GerarC470 == true || 
                                                             montarObjeto.Filtro.GerarC495 == true);

                montarObjeto.Filtro.GerarProdutosInventarioSPED = (DataRef != null);

                //Bloco 0
                sb_saida.Append(montarObjeto.MontarRegistro0000(ConexaoDados, loja, dataInicio, dataFim, false, perfil)); 
                sb_saida.Append(montarObjeto.MontarRegistro0001(ConexaoDados));
                sb_saida.Append(montarObjeto.MontarRegistro0005(ConexaoDados, loja));
                sb_saida.Append(montarObjeto.MontarRegistro0100(ConexaoDados, loja));
                // filtros.GerarC113 is also passed to 0450, so both 0150 and 0450 are built
                // knowing whether C113 is selected.
                sb_saida.Append(montarObjeto.MontarRegistro0150(ConexaoDados, loja, dataInicio, dataFim, false, filtros.GerarC113));
                sb_saida.Append(montarObjeto.MontarRegistro0190(ConexaoDados, loja, dataInicio, dataFim, DataRef, true, perfil));
                sb_saida.Append(montarObjeto.MontarRegistro0200(ConexaoDados, loja, dataInicio, dataFim, DataRef, true, perfil));
                if (filtros.Gerar0450) sb_saida.Append(montarObjeto.MontarRegistro0450(ConexaoDados, loja, dataInicio, dataFim, filtros.GerarC113));
                if (filtros.Gerar0460) sb_saida.Append(montarObjeto.MontarRegistro0460(ConexaoDados, loja, dataInicio, dataFim));
                sb_saida.Append(montarObjeto.MontarRegistro0990());
                
                //Bloco C
                sb_saida.Append(montarObjeto.MontarRegistroC001(ConexaoDados));
                // Each optional C register is built only when its filter flag is set, while the
                // C001 opening and C990 closing are always written.
                if (filtros.GerarC100) sb_saida.Append(montarObjeto.MontarRegistroC100(ConexaoDados, loja, dataInicio, dataFim));
                if (filtros.GerarC300) sb_saida.Append(montarObjeto.MontarRegistroC300(ConexaoDados, loja, dataInicio, dataFim));
                if (filtros.GerarC350) sb_saida.Append(montarObjeto.MontarRegistroC350(ConexaoDados, loja, dataInicio, dataFim));
                if (filtros.GerarC400) sb_saida.Append(montarObjeto.MontarRegistroC400(ConexaoDados, loja, dataInicio, dataFim));
                if (filtros.GerarC800) sb_saida.Append(montarObjeto.MontarRegistroC800(ConexaoDados, loja, dataInicio, dataFim));
                if (filtros.GerarC860) sb_saida.Append(montarObjeto.MontarRegistroC860(ConexaoDados, loja, dataInicio, dataFim));
                sb_saida.Append(montarObjeto.MontarRegistroC990());

                //Bloco D
                sb_saida.Append(montarObjeto.MontarRegistroD001(ConexaoDados));
                sb_saida.Append(montarObjeto.MontarRegistroD990());

                //Bloco E
                sb_saida.Append(montarObjeto.MontarRegistroE001(ConexaoDados));
                sb_saida.Append(montarObjeto.MontarRegistroE100(ConexaoDados, dataInicio, dataFim));
                sb_saida.Append(montarObjeto.MontarRegistroE110(ConexaoDados));
                sb_saida.Append(montarObjeto.MontarRegistroE990());

                //Bloco G
                sb_saida.Append(montarObjeto.MontarRegistroG001(ConexaoDados));
                sb_saida.Append(montarObjeto.MontarRegistroG990());
    
                // Bloco H
                sb_saida.Append(montarObjeto.MontarRegistroH001(ConexaoDados, loja, DataRef));
                if (DataRef != null) //Quando da data de referencia do inventario, 
                {                    //tem q gerar o bloco H pq a apuracao de icms q verifica o DataRef do inventario e pega do bloco H por Data
                    // Both H005 and H010 receive the non-null DataRef; H010 also gets dataInicio.
                    sb_saida.Append(montarObjeto.MontarRegistroH005(ConexaoDados, DataRef, loja));
                    sb_saida.Append(montarObjeto.MontarRegistroH010(ConexaoDados, DataRef, loja, dataInicio));
                }
                sb_saida.Append(montarObjeto.MontarRegistroH990()); 

                //Bloco 1
                sb_saida.Append(montarObjeto.MontarRegistro1001(ConexaoDados, (dataInicio.Year < 2012 || dataInicio.Month < 7) && (dataInicio.Year < 2013) ? 1 : 0));
                sb_saida.Append(montarObjeto.MontarRegistro1010(ConexaoDados));
                sb_saida.Append(montarObjeto.MontarRegistro1990());
                
                //Bloco 9
                sb_saida.Append(montarObjeto.MontarRegistro9001(ConexaoDados));

                sb_saida.Append(montarObjeto.MontarRegistro9900());

                sb_saida.Append(montarObjeto.MontarRegistro9990());

                sb_saida.Append(montarObjeto.MontarRegistro9999());

                // Writing with ISO-8859-1 keeps accented characters.
                File.WriteAllText(pathAndFileName, sb_saida.ToString(), Encoding.GetEncoding("ISO-8859-1"));

            }
            catch (Exception ex)
            {
                throw new Exception(ex.Message);
            }
        }
    }
}
