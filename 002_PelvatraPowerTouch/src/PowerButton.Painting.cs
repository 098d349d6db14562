using System;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace Pelvatra.PowerTouch
{
	/// <summary>
	/// The button's construction, painting and mouse handling: the face (plain, gradient or
	/// translucent, with rounded corners), image, text, border, menu triangle and focus border for
	/// the current state, the press, toggle and click, the repeat while held, and hyperlinks.
	/// </summary>
	public partial class PowerButton
	{
		public unsafe PowerButton()
		{
			SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor, true);
			// The button raises Click itself on release, so a press that opens the menu is no click.
			SetStyle(ControlStyles.StandardClick | ControlStyles.StandardDoubleClick, false);
			m_bActive = m_bShowFocusBorder = m_bShowDefaultBorder = m_bShowMenuButtonTriangle = true;
			m_bEnableMouseInProperties = m_bEnableDownProperties = m_bEnableDisabledProperties = true;
			m_nBevel = 1;
			m_bWin2k = 1;
			m_crBevelUpperShade = m_crImageTransparentColor = m_crDisabledImageTransparentColor = m_crDownImageTransparentColor = m_crMouseInImageTransparentColor = 0xFFFFFF;
			m_crBevelLowerShade = 0x808080;
			m_crBorderColor = m_crMouseInBorderColor = m_crDownBorderColor = 0x743C00;
			m_crMouseInBackColor = 12767700;
			m_crDownForeColor = 0xFFFFFF;
			m_crDownBackColor = 0xE5E5E5;
			m_crDisabledBackColor = 0xEAF4F5;
			m_crDisabledBorderColor = 0xC8D0D4;
			m_crDisabledForeColor = 0x99A8AC;
			m_crGradientColor1 = m_crMouseInGradientColor1 = m_crDownGradientColor1 = m_crDisabledGradientColor1 = 0xFFFFFF;
			m_crGradientColor2 = m_crMouseInGradientColor2 = m_crDownGradientColor2 = m_crDisabledGradientColor2 = 0xF9DED6;
			m_nBorderStyle = m_nMouseInBorderStyle = m_nDownBorderStyle = PowerButtonEnum.asdBorderStyle.Solid;
			m_nGradientStyle = m_nMouseInGradientStyle = m_nDownGradientStyle = m_nDisabledGradientStyle = PowerButtonEnum.asdGradientFillStyle.GradientStyleVertical;
			m_nMouseInImageStyle = m_nDownImageStyle = m_nDisabledImageStyle = PowerButtonEnum.asdImageStyle.asdImageStyle3D;
			m_nClickSound = PowerButtonEnum.asdClickSound.Sound1;
			m_nMouseInSound = PowerButtonEnum.asdClickSound.Sound2;
			m_nFlatStyle = PowerButtonEnum.asdFlatStyle.XPStyle;
			m_nXPColorScheme = PowerButtonEnum.asdXPColorScheme.AutoDetect;
			m_nTranslucentLevel = 120;
			m_nMenuButtonWidth = 17;
			m_crMenuBackColor = Color.FromArgb(246, 246, 246);
			m_crMenuForeColor = Color.FromArgb(0, 0, 0);
			m_crMenuSelectionBackColor = Color.FromArgb(255, 238, 194);
			m_crMenuSelectionForeColor = Color.FromArgb(255, 255, 255);
			m_crMenuSeparatorColor = Color.FromArgb(106, 140, 203);
			m_crMenuSidebarColor = Color.FromArgb(153, 187, 234);
			m_fntMenuFont = new Font("Microsoft Sans Serif", 8.25f);
			m_fntMouseInFont = new Font("Microsoft Sans Serif", 8.25f);
			m_fntDownFont = new Font("Microsoft Sans Serif", 8.25f);
			m_fntDisabledFont = new Font("Microsoft Sans Serif", 8.25f);
			m_nTextAlign = m_nImageAlign = m_nMouseInImageAlign = m_nDownImageAlign = m_nDisabledImageAlign = ContentAlignment.MiddleCenter;
			m_strTextMargins = Module.NewString("6;6;6;6");
			m_strImageMargins = Module.NewString("6;6;6;6");
			m_strCornerStyle = Module.NewString("0;0;0;0");
			m_strCornerRoundingLevel = Module.NewString("1;1;1;1");
			m_strHyperlinkAddress = Module.NewString("");
			m_strClickSoundFile = Module.NewString("");
			m_strMouseInSoundFile = Module.NewString("");
			m_strTooltipText = "";
			m_tooltip = new ToolTip();
			m_uiGracePeriod = 500;
			m_uiRepeatRate = 100;
			m_nImageIndex = -1;
			TabStop = true;
		}

		protected override unsafe void Dispose(bool disposing)
		{
			if (!m_bDisposed)
			{
				m_bDisposed = true;
				if (IsHandleCreated)
				{
					Module.KillTimer((HWND__*)Handle.ToInt32(), 3);
					Module.KillTimer((HWND__*)Handle.ToInt32(), 4);
				}
				if (disposing)
				{
					m_tooltip.Dispose();
				}
				foreach (ATL.CString* s in new[] { m_strTextMargins, m_strImageMargins, m_strCornerStyle, m_strCornerRoundingLevel, m_strHyperlinkAddress, m_strClickSoundFile, m_strMouseInSoundFile })
				{
					Module.FreeString(s);
				}
			}
			base.Dispose(disposing);
		}

		// A window message to this button's window procedure, as Windows would send it.
		internal void SendMessage(int msg, IntPtr wParam)
		{
			Message m = Message.Create(Handle, msg, wParam, IntPtr.Zero);
			WndProc(ref m);
		}

		// The context menu CreateContextMenu built for the items on show.
		internal ContextMenu ShownMenu
		{
			get
			{
				foreach (PowerButtonMenuItem item in MenuItems)
				{
					if (item.m_imiShown != null && item.m_imiShown.Parent is ContextMenu)
					{
						return (ContextMenu)item.m_imiShown.Parent;
					}
				}
				return null;
			}
		}

		private unsafe void SetCString(ATL.CString* str, string value)
		{
			if (value == null)
			{
				value = "";
			}
			fixed (char* p = value)
			{
				Module.SetString(str, (ushort*)p, value.Length);
			}
		}

		// The n-th of the values in "a;b;c;d" (0 when missing).
		private unsafe int ParseIndexData(ATL.CString* str, short sIndex)
		{
			string[] parts = new string(str->m_pszData).Split(';');
			int n;
			return (sIndex < parts.Length && int.TryParse(parts[sIndex], out n)) ? n : 0;
		}

		private int GetBevelMaxSize()
		{
			return Math.Max(0, Math.Min(Width, Height) / 4);
		}

		private PowerButtonEnum.asdFlatStyle GetSystemStyleValue()
		{
			return Application.RenderWithVisualStyles ? PowerButtonEnum.asdFlatStyle.XPStyle : PowerButtonEnum.asdFlatStyle.Standard;
		}

		private void DrawTheButton(bool bEraseBkgnd)
		{
			m_bEraseBkgnd |= bEraseBkgnd;
			if (IsHandleCreated && !m_bDisposed)
			{
				base.Invalidate();
			}
		}

		// The background comes from the parent: OnPaint fills it in before the face.
		private void DrawParentmemoryDC()
		{
			m_bEraseBkgnd = true;
		}

		// A translucent button shows what is behind it, so the parent paints that part again.
		private void ShowHide()
		{
			m_bMoveWindow = false;
			if (Parent != null)
			{
				Parent.Invalidate(Bounds, true);
			}
			DrawTheButton(true);
		}

		private void SetTransparentWindow(int nLevel)
		{
			if (nLevel != 0)
			{
				m_nTranslucentLevel = nLevel;
			}
			ShowHide();
		}

		private void SetControlRgn()
		{
			Region = IsRoundedStyleApplied() ? new Region(GetButtonShape(ClientRectangle)) : null;
		}

		protected override unsafe void OnPaint(PaintEventArgs e)
		{
			CDC cdc;
			cdc.m_hDC = Module.AddDC(e.Graphics);
			CRect rc = new CRect(ClientRectangle);
			DrawTheButton(&cdc, &rc, m_bEraseBkgnd);
			Module.RemoveDC(cdc.m_hDC);
			m_bEraseBkgnd = false;
			base.OnPaint(e);
		}

		// Each corner is rounded when its style is not 0, the more the higher its level.
		private unsafe GraphicsPath GetButtonShape(Rectangle r)
		{
			GraphicsPath path = new GraphicsPath();
			int[] radius = new int[4];
			for (short i = 0; i < 4; i++)
			{
				radius[i] = ParseIndexData(m_strCornerStyle, i) == 0 ? 0 : Math.Min(Math.Min(r.Width, r.Height) / 2, 3 + 3 * ParseIndexData(m_strCornerRoundingLevel, i));
			}
			if (radius[0] > 0) path.AddArc(r.Left, r.Top, radius[0] * 2, radius[0] * 2, 180, 90); else path.AddLine(r.Left, r.Top, r.Left, r.Top);
			if (radius[1] > 0) path.AddArc(r.Right - radius[1] * 2, r.Top, radius[1] * 2, radius[1] * 2, 270, 90); else path.AddLine(r.Right, r.Top, r.Right, r.Top);
			if (radius[2] > 0) path.AddArc(r.Right - radius[2] * 2, r.Bottom - radius[2] * 2, radius[2] * 2, radius[2] * 2, 0, 90); else path.AddLine(r.Right, r.Bottom, r.Right, r.Bottom);
			if (radius[3] > 0) path.AddArc(r.Left, r.Bottom - radius[3] * 2, radius[3] * 2, radius[3] * 2, 90, 90); else path.AddLine(r.Left, r.Bottom, r.Left, r.Bottom);
			path.CloseFigure();
			return path;
		}

		// With bParent the parent's colour (what shows round the corners); otherwise the face in
		// the state's back colour, see-through at TranslucentLevel for the translucent styles.
		private unsafe void FillTheBackground(CDC* pcdc, CRect Bounds, bool bParent)
		{
			Color color = bParent ? (Parent != null ? Parent.BackColor : SystemColors.Control) : Module.ColorOf(GetCurrentBackColor());
			if (!bParent && m_nTranslucentStyle != PowerButtonEnum.asdTranslucentStyle.NoTranslucent)
			{
				color = Color.FromArgb(Math.Max(0, Math.Min(255, m_nTranslucentLevel)), color);
			}
			using (var b = new SolidBrush(color))
			{
				Module.Graphics(pcdc).FillRectangle(b, Bounds.ToRectangle());
			}
		}

		// The split button with its menu open: the push part as at rest, the menu part pressed.
		private unsafe bool DrawMenuButtonGradient(CDC* pcdc, CRect Bounds)
		{
			Rectangle mb = new Rectangle(), rest = new Rectangle();
			GetMenuButtonBoundsEx(ref mb, ref rest);
			if (!DrawGradient(pcdc, new CRect(rest)))
			{
				FillTheBackground(pcdc, new CRect(rest), false);
			}
			if (m_bDownGradient && m_bEnableDownProperties)
			{
				Module.FillGradient(pcdc, new CRect(mb), (short)m_nDownGradientStyle, (short)m_nDownGradientStyleVariant, m_crDownGradientColor1, m_crDownGradientColor2, m_hDll, m_bWin2k, (short)asdGradientTypes.DownGradient, (short)m_nFlatStyle, false);
			}
			else
			{
				using (var b = new SolidBrush(Module.ColorOf(m_crDownBackColor)))
					Module.Graphics(pcdc).FillRectangle(b, mb);
			}
			return true;
		}

		private unsafe bool DrawGradientXPStylesOnXPAppearance(CDC* pcdc, CRect Bounds)
		{
			bool down = m_bMousePressed || m_bTogglePressed || (m_bMenuPressed && IsMenuStyleDropEnabled());
			uint c1 = down ? m_crDownGradientColor1 : m_bMouseIn ? m_crMouseInGradientColor1 : m_crGradientColor1;
			uint c2 = down ? m_crDownGradientColor2 : m_bMouseIn ? m_crMouseInGradientColor2 : m_crGradientColor2;
			Module.FillGradient(pcdc, Bounds, (short)m_nGradientStyle, (short)m_nGradientStyleVariant, c1, c2, m_hDll, m_bWin2k, (short)asdGradientTypes.Gradient, (short)m_nFlatStyle, false);
			return true;
		}

		private unsafe void DrawTheButton(CDC* pcdc, CRect* crcBounds, bool bEraseBkgnd)
		{
			Graphics g = Module.Graphics(pcdc);
			Rectangle r = crcBounds->ToRectangle();
			if (r.Width <= 1 || r.Height <= 1)
			{
				return;
			}
			FillTheBackground(pcdc, *crcBounds, true);
			g.SmoothingMode = SmoothingMode.AntiAlias;
			Rectangle edge = new Rectangle(r.X, r.Y, r.Width - 1, r.Height - 1);
			using (GraphicsPath shape = GetButtonShape(edge))
			{
				bool down = m_bMousePressed || m_bTogglePressed || (m_bMenuPressed && IsMenuStyleDropEnabled());
				if (!IsButtonTransparent())
				{
					g.SetClip(shape);
					if (!GradientBackground(pcdc, *crcBounds))
					{
						FillTheBackground(pcdc, *crcBounds, false);
					}
					g.ResetClip();
				}
				DrawButtonImage(pcdc, r, down);
				DrawButtonText(g, r, down);
				DrawButtonBorder(g, shape, edge, down);
			}
			if (m_bMenu && m_bShowMenuButtonTriangle)
			{
				Rectangle mb = new Rectangle(), rest = new Rectangle();
				GetMenuButtonBoundsEx(ref mb, ref rest);
				Color tc = Module.ColorOf(m_crMenuButtonTriangleColor);
				if (IsMenuStyleBushDropEnabled())
				{
					int x = m_nMenuButtonAlignment == PowerButtonEnum.asdMenuAlignment.RightAligned ? mb.Left : mb.Right - 1;
					using (var p = new Pen(ControlPaint.Dark(Module.ColorOf(GetCurrentBackColor()))))
						g.DrawLine(p, x, mb.Top + 3, x, mb.Bottom - 4);
				}
				int cx = mb.Left + mb.Width / 2, cy = mb.Top + mb.Height / 2;
				using (var b = new SolidBrush(tc))
					g.FillPolygon(b, new[] { new Point(cx - 4, cy - 2), new Point(cx + 4, cy - 2), new Point(cx, cy + 2) });
			}
			if (m_bDefault && m_bShowDefaultBorder)
			{
				g.DrawRectangle(Pens.Black, edge);
			}
			if (Focused && m_bActive)
			{
				DrawFocusBorder(pcdc, 1);
			}
		}

		private unsafe void DrawFocusBorder(CDC* pcdc, int nShow)
		{
			if (nShow != 0 && m_bShowFocusBorder)
			{
				Rectangle r = ClientRectangle;
				r.Inflate(-4, -4);
				ControlPaint.DrawFocusRectangle(Module.Graphics(pcdc), r);
			}
		}

		private unsafe void DrawButtonImage(CDC* pcdc, Rectangle r, bool down)
		{
			Image img = GetActiveUpImage();
			ContentAlignment align = m_nImageAlign;
			uint trans = m_crImageTransparentColor;
			PowerButtonEnum.asdImageEffect effect = PowerButtonEnum.asdImageEffect.NoEffect;
			if (!Enabled)
			{
				if (m_imgDisabledImage != null) { img = m_imgDisabledImage; align = m_nDisabledImageAlign; trans = m_crDisabledImageTransparentColor; }
			}
			else if (down)
			{
				if (m_imgDownImage != null) { img = m_imgDownImage; align = m_nDownImageAlign; trans = m_crDownImageTransparentColor; }
				effect = m_nImageEffectWhenMouseDown;
			}
			else if (m_bMouseIn)
			{
				if (m_imgMouseInImage != null) { img = m_imgMouseInImage; align = m_nMouseInImageAlign; trans = m_crMouseInImageTransparentColor; }
				effect = m_nImageEffectWhenMouseOver;
			}
			if (img == null)
			{
				return;
			}
			Rectangle area = Deflate(r, m_strImageMargins);
			Size size = m_nImageStyle == PowerButtonEnum.asdImageStyle.Stretched ? area.Size : img.Size;
			CRect bounds = new CRect(Align(area, size, align));
			// The image is laid on its transparent colour, which is kept out when drawn.
			using (Bitmap face = new Bitmap(size.Width, size.Height))
			{
				using (Graphics fg = Graphics.FromImage(face))
				{
					fg.Clear(Module.ColorOf(trans));
					fg.DrawImage(img, 0, 0, size.Width, size.Height);
				}
				Bitmap drawn = face;
				if (effect == PowerButtonEnum.asdImageEffect.Lighter || effect == PowerButtonEnum.asdImageEffect.Darker)
				{
					HBITMAP__* h = Module.AddBitmap(face);
					HBITMAP__* changed = CreateDarkerOrLighterBitmap(h, (uint)size.Width, (uint)size.Height, trans, effect == PowerButtonEnum.asdImageEffect.Darker);
					Module.TakeBitmap(h);
					drawn = Module.TakeBitmap(changed);
				}
				drawn.MakeTransparent(Module.ColorOf(trans));
				int shift = effect != PowerButtonEnum.asdImageEffect.Popup ? 0 : down ? 1 : -1;
				if (!Enabled && m_imgDisabledImage == null)
				{
					ControlPaint.DrawImageDisabled(Module.Graphics(pcdc), drawn, bounds.left, bounds.top, Color.Empty);
				}
				else
				{
					DrawImage(pcdc, drawn, &bounds, shift);
				}
				if (drawn != face)
				{
					drawn.Dispose();
				}
			}
		}

		private unsafe void DrawImage(CDC* pcdc, Image imgImage, CRect* crcBounds, int nShift)
		{
			Rectangle r = crcBounds->ToRectangle();
			r.Offset(nShift, nShift);
			Module.Graphics(pcdc).DrawImage(imgImage, r);
		}

		private unsafe void DrawButtonText(Graphics g, Rectangle r, bool down)
		{
			string text = (m_bHyperlink && m_bShowHyperlink) ? HyperlinkAddress : Text;
			if (string.IsNullOrEmpty(text))
			{
				return;
			}
			Font font = Font;
			Color color = ForeColor;
			if (!Enabled)
			{
				if (m_bEnableDisabledProperties) { font = m_fntDisabledFont ?? font; color = Module.ColorOf(m_crDisabledForeColor); }
				else color = SystemColors.GrayText;
			}
			else if (down && m_bEnableDownProperties)
			{
				font = m_fntDownFont ?? font;
				color = Module.ColorOf(m_crDownForeColor);
			}
			else if (m_bMouseIn && m_bEnableMouseInProperties)
			{
				font = m_fntMouseInFont ?? font;
				color = Module.ColorOf(m_crMouseInForeColor);
			}
			Rectangle area = Deflate(r, m_strTextMargins);
			if (m_bMenu && m_bShowMenuButtonTriangle)
			{
				Rectangle mb = new Rectangle(), rest = new Rectangle();
				GetMenuButtonBoundsEx(ref mb, ref rest);
				area = Rectangle.Intersect(area, rest);
			}
			int right = 0, bottom = 0;
			CheckAlignmentSpecialCases(&right, &bottom);
			area.Offset(right, bottom);
			if (down && m_nFlatStyle == PowerButtonEnum.asdFlatStyle.Standard)
			{
				area.Offset(1, 1);
			}
			string align = m_nTextAlign.ToString();
			TextFormatFlags flags = (m_bTextWrap ? TextFormatFlags.WordBreak : TextFormatFlags.SingleLine)
				| (align.EndsWith("Left") ? TextFormatFlags.Left : align.EndsWith("Right") ? TextFormatFlags.Right : TextFormatFlags.HorizontalCenter)
				| (align.StartsWith("Top") ? TextFormatFlags.Top : align.StartsWith("Bottom") ? TextFormatFlags.Bottom : TextFormatFlags.VerticalCenter);
			if (m_bHyperlink && m_bShowHyperlink)
			{
				font = new Font(font, font.Style | FontStyle.Underline);
			}
			TextRenderer.DrawText(g, text, font, area, color, flags);
		}

		private void DrawButtonBorder(Graphics g, GraphicsPath shape, Rectangle edge, bool down)
		{
			PowerButtonEnum.asdBorderStyle style = GetBorderStyle();
			bool standard = m_nFlatStyle == PowerButtonEnum.asdFlatStyle.Standard || (m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System && SystemIsStandard());
			if ((standard || IsPopupApplicable()) && !IsRoundedStyleApplied())
			{
				// The raised edge, Bevel pixels wide, sunk while pressed.
				Color upper = Module.ColorOf(m_crBevelUpperShade), lower = Module.ColorOf(m_crBevelLowerShade);
				if (m_bCoolButton)
				{
					upper = ControlPaint.Light(BackColor);
					lower = ControlPaint.Dark(BackColor);
				}
				using (Pen pu = new Pen(down ? lower : upper), pl = new Pen(down ? upper : lower))
				{
					for (int i = 0; i < m_nBevel; i++)
					{
						g.DrawLine(pu, edge.Left + i, edge.Top + i, edge.Right - i, edge.Top + i);
						g.DrawLine(pu, edge.Left + i, edge.Top + i, edge.Left + i, edge.Bottom - i);
						g.DrawLine(pl, edge.Right - i, edge.Top + i, edge.Right - i, edge.Bottom - i);
						g.DrawLine(pl, edge.Left + i, edge.Bottom - i, edge.Right - i, edge.Bottom - i);
					}
				}
			}
			if (style == PowerButtonEnum.asdBorderStyle.None)
			{
				return;
			}
			Color color = Module.ColorOf(GetButtonBorderColor());
			if ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.XPStyle || IsXPPopupApplicable()) && !IsXPBorderColorCustom())
			{
				color = Module.ColorOf(Module.GetXPBorderColor((int)GetXPColorScheme()));
			}
			using (Pen p = new Pen(color))
			{
				p.DashStyle = style == PowerButtonEnum.asdBorderStyle.Dots ? DashStyle.Dot : style == PowerButtonEnum.asdBorderStyle.Dashes ? DashStyle.Dash : DashStyle.Solid;
				g.DrawPath(p, shape);
				if (style == PowerButtonEnum.asdBorderStyle.DoubleLine)
				{
					Rectangle inner = Rectangle.Inflate(edge, -2, -2);
					using (GraphicsPath path = GetButtonShape(inner))
						g.DrawPath(p, path);
				}
			}
		}

		// The rectangle less the margins "left;top;right;bottom".
		private unsafe Rectangle Deflate(Rectangle r, ATL.CString* margins)
		{
			return Rectangle.FromLTRB(r.Left + ParseIndexData(margins, 0), r.Top + ParseIndexData(margins, 1), r.Right - ParseIndexData(margins, 2), r.Bottom - ParseIndexData(margins, 3));
		}

		private static Rectangle Align(Rectangle area, Size size, ContentAlignment align)
		{
			string a = align.ToString();
			int x = a.EndsWith("Left") ? area.Left : a.EndsWith("Right") ? area.Right - size.Width : area.Left + (area.Width - size.Width) / 2;
			int y = a.StartsWith("Top") ? area.Top : a.StartsWith("Bottom") ? area.Bottom - size.Height : area.Top + (area.Height - size.Height) / 2;
			return new Rectangle(x, y, size.Width, size.Height);
		}

		private unsafe void PlayClickSound()
		{
			if (m_nClickSound != PowerButtonEnum.asdClickSound.NoSound)
			{
				Module.PlaySoundW((ushort*)(ushort)(100 + (int)m_nClickSound), Module.g_hInstance, 0x00040005);
			}
		}

		// A press on the menu part (all of it, outside the split style) drops the menu; elsewhere
		// the button goes down and, while held, WhileMouseDown repeats.
		private unsafe void OnLButtonDown(uint nFlags, Point pt)
		{
			Focus();
			if (m_bMenu && m_miMenuItems != null && m_miMenuItems.Count > 0)
			{
				Rectangle mb = new Rectangle(), rest = new Rectangle();
				GetMenuButtonBoundsEx(ref mb, ref rest);
				if (!IsMenuStyleBushDropEnabled() || mb.Contains(pt))
				{
					TrackPelvatraPopupMenu();
					return;
				}
			}
			m_bMouseButtonDown = true;
			m_bMousePressed = true;
			m_bMouseIn = true;
			Module.SetCapture(Handle.ToInt32());
			DrawTheButton();
			if (_pdWhileMouseDown != null)
			{
				m_uiTimeElapsed = 0;
				Module.SetTimer((HWND__*)Handle.ToInt32(), 3, m_uiRepeatRate);
			}
		}

		// The second press of a double click: OnMouseDown raises its Click.
		private void OnLButtonDblClk(uint nFlags, Point pt)
		{
			if (m_bMenu)
			{
				OnLButtonDown(nFlags, pt);
				return;
			}
			if (m_bToggleButton)
			{
				m_bTogglePressed = !m_bTogglePressed;
				DrawTheButton();
				raise_ButtonToggled(this, m_bTogglePressed);
			}
			PlayClickSound();
		}

		// Released over the button it is a click: a toggle button changes state first.
		private unsafe void OnLButtonUp(uint nFlags, Point pt)
		{
			Module.KillTimer((HWND__*)Handle.ToInt32(), 3);
			bool click = m_bMouseButtonDown && ClientRectangle.Contains(pt);
			m_bMouseButtonDown = false;
			m_bMousePressed = false;
			if (Module.GetCapture() == (HWND__*)Handle.ToInt32())
			{
				Module.ReleaseCapture();
			}
			if (click && m_bToggleButton)
			{
				m_bTogglePressed = !m_bTogglePressed;
			}
			DrawTheButton();
			if (!click)
			{
				return;
			}
			if (m_bToggleButton)
			{
				raise_ButtonToggled(this, m_bTogglePressed);
				if (m_bDisposed)
				{
					return;
				}
			}
			PlayClickSound();
			m_bMouseClickType = true;
			OnClick(EventArgs.Empty);
			if (!m_bDisposed)
			{
				CheckHyperlink(pt);
			}
		}

		private void CheckHyperlink(Point p)
		{
			if (m_bHyperlink && HyperlinkAddress.Length > 0)
			{
				m_bVisited = true;
				OpenAddress(HyperlinkAddress);
			}
		}

		private void PerformMenuItemHyperlink(PowerButtonMenuItem pItem)
		{
			if (pItem.Hyperlink && !string.IsNullOrEmpty(pItem.HyperlinkAddress))
			{
				OpenAddress(pItem.HyperlinkAddress);
			}
		}

		// As the shell opens an address; one that cannot be opened is left, as the shell leaves it.
		private static void OpenAddress(string address)
		{
			try
			{
				Process.Start(address);
			}
			catch (System.ComponentModel.Win32Exception)
			{
			}
		}

		private void SetHyperlinkCursor(Point p)
		{
			Cursor = (m_bHyperlink && m_bActive && ClientRectangle.Contains(p)) ? Cursors.Hand : Cursors.Default;
		}
	}
}
