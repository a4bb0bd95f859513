/*
 * Stand-in for the Windows user32.dll window-message calls under Mono on Linux (X11):
 * RegisterWindowMessageA, PostMessageA, GetWindowTextA.
 * Built by build.sh into libuser32.so and mapped with <dllmap> in the programs' App.config.
 *
 * A window handle of Mono's WinForms is the X id of the form's client window; the form's
 * Text is the name (WM_NAME) of its parent X window. PostMessageA sends an X ClientMessage
 * with the atom Mono's WinForms uses for posted messages (_SWF_PostMessageAtom, data: hwnd,
 * msg, wParam, lParam) to that window; the receiving process, this one or another on the
 * same display, hands it to the window's WndProc. RegisterWindowMessageA derives the number
 * from the string (without case), so every process gets the same one. 0 means failure.
 */
#include <X11/Xlib.h>
#include <ctype.h>
#include <pthread.h>
#include <string.h>

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static Display *dpy;
static int failed;
static int (*prev_handler)(Display *, XErrorEvent *);

static int on_error(Display *d, XErrorEvent *ev)
{
    if (d == dpy) { failed = 1; return 0; }
    return prev_handler(d, ev);
}

/* This library's own connection to the display; errors on it are caught until end_x. */
static Display *begin_x(void)
{
    pthread_mutex_lock(&lock);
    if (!dpy) dpy = XOpenDisplay(NULL);
    if (!dpy) { pthread_mutex_unlock(&lock); return NULL; }
    failed = 0;
    prev_handler = XSetErrorHandler(on_error);
    return dpy;
}

static int end_x(void)
{
    XSync(dpy, False);
    XSetErrorHandler(prev_handler);
    int ok = !failed;
    pthread_mutex_unlock(&lock);
    return ok;
}

int RegisterWindowMessageA(const char *name)
{
    if (!name || !*name) return 0;
    unsigned h = 2166136261u;
    for (; *name; name++) h = (h ^ (unsigned char)toupper((unsigned char)*name)) * 16777619u;
    return 0xC000 + (int)(h % 0x4000);
}

int PostMessageA(int hwnd, unsigned msg, int wparam, int lparam)
{
    Display *d = begin_x();
    if (!d) return 0;
    XEvent ev;
    memset(&ev, 0, sizeof ev);
    ev.xclient.type = ClientMessage;
    ev.xclient.window = (Window)(unsigned)hwnd;
    ev.xclient.message_type = XInternAtom(d, "_SWF_PostMessageAtom", False);
    ev.xclient.format = 32;
    ev.xclient.data.l[0] = (unsigned)hwnd;
    ev.xclient.data.l[1] = msg;
    ev.xclient.data.l[2] = wparam;
    ev.xclient.data.l[3] = lparam;
    Status sent = XSendEvent(d, (Window)(unsigned)hwnd, False, NoEventMask, &ev);
    return end_x() && sent;
}

int GetWindowTextA(int hwnd, char *buf, int size)
{
    if (size <= 0) return 0;
    buf[0] = 0;
    Display *d = begin_x();
    if (!d) return 0;
    Window w = (Window)(unsigned)hwnd, root, parent, *kids = NULL;
    unsigned nkids;
    char *name = NULL;
    if (XQueryTree(d, w, &root, &parent, &kids, &nkids)) {
        if (kids) XFree(kids);
        XFetchName(d, parent != root ? parent : w, &name);
    }
    int ok = end_x(), count = 0;
    if (ok && name) {
        size_t n = strlen(name);
        if (n > (size_t)size - 1) {
            n = (size_t)size - 1;
            while (n > 0 && ((unsigned char)name[n] & 0xC0) == 0x80) n--;
        }
        memcpy(buf, name, n);
        buf[n] = 0;
        for (size_t i = 0; i < n; i++)
            if (((unsigned char)name[i] & 0xC0) != 0x80) count++;
    }
    if (name) XFree(name);
    return count;
}
