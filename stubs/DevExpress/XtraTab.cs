// Stands in for DevExpress (DevExpress.XtraTab): a tab control and its pages are the WinForms ones; a page
// set not visible leaves the control and comes back in its place.
using System;
using System.Linq;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.Utils;

namespace DevExpress.XtraTab
{
    public enum TabHeaderLocation { Top, Left, Right, Bottom }

    public class PageAppearance
    {
        public AppearanceObject Header { get; } = new AppearanceObject();
        public AppearanceObject HeaderActive { get; } = new AppearanceObject();
        public AppearanceObject HeaderDisabled { get; } = new AppearanceObject();
        public AppearanceObject HeaderHotTracked { get; } = new AppearanceObject();
        public AppearanceObject PageClient { get; } = new AppearanceObject();
    }

    public class XtraTabPage : TabPage
    {
        TabControl owner; int place;
        public XtraTabPage() { Appearance.PageClient.Changed += (s, e) => Appearance.PageClient.ApplyTo(this); }
        public PageAppearance Appearance { get; } = new PageAppearance();
        public string Tooltip { get => ToolTipText; set => ToolTipText = value; }
        public XtraTabControl TabControl => (Parent ?? owner) as XtraTabControl;
        public bool PageEnabled { get => Enabled; set => Enabled = value; }
        public bool PageVisible
        {
            get => owner == null || Parent == owner;
            set
            {
                if (value == PageVisible) return;
                if (!value && Parent is TabControl t) { owner = t; place = t.TabPages.IndexOf(this); t.TabPages.Remove(this); }
                else if (value && owner != null) owner.TabPages.Insert(Math.Min(place, owner.TabPages.Count), this);
            }
        }
    }

    public class TabPageChangedEventArgs : EventArgs
    {
        public TabPageChangedEventArgs(XtraTabPage prevPage, XtraTabPage page) { PrevPage = prevPage; Page = page; }
        public XtraTabPage PrevPage { get; }
        public XtraTabPage Page { get; }
    }
    public delegate void TabPageChangedEventHandler(object sender, TabPageChangedEventArgs e);

    public class XtraTabControl : TabControl, System.ComponentModel.ISupportInitialize
    {
        XtraTabPage shown; TabHeaderLocation header;
        public XtraTabControl()
        {
            Appearance.Changed += (s, e) => Appearance.ApplyTo(this);
            SelectedIndexChanged += (s, e) => { var prev = shown; shown = SelectedTab as XtraTabPage; SelectedPageChanged?.Invoke(this, new TabPageChangedEventArgs(prev, shown)); Selected?.Invoke(this, new TabPageEventArgs(shown)); };
        }
        public new AppearanceObject Appearance { get; } = new AppearanceObject();
        public PageAppearance AppearancePage { get; } = new PageAppearance();
        public UserLookAndFeel LookAndFeel { get; } = new UserLookAndFeel();
        public string PaintStyleName { get; set; } = "";
        public DevExpress.XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        // the control's inner padding (TabControl's own Padding is the tabs' text margin, a Point)
        public new Padding Padding { get => ((Control)this).Padding; set => ((Control)this).Padding = value; }
        public event TabPageChangedEventHandler SelectedPageChanged;
        public new event TabPageEventHandler Selected;
        public XtraTabPage SelectedTabPage { get => SelectedTab as XtraTabPage; set => SelectedTab = value; }
        public int SelectedTabPageIndex { get => SelectedIndex; set => SelectedIndex = value; }
        public TabHeaderLocation HeaderLocation
        {
            get => header;
            set { header = value; Alignment = value == TabHeaderLocation.Bottom ? TabAlignment.Bottom : value == TabHeaderLocation.Left ? TabAlignment.Left : value == TabHeaderLocation.Right ? TabAlignment.Right : TabAlignment.Top; }
        }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
