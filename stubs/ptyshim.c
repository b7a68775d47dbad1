/* Cable stand-in, not part of the programs: an LD_PRELOAD shim that lets Mono's
 * System.IO.Ports.SerialPort open one end of a socat pty pair (/dev/pts/N).
 * A pty has no modem lines, so TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC answer ENOTTY, and some
 * kernels answer EINVAL to tcsetattr with PARENB; on /dev/pts/N just those calls succeed
 * (TIOCMGET reports DTR, RTS, CTS, DSR and CD set; tcsetattr is retried without PARENB).
 * Every other call, and every call on another file, goes to libc unchanged.
 * Build: mkdir -p stubs/bin && gcc -shared -fPIC -O2 -o stubs/bin/libptyshim.so stubs/ptyshim.c -ldl
 * Use:   LD_PRELOAD=<repo>/stubs/bin/libptyshim.so MONO_IOMAP=all mono Program.exe (stubs/cable.sh)
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <limits.h>
#include <stdarg.h>
#include <stdio.h>
#include <string.h>
#include <sys/ioctl.h>
#include <termios.h>
#include <unistd.h>

static int is_pts(int fd)
{
    char link[64], target[PATH_MAX];
    ssize_t n;
    snprintf(link, sizeof link, "/proc/self/fd/%d", fd);
    n = readlink(link, target, sizeof target - 1);
    if (n <= 0)
        return 0;
    target[n] = 0;
    return strncmp(target, "/dev/pts/", 9) == 0;
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int r, saved;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    r = real_ioctl(fd, request, arg);
    if (r == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        saved = errno;
        if (!is_pts(fd)) {
            errno = saved;
            return r;
        }
        if (request == TIOCMGET && arg)
            *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        return 0;
    }
    return r;
}

int tcsetattr(int fd, int actions, const struct termios *t)
{
    static int (*real_tcsetattr)(int, int, const struct termios *);
    struct termios copy;
    int r;

    if (!real_tcsetattr)
        real_tcsetattr = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    r = real_tcsetattr(fd, actions, t);
    if (r == -1 && errno == EINVAL && t && (t->c_cflag & PARENB) && is_pts(fd)) {
        copy = *t;
        copy.c_cflag &= ~PARENB;
        r = real_tcsetattr(fd, actions, &copy);
    }
    return r;
}
