/* Stand-in for the Windows desktop's user32.dll on X11 (not the real library): only the functions
 * the program declares. Mono resolves DllImport("user32.dll") to libuser32.so next to the exe.
 * Hotkeys are key grabs on the root window; a listener thread hands a pressed one to the form's
 * window as WM_HOTKEY through Mono's "_SWF_PostMessageAtom" client message. */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <X11/keysym.h>
#include <X11/extensions/XTest.h>
#include <X11/extensions/XRes.h>
#include <pthread.h>
#include <poll.h>
#include <stdint.h>
#include <stdlib.h>
#include <string.h>

#define WM_HOTKEY 0x0312

typedef struct { long hwnd; int id; unsigned int mods; int vk; KeyCode code; } Hotkey;

static Display *dpy;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static pthread_t listener;
static Hotkey keys[64];
static int nkeys;
static int grab_failed;
static XErrorHandler previous_handler;

static int on_error(Display *d, XErrorEvent *e) {
    if (d == dpy) { grab_failed = 1; return 0; }
    return previous_handler ? previous_handler(d, e) : 0;
}

static unsigned int x_mods(unsigned int mods) {
    unsigned int m = 0;
    if (mods & 1) m |= Mod1Mask;
    if (mods & 2) m |= ControlMask;
    if (mods & 4) m |= ShiftMask;
    if (mods & 8) m |= Mod4Mask;
    return m;
}

static KeySym keysym_of(int vk) {
    if (vk >= 'A' && vk <= 'Z') return XK_a + (vk - 'A');
    if (vk >= '0' && vk <= '9') return XK_0 + (vk - '0');
    if (vk >= 0x70 && vk <= 0x87) return XK_F1 + (vk - 0x70);
    if (vk >= 0x60 && vk <= 0x69) return XK_KP_0 + (vk - 0x60);
    switch (vk) {
    case 0x08: return XK_BackSpace; case 0x09: return XK_Tab; case 0x0D: return XK_Return;
    case 0x13: return XK_Pause; case 0x1B: return XK_Escape; case 0x20: return XK_space;
    case 0x21: return XK_Prior; case 0x22: return XK_Next; case 0x23: return XK_End; case 0x24: return XK_Home;
    case 0x25: return XK_Left; case 0x26: return XK_Up; case 0x27: return XK_Right; case 0x28: return XK_Down;
    case 0x2D: return XK_Insert; case 0x2E: return XK_Delete;
    }
    return NoSymbol;
}

/* The grab is made for every state of NumLock and CapsLock, which X counts as modifiers. */
static const unsigned int lock_variants[] = { 0, LockMask, Mod2Mask, LockMask | Mod2Mask };

static void *listen_keys(void *arg) {
    (void)arg;
    Atom post = XInternAtom(dpy, "_SWF_PostMessageAtom", False);
    struct pollfd p = { ConnectionNumber(dpy), POLLIN, 0 };
    for (;;) {
        pthread_mutex_lock(&lock);
        while (XPending(dpy)) {
            XEvent ev;
            XNextEvent(dpy, &ev);
            if (ev.type != KeyPress) continue;
            unsigned int state = ev.xkey.state & (ShiftMask | ControlMask | Mod1Mask | Mod4Mask);
            for (int i = 0; i < nkeys; i++) {
                if (keys[i].code != ev.xkey.keycode || x_mods(keys[i].mods) != state) continue;
                XEvent msg;
                memset(&msg, 0, sizeof msg);
                msg.xclient.type = ClientMessage;
                msg.xclient.window = (Window)keys[i].hwnd;
                msg.xclient.message_type = post;
                msg.xclient.format = 32;
                msg.xclient.data.l[0] = keys[i].hwnd;
                msg.xclient.data.l[1] = WM_HOTKEY;
                msg.xclient.data.l[2] = keys[i].id;
                msg.xclient.data.l[3] = ((long)keys[i].vk << 16) | keys[i].mods;
                XSendEvent(dpy, (Window)keys[i].hwnd, False, NoEventMask, &msg);
                XFlush(dpy);
            }
        }
        pthread_mutex_unlock(&lock);
        poll(&p, 1, 50);
    }
    return NULL;
}

/* Opens this stand-in's own connection and returns it locked; NULL without a display. */
static Display *begin(void) {
    pthread_mutex_lock(&lock);
    if (!dpy) {
        dpy = XOpenDisplay(NULL);
        if (!dpy) { pthread_mutex_unlock(&lock); return NULL; }
        previous_handler = XSetErrorHandler(on_error);
        pthread_create(&listener, NULL, listen_keys, NULL);
    }
    return dpy;
}

