/* Stand-in for a serial port's modem lines, loaded with LD_PRELOAD: a pseudo-terminal has no
   DTR/RTS, so the modem-line ioctls that it refuses are answered as done (lines read as off). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long richiesta, ...)
{
    static int (*vero)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, richiesta);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!vero)
        vero = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int esito = vero(fd, richiesta, arg);
    if (esito < 0 && (errno == ENOTTY || errno == EINVAL) &&
        (richiesta == TIOCMBIS || richiesta == TIOCMBIC || richiesta == TIOCMSET || richiesta == TIOCMGET)) {
        if (richiesta == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return esito;
}
