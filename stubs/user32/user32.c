/* Stand-in for the three low-level keyboard hook functions of the Windows library user32
   (SetWindowsHookExA, UnhookWindowsHookEx, CallNextHookEx) as 005_MelmeVel/src/LLHooks.vb declares them,
   for Mono on X11. The hotkeys Scroll Lock, Print, F12 and Pause are grabbed on the X display's root
   window by a reader thread; each press and release is queued as a KBDLLHOOKSTRUCT and handed to the hook
   procedure on the thread that installed the hook, as Windows does: a hidden Windows Forms control made
   on that thread gets a BeginInvoke whose callback calls the hook procedure from that thread's message loop. */
#include <X11/Xlib.h>
#include <X11/keysym.h>
#include <pthread.h>
#include <poll.h>
#include <unistd.h>
#include <stdint.h>

/* the few Mono embedding functions used (exported by the mono runtime that loads this library) */
typedef void MonoObject;
extern void *mono_domain_get(void);
extern void *mono_thread_attach(void *domain);
extern void mono_thread_detach(void *thread);
extern void *mono_threads_enter_gc_safe_region_unbalanced(void **stackdata);
extern void mono_threads_exit_gc_safe_region_unbalanced(void *cookie, void **stackdata);
extern void *mono_get_corlib(void);
extern void *mono_image_loaded(const char *name);
extern MonoObject *mono_object_new(void *domain, void *klass);
extern void mono_runtime_object_init(MonoObject *obj);
extern void *mono_class_from_name(void *image, const char *ns, const char *name);
extern void *mono_class_get_method_from_name(void *klass, const char *name, int nargs);
extern void *mono_class_get_type(void *klass);
extern MonoObject *mono_type_get_object(void *domain, void *type);
extern MonoObject *mono_runtime_invoke(void *method, void *obj, void **params, MonoObject **exc);
extern void *mono_object_get_virtual_method(MonoObject *obj, void *method);
extern uint32_t mono_gchandle_new(MonoObject *obj, int pinned);
extern MonoObject *mono_gchandle_get_target(uint32_t handle);
extern void mono_gchandle_free(uint32_t handle);

typedef struct { int32_t vkCode, scanCode, flags, time, dwExtraInfo; } KBDLLHOOKSTRUCT;
typedef int32_t (*HOOKPROC)(int32_t nCode, int32_t wParam, KBDLLHOOKSTRUCT *lParam);

#define WH_KEYBOARD_LL 13
#define WM_KEYDOWN 0x100
#define WM_KEYUP 0x101
#define LLKHF_UP 0x80

static const struct { KeySym sym; int32_t vk; } keys[] = {
    { XK_Scroll_Lock, 0x91 }, { XK_Print, 0x2A }, { XK_F12, 0x7B }, { XK_Pause, 0x13 } };
#define NKEYS (sizeof keys / sizeof keys[0])

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static HOOKPROC proc;                 /* installed hook procedure, NULL when none */
static int32_t handle;                /* handle of the installed hook */
static Display *dpy;
static pthread_t reader;
static int stopfd[2];
static void *domain, *control;        /* the hooking thread's application domain, System.Windows.Forms.Control */
static uint32_t ctl, cb;              /* GC handles: control on the hooking thread, its callback */
static struct { int32_t wParam; KBDLLHOOKSTRUCT k; } queue[64];
static int qhead, qtail;

/* a key another client has grabbed already is left to it */
static int ignore_error(Display *d, XErrorEvent *e)
{
    (void)d; (void)e;
    return 0;
}

static MonoObject *invoke(void *klass, const char *name, int n, MonoObject *obj, void **args)
{
    void *m = mono_class_get_method_from_name(klass, name, n);
    if (obj) m = mono_object_get_virtual_method(obj, m);
    return mono_runtime_invoke(m, obj, args, NULL);
}

/* runs on the hooking thread (posted): hands every queued key event to the hook procedure */
static void deliver(void)
{
    for (;;) {
        pthread_mutex_lock(&lock);
        HOOKPROC p = proc;
        if (!p || qhead == qtail) { qhead = qtail; pthread_mutex_unlock(&lock); return; }
        int32_t w = queue[qhead].wParam; KBDLLHOOKSTRUCT k = queue[qhead].k;
        qhead = (qhead + 1) % 64;
        pthread_mutex_unlock(&lock);
        p(0, w, &k);
    }
}