static void end(void) { XFlush(dpy); pthread_mutex_unlock(&lock); }

int RegisterHotKey(void *hWnd, int id, unsigned int fsModifiers, unsigned int vk) {
    if (!begin()) return 0;
    KeySym sym = keysym_of((int)vk);
    KeyCode code = sym == NoSymbol ? 0 : XKeysymToKeycode(dpy, sym);
    int ok = 0;
    if (code && nkeys < 64) {
        grab_failed = 0;
        for (int i = 0; i < 4; i++)
            XGrabKey(dpy, code, x_mods(fsModifiers) | lock_variants[i], DefaultRootWindow(dpy), False, GrabModeAsync, GrabModeAsync);
        XSync(dpy, False);
        if (!grab_failed) {
            Hotkey k = { (long)(intptr_t)hWnd, id, fsModifiers, (int)vk, code };
            keys[nkeys++] = k;
            ok = 1;
        }
    }
    end();
    return ok;
}

int UnregisterHotKey(void *hWnd, int id) {
    if (!begin()) return 0;
    int ok = 0;
    for (int i = 0; i < nkeys; i++) {
        if (keys[i].hwnd != (long)(intptr_t)hWnd || keys[i].id != id) continue;
        for (int v = 0; v < 4; v++)
            XUngrabKey(dpy, keys[i].code, x_mods(keys[i].mods) | lock_variants[v], DefaultRootWindow(dpy));
        keys[i] = keys[--nkeys];
        ok = 1;
        break;
    }
    end();
    return ok;
}

/* The active window: the X input focus, or with focus following the pointer the top-level
 * window under it. */
void *GetForegroundWindow(void) {
    if (!begin()) return NULL;
    Window focus, root, child;
    int revert, rx, ry, wx, wy;
    unsigned int mask;
    XGetInputFocus(dpy, &focus, &revert);
    if (focus == None || focus == PointerRoot) {
        XQueryPointer(dpy, DefaultRootWindow(dpy), &root, &child, &rx, &ry, &wx, &wy, &mask);
        focus = child;
    }
    end();
    return (void *)(intptr_t)focus;
}

/* The title of the window or of the nearest ancestor that has one. */
int GetWindowText(void *hWnd, char *lpString, int nMaxCount) {
    if (nMaxCount > 0) lpString[0] = 0;
    if (!hWnd || nMaxCount <= 0 || !begin()) return 0;
    Window w = (Window)(intptr_t)hWnd, root, parent, *children;
    unsigned int n;
    char *name = NULL;
    grab_failed = 0;
    while (w && !grab_failed && !XFetchName(dpy, w, &name)) {
        if (!XQueryTree(dpy, w, &root, &parent, &children, &n)) break;
        if (children) XFree(children);
        w = parent == root ? 0 : parent;
    }
    int len = 0;
    if (name) {
        strncpy(lpString, name, nMaxCount - 1);
        lpString[nMaxCount - 1] = 0;
        len = (int)strlen(lpString);
        XFree(name);
    }
    end();
    return len;
}

/* A list property (atoms or windows) of the root window, as a window manager following EWMH sets
 * it; NULL where there is none. The caller frees it with XFree. */
static unsigned long *root_list(const char *name, unsigned long *n) {
    Atom type;
    int format;
    unsigned long after;
    unsigned char *data = NULL;
    *n = 0;
    if (XGetWindowProperty(dpy, DefaultRootWindow(dpy), XInternAtom(dpy, name, False), 0, 65536, False,
                           AnyPropertyType, &type, &format, n, &after, &data) != Success || format != 32) {
        if (data) XFree(data);
        *n = 0;
        return NULL;
    }
    return (unsigned long *)data;
}

/* Whether a running window manager offers this EWMH property or message; it removes the list when
 * it exits, while other properties of its may stay behind. */
static int wm_supports(const char *name) {
    Atom atom = XInternAtom(dpy, name, False);
    unsigned long n, i = 0, *supported = root_list("_NET_SUPPORTED", &n);
    while (i < n && supported[i] != atom) i++;
    if (supported) XFree(supported);
    return i < n;
}

/* A window manager activates its windows when asked to (EWMH _NET_ACTIVE_WINDOW); raising and
 * focusing by hand is for when none runs. */
