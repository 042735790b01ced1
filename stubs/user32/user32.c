/* Stand-in for the two functions of Windows' user32 that Form1 calls to drag the window by its
 * title (ReleaseCapture, SendMessageA). Mono has no user32; the program's .config maps "user32"
 * to this library (libuser32.so beside the program). It moves nothing: it only lets the call run
 * and records it on stderr. On Windows the real user32 moves the window. */
#include <stdio.h>

int ReleaseCapture(void)
{
    fprintf(stderr, "user32 stand-in: ReleaseCapture()\n");
    return 1;
}

int SendMessageA(int hwnd, int msg, int wparam, int lparam)
{
    fprintf(stderr, "user32 stand-in: SendMessageA(%d, %d, %d, %d)\n", hwnd, msg, wparam, lparam);
    return 0;
}
