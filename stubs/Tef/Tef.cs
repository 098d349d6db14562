// Stand-in for the TEF manager (the file-exchange payment managers the till names in [TEF Padrao]
// Aplicativo: tef_dial.exe, ClientSitef.exe, IntegradorTEF-IP.exe), which sit beside a pinpad. It
// takes each request the till renames to <root>\req\intpos.<terminal> ("ddd-ddd = value" lines ending
// with 999-999), deletes it, answers with <root>\resp\intpos.sts (000-000 and 001-000 of the request)
// and, for a sale, cancellation or administrative operation, with <root>\resp\intpos.<terminal>
// carrying the fields the till reads (009-000 status, 010-000 network, 012-000 NSU, 028-000 and
// 029-nnn slip lines, 030-000 operator message ...). Its transactions (NSU, amount, state) are kept
// in <root>\transacoes.txt: CNF and NCN confirm or undo them, CNC cancels one it approved.
// Started by ./start for the till (mono Tef.exe <root>) and by the tests (new GerenciadorTef(root)).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;

namespace Tef
{
    public class GerenciadorTef : IDisposable
    {
        const string Rede = "REDE TEF LOCAL";
        readonly string req, resp, arquivoTransacoes;
        readonly Timer monitor;
        readonly object trava = new object();
        static readonly Encoding Texto = Encoding.GetEncoding(1252);

        /// <summary>A transaction the manager approved: NSU, kind, amount in cents, state.</summary>
        public class Transacao
        {
            public string Nsu, Operacao, Autorizacao, Data, Hora, Situacao;
            public long Centavos;
        }

        /// <param name="raiz">the exchange folder, e.g. C:\TEF_DIAL (holding req and resp)</param>
        public GerenciadorTef(string raiz)
        {
            req = Path.Combine(raiz, "req");
            resp = Path.Combine(raiz, "resp");
            arquivoTransacoes = Path.Combine(raiz, "transacoes.txt");
            Directory.CreateDirectory(req);
            Directory.CreateDirectory(resp);
            monitor = new Timer(_ => Verificar(), null, 0, 200);
        }

        public void Dispose()
        {
            lock (trava) monitor.Dispose();
        }

        /// <summary>The transactions kept, oldest first.</summary>
        public List<Transacao> Transacoes()
        {
            var lista = new List<Transacao>();
            if (!File.Exists(arquivoTransacoes)) return lista;
            foreach (var linha in File.ReadAllLines(arquivoTransacoes).Where(l => l.Trim() != ""))
            {
                var c = linha.Split(';');
                lista.Add(new Transacao { Nsu = c[0], Operacao = c[1], Centavos = long.Parse(c[2]), Autorizacao = c[3], Data = c[4], Hora = c[5], Situacao = c[6] });
            }
            return lista;
        }

        void Guardar(List<Transacao> lista)
        {
            File.WriteAllLines(arquivoTransacoes, lista.Select(t => string.Join(";", t.Nsu, t.Operacao, t.Centavos, t.Autorizacao, t.Data, t.Hora, t.Situacao)));
        }

        void Verificar()
        {
            lock (trava)
            {
                try
                {
                    foreach (var arquivo in Directory.GetFiles(req, "intpos.*").Where(a => !a.EndsWith(".tmp", StringComparison.OrdinalIgnoreCase)))
                    {
                        var conteudo = File.ReadAllText(arquivo, Texto);
                        // a request still being written is taken on the next round
                        if (!conteudo.Contains("999-999")) continue;
                        File.Delete(arquivo);
                        Atender(Campos(conteudo), Path.GetExtension(arquivo).TrimStart('.'));
                    }
                }
                catch (IOException)
                {
                }
                catch (UnauthorizedAccessException)
                {
                }
            }
        }

        static List<KeyValuePair<string, string>> Campos(string conteudo)
        {
            var campos = new List<KeyValuePair<string, string>>();
            foreach (var linha in conteudo.Replace("\r", "").Split('\n'))
            {
                int igual = linha.IndexOf('=');
                if (igual < 7) continue;
                campos.Add(new KeyValuePair<string, string>(linha.Substring(0, igual).Trim(), linha.Substring(igual + 1).Trim().Trim('"')));
            }
            return campos;
        }

        static string Campo(List<KeyValuePair<string, string>> campos, string codigo)
        {
            return campos.Where(c => c.Key == codigo).Select(c => c.Value).FirstOrDefault();
        }

