// Stands in for the Windows and MFC layer the control was built on (user32, gdi32, winmm, MFC's
// CWnd/CDC/CString): the window calls act on the Mono Windows Forms controls whose handles they
// get, device contexts are System.Drawing graphics and bitmaps, and CString is a string kept in
// unmanaged memory as MFC keeps it. There is no sound device here: PlaySoundW plays nothing.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace Pelvatra.PowerTouch
{
    public struct HWND__ { public int unused; }
    public struct HDC__ { public int unused; }
    public struct HBITMAP__ { public int unused; }
    public unsafe struct CWnd { public HWND__* m_hWnd; }
    public unsafe struct CDC { public HDC__* m_hDC; }

    public struct CRect
    {
        public int left, top, right, bottom;
        public CRect(Rectangle r) { left = r.Left; top = r.Top; right = r.Right; bottom = r.Bottom; }
        public Rectangle ToRectangle() { return Rectangle.FromLTRB(left, top, right, bottom); }
    }

    namespace ATL
    {
        // A pointer to its characters, ended by a zero.
        public unsafe struct CString { public char* m_pszData; }
    }

    // The gradient a state draws, as FillGradient is told it.
    enum asdGradientTypes : short { DisabledGradient = 0, Gradient = 1, MouseInGradient = 2, DownGradient = 3 }

    static unsafe class Module
    {
        public static void* g_hInstance;

        // Device contexts and bitmaps by handle: a window's or a paint's Graphics, or a memory DC
        // with the bitmap selected into it.
        class DC { public Graphics g; public Bitmap bmp; public CDC* cdc; }
        static readonly Dictionary<IntPtr, DC> dcs = new Dictionary<IntPtr, DC>();
        static readonly Dictionary<IntPtr, Bitmap> bitmaps = new Dictionary<IntPtr, Bitmap>();
        static readonly Dictionary<IntPtr, IntPtr> cwnds = new Dictionary<IntPtr, IntPtr>();
        static readonly HashSet<IntPtr> disabled = new HashSet<IntPtr>();
        static readonly Dictionary<string, Timer> timers = new Dictionary<string, Timer>();
        static int next = 1;
        static Control capture;
        internal static int chosenCommand;

        static IntPtr NewHandle() { return new IntPtr(next++); }
        static Control Window(IntPtr h) { return h == IntPtr.Zero ? null : Control.FromHandle(h); }
        static Control Window(int h) { return Window(new IntPtr(h)); }

        internal static HDC__* AddDC(Graphics g)
        {
            IntPtr h = NewHandle();
            dcs[h] = new DC { g = g };
            return (HDC__*)h;
        }
        internal static void RemoveDC(HDC__* h)
        {
            DC dc;
            if (dcs.TryGetValue((IntPtr)h, out dc) && dc.cdc != null) Marshal.FreeHGlobal((IntPtr)dc.cdc);
            dcs.Remove((IntPtr)h);
        }
        internal static Graphics Graphics(CDC* pcdc) { return dcs[(IntPtr)pcdc->m_hDC].g; }

        public static HDC__* GetDC(HWND__* hWnd)
        {
            Control c = Window((IntPtr)hWnd);
            return AddDC(c != null ? c.CreateGraphics() : System.Drawing.Graphics.FromImage(new Bitmap(1, 1)));
        }
        public static int ReleaseDC(HWND__* hWnd, HDC__* hDC)
        {
            DC dc;
            if (!dcs.TryGetValue((IntPtr)hDC, out dc)) return 0;
            dc.g.Dispose();
            RemoveDC(hDC);
            return 1;
        }
        public static HDC__* CreateCompatibleDC(HDC__* hDC)
        {
            IntPtr h = NewHandle();
            dcs[h] = new DC();
            return (HDC__*)h;
        }
        public static int DeleteDC(HDC__* hDC) { return ReleaseDC(null, hDC); }

        public static CDC* CdcFromHandle(HDC__* hDC)
        {
            DC dc = dcs[(IntPtr)hDC];
            if (dc.cdc == null)
            {
                dc.cdc = (CDC*)Marshal.AllocHGlobal(sizeof(CDC));
                dc.cdc->m_hDC = hDC;
            }
            return dc.cdc;
        }
        public static CWnd* CWndFromHandle(HWND__* hWnd) { return CWndFromHandle((int)hWnd); }
        public static CWnd* CWndFromHandle(int hWnd)
        {
            IntPtr p;
            if (!cwnds.TryGetValue(new IntPtr(hWnd), out p))
            {
                p = Marshal.AllocHGlobal(sizeof(CWnd));
                ((CWnd*)p)->m_hWnd = (HWND__*)hWnd;
                cwnds[new IntPtr(hWnd)] = p;
            }
            return (CWnd*)p;
        }

        internal static HBITMAP__* AddBitmap(Bitmap b)
        {
            IntPtr h = NewHandle();
            bitmaps[h] = b;
            return (HBITMAP__*)h;
        }
        internal static Bitmap TakeBitmap(HBITMAP__* h)
        {
            Bitmap b = bitmaps[(IntPtr)h];
            bitmaps.Remove((IntPtr)h);
            return b;
        }
        public static HBITMAP__* CreateCompatibleBitmap(HDC__* hDC, int cx, int cy) { return AddBitmap(new Bitmap(cx, cy)); }
        public static void* SelectObject(HDC__* hDC, void* h)
        {
            DC dc = dcs[(IntPtr)hDC];
            void* old = null;
            foreach (var b in bitmaps) if (b.Value == dc.bmp) old = (void*)b.Key;
            Bitmap bmp;
            dc.bmp = bitmaps.TryGetValue((IntPtr)h, out bmp) ? bmp : null;
            return old;
        }
        // COLORREF is 0x00BBGGRR.
        public static uint GetPixel(HDC__* hDC, int x, int y)
        {
            Color c = dcs[(IntPtr)hDC].bmp.GetPixel(x, y);
            return (uint)(c.R | c.G << 8 | c.B << 16);
        }
        public static uint SetPixel(HDC__* hDC, int x, int y, uint cr)
        {
            dcs[(IntPtr)hDC].bmp.SetPixel(x, y, Color.FromArgb((int)(cr & 0xff), (int)(cr >> 8 & 0xff), (int)(cr >> 16 & 0xff)));
            return cr;
        }
        internal static Color ColorOf(uint cr) { return Color.FromArgb((int)(cr & 0xff), (int)(cr >> 8 & 0xff), (int)(cr >> 16 & 0xff)); }

        public static HWND__* SetCapture(HWND__* hWnd) { return (HWND__*)SetCapture((int)hWnd); }
        public static int SetCapture(int hWnd)
        {
            int old = (int)GetCapture();
            capture = Window(hWnd);
            if (capture != null) capture.Capture = true;
            return old;
        }
        public static HWND__* GetCapture()
        {
            return capture != null && !capture.IsDisposed && capture.Capture ? (HWND__*)capture.Handle : null;
        }
        public static int ReleaseCapture()
        {
            if (capture != null && !capture.IsDisposed) capture.Capture = false;
            capture = null;
            return 1;
        }

        // A negative value when the key is down; only the mouse buttons and the modifier keys can
        // be read here.
        public static short GetKeyState(int nVirtKey)
        {
            Keys k = (Keys)nVirtKey;
            bool down = k == Keys.LButton ? (Control.MouseButtons & MouseButtons.Left) != 0
                : k == Keys.RButton ? (Control.MouseButtons & MouseButtons.Right) != 0
                : k == Keys.MButton ? (Control.MouseButtons & MouseButtons.Middle) != 0
                : k == Keys.ShiftKey ? (Control.ModifierKeys & Keys.Shift) != 0
                : k == Keys.ControlKey ? (Control.ModifierKeys & Keys.Control) != 0
                : k == Keys.Menu && (Control.ModifierKeys & Keys.Alt) != 0;
            return (short)(down ? -128 : 0);
        }

        // A window disabled here takes no input while its control stays Enabled.
        public static int EnableWindow(int hWnd, int bEnable)
        {
            bool was = !disabled.Contains(new IntPtr(hWnd));
            if (bEnable != 0) disabled.Remove(new IntPtr(hWnd)); else disabled.Add(new IntPtr(hWnd));
            return was ? 0 : 1;
        }
        public static int IsWindowEnabled(int hWnd)
        {
            Control c = Window(hWnd);
            return c != null && c.Enabled && !disabled.Contains(new IntPtr(hWnd)) ? 1 : 0;
        }
        public static int IsWindowVisible(int hWnd)
        {
            Control c = Window(hWnd);
            return c != null && c.Visible ? 1 : 0;
        }

        // WM_TIMER goes to the control's window procedure, as Windows sends it.
        public static uint SetTimer(HWND__* hWnd, uint nIDEvent, uint uElapse)
        {
            KillTimer(hWnd, nIDEvent);
            var b = Window((IntPtr)hWnd) as PowerButton;
            var t = new Timer { Interval = (int)Math.Max(1, uElapse) };
            t.Tick += (s, e) => { if (b.IsDisposed) t.Dispose(); else b.SendMessage(0x113, new IntPtr(nIDEvent)); };
            timers[(int)hWnd + "/" + nIDEvent] = t;
            t.Start();
            return nIDEvent;
        }
        public static int KillTimer(HWND__* hWnd, uint nIDEvent)
        {
            Timer t;
            if (!timers.TryGetValue((int)hWnd + "/" + nIDEvent, out t)) return 0;
            t.Dispose();
            timers.Remove((int)hWnd + "/" + nIDEvent);
            return 1;
        }

        public static int xGetSystemMetrics(int nIndex)
        {
            Rectangle all = SystemInformation.VirtualScreen;
            switch (nIndex)
            {
                case PowerButton.SM_CXSCREEN: return Screen.PrimaryScreen.Bounds.Width;
                case PowerButton.SM_CYSCREEN: return Screen.PrimaryScreen.Bounds.Height;
                case PowerButton.SM_XVIRTUALSCREEN: return all.Left;
                case PowerButton.SM_CXVIRTUALSCREEN: return all.Width;
                case PowerButton.SM_CMONITORS: return Screen.AllScreens.Length;
            }
            return 0;
        }

        // The owner's context menu is shown where asked; with TPM_RETURNCMD the command of the item
        // chosen comes back (0 when none was), and the owner gets WM_ENTERMENULOOP/WM_EXITMENULOOP.
        public static int TrackPopupMenu(int hMenu, uint uFlags, int x, int y, int nReserved, int hWnd, int prcRect)
        {
            var owner = Window(hWnd) as PowerButton;
            ContextMenu menu = owner != null ? owner.ShownMenu : null;
            if (menu == null) return 0;
            chosenCommand = 0;
            if ((uFlags & PowerButton.TPM_RIGHTALIGN) != 0) x -= owner.CalculateMaxMenuWidth();
            owner.SendMessage(0x211, IntPtr.Zero);
            menu.Show(owner, owner.PointToClient(new Point(x, y)));
            owner.SendMessage(0x212, IntPtr.Zero);
            return (uFlags & PowerButton.TPM_RETURNCMD) != 0 ? chosenCommand : 1;
        }

        public static int PlaySoundW(ushort* pszSound, void* hmod, uint fdwSound) { return 0; }
        public static void* GlobalLock(IntPtr hMem) { return (void*)hMem; }
        public static int GlobalUnlock(IntPtr hMem) { return 0; }

        public static uint wcslen(ushort* s)
        {
            uint n = 0;
            while (s[n] != 0) n++;
            return n;
        }
        public static void SetString(ATL.CString* str, ushort* psz, int nLength)
        {
            char* old = str->m_pszData;
            char* data = (char*)Marshal.AllocHGlobal((nLength + 1) * 2);
            for (int i = 0; i < nLength; i++) data[i] = (char)psz[i];
            data[nLength] = '\0';
            str->m_pszData = data;
            if (old != null) Marshal.FreeHGlobal((IntPtr)old);
        }
        internal static ATL.CString* NewString(string s)
        {
            var str = (ATL.CString*)Marshal.AllocHGlobal(sizeof(ATL.CString));
            str->m_pszData = null;
            fixed (char* p = s) SetString(str, (ushort*)p, s.Length);
            return str;
        }
        internal static void FreeString(ATL.CString* str)
        {
            if (str == null) return;
            Marshal.FreeHGlobal((IntPtr)str->m_pszData);
            Marshal.FreeHGlobal((IntPtr)str);
        }

        // The XP colour schemes: Blue, OliveGreen, Silver. Outside Windows XP there is no system
        // scheme, so the system's is Blue.
        public static int GetSystemXPColorScheme() { return 0; }
        public static uint GetXPBorderColor(int nScheme)
        {
            return nScheme == 1 ? 0x00385D3Fu : nScheme == 2 ? 0x00B99D7Fu : 0x00743C00u;
        }

        // Fills Bounds from crColor1 to crColor2: in horizontal bands (top to bottom), in vertical
        // bands, along the diagonals, from a corner, or in the XP styles (a light band over the
        // colour). Variants 2 and 4 turn the colours round; 3 and 4 run out from the middle.
        public static void FillGradient(CDC* pcdc, CRect Bounds, short sStyle, short sVariant, uint crColor1, uint crColor2, IntPtr hDll, int bWin2k, short sType, short sFlatStyle, bool bReserved)
        {
            Rectangle r = Bounds.ToRectangle();
            if (r.Width <= 0 || r.Height <= 0) return;
            Color c1 = ColorOf(crColor1), c2 = ColorOf(crColor2);
            if (sVariant % 2 == 1) { Color t = c1; c1 = c2; c2 = t; }
            float angle = sStyle == 1 ? 0 : sStyle == 2 ? 45 : sStyle == 3 ? 135 : sStyle == 4 ? 60 : 90;
            using (var b = new LinearGradientBrush(r, c1, c2, angle))
            {
                if (sStyle >= 5) b.SetBlendTriangularShape(sStyle == 5 ? 0.3f : 0.5f);
                else if (sVariant >= 2) b.SetBlendTriangularShape(0.5f);
                Graphics(pcdc).FillRectangle(b, r);
            }
        }
    }
}
