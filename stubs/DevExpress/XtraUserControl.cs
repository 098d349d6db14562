// Stands in for DevExpress (DevExpress.XtraEditors): the user control is the WinForms one with the
// DevExpress appearance put on it; a style controller is what an editor takes its style from.
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public class XtraUserControl : UserControl
    {
        public XtraUserControl() { Appearance.Changed += (s, e) => Appearance.ApplyTo(this); }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }

    public interface IStyleController { }
}
