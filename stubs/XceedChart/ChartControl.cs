// Stands in for Xceed Chart for .NET's WinForms controls (Xceed.Chart.ChartControl and
// ChartToolbarControl, commercial): the chart control draws its labels, bar and pie series,
// constant lines and legend with System.Drawing, with a depth offset set by the view's elevation
// and rotation (a trackball drag turns it); the toolbar saves, copies and prints the chart.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using Xceed.Chart.Core;
using Xceed.Chart.GraphicsCore;
using Xceed.Chart.Standard;

namespace Xceed.Chart
{
    public static class Licenser { public static string LicenseKey { get; set; } }

    public enum ChartToolbarButtons { Separator, Open, Save, Copy, Paste, Print, PrintPreview, PrintSetup, Properties, Zoom, About = 34, Help = 35 }

    public class ChartControl : Control
    {
        private static readonly Color[] Paleta = { Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Chocolate, Color.CadetBlue, Color.OliveDrab, Color.Orchid, Color.SlateGray };
        private Background background; private ChartCollection charts; private InteractivityOperationsCollection operacoes;
        private ChartLabelCollection labels; private LegendCollection legends; private Settings settings; private WatermarkCollection watermarks;
        private Point? arrasto;

        public ChartControl() { DoubleBuffered = true; Clear(); settings = new Settings(); }

        // A property the designer sets from resources it does not hold keeps its current value.
        public Background Background { get { return background; } set { if (value != null) background = value; } }
        public ChartCollection Charts { get { return charts; } set { if (value != null) charts = value; } }
        public InteractivityOperationsCollection InteractivityOperations { get { return operacoes; } set { if (value != null) operacoes = value; } }
        public ChartLabelCollection Labels { get { return labels; } set { if (value != null) labels = value; } }
        public LegendCollection Legends { get { return legends; } set { if (value != null) legends = value; } }
        public Settings Settings { get { return settings; } set { if (value != null) settings = value; } }
        public WatermarkCollection Watermarks { get { return watermarks; } set { if (value != null) watermarks = value; } }

