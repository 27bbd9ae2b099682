/* Stand-in for the two Windows DLL functions KZ5 declares (user32 GetSystemMetrics and winmm
 * timeGetTime). Built into libuser32.so and libwinmm.so beside KZ5.exe, where Mono finds them.
 * GetSystemMetrics answers 0 and 1 with the X display's width and height (0 without a display);
 * timeGetTime gives milliseconds from a monotonic clock, as a 32-bit count that wraps. */
#include <dlfcn.h>
#include <stdint.h>
#include <time.h>

int GetSystemMetrics(int index)
{
    static void *x11;
    void *(*open_display)(const char *);
    int (*close_display)(void *);
    int (*default_screen)(void *);
    int (*display_size)(void *, int);
    void *display;
    int size;

    if (index != 0 && index != 1)
        return 0;
    if (!x11 && !(x11 = dlopen("libX11.so.6", RTLD_LAZY)))
        return 0;
    open_display = (void *(*)(const char *))dlsym(x11, "XOpenDisplay");
    close_display = (int (*)(void *))dlsym(x11, "XCloseDisplay");
    default_screen = (int (*)(void *))dlsym(x11, "XDefaultScreen");
    display_size = (int (*)(void *, int))dlsym(x11, index == 0 ? "XDisplayWidth" : "XDisplayHeight");
    if (!open_display || !close_display || !default_screen || !display_size)
        return 0;
    display = open_display(0);
    if (!display)
        return 0;
    size = display_size(display, default_screen(display));
    close_display(display);
    return size;
}

uint32_t timeGetTime(void)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    return (uint32_t)(now.tv_sec * 1000LL + now.tv_nsec / 1000000);
}
