/* Stand-in for Windows' user32.dll, built into libuser32.so: only the two functions that FrmMain declares,
   done through Xlib so that Toggle Full Screen works under Mono on an X display. */
#include <X11/Xlib.h>

int GetSystemMetrics(int which)
{
    Display *display = XOpenDisplay(NULL);
    int size = 0;
    if (display == NULL)
        return 0;
    if (which == 0) /* SM_CXSCREEN */
        size = DisplayWidth(display, DefaultScreen(display));
    else if (which == 1) /* SM_CYSCREEN */
        size = DisplayHeight(display, DefaultScreen(display));
    XCloseDisplay(display);
    return size;
}

int SetWindowPos(Window window, Window insertAfter, int x, int y, int cx, int cy, int flags)
{
    Display *display = XOpenDisplay(NULL);
    Window root, parent, *children;
    unsigned int count;
    if (display == NULL)
        return 0;
    /* The form's handle may be an inner window: go up to its top-level window, the child of the root. */
    while (XQueryTree(display, window, &root, &parent, &children, &count)) {
        if (children != NULL)
            XFree(children);
        if (parent == root)
            break;
        window = parent;
    }
    XMoveResizeWindow(display, window, x, y, cx, cy);
    XRaiseWindow(display, window);
    XCloseDisplay(display);
    return 1;
}
