/* Stand-in for Windows' user32.dll, which Linux lacks: a plain library that Mono loads for the
 * Declares of Lib "user32" in src/FrmMain.vb (built as libuser32.so, found through LD_LIBRARY_PATH).
 * Each function prints its name and arguments on standard error and answers success. */
#include <stdio.h>
#include <stdint.h>

int GetDesktopWindow(void)
{
    fprintf(stderr, "GetDesktopWindow()\n");
    return 1;
}

int MoveWindow(intptr_t hwnd, int x, int y, int nWidth, int nHeight, int bRepaint)
{
    fprintf(stderr, "MoveWindow(%ld, %d, %d, %d, %d, %d)\n", (long)hwnd, x, y, nWidth, nHeight, bRepaint);
    return 1;
}
