/* Stand-in for the Windows DLL functions this project P/Invokes (user32: GetForegroundWindow, SetForegroundWindow,
 * FindWindow, ShowWindowAsync, IsIconic; mpr: WNetGetConnectionA; oleacc: AccessibleChildren), written from the
 * calls this project makes. Window handles are X11 window ids, which is what Mono's Windows Forms hands out as
 * Control.Handle; the user32 functions act on the X display named by $DISPLAY. Mono loads this library in place
 * of user32.dll, mpr.dll and oleacc.dll through the dllmap in dllmap.config (see native.targets). */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <stdint.h>
#include <string.h>

#define ERROR_BAD_DEVICE 1200
#define ERROR_NOT_CONNECTED 2250
#define S_FALSE 1

static Display *dpy;
static int x_error;

static Display *display(void)
{
    if (!dpy) dpy = XOpenDisplay(NULL);
    return dpy;
}

static int on_error(Display *d, XErrorEvent *e) { (void)d; (void)e; x_error = 1; return 0; }

/* Runs XSync with an error handler of our own so that a bad handle gives FALSE instead of ending the process. */
static int sync_ok(XErrorHandler old)
{
    XSync(dpy, False);
    XSetErrorHandler(old);
    return !x_error;
}

static int window_attributes(Window w, XWindowAttributes *a)
{
    if (!display() || !w) return 0;
    x_error = 0;
    XErrorHandler old = XSetErrorHandler(on_error);
    int ok = XGetWindowAttributes(dpy, w, a);
    return sync_ok(old) && ok;
}

/* The window that holds the input focus (the one SetForegroundWindow last gave it to); 0 when none does. */
void *GetForegroundWindow(void)
{
    Window focus;
    int revert;
    if (!display()) return 0;
    XGetInputFocus(dpy, &focus, &revert);
    if (focus == None || focus == PointerRoot) return 0;
    return (void *)(uintptr_t)focus;
}

int SetForegroundWindow(void *hWnd)
{
    XWindowAttributes a;
    Window w = (Window)(uintptr_t)hWnd;
    if (!window_attributes(w, &a) || a.map_state != IsViewable) return 0;
    x_error = 0;
    XErrorHandler old = XSetErrorHandler(on_error);
    XRaiseWindow(dpy, w);
    XSetInputFocus(dpy, w, RevertToParent, CurrentTime);
    return sync_ok(old);
}

static Window find_window(Window w, const char *cls, const char *title)
{
    Window root, parent, *children, found = 0;
    unsigned int n, i;
    char *name = NULL;
    XClassHint hint = { NULL, NULL };
    int match = 1;
    if (title) {
        match = XFetchName(dpy, w, &name) && strcmp(name, title) == 0;
        if (name) XFree(name);
    }
    if (match && cls) {
        match = XGetClassHint(dpy, w, &hint) && hint.res_class && strcmp(hint.res_class, cls) == 0;
        if (hint.res_name) XFree(hint.res_name);
        if (hint.res_class) XFree(hint.res_class);
    }
    if (match && (cls || title)) return w;
    if (!XQueryTree(dpy, w, &root, &parent, &children, &n)) return 0;
    for (i = 0; i < n && !found; i++) found = find_window(children[i], cls, title);
    if (children) XFree(children);
    return found;
}

/* The first window whose class (WM_CLASS) and title (WM_NAME) match; a NULL argument matches any. */
void *FindWindow(const char *lpClassName, const char *lpWindowName)
{
    if (!display()) return 0;
    x_error = 0;
    XErrorHandler old = XSetErrorHandler(on_error);
    Window w = find_window(DefaultRootWindow(dpy), lpClassName, lpWindowName);
    sync_ok(old);
    return (void *)(uintptr_t)w;
}

void *FindWindowA(const char *lpClassName, const char *lpWindowName) { return FindWindow(lpClassName, lpWindowName); }

/* Returns whether the window was visible before: SW_HIDE (0) unmaps it, the minimize commands (2, 6, 7, 11)
 * iconify it, all others (SW_RESTORE 9, SW_SHOW 5 ...) map and raise it. */
int ShowWindowAsync(void *hWnd, int nCmdShow)
{
    XWindowAttributes a;
    Window w = (Window)(uintptr_t)hWnd;
    if (!window_attributes(w, &a)) return 0;
    if (nCmdShow == 0) XUnmapWindow(dpy, w);
    else if (nCmdShow == 2 || nCmdShow == 6 || nCmdShow == 7 || nCmdShow == 11) XIconifyWindow(dpy, w, DefaultScreen(dpy));
    else XMapRaised(dpy, w);
    XFlush(dpy);
    return a.map_state == IsViewable;
}

/* A window is iconic when its WM_STATE (set by the window manager) says IconicState. */
int IsIconic(void *hWnd)
{
    XWindowAttributes a;
    Window w = (Window)(uintptr_t)hWnd;
    Atom type, wm_state;
    int format, iconic = 0;
    unsigned long n, after;
    unsigned char *data = NULL;
    if (!window_attributes(w, &a)) return 0;
    wm_state = XInternAtom(dpy, "WM_STATE", False);
    if (XGetWindowProperty(dpy, w, wm_state, 0, 2, False, wm_state, &type, &format, &n, &after, &data) == Success
        && data && n >= 1 && format == 32)
        iconic = ((long *)data)[0] == IconicState;
    if (data) XFree(data);
    return iconic;
}

/* No drive letter is mapped to a network share here, so every local name gets ERROR_NOT_CONNECTED and the buffer is
 * left as it is. */
int WNetGetConnectionA(const char *lpLocalName, char *lpRemoteName, int *lpnLength)
{
    (void)lpRemoteName; (void)lpnLength;
    if (!lpLocalName || !*lpLocalName) return ERROR_BAD_DEVICE;
    return ERROR_NOT_CONNECTED;
}

/* There is no accessibility server (MSAA) here, so no container has accessible children: none are obtained. */
unsigned int AccessibleChildren(void *paccContainer, int iChildStart, int cChildren, void *rgvarChildren, int *pcObtained)
{
    (void)paccContainer; (void)iChildStart; (void)cChildren; (void)rgvarChildren;
    if (pcObtained) *pcObtained = 0;
    return S_FALSE;
}
