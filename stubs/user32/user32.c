/* Stand-in for Windows user32: the calls RENBELIX makes (BlockInput, EnumWindows and the window
 * calls of fEnumWindowsCallBack), answered from the X server named by $DISPLAY.
 * Window handles are X window ids. Without a display every call returns 0. */
#include <X11/Xlib.h>
#include <X11/Xatom.h>
#include <X11/Xutil.h>
#include <stdlib.h>
#include <string.h>

static Display *dpy;

static Display *pantalla(void)
{
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    return dpy;
}

/* Keyboard and mouse: grabbed on the root window (nothing else gets them) or released. */
int BlockInput(int fBlockIt)
{
    Display *d = pantalla();
    if (!d)
        return 0;
    Window root = DefaultRootWindow(d);
    if (fBlockIt) {
        int k = XGrabKeyboard(d, root, False, GrabModeAsync, GrabModeAsync, CurrentTime);
        int p = XGrabPointer(d, root, False, ButtonPressMask | ButtonReleaseMask | PointerMotionMask,
                             GrabModeAsync, GrabModeAsync, None, None, CurrentTime);
        if (k == GrabSuccess && p == GrabSuccess)
            return 1;
    }
    XUngrabKeyboard(d, CurrentTime);
    XUngrabPointer(d, CurrentTime);
    XFlush(d);
    return !fBlockIt;
}

/* Calls lpEnumFunc for every top-level window (child of the root) until it returns 0. */
int EnumWindows(int (*lpEnumFunc)(int hwnd, int lParam), int lParam)
{
    Display *d = pantalla();
    Window root, parent, *hijos = NULL;
    unsigned int n, i;
    if (!d || !XQueryTree(d, DefaultRootWindow(d), &root, &parent, &hijos, &n))
        return 0;
    for (i = 0; i < n; i++)
        if (!lpEnumFunc((int)hijos[i], lParam))
            break;
    if (hijos)
        XFree(hijos);
    return 1;
}

int IsWindowVisible(int hwnd)
{
    XWindowAttributes a;
    Display *d = pantalla();
    return d && XGetWindowAttributes(d, (Window)hwnd, &a) && a.map_state != IsUnmapped;
}

/* 0 for a top-level window, otherwise the X parent. */
int GetParent(int hwnd)
{
    Window root, parent = 0, *hijos = NULL;
    unsigned int n;
    Display *d = pantalla();
    if (!d || !XQueryTree(d, (Window)hwnd, &root, &parent, &hijos, &n))
        return 0;
    if (hijos)
        XFree(hijos);
    return parent == root ? 0 : (int)parent;
}

/* Only GW_OWNER (4): the WM_TRANSIENT_FOR window, or 0. */
int GetWindow(int hwnd, int wCmd)
{
    Window owner = 0;
    Display *d = pantalla();
    if (!d || wCmd != 4 || !XGetTransientForHint(d, (Window)hwnd, &owner))
        return 0;
    return (int)owner;
}

/* No Windows styles on X: every window reads as a plain one (0). */
int GetWindowLongA(int hwnd, int nIndex)
{
    return 0;
}

/* Title (_NET_WM_NAME, else WM_NAME) into lpString: at most cch - 1 bytes and a terminator;
 * returns the bytes copied. */
int GetWindowTextA(int hwnd, char *lpString, int cch)
{
    Display *d = pantalla();
    Atom tipo;
    int formato, n = 0;
    unsigned long cuantos, resto;
    unsigned char *texto = NULL;
    char *nombre = NULL;
    if (!d || !lpString || cch <= 0)
        return 0;
    if (XGetWindowProperty(d, (Window)hwnd, XInternAtom(d, "_NET_WM_NAME", False), 0, 1024, False,
                           XInternAtom(d, "UTF8_STRING", False), &tipo, &formato, &cuantos, &resto,
                           &texto) == Success && texto && cuantos > 0)
        nombre = (char *)texto;
    else {
        if (texto)
            XFree(texto);
        if (XFetchName(d, (Window)hwnd, &nombre) == 0)
            nombre = NULL;
    }
    if (nombre) {
        n = strlen(nombre);
        if (n > cch - 1)
            n = cch - 1;
        memcpy(lpString, nombre, n);
        XFree(nombre);
    }
    lpString[n] = 0;
    return n;
}
