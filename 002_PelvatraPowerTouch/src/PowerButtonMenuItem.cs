using System;
using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace Pelvatra.PowerTouch
{
	/// <summary>
	/// An item of the PowerButton drop-down menu: its text, shortcut, sidebar image and sub-items.
	/// Click is raised when the item is chosen from the menu.
	/// </summary>
	[DesignTimeVisible(false), ToolboxItem(false)]
	public class PowerButtonMenuItem : Component
	{
		private PowerButtonMenuItemCollection m_miMenuItems;
		private IntPtr m_hHandle;
		private int m_nMenuID;
		internal InternalMenuItem m_imiShown;

		public event PowerButtonEnum.MenuItemClickHandler Click;

		public PowerButtonMenuItem()
		{
			Text = "";
			HyperlinkAddress = "";
			Enabled = true;
			Visible = true;
			ShowShortcut = true;
		}

		[Localizable(true)]
		public string Text { get; set; }
		public int Index { get; set; }
		public Shortcut Shortcut { get; set; }
		[DefaultValue(true)]
		public bool ShowShortcut { get; set; }
		[DefaultValue(true)]
		public bool Enabled { get; set; }
		[DefaultValue(true)]
		public bool Visible { get; set; }
		public bool Hyperlink { get; set; }
		public string HyperlinkAddress { get; set; }
		public Image SidebarImage { get; set; }

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[Editor(typeof(MenuCollectionEditor), typeof(System.Drawing.Design.UITypeEditor))]
		public PowerButtonMenuItemCollection MenuItems
		{
			get
			{
				if (m_miMenuItems == null)
				{
					m_miMenuItems = new PowerButtonMenuItemCollection();
				}
				m_miMenuItems.SetParentMenuItem(this);
				return m_miMenuItems;
			}
		}

		[Browsable(false)]
		public bool IsParent
		{
			get { return m_miMenuItems != null && m_miMenuItems.Count > 0; }
		}

		public bool GetIsParent()
		{
			return IsParent;
		}

		public void SetHandle(IntPtr hHandle)
		{
			m_hHandle = hHandle;
		}

		public void SetMenuID(int nMenuID)
		{
			m_nMenuID = nMenuID;
		}

		public int GetMenuID()
		{
			return m_nMenuID;
		}

		public void raise_Click(object sender, EventArgs e)
		{
			if (Click != null)
			{
				Click(sender, e);
			}
		}
	}

	public class PowerButtonMenuItemCollection : CollectionBase
	{
		private PowerButtonMenuItem m_pbmiParent;
		private PowerButton m_pbOwner;

		public PowerButtonMenuItem this[int index]
		{
			get { return (PowerButtonMenuItem)List[index]; }
		}

		public int Add(PowerButtonMenuItem item)
		{
			return List.Add(item);
		}

		public void AddRange(PowerButtonMenuItem[] items)
		{
			foreach (PowerButtonMenuItem item in items)
			{
				Add(item);
			}
		}

		public void SetParentMenuItem(PowerButtonMenuItem pParent)
		{
			m_pbmiParent = pParent;
		}

		public void SetOwner(PowerButton pOwner)
		{
			m_pbOwner = pOwner;
		}
	}

	/// <summary>
	/// The menu item the PowerButton shows for one PowerButtonMenuItem, drawn in the owner's menu
	/// colours and font, with the sidebar when the owner has MenuSidebar set.
	/// </summary>
	public class InternalMenuItem : MenuItem
	{
		private static int s_nNextID = 100;
		private readonly Image m_imgSidebar;
		private PowerButtonMenuItem m_pbmi;
		public PowerButton m_Owner;

		public InternalMenuItem(string text, Shortcut shortcut, bool showShortcut, bool hyperlink, string hyperlinkAddress, bool enabled, bool visible, Image sidebarImage, PowerButtonMenuItemCollection menuItems)
			: base(text)
		{
			Shortcut = shortcut;
			ShowShortcut = showShortcut;
			Enabled = enabled;
			Visible = visible;
			m_imgSidebar = sidebarImage;
			MenuItemID = s_nNextID++;
			OwnerDraw = true;
		}

		public int MenuItemID { get; private set; }

		public PowerButtonMenuItem m_pbmiMenuItem
		{
			get { return m_pbmi; }
			set { m_pbmi = value; value.m_imiShown = this; }
		}

		public static string KeyToString(Shortcut shortcut)
		{
			return shortcut == Shortcut.None ? "" : TypeDescriptor.GetConverter(typeof(Keys)).ConvertToString((Keys)shortcut);
		}

		protected override void OnClick(EventArgs e)
		{
			Module.chosenCommand = MenuItemID;
			base.OnClick(e);
		}

		private int SidebarWidth
		{
			get { return (m_Owner != null && m_Owner.MenuSidebar) ? 24 : 0; }
		}

		protected override void OnMeasureItem(MeasureItemEventArgs e)
		{
			Font f = m_Owner != null ? m_Owner.MenuFont : SystemInformation.MenuFont;
			string shortcut = ShowShortcut ? KeyToString(Shortcut) : "";
			e.ItemHeight = Text == "-" ? 6 : (m_Owner != null && m_pbmi != null ? m_Owner.CalculateMenuHeight(m_pbmi) : 20);
			e.ItemWidth = SidebarWidth + 24 + (int)e.Graphics.MeasureString(Text + "    " + shortcut, f).Width;
			base.OnMeasureItem(e);
		}

		protected override void OnDrawItem(DrawItemEventArgs e)
		{
			PowerButton o = m_Owner;
			Font f = o != null ? o.MenuFont : SystemInformation.MenuFont;
			bool selected = (e.State & DrawItemState.Selected) != 0 && Enabled;
			Rectangle r = e.Bounds;
			using (var back = new SolidBrush(o != null ? (selected ? o.MenuSelectionBackColor : o.MenuBackColor) : SystemColors.Menu))
				e.Graphics.FillRectangle(back, r);
			if (SidebarWidth > 0)
			{
				var side = new Rectangle(r.Left, r.Top, SidebarWidth, r.Height);
				using (var b = new SolidBrush(o.MenuSidebarColor))
					e.Graphics.FillRectangle(b, side);
				if (m_imgSidebar != null)
					e.Graphics.DrawImage(m_imgSidebar, side.Left + (side.Width - 16) / 2, side.Top + (side.Height - 16) / 2, 16, 16);
			}
			var text = Rectangle.FromLTRB(r.Left + SidebarWidth + 8, r.Top, r.Right - 8, r.Bottom);
			if (Text == "-")
			{
				using (var p = new Pen(o != null ? o.MenuSeparatorColor : SystemColors.ControlDark))
					e.Graphics.DrawLine(p, text.Left, r.Top + r.Height / 2, text.Right, r.Top + r.Height / 2);
				return;
			}
			Color fore = !Enabled ? SystemColors.GrayText : o == null ? SystemColors.MenuText : selected ? o.MenuSelectionForeColor : o.MenuForeColor;
			TextRenderer.DrawText(e.Graphics, Text, f, text, fore, TextFormatFlags.Left | TextFormatFlags.VerticalCenter);
			if (ShowShortcut && Shortcut != Shortcut.None)
				TextRenderer.DrawText(e.Graphics, KeyToString(Shortcut), f, text, fore, TextFormatFlags.Right | TextFormatFlags.VerticalCenter);
		}
	}

	/// <summary>
	/// Named by the PowerButton's LicenseProvider attribute. It grants no licence: nothing in the
	/// suite asks for one.
	/// </summary>
	public class PowerButtonRegLicenseProvider : LicenseProvider
	{
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
		{
			if (allowExceptions)
			{
				throw new LicenseException(type, instance);
			}
			return null;
		}
	}

	public class WaveFileNameEditor : FileNameEditor
	{
		protected override void InitializeDialog(OpenFileDialog openFileDialog)
		{
			base.InitializeDialog(openFileDialog);
			openFileDialog.Filter = "Wave (*.wav)|*.wav";
		}
	}

	public class MenuCollectionEditor : CollectionEditor
	{
		public MenuCollectionEditor(Type type) : base(type)
		{
		}

		protected override Type CreateCollectionItemType()
		{
			return typeof(PowerButtonMenuItem);
		}
	}
}