int SetForegroundWindow(void *hWnd) {
    if (!hWnd || !begin()) return 0;
    grab_failed = 0;
    if (wm_supports("_NET_ACTIVE_WINDOW")) {
        XEvent msg;
        memset(&msg, 0, sizeof msg);
        msg.xclient.type = ClientMessage;
        msg.xclient.window = (Window)(intptr_t)hWnd;
        msg.xclient.message_type = XInternAtom(dpy, "_NET_ACTIVE_WINDOW", False);
        msg.xclient.format = 32;
        /* As a request of the user's (source 2): the step is in their own script. */
        msg.xclient.data.l[0] = 2;
        msg.xclient.data.l[1] = CurrentTime;
        XSendEvent(dpy, DefaultRootWindow(dpy), False, SubstructureRedirectMask | SubstructureNotifyMask, &msg);
    } else {
        XRaiseWindow(dpy, (Window)(intptr_t)hWnd);
        XSetInputFocus(dpy, (Window)(intptr_t)hWnd, RevertToPointerRoot, CurrentTime);
    }
    XSync(dpy, False);
    end();
    return !grab_failed;
}

int SetCursorPos(int X, int Y) {
    if (!begin()) return 0;
    XWarpPointer(dpy, None, DefaultRootWindow(dpy), 0, 0, 0, 0, X, Y);
    XSync(dpy, False);
    end();
    return 1;
}

#define MOUSEEVENTF_LEFTDOWN 0x0002
#define MOUSEEVENTF_LEFTUP 0x0004

void mouse_event(unsigned int dwFlags, unsigned int dx, unsigned int dy, unsigned int dwData, void *dwExtraInfo) {
    (void)dx; (void)dy; (void)dwData; (void)dwExtraInfo;
    if (!begin()) return;
    if (dwFlags & MOUSEEVENTF_LEFTDOWN) XTestFakeButtonEvent(dpy, 1, True, CurrentTime);
    if (dwFlags & MOUSEEVENTF_LEFTUP) XTestFakeButtonEvent(dpy, 1, False, CurrentTime);
    XSync(dpy, False);
    end();
}

/* Only the mouse buttons: bit 15 is set while the button is down. */
short GetAsyncKeyState(int vKey) {
    static const unsigned int masks[] = { 0, Button1Mask, Button3Mask, 0, Button2Mask };
    if (vKey < 1 || vKey > 4 || !masks[vKey] || !begin()) return 0;
    Window root, child;
    int rx, ry, wx, wy;
    unsigned int mask = 0;
    XQueryPointer(dpy, DefaultRootWindow(dpy), &root, &child, &rx, &ry, &wx, &wy, &mask);
    end();
    return (mask & masks[vKey]) ? (short)0x8000 : 0;
}

typedef int (*EnumWindowsProc)(void *hWnd, void *lParam);

/* The top-level windows, newest last: the window manager's client list where one runs (the root's
 * children are then its frames), else the root's viewable children. The callback is called
 * without the lock, as it may call back into this library. */
int EnumWindows(EnumWindowsProc lpEnumFunc, void *lParam) {
    if (!begin()) return 0;
    unsigned long clients_n = 0, *clients = wm_supports("_NET_CLIENT_LIST") ? root_list("_NET_CLIENT_LIST", &clients_n) : NULL;
    Window root, parent, *children = NULL;
    unsigned int n = 0;
    if (!clients) XQueryTree(dpy, DefaultRootWindow(dpy), &root, &parent, &children, &n);
    Window *list = calloc(n + clients_n + 1, sizeof(Window));
    unsigned int count = 0;
    for (unsigned long i = 0; i < clients_n; i++) list[count++] = clients[i];
    for (unsigned int i = 0; i < n; i++) {
        XWindowAttributes a;
        if (XGetWindowAttributes(dpy, children[i], &a) && a.map_state == IsViewable) list[count++] = children[i];
    }
    if (clients) XFree(clients);
    if (children) XFree(children);
    end();
    for (unsigned int i = 0; i < count; i++)
        if (!lpEnumFunc((void *)(intptr_t)list[i], lParam)) break;
    free(list);
    return 1;
}

/* The process that made the window, as the X server knows its client (X-Resource extension). */
unsigned int GetWindowThreadProcessId(void *hWnd, unsigned int *lpdwProcessId) {
    if (lpdwProcessId) *lpdwProcessId = 0;
    if (!hWnd || !begin()) return 0;
    XResClientIdSpec spec = { (XID)(intptr_t)hWnd, XRES_CLIENT_ID_PID_MASK };
    long count = 0;
    XResClientIdValue *ids = NULL;
    pid_t pid = -1;
    if (XResQueryClientIds(dpy, 1, &spec, &count, &ids) == Success) {
        for (long i = 0; i < count && pid == -1; i++) pid = XResGetClientPid(&ids[i]);
        XResClientIdsDestroy(count, ids);
    }
    end();
    if (pid == -1) return 0;
    if (lpdwProcessId) *lpdwProcessId = (unsigned int)pid;
    return (unsigned int)pid;
}
