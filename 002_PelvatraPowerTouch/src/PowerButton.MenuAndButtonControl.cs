/*
 * Exposes the designer-visible settings of the button's appearance, menu, images, text alignment
 * and dialog result, along with the IButtonControl members NotifyDefault and PerformClick. Most
 * setters store a field and call DrawTheButton so the change shows at once; several menu setters
 * repaint only while Menu is on. The menu colour, font and sidebar setters only store their value.
 * Three static or public helpers walk trees recursively: the control tree of a form, to find a
 * PowerButton whose menu is open or whose menu owns a shortcut, and a button's menu item tree, to
 * find the item bound to a shortcut. AutoDropPelvatraMenu opens the popup when the pointer is over
 * the part of the button that drops the menu.
 */
using System;
using System.Security.Permissions;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Drawing.Design;
using System.ComponentModel.Design;

namespace Pelvatra.PowerTouch
{
	public partial class PowerButton : System.Windows.Forms.Control, System.Windows.Forms.IButtonControl
	{
		[Category("Appearance"), Description("Returns/sets the PowerButton object appearance style."), RefreshProperties(RefreshProperties.Repaint), DefaultValueAttribute(typeof(PowerButtonEnum.asdAppearanceStyle), "0")]
		public PowerButtonEnum.asdAppearanceStyle AppearanceStyle
		{
			get
			{
				return m_nAppearanceStyle;
			}
			set
			{
				// The Office 2003 look overwrites the gradient and border settings; leaving it
				// brings the ones before it back.
				if (value == PowerButtonEnum.asdAppearanceStyle.Office2003Style && m_nAppearanceStyle != value)
				{
					// Saving has to come before the defaults are applied; otherwise the values
					// brought back on leaving would be the Office 2003 ones.
					SaveOldValuesBeforeOffice2003Look();
					m_nAppearanceStyle = value;
					SetOffice2003LookDefaults();
				}
				else if (value != PowerButtonEnum.asdAppearanceStyle.Office2003Style && m_nAppearanceStyle == PowerButtonEnum.asdAppearanceStyle.Office2003Style)
				{
					m_nAppearanceStyle = value;
					// The field is switched first, so the restore and the repaint both see the new
					// style.
					LoadOldValuesBeforeOffice2003Look();
					DrawTheButton();
				}
				// Reached on every path, so any change the branches above do not handle only
				// stores the value and does not repaint here. That includes a move between two
				// styles other than Office 2003, or setting Office 2003 again.
				m_nAppearanceStyle = value;
			}
		}


		/// <summary>
		/// Read-only here. The attribute tells the designer that 1 is the default value.
		/// </summary>
		[DefaultValueAttribute(typeof(PowerButtonEnum.asdMenuAlignment), "1"), Category("Menu"), Description("Returns/Sets the alignment for the PowerButton object Menu button.")]
		public PowerButtonEnum.asdMenuAlignment MenuButtonAlignment
		{
			get
			{
				return m_nMenuButtonAlignment;
			}
		}


		[Category("Menu"), Description("Returns/Sets the alignment for the PowerButton object Menu."), DefaultValueAttribute(typeof(PowerButtonEnum.asdMenuAlignment), "0")]
		public PowerButtonEnum.asdMenuAlignment MenuAlignment
		{
			get
			{
				return m_nMenuAlignment;
			}
		}


		[Category("Menu"), Description("Returns/sets the PowerButton object menu button style."), DefaultValueAttribute(typeof(PowerButtonEnum.asdMenuButtonStyle), "0")]
		public PowerButtonEnum.asdMenuButtonStyle MenuButtonStyle
		{
			get
			{
				return m_nMenuButtonStyle;
			}
			set
			{
				m_nMenuButtonStyle = value;
				DrawTheButton();
			}
		}