        // Back to an empty chart: one chart, one legend, no labels or series.
        public void Clear()
        {
            background = new Background(); charts = new ChartCollection { new Core.Chart() }; operacoes = new InteractivityOperationsCollection();
            labels = new ChartLabelCollection(); legends = new LegendCollection { new Legend() }; watermarks = new WatermarkCollection();
            Invalidate();
        }

        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); Desenha(e.Graphics, ClientRectangle); }

        protected override void OnMouseDown(MouseEventArgs e) { base.OnMouseDown(e); if (operacoes.OfType<TrackballDragOperation>().Any()) arrasto = e.Location; }
        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); arrasto = null; }
        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (arrasto == null || charts.Count == 0) return;
            ChartView v = charts[0].View;
            v.Rotation = Math.Max(-45, Math.Min(45, v.Rotation + (e.X - arrasto.Value.X) / 2f));
            v.Elevation = Math.Max(0, Math.Min(45, v.Elevation - (e.Y - arrasto.Value.Y) / 2f));
            arrasto = e.Location; Invalidate();
        }

        public Bitmap ParaImagem()
        {
            var bmp = new Bitmap(Math.Max(1, Width), Math.Max(1, Height));
            using (Graphics g = Graphics.FromImage(bmp)) Desenha(g, new Rectangle(0, 0, bmp.Width, bmp.Height));
            return bmp;
        }

        public void Desenha(Graphics g, Rectangle area)
        {
            g.SmoothingMode = settings.EnableAntialiasing ? SmoothingMode.AntiAlias : SmoothingMode.None;
            using (var fundo = new SolidBrush(background.FillEffect.Color)) g.FillRectangle(fundo, area);
            Rectangle r = Rectangle.Inflate(area, -8, -8);
            foreach (ChartLabel l in labels.Where(x => !x.Rodape)) r = DesenhaRotulo(g, l, r, false);
            foreach (ChartLabel l in labels.Where(x => x.Rodape).Reverse()) r = DesenhaRotulo(g, l, r, true);
            if (charts.Count == 0) return;
            Core.Chart c = charts[0];
            var itens = new List<KeyValuePair<string, Color>>();
            var pizza = c.Series.OfType<PieSeries>().FirstOrDefault();
            if (pizza != null) DesenhaPizza(g, pizza, r, itens); else DesenhaBarras(g, c, r, itens);
            DesenhaLegenda(g, itens, r);
        }

        private static Rectangle DesenhaRotulo(Graphics g, ChartLabel l, Rectangle r, bool rodape)
        {
            Font f = l.TextProps.Font;
            SizeF t = g.MeasureString(l.Text, f, r.Width);
            int h = (int)Math.Ceiling(t.Height + l.VerticalMargin * 2);
            var caixa = new Rectangle(r.X, rodape ? r.Bottom - h : r.Y, r.Width, h);
            var fmt = new StringFormat { Alignment = (StringAlignment)(int)l.TextProps.HorzAlign, LineAlignment = StringAlignment.Center };
            if (l.TextProps.Backplane.Visible) g.FillRectangle(Brushes.WhiteSmoke, caixa);
            if (l.TextProps.Shadow.Type != ShadowType.None)
                using (var sombra = new SolidBrush(Color.FromArgb(60, Color.Black))) g.DrawString(l.Text, f, sombra, new Rectangle(caixa.X + 2, caixa.Y + 2, caixa.Width, caixa.Height), fmt);
            using (var b = new SolidBrush(l.TextProps.FillEffect.Color)) g.DrawString(l.Text, f, b, caixa, fmt);
            return rodape ? new Rectangle(r.X, r.Y, r.Width, r.Height - h) : new Rectangle(r.X, r.Y + h, r.Width, r.Height - h);
        }

        private Legend Legenda { get { return legends.Count > 0 ? legends[0] : null; } }

        // The legend stands at the right in one column, or below the chart with several columns.
        private Rectangle AreaLegenda(Graphics g, Rectangle r, int itens)
        {
            if (itens == 0 || Legenda == null) return Rectangle.Empty;
            int colunas = Math.Max(1, Math.Min(Legenda.Data.ColCount, itens));
            if (colunas == 1) return new Rectangle(r.X + r.Width * 3 / 4 + 8, r.Y, r.Width / 4 - 8, r.Height);
            int h = ((itens + colunas - 1) / colunas) * ((int)Legenda.Data.TextProps.Font.GetHeight(g) + 4);
            return new Rectangle(r.X, r.Bottom - h, r.Width, h);
        }

        private Rectangle AreaGrafico(Graphics g, Rectangle r, List<KeyValuePair<string, Color>> itens)
        {
            Rectangle l = AreaLegenda(g, r, itens.Count);
            return l.IsEmpty ? r : l.Y > r.Y ? new Rectangle(r.X, r.Y, r.Width, l.Y - r.Y - 4) : new Rectangle(r.X, r.Y, r.Width * 3 / 4, r.Height);
        }

        private static void AdicionaLegenda(SeriesBase s, Color cor, List<KeyValuePair<string, Color>> itens, Func<int, Color> corItem)
        {
            if (s.Legend.Mode == SeriesLegendMode.Series) itens.Add(new KeyValuePair<string, Color>(s.Name, cor));
            else if (s.Legend.Mode == SeriesLegendMode.DataItems)
                for (int i = 0; i < s.Values.Count; i++) itens.Add(new KeyValuePair<string, Color>(s.Formata(s.Legend.Format, i), corItem(i)));
        }

        private void DesenhaLegenda(Graphics g, List<KeyValuePair<string, Color>> itens, Rectangle r)
        {
            Rectangle a = AreaLegenda(g, r, itens.Count);
            if (a.IsEmpty) return;
            Font f = Legenda.Data.TextProps.Font;
            int colunas = Math.Max(1, Math.Min(Legenda.Data.ColCount, itens.Count));
            int largura = a.Width / colunas, altura = (int)f.GetHeight(g) + 4;
            for (int i = 0; i < itens.Count; i++)
            {
                int x = a.X + (i % colunas) * largura, y = a.Y + (i / colunas) * altura;
                using (var b = new SolidBrush(itens[i].Value)) g.FillRectangle(b, x, y + 2, altura - 6, altura - 6);
                g.DrawString(itens[i].Key, f, Brushes.Black, new RectangleF(x + altura, y, largura - altura, altura));
            }
        }

        private void DesenhaPizza(Graphics g, PieSeries s, Rectangle r, List<KeyValuePair<string, Color>> itens)
        {
            AdicionaLegenda(s, Paleta[0], itens, i => Paleta[i % Paleta.Length]);
            Rectangle a = AreaGrafico(g, r, itens);
            int d = Math.Max(10, Math.Min(a.Width, a.Height) - 60);
            var circulo = new Rectangle(a.X + (a.Width - d) / 2, a.Y + (a.Height - d) / 2, d, d);
            double total = Enumerable.Range(0, s.Values.Count).Sum(i => Math.Abs(s.Values.GetValueForIndex(i)));
            if (total == 0) return;
            float inicio = -90;
            for (int i = 0; i < s.Values.Count; i++)
            {
                float angulo = (float)(Math.Abs(s.Values.GetValueForIndex(i)) / total * 360);
                using (var b = new SolidBrush(Paleta[i % Paleta.Length])) g.FillPie(b, circulo, inicio, angulo);
                g.DrawPie(Pens.White, circulo, inicio, angulo);
                if (s.DataLabels.Mode != DataLabelsMode.None && angulo > 0)
                {
                    double meio = (inicio + angulo / 2) * Math.PI / 180;
                    var p = new PointF(circulo.X + d / 2f + (float)Math.Cos(meio) * (d / 2f + 18), circulo.Y + d / 2f + (float)Math.Sin(meio) * (d / 2f + 18));
                    g.DrawString(s.Formata(s.DataLabels.Format, i), Font, Brushes.Black, p, new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center });
                }
                inicio += angulo;
            }
        }

        private void DesenhaBarras(Graphics g, Core.Chart c, Rectangle r, List<KeyValuePair<string, Color>> itens)
        {
            List<BarSeries> series = c.Series.OfType<BarSeries>().ToList();
            var cores = series.Select((s, k) => s.BarFillEffect.Color.IsEmpty ? Paleta[k % Paleta.Length] : s.BarFillEffect.Color).ToList();
            for (int k = 0; k < series.Count; k++)
                AdicionaLegenda(series[k], cores[k], itens, i => series.Count == 1 && series[k].BarFillEffect.Color.IsEmpty ? Paleta[i % Paleta.Length] : cores[k]);
            Rectangle a = Rectangle.Inflate(AreaGrafico(g, r, itens), -10, -10);
            int linhas = series.Count(s => s.MultiBarMode == MultiBarMode.Series);
            bool profundidade = linhas > 1;
            int n = series.Count == 0 ? 0 : series.Max(s => s.Values.Count);
            // Rows along the depth axis step back as the view turns and rises: none in a flat view.
            float passo = profundidade ? (a.Width - 50f) / Math.Max(1, n) * 0.3f * (float)Math.Sin(Math.Min(c.View.Elevation, 45) * Math.PI / 90) : 0;
            float passoX = passo * (c.View.Rotation > 0 ? -1 : 1), passoY = -passo;
            int nLinhas = Math.Max(1, profundidade ? linhas : 1);
            var plano = new RectangleF(a.X + 50 + Math.Max(0, -passoX) * (nLinhas - 1), a.Y - passoY * (nLinhas - 1), a.Width - 50 - Math.Abs(passoX) * (nLinhas - 1), a.Height - 20 + passoY * (nLinhas - 1));
            var valores = series.SelectMany(s => Enumerable.Range(0, s.Values.Count).Select(s.Values.GetValueForIndex))
                .Concat(c.Axis(StandardAxis.PrimaryY).ConstLines.Select(l => l.Value)).Concat(series.Select(s => s.Origin)).DefaultIfEmpty(0).ToList();
            double min = Math.Min(0, valores.Min()), max = Math.Max(valores.Max(), min + 1);
            Func<double, float> y = v => plano.Bottom - (float)((v - min) / (max - min) * plano.Height);
            using (var grade = new Pen(Color.Gainsboro))
                for (int i = 0; i <= 5; i++)
                {
                    double v = min + (max - min) * i / 5;
                    g.DrawLine(grade, plano.Left, y(v), plano.Right, y(v));
                    if (c.Axis(StandardAxis.PrimaryY).Visible)
                        g.DrawString(v.ToString("N0"), Font, Brushes.Black, new RectangleF(a.X, y(v) - 7, 48, 14), new StringFormat { Alignment = StringAlignment.Far });
                }
            g.DrawLine(Pens.Black, plano.Left, plano.Top, plano.Left, plano.Bottom);
            if (n == 0) return;
            float categoria = plano.Width / n;
            int grupos = profundidade ? 1 : Math.Max(1, series.Count);
            for (int k = series.Count - 1; k >= 0; k--)
            {
                BarSeries s = series[k];
                int linha = profundidade ? k : 0, coluna = profundidade ? 0 : k;
                float ox = passoX * linha, oy = passoY * linha, largura = categoria * (profundidade ? 0.5f : 0.7f) / grupos;
                for (int i = 0; i < s.Values.Count; i++)
                {
                    double v = s.Values.GetValueForIndex(i);
                    float x = plano.Left + ox + i * categoria + categoria * 0.15f + coluna * largura, topo = Math.Min(y(v), y(s.Origin)) + oy;
                    var barra = new RectangleF(x, topo, largura, Math.Max(1, Math.Abs(y(v) - y(s.Origin))));
                    Color cor = series.Count == 1 && s.BarFillEffect.Color.IsEmpty && s.Legend.Mode == SeriesLegendMode.DataItems ? Paleta[i % Paleta.Length] : cores[k];
                    using (var b = new SolidBrush(cor)) g.FillRectangle(b, barra);
                    using (var borda = new Pen(s.BarBorder.Color, s.BarBorder.Width)) g.DrawRectangle(borda, barra.X, barra.Y, barra.Width, barra.Height);
                    if (s.DataLabels.Mode != DataLabelsMode.None)
                        g.DrawString(s.Formata(s.DataLabels.Format, i), Font, Brushes.Black, new RectangleF(x - categoria * 0.15f, topo - 14, categoria, 14), new StringFormat { Alignment = StringAlignment.Center });
                    if (c.Axis(StandardAxis.PrimaryX).Visible && linha == 0 && k == 0)
                        g.DrawString(s.Rotulo(i), Font, Brushes.Black, new RectangleF(plano.Left + i * categoria, plano.Bottom + 2, categoria, 16), new StringFormat { Alignment = StringAlignment.Center });
                }
                Collection<string> anos = c.Axis(StandardAxis.Depth).Labels;
                if (profundidade && c.Axis(StandardAxis.Depth).Visible && linha < anos.Count)
                    g.DrawString(anos[linha], Font, Brushes.Black, plano.Right + ox + 2, plano.Bottom + oy - 14);
            }
            foreach (AxisConstLine l in c.Axis(StandardAxis.PrimaryY).ConstLines)
                using (var p = new Pen(l.LineProperties.Color, l.LineProperties.Width)) g.DrawLine(p, plano.Left, y(l.Value), plano.Right, y(l.Value));
        }
    }

    public class ChartToolbarControl : ToolStrip
    {
        private readonly PrintDocument documento = new PrintDocument();
        public List<ChartToolbarButtons> ButtonsConfig { get; } = new List<ChartToolbarButtons>();
        public ChartControl ChartControl { get; set; }
        public float ChartSizeStep { get; set; }
        public float ElevationStep { get; set; }
        public float OffsetStep { get; set; }
        public float RotationStep { get; set; }
        public float ZoomStep { get; set; }

        public ChartToolbarControl()
        {
            GripStyle = ToolStripGripStyle.Hidden;
            documento.PrintPage += (s, e) => { using (Bitmap bmp = ChartControl.ParaImagem()) e.Graphics.DrawImage(bmp, e.MarginBounds.X, e.MarginBounds.Y, e.MarginBounds.Width, e.MarginBounds.Width * bmp.Height / Math.Max(1, bmp.Width)); };
        }

        // The toolbar shows the configured buttons it carries out: save, copy and the print ones.
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            Items.Clear();
            foreach (ChartToolbarButtons b in ButtonsConfig)
            {
                if (b == ChartToolbarButtons.Separator) { if (Items.Count > 0 && !(Items[Items.Count - 1] is ToolStripSeparator)) Items.Add(new ToolStripSeparator()); continue; }
                Action acao = Acao(b);
                if (acao != null) Items.Add(new ToolStripButton(b.ToString(), null, (s, e) => { if (ChartControl != null) acao(); }));
            }
        }

        private Action Acao(ChartToolbarButtons b)
        {
            switch (b)
            {
                case ChartToolbarButtons.Save: return Salva;
                case ChartToolbarButtons.Copy: return () => { using (Bitmap bmp = ChartControl.ParaImagem()) Clipboard.SetImage(bmp); };
                case ChartToolbarButtons.Print: return () => { using (var d = new PrintDialog { Document = documento }) if (d.ShowDialog(this) == DialogResult.OK) documento.Print(); };
                case ChartToolbarButtons.PrintPreview: return () => { using (var d = new PrintPreviewDialog { Document = documento }) d.ShowDialog(this); };
                case ChartToolbarButtons.PrintSetup: return () => { using (var d = new PageSetupDialog { Document = documento }) d.ShowDialog(this); };
                default: return null;
            }
        }

        private void Salva()
        {
            using (var d = new SaveFileDialog { Filter = "PNG|*.png|JPEG|*.jpg|BMP|*.bmp" })
            {
                if (d.ShowDialog(this) != DialogResult.OK) return;
                ImageFormat formato = d.FilterIndex == 2 ? ImageFormat.Jpeg : d.FilterIndex == 3 ? ImageFormat.Bmp : ImageFormat.Png;
                using (Bitmap bmp = ChartControl.ParaImagem()) bmp.Save(d.FileName, formato);
            }
        }
    }
}
