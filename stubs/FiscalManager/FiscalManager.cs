// Stand-in for FiscalManager, the local NFC-e transmitter: it takes each XML the suite drops in its
// folder (C:\NFCE\NEW: an NFC-e in enviNFe, a cancellation envEvento or a void inutNFe), transmits it
// to SEFAZ (the Sefaz stand-in's NotasSefaz, which checks it) and answers with a .RET file in the same
// folder (BnfRetData: nCodRetornoSefaz, xProtocolo) and over HTTP on localhost:9010
// (GET /statusNF/<chave>, GET /statusContingency).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Web.Script.Serialization;
using System.Xml;
using System.Xml.Linq;
using Sefaz;

namespace FiscalManager
{
    public class FiscalManager : IDisposable
    {
        readonly string pasta;
        readonly NotasSefaz sefaz;
        readonly HttpListener http = new HttpListener();
        readonly Timer monitor;
        readonly Dictionary<string, Retorno> notas = new Dictionary<string, Retorno>();

        /// <param name="pasta">pasta que o FiscalManager vigia (C:\NFCE\NEW)</param>
        /// <param name="prefixo">por exemplo http://127.0.0.1:9010/</param>
        public FiscalManager(string pasta, string prefixo, NotasSefaz sefaz)
        {
            this.pasta = pasta;
            this.sefaz = sefaz;
            Directory.CreateDirectory(pasta);
            http.Prefixes.Add(prefixo);
            http.Start();
            http.BeginGetContext(Receber, null);
            monitor = new Timer(_ => Verificar(), null, 0, 200);
        }

        public void Dispose()
        {
            lock (notas) monitor.Dispose();
            http.Close();
        }

        void Verificar()
        {
            lock (notas)
            {
                try
                {
                    // a file still being copied in is left for the next round
                    foreach (string arquivo in Directory.GetFiles(pasta, "*.XML").Where(a => DateTime.Now - File.GetLastWriteTime(a) > TimeSpan.FromMilliseconds(300)))
                    {
                        Transmitir(arquivo);
                    }
                }
                catch (IOException)
                {
                    // the folder or a file is busy (or gone): the next round tries again
                }
            }
        }

        void Transmitir(string arquivo)
        {
            var documento = new XmlDocument { PreserveWhitespace = true, XmlResolver = null };
            Retorno retorno;
            try
            {
                documento.Load(arquivo);
                XmlElement raiz = documento.DocumentElement;
                retorno = raiz.LocalName == "enviNFe" || raiz.LocalName == "NFe" ? sefaz.Autorizar(documento)
                    : raiz.LocalName == "envEvento" ? sefaz.RegistrarEvento(raiz["evento", NotasSefaz.NS.NamespaceName])
                    : raiz.LocalName == "inutNFe" ? sefaz.Inutilizar(raiz)
                    : new Retorno { cStat = "225", xMotivo = "Rejeição: Falha no Schema XML" };
            }
            catch (XmlException)
            {
                retorno = new Retorno { cStat = "225", xMotivo = "Rejeição: Falha no Schema XML" };
            }
            File.Delete(arquivo);

            // written aside and renamed, so the .RET appears whole
            string ret = Path.ChangeExtension(arquivo, ".RET");
            new XElement("BnfRetData", new XElement("nCodRetornoSefaz", retorno.cStat), new XElement("xMotivo", retorno.xMotivo),
                retorno.nProt == null ? null : new XElement("xProtocolo", retorno.nProt)).Save(ret + ".tmp");
            File.Move(ret + ".tmp", ret);
            if (retorno.chNFe != null && documento.DocumentElement?.LocalName == "enviNFe")
            {
                notas[retorno.chNFe] = retorno;
            }
        }

        void Receber(IAsyncResult pedido)
        {
            try
            {
                HttpListenerContext contexto = http.EndGetContext(pedido);
                http.BeginGetContext(Receber, null);
                Responder(contexto);
            }
            catch (Exception)
            {
                // closed
            }
        }

        void Responder(HttpListenerContext contexto)
        {
            using (var resposta = contexto.Response)
            {
                string[] caminho = contexto.Request.Url.AbsolutePath.Trim('/').Split('/');
                object corpo;
                if (caminho[0] == "statusContingency")
                {
                    corpo = new { result = "1" };
                }
                else if (caminho[0] == "statusNF" && caminho.Length == 2)
                {
                    Retorno r;
                    lock (notas) notas.TryGetValue(caminho[1], out r);
                    bool cancelada = r != null && sefaz.Evento(caminho[1], "110111") != null;
                    corpo = r == null ? (object)new { status = "-1", chaveAcesso = caminho[1] } : new
                    {
                        status = r.cStat, recibo = r.nProt ?? "", chaveAcesso = r.chNFe, motivo = r.xMotivo, ccf = 0, nfeSerie = int.Parse(r.chNFe.Substring(22, 3)),
                        cancelado = cancelada ? 1 : 0, contingencia = 0, impressa = 0, dataRecibo = "", retMotivo = r.xMotivo, vEcfSerial = ""
                    };
                }
                else
                {
                    resposta.StatusCode = 404;
                    return;
                }
                byte[] dados = Encoding.UTF8.GetBytes(new JavaScriptSerializer().Serialize(corpo));
                resposta.ContentType = "application/json; charset=utf-8";
                resposta.OutputStream.Write(dados, 0, dados.Length);
            }
        }

        /// <summary>FiscalManager.exe [pasta C:\NFCE\NEW] [prefixo http://localhost:9010/] [pasta das notas da Sefaz]</summary>
        public static void Main(string[] args)
        {
            using (new FiscalManager(args.Length > 0 ? args[0] : @"C:\NFCE\NEW", args.Length > 1 ? args[1] : "http://localhost:9010/",
                new NotasSefaz(args.Length > 2 ? args[2] : "Sefaz")))
            {
                Thread.Sleep(Timeout.Infinite);
            }
        }
    }
}
