/* Stand-in for the serial cable's modem-control lines (DTR, RTS, CTS, DSR...).
 * The serial line here is a pty pair made by socat, and a pty has no modem-control lines:
 * the kernel answers their ioctls with ENOTTY, which Mono's SerialPort.Open turns into
 * "Inappropriate ioctl for device". Preloaded (LD_PRELOAD) into the program and the tests,
 * this library answers only those ioctls, only when the kernel refused them, as done with
 * all lines low; every other call passes through unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY) {
        switch (request) {
        case TIOCMGET:
            *(int *)arg = 0;
            return 0;
        case TIOCMSET:
        case TIOCMBIS:
        case TIOCMBIC:
            return 0;
        }
    }
    return result;
}
