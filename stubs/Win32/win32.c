/* Stand-in for the Win32 calls that ValraZo makes through Declare/DllImport (user32.dll,
   kernel32.dll), for Mono on Linux, mapped with <dllmap> in ValraZo.exe.config.
   GetLastInputInfo gives the time of the last keyboard or mouse input from the X server's idle
   time (XScreenSaver extension), on the clock of Mono's Environment.TickCount. The window calls
   of Centered_MessageBox are plain stand-ins: there are no Win32 windows to find or move. */
#include <X11/Xlib.h>
#include <X11/extensions/scrnsaver.h>
#include <sys/syscall.h>
#include <time.h>
#include <unistd.h>

typedef struct { unsigned int cbSize; unsigned int dwTime; } LASTINPUTINFO;

int GetLastInputInfo(LASTINPUTINFO *info)
{
    static Display *display;
    XScreenSaverInfo *saver;
    struct timespec now;
    int event_base, error_base;

    if (!info || info->cbSize != sizeof *info) return 0;
    if (!display && !(display = XOpenDisplay(NULL))) return 0;
    if (!XScreenSaverQueryExtension(display, &event_base, &error_base)) return 0;
    if (!(saver = XScreenSaverAllocInfo())) return 0;
    XScreenSaverQueryInfo(display, DefaultRootWindow(display), saver);
    clock_gettime(CLOCK_MONOTONIC, &now);
    info->dwTime = (unsigned int)(now.tv_sec * 1000ULL + now.tv_nsec / 1000000) - (unsigned int)saver->idle;
    XFree(saver);
    return 1;
}

/* Enumerates no windows: returns TRUE as when the callback never stops the enumeration. */
int EnumThreadWindows(int thread_id, void *callback, void *param) { return 1; }
int GetCurrentThreadId(void) { return (int)syscall(SYS_gettid); }
int GetClassName(void *window, char *buffer, int length) { if (length > 0) buffer[0] = 0; return 0; }
int GetWindowRect(void *window, int *rect) { return 0; }
int MoveWindow(void *window, int x, int y, int width, int height, int repaint) { return 0; }
