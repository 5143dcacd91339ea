/* Stand-in for a real serial port's modem-control lines: an LD_PRELOAD
 * library that lets Mono's System.IO.Ports.SerialPort.Open succeed on a
 * pseudo-terminal (pty) created by socat.
 *
 * A pty has no modem lines, so the ioctls TIOCMGET, TIOCMSET, TIOCMBIS and
 * TIOCMBIC fail with ENOTTY ("Inappropriate ioctl for device") and Mono
 * aborts the Open. This wrapper calls the real ioctl first; only when that
 * fails with ENOTTY for one of those four requests does it pretend success
 * (TIOCMGET reports all lines off, i.e. stores 0).
 *
 * Build: gcc -shared -fPIC -O2 -o <out>/pty_ioctl.so stubs/pty_ioctl.c -ldl
 * Use:   LD_PRELOAD=<out>/pty_ioctl.so mono program.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

typedef int (*ioctl_fn)(int, unsigned long, ...);

int ioctl(int fd, unsigned long request, ...)
{
    static ioctl_fn real_ioctl = 0;
    va_list ap;
    void *arg;
    int rc;

    /* The third argument, if any, is a pointer-sized value. */
    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (ioctl_fn)dlsym(RTLD_NEXT, "ioctl");

    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && errno == ENOTTY) {
        switch (request) {
        case TIOCMGET:
            if (arg)
                *(int *)arg = 0;   /* no modem lines set */
            errno = 0;
            return 0;
        case TIOCMSET:
        case TIOCMBIS:
        case TIOCMBIC:
            errno = 0;
            return 0;
        }
    }
    return rc;
}
