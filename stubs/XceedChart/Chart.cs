// Stands in for Xceed Chart for .NET (commercial charting library: Xceed.Chart.Core, .Standard,
// .GraphicsCore, .DataManipulation): the chart model the suite fills - charts with bar and pie
// series bound to a DataTable, axes with labels and constant lines, header and footer labels,
// legends, value formatting and the function calculator (AVERAGE, SUM, MIN, MAX, COUNT).
using System;
using System.Collections.ObjectModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;
using Xceed.Chart.GraphicsCore;

namespace Xceed.Chart.GraphicsCore
{
    public enum RenderDevice { GDIPlus, OpenGL }
    public enum ShadowType { None, Solid, LinearBlur, RadialBlur, Blur }
    public enum HorzAlign { Left, Center, Right }
    public enum VertAlign { Top, Center, Bottom }

    public class FillEffect
    {
        public Color Color { get; set; }
        public FillEffect(Color cor) { Color = cor; }
        public void SetSolidColor(Color cor) { Color = cor; }
    }

    public class Backplane { public bool Visible { get; set; } = true; }
    public class ShadowProperties { public ShadowType Type { get; set; } }

    public class LineProperties
    {
        public float Width { get; set; } = 1;
        public Color Color { get; set; } = Color.Black;
    }

    public class TextProperties
    {
        public Font Font { get; set; }
        public FillEffect FillEffect { get; } = new FillEffect(Color.Black);
        public Backplane Backplane { get; } = new Backplane();
        public ShadowProperties Shadow { get; } = new ShadowProperties();
        public HorzAlign HorzAlign { get; set; } = HorzAlign.Center;
        public VertAlign VertAlign { get; set; } = VertAlign.Center;
        public TextProperties(Font fonte) { Font = fonte; }
    }
}

namespace Xceed.Chart.Standard
{
    public class Background { public FillEffect FillEffect { get; } = new FillEffect(Color.White); }

    public class ChartLabel
    {
        public string Text { get; set; }
        public bool Rodape { get; }
        public TextProperties TextProps { get; }
        public float HorizontalMargin { get; set; }
        public float VerticalMargin { get; set; }
        internal ChartLabel(string texto, bool rodape)
        {
            Text = texto; Rodape = rodape;
            TextProps = new TextProperties(new Font("Arial", rodape ? 10f : 14f, rodape ? FontStyle.Regular : FontStyle.Bold));
        }
    }

    public class ChartLabelCollection : Collection<ChartLabel>
    {
        public ChartLabel AddHeader(string texto) { var l = new ChartLabel(texto, false); Add(l); return l; }
        public ChartLabel AddFooter(string texto) { var l = new ChartLabel(texto, true); Add(l); return l; }
    }

    public class WatermarkCollection : Collection<Image> { }
}

namespace Xceed.Chart.Core
{
    public enum StandardAxis { PrimaryY, SecondaryY, PrimaryX, SecondaryX, Depth }
    public enum PredefinedProjection { Orthogonal, Perspective, Isometric3D, Top2D, Front2D }
    public enum SeriesType { Bar, Line, Pie }
    public enum BarStyle { Bar, Cylinder, Cone, InvertedCone, Pyramid, InvertedPyramid, Ellipsoid, SmoothEdgeBar, CutEdgeBar }
    public enum PieStyle { SmoothEdgePie, CutEdgePie, Ring, Torus, Style3D }
    public enum MultiBarMode { Series, Clustered, Stacked, StackedPercent }
    public enum ValueFormat { General, Custom, Currency, Percentage, Scientific }
    public enum AppearanceFillMode { Predefined, Series, DataPoints, Border }
    public enum SeriesLegendMode { None, Series, DataItems }
    public enum DataLabelsMode { None, Every }
    public enum MarginMode { Stretch, Fit, Individual }
    [Flags] public enum DataSeriesMask { Values = 1, ValuesX = 2, Labels = 4 }

    public class Settings
    {
        public bool EnableAntialiasing { get; set; }
        public RenderDevice RenderDevice { get; set; }
    }

