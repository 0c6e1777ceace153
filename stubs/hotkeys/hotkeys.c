/* Stand-in for user32's RegisterHotKey and UnregisterHotKey: the key is grabbed on the X display, and each
   press is posted to the window as WM_HOTKEY in the X ClientMessage that Mono's X11 driver reads as a
   posted message (atom _SWF_PostMessageAtom; data: hwnd, message, wParam, lParam). */
#include <X11/Xlib.h>
#include <X11/keysym.h>
#include <poll.h>
#include <pthread.h>

#define WM_HOTKEY 0x312
#define MOD_MASKS (ShiftMask | ControlMask | Mod1Mask | Mod4Mask)

static Display *dpy;
static Atom post_atom;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static struct { long hwnd; int id, mods, vk; KeyCode code; unsigned int mask; } keys[64];
static int nkeys, x_error;
static int (*mono_handler)(Display *, XErrorEvent *);

/* Errors on this connection are noted; those on Mono's go on to Mono's handler. */
static int note_error(Display *d, XErrorEvent *e)
{
    if (d != dpy) return mono_handler ? mono_handler(d, e) : 0;
    x_error = e->error_code;
    return 0;
}

/* Win32 modifiers: Alt 1, Control 2, Shift 4, Win 8. */
static unsigned int x_mask(int mods)
{
    return (mods & 1 ? Mod1Mask : 0) | (mods & 2 ? ControlMask : 0) | (mods & 4 ? ShiftMask : 0) | (mods & 8 ? Mod4Mask : 0);
}

/* The grab also holds with Caps Lock and Num Lock on. */
static void grab(KeyCode code, unsigned int mask, int on)
{
    static const unsigned int locks[] = { 0, LockMask, Mod2Mask, LockMask | Mod2Mask };
    for (int i = 0; i < 4; i++)
        if (on) XGrabKey(dpy, code, mask | locks[i], DefaultRootWindow(dpy), True, GrabModeAsync, GrabModeAsync);
        else XUngrabKey(dpy, code, mask | locks[i], DefaultRootWindow(dpy));
}

static void *watch_keys(void *unused)
{
    struct pollfd fd = { ConnectionNumber(dpy), POLLIN, 0 };
    for (;;) {
        poll(&fd, 1, 50);
        pthread_mutex_lock(&lock);
        while (XPending(dpy)) {
            XEvent ev;
            XNextEvent(dpy, &ev);
            if (ev.type != KeyPress) continue;
            for (int i = 0; i < nkeys; i++)
                if (keys[i].code == ev.xkey.keycode && keys[i].mask == (ev.xkey.state & MOD_MASKS)) {
                    XEvent msg = { 0 };
                    msg.xclient.type = ClientMessage;
                    msg.xclient.window = keys[i].hwnd;
                    msg.xclient.message_type = post_atom;
                    msg.xclient.format = 32;
                    msg.xclient.data.l[0] = keys[i].hwnd;
                    msg.xclient.data.l[1] = WM_HOTKEY;
                    msg.xclient.data.l[2] = keys[i].id;
                    msg.xclient.data.l[3] = (keys[i].vk << 16) | keys[i].mods;
                    XSendEvent(dpy, keys[i].hwnd, False, NoEventMask, &msg);
                }
            XFlush(dpy);
        }
        pthread_mutex_unlock(&lock);
    }
    return 0;
}

/* Returns nonzero when the key is now held for the window; zero when there is no display, the key is
   unknown, or this or another program already holds that key with those modifiers. */
int RegisterHotKey(void *hWnd, int id, int fsModifiers, int vk)
{
    int ok = 0;
    pthread_mutex_lock(&lock);
    if (!dpy && (dpy = XOpenDisplay(0))) {
        pthread_t thread;
        post_atom = XInternAtom(dpy, "_SWF_PostMessageAtom", False);
        mono_handler = XSetErrorHandler(note_error);
        pthread_create(&thread, 0, watch_keys, 0);
        pthread_detach(thread);
    }
    /* Virtual keys A-Z and 0-9 are their own keysyms; VK_PAUSE is 0x13. */
    KeyCode code = dpy && nkeys < 64 ? XKeysymToKeycode(dpy, vk == 0x13 ? XK_Pause : (KeySym)vk) : 0;
    unsigned int mask = x_mask(fsModifiers);
    for (int i = 0; i < nkeys && code; i++)
        if (keys[i].code == code && keys[i].mask == mask) code = 0;
    if (code) {
        x_error = 0;
        grab(code, mask, 1);
        XSync(dpy, False);
        if ((ok = !x_error)) {
            keys[nkeys].hwnd = (long)hWnd; keys[nkeys].id = id; keys[nkeys].mods = fsModifiers; keys[nkeys].vk = vk;
            keys[nkeys].code = code; keys[nkeys++].mask = mask;
        } else {
            grab(code, mask, 0);
            XSync(dpy, False);
        }
    }
    pthread_mutex_unlock(&lock);
    return ok;
}

/* Releases the window's hotkey with that id; zero when it held none. */
int UnregisterHotKey(void *hWnd, int id)
{
    int found = 0;
    pthread_mutex_lock(&lock);
    for (int i = 0; i < nkeys; i++)
        if (keys[i].hwnd == (long)hWnd && keys[i].id == id) {
            grab(keys[i].code, keys[i].mask, 0);
            keys[i--] = keys[--nkeys];
            found = 1;
        }
    if (found) XFlush(dpy);
    pthread_mutex_unlock(&lock);
    return found;
}
