/*
 * Refreshes the local menu data and publishes it as files under the CaminhoZip folder.
 * RetornaAtualizacao loads the licence, reads the store list from the local database and writes a
 * version file. It then starts three background downloads: the menu tables, the menu ordering and
 * the images. The menu export checks each configured table's schema against the central server,
 * copies each table that exists locally through CopiaDadosWs, serializes the set to XML and zips
 * it. State passes through instance fields, so CarregaLoja must run before
 * RecuperaLojasExistentes, and both before the version or download steps.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.IO;
using System.Xml.Serialization;
using Classes;
using Common;
using System.Data;
using System.Threading;
using System.Xml.Linq;
using System.Linq;
using System.Text;
using System.Configuration;

namespace AtualizaCardapio.Server
{
    public class AtualizacaoServer
    {
        #region Variáveis de Controle

        /// <summary>
        /// Rows built by CarregaLoja, one per store, with the store code in Tag; it stays null
        /// until CarregaLoja runs, and RecuperaLojasExistentes reads it.
        /// </summary>
        List<ListViewItem> lstLojas = null;
        public AtualizacaoServer()
        { 
        }

        /// <summary>
        /// Table definitions to copy; VerificaSchemasTabelas clears and refills it, and
        /// StartDownloadCardapio then fills in each table's columns and data.
        /// </summary>
        private Common.listTabela configuracaoTabelas;

        /// <summary>
        /// Store codes taken from lstLojas; they bound the earliest menu date and pick the store
        /// whose menu version GeraVersaoBase records.
        /// </summary>
        List<string> _lojasSelecionadas;

        #endregion

        private const string LOJA_CENTRAL = "1";

        /// <summary>
        /// Full update entry point. It runs the set-up steps on a new instance in the order the
        /// fields need, and starts the three background downloads only when GeraVersaoBase returns
        /// true; it returns without waiting for them.
        /// </summary>
        public static void RetornaAtualizacao()
        {
            ExportCore _core = new ExportCore();
            // The validated licence is stored globally because CarregaLojas reads its store limit
            // and CarregaLoja may insert a default store from it.
            Parametros._licencaMisterChef = _core.ValidaLicenca(_core.ObtemArquivoLicenca());

            AtualizacaoServer _ws = new AtualizacaoServer();
            _ws.configuracaoTabelas = new listTabela();
            _ws.CarregaLoja();
            _ws._lojasSelecionadas = _ws.RecuperaLojasExistentes();
            if (_ws.GeraVersaoBase())
            {
                _ws.DownloadCardapio();
                _ws.DownloadOrdenaCardapio();
                _ws.DownloadImagens();
            }
        }

        /// <summary>
        /// Same set-up as RetornaAtualizacao, but it skips the version file and runs only the menu
        /// export, synchronously on the calling thread; it works on a fresh instance, so this
        /// object's fields are left unchanged.
        /// </summary>
        public void RetornaSomenteAtualizaCardapio()
        {
            ExportCore _core = new ExportCore();
            Parametros._licencaMisterChef = _core.ValidaLicenca(_core.ObtemArquivoLicenca());
            AtualizacaoServer _ws = new AtualizacaoServer();
            _ws.configuracaoTabelas = new listTabela();
            _ws.CarregaLoja();
            _ws._lojasSelecionadas = _ws.RecuperaLojasExistentes();

            _ws.StartDownloadCardapio();
        }

        /// <summary>
        /// Carrega as Lojas da Base Local; caso não exista nenhuma, insere uma padrão.
        /// </summary>
        public void CarregaLoja()
        {
            try
            {
                lstLojas = new List<ListViewItem>();

                DataSet dsLojaRemota = CarregaLojas();

                // Each row becomes an item: the code as text and Tag, then the name, the menu
                // version for that code and the menu date.
                if (dsLojaRemota.Tables[0].Rows.Count > 0)
                {
                    foreach (DataRow dr in dsLojaRemota.Tables[0].Rows)
                    {
                        String Loja = dr.ItemArray[0].ToString();

                        ListViewItem _item = new ListViewItem(Loja);
                        _item.Tag = Loja;
                        _item.SubItems.Add(dr.ItemArray[1].ToString());
                        _item.SubItems.Add(Funcoes.getVersaoCardapio(Loja));
                        _item.SubItems.Add(dr.ItemArray[2].ToString());

                        // Shading alternates by position: the first item (count 0) is WhiteSmoke,
                        // the second White, the third WhiteSmoke again.
                        _item.BackColor = lstLojas.Count % 2 == 0 ? System.Drawing.Color.WhiteSmoke : System.Drawing.Color.White;

                        lstLojas.Add(_item);
                    }
                }
                else
                {
                    // With no stores in the table, a default store is inserted from the licence
                    // and the query is run again; if that is still empty, lstLojas stays an empty
                    // list.
                    ExportCore _export = new ExportCore();
                    _export.InsereLojaPadrao(Parametros._licencaMisterChef);

                    DataSet dsLojaLocal = CarregaLojas();

                    if (dsLojaLocal.Tables[0].Rows.Count > 0)
                    {
                        foreach (DataRow dr in dsLojaLocal.Tables[0].Rows)
                        {
                            String Loja = dr.ItemArray[0].ToString();

                            ListViewItem _item = new ListViewItem(Loja);
                            _item.Tag = Loja;
                            _item.SubItems.Add(dr.ItemArray[1].ToString());
                            _item.SubItems.Add(Funcoes.getVersaoCardapio(Loja));
                            _item.SubItems.Add(dr.ItemArray[2].ToString());

                            _item.BackColor = lstLojas.Count % 2 == 0 ? System.Drawing.Color.WhiteSmoke : System.Drawing.Color.White;

                            lstLojas.Add(_item);
                        }
                    }
                }

               
            }
            catch (Exception ex)
            {
                // Errors are only logged; lstLojas then holds whatever items were added before the
                // failure.
                Funcoes.AddLogError(ex);
            }
        }

        private DataSet CarregaLojas()
        {
            try
            {
                DataSet ds = null;
                // The row limit comes from the licence: with a multi-store limit of 3, only the
                // three lowest store codes come back. Columns are LOJA, NOME and DATA, which
                // CarregaLoja reads by index.
                ds = DataBaseManager.RetornaDataSet("SELECT Top " + Parametros._licencaMisterChef.licenca_Multilojas_Lojas + " [CÓDIGO LOJA] AS LOJA, [NOME LOJA] AS NOME,DataCardapio AS DATA FROM [Lojas] ORDER BY [Código Loja]");

                return ds;
            }
            catch (Exception ex)
            {
                Funcoes.AddLogError(ex);
                return null;
            }
        }

        public List<string> RecuperaLojasExistentes()
        {
            try
            {
                List<string> _lojasSelecionadas = new List<string>();

                // Requires CarregaLoja to have run; with lstLojas still null the loop throws, the
                // error is logged and null is returned.
                foreach (ListViewItem item in lstLojas)
                {
                    _lojasSelecionadas.Add(item.Tag.ToString());
                }
                return _lojasSelecionadas;
            }
            catch (Exception ex)
            {
                Funcoes.AddLogError(ex);
                return null;
            }
        }

        private delegate void Download(int Loja);

        Thread m_tBaixadados;

        /// <summary>
        /// Records the start time and runs StartDownloadCardapio on a background thread, which does
        /// not keep the process alive; the thread is kept in m_tBaixadados.
        /// </summary>
        public void DownloadCardapio()
        {
            ExportCore _export = new ExportCore();
            Parametros._startTime = DateTime.Now;
            m_tBaixadados = new Thread(StartDownloadCardapio);
            m_tBaixadados.IsBackground = true;
            m_tBaixadados.Start();
        }

        public void StartDownloadCardapio()
        {
            ExportCore _export = new ExportCore();
            string condicao = "";
            DateTime? dataAtualizacao = null;
            // Nothing is exported when any table's schema differs from the central server.
            if (VerificaSchemasTabelas())
            {
                try
                {
                    // Earliest menu date among the selected stores, with missing dates counted as
                    // 2000-01-01, formatted dd/mm/yyyy by style 103. Codes are quoted with single
                    // quotes doubled, so A'B becomes 'A''B'.
                    var dataMinimaCardapio = DataBaseManager.RetornScalar(
                        @"SELECT CONVERT(VARCHAR(10), MIN(isnull(DATACARDAPIO, '2000-01-01')), 103)
                                                                FROM Lojas L
                                                                WHERE [Código Loja] in(" + string.Join(",", _lojasSelecionadas.Select(l => "'" + l.Replace("'", "''") + "'").ToArray()) + ")");
                    // A null or empty result leaves dataAtualizacao null, and CopiaDadoWS receives
                    // that as the date filter.
                    if (dataMinimaCardapio != null)
                    {
                        if (!dataMinimaCardapio.ToString().Equals(""))
                        {
                            dataAtualizacao = DateTime.Parse(dataMinimaCardapio.ToString());
                        }
                    }

                    CopiaDadosWs _copiaDados = new CopiaDadosWs();

                    listTabela processedlist = new listTabela();
                    // Tables not found in the local database are skipped; for the rest, the column
                    // list is read with the table's InserirChave passed along.
                    foreach (var tabela in configuracaoTabelas)
                    {
                        if (ExisteTabelaBaseLocal(tabela.Nome))
                        {
                            tabela.Colunas = DataBaseManager.RetornaColunasTabela(tabela.Nome, tabela.InserirChave);
                            processedlist.Add(tabela);
                        }
                    }

                    foreach (Tabela pr in processedlist)
                    {
                        // Store-specific tables are filtered to store 1 through their store
                        // column, so Combo gives CodigoLoja = 1; the others get the always-true 1
                        // = 1. The condition is stored on the table so it travels with the
                        // serialized data.
                        if (pr.FlagLoja)
                            condicao = pr.CampoLoja + " = 1";
                        else
                            condicao = "1 = 1";
                        pr.DataTable = _copiaDados.CopiaDadoWS(pr, dataAtualizacao, condicao).Tables[0];
                        pr.CondicaoUsada = condicao;
                    }

                    // The whole list, data included, is serialized as XML into memory and written
                    // to CaminhoZip plus Cardapio.zip, with Cardapio.xml as the entry name.
                    MemoryStream ms = new MemoryStream();
                    XmlSerializer serializer = new XmlSerializer(processedlist.GetType());
                    if (processedlist != null)
                    {
                        serializer.Serialize(ms, processedlist); /// Serializa o objeto para um Stream de memoria 
                        string CaminhoZip = ConfigurationManager.AppSettings["CaminhoZip"].ToString() + "Cardapio" + ".zip";
                        ExportCore _export2 = new ExportCore();
                        _export2.GeraZip(ms, CaminhoZip, "Cardapio.xml", "Cardapio");
                    }
                }
                catch (Exception ex)
                {
                    Funcoes.AddLogError(ex);
                }
            }
        }

        public bool RetornaValidacaoMetodos(bool result)
        {
            return result;
        }

        /// <summary>
        /// Writes Versao.xml in the CaminhoZip folder with empty hash elements, the base version
        /// from CopiaDadosWs and the first selected store's menu version. It returns true unless an
        /// exception escapes, and RetornaAtualizacao uses that result as its gate.
        /// </summary>
        public bool GeraVersaoBase()
        {
            ExportCore _export = new ExportCore();
            CopiaDadosWs _copiaDados = new CopiaDadosWs();
            
            // With no selected stores this is null, and it is passed on as is.
            var primeiraLoja = _lojasSelecionadas.FirstOrDefault();
            string versaoCardapio = Funcoes.getVersaoCardapio(primeiraLoja);
            
            String versaoBase = _copiaDados.RetornaVersaoBase().ToString();

            XDocument doc = new XDocument();
            doc.Add(new XComment("Documento com Versão e Hash dos Arquivos para Atualização do Cardapio"));
            doc.Add(new XElement("CardapioAtualizacao",
                new XElement("Cardapio", new XElement("Hash", "")),
                new XElement("OrdenaCardapio", new XElement("Hash", "")),
                new XElement("Imagens", new XElement("Hash", "")),
                new XElement("VersaoBase", new XElement("Versao", versaoBase)),
                new XElement("VersaoCardapio", new XElement("Versao", versaoCardapio))
            ));

            String CaminhoZip = ConfigurationManager.AppSettings["CaminhoZip"].ToString() + "Versao" + ".xml";
            doc.Save(CaminhoZip);
            return true;
        }

        private bool ExisteTabelaBaseLocal(string tabela)
        {
            StringBuilder sql = new StringBuilder();

            sql.Append(" SELECT name FROM sysobjects ");
            // The name is wrapped in brackets for OBJECT_ID, so ] is doubled for the bracket and '
            // is doubled for the string literal; Grupo Subgrupo becomes N'[Grupo Subgrupo]'. Only
            // user tables count.
            sql.Append(" WHERE id = OBJECT_ID(N'[" + tabela.Replace("]", "]]").Replace("'", "''") + "]')");
            sql.Append(" AND OBJECTPROPERTY(id, N'IsUserTable') = 1 ");

            DataSet ds = DataBaseManager.RetornaDataSet(sql.ToString());

            return ds.Tables[0].Rows.Count > 0;
        }

        /// <summary>
        /// Starts a database backup into the caminhoBackupLocal folder; completion is reported
        /// through core_OnBackupCompletedEvent.
        /// </summary>
        private void startBackup()
        {
            Classes.ExportCore _export = new ExportCore();
            _export.OnBackupCompletedEvent += new ExportCore.OnBackupCompleted(core_OnBackupCompletedEvent);
            Classes.ConfiguracoesIniciaisINI _iniFile = new Classes.ConfiguracoesIniciaisINI();
            String caminhoBAK = System.Configuration.ConfigurationManager.AppSettings["caminhoBackupLocal"];
            if ( null != caminhoBAK )
            {
                // The file name is AC_ plus the current date and time as text with slashes, spaces
                // and colons removed, followed by .BAK.
                String nmBackup = "AC_" + DateTime.Now.ToString().Replace("/", "").Replace(" ", "").Replace(":", "") + ".BAK";
                _export.EfetuaBackupBanco(_iniFile.bancoDados, caminhoBAK + nmBackup);
            }
            else
                Classes.Funcoes.AddLogError( new Exception("Arquivo de configuração inválido! - Falta 'Configuração' caminhoBackupLocal do tipo 'String'"));

        }
        /// <summary>
        /// Starts the image download on a background thread and returns at once; errors are logged
        /// inside AtualizaImagens.
        /// </summary>
        private void DownloadImagens()
        {
            Thread t = new Thread(AtualizaImagens);

            t.IsBackground = true;

            t.Start();
        }

        public void AtualizaImagens()
        {
            try
            {
                ExportCore _export = new ExportCore();
                _export.DownloadImagens();
            }
            catch (Exception ex)
            {
                Funcoes.AddLogError(ex);
            }
        }

        /// <summary>
        /// Same pattern as DownloadImagens, applied to the menu ordering.
        /// </summary>
        private void DownloadOrdenaCardapio()
        {
            Thread t = new Thread(AtualizaOrdenaCardapio);

            t.IsBackground = true;

            t.Start();
        }

        public void AtualizaOrdenaCardapio()
        {
            try
            {
                ExportCore _export = new ExportCore();
                _export.DownloadOrdenaCardapio();
            }
            catch (Exception ex)
            {
                Funcoes.AddLogError(ex);
            }
        }

        /// <summary>
        /// Rebuilds the eight table definitions, then asks the database layer to compare each one's
        /// schema with the central server. The first mismatch is logged and stops the check with
        /// false. Combo, ComboSubgrupo and ComboEstoque carry the clear-before-insert and
        /// disable-FK flags; Grupo Subgrupo and those three carry InserirChave.
        /// </summary>
        private bool VerificaSchemasTabelas()
        {
            configuracaoTabelas.Clear();
            configuracaoTabelas.Add(new Tabela() { Nome = "Unidades", CampoChave = "unidade", FlagLoja = false, CampoLoja = "[Loja]" });
            configuracaoTabelas.Add(new Tabela() { Nome = "Grupo Subgrupo", CampoChave = "Código", FlagLoja = true, CampoLoja = "[Loja]", CampoFiltroData = "[Data Atualização]", InserirChave = true });
            configuracaoTabelas.Add(new Tabela() { Nome = "Composições", CampoChave = "Código Composto", FlagLoja = true, CampoLoja = "[Loja]", CampoFiltroData = "[Data Atualização]" });
            configuracaoTabelas.Add(new Tabela() { Nome = "Adicionais", CampoChave = "Código Adicional", FlagLoja = true, CampoLoja = "[Loja]", CampoFiltroData = "[Data Atualização]" });
            configuracaoTabelas.Add(new Tabela() { Nome = "Combo", CampoChave = "Codigo", FlagLoja = true, CampoLoja = "CodigoLoja", CampoFiltroData = "[DataAtualizacao]", LimparAntesDeInserir = true, InserirChave = true, DesabilitarFK = true });
            configuracaoTabelas.Add(new Tabela() { Nome = "Estoque", CampoChave = "Código Produto", FlagLoja = true, CampoLoja = "[Loja]", CampoFiltroData = "[Data Atualização]" });
            configuracaoTabelas.Add(new Tabela() { Nome = "ComboSubgrupo", CampoChave = "CodigoCombo", FlagLoja = true, CampoLoja = "CodigoLoja", LimparAntesDeInserir = true, InserirChave = true, DesabilitarFK = true });
            configuracaoTabelas.Add(new Tabela() { Nome = "ComboEstoque", CampoChave = "CodigoCombo", FlagLoja = true, CampoLoja = "CodigoLoja", LimparAntesDeInserir = true, InserirChave = true, DesabilitarFK = true });

            foreach (Common.Tabela t1 in configuracaoTabelas)
            {
                if (!DataBaseManager.ComparaSchemasBancoDados(t1.Nome))
                {
                    Funcoes.AddLogError(new Exception("Sua versão é superior à versão do servidor central. Entre em contato com o suporte"));
                    return false;
                }
            }

            return true;
        }

        /// <summary>
        /// The flag is set before closing because Conexao.CloseConnection only closes the shared
        /// connection once a backup has completed.
        /// </summary>
        private void core_OnBackupCompletedEvent(EventsArgsBackup e)
        {
            Parametros._backupCompleted = true;
            Conexao.CloseConnection();
        }
    }
}
