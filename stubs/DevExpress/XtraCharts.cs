// Stands in for DevExpress (DevExpress.XtraCharts): a chart control holding its diagram settings.
using System.Windows.Forms;

namespace DevExpress.XtraCharts
{
    public enum ViewType { Bar, StackedBar, FullStackedBar, Pie, Doughnut, Line, Point, Area, Bar3D, Pie3D, Line3D }
    public class Axis { public bool Visible { get; set; } = true; }
    public class Diagram { }
    public class XYDiagram : Diagram
    {
        public Axis AxisX { get; } = new Axis();
        public Axis AxisY { get; } = new Axis();
        public bool Rotated { get; set; }
    }
    public class ChartControl : Control
    {
        public Diagram Diagram { get; set; } = new XYDiagram();
    }
}
