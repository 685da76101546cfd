/* ptyfix.c - LD_PRELOAD library for the controller stand-in's serial line.
 *
 * Mono's SerialPort.Open reads and sets the modem signals (DTR, RTS...) with the ioctls
 * TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC. On a pseudo-terminal Linux answers them with
 * ENOTTY, so the open fails with "Inappropriate ioctl for device". This wraps ioctl and lets
 * just those four succeed on a pty; every other call goes to the real ioctl unchanged.
 *
 * A pty also keeps no parity: it drops PARENB and PARODD from c_cflag, and glibc's tcsetattr,
 * which checks that PARENB stuck, then fails with "Invalid argument" (Mono's SerialPort.Parity).
 * A real port keeps them, and so does a pty here: tcsetattr sets the line without them and
 * remembers them, and tcgetattr gives them back.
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
#include <termios.h>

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

#define PARITY_BITS (PARENB | PARODD)
static tcflag_t parity[1024];

int tcsetattr(int fd, int action, const struct termios *t)
{
    static int (*real_tcsetattr)(int, int, const struct termios *);
    if (!real_tcsetattr)
        real_tcsetattr = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    if (t == NULL || fd < 0 || fd >= 1024 || !is_pty(fd))
        return real_tcsetattr(fd, action, t);
    struct termios line = *t;
    line.c_cflag &= ~PARITY_BITS;
    int rc = real_tcsetattr(fd, action, &line);
    if (rc == 0)
        parity[fd] = t->c_cflag & PARITY_BITS;
    return rc;
}

int tcgetattr(int fd, struct termios *t)
{
    static int (*real_tcgetattr)(int, struct termios *);
    if (!real_tcgetattr)
        real_tcgetattr = (int (*)(int, struct termios *))dlsym(RTLD_NEXT, "tcgetattr");
    int rc = real_tcgetattr(fd, t);
    if (rc == 0 && fd >= 0 && fd < 1024 && is_pty(fd))
        t->c_cflag |= parity[fd];
    return rc;
}
