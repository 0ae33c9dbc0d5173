/* Stand-in for the user32 and kernel32 calls the program makes (Mono has none of them on Linux).
 * Memory figures come from the kernel (/proc/meminfo), the screen and window rectangles from X11.
 * Mapped by <dllmap> entries in the program's .exe.config for the Linux start and the tests. */
#include <stdio.h>
#include <stdint.h>
#include <string.h>
#include <X11/Xlib.h>
#include <X11/Xatom.h>

typedef struct {
    uint32_t dwLength, dwMemoryLoad;
    uint64_t ullTotalPhys, ullAvailPhys, ullTotalPageFile, ullAvailPageFile,
             ullTotalVirtual, ullAvailVirtual, ullAvailExtendedVirtual;
} MEMORYSTATUSEX;

typedef struct { int32_t left, top, right, bottom; } RECT;

static Display *display(void) {
    static Display *d;
    if (!d) d = XOpenDisplay(NULL);
    return d;
}

static uint64_t meminfo(const char *key) {
    FILE *f = fopen("/proc/meminfo", "r");
    char name[64]; unsigned long long kb; uint64_t value = 0;
    if (!f) return 0;
    while (fscanf(f, "%63s %llu kB\n", name, &kb) == 2)
        if (strncmp(name, key, strlen(key)) == 0 && name[strlen(key)] == ':') { value = (uint64_t)kb * 1024; break; }
    fclose(f);
    return value;
}

/* The page file of Windows is the commit limit: physical memory plus swap. */
int GlobalMemoryStatusEx(MEMORYSTATUSEX *m) {
    uint64_t vmsize = 0; char line[128]; FILE *f;
    m->ullTotalPhys = meminfo("MemTotal");
    m->ullAvailPhys = meminfo("MemAvailable");
    m->ullTotalPageFile = m->ullTotalPhys + meminfo("SwapTotal");
    m->ullAvailPageFile = m->ullAvailPhys + meminfo("SwapFree");
    m->ullTotalVirtual = 0x7FFFFFFFF000ULL;
    if ((f = fopen("/proc/self/status", "r"))) {
        while (fgets(line, sizeof line, f))
            if (sscanf(line, "VmSize: %llu kB", (unsigned long long *)&vmsize) == 1) { vmsize *= 1024; break; }
        fclose(f);
    }
    m->ullAvailVirtual = m->ullTotalVirtual - vmsize;
    m->ullAvailExtendedVirtual = 0;
    m->dwMemoryLoad = m->ullTotalPhys ? (uint32_t)(100 - m->ullAvailPhys * 100 / m->ullTotalPhys) : 0;
    return m->ullTotalPhys != 0;
}

/* Linux keeps no working-set limit to trim; the call succeeds. */
int SetProcessWorkingSetSize(void *process, int min, int max) { return 1; }

/* SPI_GETLOWPOWERACTIVE and SPI_GETPOWEROFFACTIVE: the call succeeds for these two actions and
   writes through pvParam that no screen saver power phase is active (Xvfb has none). */
int SystemParametersInfo(short action, short uiParam, int *pvParam, short winIni) {
    if (action != 83 && action != 84) return 0;
    *pvParam = 0;
    return 1;
}
int SystemParametersInfoW(short action, short uiParam, int *pvParam, short winIni) { return SystemParametersInfo(action, uiParam, pvParam, winIni); }

/* A Windows hot key has no way into the window procedure here; registering succeeds. */
int RegisterHotKey(void *hwnd, int id, int modifiers, int vk) { return 1; }
int UnregisterHotKey(void *hwnd, int id) { return 1; }

void *GetDesktopWindow(void) {
    Display *d = display();
    return d ? (void *)(uintptr_t)DefaultRootWindow(d) : 0;
}

void *GetForegroundWindow(void) {
    Display *d = display(); Atom type; int format; unsigned long n, left; unsigned char *data = NULL;
    Window w = 0; int revert;
    if (!d) return 0;
    if (XGetWindowProperty(d, DefaultRootWindow(d), XInternAtom(d, "_NET_ACTIVE_WINDOW", True), 0, 1, False,
                           XA_WINDOW, &type, &format, &n, &left, &data) == Success && data && n) w = *(Window *)data;
    if (data) XFree(data);
    if (!w) XGetInputFocus(d, &w, &revert);
    /* With no window manager the focus follows the pointer: the top-level window under it. */
    if (w == PointerRoot) {
        Window root, child = 0; int rx, ry, wx, wy; unsigned int mask;
        XQueryPointer(d, DefaultRootWindow(d), &root, &child, &rx, &ry, &wx, &wy, &mask);
        w = child;
    }
    if (w == PointerRoot || w == None) w = DefaultRootWindow(d);
    return (void *)(uintptr_t)w;
}

int GetWindowRect(void *hwnd, RECT *r) {
    Display *d = display(); XWindowAttributes a; Window child; int x, y;
    if (!d || !XGetWindowAttributes(d, (Window)(uintptr_t)hwnd, &a)) return 0;
    XTranslateCoordinates(d, (Window)(uintptr_t)hwnd, DefaultRootWindow(d), 0, 0, &x, &y, &child);
    r->left = x; r->top = y; r->right = x + a.width; r->bottom = y + a.height;
    return 1;
}
