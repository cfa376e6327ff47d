/* Stand-in for the one Windows user32 call the program makes, GetAsyncKeyState, built as
 * libuser32.so so that Mono's DllImport of "user32" finds it. It answers for the mouse
 * buttons only, from the X server: nonzero while that button is down, else 0. */
#include <X11/Xlib.h>

#define VK_LBUTTON 1
#define VK_RBUTTON 2

int GetAsyncKeyState(int vKey)
{
    static Display *display;
    Window root, child;
    int rootX, rootY, winX, winY;
    unsigned int mask;

    if (!display && !(display = XOpenDisplay(NULL)))
        return 0;
    if (!XQueryPointer(display, DefaultRootWindow(display), &root, &child,
                       &rootX, &rootY, &winX, &winY, &mask))
        return 0;
    if (vKey == VK_LBUTTON)
        return (mask & Button1Mask) ? 0x8000 : 0;
    if (vKey == VK_RBUTTON)
        return (mask & Button3Mask) ? 0x8000 : 0;
    return 0;
}