        void Atender(List<KeyValuePair<string, string>> pedido, string terminal)
        {
            string operacao = (Campo(pedido, "000-000") ?? "").ToUpperInvariant();
            string id = Campo(pedido, "001-000") ?? "";
            // the status file says the request was taken
            Escrever(Path.Combine(resp, "intpos.sts"), new List<string> { "000-000 = " + operacao, "001-000 = " + id, "999-999 = 0" });
            List<string> resposta;
            switch (operacao)
            {
                case "CRT":
                case "CHQ":
                    resposta = Venda(pedido, operacao, id);
                    break;
                case "CNC":
                    resposta = Cancelamento(pedido, id);
                    break;
                case "ADM":
                    resposta = Administrativa(id);
                    break;
                case "CNF":
                case "NCN":
                    Concluir(Campo(pedido, "012-000"), operacao == "CNF");
                    return;
                default:
                    // ATV (and any other probe): the status file alone says the manager is active
                    return;
            }
            Escrever(Path.Combine(resp, "intpos." + terminal), resposta);
        }

        List<string> Venda(List<KeyValuePair<string, string>> pedido, string operacao, string id)
        {
            long centavos;
            if (!long.TryParse(Campo(pedido, "003-000"), out centavos) || centavos <= 0)
            {
                return Negada(operacao, id, "TRANSACAO NEGADA - VALOR NAO INFORMADO");
            }
            var lista = Transacoes();
            var agora = DateTime.Now;
            var t = new Transacao
            {
                Nsu = (lista.Count + 1).ToString("000000"),
                Operacao = operacao,
                Centavos = centavos,
                Autorizacao = (100000 + lista.Count + 1).ToString(),
                Data = agora.ToString("ddMMyyyy"),
                Hora = agora.ToString("HHmmss"),
                Situacao = "PENDENTE"
            };
            lista.Add(t);
            Guardar(lista);
            // a SiTef/Auttar request marks debit at position 10 of 501-001; credit otherwise
            string servicos = Campo(pedido, "501-001") ?? "";
            bool debito = servicos.Length > 10 && servicos[10] == '1';
            var comprovante = new List<string>
            {
                Rede,
                debito ? "CARTAO DE DEBITO" : (operacao == "CHQ" ? "CONSULTA DE CHEQUE" : "CARTAO DE CREDITO"),
                "DATA " + agora.ToString("dd/MM/yyyy") + " " + agora.ToString("HH:mm:ss"),
                "DOC " + (Campo(pedido, "002-000") ?? ""),
                "NSU " + t.Nsu + "  AUT " + t.Autorizacao,
                "VALOR R$ " + Valor(centavos),
                "TRANSACAO AUTORIZADA"
            };
            var r = Cabecalho(operacao, id, "0");
            r.Add("002-000 = " + (Campo(pedido, "002-000") ?? ""));
            r.Add("003-000 = " + centavos);
            r.Add("010-000 = " + Rede);
            r.Add("011-000 = " + (debito ? 32 : 56));
            r.Add("012-000 = " + t.Nsu);
            r.Add("022-000 = " + t.Data);
            r.Add("023-000 = " + t.Hora);
            r.Add("027-000 = " + t.Nsu);
            Comprovante(r, comprovante);
            r.Add("030-000 = TRANSACAO APROVADA NSU " + t.Nsu);
            r.Add("999-999 = 0");
            return r;
        }

        List<string> Cancelamento(List<KeyValuePair<string, string>> pedido, string id)
        {
            string nsu = Campo(pedido, "012-000") ?? "";
            var lista = Transacoes();
            var original = lista.FirstOrDefault(x => (x.Operacao == "CRT" || x.Operacao == "CHQ") && Numero(x.Nsu) == Numero(nsu) && (x.Situacao == "CONFIRMADA" || x.Situacao == "PENDENTE"));
            if (original == null) return Negada("CNC", id, "TRANSACAO ORIGINAL NAO ENCONTRADA NSU " + nsu);
            var agora = DateTime.Now;
            var t = new Transacao
            {
                Nsu = (lista.Count + 1).ToString("000000"),
                Operacao = "CNC",
                Centavos = original.Centavos,
                Autorizacao = original.Nsu,
                Data = agora.ToString("ddMMyyyy"),
                Hora = agora.ToString("HHmmss"),
                Situacao = "PENDENTE"
            };
            lista.Add(t);
            Guardar(lista);
            var r = Cabecalho("CNC", id, "0");
            r.Add("003-000 = " + original.Centavos);
            r.Add("010-000 = " + Rede);
            r.Add("011-000 = 54");
            r.Add("012-000 = " + t.Nsu);
            r.Add("022-000 = " + t.Data);
            r.Add("023-000 = " + t.Hora);
            Comprovante(r, new List<string>
            {
                Rede,
                "CANCELAMENTO DE VENDA",
                "DATA " + agora.ToString("dd/MM/yyyy") + " " + agora.ToString("HH:mm:ss"),
                "NSU " + t.Nsu + "  NSU ORIGINAL " + original.Nsu,
                "VALOR CANCELADO R$ " + Valor(original.Centavos)
            });
            r.Add("030-000 = CANCELAMENTO APROVADO NSU " + original.Nsu);
            r.Add("999-999 = 0");
            return r;
        }