		[Category("Menu"), Description("Returns/sets the color for the direction arrow triangle inside the PowerButton object Menu button.")]
		public Color MenuButtonTriangleColor
		{
			set
			{
				// Packs the colour with red in the low byte, green in the next and blue above
				// them, and drops alpha. For example, R=0x10, G=0x20, B=0x30 gives 0x302010.
				m_crMenuButtonTriangleColor = ((uint)value.B << 8 | value.G) << 8 | value.R;
				// The value is always stored, but it is repainted only when the button has a menu.
				if (m_bMenu)
				{
					DrawTheButton();
				}
			}
		}


		[DefaultValueAttribute(17), Category("Menu"), Description("Returns/sets the width of the PowerButton object Menu button.")]
		public int MenuButtonWidth
		{
			get
			{
				return m_nMenuButtonWidth;
			}
			set
			{
				// No range check is made here; the width is taken as given.
				m_nMenuButtonWidth = value;
				if (m_bMenu)
				{
					DrawTheButton();
				}
			}
		}


		[Category("Menu"), Description("Returns/sets a Boolean value that indicates whether the PowerButton object menu side bar, which is located on the left side of the menu is visible."), DefaultValueAttribute(false)]
		public bool MenuSidebar
		{
			get
			{
				return m_bMenuSidebar;
			}
			set
			{
				// Stored only; the button is not repainted. The same holds for the menu colour and
				// font setters below.
				m_bMenuSidebar = value;
			}
		}


		[Description("Returns/sets the PowerButton object menu background fill color."), Category("Menu")]
		public System.Drawing.Color MenuBackColor
		{
			get
			{
				return m_crMenuBackColor;
			}
			set
			{
				m_crMenuBackColor = value;
			}
		}


		[Category("Menu"), Description("Returns/sets the background color for the PowerButton object Menu side bar, which is located on the left side of the menu.")]
		public System.Drawing.Color MenuSidebarColor
		{
			get
			{
				return m_crMenuSidebarColor;
			}
			set
			{
				m_crMenuSidebarColor = value;
			}
		}


		[Category("Menu"), Description("Returns/sets the menu item separator color for the PowerButton object menu.")]
		public System.Drawing.Color MenuSeparatorColor
		{
			get
			{
				return m_crMenuSeparatorColor;
			}
			set
			{
				m_crMenuSeparatorColor = value;
			}
		}


		[Category("Menu"), Description("Returns/sets the font color for the PowerButton object menu items.")]
		public System.Drawing.Color MenuForeColor
		{
			get
			{
				return m_crMenuForeColor;
			}
			set
			{
				m_crMenuForeColor = value;
			}
		}


		[Category("Menu"), Description("Returns/sets the item selection background color for the PowerButton object menu.")]
		public System.Drawing.Color MenuSelectionBackColor
		{
			get
			{
				return m_crMenuSelectionBackColor;
			}
			set
			{
				m_crMenuSelectionBackColor = value;
			}
		}


		[Category("Menu"), Description("Returns/sets the font for the PowerButton object Menu items.")]
		public System.Drawing.Font MenuFont
		{
			get
			{
				return m_fntMenuFont;
			}
			set
			{
				// The button keeps its own copy of the font passed in, as DownFont does, and disposes
				// the copy it held before; the caller's font stays with the caller.
				if (m_fntMenuFont != null && m_fntMenuFont != value)
				{
					// The dispose is skipped when the caller passes back the font the getter
					// returned, so that font is not disposed before being cloned.
					m_fntMenuFont.Dispose();
				}
				m_fntMenuFont = value == null ? null : (System.Drawing.Font)value.Clone();
			}
		}


		[Category("Menu"), Description("Returns/sets a Boolean value that indicates whether the PowerButton object has a menu."), DefaultValueAttribute(false)]
		public bool Menu
		{
			get
			{
				return m_bMenu;
			}
			set
			{

				// The value is stored first and reverted if it clashes with ToggleButton. A
				// rejected change shows an error box and does not repaint.
				m_bMenu = value;
				if ((m_bToggleButton) && (m_bMenu))
				{
					m_bMenu = false;

					MessageBox.Show("This property is invalid if ToggleButton property is set to True", "Pelvatra PowerButton", MessageBoxButtons.OK, MessageBoxIcon.Error);
				}
				else
				{
					DrawTheButton();
				}

			}
		}


