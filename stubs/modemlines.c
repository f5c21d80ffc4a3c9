/*
 * Stand-in for the modem-control lines of a serial port, for a pseudo-terminal that stands in
 * for the board's USB virtual COM port. Mono's SerialPort.Open sets DTR and RTS through
 * TIOCMGET/TIOCMSET, which a pty refuses with ENOTTY. Loaded with LD_PRELOAD, this answers
 * TIOCMGET with no lines set and lets TIOCMSET, TIOCMBIS and TIOCMBIC succeed on such a device.
 * Every other ioctl, and every device that has the lines, is left as it is.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");

    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY) {
        if (request == TIOCMGET) {
            *(int *)arg = 0;
            return 0;
        }
        if (request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)
            return 0;
    }
    return result;
}
