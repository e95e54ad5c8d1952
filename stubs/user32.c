/* Stand-in for the Windows library user32, which this OS lacks: the seven functions that the
   Declares in Form1.vb call, done with Xlib on the program's display. A window handle is an X
   window id; the top-level windows are the root window's children. scripts/env.sh builds it
   as libuser32.so (with libUser32.so beside it), which Mono finds for "user32", "User32" and
   "user32.dll". */
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <string.h>

typedef int (*WNDENUMPROC)(int hwnd, int lParam);

static Display *pantalla;
static int (*anterior)(Display *, XErrorEvent *);

/* A window that is gone gives an X error: it is ignored, as Windows answers 0 for a bad handle.
   The handler is ours only during a call, so the program's own X errors keep theirs. */
static int ignorar(Display *d, XErrorEvent *e) { return 0; }

static Display *abrir(void)
{
    if (!pantalla) pantalla = XOpenDisplay(NULL);
    if (pantalla) anterior = XSetErrorHandler(ignorar);
    return pantalla;
}

static void cerrar(void)
{
    XSync(pantalla, False);
    XSetErrorHandler(anterior);
}

static int propietario(int hwnd)
{
    Window dueno = 0;
    if (!abrir()) return 0;
    if (!XGetTransientForHint(pantalla, (Window)hwnd, &dueno)) dueno = 0;
    cerrar();
    return (int)dueno;
}

int EnumWindows(WNDENUMPROC callback, int lParam)
{
    Window raiz, padre, *hijos = NULL;
    unsigned int n = 0;
    if (!abrir()) return 0;
    if (!XQueryTree(pantalla, DefaultRootWindow(pantalla), &raiz, &padre, &hijos, &n)) n = 0;
    cerrar();
    /* XQueryTree lists them bottom to top; Windows goes from the top of the Z order, and answers
       0 when the callback stops it. */
    while (n > 0 && callback((int)hijos[n - 1], lParam)) n--;
    if (hijos) XFree(hijos);
    return n == 0;
}

int IsWindowVisible(int hwnd)
{
    XWindowAttributes a;
    int visible;
    if (!abrir()) return 0;
    visible = XGetWindowAttributes(pantalla, (Window)hwnd, &a) && a.map_state == IsViewable;
    cerrar();
    return visible;
}

int GetParent(int hwnd) { return propietario(hwnd); }

int GetWindow(int hwnd, int wCmd) { return wCmd == 4 ? propietario(hwnd) : 0; }

/* X keeps no extended styles. */
int GetWindowLongA(int hwnd, int nIndex) { return 0; }

int GetWindowTextA(int hwnd, char *lpString, int cch)
{
    char *nombre = NULL;
    int largo = 0;
    if (cch <= 0 || !abrir()) return 0;
    if (XFetchName(pantalla, (Window)hwnd, &nombre) && nombre) {
        largo = strlen(nombre);
        if (largo > cch - 1) largo = cch - 1;
        memcpy(lpString, nombre, largo);
        XFree(nombre);
    }
    lpString[largo] = 0;
    cerrar();
    return largo;
}

/* SW_HIDE (0) unmaps the window; any other command maps and raises it. Like Windows, it answers
   whether the window was visible before. */
int ShowWindow(int hwnd, int nCmdShow)
{
    XWindowAttributes a;
    int antes;
    if (hwnd == 0 || !abrir()) return 0;
    antes = XGetWindowAttributes(pantalla, (Window)hwnd, &a) && a.map_state != IsUnmapped;
    if (nCmdShow == 0) XUnmapWindow(pantalla, (Window)hwnd);
    else XMapRaised(pantalla, (Window)hwnd);
    cerrar();
    return antes;
}
