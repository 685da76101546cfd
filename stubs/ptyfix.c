/* ptyfix.c - LD_PRELOAD library for the controller stand-in's serial line.
 *
 * Mono's SerialPort.Open reads and sets the modem signals (DTR, RTS...) with the ioctls
 * TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC. On a pseudo-terminal Linux answers them with
 * ENOTTY, so the open fails with "Inappropriate ioctl for device". This wraps ioctl and lets
 * just those four succeed on a pty; every other call goes to the real ioctl unchanged.
 *
 * Build: gcc -shared -fPIC -o ptyfix.so ptyfix.c -ldl
 * Use:   LD_PRELOAD=/path/to/ptyfix.so mono Program.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stddef.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>

static int signals = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CAR;

/* Unix98 pty slaves have majors 136-143; /dev/ptmx is 5,2. */
static int is_pty(int fd)
{
    struct stat st;
    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode))
        return 0;
    unsigned int ma = major(st.st_rdev);
    return (ma >= 136 && ma <= 143) || (ma == 5 && minor(st.st_rdev) == 2);
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    int rc = real_ioctl(fd, request, arg);
    if (rc == -1 && errno == ENOTTY && arg != NULL && is_pty(fd)) {
        int *bits = (int *)arg;
        switch (request) {
        case TIOCMGET: *bits = signals; errno = 0; return 0;
        case TIOCMSET: signals = *bits; errno = 0; return 0;
        case TIOCMBIS: signals |= *bits; errno = 0; return 0;
        case TIOCMBIC: signals &= ~*bits; errno = 0; return 0;
        }
    }
    return rc;
}
