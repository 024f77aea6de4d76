/* Stand-in for a serial port's modem lines, preloaded with LD_PRELOAD under Mono.
 * Mono's SerialPort.Open sets DTR and RTS with ioctl TIOCMGET/TIOCMSET, which a
 * pseudo-terminal refuses with ENOTTY. When one of those two fails so, the lines
 * are kept here (TIOCMSET stores, TIOCMGET returns them) and the call succeeds;
 * every other call passes through to the C library. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

static int modem_lines;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
        if (request == TIOCMSET)
            modem_lines = *(int *)arg;
        else
            *(int *)arg = modem_lines;
        return 0;
    }
    return result;
}
