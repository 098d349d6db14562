/*
 * Handles PowerButton's window messages and WinForms events. Mouse, keyboard, focus, menu and
 * timer input changes a set of shared flags (hover, pressed, toggled, space pressed, menu shown),
 * and the button is then redrawn through DrawTheButton. The border-colour and gradient helpers
 * near the end read those same flags, so handlers set the flags before they draw. After raising a
 * base or custom event, most handlers check m_bDisposed and stop, because a subscriber may have
 * disposed the control. The drop-down and context-menu paths share m_bMenuPressed, m_bMenuShown,
 * m_bMenuJustClosed and m_bIsRightButtonPressed, so OnMenuEnter, OnMenuExit, OnMouseLeave and
 * ShowContextMenu have to keep those flags consistent.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Pelvatra.PowerTouch
{
    public partial class PowerButton : Control, IButtonControl
    {
        /// <summary>
        /// Intercepts some messages before WinForms sees them. Most cases do their own work and
        /// then fall through to base.WndProc. Two cases return early, so base processing is skipped
        /// for those messages.
        /// </summary>
        protected override void WndProc(ref System.Windows.Forms.Message msg)
        {
            switch (msg.Msg)
            {
                // With the System flat style, the window region is set again and the button is
                // redrawn before the base handler runs for this message.
                case 0x85:
                    if (m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System)
                    {
                        this.SetControlRgn();
                        this.DrawTheButton();
                    }
                    break;
                // This message reaches base processing only while the button is active. When it is
                // inactive, the message is swallowed by the return.
                case 0x102:
                    {
                        int k = msg.WParam.ToInt32();
                        if (m_bActive)
                        {
                            break;
                        }
                        return;
                    }
                // Entering and leaving a menu loop sets the menu flags used in drawing; see
                // OnMenuEnter and OnMenuExit.
                case 0x211:
                    this.OnMenuEnter();
                    break;

                case 0x212:
                    this.OnMenuExit();
                    break;

                // Timer ticks go to OnTimer, which tells the one-shot show/hide timer from the
                // auto-repeat timer by the id in WParam.
                case 0x113:
                    this.OnTimer(ref msg);
                    break;

                // This message returns without calling base.WndProc, so the base control never
                // processes it.
                case 3:
                    return;

                case 0x117:
                    this.OnMenuInit(ref msg);
                    break;
            }
            base.WndProc(ref msg);
        }

        /// <summary>
        /// Runs only for translucent styles 1 and 2, the same range that CreateParams checks. It
        /// sets m_bMoveWindow and then calls ShowHide and redraws, so the see-through background
        /// follows the new position.
        /// </summary>
        protected override void OnMove(EventArgs e)
        {
            base.OnMove(e);
            if (!m_bDisposed)
            {
                // The style is cast to a byte, so the test 0 < num <= 2 selects exactly styles 1
                // and 2.
                byte num = (byte) m_nTranslucentStyle;
                if ((num > 0) && (num <= 2))
                {
                    m_bMoveWindow = true;
                    this.ShowHide();
                    this.DrawTheButton();
                }
            }
        }

        protected override void OnFontChanged(EventArgs e)
        {
            this.DrawTheButton();
            base.OnFontChanged(e);
        }


        protected override void OnTextChanged(EventArgs e)
        {
            this.DrawTheButton();
            base.OnTextChanged(e);
        }

        protected override void OnParentBackColorChanged(EventArgs e)
        {
            base.OnParentBackColorChanged(e);
            this.DrawTheButton();
        }

        /// <summary>
        /// When the button is not transparent, the parent's background image does not show through,
        /// so no redraw is done.
        /// </summary>
        protected override void OnParentBackgroundImageChanged(EventArgs e)
        {
            if (this.IsButtonTransparent())
            {
                this.DrawTheButton();
            }
        }

        /// <summary>
        /// The base background painting is replaced; the background comes from DrawParentmemoryDC
        /// instead.
        /// </summary>
        protected override void OnPaintBackground(PaintEventArgs e)
        {
            this.DrawParentmemoryDC();
        }

        /// <summary>
        /// When charCode matches the mnemonic in Text, the button is clicked through NonMouseClick
        /// and true is returned, so the key is consumed. Otherwise false lets other controls try
        /// it.
        /// </summary>
        protected override bool ProcessMnemonic(char charCode)
        {
            if (Control.IsMnemonic(charCode, Text))
            {
                this.Invalidate();
                this.NonMouseClick(null);
                return true;
            }
            return false;
        }

        protected override Size DefaultSize
        {
            get
            {
                // The default size is 87 by 25 pixels.
                return new Size(0x57, 0x19);
            }
        }

        /// <summary>
        /// Mouse-down is ignored while the button is inactive. A left press routes to OnLButtonDown
        /// for one click and OnLButtonDblClk for two, then raises base MouseDown, and on a double
        /// click also raises Click.
        /// </summary>
        protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
        {
            if (m_bActive)
            {
                if (e.Button == MouseButtons.Left)
                {
                    if (e.Clicks == 1)
                    {
                        this.OnLButtonDown(0, new Point(e.X, e.Y));
                    }
                    else if (e.Clicks == 2)
                    {
                        this.OnLButtonDblClk(0, new Point(e.X, e.Y));
                    }
                    // Each call above can run user code that disposes the control, so handling
                    // stops there. In that case the mouse-button fields set at the end are not
                    // updated.
                    if (m_bDisposed)
                    {
                        return;
                    }
                    base.OnMouseDown(e);
                    if (m_bDisposed)
                    {
                        return;
                    }
                    if (e.Clicks == 2)
                    {
                        this.OnClick(null);
                    }
                    if (m_bDisposed)
                    {
                        return;
                    }
                }
                else if (e.Button == MouseButtons.Right)
                {
                    this.OnRButtonDown(e);
                }
                else if (e.Button == MouseButtons.Middle)
                {
                    // A middle press captures the mouse, so the matching release arrives here even
                    // if the pointer leaves the button.
                    IntPtr handle = this.Handle;
                    Module.SetCapture(handle.ToInt32());
                    base.OnMouseDown(e);
                    if (m_bDisposed)
                    {
                        return;
                    }
                }
                // The pressed button is recorded last, and only on paths that have not returned
                // because of disposal.
                this.m_bMouseClickType = true;
                this.m_mbMousePressedButton = e.Button;
            }
        }

        /// <summary>
        /// After disposal only the base event is raised. A left release is ignored unless a press
        /// started on the button or it is a menu button, and it is always ignored while inactive.
        /// </summary>
        protected override void OnMouseUp(MouseEventArgs e)
        {
            if (m_bDisposed)
            {
                base.OnMouseUp(e);
                return;
            }
            if ((e.Button == MouseButtons.Left) && ((!m_bMenu && !m_bMouseButtonDown) || !m_bActive))
            {
                return;
            }
            Rectangle MenuButtonBounds = new Rectangle();
            Rectangle MenuButtonSize = new Rectangle();
            this.GetMenuButtonBoundsEx(ref MenuButtonBounds, ref MenuButtonSize);
            Point pt = new Point(e.X, e.Y);
            // For a menu button, the release is left to the menu code unless the style is
            // DropdownList and the pointer is outside the menu-button part. So only the main face
            // of a DropdownList completes a click here.
            if (m_bMenu && ((m_nMenuButtonStyle != PowerButtonEnum.asdMenuButtonStyle.DropdownList) || MenuButtonBounds.Contains(pt)))
            {
                return;
            }
            if (e.Button == MouseButtons.Left)
            {
                // The click count from the event is passed to OnLButtonUp, which completes the
                // click; the base MouseUp is raised after it.
                OnLButtonUp((uint) e.Clicks, pt);
                base.OnMouseUp(e);
                return;
            }
            if ((e.Button == MouseButtons.Middle) || (e.Button == MouseButtons.Right))
            {
                // Capture is released only when key code 1 is not held. GetKeyState is negative
                // while a key is down, so a capture still needed by another held button is kept.
                if ((Module.GetKeyState(1) < 0) == false)
                {
                    Module.ReleaseCapture();
                }
                base.OnMouseUp(e);
            }
        }

        /// <summary>
        /// A device context is taken with GetDC to draw the focus border directly, and it is
        /// released at the end. Any early return between those two calls would leak the DC.
        /// </summary>
        protected override unsafe void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            if (m_bDisposed)
            {
                return;
            }
            this.Invalidate();
            IntPtr handle = this.Handle;
            CWnd* control = Module.CWndFromHandle(handle.ToInt32());
            CDC* cdc = Module.CdcFromHandle(Module.GetDC(control->m_hWnd));
            // The XP-like looks (XPStyle, an applicable XP popup, or System on a non-standard
            // system) are redrawn here. A transparent button is not, because its face depends on
            // the parent's background.
            if (((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.XPStyle) || (this.IsXPPopupApplicable() == true)) || ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System) && (SystemIsStandard() == false)))
            {
                if (m_bActive && this.IsButtonTransparent() == false)
                {
                    this.DrawTheButton();
                }
            }
            if (m_bActive == true)
            {
                // The second argument 1 draws the focus border; OnLostFocus passes 0 to remove it.
                this.DrawFocusBorder(cdc, 1);
            }
            Module.ReleaseDC(control->m_hWnd, cdc->m_hDC);
        }

        /// <summary>
        /// Clears every pressed state so the button cannot stay drawn as pressed after focus moves
        /// away. Then it removes the focus border, redraws, and raises the base event last.
        /// </summary>
        protected override unsafe void OnLostFocus(EventArgs e)
        {
            this.Invalidate();
            IntPtr handle = this.Handle;
            CWnd* control = Module.CWndFromHandle(handle.ToInt32());
            this.m_bMenuPressed = false;
            this.m_bSpacePressed = false;
            // A non-menu button gives up the capture only when this window holds it. For menu
            // buttons the capture is left untouched.
            if (!m_bMenu)
            {
                IntPtr cptHwnd = this.Handle;
                if (Module.GetCapture() == (HWND__*)(uint)cptHwnd.ToInt32())
                {
                    Module.ReleaseCapture();
                }
            }
            this.m_bMousePressed = false;
            this.m_bMouseButtonDown = false;
            CDC* cdc = Module.CdcFromHandle(Module.GetDC(control->m_hWnd));
            this.DrawFocusBorder(cdc, 0);
            this.DrawTheButton();
            Module.ReleaseDC(control->m_hWnd, cdc->m_hDC);
            base.OnLostFocus(e);
        }

        /// <summary>
        /// When key code 1 is not down on entry, any pressed flags left over from an earlier press
        /// are stale, so they are cleared. This keeps a released button from being drawn pressed.
        /// </summary>
        protected override void OnMouseEnter(EventArgs e)
        {
            if (Module.GetKeyState(1) >= 0)
            {
                this.m_bMousePressed = false;
                this.m_bMouseButtonDown = false;
            }
            this.m_bIsleftAfterEnter = true;
            this.Invalidate();
            // Entering again ends the just-closed period set by OnMenuExit.
            this.m_bMenuJustClosed = false;
        }

        /// <summary>
        /// While the space bar holds the button pressed, leaving is ignored so the keyboard press
        /// keeps its look. The pointer position is read from the cursor because the event carries
        /// no coordinates.
        /// </summary>
        protected override void OnMouseLeave(EventArgs e)
        {
            if (!this.m_bSpacePressed)
            {
                this.Invalidate();
                Rectangle ClientRect = ClientRectangle;
                Rectangle MenuButtonBounds = new Rectangle();
                Rectangle MenuButtonSize = new Rectangle();
                this.GetMenuButtonBoundsEx(ref MenuButtonBounds, ref MenuButtonSize);
                Cursor CurThread = Cursor;
                Point CurCoords = Cursor.Position;
                Point LastPosition = this.PointToClient(CurCoords);
                Point pt = LastPosition;
                // Right after a menu closes, the leave event is consumed once. The hot state is
                // kept if the pointer is still in the client area (drop style) or in the
                // menu-button part (bush-drop style).
                if (this.m_bMenuJustClosed)
                {
                    this.m_bMenuJustClosed = false;
                    if (((m_bMenu && this.IsMenuStyleDropEnabled()) && ClientRect.Contains(pt)) || ((m_bMenu && this.IsMenuStyleBushDropEnabled()) && MenuButtonBounds.Contains(pt)))
                    {
                        this.m_bMouseIn = true;
                        this.DrawTheButton();
                    }
                }
                else
                {
                    // While the button's own menu is shown, m_bMouseIn follows whether the pointer
                    // is in the client area. In every other case leaving clears it.
                    if (this.m_bMenu && this.m_bMenuShown)
                    {
                        if (ClientRect.Contains(pt))
                        {
                            this.m_bMouseIn = true;
                        }
                        else
                        {
                            this.m_bMouseIn = false;
                        }
                    }
                    else
                    {
                        this.m_bMouseIn = false;
                    }
                    base.OnMouseLeave(e);
                    if (m_bDisposed)
                    {
                        return;
                    }
                    // m_bIsleftAfterEnter is cleared only when the pointer is really outside and
                    // no auto-drop first-level menu is open.
                    if ((!m_bMenu || !MenuAutoDrop) || !this.IsFirstLevelMenuVisible())
                    {
                        if (!ClientRect.Contains(pt))
                        {
                            if (m_bDisposed)
                            {
                                return;
                            }
                            this.m_bIsleftAfterEnter = false;
                        }
                    }
                    this.DrawTheButton();
                }
            }
        }

        /// <summary>
        /// Tracks three transitions and ignores moves while space is pressed. Dragging out with the
        /// button down unpresses it and raises MouseLeave. Dragging back in presses it again and
        /// raises MouseEnter. Plain hover entry raises MouseEnter and plays the sound.
        /// </summary>
        protected override unsafe void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
        {
            if (!this.m_bSpacePressed)
            {
                IntPtr tipHwnd;
                IntPtr handle = this.Handle;
                CWnd* tip = Module.CWndFromHandle(handle.ToInt32());
                Rectangle ClientRect = ClientRectangle;
                Point point = new Point(e.X, e.Y);
                bool MouseIn = false;

                if (ClientRect.Contains(point))
                {
                    MouseIn = true;
                }
                if ((m_bActive && (MouseIn == false)) && (this.m_bMouseButtonDown && this.m_bMouseIn))
                {
                    this.m_bMouseIn = false;
                    this.m_bMousePressed = false;
                    this.DrawTheButton();
                    // Whether this window holds the capture is noted before raising MouseLeave. If
                    // it did, the capture is taken back afterwards, because a handler may have
                    // changed it and the drag still has to deliver the button-up here.
                    bool bCaptureChanged = false;
                    tipHwnd = this.Handle;
                    if (Module.GetCapture() == (HWND__*)(uint)tipHwnd.ToInt32())
                    {
                        bCaptureChanged = true;
                    }
                    base.OnMouseLeave(null);
                    if (m_bDisposed)
                    {
                        base.OnMouseMove(e);
                        return;
                    }
                    if (bCaptureChanged)
                    {
                        Module.CWndFromHandle(Module.SetCapture(tip->m_hWnd));
                    }
                }
                else if ((((m_bActive && this.m_bMouseButtonDown) && MouseIn) && !this.m_bMouseIn))
                {
                    this.m_bMouseIn = true;
                    this.m_bMousePressed = true;
                    this.PlayMouseInSound();
                    this.DrawTheButton();
                    bool flag2 = false;
                    IntPtr hWnd = this.Handle;
                    if (Module.GetCapture() == (HWND__*)(uint)hWnd.ToInt32())
                    {
                        flag2 = true;
                    }
                    base.OnMouseEnter(null);
                    if (m_bDisposed)
                    {
                        base.OnMouseMove(e);
                        return;
                    }
                    if (flag2)
                    {
                        Module.CWndFromHandle(Module.SetCapture(tip->m_hWnd));
                    }
                }
                else if ((((m_bActive && !this.m_bMouseIn) && (!this.m_bMouseButtonDown && m_bIsMouseInSoundApplicable)) && MouseIn))
                {
                    this.m_bMouseIn = true;
                    this.PlayMouseInSound();
                    this.DrawTheButton();
                    base.OnMouseEnter(null);
                    if (m_bDisposed)
                    {
                        base.OnMouseMove(e);
                        return;
                    }
                }

                // The flag is set again after every move, so the silence after a menu closes lasts
                // for only one move.
                m_bIsMouseInSoundApplicable = true;
                Point ScreenPosition = new Point(e.X, e.Y);
                // The client coordinates of this event are passed on.
                this.SetHyperlinkCursor(ScreenPosition);
                base.OnMouseMove(e);
            }
        }

        /// <summary>
        /// Key presses reach subscribers only while the button is active.
        /// </summary>
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            if (m_bActive)
            {
                base.OnKeyPress(e);
            }
        }

        /// <summary>
        /// Releasing space completes a keyboard click, except on a menu button with a drop style
        /// enabled. The press flags are reset, and hover is cleared if the cursor is outside.
        /// </summary>
        protected override void OnKeyUp(System.Windows.Forms.KeyEventArgs e)
        {
            if (m_bActive)
            {
                base.OnKeyUp(e);
                if (!m_bDisposed && (e.KeyCode == Keys.Space))
                {
                    if (!m_bMenu || !this.IsMenuStyleDropEnabled())
                    {
                        this.Invalidate();
                        this.m_bSpacePressed = false;
                        this.m_bMousePressed = false;
                        this.m_bMouseButtonDown = false;
                        Rectangle ClientRect = ClientRectangle;
                        Cursor CurThread = Cursor;
                        Point CurCoords = Cursor.Position;
                        Point LastPosition = this.PointToClient(CurCoords);
                        Point pt = LastPosition;
                        if (!ClientRect.Contains(pt))
                        {
                            this.m_bMouseIn = false;
                        }
                        // A toggle button flips its state before the redraw and before
                        // ButtonToggled is raised, so handlers see the new state.
                        if (m_bToggleButton)
                        {
                            this.m_bTogglePressed = m_bTogglePressed == false;
                        }
                        this.DrawTheButton(true);
                        if (m_bToggleButton)
                        {
                            this.raise_ButtonToggled(this, m_bTogglePressed);
                        }
                        // A ButtonToggled handler may dispose the control, so the click and the
                        // capture release happen only if it is still alive.
                        if (!m_bDisposed)
                        {
                            this.NonMouseClick(null);
                            Module.ReleaseCapture();
                        }
                    }
                }
            }
        }

        protected override void OnHandleDestroyed(EventArgs e)
        {
            base.OnHandleDestroyed(e);
        }


        /// <summary>
        /// Back colour changes are redrawn only when neither XPStyle nor an XP popup applies.
        /// </summary>
        protected override void OnBackColorChanged(EventArgs e)
        {
            if ((m_nFlatStyle != PowerButtonEnum.asdFlatStyle.XPStyle) && (this.IsXPPopupApplicable() == false))
            {
                this.DrawTheButton();
            }
            base.OnBackColorChanged(e);
        }

        /// <summary>
        /// An inactive button outside design mode is left out of the tab order and its native
        /// window is disabled through EnableWindow, even though Enabled is true. An active button
        /// is enabled and made a tab stop. It is redrawn in every case.
        /// </summary>
        protected override void OnEnabledChanged(EventArgs e)
        {
            base.OnEnabledChanged(e);
            if (this.Enabled)
            {
                if ((!m_bActive && (!DesignMode)))
                {
                    TabStop = false;
                    IntPtr cptHwnd = this.Handle;
                    Module.EnableWindow(cptHwnd.ToInt32(), 0);
                }
                else
                {
                    TabStop = true;

                    IntPtr hWnd = this.Handle;
                    Module.EnableWindow(hWnd.ToInt32(), 1);
                }
            }
            this.DrawTheButton();
        }

        protected override void OnParentForeColorChanged(EventArgs e)
        {
            base.OnParentForeColorChanged(e);
            this.DrawTheButton();
        }

        protected override void OnParentFontChanged(EventArgs e)
        {
            base.OnParentFontChanged(e);
            this.DrawTheButton();
        }

        protected override bool ProcessCmdKey(ref System.Windows.Forms.Message msg, Keys keyData)
        {
            // Enter opens the drop-down menu only when the button is active, enabled, visible and
            // has at least one item. Otherwise the base handling lets the form handle Enter, for
            // example as the AcceptButton.
            if ((m_bMenu && (m_miMenuItems != null)) && ((m_miMenuItems.Count > 0) && ((m_nMenuButtonStyle == PowerButtonEnum.asdMenuButtonStyle.DropdownMenu) && ((m_bActive) && (keyData == Keys.Return)))))
            {
                IntPtr irtTestHwnd = this.Handle;
                if (Module.IsWindowEnabled(irtTestHwnd.ToInt32()) != 0)
                {
                    irtTestHwnd = this.Handle;
                    if (Module.IsWindowVisible(irtTestHwnd.ToInt32()) != 0)
                    {
                        // Returning true marks Enter as handled, so base processing never sees it.
                        TrackPelvatraPopupMenu();
                        return true;
                    }
                }
            }
            return base.ProcessCmdKey(ref msg, keyData);
        }

        /// <summary>
        /// The base DoubleClick is suppressed for an active menu button in DropdownMenu style, and
        /// for DropdownList when the cursor is over the menu-button part. Other cases raise it
        /// normally.
        /// </summary>
        protected override void OnDoubleClick(EventArgs e)
        {
            Rectangle MenuButtonBounds = new Rectangle();
            Rectangle MenuButtonSize = new Rectangle();
            this.GetMenuButtonBoundsEx(ref MenuButtonBounds, ref MenuButtonSize);
            Cursor CurThread = Cursor;
            Point CurCoords = Cursor.Position;
            Point LastPosition = this.PointToClient(CurCoords);
            Point pt = LastPosition;
            if ((!m_bActive || !m_bMenu) || (((m_nMenuButtonStyle != PowerButtonEnum.asdMenuButtonStyle.DropdownList) || !MenuButtonBounds.Contains(pt)) && (m_nMenuButtonStyle != PowerButtonEnum.asdMenuButtonStyle.DropdownMenu)))
            {
                base.OnDoubleClick(e);
            }
        }


        /// <summary>
        /// Searches the menu tree depth-first for the item whose menu ID equals iRetCmd. Each item
        /// is tested before its children, and the first match in order is returned. A null or empty
        /// collection, or no match, gives null.
        /// </summary>
        private PowerButtonMenuItem FindMenuItemById(PowerButtonMenuItemCollection pMenuItems, int iRetCmd)
        {
            if ((pMenuItems != null) && (pMenuItems.Count > 0))
            {
                foreach (PowerButtonMenuItem LocMenuItem in pMenuItems)
                {
                    PowerButtonMenuItem LocMenuItem2;
                    if (LocMenuItem.GetMenuID() == iRetCmd)
                    {
                        return LocMenuItem;
                    }
                    if (LocMenuItem.GetIsParent() && ((LocMenuItem2 = this.FindMenuItemById(LocMenuItem.MenuItems, iRetCmd)) != null))
                    {
                        return LocMenuItem2;
                    }
                }
            }
            return null;
        }

        /// <summary>
        /// Sets m_bMenuJustClosed so the next OnMouseLeave treats the closing once. It then decides
        /// whether the menu counts as hidden and whether the pointer still hovers, clears
        /// m_bMenuPressed, and redraws.
        /// </summary>
        private void OnMenuExit()
        {
            this.m_bMenuJustClosed = true;
            Rectangle ClientRect = ClientRectangle;
            Rectangle MenuButtonBounds = new Rectangle();
            Rectangle MenuButtonSize = new Rectangle();
            this.GetMenuButtonBoundsEx(ref MenuButtonBounds, ref MenuButtonSize);
            Cursor CurThread = Cursor;
            Point CurCoords = Cursor.Position;
            Point LastPosition = this.PointToClient(CurCoords);
            Point pt = LastPosition;
            // Without auto-drop, and while neither key code 0x1b nor 13 is down, the menu is
            // marked hidden only when the cursor has left the relevant area: the menu-button part
            // for DropdownList, the client area for DropdownMenu. If either key is down, or with
            // auto-drop, it is always marked hidden.
            if (!m_bMenuAutoDrop)
            {
                if ((Module.GetKeyState(0x1b) >= 0) && (Module.GetKeyState(13) >= 0))
                {
                    if ((m_nMenuButtonStyle == PowerButtonEnum.asdMenuButtonStyle.DropdownList) && !MenuButtonBounds.Contains(pt))
                    {
                        this.m_bMenuShown = false;
                    }
                    else if ((m_nMenuButtonStyle == PowerButtonEnum.asdMenuButtonStyle.DropdownMenu) && !ClientRect.Contains(pt))
                    {
                        this.m_bMenuShown = false;
                    }
                }
                else
                {
                    this.m_bMenuShown = false;
                }
            }
            else
            {
                this.m_bMenuShown = false;
            }
            // Leaving the relevant area also clears hover and suppresses the hover sound for the
            // next mouse move. See the end of OnMouseMove.
            if ((m_nMenuButtonStyle == PowerButtonEnum.asdMenuButtonStyle.DropdownList) && !MenuButtonBounds.Contains(pt))
            {
                this.m_bMouseIn = false;
                this.m_bIsMouseInSoundApplicable = false;
            }
            else if ((m_nMenuButtonStyle == PowerButtonEnum.asdMenuButtonStyle.DropdownMenu) && !ClientRect.Contains(pt))
            {
                this.m_bMouseIn = false;
                this.m_bIsMouseInSoundApplicable = false;
            }
            // When the pointer is outside, MouseLeave is raised here, since closing the menu does
            // not produce one. A handler may dispose the control, so disposal is checked before
            // the flag is cleared.
            if (!ClientRect.Contains(pt))
            {
                base.OnMouseLeave(null);
                if (m_bDisposed)
                {
                    return;
                }
                this.m_bIsleftAfterEnter = false;
            }
            this.m_bMenuPressed = false;
            this.DrawTheButton();
        }

        /// <summary>
        /// A menu opened by ShowContextMenu sets m_bIsRightButtonPressed, so it does not mark the
        /// button's own menu as pressed or shown.
        /// </summary>
        private void OnMenuEnter()
        {
            this.m_bMenuJustClosed = false;
            if (!this.m_bIsRightButtonPressed)
            {
                this.m_bMenuPressed = true;
                this.m_bMenuShown = true;
                this.DrawTheButton();
            }
        }

        private void OnMenuInit(ref System.Windows.Forms.Message msg)
        {

        }

        /// <summary>
        /// Raises each channel of a colour packed as red in the low byte, then green, then blue, by
        /// 6 percent using integer division, clamped at 255. For example, red 200 gains 12 to give
        /// 212, and red 250 gains 15 to 265, which clamps to 255.
        /// </summary>
        private uint GetLighterColor(uint crColor)
        {
            byte r = (byte) crColor;
            byte g = (byte) (crColor >> 8);
            byte b = (byte) (crColor >> 16);
            int incriseValue = r * 6 / 100;
            if (r + incriseValue > 0xff)
            {
                r = 0xff;
            }
            else
            {
                r = (byte) (r + incriseValue);
            }
            incriseValue = g * 6 / 100;
            if (g + incriseValue > 0xff)
            {
                g = 0xff;
            }
            else
            {
                g = (byte) (g + incriseValue);
            }
            incriseValue = b * 6 / 100;
            if (b + incriseValue > 0xff)
            {
                b = 0xff;
            }
            else
            {
                b = (byte) (b + incriseValue);
            }
            // The channels are repacked in the same order they were read, with red in the low
            // byte.
            return (uint) (((b * 0x10000) + (g * 0x100)) + r);
        }

        /// <summary>
        /// Forwards with 0 as the final argument.
        /// </summary>
        private unsafe void DrawImage(CDC* pcdc, Image imgImage, CRect* crcBounds)
        {
            this.DrawImage(pcdc, imgImage, crcBounds, 0);
        }

        /// <summary>
        /// The right button shows the context menu when a ContextMenu is set and Menu is true. With
        /// auto-drop and a visible first-level menu, only a DropdownList click on the menu-button
        /// part shows it. Without a context menu or Menu, the mouse is captured and only the base
        /// event is raised.
        /// </summary>
        private unsafe void OnRButtonDown(System.Windows.Forms.MouseEventArgs e)
        {
            Point pt = new Point(e.X, e.Y);
            if ((Menu && this.IsFirstLevelMenuVisible()) && (ContextMenu != null))
            {
                Rectangle ClientRect = base.ClientRectangle;
                Rectangle MenuButtonBounds = new Rectangle();
                Rectangle MenuButtonSize = new Rectangle();
                this.GetMenuButtonBoundsEx(ref MenuButtonBounds, ref MenuButtonSize);
                if (MenuAutoDrop)
                {
                    if (m_nMenuButtonStyle == PowerButtonEnum.asdMenuButtonStyle.DropdownList)
                    {
                        if (MenuButtonBounds.Contains(pt))
                        {
                            // The base MouseDown is raised before the menu is shown. A handler may
                            // dispose the control, so disposal is checked first.
                            base.OnMouseDown(e);
                            if (m_bDisposed)
                            {
                                return;
                            }
                            this.ShowContextMenu(pt);
                        }
                        else
                        {
                            base.OnMouseDown(e);
                        }
                    }
                    else
                    {
                        base.OnMouseDown(e);
                    }
                }
                else
                {
                    base.OnMouseDown(e);
                    if (m_bDisposed)
                    {
                        return;
                    }
                    this.ShowContextMenu(pt);
                }
            }
            else if ((Menu && (this.IsFirstLevelMenuVisible() == false)) && (ContextMenu != null))
            {
                base.OnMouseDown(e);
                if (m_bDisposed)
                {
                    return;
                }
                this.ShowContextMenu(pt);
            }
            else
            {
                IntPtr hWnd = this.Handle;
                CWnd* control2 = Module.CWndFromHandle(hWnd.ToInt32());
                Module.SetCapture(control2->m_hWnd);
                base.OnMouseDown(e);
            }
        }

        /// <summary>
        /// Hover and menu-pressed looks are cleared and drawn first, so the button does not look
        /// pressed while the context menu is up. m_bIsRightButtonPressed is set only while Show
        /// runs, so OnMenuEnter ignores the menu loop of the context menu.
        /// </summary>
        private void ShowContextMenu(Point pt)
        {
            this.m_bMenuPressed = false;
            this.m_bMenuShown = false;
            this.m_bMouseIn = false;
            this.DrawTheButton();
            this.m_bIsRightButtonPressed = true;
            ContextMenu.Show(this, pt);
            this.m_bIsRightButtonPressed = false;
        }

        /// <summary>
        /// Timer 4 is one-shot: it runs ShowHide once and kills itself. For any other id, a
        /// disabled button kills both timers and clears its press state. Execution then continues
        /// into the timer 3 branch, where m_bMousePressed is now false and no repeat is raised.
        /// </summary>
        private unsafe void OnTimer(ref System.Windows.Forms.Message msg)
        {
            IntPtr wParam = msg.WParam;
            uint wTimerID = (uint) wParam.ToInt32();
            IntPtr handle = this.Handle;
            HWND__* MphWnd = (HWND__*) handle.ToInt32();
            if (wTimerID == 4)
            {
                this.ShowHide();
                Module.KillTimer(MphWnd, 4);
            }
            else
            {
                if (!Enabled)
                {
                    Module.KillTimer(MphWnd, 4);
                    Module.KillTimer(MphWnd, 3);
                    this.m_bMouseIn = false;
                    this.m_bMousePressed = false;
                    this.m_bMouseButtonDown = false;
                    this.DrawTheButton();
                }
                if (wTimerID == 3)
                {
                    // Auto-repeat waits out the grace period by adding m_uiRepeatRate to
                    // m_uiTimeElapsed on each tick. With a grace period of 500 and a rate of 100,
                    // five ticks bring the elapsed time from 0 to 500, and the sixth tick is the
                    // first to raise WhileMouseDown.
                    if (this.m_uiTimeElapsed < this.m_uiGracePeriod)
                    {
                        this.m_uiTimeElapsed += this.m_uiRepeatRate;
                    }
                    else if (this.m_bMousePressed == true)
                    {
                        HWND__* hWndLast = Module.GetCapture();
                        this.raise_WhileMouseDown(this);
                        // If a WhileMouseDown handler moved the capture, the press is ended as
                        // though the button were released, using a zero click count and point (0,
                        // 0).
                        if (Module.GetCapture() != hWndLast)
                        {
                            Point pt = new Point(0, 0);
                            this.OnLButtonUp(0, pt);
                        }
                    }
                }
            }
        }

        /// <summary>
        /// Forwards with false as the final flag.
        /// </summary>
        private unsafe void FillTheBackground(CDC* pcdc, CRect Bounds)
        {
            this.FillTheBackground(pcdc, Bounds, false);
        }

        /// <summary>
        /// Packs the parent's BackColor with red in the low byte, green next and blue in the third
        /// byte. For example, R 10, G 20, B 30 gives 30*65536 + 20*256 + 10 = 1971210. With no
        /// parent it returns 0.
        /// </summary>
        private uint GetParentBackColor()
        {
            if (this.Parent != null)
            {
                Color backColor = this.Parent.BackColor;
                Color color2 = this.Parent.BackColor;
                Color color3 = this.Parent.BackColor;
                return
                    (uint)
                     ((((color3.B *
                         0x10000) + (color2.G*
                                     0x100)) + backColor.R));
            }
            return 0;

        }

        /// <summary>
        /// The order of the checks sets the priority. First comes the disabled colour, then the
        /// normal colour for a pressed bush-drop menu. Next is the down colour for a pressed,
        /// toggled or pressed drop-style menu, then the hover colour, and the normal colour is the
        /// fallback. Each state colour applies only when its Enable...Properties flag is set.
        /// </summary>
        private uint GetButtonBorderColor()
        {
            if (!Enabled && m_bEnableDisabledProperties)
            {
                return this.m_crDisabledBorderColor;
            }
            if ((this.m_bMenuPressed && this.IsMenuStyleBushDropEnabled()) && this.m_bEnableDownProperties)
            {
                return this.m_crBorderColor;
            }
            if (((this.m_bMousePressed || this.m_bTogglePressed) || (this.m_bMenuPressed && this.IsMenuStyleDropEnabled())) && this.m_bEnableDownProperties)
            {
                return this.m_crDownBorderColor;
            }
            if ((this.m_bMouseIn && this.m_bEnableMouseInProperties))
            {
                return this.m_crMouseInBorderColor;
            }
            return this.m_crBorderColor;

        }

        /// <summary>
        /// Draws with the flag false; OnKeyUp passes true when finishing a keyboard click.
        /// </summary>
        private void DrawTheButton()
        {
            this.DrawTheButton(false);
        }

        private unsafe void DrawTheButton(CDC* pcdc, CRect* crcBounds)
        {
            this.DrawTheButton(pcdc, crcBounds, false);
        }

        /// <summary>
        /// The hover gradient is never used in design mode and needs the gradient flag, the
        /// hover-properties flag and a current hover.
        /// </summary>
        private bool IsMouseInGradientEnabled()
        {
            if (((!DesignMode && this.m_bMouseInGradient) && this.m_bEnableMouseInProperties) && this.m_bMouseIn)
            {
                return true;
            }
            return false;

        }

        /// <summary>
        /// The down gradient is used for a mouse press, or for a toggled state only on a toggle
        /// button, and never in design mode.
        /// </summary>
        private bool IsDownGradientEnabled()
        {
            if ((!DesignMode && this.m_bDownGradient) && this.m_bEnableDownProperties)
            {
                if ((this.m_bMousePressed || (this.m_bToggleButton && this.m_bTogglePressed)))
                {
                    return true;
                }
            }
            return false;
        }


        private bool IsDisabledGradientEnabled()
        {
            if ((this.m_bDisabledGradient && this.m_bEnableDisabledProperties) && !Enabled)
            {
                return true;
            }
            return false;
        }

        private bool IsGradientEnabled()
        {
            return this.m_bGradient;

        }

        /// <summary>
        /// For XPStyle2, the second gradient colour is forced to 0xffffff, which is 255 in every
        /// channel of the packing above. The three methods below do the same for the hover,
        /// disabled and down gradients.
        /// </summary>
        private void ResetGradientColor2ForXPStyle2()
        {
            if (this.m_nGradientStyle == PowerButtonEnum.asdGradientFillStyle.GradientStyleXPStyle2)
            {
                this.m_crGradientColor2 = 0xffffff;
            }
        }

        private void ResetMouseInGradientColor2ForXPStyle2()
        {
            if (this.m_nMouseInGradientStyle == PowerButtonEnum.asdGradientFillStyle.GradientStyleXPStyle2)
            {
                this.m_crMouseInGradientColor2 = 0xffffff;
            }
        }

        private void ResetDisabledGradientColor2ForXPStyle2()
        {
            if (m_nDisabledGradientStyle == PowerButtonEnum.asdGradientFillStyle.GradientStyleXPStyle2)
            {
                m_crDisabledGradientColor2 = 0xffffff;
            }
        }

        private void ResetDownGradientColor2ForXPStyle2()
        {
            if (this.m_nDownGradientStyle == PowerButtonEnum.asdGradientFillStyle.GradientStyleXPStyle2)
            {
                this.m_crDownGradientColor2 = 0xffffff;
            }
        }

        protected override CreateParams CreateParams
        {
            get
            {
                CreateParams createParams = base.CreateParams;
                byte translucentStyle = (byte)this.m_nTranslucentStyle;
                if ((translucentStyle > 0) && (translucentStyle <= 2))
                {
                    // Translucent styles 1 and 2 add 0x20 to the extended window style when the
                    // handle is created. A style changed later only takes effect once the handle is
                    // created again.
                    createParams.ExStyle |= 0x20;
                }
                return createParams;
            }
        }


        /// <summary>
        /// A disabled gradient takes priority and always reports true. A disabled button with
        /// disabled properties but no disabled gradient reports false. XP looks with gradient style
        /// XPStyle1 or XPStyle2 and gradients enabled use the XP drawer, and everything else goes
        /// to DrawNonXPGradientStyles.
        /// </summary>
        private unsafe bool GradientBackground(CDC* pcdc, CRect Bounds)
        {
            if (this.IsDisabledGradientEnabled())
            {
                int cdc;
                if (m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System)
                {
                    // The System flat style is passed to FillGradient as 4 on a non-standard
                    // system and 2 otherwise. Other flat styles pass their own numeric value.
                    cdc = (SystemIsStandard() == false) ? 4 : 2;
                }
                else
                {
                    cdc = (int)m_nFlatStyle;
                }
                Module.FillGradient(pcdc, Bounds, (short)m_nDisabledGradientStyle,
                                    (short)m_nDisabledGradientStyleVariant, m_crDisabledGradientColor1,
                                    m_crDisabledGradientColor2, m_hDll, m_bWin2k, 0, (short)cdc, false);
                return true;
            }
            if (!Enabled && m_bEnableDisabledProperties)
            {
                return false;
            }
            if (((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.XPStyle) || (this.IsXPPopupApplicable())) ||
                ((m_nFlatStyle == PowerButtonEnum.asdFlatStyle.System) && (SystemIsStandard() == false)))
            {
                if ((this.m_nGradientStyle == PowerButtonEnum.asdGradientFillStyle.GradientStyleXPStyle1) ||
                    (this.m_nGradientStyle == PowerButtonEnum.asdGradientFillStyle.GradientStyleXPStyle2))
                {
                    if (this.IsGradientEnabled())
                    {
                        return this.DrawGradientXPStylesOnXPAppearance(pcdc, Bounds);
                    }
                }
            }
            return this.DrawNonXPGradientStyles(pcdc, Bounds);
        }

        /// <summary>
        /// The order gives the priority. A pressed bush-drop menu comes first, then hover with
        /// nothing pressed, then any pressed or toggled state, and the plain gradient is the
        /// fallback.
        /// </summary>
        private unsafe bool DrawNonXPGradientStyles(CDC* pcdc, CRect Bounds)
        {
            if ((this.m_bMenuPressed && this.IsMenuStyleBushDropEnabled()))
            {
                return this.DrawMenuButtonGradient(pcdc, Bounds);
            }
            if ((((!this.m_bMousePressed && !(this.m_bToggleButton && this.m_bTogglePressed)) &&
                  !(this.m_bMenuPressed && this.IsMenuStyleDropEnabled())) && this.m_bMouseIn))
            {
                return this.DrawMouseInGradient(pcdc, Bounds);
            }
            if (((this.m_bMousePressed || (this.m_bToggleButton && this.m_bTogglePressed)) || (this.m_bMenuPressed && this.IsMenuStyleDropEnabled())))
            {
                return this.DrawDownGradient(pcdc, Bounds);
            }
            return this.DrawGradient(pcdc, Bounds);

        }

        /// <summary>
        /// Each raise_ method invokes its handler only when one is attached; with none attached,
        /// the call does nothing.
        /// </summary>
        protected void raise_ButtonToggled(object sender, bool State)
        {
            if (_pdButtonToggled != null)
            {
                _pdButtonToggled(sender, State);
            }
        }

        protected void raise_WhileMouseDown(object sender)
        {
            if (_pdWhileMouseDown != null)
            {
                _pdWhileMouseDown(sender);
            }
        }

        protected void raise_MenuButtonPressed(object sender)
        {
            if (_pdMenuButtonPressed != null)
            {
                _pdMenuButtonPressed(sender);
            }
        }

        protected void raise_MenuDropped(object sender, bool State)
        {
            if (_pdMenuDropped != null)
            {
                _pdMenuDropped(sender, State);
            }
        }
    }
}
