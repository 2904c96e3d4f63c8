/* Plumbing for the device stand-in, not part of the program or the device: Mono's SerialPort
 * reads and sets the modem lines (TIOCMGET, TIOCMSET, TIOCMBIS, TIOCMBIC, also for DtrEnable and
 * RtsEnable), which a pseudo-terminal refuses with ENOTTY. Preloaded into mono (LD_PRELOAD), this
 * answers those four requests itself when the real call fails that way, keeping the bits for each
 * file descriptor. Built by stubs/device.sh. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

static int lines[4096];

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int r = real_ioctl(fd, request, arg);
    if (r != -1 || errno != ENOTTY || fd < 0 || fd >= 4096)
        return r;
    int *bits = arg;
    switch (request) {
    case TIOCMGET: *bits = lines[fd]; return 0;
    case TIOCMSET: lines[fd] = *bits; return 0;
    case TIOCMBIS: lines[fd] |= *bits; return 0;
    case TIOCMBIC: lines[fd] &= ~*bits; return 0;
    }
    return r;
}
