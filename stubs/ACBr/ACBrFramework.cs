// Stands in for ACBrFramework (the .NET wrapper of the ACBr fiscal printer library): a plain
// fiscal printer with no device behind it. It keeps the counters a printer keeps (COO, CCF, CRZ,
// CRO, subtotal, grand total) and writes each receipt it is sent to the text file named by
// Device.Porta (ECF.txt when no port is set) in the working folder. Its memory (serial, state,
// counters, totals, payment methods) lasts in <Porta>.ecf there (ECF.ecf), read when it is
// switched on, so each new printer object finds the same printer. Fresh from the factory it has
// the one payment method "Dinheiro" and no management reports programmed.
using System;
using System.Collections.Generic;
using System.IO;

namespace ACBrFramework
{
    public class ACBrException : Exception
    {
        public ACBrException(string message) : base(message) { }
    }

    public enum SerialHandShake { Nenhum, XON_XOFF, RTS_CTS, DTR_DSR }
    public enum SerialParity { None, Odd, Even, Mark, Space }
    public enum SerialStopBits { One, OnePointFive, Two }

    public class ACBrDevice
    {
        public string Porta { get; set; } = "";
        public int Baud { get; set; } = 9600;

        public override string ToString()
        {
            return String.Format("Porta: {0} Baud: {1}", Porta, Baud);
        }
    }
}

namespace ACBrFramework.ECF
{
    public enum ModeloECF { Nenhum, NaoFiscal, Bematech, Sweda, Daruma, Schalter, Mecaf, Yanco, DataRegis, Urano, ICash, Quattro, FiscNET, Epson, NCR, SwedaSTX, Elgin }
    public enum EstadoECF { Nao_Inicializada, Desconhecido, Livre, Venda, Pagamento, Relatorio, Bloqueada, RequerZ, RequerX, NaoFiscal }

    public class FormaPagamento
    {
        public string Indice { get; set; }
        public string Descricao { get; set; }
        public bool PermiteVinculado { get; set; }
    }

    public class RelatorioGerencial
    {
        public string Indice { get; set; }
        public string Descricao { get; set; }
    }

    public class DadosReducaoZ
    {
        public int CRZ { get; set; }
        public int CRO { get; set; }
        public decimal ValorVendaBruta { get; set; }
    }

    public class ACBrECF
    {
        private int _coo, _ccf, _crz, _cro = 1;
        private decimal _vendaDia;

        public event EventHandler OnMsgPoucoPapel;

        public ModeloECF Modelo { get; set; }
        public ACBrDevice Device { get; } = new ACBrDevice();
        public bool Ativo { get; private set; }
        public EstadoECF Estado { get; private set; } = EstadoECF.Livre;
        public string NumSerie { get; set; } = "";
        public string IE { get; set; } = "";
        public string ModeloStr { get { return Modelo.ToString(); } }
        public string NumCOO { get { return _coo.ToString("000000"); } }
        public string NumCCF { get { return _ccf.ToString("000000"); } }
        public string NumCRZ { get { return _crz.ToString("0000"); } }
        public string NumCRO { get { return _cro.ToString("0000"); } }
        public decimal SubTotal { get; private set; }
        public decimal GrandeTotal { get; private set; }
        public DateTime DataHora { get { return DateTime.Now; } }
        public List<FormaPagamento> FormasPagamento { get; } = new List<FormaPagamento>();
        public List<RelatorioGerencial> RelatoriosGerenciais { get; } = new List<RelatorioGerencial>();
        public DadosReducaoZ DadosReducaoZClass { get; private set; } = new DadosReducaoZ();

        private static readonly System.Globalization.CultureInfo Inv = System.Globalization.CultureInfo.InvariantCulture;
        private string Memoria { get { return (String.IsNullOrEmpty(Device.Porta) ? "ECF" : Device.Porta) + ".ecf"; } }

        public void Ativar()
        {
            NumSerie = "AC0000000000000001"; _coo = 0; _ccf = 0; _crz = 0; _cro = 1; _vendaDia = 0;
            FormasPagamento.Clear();
            FormasPagamento.Add(new FormaPagamento { Indice = "01", Descricao = "Dinheiro" });
            if (File.Exists(Memoria))
            {
                string[] m = File.ReadAllLines(Memoria);
                NumSerie = m[0]; Estado = (EstadoECF)Enum.Parse(typeof(EstadoECF), m[1]);
                _coo = int.Parse(m[2]); _ccf = int.Parse(m[3]); _crz = int.Parse(m[4]); _cro = int.Parse(m[5]);
                SubTotal = decimal.Parse(m[6], Inv); GrandeTotal = decimal.Parse(m[7], Inv); _vendaDia = decimal.Parse(m[8], Inv);
                FormasPagamento.Clear();
                for (int i = 9; i < m.Length; i++)
                {
                    string[] f = m[i].Split('|');
                    FormasPagamento.Add(new FormaPagamento { Indice = f[0], Descricao = f[1], PermiteVinculado = f[2] == "S" });
                }
            }
            Ativo = true;
        }

