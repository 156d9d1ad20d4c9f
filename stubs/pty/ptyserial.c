/*
 * Stand-in for a real serial port: an LD_PRELOAD library that lets Mono's SerialPort open a
 * pseudo-terminal (the socat pair of stubs/start-unit.sh) as if it were a serial line.
 * A pty answers ENOTTY to the modem-line ioctls and EINVAL to tcsetattr with parity set; here
 * those calls succeed, and tcgetattr hands back the c_cflag last set on that descriptor.
 * Build: gcc -shared -fPIC -o libptyserial.so ptyserial.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>

#define MAXFD 4096
static tcflag_t cflag[MAXFD];
static char cflag_set[MAXFD];

int ioctl(int fd, unsigned long req, ...)
{
    static int (*real)(int, unsigned long, void *);
    va_list ap;
    void *arg;
    int r;
    if (!real) real = dlsym(RTLD_NEXT, "ioctl");
    va_start(ap, req);
    arg = va_arg(ap, void *);
    va_end(ap);
    r = real(fd, req, arg);
    if (r < 0 && errno == ENOTTY && (req == TIOCMGET || req == TIOCMBIS || req == TIOCMBIC || req == TIOCMSET)) {
        if (req == TIOCMGET && arg) *(int *)arg = TIOCM_DSR | TIOCM_CTS | TIOCM_CD;
        return 0;
    }
    return r;
}

int tcsetattr(int fd, int act, const struct termios *t)
{
    static int (*real)(int, int, const struct termios *);
    int r;
    if (!real) real = dlsym(RTLD_NEXT, "tcsetattr");
    r = real(fd, act, t);
    if (r < 0 && errno == EINVAL) r = 0;
    if (r == 0 && fd >= 0 && fd < MAXFD) {
        cflag[fd] = t->c_cflag;
        cflag_set[fd] = 1;
    }
    return r;
}

int tcgetattr(int fd, struct termios *t)
{
    static int (*real)(int, struct termios *);
    int r;
    if (!real) real = dlsym(RTLD_NEXT, "tcgetattr");
    r = real(fd, t);
    if (r == 0 && fd >= 0 && fd < MAXFD && cflag_set[fd]) t->c_cflag = cflag[fd];
    return r;
}

int close(int fd)
{
    static int (*real)(int);
    if (!real) real = dlsym(RTLD_NEXT, "close");
    if (fd >= 0 && fd < MAXFD) cflag_set[fd] = 0;
    return real(fd);
}
