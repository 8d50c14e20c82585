/*
 * Stand-in for Windows' user32.dll, which can't be had here: the five calls that clsWinAPI
 * declares, done on X11 windows with Xlib. Built as libuser32.so beside Cytelor.exe, where Mono
 * finds it for Lib "user32". Under Mono a form's Handle is its X client window, and the parent of
 * that window holds the whole form; a host window that is not a form is used as it is.
 */
#include <X11/Xlib.h>

typedef struct { int left, top, right, bottom; } RECT;

/* GetWindowLong and SetWindowLong keep their values here, by window and index. */
static struct { int hwnd, index, value; } longs[64];
static int longCount;

static Display *display(void)
{
    static Display *dpy;
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    return dpy;
}

static Window parentOf(Window w)
{
    Window root, parent = 0, *children = NULL;
    unsigned int n;
    XQueryTree(display(), w, &root, &parent, &children, &n);
    if (children)
        XFree(children);
    return parent;
}

int GetClientRect(int hwnd, RECT *rect)
{
    XWindowAttributes attributes;
    if (!XGetWindowAttributes(display(), hwnd, &attributes))
        return 0;
    rect->left = rect->top = 0;
    rect->right = attributes.width;
    rect->bottom = attributes.height;
    return 1;
}

static int findLong(int hwnd, int index)
{
    int i = 0;
    while (i < longCount && !(longs[i].hwnd == hwnd && longs[i].index == index))
        i++;
    return i;
}

int GetWindowLong(int hwnd, int index)
{
    int i = findLong(hwnd, index);
    return i < longCount ? longs[i].value : 0;
}

/* Returns the value it replaces, as Windows does. */
int SetWindowLong(int hwnd, int index, int value)
{
    int i = findLong(hwnd, index), old = 0;
    if (i < longCount)
        old = longs[i].value;
    else if (longCount == sizeof longs / sizeof longs[0])
        return 0;
    else
        longCount++;
    longs[i].hwnd = hwnd;
    longs[i].index = index;
    longs[i].value = value;
    return old;
}

/* Moves the whole form into the new parent's top-left corner; returns the old parent. */
int SetParent(int hWndChild, int hWndNewParent)
{
    Window form = parentOf(hWndChild), old = parentOf(form);
    XReparentWindow(display(), form, hWndNewParent, 0, 0);
    XSync(display(), False);
    return (int)old;
}

int SetWindowPos(int hwnd, int hWndInsertAfter, int x, int y, int cx, int cy, int wFlags)
{
    Window form = parentOf(hwnd);
    XMoveResizeWindow(display(), form, x, y, cx, cy);
    if (wFlags & 0x40) /* SWP_SHOWWINDOW */
        XMapWindow(display(), form);
    XSync(display(), False);
    return 1;
}
