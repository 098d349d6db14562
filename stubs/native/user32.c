/* Stand-in for the Windows user32.dll functions the suite declares. This machine is never
   restarted: ExitWindowsEx writes the request as a line to ExitWindowsEx.log in the working
   folder (run/) and reports success. */
#include <stdio.h>
#include <time.h>

int ExitWindowsEx(int flags, int reserved)
{
    FILE *f = fopen("ExitWindowsEx.log", "a");
    if (!f) return 0;
    time_t now = time(NULL);
    char when[32];
    strftime(when, sizeof when, "%Y-%m-%d %H:%M:%S", localtime(&now));
    fprintf(f, "%s ExitWindowsEx flags=%d (%s)\n", when, flags,
            (flags & 2) ? "restart" : (flags & 1) ? "shutdown" : (flags & 8) ? "power off" : "log off");
    fclose(f);
    return 1;
}

/* BlockInput: the X display has no input to hold back from other programs; the request is
   taken as done. */
int BlockInput(int block)
{
    return 1;
}

/* WindowFromPoint, declared by the PowerTouch button (002): the windows on this machine are Mono's
   X windows, none of them a Win32 window, so no such window lies under any point (NULL). */
typedef struct { int x, y; } POINT;

int WindowFromPoint(POINT pt)
{
    (void)pt;
    return 0;
}
