/*
 * Builds a configured ACBrECF printer object from the stored ECF configuration. GetECF loads the
 * row through the DAL, fixes the timeout and data bits, and maps the free-text model name to a
 * ModeloECF value by case-insensitive substring match. For one model family it also takes baud and
 * port from an XML file in the 32-bit system folder when that file exists. ConfigurarEcf copies
 * the model and port onto a new ACBrECF, and copies the baud only for that same family.
 */
using System;
using System.Linq;
using DAL;
using Model;

using ACBrFramework.ECF;
using ClassesMisterChefNet;
using System.Data;
using System.IO;
using UteisExtensions;

namespace BLL
{
    public class ConfiguracaoEcfBLL
    {
        private ConfiguracaoEcfDAL _dal;

        public ConfiguracaoEcfBLL(ClasseFuncoesGerais comCls)
        {
            _dal = new ConfiguracaoEcfDAL(comCls);
        }

        /// <summary>
        /// Returns null unchanged when the DAL finds no configuration. The model checks are
        /// separate ifs, so a name containing two model tokens ends with the later match.
        /// </summary>
        private ConfiguracaoEcf GetECF(bool gEcf)
        {
            var cfg = _dal.GetEcfConfiguracoes(gEcf);
            if (cfg != null)
            {
                // parametros que nunca mudam
                cfg.TimeOut = 3;
                cfg.DataBits = 8;

                if (cfg.NomeModeloEcf.ToUpper().Contains("DARUMA"))
                {
                    cfg.ModeloEcf = ModeloECF.Daruma;

                    // SystemX86 is the 32-bit system folder. When the file is absent, the baud and
                    // port from the database are kept.
                    string caminhoDaruma = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.SystemX86), "DarumaFramework.xml");
                    if (File.Exists(caminhoDaruma))
                    {
                        var dsXml = new DataSet();

                        dsXml.ReadXml(caminhoDaruma);

                        DataTable Parametros = dsXml.Tables["ECF"];

                        // Only the first row of the ECF table is read.
                        cfg.Baud = Parametros.Rows[0]["Velocidade"].ToInt32();
                        cfg.Porta = Parametros.Rows[0]["PortaSerial"].ToString();
                    }
                } 
                if (cfg.NomeModeloEcf.ToUpper().Contains("BEMATECH"))
                {
                    cfg.ModeloEcf = ModeloECF.Bematech;
                }
                if (cfg.NomeModeloEcf.ToUpper().Contains("ELGIN"))
                {
                    cfg.ModeloEcf = ModeloECF.FiscNET;
                }
                if (cfg.NomeModeloEcf.ToUpper().Contains("SWEDA"))
                {
                    cfg.ModeloEcf = ModeloECF.Sweda;
                }
                if (cfg.NomeModeloEcf.ToUpper().Contains("EPSON"))
                {
                    cfg.ModeloEcf = ModeloECF.Epson;
                }
            }

            return cfg;
        }

        public ACBrECF ConfigurarEcf(bool gEcf)
        {
            var cfg = GetECF(gEcf);
            // A new ACBrECF is returned even when no configuration exists, so callers never
            // receive null from here.
            var ecf = new ACBrECF();
            if (cfg != null)
            {
                ecf.Modelo = cfg.ModeloEcf;
                ecf.Device.Porta = cfg.Porta;
                if (cfg.NomeModeloEcf.ToUpper().Contains("DARUMA"))
                {
                    // Other models leave Device.Baud as the new object already had it.
                    ecf.Device.Baud = cfg.Baud;
                }
            }

            return ecf;
        }
    }
}