static void *read_keys(void *arg)
{
    (void)arg;
    void *thread = mono_thread_attach(domain), *stackdata;
    struct pollfd fds[2] = { { ConnectionNumber(dpy), POLLIN, 0 }, { stopfd[0], POLLIN, 0 } };
    for (;;) {
        while (XPending(dpy)) {
            XEvent ev;
            XNextEvent(dpy, &ev);
            if (ev.type != KeyPress && ev.type != KeyRelease) continue;
            KeySym sym = XLookupKeysym(&ev.xkey, 0);
            for (unsigned i = 0; i < NKEYS; i++) {
                if (keys[i].sym != sym) continue;
                pthread_mutex_lock(&lock);
                if ((qtail + 1) % 64 != qhead) {
                    queue[qtail].wParam = ev.type == KeyPress ? WM_KEYDOWN : WM_KEYUP;
                    KBDLLHOOKSTRUCT k = { keys[i].vk, (int32_t)ev.xkey.keycode - 8,
                                          ev.type == KeyPress ? 0 : LLKHF_UP, (int32_t)ev.xkey.time, 0 };
                    queue[qtail].k = k;
                    qtail = (qtail + 1) % 64;
                }
                pthread_mutex_unlock(&lock);
                void *args[1] = { mono_gchandle_get_target(cb) };
                invoke(control, "BeginInvoke", 1, mono_gchandle_get_target(ctl), args);
            }
        }
        /* while it waits, the thread is in a GC-safe region, so a garbage collection does not wait on it */
        void *cookie = mono_threads_enter_gc_safe_region_unbalanced(&stackdata);
        int n = poll(fds, 2, -1);
        mono_threads_exit_gc_safe_region_unbalanced(cookie, &stackdata);
        if (n < 0) continue;
        if (fds[1].revents) break;
    }
    mono_thread_detach(thread);
    return NULL;
}

int32_t SetWindowsHookExA(int32_t idHook, HOOKPROC lpfn, int32_t hmod, int32_t dwThreadId)
{
    (void)hmod; (void)dwThreadId;
    if (idHook != WH_KEYBOARD_LL || !lpfn || proc) return 0;
    if (!(dpy = XOpenDisplay(NULL))) return 0;
    /* a control with a handle on the calling thread, and a MethodInvoker that calls deliver() */
    domain = mono_domain_get();
    void *forms = mono_image_loaded("System.Windows.Forms");
    if (!forms) { XCloseDisplay(dpy); dpy = NULL; return 0; }
    control = mono_class_from_name(forms, "System.Windows.Forms", "Control");
    MonoObject *c = mono_object_new(domain, control);
    mono_runtime_object_init(c);
    invoke(control, "get_Handle", 0, c, NULL);
    void *marshal = mono_class_from_name(mono_get_corlib(), "System.Runtime.InteropServices", "Marshal");
    void *invoker = mono_class_from_name(forms, "System.Windows.Forms", "MethodInvoker");
    void *fn = (void *)deliver;
    void *args[2] = { &fn, mono_type_get_object(domain, mono_class_get_type(invoker)) };
    ctl = mono_gchandle_new(c, 0);
    cb = mono_gchandle_new(invoke(marshal, "GetDelegateForFunctionPointer", 2, NULL, args), 0);
    Window root = DefaultRootWindow(dpy);
    XSync(dpy, False);
    XErrorHandler previous = XSetErrorHandler(ignore_error);
    /* each modifier combination on its own, so a combination another client holds (a window manager's
       Control+F12) stays with it and the rest are still seen */
    for (unsigned i = 0; i < NKEYS; i++) {
        KeyCode code = XKeysymToKeycode(dpy, keys[i].sym);
        for (unsigned mods = 0; code && mods < 256; mods++)
            XGrabKey(dpy, code, mods, root, True, GrabModeAsync, GrabModeAsync);
    }
    XSync(dpy, False);
    XSetErrorHandler(previous);
    pthread_mutex_lock(&lock);
    proc = lpfn; qhead = qtail = 0; handle++;
    pthread_mutex_unlock(&lock);
    if (pipe(stopfd) != 0 || pthread_create(&reader, NULL, read_keys, NULL) != 0) return 0;
    return handle;
}

int32_t UnhookWindowsHookEx(int32_t hHook)
{
    if (!proc || hHook != handle) return 0;
    pthread_mutex_lock(&lock);
    proc = NULL;
    pthread_mutex_unlock(&lock);
    if (write(stopfd[1], "x", 1) == 1) pthread_join(reader, NULL);
    close(stopfd[0]); close(stopfd[1]);
    XCloseDisplay(dpy);
    dpy = NULL;
    MonoObject *c = mono_gchandle_get_target(ctl);
    uint8_t disposing = 1;
    void *args[1] = { &disposing };
    invoke(control, "Dispose", 1, c, args);
    mono_gchandle_free(ctl); mono_gchandle_free(cb);
    return 1;
}

/* no further hooks in the chain: the key goes on as it is */
int32_t CallNextHookEx(int32_t hHook, int32_t nCode, int32_t wParam, KBDLLHOOKSTRUCT *lParam)
{
    (void)hHook; (void)nCode; (void)wParam; (void)lParam;
    return 0;
}
