/* Stand-in for the three user32.dll functions that User32Wrappers calls, which Mono on Linux
 * lacks. Built as libuser32.dll.so beside the exe, where Mono looks for user32.dll first. It only
 * keeps each window's extended style and alpha, so Form_RedBox runs; Mono draws the window as
 * before. */
#include <stdint.h>

#define MAX_WINDOWS 64

static struct { void *hwnd; int32_t exstyle; uint8_t alpha; } windows[MAX_WINDOWS];

static int slot(void *hwnd)
{
    int i;
    for (i = 0; i < MAX_WINDOWS && windows[i].hwnd != 0; i++)
        if (windows[i].hwnd == hwnd)
            return i;
    if (i == MAX_WINDOWS)
        i = 0;
    windows[i].hwnd = hwnd;
    windows[i].exstyle = 0;
    windows[i].alpha = 255;
    return i;
}

int32_t GetWindowLong(void *hwnd, int32_t index)
{
    return index == -20 ? windows[slot(hwnd)].exstyle : 0;
}

int32_t SetWindowLong(void *hwnd, int32_t index, int32_t value)
{
    int i = slot(hwnd);
    int32_t old = windows[i].exstyle;
    if (index != -20)
        return 0;
    windows[i].exstyle = value;
    return old;
}

int32_t SetLayeredWindowAttributes(void *hwnd, uint32_t key, uint8_t alpha, uint32_t flags)
{
    if (flags & 2)
        windows[slot(hwnd)].alpha = alpha;
    return 1;
}
