// Stands in for DevExpress (DevExpress.XtraPrinting): a PrintableComponentLink prints its grid through a
// WinForms PrintDocument (preview dialog, print dialog): the areas its handlers draw on a BrickGraphics,
// the grid's headers, rows and totals, and the page footer; exports write SpreadsheetML (.xls), a plain
// PDF or HTML of the grid's shown cells.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraPrinting
{
    public enum BrickAlignment { None, Near, Center, Far }
    [Flags] public enum BorderSide { None = 0, Left = 1, Top = 2, Right = 4, Bottom = 8, All = 15 }
    public enum BrickModifier { None, Detail, DetailHeader, DetailFooter, ReportHeader, ReportFooter, MarginalHeader, MarginalFooter, InnerPageHeader, InnerPageFooter, PageHeader, PageFooter }
    public enum PageInfo { None, Number, NumberOfTotal, RomNumber, DateTime, UserName, Total }

    public class Brick
    {
        public RectangleF Rect { get; set; }
        public BorderSide Sides { get; set; }
        public Color BackColor { get; set; } = Color.Transparent;
        public Color ForeColor { get; set; } = Color.Black;
        public Color BorderColor { get; set; } = Color.Black;
        public string Url { get; set; } = "";
        public string Hint { get; set; } = "";
        public object Value { get; set; }
        internal Font Font;
        internal virtual string TextOn(int page, int pages) => "";
        internal virtual void Draw(Graphics g, RectangleF r, int page, int pages)
        {
            if (BackColor.A > 0) using (var b = new SolidBrush(BackColor)) g.FillRectangle(b, r);
            if (Sides != BorderSide.None) using (var p = new Pen(BorderColor)) g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height);
        }
    }

    public class TextBrick : Brick
    {
        public string Text { get; set; } = "";
        public BrickStringFormat StringFormat { get; set; } = new BrickStringFormat();
        internal override string TextOn(int page, int pages) => Text;
        internal override void Draw(Graphics g, RectangleF r, int page, int pages)
        {
            base.Draw(g, r, page, pages);
            using (var b = new SolidBrush(ForeColor)) g.DrawString(TextOn(page, pages), Font ?? SystemFonts.DefaultFont, b, r, StringFormat.Value);
        }
    }

    public class PageInfoBrick : TextBrick
    {
        public PageInfo PageInfo { get; set; }
        public string Format { get; set; } = "";
        public bool AutoWidth { get; set; }
        public BrickAlignment Alignment { get; set; }
        public BrickAlignment LineAlignment { get; set; }
        internal override string TextOn(int page, int pages)
        {
            var f = string.IsNullOrEmpty(Format) ? "{0}" : Format;
            if (PageInfo == PageInfo.DateTime) return f.Contains("{") ? string.Format(f, DateTime.Now) : DateTime.Now.ToString(f);
            if (PageInfo == PageInfo.Number || PageInfo == PageInfo.NumberOfTotal) return string.Format(f, page, pages);
            if (PageInfo == PageInfo.Total) return string.Format(f, pages);
            if (PageInfo == PageInfo.UserName) return string.Format(f, Environment.UserName);
            return f;
        }
        internal override void Draw(Graphics g, RectangleF r, int page, int pages)
        {
            StringFormat.Value.Alignment = Alignment == BrickAlignment.Far ? StringAlignment.Far : Alignment == BrickAlignment.Center ? StringAlignment.Center : StringAlignment.Near;
            base.Draw(g, r, page, pages);
        }
    }

    public class ImageBrick : Brick
    {
        public Image Image { get; set; }
        internal override void Draw(Graphics g, RectangleF r, int page, int pages)
        {
            base.Draw(g, r, page, pages);
            if (Image != null) g.DrawImage(Image, r);
        }
    }
    public class PageImageBrick : ImageBrick { }

    public class TableRow
    {
        public List<Brick> Bricks { get; } = new List<Brick>();
    }

    public class TableRowCollection : List<TableRow>
    {
        public TableRow AddRow() { var r = new TableRow(); Add(r); return r; }
    }

    // A table of bricks drawn row under row, each row's bricks side by side with their own widths.
    public class PageTableBrick : Brick
    {
        public TableRowCollection Rows { get; } = new TableRowCollection();
        public BrickAlignment Alignment { get; set; }
        public void UpdateSize()
        {
            float w = Rows.Count == 0 ? 0 : Rows.Max(r => r.Bricks.Sum(b => b.Rect.Width)), h = Rows.Sum(r => r.Bricks.Count == 0 ? 0 : r.Bricks.Max(b => b.Rect.Height));
            Rect = new RectangleF(Rect.Location, new SizeF(w, h));
        }
        internal override void Draw(Graphics g, RectangleF r, int page, int pages)
        {
            float y = r.Y;
            foreach (var row in Rows)
            {
                float x = r.X, h = row.Bricks.Count == 0 ? 0 : row.Bricks.Max(b => b.Rect.Height);
                foreach (var b in row.Bricks) { b.Draw(g, new RectangleF(x, y, b.Rect.Width, h), page, pages); x += b.Rect.Width; }
                y += h;
            }
        }
    }

    public class BrickStringFormat
    {
        internal StringFormat Value = new StringFormat();
        public BrickStringFormat() { }
        public BrickStringFormat(StringAlignment alignment) { Value.Alignment = alignment; }
        public BrickStringFormat(StringAlignment alignment, StringAlignment lineAlignment) : this(alignment) { Value.LineAlignment = lineAlignment; }
        public BrickStringFormat(StringFormatFlags flags) { Value.FormatFlags = flags; }
        public BrickStringFormat(StringFormatFlags flags, StringAlignment alignment, StringAlignment lineAlignment) : this(alignment, lineAlignment) { Value.FormatFlags = flags; }
        BrickStringFormat(StringFormat f) { Value = f; }
        public StringAlignment Alignment => Value.Alignment;
        public StringAlignment LineAlignment => Value.LineAlignment;
        public StringFormatFlags FormatFlags => Value.FormatFlags;
        public BrickStringFormat ChangeAlignment(StringAlignment a) => new BrickStringFormat(new StringFormat(Value) { Alignment = a });
        public BrickStringFormat ChangeLineAlignment(StringAlignment a) => new BrickStringFormat(new StringFormat(Value) { LineAlignment = a });
        public BrickStringFormat ChangeFormatFlags(StringFormatFlags f) => new BrickStringFormat(new StringFormat(Value) { FormatFlags = f });
    }

    // Records what a handler draws in one area; the area's bricks are drawn on the pages it belongs to.
    public class BrickGraphics
    {
        internal readonly List<Brick> Bricks = new List<Brick>();
        readonly Func<float> width;
        internal BrickGraphics(Func<float> width) { this.width = width; }
        public Font Font { get; set; } = new Font("Arial", 9);
        public Color BackColor { get; set; } = Color.Transparent;
        public Color ForeColor { get; set; } = Color.Black;
        public Color BorderColor { get; set; } = Color.Black;
        public BrickModifier Modifier { get; set; }
        public BrickStringFormat StringFormat { get; set; } = new BrickStringFormat();
        public SizeF ClientPageSize => new SizeF(width(), 1000);
        T Add<T>(T b, RectangleF r, BorderSide sides) where T : Brick
        {
            if (r.Width <= 0) r.Width = width() - r.X;
            b.Rect = r; b.Sides = sides; b.Font = Font; b.BackColor = BackColor; b.BorderColor = BorderColor;
            Bricks.Add(b); return b;
        }
        public TextBrick DrawString(string text, RectangleF rect) => DrawString(text, ForeColor, rect, BorderSide.None);
        public TextBrick DrawString(string text, Color foreColor, RectangleF rect, BorderSide sides) =>
            Add(new TextBrick { Text = text ?? "", ForeColor = foreColor, StringFormat = StringFormat }, rect, sides);
        public PageInfoBrick DrawPageInfo(PageInfo info, string format, Color foreColor, RectangleF rect, BorderSide sides) =>
            Add(new PageInfoBrick { PageInfo = info, Format = format ?? "", ForeColor = foreColor, StringFormat = StringFormat }, rect, sides);
        public ImageBrick DrawImage(Image image, RectangleF rect) => Add(new ImageBrick { Image = image }, rect, BorderSide.None);
        public ImageBrick DrawImage(Image image, RectangleF rect, BorderSide sides, Color backColor) { var b = DrawImage(image, rect); b.Sides = sides; b.BackColor = backColor; return b; }
        public Brick DrawRect(RectangleF rect, BorderSide sides, Color backColor, Color borderColor) =>
            Add(new Brick { BorderColor = borderColor }, rect, sides).With(b => b.BackColor = backColor);
        public Brick DrawBrick(Brick brick, RectangleF rect) { brick.Rect = rect; if (brick.Font == null) brick.Font = Font; Bricks.Add(brick); return brick; }
        public Brick DrawBrick(Brick brick) => DrawBrick(brick, brick.Rect);
        internal float Height => Bricks.Count == 0 ? 0 : Bricks.Max(b => b.Rect.Bottom);
    }

    static class BrickExtensions
    {
        internal static T With<T>(this T b, Action<T> a) { a(b); return b; }
    }

    public class CreateAreaEventArgs : EventArgs
    {
        public CreateAreaEventArgs(BrickGraphics graph) { Graph = graph; }
        public BrickGraphics Graph { get; }
    }
    public delegate void CreateAreaEventHandler(object sender, CreateAreaEventArgs e);

    public class PageArea
    {
        public List<string> Content { get; } = new List<string>();
        public Font Font { get; set; } = new Font("Arial", 8);
        public BrickAlignment LineAlignment { get; set; }
    }
    public class PageHeaderArea : PageArea { }
    public class PageFooterArea : PageArea { }

    public class PageHeaderFooter
    {
        public PageHeaderFooter() : this(null, null) { }
        public PageHeaderFooter(PageHeaderArea header, PageFooterArea footer) { Header = header ?? new PageHeaderArea(); Footer = footer ?? new PageFooterArea(); }
        public PageHeaderArea Header { get; }
        public PageFooterArea Footer { get; }
    }

    public class PrintingSystem : System.ComponentModel.Component, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        public PrintingSystem() { }
        public PrintingSystem(System.ComponentModel.IContainer container) { container.Add(this); }
        public bool ShowMarginsWarning { get; set; } = true;
        public bool ShowPrintStatusDialog { get; set; } = true;
        public XtraPageSettings PageSettings { get; } = new XtraPageSettings();
        public Utils.DxCollection<PrintableComponentLink> Links { get; } = new Utils.DxCollection<PrintableComponentLink>();
        internal readonly List<Brick> Drawn = new List<Brick>();
        BrickGraphics graph;
        public BrickGraphics Graph => graph ?? (graph = new BrickGraphics(() => PageSettings.UsablePageWidth));
        public void Begin() => Graph.Bricks.Clear();
        public void End() { }
        PrintPreviewFormEx form;
        public PrintPreviewFormEx PreviewFormEx => form ?? (form = new PrintPreviewFormEx(this));
        internal PrintDocument Document(PrintableComponentLink link) => new PageWriter(this, link).Document;
        internal void Preview(PrintableComponentLink link, IWin32Window owner) { using (var f = new PreviewForm(new PageWriter(this, link).Render())) f.ShowDialog(owner); }
        public void ExportToPdf(string path) => Export.Pdf(path, Graph.Bricks.OfType<TextBrick>().Select(b => b.Text).ToArray(), Enumerable.Empty<string[]>(), new string[0]);
    }

    public class XtraPageSettings
    {
        public int LeftMargin { get; set; } = 100;
        public int RightMargin { get; set; } = 100;
        public int TopMargin { get; set; } = 100;
        public int BottomMargin { get; set; } = 100;
        public bool Landscape { get; set; }
        public PaperKind PaperKind { get; set; } = PaperKind.A4;
        internal float UsablePageWidth => (Landscape ? 1169 : 827) - LeftMargin - RightMargin;
    }

    public class PrintControl { public bool IsMetric { get; set; } }

    public class PrintPreviewFormEx : Form
    {
        readonly PrintingSystem system;
        internal PrintPreviewFormEx(PrintingSystem s) { system = s; Text = "Visualizar impressão"; Width = 800; Height = 600; }
        public PrintControl PrintControl { get; } = new PrintControl();
        protected override void OnShown(EventArgs e)
        {
            base.OnShown(e);
            PreviewForm.Show(this, new PageWriter(system, null).Render());
        }
    }

    // The pages drawn as images one under the other (no printer is needed to see them).
    class PreviewForm : Form
    {
        internal PreviewForm(List<Bitmap> pages) { Text = "Visualizar impressão"; Width = 900; Height = 700; Show(this, pages); }
        internal static void Show(Form f, List<Bitmap> pages)
        {
            var panel = new FlowLayoutPanel { Dock = DockStyle.Fill, AutoScroll = true, FlowDirection = FlowDirection.TopDown, WrapContents = false, BackColor = SystemColors.AppWorkspace };
            foreach (var p in pages) panel.Controls.Add(new PictureBox { Image = p, SizeMode = PictureBoxSizeMode.AutoSize, Margin = new Padding(10) });
            f.Controls.Add(panel);
        }
    }

    public class PrintableComponentLink : System.ComponentModel.Component
    {
        public PrintableComponentLink() : this(new PrintingSystem()) { }
        public PrintableComponentLink(PrintingSystem ps) { PrintingSystem = ps; }
        public PrintingSystem PrintingSystem { get; set; }
        public object Component { get; set; }
        public bool Landscape { get; set; }
        public PaperKind PaperKind { get; set; } = PaperKind.A4;
        public Margins Margins { get; set; } = new Margins(100, 100, 100, 100);
        // object, as forms assign either a PageHeaderFooter or a BrickGraphics to it.
        public object PageHeaderFooter { get; set; }
        public event CreateAreaEventHandler CreateMarginalHeaderArea, CreateMarginalFooterArea, CreateReportHeaderArea, CreateReportFooterArea, CreateInnerPageHeaderArea, CreateDetailArea, CreatePageHeaderArea;
        internal BrickGraphics MarginalHeader, MarginalFooter, ReportHeader, ReportFooter, InnerHeader, PageHeader, Detail;
        internal ColumnView View => (Component as XtraGrid.GridControl)?.MainView as ColumnView;

        // Runs the handlers that draw the areas.
        public void CreateDocument()
        {
            var s = PrintingSystem.PageSettings;
            s.Landscape = Landscape; s.PaperKind = PaperKind;
            s.LeftMargin = Margins.Left; s.RightMargin = Margins.Right; s.TopMargin = Margins.Top; s.BottomMargin = Margins.Bottom;
            BrickGraphics Area(CreateAreaEventHandler h) { var g = new BrickGraphics(() => s.UsablePageWidth); h?.Invoke(this, new CreateAreaEventArgs(g)); return g; }
            MarginalHeader = Area(CreateMarginalHeaderArea); MarginalFooter = Area(CreateMarginalFooterArea);
            ReportHeader = Area(CreateReportHeaderArea); ReportFooter = Area(CreateReportFooterArea);
            InnerHeader = Area(CreateInnerPageHeaderArea); PageHeader = Area(CreatePageHeaderArea); Detail = Area(CreateDetailArea);
        }
        public void CreateDocument(PrintingSystem ps) { PrintingSystem = ps; CreateDocument(); }
        PrintDocument Document() { if (MarginalHeader == null) CreateDocument(); return PrintingSystem.Document(this); }
        public void ShowPreviewDialog() => ShowPreviewDialog(null);
        public void ShowPreviewDialog(IWin32Window owner) { if (MarginalHeader == null) CreateDocument(); PrintingSystem.Preview(this, owner); }
        public void ShowPreview() => ShowPreviewDialog();
        public void Print(string printerName)
        {
            var doc = Document();
            if (!string.IsNullOrEmpty(printerName)) doc.PrinterSettings.PrinterName = printerName;
            doc.Print();
        }
        public void PrintDlg() { var doc = Document(); using (var d = new PrintDialog { Document = doc }) if (d.ShowDialog() == DialogResult.OK) doc.Print(); }
        public void ExportToXls(string path) { var v = View; if (v != null) v.ExportToXls(path); }
        public void ExportToPdf(string path) { var v = View; if (v != null) v.ExportToPdf(path); }
    }

    // Lays the link's areas and the grid's lines out on pages.
    class PageWriter
    {
        readonly PrintingSystem system; readonly PrintableComponentLink link;
        internal readonly PrintDocument Document = new PrintDocument();
        int page, line; bool reportHeader;
        internal PageWriter(PrintingSystem s, PrintableComponentLink l)
        {
            system = s; link = l;
            var ps = s.PageSettings;
            Document.DefaultPageSettings.Landscape = ps.Landscape;
            Document.DefaultPageSettings.Margins = new Margins(ps.LeftMargin, ps.RightMargin, ps.TopMargin, ps.BottomMargin);
            Document.BeginPrint += (o, e) => { page = 0; line = 0; reportHeader = false; };
            Document.PrintPage += (o, e) => PrintPage(e);
        }
        string[] Headers => link?.View?.Headers ?? new string[0];
        List<string[]> lines;
        List<string[]> Lines => lines ?? (lines = link?.View?.Lines.ToList() ?? new List<string[]>());

        void PrintPage(PrintPageEventArgs e)
        {
            page++;
            var g = e.Graphics; var m = e.MarginBounds; float y = m.Top;
            var font = new Font("Arial", 8);
            int pages = Pages(g, m, font);
            y = Draw(g, link?.MarginalHeader ?? system.Graph, m.Left, y, pages);
            if (!reportHeader) { reportHeader = true; y = Draw(g, link?.ReportHeader, m.Left, y, pages); }
            y = Draw(g, link?.PageHeader, m.Left, y, pages);
            y = Draw(g, link?.InnerHeader, m.Left, y, pages);
            var h = Headers; float rowH = font.GetHeight(g) + 2;
            if (h.Length > 0)
            {
                using (var bold = new Font(font, FontStyle.Bold)) Row(g, h, bold, m, y);
                y += rowH;
            }
            float bottom = m.Bottom - rowH * 2;
            while (line < Lines.Count && y + rowH <= bottom) { Row(g, Lines[line++], font, m, y); y += rowH; }
            e.HasMorePages = line < Lines.Count;
            if (!e.HasMorePages)
            {
                var totals = link?.View?.Totals;
                if (totals != null && totals.Any(t => t != "")) { Row(g, totals, font, m, y); y += rowH; }
                y = Draw(g, link?.Detail, m.Left, y, pages);
                Draw(g, link?.ReportFooter, m.Left, y, pages);
            }
            var footer = (link?.PageHeaderFooter as PageHeaderFooter)?.Footer;
            if (footer != null)
                using (var f = new StringFormat { Alignment = footer.LineAlignment == BrickAlignment.Far ? StringAlignment.Far : footer.LineAlignment == BrickAlignment.Center ? StringAlignment.Center : StringAlignment.Near })
                    g.DrawString(string.Join("   ", footer.Content.Select(c => c.Replace("[Page #]", page.ToString()).Replace("[Pages #]", pages.ToString()))), footer.Font, Brushes.Black, new RectangleF(m.Left, m.Bottom + 4, m.Width, rowH), f);
            Draw(g, link?.MarginalFooter, m.Left, m.Bottom + rowH + 4, pages);
        }

        internal List<Bitmap> Render()
        {
            var ps = system.PageSettings; int w = ps.Landscape ? 1169 : 827, h = ps.Landscape ? 827 : 1169;
            var pages = new List<Bitmap>(); page = 0; line = 0; reportHeader = false; bool more;
            do
            {
                var bmp = new Bitmap(w, h); bmp.SetResolution(100, 100);
                using (var g = Graphics.FromImage(bmp))
                {
                    g.Clear(Color.White);
                    var e = new PrintPageEventArgs(g, new Rectangle(ps.LeftMargin, ps.TopMargin, w - ps.LeftMargin - ps.RightMargin, h - ps.TopMargin - ps.BottomMargin), new Rectangle(0, 0, w, h), null);
                    PrintPage(e); more = e.HasMorePages;
                }
                pages.Add(bmp);
            } while (more && pages.Count < 1000);
            return pages;
        }

        int Pages(Graphics g, Rectangle m, Font font)
        {
            float rowH = font.GetHeight(g) + 2;
            float first = m.Height - rowH * 3 - (link?.MarginalHeader?.Height ?? 0) - (link?.ReportHeader?.Height ?? 0) - (link?.InnerHeader?.Height ?? 0) - (link?.PageHeader?.Height ?? 0);
            float other = m.Height - rowH * 3 - (link?.MarginalHeader?.Height ?? 0) - (link?.InnerHeader?.Height ?? 0) - (link?.PageHeader?.Height ?? 0);
            int perFirst = Math.Max(1, (int)(first / rowH)), perOther = Math.Max(1, (int)(other / rowH));
            return Lines.Count <= perFirst ? 1 : 1 + (Lines.Count - perFirst + perOther - 1) / perOther;
        }

        void Row(Graphics g, string[] cells, Font font, Rectangle m, float y)
        {
            if (cells.Length == 0) return;
            float w = (float)m.Width / cells.Length;
            for (int i = 0; i < cells.Length; i++)
                g.DrawString(cells[i], font, Brushes.Black, new RectangleF(m.Left + i * w, y, w, font.GetHeight(g) + 2), new StringFormat(StringFormatFlags.NoWrap) { Trimming = StringTrimming.EllipsisCharacter });
        }

        float Draw(Graphics g, BrickGraphics area, float left, float top, int pages)
        {
            if (area == null || area.Bricks.Count == 0) return top;
            foreach (var b in area.Bricks) b.Draw(g, new RectangleF(left + b.Rect.X, top + b.Rect.Y, b.Rect.Width, Math.Max(b.Rect.Height, 1)), page, pages);
            return top + area.Height;
        }
    }

    // Files written from the shown cells: SpreadsheetML for .xls, a plain PDF, HTML.
    static class Export
    {
        static string Escape(string s) => System.Security.SecurityElement.Escape(s ?? "");
        internal static void Xls(string path, string[] headers, IEnumerable<string[]> lines, string[] totals)
        {
            var sb = new StringBuilder("<?xml version=\"1.0\"?>\n<?mso-application progid=\"Excel.Sheet\"?>\n<Workbook xmlns=\"urn:schemas-microsoft-com:office:spreadsheet\" xmlns:ss=\"urn:schemas-microsoft-com:office:spreadsheet\">\n<Worksheet ss:Name=\"Plan1\"><Table>\n");
            foreach (var l in new[] { headers }.Concat(lines).Concat(totals.Any(t => t != "") ? new[] { totals } : new string[0][]))
            {
                sb.Append("<Row>");
                foreach (var c in l)
                {
                    var number = decimal.TryParse(c, System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.CurrentCulture, out var d);
                    sb.Append(number ? "<Cell><Data ss:Type=\"Number\">" + d.ToString(System.Globalization.CultureInfo.InvariantCulture) : "<Cell><Data ss:Type=\"String\">" + Escape(c)).Append("</Data></Cell>");
                }
                sb.Append("</Row>\n");
            }
            File.WriteAllText(path, sb.Append("</Table></Worksheet>\n</Workbook>\n").ToString(), Encoding.UTF8);
        }

        internal static void Html(string path, string[] headers, IEnumerable<string[]> lines, string[] totals)
        {
            var sb = new StringBuilder("<html><head><meta charset=\"utf-8\"></head><body><table border=\"1\">\n<tr>");
            foreach (var h in headers) sb.Append("<th>").Append(Escape(h)).Append("</th>");
            sb.Append("</tr>\n");
            foreach (var l in lines.Concat(new[] { totals })) sb.Append("<tr>").Append(string.Concat(l.Select(c => "<td>" + Escape(c) + "</td>"))).Append("</tr>\n");
            File.WriteAllText(path, sb.Append("</table></body></html>\n").ToString(), Encoding.UTF8);
        }

        // Tab-aligned text lines in Courier, 60 lines a page.
        internal static void Pdf(string path, string[] headers, IEnumerable<string[]> lines, string[] totals)
        {
            var all = new[] { headers }.Concat(lines).Concat(new[] { totals }).Where(l => l.Length > 0).Select(l => string.Join("  ", l)).ToList();
            var pages = Enumerable.Range(0, Math.Max(1, (all.Count + 59) / 60)).Select(p => all.Skip(p * 60).Take(60).ToList()).ToList();
            var enc = Encoding.GetEncoding(28591);
            var objs = new List<string> { "<< /Type /Catalog /Pages 2 0 R >>", "", "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>" };
            var kids = new List<string>();
            foreach (var p in pages)
            {
                var s = new StringBuilder("BT /F1 8 Tf 30 810 Td 10 TL\n");
                foreach (var l in p) s.Append('(').Append(l.Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)")).Append(") '\n");
                s.Append("ET");
                objs.Add("<< /Length " + enc.GetByteCount(s.ToString()) + " >>\nstream\n" + s + "\nendstream");
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " + (objs.Count) + " 0 R >>");
                kids.Add(objs.Count + " 0 R");
            }
            objs[1] = "<< /Type /Pages /Kids [" + string.Join(" ", kids) + "] /Count " + kids.Count + " >>";
            using (var f = new FileStream(path, FileMode.Create))
            {
                var offsets = new List<long>();
                void Write(string t) { var b = enc.GetBytes(t); f.Write(b, 0, b.Length); }
                Write("%PDF-1.4\n");
                for (int i = 0; i < objs.Count; i++) { offsets.Add(f.Position); Write((i + 1) + " 0 obj\n" + objs[i] + "\nendobj\n"); }
                var xref = f.Position;
                Write("xref\n0 " + (objs.Count + 1) + "\n0000000000 65535 f \n" + string.Concat(offsets.Select(o => o.ToString("D10") + " 00000 n \n")));
                Write("trailer\n<< /Size " + (objs.Count + 1) + " /Root 1 0 R >>\nstartxref\n" + xref + "\n%%EOF\n");
            }
        }
    }
}

namespace DevExpress.XtraPrintingLinks
{
    public class CompositeLink : XtraPrinting.PrintableComponentLink { }
}
