/* Stand-in for a serial adapter's modem lines on a pseudo-terminal. Mono's SerialPort sets and
 * reads DTR and RTS with TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC, which a pty refuses with
 * ENOTTY ("Inappropriate ioctl for device"). Loaded with LD_PRELOAD, this lets those calls succeed
 * on a terminal that refuses them and keeps each line's state, as a real adapter's driver does,
 * with DSR, CTS and CD reported on. Every other call goes to the C library unchanged.
 * Built by test.sh and start.sh: cc -shared -fPIC -o ptymodem.so ptymodem.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

#define MAX_FD 1024
static int lines[MAX_FD];

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *argument = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, argument);
    if (result != -1 || errno != ENOTTY || fd < 0 || fd >= MAX_FD || !isatty(fd))
        return result;
    int *value = argument;
    switch (request) {
    case TIOCMGET: *value = lines[fd] | TIOCM_DSR | TIOCM_CTS | TIOCM_CD; return 0;
    case TIOCMSET: lines[fd] = *value & (TIOCM_DTR | TIOCM_RTS); return 0;
    case TIOCMBIS: lines[fd] |= *value & (TIOCM_DTR | TIOCM_RTS); return 0;
    case TIOCMBIC: lines[fd] &= ~*value; return 0;
    }
    errno = ENOTTY;
    return result;
}
