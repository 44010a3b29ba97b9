/* Stands in for the two Windows DLL calls of frmNewMain's auto log-off (user32 GetLastInputInfo,
 * kernel32 GetTickCount), mapped by <dllmap> in the program's App.config when not on Windows.
 * Ticks come from a monotonic clock; the last input is the X server's idle time
 * (MIT-SCREEN-SAVER extension) taken back from now. */
#include <time.h>
#include <X11/Xlib.h>
#include <X11/extensions/scrnsaver.h>

typedef struct { int cbSize; int dwTime; } LASTINPUTINFO;

int GetTickCount(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (int)((unsigned int)(ts.tv_sec * 1000 + ts.tv_nsec / 1000000));
}

int GetLastInputInfo(LASTINPUTINFO *plii)
{
    static Display *dpy;
    XScreenSaverInfo info;
    int evBase, errBase;

    if (plii == 0 || plii->cbSize != (int)sizeof(LASTINPUTINFO))
        return 0;
    if (dpy == 0)
        dpy = XOpenDisplay(0);
    if (dpy == 0 || !XScreenSaverQueryExtension(dpy, &evBase, &errBase))
        return 0;
    if (!XScreenSaverQueryInfo(dpy, DefaultRootWindow(dpy), &info))
        return 0;
    plii->dwTime = (int)((unsigned int)GetTickCount() - (unsigned int)info.idle);
    return 1;
}
