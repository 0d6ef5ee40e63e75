/* Stand-in for the Windows library user32 on Linux (Mono on X11), with only the two calls the main
 * window's title bar makes: ReleaseCapture lets go of the pointer, and SendMessageA with
 * WM_NCLBUTTONDOWN/HTCAPTION moves the window with the pointer until the left button is up, as
 * Windows does. src/sytedex.vbproj builds it with gcc into libuser32.so beside the program, where
 * Mono finds it. Under Mono the window handle is an X window id. */
#include <X11/Xlib.h>
#include <unistd.h>

#define WM_NCLBUTTONDOWN 0xA1
#define HTCAPTION 2

static Display *dpy;

static int open_display(void)
{
    if (!dpy) dpy = XOpenDisplay(NULL);
    return dpy != NULL;
}

int ReleaseCapture(void)
{
    if (!open_display()) return 0;
    XUngrabPointer(dpy, CurrentTime);
    XFlush(dpy);
    return 1;
}

/* lParam: Mono passes a pointer to what it made of the VB Object; it is not used. */
int SendMessageA(int hwnd, int wMsg, int wParam, void *lParam)
{
    Window win = (Window)(unsigned int)hwnd, root, parent, child, *children;
    unsigned int n, mask;
    int x0, y0, x, y, lx, ly, wx, wy;
    XWindowAttributes attr;

    if (wMsg != WM_NCLBUTTONDOWN || wParam != HTCAPTION || !open_display()) return 0;
    /* The window to move is the top-level one: the child of the root. */
    for (;;) {
        if (!XQueryTree(dpy, win, &root, &parent, &children, &n)) return 0;
        if (children) XFree(children);
        if (parent == root) break;
        win = parent;
    }
    XGetWindowAttributes(dpy, win, &attr);
    XQueryPointer(dpy, root, &root, &child, &x0, &y0, &wx, &wy, &mask);
    lx = x0; ly = y0;
    while (XQueryPointer(dpy, root, &root, &child, &x, &y, &wx, &wy, &mask) && (mask & Button1Mask)) {
        if (x != lx || y != ly) {
            XMoveWindow(dpy, win, attr.x + x - x0, attr.y + y - y0);
            XFlush(dpy);
            lx = x; ly = y;
        }
        usleep(10000);
    }
    return 0;
}
