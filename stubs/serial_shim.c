/* LD_PRELOAD shim for Mono's SerialPort on the drive stand-in's pseudo-terminal (stand-in, not
 * product code). A pty drops the parity bit, so tcsetattr answers EINVAL for Parity.Even: it is
 * tried again without PARENB/PARODD. A pty has no modem lines, so TIOCMGET/TIOCMSET answer
 * success with no line set where the pty says ENOTTY. Build: gcc -shared -fPIC -o serial_shim.so serial_shim.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>

int tcsetattr(int fd, int actions, const struct termios *t)
{
    static int (*real)(int, int, const struct termios *);
    if (!real) real = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    int r = real(fd, actions, t);
    if (r != 0 && errno == EINVAL && (t->c_cflag & (PARENB | PARODD))) {
        struct termios copy = *t;
        copy.c_cflag &= ~(PARENB | PARODD);
        r = real(fd, actions, &copy);
    }
    return r;
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    if (!real) real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    int r = real(fd, request, arg);
    if (r != 0 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET) *(int *)arg = 0;
        r = 0;
    }
    return r;
}
