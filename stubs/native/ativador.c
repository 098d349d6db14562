/* Stand-in for the window manager's activation of windows (Windows activates a form as it is
   shown): a program that stays on the X display and answers each _NET_ACTIVE_WINDOW request,
   which Mono's Windows Forms sends as a form is shown or activated, by naming that window the
   root's _NET_ACTIVE_WINDOW, from which Mono raises the form's Activated event. A bare Xvfb has no
   window manager, so without it no form is ever activated. It ends with the display. */
#include <stdio.h>
#include <X11/Xlib.h>
#include <X11/Xatom.h>

static int ignora(Display *d, XErrorEvent *e) { (void)d; (void)e; return 0; }

int main(void)
{
    Display *d = XOpenDisplay(NULL);
    if (!d) { fprintf(stderr, "ativador: no display\n"); return 1; }
    XSetErrorHandler(ignora);
    Window raiz = DefaultRootWindow(d);
    Atom ativa = XInternAtom(d, "_NET_ACTIVE_WINDOW", False);
    XSelectInput(d, raiz, SubstructureNotifyMask);
    XSync(d, False);
    /* ready: the caller may start its program */
    printf("pronto\n");
    fflush(stdout);
    for (;;) {
        XEvent e;
        XNextEvent(d, &e);
        if (e.type == ClientMessage && e.xclient.message_type == ativa) {
            Window janela = e.xclient.window;
            XChangeProperty(d, raiz, ativa, XA_WINDOW, 32, PropModeReplace, (unsigned char *)&janela, 1);
            XFlush(d);
        }
    }
}
