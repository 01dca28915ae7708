/*
 * Stand-in for the Windows DLL user32.dll (Lib "user32.dll" in src/mainForm.Timers.vb,
 * module User32Interop) when ValvaTro runs under Mono on Linux. Mono's dllmap in the
 * program's app.config sends the call here. It provides only:
 *
 *   BOOL WINAPI GetLastInputInfo(PLASTINPUTINFO plii);
 *
 * dwTime is the tick of the last input: now minus the X server's idle time
 * (MIT-SCREEN-SAVER extension, XScreenSaverQueryInfo), on the clock of .NET's
 * Environment.TickCount. Mono 6.8's TickCount is mono_msec_boottime() truncated to
 * 32 bits, which is clock_gettime(CLOCK_MONOTONIC_COARSE) in milliseconds, so
 * Environment.TickCount - dwTime is the idle time, as on Windows.
 * Without an X display (or without the extension) it reports no idle time.
 */
#include <errno.h>
#include <pthread.h>
#include <stdint.h>
#include <time.h>
#include <X11/Xlib.h>
#include <X11/extensions/scrnsaver.h>

typedef struct {
    uint32_t cbSize;
    uint32_t dwTime;
} LASTINPUTINFO;

static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static Display *display;
static XScreenSaverInfo *info;
static int tried;

/* The same clock and arithmetic as Mono's mono_msec_boottime(). */
static int64_t tick_ms(void)
{
    struct timespec ts;
    if (clock_gettime(CLOCK_MONOTONIC_COARSE, &ts) != 0)
        clock_gettime(CLOCK_MONOTONIC, &ts);
    return (int64_t)ts.tv_sec * 1000 + ts.tv_nsec / 1000000;
}

/* Milliseconds since the last input the X server saw, or 0 if it can't be had. */
static unsigned long x_idle_ms(void)
{
    unsigned long idle = 0;
    pthread_mutex_lock(&lock);
    if (!tried) {
        int event_base, error_base;
        tried = 1;
        display = XOpenDisplay(NULL);
        if (display && XScreenSaverQueryExtension(display, &event_base, &error_base))
            info = XScreenSaverAllocInfo();
    }
    if (display && info && XScreenSaverQueryInfo(display, DefaultRootWindow(display), info))
        idle = info->idle;
    pthread_mutex_unlock(&lock);
    return idle;
}

__attribute__((visibility("default")))
int GetLastInputInfo(LASTINPUTINFO *plii)
{
    int64_t now;
    unsigned long idle;

    if (plii == NULL || plii->cbSize != sizeof(LASTINPUTINFO)) {
        errno = EINVAL; /* ERROR_INVALID_PARAMETER on Windows */
        return 0;
    }
    idle = x_idle_ms();
    now = tick_ms();
    plii->dwTime = (uint32_t)(now - (int64_t)idle);
    return 1;
}
