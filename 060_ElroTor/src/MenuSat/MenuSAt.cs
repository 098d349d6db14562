/*
 * Drives maintenance operations on a SAT device through a SatGenerico instance loaded from the
 * configured model's library, and turns the replies into multi-line text for display. Each device
 * call follows the same path: build a request holding the stored activation code and a session
 * number from ObterNumeroSessao, call the device, and replace any SatException with a plain
 * Exception carrying its full text. All of them except ConsultarNumeroSessao then append the
 * return code and message, and the SEFAZ code and message when a code is present. Some operations
 * write files under fixed folders on drive C. ConsultarStatusOperacional hands its full reply back
 * through a ref argument so that GravarConsultaStatusOperacional can save it afterwards.
 */
using RenroNex.Extensions;
using ElroTor;
using ElroTor.Exceptions;
using System;
using System.Linq;
using System.Text;
using System.IO;
using System.Xml;

namespace ElroTor.MenuSat
{
    public class MenuSat
    {
        /// <summary>
        /// Read on every operation for the activation code, session number, environment and
        /// document numbers, so changes made to this object after construction reach later calls.
        /// </summary>
        private ConfiguracaoSat _configSat;
        /// <summary>
        /// Bound once, in the constructor, to the library named by the configured model; changing
        /// Modelo afterwards does not rebind it.
        /// </summary>
        private SatGenerico _sat;

        /// <summary>
        /// configSat and its Modelo must be non-null, since the library name is read here and a
        /// null would throw at once.
        /// </summary>
        public MenuSat(ConfiguracaoSat configSat)
        {
            _configSat = configSat;
            _sat = new SatGenerico(_configSat.Modelo.NomeDLL);
        }

