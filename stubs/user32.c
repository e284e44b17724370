/* Stand-in for Windows' user32.dll, which Linux lacks: a small library that Mono loads for the
 * Declares of Lib "user32" in src/FrmMain.vb (built as libuser32.so, found through LD_LIBRARY_PATH).
 * Each prints its call on standard error. MoveWindow only answers success;
 * mouse_event presses and releases buttons for real, through the X server's XTest extension. */
#include <stdio.h>
#include <stdint.h>
#include <X11/Xlib.h>
#include <X11/extensions/XTest.h>

int MoveWindow(intptr_t hwnd, int x, int y, int nWidth, int nHeight, int bRepaint)
{
    fprintf(stderr, "MoveWindow(%ld, %d, %d, %d, %d, %d)\n", (long)hwnd, x, y, nWidth, nHeight, bRepaint);
    return 1;
}

/* Each flag bit is a press or a release of one button, where the cursor is. */
void mouse_event(int dwFlags, int dx, int dy, int dwData, intptr_t dwExtraInfo)
{
    static const struct { int flag; unsigned int button; Bool press; } actions[] = {
        {0x2, 1, True}, {0x4, 1, False}, {0x8, 3, True}, {0x10, 3, False}, {0x20, 2, True}, {0x40, 2, False}};
    Display *display = XOpenDisplay(NULL);
    size_t i;

    fprintf(stderr, "mouse_event(%d, %d, %d, %d, %ld)\n", dwFlags, dx, dy, dwData, (long)dwExtraInfo);
    if (display == NULL)
        return;
    for (i = 0; i < sizeof actions / sizeof actions[0]; i++)
        if (dwFlags & actions[i].flag)
            XTestFakeButtonEvent(display, actions[i].button, actions[i].press, CurrentTime);
    XCloseDisplay(display);
}
