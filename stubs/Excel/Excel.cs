// Stands in for Microsoft Excel as reached through Microsoft.Office.Interop.Excel (there is no
// Excel or COM here): Workbooks.Open reads a workbook (.xls, .xlsx, .xlsb) whole with the
// ExcelDataReader package; its sheets give cells by row and column with their values and the
// text Excel shows for them (number formats through ExcelNumberFormat).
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
    public class Application
    {
        public Workbooks Workbooks { get; } = new Workbooks();
        // Workbooks are read whole when opened, so nothing stays open to release.
        public void Quit() { }
    }

    public class Workbooks
    {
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
                    planilhas.Add(new Worksheet(celulas));
                } while (leitor.NextResult());
            }
            return new Workbook(planilhas);
        }
    }

    public class Workbook
    {
        public Sheets Sheets { get; }
        internal Workbook(List<Worksheet> planilhas) { Sheets = new Sheets(planilhas); }
        public void Close() { }
    }

    public class Sheets : IEnumerable
    {
        private readonly List<Worksheet> planilhas;
        internal Sheets(List<Worksheet> planilhas) { this.planilhas = planilhas; }
        public IEnumerator GetEnumerator() { return planilhas.GetEnumerator(); }
    }

    internal class Celula
    {
        public readonly object Valor;
        public readonly string Formato;
        public Celula(object valor, string formato) { Valor = valor; Formato = formato; }
    }

    public class Worksheet
    {
        private readonly Dictionary<long, Celula> celulas;
        internal Worksheet(Dictionary<long, Celula> celulas) { this.celulas = celulas; }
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
            Range a = (Range)Cell1, b = (Range)(Cell2 ?? Cell1);
            return new Range(this, Math.Min(a.Row, b.Row), Math.Min(a.Column, b.Column), Math.Max(a.UltimaLinha, b.UltimaLinha), Math.Max(a.UltimaColuna, b.UltimaColuna));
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