        private void Salvar()
        {
            var m = new List<string> { NumSerie, Estado.ToString(), _coo.ToString(), _ccf.ToString(), _crz.ToString(), _cro.ToString(),
                SubTotal.ToString(Inv), GrandeTotal.ToString(Inv), _vendaDia.ToString(Inv) };
            foreach (FormaPagamento f in FormasPagamento) m.Add(f.Indice + "|" + f.Descricao + "|" + (f.PermiteVinculado ? "S" : "N"));
            File.WriteAllLines(Memoria, m);
        }

        public void Desativar() { Ativo = false; }

        private void Imprimir(params string[] linhas)
        {
            if (!Ativo) throw new ACBrException("Componente ACBrECF não está Ativo");
            File.AppendAllLines(String.IsNullOrEmpty(Device.Porta) ? "ECF.txt" : Device.Porta + ".txt", linhas);
        }

        public void TestaPodeAbrirCupom()
        {
            if (Estado == EstadoECF.Venda || Estado == EstadoECF.Pagamento) throw new ACBrException("Cupom Fiscal aberto");
            if (Estado == EstadoECF.Relatorio) throw new ACBrException("Relatório Gerencial aberto");
        }

        public void AbreCupom(string cpfCnpj, string nome, string endereco, bool modoPreVenda)
        {
            _coo++; _ccf++;
            SubTotal = 0;
            Imprimir("COO:" + NumCOO + " CCF:" + NumCCF, cpfCnpj, nome, endereco);
            Estado = EstadoECF.Venda;
            Salvar();
        }

        public void VendeItem(string codigo, string descricao, string aliquota, decimal qtd, decimal valorUnitario, decimal valorDesconto, string unidade, string tipoDescontoAcrescimo, string descontoAcrescimo)
        {
            decimal valor = Math.Round(qtd * valorUnitario, 2);
            decimal ajuste = tipoDescontoAcrescimo == "%" ? Math.Round(valor * valorDesconto / 100, 2) : valorDesconto;
            valor += descontoAcrescimo == "A" ? ajuste : -ajuste;
            SubTotal += valor;
            Imprimir(String.Format("{0} {1} {2} {3:0.000}{4} x {5:0.00} = {6:0.00}", codigo, descricao, aliquota, qtd, unidade, valorUnitario, valor));
            Salvar();
        }

        public void CancelaItemVendido(int numItem)
        {
            Imprimir("ITEM " + numItem + " CANCELADO");
        }

        public void SubtotalizaCupom(decimal descontoAcrescimo, string mensagemRodape)
        {
            SubTotal += descontoAcrescimo;
            Imprimir(String.Format("SUBTOTAL {0:0.00}", SubTotal));
            Estado = EstadoECF.Pagamento;
            Salvar();
        }

        public void EfetuaPagamento(string codFormaPagto, decimal valor, string observacao)
        {
            Imprimir(String.Format("PAGAMENTO {0} {1:0.00} {2}", codFormaPagto, valor, observacao));
        }

        public void FechaCupom(string observacao)
        {
            Imprimir(observacao);
            GrandeTotal += SubTotal;
            _vendaDia += SubTotal;
            Estado = EstadoECF.Livre;
            Salvar();
        }

        public void CancelaCupom()
        {
            Imprimir("CUPOM " + NumCOO + " CANCELADO");
            Estado = EstadoECF.Livre;
            Salvar();
        }

        public void AbreCupomVinculado(string coo, string codFormaPagto, decimal valor)
        {
            _coo++;
            Imprimir(String.Format("COMPROVANTE VINCULADO AO COO {0} {1} {2:0.00}", coo, codFormaPagto, valor));
            Estado = EstadoECF.Relatorio;
            Salvar();
        }

        public void LinhaCupomVinculado(string[] linhas) { Imprimir(linhas); }

        public void RelatorioGerencial(List<string> linhas, int vias, int indice)
        {
            _coo++;
            for (int i = 0; i < vias; i++) Imprimir(linhas.ToArray());
            Salvar();
        }

        public void FechaRelatorio()
        {
            Estado = EstadoECF.Livre;
            Salvar();
        }

        public void CortaPapel(bool corteParcial) { Imprimir(new string('-', 40)); }

        public void DadosUltimaReducaoZ()
        {
            DadosReducaoZClass = new DadosReducaoZ { CRZ = _crz, CRO = _cro, ValorVendaBruta = _vendaDia };
        }
    }
}
