/* Stand-in for Win32API.dll, the window-style calls of the output lists (065, 085). There is no
   Win32 window manager here: the windows are Mono's, so a window's style reads as 0 (no flags) and
   setting one has no effect; the previous style, 0, is returned. */
#include <stdint.h>

intptr_t GetWindowLong(intptr_t hwnd, int32_t index) { return 0; }
intptr_t SetWindowLong(intptr_t hwnd, int32_t index, intptr_t newLong) { return 0; }
