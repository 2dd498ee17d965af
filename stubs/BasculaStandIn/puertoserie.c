/* Part of the scale stand-in (BasculaStandIn): the scale's serial port here is a pseudo-terminal, and a
 * pseudo-terminal has no modem lines. Mono's SerialPort sets DTR and RTS when it opens a port (ioctl
 * TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC) and gives up when the device answers ENOTTY, as a pseudo-terminal
 * does. Preloaded into mono (LD_PRELOAD=libpuertoserie.so), this answers those four requests as done, with
 * no line raised, for a pseudo-terminal only; every other ioctl goes to the C library unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>

static int es_pseudoterminal(int fd)
{
    struct stat st;
    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode))
        return 0;
    /* Unix 98 pseudo-terminal slaves have majors 136..143. */
    return major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143;
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...) = 0;
    va_list ap;
    void *arg;
    int r;
    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    r = real(fd, request, arg);
    if (r == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC) &&
        es_pseudoterminal(fd)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        errno = 0;
        return 0;
    }
    return r;
}
