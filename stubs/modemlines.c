/* Stand-in for the VFD2002E display's serial line, its modem-line part. The line is a
 * pseudo-terminal, which refuses the RTS/DTR requests that SerialPort.Open makes. Preloaded by
 * stubs/vfd2002e, this lets TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC succeed where the real
 * call fails with ENOTTY (TIOCMGET then reads no line set), and changes nothing else. */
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
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        result = 0;
    }
    return result;
}