        /// <summary>
        /// Asks the device for a plain status reply; the returned text has two lines, or four when
        /// the reply carries a SEFAZ reference code.
        /// </summary>
        public string ConsultarSat()
        {
            try
            {
                StringBuilder retornoConsulta = new StringBuilder();

                // The session number is fetched for this request alone, by passing the stored
                // connection string to ObterNumeroSessao; every other device operation below does
                // the same.
                ConsultaSat consultaSat = new ConsultaSat()
                {
                    CodigoAtivacao = _configSat.CodigoAtivacao,
                    NumeroSessao = _configSat.ObterNumeroSessao(_configSat.StringConexao)
                };

                RetornoConsultaSat retornoSatRet;

                try
                {
                    retornoSatRet = _sat.ConsultarSAT(consultaSat);
                }
                catch (SatException sex)
                {
                    // The SatException becomes a base Exception whose message is its ToString
                    // text, with type, message and stack trace, so a caller catching SatException
                    // never sees one from this method.
                    throw new Exception(sex.ToString());
                }
                catch (Exception ex)
                {
                    throw ex;
                }


                retornoConsulta.AppendLine("Código de Retorno: " + retornoSatRet.CodigoRetorno);
                retornoConsulta.AppendLine("Mensagem de Retorno: " + retornoSatRet.DescricaoMensagem);

                // The SEFAZ lines are skipped when the reference code is null or empty, even if a
                // SEFAZ message is present.
                if (!string.IsNullOrEmpty(retornoSatRet.CodigoReferenciaSefaz))
                {
                    retornoConsulta.AppendLine("Código Mensagem SEFAZ: " + retornoSatRet.CodigoReferenciaSefaz);
                    retornoConsulta.AppendLine("Mensagem da Sefaz: " + retornoSatRet.DescricaoMensagemSefaz);
                }

                return retornoConsulta.ToString();

            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Runs the device's end-to-end test with a sale XML kept on disk; a missing file is
        /// reported in the returned text instead of being thrown.
        /// </summary>
        public string TesteFimAFim()
        {
            try
            {
                StringBuilder retornoTesteFimAFim = new StringBuilder();

                // Fixed location; the same file is read, rewritten and sent on every run.
                string arquivo = @"C:\Ms\Misterchefnet\SAT\XmlTeste.xml";

                if (!File.Exists(arquivo))
                {
                    retornoTesteFimAFim.AppendLine(@"XML de testes não encontrado em C:\Ms\Misterchefnet\SAT\");
                    retornoTesteFimAFim.AppendLine("Não é possível continuar com o Teste Fim A Fim.");

                    return retornoTesteFimAFim.ToString();
                }

                // Must run before the file is read below: it rewrites the file in place, so the
                // sale sent to the device carries this configuration's signature and document
                // numbers, and the change stays on disk afterwards.
                AjustarXmlTeste(arquivo);

                TesteEnvioDadosVenda teste = new TesteEnvioDadosVenda()
                {
                    CodigoAtivacao = _configSat.CodigoAtivacao,
                    NumeroSessao = _configSat.ObterNumeroSessao(_configSat.StringConexao),
                    DadosVendaXML = File.ReadAllText(arquivo)
                };

                RetornoTesteEnvioDadosVenda retornoSatRet;

                try
                {
                    // The whole adjusted XML text goes to the device as DadosVendaXML; the reply
                    // is then formatted like ConsultarSat's.
                    retornoSatRet = _sat.TesteFimAFim(teste);
                }
                catch (SatException sex)
                {
                    throw new Exception(sex.ToString());
                }
                catch (Exception)
                {
                    throw;
                }

                retornoTesteFimAFim.AppendLine("Código de Retorno: " + retornoSatRet.CodigoRetorno);
                retornoTesteFimAFim.AppendLine("Mensagem de Retorno: " + retornoSatRet.DescricaoMensagem);
                if (!string.IsNullOrEmpty(retornoSatRet.CodigoReferenciaSefaz))
                {
                    retornoTesteFimAFim.AppendLine("Código Mensagem SEFAZ: " + retornoSatRet.CodigoReferenciaSefaz);
                    retornoTesteFimAFim.AppendLine("Mensagem da Sefaz: " + retornoSatRet.DescricaoMensagemSefaz);
                }

                return retornoTesteFimAFim.ToString();

            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Loads the test XML and walks the root's children and their children, looking for
        /// elements named ide and emit. It overwrites signAC and CNPJ inside ide and CNPJ and IE
        /// inside emit, then saves over the same file. Elements at other depths are not visited,
        /// and a file without these names is saved with its values unchanged.
        /// </summary>
        private void AjustarXmlTeste(string arquivo)
        {
            XmlDocument documenteXML = new XmlDocument();
            // With no resolver, external resources referenced by the file, such as a DTD, are not
            // fetched while loading.
            documenteXML.XmlResolver = null;

            documenteXML.Load(arquivo);

            XmlNode xmlRoot = documenteXML.DocumentElement;

            foreach (XmlNode node in xmlRoot.ChildNodes)
            {
                foreach (XmlNode noChild in node.ChildNodes)
                {
                    // Matching uses Name, which includes any namespace prefix, so an element
                    // written with a prefix would not match.
                    if (noChild.Name == "ide")
                    {
                        foreach (XmlNode noSignatureValue in noChild.ChildNodes)
                        {
                            if (noSignatureValue.Name == "signAC")
                            {
                                // Homologation selects the test signature and developer CNPJ; any
                                // other environment value falls to the production pair.
                                if (_configSat.Ambiente == TipoAmbienteEnum.Homologacao)
                                {
                                    noSignatureValue.InnerText = _configSat.AssinaturaDigitalCnpjHomologacao;
                                }
                                else
                                {
                                    noSignatureValue.InnerText = _configSat.AssinaturaDigitalCnpj;
                                }
                            }
                            if (noSignatureValue.Name == "CNPJ")
                            {
                                if (_configSat.Ambiente == TipoAmbienteEnum.Homologacao)
                                {
                                    noSignatureValue.InnerText = _configSat.CnpjEmpresaDesenvolvedoraHomologacao;
                                }
                                else
                                {
                                    noSignatureValue.InnerText = _configSat.CnpjEmpresaDesenvolvedora;
                                }
                            }
                        }
                    }

                    if (noChild.Name == "emit")
                    {
                        foreach (XmlNode noEmit in noChild.ChildNodes)
                        {
                            if (noEmit.Name == "CNPJ")
                            {
                                // The emitter numbers come from configuration in both environments
                                // and pass through RemoverSeparadoresDocumento before being
                                // written.
                                noEmit.InnerText = _configSat.EmitenteCNPJ.RemoverSeparadoresDocumento();
                            }
                            if (noEmit.Name == "IE")
                            {
                                noEmit.InnerText = _configSat.EmitenteIE.RemoverSeparadoresDocumento();
                            }
                        }
                    }
                }
            }

            // Save overwrites the source file, so the adjusted values are also what later runs
            // start from.
            documenteXML.Save(arquivo);
        }

        /// <summary>
        /// Builds a short status summary ending with a question about saving, and assigns the
        /// device's complete reply to retornoCompleto so the caller can pass it to
        /// GravarConsultaStatusOperacional. If the device call throws, retornoCompleto keeps
        /// whatever the caller passed in.
        /// </summary>
        public string ConsultarStatusOperacional(ref RetornoConsultaStatusOperacional retornoCompleto)
        {
            try
            {
                StringBuilder retornoConsulta = new StringBuilder();

                ConsultaStatusOperacional consultaSat = new ConsultaStatusOperacional()
                {
                    CodigoAtivacao = _configSat.CodigoAtivacao,
                    NumeroSessao = _configSat.ObterNumeroSessao(_configSat.StringConexao)
                };

                try
                {
                    retornoCompleto = _sat.ConsultarStatusOperacional(consultaSat);
                }
                catch (SatException sex)
                {
                    throw new Exception(sex.ToString());
                }
                catch (Exception ex)
                {
                    throw ex;
                }


                // Only part of the reply is shown here; memory, battery, network details, stored
                // CFe and certificate dates appear only in the saved report.
                retornoConsulta.AppendLine("Código de Retorno: " + retornoCompleto.CodigoRetorno);
                retornoConsulta.AppendLine("Mensagem de Retorno: " + retornoCompleto.DescricaoMensagem)
                               .AppendLine();

                retornoConsulta.AppendLine("Data/Hora Última Comunicação Sefaz: " + retornoCompleto.DataHoraUltimaComunicacaoSefaz);
                retornoConsulta.AppendLine("Data/Hora Última Transmissão Sefaz: " + retornoCompleto.DataHoraUltimaTransmissaoSefaz);
                retornoConsulta.AppendLine("Estado Operacional: " + retornoCompleto.EstadoOperacao);
                retornoConsulta.AppendLine("Status Lan: " + retornoCompleto.StatusLan);
                retornoConsulta.AppendLine("Último CFe Emitido: " + retornoCompleto.UltimoCfeEmitido);


                if (!string.IsNullOrEmpty(retornoCompleto.CodigoReferenciaSefaz))
                {
                    retornoConsulta.AppendLine("Código Mensagem SEFAZ: " + retornoCompleto.CodigoReferenciaSefaz);
                    retornoConsulta.AppendLine("Mensagem da Sefaz: " + retornoCompleto.DescricaoMensagemSefaz);
                }

                // The closing question expects the text to be shown with a yes or no choice;
                // nothing in this method acts on the answer.
                retornoConsulta.AppendLine()
                               .AppendLine("Deseja salvar a consulta completa?");


                return retornoConsulta.ToString();

            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Writes every field of a status reply to a new text file and returns the file's path; no
        /// device call is made. Unlike the summary, the SEFAZ code and message lines are always
        /// written, even when empty.
        /// </summary>
        public string GravarConsultaStatusOperacional(RetornoConsultaStatusOperacional retornoCompleto)
        {
            try
            {
                StringBuilder retornoConsulta = new StringBuilder();

                retornoConsulta.AppendLine("Data/Hora Atual: " + retornoCompleto.DataHoraAtual);
                retornoConsulta.AppendLine("Número Sessão: " + retornoCompleto.NumeroSessao);
                retornoConsulta.AppendLine("Código de Retorno: " + retornoCompleto.CodigoRetorno);
                retornoConsulta.AppendLine("Mensagem de Retorno: " + retornoCompleto.DescricaoMensagem);
                retornoConsulta.AppendLine("Código Mensagem SEFAZ: " + retornoCompleto.CodigoReferenciaSefaz);
                retornoConsulta.AppendLine("Mensagem da Sefaz: " + retornoCompleto.DescricaoMensagemSefaz);

                retornoConsulta.AppendLine("Data/Hora Última Comunicação Sefaz: " + retornoCompleto.DataHoraUltimaComunicacaoSefaz);
                retornoConsulta.AppendLine("Data/Hora Última Transmissão Sefaz: " + retornoCompleto.DataHoraUltimaTransmissaoSefaz);
                retornoConsulta.AppendLine("Estado Operacional: " + retornoCompleto.EstadoOperacao);
                retornoConsulta.AppendLine("Primeiro CFe Armazenado: " + retornoCompleto.PrimeiroCfeArmazenado);
                retornoConsulta.AppendLine("Último CFe Emitido: " + retornoCompleto.UltimoCfeEmitido);
                retornoConsulta.AppendLine("Último CFe Armazenado: " + retornoCompleto.UltimoCfeArmazenado);
                retornoConsulta.AppendLine("Data Emissão Certificado Instalado: " + retornoCompleto.DataEmissaoCertificadoInstalado);
                retornoConsulta.AppendLine("Data Vencimento Certificado Instalado: " + retornoCompleto.DataVencimentoCertificadoInstalado);
                retornoConsulta.AppendLine("Tipo Lan: " + retornoCompleto.TipoLan);
                retornoConsulta.AppendLine("Status Lan: " + retornoCompleto.StatusLan);
                retornoConsulta.AppendLine("Lan Dns1: " + retornoCompleto.LanDns1);
                retornoConsulta.AppendLine("Lan Dns2: " + retornoCompleto.LanDns2);
                retornoConsulta.AppendLine("Lan Gateway: " + retornoCompleto.LanGateway);
                retornoConsulta.AppendLine("Lan IP: " + retornoCompleto.LanIP);
                retornoConsulta.AppendLine("Lan Mac: " + retornoCompleto.LanMac);
                retornoConsulta.AppendLine("Lan Mask: " + retornoCompleto.LanMask);
                retornoConsulta.AppendLine("Memória Trabalho Total: " + retornoCompleto.MemoriaTrabalhoTotal);
                retornoConsulta.AppendLine("Memória Trabalho Usada: " + retornoCompleto.MemoriaTrabalhoUsada);
                retornoConsulta.AppendLine("Nível Bateria: " + retornoCompleto.NivelBateria);
                retornoConsulta.AppendLine("Número Série Sat: " + retornoCompleto.NumeroSerieSat);
                retornoConsulta.AppendLine("Versão Layout: " + retornoCompleto.VersaoLayout);
                retornoConsulta.AppendLine("Versão Software Básico: " + retornoCompleto.VersaoSoftwareBasico);

                string arquivo;


                // The current time is formatted with the current culture and stripped of '/', ':'
                // and spaces; under a dd/MM/yyyy HH:mm:ss format only digits remain, so two saves
                // in the same second share a name and the later overwrites the earlier.
                arquivo = @"C:\Ms\Misterchefnet\SAT\ConsultasSAT\StatusOperacional_" + DateTime.Now.ToString().Replace("/", "").Replace(":", "").Replace(" ", "")+ ".txt";

                // Creates the folder on first use; CreateDirectory also creates any missing parent
                // folders.
                if (!System.IO.Directory.Exists(@"C:\Ms\Misterchefnet\SAT\ConsultasSAT\"))
                {
                    System.IO.Directory.CreateDirectory(@"C:\Ms\Misterchefnet\SAT\ConsultasSAT\");
                }

                // ISO-8859-1 stores the accented labels as single bytes; characters outside that
                // set are written as '?'.
                System.IO.File.WriteAllText(arquivo, retornoConsulta.ToString(), Encoding.GetEncoding("ISO-8859-1"));

                return arquivo;

            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Asks the device to update its basic software and formats the reply the same way as
        /// ConsultarSat.
        /// </summary>
        public string AtualizarSoftwareBasico()
        {
            try
            {
                StringBuilder retorno = new StringBuilder();

                AtualizacaoSoftware atualizacaoSoftware = new AtualizacaoSoftware()
                {
                    CodigoAtivacao = _configSat.CodigoAtivacao,
                    NumeroSessao = _configSat.ObterNumeroSessao(_configSat.StringConexao)
                };

                RetornoAtualizacaoSoftware retornoSat;

                try
                {
                    retornoSat = _sat.AtualizarSoftwareSAT(atualizacaoSoftware);
                }
                catch (SatException sex)
                {
                    throw new Exception(sex.ToString());
                }
                catch (Exception ex)
                {
                    throw ex;
                }


                retorno.AppendLine("Código de Retorno: " + retornoSat.CodigoRetorno);
                retorno.AppendLine("Mensagem de Retorno: " + retornoSat.DescricaoMensagem);

                if (!string.IsNullOrEmpty(retornoSat.CodigoReferenciaSefaz))
                {
                    retorno.AppendLine("Código Mensagem SEFAZ: " + retornoSat.CodigoReferenciaSefaz);
                    retorno.AppendLine("Mensagem da Sefaz: " + retornoSat.DescricaoMensagemSefaz);
                }

                return retorno.ToString();

            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Fetches the device's operation log; when the reply holds one, it is Base64-decoded and
        /// written to a file named by the current time, and the path is both returned through
        /// caminhoArquivo and appended to the text.
        /// </summary>
        public string ExtrairLogs(ref string caminhoArquivo)
        {
            try
            {
                StringBuilder retorno = new StringBuilder();

                // Cleared first, so an empty value after a normal return means the reply carried
                // no log and no file was written.
                caminhoArquivo = string.Empty;

                ExtracaoLog extracaoLog = new ExtracaoLog()
                {
                    CodigoAtivacao = _configSat.CodigoAtivacao,
                    NumeroSessao = _configSat.ObterNumeroSessao(_configSat.StringConexao)
                };

                RetornoExtracaoLog retornoValidado;

                try
                {
                    retornoValidado = _sat.ExtrairLogs(extracaoLog);
                }
                catch (SatException sex)
                {
                    throw new Exception(sex.ToString());
                }
                catch (Exception ex)
                {
                    throw ex;
                }

                retorno.AppendLine("Código de Retorno: " + retornoValidado.CodigoRetorno);
                retorno.AppendLine("Mensagem de Retorno: " + retornoValidado.DescricaoMensagem);

                if (!string.IsNullOrEmpty(retornoValidado.CodigoReferenciaSefaz))
                {
                    retorno.AppendLine("Código Mensagem SEFAZ: " + retornoValidado.CodigoReferenciaSefaz);
                    retorno.AppendLine("Mensagem da Sefaz: " + retornoValidado.DescricaoMensagemSefaz);
                }

                // Skipped when the reply's log field is null or empty, which leaves caminhoArquivo
                // empty.
                if (!string.IsNullOrEmpty(retornoValidado.ArquivoRegistroOperacaoSat))
                {
                    if (!System.IO.Directory.Exists(@"C:\Ms\Misterchefnet\SAT\LogSAT\"))
                    {
                        System.IO.Directory.CreateDirectory(@"C:\Ms\Misterchefnet\SAT\LogSAT\");
                    }

                    string tempLog = retornoValidado.ArquivoRegistroOperacaoSat.Base64Decode();

                    // Line feeds in the decoded log become CR LF pairs before the text is written.
                    tempLog = tempLog.Replace("\n", "\r\n");
                    // Named from the current time in the same way as the status report, so two
                    // extractions within one second write to a single file.
                    caminhoArquivo = @"C:\Ms\Misterchefnet\SAT\LogSAT\LogOperacaoSat_" + DateTime.Now.ToString().Replace("/", "").Replace(":", "").Replace(" ", "") + ".txt";
                    System.IO.File.WriteAllText(caminhoArquivo, tempLog, Encoding.GetEncoding("ISO-8859-1"));

                    retorno.AppendLine().AppendLine("Arquivo de Log gravado em " + caminhoArquivo);
                }

                return retorno.ToString();

            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Sends the lock command and formats the reply like ConsultarSat's.
        /// </summary>
        public string BloquearSat()
        {
            try
            {
                StringBuilder retorno = new StringBuilder();

                Bloqueio bloqueio = new Bloqueio()
                {
                    CodigoAtivacao = _configSat.CodigoAtivacao,
                    NumeroSessao = _configSat.ObterNumeroSessao(_configSat.StringConexao)
                };

                RetornoBloqueio retornoSatRet;

                try
                {
                    retornoSatRet = _sat.BloquearSAT(bloqueio);
                }
                catch (SatException sex)
                {
                    throw new Exception(sex.ToString());
                }
                catch (Exception ex)
                {
                    throw ex;
                }

                retorno.AppendLine("Código de Retorno: " + retornoSatRet.CodigoRetorno);
                retorno.AppendLine("Mensagem de Retorno: " + retornoSatRet.DescricaoMensagem);

                if (!string.IsNullOrEmpty(retornoSatRet.CodigoReferenciaSefaz))
                {
                    retorno.AppendLine("Código Mensagem SEFAZ: " + retornoSatRet.CodigoReferenciaSefaz);
                    retorno.AppendLine("Mensagem da Sefaz: " + retornoSatRet.DescricaoMensagemSefaz);
                }

                return retorno.ToString();

            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Sends the unlock command and formats the reply like ConsultarSat's.
        /// </summary>
        public string DesbloquearSat()
        {
            try
            {
                StringBuilder retorno = new StringBuilder();

                Desbloqueio desbloqueio = new Desbloqueio()
                {
                    CodigoAtivacao = _configSat.CodigoAtivacao,
                    NumeroSessao = _configSat.ObterNumeroSessao(_configSat.StringConexao)
                };

                RetornoDesbloqueio retornoSatRet;

                try
                {
                    retornoSatRet = _sat.DesbloquearSAT(desbloqueio);
                }
                catch (SatException sex)
                {
                    throw new Exception(sex.ToString());
                }
                catch (Exception ex)
                {
                    throw ex;
                }


                retorno.AppendLine("Código de Retorno: " + retornoSatRet.CodigoRetorno);
                retorno.AppendLine("Mensagem de Retorno: " + retornoSatRet.DescricaoMensagem);

                if (!string.IsNullOrEmpty(retornoSatRet.CodigoReferenciaSefaz))
                {
                    retorno.AppendLine("Código Mensagem SEFAZ: " + retornoSatRet.CodigoReferenciaSefaz);
                    retorno.AppendLine("Mensagem da Sefaz: " + retornoSatRet.DescricaoMensagemSefaz);
                }

                return retorno.ToString();

            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Looks up an earlier session: NumeroSessao is fresh for this request, while
        /// numeroSessaoConsulta names the session being looked up. The reply object is returned as
        /// is, with no text formatting.
        /// </summary>
        public RetornoConsultaNumeroSessao ConsultarNumeroSessao(string numeroSessaoConsulta)
        {
            try
            {
                StringBuilder retornoConsulta = new StringBuilder();

                ConsultaNumeroSessao consultaSat = new ConsultaNumeroSessao();
                consultaSat.CodigoAtivacao = _configSat.CodigoAtivacao;
                consultaSat.NumeroSessao = _configSat.ObterNumeroSessao(_configSat.StringConexao);
                consultaSat.NumeroSessaoConsulta = numeroSessaoConsulta;

                RetornoConsultaNumeroSessao retornoSatRet;

                try
                {
                    retornoSatRet = _sat.ConsultarNumeroSessao(consultaSat);
                }
                catch (SatException sex)
                {
                    throw new Exception(sex.ToString());
                }
                catch (Exception ex)
                {
                    throw ex;
                }

                return retornoSatRet;

            }
            catch (Exception ex)
            {
                throw ex;
            }
        }

        /// <summary>
        /// Appends an exception's full text to one log file, framed above and below by a line of
        /// 200 '=' characters with the current time between; the folder and file are created when
        /// missing.
        /// </summary>
        public void GravarLog(Exception erro)
        {
            try
            {
                string diretorio = @"C:\Ms\Misterchefnet\SAT\LogErro\";
                if (!System.IO.Directory.Exists(diretorio))
                {
                    System.IO.Directory.CreateDirectory(diretorio);
                }

                string arquivoLog = "LogErroSat.log";
                string caminhoArquivo = System.IO.Path.Combine(diretorio, arquivoLog);

                // Append mode creates the file when it is absent and writes at its end;
                // FileShare.ReadWrite lets other handles keep the file open for reading or writing
                // meanwhile.
                using (FileStream fsArquivo = new FileStream(caminhoArquivo, System.IO.FileMode.Append, FileAccess.Write, FileShare.ReadWrite))
                {
                    // Disposing the writer flushes the entry and closes the stream; the outer
                    // using then disposes the same stream again, which has no further effect.
                    using (StreamWriter trArquivo = new StreamWriter(fsArquivo))
                    {
                        trArquivo.WriteLine(new string('=', 200));
                        trArquivo.WriteLine("Data/Hora: " + DateTime.Now.ToString());
                        trArquivo.WriteLine(erro.ToString());
                        trArquivo.WriteLine(new string('=', 200));
                    }
                }
            }
            catch (Exception ex)
            {
                throw ex;
            }
        }
    }
}