        /// <summary>The administrative menu's operation: the day's transactions report, numbered
        /// (012-000) and kept pending like any operation until the till confirms or undoes it.</summary>
        List<string> Administrativa(string id)
        {
            var lista = Transacoes();
            var agora = DateTime.Now;
            var t = new Transacao
            {
                Nsu = (lista.Count + 1).ToString("000000"),
                Operacao = "ADM",
                Autorizacao = "",
                Data = agora.ToString("ddMMyyyy"),
                Hora = agora.ToString("HHmmss"),
                Situacao = "PENDENTE"
            };
            var hoje = t.Data;
            var doDia = lista.Where(x => x.Data == hoje && x.Operacao != "ADM").ToList();
            lista.Add(t);
            Guardar(lista);
            var linhas = new List<string> { Rede, "RELATORIO DE TRANSACOES " + DateTime.Now.ToString("dd/MM/yyyy") };
            linhas.AddRange(doDia.Select(x => x.Operacao + " NSU " + x.Nsu + " R$ " + Valor(x.Centavos) + " " + x.Situacao));
            long total = doDia.Where(x => x.Operacao != "CNC" && x.Situacao == "CONFIRMADA").Sum(x => x.Centavos)
                       - doDia.Where(x => x.Operacao == "CNC" && x.Situacao == "CONFIRMADA").Sum(x => x.Centavos);
            linhas.Add("TOTAL CONFIRMADO R$ " + Valor(total));
            var r = Cabecalho("ADM", id, "0");
            r.Add("010-000 = " + Rede);
            r.Add("011-000 = 0");
            r.Add("012-000 = " + t.Nsu);
            Comprovante(r, linhas);
            r.Add("030-000 = OPERACAO ADMINISTRATIVA CONCLUIDA");
            r.Add("999-999 = 0");
            return r;
        }

        void Concluir(string nsu, bool confirma)
        {
            if (string.IsNullOrEmpty(nsu)) return;
            var lista = Transacoes();
            var t = lista.FirstOrDefault(x => Numero(x.Nsu) == Numero(nsu) && x.Situacao == "PENDENTE");
            if (t == null) return;
            t.Situacao = confirma ? "CONFIRMADA" : "DESFEITA";
            // a confirmed cancellation undoes its original sale
            if (confirma && t.Operacao == "CNC")
            {
                var original = lista.FirstOrDefault(x => x.Operacao != "CNC" && x.Nsu == t.Autorizacao);
                if (original != null) original.Situacao = "CANCELADA";
            }
            Guardar(lista);
        }

        static List<string> Negada(string operacao, string id, string mensagem)
        {
            var r = Cabecalho(operacao, id, "FF");
            r.Add("028-000 = 0");
            r.Add("030-000 = " + mensagem);
            r.Add("999-999 = 0");
            return r;
        }

        static List<string> Cabecalho(string operacao, string id, string situacao)
        {
            return new List<string> { "000-000 = " + operacao, "001-000 = " + id, "009-000 = " + situacao };
        }

        /// <summary>The slip's two copies (customer's, then the establishment's) as 029 lines, their count
        /// in 028-000 and in 028-001 the line where the establishment's copy begins.</summary>
        static void Comprovante(List<string> resposta, List<string> linhas)
        {
            var vias = new List<string> { "VIA CLIENTE" };
            vias.AddRange(linhas);
            int corte = vias.Count;
            vias.Add("VIA ESTABELECIMENTO");
            vias.AddRange(linhas);
            resposta.Add("028-000 = " + vias.Count);
            resposta.Add("028-001 = " + corte);
            for (int i = 0; i < vias.Count; i++) resposta.Add("029-" + (i + 1).ToString("000") + " = \"" + vias[i] + "\"");
        }

        static string Valor(long centavos)
        {
            return (centavos / 100m).ToString("N2", new CultureInfo("pt-BR"));
        }

        static long Numero(string texto)
        {
            long n;
            return long.TryParse(texto, out n) ? n : -1;
        }

        /// <summary>Written under another name and renamed, so the till never reads half a file.</summary>
        static void Escrever(string arquivo, List<string> linhas)
        {
            string parcial = arquivo + ".parcial";
            File.WriteAllText(parcial, string.Join("\r\n", linhas) + "\r\n", Texto);
            if (File.Exists(arquivo)) File.Delete(arquivo);
            File.Move(parcial, arquivo);
        }

        public static void Main(string[] args)
        {
            string raiz = args.Length > 0 ? args[0] : "C:/TEF_DIAL";
            using (new GerenciadorTef(raiz))
            {
                Console.WriteLine("TEF manager stand-in on " + Path.GetFullPath(raiz));
                Thread.Sleep(Timeout.Infinite);
            }
        }
    }
}