    public class ValueFormatting
    {
        public ValueFormat Format { get; set; }
        public string CustomFormat { get; set; } = "";
        public string FormatValue(double valor)
        {
            switch (Format)
            {
                case ValueFormat.Custom: return valor.ToString(CustomFormat, CultureInfo.CurrentCulture);
                case ValueFormat.Currency: return valor.ToString("C", CultureInfo.CurrentCulture);
                case ValueFormat.Percentage: return valor.ToString("P", CultureInfo.CurrentCulture);
                case ValueFormat.Scientific: return valor.ToString("E", CultureInfo.CurrentCulture);
                default: return valor.ToString(CultureInfo.CurrentCulture);
            }
        }
    }

    public class DataSeries : Collection<object>
    {
        private readonly bool numerica;
        public string Name { get; set; }
        public ValueFormatting ValueFormatting { get; } = new ValueFormatting();
        public DataSeries(string nome, bool numerica) { Name = nome; this.numerica = numerica; }
        protected override void InsertItem(int index, object item)
        {
            if (numerica) item = item == null || item is DBNull ? 0d : Convert.ToDouble(item, CultureInfo.CurrentCulture);
            base.InsertItem(index, item);
        }
        public double GetValueForIndex(int index) { return Convert.ToDouble(this[index], CultureInfo.CurrentCulture); }
    }

    public class DataSeriesCollection : Collection<DataSeries>
    {
        // Each field fills the data series at the same position, row by row.
        public void FillFromDataTable(DataTable tabela, string[] campos)
        {
            foreach (DataRow linha in tabela.Rows)
                for (int i = 0; i < campos.Length && i < Count; i++)
                    this[i].Add(linha[campos[i]]);
        }
    }

    public class DataLabels
    {
        public string Format { get; set; } = "<value>";
        public DataLabelsMode Mode { get; set; } = DataLabelsMode.Every;
    }

    public class SeriesLegend
    {
        public string Format { get; set; } = "<label>";
        public SeriesLegendMode Mode { get; set; } = SeriesLegendMode.Series;
    }

    public class SeriesAppearance { public AppearanceFillMode FillMode { get; set; } }

    public abstract class SeriesBase
    {
        public string Name { get; set; } = "";
        public DataSeries Values { get; } = new DataSeries("Values", true);
        public DataSeries XValues { get; } = new DataSeries("XValues", false);
        public DataSeries Labels { get; } = new DataSeries("Labels", false);
        public DataLabels DataLabels { get; } = new DataLabels();
        public SeriesLegend Legend { get; } = new SeriesLegend();
        public SeriesAppearance Appearance { get; } = new SeriesAppearance();

        public DataSeriesCollection GetDataSeries(DataSeriesMask mascara)
        {
            var c = new DataSeriesCollection();
            if ((mascara & DataSeriesMask.Values) != 0) c.Add(Values);
            if ((mascara & DataSeriesMask.ValuesX) != 0) c.Add(XValues);
            if ((mascara & DataSeriesMask.Labels) != 0) c.Add(Labels);
            return c;
        }

        public string Rotulo(int i)
        {
            if (i < Labels.Count && Labels[i] != null) return Convert.ToString(Labels[i], CultureInfo.CurrentCulture);
            return i < XValues.Count ? Convert.ToString(XValues[i], CultureInfo.CurrentCulture) : (i + 1).ToString();
        }

        // Fills the <label>, <value>, <percent> and <series> fields of a label or legend format.
        public string Formata(string formato, int i)
        {
            double total = Values.Sum(v => Math.Abs((double)v));
            double valor = Values.GetValueForIndex(i);
            return (formato ?? "").Replace("<label>", Rotulo(i)).Replace("<value>", Values.ValueFormatting.FormatValue(valor))
                .Replace("<percent>", (total == 0 ? 0 : Math.Abs(valor) / total).ToString("P1", CultureInfo.CurrentCulture)).Replace("<series>", Name);
        }
    }

    public class BarSeries : SeriesBase
    {
        public BarStyle BarStyle { get; set; } = BarStyle.Bar;
        public double Origin { get; set; }
        public MultiBarMode MultiBarMode { get; set; } = MultiBarMode.Clustered;
        public FillEffect BarFillEffect { get; } = new FillEffect(Color.Empty);
        public LineProperties BarBorder { get; } = new LineProperties();
    }

    public class LineSeries : SeriesBase
    {
        public LineProperties LineBorder { get; } = new LineProperties();
    }

    public class PieSeries : SeriesBase
    {
        public PieStyle PieStyle { get; set; }
        public ValueFormatting TotalValueFormatting { get; } = new ValueFormatting();
    }

