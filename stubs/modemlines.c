/* Stand-in for a serial port's modem lines, for the stand-in scale only (stubs/scale.sh); never
 * needed with a real port. Mono's SerialPort.Open sets DTR and RTS through TIOCMGET, TIOCMSET,
 * TIOCMBIS and TIOCMBIC, which a pseudo-terminal refuses with ENOTTY. Loaded with LD_PRELOAD, this
 * answers just those four where the terminal refuses them, keeping the line bits it was set to,
 * and passes every other call through untouched. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

static int lines;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, arg);
    if (result == 0 || errno != ENOTTY)
        return result;
    int *bits = arg;
    switch (request) {
    case TIOCMGET: *bits = lines; return 0;
    case TIOCMSET: lines = *bits; return 0;
    case TIOCMBIS: lines |= *bits; return 0;
    case TIOCMBIC: lines &= ~*bits; return 0;
    }
    return result;
}
