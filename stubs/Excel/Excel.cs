// Stands in for Microsoft Excel as reached through Microsoft.Office.Interop.Excel (there is no
// Excel or COM here): Workbooks.Open reads a workbook (.xls, .xlsx, .xlsb) whole with the
// ExcelDataReader package; its sheets give cells by row and column with their values and the
// text Excel shows for them (number formats through ExcelNumberFormat). CreateObject("Excel.Application")
// (019's late-bound import) makes the Application by its ProgId: the last workbook opened is the
// active one, Sheets("name").Select() makes that sheet active, and Range("A1") reads from it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using ExcelDataReader;
using ExcelNumberFormat;

namespace Microsoft.Office.Interop.Excel
{
    [System.Runtime.InteropServices.ProgId("Excel.Application")]
    public class Application
    {
        public Workbooks Workbooks { get; } = new Workbooks();
        public Workbook ActiveWorkbook { get { return Workbooks.Ativo; } }
        // a cell or block of the active sheet, by address ("A1", "A1:C3")
        public Range Range(object Cell1, object Cell2 = null) { return Workbooks.Ativo.Ativa.Range(Cell1, Cell2); }
        // Workbooks are read whole when opened, so nothing stays open to release.
        public void Quit() { }
    }

    public class Workbooks
    {
        internal Workbook Ativo;
        public Workbook Open(string Filename)
        {
            var planilhas = new List<Worksheet>();
            using (FileStream fs = File.Open(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            using (IExcelDataReader leitor = ExcelReaderFactory.CreateReader(fs))
            {
                do
                {
                    var celulas = new Dictionary<long, Celula>();
                    int linha = 0;
                    while (leitor.Read())
                    {
                        linha++;
                        for (int c = 0; c < leitor.FieldCount; c++)
                        {
                            object valor = leitor.GetValue(c);
                            if (valor != null) celulas[Worksheet.Chave(linha, c + 1)] = new Celula(valor, leitor.GetNumberFormatString(c));
                        }
                    }
                    planilhas.Add(new Worksheet(celulas, leitor.Name));
                } while (leitor.NextResult());
            }
            Ativo = new Workbook(planilhas);
            return Ativo;
        }
    }

    public class Workbook
    {
        public Sheets Sheets { get; }
        internal Worksheet Ativa;
        internal Workbook(List<Worksheet> planilhas)
        {
            Sheets = new Sheets(planilhas);
            foreach (var p in planilhas) p.Pasta = this;
            Ativa = planilhas.FirstOrDefault();
        }
        public void Close() { }
    }

    public class Sheets : IEnumerable
    {
        private readonly List<Worksheet> planilhas;
        internal Sheets(List<Worksheet> planilhas) { this.planilhas = planilhas; }
        public IEnumerator GetEnumerator() { return planilhas.GetEnumerator(); }
        // a sheet by its name or by its number (from 1), as Excel finds it
        public Worksheet this[object Index]
        {
            get
            {
                Worksheet p = Index is string nome
                    ? planilhas.FirstOrDefault(x => string.Equals(x.Name, nome, StringComparison.OrdinalIgnoreCase))
                    : (Convert.ToInt32(Index) >= 1 && Convert.ToInt32(Index) <= planilhas.Count ? planilhas[Convert.ToInt32(Index) - 1] : null);
                if (p == null) throw new System.Runtime.InteropServices.COMException("Subscrito fora do intervalo", unchecked((int)0x8002000B));
                return p;
            }
        }
        public int Count { get { return planilhas.Count; } }
    }

    internal class Celula
    {
        public readonly object Valor;
        public readonly string Formato;
        public Celula(object valor, string formato) { Valor = valor; Formato = formato; }
    }

    public partial class Worksheet
    {
        private readonly Dictionary<long, Celula> celulas;
        internal Workbook Pasta;
        public string Name { get; }
        internal Worksheet(Dictionary<long, Celula> celulas, string nome = "") { this.celulas = celulas; Name = nome; }
        public void Select() { Pasta.Ativa = this; }
        internal static long Chave(int linha, int coluna) { return (long)linha << 16 | (uint)coluna; }
        internal Celula Celula(int linha, int coluna) { Celula c; return celulas.TryGetValue(Chave(linha, coluna), out c) ? c : null; }

        public Range Cells { get { return new Range(this, 1, 1, 1048576, 16384); } }

        // The smallest block holding every filled cell.
        public Range UsedRange
        {
            get
            {
                if (celulas.Count == 0) return new Range(this, 1, 1, 1, 1);
                var l = celulas.Keys.Select(k => (int)(k >> 16)).ToList();
                var c = celulas.Keys.Select(k => (int)(k & 0xFFFF)).ToList();
                return new Range(this, l.Min(), c.Min(), l.Max(), c.Max());
            }
        }

        public Range Range(object Cell1, object Cell2 = null)
        {
            Range a = Cell1 as Range ?? Endereco((string)Cell1), b = Cell2 == null ? a : Cell2 as Range ?? Endereco((string)Cell2);
            return new Range(this, Math.Min(a.Row, b.Row), Math.Min(a.Column, b.Column), Math.Max(a.UltimaLinha, b.UltimaLinha), Math.Max(a.UltimaColuna, b.UltimaColuna));
        }
    }

    public partial class Worksheet
    {
        // "B7" or "A1:C3" as a block of this sheet
        private Range Endereco(string endereco)
        {
            string[] partes = endereco.Replace("$", "").Split(':');
            var celulas = partes.Select(x =>
            {
                int i = 0, coluna = 0;
                while (i < x.Length && char.IsLetter(x[i])) coluna = coluna * 26 + (char.ToUpperInvariant(x[i++]) - 'A' + 1);
                return (linha: int.Parse(x.Substring(i)), coluna);
            }).ToList();
            var fim = celulas[celulas.Count - 1];
            return new Range(this, celulas[0].linha, celulas[0].coluna, fim.linha, fim.coluna);
        }
    }

    public class Range
    {
        private readonly Worksheet planilha;
        private readonly bool porLinhas;
        public int Row { get; }
        public int Column { get; }
        internal int UltimaLinha { get; }
        internal int UltimaColuna { get; }

        internal Range(Worksheet planilha, int linha, int coluna, int ultimaLinha, int ultimaColuna, bool porLinhas = false)
        {
            this.planilha = planilha; Row = linha; Column = coluna; UltimaLinha = ultimaLinha; UltimaColuna = ultimaColuna; this.porLinhas = porLinhas;
        }

        public Range Rows { get { return new Range(planilha, Row, Column, UltimaLinha, UltimaColuna, true); } }
        public int Count { get { return porLinhas ? UltimaLinha - Row + 1 : (UltimaLinha - Row + 1) * (UltimaColuna - Column + 1); } }

        // A cell counted from this range's top-left cell, which may lie outside the range.
        public Range this[object RowIndex, object ColumnIndex]
        {
            get
            {
                int l = Row + Convert.ToInt32(RowIndex) - 1, c = Column + Convert.ToInt32(ColumnIndex) - 1;
                return new Range(planilha, l, c, l, c);
            }
        }

        public object Value { get { Celula c = planilha.Celula(Row, Column); return c == null ? null : c.Valor; } }

        // The cell as Excel shows it: its value through the cell's number format.
        public object Text
        {
            get
            {
                Celula c = planilha.Celula(Row, Column);
                if (c == null) return "";
                var formato = string.IsNullOrEmpty(c.Formato) ? null : new NumberFormat(c.Formato);
                if (formato != null && formato.IsValid && !(c.Valor is string)) return formato.Format(c.Valor, CultureInfo.CurrentCulture);
                return Convert.ToString(c.Valor, CultureInfo.CurrentCulture);
            }
        }
    }
}
