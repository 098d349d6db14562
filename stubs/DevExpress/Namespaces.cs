// Stands in for DevExpress: namespaces the suite imports without using a type of them, each with one of
// its own types so that the import resolves.
namespace DevExpress.XtraEditors.Container
{
    public abstract class EditorContainer : System.Windows.Forms.UserControl { }
}

namespace DevExpress.XtraEditors.ViewInfo
{
    public abstract class BaseEditViewInfo { }
}

namespace DevExpress.Utils.Menu
{
    public enum DXMenuItemPriority { Low, Normal, High }
}

namespace DevExpress.XtraBars.Alerter
{
    public enum AlertFormLocation { TopLeft, TopRight, BottomLeft, BottomRight }
}