		[Category("Menu"), Description("Returns/sets a Boolean value that determines whether to show the direction arrow triangle inside the PowerButton object menu button."), DefaultValueAttribute(true)]
		public bool ShowMenuButtonTriangle
		{
			get
			{
				return m_bShowMenuButtonTriangle;
			}
			set
			{
				m_bShowMenuButtonTriangle = value;
				if (m_bMenu)
				{
					DrawTheButton();
				}
			}
		}


		[Category("Menu"), Description("Returns/sets the font color when a menu item is selected.")]
		public System.Drawing.Color MenuSelectionForeColor
		{
			get
			{
				return m_crMenuSelectionForeColor;
			}
			set
			{
				m_crMenuSelectionForeColor = value;
			}
		}


		[Category("Menu"), EditorAttribute(typeof(MenuCollectionEditor), typeof(UITypeEditor)), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public PowerButtonMenuItemCollection MenuItems
		{
			get
			{
				// Created on first read, so this getter never returns null.
				if (m_miMenuItems == null)
				{
					m_miMenuItems = new PowerButtonMenuItemCollection();
				}
				// Every read resets the collection as a top-level list owned by this button. Items
				// reached through this property, including the designer's editor, therefore point
				// back here.
				m_miMenuItems.SetParentMenuItem(null);
				m_miMenuItems.SetOwner(this);

				return m_miMenuItems;
			}
		}


		[Category("Image"), RefreshProperties(RefreshProperties.Repaint), Description("Returns/sets the ImageList object to be used for referencing an indexed image stored within it so that it can be displayed inside the PowerButton object."), DefaultValueAttribute(null)]
		public System.Windows.Forms.ImageList ImageList
		{
			get
			{

				// Both branches return the field's value, null included.
				if (m_ilImageList != null)
				{
					return m_ilImageList;
				}
				else
				{
					return null;
				}

			}
			set
			{

				if (value == null)
				{
					m_ilImageList = null;
				}
				else
				{
					m_ilImageList = value;
					// Only at design time is the image index clamped to the new list. For example,
					// with 3 images an index of 5 becomes 2; with an empty list it becomes -1. At
					// run time the index is kept as it was.
					if (base.DesignMode)
					{
						int iWidth = m_ilImageList.Images.Count;
						if (iWidth <= m_nImageIndex)
						{
							m_nImageIndex = iWidth - 1;
						}
					}
				}
				DrawTheButton();
			}
		}


		[Category("Image"), Description("Returns/sets the image index for an image stored inside the referenced ImageList object."), DefaultValueAttribute(-1)]
		[TypeConverter(typeof(System.Windows.Forms.ImageIndexConverter))]
		[EditorAttribute("System.Windows.Forms.Design.ImageIndexEditor", typeof(System.Drawing.Design.UITypeEditor))]
		public int ImageIndex
		{
			get
			{
				return m_nImageIndex;
			}
			set
			{
				// Stored without checking it against the ImageList count.
				m_nImageIndex = value;
				DrawTheButton();
			}
		}


		[Category("Text"), DefaultValueAttribute(typeof(System.Drawing.ContentAlignment), "MiddleCenter"), Description("Returns/Sets the alignment for the PowerButton object text.")]
		public System.Drawing.ContentAlignment TextAlign
		{
			get
			{
				return m_nTextAlign;
			}
			set
			{
				m_nTextAlign = value;
				DrawTheButton();
			}
		}


		[Category("Image"), Description("Returns/Sets the alignment for the image displayed in the PowerButton object."), DefaultValueAttribute(typeof(System.Drawing.ContentAlignment), "MiddleCenter")]
		public System.Drawing.ContentAlignment ImageAlign
		{
			get
			{
				return m_nImageAlign;
			}
			set
			{
				m_nImageAlign = value;
				DrawTheButton();
			}
		}


		[Category("Image"), Description("Returns/Sets the alignment for the image displayed in the PowerButton object when the mouse moves over the PowerButton object."), DefaultValueAttribute(typeof(System.Drawing.ContentAlignment), "MiddleCenter")]
		public System.Drawing.ContentAlignment MouseInImageAlign
		{
			get
			{
				return m_nMouseInImageAlign;
			}
			set
			{
				m_nMouseInImageAlign = value;
				DrawTheButton();
			}
		}


		[Category("Image"), Description("Returns/Sets the alignment for the image displayed in the PowerButton object when the PowerButton object is pressed down or toggled."), DefaultValueAttribute(typeof(System.Drawing.ContentAlignment), "MiddleCenter")]
		public System.Drawing.ContentAlignment DownImageAlign
		{
			get
			{
				return m_nDownImageAlign;
			}
			set
			{
				m_nDownImageAlign = value;
				DrawTheButton();
			}
		}


		[Category("Image"), Description("Returns/Sets the alignment for the image displayed in the PowerButton object when the PowerButton object is disabled."), DefaultValueAttribute(typeof(System.Drawing.ContentAlignment), "MiddleCenter")]
		public System.Drawing.ContentAlignment DisabledImageAlign
		{
			get
			{
				return m_nDisabledImageAlign;
			}
			set
			{
				m_nDisabledImageAlign = value;
				DrawTheButton();
			}
		}


		[Category("Appearance"), Description("Returns/sets the appearance style for the PowerButton object."), RefreshProperties(RefreshProperties.Repaint), DefaultValueAttribute(typeof(PowerButtonEnum.asdFlatStyle), "4")]
		public PowerButtonEnum.asdFlatStyle FlatStyle
		{
			get
			{
				return m_nFlatStyle;
			}
			set
			{
				m_nFlatStyle = value;
				DrawTheButton();
			}
		}


		[Category("Menu"), Description("Returns/sets a Boolean value that indicates whether the menu drops automatically when the mouse moves over the PowerButton object."), DefaultValueAttribute(false)]
		public bool MenuAutoDrop
		{
			get
			{
				return m_bMenuAutoDrop;
			}
			set
			{
				m_bMenuAutoDrop = value;
			}
		}


		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("This Property will Serialize m_bBorderColorCustom")]
		public bool BorderColorCustom
		{
			get
			{
				return m_bBorderColorCustom;
			}
			set
			{
				m_bBorderColorCustom = value;
			}
		}


		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("This Property will Serialize m_bMouseInBorderColorCustom")]
		public bool MouseInBorderColorCustom
		{
			get
			{
				return m_bMouseInBorderColorCustom;
			}
			set
			{
				m_bMouseInBorderColorCustom = value;
			}
		}


		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Description("This Property will Serialize m_bDownBorderColorCustom")]
		public bool DownBorderColorCustom
		{
			get
			{
				return m_bDownBorderColorCustom;
			}
			set
			{
				m_bDownBorderColorCustom = value;
			}
		}


		[Category("Behavior"), Description("Returns/sets the dialog result produced in a modal form by clicking the PowerButton object."), DefaultValueAttribute(typeof(DialogResult), "None")]
		public virtual DialogResult DialogResult
		{
			get
			{
				return m_dr;
			}

			set
			{
				// An undefined value, such as (DialogResult)99, is ignored silently and the
				// previous result stays.
				if (Enum.IsDefined(typeof(DialogResult), value))
				{
					m_dr = value;
				}
			}
		}


		/// <summary>
		/// Called by the form when the button gains or loses default status.
		/// </summary>
		public virtual void NotifyDefault(bool bDefault)
		{

			// The default border is shown only when ShowDefaultBorder is on, the button is active
			// and it is not transparent. In every other case m_bDefault is forced to false,
			// whatever bDefault says.
			if ((!m_bShowDefaultBorder) || (!m_bActive))
			{
				m_bDefault = false;
			}
			else if (IsButtonTransparent())
			{
				m_bDefault = false;
			}
			else
			{
				m_bDefault = bDefault;
			}
			// Repaints in every case, even when the state did not change.
			DrawTheButton();

		}


		public virtual void PerformClick()
		{

			// A click is simulated only when the button is enabled, active and visible; otherwise
			// the call does nothing.
			if ((Enabled) && (m_bActive) && (Visible))
			{
				Invalidate();

				// Passes null event data.
				NonMouseClick(null);
			}

		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		public PowerButtonMenuItem SearchForMenuItem(PowerButtonMenuItemCollection pColl, string strShortcut)
		{

			// Depth-first search in collection order; the first match wins. A null or empty
			// collection gives null.
			if (pColl != null)
			{
				if (pColl.Count > 0)
				{
					int i = 0;
					if (0 < pColl.Count)
					{
						do
						{
							// A parent item is searched only through its children; its own
							// Shortcut is never compared.
							if (pColl[i].IsParent)
							{
								PowerButtonMenuItem pMItem = SearchForMenuItem(pColl[i].MenuItems, strShortcut);
								if (pMItem != null)
								{
									return pMItem;
								}
							}
							else
							{
								// The shortcut is turned into text with
								// InternalMenuItem.KeyToString and compared with ordinal,
								// case-sensitive string equality.
								if (InternalMenuItem.KeyToString(pColl[i].Shortcut).Equals(strShortcut))
								{
									return pColl[i];
								}
							}
							i++;
						} while (!(i >= pColl.Count));
					}

				}
			}
			return null;
		}

		[EditorBrowsable(EditorBrowsableState.Never)]
		public void AutoDropPelvatraMenu(Point cptPoint)
		{

			// Auto-drop happens only at run time, with MenuAutoDrop, Active, Menu, Visible and
			// Enabled all true.
			if ((base.DesignMode == false) && (m_bMenuAutoDrop) && (m_bActive) && (m_bMenu) && (Visible) && (Enabled))
			{
				bool bLastState = false;
				Point pt = default(Point);
				Rectangle rect = default(Rectangle);
				Rectangle rect2 = default(Rectangle);
				Rectangle rect3 = default(Rectangle);

				// The pointer's current position replaces the point passed in.
				pt = base.PointToClient(Cursor.Position);

				cptPoint = pt;
				rect = this.ClientRectangle;
				// rect3 keeps the full client area before GetMenuButtonBoundsEx gets rect by
				// reference.
				rect3 = rect;

				// Nothing happens while the menu is already shown, which prevents a second popup.
				if (m_bMenuShown == false)
				{
					GetMenuButtonBoundsEx(ref rect2, ref rect);
					if ((m_miMenuItems != null) && (m_miMenuItems.Count > 0))
					{
						// With DropdownMenu the menu drops anywhere on the button. With RightClick
						// it drops only when the pointer is inside rect2, the bounds returned for
						// the menu button.
						if (((m_nMenuButtonStyle == PowerButtonEnum.asdMenuButtonStyle.DropdownMenu) && rect3.Contains(cptPoint)) || ((m_nMenuButtonStyle == PowerButtonEnum.asdMenuButtonStyle.RightClick) && rect2.Contains(cptPoint)))
						{

							// The earlier hover state is kept so that the sound and the enter
							// events fire only on the first entry, not on every call.
							bLastState = m_bMouseIn;
							if (m_bMouseIn == false)
							{
								this.PlayMouseInSound();
							}
							m_bMouseIn = true;

							DrawTheButton();

							if (bLastState == false)
							{
								base.OnMouseEnter(null);

								// MouseEnter handlers run inside base.OnMouseEnter and may dispose
								// the button. The method stops there rather than touching a
								// disposed control.
								if (m_bDisposed == true) return;
								this.OnMouseEnter(null);
							}
							TrackPelvatraPopupMenu();
						}
					}
				}
			}

		}


		[EditorBrowsable(EditorBrowsableState.Never)]
		public bool IsFirstLevelMenuVisible()
		{

			// Reading MenuItems creates the collection if needed and re-owns it, so this also
			// works before any item is added. An empty collection returns false.
			if ((MenuItems != null) && (MenuItems.Count > 0))
			{
				int i;
				bool bVisible = false;

				for (i = 0; i < MenuItems.Count; i++)
				{
					// One visible top-level item is enough; hidden children are not examined.
					if (MenuItems[i].Visible)
					{
						bVisible = true;
						break;
					}
				}
				return bVisible;
			}
			else
			{
				return false;
			}

		}


		/// <summary>
		/// Searches depth-first through ctlParent's child controls and returns the first
		/// PowerButton whose m_bMenuShown is set, or null.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		public static PowerButton IsOpenedMenuOfTypePowerButton(Control ctlParent)
		{

			Control ctlControl = null;


			if (ctlParent == null)
			{
				return null;
			}

			int i = 0;
			if (0 < ctlParent.Controls.Count)
			{
				do
				{
					ctlControl = ctlParent.Controls[i];

					// The match is on the exact full type name, so classes derived from
					// PowerButton are not recognised. Once a control matches, its own children are
					// not searched.
					if (ctlControl.GetType().ToString().Equals("Pelvatra.PowerTouch.PowerButton"))
					{
						if (((PowerButton) ctlControl).m_bMenuShown)
						{
							return (PowerButton) ctlControl;
						}
					}
					else
					{
						if (ctlControl.Controls.Count > 0)
						{
							PowerButton temp = IsOpenedMenuOfTypePowerButton(ctlControl);
							if (temp != null)
							{
								return temp;
							}
						}
					}
					i++;
				} while (!(i >= ctlParent.Controls.Count));
			}

			return null;
		}


		[EditorBrowsable(EditorBrowsableState.Never)]
		public static PowerButton SearchInsideActiveForm(Form pActiveForm, string strShortcut)
		{
			// A form is a Control, so the recursive search over controls is reused unchanged.
			return SearchInsideControl(pActiveForm, strShortcut);
		}


		/// <summary>
		/// Returns the first button, in control order and depth-first, whose menu holds an item
		/// with the given shortcut; otherwise it returns null.
		/// </summary>
		private static PowerButton SearchInsideControl(Control pActiveForm, string strShortcut)
		{

			Control ctlControl = null;
			int i = 0;
			if (0 < pActiveForm.Controls.Count)
			{
				do
				{
					ctlControl = pActiveForm.Controls[i];
					if (ctlControl != null)
					{
						// Any control with children is descended into, and only controls without
						// children are tested as buttons. A null entry in Controls is skipped.
						if (ctlControl.Controls.Count > 0)
						{
							PowerButton temp = SearchInsideControl(ctlControl, strShortcut);
							if (temp != null)
							{
								return temp;
							}
						}
						else if ((ctlControl.GetType().ToString().Equals("Pelvatra.PowerTouch.PowerButton")) && ((PowerButton) ctlControl).Active && ctlControl.Enabled && ((PowerButton) ctlControl).Menu && (((PowerButton) ctlControl).MenuItems != null))
						{
							if (((PowerButton) ctlControl).SearchForMenuItem(((PowerButton) ctlControl).MenuItems, strShortcut) != null)
							{
								return (PowerButton) ctlControl;
							}
						}
					}
					i++;
				} while (!(i >= pActiveForm.Controls.Count));
			}

			return null;
		}
	}
}
