/*
 * A Windows Forms button control that stores most colors as packed 0x00BBGGRR integers, redraws
 * itself through DrawTheButton when appearance properties change, and can drop a popup menu built
 * from PowerButtonMenuItem entries. The menu path, which DropMenu can start, runs through
 * TrackPelvatraPopupMenu. It sizes the menu with CalculateMaxMenuWidth and CalculateMaxMenuHeight,
 * picks a screen position and TrackPopupMenu flags, and builds a ContextMenu with
 * CreateContextMenu. It then maps the returned command id back to an item through the ids
 * CreateContextMenu recorded. The m_bMenuShown flag turns a call made while the menu counts as
 * shown into a plain reset. Events live in private delegate fields joined by custom add and remove
 * accessors.
 */
namespace Pelvatra.PowerTouch {
using System;
using System.Collections;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

[Serializable()]
[ToolboxBitmap(typeof(Control))]
[DefaultProperty("Text")]
[DefaultEvent("Click")]
[Designer(typeof(PowerButtonDesigner), typeof(System.ComponentModel.Design.IDesigner))]
[LicenseProvider(typeof(PowerButtonRegLicenseProvider))]
public partial class PowerButton : System.Windows.Forms.Control, System.Windows.Forms.IButtonControl
{
	/// <summary>
	/// Win32 TrackPopupMenu flag bits, ORed together in TrackPelvatraPopupMenu to choose the
	/// alignment of the menu against the anchor point and to have the chosen command returned.
	/// </summary>
	internal const uint TPM_RIGHTALIGN = 0x0008;
	private const uint TPM_VCENTERALIGN = 0x0010;
	private const uint TPM_BOTTOMALIGN = 0x0020;
	internal const uint TPM_RETURNCMD = 0x0100;
	/// <summary>
	/// GetSystemMetrics indices used to find the primary screen size, the virtual screen extent and
	/// the monitor count when placing the popup menu.
	/// </summary>
	internal const int SM_CXSCREEN = 0;
	internal const int SM_CYSCREEN = 1;
	internal const int SM_XVIRTUALSCREEN = 76;
	internal const int SM_CXVIRTUALSCREEN = 78;
	internal const int SM_CMONITORS = 80;
	/// <summary>
	/// Backing delegates for the custom events below; each stays null until a handler is added and
	/// returns to null once the last one is removed.
	/// </summary>
	private PowerButtonEnum.ButtonToggledEventHandler _pdButtonToggled;
	private PowerButtonEnum.WhileMouseDownEventHandler _pdWhileMouseDown;
	private PowerButtonEnum.MenuButtonPressedHandler _pdMenuButtonPressed;
	private PowerButtonEnum.MenuDroppedHandler _pdMenuDropped;
	private System.Drawing.Color m_crMenuSelectionBackColor;
	private bool m_bMenuSidebar;
	private System.Drawing.Color m_crMenuSidebarColor;
	private System.Drawing.Color m_crMenuForeColor;
	private System.Drawing.Color m_crMenuSeparatorColor;
	private System.Drawing.Color m_crMenuBackColor;
	private System.Drawing.Font m_fntMenuFont;
	private System.Drawing.Color m_crMenuSelectionForeColor;
	/// <summary>
	/// Top-level menu entries; a null or empty collection makes the menu methods do nothing or
	/// return 0 or null.
	/// </summary>
	private PowerButtonMenuItemCollection m_miMenuItems;
	/// <summary>
	/// Colors held as uint are packed as 0x00BBGGRR by the setters, for example Color.FromArgb(255,
	/// 10, 20) is stored as 0x00140AFF.
	/// </summary>
	private uint m_crBorderColor;
	private uint m_crBevelUpperShade;
	private uint m_crBevelLowerShade;
	private uint m_crImageTransparentColor;
	private uint m_crMouseInForeColor;
	private uint m_crToggleBackColor;
	private uint m_crToggleBorderColor;
	private int m_nBevel;
	private System.Windows.Forms.DialogResult m_dr;
	private bool m_bDefault;
	private bool m_bCoolButton;
	private string m_strTooltipText;
	private bool m_bMouseIn;
	private bool m_bShowFocusBorder;
	private bool m_bUpdateFocus;
	private bool m_bShowDefaultBorder;
	private bool m_bStretchImage;
	private bool m_bActive;
	private PowerButtonEnum.asdBorderStyle m_nBorderStyle;
	private uint m_crDisabledForeColor;
	private uint m_crDisabledBackColor;
	private uint m_crDisabledBorderColor;
	private uint m_crMouseInBackColor;
	private uint m_crMouseInBorderColor;
	private PowerButtonEnum.asdBorderStyle m_nMouseInBorderStyle;
	private PowerButtonEnum.asdTranslucentStyle m_nTranslucentStyle;
	private int m_nTranslucentLevel;
	private PowerButtonEnum.asdImageStyle m_nImageStyle;
	private uint m_crDisabledImageTransparentColor;
	private uint m_crDownImageTransparentColor;
	private uint m_crMouseInImageTransparentColor;
	private PowerButtonEnum.asdClickSound m_nMouseInSound;
	private unsafe ATL.CString* m_strMouseInSoundFile;
	private unsafe ATL.CString* m_strTextMargins;
	private unsafe ATL.CString* m_strImageMargins;
	private bool m_bEnableMouseInProperties;
	private bool m_bEnableDownProperties;
	private bool m_bTextWrap;
	private PowerButtonEnum.asdBorderStyle m_nDownBorderStyle;
	private uint m_crDownBackColor;
	private uint m_crDownBorderColor;
	private uint m_crDownForeColor;
	private bool m_bEnableDisabledProperties;
	private bool m_bGradient;
	private PowerButtonEnum.asdGradientFillStyle m_nGradientStyle;
	private PowerButtonEnum.asdGradientStyleVariant m_nGradientStyleVariant;
	private uint m_crGradientColor1;
	private uint m_crGradientColor2;
	private bool m_bDisabledGradient;
	private PowerButtonEnum.asdGradientFillStyle m_nDisabledGradientStyle;
	private PowerButtonEnum.asdGradientStyleVariant m_nDisabledGradientStyleVariant;
	private uint m_crDisabledGradientColor1;
	private uint m_crDisabledGradientColor2;
	private bool m_bMouseInGradient;
	private PowerButtonEnum.asdGradientFillStyle m_nMouseInGradientStyle;
	private PowerButtonEnum.asdGradientStyleVariant m_nMouseInGradientStyleVariant;
	private uint m_crMouseInGradientColor1;
	private uint m_crMouseInGradientColor2;
	private bool m_bDownGradient;
	private PowerButtonEnum.asdGradientFillStyle m_nDownGradientStyle;
	private PowerButtonEnum.asdGradientStyleVariant m_nDownGradientStyleVariant;
	private uint m_crDownGradientColor1;
	private uint m_crDownGradientColor2;
	private PowerButtonEnum.asdImageStyle m_nMouseInImageStyle;
	private PowerButtonEnum.asdImageStyle m_nDownImageStyle;
	private PowerButtonEnum.asdImageEffect m_nImageEffectWhenMouseDown;
	private PowerButtonEnum.asdImageEffect m_nImageEffectWhenMouseOver;
	private PowerButtonEnum.asdImageStyle m_nDisabledImageStyle;
	private unsafe ATL.CString* m_strCornerStyle;
	private unsafe ATL.CString* m_strCornerRoundingLevel;
	private PowerButtonEnum.asdClickSound m_nClickSound;
	private IntPtr m_hgClickSoundMemory;
	private IntPtr m_hgMouseInSoundMemory;
	private unsafe ATL.CString* m_strClickSoundFile;
	private bool m_bMousePressed;
	private bool m_bHyperlink;
	private bool m_bShowHyperlink;
	private unsafe ATL.CString* m_strHyperlinkAddress;
	private bool m_bVisited;
	private PowerButtonEnum.asdXPColorScheme m_nXPColorScheme;
	private bool m_bToggleButton;
	private bool m_bTogglePressed;
	private bool m_bToggleAllowed;
	private bool m_bStopTabbing;
	private bool m_bBorderColorCustom;
	private bool m_bToggleBorderColorCustom;
	private System.Drawing.Image m_imgMouseInImage;
	private System.Drawing.Image m_imgDisabledImage;
	private System.Drawing.Image m_imgDownImage;
	private System.Drawing.Image m_imgUpImage;
	private System.Drawing.Font m_fntMouseInFont;
	private System.Drawing.Font m_fntDownFont;
	private System.Drawing.Font m_fntDisabledFont;
	private int m_lActualPos;
	private int m_lMaskPos;
	private IntPtr m_osVer;
	private System.Windows.Forms.ToolTip m_tooltip;
	private System.ComponentModel.License m_license;
	/// <summary>
	/// True while the popup counts as shown; TrackPelvatraPopupMenu only clears it instead of
	/// showing the menu again.
	/// </summary>
	private bool m_bMenuShown;
	private bool m_bMenuPressed;
	private bool m_bMenu;
	private bool m_bMenuAutoDrop;
	private uint m_crMenuButtonTriangleColor;
	private int m_nMenuButtonWidth;
	private bool m_bMouseButtonDown;
	private bool m_bShowMenuButtonTriangle;
	private PowerButtonEnum.asdMenuAlignment m_nMenuAlignment;
	private PowerButtonEnum.asdMenuAlignment m_nMenuButtonAlignment;
	private PowerButtonEnum.asdMenuButtonStyle m_nMenuButtonStyle;
	private bool m_bOldEnableDownProperties;
	private bool m_bOldEnableMouseInProperties;
	private bool m_bOldGradient;
	private bool m_bOldEnableDisabledProperties;
	private bool m_bOldDisabledGradient;
	private bool m_bOldMouseInGradient;
	private bool m_bOldDownGradient;
	private PowerButtonEnum.asdGradientFillStyle m_nOldGradientStyle;
	private PowerButtonEnum.asdGradientStyleVariant m_nOldGradientStyleVariant;
	private PowerButtonEnum.asdGradientFillStyle m_nOldMouseInGradientStyle;
	private PowerButtonEnum.asdGradientStyleVariant m_nOldMouseInGradientStyleVariant;
	private PowerButtonEnum.asdGradientFillStyle m_nOldDownGradientStyle;
	private PowerButtonEnum.asdGradientStyleVariant m_nOldDownGradientStyleVariant;
	private PowerButtonEnum.asdBorderStyle m_nOldBorderStyle;
	private PowerButtonEnum.asdBorderStyle m_nOldMouseInBorderStyle;
	private PowerButtonEnum.asdBorderStyle m_nOldDownBorderStyle;
	private PowerButtonEnum.asdGradientFillStyle m_nOldDisabledGradientStyle;
	private PowerButtonEnum.asdGradientStyleVariant m_nOldDisabledGradientStyleVariant;
	private uint m_crOldMouseInGradientColor1;
	private uint m_crOldMouseInGradientColor2;
	private uint m_crOldGradientColor1;
	private uint m_crOldGradientColor2;
	private uint m_crOldDownGradientColor1;
	private uint m_crOldDownGradientColor2;
	private uint m_crOldMouseInBorderColor;
	private uint m_crOldDownBorderColor;
	private uint m_crOldDisabledGradientColor1;
	private uint m_crOldDisabledGradientColor2;
	private uint m_crOldDisabledForeColor;
	private PowerButtonEnum.asdAppearanceStyle m_nAppearanceStyle;
	/// <summary>
	/// One-shot switch read by the BorderColor setter: when true, that set leaves BorderColorCustom
	/// alone, and the setter then clears the switch.
	/// </summary>
	private bool m_bNoApply;
	private IntPtr m_hDll;
	private int m_bWin2k;
	private IntPtr m_cdcParentMemoryDC;
	private IntPtr m_cbmpBitmap;
	private IntPtr m_pcbmpOldBitmap;
	private PowerButtonEnum.asdXPColorScheme m_nCurrentXPColorScheme;
	private bool m_bDownBorderColorCustom;
	private bool m_bMouseInBorderColorCustom;
	private uint m_uiTimeElapsed;
	private uint m_uiGracePeriod;
	private uint m_uiRepeatRate;
	private bool m_bEraseBkgnd;
	private IntPtr m_hCaptureWnd;
	private bool m_bSpacePressed;
	private bool m_bMouseClickType;
	private System.Windows.Forms.MouseButtons m_mbMousePressedButton;
	private System.Windows.Forms.ImageList m_ilImageList;
	private int m_nImageIndex;
	private System.Drawing.ContentAlignment m_nTextAlign;
	private System.Drawing.ContentAlignment m_nImageAlign;
	private System.Drawing.ContentAlignment m_nMouseInImageAlign;
	private System.Drawing.ContentAlignment m_nDownImageAlign;
	private System.Drawing.ContentAlignment m_nDisabledImageAlign;
	private PowerButtonEnum.asdFlatStyle m_nFlatStyle;
	private int m_nXPSchemeCount;
	private bool m_bDisposed;
	private bool m_bIsMouseInSoundApplicable;
	private bool m_bIsleftAfterEnter;
	private bool m_bIsRightButtonPressed;
	private bool m_bEnter;
	private bool m_bNCPaint;
	private bool m_bMoveWindow;
	private bool m_bRefresh;
	private Int16 m_nTranslucentStyleOld;
	private bool m_bMenuJustClosed;
	private PowerButtonEnum.asdXPColorScheme m_nOldXPColorScheme;
/// <summary>
/// Imports user32 WindowFromPoint, which gives the window under a screen point, declared here to
/// return it as an int.
/// </summary>
[DllImport("user32.dll", EntryPoint="WindowFromPoint")] public extern static int WindowFromPoint( Point pt );
	/// <summary>
	/// Reports pressed only for a toggle button; a pressed flag on a non-toggle button still yields
	/// false.
	/// </summary>
	public bool GetToggleState()
	{
		if (m_bToggleButton && m_bTogglePressed)
			return true;
		else
			return false;
	}
	/// <summary>
	/// Goes on only when the button is active, enabled, visible and has a nonzero window handle,
	/// and either has no menu or IsMenuStyleBushDropEnabled allows it.
	/// </summary>
	public void PerformHyperlink()
	{
		Point p;
		if (m_bActive)
		{
			if (Enabled && Visible)
			{
				if ((Handle.ToInt32() != 0) && ((m_bMenu == false) || (IsMenuStyleBushDropEnabled() == true)))
				{
					p = new Point();
					p.X = 0;
					// The point is passed with X set to 0 and Y left at its default of 0.
					CheckHyperlink(p);
				}
			}
		}
	}
	/// <summary>
	/// Shows the drop-down menu at a computed screen position, waits for the user's choice and
	/// raises the chosen item's Click. If the menu counts as shown, the call only clears that state
	/// and raises MenuDropped with false.
	/// </summary>
	public void TrackPelvatraPopupMenu()
	{
			int r;
			PowerButtonMenuItem nMenuResult = null;
		if ((null != m_miMenuItems) && (m_miMenuItems.Count != 0))
		{
			// Pressed and mouse-down flags are cleared before the modal menu runs.
			m_bMousePressed = false;
			m_bMouseButtonDown = false;
			if (false == m_bMenuShown)
			{
				// TPM_RETURNCMD makes TrackPopupMenu return the selected item's command id, or 0
				// when the menu is dismissed, instead of posting a command message; alignment bits
				// are ORed in below.
				uint flags = TPM_RETURNCMD;
				int x = 0;
				Rectangle rc;
				Rectangle rc1;
				rc1 = new System.Drawing.Rectangle();
				rc = ClientRectangle;
				// The button's client area in screen coordinates, and the bounds of the monitor
				// that holds it, drive all placement below.
				rc1 = this.RectangleToScreen(rc);
				Rectangle mrc = Screen.FromRectangle(rc1).Bounds;
				int cxvscreen = Module.xGetSystemMetrics(SM_CMONITORS);
				int SYSTEM_WIDTH = Module.xGetSystemMetrics(SM_CXSCREEN);
				int SYSTEM_WIDTH_X = Module.xGetSystemMetrics(SM_CXVIRTUALSCREEN);
				int nMenuWidth = this.CalculateMaxMenuWidth();
				// Margin kept from the screen's right edge when deciding whether the menu still
				// fits; it drops to 0 when the menu has a sidebar.
				int tlp_dist = 20;
				if (true == m_bMenuSidebar)
				{
					tlp_dist = 0;
				}
				// With more than one monitor, x is measured against the virtual screen and the
				// button's own monitor; otherwise against the primary screen width.
				if (cxvscreen > 1)
				{
					int nCxInVSrn = Module.xGetSystemMetrics(SM_XVIRTUALSCREEN);
					if (m_nMenuAlignment == PowerButtonEnum.asdMenuAlignment.LeftAligned)
					{
						x = rc1.Left;
						// A button starting left of the virtual screen pins the menu to the
						// virtual screen's left edge.
						if (x < nCxInVSrn)
						{
							x = nCxInVSrn;
						}
						else if (x + nMenuWidth >= SYSTEM_WIDTH_X - tlp_dist)
						{
							x = SYSTEM_WIDTH_X;
							flags = flags | TPM_RIGHTALIGN;
						}
						else if ((nMenuWidth < mrc.Width))
						{
							// A button straddling the monitor's left edge starts the menu at that
							// edge.
							if (rc1.Left < mrc.Left && rc1.Right > mrc.Left)
							{
								x = mrc.Left;
							}
							else
							{
								// When the menu fits inside the monitor, x stays at the button's
								// left; otherwise its right edge is placed 2 pixels inside the
								// monitor's right side.
								if ((rc1.Left >= mrc.Right || rc1.Right <= mrc.Right) && (x + nMenuWidth < mrc.Right - tlp_dist))
								{
								}
								else
								{
									x = mrc.Right - 2;
									flags = flags | TPM_RIGHTALIGN;
								}
							}
						}
						else
						{
							x = rc1.Left;
						}
					}
					else if (m_nMenuAlignment == PowerButtonEnum.asdMenuAlignment.RightAligned)
					{
						// Right alignment anchors the menu's right edge at the button's right edge
						// when TPM_RIGHTALIGN is added.
						x = rc1.Right;
						if (x > SYSTEM_WIDTH_X)
						{
							x = SYSTEM_WIDTH_X;
							flags = flags | TPM_RIGHTALIGN;
						}
						else
						{
							// nLeft is where the menu's left edge would fall when right-aligned;
							// at or left of the virtual screen's left it is placed there with left
							// alignment instead.
							int nLeft = x - nMenuWidth;
							if (nLeft <= nCxInVSrn)
							{
								x = nCxInVSrn;
							}
							else
							{
								if (nMenuWidth < mrc.Width)
								{
									if (rc1.Left < mrc.Left && rc1.Right > mrc.Left || (nLeft <= mrc.Left))
									{
										x = mrc.Left;
									}
									else
									{
										if (rc1.Left >= mrc.Right || rc1.Right <= mrc.Right)
										{
											flags = flags | TPM_RIGHTALIGN;
										}
										else
										{
											x = mrc.Right - 2;
											flags = flags | TPM_RIGHTALIGN;
										}
									}
								}
								else
								{
									x = rc1.Right;
									flags = flags | TPM_RIGHTALIGN;
								}
							}
						}
					}
				}
				else
				{
					// Single-monitor case, for example screen width 1024, button left 900, menu
					// width 200: 900 + 200 >= 1024 - 20, so x becomes 1024 and the menu is
					// right-aligned to the screen edge.
					if (m_nMenuAlignment == PowerButtonEnum.asdMenuAlignment.LeftAligned)
					{
						x = rc1.Left;
						if (rc1.Left < 0)
						{
							x = 0;
						}
						else
						{
							if (x + nMenuWidth >= SYSTEM_WIDTH - tlp_dist)
							{
								x = SYSTEM_WIDTH;
								flags = flags | TPM_RIGHTALIGN;
							}
						}
					}
					else if (m_nMenuAlignment == PowerButtonEnum.asdMenuAlignment.RightAligned)
					{
						x = rc1.Right;
						if (x >= SYSTEM_WIDTH)
						{
							x = SYSTEM_WIDTH;
							flags = flags | TPM_RIGHTALIGN;
						}
						else
						{
							// If right-aligning would leave the menu's left edge within the margin
							// of the screen's left, the menu starts at x = 0 left-aligned instead.
							if (x - nMenuWidth <= tlp_dist)
							{
								x = 0;
							}
							else
							{
								flags = flags | TPM_RIGHTALIGN;
							}
						}
					}
				}
				int y;
				int cyvscreen = Module.xGetSystemMetrics(SM_CYSCREEN);
				int nMenuHeight = this.CalculateMaxMenuHeight();
				// Example with screen height 768, button top 670, bottom 700 and menu height 100:
				// 100 + 700 + 5 >= 768, and 106 <= 670, so the menu opens upward with its bottom
				// at y = 670.
				if (nMenuHeight + rc1.Bottom + 5 >= cyvscreen)
				{
					if ((nMenuHeight + 6) <= rc1.Top)
					{
						y = rc1.Top;
						flags = flags | TPM_BOTTOMALIGN;
					}
					else
					{
						// When the menu fits neither below nor above, y becomes half the button's
						// height, (Bottom - Top) / 2, with vertical centring.
						y = (rc1.Bottom - rc1.Top) / 2;
						flags = flags | TPM_VCENTERALIGN;
					}
				}
				else
				{
					y = rc1.Bottom;
				}
				// Both events fire before the menu is built, so handlers may still change the
				// items that CreateContextMenu reads next.
				raise_MenuButtonPressed(this);
				raise_MenuDropped(this, true);
				System.Windows.Forms.ContextMenu pContextMenu = CreateContextMenu(m_miMenuItems);
				// The items were checked to be non-empty above, so CreateContextMenu returns a
				// menu here.
				if (pContextMenu != null)
				{
					if (this.RightToLeft == System.Windows.Forms.RightToLeft.Yes)
					{
						pContextMenu.RightToLeft = System.Windows.Forms.RightToLeft.Yes;
					}
					else
					{
						pContextMenu.RightToLeft = System.Windows.Forms.RightToLeft.No;
					}
					// Blocks until the menu closes; the button's handle is the owner window of the
					// popup.
					r = Module.TrackPopupMenu(pContextMenu.Handle.ToInt32(), flags, x, y, 0, this.Handle.ToInt32(), 0);
					// The returned id is matched against the ids that CreateContextMenu stored in
					// each item through SetMenuID; an id of 0 or an unknown one raises nothing.
					nMenuResult = FindMenuItemById(m_miMenuItems, r);
					if (nMenuResult != null)
					{
						nMenuResult.raise_Click(nMenuResult, System.EventArgs.Empty);
						this.PerformMenuItemHyperlink(nMenuResult);
					}
					// The native menu is disposed after each use, so every drop builds a fresh
					// one.
					pContextMenu.Dispose();
					raise_MenuDropped(this, false);
				}
			}
			else
			{
				m_bMenuShown = false;
				raise_MenuDropped(this, false);
			}
		}
	}
	/// <summary>
	/// Height of one menu row: the measured text height in the menu font, truncated, plus 4, but
	/// never below 20. For example 13.6 gives 13 + 4 = 17, raised to 20.
	/// </summary>
	public int CalculateMenuHeight(PowerButtonMenuItem pItem)
	{
		int nHeight;
		Graphics gr;
		gr = this.CreateGraphics();
		SizeF sz = gr.MeasureString(pItem.Text, m_fntMenuFont);
		gr.Dispose();
		nHeight = (int)sz.Height + 4;
		if (nHeight < 20)
		{
			nHeight = 20;
		}
		return nHeight;
	}
	/// <summary>
	/// Widest top-level item in pixels, submenus not counted, or 0 with no items. Each width is the
	/// text, plus its shortcut text, plus 46 with a sidebar or 24 without, plus 38, floored at 129
	/// or 107. For example text 80.7 wide without a sidebar gives 80 + 24 + 38 = 142.
	/// </summary>
	public int CalculateMaxMenuWidth()
	{
		if (null != m_miMenuItems && 0 != m_miMenuItems.Count)
		{
			int nMaxWidth = 0;
			int nWidth;
			string strcaption;
			Graphics gr;
			gr = this.CreateGraphics();
			IEnumerator enumerator = m_miMenuItems.GetEnumerator();
			while (enumerator.MoveNext())
			{
				PowerButtonMenuItem pItem = (PowerButtonMenuItem)enumerator.Current;
				if (Shortcut.None != pItem.Shortcut)
				{
					strcaption = pItem.Text + InternalMenuItem.KeyToString(pItem.Shortcut);
				}
				else
				{
					strcaption = pItem.Text;
				}
				SizeF sz = gr.MeasureString(strcaption, m_fntMenuFont);
				if (true == m_bMenuSidebar)
				{
					nWidth = (int)sz.Width + 46;
				}
				else
				{
					nWidth = (int)sz.Width + 24;
				}
				nWidth = nWidth + 38;
				int nMinWidth = 129;
				if (false == m_bMenuSidebar)
				{
					nMinWidth = 107;
				}
				if (nWidth < nMinWidth)
				{
					nWidth = nMinWidth;
				}
				if (nWidth > nMaxWidth)
				{
					nMaxWidth = nWidth;
				}
			}
			gr.Dispose();
			return (nMaxWidth);
		}
		return (0);
	}
	/// <summary>
	/// Shows the menu only for an active menu button whose window is enabled and visible, checked
	/// through its handle.
	/// </summary>
	public void DropMenu()
	{
		if (m_bMenu && m_bActive)
		{
			if (Module.IsWindowEnabled(Handle.ToInt32()) != 0)
			{
				if (Module.IsWindowVisible(Handle.ToInt32()) != 0)
				{
					TrackPelvatraPopupMenu();
				}
			}
		}
	}
	/// <summary>
	/// Overrides Control.Refresh without calling the base; painting goes through DrawTheButton.
	/// </summary>
	public override void Refresh()
	{
		// m_bRefresh is true only while ShowHide runs for translucent styles, and is cleared
		// before the redraw.
		m_bRefresh = true;
		if (m_nTranslucentStyle != PowerButtonEnum.asdTranslucentStyle.asdTranslucentNone)
		{
			ShowHide();
		}
		m_bRefresh = false;
		DrawTheButton();
	}
	/// <summary>
	/// Turns a PowerButtonMenuItem collection, recursively, into a WinForms ContextMenu of
	/// InternalMenuItem entries, each linked back to its source item and this button. Returns null
	/// for a null or empty collection.
	/// </summary>
	public System.Windows.Forms.ContextMenu CreateContextMenu(PowerButtonMenuItemCollection pMenuItems)
	{
		if (null != pMenuItems && 0 != pMenuItems.Count)
		{
			System.Windows.Forms.ContextMenu pContextMenu = new System.Windows.Forms.ContextMenu();
			IEnumerator enumerator = pMenuItems.GetEnumerator();
			while (enumerator.MoveNext())
			{
				PowerButtonMenuItem pItem = (PowerButtonMenuItem)enumerator.Current;
				InternalMenuItem pNewItem = ConvertMenuItemToNewInternalItem(pItem);
				pNewItem.m_pbmiMenuItem = pItem;
				pNewItem.m_Owner = this;
				// The source item records the native handle of its new menu item.
				pItem.SetHandle(pNewItem.Handle);

				if ((null != pItem.MenuItems) && (0 != pItem.MenuItems.Count))
				{
					// Submenus are built as a temporary ContextMenu and then moved under the new
					// item.
					System.Windows.Forms.ContextMenu pItemContextMenu = this.CreateContextMenu(pItem.MenuItems);
					if (this.RightToLeft == System.Windows.Forms.RightToLeft.Yes)
					{
						pItemContextMenu.RightToLeft = System.Windows.Forms.RightToLeft.Inherit;
					}
					else
					{
						pItemContextMenu.RightToLeft = System.Windows.Forms.RightToLeft.No;
					}
					if (0 < pItemContextMenu.MenuItems.Count)
					{
						do
						{
							// Adding a MenuItem to another menu removes it from its previous
							// parent, so taking index 0 each time empties the temporary menu and
							// ends the loop.
							pNewItem.MenuItems.Add(pItemContextMenu.MenuItems[0]);
						} while (0 < pItemContextMenu.MenuItems.Count);
					}
				}
				pContextMenu.MenuItems.Add(pNewItem);
				// Stores the generated id so that FindMenuItemById can map TrackPopupMenu's result
				// back to this item.
				pItem.SetMenuID(pNewItem.MenuItemID);
			}
			return pContextMenu;
		}
		else
		{
			return null;
		}
	}
	/// <summary>
	/// Delegate.Combine with a null field yields the added handler, and Delegate.Remove of the last
	/// handler leaves the field null again.
	/// </summary>
	public event PowerButtonEnum.ButtonToggledEventHandler ButtonToggled
	{
		add
		{
			_pdButtonToggled = (PowerButtonEnum.ButtonToggledEventHandler)Delegate.Combine(_pdButtonToggled, value);
		}
		remove
		{
			_pdButtonToggled = (PowerButtonEnum.ButtonToggledEventHandler)Delegate.Remove(_pdButtonToggled, value);
		}
	}
	public event PowerButtonEnum.WhileMouseDownEventHandler WhileMouseDown
	{
		add
		{
			_pdWhileMouseDown = (PowerButtonEnum.WhileMouseDownEventHandler)Delegate.Combine(_pdWhileMouseDown, value);
		}
		remove
		{
			_pdWhileMouseDown = (PowerButtonEnum.WhileMouseDownEventHandler)Delegate.Remove(_pdWhileMouseDown, value);
		}
	}
	public event PowerButtonEnum.MenuButtonPressedHandler MenuButtonPressed
	{
		add
		{
			_pdMenuButtonPressed = (PowerButtonEnum.MenuButtonPressedHandler)Delegate.Combine(_pdMenuButtonPressed, value);
		}
		remove
		{
			_pdMenuButtonPressed = (PowerButtonEnum.MenuButtonPressedHandler)Delegate.Remove(_pdMenuButtonPressed, value);
		}
	}
	public event PowerButtonEnum.MenuDroppedHandler MenuDropped
	{
		add
		{
			_pdMenuDropped = (PowerButtonEnum.MenuDroppedHandler)Delegate.Combine(_pdMenuDropped, value);
		}
		remove
		{
			_pdMenuDropped = (PowerButtonEnum.MenuDroppedHandler)Delegate.Remove(_pdMenuDropped, value);
		}
	}
	[Category("Border")]
	[Description("Returns/sets the PowerButton object border color")]
	public System.Drawing.Color BorderColor
	{
		// Acts only when the new color differs from the stored one, compared after reading the
		// stored uint back through Color.FromArgb.
		set
		{
			bool bBorderUpdate = false;
			uint xp;
			System.Drawing.Color fromColor = System.Drawing.Color.FromArgb((Int32)m_crBorderColor);
			System.Drawing.Color toColor = value;
			if (fromColor != toColor)
			{
				bBorderUpdate = true;
				// The XP border color of the current scheme decides whether the new color counts
				// as custom.
				xp = Module.GetXPBorderColor((Int32)m_nCurrentXPColorScheme);
				// BorderColorCustom ends up false only when the new color equals the scheme's XP
				// border color and, before the change, the style was XP with auto-detected scheme
				// and the old color also equalled it; in all other cases it ends up true.
				if ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.XPStyle) && (m_nXPColorScheme == PowerButtonEnum.asdXPColorScheme.AutoDetect) && (m_crBorderColor == xp))
				{
					bBorderUpdate = false;
				}
				// Packs the color as 0x00BBGGRR, dropping alpha.
				m_crBorderColor = ((uint)value.B << 8 | value.G) << 8 | value.R;
				m_bEnter = true;
				if (m_crBorderColor != xp)
				{
					bBorderUpdate = true;
				}
				if (m_bNoApply == false)
				{
					if (bBorderUpdate == true)
					{
						this.BorderColorCustom = true;
					}
					else
					{
						this.BorderColorCustom = false;
					}
				}
				// The skip switch covers only this one assignment.
				m_bNoApply = false;
				DrawTheButton();
			}
		}
	}
	[Category("Behavior")]
	[Description("Returns/sets a Boolean value that indicates whether the PowerButton object has a smooth 3D effect.")]
	[DefaultValue(typeof(bool), "false")]
	public bool CoolButton
	{
		get
		{
			return m_bCoolButton;
		}
		set
		{
			m_bCoolButton = value;
			// Redraws only for the Standard flat style, or System when SystemIsStandard reports
			// true; other styles keep the stored value without a repaint.
			if ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.Standard) || ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System) && (SystemIsStandard() == true)))
			{
				DrawTheButton();
			}
		}
	}
	[Category("Border")]
	[DefaultValue(1)]
	[Description("Returns/sets the raised effect height for the PowerButton object when its Appearance property is set to 'ThreeD' or 'ThreeDWithMoush'.")]
	public int Bevel
	{
		get
		{
			return m_nBevel;
		}
		set
		{
			// Negative values become 0; outside design mode the value is also capped by
			// GetBevelMaxSize, so 10 with a maximum of 4 stores 4.
			if (value < 0)
			{
				value = 0;
			}
			m_nBevel = value;
			if (DesignMode == false)
			{
				if (GetBevelMaxSize() < m_nBevel)
				{
					m_nBevel = GetBevelMaxSize();
				}
				else
				{
					m_nBevel = m_nBevel;
				}
			}
			if ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.Standard) || ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System) && (SystemIsStandard() == true)))
			{
				DrawTheButton();
			}
		}
	}
	[Category("Border")]
	[Description("Returns/sets the bevel upper shade color for the PowerButton object when its Appearance property is set to 'ThreeD' or 'ThreeDWithMoush'.")]
	public System.Drawing.Color BevelUpperShade
	{
		set
		{
			m_crBevelUpperShade = ((uint)value.B << 8 | value.G) << 8 | value.R;
			if ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.Standard) || ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System) && (SystemIsStandard() == true)))
			{
				DrawTheButton();
			}
		}
	}
	[Category("Border")]
	[Description("Returns/sets the bevel lower shade color for the PowerButton object when its Appearance property is set to 'ThreeD' or 'ThreeDWithMoush'.")]
	public System.Drawing.Color BevelLowerShade
	{
		set
		{
			m_crBevelLowerShade = ((uint)value.B << 8 | value.G) << 8 | value.R;
			if ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.Standard) || ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System) && (SystemIsStandard() == true)))
			{
				DrawTheButton();
			}
		}
	}
	[Category("Image")]
	[Description("Returns/sets the color that enables the blending of the embedded image background color with the PowerButton object background color to provide a smooth appearance.")]
	public System.Drawing.Color ImageTransparentColor
	{
		set
		{
			m_crImageTransparentColor = ((uint)value.B << 8 | value.G) << 8 | value.R;
			// Repaints only when an up image is set, as the color affects only image drawing.
			if (m_imgUpImage != null)
			{
				DrawTheButton();
			}
		}
	}
	[DefaultValue("")]
	[Category("Appearance")]
	[Description("Returns/sets the pop-up text that appears when the mouse pointer pauses over a PowerButton object.")]
	public string TooltipText
	{
		// Read-only accessor here.
		get
		{
			return m_strTooltipText;
		}
	}
}
}
