/* Stand-in for user32.dll (Windows) as the operator program (104) calls it. There is no Win32
   window manager here: the windows are Mono's, so a window looked up by title is not found, the
   style of a window holds no flags (no window is a child), and the input and position calls
   succeed without effect. */
#include <stdint.h>
#include <unistd.h>

void DisableProcessWindowsGhosting(void) { }

/* SM_CMONITORS (80): one monitor; other metrics unknown (0). */
int32_t GetSystemMetrics(int32_t index) { return index == 80 ? 1 : 0; }

intptr_t GetWindowLong(intptr_t hwnd, int32_t index) { return 0; }
/* Setting a window's style has no effect; the previous style, 0, is returned. */
intptr_t SetWindowLong(intptr_t hwnd, int32_t index, intptr_t newLong) { return 0; }
intptr_t GetWindowLongPtr(intptr_t hwnd, int32_t index) { return 0; }

intptr_t FindWindow(const char *className, const char *windowName) { return 0; }
intptr_t FindWindowA(const char *className, const char *windowName) { return 0; }
int32_t SendMessage(intptr_t hwnd, int32_t msg, int32_t wParam, int32_t lParam) { return 0; }
int32_t SendMessageA(intptr_t hwnd, int32_t msg, int32_t wParam, int32_t lParam) { return 0; }
int32_t SetWindowPos(intptr_t hwnd, intptr_t after, int32_t x, int32_t y, int32_t cx, int32_t cy, uint32_t flags) { return 1; }

/* The process has gone idle: 0. */
int32_t WaitForInputIdle(intptr_t process, uint32_t milliseconds) { return 0; }

int32_t AttachThreadInput(int32_t idAttach, int32_t idAttachTo, int32_t attach) { return 1; }
intptr_t GetForegroundWindow(void) { return 0; }

/* Every window belongs to this process and its thread 1. */
int32_t GetWindowThreadProcessId(intptr_t hwnd, int32_t *processId)
{
    if (processId != 0) *processId = (int32_t)getpid();
    return 1;
}
