// Stands in for DevExpress (DevExpress.XtraBars): a BarManager's bars are MenuStrips on its form (in the
// bar dock control on the bar's side where there is one), their links menu items; a click raises the
// item's ItemClick, opening a sub-item raises its Popup.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, Never, OnlyInCustomizing, OnlyInRuntime }
    public enum BarItemPaintStyle { Standard, Caption, CaptionInMenu, CaptionGlyph }
    public enum BarItemLinkAlignment { Default, Left, Right, Far }
    public enum BarDockStyle { None, Left, Top, Right, Bottom, Standalone }
    public enum BarLinkUserDefines { None, Caption, PaintStyle, Width }
    public enum BarItemEventFireMode { Default, Immediate, Postponed }
    [Flags] public enum BarCanDockStyle { None = 0, Floating = 1, Left = 2, Top = 4, Right = 8, Bottom = 16, Standalone = 32, All = 63 }

    public class StateAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
        public AppearanceObject Disabled { get; } = new AppearanceObject();
        public void SetFont(System.Drawing.Font font)
        {
            foreach (var a in new[] { Normal, Hovered, Pressed, Disabled }) { a.Font = font; a.Options.UseFont = true; }
        }
    }

    public class MenuAppearance
    {
        public StateAppearances AppearanceMenu { get; } = new StateAppearances();
        public AppearanceObject SideStrip { get; } = new AppearanceObject();
        public AppearanceObject MenuBar { get; } = new AppearanceObject();
        public AppearanceObject MenuCaption { get; } = new AppearanceObject();
        public AppearanceObject SideStripNonRecent { get; } = new AppearanceObject();
    }

    public class BarOptions
    {
        public bool AllowQuickCustomization { get; set; } = true;
        public bool DrawDragBorder { get; set; } = true;
        public bool MultiLine { get; set; }
        public bool UseWholeRow { get; set; }
    }

    public class BarShortcut
    {
        public BarShortcut(Keys key) { Key = key; }
        public BarShortcut(Shortcut shortcut) : this((Keys)shortcut) { }
        public BarShortcut(BarShortcut shortcut) : this(shortcut?.Key ?? Keys.None) { }
        public static BarShortcut Empty => new BarShortcut(Keys.None);
        public Keys Key { get; }
    }

    public class LinkPersistInfo
    {
        public LinkPersistInfo(BarItem item) : this(item, false) { }
        public LinkPersistInfo(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, BarItemPaintStyle paintStyle) : this(item) { UserPaintStyle = paintStyle; }
        // A link with its own caption shows that caption instead of the item's.
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, string caption) : this(item) { if (userDefine == BarLinkUserDefines.Caption) UserCaption = caption; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, bool visible, BarItem item, bool beginGroup) : this(item, beginGroup) { Visible = visible; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, string caption, bool beginGroup, bool visible, bool mostRecentlyUsed, int width, object keyTip, BarItemPaintStyle paintStyle)
            : this(item, beginGroup) { Visible = visible; UserPaintStyle = paintStyle; }
        public bool Visible { get; } = true;
        public BarItemPaintStyle UserPaintStyle { get; }
        public BarItem Item { get; }
        public bool BeginGroup { get; }
        public string UserCaption { get; }
        internal void AddTo(ToolStripItemCollection items, bool inMenu)
        {
            if (!Visible) return;
            if (BeginGroup && items.Count > 0) items.Add(new ToolStripSeparator());
            var m = Item.NewMenu(inMenu);
            if (UserCaption != null) Item.SetLinkCaption(m, UserCaption);
            items.Add(m);
        }
    }

    public class BarItemLink
    {
        public BarItemLink(BarItem item) { Item = item; }
        public BarItem Item { get; }
    }

    // A menu's links; assigning another menu's links shows the same items in this one.
    public class BarItemLinkCollection : DxCollection<BarItemLink>
    {
        internal Action Cleared;
        protected override void ClearItems() { base.ClearItems(); Cleared?.Invoke(); }
        public void Assign(BarItemLinkCollection links) { Clear(); foreach (var l in links.ToList()) Add(new BarItemLink(l.Item)); }
    }

    public class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item, BarItemLink link) { Item = item; Link = link; }
        public BarItem Item { get; }
        public BarItemLink Link { get; }
    }
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public class BarDockControl : Control { }

    public class BarItem : Component
    {
        string caption = ""; BarItemVisibility visibility; bool enabled = true; int imageIndex = -1;
        BarShortcut shortcut; BarItemPaintStyle paintStyle; BarItemLinkAlignment alignment;
        readonly Dictionary<ToolStripMenuItem, bool> menus = new Dictionary<ToolStripMenuItem, bool>();
        readonly Dictionary<ToolStripMenuItem, string> linkCaptions = new Dictionary<ToolStripMenuItem, string>();
        internal BarManager Manager;

        public BarItem()
        {
            ItemAppearance.Normal.Changed += (s, e) => Sync();
            ItemInMenuAppearance.Normal.Changed += (s, e) => Sync();
        }
        public string Name { get; set; } = "";
        public int Id { get; set; }
        public int LargeImageIndex { get; set; } = -1;
        public string AccessibleDescription { get; set; }
        public StateAppearances ItemAppearance { get; } = new StateAppearances();
        public StateAppearances ItemInMenuAppearance { get; } = new StateAppearances();
        public string Caption { get => caption; set { caption = value ?? ""; Sync(); } }
        public BarItemVisibility Visibility { get => visibility; set { visibility = value; Sync(); } }
        public bool Enabled { get => enabled; set { enabled = value; Sync(); } }
        public int ImageIndex { get => imageIndex; set { imageIndex = value; Sync(); } }
        public BarShortcut ItemShortcut { get => shortcut; set { shortcut = value; Sync(); } }
        public BarItemPaintStyle PaintStyle { get => paintStyle; set { paintStyle = value; Sync(); } }
        public BarItemLinkAlignment Alignment { get => alignment; set { alignment = value; Sync(); } }
        public int ImageIndexDisabled { get; set; } = -1;
        public bool CloseSubMenuOnClick { get; set; } = true;
        public string ShortcutKeyDisplayString { get; set; } = "";
        public BarItemEventFireMode ItemClickFireMode { get; set; }
        public DevExpress.XtraEditors.Controls.BorderStyles Border { get; set; }
        public Shortcut ShortCut { get => (Shortcut)(shortcut?.Key ?? Keys.None); set => ItemShortcut = new BarShortcut((Keys)value); }
        public event ItemClickEventHandler ItemClick, ItemPress;

        public void PerformClick()
        {
            var e = new ItemClickEventArgs(this, new BarItemLink(this));
            ItemPress?.Invoke(this, e);
            ItemClick?.Invoke(this, e);
        }

        internal virtual ToolStripMenuItem NewMenu(bool inMenu)
        {
            var m = new ToolStripMenuItem();
            m.Click += (s, e) => PerformClick();
            menus[m] = inMenu;
            Sync(m, inMenu);
            return m;
        }

        internal IEnumerable<ToolStripMenuItem> Menus => menus.Keys;

        internal void SetLinkCaption(ToolStripMenuItem m, string linkCaption) { linkCaptions[m] = linkCaption; m.Text = linkCaption; }

        internal void Sync() { foreach (var kv in menus) Sync(kv.Key, kv.Value); }

        void Sync(ToolStripMenuItem m, bool inMenu)
        {
            m.Text = linkCaptions.TryGetValue(m, out var c) ? c : caption;
            m.Available = visibility != BarItemVisibility.Never && visibility != BarItemVisibility.OnlyInCustomizing;
            m.Enabled = enabled;
            var images = Manager?.Images as ImageList;
            m.Image = images != null && imageIndex >= 0 && imageIndex < images.Images.Count ? images.Images[imageIndex] : null;
            m.DisplayStyle = paintStyle == BarItemPaintStyle.Caption ? ToolStripItemDisplayStyle.Text : ToolStripItemDisplayStyle.ImageAndText;
            m.Alignment = alignment == BarItemLinkAlignment.Right || alignment == BarItemLinkAlignment.Far ? ToolStripItemAlignment.Right : ToolStripItemAlignment.Left;
            var keys = shortcut?.Key ?? Keys.None;
            if (m.ShortcutKeys != keys)
            {
                try { m.ShortcutKeys = keys; } catch (InvalidEnumArgumentException) { }
                // Mono takes a menu item's shortcut when the item is put in its menu.
                var items = m.Owner?.Items; int i = items?.IndexOf(m) ?? -1;
                if (i >= 0) { items.RemoveAt(i); items.Insert(i, m); }
            }
            var a = (inMenu ? ItemInMenuAppearance : ItemAppearance).Normal;
            if (a.Options.UseForeColor) m.ForeColor = a.ForeColor;
            if (a.Options.UseBackColor) m.BackColor = a.BackColor;
            if (a.Options.UseFont && a.Font != null) m.Font = a.Font;
        }
    }

    public class BarButtonItem : BarItem { }

    // An editor in a bar; in a menu it shows as its caption.
    public class BarEditItem : BarItem { public DevExpress.XtraEditors.Repository.RepositoryItem Edit { get; set; } }

    public class BarStaticItem : BarItem
    {
        public StringAlignment TextAlignment { get; set; }
        public bool AutoSize { get; set; } = true;
        public int Width { get; set; }
    }

    // A sub-item is a link container shown as a submenu (forms cast their sub-items to BarLinkContainerItem).
    public class BarSubItem : BarLinkContainerItem { }

    // A popup menu shown under the control it is set on (BarManager.SetPopupContextMenu) or where ShowPopup says.
    public class PopupMenu : Component, ISupportInitialize
    {
        public PopupMenu()
        {
            LinksPersistInfo.Added = l => l.AddTo(Menu.Items, true);
            ItemLinks.Added = l => new LinkPersistInfo(l.Item).AddTo(Menu.Items, true);
            ItemLinks.Cleared = () => Menu.Items.Clear();
        }
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public PopupMenu(IContainer container) : this() { container.Add(this); }
        internal readonly ContextMenuStrip Menu = new ContextMenuStrip();
        public BarManager Manager { get; set; }
        public string Name { get; set; } = "";
        public DxCollection<LinkPersistInfo> LinksPersistInfo { get; } = new DxCollection<LinkPersistInfo>();
        public MenuAppearance MenuAppearance { get; } = new MenuAppearance();
        public void ShowPopup(System.Drawing.Point p) => Menu.Show(p);
        public void HidePopup() => Menu.Close();
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class BarAndDockingController : Component, ISupportInitialize
    {
        public BarAndDockingController() { }
        public BarAndDockingController(IContainer container) { container.Add(this); }
        public BarAppearances AppearancesBar { get; } = new BarAppearances();
        public BarProperties PropertiesBar { get; } = new BarProperties();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel();
        public void BeginInit() { }
        public void EndInit() { }
    }
    public class BarAppearances { public System.Drawing.Font ItemsFont { get; set; } }
    public class BarProperties { public bool AllowLinkLighting { get; set; } = true; }

    public class BarLinkContainerItem : BarItem
    {
        public BarLinkContainerItem()
        {
            LinksPersistInfo.Added = l => { foreach (var m in Menus) l.AddTo(m.DropDownItems, true); if (l.Visible) ItemLinks.Add(new BarItemLink(l.Item)); };
        }
        public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection();
        public DxCollection<LinkPersistInfo> LinksPersistInfo { get; } = new DxCollection<LinkPersistInfo>();
        public MenuAppearance MenuAppearance { get; } = new MenuAppearance();
        public string MenuCaption { get; set; } = "";
        public event EventHandler Popup;

        internal override ToolStripMenuItem NewMenu(bool inMenu)
        {
            var m = base.NewMenu(inMenu);
            foreach (var l in LinksPersistInfo) l.AddTo(m.DropDownItems, true);
            m.DropDownOpening += (s, e) => Popup?.Invoke(this, e);
            return m;
        }
    }

    public class Bar
    {
        internal readonly MenuStrip Strip = new MenuStrip();
        public Bar()
        {
            LinksPersistInfo.Added = l => l.AddTo(Strip.Items, false);
            BarAppearance.Normal.Changed += (s, e) => BarAppearance.Normal.ApplyTo(Strip);
        }
        public string BarName { get; set; } = "";
        public bool Visible { get => Strip.Visible; set => Strip.Visible = value; }
        public string Text { get => Strip.Text; set => Strip.Text = value; }
        public BarDockStyle DockStyle { get; set; } = BarDockStyle.Top;
        public BarCanDockStyle CanDockStyle { get; set; } = BarCanDockStyle.All;
        public int DockCol { get; set; }
        public int DockRow { get; set; }
        public int BarItemHorzIndent { get; set; }
        public int BarItemVertIndent { get; set; }
        public BarOptions OptionsBar { get; } = new BarOptions();
        public StateAppearances BarAppearance { get; } = new StateAppearances();
        public DxCollection<LinkPersistInfo> LinksPersistInfo { get; } = new DxCollection<LinkPersistInfo>();
    }

    public class BarManager : Component, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
        Control form; object images;
        public BarManager()
        {
            Items.Added = i => { i.Manager = this; i.Sync(); };
            Bars.Added = b => { if (form != null && form.IsHandleCreated) Place(); };
        }
        public BarManager(IContainer container) : this() { container.Add(this); }
        public DxCollection<Bar> Bars { get; } = new DxCollection<Bar>();
        public DxCollection<BarItem> Items { get; } = new DxCollection<BarItem>();
        public DxCollection<BarDockControl> DockControls { get; } = new DxCollection<BarDockControl>();
        public object LargeImages { get; set; }
        public int MaxItemId { get; set; }
        // Items and links are put in place as they are added, so nothing waits for this.
        public void ForceInitialize() { }
        public bool AllowShowToolbarsPopup { get; set; } = true;
        public System.Drawing.Font DockWindowTabFont { get; set; }
        public bool ShowCloseButton { get; set; }
        public BarAndDockingController Controller { get; set; }
        public DevExpress.XtraEditors.Repository.RepositoryItemCollection RepositoryItems { get; } = new DevExpress.XtraEditors.Repository.RepositoryItemCollection();
        public void SetPopupContextMenu(Control control, PopupMenu menu) { menu.Manager = this; control.ContextMenuStrip = menu.Menu; }
        public object Images { get => images; set { images = value; foreach (var i in Items) i.Sync(); } }
        public Control Form
        {
            get => form;
            set
            {
                form = value;
                if (value == null) return;
                if (value.IsHandleCreated) Place(); else value.HandleCreated += (s, e) => Place();
            }
        }

        // Puts each bar not yet shown in the dock control on its side, or else on the form.
        void Place()
        {
            foreach (var b in Bars.Where(b => b.Strip.Parent == null))
            {
                var dock = DockControls.FirstOrDefault(d => d.Dock.ToString() == b.DockStyle.ToString());
                (dock ?? form).Controls.Add(b.Strip);
                if (form is Form f && f.MainMenuStrip == null) f.MainMenuStrip = b.Strip;
            }
        }
    }
}