    public class SeriesCollection : Collection<SeriesBase>
    {
        public SeriesBase Add(SeriesType tipo)
        {
            SeriesBase s = tipo == SeriesType.Pie ? new PieSeries() : tipo == SeriesType.Line ? (SeriesBase)new LineSeries() : new BarSeries();
            Add(s);
            return s;
        }
    }

    public class AxisScale { public bool AutoLabels { get; set; } = true; }

    public class AxisConstLine
    {
        public LineProperties LineProperties { get; } = new LineProperties();
        public double Value { get; set; }
    }

    public class AxisConstLineCollection : Collection<AxisConstLine>
    {
        public AxisConstLine Add() { var l = new AxisConstLine(); Add(l); return l; }
    }

    public class Axis
    {
        public bool Visible { get; set; } = true;
        public AxisScale DimensionScale { get; } = new AxisScale();
        public Collection<string> Labels { get; } = new Collection<string>();
        public AxisConstLineCollection ConstLines { get; } = new AxisConstLineCollection();
    }

    public class ChartView
    {
        public PredefinedProjection Projection { get; private set; }
        public float Elevation { get; set; }
        public float Rotation { get; set; }
        public void SetPredefinedProjection(PredefinedProjection projecao)
        {
            Projection = projecao;
            bool plano = projecao == PredefinedProjection.Top2D || projecao == PredefinedProjection.Front2D;
            Elevation = plano ? 0 : 20; Rotation = plano ? 0 : -20;
        }
    }

    public class Chart
    {
        private readonly Axis[] eixos = Enumerable.Range(0, 5).Select(i => new Axis()).ToArray();
        public Axis Axis(StandardAxis eixo) { return eixos[(int)eixo]; }
        public ChartView View { get; } = new ChartView();
        public SeriesCollection Series { get; } = new SeriesCollection();
        public float Width { get; set; } = 50;
        public float Height { get; set; } = 50;
        public float Depth { get; set; } = 20;
        public MarginMode MarginMode { get; set; } = MarginMode.Fit;
        public RectangleF Margins { get; set; } = new RectangleF(10, 10, 80, 80);
    }

    public class ChartCollection : Collection<Chart> { }

    public class LegendData
    {
        public TextProperties TextProps { get; } = new TextProperties(new Font("Arial", 9f));
        public int ColCount { get; set; } = 1;
    }

    public class Legend { public LegendData Data { get; } = new LegendData(); }

    public class LegendCollection : Collection<Legend> { }

    public abstract class InteractivityOperation { }

    // Dragging with the mouse turns the chart's view (rotation and elevation).
    public class TrackballDragOperation : InteractivityOperation { }

    public class InteractivityOperationsCollection : Collection<InteractivityOperation> { }
}

namespace Xceed.Chart.DataManipulation
{
    using Xceed.Chart.Core;

    public class FunctionCalculator
    {
        public Collection<DataSeries> Arguments { get; } = new Collection<DataSeries>();
        public string Expression { get; set; } = "";

        // Evaluates FUNCTION(argument) over the argument series named in the expression.
        public object Calculate()
        {
            Match m = Regex.Match(Expression.Trim(), @"^(\w+)\s*\(\s*([^)]+?)\s*\)$");
            if (!m.Success) throw new ArgumentException("Invalid expression: " + Expression);
            DataSeries arg = Arguments.FirstOrDefault(a => string.Equals(a.Name, m.Groups[2].Value, StringComparison.OrdinalIgnoreCase));
            if (arg == null) throw new ArgumentException("Unknown argument: " + m.Groups[2].Value);
            double[] v = Enumerable.Range(0, arg.Count).Select(arg.GetValueForIndex).ToArray();
            double r;
            switch (m.Groups[1].Value.ToUpperInvariant())
            {
                case "AVERAGE": r = v.Length == 0 ? 0 : v.Average(); break;
                case "SUM": r = v.Sum(); break;
                case "MIN": r = v.Length == 0 ? 0 : v.Min(); break;
                case "MAX": r = v.Length == 0 ? 0 : v.Max(); break;
                case "COUNT": r = v.Length; break;
                default: throw new ArgumentException("Unknown function: " + m.Groups[1].Value);
            }
            var resultado = new DataSeries("Result", true);
            resultado.Add(r);
            return resultado;
        }
    }
}
