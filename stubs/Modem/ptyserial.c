/* Part of the SMS modem stand-in (see modem.py): a pseudo-terminal has no modem control lines, and
   Mono 6.8's SerialPort.Open fails when it reads and sets them (DTR, RTS) on one. Loaded into the
   program with LD_PRELOAD, this answers those two requests on a terminal that lacks the lines as a
   serial port whose lines are all off does. Built into bin/stubs/Modem/libptyserial.so. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int r = real(fd, request, arg);
    if (r == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET) && isatty(fd)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return r;
}
