/* Stand-in for user32.dll, the Windows window-manager library (not available here), for the
 * program's Declare calls in frmPrincipal and frmTerminalProduccion: GetForegroundWindow,
 * GetWindowThreadProcessId and GetCursorPos. The program runs alone on its X display (Xvfb), so
 * the foreground window is taken to be the program's own: GetForegroundWindow gives a non-zero
 * handle and GetWindowThreadProcessId the calling process's id. GetCursorPos gives the X pointer's
 * position on the screen (libX11 is loaded when first needed; without a display it gives 0,0).
 * Built as libuser32.so (Mono finds it for "user32") by stubs/StandIns/StandIns.csproj. */
#include <dlfcn.h>
#include <stdint.h>
#include <stdlib.h>
#include <unistd.h>

typedef struct { int32_t x; int32_t y; } POINT;

void *GetForegroundWindow(void)
{
    return (void *)1;
}

uint32_t GetWindowThreadProcessId(void *hwnd, uint32_t *pid)
{
    if (pid)
        *pid = (uint32_t)getpid();
    return hwnd ? (uint32_t)getpid() : 0;
}
uint32_t GetWindowThreadProcessIdA(void *hwnd, uint32_t *pid) { return GetWindowThreadProcessId(hwnd, pid); }
uint32_t GetWindowThreadProcessIdW(void *hwnd, uint32_t *pid) { return GetWindowThreadProcessId(hwnd, pid); }

int GetCursorPos(POINT *p)
{
    static void *dpy;
    static int (*query)(void *, unsigned long, unsigned long *, unsigned long *, int *, int *, int *, int *, unsigned int *);
    static unsigned long (*root)(void *);
    if (!p)
        return 0;
    p->x = p->y = 0;
    if (!dpy) {
        void *x11 = dlopen("libX11.so.6", RTLD_LAZY);
        void *(*open)(const char *) = x11 ? (void *(*)(const char *))dlsym(x11, "XOpenDisplay") : NULL;
        query = x11 ? dlsym(x11, "XQueryPointer") : NULL;
        root = x11 ? dlsym(x11, "XDefaultRootWindow") : NULL;
        dpy = open && query && root ? open(NULL) : NULL;
    }
    if (dpy) {
        unsigned long r, c; int rx, ry, wx, wy; unsigned int m;
        if (query(dpy, root(dpy), &r, &c, &rx, &ry, &wx, &wy, &m)) {
            p->x = rx;
            p->y = ry;
        }
    }
    return 1;
}
