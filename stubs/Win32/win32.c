/* Stand-in for the Windows DLL entry points that SLLOT7 declares on its jobs' paths, for Mono on Linux:
   user32 GetSystemMetrics (screen width 0 and height 1, from the X display) and ShowCursor (the cursor
   display counter), winmm timeGetTime (milliseconds, a 32-bit count as in Windows). SLLOT7.exe.config maps
   the DLL names to this library with dllmap. */
#include <stdint.h>
#include <time.h>
#include <X11/Xlib.h>

int GetSystemMetrics(int index)
{
    int value = 0;
    Display *display = XOpenDisplay(NULL);
    if (display == NULL)
        return 0;
    if (index == 0)
        value = DisplayWidth(display, DefaultScreen(display));
    else if (index == 1)
        value = DisplayHeight(display, DefaultScreen(display));
    XCloseDisplay(display);
    return value;
}

static int cursor_counter = 0;

int ShowCursor(int show)
{
    return show ? ++cursor_counter : --cursor_counter;
}

uint32_t timeGetTime(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (uint32_t)((uint64_t)now.tv_sec * 1000 + now.tv_nsec / 1000000);
}
