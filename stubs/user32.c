/* Stand-in for Windows' user32, which can't be had here: the functions that Form1, player and
   preview declare, answering as a desktop with no other windows. Built with gcc as libuser32.so;
   the exe's .config maps "user32" and "User32.dll" to it. */
#include <stdint.h>

typedef int (*enumproc)(intptr_t hwnd, int lparam);

int SetCursorPos(int x, int y) { return 1; }
int GetCursorPos(int *point) { point[0] = 0; point[1] = 0; return 1; }
void mouse_event(int flags, int dx, int dy, int buttons, intptr_t extra) {}
intptr_t GetForegroundWindow(void) { return 1; }
intptr_t GetDesktopWindow(void) { return 2; }
int GetWindowTextLength(intptr_t hwnd) { return 0; }
int GetWindowText(intptr_t hwnd, char *text, int count) { if (count > 0) text[0] = 0; return 0; }
intptr_t SendMessage(intptr_t hwnd, int msg, intptr_t wparam, intptr_t lparam) { return 0; }
int EnumChildWindows(intptr_t parent, enumproc proc, int lparam) { return 1; }
